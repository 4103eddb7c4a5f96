Partial Class Form2
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
		Me.Models = New System.Windows.Forms.ToolStripMenuItem
		Me.Help = New System.Windows.Forms.ToolStripMenuItem
		Me.LanneVio_Help = New System.Windows.Forms.ToolStripMenuItem
		Me.Spa3 = New System.Windows.Forms.ToolStripSeparator
		Me.Version = New System.Windows.Forms.ToolStripMenuItem
		Me.Panel1 = New System.Windows.Forms.Panel
		Me._Label13_17 = New System.Windows.Forms.Label
		Me._Label13_13 = New System.Windows.Forms.Label
		Me._Label13_19 = New System.Windows.Forms.Label
		Me.pnlOutdoorAir = New System.Windows.Forms.Panel
		Me._optPreHeater_0 = New System.Windows.Forms.RadioButton
		Me._optPreHeater_1 = New System.Windows.Forms.RadioButton
		Me._Label13_15 = New System.Windows.Forms.Label
		Me._Text1_15 = New System.Windows.Forms.TextBox
		Me.pnlSupplyAir = New System.Windows.Forms.Panel
		Me._optAfterHeater_0 = New System.Windows.Forms.RadioButton
		Me._optAfterHeater_1 = New System.Windows.Forms.RadioButton
		Me._ctlGraphicSpin1_15 = New ctlGraphicSpin.ctlGraphicSpin
		Me.pnlRoomConditions = New System.Windows.Forms.Panel
		Me._optRoomConditions_0 = New System.Windows.Forms.RadioButton
		Me._optRoomConditions_1 = New System.Windows.Forms.RadioButton
		Me._Text1_12 = New System.Windows.Forms.TextBox
		Me.pnlInletHeater = New System.Windows.Forms.Panel
		Me._optInletHeater_1 = New System.Windows.Forms.RadioButton
		Me._optInletHeater_0 = New System.Windows.Forms.RadioButton
		Me._ctlGraphicSpin1_12 = New ctlGraphicSpin.ctlGraphicSpin
		Me._Check1_0 = New System.Windows.Forms.CheckBox
		Me._Label17_9 = New System.Windows.Forms.Label
		Me._Check1_1 = New System.Windows.Forms.CheckBox
		Me._Label10_10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me._Label13_23 = New System.Windows.Forms.Label
		Me._Check1_2 = New System.Windows.Forms.CheckBox
		Me._NoImage_1 = New System.Windows.Forms.PictureBox
		Me._Label13_21 = New System.Windows.Forms.Label
		Me._Check1_3 = New System.Windows.Forms.CheckBox
		Me._Label16_5 = New System.Windows.Forms.Label
		Me.List1 = New System.Windows.Forms.ListBox
		Me._Label13_14 = New System.Windows.Forms.Label
		Me._ctlGraphicButton1_3 = New ctlGraphicButton.ctlGraphicButton
		Me._Label13_18 = New System.Windows.Forms.Label
		Me.ctlFrequencyCbo = New ctlGraphicCombo.ctlGraphicCombo
		Me._Label13_22 = New System.Windows.Forms.Label
		Me._Text1_16 = New System.Windows.Forms.TextBox
		Me._Text1_11 = New System.Windows.Forms.TextBox
		Me._Text1_6 = New System.Windows.Forms.TextBox
		Me._Text1_5 = New System.Windows.Forms.TextBox
		Me._Text1_2 = New System.Windows.Forms.TextBox
		Me._Text1_8 = New System.Windows.Forms.TextBox
		Me._Text1_1 = New System.Windows.Forms.TextBox
		Me._Text1_0 = New System.Windows.Forms.TextBox
		Me._Text1_9 = New System.Windows.Forms.TextBox
		Me._Text1_14 = New System.Windows.Forms.TextBox
		Me._Text1_13 = New System.Windows.Forms.TextBox
		Me._ctlGraphicSpin1_16 = New ctlGraphicSpin.ctlGraphicSpin
		Me.List2 = New System.Windows.Forms.ListBox
		Me._ctlGraphicSpin1_2 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_5 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_6 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_11 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_13 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_0 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_14 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_1 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_8 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicSpin1_9 = New ctlGraphicSpin.ctlGraphicSpin
		Me._ctlGraphicButton1_2 = New ctlGraphicButton.ctlGraphicButton
		Me._ctlGraphicButton1_0 = New ctlGraphicButton.ctlGraphicButton
		Me._ctlGraphicButton1_1 = New ctlGraphicButton.ctlGraphicButton
		Me._Label5_7 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._lblInOut_1 = New System.Windows.Forms.Label
		Me._lblInOut_0 = New System.Windows.Forms.Label
		Me._lblInOut_2 = New System.Windows.Forms.Label
		Me._lblInOut_3 = New System.Windows.Forms.Label
		Me._NoImage_4 = New System.Windows.Forms.PictureBox
		Me._Label5_10 = New System.Windows.Forms.Label
		Me._Label17_10 = New System.Windows.Forms.Label
		Me._Label10_11 = New System.Windows.Forms.Label
		Me._Label13_24 = New System.Windows.Forms.Label
		Me._MiralinImage_1 = New System.Windows.Forms.PictureBox
		Me._MiralinImage_0 = New System.Windows.Forms.PictureBox
		Me._NoImage_3 = New System.Windows.Forms.PictureBox
		Me._NoImage_2 = New System.Windows.Forms.PictureBox
		Me._NoImage_0 = New System.Windows.Forms.PictureBox
		Me._Label5_8 = New System.Windows.Forms.Label
		Me._Label6_21 = New System.Windows.Forms.Label
		Me._Label6_20 = New System.Windows.Forms.Label
		Me._Label30_4 = New System.Windows.Forms.Label
		Me._Label30_3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Label16_6 = New System.Windows.Forms.Label
		Me._Label5_5 = New System.Windows.Forms.Label
		Me._Label13_12 = New System.Windows.Forms.Label
		Me._Label13_11 = New System.Windows.Forms.Label
		Me._Label13_10 = New System.Windows.Forms.Label
		Me._Label13_9 = New System.Windows.Forms.Label
		Me._Label6_19 = New System.Windows.Forms.Label
		Me._Frequency_0 = New System.Windows.Forms.Label
		Me._Label5_4 = New System.Windows.Forms.Label
		Me._Label10_9 = New System.Windows.Forms.Label
		Me._Label13_8 = New System.Windows.Forms.Label
		Me._Label13_7 = New System.Windows.Forms.Label
		Me._Label13_6 = New System.Windows.Forms.Label
		Me._Label13_5 = New System.Windows.Forms.Label
		Me._Label11_5 = New System.Windows.Forms.Label
		Me._Label11_4 = New System.Windows.Forms.Label
		Me._Label11_3 = New System.Windows.Forms.Label
		Me._Label10_8 = New System.Windows.Forms.Label
		Me._Label10_7 = New System.Windows.Forms.Label
		Me._Label10_6 = New System.Windows.Forms.Label
		Me._Label10_5 = New System.Windows.Forms.Label
		Me._Label6_18 = New System.Windows.Forms.Label
		Me._Label6_17 = New System.Windows.Forms.Label
		Me._Label6_16 = New System.Windows.Forms.Label
		Me._Label6_15 = New System.Windows.Forms.Label
		Me._Label6_14 = New System.Windows.Forms.Label
		Me._Label6_13 = New System.Windows.Forms.Label
		Me._Label6_12 = New System.Windows.Forms.Label
		Me._Label6_11 = New System.Windows.Forms.Label
		Me._Label14_4 = New System.Windows.Forms.Label
		Me._Label16_4 = New System.Windows.Forms.Label
		Me._Label17_4 = New System.Windows.Forms.Label
		Me._Label22_3 = New System.Windows.Forms.Label
		Me._Label15_4 = New System.Windows.Forms.Label
		Me._Label15_5 = New System.Windows.Forms.Label
		Me._Label30_2 = New System.Windows.Forms.Label
		Me._Label5_6 = New System.Windows.Forms.Label
		Me._Label30_1 = New System.Windows.Forms.Label
		Me._Label30_0 = New System.Windows.Forms.Label
		Me._Label5_2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me._Label23_2 = New System.Windows.Forms.Label
		Me._Label23_1 = New System.Windows.Forms.Label
		Me._Label23_0 = New System.Windows.Forms.Label
		Me._Label22_2 = New System.Windows.Forms.Label
		Me._Label22_1 = New System.Windows.Forms.Label
		Me._Label22_0 = New System.Windows.Forms.Label
		Me._Label21_2 = New System.Windows.Forms.Label
		Me._Label21_1 = New System.Windows.Forms.Label
		Me._Label21_0 = New System.Windows.Forms.Label
		Me._Label20_5 = New System.Windows.Forms.Label
		Me._Label20_4 = New System.Windows.Forms.Label
		Me._Label20_3 = New System.Windows.Forms.Label
		Me._Label20_2 = New System.Windows.Forms.Label
		Me._Label20_1 = New System.Windows.Forms.Label
		Me._Label20_0 = New System.Windows.Forms.Label
		Me._Label19_5 = New System.Windows.Forms.Label
		Me._Label19_4 = New System.Windows.Forms.Label
		Me._Label19_3 = New System.Windows.Forms.Label
		Me._Label19_2 = New System.Windows.Forms.Label
		Me._Label19_1 = New System.Windows.Forms.Label
		Me._Label19_0 = New System.Windows.Forms.Label
		Me._Label17_8 = New System.Windows.Forms.Label
		Me._Label17_7 = New System.Windows.Forms.Label
		Me._Label17_6 = New System.Windows.Forms.Label
		Me._Label17_5 = New System.Windows.Forms.Label
		Me._Label17_3 = New System.Windows.Forms.Label
		Me._Label17_2 = New System.Windows.Forms.Label
		Me._Label17_1 = New System.Windows.Forms.Label
		Me._Label17_0 = New System.Windows.Forms.Label
		Me._Label16_2 = New System.Windows.Forms.Label
		Me._Label16_1 = New System.Windows.Forms.Label
		Me._Label16_0 = New System.Windows.Forms.Label
		Me._Label15_3 = New System.Windows.Forms.Label
		Me._Label15_2 = New System.Windows.Forms.Label
		Me._Label15_1 = New System.Windows.Forms.Label
		Me._Label15_0 = New System.Windows.Forms.Label
		Me._Label14_2 = New System.Windows.Forms.Label
		Me._Label14_1 = New System.Windows.Forms.Label
		Me._Label14_0 = New System.Windows.Forms.Label
		Me._Label13_4 = New System.Windows.Forms.Label
		Me._Label13_3 = New System.Windows.Forms.Label
		Me._Label13_2 = New System.Windows.Forms.Label
		Me._Label13_1 = New System.Windows.Forms.Label
		Me._Label13_0 = New System.Windows.Forms.Label
		Me._Label5_3 = New System.Windows.Forms.Label
		Me._Label11_2 = New System.Windows.Forms.Label
		Me._Label11_1 = New System.Windows.Forms.Label
		Me._Label11_0 = New System.Windows.Forms.Label
		Me._Label10_4 = New System.Windows.Forms.Label
		Me._Label10_2 = New System.Windows.Forms.Label
		Me._Label10_1 = New System.Windows.Forms.Label
		Me._Label10_0 = New System.Windows.Forms.Label
		Me._Label5_1 = New System.Windows.Forms.Label
		Me._Label6_10 = New System.Windows.Forms.Label
		Me._Label6_9 = New System.Windows.Forms.Label
		Me._Label6_8 = New System.Windows.Forms.Label
		Me._Label6_7 = New System.Windows.Forms.Label
		Me._Label6_6 = New System.Windows.Forms.Label
		Me._Label6_5 = New System.Windows.Forms.Label
		Me._Label6_4 = New System.Windows.Forms.Label
		Me._Label6_3 = New System.Windows.Forms.Label
		Me._Label6_2 = New System.Windows.Forms.Label
		Me._Label6_1 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me._Label6_0 = New System.Windows.Forms.Label
		Me._Label5_0 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label13_16 = New System.Windows.Forms.Label
		Me._Label13_20 = New System.Windows.Forms.Label
		Me._Label10_3 = New System.Windows.Forms.Label
		Me._NoImage_6 = New System.Windows.Forms.PictureBox
		Me._NoImage_5 = New System.Windows.Forms.PictureBox
		Me.MainMenu1.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.pnlOutdoorAir.SuspendLayout()
		Me.pnlSupplyAir.SuspendLayout()
		Me.pnlRoomConditions.SuspendLayout()
		Me.pnlInletHeater.SuspendLayout()
		CType(Me._NoImage_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._MiralinImage_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._MiralinImage_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._NoImage_5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File, Me.Option_Renamed, Me.Help})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(1023, 26)
		Me.MainMenu1.TabIndex = 226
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
		Me.New_Renamed.Size = New System.Drawing.Size(152, 22)
		Me.New_Renamed.Text = "New"
		'
		'Open
		'
		Me.Open.Name = "Open"
		Me.Open.Size = New System.Drawing.Size(152, 22)
		Me.Open.Text = "Open"
		'
		'Save
		'
		Me.Save.Name = "Save"
		Me.Save.Size = New System.Drawing.Size(152, 22)
		Me.Save.Text = "Save"
		'
		'Saveas
		'
		Me.Saveas.Name = "Saveas"
		Me.Saveas.Size = New System.Drawing.Size(152, 22)
		Me.Saveas.Text = "Save as"
		'
		'Spa1
		'
		Me.Spa1.Name = "Spa1"
		Me.Spa1.Size = New System.Drawing.Size(149, 6)
		'
		'Print_Renamed
		'
		Me.Print_Renamed.Name = "Print_Renamed"
		Me.Print_Renamed.Size = New System.Drawing.Size(152, 22)
		Me.Print_Renamed.Text = "Print"
		'
		'Spa2
		'
		Me.Spa2.Name = "Spa2"
		Me.Spa2.Size = New System.Drawing.Size(149, 6)
		'
		'Exit_Renamed
		'
		Me.Exit_Renamed.Name = "Exit_Renamed"
		Me.Exit_Renamed.Size = New System.Drawing.Size(152, 22)
		Me.Exit_Renamed.Text = "Exit"
		'
		'Option_Renamed
		'
		Me.Option_Renamed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Units, Me.Price, Me.Models})
		Me.Option_Renamed.Name = "Option_Renamed"
		Me.Option_Renamed.Size = New System.Drawing.Size(58, 22)
		Me.Option_Renamed.Text = "Option"
		'
		'Units
		'
		Me.Units.Name = "Units"
		Me.Units.Size = New System.Drawing.Size(116, 22)
		Me.Units.Text = "Units"
		'
		'Price
		'
		Me.Price.Name = "Price"
		Me.Price.Size = New System.Drawing.Size(116, 22)
		Me.Price.Text = "Price"
		'
		'Models
		'
		Me.Models.Name = "Models"
		Me.Models.Size = New System.Drawing.Size(116, 22)
		Me.Models.Text = "Models"
		'
		'Help
		'
		Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanneVio_Help, Me.Spa3, Me.Version})
		Me.Help.Name = "Help"
		Me.Help.Size = New System.Drawing.Size(46, 22)
		Me.Help.Text = "Help"
		'
		'LanneVio_Help
		'
		Me.LanneVio_Help.Name = "LanneVio_Help"
		Me.LanneVio_Help.Size = New System.Drawing.Size(210, 22)
		Me.LanneVio_Help.Text = "LanneVio Help"
		'
		'Spa3
		'
		Me.Spa3.Name = "Spa3"
		Me.Spa3.Size = New System.Drawing.Size(207, 6)
		'
		'Version
		'
		Me.Version.Name = "Version"
		Me.Version.Size = New System.Drawing.Size(210, 22)
		Me.Version.Text = "Version"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.Panel1.BackgroundImage = My.Resources.Resources.p1_background
		Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.Panel1.Controls.Add(Me._Label13_17)
		Me.Panel1.Controls.Add(Me._Label13_13)
		Me.Panel1.Controls.Add(Me._Label13_19)
		Me.Panel1.Controls.Add(Me.pnlOutdoorAir)
		Me.Panel1.Controls.Add(Me._Label13_15)
		Me.Panel1.Controls.Add(Me._Text1_15)
		Me.Panel1.Controls.Add(Me.pnlSupplyAir)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_15)
		Me.Panel1.Controls.Add(Me.pnlRoomConditions)
		Me.Panel1.Controls.Add(Me._Text1_12)
		Me.Panel1.Controls.Add(Me.pnlInletHeater)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_12)
		Me.Panel1.Controls.Add(Me._Check1_0)
		Me.Panel1.Controls.Add(Me._Label17_9)
		Me.Panel1.Controls.Add(Me._Check1_1)
		Me.Panel1.Controls.Add(Me._Label10_10)
		Me.Panel1.Controls.Add(Me.Label9)
		Me.Panel1.Controls.Add(Me._Label13_23)
		Me.Panel1.Controls.Add(Me._Check1_2)
		Me.Panel1.Controls.Add(Me._NoImage_1)
		Me.Panel1.Controls.Add(Me._Label13_21)
		Me.Panel1.Controls.Add(Me._Check1_3)
		Me.Panel1.Controls.Add(Me._Label16_5)
		Me.Panel1.Controls.Add(Me.List1)
		Me.Panel1.Controls.Add(Me._Label13_14)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_3)
		Me.Panel1.Controls.Add(Me._Label13_18)
		Me.Panel1.Controls.Add(Me.ctlFrequencyCbo)
		Me.Panel1.Controls.Add(Me._Label13_22)
		Me.Panel1.Controls.Add(Me._Text1_16)
		Me.Panel1.Controls.Add(Me._Text1_11)
		Me.Panel1.Controls.Add(Me._Text1_6)
		Me.Panel1.Controls.Add(Me._Text1_5)
		Me.Panel1.Controls.Add(Me._Text1_2)
		Me.Panel1.Controls.Add(Me._Text1_8)
		Me.Panel1.Controls.Add(Me._Text1_1)
		Me.Panel1.Controls.Add(Me._Text1_0)
		Me.Panel1.Controls.Add(Me._Text1_9)
		Me.Panel1.Controls.Add(Me._Text1_14)
		Me.Panel1.Controls.Add(Me._Text1_13)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_16)
		Me.Panel1.Controls.Add(Me.List2)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_2)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_5)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_6)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_11)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_13)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_0)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_14)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_1)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_8)
		Me.Panel1.Controls.Add(Me._ctlGraphicSpin1_9)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_2)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_0)
		Me.Panel1.Controls.Add(Me._ctlGraphicButton1_1)
		Me.Panel1.Controls.Add(Me._Label5_7)
		Me.Panel1.Controls.Add(Me._Label1_4)
		Me.Panel1.Controls.Add(Me._Label1_1)
		Me.Panel1.Controls.Add(Me._Label1_2)
		Me.Panel1.Controls.Add(Me._Label1_3)
		Me.Panel1.Controls.Add(Me._lblInOut_1)
		Me.Panel1.Controls.Add(Me._lblInOut_0)
		Me.Panel1.Controls.Add(Me._lblInOut_2)
		Me.Panel1.Controls.Add(Me._lblInOut_3)
		Me.Panel1.Controls.Add(Me._NoImage_4)
		Me.Panel1.Controls.Add(Me._Label5_10)
		Me.Panel1.Controls.Add(Me._Label17_10)
		Me.Panel1.Controls.Add(Me._Label10_11)
		Me.Panel1.Controls.Add(Me._Label13_24)
		Me.Panel1.Controls.Add(Me._MiralinImage_1)
		Me.Panel1.Controls.Add(Me._MiralinImage_0)
		Me.Panel1.Controls.Add(Me._NoImage_3)
		Me.Panel1.Controls.Add(Me._NoImage_2)
		Me.Panel1.Controls.Add(Me._NoImage_0)
		Me.Panel1.Controls.Add(Me._Label5_8)
		Me.Panel1.Controls.Add(Me._Label6_21)
		Me.Panel1.Controls.Add(Me._Label6_20)
		Me.Panel1.Controls.Add(Me._Label30_4)
		Me.Panel1.Controls.Add(Me._Label30_3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me._Label16_6)
		Me.Panel1.Controls.Add(Me._Label5_5)
		Me.Panel1.Controls.Add(Me._Label13_12)
		Me.Panel1.Controls.Add(Me._Label13_11)
		Me.Panel1.Controls.Add(Me._Label13_10)
		Me.Panel1.Controls.Add(Me._Label13_9)
		Me.Panel1.Controls.Add(Me._Label6_19)
		Me.Panel1.Controls.Add(Me._Frequency_0)
		Me.Panel1.Controls.Add(Me._Label5_4)
		Me.Panel1.Controls.Add(Me._Label10_9)
		Me.Panel1.Controls.Add(Me._Label13_8)
		Me.Panel1.Controls.Add(Me._Label13_7)
		Me.Panel1.Controls.Add(Me._Label13_6)
		Me.Panel1.Controls.Add(Me._Label13_5)
		Me.Panel1.Controls.Add(Me._Label11_5)
		Me.Panel1.Controls.Add(Me._Label11_4)
		Me.Panel1.Controls.Add(Me._Label11_3)
		Me.Panel1.Controls.Add(Me._Label10_8)
		Me.Panel1.Controls.Add(Me._Label10_7)
		Me.Panel1.Controls.Add(Me._Label10_6)
		Me.Panel1.Controls.Add(Me._Label10_5)
		Me.Panel1.Controls.Add(Me._Label6_18)
		Me.Panel1.Controls.Add(Me._Label6_17)
		Me.Panel1.Controls.Add(Me._Label6_16)
		Me.Panel1.Controls.Add(Me._Label6_15)
		Me.Panel1.Controls.Add(Me._Label6_14)
		Me.Panel1.Controls.Add(Me._Label6_13)
		Me.Panel1.Controls.Add(Me._Label6_12)
		Me.Panel1.Controls.Add(Me._Label6_11)
		Me.Panel1.Controls.Add(Me._Label14_4)
		Me.Panel1.Controls.Add(Me._Label16_4)
		Me.Panel1.Controls.Add(Me._Label17_4)
		Me.Panel1.Controls.Add(Me._Label22_3)
		Me.Panel1.Controls.Add(Me._Label15_4)
		Me.Panel1.Controls.Add(Me._Label15_5)
		Me.Panel1.Controls.Add(Me._Label30_2)
		Me.Panel1.Controls.Add(Me._Label5_6)
		Me.Panel1.Controls.Add(Me._Label30_1)
		Me.Panel1.Controls.Add(Me._Label30_0)
		Me.Panel1.Controls.Add(Me._Label5_2)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me._Label23_2)
		Me.Panel1.Controls.Add(Me._Label23_1)
		Me.Panel1.Controls.Add(Me._Label23_0)
		Me.Panel1.Controls.Add(Me._Label22_2)
		Me.Panel1.Controls.Add(Me._Label22_1)
		Me.Panel1.Controls.Add(Me._Label22_0)
		Me.Panel1.Controls.Add(Me._Label21_2)
		Me.Panel1.Controls.Add(Me._Label21_1)
		Me.Panel1.Controls.Add(Me._Label21_0)
		Me.Panel1.Controls.Add(Me._Label20_5)
		Me.Panel1.Controls.Add(Me._Label20_4)
		Me.Panel1.Controls.Add(Me._Label20_3)
		Me.Panel1.Controls.Add(Me._Label20_2)
		Me.Panel1.Controls.Add(Me._Label20_1)
		Me.Panel1.Controls.Add(Me._Label20_0)
		Me.Panel1.Controls.Add(Me._Label19_5)
		Me.Panel1.Controls.Add(Me._Label19_4)
		Me.Panel1.Controls.Add(Me._Label19_3)
		Me.Panel1.Controls.Add(Me._Label19_2)
		Me.Panel1.Controls.Add(Me._Label19_1)
		Me.Panel1.Controls.Add(Me._Label19_0)
		Me.Panel1.Controls.Add(Me._Label17_8)
		Me.Panel1.Controls.Add(Me._Label17_7)
		Me.Panel1.Controls.Add(Me._Label17_6)
		Me.Panel1.Controls.Add(Me._Label17_5)
		Me.Panel1.Controls.Add(Me._Label17_3)
		Me.Panel1.Controls.Add(Me._Label17_2)
		Me.Panel1.Controls.Add(Me._Label17_1)
		Me.Panel1.Controls.Add(Me._Label17_0)
		Me.Panel1.Controls.Add(Me._Label16_2)
		Me.Panel1.Controls.Add(Me._Label16_1)
		Me.Panel1.Controls.Add(Me._Label16_0)
		Me.Panel1.Controls.Add(Me._Label15_3)
		Me.Panel1.Controls.Add(Me._Label15_2)
		Me.Panel1.Controls.Add(Me._Label15_1)
		Me.Panel1.Controls.Add(Me._Label15_0)
		Me.Panel1.Controls.Add(Me._Label14_2)
		Me.Panel1.Controls.Add(Me._Label14_1)
		Me.Panel1.Controls.Add(Me._Label14_0)
		Me.Panel1.Controls.Add(Me._Label13_4)
		Me.Panel1.Controls.Add(Me._Label13_3)
		Me.Panel1.Controls.Add(Me._Label13_2)
		Me.Panel1.Controls.Add(Me._Label13_1)
		Me.Panel1.Controls.Add(Me._Label13_0)
		Me.Panel1.Controls.Add(Me._Label5_3)
		Me.Panel1.Controls.Add(Me._Label11_2)
		Me.Panel1.Controls.Add(Me._Label11_1)
		Me.Panel1.Controls.Add(Me._Label11_0)
		Me.Panel1.Controls.Add(Me._Label10_4)
		Me.Panel1.Controls.Add(Me._Label10_2)
		Me.Panel1.Controls.Add(Me._Label10_1)
		Me.Panel1.Controls.Add(Me._Label10_0)
		Me.Panel1.Controls.Add(Me._Label5_1)
		Me.Panel1.Controls.Add(Me._Label6_10)
		Me.Panel1.Controls.Add(Me._Label6_9)
		Me.Panel1.Controls.Add(Me._Label6_8)
		Me.Panel1.Controls.Add(Me._Label6_7)
		Me.Panel1.Controls.Add(Me._Label6_6)
		Me.Panel1.Controls.Add(Me._Label6_5)
		Me.Panel1.Controls.Add(Me._Label6_4)
		Me.Panel1.Controls.Add(Me._Label6_3)
		Me.Panel1.Controls.Add(Me._Label6_2)
		Me.Panel1.Controls.Add(Me._Label6_1)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.Label7)
		Me.Panel1.Controls.Add(Me._Label6_0)
		Me.Panel1.Controls.Add(Me._Label5_0)
		Me.Panel1.Controls.Add(Me._Label1_0)
		Me.Panel1.Controls.Add(Me._Label13_16)
		Me.Panel1.Controls.Add(Me._Label13_20)
		Me.Panel1.Controls.Add(Me._Label10_3)
		Me.Panel1.Controls.Add(Me._NoImage_6)
		Me.Panel1.Controls.Add(Me._NoImage_5)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 26)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1023, 720)
		Me.Panel1.TabIndex = 227
		'
		'_Label13_17
		'
		Me._Label13_17.AutoSize = True
		Me._Label13_17.BackColor = System.Drawing.Color.Transparent
		Me._Label13_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_17.Location = New System.Drawing.Point(64, 396)
		Me._Label13_17.Name = "_Label13_17"
		Me._Label13_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_17.Size = New System.Drawing.Size(68, 16)
		Me._Label13_17.TabIndex = 157
		Me._Label13_17.Text = "Pre heater"
		'
		'_Label13_13
		'
		Me._Label13_13.AutoSize = True
		Me._Label13_13.BackColor = System.Drawing.Color.Transparent
		Me._Label13_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_13.Location = New System.Drawing.Point(64, 417)
		Me._Label13_13.Name = "_Label13_13"
		Me._Label13_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_13.Size = New System.Drawing.Size(129, 16)
		Me._Label13_13.TabIndex = 153
		Me._Label13_13.Text = "Dry bulb temperature"
		'
		'_Label13_19
		'
		Me._Label13_19.AutoSize = True
		Me._Label13_19.BackColor = System.Drawing.Color.Transparent
		Me._Label13_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_19.Location = New System.Drawing.Point(474, 566)
		Me._Label13_19.Name = "_Label13_19"
		Me._Label13_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_19.Size = New System.Drawing.Size(75, 16)
		Me._Label13_19.TabIndex = 159
		Me._Label13_19.Text = "After heater"
		'
		'pnlOutdoorAir
		'
		Me.pnlOutdoorAir.BackColor = System.Drawing.Color.Transparent
		Me.pnlOutdoorAir.Controls.Add(Me._optPreHeater_0)
		Me.pnlOutdoorAir.Controls.Add(Me._optPreHeater_1)
		Me.pnlOutdoorAir.Location = New System.Drawing.Point(44, 396)
		Me.pnlOutdoorAir.Name = "pnlOutdoorAir"
		Me.pnlOutdoorAir.Size = New System.Drawing.Size(23, 42)
		Me.pnlOutdoorAir.TabIndex = 118
		'
		'_optPreHeater_0
		'
		Me._optPreHeater_0.BackColor = System.Drawing.Color.Transparent
		Me._optPreHeater_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optPreHeater_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPreHeater_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optPreHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optPreHeater_0.Location = New System.Drawing.Point(4, 0)
		Me._optPreHeater_0.Name = "_optPreHeater_0"
		Me._optPreHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPreHeater_0.Size = New System.Drawing.Size(13, 16)
		Me._optPreHeater_0.TabIndex = 119
		Me._optPreHeater_0.UseVisualStyleBackColor = False
		'
		'_optPreHeater_1
		'
		Me._optPreHeater_1.BackColor = System.Drawing.Color.Transparent
		Me._optPreHeater_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optPreHeater_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optPreHeater_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optPreHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optPreHeater_1.Location = New System.Drawing.Point(4, 22)
		Me._optPreHeater_1.Name = "_optPreHeater_1"
		Me._optPreHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optPreHeater_1.Size = New System.Drawing.Size(13, 16)
		Me._optPreHeater_1.TabIndex = 121
		Me._optPreHeater_1.UseVisualStyleBackColor = False
		'
		'_Label13_15
		'
		Me._Label13_15.AutoSize = True
		Me._Label13_15.BackColor = System.Drawing.Color.Transparent
		Me._Label13_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_15.Location = New System.Drawing.Point(474, 587)
		Me._Label13_15.Name = "_Label13_15"
		Me._Label13_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_15.Size = New System.Drawing.Size(129, 16)
		Me._Label13_15.TabIndex = 155
		Me._Label13_15.Text = "Dry bulb temperature"
		'
		'_Text1_15
		'
		Me._Text1_15.AcceptsReturn = True
		Me._Text1_15.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_15.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_15.Location = New System.Drawing.Point(314, 419)
		Me._Text1_15.MaxLength = 5
		Me._Text1_15.Multiline = True
		Me._Text1_15.Name = "_Text1_15"
		Me._Text1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_15.Size = New System.Drawing.Size(67, 17)
		Me._Text1_15.TabIndex = 22
		Me._Text1_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'pnlSupplyAir
		'
		Me.pnlSupplyAir.BackColor = System.Drawing.Color.Transparent
		Me.pnlSupplyAir.Controls.Add(Me._optAfterHeater_0)
		Me.pnlSupplyAir.Controls.Add(Me._optAfterHeater_1)
		Me.pnlSupplyAir.Location = New System.Drawing.Point(454, 564)
		Me.pnlSupplyAir.Name = "pnlSupplyAir"
		Me.pnlSupplyAir.Size = New System.Drawing.Size(23, 42)
		Me.pnlSupplyAir.TabIndex = 125
		'
		'_optAfterHeater_0
		'
		Me._optAfterHeater_0.BackColor = System.Drawing.Color.Transparent
		Me._optAfterHeater_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAfterHeater_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAfterHeater_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optAfterHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAfterHeater_0.Location = New System.Drawing.Point(5, 3)
		Me._optAfterHeater_0.Name = "_optAfterHeater_0"
		Me._optAfterHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAfterHeater_0.Size = New System.Drawing.Size(13, 16)
		Me._optAfterHeater_0.TabIndex = 126
		Me._optAfterHeater_0.UseVisualStyleBackColor = False
		'
		'_optAfterHeater_1
		'
		Me._optAfterHeater_1.BackColor = System.Drawing.Color.Transparent
		Me._optAfterHeater_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optAfterHeater_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAfterHeater_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optAfterHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optAfterHeater_1.Location = New System.Drawing.Point(5, 24)
		Me._optAfterHeater_1.Name = "_optAfterHeater_1"
		Me._optAfterHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAfterHeater_1.Size = New System.Drawing.Size(13, 16)
		Me._optAfterHeater_1.TabIndex = 128
		Me._optAfterHeater_1.UseVisualStyleBackColor = False
		'
		'_ctlGraphicSpin1_15
		'
		Me._ctlGraphicSpin1_15.AutoSize = True
		Me._ctlGraphicSpin1_15.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_15.Location = New System.Drawing.Point(383, 419)
		Me._ctlGraphicSpin1_15.Name = "_ctlGraphicSpin1_15"
		Me._ctlGraphicSpin1_15.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_15.pMax = "0"
		Me._ctlGraphicSpin1_15.pMin = "0"
		Me._ctlGraphicSpin1_15.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_15.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_15.pValue = "0"
		Me._ctlGraphicSpin1_15.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_15.TabIndex = 128
		Me._ctlGraphicSpin1_15.TabStop = False
		'
		'pnlRoomConditions
		'
		Me.pnlRoomConditions.BackColor = System.Drawing.Color.Transparent
		Me.pnlRoomConditions.Controls.Add(Me._optRoomConditions_0)
		Me.pnlRoomConditions.Controls.Add(Me._optRoomConditions_1)
		Me.pnlRoomConditions.Location = New System.Drawing.Point(37, 176)
		Me.pnlRoomConditions.Name = "pnlRoomConditions"
		Me.pnlRoomConditions.Size = New System.Drawing.Size(23, 64)
		Me.pnlRoomConditions.TabIndex = 9
		'
		'_optRoomConditions_0
		'
		Me._optRoomConditions_0.BackColor = System.Drawing.Color.Transparent
		Me._optRoomConditions_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optRoomConditions_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optRoomConditions_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optRoomConditions_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optRoomConditions_0.Location = New System.Drawing.Point(4, 1)
		Me._optRoomConditions_0.Name = "_optRoomConditions_0"
		Me._optRoomConditions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optRoomConditions_0.Size = New System.Drawing.Size(18, 17)
		Me._optRoomConditions_0.TabIndex = 10
		Me._optRoomConditions_0.UseVisualStyleBackColor = False
		'
		'_optRoomConditions_1
		'
		Me._optRoomConditions_1.BackColor = System.Drawing.Color.Transparent
		Me._optRoomConditions_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optRoomConditions_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optRoomConditions_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optRoomConditions_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optRoomConditions_1.Location = New System.Drawing.Point(4, 41)
		Me._optRoomConditions_1.Name = "_optRoomConditions_1"
		Me._optRoomConditions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optRoomConditions_1.Size = New System.Drawing.Size(18, 17)
		Me._optRoomConditions_1.TabIndex = 13
		Me._optRoomConditions_1.UseVisualStyleBackColor = False
		'
		'_Text1_12
		'
		Me._Text1_12.AcceptsReturn = True
		Me._Text1_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_12.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me._Text1_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Text1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_12.Location = New System.Drawing.Point(314, 398)
		Me._Text1_12.MaxLength = 5
		Me._Text1_12.Multiline = True
		Me._Text1_12.Name = "_Text1_12"
		Me._Text1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_12.Size = New System.Drawing.Size(67, 17)
		Me._Text1_12.TabIndex = 20
		Me._Text1_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'pnlInletHeater
		'
		Me.pnlInletHeater.BackColor = System.Drawing.Color.Transparent
		Me.pnlInletHeater.Controls.Add(Me._optInletHeater_1)
		Me.pnlInletHeater.Controls.Add(Me._optInletHeater_0)
		Me.pnlInletHeater.Location = New System.Drawing.Point(37, 115)
		Me.pnlInletHeater.Name = "pnlInletHeater"
		Me.pnlInletHeater.Size = New System.Drawing.Size(23, 38)
		Me.pnlInletHeater.TabIndex = 6
		'
		'_optInletHeater_1
		'
		Me._optInletHeater_1.BackColor = System.Drawing.Color.Transparent
		Me._optInletHeater_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optInletHeater_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optInletHeater_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optInletHeater_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optInletHeater_1.Location = New System.Drawing.Point(3, 17)
		Me._optInletHeater_1.Name = "_optInletHeater_1"
		Me._optInletHeater_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optInletHeater_1.Size = New System.Drawing.Size(18, 17)
		Me._optInletHeater_1.TabIndex = 8
		Me._optInletHeater_1.UseVisualStyleBackColor = False
		'
		'_optInletHeater_0
		'
		Me._optInletHeater_0.BackColor = System.Drawing.Color.Transparent
		Me._optInletHeater_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._optInletHeater_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optInletHeater_0.FlatAppearance.BorderSize = 10
		Me._optInletHeater_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me._optInletHeater_0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._optInletHeater_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optInletHeater_0.Location = New System.Drawing.Point(3, 2)
		Me._optInletHeater_0.Name = "_optInletHeater_0"
		Me._optInletHeater_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optInletHeater_0.Size = New System.Drawing.Size(18, 17)
		Me._optInletHeater_0.TabIndex = 7
		Me._optInletHeater_0.UseVisualStyleBackColor = False
		'
		'_ctlGraphicSpin1_12
		'
		Me._ctlGraphicSpin1_12.AutoSize = True
		Me._ctlGraphicSpin1_12.BackColor = System.Drawing.SystemColors.Window
		Me._ctlGraphicSpin1_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ctlGraphicSpin1_12.Location = New System.Drawing.Point(383, 398)
		Me._ctlGraphicSpin1_12.Name = "_ctlGraphicSpin1_12"
		Me._ctlGraphicSpin1_12.pDownPressedPic = My.Resources.Resources.down_pressed
		Me._ctlGraphicSpin1_12.pMax = "0"
		Me._ctlGraphicSpin1_12.pMin = "0"
		Me._ctlGraphicSpin1_12.pNormalPic = My.Resources.Resources.up_normal
		Me._ctlGraphicSpin1_12.pUpPressedPic = My.Resources.Resources.up_pressed
		Me._ctlGraphicSpin1_12.pValue = "0"
		Me._ctlGraphicSpin1_12.Size = New System.Drawing.Size(19, 17)
		Me._ctlGraphicSpin1_12.TabIndex = 168
		Me._ctlGraphicSpin1_12.TabStop = False
		'
		'_Check1_0
		'
		Me._Check1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Check1_0.Checked = True
		Me._Check1_0.CheckState = System.Windows.Forms.CheckState.Checked
		Me._Check1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check1_0.Location = New System.Drawing.Point(324, 152)
		Me._Check1_0.Name = "_Check1_0"
		Me._Check1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_0.Size = New System.Drawing.Size(13, 16)
		Me._Check1_0.TabIndex = 2
		Me._Check1_0.TabStop = False
		Me._Check1_0.UseVisualStyleBackColor = False
		'
		'_Label17_9
		'
		Me._Label17_9.BackColor = System.Drawing.Color.Transparent
		Me._Label17_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label17_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label17_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label17_9.Location = New System.Drawing.Point(314, 459)
		Me._Label17_9.Name = "_Label17_9"
		Me._Label17_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label17_9.Size = New System.Drawing.Size(67, 17)
		Me._Label17_9.TabIndex = 185
		Me._Label17_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Check1_1
		'
		Me._Check1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Check1_1.Checked = True
		Me._Check1_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me._Check1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check1_1.Location = New System.Drawing.Point(414, 152)
		Me._Check1_1.Name = "_Check1_1"
		Me._Check1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_1.Size = New System.Drawing.Size(13, 16)
		Me._Check1_1.TabIndex = 3
		Me._Check1_1.TabStop = False
		Me._Check1_1.UseVisualStyleBackColor = False
		'
		'_Label10_10
		'
		Me._Label10_10.BackColor = System.Drawing.Color.Transparent
		Me._Label10_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label10_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label10_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label10_10.Location = New System.Drawing.Point(230, 458)
		Me._Label10_10.Name = "_Label10_10"
		Me._Label10_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label10_10.Size = New System.Drawing.Size(80, 16)
		Me._Label10_10.TabIndex = 183
		Me._Label10_10.Text = "(kJ/kg)"
		Me._Label10_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(914, 278)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(94, 34)
		Me.Label9.TabIndex = 20
		Me.Label9.Text = "Conventional ventilator"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label13_23
		'
		Me._Label13_23.AutoSize = True
		Me._Label13_23.BackColor = System.Drawing.Color.Transparent
		Me._Label13_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_23.Location = New System.Drawing.Point(50, 459)
		Me._Label13_23.Name = "_Label13_23"
		Me._Label13_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label13_23.Size = New System.Drawing.Size(59, 16)
		Me._Label13_23.TabIndex = 181
		Me._Label13_23.Text = "Enthalpy"
		'
		'_Check1_2
		'
		Me._Check1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Check1_2.Checked = True
		Me._Check1_2.CheckState = System.Windows.Forms.CheckState.Checked
		Me._Check1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Check1_2.Location = New System.Drawing.Point(483, 152)
		Me._Check1_2.Name = "_Check1_2"
		Me._Check1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_2.Size = New System.Drawing.Size(13, 16)
		Me._Check1_2.TabIndex = 4
		Me._Check1_2.TabStop = False
		Me._Check1_2.UseVisualStyleBackColor = False
		'
		'_NoImage_1
		'
		Me._NoImage_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._NoImage_1.Image = CType(resources.GetObject("_NoImage_1.Image"), System.Drawing.Image)
		Me._NoImage_1.Location = New System.Drawing.Point(22, 425)
		Me._NoImage_1.Name = "_NoImage_1"
		Me._NoImage_1.Size = New System.Drawing.Size(22, 24)
		Me._NoImage_1.TabIndex = 206
		Me._NoImage_1.TabStop = False
		'
		'_Label13_21
		'
		Me._Label13_21.AutoSize = True
		Me._Label13_21.BackColor = System.Drawing.Color.Transparent
		Me._Label13_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label13_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label13_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label13_21.Location = New System.Drawing.Point(50, 438)
		Me._Label13_21.Name = "_Label13_21"
		Me._Label13_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
