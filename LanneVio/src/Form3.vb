Option Strict Off
Option Explicit On
Partial Public Class Form3
	Inherits System.Windows.Forms.Form
	Public Label2(5) As System.Windows.Forms.Label
	Public Label3(5) As System.Windows.Forms.Label

	''' <summary>
	''' Label2(4) and Label2(5) hold the translated captions Form3_Change draws on the chart, and
	''' Label3 the unit texts Tani_Change sets. The other positions have no control and stay Nothing.
	''' </summary>
	Public Sub InitializeControlArray()
		Label2(4) = _Label2_4
		Label2(5) = _Label2_5
		Label3(0) = _Label3_0
		Label3(1) = _Label3_1
		Label3(2) = _Label3_2
		Label3(4) = _Label3_4
		Label3(5) = _Label3_5
	End Sub

	Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call InitializeControlArray()
		Call Caption_To_Tag(Me)
		Call Caption_Change(Me)
		' Form3_Change draws only while this flag is set.
		blnOpenForm3 = True
		Call Form3_Change(Me)
	End Sub

	Private Sub Form3_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		blnOpenForm3 = False
	End Sub

	Private Sub Form3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' The chart is drawn to the size of Picture1, which fills the window; a minimized window
		' has no area to draw on.
		If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then Call Form3_Change(Me)
	End Sub

	Public Sub PerformLoad()
		Form3_Load(Me, Nothing)
	End Sub
End Class
