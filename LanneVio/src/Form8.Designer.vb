<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Dim mvarShowDialog As Boolean
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents New_Renamed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Spa1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Print_Renamed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Spa2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Exit_Renamed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Option_Renamed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Units As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Price As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Help As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Economical_Calculation_Help As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Spa3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Version As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _ctlGraphicButton1_0 As ctlGraphicButton.ctlGraphicButton
    Public WithEvents _Picture1_0 As System.Windows.Forms.PictureBox
    Public WithEvents _ctlGraphicButton1_1 As ctlGraphicButton.ctlGraphicButton
    Public WithEvents _Picture1_1 As System.Windows.Forms.PictureBox
    Public WithEvents _ctlGraphicButton1_2 As ctlGraphicButton.ctlGraphicButton
    Public WithEvents _ctlModel_0 As ctlGraphicCombo.ctlGraphicCombo
    Public WithEvents _ctlModel_1 As ctlGraphicCombo.ctlGraphicCombo
    Public WithEvents _Text1_20 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_19 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_18 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_17 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_16 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_15 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_14 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_13 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_12 As System.Windows.Forms.TextBox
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
    Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _ctlGraphicSpin1_1 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_2 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_3 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _Label3_17 As System.Windows.Forms.Label
    Public WithEvents _Label3_18 As System.Windows.Forms.Label
    Public WithEvents _Label3_19 As System.Windows.Forms.Label
    Public WithEvents _Label3_15 As System.Windows.Forms.Label
    Public WithEvents _Label3_16 As System.Windows.Forms.Label
    Public WithEvents _Label3_14 As System.Windows.Forms.Label
    Public WithEvents _Label13_0 As System.Windows.Forms.Label
    Public WithEvents _Label13_2 As System.Windows.Forms.Label
    Public WithEvents _Label13_3 As System.Windows.Forms.Label
    Public WithEvents _Label13_5 As System.Windows.Forms.Label
    Public WithEvents _Label13_6 As System.Windows.Forms.Label
    Public WithEvents _Label13_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Frequency_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_6 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_22 As System.Windows.Forms.Label
    Public WithEvents _Label1_21 As System.Windows.Forms.Label
    Public WithEvents _Label1_20 As System.Windows.Forms.Label
    Public WithEvents _Label1_19 As System.Windows.Forms.Label
    Public WithEvents _Label1_18 As System.Windows.Forms.Label
    Public WithEvents _Label1_17 As System.Windows.Forms.Label
    Public WithEvents _Label1_16 As System.Windows.Forms.Label
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents _Label1_12 As System.Windows.Forms.Label
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public lblEnthalpy(3) As System.Windows.Forms.Label
    Public Picture1(1) As System.Windows.Forms.PictureBox
    Public Label5(3) As System.Windows.Forms.Label
    Public Label4(12) As System.Windows.Forms.Label
    Public Label3(33) As System.Windows.Forms.Label
    Public Label2(8) As System.Windows.Forms.Label
    Public Label17(9) As System.Windows.Forms.Label
    Public Label13(8) As System.Windows.Forms.Label
    Public Frequency(0) As System.Windows.Forms.Label
    Public Label1(34) As System.Windows.Forms.Label
    Public WithEvents _ctlGraphicSpin1_4 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_5 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_6 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_7 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_8 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_9 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_10 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_11 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_12 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_13 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_14 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_15 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_16 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_17 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_18 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_19 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_20 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicButton1_3 As ctlGraphicButton.ctlGraphicButton
    Public WithEvents _Label1_34 As System.Windows.Forms.Label
    Public WithEvents _Label1_33 As System.Windows.Forms.Label
    Public WithEvents _Label1_32 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label13_4 As System.Windows.Forms.Label
    Public WithEvents _Label13_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_31 As System.Windows.Forms.Label
    Public WithEvents _Label1_30 As System.Windows.Forms.Label
    Public WithEvents _lblEnthalpy_3 As System.Windows.Forms.Label
    Public WithEvents _lblEnthalpy_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_29 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _lblEnthalpy_1 As System.Windows.Forms.Label
    Public WithEvents _lblEnthalpy_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_28 As System.Windows.Forms.Label
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Public WithEvents _Label17_9 As System.Windows.Forms.Label
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents _Label5_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_27 As System.Windows.Forms.Label
    Public WithEvents _Label1_26 As System.Windows.Forms.Label
    Public WithEvents _Label3_30 As System.Windows.Forms.Label
    Public WithEvents _Label3_31 As System.Windows.Forms.Label
    Public WithEvents _Label3_32 As System.Windows.Forms.Label
    Public WithEvents _Label3_33 As System.Windows.Forms.Label
    Public WithEvents _Label4_10 As System.Windows.Forms.Label
    Public WithEvents _Label4_12 As System.Windows.Forms.Label
    Public WithEvents _Label1_25 As System.Windows.Forms.Label
    Public WithEvents _Label1_24 As System.Windows.Forms.Label
    Public WithEvents _Label1_23 As System.Windows.Forms.Label
    Public WithEvents _Label1_15 As System.Windows.Forms.Label
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label3_20 As System.Windows.Forms.Label
    Public WithEvents _Label3_21 As System.Windows.Forms.Label
    Public WithEvents _Label3_22 As System.Windows.Forms.Label
    Public WithEvents _Label3_23 As System.Windows.Forms.Label
    Public WithEvents _Label3_24 As System.Windows.Forms.Label
    Public WithEvents _Label3_25 As System.Windows.Forms.Label
    Public WithEvents _Label3_26 As System.Windows.Forms.Label
    Public WithEvents _Label3_27 As System.Windows.Forms.Label
    Public WithEvents _Label3_28 As System.Windows.Forms.Label
    Public WithEvents _Label3_29 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Public WithEvents _Label4_4 As System.Windows.Forms.Label
    Public WithEvents _Label4_6 As System.Windows.Forms.Label
    Public WithEvents _Label4_8 As System.Windows.Forms.Label
End Class
