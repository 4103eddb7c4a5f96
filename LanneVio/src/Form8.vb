' Form8 is the economic-calculation input screen. It gathers values through an index-addressed set
' of spin controls, a power-supply combo and two lists (ctlModel(0) for models, ctlModel(1) for
' notches), all kept in shared globals. Form8_Load builds the control arrays and fills the
' power-supply combo. Init_Form sets each spin's range before its value, applies defaults and then
' stored selections (G_Sele_*), and ends by running LossCal_Caluculation and refreshing Form8,
' Form9 and Form10. The frequency combo sets Def_Hz and Def_PowerSupply, which Model_Disp and
' SetNotch use to filter Unit_Data.
Partial Class Form8
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region

    Public Property pShowDialog() As Boolean
        Get
            pShowDialog = mvarShowDialog
        End Get
        Set(ByVal Value As Boolean)
            mvarShowDialog = Value
        End Set
    End Property

    ''' <summary>
    ''' Copies each designer control into its indexed array so handlers can reach it by number.
    ''' Slots set to Nothing have no control, so member access on them raises a
    ''' NullReferenceException. Form8_Load calls this before anything indexes the arrays, and every
    ''' later routine depends on that order.
    ''' </summary>
    Public Sub InitializeControlArray()
        lblEnthalpy(0) = _lblEnthalpy_0
        lblEnthalpy(1) = _lblEnthalpy_1
        lblEnthalpy(2) = _lblEnthalpy_2
        lblEnthalpy(3) = _lblEnthalpy_3
        Text1(0) = _Text1_0
        Text1(1) = _Text1_1
        Text1(2) = _Text1_2
        Text1(3) = _Text1_3
        Text1(4) = _Text1_4
        Text1(5) = _Text1_5
        Text1(6) = _Text1_6
        Text1(7) = _Text1_7
        Text1(8) = _Text1_8
        Text1(9) = _Text1_9
        Text1(10) = _Text1_10
        Text1(11) = _Text1_11
        Text1(12) = _Text1_12
        Text1(13) = _Text1_13
        Text1(14) = _Text1_14
        Text1(15) = _Text1_15
        Text1(16) = _Text1_16
        Text1(17) = _Text1_17
        Text1(18) = _Text1_18
        Text1(19) = _Text1_19
        Text1(20) = _Text1_20
        Picture1(0) = _Picture1_0
        Picture1(1) = _Picture1_1
        Label5(0) = _Label5_0
        Label5(1) = Nothing
        Label5(2) = Nothing
        Label5(3) = _Label5_3
        Label4(0) = _Label4_0
        Label4(1) = Nothing
        Label4(2) = _Label4_2
        Label4(3) = Nothing
        Label4(4) = _Label4_4
        Label4(5) = Nothing
        Label4(6) = _Label4_6
        Label4(7) = Nothing
        Label4(8) = _Label4_8
        Label4(9) = Nothing
        Label4(10) = _Label4_10
        Label4(11) = Nothing
        Label4(12) = _Label4_12
        Label3(0) = _Label3_0
        Label3(1) = _Label3_1
        Label3(2) = _Label3_2
        Label3(3) = Nothing
        Label3(4) = Nothing
        Label3(5) = Nothing
        Label3(6) = Nothing
        Label3(7) = Nothing
        Label3(8) = Nothing
        Label3(9) = Nothing
        Label3(10) = Nothing
        Label3(11) = Nothing
        Label3(12) = Nothing
        Label3(13) = Nothing
        Label3(14) = _Label3_14
        Label3(15) = _Label3_15
        Label3(16) = _Label3_16
        Label3(17) = _Label3_17
        Label3(18) = _Label3_18
        Label3(19) = _Label3_19
        Label3(20) = _Label3_20
        Label3(21) = _Label3_21
        Label3(22) = _Label3_22
        Label3(23) = _Label3_23
        Label3(24) = _Label3_24
        Label3(25) = _Label3_25
        Label3(26) = _Label3_26
        Label3(27) = _Label3_27
        Label3(28) = _Label3_28
        Label3(29) = _Label3_29
        Label3(30) = _Label3_30
        Label3(31) = _Label3_31
        Label3(32) = _Label3_32
        Label3(33) = _Label3_33
        Label2(0) = _Label2_0
        Label2(1) = _Label2_1
        Label2(2) = _Label2_2
        Label2(3) = _Label2_3
        Label2(4) = _Label2_4
        Label2(5) = Nothing
        Label2(6) = _Label2_6
        Label2(7) = _Label2_7
        Label2(8) = _Label2_8
        ' Only Label17(9) holds a control, so every lower slot of Label17 is empty.
        Label17(0) = Nothing
        Label17(1) = Nothing
        Label17(2) = Nothing
        Label17(3) = Nothing
        Label17(4) = Nothing
        Label17(5) = Nothing
        Label17(6) = Nothing
        Label17(7) = Nothing
        Label17(8) = Nothing
        Label17(9) = _Label17_9
        Label13(0) = _Label13_0
        Label13(1) = _Label13_1
        Label13(2) = _Label13_2
        Label13(3) = _Label13_3
        Label13(4) = _Label13_4
        Label13(5) = _Label13_5
        Label13(6) = _Label13_6
        Label13(7) = Nothing
        Label13(8) = _Label13_8
        Frequency(0) = _Frequency_0
        Label1(0) = _Label1_0
        Label1(1) = _Label1_1
        Label1(2) = _Label1_2
        Label1(3) = _Label1_3
        Label1(4) = _Label1_4
        Label1(5) = _Label1_5
        Label1(6) = _Label1_6
        Label1(7) = _Label1_7
        Label1(8) = _Label1_8
        Label1(9) = _Label1_9
        Label1(10) = _Label1_10
        Label1(11) = _Label1_11
        Label1(12) = _Label1_12
        Label1(13) = _Label1_13
        Label1(14) = _Label1_14
        Label1(15) = _Label1_15
        Label1(16) = _Label1_16
        Label1(17) = _Label1_17
        Label1(18) = _Label1_18
        Label1(19) = _Label1_19
        Label1(20) = _Label1_20
        Label1(21) = _Label1_21
        Label1(22) = _Label1_22
        Label1(23) = _Label1_23
        Label1(24) = _Label1_24
        Label1(25) = _Label1_25
        Label1(26) = _Label1_26
        Label1(27) = _Label1_27
        Label1(28) = _Label1_28
        Label1(29) = _Label1_29
        Label1(30) = _Label1_30
        Label1(31) = _Label1_31
        Label1(32) = _Label1_32
        Label1(33) = _Label1_33
        Label1(34) = _Label1_34
        ctlModel(0) = _ctlModel_0
        ctlModel(1) = _ctlModel_1
        ctlGraphicButton1(0) = _ctlGraphicButton1_0
        ctlGraphicButton1(1) = _ctlGraphicButton1_1
        ctlGraphicButton1(2) = _ctlGraphicButton1_2
        ctlGraphicButton1(3) = _ctlGraphicButton1_3
        ' Slot 0 is empty, and Init_Form only uses spins 1 to 20, so slot 0 is never touched
        ' there.
        ctlGraphicSpin1(0) = Nothing
        ctlGraphicSpin1(1) = _ctlGraphicSpin1_1
        ctlGraphicSpin1(2) = _ctlGraphicSpin1_2
        ctlGraphicSpin1(3) = _ctlGraphicSpin1_3
        ctlGraphicSpin1(4) = _ctlGraphicSpin1_4
        ctlGraphicSpin1(5) = _ctlGraphicSpin1_5
        ctlGraphicSpin1(6) = _ctlGraphicSpin1_6
        ctlGraphicSpin1(7) = _ctlGraphicSpin1_7
        ctlGraphicSpin1(8) = _ctlGraphicSpin1_8
        ctlGraphicSpin1(9) = _ctlGraphicSpin1_9
        ctlGraphicSpin1(10) = _ctlGraphicSpin1_10
        ctlGraphicSpin1(11) = _ctlGraphicSpin1_11
        ctlGraphicSpin1(12) = _ctlGraphicSpin1_12
        ctlGraphicSpin1(13) = _ctlGraphicSpin1_13
        ctlGraphicSpin1(14) = _ctlGraphicSpin1_14
        ctlGraphicSpin1(15) = _ctlGraphicSpin1_15
        ctlGraphicSpin1(16) = _ctlGraphicSpin1_16
        ctlGraphicSpin1(17) = _ctlGraphicSpin1_17
        ctlGraphicSpin1(18) = _ctlGraphicSpin1_18
        ctlGraphicSpin1(19) = _ctlGraphicSpin1_19
        ctlGraphicSpin1(20) = _ctlGraphicSpin1_20
    End Sub


    '画面設定
    '引数    :なし
    '機能説明:画面上の処理
    Private Sub Init_Form()
        ' Save starts disabled when the screen is initialised.
        Save.Enabled = False

        Dim intWork As Short

        ' Every spin gets its pMin and pMax before any pValue is assigned below, so each default
        ' is set against its final range.
        ctlGraphicSpin1(1).pMin = 0
        ctlGraphicSpin1(1).pMax = 4000
        '室内設定温度
        ctlGraphicSpin1(2).pMin = -250
        ctlGraphicSpin1(2).pMax = 500
        ctlGraphicSpin1(3).pMin = -250
        ctlGraphicSpin1(3).pMax = 500
        '外気側風量
        ctlGraphicSpin1(4).pMin = 0
        ctlGraphicSpin1(4).pMax = 1000
        '還気側風量
        ctlGraphicSpin1(5).pMin = 0
        ctlGraphicSpin1(5).pMax = 1000
        ctlGraphicSpin1(6).pMin = 0
        ctlGraphicSpin1(6).pMax = 24
        ctlGraphicSpin1(7).pMin = 0
        ctlGraphicSpin1(7).pMax = 24
        '日数設定
        ctlGraphicSpin1(8).pMin = 0
        ctlGraphicSpin1(8).pMax = 31
        '日数設定
        ctlGraphicSpin1(9).pMin = 0
        ctlGraphicSpin1(9).pMax = 31
        '月数設定
        ctlGraphicSpin1(10).pMin = 0
        ctlGraphicSpin1(10).pMax = 12
        '月数設定
        ctlGraphicSpin1(11).pMin = 0
        ctlGraphicSpin1(11).pMax = 12
        '年数設定
        ctlGraphicSpin1(12).pMin = 0
        ctlGraphicSpin1(12).pMax = &H7FFF
        '年数設定
        ctlGraphicSpin1(13).pMin = 0
        ctlGraphicSpin1(13).pMax = &H7FFF
        ctlGraphicSpin1(14).pMin = 15
        ctlGraphicSpin1(14).pMax = 50
        ctlGraphicSpin1(15).pMin = 15
        ctlGraphicSpin1(15).pMax = 50
        '最低外気温度
        ctlGraphicSpin1(16).pMin = -250
        ctlGraphicSpin1(16).pMax = 500
        '最高給気温度
        ctlGraphicSpin1(17).pMin = -250
        ctlGraphicSpin1(17).pMax = 500
        '最低エンタルピー
        ctlGraphicSpin1(18).pMin = 0
        ctlGraphicSpin1(18).pMax = 1000
        '最高エンタルピー
        ctlGraphicSpin1(19).pMin = 0
        ctlGraphicSpin1(19).pMax = 1000
        '同時換気量
        ctlGraphicSpin1(20).pMin = 1
        ctlGraphicSpin1(20).pMax = 100

        ' Clamps the stored G_Sele_UnitQ into the spin's 1 to 100 range via Text1(20). For
        ' example, 0 gives "1", 150 gives "100" and 40 stays "40". The spin value is then taken
        ' from that text, and G_Cal_UnitQ is read back from the spin after its change handler
        ' runs.
        If Converter2.mToDouble(ctlGraphicSpin1(20).pMin) > G_Sele_UnitQ Then
            Text1(20).Text = Converter2.mToNullString(ctlGraphicSpin1(20).pMin)
        ElseIf Converter2.mToDouble(ctlGraphicSpin1(20).pMax) < G_Sele_UnitQ Then
            Text1(20).Text = Converter2.mToNullString(ctlGraphicSpin1(20).pMax)
        Else
            Text1(20).Text = G_Sele_UnitQ.ToString

        End If
        ctlGraphicSpin1(20).pValue = Converter2.mToDecimal(Text1(20).Text)

        Call mForm8GraphicSpin_Change(20)
        G_Cal_UnitQ = Converter2.mToDecimal(ctlGraphicSpin1(20).pValue)

        ' Saves the four GT_ unit settings and sets them to 0, so the hard-coded defaults and the
        ' Tani_Change(…, False, False) calls below run with all four at 0. After they are
        ' restored, Tani_Change is called again with True only for the settings that were nonzero.
        Dim X09 As Short
        Dim X08 As Short
        Dim X07 As Short
        Dim X06 As Short
        X09 = GT_Temperature
        X08 = GT_Pressure
        X07 = GT_Airflow
        X06 = GT_Enthalpy
        GT_Temperature = 0
        GT_Pressure = 0
        GT_Airflow = 0
        GT_Enthalpy = 0

        ' Each default assignment is followed by an explicit mForm8GraphicSpin_Change call with
        ' the same index. That way the handler's work runs for every default and not only when the
        ' user moves a spin.
        ctlGraphicSpin1(1).pValue = 1000
        Call mForm8GraphicSpin_Change(1)
        ctlGraphicSpin1(2).pValue = 200
        Call mForm8GraphicSpin_Change(2)
        ctlGraphicSpin1(3).pValue = 260
        Call mForm8GraphicSpin_Change(3)
        ctlGraphicSpin1(4).pValue = 500
        Call mForm8GraphicSpin_Change(4)
        ctlGraphicSpin1(5).pValue = 500
        Call mForm8GraphicSpin_Change(5)
        ctlGraphicSpin1(6).pValue = 10
        Call mForm8GraphicSpin_Change(6)
        ctlGraphicSpin1(7).pValue = 10
        Call mForm8GraphicSpin_Change(7)
        '日
        ctlGraphicSpin1(8).pValue = 25
        Call mForm8GraphicSpin_Change(8)
        '日
        ctlGraphicSpin1(9).pValue = 25
        Call mForm8GraphicSpin_Change(9)
        '月
        ctlGraphicSpin1(10).pValue = 4
        Call mForm8GraphicSpin_Change(10)
        '月
        ctlGraphicSpin1(11).pValue = 4
        Call mForm8GraphicSpin_Change(11)
        '年
        ctlGraphicSpin1(12).pValue = 300
        Call mForm8GraphicSpin_Change(12)
        '年
        ctlGraphicSpin1(13).pValue = 300
        Call mForm8GraphicSpin_Change(13)
        ctlGraphicSpin1(14).pValue = 20
        Call mForm8GraphicSpin_Change(14)
        ctlGraphicSpin1(15).pValue = 20
        Call mForm8GraphicSpin_Change(15)

        '最低外気温度
        ctlGraphicSpin1(16).pValue = -50
        Call mForm8GraphicSpin_Change(16)
        '最高給気温度
        ctlGraphicSpin1(17).pValue = 350
        Call mForm8GraphicSpin_Change(17)
        '最低エンタルピー
        ctlGraphicSpin1(18).pValue = 800
        Call mForm8GraphicSpin_Change(18)
        '最高エンタルピー
        ctlGraphicSpin1(19).pValue = 700
        Call mForm8GraphicSpin_Change(19)

        ' Change_Flg is set to -1 before Text1_LeaveEvent is driven by code, and Init_Form resets
        ' it to 0 at the end.
        Form9.Text1.Text = "0"
        Change_Flg = -1
        Call Text1_LeaveEvent(Text1(2))

        Call Tani_Change(0, False, False)
        Call Tani_Change(1, False, False)
        Call Tani_Change(2, False, False)
        Call Tani_Change(3, False, False)

        GT_Temperature = X09
        GT_Pressure = X08
        GT_Airflow = X07
        GT_Enthalpy = X06
        ' BK_Pressure and BK_Airflow are zeroed after the GT_ settings are restored and before any
        ' Tani_Change call with True.
        BK_Pressure = 0
        BK_Airflow = 0
        If GT_Temperature <> 0 Then Call Tani_Change(0, False, True)
        If GT_Pressure <> 0 Then Call Tani_Change(1, False, True)
        If GT_Airflow <> 0 Then Call Tani_Change(2, False, True)
        If GT_Enthalpy <> 0 Then Call Tani_Change(3, False, True)
        ' Runs after all defaults are in place, so any values it loads can override them.
        Call Read_SettingIni("Form8")
        '定風圧があった場合
        If G_Sele_SSP <> 0 Then
            ' A stored SSP is scaled by 10 into spin 1 (range 0 to 4000), so a value of 100
            ' becomes 1000. Text1(1) is then pushed through the same leave-event path used for
            ' Text1(2).
            ctlGraphicSpin1(1).pValue = G_Sele_SSP * 10
            Call mForm8GraphicSpin_Change(1)
            Change_Flg = -1
            Call Text1_LeaveEvent(Text1(1))
        End If

        '電源の設定
        If G_Sele_Frequency <> "" And G_Sele_PowerSupply <> "" Then
            ' Index 0 of gtpPowerSupply is skipped here and also when Form8_Load fills the combo.
            ' Combo position is therefore intWork - 1: a match at intWork 3 selects item 2. Exit
            ' For keeps the first entry that matches both Hz and voltage.
            For intWork = 1 To UBound(gtpPowerSupply)
                If gtpPowerSupply(intWork).strHz = G_Sele_Frequency And gtpPowerSupply(intWork).strVoltage = G_Sele_PowerSupply Then
                    ctlFrequency.pListIndex = intWork - 1
                    Exit For
                End If
            Next
        End If
        ' Falls back to the first power-supply entry only when the table has one, the combo shows
        ' no text and no frequency was stored.
        If (UBound(gtpPowerSupply) >= 1) AndAlso (ctlFrequency.pText = "" And G_Sele_Frequency = "") Then
            ctlFrequency.pText = gtpPowerSupply(1).strValue
        End If

        '機種設定
        If Trim(G_Sele_Model) <> Nothing Then
            ' The model list is rebuilt only in this branch. The loop below has no Exit For, so
            ' the last matching entry wins, and with no match the index Model_Disp chose is kept.
            Call Model_Disp()
            For intWork = 0 To ctlModel(0).pListCount - 1
                If ctlModel(0).pList(intWork) = G_Sele_Model Then
                    ctlModel(0).pListIndex = intWork
                End If
            Next
        Else
            ' No stored model: the existing list is not rebuilt, and its first entry is selected
            ' if there is one.
            If ctlModel(0).pListCount > 0 Then
                ctlModel(0).pListIndex = 0
            End If

        End If
        '消防認定
        If Trim(G_Sele_Notch) <> Nothing Then

            ' The notch list is not rebuilt here. As with models, the last match wins, and with no
            ' match the current selection is left unchanged.
            For intWork = 0 To ctlModel(1).pListCount - 1
                If ctlModel(1).pList(intWork) = G_Sele_Notch Then
                    ctlModel(1).pListIndex = intWork
                End If
            Next

        Else
            If ctlModel(1).pListCount > 0 Then
                ctlModel(1).pListIndex = 0
            End If

        End If

        ' Recalculates and refreshes the three forms once all inputs are set. Change_Flg and
        ' G_Change are then cleared so this setup does not count as a user change.
        Call LossCal_Caluculation()
        Call Form8_Change()
        Call Form9_Change()
        Call Form10_Change()
        Change_Flg = 0
        G_Change = 0


    End Sub
    ''' <summary>
    ''' Rebuilds the model list from Unit_Data rows 1 to Unit_Data_Max. A row is kept when its Hz
    ''' equals Def_Hz exactly and its PowerSupplyV equals Def_PowerSupply as a number. A row is
    ''' skipped only when its model matches the last model added, so rows A, A, B, A give A, B, A.
    ''' The first entry is selected when the list is not empty, and it stays at -1 otherwise.
    ''' </summary>
    Private Sub Model_Disp()
        Dim strModel As String
        Dim intWork As Short
        strModel = ""
        Call ctlModel(0).pClear()
        ctlModel(0).pListIndex = -1

        For intWork = 1 To Unit_Data_Max
            If strModel <> Unit_Data(intWork).Model Then
                If Def_Hz = Unit_Data(intWork).Hz Then
                    If Converter2.mToDouble(Def_PowerSupply) = Unit_Data(intWork).PowerSupplyV Then
                        Call ctlModel(0).pAddItem(Unit_Data(intWork).Model)
                        strModel = Unit_Data(intWork).Model
                    End If
                End If
            End If
        Next
        If ctlModel(0).pListCount > 0 Then
            ctlModel(0).pListIndex = 0
        End If
    End Sub
    '消防認定ノッチのセット
    Private Sub SetNotch()

        ' Fills the notch list with NotchName for rows 0 to Unit_Data_Max where the Hz equals
        ' Def_Hz or is "*", the voltage matches, the model equals the trimmed G_Cal_Model and
        ' Notch is not blank. It then selects G_Sele_Notch if present. An empty list leaves the
        ' index at -1 because neither loop runs.
        Dim D_intCount As Short
        Call ctlModel(1).pClear()
        ctlModel(1).pListIndex = -1

        For D_intCount = 0 To Unit_Data_Max
            If (Unit_Data(D_intCount).Hz = Def_Hz Or Unit_Data(D_intCount).Hz = "*") And Unit_Data(D_intCount).PowerSupplyV = Converter2.mToDouble(Def_PowerSupply) Then
                If Unit_Data(D_intCount).Model = Trim(G_Cal_Model) Then
                    If Unit_Data(D_intCount).Notch <> Nothing Then
                        Call ctlModel(1).pAddItem(Unit_Data(D_intCount).NotchName)
                    End If
                End If
            End If
        Next


        If Trim(G_Sele_Notch) <> Nothing Then
            For D_intCount = 0 To ctlModel(1).pListCount - 1
                If ctlModel(1).pList(D_intCount) = G_Sele_Notch Then
                    ctlModel(1).pListIndex = D_intCount
                    Exit For
                End If
                ' Reached only on the last pass without a match, so a stored notch that is not in
                ' the list falls back to the first entry.
                If D_intCount = ctlModel(1).pListCount - 1 Then
                    ctlModel(1).pListIndex = 0
                End If
            Next
        Else
            If ctlModel(1).pListCount > 0 Then
                ctlModel(1).pListIndex = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Derives Def_Hz and Def_PowerSupply from the selected combo position and rebuilds the model
    ''' list to match. Recalculation and the form refreshes run only when G_Start is nonzero.
    ''' </summary>
    Private Sub ctlFrequency_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles ctlFrequency.Click

        '周波数プロパティの設定
        Def_Hz = mGetSelectedHz((ctlFrequency.pListIndex))
        Def_PowerSupply = mGetSelectedPowerSuplly((ctlFrequency.pListIndex))

        Call Model_Disp()

        '起動中の場合
        If G_Start <> 0 Then
            Call LossCal_Caluculation()
            Call Form8_Change()
            Call Form9_Change()
            Call Form10_Change()

        End If

    End Sub

    ''' <summary>
    ''' G_Cah.GetIndex maps the clicked button back to its array index. Button 0 loads Form9 first
    ''' if it is not open and then prints, 1 opens the model's PDF, 2 sets G_ProgramMode to 0 and
    ''' switches to Form2, and 3 shows Form9 in front.
    ''' </summary>
    Private Sub ctlGraphicButton1_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles _ctlGraphicButton1_0.Click, _ctlGraphicButton1_1.Click, _ctlGraphicButton1_2.Click, _ctlGraphicButton1_3.Click

        Select Case CShort(G_Cah.GetIndex(ctlGraphicButton1, Sender))

            Case 0
                If blnOpenForm9 = False Then
                    Form9.PerformLoad()
                End If
                PayBack_Print()

            Case 1
                Call Database_Click()

            Case 2

                G_ProgramMode = 0
                Call ChangeForm(Form2)

            Case 3
                Form9.Visible = True
                Form9.BringToFront()

        End Select

    End Sub
    ''' <summary>
    ''' Builds the PDF path from the application folder, G_Cal_Model and G_Cal_Hz. Model X with Hz
    ''' 50 gives "X_50.PDF", and Hz "*" drops the suffix to give "X.PDF". A blank model opens
    ''' nothing, since "" also compares equal to Nothing.
    ''' </summary>
    Private Sub Database_Click()
        Dim strWork As String
        If G_Cal_Model <> Nothing Then
            If G_Cal_Hz <> "*" Then
                strWork = My.Application.Info.DirectoryPath + "\" & G_Cal_Model & "_" & G_Cal_Hz & ".PDF"
            Else
                strWork = My.Application.Info.DirectoryPath + "\" & G_Cal_Model & ".PDF"

            End If
            Call Aprication_Go(strWork)
        End If
    End Sub
    ''' <summary>
    ''' Opens Calculation.PDF from the application folder through the same Aprication_Go call that
    ''' Database_Click uses.
    ''' </summary>
    Public Sub Economical_Calculation_Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Economical_Calculation_Help.Click
        Dim strWork As String
        strWork = My.Application.Info.DirectoryPath + "\Calculation.PDF"
        Call Aprication_Go(strWork)


    End Sub
    Public Sub Exit_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Renamed.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enables double buffering on Panel1 and builds the control arrays before anything indexes
    ''' them. The power-supply combo is filled only when it is empty, so a repeated load does not
    ''' duplicate entries.
    ''' </summary>
    Private Sub Form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call mEnableDoubleBuffering(Panel1, True)
        Call InitializeControlArray()

        If ctlFrequency.pListCount = 0 Then
            Dim intWork As Integer
            'コンボボックスへのセット
            For intWork = 1 To UBound(gtpPowerSupply)
                ctlFrequency.pAddItem(Trim(gtpPowerSupply(intWork).strValue))
            Next
        End If


        ' mlngRecordLen is reset to 0 so a repeated load does not add to the old total. VB's Len
        ' on a numeric or fixed variable returns its storage size in bytes, and 20 and 15 are
        ' added as fixed widths alongside these.
        mlngRecordLen = 0
        mlngRecordLen = mlngRecordLen + Len(GT_Temperature)
        mlngRecordLen = mlngRecordLen + Len(GT_Pressure)
        mlngRecordLen = mlngRecordLen + Len(GT_Airflow)
        mlngRecordLen = mlngRecordLen + Len(GT_Enthalpy)
        mlngRecordLen = mlngRecordLen + Len(Inp_Heating)
        mlngRecordLen = mlngRecordLen + Len(Inp_Cooling)
        mlngRecordLen = mlngRecordLen + 20
        mlngRecordLen = mlngRecordLen + 15
        mlngRecordLen = mlngRecordLen + Len(G_Cal_UnitQ)
        mlngRecordLen = mlngRecordLen + Len(G_Cal_SSP)
        mlngRecordLen = mlngRecordLen + Len(G_Cal_Bonus)
        'Byte数
        mlngRecordLen = mlngRecordLen + 3
        'Long数
        mlngRecordLen = mlngRecordLen + 4

    End Sub
End Class
