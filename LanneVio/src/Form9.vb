Option Strict Off
Option Explicit On
Partial Public Class Form9
	Inherits System.Windows.Forms.Form
	Public Label2(21) As System.Windows.Forms.Label
	Public Label3(2) As System.Windows.Forms.Label
	Public Label4(2) As System.Windows.Forms.Label
	Public Label5(2) As System.Windows.Forms.Label
	Public Label6(2) As System.Windows.Forms.Label
	Public Label7(3) As System.Windows.Forms.Label
	Public Label9(3) As System.Windows.Forms.Label

	''' <summary>
	''' Positions without a control stay Nothing. Form9_Change leaves the form alone until
	''' Label3(0) is set here.
	''' </summary>
	Public Sub InitializeControlArray()
		Label2(0) = _Label2_0
		Label2(2) = _Label2_2
		Label2(7) = _Label2_7
		Label2(8) = _Label2_8
		Label2(9) = _Label2_9
		Label2(10) = _Label2_10
		Label2(11) = _Label2_11
		Label2(15) = _Label2_15
		Label2(17) = _Label2_17
		Label2(19) = _Label2_19
		Label2(21) = _Label2_21
		Label3(0) = _Label3_0
		Label3(1) = _Label3_1
		Label3(2) = _Label3_2
		Label4(0) = _Label4_0
		Label4(1) = _Label4_1
		Label4(2) = _Label4_2
		Label5(0) = _Label5_0
		Label5(1) = _Label5_1
		Label5(2) = _Label5_2
		Label6(0) = _Label6_0
		Label6(1) = _Label6_1
		Label6(2) = _Label6_2
		Label7(0) = _Label7_0
		Label7(1) = _Label7_1
		Label7(2) = _Label7_2
		Label7(3) = _Label7_3
		Label9(3) = _Label9_3
	End Sub

	Private Sub Form9_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call InitializeControlArray()
		Call Caption_To_Tag(Me)
		Call Caption_Change(Me)
		blnOpenForm9 = True
		' The payback print reads these labels and the chart, so a form loaded again fills them.
		Call Form9_Change()
	End Sub

	Private Sub Form9_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		blnOpenForm9 = False
	End Sub

	Private Sub Check1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckedChanged
		' Diagram_F9 subtracts the bonus from the unit's line only while Check1 is set.
		Call Form9_Change()
	End Sub

	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
		' The bonus is saved and opened through G_Cal_Bonus, so every change, including text set
		' by code, is kept there and counts as an unsaved edit.
		G_Cal_Bonus = Converter2.mToDecimal(Text1.Text)
		G_Change = True
	End Sub

	Private Sub Text1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Leave
		Call Form9_Change()
	End Sub

	Public Sub PerformLoad()
		Form9_Load(Me, Nothing)
	End Sub
End Class
