''' <summary>
''' Holds the program-wide unit flags, psychrometric constants and shared scratch values, and the
''' routines that use them: unit conversions between the base units (°C, Pa, m3/h, kJ/kg) and the
''' display unit picked by the GT_ flags, plus relative humidity, dew point, wet bulb, humidity
''' ratio and enthalpy calculations. SUB_Main sets up paths, notch names, the decimal symbol and
''' every form's control arrays, then loads data and calls Global_Ini, which fills the G_K
''' coefficients the above-zero saturation formula needs. R_Humidity, Dew_Point, Wet_Temprature and
''' X_Humidity all overwrite the same module-level scratch values (G_T1, G_TT, G_K0, G_PP, G_PPS),
''' so those values only describe the latest call. Tani_Change relabels the forms and converts their
''' spin values when a unit flag changes, using the BK_ fields for the previous unit. ChangeForm
''' switches the visible form or shuts the program down, and both routines hold G_Start at 0 while
''' they work and set it to -1 afterwards.
''' </summary>
Module Module_ALL
    ''' <summary>
    ''' Tani_Change and ChangeForm set this to 0 on entry and back to -1 when they finish; SUB_Main
    ''' does the same around its Form2 setup.
    ''' </summary>
    Public G_Start As Int16                                 'Programスタートフラグ
    Public G_Change As Int16                                'コントロール呼び出し中フラグ
    Public G_RunMode As Int16                               'RunMode (1:データベースにデータが無い時 0:処理続行)
    Public G_ProgramMode As Int16                           '0:selection 1:MAX/MIN
    '単位
    Public GT_Temperature As Int16                          '単位:温度   0:℃　1:°F
    ''' <summary>
    ''' Pressure_Change and Pressure_Restore assign nothing for a value outside 0–2, so they return
    ''' 0 in that case.
    ''' </summary>
    Public GT_Pressure As Int16                             '単位:圧力   0:Pa 1:mmH2O 2:InH2O
    ''' <summary>
    ''' Airflow_Change treats any value other than 0 and 1 as CFM, while Airflow_Restore returns 0
    ''' for a value outside 0–2.
    ''' </summary>
    Public GT_Airflow As Int16                              '単位:風量   0:m3/h 1:l/s 2:CFM
    Public GT_Enthalpy As Int16                             '単位:エンタルピー  0:kJ/kg 1:kacl/kg 2:Btu/lb

    Public W_Temperature As Int16
    Public W_Pressure As Int16
    Public W_Airflow As Int16
    Public W_Enthalpy As Int16

    ''' <summary>
    ''' Tani_Change copies this into GT_Pressure for a moment, so that Pressure_Restore reads the
    ''' spin values in the unit they were shown in before the switch. It must therefore hold the
    ''' previous pressure unit whenever Tani_Change runs with isValueChange set.
    ''' </summary>
    Public BK_Pressure As Int16
    ''' <summary>
    ''' Plays the same role for airflow: Tani_Change copies it into GT_Airflow so that
    ''' Airflow_Restore turns the old display values back into m3/h.
    ''' </summary>
    Public BK_Airflow As Int16

    ''' <summary>
    ''' Get_Decimal_Sinbol fills this with the character that the current culture puts between the 0
    ''' and the 1 of 0.1.
    ''' </summary>
    Public G_Decimal_Sinbol As String                       '小数点記号

    ''' <summary>
    ''' Used as the total air pressure P in every humidity formula in this module.
    ''' </summary>
    Public Const G_Pa = 101325                              '標準大気圧 Pa
    Public Const G_C = 273.15                               '絶対零度（0°K)
    Public Const G_P0 = 101325                              '大気圧
    ''' <summary>
    ''' Relative tolerance for the bisection loops in Dew_Point and Wet_Temprature: 0.001 means the
    ''' match must be within 0.1 %.
    ''' </summary>
    Public Const G_KK = 0.001                               '相対湿度の精確度
    ''' <summary>
    ''' G_K10 to G_K16 are the coefficients of the saturation pressure expression used at or below 0
    ''' °C: exp(K10/T + K11 + K12·T + K13·T² + K14·T³ + K15·T⁴ + K16·ln T), with T in kelvin.
    ''' </summary>
    Public Const G_K10 = -5674.54
    Public Const G_K11 = 6.39252
    Public Const G_K12 = -0.00967784
    Public Const G_K13 = 0.000000622157
    Public Const G_K14 = 0.00000000207478
    Public Const G_K15 = -0.000000000000948402
    Public Const G_K16 = 4.1635
    Public G_TT                                             '飽和温度／臨介点温度
    ''' <summary>
    ''' Absolute temperature in kelvin (°C + G_C) of the latest evaluation. It is declared without a
    ''' type, so it is an Object and all arithmetic on it is late bound.
    ''' </summary>
    Public G_T1
    ''' <summary>
    ''' Saturation vapour pressure in Pa from the latest evaluation, overwritten by every humidity
    ''' function. Dew_Point reads it right after calling R_Humidity.
    ''' </summary>
    Public G_PPS
    ''' <summary>
    ''' Running sum of G_K(i)·(1 − G_TT)^(i − 1) for i = 2 to 6, rebuilt from 0 on each above-zero
    ''' evaluation.
    ''' </summary>
    Public G_K0

    ''' <summary>
    ''' Indices 0 to 10; the formulas read only indices 2 to 10. Global_Ini must fill them before
    ''' any function takes its above-zero branch.
    ''' </summary>
    Public G_K(10) As Double                                '係数K1～K9

    ''' <summary>
    ''' The exponential factor of the above-zero formula; the saturation pressure is 22120000 times
    ''' this value.
    ''' </summary>
    Public G_PP As Double                                   '飽和水蒸気圧係数
    ''' <summary>
    ''' X_Humidity stores its SSTD argument here before using it.
    ''' </summary>
    Public G_F As Double                                    '飽和空気の修正係数
    ''' <summary>
    ''' Dew_Point and Wet_Temprature store XSTD / 1000 here. R_Humidity declares a local with the
    ''' same name, so it leaves this field untouched.
    ''' </summary>
    Public G_XS As Double                                   '絶対湿度kg/kg(小数値)

    ''' <summary>
    ''' SettingNotchName fills four texts here, indexed by notch codes 0 to 3 in the same order
    ''' Get_NotchName uses.
    ''' </summary>
    Public gstrNotchName As String()                        'ノッチ名称

    '　コントロール配列
    Public G_Cah As ControlArrayHelper

    '----------------------------------------------------------------------------
    '機能      :風量をm3/h単位に変換(常にm3/hで処理する)
    '
    '引数      :Airflow   :Double = 風量
    '
    '返り値    :Double     = 変換後風量
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Airflow_Change(ByRef Airflow As Double) As Double
        ' The conversion runs from m3/h into the display unit picked by GT_Airflow, and
        ' Airflow_Restore is its inverse. Example with GT_Airflow = 1: 360 m3/h / 3600 × 1000 =
        ' 100 l/s.
        If GT_Airflow = 0 Then
            Airflow_Change = Airflow                        'm3/h
        ElseIf GT_Airflow = 1 Then
            Airflow_Change = (Airflow / 3600) * 1000        'l/s
        Else
            ' Dividing by 60 gives m3 per minute, and 35.3147 cubic feet per m3 then gives CFM, so
            ' 600 m3/h becomes about 353.1 CFM. Any GT_Airflow value other than 0 or 1 lands here.
            Airflow_Change = (Airflow / 60) * 35.31467011169671        'CFM
        End If
    End Function
    '----------------------------------------------------------------------------
    '機能      :風量をm3/h単位に変換(常にm3/hで処理する)
    '
    '引数      :Airflow   :Double = 風量
    '
    '返り値    :Double     = 変換後風量
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Airflow_Restore(ByRef Airflow As Double) As Double
        ' Turns a display-unit airflow back into m3/h. Example: 100 l/s / 1000 × 3600 = 360 m3/h.
        ' A GT_Airflow value outside 0–2 assigns nothing, so the result is 0.
        If GT_Airflow = 0 Then
            Airflow_Restore = Airflow                       'm3/h
        ElseIf GT_Airflow = 1 Then
            Airflow_Restore = (Airflow / 1000) * 3600       'l/s
        ElseIf GT_Airflow = 2 Then
            ' Undoes the CFM conversion: 353.1 CFM × 60 / 35.3147 gives about 600 m3/h.
            Airflow_Restore = (Airflow * 60) / 35.31467011169671       'CFM
        End If
    End Function
    '----------------------------------------------------------------------------
    '機能      :数字以外を削除する
    '
    '引数      :Str1    :String  = 入力文字
    '          :Str2    :String  = 数字以外の文字
    '
    '返り値    :Str1    :String  = 変換後文字
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Sub StringConv(ByRef Str1 As String, Str2 As String, Str3 As String)
' Overwrites each occurrence of Str2 in Str1 with Str3. Each pass searches again from the start of
' the string, so the loop ends only once Str2 no longer occurs in Str1.
Restart:
        Dim dblTemp As Int16

        ' InStr returns the 1-based position of the first match, or 0 when there is none, and 0
        ' ends the routine.
        dblTemp = InStr(Str1, Str2)
        If IsDBNull(dblTemp) Or dblTemp = 0 Then Exit Sub
        ' The Mid statement overwrites at most Len(Str3) characters from the match onward and
        ' never changes Str1's length. Because Str1 is ByRef, the caller's string changes: "1,5"
        ' with Str2 "," and Str3 "." becomes "1.5".
        Mid(Str1, dblTemp, Len(Str3)) = Str3

        GoTo Restart

    End Sub
    '----------------------------------------------------------------------------
    '機能      :コントロールを使用不可にする
    '
    '引数      :Frm      :Form    = 入力文字
    '          :strTag   :String  = TagName
    '          :intDisp  :Int16   = 使用(0)不可(1)
    '返り値    :
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Sub Control_Lock(ByRef Frm As Form, ByRef strTag As String, ByRef intDisp As Int16)
        Dim dblTemp As Int16

        ' Only the form's direct Controls collection is walked, so controls nested inside
        ' containers are never matched.
        For dblTemp = 0 To Frm.Controls.Count - 1
            If Frm.Controls.Item(dblTemp).Tag = strTag Then
                ' The Int16 is converted to Boolean here: 0 disables the control and any other
                ' value enables it.
                Frm.Controls.Item(dblTemp).Enabled = intDisp
            End If
        Next dblTemp

    End Sub
    '----------------------------------------------------------------------------
    '機能      :露点湿度を返す
    '
    '引数      :D_Temp   :Double = 入力空気の温度
    '          :XSTD     :Double = 入力空気の絶対湿度kg/kg(DA)
    '返り値    :Double           = 出力空気の露点湿度 ℃
    '
    '機能説明  :
    '
    '備考      :MainModule.Dew_Point(ByRef D_Temp As Double, ByRef XSTD As Double) As Double
    '----------------------------------------------------------------------------
    Public Function Dew_Point(ByRef D_Temp As Double, ByRef XSTD As Double) As Double

        Dim Dew_Point_ As Double
        Dim I As Int16
        Dim D_Start As Double
        Dim D_End As Double
        Dim D_Temp1 As Double
        Dim D_PPS As Double
        Dim D_Width As Double
        Dim D_Xs1 As Double
        Dim intCnt

        ' XSTD is divided by 1000, so it arrives in grams per kg of dry air.
        G_XS = XSTD / 1000#                                 '絶対湿度kg/kg(DA) kg/kg'(X) →  kg/kg(DA) (Xs) 
        G_T1 = D_Temp + G_C                                 '絶対温度(°K)K

        ' Two saturation pressure formulas are in use. At or below 0 °C the G_K10..G_K16
        ' expression applies; above 0 °C a reduced-temperature form built from G_K(2)..G_K(10)
        ' applies, and it needs Global_Ini to have run.
        If D_Temp <= 0 Then
            G_PPS = System.Math.Exp(G_K10 / G_T1 + G_K11 + G_K12 * G_T1 + G_K13 * (G_T1 ^ 2) + G_K14 * (G_T1 ^ 3) + G_K15 * (G_T1 ^ 4) + G_K16 * System.Math.Log(G_T1))
        Else
            ' Reduced temperature: the kelvin temperature divided by 647.3, which the existing
            ' comment names the critical-point temperature.
            G_TT = G_T1 / 647.3                             '絶対温度／臨介点温度
            G_K0 = 0
            For i = 2 To 6
                G_K0 = G_K0 + G_K(i) * ((1 - G_TT) ^ (i - 1))
            Next i
            G_PP = System.Math.Exp(((1 / G_TT) * G_K0) / (1 + (G_K(7) * (1 - G_TT)) + (G_K(8) * (1 - G_TT) ^ 2)) - ((1 - G_TT) / ((G_K(9) * (1 - G_TT) ^ 2) + G_K(10))))    '飽和水蒸気圧係数
            G_PPS = 22120000.0# * G_PP              '飽和水蒸気圧（入力空気の飽和水蒸気圧）
        End If
        ' R_Humidity returns a percentage; dividing by 100 and multiplying by the saturation
        ' pressure at D_Temp gives the actual vapour pressure, which the dew point's saturation
        ' pressure must match. R_Humidity recomputes G_PPS at the same temperature, so the value
        ' read here is unchanged.
        D_PPS = (R_Humidity(D_Temp, XSTD) / 100) * G_PPS         'デュープ点の飽和水蒸気圧（入力空気の水蒸気圧）

        ' The search bracket runs from D_Temp − 50 to D_Temp + 10. For D_Temp = 20 the bracket is
        ' −30 to 30 and the first trial is 0 °C; a dew point outside this range cannot be
        ' returned.
        D_Start = D_Temp + 10
        D_End = D_Temp - 50

        I = 0
        Do

            ' Each pass tries the midpoint and then moves one end of the bracket to it, halving
            ' the bracket's width.
            D_Width = (D_Start - D_End) / 2
            Dew_Point_ = (D_Start + D_End) / 2
            G_T1 = Dew_Point_ + G_C              '引数の温度での絶対温度を求める
            ' The formula is chosen by the input D_Temp, not by the trial temperature, so an input
            ' above 0 °C uses the above-zero formula even at trial points below 0 °C.
            If D_Temp <= 0 Then
                G_PPS = System.Math.Exp(G_K10 / G_T1 + G_K11 + G_K12 * G_T1 + G_K13 * (G_T1 ^ 2) + G_K14 * (G_T1 ^ 3) + G_K15 * (G_T1 ^ 4) + G_K16 * System.Math.Log(G_T1))
            Else

                G_TT = G_T1 / 647.3                               '絶対温度／臨介点温度
                G_K0 = 0
                For intCnt = 2 To 6
                    G_K0 = G_K0 + G_K(intCnt) * ((1 - G_TT) ^ (intCnt - 1))
                Next intCnt
                G_PP = System.Math.Exp(((1 / G_TT) * G_K0) / (1 + G_K(7) * (1 - G_TT) + G_K(8) * (1 - G_TT) ^ 2) - ((1 - G_TT) / (G_K(9) * (1 - G_TT) ^ 2 + G_K(10)))) '飽和水蒸気圧係数
                G_PPS = 22120000.0# * G_PP   '飽和水蒸気圧（入力空気の飽和水蒸気圧）
            End If

            D_Xs1 = G_PPS

            ' Saturation pressure rises with temperature. If the target vapour pressure is above
            ' the saturation pressure at the trial point, the dew point is warmer, so the lower
            ' end moves up to the midpoint; otherwise the upper end moves down to it.
            If D_PPS > D_Xs1 Then
                D_End = D_End + D_Width
            Else
                D_Start = D_Start - D_Width
            End If

            ' The loop stops when the relative mismatch is within G_KK. With XSTD = 0, D_PPS is 0,
            ' the quotient is infinite or NaN and never passes this test, so the loop runs to the
            ' iteration cap.
            If Math.Abs((D_PPS - D_Xs1) / D_PPS) <= G_KK Then Exit Do '相対湿度の精確度内ならストップ

            ' The check comes before the increment, so the loop runs at most 1002 passes.
            If I > 1000 Then Exit Do              'saisyo maete
            I = I + 1
        Loop

        ' Returns the last midpoint tried, so its precision is whatever the loop reached when it
        ' stopped.
        Dew_Point = Dew_Point_

    End Function
    '----------------------------------------------------------------------------
    '機能      :内蔵している値の初期化をする
    '
    '引数      :無し
    '
    '返り値    :無し
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Sub Global_Ini()
        ' 係数のセット

        G_K(1) = 0
        ' These coefficients feed the above-zero saturation formula: G_K(2)..G_K(6) build the
        ' polynomial G_K0, G_K(7) and G_K(8) form its denominator, and G_K(9) and G_K(10) form the
        ' subtracted correction term. SUB_Main calls this routine only after Unit_Data_Set2
        ' reports success.
        G_K(2) = -7.69123
        G_K(3) = -26.0802
        G_K(4) = -168.171
        G_K(5) = 64.2329
        G_K(6) = -118.964
        G_K(7) = 4.16712
        G_K(8) = 20.9751
        G_K(9) = 1000000000.0#
        G_K(10) = 6

    End Sub
    '----------------------------------------------------------------------------
    '機能      :空気の相対湿度を返す
    '
    '引数      :D_Temp   :Double = 入力空気の温度
    '          :XSTD     :Double = 入力空気の絶対湿度kg/kg(DA)
    '返り値    :Double   = 相対湿度(%)
    '
    '機能説明  :飽和水蒸気係数
    '         ：
    '
    '備考      :XS = 0.622 * Pw / ( P - Pws )
    '         相対温度=Ｈ(%)
    '      Ｈ＝( XS / (0.622 + XS) ) * ( ( P - Pws ) / Pws ) * 100
    '----------------------------------------------------------------------------
    Public Function R_Humidity(ByRef D_Temp As Double,
                               ByRef XSTD As Double) As Double

        '引数D_Temp→温度(℃)℃
        '引数XSTD→絶対湿度(kg/kg'(X))kg/kg'(X)絶対湿度がkg/kg kg(DA)以外のときの入力値

        Dim R_Wet As Double
        Dim I

        ' Any runtime error jumps to JIGEN, which shows the message; the function then returns 0,
        ' because nothing was assigned to it.
        On Error GoTo JIGEN
        G_T1 = D_Temp + G_C   'D_Temp + 273.15                     '絶対温度(°K)絶対温度(°K) 


        ' At or below 0 °C the first expression is used and above 0 °C the second, whatever the
        ' trailing comments say.
        If D_Temp <= 0 Then                                      '目盛り線が0℃付近    '目盛り線が0℃付近
            G_PPS = System.Math.Exp(G_K10 / G_T1 + G_K11 + G_K12 * G_T1 + G_K13 * (G_T1 ^ 2) + G_K14 * (G_T1 ^ 3) + G_K15 * (G_T1 ^ 4) + G_K16 * System.Math.Log(G_T1))
        Else                                                   '目盛り線が0℃以下
            G_TT = G_T1 / 647.3                                         '絶対温度／臨介点温度 絶対温度／臨介点温度 
            G_K0 = 0
            For I = 2 To 6
                G_K0 = G_K0 + G_K(I) * ((1 - G_TT) ^ (I - 1))
            Next I
            G_PP = System.Math.Exp(((1 / G_TT) * G_K0) / (1 + G_K(7) * (1 - G_TT) + G_K(8) * (1 - G_TT) ^ 2) - ((1 - G_TT) / (G_K(9) * (1 - G_TT) ^ 2 + G_K(10)))) '飽和水蒸気圧係数   '飽和水蒸気圧係数
            G_PPS = 22120000.0# * G_PP                                         '飽和水蒸気圧(入力空気の飽和水蒸気圧)
        End If

        Dim XSX As Double                                             '絶対湿度kg/kg(DA)
        Dim Pw As Double                                           '入力空気の水蒸気圧
        ' This local hides the module-level G_XS, so R_Humidity does not change the shared value
        ' that Dew_Point sets.
        Dim G_XS As Double                                           '絶対湿度kg/kg(DA)
        Dim G_PWS As Double                                           '入力空気の飽和水蒸気圧

        ' XSTD arrives in g/kg and is divided by 1000 to give kg/kg.
        XSX = XSTD / 1000
        G_XS = XSX                                                 '絶対湿度kg/kg(DA)   '絶対湿度kg/kg(DA)
        ' The result is RH = x/(0.622 + x) · (P − Pws)/Pws · 100. Example: x = 0.0073 with Pws =
        ' 2339 Pa gives 0.0116 × 42.32 × 100, about 49 %.
        G_PWS = G_PPS
        Pw = (0.622 * G_PWS) / (G_Pa - G_PWS)
        '   絶対湿度=XS'   全圧P=G_Pa 飽和水蒸気圧=Pws 
        R_Humidity = ((G_XS / (0.622 + G_XS)) * ((G_Pa - G_PWS) / G_PWS)) * 100
        ' Keeps the success path from falling through into the error handler.
        Exit Function

JIGEN:

        ' Shows the text of the error that triggered the jump. The function value stays 0.
        MsgBox(ErrorToString())
    End Function
    ''' <summary>
    ''' 単位の切り替え
    ''' </summary>
    ''' <param name="mode"></param>
    ''' <param name="mode2"></param>
    ''' <param name="isValueChange"></param>
    ''' <remarks></remarks>
    Public Sub Tani_Change(ByRef mode As Int16, ByRef mode2 As Boolean, Optional ByVal isValueChange As Boolean = True)
        Dim Temp1
        Dim Temp2 As Double
        Dim Temp As Int16

        ' G_Start stays 0 while labels and spin values are rewritten and returns to -1 at the end.
        G_Start = 0

        ' Mode 0 updates Form2, plus Form3's unit labels where they exist; mode 1 updates Form8
        ' instead.
        If G_ProgramMode = 0 Then                               '0:selection 1:MAX/MIN

            ' mode picks the quantity (0 temperature, 1 pressure, 2 airflow, 3 enthalpy). Each
            ' case reads the GT_ flag, which already holds the new unit, to decide the target.
            Select Case mode                                    '0:温度 1:圧力 2:風量  3:エンタルピー
                Case 0
                    ' GT_Temperature = 0 means the new unit is °C while the spin values are still
                    ' in °F. The flag is set to 1 only so that Temperature_Restore converts °F to
                    ' °C, and it is put back to 0 after the values are rewritten.
                    If GT_Temperature = 0 Then
                        GT_Temperature = 1                         ': "f"
                        Form2.Label6(0).Text = "(" & Form4.Option1(0).Text & ")"
                        Form2.Label10(0).Text = "(" & Form4.Option1(0).Text & ")"
                        Form2.Label13(0).Text = "(" & Form4.Option1(0).Text & ")"
                        Form2.Label13(14).Text = "(" & Form4.Option1(0).Text & ")"
                        Form2.Label13(16).Text = "(" & Form4.Option1(0).Text & ")"
                        ' Form3's three temperature labels are written only when the first item of
                        ' its Label3 array exists.
                        If Form3.Label3(0) IsNot Nothing Then
                            Form3.Label3(0).Text = Form4.Option1(0).Text
                            Form3.Label3(1).Text = Form4.Option1(0).Text
                            Form3.Label3(2).Text = Form4.Option1(0).Text
                        End If

                        ' With isValueChange False only the labels change, and the spin values and
                        ' ranges stay as they are.
                        If isValueChange Then
                            ' Spin values are tenths of a degree: 770 (77.0 °F) / 10 = 77.0, which
                            ' becomes 25.0 °C and then 250. The range −400 to 500 means −40.0 to
                            ' 50.0 °C. Each spin is followed by mGraphicSpin_Change with its own
                            ' index.
                            Temp1 = Form2.ctlGraphicSpin1(0).pValue
                            Form2.ctlGraphicSpin1(0).pMin = -400
                            Form2.ctlGraphicSpin1(0).pMax = 500
                            Form2.ctlGraphicSpin1(0).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form2.mGraphicSpin_Change(0)
                            Temp1 = Form2.ctlGraphicSpin1(13).pValue
                            Form2.ctlGraphicSpin1(13).pMin = -400
                            Form2.ctlGraphicSpin1(13).pMax = 500
                            Form2.ctlGraphicSpin1(13).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form2.mGraphicSpin_Change(13)
                            Temp1 = Form2.ctlGraphicSpin1(15).pValue
                            Form2.ctlGraphicSpin1(15).pMin = -400
                            Form2.ctlGraphicSpin1(15).pMax = 500
                            Form2.ctlGraphicSpin1(15).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form2.mGraphicSpin_Change(15)
                            Temp1 = Form2.ctlGraphicSpin1(16).pValue
                            Form2.ctlGraphicSpin1(16).pMin = -400
                            Form2.ctlGraphicSpin1(16).pMax = 500
                            Form2.ctlGraphicSpin1(16).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form2.mGraphicSpin_Change(16)
                        End If

                        ' Puts the flag back to °C, so later conversions treat stored values as
                        ' Celsius.
                        GT_Temperature = 0                      ': "C"
                    Else
                        ' Here the spin values are still in °C. With the flag at 1,
                        ' Temperature_Change gives °F: 250 → 25.0 → 77.0 → 770. The range −400 to
                        ' 1220 (−40.0 to 122.0 °F) covers the same span as −40 to 50 °C.
                        If GT_Temperature = 1 Then               ': "F"
                            Form2.Label6(0).Text = "(" & Form4.Option1(1).Text & ")"
                            Form2.Label10(0).Text = "(" & Form4.Option1(1).Text & ")"
                            Form2.Label13(0).Text = "(" & Form4.Option1(1).Text & ")"
                            Form2.Label13(14).Text = "(" & Form4.Option1(1).Text & ")"
                            Form2.Label13(16).Text = "(" & Form4.Option1(1).Text & ")"

                            If Form3.Label3(0) IsNot Nothing Then
                                Form3.Label3(0).Text = Form4.Option1(1).Text
                                Form3.Label3(1).Text = Form4.Option1(1).Text
                                Form3.Label3(2).Text = Form4.Option1(1).Text
                            End If

                            If isValueChange Then
                                Temp1 = Form2.ctlGraphicSpin1(0).pValue
                                Form2.ctlGraphicSpin1(0).pMin = -400
                                Form2.ctlGraphicSpin1(0).pMax = 1220
                                ' Only this spin's value is truncated with Fix; the other three
                                ' receive the unrounded product.
                                Form2.ctlGraphicSpin1(0).pValue = Fix(Temperature_Change(Temp1 / 10) * 10)
                                Call Form2.mGraphicSpin_Change(0)
                                Temp1 = Form2.ctlGraphicSpin1(13).pValue
                                Form2.ctlGraphicSpin1(13).pMin = -400
                                Form2.ctlGraphicSpin1(13).pMax = 1220
                                Form2.ctlGraphicSpin1(13).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form2.mGraphicSpin_Change(13)
                                Temp1 = Form2.ctlGraphicSpin1(15).pValue
                                Form2.ctlGraphicSpin1(15).pMin = -400
                                Form2.ctlGraphicSpin1(15).pMax = 1220
                                Form2.ctlGraphicSpin1(15).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form2.mGraphicSpin_Change(15)
                                Temp1 = Form2.ctlGraphicSpin1(16).pValue
                                Form2.ctlGraphicSpin1(16).pMin = -400
                                Form2.ctlGraphicSpin1(16).pMax = 1220
                                Form2.ctlGraphicSpin1(16).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form2.mGraphicSpin_Change(16)
                            End If

                        End If
                    End If
                Case 1
                    ' Each pressure branch follows the same pattern: GT_Pressure is set to
                    ' BK_Pressure so Pressure_Restore reads the old display value as Pa, then
                    ' GT_Pressure is set to the new unit so Pressure_Change produces the new
                    ' display value.
                    If GT_Pressure = 0 Then
                        Form2.Label10(4).Text = "(Pa)"
                        Form2.Label13(4).Text = "(Pa)"
                        Form2.Text1(8).MaxLength = 3
                        If isValueChange Then
                            GT_Pressure = BK_Pressure
                            ' For inH2O the spin stores hundredths, so the value is divided by 100
                            ' first. Example: 100 → 1.00 inH2O → 1 × 25.4 × 9.80665 = 249.1 → 249
                            ' Pa.
                            If GT_Pressure = 2 Then
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue) / 100
                                Temp1 = Pressure_Restore(Temp2)
                            Else
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue)
                                Temp1 = Pressure_Restore(Temp2)
                            End If
                            GT_Pressure = 0
                            ' The Pa range is 0 to 400, and the first spin's value is clamped into
                            ' it before assignment.
                            Form2.ctlGraphicSpin1(8).pMin = 0
                            Form2.ctlGraphicSpin1(8).pMax = 400
                            If Converter2.mToDouble(Of Object)(Temp1) < 0 Then
                                Form2.ctlGraphicSpin1(8).pValue = 0
                            Else
                                If Converter2.mToDouble(Of Object)(Temp1) > 400 Then
                                    Form2.ctlGraphicSpin1(8).pValue = 400
                                Else
                                    Form2.ctlGraphicSpin1(8).pValue = CStr(Converter2.mToDouble(Of Object)(Temp1))
                                End If
                            End If

                            Call Form2.mGraphicSpin_Change(8)

                            ' The second spin (index 9) goes through the same conversion, but its
                            ' value is assigned without the clamp.
                            GT_Pressure = BK_Pressure
                            If GT_Pressure = 2 Then
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue) / 100
                                Temp1 = Pressure_Restore(Temp2)
                            Else
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue)
                                Temp1 = Pressure_Restore(Temp2)
                            End If
                            GT_Pressure = 0

                            Form2.ctlGraphicSpin1(9).pMin = 0
                            Form2.ctlGraphicSpin1(9).pMax = 400
                            Form2.ctlGraphicSpin1(9).pValue = CStr(Converter2.mToDouble(Of Object)(Temp1))
                            Call Form2.mGraphicSpin_Change(9)
                        End If

                    Else
                        ' For mmH2O, 249 Pa / 9.80665 = 25.39, which rounds to 25.4. The range is
                        ' 0 to 40.
                        If GT_Pressure = 1 Then
                            Form2.Label10(4).Text = "(mmH2O)"
                            Form2.Label13(4).Text = "(mmH2O)"
                            Form2.Text1(8).MaxLength = 3

                            If isValueChange Then

                                GT_Pressure = BK_Pressure
                                If GT_Pressure = 2 Then
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue) / 100
                                    Temp1 = Pressure_Restore(Temp2)
                                Else
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue)
                                    Temp1 = Pressure_Restore(Temp2)
                                End If
                                GT_Pressure = 1
                                Form2.ctlGraphicSpin1(8).pMin = 0
                                Form2.ctlGraphicSpin1(8).pMax = 40
                                ' Pressure_Change runs again for each comparison and for the
                                ' assignment; all three calls see the same GT_Pressure and give
                                ' the same value.
                                If Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) < 0 Then
                                    Form2.ctlGraphicSpin1(8).pValue = 0
                                Else
                                    If Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) > 40 Then
                                        Form2.ctlGraphicSpin1(8).pValue = 40
                                    Else
                                        Form2.ctlGraphicSpin1(8).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1))
                                    End If
                                End If
                                Call Form2.mGraphicSpin_Change(8)

                                GT_Pressure = BK_Pressure
                                If GT_Pressure = 2 Then
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue) / 100
                                    Temp1 = Pressure_Restore(Temp2)
                                Else
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue)
                                    Temp1 = Pressure_Restore(Temp2)
                                End If
                                GT_Pressure = 1
                                Form2.ctlGraphicSpin1(9).pMin = 0
                                Form2.ctlGraphicSpin1(9).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1))
                                Form2.ctlGraphicSpin1(9).pMax = 40
                                Call Form2.mGraphicSpin_Change(9)
                            End If
                        Else
                            ' For inH2O the spin holds hundredths, so the 1.6 inH2O limit is
                            ' stored as 160. Example: 249 Pa → 0.9997 → rounded to 1.00 → 100.
                            If GT_Pressure = 2 Then
                                Form2.Label10(4).Text = "(InH2O)"
                                Form2.Label13(4).Text = "(InH2O)"
                                Form2.Text1(8).MaxLength = 4

                                If isValueChange Then

                                    GT_Pressure = BK_Pressure
                                    If GT_Pressure = 2 Then
                                        Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue) / 100
                                        Temp1 = Pressure_Restore(Temp2)
                                    Else
                                        Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(8).pValue)
                                        Temp1 = Pressure_Restore(Temp2)
                                    End If
                                    GT_Pressure = 2
                                    Form2.ctlGraphicSpin1(8).pMin = 0
                                    Form2.ctlGraphicSpin1(8).pMax = 160
                                    If Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) < 0 Then
                                        Form2.ctlGraphicSpin1(8).pValue = 0
                                    Else
                                        If Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) > 1.6 Then
                                            Form2.ctlGraphicSpin1(8).pValue = 160
                                        Else
                                            Form2.ctlGraphicSpin1(8).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) * 100
                                        End If
                                    End If
                                    Call Form2.mGraphicSpin_Change(8)

                                    GT_Pressure = BK_Pressure
                                    If GT_Pressure = 2 Then
                                        Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue) / 100
                                        Temp1 = Pressure_Restore(Temp2)
                                    Else
                                        Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(9).pValue)
                                        Temp1 = Pressure_Restore(Temp2)
                                    End If
                                    GT_Pressure = 2
                                    Form2.ctlGraphicSpin1(9).pMin = 0
                                    Form2.ctlGraphicSpin1(9).pMax = 160
                                    Form2.ctlGraphicSpin1(9).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) * 100
                                    Call Form2.mGraphicSpin_Change(9)
                                End If
                            End If
                        End If
                    End If
                Case 2
                    ' Airflow uses the BK_Airflow pattern with no scaling. Values become whole
                    ' m3/h through Fix, with ranges 1 to 500 for spin 2 and 1 to 32767 for spin 6;
                    ' in this branch there is no clamp.
                    If GT_Airflow = 0 Then
                        Form2.Label5(2).Text = "m3/h"
                        Form2.Label5(6).Text = "m3/h"
                        Form2.Label6(10).Text = "(m3/h)"
                        If isValueChange Then

                            GT_Airflow = BK_Airflow
                            Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(2).pValue)
                            Temp1 = Airflow_Restore(Temp2)
                            GT_Airflow = 0
                            Form2.ctlGraphicSpin1(2).pMin = 1
                            Form2.ctlGraphicSpin1(2).pMax = 500
                            Form2.ctlGraphicSpin1(2).pValue = CStr(Fix(Converter2.mToDouble(Of Object)(Temp1)))
                            Call Form2.mGraphicSpin_Change(2)

                            GT_Airflow = BK_Airflow
                            Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(6).pValue)
                            Temp1 = Airflow_Restore(Temp2)
                            GT_Airflow = 0
                            Form2.ctlGraphicSpin1(6).pMin = 1
                            Form2.ctlGraphicSpin1(6).pMax = 32767
                            Form2.ctlGraphicSpin1(6).pValue = CStr(Fix(Converter2.mToDouble(Of Object)(Temp1)))
                            Call Form2.mGraphicSpin_Change(6)
                        End If
                    Else
                        ' The l/s limits 139 and 9102 correspond to 500 and 32767 m3/h divided by
                        ' 3.6 and truncated (138.9 and 9101.9).
                        If GT_Airflow = 1 Then
                            Form2.Label5(2).Text = ("l/s")
                            Form2.Label5(6).Text = "l/s"

                            Form2.Label6(10).Text = "(l/s)"
                            If isValueChange Then

                                GT_Airflow = BK_Airflow
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(2).pValue)
                                Temp1 = Airflow_Restore(Temp2)
                                GT_Airflow = 1
                                Form2.ctlGraphicSpin1(2).pMin = 1

                                Form2.ctlGraphicSpin1(2).pMax = 139
                                ' Fix truncates before the clamp, so 0.7 l/s becomes 0 and is then
                                ' raised to the minimum of 1.
                                If 1 > Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                    Form2.ctlGraphicSpin1(2).pValue = 1
                                Else
                                    If 139 < Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                        Form2.ctlGraphicSpin1(2).pValue = 139
                                    Else
                                        Form2.ctlGraphicSpin1(2).pValue = Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1)))
                                    End If
                                End If
                                Call Form2.mGraphicSpin_Change(2)

                                GT_Airflow = BK_Airflow
                                Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(6).pValue)
                                Temp1 = Airflow_Restore(Temp2)             '' m3/h→GT_Airflowに変換
                                GT_Airflow = 1
                                Form2.ctlGraphicSpin1(6).pMin = 1

                                Form2.ctlGraphicSpin1(6).pMax = 9102
                                If 1 > Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                    Form2.ctlGraphicSpin1(6).pValue = 1
                                Else
                                    If 9102 < Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                        Form2.ctlGraphicSpin1(6).pValue = 9102
                                    Else
                                        Form2.ctlGraphicSpin1(6).pValue = Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1)))
                                    End If
                                End If

                                Call Form2.mGraphicSpin_Change(6)
                            End If

                        Else
                            ' The CFM limit 294 corresponds to 500 m3/h (about 294.3 CFM); values
                            ' are truncated and clamped as in the l/s branch.
                            If GT_Airflow = 2 Then
                                Form2.Label5(2).Text = "CFM"
                                Form2.Label5(6).Text = "CFM"

                                Form2.Label6(10).Text = "(CFM)"
                                If isValueChange Then

                                    GT_Airflow = BK_Airflow
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(2).pValue)
                                    Temp1 = Airflow_Restore(Temp2)
                                    GT_Airflow = 2
                                    Form2.ctlGraphicSpin1(2).pMin = 1

                                    Form2.ctlGraphicSpin1(2).pMax = 294
                                    If 1 > Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                        Form2.ctlGraphicSpin1(2).pValue = 1
                                    Else
                                        If 294 < Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                            Form2.ctlGraphicSpin1(2).pValue = 294
                                        Else
                                            Form2.ctlGraphicSpin1(2).pValue = Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1)))
                                        End If
                                    End If
                                    Call Form2.mGraphicSpin_Change(2)

                                    GT_Airflow = BK_Airflow
                                    Temp2 = Converter2.mToDouble(Of String)(Form2.ctlGraphicSpin1(6).pValue)
                                    Temp1 = Airflow_Restore(Temp2)             '' m3/h→GT_Airflowに変換
                                    GT_Airflow = 2
                                    Form2.ctlGraphicSpin1(6).pMin = 1

                                    Form2.ctlGraphicSpin1(6).pMax = 19278
                                    If 1 > Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                        Form2.ctlGraphicSpin1(6).pValue = 1
                                    Else
                                        If 19278 < Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1))) Then
                                            Form2.ctlGraphicSpin1(6).pValue = 19278
                                        Else
                                            Form2.ctlGraphicSpin1(6).pValue = Fix(Airflow_Change(Converter2.mToDouble(Of Object)(Temp1)))
                                        End If
                                    End If
                                    Call Form2.mGraphicSpin_Change(6)
                                End If

                            End If
                        End If
                    End If
                ' Enthalpy switches only labels, including the humidity-ratio labels (g/kg' or
                ' lb/lb'). No spin value is converted.
                Case 3
                    If GT_Enthalpy = 0 Then

                        Form2.Label6(3).Text = "(kJ/kg)"
                        Form2.Label10(3).Text = "(kJ/kg)"

                        Form2.Label10(10).Text = "(kJ/kg)"

                        Form2.Label10(11).Text = "(kJ/kg)"
                        Form2.Label13(3).Text = "(kJ/kg)"
                        Form2.Label6(1).Text = "(g/kg')"
                        Form2.Label10(1).Text = "(g/kg')"
                        Form2.Label13(1).Text = "(g/kg')"
                        If Form3.Label3(5) IsNot Nothing Then
                            Form3.Label3(5).Text = "kJ/kg"
                            Form3.Label3(4).Text = "g/kg'"
                        End If
                    Else
                        If GT_Enthalpy = 1 Then

                            Form2.Label6(3).Text = "(kcal/kg)"
                            Form2.Label10(3).Text = "(kcal/kg)"

                            Form2.Label10(10).Text = "(kcal/kg)"

                            Form2.Label10(11).Text = "(kcal/kg)"
                            Form2.Label13(3).Text = "(kcal/kg)"
                            Form2.Label6(1).Text = "(g/kg')"
                            Form2.Label10(1).Text = "(g/kg')"
                            Form2.Label13(1).Text = "(g/kg')"
                            If Form3.Label3(5) IsNot Nothing Then
                                Form3.Label3(5).Text = "kcal/kg"
                                Form3.Label3(4).Text = "g/kg'"
                            End If
                        Else
                            If GT_Enthalpy = 2 Then

                                Form2.Label6(3).Text = "(Btu/lb)"
                                Form2.Label10(3).Text = "(Btu/lb)"
                                Form2.Label10(10).Text = "(Btu/lb)"
                                Form2.Label10(11).Text = "(Btu/lb)"
                                Form2.Label13(3).Text = "(Btu/lb)"
                                Form2.Label6(1).Text = "(lb/lb')"
                                Form2.Label10(1).Text = "(lb/lb')"
                                Form2.Label13(1).Text = "(lb/lb')"
                                If Form3.Label3(5) IsNot Nothing Then
                                    Form3.Label3(5).Text = "Btu/lb"
                                    Form3.Label3(4).Text = "lb/lb"
                                End If
                            End If
                        End If
                    End If
            End Select
            ' With mode2 True, Form2_Change and then Form2_Change2 run after the relabelling. With
            ' mode2 False neither runs.
            If mode2 Then
                Form2_Change()
                Form2_Change2()
            End If
        ElseIf G_ProgramMode = 1 Then                           '0:selection 1:MAX/MIN
            Select Case mode
                Case 0
                    ' Uses the same temporary flag flip as selection mode, applied to Form8's
                    ' spins 2, 3, 16 and 17, which are also stored in tenths of a degree.
                    If GT_Temperature = 0 Then
                        GT_Temperature = 1                         ': "f"
                        Form8.Label2(2).Text = Form4.Option1(0).Text
                        Form8.Label2(6).Text = "(" & Form4.Option1(0).Text & ")"
                        Form8.Label13(0).Text = "(" & Form4.Option1(0).Text & ")"

                        If isValueChange Then

                            Temp1 = Form8.ctlGraphicSpin1(2).pValue
                            Form8.ctlGraphicSpin1(2).pMin = -400
                            Form8.ctlGraphicSpin1(2).pMax = 500
                            Form8.ctlGraphicSpin1(2).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form8.mForm8GraphicSpin_Change(2)

                            Temp1 = Form8.ctlGraphicSpin1(3).pValue
                            Form8.ctlGraphicSpin1(3).pMin = -400
                            Form8.ctlGraphicSpin1(3).pMax = 500
                            Form8.ctlGraphicSpin1(3).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form8.mForm8GraphicSpin_Change(3)

                            Temp1 = Form8.ctlGraphicSpin1(16).pValue
                            Form8.ctlGraphicSpin1(16).pMin = -400
                            Form8.ctlGraphicSpin1(16).pMax = 500
                            Form8.ctlGraphicSpin1(16).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form8.mForm8GraphicSpin_Change(16)

                            Temp1 = Form8.ctlGraphicSpin1(17).pValue
                            Form8.ctlGraphicSpin1(17).pMin = -400
                            Form8.ctlGraphicSpin1(17).pMax = 500
                            Form8.ctlGraphicSpin1(17).pValue = Temperature_Restore(Temp1 / 10) * 10
                            Call Form8.mForm8GraphicSpin_Change(17)
                        End If

                        GT_Temperature = 0                      ': "C"
                    Else
                        If GT_Temperature = 1 Then               ': "F"
                            Form8.Label2(2).Text = Form4.Option1(1).Text
                            Form8.Label2(6).Text = "(" & Form4.Option1(1).Text & ")"
                            Form8.Label13(0).Text = "(" & Form4.Option1(1).Text & ")"

                            If isValueChange Then

                                Temp1 = Form8.ctlGraphicSpin1(2).pValue
                                Form8.ctlGraphicSpin1(2).pMin = -400
                                Form8.ctlGraphicSpin1(2).pMax = 1220
                                ' Unlike Form2's spin 0, none of Form8's °F values are truncated
                                ' with Fix.
                                Form8.ctlGraphicSpin1(2).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form8.mForm8GraphicSpin_Change(2)

                                Temp1 = Form8.ctlGraphicSpin1(3).pValue
                                Form8.ctlGraphicSpin1(3).pMin = -400
                                Form8.ctlGraphicSpin1(3).pMax = 1220
                                Form8.ctlGraphicSpin1(3).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form8.mForm8GraphicSpin_Change(3)

                                Temp1 = Form8.ctlGraphicSpin1(16).pValue
                                Form8.ctlGraphicSpin1(16).pMin = -400
                                Form8.ctlGraphicSpin1(16).pMax = 1220
                                Form8.ctlGraphicSpin1(16).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form8.mForm8GraphicSpin_Change(16)

                                Temp1 = Form8.ctlGraphicSpin1(17).pValue
                                Form8.ctlGraphicSpin1(17).pMin = -400
                                Form8.ctlGraphicSpin1(17).pMax = 1220
                                Form8.ctlGraphicSpin1(17).pValue = Temperature_Change(Temp1 / 10) * 10
                                Call Form8.mForm8GraphicSpin_Change(17)

                            End If

                        End If
                    End If
                Case 1
                    ' On Form8 the restored Pa value is divided by 10 and later multiplied back,
                    ' so for Pa the spin ends up holding whole Pa in the range 0 to 4000.
                    If GT_Pressure = 0 Then
                        Form8.Label2(1).Text = "(Pa)"
                        If isValueChange Then
                            GT_Pressure = BK_Pressure
                            If GT_Pressure = 2 Then
                                Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue) / 100
                                Temp1 = Pressure_Restore(Temp2) / 10                'Pa→inH2O
                            Else
                                Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue)
                                Temp1 = Pressure_Restore(Temp2) / 10                'Pa→inH2O
                            End If
                            GT_Pressure = 0
                            Form8.ctlGraphicSpin1(1).pMin = 0
                            Form8.ctlGraphicSpin1(1).pMax = 4000
                            Form8.ctlGraphicSpin1(1).pValue = Converter2.mToDouble(Of Object)(Temp1) * 10
                            Call Form8.mForm8GraphicSpin_Change(1)
                        End If
                    Else
                        ' For mmH2O, Pressure_Change receives Pa/10 and rounds to 0.1, and the ×10
                        ' then gives whole mmH2O. Example: 249 Pa → 24.9 → 2.539 → 2.5 → 25. The
                        ' range is 0 to 400.
                        If GT_Pressure = 1 Then
                            Form8.Label2(1).Text = "(mmH2O)"
                            If isValueChange Then
                                GT_Pressure = BK_Pressure
                                If GT_Pressure = 2 Then
                                    Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue) / 100
                                    Temp1 = Pressure_Restore(Temp2) / 10              'Pa→inH2O
                                Else
                                    Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue)
                                    Temp1 = Pressure_Restore(Temp2) / 10              'Pa→inH2O
                                End If
                                GT_Pressure = 1
                                Form8.ctlGraphicSpin1(1).pMin = 0
                                Form8.ctlGraphicSpin1(1).pMax = 400
                                Form8.ctlGraphicSpin1(1).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) * 10

                                Call Form8.mForm8GraphicSpin_Change(1)
                            End If

                        Else
                            ' For inH2O, Pressure_Change(Pa/10) rounds to 0.01 and the ×1000 gives
                            ' hundredths of inH2O in steps of 10. Example: 249 Pa → 24.9 → 0.09996
                            ' → 0.10 → 100, which is 1.00 inH2O. The range is 0 to 1600.
                            If GT_Pressure = 2 Then
                                Form8.Label2(1).Text = "(InH2O)"
                                If isValueChange Then
                                    GT_Pressure = BK_Pressure
                                    If GT_Pressure = 2 Then
                                        Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue) / 100
                                        Temp1 = Pressure_Restore(Temp2) / 10              'Pa→inH2O
                                    Else
                                        Temp2 = Converter2.mToDouble(Of String)(Form8.ctlGraphicSpin1(1).pValue)
                                        Temp1 = Pressure_Restore(Temp2) / 10              'Pa→inH2O
                                    End If
                                    GT_Pressure = 2
                                    Form8.ctlGraphicSpin1(1).pMin = 0
                                    Form8.ctlGraphicSpin1(1).pMax = 1600
                                    Form8.ctlGraphicSpin1(1).pValue = Pressure_Change(Converter2.mToDouble(Of Object)(Temp1)) * 1000

                                    Call Form8.mForm8GraphicSpin_Change(1)
                                End If

                            End If
                        End If
                    End If
                ' In MAX/MIN mode an airflow switch changes only Form8's label; no value is
                ' converted.
                Case 2
                    If GT_Airflow = 0 Then
                        Form8.Label2(0).Text = "(m3/h)"
                    Else
                        If GT_Airflow = 1 Then
                            Form8.Label2(0).Text = "(l/s)"
                        Else
                            If GT_Airflow = 2 Then
                                Form8.Label2(0).Text = "(CFM)"
                            End If
                        End If
                    End If
                Case 3
                    If GT_Enthalpy = 0 Then
                        Form8.Label2(8).Text = "(kJ/kg)"
                        Form8.Label2(3).Text = "(kJ/kg)"      'Unit Change 20091202

                        Form8.Label13(3).Text = "(kJ/kg)"
                    Else
                        If GT_Enthalpy = 1 Then
                            Form8.Label2(8).Text = "(kcal/kg)"
                            Form8.Label2(3).Text = "(kcal/kg)"      'Unit Change 20091202

                            Form8.Label13(3).Text = "(kcal/kg)"
                        Else
                            If GT_Enthalpy = 2 Then
                                Form8.Label2(8).Text = "(Btu/lb)"
                                Form8.Label2(3).Text = "(Btu/lb)"      'Unit Change 20091202

                                Form8.Label13(3).Text = "(Btu/lb)"
                            End If
                        End If
                    End If
            End Select
            ' With mode2 True, four routines run in this order: LossCal_Caluculation,
            ' Form8_Change, Form9_Change, Form10_Change.
            If mode2 Then
                LossCal_Caluculation()
                Form8_Change()
                Form9_Change()
                Form10_Change()
            End If
        End If

        ' Puts G_Start back to -1 once every label and value has been rewritten.
        G_Start = -1

    End Sub
    '----------------------------------------------------------------------------
    '機能      :現在の単位から標準単位への変換を行う
    '
    '引数      :Pressure  : Double = 変換する圧力
    '          :
    '返り値    :Double 変換後圧力
    '
    '機能説明  :標準単位はPa
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Pressure_Change(ByRef Pressure As Double) As Double

        ' Converts Pa into the display unit. mmH2O is rounded to 0.1 and inH2O to 0.01 using Fix(x
        ' + 0.5), which rounds half up for positive values. Example: 500 Pa → 50.986 → 51.0 mmH2O,
        ' or → 2.0073 → 2.01 inH2O.
        If GT_Pressure = 0 Then
            Pressure_Change = Pressure  'Pa
        Else
            If GT_Pressure = 1 Then       'mmH2O
                Pressure_Change = Pressure / 9.80665
                Pressure_Change = Fix(Pressure_Change * 10 + 0.5) / 10
            Else
                If GT_Pressure = 2 Then     'In H2O
                    Pressure_Change = Pressure / 9.80665
                    Pressure_Change = Pressure_Change / 25.4   ' Mod 20100924
                    Pressure_Change = Fix(Pressure_Change * 100 + 0.5) / 100
                End If
            End If
        End If

    End Function
    '----------------------------------------------------------------------------
    '機能      :標準単位から現在の単位への変換を行う
    '
    '引数      :Pressure  : Double = 変換する圧力
    '          :
    '返り値    :Double 変換後圧力
    '
    '機能説明  :標準単位はPa
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Pressure_Restore(ByRef Pressure As Double) As Double

        ' Converts a display value back to whole Pa. Example: 51.0 mmH2O → 500.1 → 500 Pa, and
        ' 2.01 inH2O → 51.054 mm → 500.67 → 501 Pa. Because of the rounding, a round trip can move
        ' the value by a pascal.
        If GT_Pressure = 0 Then
            Pressure_Restore = Pressure
        Else
            If GT_Pressure = 1 Then
                Pressure_Restore = Pressure * 9.80665
                Pressure_Restore = Fix(Pressure_Restore + 0.5)
            Else
                If GT_Pressure = 2 Then
                    Pressure_Restore = Pressure * 25.4       ' Mod 20100924
                    Pressure_Restore = Pressure_Restore * 9.80665
                    Pressure_Restore = Fix(Pressure_Restore + 0.5)
                End If
            End If
        End If

    End Function
    '----------------------------------------------------------------------------
    '機能      :空気の湿球温度を返す
    '
    '引数      :D_Temp   :Double = 入力空気の温度
    '          :XSTD     :Double = 入力空気の絶対湿度kg/kg(DA)
    '返り値    :Double   = 湿球温度(℃)
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Wet_Temprature(ByRef D_Temp As Double, ByRef XSTD As Double) As Double

        Dim D_Temp1 As Double
        Dim D_L As Double
        Dim D_H As Double
        Dim I As Int16
        Dim D_PPS As Double
        Dim D_XS As Double
        Dim D_TW As Double
        Dim tmp_D_RMW As Double
        Dim D_Width As Double
        Dim D_RMW As Double
        Dim D_XS1 As Double
        Dim intCnt

        ' Any exception is caught and dropped, and the function then returns 0.
        Try

            ' XSTD is converted from g/kg to kg/kg and stored in the shared G_XS, which is the
            ' target the search must match.
            G_XS = XSTD / 1000#                                 '絶対湿度kg/kg(DA) kg/kg'(X) →  kg/kg(DA) (Xs) 

            ' D_L is the upper end and D_H the lower end of the bracket, from D_Temp + 10 down to
            ' D_Temp − 50, so for D_Temp = 25 the first trial is 5 °C.
            D_L = D_Temp + 10
            D_H = D_Temp - 50

            I = 0
            Do

                D_Width = (D_L - D_H) / 2
                D_Temp1 = (D_L + D_H) / 2
                G_T1 = D_Temp1 + G_C              '引数の温度での絶対温度を求める
                ' As in Dew_Point, the saturation formula is chosen by the input D_Temp, not by
                ' the trial temperature.
                If D_Temp <= 0 Then
                    G_PPS = System.Math.Exp(G_K10 / G_T1 + G_K11 + G_K12 * G_T1 + G_K13 * (G_T1 ^ 2) + G_K14 * (G_T1 ^ 3) + G_K15 * (G_T1 ^ 4) + G_K16 * System.Math.Log(G_T1))
                Else
                    G_TT = G_T1 / 647.3                               '絶対温度／臨介点温度
                    G_K0 = 0
                    For intCnt = 2 To 6
                        G_K0 = G_K0 + G_K(intCnt) * ((1 - G_TT) ^ (intCnt - 1))
                    Next intCnt
                    G_PP = System.Math.Exp(((1 / G_TT) * G_K0) / (1 + G_K(7) * (1 - G_TT) + G_K(8) * (1 - G_TT) ^ 2) - ((1 - G_TT) / (G_K(9) * (1 - G_TT) ^ 2 + G_K(10)))) '飽和水蒸気圧係数
                    G_PPS = 22120000.0# * G_PP   '飽和水蒸気圧（入力空気の飽和水蒸気圧）
                End If

                D_XS1 = G_PPS

                ' Saturation humidity ratio at the trial temperature: 0.622·Ps/(P − Ps), in kg/kg.
                D_RMW = (0.622 * D_XS1) / (G_Pa - D_XS1)         '相対湿度の精確度

                ' D_PPS is reused here for the enthalpy of liquid water (4.186·t) above 0 °C, or
                ' of ice (2.093·t − 334) at or below 0 °C, at the trial temperature t.
                If D_Temp1 > 0 Then
                    D_PPS = 4.186 * D_Temp1
                Else
                    D_PPS = 2.093 * D_Temp1 - 334
                End If

                ' Computes the humidity ratio the air would need for the trial point to be its wet
                ' bulb: Ws − (1.005 + 1.846·Ws)(T − t)/(2501 + 1.846·T − hw). A colder trial gives
                ' a smaller value, so when the actual G_XS is larger the wet bulb is warmer and
                ' the lower end moves up.
                tmp_D_RMW = D_RMW - ((1.005 + 1.846 * D_RMW) * (D_Temp - D_Temp1)) / (2501 + 1.846 * D_Temp - D_PPS)

                If G_XS > tmp_D_RMW Then
                    D_H = D_H + D_Width
                Else
                    D_L = D_L - D_Width
                End If

                ' With XSTD = 0 the quotient is infinite or NaN and never passes the tolerance
                ' test, so the loop runs to the cap.
                If Math.Abs((G_XS - tmp_D_RMW) / G_XS) <= G_KK Then Exit Do '相対湿度の精確度内ならストップ
                If I > 1000 Then Exit Do 'saisyo maete
                I = I + 1
            Loop

            ' Adds 0.01 and then truncates to hundredths: 14.234 → 1424.4 → 14.24, and 14.239 →
            ' 1424.9 → 14.24.
            Wet_Temprature = Fix(D_Temp1 * 100 + 1) / 100

        Catch ex As Exception
        End Try
    End Function
    '----------------------------------------------------------------------------
    '機能      :空気の絶対湿度を返す
    '
    '引数      :D_Temp   :Double = 入力空気の温度
    '          :SSTD     :Double = 入力空気の相対湿度(%)
    '返り値    :Double   = 絶対湿度(kg/kg'(X))
    '
    '機能説明  :
    '　　　　　：飽和水蒸気圧係数
    '　　　　　：
    '　　　　　：飽和水蒸気圧は
    '
    '備考      :XS = 0.622 * Pw / ( P - Pws )
    '　　　　　　Pw=Pws*(Ｈ/100) (水蒸気圧)
    '----------------------------------------------------------------------------
    Public Function X_Humidity(ByRef D_Temp As Double, ByRef SSTD As Double) As Double

        Dim I As Int16
        Dim R_Wet As Double

        ' Any exception is swallowed, and the function then returns 0.
        Try
            G_T1 = D_Temp + G_C   'D_Temp + 273.15                     '絶対温度(°K)絶対温度(°K) 

            ' Uses the same pair of saturation formulas as R_Humidity, chosen by D_Temp.
            If D_Temp <= 0 Then                                      '目盛り線が0℃付近    '目盛り線が0℃付近
                G_PPS = System.Math.Exp(G_K10 / G_T1 + G_K11 + G_K12 * G_T1 + G_K13 * (G_T1 ^ 2) + G_K14 * (G_T1 ^ 3) + G_K15 * (G_T1 ^ 4) + G_K16 * System.Math.Log(G_T1))
            Else                                                   '目盛り線が0℃以下
                G_TT = G_T1 / 647.3                                         '絶対温度／臨介点温度 絶対温度／臨介点温度 
                G_K0 = 0
                For I = 2 To 6
                    G_K0 = G_K0 + G_K(I) * ((1 - G_TT) ^ (I - 1))
                Next I
                G_PP = System.Math.Exp(((1 / G_TT) * G_K0) / (1 + G_K(7) * (1 - G_TT) + G_K(8) * (1 - G_TT) ^ 2) - ((1 - G_TT) / (G_K(9) * (1 - G_TT) ^ 2 + G_K(10)))) '飽和水蒸気圧係数   '飽和水蒸気圧係数
                G_PPS = 22120000.0# * G_PP                                         '飽和水蒸気圧(入力空気の飽和水蒸気圧)
            End If

            Dim TP_Humidty As Double                                               '絶対湿度kg/kg(DA)

            ' SSTD multiplies the saturation pressure directly, without a division by 100, so it
            ' acts as a fraction. The result is in kg/kg and is not scaled by 1000. Example: Ps =
            ' 2339 Pa with SSTD = 0.5 gives 727.4 / 100155.5 = 0.00726.
            G_F = SSTD                                            '相対湿度%
            TP_Humidty = (0.622 * G_PPS * G_F) / (G_Pa - G_F * G_PPS)        'kg/kg(DA)
            X_Humidity = TP_Humidty

        Catch ex As Exception
        End Try
    End Function

    Public Function X_Humidity2(ByRef D_Temp As Double, ByRef Enthalpy As Double) As Double

        Dim TP_Humidty As Double                                               '絶対湿度kg/kg(DA)

        ' Solves h = 1.005·t + x(2501 + 1.846·t) for x, then multiplies by 1000 to give g/kg.
        ' Example: t = 25 and h = 50 give 24.875 / 2547.15 = 0.00977, which is 9.77 g/kg.
        TP_Humidty = (Enthalpy - 1.005 * D_Temp) / (2501 + 1.846 * D_Temp)
        X_Humidity2 = TP_Humidty * 1000

        Exit Function

    End Function
    ''' <summary>
    ''' 温度変換
    ''' </summary>
    ''' <param name="D_Temp"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Temperature_Change(ByRef D_Temp As Double) As Double

        ' Converts °C to the display unit: with GT_Temperature = 1, 25 °C becomes 77 °F. For a
        ' flag other than 0 or 1 the result is 0.
        If GT_Temperature = 0 Then                              ': "C" then
            Temperature_Change = D_Temp
        ElseIf GT_Temperature = 1 Then                          ': "F" then
            Temperature_Change = (9 / 5) * D_Temp + 32
        End If

    End Function

    ''' <summary>
    ''' 温度変換(標準単位に変換)
    ''' </summary>
    ''' <param name="D_Temp"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Temperature_Restore(ByRef D_Temp As Double) As Double

        ' Inverse of Temperature_Change: with GT_Temperature = 1, 77 °F becomes 25 °C. For a flag
        ' other than 0 or 1 the result is 0.
        If GT_Temperature = 0 Then                              ': "C" then
            Temperature_Restore = D_Temp
        ElseIf GT_Temperature = 1 Then                          ': "F" then        'Mod 20100621
            Temperature_Restore = (5 / 9) * (D_Temp - 32)
        End If

    End Function

    '----------------------------------------------------------------------------
    '機能      :Versionを表示する
    '
    '引数      :
    '          :
    '返り値    :例 Ver.:1.02.10
    '
    '機能説明  :MeVersion.Split(".")(0)でメジャーバージョンが取得できる
    '          :MeVersion.Split(".")(1)でマイナーバージョンが取得できる
    '          :MeVersion.Split(".")(2)でビルドナンバーが取得できる
    '          :MeVersion.Split(".")(3)でリビジョンが取得できる
    '
    '備考      :MainModule.Disp_Version()
    '----------------------------------------------------------------------------
    Public Sub Disp_Version()

        Dim MeVersion As String

        ' Builds major.minor.build from the assembly version; the revision number is left out.
        MeVersion = CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor) & "." & CStr(My.Application.Info.Version.Build)

        MsgBox("Version " & MeVersion, MsgBoxStyle.OkOnly, "Confirm")
    End Sub
    '----------------------------------------------------------------------------
    '機能      :エンタルピーを返す
    '
    '引数      :D_Temp   :Double = 入力空気の温度（℃）
    '          :XSTD     :Double = 入力空気の絶対湿度kg/kg(DA)
    '返り値    :Double   = エンタルピー(kcal/kg)
    '
    '機能説明  :
    '
    '備考      :
    '----------------------------------------------------------------------------
    Public Function Enthalpy(ByRef D_Temp As Double, ByRef XSTD As Double)

        ' These two locals and the return value have no declared type, so they are Object, and the
        ' caller gets an Object back.
        Dim Temp1
        Dim Temp2

        Temp1 = D_Temp
        Temp2 = XSTD / 1000

        ' h = 1.006·t + (1.805·t + 2501)·x with x = XSTD/1000. Example: t = 25 and XSTD = 10 give
        ' 25.15 + 25.46 = 50.61.
        Enthalpy = 1.006 * Temp1 + (1.805 * Temp1 + 2501) * Temp2

        Exit Function

    End Function
    ''' <summary>
    ''' エンタルピー単位変換
    ''' </summary>
    ''' <param name="Enthalpy"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Enthalpy_Change(ByRef Enthalpy As Double) As Double

        ' Converts from kJ/kg: dividing by 4.18689 gives kcal/kg, and dividing by 1.05506 kJ per
        ' Btu then multiplying by 0.453592 kg per lb gives Btu/lb. Example: 50 kJ/kg becomes 11.94
        ' kcal/kg or 21.50 Btu/lb. A flag outside 0–2 gives 0.
        If GT_Enthalpy = 0 Then
            Enthalpy_Change = Enthalpy                      'kJ/kg 
        ElseIf GT_Enthalpy = 1 Then
            Enthalpy_Change = Enthalpy / 4.18689            'kcal/kg
        ElseIf GT_Enthalpy = 2 Then
            Enthalpy_Change = Enthalpy / 1.05506 * 0.453592 'Btu/lb --> Add 20111219
        End If

    End Function

    ''' <summary>
    ''' エンタルピー単位変換（標準単位復元）
    ''' </summary>
    ''' <param name="Enthalpy"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Enthalpy_Restore(ByRef Enthalpy As Double) As Double

        ' Inverse of Enthalpy_Change: 21.50 Btu/lb × 1.05506 / 0.453592 gives about 50 kJ/kg. A
        ' flag outside 0–2 gives 0.
        If GT_Enthalpy = 0 Then
            Enthalpy_Restore = Enthalpy
        ElseIf GT_Enthalpy = 1 Then
            Enthalpy_Restore = Enthalpy * 4.18689
        ElseIf GT_Enthalpy = 2 Then
            Enthalpy_Restore = Enthalpy * 1.05506 / 0.453592 'Btu/lb --> Add 20111219
        End If

    End Function
    '----------------------------------------------------------------------------
    '機能      :小数点記号を取得する
    '
    '引数      :
    '戻り値    :
    '
    '機能説明  :Valueに0.1がセットされる
    '
    '備考      :MainModule.Get_Decimal_Sinbol()
    '----------------------------------------------------------------------------
    Public Sub Get_Decimal_Sinbol()

        Dim moji As Double
        moji = 1#
        moji = 0.1

        ' Formatting 0.1 gives three characters, such as "0.1" or "0,1", so the Else branch takes
        ' the second character. Only a two-character form like ".1" takes the first.
        If Len(moji.ToString) = 2 Then
            ':「0.1」の場合
            G_Decimal_Sinbol = Left$(moji.ToString, 1)
        Else
            ':「0,1」の場合
            G_Decimal_Sinbol = Mid$(moji.ToString, 2, 1)
        End If

        Exit Sub
    End Sub
    '----------------------------------------------------------------------------
    '機能      :Selection共通スタート
    '
    '引数      :対応は無し
    '戻り値    :函数によります
    '
    '機能説明  :
    '
    '備考      :MainModule.SUB_Main()
    '----------------------------------------------------------------------------
    Public Sub SUB_Main()

        Dim Stat As Int16

        ' G_RunMode is reset here, so Form2 is shown at the end only if one of the calls in
        ' between sets it to a nonzero value (the field comment says 1 means the database has no
        ' data).
        G_RunMode = 0

        ' Guarantees that MePath ends in a backslash, so a file name can be appended directly.
        If Right(Trim(My.Application.Info.DirectoryPath), 1) = "\" Then
            MePath = My.Application.Info.DirectoryPath
        Else
            MePath = My.Application.Info.DirectoryPath & "\"
        End If

        ' Created before any form initialises its control arrays.
        G_Cah = New ControlArrayHelper() 'autherthic 置かないといけない

        Cursor.Current = Cursors.WaitCursor

        Call SettingNotchName()

        Call Get_ConvertData()
        Call Get_Decimal_Sinbol()
        ' Stat decides whether the data loading below runs; when it is 0, the control arrays are
        ' still initialised but nothing after them runs.
        Stat = Unit_Data_Set2()
        Form1.InitializeControlArray()
        Form11.InitializeControlArray()
        Form2.InitializeControlArray()
        Form3.InitializeControlArray()
        Form4.InitializeControlArray()
        Form7.InitializeControlArray()
        Form8.InitializeControlArray()
        Form9.InitializeControlArray()
        If Stat Then
            Call Init_Model_Data2()
            Call Init_Price_Data()
            Call Read_UnitIni("Form4")
            Form4.PerformLoad()
            ' Fills the G_K coefficients, so the humidity functions are ready only from this
            ' point.
            Call Global_Ini()
            Cursor.Current = Cursors.Default
            If G_RunMode <> 0 Then
                G_ProgramMode = 0            '0:selection 1:MAX/MIN
                G_Start = 0
                ' G_Start is held at 0 around the change to Form2's button, then Form2 is shown
                ' through ChangeForm.
                Form2.ctlGraphicButton1(2).Visible = False
                G_Start = -1
                Call ChangeForm(Form2)
            End If
        End If
    End Sub

    Private Sub SettingNotchName()

        ' ReDim with an upper bound of 3 gives four elements, indexed by notch codes 0 to 3.
        ReDim gstrNotchName(3)
        gstrNotchName(0) = "4(Ex. High)"
        gstrNotchName(1) = "3(High)"
        gstrNotchName(2) = "2(Low)"
        gstrNotchName(3) = "1(Ex. Low)"

    End Sub

    Public Function Get_NotchName(ByRef strNotch As String) As String
        Dim strNotchName As String
        ' Appending "" and trimming means a padded input such as " 2 " matches "2" and returns
        ' "2(Low)". Codes 10 to 14 map to Speed 1 to Speed 5, and any other code gives "".
        Dim strNotch2 As String = Trim(CStr(strNotch) & "")

        If strNotch2 = "0" Then
            strNotchName = "4(Ex. High)"
        ElseIf strNotch2 = "1" Then
            strNotchName = "3(High)"
        ElseIf strNotch2 = "2" Then
            strNotchName = "2(Low)"
        ElseIf strNotch2 = "3" Then
            strNotchName = "1(Ex. Low)"
        ElseIf strNotch2 = "10" Then
            strNotchName = "Speed 1"
        ElseIf strNotch2 = "11" Then
            strNotchName = "Speed 2"
        ElseIf strNotch2 = "12" Then
            strNotchName = "Speed 3"
        ElseIf strNotch2 = "13" Then
            strNotchName = "Speed 4"
        ElseIf strNotch2 = "14" Then
            strNotchName = "Speed 5"
        Else
            strNotchName = ""
        End If

        Get_NotchName = strNotchName

    End Function

    '-------------------------------------------------------------------------------
    '機能      :Notchの中にある文字列があるか検索する
    '
    '引数      :lngNCnt - モデル指数
    '         :strNotch - 検索するノッチ
    '
    '戻り値    :True - ある
    '          :False - ない
    '-------------------------------------------------------------------------------
    Public Function Search_SelectNotch(ByRef lngNCnt As Integer, ByRef strNotch As String) As Boolean

        On Error GoTo FunctionErr

        Dim lngCnt As Int16
        Dim vSplit() As String

        Search_SelectNotch = False

        ' Splits the comma-separated notch list of entry lngNCnt. Example: "0,2,3" with strNotch
        ' "2" matches at the second element and returns True.
        vSplit = Split(gstrSelectedNotch(lngNCnt), ",")

        For lngCnt = 0 To UBound(vSplit)
            ' The comparison is exact, with no trimming, so a list written as "0, 2" yields " 2",
            ' which does not match "2".
            If vSplit(lngCnt) = strNotch Then
                Search_SelectNotch = True
                Exit Function
            End If
        Next

        Exit Function

' Errors, such as an index outside gstrSelectedNotch, show a critical message box, and the
' function returns False.
FunctionErr:
        MsgBox(Err.Description, vbCritical)
        Exit Function


    End Function
    '-------------------------------------------------------------------------------
    '機能      :使用しているFormの切り替えを行う
    '
    '引数      :dispForm : 表示するフォームのオブジェクト
    '                      NothingならSelection/MAX.MINのForm及びプログラムの終了
    '
    '戻り値    :
    '-------------------------------------------------------------------------------
    Public Sub ChangeForm(ByVal dispForm As Form)

        Dim obj As Object

        ' G_Start is 0 during the switch and set to -1 afterwards. That line runs after
        ' Application.Exit too, because Exit returns once it has asked the forms to close.
        G_Start = 0

        Try
            ' Nothing means shutdown: Form11 is disposed, the helper and all form references are
            ' cleared, and the application exits.
            If dispForm Is Nothing Then
                Form11.Dispose()

                G_Cah = Nothing
                Form1 = Nothing
                Form11 = Nothing
                Form2 = Nothing
                Form3 = Nothing
                Form4 = Nothing
                Form7 = Nothing
                Form8 = Nothing
                Form9 = Nothing
                Application.Exit()

            Else
                ' All five main forms are hidden, including Form11, before dispForm is shown with
                ' Form11 as its owner.
                Form11.Hide()
                Form8.Hide()
                Form9.Hide()
                Form2.Hide()
                Form3.Hide()
                dispForm.Show(Form11)

            End If
            G_Start = -1

        Catch ex As Exception
            ' Any exception during the switch is shown, and then the message loop on this thread
            ' is ended.
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.ExitThread()
        End Try

    End Sub
End Module
