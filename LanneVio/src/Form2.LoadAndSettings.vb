' Handles the main input form's buttons, spin controls and model list, and loads and saves its
' settings. Spin changes are scaled into the text boxes and, once G_Start is set, sent through the
' same leave handler as typed input. Selecting a list line parses model, unit quantity and notch
' into globals and refreshes both forms. Settings go to the "Form2" section of Def.ini when the
' form is hidden and are read back from it. Data_Open reads a random-access file whose record
' length is computed in Form2_Load, and checks its power supply before replacing any state.
Imports VB = Microsoft.VisualBasic

Partial Class Form2
    Inherits System.Windows.Forms.Form

	Private Sub ctlGraphicButton1_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _ctlGraphicButton1_3.Click, _ctlGraphicButton1_2.Click, _ctlGraphicButton1_0.Click, _ctlGraphicButton1_1.Click
		Dim Index As Integer
		Dim blnOpen As Boolean
		Dim dblHeight As Double
		Dim dblWidth As Double

		' A negative index means the sender is not in the button array, so nothing runs.
		Index = G_Cah.GetIndex(ctlGraphicButton1, Sender)
		If Index < 0 Then Exit Sub

		Select Case Index
			Case 0
				' Whether Form3 was already open decides if it must be loaded just for printing
				' and closed again afterwards.
				blnOpen = blnOpenForm3
				If blnOpen = False Then
					Form3.PerformLoad()
				Else
					Form3.Visible = False
				End If

				' Form3's size is saved and forced to 700 by 400 so the printout always uses the
				' same layout; Form3_Change runs after each resize to lay the form out again.
				dblHeight = Form3.Height
				dblWidth = Form3.Width

				Form3.Height = 400
				Form3.Width = 700
				' The flag is set during printing so the rest of the code treats Form3 as open; it
				' is cleared again only if Form3 was loaded here.
				blnOpenForm3 = True
				Form3_Change(Form3)
				UnitData_Print()

				Form3.Height = CInt(dblHeight)
				Form3.Width = CInt(dblWidth)
				Form3_Change(Form3)

				If blnOpen = False Then
					Form3.Close()
					blnOpenForm3 = False
				Else
					Form3.Visible = True
				End If

			Case 1
				Call Database_Click()

			Case 2
				' Program mode is set before switching, so Form8 sees mode 1 when it takes over.
				G_ProgramMode = 1
				ChangeForm(Form8)

			Case 3
				Form3.Show()
				Form3_Change(Form3)
				' Show alone does not restore a minimized window, so the state is reset before
				' bringing the form to the front.
				If Form3.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Form3.WindowState = System.Windows.Forms.FormWindowState.Normal
				Form3.BringToFront()

		End Select

	End Sub

	Private Sub ctlGraphicSpin1_Change(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _ctlGraphicSpin1_16.Change, _ctlGraphicSpin1_2.Change, _ctlGraphicSpin1_5.Change, _ctlGraphicSpin1_6.Change, _ctlGraphicSpin1_11.Change, _ctlGraphicSpin1_13.Change, _ctlGraphicSpin1_0.Change, _ctlGraphicSpin1_14.Change, _ctlGraphicSpin1_1.Change, _ctlGraphicSpin1_8.Change, _ctlGraphicSpin1_9.Change, _ctlGraphicSpin1_15.Change, _ctlGraphicSpin1_12.Change
		Dim Index As Integer
		Index = G_Cah.GetIndex(ctlGraphicSpin1, Sender)
		If Index < 0 Then Exit Sub
		mGraphicSpin_Change(Index)
	End Sub

	Sub mGraphicSpin_Change(ByRef Index As Short)
		Dim intValue As Integer

		' Spin values are whole numbers that are scaled for display, e.g. a value of 235 gives
		' "23.5" for these indexes and 2350 for indexes 11 and 12.
		If Index = 0 Or Index = 1 Or Index = 10 Or Index = 13 Or Index = 14 Or Index = 15 Or Index = 16 Then
			intValue = Converter2.mToInteger(ctlGraphicSpin1(Index).pValue)
			Text1(Index).Text = (intValue / 10).ToString()
		ElseIf Index = 11 Or Index = 12 Then
			intValue = Converter2.mToInteger(ctlGraphicSpin1(Index).pValue)
			Text1(Index).Text = (intValue * 10).ToString()
		ElseIf (Index = 8 Or Index = 9) And GT_Pressure = 2 Then
			intValue = Converter2.mToInteger(ctlGraphicSpin1(Index).pValue)
			Text1(Index).Text = (intValue / 100).ToString()
		Else
			Text1(Index).Text = Converter2.mToNullString(ctlGraphicSpin1(Index).pValue)
		End If
		' During start-up (G_Start false) only the text is set; afterwards enabled boxes are
		' checked and applied as if the user had left them.
		If G_Start Then
			If Text1(Index).Enabled Then
				Call TextBox1_LeaveEvent(Text1(Index))
			End If
		End If

	End Sub

	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		Dim strString As String

		strString = ListBoxHelper.GetItemString(List1, List1.SelectedIndex)
		' Fields are found by offset from the first comma: with the comma at position 20 in a
		' 30-character line, the model is characters 1-10, the unit quantity characters 13-14, and
		' the notch characters 23-29.
		G_Sele_Model = VB.Left(strString, InStr(strString, ",") - 10)
		G_Sele_Notch = Mid(strString, InStr(strString, ",") + 3, Len(strString) - InStr(strString, ",") - 3)
		G_Sele_UnitQ = Converter2.mToInteger(Mid(strString, InStr(strString, ",") - 7, 2))

		' The dependent views and the input check run only once start-up is complete.
		If G_Start Then
			Call Form2_Change()
            Call Form2_Change2()
            Call Form3_Change(Form3)
            Call Input_Check(12)
		End If

	End Sub

	Private Sub Database_Click()
		Dim strFile As String

		' Comparing a String with Nothing also matches "", so this exits when no model is
		' selected.
		If G_Sele_Model = Nothing Then Exit Sub

		' The PDF is picked by model and frequency, e.g. model M with G_Sele_Hz "50" opens
		' M_50.PDF in the program folder; "*" means no frequency in the name.
		If G_Sele_Hz <> "*" Then
			strFile = My.Application.Info.DirectoryPath + "\" + G_Sele_Model + "_" + G_Sele_Hz + ".PDF"
			Call Aprication_Go(strFile)
		Else
			strFile = My.Application.Info.DirectoryPath + "\" + G_Sele_Model + ".PDF"
			Call Aprication_Go(strFile)
		End If

	End Sub

	Public Sub Exit_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Renamed.Click
		Me.Close()
	End Sub


	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ii As Integer

		ControlReflectionHelper.mEnableDoubleBuffering(Panel1, True)
		Call InitializeControlArray()
		' The frequency list is filled only once, from entry 1 of gtpPowerSupply, so reloading the
		' form does not duplicate items.
		If ctlFrequencyCbo.pListCount = 0 Then
			For ii = 1 To UBound(gtpPowerSupply)
				ctlFrequencyCbo.pAddItem(Trim(gtpPowerSupply(ii).strValue))
			Next
		End If

		'レコード長
		mlngRecordLen = 0
		' The record length is the sum of the stored structures' lengths plus room for Model_Max
		' model entries; Data_Open passes it to FileOpen as the record length.
		mlngRecordLen = mlngRecordLen + Len(GT_Temperature)
		mlngRecordLen = mlngRecordLen + Len(GT_Pressure)
		mlngRecordLen = mlngRecordLen + Len(GT_Airflow)
		mlngRecordLen = mlngRecordLen + Len(GT_Enthalpy)
		mlngRecordLen = mlngRecordLen + Len(Setting)
		mlngRecordLen = mlngRecordLen + (Len(Model(0).CheckFlg) + 20) * Model_Max

	End Sub

	Private Sub Form2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		' Captions are first copied into the tags and then changed, so every control goes through
		' both passes in that order before Init_Form runs.
		If Me.Visible Then
			Dim ctl As Control
			For Each ctl In Me.Controls
				Call Caption_To_Tag(ctl)
			Next

			For Each ctl In Me.Controls
				Call Caption_Change(ctl)
			Next

			Call Init_Form()
			' Focus goes to the first input box that can take it.
			If Text1(2).Enabled Then Text1(2).Focus() Else Text1(6).Focus()
		Else
			' Hiding the form saves both the form settings and the model list.
			Call Save_SettingIni("Form2")
			Call Save_ModelIni("Form1")
		End If
	End Sub

    Private Sub Read_SettingIni(ByRef strForm As String)
        Dim strPath As String
        Dim strSection As String

        ReDim IID(19)
        strPath = MePath & "Def.ini"
        strSection = strForm

        ' Each slot's key names an INI entry; slot numbers match those used by Save_SettingIni.
        IID(1).strKey = "Indoor_Temperature"
        IID(2).strKey = "Indoor_Relative_humidity"
        IID(3).strKey = "Airflow_per_person"
        IID(4).strKey = "Number_of_persons"
        IID(5).strKey = "Total_supply_air"
        IID(6).strKey = "Supply_pressure"
        IID(7).strKey = "Extract_pressure"
        IID(8).strKey = "Inlet_Heater"
        IID(9).strKey = "Outdoor_Temperature"
        IID(10).strKey = "Outdoor_Relative_humidity"
        IID(11).strKey = "Option1"
        IID(12).strKey = "PowerSupply"
        IID(13).strKey = "Frequency"
        IID(14).strKey = "After_Heater"
        IID(15).strKey = "optPreHeater"
        IID(16).strKey = "optAfterHeater"
        IID(17).strKey = "Pre_Temperature"
        IID(18).strKey = "After_Temperature"
        IID(19).strKey = "optInletHeater"

        Read_INI(strPath, strSection, "")

        ' Only keys with a value overwrite Setting; because String comparison with Nothing treats
        ' "" as Nothing, empty entries also keep the current values.
        If IID(1).strValue <> Nothing Then Setting.Indoor_Temperature = Converter2.mToDouble(IID(1).strValue)
        If IID(2).strValue <> Nothing Then Setting.Indoor_Relative_humidity = Converter2.mToDouble(IID(2).strValue)
        If IID(3).strValue <> Nothing Then Setting.Airflow_per_person = Converter2.mToDouble(IID(3).strValue)
        If IID(4).strValue <> Nothing Then Setting.Number_of_persons = Converter2.mToDouble(IID(4).strValue)
        If IID(5).strValue <> Nothing Then Setting.Total_supply_air = Converter2.mToDouble(IID(5).strValue)
        If IID(6).strValue <> Nothing Then Setting.Supply_pressure = Converter2.mToDouble(IID(6).strValue)
        If IID(7).strValue <> Nothing Then Setting.Extract_pressure = Converter2.mToDouble(IID(7).strValue)
        If IID(8).strValue <> Nothing Then Setting.Pre_Heater = Converter2.mToDouble(IID(8).strValue)
        If IID(9).strValue <> Nothing Then Setting.Outdoor_Temperature = Converter2.mToDouble(IID(9).strValue)
        If IID(10).strValue <> Nothing Then Setting.Outdoor_Relative_humidity = Converter2.mToDouble(IID(10).strValue)
        If IID(11).strValue <> Nothing Then Setting.RoomConditions = Converter2.mToInteger(IID(11).strValue)
        If IID(12).strValue <> Nothing Then Setting.PowerSupply_Renamed = Val(IID(12).strValue)
        If IID(13).strValue <> Nothing Then Setting.Frequency = Val(IID(13).strValue)
        If IID(14).strValue <> Nothing Then Setting.After_Heater = Converter2.mToDouble(IID(14).strValue)
        If IID(15).strValue <> Nothing Then Setting.optPreHeater = Converter2.mToInteger(IID(15).strValue)
        If IID(16).strValue <> Nothing Then Setting.optAfterHeater = Converter2.mToInteger(IID(16).strValue)
        If IID(17).strValue <> Nothing Then Setting.Pre_Temperature = Converter2.mToDouble(IID(17).strValue)
        If IID(18).strValue <> Nothing Then Setting.After_Temperature = Converter2.mToDouble(IID(18).strValue)
        If IID(19).strValue <> Nothing Then Setting.optInletHeater = Converter2.mToInteger(IID(19).strValue)

        ' A stored room-conditions value of 2 is loaded as 1.
        If Setting.RoomConditions = 2 Then Setting.RoomConditions = 1

        ' A present Indoor_Temperature is taken as proof that the section exists, so Setting is
        ' pushed to the controls and the form is marked unchanged; otherwise only the default
        ' inlet-heater option is set.
        If IID(1).strValue <> Nothing Then
            Call Get_Setting_DEF(False)
            G_Change = False
        Else
            optInletHeater(1).Checked = True
        End If

    End Sub

    Private Sub Data_Open(ByRef OpenFName As String)
        Dim Num As Short
        Dim Indoor_Temperature As Short
        Dim wPressure As Short
        Dim Indoor_Airflow As Short
        Dim Indoor_Heat_recovery_efficiency As Short
        Dim SetOk As Boolean

        Dim SetRead As Setting_DEF

        Dim Model1() As I_O_Model
        Dim Model_Ci(3) As Short
        Dim i As Short
        Dim ii As Integer

        Num = FreeFile()
        ReDim Model1(0)

        ' The file must have been written with the same record length, which Form2_Load computes.
        FileOpen(Num, OpenFName, OpenMode.Random, OpenAccess.Default, OpenShare.Default, mlngRecordLen)

        Try
            ' Record -1 reads from the current position, so the four Short values, the Setting_DEF
            ' block, Model_Max + 1 models and the four notch flags must follow in exactly this
            ' order.
            FileGet(Num, Indoor_Temperature, -1)
            FileGet(Num, wPressure, -1)
            FileGet(Num, Indoor_Airflow, -1)
            FileGet(Num, Indoor_Heat_recovery_efficiency, -1)

            FileGet(Num, SetRead, -1)

            For i = 0 To Model_Max
                ReDim Preserve Model1(i)
                FileGet(Num, Model1(i), -1)
            Next

            FileGet(Num, Model_Ci)

        Catch ex As Exception
            Call mOutputDebugLog("[Data_Open]", "Err:" + ex.Message)
            SetOk = False
            MsgBox("Cannot Open The File", MsgBoxStyle.Exclamation)
            Exit Sub

        Finally
            FileClose(Num)

        End Try

        SetOk = False

        ' The loaded frequency and voltage must exactly match one gtpPowerSupply entry; if none
        ' does, the file is rejected and the current state is left untouched.
        For i = 1 To UBound(gtpPowerSupply)

            Call mOutputDebugLog("[Data_Open]", "[Hz-1]" + CStr(Converter2.mToDouble(gtpPowerSupply(i).strHz)) + " [Hz-2]" + CStr(SetRead.Frequency) + " [Volt-1]" + CStr(Converter2.mToDouble(gtpPowerSupply(i).strVoltage)) + " [Volt-2]" + CStr(SetRead.PowerSupply_Renamed))


            If Converter2.mToDouble(gtpPowerSupply(i).strHz) = SetRead.Frequency And Converter2.mToDouble(gtpPowerSupply(i).strVoltage) = SetRead.PowerSupply_Renamed Then
                SetOk = True
                Exit For
            End If
        Next

        If SetOk = False Then
            MsgBox("Cannot Open The File", MsgBoxStyle.Exclamation)

        Else

            ' Globals are replaced only after the file was both read and validated.
            W_Temperature = Indoor_Temperature
            W_Pressure = wPressure
            W_Airflow = Indoor_Airflow
            W_Enthalpy = Indoor_Heat_recovery_efficiency
            Setting = SetRead

            Model = Nothing

            ' Model is resized to the loaded count, and only the check flag and trimmed model name
            ' of each entry are copied.
            ReDim Model(Model1.GetUpperBound(0))
            For ii = Model1.GetLowerBound(0) To Model1.GetUpperBound(0)
                Model(ii).CheckFlg = Model1(ii).CheckFlg
                Model(ii).ModelName = ctlGraphicCombo.Converter.mToNullString(Model1(ii).ModelName).Trim
            Next

            For i = 0 To UBound(Model_Ci)
                NochCheck(i) = Model_Ci(i)
            Next

            ' After the loaded Setting is pushed to the controls, the form is marked unchanged.
            Get_Setting_DEF(True)
            G_Change = False
        End If

    End Sub


    Private Sub Save_SettingIni(ByRef strForm As String)
        Dim strPath As String
        Dim strSection As String

        ReDim IID(19)
        strPath = MePath & "Def.ini"
        strSection = strForm

        ' This runs before Setting is read, so whatever it updates in Setting is what gets
        ' written.
        Call Set_Setting_DEF()

        IID(1).strKey = "Indoor_Temperature"
        IID(1).strValue = Setting.Indoor_Temperature.ToString()
        IID(2).strKey = "Indoor_Relative_humidity"
        IID(2).strValue = Setting.Indoor_Relative_humidity.ToString()
        IID(3).strKey = "Airflow_per_person"
        IID(3).strValue = Setting.Airflow_per_person.ToString()
        IID(4).strKey = "Number_of_persons"
        IID(4).strValue = Setting.Number_of_persons.ToString()
        IID(5).strKey = "Total_supply_air"
        IID(5).strValue = Setting.Total_supply_air.ToString()
        IID(6).strKey = "Supply_pressure"
        IID(6).strValue = Setting.Supply_pressure.ToString()
        IID(7).strKey = "Extract_pressure"
        IID(7).strValue = Setting.Extract_pressure.ToString()
        ' The INI key Inlet_Heater is stored from Setting.Pre_Heater, matching how Read_SettingIni
        ' reads it.
        IID(8).strKey = "Inlet_Heater"
        IID(8).strValue = Setting.Pre_Heater.ToString()
        IID(9).strKey = "Outdoor_Temperature"
        IID(9).strValue = Setting.Outdoor_Temperature.ToString()
        IID(10).strKey = "Outdoor_Relative_humidity"
        IID(10).strValue = Setting.Outdoor_Relative_humidity.ToString()
        IID(11).strKey = "Option1"
        IID(11).strValue = Setting.RoomConditions.ToString()
        IID(12).strKey = "PowerSupply"
        IID(12).strValue = Setting.PowerSupply_Renamed.ToString()
        IID(13).strKey = "Frequency"
        IID(13).strValue = Setting.Frequency.ToString()
        IID(14).strKey = "After_Heater"
        IID(14).strValue = Setting.After_Heater.ToString()
        IID(15).strKey = "optPreHeater"
        IID(15).strValue = Setting.optPreHeater.ToString()
        IID(16).strKey = "optAfterHeater"
        IID(16).strValue = Setting.optAfterHeater.ToString()
        IID(17).strKey = "Pre_Temperature"
        IID(17).strValue = Setting.Pre_Temperature.ToString()
        IID(18).strKey = "After_Temperature"
        IID(18).strValue = Setting.After_Temperature.ToString()
        IID(19).strKey = "optInletHeater"
        IID(19).strValue = Setting.optInletHeater.ToString()

        ' The section name is the caller's form name, so "Form2" here pairs with a
        ' Read_SettingIni("Form2") call.
        Write_INI(strPath, strSection.ToString)

    End Sub
End Class
