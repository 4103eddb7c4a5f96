<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _Label9_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_21 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents _Label2_15 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_17 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label5_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_1 As System.Windows.Forms.Label
	Public WithEvents _Label5_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_11 As System.Windows.Forms.Label
	Public WithEvents _Label2_19 As System.Windows.Forms.Label
	Public WithEvents _Label7_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_10 As System.Windows.Forms.Label
	Public WithEvents _Label2_7 As System.Windows.Forms.Label
	Public WithEvents _Label7_1 As System.Windows.Forms.Label
	Public WithEvents _Label6_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_8 As System.Windows.Forms.Label
	Public WithEvents _Label7_2 As System.Windows.Forms.Label
	Public WithEvents _Label6_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_9 As System.Windows.Forms.Label
	Public WithEvents _Label7_3 As System.Windows.Forms.Label
	Public WithEvents _Label6_2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me._Label9_3 = New System.Windows.Forms.Label()
		Me._Label2_21 = New System.Windows.Forms.Label()
		Me.Picture1 = New System.Windows.Forms.PictureBox()
		Me.Check1 = New System.Windows.Forms.CheckBox()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me._Label2_15 = New System.Windows.Forms.Label()
		Me._Label2_0 = New System.Windows.Forms.Label()
		Me._Label3_0 = New System.Windows.Forms.Label()
		Me._Label3_1 = New System.Windows.Forms.Label()
		Me._Label3_2 = New System.Windows.Forms.Label()
		Me._Label4_0 = New System.Windows.Forms.Label()
		Me._Label4_1 = New System.Windows.Forms.Label()
		Me._Label4_2 = New System.Windows.Forms.Label()
		Me._Label2_17 = New System.Windows.Forms.Label()
		Me._Label2_2 = New System.Windows.Forms.Label()
		Me._Label5_0 = New System.Windows.Forms.Label()
		Me._Label5_1 = New System.Windows.Forms.Label()
		Me._Label5_2 = New System.Windows.Forms.Label()
		Me._Label2_11 = New System.Windows.Forms.Label()
		Me._Label2_19 = New System.Windows.Forms.Label()
		Me._Label7_0 = New System.Windows.Forms.Label()
		Me._Label2_10 = New System.Windows.Forms.Label()
		Me._Label2_7 = New System.Windows.Forms.Label()
		Me._Label7_1 = New System.Windows.Forms.Label()
		Me._Label6_0 = New System.Windows.Forms.Label()
		Me._Label2_8 = New System.Windows.Forms.Label()
		Me._Label7_2 = New System.Windows.Forms.Label()
		Me._Label6_1 = New System.Windows.Forms.Label()
		Me._Label2_9 = New System.Windows.Forms.Label()
		Me._Label7_3 = New System.Windows.Forms.Label()
		Me._Label6_2 = New System.Windows.Forms.Label()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_Label9_3
		'
		Me._Label9_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label9_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label9_3.ForeColor = System.Drawing.Color.Red
		Me._Label9_3.Location = New System.Drawing.Point(150, 100)
		Me._Label9_3.Name = "_Label9_3"
		Me._Label9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_3.Size = New System.Drawing.Size(160, 18)
		Me._Label9_3.TabIndex = 0
		Me._Label9_3.Text = "Can Not PayBack"
		Me._Label9_3.Visible = False
		'
		'_Label2_21
		'
		Me._Label2_21.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_21.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_21.Location = New System.Drawing.Point(8, 8)
		Me._Label2_21.Name = "_Label2_21"
		Me._Label2_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_21.Size = New System.Drawing.Size(448, 18)
		Me._Label2_21.TabIndex = 1
		Me._Label2_21.Text = "Cumulative cost (initial cost + running cost)"
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.White
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 30)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(448, 160)
		Me.Picture1.TabIndex = 2
		Me.Picture1.TabStop = False
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(8, 197)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(100, 20)
		Me.Check1.TabIndex = 3
		Me.Check1.Text = "Bonus"
		Me.Check1.UseVisualStyleBackColor = False
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(112, 196)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(100, 21)
		Me.Text1.TabIndex = 4
		Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Label2_15
		'
		Me._Label2_15.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_15.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_15.Location = New System.Drawing.Point(8, 228)
		Me._Label2_15.Name = "_Label2_15"
		Me._Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_15.Size = New System.Drawing.Size(150, 18)
		Me._Label2_15.TabIndex = 5
		Me._Label2_15.Text = "Recovered"
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(160, 228)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(50, 18)
		Me._Label2_0.TabIndex = 6
		Me._Label2_0.Text = "(kW)"
		'
		'_Label3_0
		'
		Me._Label3_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_0.Location = New System.Drawing.Point(216, 228)
		Me._Label3_0.Name = "_Label3_0"
		Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_0.Size = New System.Drawing.Size(76, 18)
		Me._Label3_0.TabIndex = 7
		Me._Label3_0.Text = ""
		Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label3_1
		'
		Me._Label3_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_1.Location = New System.Drawing.Point(296, 228)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(76, 18)
		Me._Label3_1.TabIndex = 8
		Me._Label3_1.Text = ""
		Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label3_2
		'
		Me._Label3_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_2.Location = New System.Drawing.Point(376, 228)
		Me._Label3_2.Name = "_Label3_2"
		Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_2.Size = New System.Drawing.Size(76, 18)
		Me._Label3_2.TabIndex = 9
		Me._Label3_2.Text = ""
		Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label4_0
		'
		Me._Label4_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_0.Location = New System.Drawing.Point(216, 250)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(76, 18)
		Me._Label4_0.TabIndex = 10
		Me._Label4_0.Text = ""
		Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label4_1
		'
		Me._Label4_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_1.Location = New System.Drawing.Point(296, 250)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(76, 18)
		Me._Label4_1.TabIndex = 11
		Me._Label4_1.Text = ""
		Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label4_2
		'
		Me._Label4_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_2.Location = New System.Drawing.Point(376, 250)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(76, 18)
		Me._Label4_2.TabIndex = 12
		Me._Label4_2.Text = ""
		Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label2_17
		'
		Me._Label2_17.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_17.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_17.Location = New System.Drawing.Point(8, 272)
		Me._Label2_17.Name = "_Label2_17"
		Me._Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_17.Size = New System.Drawing.Size(150, 18)
		Me._Label2_17.TabIndex = 13
		Me._Label2_17.Text = "Energy saving"
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(160, 272)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(50, 18)
		Me._Label2_2.TabIndex = 14
		Me._Label2_2.Text = "(/year)"
		'
		'_Label5_0
		'
		Me._Label5_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_0.Location = New System.Drawing.Point(216, 272)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_0.Size = New System.Drawing.Size(76, 18)
		Me._Label5_0.TabIndex = 15
		Me._Label5_0.Text = ""
		Me._Label5_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label5_1
		'
		Me._Label5_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_1.Location = New System.Drawing.Point(296, 272)
		Me._Label5_1.Name = "_Label5_1"
		Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_1.Size = New System.Drawing.Size(76, 18)
		Me._Label5_1.TabIndex = 16
		Me._Label5_1.Text = ""
		Me._Label5_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label5_2
		'
		Me._Label5_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_2.Location = New System.Drawing.Point(376, 272)
		Me._Label5_2.Name = "_Label5_2"
		Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_2.Size = New System.Drawing.Size(76, 18)
		Me._Label5_2.TabIndex = 17
		Me._Label5_2.Text = ""
		Me._Label5_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label2_11
		'
		Me._Label2_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_11.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_11.Location = New System.Drawing.Point(216, 302)
		Me._Label2_11.Name = "_Label2_11"
		Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_11.Size = New System.Drawing.Size(116, 18)
		Me._Label2_11.TabIndex = 18
		Me._Label2_11.Text = "Initial cost"
		'
		'_Label2_19
		'
		Me._Label2_19.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_19.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_19.Location = New System.Drawing.Point(336, 302)
		Me._Label2_19.Name = "_Label2_19"
		Me._Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_19.Size = New System.Drawing.Size(116, 18)
		Me._Label2_19.TabIndex = 19
		Me._Label2_19.Text = "Running cost"
		'
		'_Label7_0
		'
		Me._Label7_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_0.Location = New System.Drawing.Point(216, 320)
		Me._Label7_0.Name = "_Label7_0"
		Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_0.Size = New System.Drawing.Size(116, 18)
		Me._Label7_0.TabIndex = 20
		Me._Label7_0.Text = "(Price)"
		'
		'_Label2_10
		'
		Me._Label2_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_10.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_10.Location = New System.Drawing.Point(336, 320)
		Me._Label2_10.Name = "_Label2_10"
		Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_10.Size = New System.Drawing.Size(116, 18)
		Me._Label2_10.TabIndex = 21
		Me._Label2_10.Text = "(/year)"
		'
		'_Label2_7
		'
		Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_7.Location = New System.Drawing.Point(8, 342)
		Me._Label2_7.Name = "_Label2_7"
		Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7.Size = New System.Drawing.Size(200, 18)
		Me._Label2_7.TabIndex = 22
		Me._Label2_7.Text = "Miralin"
		'
		'_Label7_1
		'
		Me._Label7_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_1.Location = New System.Drawing.Point(216, 342)
		Me._Label7_1.Name = "_Label7_1"
		Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_1.Size = New System.Drawing.Size(116, 18)
		Me._Label7_1.TabIndex = 23
		Me._Label7_1.Text = ""
		Me._Label7_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label6_0
		'
		Me._Label6_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_0.Location = New System.Drawing.Point(336, 342)
		Me._Label6_0.Name = "_Label6_0"
		Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_0.Size = New System.Drawing.Size(116, 18)
		Me._Label6_0.TabIndex = 24
		Me._Label6_0.Text = ""
		Me._Label6_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label2_8
		'
		Me._Label2_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_8.Location = New System.Drawing.Point(8, 364)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(200, 18)
		Me._Label2_8.TabIndex = 25
		Me._Label2_8.Text = "Sensible heat exchanger"
		'
		'_Label7_2
		'
		Me._Label7_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_2.Location = New System.Drawing.Point(216, 364)
		Me._Label7_2.Name = "_Label7_2"
		Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_2.Size = New System.Drawing.Size(116, 18)
		Me._Label7_2.TabIndex = 26
		Me._Label7_2.Text = ""
		Me._Label7_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label6_1
		'
		Me._Label6_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_1.Location = New System.Drawing.Point(336, 364)
		Me._Label6_1.Name = "_Label6_1"
		Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_1.Size = New System.Drawing.Size(116, 18)
		Me._Label6_1.TabIndex = 27
		Me._Label6_1.Text = ""
		Me._Label6_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label2_9
		'
		Me._Label2_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_9.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_9.Location = New System.Drawing.Point(8, 386)
		Me._Label2_9.Name = "_Label2_9"
		Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_9.Size = New System.Drawing.Size(200, 18)
		Me._Label2_9.TabIndex = 28
		Me._Label2_9.Text = "Conventional Vent."
		'
		'_Label7_3
		'
		Me._Label7_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label7_3.Location = New System.Drawing.Point(216, 386)
		Me._Label7_3.Name = "_Label7_3"
		Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_3.Size = New System.Drawing.Size(116, 18)
		Me._Label7_3.TabIndex = 29
		Me._Label7_3.Text = ""
		Me._Label7_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label6_2
		'
		Me._Label6_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label6_2.Location = New System.Drawing.Point(336, 386)
		Me._Label6_2.Name = "_Label6_2"
		Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2.Size = New System.Drawing.Size(116, 18)
		Me._Label6_2.TabIndex = 30
		Me._Label6_2.Text = ""
		Me._Label6_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Form9
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(464, 412)
		Me.Controls.Add(Me._Label9_3)
		Me.Controls.Add(Me._Label2_21)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me._Label2_15)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me._Label3_0)
		Me.Controls.Add(Me._Label3_1)
		Me.Controls.Add(Me._Label3_2)
		Me.Controls.Add(Me._Label4_0)
		Me.Controls.Add(Me._Label4_1)
		Me.Controls.Add(Me._Label4_2)
		Me.Controls.Add(Me._Label2_17)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._Label5_0)
		Me.Controls.Add(Me._Label5_1)
		Me.Controls.Add(Me._Label5_2)
		Me.Controls.Add(Me._Label2_11)
		Me.Controls.Add(Me._Label2_19)
		Me.Controls.Add(Me._Label7_0)
		Me.Controls.Add(Me._Label2_10)
		Me.Controls.Add(Me._Label2_7)
		Me.Controls.Add(Me._Label7_1)
		Me.Controls.Add(Me._Label6_0)
		Me.Controls.Add(Me._Label2_8)
		Me.Controls.Add(Me._Label7_2)
		Me.Controls.Add(Me._Label6_1)
		Me.Controls.Add(Me._Label2_9)
		Me.Controls.Add(Me._Label7_3)
		Me.Controls.Add(Me._Label6_2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.Name = "Form9"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Pay Back"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
