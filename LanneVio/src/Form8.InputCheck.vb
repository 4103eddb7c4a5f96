' Edits the calculation inputs on Form8: twenty-one text boxes, Text1(0) to Text1(20), paired with
' ctlGraphicSpin1 spin controls that hold the same values as scaled integers. Get_Setting_DEF
' copies the stored settings into the spins and selects the power supply, model and notch. While a
' box is edited, the key handlers filter characters and move focus on Enter, and TextChanged
' raises Change_Flg. On leaving a box, Text1_LeaveEvent clamps the value with Input_Check, writes
' it back into its spin, and runs LossCal_Caluculation and the Form8/9/10 refreshes once per edit.
Imports VB = Microsoft.VisualBasic
Partial Public Class Form8
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Combo for the power-supply list; its zero-based pListIndex is one less than the matching
	''' gtpPowerSupply entry, which is searched from 1.
	''' </summary>
	Public WithEvents ctlFrequency As ctlGraphicCombo.ctlGraphicCombo

	''' <summary>
	''' Fills every spin from the global settings, calling mForm8GraphicSpin_Change with the same
	''' index after each assignment. Spins hold scaled integers: temperatures, humidities, COP and
	''' pressure ×10, energy cost ×100, hours, days, months and unit quantity unscaled (22.5 → 225,
	''' 0.25 → 25). mode True also brings Form4's unit options into line.
	''' </summary>
	Private Sub Get_Setting_DEF(ByRef mode As Boolean) '当初設定と同じ
		Dim Index As Short
		Dim strNotch As String
		' The loaded model and notch are kept first: setting the power supply lists the models again
		' and selects the first, which overwrites G_Cal_Model and G_Cal_Notch.
		Dim strModel As String = G_Cal_Model
		strNotch = G_Cal_Notch
		' G_Start stays 0 while the controls are filled and becomes -1 only just before the
		' closing Text1_LeaveEvent call.
		G_Start = 0
        ' A nonzero GT_Pressure passes G_Cal_SSP through Pressure_Change before the ×10 scaling;
        ' at 0 the stored value is used as is.
        If GT_Pressure = 0 Then
            ctlGraphicSpin1(1).pValue = G_Cal_SSP * 10
            mForm8GraphicSpin_Change(1)
        Else
            ctlGraphicSpin1(1).pValue = Pressure_Change(G_Cal_SSP) * 10
            mForm8GraphicSpin_Change(1)
        End If
        ' Same choice for the four temperatures: converted by Temperature_Change unless
        ' GT_Temperature is 0.
        If GT_Temperature = 0 Then
            ctlGraphicSpin1(2).pValue = Inp_Heating.In_Temp * 10
            mForm8GraphicSpin_Change(2)
            ctlGraphicSpin1(3).pValue = Inp_Cooling.In_Temp * 10
            mForm8GraphicSpin_Change(3)
            ctlGraphicSpin1(16).pValue = Inp_Heating.Out_Temp * 10
            mForm8GraphicSpin_Change(16)
            ctlGraphicSpin1(17).pValue = Inp_Cooling.Out_Temp * 10
            mForm8GraphicSpin_Change(17)
        Else
            ctlGraphicSpin1(2).pValue = Temperature_Change(Inp_Heating.In_Temp) * 10
            mForm8GraphicSpin_Change(2)
            ctlGraphicSpin1(3).pValue = Temperature_Change(Inp_Cooling.In_Temp) * 10
            mForm8GraphicSpin_Change(3)
            ctlGraphicSpin1(16).pValue = Temperature_Change(Inp_Heating.Out_Temp) * 10
            mForm8GraphicSpin_Change(16)
            ctlGraphicSpin1(17).pValue = Temperature_Change(Inp_Cooling.Out_Temp) * 10
            mForm8GraphicSpin_Change(17)
        End If
        ctlGraphicSpin1(4).pValue = Inp_Heating.In_RH * 10
        mForm8GraphicSpin_Change(4)
        ctlGraphicSpin1(5).pValue = Inp_Cooling.In_RH * 10
        mForm8GraphicSpin_Change(5)
        ctlGraphicSpin1(6).pValue = Inp_Heating.Hour_Day
        mForm8GraphicSpin_Change(6)
        ctlGraphicSpin1(7).pValue = Inp_Cooling.Hour_Day
        mForm8GraphicSpin_Change(7)
        ctlGraphicSpin1(8).pValue = Inp_Heating.Day_Month
        mForm8GraphicSpin_Change(8)
        ctlGraphicSpin1(9).pValue = Inp_Cooling.Day_Month
        mForm8GraphicSpin_Change(9)
        ctlGraphicSpin1(10).pValue = Inp_Heating.Month_Year
        mForm8GraphicSpin_Change(10)
        ctlGraphicSpin1(11).pValue = Inp_Cooling.Month_Year
        mForm8GraphicSpin_Change(11)

        ' Energy cost takes two decimals, so it is scaled by 100 instead of 10.
        ctlGraphicSpin1(12).pValue = Inp_Heating.Energy_Cost * 100
        mForm8GraphicSpin_Change(12)
        ctlGraphicSpin1(13).pValue = Inp_Cooling.Energy_Cost * 100
        mForm8GraphicSpin_Change(13)
        ctlGraphicSpin1(14).pValue = Inp_Heating.Cop * 10
        mForm8GraphicSpin_Change(14)
        ctlGraphicSpin1(15).pValue = Inp_Cooling.Cop * 10
        mForm8GraphicSpin_Change(15)
        ctlGraphicSpin1(18).pValue = Inp_Heating.Out_RH * 10
        mForm8GraphicSpin_Change(18)
        ctlGraphicSpin1(19).pValue = Inp_Cooling.Out_RH * 10
        mForm8GraphicSpin_Change(19)
        ctlGraphicSpin1(20).pValue = G_Cal_UnitQ
        mForm8GraphicSpin_Change(20)
		' The default power supply is applied only when both defaults are non-empty and neither a
		' frequency nor a supply has been selected. Entry Index matches list item Index - 1 (entry
		' 3 → item 2). With no match, the index is left as it was, but Model_Disp still runs.
		If Def_Hz <> "" And Def_PowerSupply <> "" Then
			If G_Sele_Frequency = "" And G_Sele_PowerSupply = "" Then
				For Index = 1 To UBound(gtpPowerSupply)
					If gtpPowerSupply(Index).strHz = Def_Hz And gtpPowerSupply(Index).strVoltage = Def_PowerSupply Then
						ctlFrequency.pListIndex = Index - 1
						Exit For
					End If
				Next 
				Model_Disp()
			End If
		End If
		' G_Cal_Notch is put back after the model is selected, so the notch search below matches
		' the loaded value.
		' There is no Exit For, so the last matching entry wins; with no match the list index is
		' left unchanged.
		For Index = 0 To ctlModel(0).pListCount - 1
			If ctlModel(0).pList(Index) = strModel Then ctlModel(0).pListIndex = Index
		Next 
		G_Cal_Notch = strNotch
		For Index = 0 To ctlModel(1).pListCount - 1
			If ctlModel(1).pList(Index) = G_Cal_Notch Then ctlModel(1).pListIndex = Index
		Next 
		' For each unit kind whose GT_ value differs from its W_ value, the Form4 option button at
		' index W_ is checked. DoEvents then lets queued window messages run before continuing.
		If mode = True Then
			If GT_Temperature <> W_Temperature Then Form4.Option1(W_Temperature).Checked = True
			If GT_Pressure <> W_Pressure Then Form4.Option2(W_Pressure).Checked = True
			If GT_Airflow <> W_Airflow Then Form4.Option3(W_Airflow).Checked = True
			If GT_Enthalpy <> W_Enthalpy Then Form4.Option4(W_Enthalpy).Checked = True
			System.Windows.Forms.Application.DoEvents()
		End If
		Form9.Text1.Text = G_Cal_Bonus.ToString
		G_Start = -1
		' Text1(1) is passed as sender. Past the colour reset, the call does work only if
		' Change_Flg is set; then it clamps, writes back and recalculates.
		Text1_LeaveEvent(Text1(1))
	End Sub


    ''' <summary>
    ''' Shows the save dialog with the .cal filter. The target name is rebuilt from
    ''' Get_FileName(..., 3) with "cal" appended, so the saved file always ends in "cal". Save is
    ''' enabled only after a save-as has gone through.
    ''' </summary>
    Public Sub Saveas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Saveas.Click
        Dim File_Name As String
        Dim iStr As String
        m_strFilter = "Miralinﾌｧｲﾙ (*.cal)|*.cal|全てのﾌｧｲﾙ (*.*)|*.*"
        m_strDefaultExt = My.Application.Info.DirectoryPath
        m_lngFlags = 4 Or 4096
        ShowFileDialog(2)
        System.Windows.Forms.Application.DoEvents()
        File_Name = Trim(m_strFileName)
        ' A name that is blank after trimming is taken as a cancelled dialog, and nothing is
        ' saved.
        If File_Name = vbNullString Then
            Exit Sub
        End If
        iStr = Get_FileName(File_Name, 3) & "cal"
        Data_Save(iStr)
        Save.Enabled = True

    End Sub

	''' <summary>
	''' Change_Flg is consumed and cleared by Text1_LeaveEvent; G_Change is only set here, never
	''' cleared.
	''' </summary>
	Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.TextChanged, _Text1_1.TextChanged, _Text1_2.TextChanged, _Text1_3.TextChanged, _Text1_4.TextChanged, _Text1_5.TextChanged, _Text1_6.TextChanged, _Text1_7.TextChanged, _Text1_8.TextChanged, _Text1_9.TextChanged, _Text1_10.TextChanged, _Text1_11.TextChanged, _Text1_12.TextChanged, _Text1_13.TextChanged, _Text1_14.TextChanged, _Text1_15.TextChanged, _Text1_16.TextChanged, _Text1_17.TextChanged, _Text1_18.TextChanged, _Text1_19.TextChanged, _Text1_20.TextChanged
		Change_Flg = True
		G_Change = True
	End Sub

    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.Enter, _Text1_1.Enter, _Text1_2.Enter, _Text1_3.Enter, _Text1_4.Enter, _Text1_5.Enter, _Text1_6.Enter, _Text1_7.Enter, _Text1_8.Enter, _Text1_9.Enter, _Text1_10.Enter, _Text1_11.Enter, _Text1_12.Enter, _Text1_13.Enter, _Text1_14.Enter, _Text1_15.Enter, _Text1_16.Enter, _Text1_17.Enter, _Text1_18.Enter, _Text1_19.Enter, _Text1_20.Enter
        ' GetIndex returns a negative value when the sender is not in Text1, and every handler
        ' then does nothing.
        Dim Index As Short = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        ' Highlights the box and selects all its text, so the first key replaces the value;
        ' Text1_LeaveEvent restores the colour.
        Text1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
        Text1(Index).SelectionStart = 0
        Text1(Index).SelectionLength = Len(Text1(Index).Text)
    End Sub

    ''' <summary>
    ''' Enter moves focus to the enabled, visible box whose TabIndex is one higher. A TabIndex at or
    ''' past the array's upper bound wraps to 0 (TabIndex 5 → box with TabIndex 6). When the target
    ''' is the upper bound, Text1(20) is focused directly instead of being searched by TabIndex. If
    ''' the target is disabled or hidden, focus stays put.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _Text1_0.KeyDown, _Text1_1.KeyDown, _Text1_2.KeyDown, _Text1_3.KeyDown, _Text1_4.KeyDown, _Text1_5.KeyDown, _Text1_6.KeyDown, _Text1_7.KeyDown, _Text1_8.KeyDown, _Text1_9.KeyDown, _Text1_10.KeyDown, _Text1_11.KeyDown, _Text1_12.KeyDown, _Text1_13.KeyDown, _Text1_14.KeyDown, _Text1_15.KeyDown, _Text1_16.KeyDown, _Text1_17.KeyDown, _Text1_18.KeyDown, _Text1_19.KeyDown, _Text1_20.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short
        Dim Tabs As Short
        Dim i As Short

        Index = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        If KeyCode = System.Windows.Forms.Keys.Enter Then
            KeyCode = 0
            If Text1(Index).TabIndex >= Text1.GetUpperBound(0) Then
                Tabs = 0
            Else
                Tabs = Text1(Index).TabIndex + 1
            End If
            If Tabs = Text1.GetUpperBound(0) Then
                i = Text1.GetUpperBound(0)
                If Text1(i).Enabled = True And Text1(i).Visible = True Then Text1(i).Focus()
            Else
                For i = Text1.GetLowerBound(0) To Text1.GetUpperBound(0)
                    If Text1(i).TabIndex = Tabs And Text1(i).Enabled = True And Text1(i).Visible = True Then
                        Text1(i).Focus()
                        Exit For
                    End If
                Next 
            End If
        End If
    End Sub

    ''' <summary>
    ''' Three key sets by field: temperatures (2, 3, 16, 17) take digits, G_Decimal_Sinbol and
    ''' minus; humidity, cost and COP boxes take digits and the decimal symbol; all others take
    ''' digits only. Backspace passes everywhere, and a second decimal symbol is dropped.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text1_0.KeyPress, _Text1_1.KeyPress, _Text1_2.KeyPress, _Text1_3.KeyPress, _Text1_4.KeyPress, _Text1_5.KeyPress, _Text1_6.KeyPress, _Text1_7.KeyPress, _Text1_8.KeyPress, _Text1_9.KeyPress, _Text1_10.KeyPress, _Text1_11.KeyPress, _Text1_12.KeyPress, _Text1_13.KeyPress, _Text1_14.KeyPress, _Text1_15.KeyPress, _Text1_16.KeyPress, _Text1_17.KeyPress, _Text1_18.KeyPress, _Text1_19.KeyPress, _Text1_20.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        Dim Index As Short
        Dim tmp As Short

        Index = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        If KeyAscii = 13 Then KeyAscii = 0
        If Index = 2 Or Index = 3 Or Index = 16 Or Index = 17 Then
            If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> VB.Asc(G_Decimal_Sinbol) And KeyAscii <> VB.Asc("-") Then
                If KeyAscii <> 8 Then KeyAscii = 0
            Else
                tmp = InStr(Text1(Index).Text, G_Decimal_Sinbol)
                If tmp <> 0 Then
                    If KeyAscii = VB.Asc(G_Decimal_Sinbol) Then KeyAscii = 0
                End If
                ' Minus is never typed in. It negates the whole value, and on an empty box it does
                ' nothing. "12.5" becomes "-12.5" with the selection starting at 1 for length 4,
                ' so only the digits are selected; if the result is positive, all of it is
                ' selected.
                If KeyAscii = VB.Asc("-") Then
                    If Trim(Text1(Index).Text) <> vbNullString Then
                        Text1(Index).Text = (Converter2.mToDouble(Text1(Index).Text) * -1).ToString
                        If Converter2.mToDouble(Text1(Index).Text) > 0 Then
                            Text1(Index).SelectionStart = 0
                            Text1(Index).SelectionLength = Len(Text1(Index).Text)
                        Else
                            Text1(Index).SelectionStart = 1
                            Text1(Index).SelectionLength = Len(Text1(Index).Text) - 1
                        End If
                    End If
                    KeyAscii = 0
                End If
            End If
        ElseIf Index = 4 Or Index = 5 Or Index = 12 Or Index = 13 Or Index = 14 Or Index = 15 Or Index = 18 Or Index = 19 Then
            If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> VB.Asc(G_Decimal_Sinbol) Then
                If KeyAscii <> 8 Then KeyAscii = 0
            Else
                tmp = InStr(Text1(Index).Text, G_Decimal_Sinbol)
                If tmp <> 0 Then
                    If KeyAscii = VB.Asc(G_Decimal_Sinbol) Then KeyAscii = 0
                End If
            End If
        Else
            If KeyAscii < 48 Or KeyAscii > 57 Then
                If KeyAscii <> 8 Then KeyAscii = 0
            End If
        End If
        ' A key zeroed above is marked Handled, so the box discards it.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub

    Private Sub Text1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.Leave, _Text1_1.Leave, _Text1_2.Leave, _Text1_3.Leave, _Text1_4.Leave, _Text1_5.Leave, _Text1_6.Leave, _Text1_7.Leave, _Text1_8.Leave, _Text1_9.Leave, _Text1_10.Leave, _Text1_11.Leave, _Text1_12.Leave, _Text1_13.Leave, _Text1_14.Leave, _Text1_15.Leave, _Text1_16.Leave, _Text1_17.Leave, _Text1_18.Leave, _Text1_19.Leave, _Text1_20.Leave
        Text1_LeaveEvent(eventSender)
    End Sub
	
	Public Sub Units_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Units.Click
		Form4.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks the allowed Min/MAX for the box from its index and, for temperature, airflow and
    ''' pressure, from the current unit setting. It then clamps the text to that range. Empty text
    ''' is not clamped; Text1_LeaveEvent puts "0" in first.
    ''' </summary>
    Private Sub Input_Check(ByRef Index As Short)
        Dim MAX, Min As Double

        If Index = 2 Or Index = 3 Or Index = 16 Or Index = 17 Then
            If GT_Temperature = 0 Then
                Min = -40
                MAX = 50
            ElseIf GT_Temperature = 1 Then
                Min = -40
                MAX = 122
            End If
        End If
        '湿度

        If Index = 4 Or Index = 5 Or Index = 18 Or Index = 19 Then
            Min = 0
            MAX = 100
        End If
        '風量
        If Index = 0 Then
            If GT_Airflow = 0 Then
                Min = 1
                MAX = 32767
            ElseIf GT_Airflow = 1 Then
                Min = 1
                MAX = 9102
            ElseIf GT_Airflow = 2 Then
                Min = 1
                MAX = 19278
            End If
        End If
        '圧力
        If Index = 1 Then
            If GT_Pressure = 0 Then
                Min = 0
                MAX = 400
            ElseIf GT_Pressure = 1 Then
                Min = 0
                MAX = 40
            ElseIf GT_Pressure = 2 Then
                Min = 0
                MAX = 1.6
            End If
        End If

        ' Hours, days and months take their limits from the spin's own pMin/pMax, so the box and
        ' spin cannot disagree.
        If Index >= 6 And Index <= 11 Then
            Min = Converter2.mToDouble(ctlGraphicSpin1(Index).pMin)
            MAX = Converter2.mToDouble(ctlGraphicSpin1(Index).pMax)
        End If

        If Index >= 12 And Index <= 13 Then
            Min = 0.01
            MAX = 1000
        End If
        If Index >= 14 And Index <= 15 Then
            Min = 1.5
            MAX = 5
        End If

        ' Unit quantity is bounded above by the selected model's Model_MaxQuantity.
        If Index = 20 Then
            Min = 1
            MAX = Model_MaxQuantity
        End If

        ' Worked case: with GT_Pressure 2, "2" is replaced by "1.6" and "-3" by "0". Values inside
        ' the range are left exactly as typed.
        If Trim(Text1(Index).Text) <> "" Then
            If Converter2.mToDouble(Text1(Index).Text) < Min Then
                Text1(Index).Text = Min.ToString
            ElseIf Converter2.mToDouble(Text1(Index).Text) > MAX Then
                Text1(Index).Text = MAX.ToString
            End If
        End If
    End Sub


    Public Sub Version_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Version.Click
        Disp_Version()
    End Sub
    ''' <summary>
    ''' Lets other code run Form8_Load on demand; the handler receives Nothing as its event
    ''' arguments.
    ''' </summary>
    Sub PerformLoad()
        Form8_Load(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Runs once per edit: the colour is always reset, but without a change since the last leave it
    ''' returns there. Otherwise, blank becomes "0" before clamping, so the calculations never see
    ''' empty text.
    ''' </summary>
    Private Sub Text1_LeaveEvent(ByVal eventSender As Object)
        Dim Index As Short = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        Text1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(15))
        If Change_Flg = 0 Then Exit Sub
        If Trim(Text1(Index).Text) = vbNullString Then
            ' エラー記述
            Text1(Index).Text = "0"
        End If

        Input_Check(Index)

        ' Write-back scaling matches Get_Setting_DEF: ×10 for temperature, humidity and COP;
        ' pressure ×1000 when GT_Pressure is 2, else ×10 ("0.35" → 350); hours, days, months and
        ' quantity unscaled. Boxes 0, 12 and 13 have no write-back.
        If Index <> 0 Then
            If Index = 2 Or Index = 3 Or Index = 4 Or Index = 5 Or Index = 14 Or Index = 15 Or Index = 16 Or Index = 17 Or Index = 18 Or Index = 19 Then
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 10
            ElseIf Index = 12 Or Index = 13 Then
            ElseIf Index = 1 Then
                If GT_Pressure = 2 Then
                    ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 1000
                Else
                    ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 10
                End If

            Else
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text)
            End If
        End If
        ' CShort is safe to use after Input_Check has kept the value between 1 and
        ' Model_MaxQuantity, and digit-only entry keeps it whole.
        If Index = 20 Then G_Cal_UnitQ = CShort(Converter2.mToDouble(Text1(Index).Text))
        ' The recalculation runs before the three form refreshes.
        LossCal_Caluculation()
        Form8_Change()
        Form9_Change()
        Form10_Change()

        ' Clearing the flag here makes the next leave without typing skip all of this work.
        Change_Flg = 0
    End Sub

End Class
