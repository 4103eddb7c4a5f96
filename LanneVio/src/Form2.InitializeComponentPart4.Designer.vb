Partial Class Form2
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))

        '
        '_Label16_2
        '
        _Label16_2.Name = "_Label16_2"
        _Label16_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_2.Size = New System.Drawing.Size(71, 17)
        Me._Label16_2.TabIndex = 55
        Me._Label16_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label16_1
        '
        Me._Label16_1.BackColor = System.Drawing.Color.Transparent
        Me._Label16_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_1.Location = New System.Drawing.Point(817, 352)
        Me._Label16_1.Name = "_Label16_1"
        Me._Label16_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_1.Size = New System.Drawing.Size(71, 17)
        Me._Label16_1.TabIndex = 54
        Me._Label16_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label16_0
        '
        Me._Label16_0.BackColor = System.Drawing.Color.Transparent
        Me._Label16_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label16_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label16_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label16_0.Location = New System.Drawing.Point(721, 354)
        Me._Label16_0.Name = "_Label16_0"
        Me._Label16_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label16_0.Size = New System.Drawing.Size(71, 17)
        Me._Label16_0.TabIndex = 53
        Me._Label16_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label15_3
        '
        Me._Label15_3.BackColor = System.Drawing.Color.Transparent
        Me._Label15_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label15_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label15_3.Location = New System.Drawing.Point(314, 583)
        Me._Label15_3.Name = "_Label15_3"
        Me._Label15_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_3.Size = New System.Drawing.Size(67, 17)
        Me._Label15_3.TabIndex = 52
        Me._Label15_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label15_2
        '
        Me._Label15_2.BackColor = System.Drawing.Color.Transparent
        Me._Label15_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label15_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label15_2.Location = New System.Drawing.Point(912, 331)
        Me._Label15_2.Name = "_Label15_2"
        Me._Label15_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_2.Size = New System.Drawing.Size(71, 17)
        Me._Label15_2.TabIndex = 51
        Me._Label15_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label15_1
        '
        Me._Label15_1.BackColor = System.Drawing.Color.Transparent
        Me._Label15_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label15_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label15_1.Location = New System.Drawing.Point(817, 331)
        Me._Label15_1.Name = "_Label15_1"
        Me._Label15_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_1.Size = New System.Drawing.Size(71, 17)
        Me._Label15_1.TabIndex = 50
        Me._Label15_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label15_0
        '
        Me._Label15_0.BackColor = System.Drawing.Color.Transparent
        Me._Label15_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label15_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label15_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label15_0.Location = New System.Drawing.Point(721, 333)
        Me._Label15_0.Name = "_Label15_0"
        Me._Label15_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label15_0.Size = New System.Drawing.Size(71, 17)
        Me._Label15_0.TabIndex = 49
        Me._Label15_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label14_2
        '
        Me._Label14_2.BackColor = System.Drawing.Color.Transparent
        Me._Label14_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_2.Location = New System.Drawing.Point(912, 310)
        Me._Label14_2.Name = "_Label14_2"
        Me._Label14_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_2.Size = New System.Drawing.Size(71, 17)
        Me._Label14_2.TabIndex = 48
        Me._Label14_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label14_1
        '
        Me._Label14_1.BackColor = System.Drawing.Color.Transparent
        Me._Label14_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_1.Location = New System.Drawing.Point(817, 310)
        Me._Label14_1.Name = "_Label14_1"
        Me._Label14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_1.Size = New System.Drawing.Size(71, 17)
        Me._Label14_1.TabIndex = 47
        Me._Label14_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label14_0
        '
        Me._Label14_0.BackColor = System.Drawing.Color.Transparent
        Me._Label14_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label14_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_0.Location = New System.Drawing.Point(721, 312)
        Me._Label14_0.Name = "_Label14_0"
        Me._Label14_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_0.Size = New System.Drawing.Size(71, 17)
        Me._Label14_0.TabIndex = 46
        Me._Label14_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label13_4
        '
        Me._Label13_4.AutoSize = True
        Me._Label13_4.BackColor = System.Drawing.Color.Transparent
        Me._Label13_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_4.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_4.Location = New System.Drawing.Point(178, 510)
        Me._Label13_4.Name = "_Label13_4"
        Me._Label13_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_4.Size = New System.Drawing.Size(133, 13)
        Me._Label13_4.TabIndex = 45
        Me._Label13_4.Text = "External static pressure(Pa)"
        Me._Label13_4.Visible = False
        '
        '_Label13_3
        '
        Me._Label13_3.BackColor = System.Drawing.Color.Transparent
        Me._Label13_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_3.Location = New System.Drawing.Point(230, 339)
        Me._Label13_3.Name = "_Label13_3"
        Me._Label13_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_3.Size = New System.Drawing.Size(80, 16)
        Me._Label13_3.TabIndex = 44
        Me._Label13_3.Text = "(kJ/kg)"
        Me._Label13_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label13_2
        '
        Me._Label13_2.BackColor = System.Drawing.Color.Transparent
        Me._Label13_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_2.Location = New System.Drawing.Point(230, 298)
        Me._Label13_2.Name = "_Label13_2"
        Me._Label13_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_2.Size = New System.Drawing.Size(80, 16)
        Me._Label13_2.TabIndex = 43
        Me._Label13_2.Text = "(%)"
        Me._Label13_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label13_1
        '
        Me._Label13_1.BackColor = System.Drawing.Color.Transparent
        Me._Label13_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_1.Location = New System.Drawing.Point(230, 318)
        Me._Label13_1.Name = "_Label13_1"
        Me._Label13_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_1.Size = New System.Drawing.Size(80, 16)
        Me._Label13_1.TabIndex = 42
        Me._Label13_1.Text = "(g/kg')"
        Me._Label13_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label13_0
        '
        Me._Label13_0.BackColor = System.Drawing.Color.Transparent
        Me._Label13_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_0.Location = New System.Drawing.Point(230, 277)
        Me._Label13_0.Name = "_Label13_0"
        Me._Label13_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_0.Size = New System.Drawing.Size(80, 16)
        Me._Label13_0.TabIndex = 41
        Me._Label13_0.Text = "(°C)"
        Me._Label13_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_3
        '
        Me._Label5_3.AutoSize = True
        Me._Label5_3.BackColor = System.Drawing.Color.Transparent
        Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_3.Location = New System.Drawing.Point(32, 243)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_3.Size = New System.Drawing.Size(161, 22)
        Me._Label5_3.TabIndex = 40
        Me._Label5_3.Text = "Outdoor air (OA)"
        '
        '_Label11_2
        '
        Me._Label11_2.BackColor = System.Drawing.Color.Transparent
        Me._Label11_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label11_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label11_2.Location = New System.Drawing.Point(508, 217)
        Me._Label11_2.Name = "_Label11_2"
        Me._Label11_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_2.Size = New System.Drawing.Size(40, 16)
        Me._Label11_2.TabIndex = 39
        Me._Label11_2.Text = "(dB)"
        Me._Label11_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label11_1
        '
        Me._Label11_1.BackColor = System.Drawing.Color.Transparent
        Me._Label11_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label11_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label11_1.Location = New System.Drawing.Point(508, 195)
        Me._Label11_1.Name = "_Label11_1"
        Me._Label11_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_1.Size = New System.Drawing.Size(40, 16)
        Me._Label11_1.TabIndex = 38
        Me._Label11_1.Text = "(%)"
        Me._Label11_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label11_0
        '
        Me._Label11_0.BackColor = System.Drawing.Color.Transparent
        Me._Label11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label11_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label11_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label11_0.Location = New System.Drawing.Point(508, 174)
        Me._Label11_0.Name = "_Label11_0"
        Me._Label11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label11_0.Size = New System.Drawing.Size(40, 16)
        Me._Label11_0.TabIndex = 37
        Me._Label11_0.Text = "(%)"
        Me._Label11_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label10_4
        '
        Me._Label10_4.BackColor = System.Drawing.Color.Transparent
        Me._Label10_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_4.Location = New System.Drawing.Point(230, 361)
        Me._Label10_4.Name = "_Label10_4"
        Me._Label10_4.Size = New System.Drawing.Size(80, 16)
        Me._Label10_4.TabIndex = 36
        Me._Label10_4.Text = "(Pa)"
        Me._Label10_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label10_2
        '
        Me._Label10_2.BackColor = System.Drawing.Color.Transparent
        Me._Label10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label10_2.Location = New System.Drawing.Point(230, 560)
        Me._Label10_2.Name = "_Label10_2"
        Me._Label10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_2.Size = New System.Drawing.Size(80, 16)
        Me._Label10_2.TabIndex = 34
        Me._Label10_2.Text = "(%)"
        Me._Label10_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label10_1
        '
        Me._Label10_1.BackColor = System.Drawing.Color.Transparent
        Me._Label10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label10_1.Location = New System.Drawing.Point(230, 581)
        Me._Label10_1.Name = "_Label10_1"
        Me._Label10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_1.Size = New System.Drawing.Size(80, 16)
        Me._Label10_1.TabIndex = 33
        Me._Label10_1.Text = "(g/kg')"
        Me._Label10_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label10_0
        '
        Me._Label10_0.BackColor = System.Drawing.Color.Transparent
        Me._Label10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label10_0.Location = New System.Drawing.Point(230, 539)
        Me._Label10_0.Name = "_Label10_0"
        Me._Label10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_0.Size = New System.Drawing.Size(80, 16)
        Me._Label10_0.TabIndex = 32
        Me._Label10_0.Text = "(°C)"
        Me._Label10_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_1
        '
        Me._Label5_1.AutoSize = True
        Me._Label5_1.BackColor = System.Drawing.Color.Transparent
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(32, 506)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(136, 22)
        Me._Label5_1.TabIndex = 31
        Me._Label5_1.Text = "Room air (RA)"
        '
        '_Label6_10
        '
        Me._Label6_10.BackColor = System.Drawing.Color.Transparent
        Me._Label6_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_10.Location = New System.Drawing.Point(642, 523)
        Me._Label6_10.Name = "_Label6_10"
        Me._Label6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_10.Size = New System.Drawing.Size(80, 16)
        Me._Label6_10.TabIndex = 30
        Me._Label6_10.Text = "(m3/h)"
        Me._Label6_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_9
        '
        Me._Label6_9.BackColor = System.Drawing.Color.Transparent
        Me._Label6_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_9.Location = New System.Drawing.Point(642, 500)
        Me._Label6_9.Name = "_Label6_9"
        Me._Label6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_9.Size = New System.Drawing.Size(80, 16)
        Me._Label6_9.TabIndex = 29
        Me._Label6_9.Text = "(%)"
        Me._Label6_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_8
        '
        Me._Label6_8.BackColor = System.Drawing.Color.Transparent
        Me._Label6_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_8.Location = New System.Drawing.Point(642, 480)
        Me._Label6_8.Name = "_Label6_8"
        Me._Label6_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_8.Size = New System.Drawing.Size(80, 16)
        Me._Label6_8.TabIndex = 28
        Me._Label6_8.Text = "(kcal/h)"
        Me._Label6_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_7
        '
        Me._Label6_7.BackColor = System.Drawing.Color.Transparent
        Me._Label6_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_7.Location = New System.Drawing.Point(642, 459)
        Me._Label6_7.Name = "_Label6_7"
        Me._Label6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_7.Size = New System.Drawing.Size(80, 16)
        Me._Label6_7.TabIndex = 27
        Me._Label6_7.Text = "(kW)"
        Me._Label6_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_6
        '
        Me._Label6_6.BackColor = System.Drawing.Color.Transparent
        Me._Label6_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_6.Location = New System.Drawing.Point(642, 438)
        Me._Label6_6.Name = "_Label6_6"
        Me._Label6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_6.Size = New System.Drawing.Size(80, 16)
        Me._Label6_6.TabIndex = 26
        Me._Label6_6.Text = "(kcal/h)"
        Me._Label6_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_5
        '
        Me._Label6_5.BackColor = System.Drawing.Color.Transparent
        Me._Label6_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_5.Location = New System.Drawing.Point(642, 417)
        Me._Label6_5.Name = "_Label6_5"
        Me._Label6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_5.Size = New System.Drawing.Size(80, 16)
        Me._Label6_5.TabIndex = 25
        Me._Label6_5.Text = "(kW)"
        Me._Label6_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_4
        '
        Me._Label6_4.BackColor = System.Drawing.Color.Transparent
        Me._Label6_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_4.Location = New System.Drawing.Point(642, 394)
        Me._Label6_4.Name = "_Label6_4"
        Me._Label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_4.Size = New System.Drawing.Size(80, 16)
        Me._Label6_4.TabIndex = 24
        Me._Label6_4.Text = "(kcal/kg')"
        Me._Label6_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_3
        '
        Me._Label6_3.BackColor = System.Drawing.Color.Transparent
        Me._Label6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_3.Location = New System.Drawing.Point(642, 375)
        Me._Label6_3.Name = "_Label6_3"
        Me._Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_3.Size = New System.Drawing.Size(80, 16)
        Me._Label6_3.TabIndex = 23
        Me._Label6_3.Text = "(kJ/kg)"
        Me._Label6_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_2
        '
        Me._Label6_2.BackColor = System.Drawing.Color.Transparent
        Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_2.Location = New System.Drawing.Point(642, 354)
        Me._Label6_2.Name = "_Label6_2"
        Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2.Size = New System.Drawing.Size(80, 16)
        Me._Label6_2.TabIndex = 22
        Me._Label6_2.Text = "(%)"
        Me._Label6_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label6_1
        '
        Me._Label6_1.BackColor = System.Drawing.Color.Transparent
        Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_1.Location = New System.Drawing.Point(642, 333)
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_1.Size = New System.Drawing.Size(80, 16)
        Me._Label6_1.TabIndex = 21
        Me._Label6_1.Text = "(g/kg')"
        Me._Label6_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(817, 278)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(97, 35)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Sensible heat exchanger"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(724, 278)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(91, 31)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Miralin"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label6_0
        '
        Me._Label6_0.BackColor = System.Drawing.Color.Transparent
        Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_0.Location = New System.Drawing.Point(642, 312)
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_0.Size = New System.Drawing.Size(80, 16)
        Me._Label6_0.TabIndex = 17
        Me._Label6_0.Text = "(°C)"
        Me._Label6_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_0
        '
        Me._Label5_0.AutoSize = True
        Me._Label5_0.BackColor = System.Drawing.Color.Transparent
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(440, 244)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(147, 22)
        Me._Label5_0.TabIndex = 16
        Me._Label5_0.Text = "Supply air (SA)"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(328, 77)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(231, 16)
        Me._Label1_0.TabIndex = 15
        Me._Label1_0.Text = "Selected Miralin model && Fan Speed"
        '
        '_Label13_16
        '
        Me._Label13_16.BackColor = System.Drawing.Color.Transparent
        Me._Label13_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_16.Location = New System.Drawing.Point(642, 586)
        Me._Label13_16.Name = "_Label13_16"
        Me._Label13_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_16.Size = New System.Drawing.Size(80, 16)
        Me._Label13_16.TabIndex = 156
        Me._Label13_16.Text = "(°C)"
        Me._Label13_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label13_20
        '
        Me._Label13_20.BackColor = System.Drawing.Color.Transparent
        Me._Label13_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label13_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label13_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label13_20.Location = New System.Drawing.Point(642, 566)
        Me._Label13_20.Name = "_Label13_20"
        Me._Label13_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label13_20.Size = New System.Drawing.Size(80, 16)
        Me._Label13_20.TabIndex = 160
        Me._Label13_20.Text = "(W)"
        Me._Label13_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label10_3
        '
        Me._Label10_3.BackColor = System.Drawing.Color.Transparent
        Me._Label10_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._Label10_3.Location = New System.Drawing.Point(230, 602)
        Me._Label10_3.Name = "_Label10_3"
        Me._Label10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_3.Size = New System.Drawing.Size(80, 16)
        Me._Label10_3.TabIndex = 35
        Me._Label10_3.Text = "(kJ/kg)"
        Me._Label10_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_NoImage_6
        '
        Me._NoImage_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_6.Image = CType(resources.GetObject("_NoImage_6.Image"), System.Drawing.Image)
        Me._NoImage_6.Location = New System.Drawing.Point(433, 415)
        Me._NoImage_6.Name = "_NoImage_6"
        Me._NoImage_6.Size = New System.Drawing.Size(22, 24)
        Me._NoImage_6.TabIndex = 224
        Me._NoImage_6.TabStop = False
        '
        '_NoImage_5
        '
        Me._NoImage_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._NoImage_5.Image = CType(resources.GetObject("_NoImage_5.Image"), System.Drawing.Image)
        Me._NoImage_5.Location = New System.Drawing.Point(22, 565)
        Me._NoImage_5.Name = "_NoImage_5"
        Me._NoImage_5.Size = New System.Drawing.Size(22, 24)
        Me._NoImage_5.TabIndex = 225
        Me._NoImage_5.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1023, 746)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(9, 147)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MELVIRIX ELECTRIC CORPORATION  LanneVio"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlOutdoorAir.ResumeLayout(False)
        Me.pnlSupplyAir.ResumeLayout(False)
        Me.pnlRoomConditions.ResumeLayout(False)
        Me.pnlInletHeater.ResumeLayout(False)
        CType(Me._NoImage_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._MiralinImage_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._MiralinImage_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._NoImage_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
