' Shows a list of models as check boxes. Box 0 is tied to Model(0), and boxes 1 to 8 show a window
' of models that scrolls with VScroll1. A change to any box is written back to Model, which
' triggers mUnit_Data_Check, then Select_Model and a refresh of Form2 and Form3. G_Start is a
' shared flag: it is held at 0 while boxes are set from code, so those changes skip the follow-on
' selection and refresh. The model settings are saved through Save_ModelIni when the form closes.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	Dim Change_Flg As Short

	''' <summary>
	''' Slot 0 is the all-check box bound to Model(0); slots 1 to 8 are the visible rows.
	''' </summary>
	Public Check2(8) As System.Windows.Forms.CheckBox
	Public Label23(8) As System.Windows.Forms.Label
	Public Label25(0) As System.Windows.Forms.Label
	''' <summary>
	''' Only slot 5 is given a control, and slots 0 to 4 stay Nothing.
	''' </summary>
	Public Label5(5) As System.Windows.Forms.Label
	
    ''' <summary>
    ''' Stays False until the arrays are filled, so Model_Disp does nothing if a scroll event
    ''' arrives before then.
    ''' </summary>
    Dim isCreatedControlArray As Boolean

    Public Sub InitializeControlArray()
        isCreatedControlArray = False


        Label5(0) = Nothing
        Label5(1) = Nothing
        Label5(2) = Nothing
        Label5(3) = Nothing
        Label5(4) = Nothing
        Label5(5) = _Label5_5
        Label25(0) = _Label25_0
        Label23(0) = _Label23_0
        Label23(1) = _Label23_1
        Label23(2) = _Label23_2
        Label23(3) = _Label23_3
        Label23(4) = _Label23_4
        Label23(5) = _Label23_5
        Label23(6) = _Label23_6
        Label23(7) = _Label23_7
        Label23(8) = _Label23_8
        Check2(0) = _Check2_0
        Check2(1) = _Check2_1
        Check2(2) = _Check2_2
        Check2(3) = _Check2_3
        Check2(4) = _Check2_4
        Check2(5) = _Check2_5
        Check2(6) = _Check2_6
        Check2(7) = _Check2_7
        Check2(8) = _Check2_8

        isCreatedControlArray = True
    End Sub


    ''' <summary>
    ''' Maps box i to Model(i), which matches the rows only while the scroll value is 1.
    ''' </summary>
    Private Sub Get_Setting_DEF()

        ' With G_Start at 0, the change handler saves flags but skips Select_Model and the
        ' Form2/Form3 refresh.
        G_Start = 0
        Dim i As Short

        For i = 0 To Model_Max
            If i > 8 Then Exit For

            Check2(i).CheckState = Model(i).CheckFlg
        Next i

        G_Start = -1

    End Sub

    Private Sub Init_Form()

        VScroll1.Minimum = 1
        ' The largest value a user can scroll to is Maximum - LargeChange + 1, which equals
        ' Model_Max. For example, with LargeChange 8 and Model_Max 20, Maximum is 27 and the top
        ' row can reach Model(20).
        VScroll1.Maximum = Model_Max + VScroll1.LargeChange - 1
        VScroll1.Value = 1

        Call Model_Disp(1)

        Call Get_Setting_DEF()

    End Sub

    Private Sub Model_Disp(ByRef TopIndex As Short)
        Dim i As Short

        If Not isCreatedControlArray Then Exit Sub

        Label23(0).Text = Model(0).ModelName

        For i = 1 To 8
            ' Row i shows Model(TopIndex + i - 1). With TopIndex 15 and Model_Max 20, rows 1 to 6
            ' show Models 15 to 20, and rows 7 and 8 are cleared and hidden.
            If TopIndex + i - 1 > Model_Max Then

                Label23(i).Text = vbNullString
                Check2(i).CheckState = System.Windows.Forms.CheckState.Unchecked

                Check2(i).Visible = False

            Else
                Label23(i).Text = Model(TopIndex + i - 1).ModelName

                ' Setting CheckState here raises Check2_CheckStateChanged, which writes the same
                ' flag back to Model.
                Check2(i).CheckState = Model(TopIndex + i - 1).CheckFlg

                Check2(i).Visible = True
            End If
        Next i

    End Sub

    Private Sub Set_Setting_DEF()
        '保留（操作なし）
    End Sub

	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Check2_0.CheckStateChanged, _Check2_8.CheckStateChanged, _Check2_7.CheckStateChanged, _Check2_6.CheckStateChanged, _Check2_5.CheckStateChanged, _Check2_4.CheckStateChanged, _Check2_3.CheckStateChanged, _Check2_2.CheckStateChanged, _Check2_1.CheckStateChanged
		Dim Index As Short = G_Cah.GetIndex(Check2, eventSender)

		Dim i As Short

		'「オールチェック」ボックスがチェックされている時
		If Check2(0).CheckState = System.Windows.Forms.CheckState.Checked Then
			'スクロールバーを選択不能にする
			VScroll1.Enabled = False

			'すべてのチェックボックスを選択不能にする
			For i = 1 To 8
				Label23(i).Enabled = False
				Check2(i).Enabled = False
			Next i
		    '「オールチェック」ボックスのチェックが外されたとき
		Else
			'スクロールバーを選択可能にする
			VScroll1.Enabled = True

			'すべてのチェックボックスを選択可能にする
			For i = 1 To 8
				Label23(i).Enabled = True
				Check2(i).Enabled = True
			Next i
		End If

		'選択されなかったチェックボックスは処理しない
		If VScroll1.Value + Index - 1 <= Model_Max Then
			' Box 0 always maps to Model(0), whatever the scroll position.
			If Index = 0 Then
				Model(Index).CheckFlg = Check2(Index).CheckState
			Else
				Model(VScroll1.Value + Index - 1).CheckFlg = Check2(Index).CheckState
			End If
		End If

		Call mUnit_Data_Check()

		If G_Start Then
			' Clearing G_Start while Select_Model runs keeps any box changes it causes from
			' re-entering this branch.
			G_Start = 0

			Call Select_Model()

			G_Start = -1
			Call Form2_Change2()
            Call Form3_Change(Form3)
		End If
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Me.Close()

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        InitializeControlArray()

        Call Caption_To_Tag(Me)

        Call Caption_Change(Me)

        Call Init_Form()

    End Sub

    Private Sub Form1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' The Cancel value read above is put back unchanged, so closing always goes ahead after
        ' saving.
        Call Save_ModelIni("Form1")

        eventArgs.Cancel = Cancel
    End Sub

	Private Sub VScroll1_Change(ByVal newScrollValue As Integer)
		Call Model_Disp(newScrollValue)
	End Sub
	
	Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll : Call VScroll1_Change(eventArgs.NewValue)
		End Select

	End Sub

	''' <summary>
	''' This local name hides the form's VScroll1 field within this handler only.
	''' </summary>
	Private Sub VScroll1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScroll1.ValueChanged
		Dim VScroll1 As VScrollBar = sender

        Call VScroll1_Change(VScroll1.Value)

        VScroll1 = Nothing
    End Sub

    ''' <summary>
    ''' Runs the load steps directly, with no event arguments.
    ''' </summary>
    Public Sub PerformLoad()
        Form1_Load(Me, Nothing)
    End Sub
End Class
