Partial Class Form2
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        '
        '_Label13_21
        '
        Me._Label13_21.Size = New System.Drawing.Size(106, 16)
        Me._Label13_21.TabIndex = 161
        Me._Label13_21.Text = "Relative humidity"
        '
        '_Check1_3
        '
        Me._Check1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Check1_3.Checked = True
        Me._Check1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._Check1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Check1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Check1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Check1_3.Location = New System.Drawing.Point(549, 152)
        Me._Check1_3.Name = "_Check1_3"
        Me._Check1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Check1_3.Size = New System.Drawing.Size(13, 16)
        Me._Check1_3.TabIndex = 5
        Me._Check1_3.TabStop = False
        Me._Check1_3.UseVisualStyleBackColor = False
        '
        '_Label16_5
        '
        Me._Label16_5.BackColor = System.Drawing.Color.Transparent
        Me._Label16_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_5.Location = New System.Drawing.Point(314, 439)
        Me._Label16_5.Name = "_Label16_5"
        Me._Label16_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_5.Size = New System.Drawing.Size(67, 17)
        Me._Label16_5.TabIndex = 93
        Me._Label16_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 15
        Me.List1.Items.AddRange(New Object() {"List1"})
        Me.List1.Location = New System.Drawing.Point(324, 99)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(307, 49)
        Me.List1.TabIndex = 1
        '
        '_Label13_14
        '
        Me._Label13_14.BackColor = System.Drawing.Color.Transparent
        Me._Label13_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_14.Location = New System.Drawing.Point(230, 417)
        Me._Label13_14.Name = "_Label13_14"
        Me._Label13_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_14.Size = New System.Drawing.Size(80, 16)
        Me._Label13_14.TabIndex = 154
        Me._Label13_14.Text = "(°C)"
        Me._Label13_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_ctlGraphicButton1_3
        '
        Me._ctlGraphicButton1_3.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicButton1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_3.Location = New System.Drawing.Point(16, 675)
        Me._ctlGraphicButton1_3.Name = "_ctlGraphicButton1_3"
        Me._ctlGraphicButton1_3.pCaption = "Psychometric chart"
        Me._ctlGraphicButton1_3.pFocusedPic = My.Resources.Resources.p1_button_forcused
        Me._ctlGraphicButton1_3.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_3.pNormalPic = My.Resources.Resources.p1_button_normal
        Me._ctlGraphicButton1_3.pPressedPic = My.Resources.Resources.p1_button_pressed
        Me._ctlGraphicButton1_3.Size = New System.Drawing.Size(227, 42)
        Me._ctlGraphicButton1_3.TabIndex = 176
        Me._ctlGraphicButton1_3.TabStop = False
        '
        '_Label13_18
        '
        Me._Label13_18.BackColor = System.Drawing.Color.Transparent
        Me._Label13_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_18.Location = New System.Drawing.Point(230, 397)
        Me._Label13_18.Name = "_Label13_18"
        Me._Label13_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_18.Size = New System.Drawing.Size(80, 16)
        Me._Label13_18.TabIndex = 158
        Me._Label13_18.Text = "(W)"
        Me._Label13_18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctlFrequencyCbo
        '
        Me.ctlFrequencyCbo.BackColor = System.Drawing.Color.Silver
        Me.ctlFrequencyCbo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ctlFrequencyCbo.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.ctlFrequencyCbo.FontBold = False
        Me.ctlFrequencyCbo.FontName = "Arial"
        Me.ctlFrequencyCbo.FontSize = 9.0!
        Me.ctlFrequencyCbo.Location = New System.Drawing.Point(151, 75)
        Me.ctlFrequencyCbo.Name = "ctlFrequencyCbo"
        Me.ctlFrequencyCbo.pListHeight = 80
        Me.ctlFrequencyCbo.pListIndex = CType(-1, Short)
        Me.ctlFrequencyCbo.pNormalPic = My.Resources.Resources.pulldown_normal_2
        Me.ctlFrequencyCbo.pPressedPic = My.Resources.Resources.pulldown_pressed_2
        Me.ctlFrequencyCbo.pText = ""
        Me.ctlFrequencyCbo.Size = New System.Drawing.Size(109, 21)
        Me.ctlFrequencyCbo.TabIndex = 0
        '
        '_Label13_22
        '
        Me._Label13_22.BackColor = System.Drawing.Color.Transparent
        Me._Label13_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_22.Location = New System.Drawing.Point(230, 439)
        Me._Label13_22.Name = "_Label13_22"
        Me._Label13_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_22.Size = New System.Drawing.Size(80, 16)
        Me._Label13_22.TabIndex = 162
        Me._Label13_22.Text = "(%)"
        Me._Label13_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Text1_16
        '
        Me._Text1_16.AcceptsReturn = True
        Me._Text1_16.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_16.Location = New System.Drawing.Point(723, 588)
        Me._Text1_16.MaxLength = 5
        Me._Text1_16.Multiline = True
        Me._Text1_16.Name = "_Text1_16"
        Me._Text1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_16.Size = New System.Drawing.Size(71, 17)
        Me._Text1_16.TabIndex = 29
        Me._Text1_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_11
        '
        Me._Text1_11.AcceptsReturn = True
        Me._Text1_11.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_11.Location = New System.Drawing.Point(723, 567)
        Me._Text1_11.MaxLength = 5
        Me._Text1_11.Multiline = True
        Me._Text1_11.Name = "_Text1_11"
        Me._Text1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_11.Size = New System.Drawing.Size(71, 17)
        Me._Text1_11.TabIndex = 27
        Me._Text1_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_6
        '
        Me._Text1_6.AcceptsReturn = True
        Me._Text1_6.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_6.Location = New System.Drawing.Point(194, 219)
        Me._Text1_6.MaxLength = 5
        Me._Text1_6.Multiline = True
        Me._Text1_6.Name = "_Text1_6"
        Me._Text1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_6.Size = New System.Drawing.Size(51, 17)
        Me._Text1_6.TabIndex = 14
        Me._Text1_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_5
        '
        Me._Text1_5.AcceptsReturn = True
        Me._Text1_5.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_5.Location = New System.Drawing.Point(194, 198)
        Me._Text1_5.MaxLength = 5
        Me._Text1_5.Multiline = True
        Me._Text1_5.Name = "_Text1_5"
        Me._Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_5.Size = New System.Drawing.Size(51, 17)
        Me._Text1_5.TabIndex = 12
        Me._Text1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_2
        '
        Me._Text1_2.AcceptsReturn = True
        Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_2.Location = New System.Drawing.Point(194, 178)
        Me._Text1_2.MaxLength = 4
        Me._Text1_2.Multiline = True
        Me._Text1_2.Name = "_Text1_2"
        Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_2.Size = New System.Drawing.Size(51, 17)
        Me._Text1_2.TabIndex = 11
        Me._Text1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_8
        '
        Me._Text1_8.AcceptsReturn = True
        Me._Text1_8.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_8.Location = New System.Drawing.Point(314, 362)
        Me._Text1_8.MaxLength = 3
        Me._Text1_8.Multiline = True
        Me._Text1_8.Name = "_Text1_8"
        Me._Text1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_8.Size = New System.Drawing.Size(67, 17)
        Me._Text1_8.TabIndex = 17
        Me._Text1_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_1
        '
        Me._Text1_1.AcceptsReturn = True
        Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_1.Location = New System.Drawing.Point(314, 560)
        Me._Text1_1.MaxLength = 5
        Me._Text1_1.Multiline = True
        Me._Text1_1.Name = "_Text1_1"
        Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_1.Size = New System.Drawing.Size(67, 17)
        Me._Text1_1.TabIndex = 24
        Me._Text1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_0
        '
        Me._Text1_0.AcceptsReturn = True
        Me._Text1_0.BackColor = System.Drawing.Color.White
        Me._Text1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_0.Location = New System.Drawing.Point(314, 539)
        Me._Text1_0.MaxLength = 5
        Me._Text1_0.Multiline = True
        Me._Text1_0.Name = "_Text1_0"
        Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_0.Size = New System.Drawing.Size(67, 17)
        Me._Text1_0.TabIndex = 23
        Me._Text1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Text1_9
        '
        Me._Text1_9.AcceptsReturn = True
        Me._Text1_9.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_9.Enabled = False
        Me._Text1_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_9.Location = New System.Drawing.Point(338, 510)
        Me._Text1_9.MaxLength = 3
        Me._Text1_9.Multiline = True
        Me._Text1_9.Name = "_Text1_9"
        Me._Text1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_9.Size = New System.Drawing.Size(54, 15)
        Me._Text1_9.TabIndex = 14
        Me._Text1_9.TabStop = False
        Me._Text1_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._Text1_9.Visible = False
        '
        '_Text1_14
        '
        Me._Text1_14.AcceptsReturn = True
        Me._Text1_14.BackColor = System.Drawing.SystemColors.Window
        Me._Text1_14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Text1_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text1_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Text1_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Text1_14.Location = New System.Drawing.Point(314, 300)
        Me._Text1_14.MaxLength = 5
        Me._Text1_14.Multiline = True
        Me._Text1_14.Name = "_Text1_14"
        Me._Text1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_14.Size = New System.Drawing.Size(67, 17)
        Me._Text1_14.TabIndex = 16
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
        Me._Text1_13.Location = New System.Drawing.Point(314, 279)
        Me._Text1_13.MaxLength = 5
        Me._Text1_13.Multiline = True
        Me._Text1_13.Name = "_Text1_13"
        Me._Text1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text1_13.Size = New System.Drawing.Size(67, 17)
        Me._Text1_13.TabIndex = 15
        Me._Text1_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_ctlGraphicSpin1_16
        '
        Me._ctlGraphicSpin1_16.AutoSize = True
        Me._ctlGraphicSpin1_16.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_16.Location = New System.Drawing.Point(796, 587)
        Me._ctlGraphicSpin1_16.Name = "_ctlGraphicSpin1_16"
        Me._ctlGraphicSpin1_16.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_16.pMax = "0"
        Me._ctlGraphicSpin1_16.pMin = "0"
        Me._ctlGraphicSpin1_16.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_16.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_16.pValue = "0"
        Me._ctlGraphicSpin1_16.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_16.TabIndex = 129
        Me._ctlGraphicSpin1_16.TabStop = False
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.ItemHeight = 15
        Me.List2.Location = New System.Drawing.Point(324, 50)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(307, 19)
        Me.List2.Sorted = True
        Me.List2.TabIndex = 118
        Me.List2.TabStop = False
        Me.List2.Visible = False
        '
        '_ctlGraphicSpin1_2
        '
        Me._ctlGraphicSpin1_2.AutoSize = True
        Me._ctlGraphicSpin1_2.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_2.Location = New System.Drawing.Point(247, 178)
        Me._ctlGraphicSpin1_2.Name = "_ctlGraphicSpin1_2"
        Me._ctlGraphicSpin1_2.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_2.pMax = "0"
        Me._ctlGraphicSpin1_2.pMin = "0"
        Me._ctlGraphicSpin1_2.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_2.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_2.pValue = "0"
        Me._ctlGraphicSpin1_2.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_2.TabIndex = 165
        Me._ctlGraphicSpin1_2.TabStop = False
        '
        '_ctlGraphicSpin1_5
        '
        Me._ctlGraphicSpin1_5.AutoSize = True
        Me._ctlGraphicSpin1_5.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_5.Location = New System.Drawing.Point(247, 198)
        Me._ctlGraphicSpin1_5.Name = "_ctlGraphicSpin1_5"
        Me._ctlGraphicSpin1_5.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_5.pMax = "0"
        Me._ctlGraphicSpin1_5.pMin = "0"
        Me._ctlGraphicSpin1_5.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_5.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_5.pValue = "0"
        Me._ctlGraphicSpin1_5.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_5.TabIndex = 166
        Me._ctlGraphicSpin1_5.TabStop = False
        '
        '_ctlGraphicSpin1_6
        '
        Me._ctlGraphicSpin1_6.AutoSize = True
        Me._ctlGraphicSpin1_6.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_6.Location = New System.Drawing.Point(247, 219)
        Me._ctlGraphicSpin1_6.Name = "_ctlGraphicSpin1_6"
        Me._ctlGraphicSpin1_6.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_6.pMax = "0"
        Me._ctlGraphicSpin1_6.pMin = "0"
        Me._ctlGraphicSpin1_6.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_6.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_6.pValue = "0"
        Me._ctlGraphicSpin1_6.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_6.TabIndex = 167
        Me._ctlGraphicSpin1_6.TabStop = False
        '
        '_ctlGraphicSpin1_11
        '
        Me._ctlGraphicSpin1_11.AutoSize = True
        Me._ctlGraphicSpin1_11.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_11.Location = New System.Drawing.Point(796, 566)
        Me._ctlGraphicSpin1_11.Name = "_ctlGraphicSpin1_11"
        Me._ctlGraphicSpin1_11.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_11.pMax = "0"
        Me._ctlGraphicSpin1_11.pMin = "0"
        Me._ctlGraphicSpin1_11.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_11.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_11.pValue = "0"
        Me._ctlGraphicSpin1_11.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_11.TabIndex = 169
        Me._ctlGraphicSpin1_11.TabStop = False
        '
        '_ctlGraphicSpin1_13
        '
        Me._ctlGraphicSpin1_13.AutoSize = True
        Me._ctlGraphicSpin1_13.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_13.Location = New System.Drawing.Point(383, 279)
        Me._ctlGraphicSpin1_13.Name = "_ctlGraphicSpin1_13"
        Me._ctlGraphicSpin1_13.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_13.pMax = "0"
        Me._ctlGraphicSpin1_13.pMin = "0"
        Me._ctlGraphicSpin1_13.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_13.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_13.pValue = "0"
        Me._ctlGraphicSpin1_13.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_13.TabIndex = 170
        Me._ctlGraphicSpin1_13.TabStop = False
        '
        '_ctlGraphicSpin1_0
        '
        Me._ctlGraphicSpin1_0.AutoSize = True
        Me._ctlGraphicSpin1_0.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_0.Location = New System.Drawing.Point(383, 539)
        Me._ctlGraphicSpin1_0.Name = "_ctlGraphicSpin1_0"
        Me._ctlGraphicSpin1_0.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_0.pMax = "0"
        Me._ctlGraphicSpin1_0.pMin = "0"
        Me._ctlGraphicSpin1_0.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_0.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_0.pValue = "0"
        Me._ctlGraphicSpin1_0.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_0.TabIndex = 171
        Me._ctlGraphicSpin1_0.TabStop = False
        '
        '_ctlGraphicSpin1_14
        '
        Me._ctlGraphicSpin1_14.AutoSize = True
        Me._ctlGraphicSpin1_14.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_14.Location = New System.Drawing.Point(383, 300)
        Me._ctlGraphicSpin1_14.Name = "_ctlGraphicSpin1_14"
        Me._ctlGraphicSpin1_14.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_14.pMax = "0"
        Me._ctlGraphicSpin1_14.pMin = "0"
        Me._ctlGraphicSpin1_14.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_14.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_14.pValue = "0"
        Me._ctlGraphicSpin1_14.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_14.TabIndex = 172
        Me._ctlGraphicSpin1_14.TabStop = False
        '
        '_ctlGraphicSpin1_1
        '
        Me._ctlGraphicSpin1_1.AutoSize = True
        Me._ctlGraphicSpin1_1.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_1.Location = New System.Drawing.Point(383, 560)
        Me._ctlGraphicSpin1_1.Name = "_ctlGraphicSpin1_1"
        Me._ctlGraphicSpin1_1.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_1.pMax = "0"
        Me._ctlGraphicSpin1_1.pMin = "0"
        Me._ctlGraphicSpin1_1.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_1.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_1.pValue = "0"
        Me._ctlGraphicSpin1_1.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_1.TabIndex = 173
        Me._ctlGraphicSpin1_1.TabStop = False
        '
        '_ctlGraphicSpin1_8
        '
        Me._ctlGraphicSpin1_8.AutoSize = True
        Me._ctlGraphicSpin1_8.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_8.Location = New System.Drawing.Point(383, 362)
        Me._ctlGraphicSpin1_8.Name = "_ctlGraphicSpin1_8"
        Me._ctlGraphicSpin1_8.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_8.pMax = "0"
        Me._ctlGraphicSpin1_8.pMin = "0"
        Me._ctlGraphicSpin1_8.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_8.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_8.pValue = "0"
        Me._ctlGraphicSpin1_8.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_8.TabIndex = 174
        Me._ctlGraphicSpin1_8.TabStop = False
        '
        '_ctlGraphicSpin1_9
        '
        Me._ctlGraphicSpin1_9.AutoSize = True
        Me._ctlGraphicSpin1_9.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicSpin1_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicSpin1_9.Location = New System.Drawing.Point(394, 509)
        Me._ctlGraphicSpin1_9.Name = "_ctlGraphicSpin1_9"
        Me._ctlGraphicSpin1_9.pDownPressedPic = My.Resources.Resources.down_pressed
        Me._ctlGraphicSpin1_9.pMax = "0"
        Me._ctlGraphicSpin1_9.pMin = "0"
        Me._ctlGraphicSpin1_9.pNormalPic = My.Resources.Resources.up_normal
        Me._ctlGraphicSpin1_9.pUpPressedPic = My.Resources.Resources.up_pressed
        Me._ctlGraphicSpin1_9.pValue = "0"
        Me._ctlGraphicSpin1_9.Size = New System.Drawing.Size(19, 17)
        Me._ctlGraphicSpin1_9.TabIndex = 175
        Me._ctlGraphicSpin1_9.TabStop = False
        Me._ctlGraphicSpin1_9.Visible = False
        '
        '_ctlGraphicButton1_2
        '
        Me._ctlGraphicButton1_2.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicButton1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_2.Location = New System.Drawing.Point(266, 675)
        Me._ctlGraphicButton1_2.Name = "_ctlGraphicButton1_2"
        Me._ctlGraphicButton1_2.pCaption = "Miralin Economical Calculation"
        Me._ctlGraphicButton1_2.pFocusedPic = My.Resources.Resources.p1_button_forcused
        Me._ctlGraphicButton1_2.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_2.pNormalPic = My.Resources.Resources.p1_button_normal
        Me._ctlGraphicButton1_2.pPressedPic = My.Resources.Resources.p1_button_pressed
        Me._ctlGraphicButton1_2.Size = New System.Drawing.Size(227, 42)
        Me._ctlGraphicButton1_2.TabIndex = 177
        Me._ctlGraphicButton1_2.TabStop = False
        '
        '_ctlGraphicButton1_0
        '
        Me._ctlGraphicButton1_0.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicButton1_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_0.Location = New System.Drawing.Point(521, 675)
        Me._ctlGraphicButton1_0.Name = "_ctlGraphicButton1_0"
        Me._ctlGraphicButton1_0.pCaption = "Print"
        Me._ctlGraphicButton1_0.pFocusedPic = My.Resources.Resources.p1_button_forcused
        Me._ctlGraphicButton1_0.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_0.pNormalPic = My.Resources.Resources.p1_button_normal
        Me._ctlGraphicButton1_0.pPressedPic = My.Resources.Resources.p1_button_pressed
        Me._ctlGraphicButton1_0.Size = New System.Drawing.Size(227, 42)
        Me._ctlGraphicButton1_0.TabIndex = 178
        Me._ctlGraphicButton1_0.TabStop = False
        '
        '_ctlGraphicButton1_1
        '
        Me._ctlGraphicButton1_1.BackColor = System.Drawing.SystemColors.Window
        Me._ctlGraphicButton1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_1.Location = New System.Drawing.Point(774, 675)
        Me._ctlGraphicButton1_1.Name = "_ctlGraphicButton1_1"
        Me._ctlGraphicButton1_1.pCaption = "Specification"
        Me._ctlGraphicButton1_1.pFocusedPic = My.Resources.Resources.p1_button_forcused
        Me._ctlGraphicButton1_1.pFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctlGraphicButton1_1.pNormalPic = My.Resources.Resources.p1_button_normal
        Me._ctlGraphicButton1_1.pPressedPic = My.Resources.Resources.p1_button_pressed
        Me._ctlGraphicButton1_1.Size = New System.Drawing.Size(227, 42)
        Me._ctlGraphicButton1_1.TabIndex = 179
        Me._ctlGraphicButton1_1.TabStop = False
        '
        '_Label5_7
        '
        Me._Label5_7.AutoSize = True
        Me._Label5_7.BackColor = System.Drawing.Color.Transparent
        Me._Label5_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_7.Location = New System.Drawing.Point(264, 80)
        Me._Label5_7.Name = "_Label5_7"
        Me._Label5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_7.Size = New System.Drawing.Size(24, 16)
        Me._Label5_7.TabIndex = 200
        Me._Label5_7.Text = "Hz"
        Me._Label5_7.Visible = False
        '
        '_Label1_4
        '
        Me._Label1_4.AutoSize = True
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(338, 152)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(73, 16)
        Me._Label1_4.TabIndex = 199
        Me._Label1_4.Text = "4(Ex. High)"
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(428, 152)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(49, 16)
        Me._Label1_1.TabIndex = 198
        Me._Label1_1.Text = "3(High)"
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(497, 152)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(46, 16)
        Me._Label1_2.TabIndex = 197
        Me._Label1_2.Text = "2(Low)"
        '
        '_Label1_3
        '
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(560, 152)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(70, 16)
        Me._Label1_3.TabIndex = 196
        Me._Label1_3.Text = "1(Ex. Low)"
        '
        '_lblInOut_1
        '
        Me._lblInOut_1.AutoSize = True
        Me._lblInOut_1.BackColor = System.Drawing.Color.Transparent
        Me._lblInOut_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInOut_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInOut_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInOut_1.Location = New System.Drawing.Point(908, 53)
        Me._lblInOut_1.Name = "_lblInOut_1"
        Me._lblInOut_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInOut_1.Size = New System.Drawing.Size(104, 16)
        Me._lblInOut_1.TabIndex = 191
        Me._lblInOut_1.Text = "Exhaust air (EA)"
        '
        '_lblInOut_0
        '
        Me._lblInOut_0.AutoSize = True
        Me._lblInOut_0.BackColor = System.Drawing.Color.Transparent
        Me._lblInOut_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInOut_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInOut_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInOut_0.Location = New System.Drawing.Point(668, 53)
        Me._lblInOut_0.Name = "_lblInOut_0"
        Me._lblInOut_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInOut_0.Size = New System.Drawing.Size(96, 16)
        Me._lblInOut_0.TabIndex = 190
        Me._lblInOut_0.Text = "Supply air (SA)"
        '
        '_lblInOut_2
        '
        Me._lblInOut_2.AutoSize = True
        Me._lblInOut_2.BackColor = System.Drawing.Color.Transparent
        Me._lblInOut_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInOut_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInOut_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInOut_2.Location = New System.Drawing.Point(676, 219)
        Me._lblInOut_2.Name = "_lblInOut_2"
        Me._lblInOut_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInOut_2.Size = New System.Drawing.Size(90, 16)
        Me._lblInOut_2.TabIndex = 189
        Me._lblInOut_2.Text = "Room air (RA)"
        '
        '_lblInOut_3
        '
        Me._lblInOut_3.AutoSize = True
        Me._lblInOut_3.BackColor = System.Drawing.Color.Transparent
        Me._lblInOut_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInOut_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInOut_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblInOut_3.Location = New System.Drawing.Point(908, 219)
        Me._lblInOut_3.Name = "_lblInOut_3"
        Me._lblInOut_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInOut_3.Size = New System.Drawing.Size(103, 16)
        Me._lblInOut_3.TabIndex = 188
        Me._lblInOut_3.Text = "Outdoor air (OA)"
        '
        '_NoImage_4
        '
        Me._NoImage_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_4.Image = CType(resources.GetObject("_NoImage_4.Image"), System.Drawing.Image)
        Me._NoImage_4.Location = New System.Drawing.Point(433, 595)
        Me._NoImage_4.Name = "_NoImage_4"
        Me._NoImage_4.Size = New System.Drawing.Size(23, 24)
        Me._NoImage_4.TabIndex = 201
        Me._NoImage_4.TabStop = False
        '
        '_Label5_10
        '
        Me._Label5_10.AutoSize = True
        Me._Label5_10.BackColor = System.Drawing.Color.Transparent
        Me._Label5_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_10.Location = New System.Drawing.Point(460, 541)
        Me._Label5_10.Name = "_Label5_10"
        Me._Label5_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_10.Size = New System.Drawing.Size(506, 15)
        Me._Label5_10.TabIndex = 187
        Me._Label5_10.Text = "Real Air Volume is calculated without taking into consideration Heaters static pr" &
    "essure loss."
        '
        '_Label17_10
        '
        Me._Label17_10.BackColor = System.Drawing.Color.Transparent
        Me._Label17_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label17_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label17_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label17_10.Location = New System.Drawing.Point(724, 627)
        Me._Label17_10.Name = "_Label17_10"
        Me._Label17_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label17_10.Size = New System.Drawing.Size(71, 17)
        Me._Label17_10.TabIndex = 186
        Me._Label17_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label10_11
        '
        Me._Label10_11.BackColor = System.Drawing.Color.Transparent
        Me._Label10_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_11.Location = New System.Drawing.Point(642, 628)
        Me._Label10_11.Name = "_Label10_11"
        Me._Label10_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_11.Size = New System.Drawing.Size(80, 16)
        Me._Label10_11.TabIndex = 184
        Me._Label10_11.Text = "(kJ/kg)"
        Me._Label10_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label13_24
        '
        Me._Label13_24.AutoSize = True
        Me._Label13_24.BackColor = System.Drawing.Color.Transparent
        Me._Label13_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_24.Location = New System.Drawing.Point(460, 628)
        Me._Label13_24.Name = "_Label13_24"
        Me._Label13_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_24.Size = New System.Drawing.Size(59, 16)
        Me._Label13_24.TabIndex = 182
        Me._Label13_24.Text = "Enthalpy"
        '
        '_MiralinImage_1
        '
        Me._MiralinImage_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._MiralinImage_1.Image = My.Resources.Resources.p1_heateroff
        Me._MiralinImage_1.Location = New System.Drawing.Point(654, 45)
        Me._MiralinImage_1.Name = "_MiralinImage_1"
        Me._MiralinImage_1.Size = New System.Drawing.Size(365, 197)
        Me._MiralinImage_1.TabIndex = 202
        Me._MiralinImage_1.TabStop = False
        '
        '_MiralinImage_0
        '
        Me._MiralinImage_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._MiralinImage_0.Image = My.Resources.Resources.p1_heateron
        Me._MiralinImage_0.Location = New System.Drawing.Point(654, 45)
        Me._MiralinImage_0.Name = "_MiralinImage_0"
        Me._MiralinImage_0.Size = New System.Drawing.Size(365, 197)
        Me._MiralinImage_0.TabIndex = 203
        Me._MiralinImage_0.TabStop = False
        '
        '_NoImage_3
        '
        Me._NoImage_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_3.Image = CType(resources.GetObject("_NoImage_3.Image"), System.Drawing.Image)
        Me._NoImage_3.Location = New System.Drawing.Point(433, 415)
        Me._NoImage_3.Name = "_NoImage_3"
        Me._NoImage_3.Size = New System.Drawing.Size(23, 24)
        Me._NoImage_3.TabIndex = 204
        Me._NoImage_3.TabStop = False
        '
        '_NoImage_2
        '
        Me._NoImage_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_2.Image = CType(resources.GetObject("_NoImage_2.Image"), System.Drawing.Image)
        Me._NoImage_2.Location = New System.Drawing.Point(22, 565)
        Me._NoImage_2.Name = "_NoImage_2"
        Me._NoImage_2.Size = New System.Drawing.Size(22, 24)
        Me._NoImage_2.TabIndex = 205
        Me._NoImage_2.TabStop = False
        '
        '_NoImage_0
        '
        Me._NoImage_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_0.Image = CType(resources.GetObject("_NoImage_0.Image"), System.Drawing.Image)
        Me._NoImage_0.Location = New System.Drawing.Point(22, 316)
        Me._NoImage_0.Name = "_NoImage_0"
        Me._NoImage_0.Size = New System.Drawing.Size(22, 23)
        Me._NoImage_0.TabIndex = 207
        Me._NoImage_0.TabStop = False
        '
        '_Label5_8
        '
        Me._Label5_8.AutoSize = True
        Me._Label5_8.BackColor = System.Drawing.Color.Transparent
        Me._Label5_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_8.Location = New System.Drawing.Point(32, 47)
        Me._Label5_8.Name = "_Label5_8"
        Me._Label5_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_8.Size = New System.Drawing.Size(96, 22)
        Me._Label5_8.TabIndex = 180
        Me._Label5_8.Text = "Selection"
        '
        '_Label6_21
        '
        Me._Label6_21.BackColor = System.Drawing.Color.Transparent
        Me._Label6_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_21.Location = New System.Drawing.Point(642, 608)
        Me._Label6_21.Name = "_Label6_21"
        Me._Label6_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_21.Size = New System.Drawing.Size(80, 16)
        Me._Label6_21.TabIndex = 164
        Me._Label6_21.Text = "(%)"
        Me._Label6_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_20
        '
        Me._Label6_20.AutoSize = True
        Me._Label6_20.BackColor = System.Drawing.Color.Transparent
        Me._Label6_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_20.Location = New System.Drawing.Point(460, 608)
        Me._Label6_20.Name = "_Label6_20"
        Me._Label6_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_20.Size = New System.Drawing.Size(106, 16)
        Me._Label6_20.TabIndex = 163
        Me._Label6_20.Text = "Relative humidity"
        '
        '_Label30_4
        '
        Me._Label30_4.AutoSize = True
        Me._Label30_4.BackColor = System.Drawing.Color.Transparent
        Me._Label30_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label30_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label30_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label30_4.Location = New System.Drawing.Point(61, 133)
        Me._Label30_4.Name = "_Label30_4"
        Me._Label30_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label30_4.Size = New System.Drawing.Size(84, 16)
        Me._Label30_4.TabIndex = 152
        Me._Label30_4.Text = "Unnecessary"
        '
        '_Label30_3
        '
        Me._Label30_3.AutoSize = True
        Me._Label30_3.BackColor = System.Drawing.Color.Transparent
        Me._Label30_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label30_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label30_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label30_3.Location = New System.Drawing.Point(61, 117)
        Me._Label30_3.Name = "_Label30_3"
        Me._Label30_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label30_3.Size = New System.Drawing.Size(70, 16)
        Me._Label30_3.TabIndex = 151
        Me._Label30_3.Text = "Necessary"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(47, 99)
        Me.Label2.Name = "Label2"
    End Sub
#End Region
End Class
