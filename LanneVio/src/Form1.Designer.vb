<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
#Region "Windows フォーム デザイナーで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
	Public WithEvents _Check2_0 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_8 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_7 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_6 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_5 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Check2_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Label25_0 As System.Windows.Forms.Label
	Public WithEvents _Label23_8 As System.Windows.Forms.Label
	Public WithEvents _Label23_7 As System.Windows.Forms.Label
	Public WithEvents _Label23_6 As System.Windows.Forms.Label
	Public WithEvents _Label23_5 As System.Windows.Forms.Label
	Public WithEvents _Label23_4 As System.Windows.Forms.Label
	Public WithEvents _Label23_3 As System.Windows.Forms.Label
	Public WithEvents _Label23_2 As System.Windows.Forms.Label
	Public WithEvents _Label23_1 As System.Windows.Forms.Label
	Public WithEvents _Label23_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_5 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Shape2 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.VScroll1 = New System.Windows.Forms.VScrollBar
		Me._Check2_0 = New System.Windows.Forms.CheckBox
		Me._Check2_8 = New System.Windows.Forms.CheckBox
		Me._Check2_7 = New System.Windows.Forms.CheckBox
		Me._Check2_6 = New System.Windows.Forms.CheckBox
		Me._Check2_5 = New System.Windows.Forms.CheckBox
		Me._Check2_4 = New System.Windows.Forms.CheckBox
		Me._Check2_3 = New System.Windows.Forms.CheckBox
		Me._Check2_2 = New System.Windows.Forms.CheckBox
		Me._Check2_1 = New System.Windows.Forms.CheckBox
		Me._Label25_0 = New System.Windows.Forms.Label
		Me._Label23_8 = New System.Windows.Forms.Label
		Me._Label23_7 = New System.Windows.Forms.Label
		Me._Label23_6 = New System.Windows.Forms.Label
		Me._Label23_5 = New System.Windows.Forms.Label
		Me._Label23_4 = New System.Windows.Forms.Label
		Me._Label23_3 = New System.Windows.Forms.Label
		Me._Label23_2 = New System.Windows.Forms.Label
		Me._Label23_1 = New System.Windows.Forms.Label
		Me._Label23_0 = New System.Windows.Forms.Label
		Me._Label5_5 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Shape2 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(61, 233)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(64, 25)
		Me.Command1.TabIndex = 22
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'VScroll1
		'
		Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1.LargeChange = 1
		Me.VScroll1.Location = New System.Drawing.Point(155, 46)
		Me.VScroll1.Maximum = 32767
		Me.VScroll1.Name = "VScroll1"
		Me.VScroll1.Size = New System.Drawing.Size(20, 140)
		Me.VScroll1.TabIndex = 19
		Me.VScroll1.TabStop = True
		Me.VScroll1.Value = 1
		'
		'_Check2_0
		'
		Me._Check2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Check2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_0.Location = New System.Drawing.Point(28, 191)
		Me._Check2_0.Name = "_Check2_0"
		Me._Check2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_0.Size = New System.Drawing.Size(14, 20)
		Me._Check2_0.TabIndex = 0
		Me._Check2_0.UseVisualStyleBackColor = False
		'
		'_Check2_8
		'
		Me._Check2_8.BackColor = System.Drawing.Color.White
		Me._Check2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_8.Location = New System.Drawing.Point(29, 168)
		Me._Check2_8.Name = "_Check2_8"
		Me._Check2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_8.Size = New System.Drawing.Size(13, 18)
		Me._Check2_8.TabIndex = 16
		Me._Check2_8.UseVisualStyleBackColor = False
		'
		'_Check2_7
		'
		Me._Check2_7.BackColor = System.Drawing.Color.White
		Me._Check2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_7.Location = New System.Drawing.Point(29, 151)
		Me._Check2_7.Name = "_Check2_7"
		Me._Check2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_7.Size = New System.Drawing.Size(13, 18)
		Me._Check2_7.TabIndex = 7
		Me._Check2_7.UseVisualStyleBackColor = False
		'
		'_Check2_6
		'
		Me._Check2_6.BackColor = System.Drawing.Color.White
		Me._Check2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_6.Location = New System.Drawing.Point(29, 134)
		Me._Check2_6.Name = "_Check2_6"
		Me._Check2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_6.Size = New System.Drawing.Size(13, 18)
		Me._Check2_6.TabIndex = 6
		Me._Check2_6.UseVisualStyleBackColor = False
		'
		'_Check2_5
		'
		Me._Check2_5.BackColor = System.Drawing.Color.White
		Me._Check2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_5.Location = New System.Drawing.Point(29, 117)
		Me._Check2_5.Name = "_Check2_5"
		Me._Check2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_5.Size = New System.Drawing.Size(13, 18)
		Me._Check2_5.TabIndex = 5
		Me._Check2_5.UseVisualStyleBackColor = False
		'
		'_Check2_4
		'
		Me._Check2_4.BackColor = System.Drawing.Color.White
		Me._Check2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_4.Location = New System.Drawing.Point(29, 100)
		Me._Check2_4.Name = "_Check2_4"
		Me._Check2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_4.Size = New System.Drawing.Size(13, 18)
		Me._Check2_4.TabIndex = 4
		Me._Check2_4.UseVisualStyleBackColor = False
		'
		'_Check2_3
		'
		Me._Check2_3.BackColor = System.Drawing.Color.White
		Me._Check2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_3.Location = New System.Drawing.Point(29, 82)
		Me._Check2_3.Name = "_Check2_3"
		Me._Check2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_3.Size = New System.Drawing.Size(13, 18)
		Me._Check2_3.TabIndex = 3
		Me._Check2_3.UseVisualStyleBackColor = False
		'
		'_Check2_2
		'
		Me._Check2_2.BackColor = System.Drawing.Color.White
		Me._Check2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_2.Location = New System.Drawing.Point(29, 65)
		Me._Check2_2.Name = "_Check2_2"
		Me._Check2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_2.Size = New System.Drawing.Size(13, 18)
		Me._Check2_2.TabIndex = 2
		Me._Check2_2.UseVisualStyleBackColor = False
		'
		'_Check2_1
		'
		Me._Check2_1.BackColor = System.Drawing.Color.White
		Me._Check2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_1.Location = New System.Drawing.Point(29, 48)
		Me._Check2_1.Name = "_Check2_1"
		Me._Check2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_1.Size = New System.Drawing.Size(13, 18)
		Me._Check2_1.TabIndex = 1
		Me._Check2_1.UseVisualStyleBackColor = False
		'
		'_Label25_0
		'
		Me._Label25_0.AutoSize = True
		Me._Label25_0.BackColor = System.Drawing.Color.Transparent
		Me._Label25_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label25_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label25_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label25_0.Location = New System.Drawing.Point(23, 28)
		Me._Label25_0.Name = "_Label25_0"
		Me._Label25_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label25_0.Size = New System.Drawing.Size(110, 15)
		Me._Label25_0.TabIndex = 21
		Me._Label25_0.Text = "Preference Models"
		'
		'_Label23_8
		'
		Me._Label23_8.BackColor = System.Drawing.Color.White
		Me._Label23_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_8.Location = New System.Drawing.Point(44, 168)
		Me._Label23_8.Name = "_Label23_8"
		Me._Label23_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_8.Size = New System.Drawing.Size(100, 14)
		Me._Label23_8.TabIndex = 18
		'
		'_Label23_7
		'
		Me._Label23_7.BackColor = System.Drawing.Color.White
		Me._Label23_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_7.Location = New System.Drawing.Point(44, 151)
		Me._Label23_7.Name = "_Label23_7"
		Me._Label23_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_7.Size = New System.Drawing.Size(100, 14)
		Me._Label23_7.TabIndex = 17
		'
		'_Label23_6
		'
		Me._Label23_6.BackColor = System.Drawing.Color.White
		Me._Label23_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_6.Location = New System.Drawing.Point(44, 134)
		Me._Label23_6.Name = "_Label23_6"
		Me._Label23_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_6.Size = New System.Drawing.Size(100, 14)
		Me._Label23_6.TabIndex = 15
		'
		'_Label23_5
		'
		Me._Label23_5.BackColor = System.Drawing.Color.White
		Me._Label23_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_5.Location = New System.Drawing.Point(44, 118)
		Me._Label23_5.Name = "_Label23_5"
		Me._Label23_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_5.Size = New System.Drawing.Size(100, 14)
		Me._Label23_5.TabIndex = 14
		'
		'_Label23_4
		'
		Me._Label23_4.BackColor = System.Drawing.Color.White
		Me._Label23_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_4.Location = New System.Drawing.Point(44, 100)
		Me._Label23_4.Name = "_Label23_4"
		Me._Label23_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_4.Size = New System.Drawing.Size(100, 14)
		Me._Label23_4.TabIndex = 13
		'
		'_Label23_3
		'
		Me._Label23_3.AutoSize = True
		Me._Label23_3.BackColor = System.Drawing.Color.White
		Me._Label23_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_3.Location = New System.Drawing.Point(44, 82)
		Me._Label23_3.Name = "_Label23_3"
		Me._Label23_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_3.Size = New System.Drawing.Size(80, 15)
		Me._Label23_3.TabIndex = 12
		Me._Label23_3.Text = "LGH-200RX3"
		'
		'_Label23_2
		'
		Me._Label23_2.AutoSize = True
		Me._Label23_2.BackColor = System.Drawing.Color.White
		Me._Label23_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_2.Location = New System.Drawing.Point(44, 65)
		Me._Label23_2.Name = "_Label23_2"
		Me._Label23_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_2.Size = New System.Drawing.Size(80, 15)
		Me._Label23_2.TabIndex = 11
		Me._Label23_2.Text = "LGH-100RX3"
		'
		'_Label23_1
		'
		Me._Label23_1.AutoSize = True
		Me._Label23_1.BackColor = System.Drawing.Color.White
		Me._Label23_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_1.Location = New System.Drawing.Point(44, 48)
		Me._Label23_1.Name = "_Label23_1"
		Me._Label23_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_1.Size = New System.Drawing.Size(73, 15)
		Me._Label23_1.TabIndex = 10
		Me._Label23_1.Text = "LGH-50RX3"
		'
		'_Label23_0
		'
		Me._Label23_0.AutoSize = True
		Me._Label23_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._Label23_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label23_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label23_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label23_0.Location = New System.Drawing.Point(48, 193)
		Me._Label23_0.Name = "_Label23_0"
		Me._Label23_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label23_0.Size = New System.Drawing.Size(28, 15)
		Me._Label23_0.TabIndex = 9
		Me._Label23_0.Text = "ALL"
		'
		'_Label5_5
		'
		Me._Label5_5.AutoSize = True
		Me._Label5_5.BackColor = System.Drawing.Color.Transparent
		Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_5.Location = New System.Drawing.Point(281, 214)
		Me._Label5_5.Name = "_Label5_5"
		Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_5.Size = New System.Drawing.Size(0, 15)
		Me._Label5_5.TabIndex = 8
		Me._Label5_5.Visible = False
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.Color.White
		Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(23, 46)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(131, 140)
		Me.Label24.TabIndex = 20
		'
		'Shape2
		'
		Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Shape2.Location = New System.Drawing.Point(23, 187)
		Me.Shape2.Name = "Shape2"
		Me.Shape2.Size = New System.Drawing.Size(152, 26)
		Me.Shape2.TabIndex = 23
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(189, 274)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.VScroll1)
		Me.Controls.Add(Me._Check2_0)
		Me.Controls.Add(Me._Check2_8)
		Me.Controls.Add(Me._Check2_7)
		Me.Controls.Add(Me._Check2_6)
		Me.Controls.Add(Me._Check2_5)
		Me.Controls.Add(Me._Check2_4)
		Me.Controls.Add(Me._Check2_3)
		Me.Controls.Add(Me._Check2_2)
		Me.Controls.Add(Me._Check2_1)
		Me.Controls.Add(Me._Label25_0)
		Me.Controls.Add(Me._Label23_8)
		Me.Controls.Add(Me._Label23_7)
		Me.Controls.Add(Me._Label23_6)
		Me.Controls.Add(Me._Label23_5)
		Me.Controls.Add(Me._Label23_4)
		Me.Controls.Add(Me._Label23_3)
		Me.Controls.Add(Me._Label23_2)
		Me.Controls.Add(Me._Label23_1)
		Me.Controls.Add(Me._Label23_0)
		Me.Controls.Add(Me._Label5_5)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.Shape2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(9, 28)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "MELVIRIX ELECTRIC CORPORATION  LanneVio "
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
