' Lets the user pick display units for temperature, pressure, airflow and enthalpy through four
' radio-button groups whose positions mirror the shared GT_ unit indexes. On load the radio arrays
' are built, the current indexes are shown with change handling switched off, and captions are set
' up. Afterwards each newly checked button writes its position back to the matching index and
' calls Tani_Change with that group's number, 0 to 3. Closing the form saves its unit settings
' under the name "Form4".
Option Strict Off
Option Explicit On
Partial Public Class Form4
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Zero while Tani_Ini checks buttons from code, so the handlers skip unit changes; -1 (True)
	''' afterwards lets user clicks through.
	''' </summary>
	Private Tani_Change_Flg As Short
	''' <summary>
	''' Copied from blnOpenForm3 on each activation; decides whether Command1 also closes Form3.
	''' </summary>
	Private mblnBackFlg As Boolean
	''' <summary>
	''' Control arrays indexed by unit value, so Option1 has two choices and the others three;
	''' handlers and Tani_Ini read them only after InitializeControlArray fills them.
	''' </summary>
	Public Option1(1) As RadioButton
	Public Option2(2) As RadioButton
	Public Option3(2) As RadioButton
	Public Option4(2) As RadioButton
	
	Public Sub InitializeControlArray()
		Me.Option4(0) = _Option4_0
		Me.Option4(1) = _Option4_1
		Me.Option4(2) = _Option4_2
		Me.Option3(0) = _Option3_0
		Me.Option3(1) = _Option3_1
		Me.Option3(2) = _Option3_2
		Me.Option2(0) = _Option2_0
		Me.Option2(1) = _Option2_1
		Me.Option2(2) = _Option2_2
		Me.Option1(0) = _Option1_0
		Me.Option1(1) = _Option1_1
	End Sub
	
	Private Sub Tani_Ini()
		
		Tani_Change_Flg = 0
		Option1(GT_Temperature).Checked = True
		Option2(GT_Pressure).Checked = True 
		Option3(GT_Airflow).Checked = True 
		Option4(GT_Enthalpy).Checked = True
		Tani_Change_Flg = - 1
		
	End Sub
	
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Closing ends the dialog (ShowDialog); under Mono a hidden dialog keeps its caller disabled.
		Me.Close()
		' When blnOpenForm3 was False at the last activation, Form3 is closed together with this
		' dialog.
		If mblnBackFlg = False Then
			Form3.Close()
		End If
		
	End Sub
	
	Private Sub Form4_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		mblnBackFlg = blnOpenForm3
	End Sub
	
	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' The arrays must exist before Tani_Ini indexes them with the GT_ values.
		Call InitializeControlArray()
		Call Tani_Ini() 
		Call Caption_To_Tag(Me)
		Call Caption_Change(Me)
	End Sub
	
Private Sub Form4_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
	
	' Cancel is read and written back unchanged, so closing is never blocked here.
	Dim Cancel As Boolean = eventArgs.Cancel
	Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
	Call Save_UnitIni("Form4") 
	eventArgs.Cancel = Cancel

End Sub

Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option1_1.CheckedChanged, _Option1_0.CheckedChanged
	
	' CheckedChanged fires for the button losing its check as well as the one gaining it; testing
	' Checked gives one pass per change.
	If eventSender.Checked Then
		Dim Index As Integer = G_Cah.GetIndex(Of Object)(Option1, eventSender)
		Cursor.Current = Cursors.WaitCursor
		If Tani_Change_Flg Then
			If Option1(0).Checked Then
				GT_Temperature = 0
			Else
				GT_Temperature = 1
			End If
			' With only two buttons, any choice but the first means temperature index 1.
			Call Tani_Change(0, True, True) 
			' In program mode 0, a temperature change also redraws and refreshes Form3's diagram;
			' the other groups do not do this.
			If G_ProgramMode = 0 Then 
				Call Disp_Diagram_Init(Form3.Picture1) 
				Call Form3_Change(Form3) 
			End If
		End If
		
		Cursor.Current = Cursors.Default
	End If
	
End Sub

Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option2_2.CheckedChanged, _Option2_0.CheckedChanged, _Option2_1.CheckedChanged
	
	If eventSender.Checked Then
		Dim Index As Integer = G_Cah.GetIndex(Of Object)(Option2, eventSender)
		' The old pressure index is saved even while handling is off, whereas BK_Airflow is saved
		' only when handling is on.
		BK_Pressure = GT_Pressure
		If Tani_Change_Flg Then
			If Option2(0).Checked Then
				GT_Pressure = 0
			ElseIf Option2(1).Checked Then 
				GT_Pressure = 1
			Else
				GT_Pressure = 2
			End If
			Call Tani_Change(1, True, True) 
		End If
	End If
	
End Sub

Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option3_2.CheckedChanged, _Option3_0.CheckedChanged, _Option3_1.CheckedChanged
	
	If eventSender.Checked Then
		Dim Index As Integer = G_Cah.GetIndex(Of Object)(Option3, eventSender)
		If Tani_Change_Flg Then
			BK_Airflow = GT_Airflow
			If Option3(0).Checked Then
				GT_Airflow = 0
			ElseIf Option3(1).Checked Then 
				GT_Airflow = 1
			Else
				GT_Airflow = 2
			End If
			Call Tani_Change(2, True, True) 
		End If
	End If
	
End Sub

Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option4_2.CheckedChanged, _Option4_0.CheckedChanged, _Option4_1.CheckedChanged
	
	If eventSender.Checked Then
		Dim Index As Integer = G_Cah.GetIndex(Of Object)(Option4, eventSender)
		If Tani_Change_Flg Then
			If Option4(0).Checked Then
				GT_Enthalpy = 0
			ElseIf Option4(1).Checked Then 
				GT_Enthalpy = 1
			Else
				GT_Enthalpy = 2
			End If
			' Unlike pressure and airflow, no backup of the old enthalpy index is kept.
			Call Tani_Change(3, True, True) 
		End If
	End If
	
End Sub

''' <summary>
''' Calls the Load handler directly, so the arrays and radio states can be set up without waiting
''' for the Load event.
''' </summary>
Public Sub PerformLoad()
	Form4_Load(Me, Nothing)
End Sub
End Class
