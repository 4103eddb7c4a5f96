' Persists calculation inputs and drives this form's input controls. Inputs are saved to and
' loaded from Def.ini and from random-access .cal files. Each time the form is shown, it relabels
' its controls and reinitialises; each time it is hidden or closed, it writes settings and window
' size to Def.ini. Spin controls push scaled values into the Text1 box with the same index, and
' the model combos update the model globals and toggle the notch inputs. When G_Start is set,
' edits rerun LossCal_Caluculation and refresh Form8, Form9 and Form10. Data_Save and Data_Open
' must use the same field order.
Partial Public Class Form8
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Record length passed to FileOpen in Random mode by both Data_Save and Data_Open, so the two
	''' must agree.
	''' </summary>
	Dim mlngRecordLen As Integer
    ''' <summary>
    ''' Reset to 0 after a .cal file loads successfully.
    ''' </summary>
    Private Change_Flg As Short
    ''' <summary>
    ''' Control arrays are addressed by the index G_Cah.GetIndex returns; ctlGraphicSpin1(n) always
    ''' writes into Text1(n), so both arrays must keep matching positions.
    ''' </summary>
    Public ctlGraphicButton1(3) As ctlGraphicButton.ctlGraphicButton
    Public ctlGraphicSpin1(20) As ctlGraphicSpin.ctlGraphicSpin
    Public ctlModel(1) As ctlGraphicCombo.ctlGraphicCombo
    Public Text1(20) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Fixed-length staging strings used only to move model, notch, frequency and voltage text into
    ''' and out of .cal files; loaded values are trimmed before use.
    ''' </summary>
    <VBFixedString(20)> Private tmpModelName As String
    <VBFixedString(15)> Private tmpNotchName As String
    <VBFixedString(3)> Private tmpHz As String
    <VBFixedString(4)> Private tmpPowerSupply As String
    Public WithEvents Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Save As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Saveas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents File As System.Windows.Forms.ToolStripMenuItem

    Private Sub Form8_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            'ﾀｲﾄﾙﾊﾞｰ、ﾒﾆｭｰの文字列格納
            Panel1.SuspendLayout()
            ' Caption_To_Tag runs over every top-level control before any Caption_Change call, and
            ' Init_Form runs only after relabelling, all while Panel1 layout is suspended.
            Dim b As Control
            For Each b In Controls
                Caption_To_Tag(b)
            Next
            'ﾀｲﾄﾙﾊﾞｰ、ﾒﾆｭｰの文字列変更
            For Each b In Controls
                Caption_Change(b)
            Next
            Init_Form()
            Panel1.ResumeLayout()
        Else
            'サイズをINIファイルに保存
            Save_SettingIni("Form8")
            ' Settings are written before the size; both are keyed under the "Form8" section.
            Save_SizeIni("Form8", Height, Width)
        End If
    End Sub
    ''' <summary>
    ''' Key slots 1 to 21 are filled and slot 0 is left unused; Read_INI then fills each strValue
    ''' from the strForm section of Def.ini.
    ''' </summary>
    Private Sub Read_SettingIni(ByRef strForm As String)
        Dim strFileName As String
        ReDim IID(21)
        strFileName = MePath & "Def.ini"

        'INIファイルから読み込む
        'Key
        IID(1).strKey = "Inp_Heating.In_Temp"
        IID(2).strKey = "Inp_Heating.Out_Temp"
        IID(3).strKey = "Inp_Heating.In_RH"
        IID(4).strKey = "Inp_Heating.Out_RH"
        IID(5).strKey = "Inp_Heating.Hour_Day"
        IID(6).strKey = "Inp_Heating.Day_Month"
        IID(7).strKey = "Inp_Heating.Month_Year"
        IID(8).strKey = "Inp_Heating.Energy_Cost"
        IID(9).strKey = "Inp_Heating.Cop"
        IID(10).strKey = "Inp_Cooling.In_Temp"
        IID(11).strKey = "Inp_Cooling.Out_Temp"
        IID(12).strKey = "Inp_Cooling.In_RH"
        IID(13).strKey = "Inp_Cooling.Out_RH"
        IID(14).strKey = "Inp_Cooling.Hour_Day"
        IID(15).strKey = "Inp_Cooling.Day_Month"
        IID(16).strKey = "Inp_Cooling.Month_Year"
        IID(17).strKey = "Inp_Cooling.Energy_Cost"
        IID(18).strKey = "Inp_Cooling.Cop"
        IID(19).strKey = "G_Cal_SSP"
        IID(20).strKey = "G_PowerSupply"
        IID(21).strKey = "Def_Hz"

        Read_INI(strFileName, strForm, "")

        ' A key with an empty value is skipped, so the global keeps its current value rather than
        ' being zeroed.
        If IID(1).strValue <> vbNullString Then Inp_Heating.In_Temp = mToDouble(IID(1).strValue)
        If IID(2).strValue <> vbNullString Then Inp_Heating.Out_Temp = mToDouble(IID(2).strValue)
        If IID(3).strValue <> vbNullString Then Inp_Heating.In_RH = mToDouble(IID(3).strValue)
        If IID(4).strValue <> vbNullString Then Inp_Heating.Out_RH = mToDouble(IID(4).strValue)
        ' Hour, day and month counts are parsed as integers; the other numeric keys are parsed as
        ' doubles.
        If IID(5).strValue <> vbNullString Then Inp_Heating.Hour_Day = mToInteger(IID(5).strValue)
        If IID(6).strValue <> vbNullString Then Inp_Heating.Day_Month = mToInteger(IID(6).strValue)
        If IID(7).strValue <> vbNullString Then Inp_Heating.Month_Year = mToInteger(IID(7).strValue)
        If IID(8).strValue <> vbNullString Then Inp_Heating.Energy_Cost = mToDouble(IID(8).strValue)
        If IID(9).strValue <> vbNullString Then Inp_Heating.Cop = mToDouble(IID(9).strValue)
        If IID(10).strValue <> vbNullString Then Inp_Cooling.In_Temp = mToDouble(IID(10).strValue)
        If IID(11).strValue <> vbNullString Then Inp_Cooling.Out_Temp = mToDouble(IID(11).strValue)
        If IID(12).strValue <> vbNullString Then Inp_Cooling.In_RH = mToDouble(IID(12).strValue)
        If IID(13).strValue <> vbNullString Then Inp_Cooling.Out_RH = mToDouble(IID(13).strValue)
        If IID(14).strValue <> vbNullString Then Inp_Cooling.Hour_Day = mToInteger(IID(14).strValue)
        If IID(15).strValue <> vbNullString Then Inp_Cooling.Day_Month = mToInteger(IID(15).strValue)
        If IID(16).strValue <> vbNullString Then Inp_Cooling.Month_Year = mToInteger(IID(16).strValue)
        If IID(17).strValue <> vbNullString Then Inp_Cooling.Energy_Cost = mToDouble(IID(17).strValue)
        If IID(18).strValue <> vbNullString Then Inp_Cooling.Cop = mToDouble(IID(18).strValue)
        If IID(19).strValue <> vbNullString Then G_Cal_SSP = mToDouble(IID(19).strValue)
        ' Power supply and frequency are copied as raw strings, with no parsing.
        If IID(20).strValue <> vbNullString Then Def_PowerSupply = IID(20).strValue
        If IID(21).strValue <> vbNullString Then Def_Hz = IID(21).strValue

        ' The first key acts as a marker: display setup and clearing G_Change happen only when
        ' In_Temp was present in the file.
        if IID(1).strValue <> vbNullString then
            '前面表示の設定
            Get_Setting_DEF(False)
            G_Change = 0
        end if
    End Sub
    Private Sub Form8_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' Starts at 1, the OK result, so with G_ProgramMode = 0 no confirmation appears and
        ' closing proceeds.
        Dim result As Short = 1
        If G_ProgramMode <> 0 Then
        ' OK (1) continues closing; Cancel (2) falls through to Cancel = True.
        result = MsgBox("Stop Miralin Economical Calculation", MsgBoxStyle.Exclamation + MsgBoxStyle.OKCancel, "Confirm")
        End If
        If result = 1 Then
            If G_Change <> 0 Then
                ' Answering No skips saving but still closes, because this block is already past
                ' the result = 1 test.
                result = MsgBox("Save the settings", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirm")
                If result = MsgBoxResult.Yes Then
                    ' Save is enabled only after a file was opened, so a form with no open file
                    ' goes through Save As instead.
                    If Save.Enabled Then
                        Save_Click(Save, New System.EventArgs())
                    Else
                        Saveas_Click(Saveas, New System.EventArgs())
                    End If
                End If
            End If
            ' Closing this form also closes Form4 and Form9.
            Form4.Close()
			Form9.Close()
		Else
			Cancel = True
		End If
        'サイズをINIファイルに保存
		Save_SettingIni("Form8")
		Save_SizeIni("Form8", Height, Width)
		eventArgs.Cancel = Cancel
		' ChangeForm(Nothing) runs only when the close really proceeds.
		If Cancel = False Then ChangeForm(Nothing)
	End Sub
    Private Sub Save_SettingIni(ByRef strForm As String)
        Dim strFileName As String
        ' Keys and order match Read_SettingIni so each value round-trips; numbers are written with
        ' ToString in the current culture.
        ReDim IID(21)
        strFileName = MePath & "Def.ini"

        'INIファイルから書き込む
        'Key,Value

        IID(1).strKey = "Inp_Heating.In_Temp"
        IID(1).strValue = Inp_Heating.In_Temp.ToString()
        IID(2).strKey = "Inp_Heating.Out_Temp"
        IID(2).strValue = Inp_Heating.Out_Temp.ToString()
        IID(3).strKey = "Inp_Heating.In_RH"
        IID(3).strValue = Inp_Heating.In_RH.ToString()
        IID(4).strKey = "Inp_Heating.Out_RH"
        IID(4).strValue = Inp_Heating.Out_RH.ToString()
        IID(5).strKey = "Inp_Heating.Hour_Day"
        IID(5).strValue = Inp_Heating.Hour_Day.ToString()
        IID(6).strKey = "Inp_Heating.Day_Month"
        IID(6).strValue = Inp_Heating.Day_Month.ToString()
        IID(7).strKey = "Inp_Heating.Month_Year"
        IID(7).strValue = Inp_Heating.Month_Year.ToString()
        IID(8).strKey = "Inp_Heating.Energy_Cost"
        IID(8).strValue = Inp_Heating.Energy_Cost.ToString()
        IID(9).strKey = "Inp_Heating.Cop"
        IID(9).strValue = Inp_Heating.Cop.ToString()
        IID(10).strKey = "Inp_Cooling.In_Temp"
        IID(10).strValue = Inp_Cooling.In_Temp.ToString()
        IID(11).strKey = "Inp_Cooling.Out_Temp"
        IID(11).strValue = Inp_Cooling.Out_Temp.ToString()
        IID(12).strKey = "Inp_Cooling.In_RH"
        IID(12).strValue = Inp_Cooling.In_RH.ToString()
        IID(13).strKey = "Inp_Cooling.Out_RH"
        IID(13).strValue = Inp_Cooling.Out_RH.ToString()
        IID(14).strKey = "Inp_Cooling.Hour_Day"
        IID(14).strValue = Inp_Cooling.Hour_Day.ToString()
        IID(15).strKey = "Inp_Cooling.Day_Month"
        IID(15).strValue = Inp_Cooling.Day_Month.ToString()
        IID(16).strKey = "Inp_Cooling.Month_Year"
        IID(16).strValue = Inp_Cooling.Month_Year.ToString()
        IID(17).strKey = "Inp_Cooling.Energy_Cost"
        IID(17).strValue = Inp_Cooling.Energy_Cost.ToString()
        IID(18).strKey = "Inp_Cooling.Cop"
        IID(18).strValue = Inp_Cooling.Cop.ToString()
        IID(19).strKey = "G_Cal_SSP"
        IID(19).strValue = G_Cal_SSP.ToString()
        IID(20).strKey = "G_PowerSupply"
        ' The G_PowerSupply key takes G_Sele_PowerSupply, while Read_SettingIni loads that key
        ' into Def_PowerSupply; Data_Open empties G_Sele_PowerSupply.
        IID(20).strValue = G_Sele_PowerSupply
        IID(21).strKey = "Def_Hz"
        IID(21).strValue = Def_Hz

        Write_INI(strFileName, strForm)

    End Sub
    Private Sub Form8_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
    End Sub
    Private Sub ctlGraphicSpin1_Change(ByVal Sender As Object, ByVal e As System.EventArgs) _
	Handles _ctlGraphicSpin1_1.Change, _ctlGraphicSpin1_2.Change, _ctlGraphicSpin1_3.Change, _ctlGraphicSpin1_4.Change, _ctlGraphicSpin1_5.Change, _ctlGraphicSpin1_6.Change, _ctlGraphicSpin1_7.Change, _ctlGraphicSpin1_8.Change, _ctlGraphicSpin1_9.Change, _ctlGraphicSpin1_10.Change, _ctlGraphicSpin1_11.Change, _ctlGraphicSpin1_12.Change, _ctlGraphicSpin1_13.Change, _ctlGraphicSpin1_14.Change, _ctlGraphicSpin1_15.Change, _ctlGraphicSpin1_16.Change, _ctlGraphicSpin1_17.Change, _ctlGraphicSpin1_18.Change, _ctlGraphicSpin1_19.Change, _ctlGraphicSpin1_20.Change
        ' A negative index means the sender is not in ctlGraphicSpin1, and the event is ignored.
        Dim Index As Short = G_Cah.GetIndex(ctlGraphicSpin1, Sender)
		If Index < 0 Then Exit Sub
        mForm8GraphicSpin_Change(Index)
    End Sub
	Public Sub mForm8GraphicSpin_Change(ByRef Index As Short)
		If Index < 0 Then Exit Sub
        If Index = 2 Or Index = 3 Or Index = 4 _
            Or Index = 5 Or Index = 14 Or Index = 15 _
            Or Index = 16 Or Index = 17 Or Index = 18 _
            Or Index = 19 Then
            ' These spins hold tenths, e.g. pValue 235 shows as 23.5.
            Text1(Index).Text = (mToDouble(ctlGraphicSpin1(Index).pValue) / 10).ToString()
        ElseIf Index = 12 Or Index = 13 Then
            ' Hundredths, e.g. pValue 235 shows as 2.35.
            Text1(Index).Text = (mToDouble(ctlGraphicSpin1(Index).pValue) / 100).ToString()
        ElseIf Index = 1 Then
            ' The divisor for spin 1 depends on GT_Pressure: when it is 2, pValue 1013 shows
            ' 1.013; otherwise it shows 101.3.
            If GT_Pressure = 2 Then
                Text1(Index).Text = (mToDouble(ctlGraphicSpin1(Index).pValue) / 1000).ToString()
            Else
                Text1(Index).Text = (mToDouble(ctlGraphicSpin1(Index).pValue) / 10).ToString()
            End If
        Else
            ' All other indices are shown unscaled.
            Text1(Index).Text = mToNullString(ctlGraphicSpin1(Index).pValue)
        End If
        ' Text1_LeaveEvent runs only after G_Start, so spin changes made before then only update
        ' the text.
        If G_Start Then
            Text1_LeaveEvent(Text1(Index))
        End If
    End Sub

    Private Sub ctlModel_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles _ctlModel_0.Click, _ctlModel_1.Click
        Dim Index As Short
        Dim i As Short
        Index = G_Cah.GetIndex(ctlModel, Sender)
        ' Marked as changed before the index check, so even an unmatched sender sets G_Change.
        G_Change = -1
        If Index < 0 Then Exit Sub
        Select Case Index
            Case 0
                ' SetNotch is called after G_Cal_Model is updated; a notch pick only stores
                ' G_Cal_Notch.
                G_Cal_Model = ctlModel(0).pList(ctlModel(0).pListIndex)
                SetNotch()
            Case 1
                G_Cal_Notch = ctlModel(1).pList(ctlModel(1).pListIndex)
        End Select

        ' Defaults: Text1(0) read-only and the notch input row visible, unless the matching unit
        ' below says otherwise.
        Text1(0).ReadOnly = True
        Text1(1).Visible = True
        ctlGraphicSpin1(1).Visible = True
        ' Finds the first Unit_Data entry, from 0 to Unit_Data_Max, whose Hz equals Def_Hz or is
        ' "*", whose voltage equals Def_PowerSupply as a number, and whose model equals the
        ' trimmed G_Cal_Model. An empty Notch on that entry unlocks Text1(0) and hides Text1(1)
        ' and spin 1. The search stops at the first match either way.
        For i = 0 To Unit_Data_Max
            If (Unit_Data(i).Hz = Def_Hz Or Unit_Data(i).Hz = "*") And _
                Unit_Data(i).PowerSupplyV = mToDouble(Def_PowerSupply) And _
                Unit_Data(i).Model = Trim(G_Cal_Model) Then
                If Unit_Data(i).Notch = vbNullString Then
                    Text1(0).ReadOnly = False
                    Text1(1).Visible = False
                    ctlGraphicSpin1(1).Visible = False
                End If
                Exit For
            End If
        Next
        ' Recalculates and then refreshes the three dependent forms, in this order.
        If G_Start Then
            LossCal_Caluculation()
            Form8_Change()
            Form9_Change()
            Form10_Change()
        End If
    End Sub
    Public Sub New_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles New_Renamed.Click
		Init_Form()
	End Sub
	Public Sub Open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Open.Click
		Dim FileName As String
		m_strFilter = "Miralinﾌｧｲﾙ (*.cal)|*.cal|全てのﾌｧｲﾙ (*.*)|*.*"
		m_strDefaultExt = My.Application.Info.DirectoryPath
		m_lngFlags = &H1004
		ShowFileDialog(1)
		' DoEvents lets pending window messages run after the dialog closes, before the file is
		' read.
		System.Windows.Forms.Application.DoEvents()
		FileName = Trim(m_strFileName)
		' An empty name after trimming loads nothing and leaves Save disabled.
		If FileName <> vbNullString Then
			Data_Open(FileName)
            ' Later Save clicks reuse m_strFileName without showing a dialog.
            Save.Enabled = True
		End If
	End Sub
	Public Sub Price_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Price.Click
		' Form7 is modal, so recalculation runs only after it closes.
		Form7.ShowDialog()
		If G_Start Then
			LossCal_Caluculation()
			Form8_Change()
			Form9_Change()
			Form10_Change()
		End If
	End Sub
	Public Sub Print_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Print_Renamed.Click
		' Print reuses the handler for button 0 and passes Nothing as event arguments.
		ctlGraphicButton1_Click(ctlGraphicButton1(0), Nothing)
	End Sub
	Public Sub Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save.Click
		Dim FileName As String
		FileName = Trim(m_strFileName)
		If FileName <> vbNullString Then
			' The extension is rebuilt by appending "cal" to the result of Get_FileName in mode 3.
			FileName = Get_FileName(FileName, 3) & "cal"
			Data_Save(FileName)
		End If
	End Sub
	Private Sub Data_Save(ByRef SaveFName As String)
        Dim Flen As Short
        Flen = FreeFile()
        ' Opening in Output mode and closing empties any existing file; Random mode alone would
        ' leave trailing bytes from a longer earlier save.
        FileOpen(Flen, SaveFName, OpenMode.Output)
        FileClose(Flen)

        FileOpen(Flen, SaveFName, OpenMode.Random, OpenAccess.Default, OpenShare.Default, mlngRecordLen)

        tmpModelName = G_Cal_Model
        tmpNotchName = G_Cal_Notch
        tmpHz = Def_Hz
        tmpPowerSupply = Def_PowerSupply

        ' No record numbers are given, so each value goes to the next position. Data_Open reads in
        ' exactly this order, and any change here must be mirrored there.
        FilePut(Flen, GT_Temperature)
        FilePut(Flen, GT_Pressure)
        FilePut(Flen, GT_Airflow)
        FilePut(Flen, GT_Enthalpy)
        FilePut(Flen, Inp_Heating)
        FilePut(Flen, Inp_Cooling)
        FilePut(Flen, tmpModelName)
        FilePut(Flen, tmpNotchName)
        FilePut(Flen, G_Cal_UnitQ)
        FilePut(Flen, G_Cal_SSP)
        FilePut(Flen, G_Cal_Bonus)
        FilePut(Flen, tmpHz)
        FilePut(Flen, tmpPowerSupply)
        FileClose(Flen)
		' A completed save clears the unsaved-changes flag that FormClosing checks.
		G_Change = 0
	End Sub
	Private Sub Data_Open(ByRef OpenFName As String)
		Dim Flen As Short
		Dim ret As Boolean
		Dim i As Short
		Dim tmpInp_HeaTing As Caluculation_InPutDEF
		Dim tmpInp_Cooling As Caluculation_InPutDEF
        Dim tmpTemperature As Short
        Dim tmpPressure As Short
        Dim tmpGT_Airflow As Short
        Dim tmpGT_Enthalpy As Short
        Dim tmpG_Cal_UnitQ As Short
        Dim tmpG_Cal_SSP As Double
        Dim tmpG_Cal_Bonus As Decimal


		Flen = FreeFile()
		FileOpen(Flen, OpenFName, OpenMode.Random, OpenAccess.Default, OpenShare.Default, mlngRecordLen)
		Try
			' Everything is read into locals first, so a read error leaves the calculation globals
			' unchanged.
			FileGet(Flen, tmpTemperature)
			FileGet(Flen, tmpPressure)
            FileGet(Flen, tmpGT_Airflow)
            FileGet(Flen, tmpGT_Enthalpy)
            FileGet(Flen, tmpInp_HeaTing)
			FileGet(Flen, tmpInp_Cooling)
            FileGet(Flen, tmpModelName)
            FileGet(Flen, tmpNotchName)
            FileGet(Flen, tmpG_Cal_UnitQ)
            FileGet(Flen, tmpG_Cal_SSP)
            FileGet(Flen, tmpG_Cal_Bonus)
            FileGet(Flen, tmpHz)
            FileGet(Flen, tmpPowerSupply)
        Catch ex As Exception
			MsgBox("Cannot Open The File", MsgBoxStyle.Exclamation)
			Exit Sub
		Finally
			FileClose(Flen)
		End Try

        ret = False
        ' The file is accepted only if its frequency and voltage pair matches a gtpPowerSupply
        ' entry from index 1 upward; otherwise it is rejected like an unreadable file.
        For i = 1 To UBound(gtpPowerSupply)
            If gtpPowerSupply(i).strHz = ctlGraphicCombo.Converter.mToNullString(tmpHz).Trim() AndAlso
                    gtpPowerSupply(i).strVoltage = ctlGraphicCombo.Converter.mToNullString(tmpPowerSupply).Trim() Then
                ret = True
                Exit For
            End If
        Next

        If ret = False Then
            MsgBox("Cannot Open The File", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Unit selections read from the file go into the W_ variables.
            W_Temperature = tmpTemperature
            W_Pressure = tmpPressure
            W_Airflow = tmpGT_Airflow
            W_Enthalpy = tmpGT_Enthalpy
            Inp_Heating = tmpInp_HeaTing
            Inp_Cooling = tmpInp_Cooling
            G_Cal_Model = ctlGraphicCombo.Converter.mToNullString(tmpModelName).Trim()
            G_Cal_Notch = ctlGraphicCombo.Converter.mToNullString(tmpNotchName).Trim()
            G_Cal_UnitQ = tmpG_Cal_UnitQ
            G_Cal_SSP = tmpG_Cal_SSP
            G_Cal_Bonus = tmpG_Cal_Bonus
            Def_Hz = ctlGraphicCombo.Converter.mToNullString(tmpHz).Trim()
            Def_PowerSupply = ctlGraphicCombo.Converter.mToNullString(tmpPowerSupply).Trim()

            ' Current frequency and supply selections are cleared before Get_Setting_DEF(True)
            ' rebuilds the display.
            G_Sele_Frequency = ""
            G_Sele_PowerSupply = ""
            '前面表示の設定
            Get_Setting_DEF(True)
            Change_Flg = 0
            G_Change = 0
        End If
	End Sub
End Class
