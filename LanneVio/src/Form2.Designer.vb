Partial Class Form2
    Inherits System.Windows.Forms.Form

    Private Ctrl_Left(300) As Double
    Private Ctrl_Top(300) As Double
    Private Ctrl_Width(300) As Double
    Private Ctrl_Height(300) As Double
    Private Ctrl_Size(300) As Double
    Public Check1(3) As System.Windows.Forms.CheckBox
    Public Frequency(0) As System.Windows.Forms.Label
    Public Label1(4) As System.Windows.Forms.Label
    Public Label10(11) As System.Windows.Forms.Label
    Public Label11(5) As System.Windows.Forms.Label
    Public Label13(24) As System.Windows.Forms.Label
    Public Label14(4) As System.Windows.Forms.Label
    Public Label15(5) As System.Windows.Forms.Label
    Public Label16(6) As System.Windows.Forms.Label
    Public Label17(10) As System.Windows.Forms.Label
    Public Label19(5) As System.Windows.Forms.Label
    Public Label20(5) As System.Windows.Forms.Label
    Public Label21(2) As System.Windows.Forms.Label
    Public Label22(3) As System.Windows.Forms.Label
    Public Label23(2) As System.Windows.Forms.Label
    Public Label30(4) As System.Windows.Forms.Label
    Public Label5(10) As System.Windows.Forms.Label
    Public Label6(21) As System.Windows.Forms.Label
    Public MiralinImage(1) As System.Windows.Forms.PictureBox
    Public NoImage(6) As System.Windows.Forms.PictureBox
    Public Text1(16) As System.Windows.Forms.TextBox
    Public ctlGraphicButton1(3) As ctlGraphicButton.ctlGraphicButton
    Public ctlGraphicSpin1(16) As ctlGraphicSpin.ctlGraphicSpin
    Public lblInOut(3) As System.Windows.Forms.Label
    Public optAfterHeater(1) As System.Windows.Forms.RadioButton
    Public optInletHeater(1) As System.Windows.Forms.RadioButton
    Public optPreHeater(1) As System.Windows.Forms.RadioButton
    Public optRoomConditions(1) As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents _Check1_0 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_1 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_2 As System.Windows.Forms.CheckBox
    Public WithEvents _Check1_3 As System.Windows.Forms.CheckBox
    Public WithEvents _optAfterHeater_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optAfterHeater_1 As System.Windows.Forms.RadioButton
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents _ctlGraphicButton1_3 As ctlGraphicButton.ctlGraphicButton
    Public WithEvents ctlFrequencyCbo As ctlGraphicCombo.ctlGraphicCombo
    Public WithEvents _optInletHeater_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optInletHeater_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optRoomConditions_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optRoomConditions_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Text1_16 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_11 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_8 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_9 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_14 As System.Windows.Forms.TextBox
    Public WithEvents _Text1_13 As System.Windows.Forms.TextBox
    Public WithEvents _ctlGraphicSpin1_16 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents _ctlGraphicSpin1_2 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_5 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_6 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_11 As ctlGraphicSpin.ctlGraphicSpin
    Public WithEvents _ctlGraphicSpin1_13 As ctlGraphicSpin.ctlGraphicSpin
End Class
