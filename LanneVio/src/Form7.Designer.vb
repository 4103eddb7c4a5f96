<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
    Public WithEvents _Text1_12 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_12 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_12 As System.Windows.Forms.TextBox
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents _Check2_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Text3_11 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_10 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_9 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_8 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_7 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_4 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_3 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_2 As System.Windows.Forms.TextBox
    Public WithEvents _Text3_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_11 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_10 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_9 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_8 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_7 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_4 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_3 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_2 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_11 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_10 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_9 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_8 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_7 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_4 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_3 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Public WithEvents VScroll4 As System.Windows.Forms.VScrollBar
    Public WithEvents _Text3_0 As System.Windows.Forms.TextBox
    Public WithEvents _Text2_0 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _Command1_1 As System.Windows.Forms.Button
    Public WithEvents _Command1_0 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check2_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Label4_12 As System.Windows.Forms.Label
    Public WithEvents _Label7_1 As System.Windows.Forms.Label
    Public WithEvents _Label7_0 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Shape4 As System.Windows.Forms.Label
    Public WithEvents _Shape3_1 As System.Windows.Forms.Label
    Public WithEvents _Shape3_0 As System.Windows.Forms.Label
    Public WithEvents Shape1 As System.Windows.Forms.Label
    Public WithEvents _Label5_1 As System.Windows.Forms.Label
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents _Label4_11 As System.Windows.Forms.Label
    Public WithEvents _Label4_10 As System.Windows.Forms.Label
    Public WithEvents _Label4_9 As System.Windows.Forms.Label
    Public WithEvents _Label4_8 As System.Windows.Forms.Label
    Public WithEvents _Label4_7 As System.Windows.Forms.Label
    Public WithEvents _Label4_6 As System.Windows.Forms.Label
    Public WithEvents _Label4_5 As System.Windows.Forms.Label
    Public WithEvents _Label4_4 As System.Windows.Forms.Label
    Public WithEvents _Label4_3 As System.Windows.Forms.Label
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Public WithEvents _Label4_1 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents Shape2 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._Text1_12 = New System.Windows.Forms.TextBox
		Me._Text2_12 = New System.Windows.Forms.TextBox
		Me._Text3_12 = New System.Windows.Forms.TextBox
		Me.Text5 = New System.Windows.Forms.TextBox
		Me._Check2_1 = New System.Windows.Forms.CheckBox
		Me._Text3_11 = New System.Windows.Forms.TextBox
		Me._Text3_10 = New System.Windows.Forms.TextBox
		Me._Text3_9 = New System.Windows.Forms.TextBox
		Me._Text3_8 = New System.Windows.Forms.TextBox
		Me._Text3_7 = New System.Windows.Forms.TextBox
		Me._Text3_6 = New System.Windows.Forms.TextBox
		Me._Text3_5 = New System.Windows.Forms.TextBox
		Me._Text3_4 = New System.Windows.Forms.TextBox
		Me._Text3_3 = New System.Windows.Forms.TextBox
		Me._Text3_2 = New System.Windows.Forms.TextBox
		Me._Text3_1 = New System.Windows.Forms.TextBox
		Me._Text2_11 = New System.Windows.Forms.TextBox
		Me._Text2_10 = New System.Windows.Forms.TextBox
		Me._Text2_9 = New System.Windows.Forms.TextBox
		Me._Text2_8 = New System.Windows.Forms.TextBox
		Me._Text2_7 = New System.Windows.Forms.TextBox
		Me._Text2_6 = New System.Windows.Forms.TextBox
		Me._Text2_5 = New System.Windows.Forms.TextBox
		Me._Text2_4 = New System.Windows.Forms.TextBox
		Me._Text2_3 = New System.Windows.Forms.TextBox
		Me._Text2_2 = New System.Windows.Forms.TextBox
		Me._Text2_1 = New System.Windows.Forms.TextBox
		Me._Text1_11 = New System.Windows.Forms.TextBox
		Me._Text1_10 = New System.Windows.Forms.TextBox
		Me._Text1_9 = New System.Windows.Forms.TextBox
		Me._Text1_8 = New System.Windows.Forms.TextBox
		Me._Text1_7 = New System.Windows.Forms.TextBox
		Me._Text1_6 = New System.Windows.Forms.TextBox
		Me._Text1_5 = New System.Windows.Forms.TextBox
		Me._Text1_4 = New System.Windows.Forms.TextBox
		Me._Text1_3 = New System.Windows.Forms.TextBox
		Me._Text1_2 = New System.Windows.Forms.TextBox
		Me._Text1_1 = New System.Windows.Forms.TextBox
		Me.VScroll4 = New System.Windows.Forms.VScrollBar
		Me._Text3_0 = New System.Windows.Forms.TextBox
		Me._Text2_0 = New System.Windows.Forms.TextBox
		Me._Text1_0 = New System.Windows.Forms.TextBox
		Me._Command1_1 = New System.Windows.Forms.Button
		Me._Command1_0 = New System.Windows.Forms.Button
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me._Check2_0 = New System.Windows.Forms.CheckBox
		Me._Label4_12 = New System.Windows.Forms.Label
		Me._Label7_1 = New System.Windows.Forms.Label
		Me._Label7_0 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Shape4 = New System.Windows.Forms.Label
		Me._Shape3_1 = New System.Windows.Forms.Label
		Me._Shape3_0 = New System.Windows.Forms.Label
		Me.Shape1 = New System.Windows.Forms.Label
		Me._Label5_1 = New System.Windows.Forms.Label
		Me._Label5_0 = New System.Windows.Forms.Label
		Me._Label4_11 = New System.Windows.Forms.Label
		Me._Label4_10 = New System.Windows.Forms.Label
		Me._Label4_9 = New System.Windows.Forms.Label
		Me._Label4_8 = New System.Windows.Forms.Label
		Me._Label4_7 = New System.Windows.Forms.Label
		Me._Label4_6 = New System.Windows.Forms.Label
		Me._Label4_5 = New System.Windows.Forms.Label
		Me._Label4_4 = New System.Windows.Forms.Label
		Me._Label4_3 = New System.Windows.Forms.Label
		Me._Label4_2 = New System.Windows.Forms.Label
		Me._Label4_1 = New System.Windows.Forms.Label
		Me._Label4_0 = New System.Windows.Forms.Label
		Me._Label3_1 = New System.Windows.Forms.Label
		Me._Label3_0 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me.Shape2 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
		Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
		CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_Text1_12
		'
		Me._Text1_12.AcceptsReturn = True
		Me._Text1_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_12.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_12.Location = New System.Drawing.Point(135, 281)
		Me._Text1_12.MaxLength = 8
		Me._Text1_12.Multiline = True
		Me._Text1_12.Name = "_Text1_12"
		Me._Text1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_12.Size = New System.Drawing.Size(97, 20)
		Me._Text1_12.TabIndex = 12
		Me._Text1_12.Tag = "0"
		Me._Text1_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_12
		'
		Me._Text2_12.AcceptsReturn = True
		Me._Text2_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_12.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_12.Location = New System.Drawing.Point(245, 281)
		Me._Text2_12.MaxLength = 8
		Me._Text2_12.Multiline = True
		Me._Text2_12.Name = "_Text2_12"
		Me._Text2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_12.Size = New System.Drawing.Size(97, 19)
		Me._Text2_12.TabIndex = 26
		Me._Text2_12.Tag = "1"
		Me._Text2_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_12
		'
		Me._Text3_12.AcceptsReturn = True
		Me._Text3_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_12.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_12.Location = New System.Drawing.Point(362, 281)
		Me._Text3_12.MaxLength = 8
		Me._Text3_12.Multiline = True
		Me._Text3_12.Name = "_Text3_12"
		Me._Text3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_12.Size = New System.Drawing.Size(97, 19)
		Me._Text3_12.TabIndex = 39
		Me._Text3_12.Tag = "2"
		Me._Text3_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Text5
		'
		Me.Text5.AcceptsReturn = True
		Me.Text5.BackColor = System.Drawing.SystemColors.Window
		Me.Text5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text5.Location = New System.Drawing.Point(135, 346)
		Me.Text5.MaxLength = 0
		Me.Text5.Name = "Text5"
		Me.Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text5.Size = New System.Drawing.Size(92, 24)
		Me.Text5.TabIndex = 40
		'
		'_Check2_1
		'
		Me._Check2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_1.Location = New System.Drawing.Point(354, 312)
		Me._Check2_1.Name = "_Check2_1"
		Me._Check2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_1.Size = New System.Drawing.Size(114, 39)
		Me._Check2_1.TabIndex = 43
		Me._Check2_1.Text = "Default Price(%)"
		Me._Check2_1.UseVisualStyleBackColor = False
		'
		'_Text3_11
		'
		Me._Text3_11.AcceptsReturn = True
		Me._Text3_11.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_11.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_11.Location = New System.Drawing.Point(362, 263)
		Me._Text3_11.MaxLength = 8
		Me._Text3_11.Multiline = True
		Me._Text3_11.Name = "_Text3_11"
		Me._Text3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_11.Size = New System.Drawing.Size(97, 19)
		Me._Text3_11.TabIndex = 38
		Me._Text3_11.Tag = "2"
		Me._Text3_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_10
		'
		Me._Text3_10.AcceptsReturn = True
		Me._Text3_10.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_10.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_10.Location = New System.Drawing.Point(362, 245)
		Me._Text3_10.MaxLength = 8
		Me._Text3_10.Multiline = True
		Me._Text3_10.Name = "_Text3_10"
		Me._Text3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_10.Size = New System.Drawing.Size(97, 19)
		Me._Text3_10.TabIndex = 37
		Me._Text3_10.Tag = "2"
		Me._Text3_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_9
		'
		Me._Text3_9.AcceptsReturn = True
		Me._Text3_9.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_9.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_9.Location = New System.Drawing.Point(362, 227)
		Me._Text3_9.MaxLength = 8
		Me._Text3_9.Multiline = True
		Me._Text3_9.Name = "_Text3_9"
		Me._Text3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_9.Size = New System.Drawing.Size(97, 19)
		Me._Text3_9.TabIndex = 36
		Me._Text3_9.Tag = "2"
		Me._Text3_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_8
		'
		Me._Text3_8.AcceptsReturn = True
		Me._Text3_8.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_8.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_8.Location = New System.Drawing.Point(362, 209)
		Me._Text3_8.MaxLength = 8
		Me._Text3_8.Multiline = True
		Me._Text3_8.Name = "_Text3_8"
		Me._Text3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_8.Size = New System.Drawing.Size(97, 19)
		Me._Text3_8.TabIndex = 35
		Me._Text3_8.Tag = "2"
		Me._Text3_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_7
		'
		Me._Text3_7.AcceptsReturn = True
		Me._Text3_7.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_7.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_7.Location = New System.Drawing.Point(362, 191)
		Me._Text3_7.MaxLength = 8
		Me._Text3_7.Multiline = True
		Me._Text3_7.Name = "_Text3_7"
		Me._Text3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_7.Size = New System.Drawing.Size(97, 19)
		Me._Text3_7.TabIndex = 34
		Me._Text3_7.Tag = "2"
		Me._Text3_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_6
		'
		Me._Text3_6.AcceptsReturn = True
		Me._Text3_6.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_6.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_6.Location = New System.Drawing.Point(362, 173)
		Me._Text3_6.MaxLength = 8
		Me._Text3_6.Multiline = True
		Me._Text3_6.Name = "_Text3_6"
		Me._Text3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_6.Size = New System.Drawing.Size(97, 19)
		Me._Text3_6.TabIndex = 33
		Me._Text3_6.Tag = "2"
		Me._Text3_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_5
		'
		Me._Text3_5.AcceptsReturn = True
		Me._Text3_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_5.Location = New System.Drawing.Point(362, 155)
		Me._Text3_5.MaxLength = 8
		Me._Text3_5.Multiline = True
		Me._Text3_5.Name = "_Text3_5"
		Me._Text3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_5.Size = New System.Drawing.Size(97, 19)
		Me._Text3_5.TabIndex = 32
		Me._Text3_5.Tag = "2"
		Me._Text3_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_4
		'
		Me._Text3_4.AcceptsReturn = True
		Me._Text3_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_4.Location = New System.Drawing.Point(362, 137)
		Me._Text3_4.MaxLength = 8
		Me._Text3_4.Multiline = True
		Me._Text3_4.Name = "_Text3_4"
		Me._Text3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_4.Size = New System.Drawing.Size(97, 19)
		Me._Text3_4.TabIndex = 31
		Me._Text3_4.Tag = "2"
		Me._Text3_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_3
		'
		Me._Text3_3.AcceptsReturn = True
		Me._Text3_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_3.Location = New System.Drawing.Point(362, 119)
		Me._Text3_3.MaxLength = 8
		Me._Text3_3.Multiline = True
		Me._Text3_3.Name = "_Text3_3"
		Me._Text3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_3.Size = New System.Drawing.Size(97, 19)
		Me._Text3_3.TabIndex = 30
		Me._Text3_3.Tag = "2"
		Me._Text3_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_2
		'
		Me._Text3_2.AcceptsReturn = True
		Me._Text3_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_2.Location = New System.Drawing.Point(362, 101)
		Me._Text3_2.MaxLength = 8
		Me._Text3_2.Multiline = True
		Me._Text3_2.Name = "_Text3_2"
		Me._Text3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_2.Size = New System.Drawing.Size(97, 19)
		Me._Text3_2.TabIndex = 29
		Me._Text3_2.Tag = "2"
		Me._Text3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text3_1
		'
		Me._Text3_1.AcceptsReturn = True
		Me._Text3_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_1.Location = New System.Drawing.Point(362, 83)
		Me._Text3_1.MaxLength = 8
		Me._Text3_1.Multiline = True
		Me._Text3_1.Name = "_Text3_1"
		Me._Text3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_1.Size = New System.Drawing.Size(97, 19)
		Me._Text3_1.TabIndex = 28
		Me._Text3_1.Tag = "2"
		Me._Text3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_11
		'
		Me._Text2_11.AcceptsReturn = True
		Me._Text2_11.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_11.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_11.Location = New System.Drawing.Point(245, 263)
		Me._Text2_11.MaxLength = 8
		Me._Text2_11.Multiline = True
		Me._Text2_11.Name = "_Text2_11"
		Me._Text2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_11.Size = New System.Drawing.Size(97, 19)
		Me._Text2_11.TabIndex = 25
		Me._Text2_11.Tag = "1"
		Me._Text2_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_10
		'
		Me._Text2_10.AcceptsReturn = True
		Me._Text2_10.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_10.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_10.Location = New System.Drawing.Point(245, 245)
		Me._Text2_10.MaxLength = 8
		Me._Text2_10.Multiline = True
		Me._Text2_10.Name = "_Text2_10"
		Me._Text2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_10.Size = New System.Drawing.Size(97, 19)
		Me._Text2_10.TabIndex = 24
		Me._Text2_10.Tag = "1"
		Me._Text2_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_9
		'
		Me._Text2_9.AcceptsReturn = True
		Me._Text2_9.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_9.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_9.Location = New System.Drawing.Point(245, 227)
		Me._Text2_9.MaxLength = 8
		Me._Text2_9.Multiline = True
		Me._Text2_9.Name = "_Text2_9"
		Me._Text2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_9.Size = New System.Drawing.Size(97, 19)
		Me._Text2_9.TabIndex = 23
		Me._Text2_9.Tag = "1"
		Me._Text2_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_8
		'
		Me._Text2_8.AcceptsReturn = True
		Me._Text2_8.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_8.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_8.Location = New System.Drawing.Point(245, 209)
		Me._Text2_8.MaxLength = 8
		Me._Text2_8.Multiline = True
		Me._Text2_8.Name = "_Text2_8"
		Me._Text2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_8.Size = New System.Drawing.Size(97, 19)
		Me._Text2_8.TabIndex = 22
		Me._Text2_8.Tag = "1"
		Me._Text2_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_7
		'
		Me._Text2_7.AcceptsReturn = True
		Me._Text2_7.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_7.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_7.Location = New System.Drawing.Point(245, 191)
		Me._Text2_7.MaxLength = 8
		Me._Text2_7.Multiline = True
		Me._Text2_7.Name = "_Text2_7"
		Me._Text2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_7.Size = New System.Drawing.Size(97, 19)
		Me._Text2_7.TabIndex = 21
		Me._Text2_7.Tag = "1"
		Me._Text2_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_6
		'
		Me._Text2_6.AcceptsReturn = True
		Me._Text2_6.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_6.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_6.Location = New System.Drawing.Point(245, 173)
		Me._Text2_6.MaxLength = 8
		Me._Text2_6.Multiline = True
		Me._Text2_6.Name = "_Text2_6"
		Me._Text2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_6.Size = New System.Drawing.Size(97, 19)
		Me._Text2_6.TabIndex = 20
		Me._Text2_6.Tag = "1"
		Me._Text2_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_5
		'
		Me._Text2_5.AcceptsReturn = True
		Me._Text2_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_5.Location = New System.Drawing.Point(245, 155)
		Me._Text2_5.MaxLength = 8
		Me._Text2_5.Multiline = True
		Me._Text2_5.Name = "_Text2_5"
		Me._Text2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_5.Size = New System.Drawing.Size(97, 19)
		Me._Text2_5.TabIndex = 19
		Me._Text2_5.Tag = "1"
		Me._Text2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_4
		'
		Me._Text2_4.AcceptsReturn = True
		Me._Text2_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_4.Location = New System.Drawing.Point(245, 137)
		Me._Text2_4.MaxLength = 8
		Me._Text2_4.Multiline = True
		Me._Text2_4.Name = "_Text2_4"
		Me._Text2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_4.Size = New System.Drawing.Size(97, 19)
		Me._Text2_4.TabIndex = 18
		Me._Text2_4.Tag = "1"
		Me._Text2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_3
		'
		Me._Text2_3.AcceptsReturn = True
		Me._Text2_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_3.Location = New System.Drawing.Point(245, 119)
		Me._Text2_3.MaxLength = 8
		Me._Text2_3.Multiline = True
		Me._Text2_3.Name = "_Text2_3"
		Me._Text2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_3.Size = New System.Drawing.Size(97, 19)
		Me._Text2_3.TabIndex = 17
		Me._Text2_3.Tag = "1"
		Me._Text2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_2
		'
		Me._Text2_2.AcceptsReturn = True
		Me._Text2_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_2.Location = New System.Drawing.Point(245, 101)
		Me._Text2_2.MaxLength = 8
		Me._Text2_2.Multiline = True
		Me._Text2_2.Name = "_Text2_2"
		Me._Text2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_2.Size = New System.Drawing.Size(97, 19)
		Me._Text2_2.TabIndex = 16
		Me._Text2_2.Tag = "1"
		Me._Text2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_1
		'
		Me._Text2_1.AcceptsReturn = True
		Me._Text2_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_1.Location = New System.Drawing.Point(245, 83)
		Me._Text2_1.MaxLength = 8
		Me._Text2_1.Multiline = True
		Me._Text2_1.Name = "_Text2_1"
		Me._Text2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_1.Size = New System.Drawing.Size(97, 19)
		Me._Text2_1.TabIndex = 15
		Me._Text2_1.Tag = "1"
		Me._Text2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_11
		'
		Me._Text1_11.AcceptsReturn = True
		Me._Text1_11.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_11.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_11.Location = New System.Drawing.Point(135, 263)
		Me._Text1_11.MaxLength = 8
		Me._Text1_11.Multiline = True
		Me._Text1_11.Name = "_Text1_11"
		Me._Text1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_11.Size = New System.Drawing.Size(97, 19)
		Me._Text1_11.TabIndex = 11
		Me._Text1_11.Tag = "0"
		Me._Text1_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_10
		'
		Me._Text1_10.AcceptsReturn = True
		Me._Text1_10.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_10.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_10.Location = New System.Drawing.Point(135, 245)
		Me._Text1_10.MaxLength = 8
		Me._Text1_10.Multiline = True
		Me._Text1_10.Name = "_Text1_10"
		Me._Text1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_10.Size = New System.Drawing.Size(97, 19)
		Me._Text1_10.TabIndex = 10
		Me._Text1_10.Tag = "0"
		Me._Text1_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_9
		'
		Me._Text1_9.AcceptsReturn = True
		Me._Text1_9.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_9.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_9.Location = New System.Drawing.Point(135, 227)
		Me._Text1_9.MaxLength = 8
		Me._Text1_9.Multiline = True
		Me._Text1_9.Name = "_Text1_9"
		Me._Text1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_9.Size = New System.Drawing.Size(97, 19)
		Me._Text1_9.TabIndex = 9
		Me._Text1_9.Tag = "0"
		Me._Text1_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_8
		'
		Me._Text1_8.AcceptsReturn = True
		Me._Text1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_8.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_8.Location = New System.Drawing.Point(135, 209)
		Me._Text1_8.MaxLength = 8
		Me._Text1_8.Multiline = True
		Me._Text1_8.Name = "_Text1_8"
		Me._Text1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_8.Size = New System.Drawing.Size(97, 19)
		Me._Text1_8.TabIndex = 8
		Me._Text1_8.Tag = "0"
		Me._Text1_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_7
		'
		Me._Text1_7.AcceptsReturn = True
		Me._Text1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_7.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_7.Location = New System.Drawing.Point(135, 191)
		Me._Text1_7.MaxLength = 8
		Me._Text1_7.Multiline = True
		Me._Text1_7.Name = "_Text1_7"
		Me._Text1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_7.Size = New System.Drawing.Size(97, 19)
		Me._Text1_7.TabIndex = 7
		Me._Text1_7.Tag = "0"
		Me._Text1_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_6
		'
		Me._Text1_6.AcceptsReturn = True
		Me._Text1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_6.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_6.Location = New System.Drawing.Point(135, 173)
		Me._Text1_6.MaxLength = 8
		Me._Text1_6.Multiline = True
		Me._Text1_6.Name = "_Text1_6"
		Me._Text1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_6.Size = New System.Drawing.Size(97, 19)
		Me._Text1_6.TabIndex = 6
		Me._Text1_6.Tag = "0"
		Me._Text1_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_5
		'
		Me._Text1_5.AcceptsReturn = True
		Me._Text1_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_5.Location = New System.Drawing.Point(135, 155)
		Me._Text1_5.MaxLength = 8
		Me._Text1_5.Multiline = True
		Me._Text1_5.Name = "_Text1_5"
		Me._Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_5.Size = New System.Drawing.Size(97, 19)
		Me._Text1_5.TabIndex = 5
		Me._Text1_5.Tag = "0"
		Me._Text1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_4
		'
		Me._Text1_4.AcceptsReturn = True
		Me._Text1_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_4.Location = New System.Drawing.Point(135, 137)
		Me._Text1_4.MaxLength = 8
		Me._Text1_4.Multiline = True
		Me._Text1_4.Name = "_Text1_4"
		Me._Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_4.Size = New System.Drawing.Size(97, 19)
		Me._Text1_4.TabIndex = 4
		Me._Text1_4.Tag = "0"
		Me._Text1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_3
		'
		Me._Text1_3.AcceptsReturn = True
		Me._Text1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_3.Location = New System.Drawing.Point(135, 119)
		Me._Text1_3.MaxLength = 8
		Me._Text1_3.Multiline = True
		Me._Text1_3.Name = "_Text1_3"
		Me._Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_3.Size = New System.Drawing.Size(97, 19)
		Me._Text1_3.TabIndex = 3
		Me._Text1_3.Tag = "0"
		Me._Text1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_2
		'
		Me._Text1_2.AcceptsReturn = True
		Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_2.Location = New System.Drawing.Point(135, 101)
		Me._Text1_2.MaxLength = 8
		Me._Text1_2.Multiline = True
		Me._Text1_2.Name = "_Text1_2"
		Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_2.Size = New System.Drawing.Size(97, 19)
		Me._Text1_2.TabIndex = 2
		Me._Text1_2.Tag = "0"
		Me._Text1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_1
		'
		Me._Text1_1.AcceptsReturn = True
		Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_1.Location = New System.Drawing.Point(135, 83)
		Me._Text1_1.MaxLength = 8
		Me._Text1_1.Multiline = True
		Me._Text1_1.Name = "_Text1_1"
		Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_1.Size = New System.Drawing.Size(97, 19)
		Me._Text1_1.TabIndex = 1
		Me._Text1_1.Tag = "0"
		Me._Text1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'VScroll4
		'
		Me.VScroll4.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll4.LargeChange = 1
		Me.VScroll4.Location = New System.Drawing.Point(466, 65)
		Me.VScroll4.Maximum = 32767
		Me.VScroll4.Name = "VScroll4"
		Me.VScroll4.Size = New System.Drawing.Size(16, 237)
		Me.VScroll4.TabIndex = 51
		Me.VScroll4.TabStop = True
		'
		'_Text3_0
		'
		Me._Text3_0.AcceptsReturn = True
		Me._Text3_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text3_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text3_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text3_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text3_0.Location = New System.Drawing.Point(362, 65)
		Me._Text3_0.MaxLength = 8
		Me._Text3_0.Multiline = True
		Me._Text3_0.Name = "_Text3_0"
		Me._Text3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text3_0.Size = New System.Drawing.Size(97, 19)
		Me._Text3_0.TabIndex = 27
		Me._Text3_0.Tag = "2"
		Me._Text3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text2_0
		'
		Me._Text2_0.AcceptsReturn = True
		Me._Text2_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text2_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text2_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text2_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text2_0.Location = New System.Drawing.Point(245, 65)
		Me._Text2_0.MaxLength = 8
		Me._Text2_0.Multiline = True
		Me._Text2_0.Name = "_Text2_0"
		Me._Text2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text2_0.Size = New System.Drawing.Size(97, 19)
		Me._Text2_0.TabIndex = 14
		Me._Text2_0.Tag = "1"
		Me._Text2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_0
		'
		Me._Text1_0.AcceptsReturn = True
		Me._Text1_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_0.Location = New System.Drawing.Point(135, 65)
		Me._Text1_0.MaxLength = 8
		Me._Text1_0.Multiline = True
		Me._Text1_0.Name = "_Text1_0"
		Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_0.Size = New System.Drawing.Size(97, 19)
		Me._Text1_0.TabIndex = 0
		Me._Text1_0.Tag = "0"
		Me._Text1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Command1_1
		'
		Me._Command1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Command1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Command1_1.Location = New System.Drawing.Point(368, 408)
		Me._Command1_1.Name = "_Command1_1"
		Me._Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command1_1.Size = New System.Drawing.Size(103, 29)
		Me._Command1_1.TabIndex = 46
		Me._Command1_1.Text = "CANCEL"
		Me._Command1_1.UseVisualStyleBackColor = False
		'
		'_Command1_0
		'
		Me._Command1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Command1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Command1_0.Location = New System.Drawing.Point(259, 408)
		Me._Command1_0.Name = "_Command1_0"
		Me._Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Command1_0.Size = New System.Drawing.Size(103, 29)
		Me._Command1_0.TabIndex = 45
		Me._Command1_0.Text = "OK"
		Me._Command1_0.UseVisualStyleBackColor = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Check1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(240, 12)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(111, 50)
		Me.Check1.TabIndex = 13
		Me.Check1.Text = "Sensible heat exchanger"
		Me.Check1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Check1.UseVisualStyleBackColor = False
		'
		'_Check2_0
		'
		Me._Check2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Check2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check2_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check2_0.Location = New System.Drawing.Point(239, 312)
		Me._Check2_0.Name = "_Check2_0"
		Me._Check2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check2_0.Size = New System.Drawing.Size(112, 39)
		Me._Check2_0.TabIndex = 41
		Me._Check2_0.Text = "Default Price(%)"
		Me._Check2_0.UseVisualStyleBackColor = False
		'
		'_Label4_12
		'
		Me._Label4_12.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_12.Location = New System.Drawing.Point(5, 282)
		Me._Label4_12.Name = "_Label4_12"
		Me._Label4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_12.Size = New System.Drawing.Size(128, 16)
		Me._Label4_12.TabIndex = 75
		Me._Label4_12.Text = "Label4"
		'
		'_Label7_1
		'
		Me._Label7_1.BackColor = System.Drawing.Color.Transparent
		Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_1.Location = New System.Drawing.Point(413, 355)
		Me._Label7_1.Name = "_Label7_1"
		Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_1.Size = New System.Drawing.Size(11, 18)
		Me._Label7_1.TabIndex = 74
		Me._Label7_1.Text = "x"
		Me._Label7_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label7_0
		'
		Me._Label7_0.BackColor = System.Drawing.Color.Transparent
		Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_0.Location = New System.Drawing.Point(296, 356)
		Me._Label7_0.Name = "_Label7_0"
		Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_0.Size = New System.Drawing.Size(11, 18)
		Me._Label7_0.TabIndex = 73
		Me._Label7_0.Text = "x"
		Me._Label7_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(466, 10)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(1, 56)
		Me.Line1.TabIndex = 76
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(357, 46)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(109, 16)
		Me.Label6.TabIndex = 72
		Me.Label6.Text = "Price"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_4
		'
		Me._Label2_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_4.Location = New System.Drawing.Point(5, 22)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(227, 18)
		Me._Label2_4.TabIndex = 71
		Me._Label2_4.Text = "Miralin"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(9, 349)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(116, 16)
		Me.Label1.TabIndex = 69
		Me.Label1.Text = "Currency Symbol"
		'
		'Shape4
		'
		Me.Shape4.BackColor = System.Drawing.Color.Transparent
		Me.Shape4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Shape4.Location = New System.Drawing.Point(5, 331)
		Me.Shape4.Name = "Shape4"
		Me.Shape4.Size = New System.Drawing.Size(227, 49)
		Me.Shape4.TabIndex = 77
		'
		'_Shape3_1
		'
		Me._Shape3_1.BackColor = System.Drawing.Color.Transparent
		Me._Shape3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape3_1.Location = New System.Drawing.Point(354, 65)
		Me._Shape3_1.Name = "_Shape3_1"
		Me._Shape3_1.Size = New System.Drawing.Size(117, 236)
		Me._Shape3_1.TabIndex = 78
		'
		'_Shape3_0
		'
		Me._Shape3_0.BackColor = System.Drawing.Color.Transparent
		Me._Shape3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Shape3_0.Location = New System.Drawing.Point(235, 65)
		Me._Shape3_0.Name = "_Shape3_0"
		Me._Shape3_0.Size = New System.Drawing.Size(120, 236)
		Me._Shape3_0.TabIndex = 79
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.Color.Transparent
		Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Shape1.Location = New System.Drawing.Point(3, 10)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(479, 292)
		Me.Shape1.TabIndex = 80
		'
		'_Label5_1
		'
		Me._Label5_1.AutoSize = True
		Me._Label5_1.BackColor = System.Drawing.Color.Transparent
		Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_1.Location = New System.Drawing.Point(353, 354)
		Me._Label5_1.Name = "_Label5_1"
		Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_1.Size = New System.Drawing.Size(61, 16)
		Me._Label5_1.TabIndex = 64
		Me._Label5_1.Text = "Miralin"
		'
		'_Label5_0
		'
		Me._Label5_0.AutoSize = True
		Me._Label5_0.BackColor = System.Drawing.Color.Transparent
		Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_0.Location = New System.Drawing.Point(237, 355)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_0.Size = New System.Drawing.Size(61, 16)
		Me._Label5_0.TabIndex = 63
		Me._Label5_0.Text = "Miralin"
		'
		'_Label4_11
		'
		Me._Label4_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_11.Location = New System.Drawing.Point(5, 264)
		Me._Label4_11.Name = "_Label4_11"
		Me._Label4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_11.Size = New System.Drawing.Size(128, 16)
		Me._Label4_11.TabIndex = 62
		Me._Label4_11.Text = "Label4"
		'
		'_Label4_10
		'
		Me._Label4_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_10.Location = New System.Drawing.Point(5, 246)
		Me._Label4_10.Name = "_Label4_10"
		Me._Label4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_10.Size = New System.Drawing.Size(128, 16)
		Me._Label4_10.TabIndex = 61
		Me._Label4_10.Text = "Label4"
		'
		'_Label4_9
		'
		Me._Label4_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_9.Location = New System.Drawing.Point(5, 228)
		Me._Label4_9.Name = "_Label4_9"
		Me._Label4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_9.Size = New System.Drawing.Size(128, 16)
		Me._Label4_9.TabIndex = 60
		Me._Label4_9.Text = "Label4"
		'
		'_Label4_8
		'
		Me._Label4_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_8.Location = New System.Drawing.Point(5, 210)
		Me._Label4_8.Name = "_Label4_8"
		Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_8.Size = New System.Drawing.Size(128, 16)
		Me._Label4_8.TabIndex = 59
		Me._Label4_8.Text = "Label4"
		'
		'_Label4_7
		'
		Me._Label4_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_7.Location = New System.Drawing.Point(5, 192)
		Me._Label4_7.Name = "_Label4_7"
		Me._Label4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_7.Size = New System.Drawing.Size(128, 16)
		Me._Label4_7.TabIndex = 58
		Me._Label4_7.Text = "Label4"
		'
		'_Label4_6
		'
		Me._Label4_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_6.Location = New System.Drawing.Point(5, 174)
		Me._Label4_6.Name = "_Label4_6"
		Me._Label4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_6.Size = New System.Drawing.Size(128, 16)
		Me._Label4_6.TabIndex = 57
		Me._Label4_6.Text = "Label4"
		'
		'_Label4_5
		'
		Me._Label4_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_5.Location = New System.Drawing.Point(5, 156)
		Me._Label4_5.Name = "_Label4_5"
		Me._Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_5.Size = New System.Drawing.Size(128, 16)
		Me._Label4_5.TabIndex = 56
		Me._Label4_5.Text = "Label4"
		'
		'_Label4_4
		'
		Me._Label4_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_4.Location = New System.Drawing.Point(5, 138)
		Me._Label4_4.Name = "_Label4_4"
		Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_4.Size = New System.Drawing.Size(128, 16)
		Me._Label4_4.TabIndex = 55
		Me._Label4_4.Text = "Label4"
		'
		'_Label4_3
		'
		Me._Label4_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_3.Location = New System.Drawing.Point(5, 120)
		Me._Label4_3.Name = "_Label4_3"
		Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_3.Size = New System.Drawing.Size(128, 16)
		Me._Label4_3.TabIndex = 54
		Me._Label4_3.Text = "Label4"
		'
		'_Label4_2
		'
		Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_2.Location = New System.Drawing.Point(5, 102)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(128, 16)
		Me._Label4_2.TabIndex = 53
		Me._Label4_2.Text = "Label4"
		'
		'_Label4_1
		'
		Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_1.Location = New System.Drawing.Point(5, 84)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(128, 16)
		Me._Label4_1.TabIndex = 52
		Me._Label4_1.Text = "Label4"
		'
		'_Label4_0
		'
		Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_0.Location = New System.Drawing.Point(5, 67)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(128, 16)
		Me._Label4_0.TabIndex = 50
		Me._Label4_0.Text = "Label4"
		'
		'_Label3_1
		'
		Me._Label3_1.BackColor = System.Drawing.Color.Transparent
		Me._Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label3_1.Location = New System.Drawing.Point(352, 310)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(119, 70)
		Me._Label3_1.TabIndex = 49
		'
		'_Label3_0
		'
		Me._Label3_0.BackColor = System.Drawing.Color.Transparent
		Me._Label3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label3_0.Location = New System.Drawing.Point(236, 310)
		Me._Label3_0.Name = "_Label3_0"
		Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_0.Size = New System.Drawing.Size(117, 70)
		Me._Label3_0.TabIndex = 48
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_3.Location = New System.Drawing.Point(361, 13)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(107, 32)
		Me._Label2_3.TabIndex = 47
		Me._Label2_3.Text = "Conventional ventilator"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Shape2
		'
		Me.Shape2.BackColor = System.Drawing.Color.Transparent
		Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Shape2.Location = New System.Drawing.Point(235, 10)
		Me.Shape2.Name = "Shape2"
		Me.Shape2.Size = New System.Drawing.Size(120, 56)
		Me.Shape2.TabIndex = 81
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_2.Location = New System.Drawing.Point(239, 46)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(113, 16)
		Me._Label2_2.TabIndex = 45
		Me._Label2_2.Text = "Price"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_1.Location = New System.Drawing.Point(135, 48)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(97, 18)
		Me._Label2_1.TabIndex = 44
		Me._Label2_1.Text = "Price"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Label2_0.Location = New System.Drawing.Point(3, 48)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(133, 18)
		Me._Label2_0.TabIndex = 43
		Me._Label2_0.Text = "Model"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'NumericUpDown1
		'
		Me.NumericUpDown1.Cursor = System.Windows.Forms.Cursors.Default
		Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.NumericUpDown1.Location = New System.Drawing.Point(306, 354)
		Me.NumericUpDown1.Name = "NumericUpDown1"
		Me.NumericUpDown1.Size = New System.Drawing.Size(45, 21)
		Me.NumericUpDown1.TabIndex = 42
		Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.NumericUpDown1.Value = New Decimal(New Integer() {100, 0, 0, 0})
		'
		'NumericUpDown2
		'
		Me.NumericUpDown2.Cursor = System.Windows.Forms.Cursors.Default
		Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.NumericUpDown2.Location = New System.Drawing.Point(423, 354)
		Me.NumericUpDown2.Name = "NumericUpDown2"
		Me.NumericUpDown2.Size = New System.Drawing.Size(45, 21)
		Me.NumericUpDown2.TabIndex = 44
		Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.NumericUpDown2.Value = New Decimal(New Integer() {100, 0, 0, 0})
		'
		'Form7
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(492, 449)
		Me.Controls.Add(Me.NumericUpDown2)
		Me.Controls.Add(Me.NumericUpDown1)
		Me.Controls.Add(Me._Text2_0)
		Me.Controls.Add(Me._Text2_1)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Text1_12)
		Me.Controls.Add(Me._Text2_12)
		Me.Controls.Add(Me._Text3_12)
		Me.Controls.Add(Me.Text5)
		Me.Controls.Add(Me._Check2_1)
		Me.Controls.Add(Me._Text3_11)
		Me.Controls.Add(Me._Text3_10)
		Me.Controls.Add(Me._Text3_9)
		Me.Controls.Add(Me._Text3_8)
		Me.Controls.Add(Me._Text3_7)
		Me.Controls.Add(Me._Text3_6)
		Me.Controls.Add(Me._Text3_5)
		Me.Controls.Add(Me._Text3_4)
		Me.Controls.Add(Me._Text3_3)
		Me.Controls.Add(Me._Text3_2)
		Me.Controls.Add(Me._Text3_1)
		Me.Controls.Add(Me._Text2_11)
		Me.Controls.Add(Me._Text2_10)
		Me.Controls.Add(Me._Text2_9)
		Me.Controls.Add(Me._Text2_8)
		Me.Controls.Add(Me._Text2_7)
		Me.Controls.Add(Me._Text2_6)
		Me.Controls.Add(Me._Text2_5)
		Me.Controls.Add(Me._Text2_4)
		Me.Controls.Add(Me._Text2_3)
		Me.Controls.Add(Me._Text2_2)
		Me.Controls.Add(Me._Text1_11)
		Me.Controls.Add(Me._Text1_10)
		Me.Controls.Add(Me._Text1_9)
		Me.Controls.Add(Me._Text1_8)
		Me.Controls.Add(Me._Text1_7)
		Me.Controls.Add(Me._Text1_6)
		Me.Controls.Add(Me._Text1_5)
		Me.Controls.Add(Me._Text1_4)
		Me.Controls.Add(Me._Text1_3)
		Me.Controls.Add(Me._Text1_2)
		Me.Controls.Add(Me._Text1_1)
		Me.Controls.Add(Me.VScroll4)
		Me.Controls.Add(Me._Text3_0)
		Me.Controls.Add(Me._Text1_0)
		Me.Controls.Add(Me._Command1_1)
		Me.Controls.Add(Me._Command1_0)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me._Check2_0)
		Me.Controls.Add(Me._Label4_12)
		Me.Controls.Add(Me._Label7_1)
		Me.Controls.Add(Me._Label7_0)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me._Label2_4)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Shape4)
		Me.Controls.Add(Me._Shape3_1)
		Me.Controls.Add(Me._Shape3_0)
		Me.Controls.Add(Me._Label5_1)
		Me.Controls.Add(Me._Label5_0)
		Me.Controls.Add(Me._Label4_11)
		Me.Controls.Add(Me._Label4_10)
		Me.Controls.Add(Me._Label4_9)
		Me.Controls.Add(Me._Label4_8)
		Me.Controls.Add(Me._Label4_7)
		Me.Controls.Add(Me._Label4_6)
		Me.Controls.Add(Me._Label4_5)
		Me.Controls.Add(Me._Label4_4)
		Me.Controls.Add(Me._Label4_3)
		Me.Controls.Add(Me._Label4_2)
		Me.Controls.Add(Me._Label4_1)
		Me.Controls.Add(Me._Label4_0)
		Me.Controls.Add(Me._Label3_1)
		Me.Controls.Add(Me._Label3_0)
		Me.Controls.Add(Me._Label2_3)
		Me.Controls.Add(Me.Shape2)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me.Shape1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(2, 21)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form7"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Miralin Economical Caluculation"
		CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
#End Region
End Class
