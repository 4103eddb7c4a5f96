Partial Class Form8
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.File = New System.Windows.Forms.ToolStripMenuItem
		Me.New_Renamed = New System.Windows.Forms.ToolStripMenuItem
		Me.Open = New System.Windows.Forms.ToolStripMenuItem
		Me.Save = New System.Windows.Forms.ToolStripMenuItem
		Me.Saveas = New System.Windows.Forms.ToolStripMenuItem
		Me.Spa1 = New System.Windows.Forms.ToolStripSeparator
		Me.Print_Renamed = New System.Windows.Forms.ToolStripMenuItem
		Me.Spa2 = New System.Windows.Forms.ToolStripSeparator
		Me.Exit_Renamed = New System.Windows.Forms.ToolStripMenuItem
		Me.Option_Renamed = New System.Windows.Forms.ToolStripMenuItem
		Me.Units = New System.Windows.Forms.ToolStripMenuItem
		Me.Price = New System.Windows.Forms.ToolStripMenuItem
		Me.Help = New System.Windows.Forms.ToolStripMenuItem
		Me.Economical_Calculation_Help = New System.Windows.Forms.ToolStripMenuItem
		Me.Spa3 = New System.Windows.Forms.ToolStripSeparator
		Me.Version = New System.Windows.Forms.ToolStripMenuItem
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.ctlFrequency = New ctlGraphicCombo.ctlGraphicCombo
		Me._ctlGraphicButton1_0 = New ctlGraphicButton.ctlGraphicButton
		Me._Picture1_0 = New System.Windows.Forms.PictureBox
		Me._ctlGraphicButton1_1 = New ctlGraphicButton.ctlGraphicButton
		Me._Picture1_1 = New System.Windows.Forms.PictureBox
		Me._ctlGraphicButton1_2 = New ctlGraphicButton.ctlGraphicButton
		Me._ctlGraphicButton1_3 = New ctlGraphicButton.ctlGraphicButton
		Me._ctlModel_0 = New ctlGraphicCombo.ctlGraphicCombo
		Me._ctlModel_1 = New ctlGraphicCombo.ctlGraphicCombo
		Me._Text1_20 = New System.Windows.Forms.TextBox
		Me._Text1_19 = New System.Windows.Forms.TextBox
		Me._Text1_18 = New System.Windows.Forms.TextBox
		Me._Text1_17 = New System.Windows.Forms.TextBox
		Me._Text1_16 = New System.Windows.Forms.TextBox
		Me._Text1_15 = New System.Windows.Forms.TextBox
		Me._Text1_14 = New System.Windows.Forms.TextBox
		Me._Text1_13 = New System.Windows.Forms.TextBox
		Me._Text1_12 = New System.Windows.Forms.TextBox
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
		Me._Text1_0 = New System.Windows.Forms.TextBox
		Me._ctlGraphicSpin1_1 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_2 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_3 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_4 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_5 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_6 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_7 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_8 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_9 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_10 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_11 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_12 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_13 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_14 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_15 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_16 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_17 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_18 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_19 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_20 = New ctlGraphicSpin.ctlGraphicSpin
		Me._Label1_34 = New System.Windows.Forms.Label
		Me._Label1_33 = New System.Windows.Forms.Label
		Me._Label1_32 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label13_4 = New System.Windows.Forms.Label
		Me._Label13_1 = New System.Windows.Forms.Label
		Me._Label1_31 = New System.Windows.Forms.Label
		Me._Label1_30 = New System.Windows.Forms.Label
		Me._lblEnthalpy_3 = New System.Windows.Forms.Label
		Me._lblEnthalpy_2 = New System.Windows.Forms.Label
		Me._Label1_29 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._lblEnthalpy_1 = New System.Windows.Forms.Label
		Me._lblEnthalpy_0 = New System.Windows.Forms.Label
		Me._Label1_28 = New System.Windows.Forms.Label
		Me._Label2_8 = New System.Windows.Forms.Label
		Me._Label17_9 = New System.Windows.Forms.Label
		Me._Label5_0 = New System.Windows.Forms.Label
		Me._Label5_3 = New System.Windows.Forms.Label
		Me._Label1_27 = New System.Windows.Forms.Label
		Me._Label1_26 = New System.Windows.Forms.Label
		Me._Label3_30 = New System.Windows.Forms.Label
		Me._Label3_31 = New System.Windows.Forms.Label
		Me._Label3_32 = New System.Windows.Forms.Label
		Me._Label3_33 = New System.Windows.Forms.Label
		Me._Label4_10 = New System.Windows.Forms.Label
		Me._Label4_12 = New System.Windows.Forms.Label
		Me._Label1_25 = New System.Windows.Forms.Label
		Me._Label1_24 = New System.Windows.Forms.Label
		Me._Label1_23 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label3_20 = New System.Windows.Forms.Label
		Me._Label3_21 = New System.Windows.Forms.Label
		Me._Label3_22 = New System.Windows.Forms.Label
		Me._Label3_23 = New System.Windows.Forms.Label
		Me._Label3_24 = New System.Windows.Forms.Label
		Me._Label3_25 = New System.Windows.Forms.Label
		Me._Label3_26 = New System.Windows.Forms.Label
		Me._Label3_27 = New System.Windows.Forms.Label
		Me._Label3_28 = New System.Windows.Forms.Label
		Me._Label3_29 = New System.Windows.Forms.Label
		Me._Label4_0 = New System.Windows.Forms.Label
		Me._Label4_2 = New System.Windows.Forms.Label
		Me._Label4_4 = New System.Windows.Forms.Label
		Me._Label4_6 = New System.Windows.Forms.Label
		Me._Label4_8 = New System.Windows.Forms.Label
		Me._Label3_17 = New System.Windows.Forms.Label
		Me._Label3_18 = New System.Windows.Forms.Label
		Me._Label3_19 = New System.Windows.Forms.Label
		Me._Label3_15 = New System.Windows.Forms.Label
		Me._Label3_16 = New System.Windows.Forms.Label
		Me._Label3_14 = New System.Windows.Forms.Label
		Me._Label13_0 = New System.Windows.Forms.Label
		Me._Label13_2 = New System.Windows.Forms.Label
		Me._Label13_3 = New System.Windows.Forms.Label
		Me._Label13_5 = New System.Windows.Forms.Label
		Me._Label13_6 = New System.Windows.Forms.Label
		Me._Label13_8 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._Label3_0 = New System.Windows.Forms.Label
		Me._Frequency_0 = New System.Windows.Forms.Label
		Me._Label3_2 = New System.Windows.Forms.Label
		Me._Label3_1 = New System.Windows.Forms.Label
		Me._Label2_7 = New System.Windows.Forms.Label
		Me._Label2_6 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._Label1_22 = New System.Windows.Forms.Label
		Me._Label1_21 = New System.Windows.Forms.Label
		Me._Label1_20 = New System.Windows.Forms.Label
		Me._Label1_19 = New System.Windows.Forms.Label
		Me._Label1_18 = New System.Windows.Forms.Label
		Me._Label1_17 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me._Label1_12 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me.MainMenu1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File, Me.Option_Renamed, Me.Help})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(1023, 26)
		Me.MainMenu1.TabIndex = 139
		'
		'File
		'
		Me.File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.New_Renamed, Me.Open, Me.Save, Me.Saveas, Me.Spa1, Me.Print_Renamed, Me.Spa2, Me.Exit_Renamed})
		Me.File.Name = "File"
		Me.File.Size = New System.Drawing.Size(40, 22)
		Me.File.Text = "File"
		'
		'New_Renamed
		'
		Me.New_Renamed.Name = "New_Renamed"
		Me.New_Renamed.Size = New System.Drawing.Size(122, 22)
		Me.New_Renamed.Text = "New"
		'
		'Open
		'
		Me.Open.Name = "Open"
		Me.Open.Size = New System.Drawing.Size(122, 22)
		Me.Open.Text = "Open"
		'
		'Save
		'
		Me.Save.Name = "Save"
		Me.Save.Size = New System.Drawing.Size(122, 22)
		Me.Save.Text = "Save"
		'
		'Saveas
		'
		Me.Saveas.Name = "Saveas"
		Me.Saveas.Size = New System.Drawing.Size(122, 22)
		Me.Saveas.Text = "Save as"
		'
		'Spa1
		'
		Me.Spa1.Name = "Spa1"
		Me.Spa1.Size = New System.Drawing.Size(119, 6)
		'
		'Print_Renamed
		'
		Me.Print_Renamed.Name = "Print_Renamed"
		Me.Print_Renamed.Size = New System.Drawing.Size(122, 22)
		Me.Print_Renamed.Text = "Print"
		'
		'Spa2
		'
		Me.Spa2.Name = "Spa2"
		Me.Spa2.Size = New System.Drawing.Size(119, 6)
		'
		'Exit_Renamed
		'
		Me.Exit_Renamed.Name = "Exit_Renamed"
		Me.Exit_Renamed.Size = New System.Drawing.Size(122, 22)
		Me.Exit_Renamed.Text = "Exit"
		'
		'Option_Renamed
		'
		Me.Option_Renamed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Units, Me.Price})
		Me.Option_Renamed.Name = "Option_Renamed"
		Me.Option_Renamed.Size = New System.Drawing.Size(58, 22)
		Me.Option_Renamed.Text = "Option"
		'
		'Units
		'
		Me.Units.Name = "Units"
		Me.Units.Size = New System.Drawing.Size(106, 22)
		Me.Units.Text = "Units"
		'
		'Price
		'
		Me.Price.Name = "Price"
		Me.Price.Size = New System.Drawing.Size(106, 22)
		Me.Price.Text = "Price"
		'
		'Help
		'
		Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Economical_Calculation_Help, Me.Spa3, Me.Version})
		Me.Help.Name = "Help"
		Me.Help.Size = New System.Drawing.Size(46, 22)
		Me.Help.Text = "Help"
		'
		'Economical_Calculation_Help
		'
		Me.Economical_Calculation_Help.Name = "Economical_Calculation_Help"
		Me.Economical_Calculation_Help.Size = New System.Drawing.Size(238, 22)
		Me.Economical_Calculation_Help.Text = "Economical Calculation Help"
		'
		'Spa3
		'
		Me.Spa3.Name = "Spa3"
		Me.Spa3.Size = New System.Drawing.Size(235, 6)
		'
		'Version
		'
		Me.Version.Name = "Version"
		Me.Version.Size = New System.Drawing.Size(238, 22)
		Me.Version.Text = "Version"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.Panel1.BackgroundImage = My.Resources.Resources.p2_background
		Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.Panel1.Controls.Add(Me.ctlFrequency)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_0)
		Me.Panel1.Controls.Add(Me._Picture1_0)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_1)
		Me.Panel1.Controls.Add(Me._Picture1_1)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_2)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_3)
		Me.Panel1.Controls.Add(Me._ctlModel_0)
		Me.Panel1.Controls.Add(Me._ctlModel_1)
		Me.Panel1.Controls.Add(Me._Text1_20)
		Me.Panel1.Controls.Add(Me._Text1_19)
		Me.Panel1.Controls.Add(Me._Text1_18)
		Me.Panel1.Controls.Add(Me._Text1_17)
		Me.Panel1.Controls.Add(Me._Text1_16)
		Me.Panel1.Controls.Add(Me._Text1_15)
		Me.Panel1.Controls.Add(Me._Text1_14)
		Me.Panel1.Controls.Add(Me._Text1_13)
		Me.Panel1.Controls.Add(Me._Text1_12)
		Me.Panel1.Controls.Add(Me._Text1_11)
		Me.Panel1.Controls.Add(Me._Text1_10)
		Me.Panel1.Controls.Add(Me._Text1_9)
		Me.Panel1.Controls.Add(Me._Text1_8)
		Me.Panel1.Controls.Add(Me._Text1_7)
		Me.Panel1.Controls.Add(Me._Text1_6)
		Me.Panel1.Controls.Add(Me._Text1_5)
		Me.Panel1.Controls.Add(Me._Text1_4)
		Me.Panel1.Controls.Add(Me._Text1_3)
		Me.Panel1.Controls.Add(Me._Text1_2)
		Me.Panel1.Controls.Add(Me._Text1_1)
		Me.Panel1.Controls.Add(Me._Text1_0)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_1)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_2)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_3)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_4)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_5)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_6)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_7)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_8)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_9)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_10)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_11)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_12)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_13)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_14)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_15)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_16)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_17)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_18)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_19)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_20)
		Me.Panel1.Controls.Add(Me._Label1_34)
		Me.Panel1.Controls.Add(Me._Label1_33)
		Me.Panel1.Controls.Add(Me._Label1_32)
		Me.Panel1.Controls.Add(Me._Label1_3)
		Me.Panel1.Controls.Add(Me._Label13_4)
		Me.Panel1.Controls.Add(Me._Label13_1)
		Me.Panel1.Controls.Add(Me._Label1_31)
		Me.Panel1.Controls.Add(Me._Label1_30)
		Me.Panel1.Controls.Add(Me._lblEnthalpy_3)
		Me.Panel1.Controls.Add(Me._lblEnthalpy_2)
		Me.Panel1.Controls.Add(Me._Label1_29)
		Me.Panel1.Controls.Add(Me._Label2_3)
		Me.Panel1.Controls.Add(Me._lblEnthalpy_1)
		Me.Panel1.Controls.Add(Me._lblEnthalpy_0)
		Me.Panel1.Controls.Add(Me._Label1_28)
		Me.Panel1.Controls.Add(Me._Label2_8)
		Me.Panel1.Controls.Add(Me._Label17_9)
		Me.Panel1.Controls.Add(Me._Label5_0)
		Me.Panel1.Controls.Add(Me._Label5_3)
		Me.Panel1.Controls.Add(Me._Label1_27)
		Me.Panel1.Controls.Add(Me._Label1_26)
		Me.Panel1.Controls.Add(Me._Label3_30)
		Me.Panel1.Controls.Add(Me._Label3_31)
		Me.Panel1.Controls.Add(Me._Label3_32)
		Me.Panel1.Controls.Add(Me._Label3_33)
		Me.Panel1.Controls.Add(Me._Label4_10)
		Me.Panel1.Controls.Add(Me._Label4_12)
		Me.Panel1.Controls.Add(Me._Label1_25)
		Me.Panel1.Controls.Add(Me._Label1_24)
		Me.Panel1.Controls.Add(Me._Label1_23)
		Me.Panel1.Controls.Add(Me._Label1_15)
		Me.Panel1.Controls.Add(Me._Label1_14)
		Me.Panel1.Controls.Add(Me._Label1_10)
		Me.Panel1.Controls.Add(Me._Label3_20)
		Me.Panel1.Controls.Add(Me._Label3_21)
		Me.Panel1.Controls.Add(Me._Label3_22)
		Me.Panel1.Controls.Add(Me._Label3_23)
		Me.Panel1.Controls.Add(Me._Label3_24)
		Me.Panel1.Controls.Add(Me._Label3_25)
		Me.Panel1.Controls.Add(Me._Label3_26)
		Me.Panel1.Controls.Add(Me._Label3_27)
		Me.Panel1.Controls.Add(Me._Label3_28)
		Me.Panel1.Controls.Add(Me._Label3_29)
		Me.Panel1.Controls.Add(Me._Label4_0)
		Me.Panel1.Controls.Add(Me._Label4_2)
		Me.Panel1.Controls.Add(Me._Label4_4)
		Me.Panel1.Controls.Add(Me._Label4_6)
		Me.Panel1.Controls.Add(Me._Label4_8)
		Me.Panel1.Controls.Add(Me._Label3_17)
		Me.Panel1.Controls.Add(Me._Label3_18)
		Me.Panel1.Controls.Add(Me._Label3_19)
		Me.Panel1.Controls.Add(Me._Label3_15)
		Me.Panel1.Controls.Add(Me._Label3_16)
		Me.Panel1.Controls.Add(Me._Label3_14)
		Me.Panel1.Controls.Add(Me._Label13_0)
		Me.Panel1.Controls.Add(Me._Label13_2)
		Me.Panel1.Controls.Add(Me._Label13_3)
		Me.Panel1.Controls.Add(Me._Label13_5)
		Me.Panel1.Controls.Add(Me._Label13_6)
		Me.Panel1.Controls.Add(Me._Label13_8)
		Me.Panel1.Controls.Add(Me._Label1_9)
		Me.Panel1.Controls.Add(Me._Label3_0)
		Me.Panel1.Controls.Add(Me._Frequency_0)
		Me.Panel1.Controls.Add(Me._Label3_2)
		Me.Panel1.Controls.Add(Me._Label3_1)
		Me.Panel1.Controls.Add(Me._Label2_7)
		Me.Panel1.Controls.Add(Me._Label2_6)
		Me.Panel1.Controls.Add(Me._Label2_4)
		Me.Panel1.Controls.Add(Me._Label2_2)
		Me.Panel1.Controls.Add(Me._Label2_1)
		Me.Panel1.Controls.Add(Me._Label2_0)
		Me.Panel1.Controls.Add(Me._Label1_22)
		Me.Panel1.Controls.Add(Me._Label1_21)
		Me.Panel1.Controls.Add(Me._Label1_20)
		Me.Panel1.Controls.Add(Me._Label1_19)
		Me.Panel1.Controls.Add(Me._Label1_18)
		Me.Panel1.Controls.Add(Me._Label1_17)
		Me.Panel1.Controls.Add(Me._Label1_16)
		Me.Panel1.Controls.Add(Me._Label1_13)
		Me.Panel1.Controls.Add(Me._Label1_12)
		Me.Panel1.Controls.Add(Me._Label1_11)
		Me.Panel1.Controls.Add(Me._Label1_8)
		Me.Panel1.Controls.Add(Me._Label1_7)
		Me.Panel1.Controls.Add(Me._Label1_6)
		Me.Panel1.Controls.Add(Me._Label1_5)
		Me.Panel1.Controls.Add(Me._Label1_2)
		Me.Panel1.Controls.Add(Me._Label1_1)
		Me.Panel1.Controls.Add(Me._Label1_0)
		Me.Panel1.Controls.Add(Me._Label1_4)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 26)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1023, 720)
		Me.Panel1.TabIndex = 140
		'
		'ctlFrequency
		'
		Me.ctlFrequency.BackColor = System.Drawing.SystemColors.Window
		Me.ctlFrequency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ctlFrequency.Font = New System.Drawing.Font("Arial", 9.0!)
		Me.ctlFrequency.FontBold = False
		Me.ctlFrequency.FontName = "Arial"
		Me.ctlFrequency.FontSize = 9.0!
		Me.ctlFrequency.Location = New System.Drawing.Point(249, 78)
		Me.ctlFrequency.Name = "ctlFrequency"
		Me.ctlFrequency.pListHeight = 80
		Me.ctlFrequency.pListIndex = CType(-1, Short)
		Me.ctlFrequency.pNormalPic = My.Resources.Resources.pulldown_normal_2
		Me.ctlFrequency.pPressedPic = My.Resources.Resources.pulldown_pressed_2
		Me.ctlFrequency.pText = ""
		Me.ctlFrequency.Size = New System.Drawing.Size(109, 21)
		Me.ctlFrequency.TabIndex = 20
		'
		'_ctlGraphicButton1_0
		'
		Me._ctlGraphicButton1_0.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicButton1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_0.Location = New System.Drawing.Point(522, 675)
		Me._ctlGraphicButton1_0.Name = "_ctlGraphicButton1_0"
		Me._ctlGraphicButton1_0.pCaption = "Print"
		Me._ctlGraphicButton1_0.pFocusedPic = My.Resources.Resources.p1_button_forcused
		Me._ctlGraphicButton1_0.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_0.pNormalPic = My.Resources.Resources.p1_button_normal
		Me._ctlGraphicButton1_0.pPressedPic = My.Resources.Resources.p1_button_pressed
		Me._ctlGraphicButton1_0.Size = New System.Drawing.Size(227, 42)
		Me._ctlGraphicButton1_0.TabIndex = 51
		Me._ctlGraphicButton1_0.TabStop = False
		'
		'_Picture1_0
		'
		Me._Picture1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Picture1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_0.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Picture1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Picture1_0.Location = New System.Drawing.Point(442, 386)
		Me._Picture1_0.Name = "_Picture1_0"
		Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_0.Size = New System.Drawing.Size(281, 245)
		Me._Picture1_0.TabIndex = 117
		Me._Picture1_0.TabStop = False
		'
		'_ctlGraphicButton1_1
		'
		Me._ctlGraphicButton1_1.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicButton1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_1.Location = New System.Drawing.Point(775, 675)
		Me._ctlGraphicButton1_1.Name = "_ctlGraphicButton1_1"
		Me._ctlGraphicButton1_1.pCaption = "Specification"
		Me._ctlGraphicButton1_1.pFocusedPic = My.Resources.Resources.p1_button_forcused
		Me._ctlGraphicButton1_1.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_1.pNormalPic = My.Resources.Resources.p1_button_normal
		Me._ctlGraphicButton1_1.pPressedPic = My.Resources.Resources.p1_button_pressed
		Me._ctlGraphicButton1_1.Size = New System.Drawing.Size(227, 42)
		Me._ctlGraphicButton1_1.TabIndex = 52
		Me._ctlGraphicButton1_1.TabStop = False
		'
		'_Picture1_1
		'
		Me._Picture1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Picture1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Picture1_1.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Picture1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Picture1_1.Location = New System.Drawing.Point(725, 386)
		Me._Picture1_1.Name = "_Picture1_1"
		Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Picture1_1.Size = New System.Drawing.Size(281, 245)
		Me._Picture1_1.TabIndex = 116
		Me._Picture1_1.TabStop = False
		'
		'_ctlGraphicButton1_2
		'
		Me._ctlGraphicButton1_2.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicButton1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_2.Location = New System.Drawing.Point(267, 675)
		Me._ctlGraphicButton1_2.Name = "_ctlGraphicButton1_2"
		Me._ctlGraphicButton1_2.pCaption = "LanneVio"
		Me._ctlGraphicButton1_2.pFocusedPic = My.Resources.Resources.p1_button_forcused
		Me._ctlGraphicButton1_2.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_2.pNormalPic = My.Resources.Resources.p1_button_normal
		Me._ctlGraphicButton1_2.pPressedPic = My.Resources.Resources.p1_button_pressed
		Me._ctlGraphicButton1_2.Size = New System.Drawing.Size(227, 42)
		Me._ctlGraphicButton1_2.TabIndex = 53
		Me._ctlGraphicButton1_2.TabStop = False
		'
		'_ctlGraphicButton1_3
		'
		Me._ctlGraphicButton1_3.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicButton1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_3.Location = New System.Drawing.Point(17, 675)
		Me._ctlGraphicButton1_3.Name = "_ctlGraphicButton1_3"
		Me._ctlGraphicButton1_3.pCaption = "Pay Back"
		Me._ctlGraphicButton1_3.pFocusedPic = My.Resources.Resources.p1_button_forcused
		Me._ctlGraphicButton1_3.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicButton1_3.pNormalPic = My.Resources.Resources.p1_button_normal
		Me._ctlGraphicButton1_3.pPressedPic = My.Resources.Resources.p1_button_pressed
		Me._ctlGraphicButton1_3.Size = New System.Drawing.Size(227, 42)
		Me._ctlGraphicButton1_3.TabIndex = 121
		Me._ctlGraphicButton1_3.TabStop = False
		'
		'_ctlModel_0
		'
		Me._ctlModel_0.BackColor = System.Drawing.SystemColors.Window
		Me._ctlModel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me._ctlModel_0.Font = New System.Drawing.Font("Arial", 9.0!)
		Me._ctlModel_0.FontBold = False
		Me._ctlModel_0.FontName = "Arial"
		Me._ctlModel_0.FontSize = 9.0!
		Me._ctlModel_0.Location = New System.Drawing.Point(249, 104)
		Me._ctlModel_0.Name = "_ctlModel_0"
		Me._ctlModel_0.pListHeight = 80
		Me._ctlModel_0.pListIndex = CType(-1, Short)
		Me._ctlModel_0.pNormalPic = My.Resources.Resources.pulldown_normal_2
		Me._ctlModel_0.pPressedPic = My.Resources.Resources.pulldown_pressed_2
		Me._ctlModel_0.pText = ""
		Me._ctlModel_0.Size = New System.Drawing.Size(161, 21)
		Me._ctlModel_0.TabIndex = 21
		'
		'_ctlModel_1
		'
		Me._ctlModel_1.BackColor = System.Drawing.SystemColors.Window
		Me._ctlModel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me._ctlModel_1.Font = New System.Drawing.Font("Arial", 9.0!)
		Me._ctlModel_1.FontBold = False
		Me._ctlModel_1.FontName = "Arial"
		Me._ctlModel_1.FontSize = 9.0!
		Me._ctlModel_1.Location = New System.Drawing.Point(249, 129)
		Me._ctlModel_1.Name = "_ctlModel_1"
		Me._ctlModel_1.pListHeight = 80
		Me._ctlModel_1.pListIndex = CType(-1, Short)
		Me._ctlModel_1.pNormalPic = My.Resources.Resources.pulldown_normal_2
		Me._ctlModel_1.pPressedPic = My.Resources.Resources.pulldown_pressed_2
		Me._ctlModel_1.pText = ""
		Me._ctlModel_1.Size = New System.Drawing.Size(161, 21)
		Me._ctlModel_1.TabIndex = 22
		'
		'_Text1_20
		'
		Me._Text1_20.AcceptsReturn = True
		Me._Text1_20.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_20.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_20.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_20.Location = New System.Drawing.Point(249, 156)
		Me._Text1_20.MaxLength = 3
		Me._Text1_20.Multiline = True
		Me._Text1_20.Name = "_Text1_20"
		Me._Text1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_20.Size = New System.Drawing.Size(58, 19)
		Me._Text1_20.TabIndex = 23
		Me._Text1_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_19
		'
		Me._Text1_19.AcceptsReturn = True
		Me._Text1_19.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_19.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_19.Location = New System.Drawing.Point(332, 275)
		Me._Text1_19.MaxLength = 5
		Me._Text1_19.Multiline = True
		Me._Text1_19.Name = "_Text1_19"
		Me._Text1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_19.Size = New System.Drawing.Size(58, 18)
		Me._Text1_19.TabIndex = 3
		Me._Text1_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_18
		'
		Me._Text1_18.AcceptsReturn = True
		Me._Text1_18.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_18.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_18.Location = New System.Drawing.Point(249, 275)
		Me._Text1_18.MaxLength = 5
		Me._Text1_18.Multiline = True
		Me._Text1_18.Name = "_Text1_18"
		Me._Text1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_18.Size = New System.Drawing.Size(58, 18)
		Me._Text1_18.TabIndex = 2
		Me._Text1_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_17
		'
		Me._Text1_17.AcceptsReturn = True
		Me._Text1_17.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_17.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_17.Location = New System.Drawing.Point(332, 254)
		Me._Text1_17.MaxLength = 5
		Me._Text1_17.Multiline = True
		Me._Text1_17.Name = "_Text1_17"
		Me._Text1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_17.Size = New System.Drawing.Size(58, 18)
		Me._Text1_17.TabIndex = 1
		Me._Text1_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_16
		'
		Me._Text1_16.AcceptsReturn = True
		Me._Text1_16.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_16.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_16.Location = New System.Drawing.Point(249, 254)
		Me._Text1_16.MaxLength = 5
		Me._Text1_16.Multiline = True
		Me._Text1_16.Name = "_Text1_16"
		Me._Text1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_16.Size = New System.Drawing.Size(58, 18)
		Me._Text1_16.TabIndex = 0
		Me._Text1_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_15
		'
		Me._Text1_15.AcceptsReturn = True
		Me._Text1_15.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_15.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_15.Location = New System.Drawing.Point(332, 614)
		Me._Text1_15.MaxLength = 5
		Me._Text1_15.Multiline = True
		Me._Text1_15.Name = "_Text1_15"
		Me._Text1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_15.Size = New System.Drawing.Size(58, 18)
		Me._Text1_15.TabIndex = 19
		Me._Text1_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_14
		'
		Me._Text1_14.AcceptsReturn = True
		Me._Text1_14.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_14.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_14.Location = New System.Drawing.Point(249, 614)
		Me._Text1_14.MaxLength = 5
		Me._Text1_14.Multiline = True
		Me._Text1_14.Name = "_Text1_14"
		Me._Text1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_14.Size = New System.Drawing.Size(58, 18)
		Me._Text1_14.TabIndex = 18
		Me._Text1_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_13
		'
		Me._Text1_13.AcceptsReturn = True
		Me._Text1_13.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_13.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_13.Location = New System.Drawing.Point(332, 593)
		Me._Text1_13.MaxLength = 5
		Me._Text1_13.Multiline = True
		Me._Text1_13.Name = "_Text1_13"
		Me._Text1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_13.Size = New System.Drawing.Size(58, 18)
		Me._Text1_13.TabIndex = 17
		Me._Text1_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_12
		'
		Me._Text1_12.AcceptsReturn = True
		Me._Text1_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_12.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_12.Location = New System.Drawing.Point(249, 593)
		Me._Text1_12.MaxLength = 5
		Me._Text1_12.Multiline = True
		Me._Text1_12.Name = "_Text1_12"
		Me._Text1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_12.Size = New System.Drawing.Size(58, 18)
		Me._Text1_12.TabIndex = 16
		Me._Text1_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_11
		'
		Me._Text1_11.AcceptsReturn = True
		Me._Text1_11.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_11.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_11.Location = New System.Drawing.Point(332, 563)
		Me._Text1_11.MaxLength = 2
		Me._Text1_11.Multiline = True
		Me._Text1_11.Name = "_Text1_11"
		Me._Text1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_11.Size = New System.Drawing.Size(58, 18)
		Me._Text1_11.TabIndex = 15
		Me._Text1_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_10
		'
		Me._Text1_10.AcceptsReturn = True
		Me._Text1_10.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_10.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_10.Location = New System.Drawing.Point(249, 563)
		Me._Text1_10.MaxLength = 2
		Me._Text1_10.Multiline = True
		Me._Text1_10.Name = "_Text1_10"
		Me._Text1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_10.Size = New System.Drawing.Size(58, 18)
		Me._Text1_10.TabIndex = 14
		Me._Text1_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_9
		'
		Me._Text1_9.AcceptsReturn = True
		Me._Text1_9.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_9.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_9.Location = New System.Drawing.Point(332, 542)
		Me._Text1_9.MaxLength = 2
		Me._Text1_9.Multiline = True
		Me._Text1_9.Name = "_Text1_9"
		Me._Text1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_9.Size = New System.Drawing.Size(58, 18)
		Me._Text1_9.TabIndex = 13
		Me._Text1_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_8
		'
		Me._Text1_8.AcceptsReturn = True
		Me._Text1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_8.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_8.Location = New System.Drawing.Point(249, 542)
		Me._Text1_8.MaxLength = 2
		Me._Text1_8.Multiline = True
		Me._Text1_8.Name = "_Text1_8"
		Me._Text1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_8.Size = New System.Drawing.Size(58, 18)
		Me._Text1_8.TabIndex = 12
		Me._Text1_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_7
		'
		Me._Text1_7.AcceptsReturn = True
		Me._Text1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_7.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_7.Location = New System.Drawing.Point(332, 521)
		Me._Text1_7.MaxLength = 2
		Me._Text1_7.Multiline = True
		Me._Text1_7.Name = "_Text1_7"
		Me._Text1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_7.Size = New System.Drawing.Size(58, 18)
		Me._Text1_7.TabIndex = 11
		Me._Text1_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_6
		'
		Me._Text1_6.AcceptsReturn = True
		Me._Text1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_6.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_6.Location = New System.Drawing.Point(249, 521)
		Me._Text1_6.MaxLength = 2
		Me._Text1_6.Multiline = True
		Me._Text1_6.Name = "_Text1_6"
		Me._Text1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_6.Size = New System.Drawing.Size(58, 18)
		Me._Text1_6.TabIndex = 10
		Me._Text1_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_5
		'
		Me._Text1_5.AcceptsReturn = True
		Me._Text1_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_5.Location = New System.Drawing.Point(332, 469)
		Me._Text1_5.MaxLength = 5
		Me._Text1_5.Multiline = True
		Me._Text1_5.Name = "_Text1_5"
		Me._Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_5.Size = New System.Drawing.Size(58, 18)
		Me._Text1_5.TabIndex = 9
		Me._Text1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_4
		'
		Me._Text1_4.AcceptsReturn = True
		Me._Text1_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_4.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_4.Location = New System.Drawing.Point(249, 469)
		Me._Text1_4.MaxLength = 5
		Me._Text1_4.Multiline = True
		Me._Text1_4.Name = "_Text1_4"
		Me._Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_4.Size = New System.Drawing.Size(58, 18)
		Me._Text1_4.TabIndex = 8
		Me._Text1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_3
		'
		Me._Text1_3.AcceptsReturn = True
		Me._Text1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_3.Location = New System.Drawing.Point(332, 448)
		Me._Text1_3.MaxLength = 5
		Me._Text1_3.Multiline = True
		Me._Text1_3.Name = "_Text1_3"
		Me._Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_3.Size = New System.Drawing.Size(58, 18)
		Me._Text1_3.TabIndex = 7
		Me._Text1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_2
		'
		Me._Text1_2.AcceptsReturn = True
		Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_2.Location = New System.Drawing.Point(249, 448)
		Me._Text1_2.MaxLength = 5
		Me._Text1_2.Multiline = True
		Me._Text1_2.Name = "_Text1_2"
		Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_2.Size = New System.Drawing.Size(58, 18)
		Me._Text1_2.TabIndex = 6
		Me._Text1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_1
		'
		Me._Text1_1.AcceptsReturn = True
		Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_1.Location = New System.Drawing.Point(250, 388)
		Me._Text1_1.MaxLength = 5
		Me._Text1_1.Multiline = True
		Me._Text1_1.Name = "_Text1_1"
		Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_1.Size = New System.Drawing.Size(58, 18)
		Me._Text1_1.TabIndex = 5
		Me._Text1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_Text1_0
		'
		Me._Text1_0.AcceptsReturn = True
		Me._Text1_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_0.Location = New System.Drawing.Point(250, 367)
		Me._Text1_0.MaxLength = 5
		Me._Text1_0.Multiline = True
		Me._Text1_0.Name = "_Text1_0"
		Me._Text1_0.ReadOnly = True
		Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_0.Size = New System.Drawing.Size(58, 18)
		Me._Text1_0.TabIndex = 4
		Me._Text1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_ctlGraphicSpin1_1
		'
		Me._ctlGraphicSpin1_1.AutoSize = True
		Me._ctlGraphicSpin1_1.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_1.Location = New System.Drawing.Point(309, 389)
		Me._ctlGraphicSpin1_1.Name = "_ctlGraphicSpin1_1"
		Me._ctlGraphicSpin1_1.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_1.pMax = "0"
		Me._ctlGraphicSpin1_1.pMin = "0"
		Me._ctlGraphicSpin1_1.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_1.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_1.pValue = "0"
		Me._ctlGraphicSpin1_1.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_1.TabIndex = 54
		Me._ctlGraphicSpin1_1.TabStop = False
		'
		'_ctlGraphicSpin1_2
		'
		Me._ctlGraphicSpin1_2.AutoSize = True
		Me._ctlGraphicSpin1_2.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_2.Location = New System.Drawing.Point(309, 448)
		Me._ctlGraphicSpin1_2.Name = "_ctlGraphicSpin1_2"
		Me._ctlGraphicSpin1_2.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_2.pMax = "0"
		Me._ctlGraphicSpin1_2.pMin = "0"
		Me._ctlGraphicSpin1_2.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_2.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_2.pValue = "0"
		Me._ctlGraphicSpin1_2.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_2.TabIndex = 55
		Me._ctlGraphicSpin1_2.TabStop = False
		'
		'_ctlGraphicSpin1_3
		'
		Me._ctlGraphicSpin1_3.AutoSize = True
		Me._ctlGraphicSpin1_3.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_3.Location = New System.Drawing.Point(392, 448)
		Me._ctlGraphicSpin1_3.Name = "_ctlGraphicSpin1_3"
		Me._ctlGraphicSpin1_3.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_3.pMax = "0"
		Me._ctlGraphicSpin1_3.pMin = "0"
		Me._ctlGraphicSpin1_3.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_3.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_3.pValue = "0"
		Me._ctlGraphicSpin1_3.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_3.TabIndex = 56
		Me._ctlGraphicSpin1_3.TabStop = False
		'
		'_ctlGraphicSpin1_4
		'
		Me._ctlGraphicSpin1_4.AutoSize = True
		Me._ctlGraphicSpin1_4.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_4.Location = New System.Drawing.Point(310, 469)
		Me._ctlGraphicSpin1_4.Name = "_ctlGraphicSpin1_4"
		Me._ctlGraphicSpin1_4.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_4.pMax = "0"
		Me._ctlGraphicSpin1_4.pMin = "0"
		Me._ctlGraphicSpin1_4.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_4.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_4.pValue = "0"
		Me._ctlGraphicSpin1_4.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_4.TabIndex = 57
		Me._ctlGraphicSpin1_4.TabStop = False
		'
		'_ctlGraphicSpin1_5
		'
		Me._ctlGraphicSpin1_5.AutoSize = True
		Me._ctlGraphicSpin1_5.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_5.Location = New System.Drawing.Point(392, 469)
		Me._ctlGraphicSpin1_5.Name = "_ctlGraphicSpin1_5"
		Me._ctlGraphicSpin1_5.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_5.pMax = "0"
		Me._ctlGraphicSpin1_5.pMin = "0"
		Me._ctlGraphicSpin1_5.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_5.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_5.pValue = "0"
		Me._ctlGraphicSpin1_5.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_5.TabIndex = 58
		Me._ctlGraphicSpin1_5.TabStop = False
		'
		'_ctlGraphicSpin1_6
		'
		Me._ctlGraphicSpin1_6.AutoSize = True
		Me._ctlGraphicSpin1_6.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_6.Location = New System.Drawing.Point(309, 521)
		Me._ctlGraphicSpin1_6.Name = "_ctlGraphicSpin1_6"
		Me._ctlGraphicSpin1_6.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_6.pMax = "0"
		Me._ctlGraphicSpin1_6.pMin = "0"
		Me._ctlGraphicSpin1_6.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_6.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_6.pValue = "0"
		Me._ctlGraphicSpin1_6.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_6.TabIndex = 59
		Me._ctlGraphicSpin1_6.TabStop = False
		'
		'_ctlGraphicSpin1_7
		'
		Me._ctlGraphicSpin1_7.AutoSize = True
		Me._ctlGraphicSpin1_7.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_7.Location = New System.Drawing.Point(392, 521)
		Me._ctlGraphicSpin1_7.Name = "_ctlGraphicSpin1_7"
		Me._ctlGraphicSpin1_7.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_7.pMax = "0"
		Me._ctlGraphicSpin1_7.pMin = "0"
		Me._ctlGraphicSpin1_7.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_7.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_7.pValue = "0"
		Me._ctlGraphicSpin1_7.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_7.TabIndex = 60
		Me._ctlGraphicSpin1_7.TabStop = False
		'
		'_ctlGraphicSpin1_8
		'
		Me._ctlGraphicSpin1_8.AutoSize = True
		Me._ctlGraphicSpin1_8.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_8.Location = New System.Drawing.Point(309, 541)
		Me._ctlGraphicSpin1_8.Name = "_ctlGraphicSpin1_8"
		Me._ctlGraphicSpin1_8.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_8.pMax = "0"
		Me._ctlGraphicSpin1_8.pMin = "0"
		Me._ctlGraphicSpin1_8.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_8.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_8.pValue = "0"
		Me._ctlGraphicSpin1_8.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_8.TabIndex = 61
		Me._ctlGraphicSpin1_8.TabStop = False
		'
		'_ctlGraphicSpin1_9
		'
		Me._ctlGraphicSpin1_9.AutoSize = True
		Me._ctlGraphicSpin1_9.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_9.Location = New System.Drawing.Point(392, 543)
		Me._ctlGraphicSpin1_9.Name = "_ctlGraphicSpin1_9"
		Me._ctlGraphicSpin1_9.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_9.pMax = "0"
		Me._ctlGraphicSpin1_9.pMin = "0"
		Me._ctlGraphicSpin1_9.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_9.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_9.pValue = "0"
		Me._ctlGraphicSpin1_9.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_9.TabIndex = 62
		Me._ctlGraphicSpin1_9.TabStop = False
		'
		'_ctlGraphicSpin1_10
		'
		Me._ctlGraphicSpin1_10.AutoSize = True
		Me._ctlGraphicSpin1_10.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_10.Location = New System.Drawing.Point(309, 563)
		Me._ctlGraphicSpin1_10.Name = "_ctlGraphicSpin1_10"
		Me._ctlGraphicSpin1_10.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_10.pMax = "0"
		Me._ctlGraphicSpin1_10.pMin = "0"
		Me._ctlGraphicSpin1_10.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_10.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_10.pValue = "0"
		Me._ctlGraphicSpin1_10.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_10.TabIndex = 63
		Me._ctlGraphicSpin1_10.TabStop = False
		'
		'_ctlGraphicSpin1_11
		'
		Me._ctlGraphicSpin1_11.AutoSize = True
		Me._ctlGraphicSpin1_11.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_11.Location = New System.Drawing.Point(392, 565)
		Me._ctlGraphicSpin1_11.Name = "_ctlGraphicSpin1_11"
		Me._ctlGraphicSpin1_11.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_11.pMax = "0"
		Me._ctlGraphicSpin1_11.pMin = "0"
		Me._ctlGraphicSpin1_11.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_11.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_11.pValue = "0"
		Me._ctlGraphicSpin1_11.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_11.TabIndex = 64
		Me._ctlGraphicSpin1_11.TabStop = False
		'
		'_ctlGraphicSpin1_12
		'
		Me._ctlGraphicSpin1_12.AutoSize = True
		Me._ctlGraphicSpin1_12.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_12.Location = New System.Drawing.Point(309, 594)
		Me._ctlGraphicSpin1_12.Name = "_ctlGraphicSpin1_12"
		Me._ctlGraphicSpin1_12.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_12.pMax = "0"
		Me._ctlGraphicSpin1_12.pMin = "0"
		Me._ctlGraphicSpin1_12.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_12.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_12.pValue = "0"
		Me._ctlGraphicSpin1_12.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_12.TabIndex = 65
		Me._ctlGraphicSpin1_12.TabStop = False
		Me._ctlGraphicSpin1_12.Visible = False
		'
		'_ctlGraphicSpin1_13
		'
		Me._ctlGraphicSpin1_13.AutoSize = True
		Me._ctlGraphicSpin1_13.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_13.Location = New System.Drawing.Point(392, 594)
		Me._ctlGraphicSpin1_13.Name = "_ctlGraphicSpin1_13"
		Me._ctlGraphicSpin1_13.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_13.pMax = "0"
		Me._ctlGraphicSpin1_13.pMin = "0"
		Me._ctlGraphicSpin1_13.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_13.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_13.pValue = "0"
		Me._ctlGraphicSpin1_13.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_13.TabIndex = 66
		Me._ctlGraphicSpin1_13.TabStop = False
		Me._ctlGraphicSpin1_13.Visible = False
		'
		'_ctlGraphicSpin1_14
		'
		Me._ctlGraphicSpin1_14.AutoSize = True
		Me._ctlGraphicSpin1_14.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_14.Location = New System.Drawing.Point(309, 615)
		Me._ctlGraphicSpin1_14.Name = "_ctlGraphicSpin1_14"
		Me._ctlGraphicSpin1_14.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_14.pMax = "0"
		Me._ctlGraphicSpin1_14.pMin = "0"
		Me._ctlGraphicSpin1_14.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_14.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_14.pValue = "0"
		Me._ctlGraphicSpin1_14.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_14.TabIndex = 67
		Me._ctlGraphicSpin1_14.TabStop = False
		'
		'_ctlGraphicSpin1_15
		'
		Me._ctlGraphicSpin1_15.AutoSize = True
		Me._ctlGraphicSpin1_15.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_15.Location = New System.Drawing.Point(392, 615)
		Me._ctlGraphicSpin1_15.Name = "_ctlGraphicSpin1_15"
		Me._ctlGraphicSpin1_15.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_15.pMax = "0"
		Me._ctlGraphicSpin1_15.pMin = "0"
		Me._ctlGraphicSpin1_15.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_15.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_15.pValue = "0"
		Me._ctlGraphicSpin1_15.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_15.TabIndex = 68
		Me._ctlGraphicSpin1_15.TabStop = False
		'
		'_ctlGraphicSpin1_16
		'
		Me._ctlGraphicSpin1_16.AutoSize = True
		Me._ctlGraphicSpin1_16.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_16.Location = New System.Drawing.Point(309, 255)
		Me._ctlGraphicSpin1_16.Name = "_ctlGraphicSpin1_16"
		Me._ctlGraphicSpin1_16.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_16.pMax = "0"
		Me._ctlGraphicSpin1_16.pMin = "0"
		Me._ctlGraphicSpin1_16.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_16.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_16.pValue = "0"
		Me._ctlGraphicSpin1_16.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_16.TabIndex = 69
		Me._ctlGraphicSpin1_16.TabStop = False
		'
		'_ctlGraphicSpin1_17
		'
		Me._ctlGraphicSpin1_17.AutoSize = True
		Me._ctlGraphicSpin1_17.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_17.Location = New System.Drawing.Point(392, 255)
		Me._ctlGraphicSpin1_17.Name = "_ctlGraphicSpin1_17"
		Me._ctlGraphicSpin1_17.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_17.pMax = "0"
		Me._ctlGraphicSpin1_17.pMin = "0"
		Me._ctlGraphicSpin1_17.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_17.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_17.pValue = "0"
		Me._ctlGraphicSpin1_17.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_17.TabIndex = 70
		Me._ctlGraphicSpin1_17.TabStop = False
		'
		'_ctlGraphicSpin1_18
		'
		Me._ctlGraphicSpin1_18.AutoSize = True
		Me._ctlGraphicSpin1_18.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_18.Location = New System.Drawing.Point(309, 276)
		Me._ctlGraphicSpin1_18.Name = "_ctlGraphicSpin1_18"
		Me._ctlGraphicSpin1_18.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_18.pMax = "0"
		Me._ctlGraphicSpin1_18.pMin = "0"
		Me._ctlGraphicSpin1_18.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_18.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_18.pValue = "0"
		Me._ctlGraphicSpin1_18.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_18.TabIndex = 71
		Me._ctlGraphicSpin1_18.TabStop = False
		'
		'_ctlGraphicSpin1_19
		'
		Me._ctlGraphicSpin1_19.AutoSize = True
		Me._ctlGraphicSpin1_19.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_19.Location = New System.Drawing.Point(392, 276)
		Me._ctlGraphicSpin1_19.Name = "_ctlGraphicSpin1_19"
		Me._ctlGraphicSpin1_19.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_19.pMax = "0"
		Me._ctlGraphicSpin1_19.pMin = "0"
		Me._ctlGraphicSpin1_19.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_19.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_19.pValue = "0"
		Me._ctlGraphicSpin1_19.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_19.TabIndex = 72
		Me._ctlGraphicSpin1_19.TabStop = False
		'
		'_ctlGraphicSpin1_20
		'
		Me._ctlGraphicSpin1_20.AutoSize = True
		Me._ctlGraphicSpin1_20.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_20.Location = New System.Drawing.Point(310, 157)
		Me._ctlGraphicSpin1_20.Name = "_ctlGraphicSpin1_20"
		Me._ctlGraphicSpin1_20.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_20.pMax = "0"
		Me._ctlGraphicSpin1_20.pMin = "0"
		Me._ctlGraphicSpin1_20.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_20.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_20.pValue = "0"
		Me._ctlGraphicSpin1_20.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_20.TabIndex = 73
		Me._ctlGraphicSpin1_20.TabStop = False
		'
		'_Label1_34
		'
		Me._Label1_34.BackColor = System.Drawing.Color.Transparent
		Me._Label1_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_34.Location = New System.Drawing.Point(842, 243)
		Me._Label1_34.Name = "_Label1_34"
		Me._Label1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_34.Size = New System.Drawing.Size(77, 32)
		Me._Label1_34.TabIndex = 138
		Me._Label1_34.Text = "Heating (Winter)"
		Me._Label1_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_33
		'
		Me._Label1_33.BackColor = System.Drawing.Color.Transparent
		Me._Label1_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_33.Location = New System.Drawing.Point(924, 243)
		Me._Label1_33.Name = "_Label1_33"
		Me._Label1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_33.Size = New System.Drawing.Size(74, 32)
		Me._Label1_33.TabIndex = 137
		Me._Label1_33.Text = "Cooling (Summer)"
		Me._Label1_33.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_32
		'
		Me._Label1_32.AutoSize = True
		Me._Label1_32.BackColor = System.Drawing.Color.Transparent
		Me._Label1_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_32.Location = New System.Drawing.Point(610, 213)
		Me._Label1_32.Name = "_Label1_32"
		Me._Label1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_32.Size = New System.Drawing.Size(170, 16)
		Me._Label1_32.TabIndex = 136
		Me._Label1_32.Text = "Miralin Enthalpy efficiency"
		Me._Label1_32.Visible = False
		'
		'_Label1_3
		'
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.Color.Transparent
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(610, 191)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(150, 16)
		Me._Label1_3.TabIndex = 135
		Me._Label1_3.Text = "Miralin Temp efficiency"
		Me._Label1_3.Visible = False
		'
		'_Label13_4
		'
		Me._Label13_4.AutoSize = True
		Me._Label13_4.BackColor = System.Drawing.Color.Transparent
		Me._Label13_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_4.Location = New System.Drawing.Point(24, 426)
		Me._Label13_4.Name = "_Label13_4"
		Me._Label13_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_4.Size = New System.Drawing.Size(129, 16)
		Me._Label13_4.TabIndex = 134
		Me._Label13_4.Text = "Dry bulb temperature"
		Me._Label13_4.Visible = False
		'
		'_Label13_1
		'
		Me._Label13_1.AutoSize = True
		Me._Label13_1.BackColor = System.Drawing.Color.Transparent
		Me._Label13_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_1.Location = New System.Drawing.Point(26, 232)
		Me._Label13_1.Name = "_Label13_1"
		Me._Label13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_1.Size = New System.Drawing.Size(129, 16)
		Me._Label13_1.TabIndex = 133
		Me._Label13_1.Text = "Dry bulb temperature"
		Me._Label13_1.Visible = False
		'
		'_Label1_31
		'
		Me._Label1_31.BackColor = System.Drawing.Color.Transparent
		Me._Label1_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_31.Location = New System.Drawing.Point(924, 83)
		Me._Label1_31.Name = "_Label1_31"
		Me._Label1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_31.Size = New System.Drawing.Size(74, 32)
		Me._Label1_31.TabIndex = 132
		Me._Label1_31.Text = "Cooling (Summer)"
		Me._Label1_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_30
		'
		Me._Label1_30.BackColor = System.Drawing.Color.Transparent
		Me._Label1_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_30.Location = New System.Drawing.Point(842, 83)
		Me._Label1_30.Name = "_Label1_30"
		Me._Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_30.Size = New System.Drawing.Size(77, 32)
		Me._Label1_30.TabIndex = 131
		Me._Label1_30.Text = "Heating (Winter)"
		Me._Label1_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_lblEnthalpy_3
		'
		Me._lblEnthalpy_3.BackColor = System.Drawing.Color.Transparent
		Me._lblEnthalpy_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEnthalpy_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEnthalpy_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblEnthalpy_3.Location = New System.Drawing.Point(332, 490)
		Me._lblEnthalpy_3.Name = "_lblEnthalpy_3"
		Me._lblEnthalpy_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEnthalpy_3.Size = New System.Drawing.Size(58, 17)
		Me._lblEnthalpy_3.TabIndex = 130
		Me._lblEnthalpy_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblEnthalpy_2
		'
		Me._lblEnthalpy_2.BackColor = System.Drawing.Color.Transparent
		Me._lblEnthalpy_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEnthalpy_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEnthalpy_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblEnthalpy_2.Location = New System.Drawing.Point(249, 490)
		Me._lblEnthalpy_2.Name = "_lblEnthalpy_2"
		Me._lblEnthalpy_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEnthalpy_2.Size = New System.Drawing.Size(58, 17)
		Me._lblEnthalpy_2.TabIndex = 129
		Me._lblEnthalpy_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_29
		'
		Me._Label1_29.AutoSize = True
		Me._Label1_29.BackColor = System.Drawing.Color.Transparent
		Me._Label1_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_29.Location = New System.Drawing.Point(25, 490)
		Me._Label1_29.Name = "_Label1_29"
		Me._Label1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_29.Size = New System.Drawing.Size(59, 16)
		Me._Label1_29.TabIndex = 128
		Me._Label1_29.Text = "Enthalpy"
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_3.Location = New System.Drawing.Point(179, 490)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(67, 16)
		Me._Label2_3.TabIndex = 127
		Me._Label2_3.Text = "(kJ/kg)"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblEnthalpy_1
		'
		Me._lblEnthalpy_1.BackColor = System.Drawing.Color.Transparent
		Me._lblEnthalpy_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEnthalpy_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEnthalpy_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblEnthalpy_1.Location = New System.Drawing.Point(332, 295)
		Me._lblEnthalpy_1.Name = "_lblEnthalpy_1"
		Me._lblEnthalpy_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEnthalpy_1.Size = New System.Drawing.Size(58, 17)
		Me._lblEnthalpy_1.TabIndex = 126
		Me._lblEnthalpy_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblEnthalpy_0
		'
		Me._lblEnthalpy_0.BackColor = System.Drawing.Color.Transparent
		Me._lblEnthalpy_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblEnthalpy_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblEnthalpy_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblEnthalpy_0.Location = New System.Drawing.Point(249, 295)
		Me._lblEnthalpy_0.Name = "_lblEnthalpy_0"
		Me._lblEnthalpy_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblEnthalpy_0.Size = New System.Drawing.Size(58, 17)
		Me._lblEnthalpy_0.TabIndex = 125
		Me._lblEnthalpy_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_28
		'
		Me._Label1_28.AutoSize = True
		Me._Label1_28.BackColor = System.Drawing.Color.Transparent
		Me._Label1_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_28.Location = New System.Drawing.Point(25, 295)
		Me._Label1_28.Name = "_Label1_28"
		Me._Label1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_28.Size = New System.Drawing.Size(59, 16)
		Me._Label1_28.TabIndex = 124
		Me._Label1_28.Text = "Enthalpy"
		'
		'_Label2_8
		'
		Me._Label2_8.BackColor = System.Drawing.Color.Transparent
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_8.Location = New System.Drawing.Point(176, 295)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(70, 16)
		Me._Label2_8.TabIndex = 123
		Me._Label2_8.Text = "(kJ/kg)"
		Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label17_9
		'
		Me._Label17_9.BackColor = System.Drawing.Color.Transparent
		Me._Label17_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label17_9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label17_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label17_9.Location = New System.Drawing.Point(900, 45)
		Me._Label17_9.Name = "_Label17_9"
		Me._Label17_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label17_9.Size = New System.Drawing.Size(67, 17)
		Me._Label17_9.TabIndex = 122
		Me._Label17_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label5_0
		'
		Me._Label5_0.AutoSize = True
		Me._Label5_0.BackColor = System.Drawing.Color.Transparent
		Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_0.Location = New System.Drawing.Point(456, 47)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_0.Size = New System.Drawing.Size(147, 22)
		Me._Label5_0.TabIndex = 120
		Me._Label5_0.Text = "Supply air (SA)"
		'
		'_Label5_3
		'
		Me._Label5_3.BackColor = System.Drawing.Color.Transparent
		Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label5_3.Location = New System.Drawing.Point(8, 655)
		Me._Label5_3.Name = "_Label5_3"
		Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_3.Size = New System.Drawing.Size(1005, 19)
		Me._Label5_3.TabIndex = 118
		Me._Label5_3.Text = "This calculated value is an approximate value, which may vary depending on the en" & _
			"vironment of actual use of the device."
		'
		'_Label1_27
		'
		Me._Label1_27.AutoSize = True
		Me._Label1_27.BackColor = System.Drawing.Color.Transparent
		Me._Label1_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_27.Location = New System.Drawing.Point(445, 191)
		Me._Label1_27.Name = "_Label1_27"
		Me._Label1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_27.Size = New System.Drawing.Size(99, 16)
		Me._Label1_27.TabIndex = 115
		Me._Label1_27.Text = "Temp.Efficiency"
		'
		'_Label1_26
		'
		Me._Label1_26.AutoSize = True
		Me._Label1_26.BackColor = System.Drawing.Color.Transparent
		Me._Label1_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_26.Location = New System.Drawing.Point(445, 211)
		Me._Label1_26.Name = "_Label1_26"
		Me._Label1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_26.Size = New System.Drawing.Size(119, 16)
		Me._Label1_26.TabIndex = 114
		Me._Label1_26.Text = "Enthalpy Efficiency"
		'
		'_Label3_30
		'
		Me._Label3_30.BackColor = System.Drawing.Color.Transparent
		Me._Label3_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_30.Location = New System.Drawing.Point(841, 191)
		Me._Label3_30.Name = "_Label3_30"
		Me._Label3_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_30.Size = New System.Drawing.Size(58, 18)
		Me._Label3_30.TabIndex = 113
		Me._Label3_30.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_31
		'
		Me._Label3_31.BackColor = System.Drawing.Color.Transparent
		Me._Label3_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_31.Location = New System.Drawing.Point(926, 190)
		Me._Label3_31.Name = "_Label3_31"
		Me._Label3_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_31.Size = New System.Drawing.Size(58, 18)
		Me._Label3_31.TabIndex = 112
		Me._Label3_31.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_32
		'
		Me._Label3_32.BackColor = System.Drawing.Color.Transparent
		Me._Label3_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_32.Location = New System.Drawing.Point(841, 211)
		Me._Label3_32.Name = "_Label3_32"
		Me._Label3_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_32.Size = New System.Drawing.Size(58, 18)
		Me._Label3_32.TabIndex = 111
		Me._Label3_32.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_33
		'
		Me._Label3_33.BackColor = System.Drawing.Color.Transparent
		Me._Label3_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_33.Location = New System.Drawing.Point(926, 210)
		Me._Label3_33.Name = "_Label3_33"
		Me._Label3_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_33.Size = New System.Drawing.Size(58, 18)
		Me._Label3_33.TabIndex = 110
		Me._Label3_33.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_10
		'
		Me._Label4_10.AutoSize = True
		Me._Label4_10.BackColor = System.Drawing.Color.Transparent
		Me._Label4_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_10.Location = New System.Drawing.Point(809, 191)
		Me._Label4_10.Name = "_Label4_10"
		Me._Label4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_10.Size = New System.Drawing.Size(28, 16)
		Me._Label4_10.TabIndex = 109
		Me._Label4_10.Text = "(%)"
		Me._Label4_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_12
		'
		Me._Label4_12.AutoSize = True
		Me._Label4_12.BackColor = System.Drawing.Color.Transparent
		Me._Label4_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_12.Location = New System.Drawing.Point(809, 211)
		Me._Label4_12.Name = "_Label4_12"
		Me._Label4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_12.Size = New System.Drawing.Size(28, 16)
		Me._Label4_12.TabIndex = 108
		Me._Label4_12.Text = "(%)"
		Me._Label4_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_25
		'
		Me._Label1_25.AutoSize = True
		Me._Label1_25.BackColor = System.Drawing.Color.Transparent
		Me._Label1_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_25.Location = New System.Drawing.Point(445, 250)
		Me._Label1_25.Name = "_Label1_25"
		Me._Label1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_25.Size = New System.Drawing.Size(148, 16)
		Me._Label1_25.TabIndex = 107
		Me._Label1_25.Text = "Outdoor(Supply) air load"
		'
		'_Label1_24
		'
		Me._Label1_24.AutoSize = True
		Me._Label1_24.BackColor = System.Drawing.Color.Transparent
		Me._Label1_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_24.Location = New System.Drawing.Point(445, 275)
		Me._Label1_24.Name = "_Label1_24"
		Me._Label1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_24.Size = New System.Drawing.Size(57, 16)
		Me._Label1_24.TabIndex = 106
		Me._Label1_24.Text = "Miralin"
		'
		'_Label1_23
		'
		Me._Label1_23.AutoSize = True
		Me._Label1_23.BackColor = System.Drawing.Color.Transparent
		Me._Label1_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_23.Location = New System.Drawing.Point(445, 296)
		Me._Label1_23.Name = "_Label1_23"
		Me._Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_23.Size = New System.Drawing.Size(151, 16)
		Me._Label1_23.TabIndex = 105
		Me._Label1_23.Text = "Sensible heat exchanger"
		'
		'_Label1_15
		'
		Me._Label1_15.AutoSize = True
		Me._Label1_15.BackColor = System.Drawing.Color.Transparent
		Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_15.Location = New System.Drawing.Point(445, 317)
		Me._Label1_15.Name = "_Label1_15"
		Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_15.Size = New System.Drawing.Size(136, 16)
		Me._Label1_15.TabIndex = 104
		Me._Label1_15.Text = "Conventional ventilator"
		'
		'_Label1_14
		'
		Me._Label1_14.AutoSize = True
		Me._Label1_14.BackColor = System.Drawing.Color.Transparent
		Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_14.Location = New System.Drawing.Point(445, 338)
		Me._Label1_14.Name = "_Label1_14"
		Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_14.Size = New System.Drawing.Size(176, 16)
		Me._Label1_14.TabIndex = 103
		Me._Label1_14.Text = "Miralin Total heat recovered"
		'
		'_Label1_10
		'
		Me._Label1_10.AutoSize = True
		Me._Label1_10.BackColor = System.Drawing.Color.Transparent
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(445, 358)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(101, 16)
		Me._Label1_10.TabIndex = 102
		Me._Label1_10.Text = "Outdoor air ratio"
		'
		'_Label3_20
		'
		Me._Label3_20.BackColor = System.Drawing.Color.Transparent
		Me._Label3_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_20.Location = New System.Drawing.Point(841, 275)
		Me._Label3_20.Name = "_Label3_20"
		Me._Label3_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_20.Size = New System.Drawing.Size(58, 18)
		Me._Label3_20.TabIndex = 101
		Me._Label3_20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_21
		'
		Me._Label3_21.BackColor = System.Drawing.Color.Transparent
		Me._Label3_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_21.Location = New System.Drawing.Point(926, 274)
		Me._Label3_21.Name = "_Label3_21"
		Me._Label3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_21.Size = New System.Drawing.Size(58, 18)
		Me._Label3_21.TabIndex = 100
		Me._Label3_21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_22
		'
		Me._Label3_22.BackColor = System.Drawing.Color.Transparent
		Me._Label3_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_22.Location = New System.Drawing.Point(841, 296)
		Me._Label3_22.Name = "_Label3_22"
		Me._Label3_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_22.Size = New System.Drawing.Size(58, 18)
		Me._Label3_22.TabIndex = 99
		Me._Label3_22.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_23
		'
		Me._Label3_23.BackColor = System.Drawing.Color.Transparent
		Me._Label3_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_23.Location = New System.Drawing.Point(926, 295)
		Me._Label3_23.Name = "_Label3_23"
		Me._Label3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_23.Size = New System.Drawing.Size(58, 18)
		Me._Label3_23.TabIndex = 98
		Me._Label3_23.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_24
		'
		Me._Label3_24.BackColor = System.Drawing.Color.Transparent
		Me._Label3_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_24.Location = New System.Drawing.Point(841, 317)
		Me._Label3_24.Name = "_Label3_24"
		Me._Label3_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_24.Size = New System.Drawing.Size(58, 18)
		Me._Label3_24.TabIndex = 97
		Me._Label3_24.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_25
		'
		Me._Label3_25.BackColor = System.Drawing.Color.Transparent
		Me._Label3_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_25.Location = New System.Drawing.Point(926, 316)
		Me._Label3_25.Name = "_Label3_25"
		Me._Label3_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_25.Size = New System.Drawing.Size(58, 18)
		Me._Label3_25.TabIndex = 96
		Me._Label3_25.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_26
		'
		Me._Label3_26.BackColor = System.Drawing.Color.Transparent
		Me._Label3_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_26.Location = New System.Drawing.Point(841, 338)
		Me._Label3_26.Name = "_Label3_26"
		Me._Label3_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_26.Size = New System.Drawing.Size(58, 18)
		Me._Label3_26.TabIndex = 95
		Me._Label3_26.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_27
		'
		Me._Label3_27.BackColor = System.Drawing.Color.Transparent
		Me._Label3_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_27.Location = New System.Drawing.Point(926, 337)
		Me._Label3_27.Name = "_Label3_27"
		Me._Label3_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_27.Size = New System.Drawing.Size(58, 18)
		Me._Label3_27.TabIndex = 94
		Me._Label3_27.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_28
		'
		Me._Label3_28.BackColor = System.Drawing.Color.Transparent
		Me._Label3_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_28.Location = New System.Drawing.Point(841, 358)
		Me._Label3_28.Name = "_Label3_28"
		Me._Label3_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_28.Size = New System.Drawing.Size(58, 18)
		Me._Label3_28.TabIndex = 93
		Me._Label3_28.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_29
		'
		Me._Label3_29.BackColor = System.Drawing.Color.Transparent
		Me._Label3_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_29.Location = New System.Drawing.Point(926, 357)
		Me._Label3_29.Name = "_Label3_29"
		Me._Label3_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_29.Size = New System.Drawing.Size(58, 18)
		Me._Label3_29.TabIndex = 92
		Me._Label3_29.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_0
		'
		Me._Label4_0.AutoSize = True
		Me._Label4_0.BackColor = System.Drawing.Color.Transparent
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_0.Location = New System.Drawing.Point(801, 275)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(36, 16)
		Me._Label4_0.TabIndex = 91
		Me._Label4_0.Text = "(kW)"
		Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_2
		'
		Me._Label4_2.AutoSize = True
		Me._Label4_2.BackColor = System.Drawing.Color.Transparent
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_2.Location = New System.Drawing.Point(801, 296)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(36, 16)
		Me._Label4_2.TabIndex = 90
		Me._Label4_2.Text = "(kW)"
		Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_4
		'
		Me._Label4_4.AutoSize = True
		Me._Label4_4.BackColor = System.Drawing.Color.Transparent
		Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_4.Location = New System.Drawing.Point(801, 317)
		Me._Label4_4.Name = "_Label4_4"
		Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_4.Size = New System.Drawing.Size(36, 16)
		Me._Label4_4.TabIndex = 89
		Me._Label4_4.Text = "(kW)"
		Me._Label4_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_6
		'
		Me._Label4_6.AutoSize = True
		Me._Label4_6.BackColor = System.Drawing.Color.Transparent
		Me._Label4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_6.Location = New System.Drawing.Point(801, 338)
		Me._Label4_6.Name = "_Label4_6"
		Me._Label4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_6.Size = New System.Drawing.Size(36, 16)
		Me._Label4_6.TabIndex = 88
		Me._Label4_6.Text = "(kW)"
		Me._Label4_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label4_8
		'
		Me._Label4_8.AutoSize = True
		Me._Label4_8.BackColor = System.Drawing.Color.Transparent
		Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label4_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_8.Location = New System.Drawing.Point(809, 358)
		Me._Label4_8.Name = "_Label4_8"
		Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_8.Size = New System.Drawing.Size(28, 16)
		Me._Label4_8.TabIndex = 87
		Me._Label4_8.Text = "(%)"
		Me._Label4_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_17
		'
		Me._Label3_17.BackColor = System.Drawing.Color.Transparent
		Me._Label3_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_17.Location = New System.Drawing.Point(926, 113)
		Me._Label3_17.Name = "_Label3_17"
		Me._Label3_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_17.Size = New System.Drawing.Size(58, 18)
		Me._Label3_17.TabIndex = 86
		Me._Label3_17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_18
		'
		Me._Label3_18.BackColor = System.Drawing.Color.Transparent
		Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_18.Location = New System.Drawing.Point(926, 135)
		Me._Label3_18.Name = "_Label3_18"
		Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_18.Size = New System.Drawing.Size(58, 18)
		Me._Label3_18.TabIndex = 85
		Me._Label3_18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_19
		'
		Me._Label3_19.BackColor = System.Drawing.Color.Transparent
		Me._Label3_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_19.Location = New System.Drawing.Point(926, 155)
		Me._Label3_19.Name = "_Label3_19"
		Me._Label3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_19.Size = New System.Drawing.Size(58, 18)
		Me._Label3_19.TabIndex = 84
		Me._Label3_19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_15
		'
		Me._Label3_15.BackColor = System.Drawing.Color.Transparent
		Me._Label3_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_15.Location = New System.Drawing.Point(841, 136)
		Me._Label3_15.Name = "_Label3_15"
		Me._Label3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_15.Size = New System.Drawing.Size(58, 18)
		Me._Label3_15.TabIndex = 83
		Me._Label3_15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_16
		'
		Me._Label3_16.BackColor = System.Drawing.Color.Transparent
		Me._Label3_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_16.Location = New System.Drawing.Point(841, 156)
		Me._Label3_16.Name = "_Label3_16"
		Me._Label3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_16.Size = New System.Drawing.Size(58, 18)
		Me._Label3_16.TabIndex = 82
		Me._Label3_16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label3_14
		'
		Me._Label3_14.BackColor = System.Drawing.Color.Transparent
		Me._Label3_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_14.Location = New System.Drawing.Point(841, 114)
		Me._Label3_14.Name = "_Label3_14"
		Me._Label3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_14.Size = New System.Drawing.Size(58, 18)
		Me._Label3_14.TabIndex = 81
		Me._Label3_14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label13_0
		'
		Me._Label13_0.AutoSize = True
		Me._Label13_0.BackColor = System.Drawing.Color.Transparent
		Me._Label13_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_0.Location = New System.Drawing.Point(807, 115)
		Me._Label13_0.Name = "_Label13_0"
		Me._Label13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_0.Size = New System.Drawing.Size(30, 16)
		Me._Label13_0.TabIndex = 80
		Me._Label13_0.Text = "(°C)"
		Me._Label13_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label13_2
		'
		Me._Label13_2.AutoSize = True
		Me._Label13_2.BackColor = System.Drawing.Color.Transparent
		Me._Label13_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_2.Location = New System.Drawing.Point(809, 136)
		Me._Label13_2.Name = "_Label13_2"
		Me._Label13_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_2.Size = New System.Drawing.Size(28, 16)
		Me._Label13_2.TabIndex = 79
		Me._Label13_2.Text = "(%)"
		Me._Label13_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label13_3
		'
		Me._Label13_3.BackColor = System.Drawing.Color.Transparent
		Me._Label13_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_3.Location = New System.Drawing.Point(765, 156)
		Me._Label13_3.Name = "_Label13_3"
		Me._Label13_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_3.Size = New System.Drawing.Size(72, 16)
		Me._Label13_3.TabIndex = 78
		Me._Label13_3.Text = "(kJ/kg)"
		Me._Label13_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label13_5
		'
		Me._Label13_5.AutoSize = True
		Me._Label13_5.BackColor = System.Drawing.Color.Transparent
		Me._Label13_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_5.Location = New System.Drawing.Point(445, 114)
		Me._Label13_5.Name = "_Label13_5"
		Me._Label13_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_5.Size = New System.Drawing.Size(129, 16)
		Me._Label13_5.TabIndex = 77
		Me._Label13_5.Text = "Dry bulb temperature"
		'
		'_Label13_6
		'
		Me._Label13_6.AutoSize = True
		Me._Label13_6.BackColor = System.Drawing.Color.Transparent
		Me._Label13_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_6.Location = New System.Drawing.Point(445, 136)
		Me._Label13_6.Name = "_Label13_6"
		Me._Label13_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_6.Size = New System.Drawing.Size(106, 16)
		Me._Label13_6.TabIndex = 76
		Me._Label13_6.Text = "Relative humidity"
		'
		'_Label13_8
		'
		Me._Label13_8.AutoSize = True
		Me._Label13_8.BackColor = System.Drawing.Color.Transparent
		Me._Label13_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_8.Location = New System.Drawing.Point(445, 156)
		Me._Label13_8.Name = "_Label13_8"
		Me._Label13_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_8.Size = New System.Drawing.Size(59, 16)
		Me._Label13_8.TabIndex = 75
		Me._Label13_8.Text = "Enthalpy"
		'
		'_Label1_9
		'
		Me._Label1_9.AutoSize = True
		Me._Label1_9.BackColor = System.Drawing.Color.Transparent
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(32, 48)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(96, 22)
		Me._Label1_9.TabIndex = 74
		Me._Label1_9.Text = "Selection"
		'
		'_Label3_0
		'
		Me._Label3_0.AutoSize = True
		Me._Label3_0.BackColor = System.Drawing.Color.Transparent
		Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_0.Location = New System.Drawing.Point(47, 106)
		Me._Label3_0.Name = "_Label3_0"
		Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_0.Size = New System.Drawing.Size(105, 16)
		Me._Label3_0.TabIndex = 47
		Me._Label3_0.Text = "Selected Models"
		'
		'_Frequency_0
		'
		Me._Frequency_0.BackColor = System.Drawing.Color.Transparent
		Me._Frequency_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Frequency_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frequency_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frequency_0.Location = New System.Drawing.Point(47, 81)
		Me._Frequency_0.Name = "_Frequency_0"
		Me._Frequency_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frequency_0.Size = New System.Drawing.Size(105, 17)
		Me._Frequency_0.TabIndex = 50
		Me._Frequency_0.Text = "Power Supply"
		'
		'_Label3_2
		'
		Me._Label3_2.AutoSize = True
		Me._Label3_2.BackColor = System.Drawing.Color.Transparent
		Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_2.Location = New System.Drawing.Point(47, 158)
		Me._Label3_2.Name = "_Label3_2"
		Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_2.Size = New System.Drawing.Size(38, 16)
		Me._Label3_2.TabIndex = 49
		Me._Label3_2.Text = "Units"
		'
		'_Label3_1
		'
		Me._Label3_1.AutoSize = True
		Me._Label3_1.BackColor = System.Drawing.Color.Transparent
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_1.Location = New System.Drawing.Point(47, 131)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(68, 16)
		Me._Label3_1.TabIndex = 48
		Me._Label3_1.Text = "Air volume"
		'
		'_Label2_7
		'
		Me._Label2_7.BackColor = System.Drawing.Color.Transparent
		Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_7.Location = New System.Drawing.Point(205, 275)
		Me._Label2_7.Name = "_Label2_7"
		Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7.Size = New System.Drawing.Size(40, 16)
		Me._Label2_7.TabIndex = 46
		Me._Label2_7.Text = "(%)"
		Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_6
		'
		Me._Label2_6.BackColor = System.Drawing.Color.Transparent
		Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_6.Location = New System.Drawing.Point(202, 254)
		Me._Label2_6.Name = "_Label2_6"
		Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6.Size = New System.Drawing.Size(43, 18)
		Me._Label2_6.TabIndex = 45
		Me._Label2_6.Text = "(°C)"
		Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_4
		'
		Me._Label2_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_4.Location = New System.Drawing.Point(208, 469)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(38, 16)
		Me._Label2_4.TabIndex = 44
		Me._Label2_4.Text = "(%)"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(202, 449)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(44, 16)
		Me._Label2_2.TabIndex = 43
		Me._Label2_2.Text = "(°C)"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(173, 386)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(73, 20)
		Me._Label2_1.TabIndex = 42
		Me._Label2_1.Text = "(Pa)"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(187, 367)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(59, 18)
		Me._Label2_0.TabIndex = 41
		Me._Label2_0.Text = "(m3/h)"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_22
		'
		Me._Label1_22.BackColor = System.Drawing.Color.Transparent
		Me._Label1_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_22.Location = New System.Drawing.Point(250, 222)
		Me._Label1_22.Name = "_Label1_22"
		Me._Label1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_22.Size = New System.Drawing.Size(77, 32)
		Me._Label1_22.TabIndex = 40
		Me._Label1_22.Text = "Heating (Winter)"
		Me._Label1_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_21
		'
		Me._Label1_21.BackColor = System.Drawing.Color.Transparent
		Me._Label1_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_21.Location = New System.Drawing.Point(334, 222)
		Me._Label1_21.Name = "_Label1_21"
		Me._Label1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_21.Size = New System.Drawing.Size(74, 32)
		Me._Label1_21.TabIndex = 39
		Me._Label1_21.Text = "Cooling (Summer)"
		Me._Label1_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_20
		'
		Me._Label1_20.AutoSize = True
		Me._Label1_20.BackColor = System.Drawing.Color.Transparent
		Me._Label1_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_20.Location = New System.Drawing.Point(25, 275)
		Me._Label1_20.Name = "_Label1_20"
		Me._Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_20.Size = New System.Drawing.Size(106, 16)
		Me._Label1_20.TabIndex = 38
		Me._Label1_20.Text = "Relative humidity"
		'
		'_Label1_19
		'
		Me._Label1_19.AutoSize = True
		Me._Label1_19.BackColor = System.Drawing.Color.Transparent
		Me._Label1_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_19.Location = New System.Drawing.Point(25, 255)
		Me._Label1_19.Name = "_Label1_19"
		Me._Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_19.Size = New System.Drawing.Size(79, 16)
		Me._Label1_19.TabIndex = 37
		Me._Label1_19.Text = "Temperature"
		'
		'_Label1_18
		'
		Me._Label1_18.AutoSize = True
		Me._Label1_18.BackColor = System.Drawing.Color.Transparent
		Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_18.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_18.Location = New System.Drawing.Point(32, 183)
		Me._Label1_18.Name = "_Label1_18"
		Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_18.Size = New System.Drawing.Size(182, 22)
		Me._Label1_18.TabIndex = 36
		Me._Label1_18.Text = "Outdoor Condition"
		'
		'_Label1_17
		'
		Me._Label1_17.AutoSize = True
		Me._Label1_17.BackColor = System.Drawing.Color.Transparent
		Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_17.Location = New System.Drawing.Point(25, 614)
		Me._Label1_17.Name = "_Label1_17"
		Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_17.Size = New System.Drawing.Size(36, 16)
		Me._Label1_17.TabIndex = 35
		Me._Label1_17.Text = "COP"
		'
		'_Label1_16
		'
		Me._Label1_16.AutoSize = True
		Me._Label1_16.BackColor = System.Drawing.Color.Transparent
		Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_16.Location = New System.Drawing.Point(25, 593)
		Me._Label1_16.Name = "_Label1_16"
		Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_16.Size = New System.Drawing.Size(78, 16)
		Me._Label1_16.TabIndex = 34
		Me._Label1_16.Text = "Energy cost"
		'
		'_Label1_13
		'
		Me._Label1_13.AutoSize = True
		Me._Label1_13.BackColor = System.Drawing.Color.Transparent
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_13.Location = New System.Drawing.Point(140, 563)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(73, 16)
		Me._Label1_13.TabIndex = 33
		Me._Label1_13.Text = "month/year"
		'
		'_Label1_12
		'
		Me._Label1_12.AutoSize = True
		Me._Label1_12.BackColor = System.Drawing.Color.Transparent
		Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_12.Location = New System.Drawing.Point(140, 542)
		Me._Label1_12.Name = "_Label1_12"
		Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_12.Size = New System.Drawing.Size(69, 16)
		Me._Label1_12.TabIndex = 32
		Me._Label1_12.Text = "day/month"
		'
		'_Label1_11
		'
		Me._Label1_11.AutoSize = True
		Me._Label1_11.BackColor = System.Drawing.Color.Transparent
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(140, 521)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(58, 16)
		Me._Label1_11.TabIndex = 31
		Me._Label1_11.Text = "hour/day"
		'
		'_Label1_8
		'
		Me._Label1_8.AutoSize = True
		Me._Label1_8.BackColor = System.Drawing.Color.Transparent
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(25, 521)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(93, 16)
		Me._Label1_8.TabIndex = 30
		Me._Label1_8.Text = "Operation time"
		'
		'_Label1_7
		'
		Me._Label1_7.AutoSize = True
		Me._Label1_7.BackColor = System.Drawing.Color.Transparent
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(25, 469)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(106, 16)
		Me._Label1_7.TabIndex = 29
		Me._Label1_7.Text = "Relative humidity"
		'
		'_Label1_6
		'
		Me._Label1_6.AutoSize = True
		Me._Label1_6.BackColor = System.Drawing.Color.Transparent
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(25, 450)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(79, 16)
		Me._Label1_6.TabIndex = 28
		Me._Label1_6.Text = "Temperature"
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.Color.Transparent
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(333, 417)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(77, 32)
		Me._Label1_5.TabIndex = 27
		Me._Label1_5.Text = "Cooling (Summer)"
		Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_2
		'
		Me._Label1_2.AutoSize = True
		Me._Label1_2.BackColor = System.Drawing.Color.Transparent
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(25, 389)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(142, 16)
		Me._Label1_2.TabIndex = 26
		Me._Label1_2.Text = "Supply Static Pressure"
		'
		'_Label1_1
		'
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(25, 367)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(67, 16)
		Me._Label1_1.TabIndex = 25
		Me._Label1_1.Text = "Supply Air"
		'
		'_Label1_0
		'
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(32, 328)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(166, 22)
		Me._Label1_0.TabIndex = 24
		Me._Label1_0.Text = "Indoor Condition"
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.Color.Transparent
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(250, 417)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(75, 32)
		Me._Label1_4.TabIndex = 119
		Me._Label1_4.Text = "Heating (Winter)"
		Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Form8
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ClientSize = New System.Drawing.Size(1023, 746)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 42)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form8"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "MELVIRIX ELECTRIC CORPORATION  Miralin Economicla Calculation"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

#End Region 
End Class
