<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents _Option4_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option4_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option4_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _Option3_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me._Option4_2 = New System.Windows.Forms.RadioButton
		Me._Option4_0 = New System.Windows.Forms.RadioButton
		Me._Option4_1 = New System.Windows.Forms.RadioButton
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me._Option3_2 = New System.Windows.Forms.RadioButton
		Me._Option3_1 = New System.Windows.Forms.RadioButton
		Me._Option3_0 = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._Option2_2 = New System.Windows.Forms.RadioButton
		Me._Option2_0 = New System.Windows.Forms.RadioButton
		Me._Option2_1 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._Option1_1 = New System.Windows.Forms.RadioButton
		Me._Option1_0 = New System.Windows.Forms.RadioButton
		Me.Frame4.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(41, 412)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(73, 29)
		Me.Command1.TabIndex = 15
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me._Option4_2)
		Me.Frame4.Controls.Add(Me._Option4_0)
		Me.Frame4.Controls.Add(Me._Option4_1)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(0, 292)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(146, 104)
		Me.Frame4.TabIndex = 11
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Enthalpy"
		'
		'_Option4_2
		'
		Me._Option4_2.AutoSize = True
		Me._Option4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Option4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option4_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option4_2.Location = New System.Drawing.Point(12, 72)
		Me._Option4_2.Name = "_Option4_2"
		Me._Option4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option4_2.Size = New System.Drawing.Size(62, 20)
		Me._Option4_2.TabIndex = 14
		Me._Option4_2.TabStop = True
		Me._Option4_2.Text = "Btu/lb"
		Me._Option4_2.UseVisualStyleBackColor = False
		'
		'_Option4_0
		'
		Me._Option4_0.AutoSize = True
		Me._Option4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option4_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option4_0.Location = New System.Drawing.Point(12, 20)
		Me._Option4_0.Name = "_Option4_0"
		Me._Option4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option4_0.Size = New System.Drawing.Size(58, 20)
		Me._Option4_0.TabIndex = 12
		Me._Option4_0.TabStop = True
		Me._Option4_0.Text = "kJ/kg"
		Me._Option4_0.UseVisualStyleBackColor = False
		'
		'_Option4_1
		'
		Me._Option4_1.AutoSize = True
		Me._Option4_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option4_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option4_1.Location = New System.Drawing.Point(12, 46)
		Me._Option4_1.Name = "_Option4_1"
		Me._Option4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option4_1.Size = New System.Drawing.Size(70, 20)
		Me._Option4_1.TabIndex = 13
		Me._Option4_1.TabStop = True
		Me._Option4_1.Text = "kcal/kg"
		Me._Option4_1.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me._Option3_2)
		Me.Frame3.Controls.Add(Me._Option3_1)
		Me.Frame3.Controls.Add(Me._Option3_0)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(0, 188)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(146, 98)
		Me.Frame3.TabIndex = 7
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Airflow"
		'
		'_Option3_2
		'
		Me._Option3_2.AutoSize = True
		Me._Option3_2.BackColor = System.Drawing.SystemColors.Control
		Me._Option3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option3_2.Location = New System.Drawing.Point(12, 72)
		Me._Option3_2.Name = "_Option3_2"
		Me._Option3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_2.Size = New System.Drawing.Size(56, 20)
		Me._Option3_2.TabIndex = 10
		Me._Option3_2.TabStop = True
		Me._Option3_2.Text = "CFM"
		Me._Option3_2.UseVisualStyleBackColor = False
		'
		'_Option3_1
		'
		Me._Option3_1.AutoSize = True
		Me._Option3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option3_1.Location = New System.Drawing.Point(12, 46)
		Me._Option3_1.Name = "_Option3_1"
		Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_1.Size = New System.Drawing.Size(40, 20)
		Me._Option3_1.TabIndex = 9
		Me._Option3_1.TabStop = True
		Me._Option3_1.Text = "l/s"
		Me._Option3_1.UseVisualStyleBackColor = False
		'
		'_Option3_0
		'
		Me._Option3_0.AutoSize = True
		Me._Option3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option3_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option3_0.Location = New System.Drawing.Point(12, 20)
		Me._Option3_0.Name = "_Option3_0"
		Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option3_0.Size = New System.Drawing.Size(57, 20)
		Me._Option3_0.TabIndex = 8
		Me._Option3_0.TabStop = True
		Me._Option3_0.Text = "m3/h"
		Me._Option3_0.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._Option2_2)
		Me.Frame2.Controls.Add(Me._Option2_0)
		Me.Frame2.Controls.Add(Me._Option2_1)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(0, 78)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(146, 104)
		Me.Frame2.TabIndex = 3
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Pressure"
		'
		'_Option2_2
		'
		Me._Option2_2.AutoSize = True
		Me._Option2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_2.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option2_2.Location = New System.Drawing.Point(12, 72)
		Me._Option2_2.Name = "_Option2_2"
		Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_2.Size = New System.Drawing.Size(65, 20)
		Me._Option2_2.TabIndex = 6
		Me._Option2_2.TabStop = True
		Me._Option2_2.Text = "InH2O"
		Me._Option2_2.UseVisualStyleBackColor = False
		'
		'_Option2_0
		'
		Me._Option2_0.AutoSize = True
		Me._Option2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option2_0.Location = New System.Drawing.Point(12, 20)
		Me._Option2_0.Name = "_Option2_0"
		Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_0.Size = New System.Drawing.Size(43, 20)
		Me._Option2_0.TabIndex = 4
		Me._Option2_0.TabStop = True
		Me._Option2_0.Text = "Pa"
		Me._Option2_0.UseVisualStyleBackColor = False
		'
		'_Option2_1
		'
		Me._Option2_1.AutoSize = True
		Me._Option2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option2_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option2_1.Location = New System.Drawing.Point(12, 46)
		Me._Option2_1.Name = "_Option2_1"
		Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option2_1.Size = New System.Drawing.Size(76, 20)
		Me._Option2_1.TabIndex = 5
		Me._Option2_1.TabStop = True
		Me._Option2_1.Text = "mmH2O"
		Me._Option2_1.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._Option1_1)
		Me.Frame1.Controls.Add(Me._Option1_0)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(0, 0)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(146, 72)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Temperature"
		'
		'_Option1_1
		'
		Me._Option1_1.AutoSize = True
		Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option1_1.Location = New System.Drawing.Point(12, 46)
		Me._Option1_1.Name = "_Option1_1"
		Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_1.Size = New System.Drawing.Size(41, 20)
		Me._Option1_1.TabIndex = 2
		Me._Option1_1.TabStop = True
		Me._Option1_1.Text = "°F"
		Me._Option1_1.UseVisualStyleBackColor = False
		'
		'_Option1_0
		'
		Me._Option1_0.AutoSize = True
		Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Option1_0.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Option1_0.Location = New System.Drawing.Point(12, 20)
		Me._Option1_0.Name = "_Option1_0"
		Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Option1_0.Size = New System.Drawing.Size(42, 20)
		Me._Option1_0.TabIndex = 1
		Me._Option1_0.TabStop = True
		Me._Option1_0.Text = "°C"
		Me._Option1_0.UseVisualStyleBackColor = False
		'
		'Form4
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(151, 453)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form4"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Units in effect"
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
