' Moves the form's settings between the shared Setting record, the on-screen text boxes, spin
' controls and option buttons, and a random-access data file, and keeps typed values inside their
' allowed ranges. Get_Setting_DEF pushes Setting into the controls, converting values into the
' current display units. Set_Setting_DEF reads the controls back into Setting in stored units.
' Data_Save calls Set_Setting_DEF first, then writes the unit types, Setting, model flags and
' check states in a fixed order. Input_Check clamps one edited field, then re-checks the
' pre-heater and after-heater fields against limits derived from the outdoor temperature.
Option Strict Off
Option Explicit On
Partial Public Class Form2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills the input controls from Setting, converting stored values into the display units
	''' chosen by GT_Temperature, GT_Pressure and GT_Airflow. G_Start is held at 0 while the
	''' controls are filled and set to -1 once they are all set. The unit check, frequency change
	''' and heater visibility routines then run on the finished values.
	''' </summary>
	Private Sub Get_Setting_DEF(ByRef mode As Boolean) 'False='Input from file True='Reload from memory
		Dim i As Short

		G_Start = 0
		If GT_Temperature = 0 Then
			' Spin controls hold temperatures as tenths, so 22.5 in Setting becomes a pValue of
			' 225.
			ctlGraphicSpin1(0).pValue = Setting.Indoor_Temperature * 10
			mGraphicSpin_Change((0))
			ctlGraphicSpin1(13).pValue = Setting.Outdoor_Temperature * 10
			mGraphicSpin_Change((13))
			ctlGraphicSpin1(15).pValue = Setting.Pre_Temperature * 10
			mGraphicSpin_Change((15))
			ctlGraphicSpin1(16).pValue = Setting.After_Temperature * 10
			mGraphicSpin_Change((16))
		Else
			ctlGraphicSpin1(0).pValue = Temperature_Change(Setting.Indoor_Temperature) * 10
			mGraphicSpin_Change((0))

			ctlGraphicSpin1(13).pValue = Temperature_Change(Setting.Outdoor_Temperature) * 10
			mGraphicSpin_Change((13))
			ctlGraphicSpin1(15).pValue = Temperature_Change(Setting.Pre_Temperature) * 10
			mGraphicSpin_Change((15))
			ctlGraphicSpin1(16).pValue = Temperature_Change(Setting.After_Temperature) * 10
			mGraphicSpin_Change((16))
		End If

		If GT_Pressure <> 2 Then
			ctlGraphicSpin1(8).pValue = Pressure_Change(Setting.Supply_pressure)
			mGraphicSpin_Change((8))
			ctlGraphicSpin1(9).pValue = Pressure_Change(Setting.Extract_pressure)
			mGraphicSpin_Change((9))
		ElseIf GT_Pressure = 2 Then
			' In pressure type 2 the converted value is scaled by 100, so 1.25 is held as 125.
			ctlGraphicSpin1(8).pValue = Pressure_Change(Setting.Supply_pressure) * 100
			mGraphicSpin_Change((8))
			ctlGraphicSpin1(9).pValue = Pressure_Change(Setting.Extract_pressure) * 100
			mGraphicSpin_Change((9))
		End If

		If GT_Airflow = 0 Then
			ctlGraphicSpin1(2).pValue = Setting.Airflow_per_person
			mGraphicSpin_Change((2))

			ctlGraphicSpin1(6).pValue = Setting.Total_supply_air
			mGraphicSpin_Change((6))
		Else
			ctlGraphicSpin1(2).pValue = Airflow_Change(Setting.Airflow_per_person)
			mGraphicSpin_Change((2))
			ctlGraphicSpin1(6).pValue = Airflow_Change(Setting.Total_supply_air)
			mGraphicSpin_Change((6))
		End If

		ctlGraphicSpin1(1).pValue = Setting.Indoor_Relative_humidity * 10
		mGraphicSpin_Change((1))
		ctlGraphicSpin1(5).pValue = CStr(Setting.Number_of_persons)
		mGraphicSpin_Change((5))
		' The spin receives the stored heater value divided by ten, so 15000 gives "1500".
		ctlGraphicSpin1(11).pValue = CStr(Setting.After_Heater / 10)
		mGraphicSpin_Change((11))
		ctlGraphicSpin1(12).pValue = CStr(Setting.Pre_Heater / 10)
		mGraphicSpin_Change((12))
		ctlGraphicSpin1(14).pValue = Setting.Outdoor_Relative_humidity * 10
		mGraphicSpin_Change((14))

		optRoomConditions(Setting.RoomConditions).Checked = True

		optPreHeater(Setting.optPreHeater).Checked = True
		optAfterHeater(Setting.optAfterHeater).Checked = True

		' Entry 0 is checked before the stored choice so the group passes through a known state;
		' when the stored index is also 0 the next line changes nothing.
		optInletHeater(0).Checked = True
		optInletHeater(Setting.optInletHeater).Checked = True

		TextBox1_LeaveEvent(Text1(0))

		' Starts at 1 and maps entry i to list position i - 1. When no power-supply entry matches
		' both frequency and voltage, the selection is left as it was; when several match, the
		' last one wins.
		For i = 1 To UBound(gtpPowerSupply)
			If Setting.Frequency = CDbl(gtpPowerSupply(i).strHz) And Setting.PowerSupply_Renamed = CDbl(gtpPowerSupply(i).strVoltage) Then
				ctlFrequencyCbo.pListIndex = i - 1
			End If
		Next

		For i = 0 To UBound(NochCheck)
			Check1(i).CheckState = NochCheck(i)
		Next

		' When reloading from memory, Form4's unit option buttons are switched to the W_ unit
		' types wherever they differ from the active GT_ types. DoEvents then processes the queued
		' messages before G_Start is restored.
		If mode Then
			If GT_Temperature <> W_Temperature Then Form4.Option1(W_Temperature).Checked = True
			If GT_Pressure <> W_Pressure Then Form4.Option2(W_Pressure).Checked = True
			If GT_Airflow <> W_Airflow Then Form4.Option3(W_Airflow).Checked = True
			If GT_Enthalpy <> W_Enthalpy Then Form4.Option4(W_Enthalpy).Checked = True
			System.Windows.Forms.Application.DoEvents()
		End If
		G_Start = -1

		mUnit_Data_Check()

		mFrequencyCbo_Change()

		ChangeHeaterVisible()

	End Sub

	''' <summary>
	''' Writes a complete settings file to SaveFName, replacing any existing content. Opening for
	''' Output and closing leaves the file empty; it is then reopened in Random mode with record
	''' length mlngRecordLen. Reading code must take the values back in the same order: four unit
	''' types, Setting, Model_Max + 1 model entries, then NochCheck.
	''' </summary>
	Private Sub Data_Save(ByRef SaveFName As String)
		'Save the data file.

		Dim u As Short
		Dim j As Short
		Dim i As Integer
		Dim Temp() As I_O_Model

		Call Set_Setting_DEF() 'Setting ﾃﾞｰﾀ格納

		' Only CheckFlg and ModelName of each model go into the copy that is written; other
		' I_O_Model fields stay at their defaults.
		ReDim Temp(Model.GetUpperBound(0))
		For i = Model.GetLowerBound(0) To Model.GetUpperBound(0)
			Temp(i).CheckFlg = Model(i).CheckFlg
			Temp(i).ModelName = Model(i).ModelName
		Next

		j = FreeFile()

		FileOpen(j, SaveFName, OpenMode.Output)
		FileClose(j)
		FileOpen(j, SaveFName, OpenMode.Random, , , mlngRecordLen)

		Try
			FilePut((j), GT_Temperature)
			FilePut((j), GT_Pressure) '静圧のタイプ
			FilePut((j), GT_Airflow) '風量のタイプ
			FilePut((j), GT_Enthalpy) 'ｴﾝﾀｰﾋﾟｰのタイプ

			FilePut((j), Setting) 'Setting data

			For u = 0 To Model_Max
				FilePut((j), Temp(u))
			Next

			' Record number -1 writes at the current position, and ArrayIsDynamic False writes the
			' elements without a bounds descriptor, so the reader needs an array of the same size.
			FilePut((j), NochCheck, -1, False, False)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
			Exit Sub
		Finally
			' The handle is closed whether or not a write throws; a failed write is reported
			' and leaves the change flag set.
			FileClose(j)
		End Try

		G_Change = 0

	End Sub


	''' <summary>
	''' Reads the controls back into Setting, undoing the unit conversions that Get_Setting_DEF
	''' applied. CDbl raises an exception for blank or non-numeric text, so each field read here
	''' must hold a number when this runs, including before Data_Save writes.
	''' </summary>
	Private Sub Set_Setting_DEF()
		Dim i As Short

		Setting.Indoor_Temperature = Temperature_Restore(CDbl(Text1(0).Text))
		Setting.Outdoor_Temperature = Temperature_Restore(CDbl(Text1(13).Text))

		' Pressure type 0 values are stored as entered; types 1 and 2 go through Pressure_Restore.
		If GT_Pressure = 0 Then
			' When the supply field shows N/A, the number is taken from the text box's Tag instead
			' of its text.
			If Trim(Text1(8).Text) = "N/A" Then
				Setting.Supply_pressure = CDbl(Text1(8).Tag)
			Else
				Setting.Supply_pressure = CDbl(Text1(8).Text)
			End If
			Setting.Extract_pressure = CDbl(Text1(9).Text)
		ElseIf GT_Pressure = 1 Then
			If Trim(Text1(8).Text) = "N/A" Then
				Setting.Supply_pressure = Pressure_Restore(CDbl(Text1(8).Tag))
			Else
				Setting.Supply_pressure = Pressure_Restore(CDbl(Text1(8).Text))
			End If
			Setting.Extract_pressure = Pressure_Restore(CDbl(Text1(9).Text))
		ElseIf GT_Pressure = 2 Then
			If Trim(Text1(8).Text) = "N/A" Then
				Setting.Supply_pressure = Pressure_Restore(CDbl(Text1(8).Tag))
			Else
				Setting.Supply_pressure = Pressure_Restore(CDbl(Text1(8).Text))
			End If
			Setting.Extract_pressure = Pressure_Restore(CDbl(Text1(9).Text))
		End If

		If GT_Airflow = 0 Then
			Setting.Airflow_per_person = CDbl(Text1(2).Text)
			Setting.Total_supply_air = CDbl(Text1(6).Text)
		Else
			Setting.Airflow_per_person = Airflow_Restore(CDbl(Text1(2).Text))
			Setting.Total_supply_air = Airflow_Restore(CDbl(Text1(6).Text))
		End If


		Setting.Indoor_Relative_humidity = CDbl(Text1(1).Text)
		Setting.Number_of_persons = CDbl(Text1(5).Text)
		Setting.Outdoor_Relative_humidity = CDbl(Text1(14).Text)

		' If neither button is checked, Setting.RoomConditions keeps its previous value; the
		' heater option groups below behave the same way.
		If optRoomConditions(0).Checked Then
			Setting.RoomConditions = 0
		ElseIf optRoomConditions(1).Checked Then
			Setting.RoomConditions = 1
		End If


		If optPreHeater(0).Checked = True Then
			Setting.optPreHeater = 0
		ElseIf optPreHeater(1).Checked = True Then
			Setting.optPreHeater = 1
		End If

		Setting.Pre_Heater = CDbl(Text1(12).Text)

		Setting.Pre_Temperature = Temperature_Restore(CDbl(Text1(15).Text))

		If optAfterHeater(0).Checked = True Then
			Setting.optAfterHeater = 0
		ElseIf optAfterHeater(1).Checked = True Then
			Setting.optAfterHeater = 1
		End If

		Setting.After_Heater = CDbl(Text1(11).Text)
		Setting.After_Temperature = Temperature_Restore(CDbl(Text1(16).Text))

		' The inlet heater option is stored as 1 whatever the buttons show.
		Setting.optInletHeater = 1

		' CDec then CShort rounds the selected list text to a whole number, with halves going to
		' the even neighbour.
		Setting.PowerSupply_Renamed = CShort(CDec(mGetSelectedPowerSuplly((ctlFrequencyCbo.pListIndex))))
		Setting.Frequency = CShort(CDec(mGetSelectedHz((ctlFrequencyCbo.pListIndex))))
		' NochCheck is refreshed from the check boxes here, and this is what Data_Save later
		' writes.
		For i = 0 To UBound(NochCheck)
			NochCheck(i) = Check1(i).CheckState
		Next

	End Sub

	Private Sub Heaters_Control(ByRef mode As Short)



	End Sub

	''' <summary>
	''' Clamps field Index into the range for its kind and unit, then re-checks the pre-heater field
	''' (12 or 15), and field 16 when after-heater option 1 is on. Blank fields are left untouched.
	''' If no limit is set for the index and unit type, both bounds stay 0 and any entered value is
	''' clamped to 0.
	''' </summary>
	Private Sub Input_Check(ByVal Index As Short)
		'
		' 数値確認
		' 0:温度(-40〜50℃(-40〜122°F))
		' 1:相対湿度(0〜100%)
		' 2:風量(1〜500(M3)/1〜139/1〜294)
		' 3:必要機外静圧(0〜1000)
		' 5:在室人員数(人)
		' 6:給気量(1〜32767/1〜9102/1〜19278)
		' 8:外部静圧(給気)(0〜400/0〜40/0〜1.6)
		' 9:外部静圧(排気)(0〜400/0〜40/0〜1.6)
		'11:後段加熱(W)(0〜32767)
		'12:前段加熱(W)(0〜32767)
		'13:外気温度(-40〜50℃(-40〜122°F))
		'14:外気相対湿度(0〜100%)
		'15:加熱後温度

		Dim lngMaxValue As Double
		Dim lngMinValue As Double
		If Index = 0 Or Index = 13 Then
			If GT_Temperature = 0 Then
				lngMinValue = -40
				lngMaxValue = 50
			ElseIf GT_Temperature = 1 Then
				lngMinValue = -40
				lngMaxValue = 122
			End If
		End If

		If Index = 1 Or Index = 14 Then
			lngMinValue = 0
			lngMaxValue = 100
		End If

		If Index = 2 Then
			If GT_Airflow = 0 Then
				lngMinValue = 1
				lngMaxValue = 500
			ElseIf GT_Airflow = 1 Then
				lngMinValue = 1
				lngMaxValue = 139
			ElseIf GT_Airflow = 2 Then
				lngMinValue = 1
				lngMaxValue = 294
			End If
		End If

		If Index = 3 Then
			lngMinValue = 0
			lngMaxValue = 1000
		End If

		If Index = 4 Then
			lngMinValue = 1
			lngMaxValue = 32767
		End If

		If Index = 5 Then
			lngMinValue = 1
			lngMaxValue = 32767
		End If

		If Index = 6 Then
			If GT_Airflow = 0 Then
				lngMinValue = 1
				lngMaxValue = 32767
			ElseIf GT_Airflow = 1 Then
				lngMinValue = 1
				lngMaxValue = 9102
			ElseIf GT_Airflow = 2 Then
				lngMinValue = 1
				lngMaxValue = 19278
			End If
		End If

		If Index = 7 Then
			If GT_Airflow = 0 Then
				lngMinValue = 10
				lngMaxValue = 32767
			ElseIf GT_Airflow = 1 Then
				lngMinValue = 3
				lngMaxValue = 9102
			ElseIf GT_Airflow = 2 Then
				lngMinValue = 6
				lngMaxValue = 19278
			End If
		End If

		If Index = 8 Or Index = 9 Then
			If GT_Pressure = 0 Then
				lngMinValue = 0
				lngMaxValue = 400
			ElseIf GT_Pressure = 1 Then
				lngMinValue = 0
				lngMaxValue = 40
			ElseIf GT_Pressure = 2 Then
				lngMinValue = 0
				lngMaxValue = 1.6
			End If
		End If

		If Index = 10 Then
			If GT_Temperature = 0 Then
				lngMinValue = 0
				lngMaxValue = 50
			ElseIf GT_Temperature = 1 Then
				lngMinValue = 32
				lngMaxValue = 122
			End If
		End If

		If Index = 11 Then
			lngMinValue = 0
			lngMaxValue = 32767
		End If

		' Fields 12, 15 and 16 are skipped here because their limits are worked out below.
		If Index <> 12 And Index <> 15 And Index <> 16 Then
			If Trim(Text1(Index).Text) = Nothing Then

			Else
				If CDbl(Text1(Index).Text) < lngMinValue Then
					Text1(Index).Text = lngMinValue.ToString
				ElseIf CDbl(Text1(Index).Text) > lngMaxValue Then
					Text1(Index).Text = lngMaxValue.ToString
				End If
			End If
		End If

		' ----  Pre_Heater
		Dim dblDeltaT As Double       '必要加熱温度差
		' With pre-heater option 0 the field checked is the heater power, 12, whose lower bound
		' stays 0 unless inlet option 0 is on and Label22(0) holds a value.
		If optPreHeater(0).Checked = True Then
			Index = 12
			lngMinValue = 0
			If optInletHeater(0).Checked = True Then
				If Label22(0).Text <> "" Then
					If Temperature_Restore(CDbl(Text1(13).Text)) < -9.9 Then
						dblDeltaT = Math.Abs(Temperature_Restore(CDbl(Text1(13).Text)) + 9.9)
						' Example: an outdoor temperature of -20 and an airflow label restoring to
						' 100 give dblDeltaT 10.1 and a minimum of Fix(100 * 1.2 * 0.24 * 10.1 /
						' 860 * 1000) = Fix(338.2) = 338.
						lngMinValue = Fix(Airflow_Restore(CDbl(Label22(0).Text)) * 1.2 * 0.24 * dblDeltaT / 860 * 1000)
					End If
					' When this test holds, it replaces the bound above with one based on the gap
					' between the outdoor temperature and CalcOA2Temp.
					If CalcOA2Temp() >= -9.9 And CalcOA2Temp() >= Temperature_Restore(CDbl(Text1(13).Text)) Then
						dblDeltaT = Math.Abs(Temperature_Restore(CDbl(Text1(13).Text)) - CalcOA2Temp())
						lngMinValue = Fix(Airflow_Restore(CDbl(Label22(0).Text)) * 1.2 * 0.24 * dblDeltaT / 860 * 1000)
					End If
				End If
			End If
			lngMaxValue = 32767
		Else
			' With the other pre-heater option the field checked is 15. dblDeltaT starts at -9.9
			' and is replaced by the distance below -9.9 for a colder outdoor value. It is
			' replaced again by the outdoor-to-CalcOA2Temp gap when CalcOA2Temp is at least -9.9.
			Index = 15
			dblDeltaT = -9.9
			If Temperature_Restore(CDbl(Text1(13).Text)) < -9.9 Then
				dblDeltaT = Math.Abs(Temperature_Restore(CDbl(Text1(13).Text)) + 9.9)
			End If
			If CalcOA2Temp() >= -9.9 Then
				dblDeltaT = Math.Abs(Temperature_Restore(CDbl(Text1(13).Text)) - CalcOA2Temp())
			End If
			If GT_Temperature = 0 Then
				' In unit type 0 the bound is the displayed outdoor value plus dblDeltaT,
				' truncated to one decimal: -20 with dblDeltaT 10.1 gives Fix(-99) / 10 = -9.9.
				lngMinValue = Fix((CDbl(Text1(13).Text) + dblDeltaT) * 10) / 10
				lngMaxValue = 50
			ElseIf GT_Temperature = 1 Then
				' In unit type 1 the sum is formed in stored units and converted back before
				' truncating to one decimal.
				lngMinValue = Fix(Temperature_Change(Temperature_Restore(CDbl(Text1(13).Text)) + dblDeltaT) * 10) / 10
				lngMaxValue = 122
			End If
		End If

		If Trim(Text1(Index).Text) = Nothing Then

		Else
			If CDbl(Text1(Index).Text) < lngMinValue Then
				Text1(Index).Text = lngMinValue.ToString
			ElseIf CDbl(Text1(Index).Text) > lngMaxValue Then
				Text1(Index).Text = lngMaxValue.ToString
			End If
		End If

		' ----  After_Heater
		If optAfterHeater(1).Checked = True Then
			Index = 16

			If GT_Temperature = 0 Then
				' The lower bound is LSAV.Temperature. In unit type 1 it is converted and rounded
				' to one decimal by adding 0.5 before Fix, so 71.96 becomes Fix(720.1) / 10 = 72.
				lngMinValue = CDbl(LSAV.Temperature.ToString)
			ElseIf GT_Temperature = 1 Then
				lngMinValue = Fix(Temperature_Change(LSAV.Temperature) * 10 + 0.5) / 10
			End If

			' The upper bound is 122 in either unit type.
			lngMaxValue = 122

			If Trim(Text1(Index).Text) = Nothing Then

			Else
				If CDbl(Text1(Index).Text) < lngMinValue Then
					Text1(Index).Text = lngMinValue.ToString
				ElseIf CDbl(Text1(Index).Text) > lngMaxValue Then
					Text1(Index).Text = lngMaxValue.ToString
				End If
			End If
		End If

	End Sub



	''' <summary>
	''' Asks for confirmation unless G_ProgramMode is 1, and offers to save when G_Change is
	''' nonzero. Form4, Form3 and Form1 are closed before this form goes. The ini files are written
	''' even when the close is cancelled, while ChangeForm(Nothing) runs only when it is not.
	''' </summary>
	Private Sub Form2_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Dim ans As Short
		ans = vbOK
		If G_ProgramMode <> 1 Then
			ans = MsgBox("Stop LanneVio", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Confirm")
		End If
		If ans = vbOK Then
			If G_Change <> 0 Then
				ans = MsgBox("Save the settings", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm")
				If ans = vbYes Then
					' Save is used when enabled, which Open_Click does after a file loads;
					' otherwise the user goes through Save as.
					If Save.Enabled Then
						Save_Click(Save, New System.EventArgs())
					Else
						Saveas_Click(Saveas, New System.EventArgs())
					End If
				End If
			End If

			Form4.Close()
			Form3.Close()
			Form1.Close()
		Else
			Cancel = True
		End If

		Save_SettingIni("Form2")
		Save_ModelIni("Form1")

		' The local Cancel is copied back to the event args; changing the local alone would not
		' stop the close.
		eventArgs.Cancel = Cancel
		If Not Cancel Then

			Call ChangeForm(Nothing)
		End If
	End Sub

	Public Sub LanneVio_Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LanneVio_Help.Click

		' The help PDF is expected in the application's own directory.
		Call Aprication_Go(My.Application.Info.DirectoryPath & "\LanneVio.PDF")

	End Sub

	Public Sub Models_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Models.Click
		Call mSetSelectedNotch() 'フォームにモデル情報セット
		' Form1 is shown modally, so this handler waits until it closes.
		Form1.ShowDialog()

	End Sub

	Public Sub New_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles New_Renamed.Click
		Init_Form()
	End Sub

	Public Sub Open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Open.Click
		'データを取得して設定
		Dim gV As String
		' The dialog routine works from these members; m_strDefaultExt receives the application
		' directory path.
		m_strFilter = "Miralinﾌｧｲﾙ (*.los)|*.los|全てのﾌｧｲﾙ (*.*)|*.*"
		m_strDefaultExt = My.Application.Info.DirectoryPath
		m_lngFlags = &H1004

		' ダイアログボックスを表示する
		ShowFileDialog(1)
		'DoEventsはイベント処理のための制御を返す
		System.Windows.Forms.Application.DoEvents()
		'   戻り値を取得する

		gV = Trim(m_strFileName)
		' An empty name after the dialog means nothing is loaded and Save keeps its state.
		If gV <> Nothing Then
			Call Data_Open(gV)
			' Once enabled, Save lets the close prompt use Save_Click instead of Saveas_Click.
			Save.Enabled = True
		End If

	End Sub


	''' <summary>
	''' CheckedChanged fires for the button losing its check as well as the one gaining it, so only
	''' the newly checked button is handled. Option 0 enables heater power field 11 and its spin,
	''' while option 1 enables temperature field 16 instead; the other pair is disabled.
	''' </summary>
	Private Sub optAfterHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optAfterHeater_0.CheckedChanged, _optAfterHeater_1.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Integer = G_Cah.GetIndex(optAfterHeater, eventSender)
			If Index < 0 Then
				Exit Sub
			End If


			If optAfterHeater(0).Checked = True Then

				Text1(11).Enabled = True
				Text1(16).Enabled = False

				ctlGraphicSpin1(11).Enabled = True
				ctlGraphicSpin1(16).Enabled = False

			ElseIf optAfterHeater(1).Checked = True Then

				Text1(11).Enabled = False
				Text1(16).Enabled = True

				ctlGraphicSpin1(11).Enabled = False
				ctlGraphicSpin1(16).Enabled = True
			End If
		End If
	End Sub
End Class
