' Works out the air states of a ventilation unit with heat exchange. It picks Unit_Data records
' for a required supply airflow, evaluates their airflow and efficiency curves, and derives the
' outdoor, pre-heated, supply, after-heated and exhaust air states; it shows them on Form2, as a
' psychrometric chart on Form3 and in workbook templates. The states live in module-level
' Air_Value variables in internal units, with display-unit copies in the G_* fields, and every
' crossing between screen text and calculation goes through the Module_ALL Change and Restore
' conversions selected by the GT_* mode flags. Order matters: Form2_Change fills the room, outdoor
' and pre-heated states, Form2_Change2 combines them with the selected unit's efficiencies, and
' Form3_Change, OutputSelection and CalcOA2Temp only read what those two left behind. Chart
' drawing works in tenths of a degree and of a humidity unit, using the extents and scales that
' Diagram_Init and Disp_Diagram_Init store in the F3* fields.
Imports LanneVio.Module3
Imports LanneVio.Module_ALL
Imports ctlGraphicButton
Imports ctlGraphicSpin
Imports LanneVio.Converter2

Module Module1

    ''' <summary>
    ''' Air state snapshots shared by the calculation, chart and print routines. Form2_Change fills
    ''' RAV, OAV and OA2V, and Form2_Change2 derives LSAV, LSA2V, EAV and SSAV from them. OA2V and
    ''' LSA2V hold the states after the pre-heater and after-heater, as the chart labels "OA2" and
    ''' "SA2" and the printed headings show.
    ''' </summary>
    Public RAV, OAV, OA2V, EAV, LSAV, LSA2V, SSAV, CSAV As Air_Value
    Public Const CoolColor = 16777088
    Public Const HotColor = 8421631


    ''' <summary>
    ''' Temperature is held in internal units, because values pass through Temperature_Restore on
    ''' the way in. AbsoluteHumidity_n is X_Humidity's result multiplied by 1000, and displays
    ''' divide it back by 1000 when GT_Enthalpy is 2. E_S_Pressure is set only on RAV and OAV, from
    ''' the pressure text boxes.
    ''' </summary>
    Public Structure Air_Value

        Dim Temperature As Double
        Dim RelativeHumidity As Double
        Dim AbsoluteHumidity_n As Double
        Dim Enthalpy As Double
        Dim E_S_Pressure As Double

    End Structure


    Public Structure Setting_DEF
        Dim Indoor_Temperature As Double _
    , Indoor_Relative_humidity As Double _
    , Airflow_per_person As Double _
    , Area_per_person As Double _
    , Room_surface As Double _
    , Number_of_persons As Double _
    , Total_supply_air As Double _
    , Total_extract_air As Double _
    , Supply_pressure As Double _
    , Extract_pressure As Double _
    , Supply_air_temperature As Double _
    , Suplly_Heater As Double _
    , Pre_Heater As Double _
    , After_Heater As Double _
    , Pre_Temperature As Double _
    , After_Temperature As Double _
    , Outdoor_Temperature As Double _
    , Outdoor_Relative_humidity As Double
        Dim RoomConditions As Short _
    , optPreHeater As Short _
    , optAfterHeater As Short _
    , optInletHeater As Short _
    , PowerSupply_Renamed As Short
        Dim Frequency As Short
    End Structure

    ''' <summary>
    ''' Selects which point block SetTitleSelectionSheet writes. OA_1, OA_2, RA, SA_1 and SA_2
    ''' belong to the sheet layout with heaters. NHRA and NHSA are the room and supply blocks of the
    ''' layout without heaters, which number those headings 2 and 3 instead of 3 and 4.
    ''' </summary>
    Private Enum enmPP As Integer
        OA_1 = 1
        OA_2 = 2
        RA = 3
        NHRA = 4
        SA_1 = 5
        NHSA = 6
        SA_2 = 7
    End Enum

    Public Setting As Setting_DEF
    '------------------------------------------------------------------------------------------------------
    Public Const IOC_Temperature_Min As Short = -40
    Public Const IOC_Temperature_Max As Short = 50

    Public Const IOF_Temperature_Min As Short = -40
    Public Const IOF_Temperature_Max As Short = 122

    Public Const IO_Relative_humiditF3Y_MIN As Short = 0
    Public Const IO_Relative_humiditF3Y_MAX As Short = 100

    Public Const Airflow_per_person_m3h_Min As Short = 1
    Public Const Airflow_per_person_m3h_Max As Short = 500

    Public Const Airflow_per_person_ls_Min As Short = 1
    Public Const Airflow_per_person_ls_Max As Short = 139

    Public Const Airflow_per_person_cfm_Min As Short = 1
    Public Const Airflow_per_person_cfm_Max As Short = 294

    Public Const Area_per_person_Min As Short = 0
    Public Const Area_per_person_Max As Short = 1000

    Public Const Floor_area_Min As Short = 1
    Public Const Floor_area_Max As Short = 32767

    Public Const Number_of_persons_Min As Short = 1
    Public Const Number_of_persons_Max As Short = 32767


    Public Const Total_supply_air_m3h_Min As Short = 1
    Public Const Total_supply_air_m3h_Max As Short = 32767

    Public Const Total_supply_air_ls_Min As Short = 1
    Public Const Total_supply_air_ls_Max As Short = 9102

    Public Const Total_supply_air_cfm_Min As Short = 1
    Public Const Total_supply_air_cfm_Max As Short = 19278


    Public Const Total_extract_air_m3h_Min As Short = 10
    Public Const Total_extract_air_m3h_Max As Short = 32767

    Public Const Total_extract_air_ls_Min As Short = 3
    Public Const Total_extract_air_ls_Max As Short = 9102

    Public Const Total_extract_air_cfm_Min As Short = 6
    Public Const Total_extract_air_cfm_Max As Short = 19278


    Public Const external_static_Pa_Min As Short = 0
    Public Const external_static_Pa_Max As Short = 400

    Public Const external_static_mmh2o_Min As Short = 0
    Public Const external_static_mmh2o_Max As Short = 40

    Public Const external_static_Inh2o_Min As Short = 0
    Public Const external_static_Inh2o_Max As Double = 1.6

    Public Const C_Minimum_supply_air_temperature_Min As Short = 0
    Public Const C_Minimum_supply_air_temperature_Max As Short = 50

    Public Const F_Minimum_supply_air_temperature_Min As Short = 32
    Public Const F_Minimum_supply_air_temperature_Max As Short = 122

    Public Const Energy_Cost_Min As Double = 0.01
    Public Const Energy_Cost_Max As Short = 1000

    ''' <summary>
    ''' Besides bounding input, Cop_Min is the divisor Form3_Change uses to shorten the guide line
    ''' drawn from the supply point. With a guide length of 210 chart units, the offset is 210 / 1.5
    ''' = 140.
    ''' </summary>
    Public Const Cop_Min As Double = 1.5
    Public Const Cop_Max As Short = 5

    Public Const Suplly_Heater_Min As Short = 0
    Public Const Suplly_Heater_Max As Short = 32767
    Public Const Inlet_Heater_Min As Short = 0
    Public Const Inlet_Heater_Max As Short = 32767

    Public Const F3sngRitu As Short = 10


    ''' <summary>
    ''' Psychrometric chart geometry, set by Diagram_Init and read by every F3 drawing helper. X
    ''' values are tenths of a display temperature unit and Y values are tenths of the humidity
    ''' scale. The *_Width and *_Height fields are margins around the plot area.
    ''' </summary>
    Public F3X_MIN, F3Y_MIN, F3X_MAX, F3Y_MAX, F3XL_Width, F3XR_Width, F3YT_Height, F3YB_Height As Double
    ''' <summary>
    ''' Chart origin in chart units, measured from the picture's left and top edges: the margin plus
    ''' the size of the negative temperature range across, and the margin plus the humidity range
    ''' down. In the default layout that is 50 + 400 = 450 and 50 + 370 = 420.
    ''' </summary>
    Public F3X_Graph, F3Y_Graph As Integer
    ''' <summary>
    ''' Dot size and half width for F3_DrawEllipse. The size is in pixels and grows to 8 when the
    ''' horizontal scale exceeds 1. The half width is subtracted in chart units before scaling.
    ''' </summary>
    Public F3Circle_Size As Integer = 7
    Public F3Circle_r As Integer = 3
    Public F3_StringX As Integer = 4 '文字表示の位置調整 2行が1行に詰まる不具合を回避
    ''' <summary>
    ''' Pixels per chart unit, computed from the PictureBox size in Disp_Diagram_Init. Form3_Change
    ''' reuses the values left by that call to place text on its unscaled bitmap.
    ''' </summary>
    Public F3_ScaleX, F3_ScaleY As Double
    ''' <summary>
    ''' Font for point and region labels. Diagram_Init disposes the previous instance before
    ''' creating a new one from pFont at 8.25 points.
    ''' </summary>
    Public F3_GraphFont As Font
    Public mLog As New WriteLogDay(True) 'debug
    ''' <summary>
    ''' Display-unit temperatures (after Temperature_Change) for each point, as shown on screen. The
    ''' chart multiplies them by 10 for X positions, while the Air_Value fields keep the internal
    ''' values the psychrometric functions need.
    ''' </summary>
    Public G_OA2Temp As Double
    Public G_SA2Temp As Double
    Public G_RATemp As Double
    Public G_EATemp As Double
    Public G_SATemp As Double
    Public G_OATemp As Double

    Public Const Air_Persent As Short = 20

    '---------------------------------------------------------------------------------------------------------

    Public Model_MaxQuantity As Short

    ''' <summary>
    ''' INI file that the Save_ and Read_ helpers open under MePath. Each section is named by the
    ''' form string the caller passes.
    ''' </summary>
    Public Const DEFIni_FName As String = "Def.ini" 'デフォルトINI Form--Height,Width
    ''' <summary>
    ''' Frequency and voltage filters. A Unit_Data record is used only when its Hz equals Def_Hz or
    ''' is "*", and its PowerSupplyV equals Def_PowerSupply converted to a number.
    ''' </summary>
    Public Def_Hz As String
    Public Const gHz As String = "60"
    Public Def_PowerSupply As String

    ''' <summary>
    ''' The current selection. G_Sele_Model is compared after Trim with Unit_Data.Model, and
    ''' G_Sele_Notch with NotchName, to find the unit record. For most unit kinds G_Sele_UnitQ
    ''' multiplies the per-unit airflow.
    ''' </summary>
    Public G_Sele_Model As String
    Public G_Sele_Notch As String
    Public G_Sele_UnitQ As Short
    Public G_Sele_Hz As String
    Public G_Sele_SA As Double
    Public G_Sele_SSP As Double
    Public G_Sele_PowerSupply As String
    Public G_Sele_Frequency As String


    ''' <summary>
    ''' Temperature and enthalpy exchange efficiencies in percent, rounded to one decimal by
    ''' Form2_Change2. The outlet formulas and CalcOA2Temp divide them by 100.
    ''' </summary>
    Public G_TempExch As Double
    Public G_EnthExch As Double


    ''' <summary>
    ''' Unit_Data index of the record Form2_Change2 last matched. OutputSelection reads the noise
    ''' value through it, so it only means something after a successful match.
    ''' </summary>
    Public gSelectModelIndex As Short

    ''' <summary>
    ''' Heater inputs as whole numbers, copied from Text1(12) and Text1(11) by Form2_Change2 for the
    ''' printed sheet; each is 0 when its text is not numeric.
    ''' </summary>
    Public gPreHeater As Integer
    Public gAfterHeater As Integer

    ''' <summary>
    ''' Prefixed directly to DEFIni_FName with no separator added, so it must already end with a
    ''' path separator.
    ''' </summary>
    Public MePath As String 'AppPath

    ''' <summary>
    ''' Form3_Change returns at once while this is False, so the chart overlay is drawn only after
    ''' the flag has been raised.
    ''' </summary>
    Public blnOpenForm3 As Boolean 'form3 Loadフラグ
    Public blnOpenForm9 As Boolean

    '-------------------------
    Public Sub Caption_To_Tag(ByVal Frm As Control)
        ' Stores each control's caption in Tag once, when Tag is still empty, so later
        ' translations look up this text rather than text already translated, however often a
        ' form is shown. Only direct children of Frm are visited; Caption_To_Tag3 also walks
        ' nested containers. This must run before Caption_Change.
        Dim Con As Short
        With Frm

            For Con = 0 To .Controls.Count - 1
                If .Controls(Con).Tag IsNot Nothing Then Continue For
                If TypeOf .Controls(Con) Is Label Or TypeOf .Controls(Con) Is Button Or TypeOf .Controls(Con) Is GroupBox Or TypeOf .Controls(Con) Is RadioButton Or TypeOf .Controls(Con) Is CheckBox Then

                    .Controls(Con).Tag = .Controls(Con).Text

                End If

                If TypeOf .Controls(Con) Is ctlGraphicButton.ctlGraphicButton Then

                    ' ctlGraphicButton keeps its caption in pCaption rather than Text, so its Tag
                    ' is taken from there. The CObj call makes pCaption resolve late-bound at run
                    ' time.
                    .Controls(Con).Tag = CObj(.Controls(Con)).pCaption

                End If
            Next Con
        End With

    End Sub

    '-------------------------
    Public Sub Caption_To_Tag3(ByVal Frm As Control)
        ' Does the same capture as Caption_To_Tag, but over every nested control from
        ' GetAllControls and without the empty-Tag check. Each call therefore overwrites Tag, so
        ' it must run while the controls still show their source-language text, before
        ' Caption_Change3.
        Dim Con As Integer

        With Frm
            Dim ctls As Control() = GetAllControls(Frm)
            For Con = 0 To ctls.Length - 1

                If TypeOf ctls(Con) Is Label Or TypeOf ctls(Con) Is Button Or TypeOf ctls(Con) Is GroupBox Or TypeOf ctls(Con) Is RadioButton Or TypeOf ctls(Con) Is CheckBox Then

                    ctls(Con).Tag = ctls(Con).Text

                End If

                If TypeOf ctls(Con) Is ctlGraphicButton.ctlGraphicButton Then

                    ctls(Con).Tag = CObj(ctls(Con)).pCaption

                End If
            Next Con

        End With

    End Sub

    '
    Private Function GetAllControls( _
    ByVal top As Control) As Control()

        ' Get all the children inside this control.
        Dim children As New ArrayList
        ' Walks the tree depth first: each child is added before its own descendants, so a
        ' GroupBox comes before the controls inside it. Recursion ends at controls with no
        ' children, for which the loop body never runs and an empty array comes back.
        Dim child As Control
        For Each child In top.Controls
            children.Add(child)
            children.AddRange(GetAllControls(child))
        Next child
        ' Return the result in an array.
        GetAllControls = DirectCast(children.ToArray( _
            GetType(Control)), Control())
    End Function


    ''' <summary>
    ''' Translates every nested control using the source text kept in Tag. The first Convert_Data
    ''' entry, searched from 1 to Convert_Data_Max, whose Q_Language equals Tag supplies the new
    ''' Text, or pCaption for ctlGraphicButton. When pFont is not empty the font family is swapped
    ''' while size and style are kept; TextBox controls only get the font. Any error jumps to HE,
    ''' shows the message and returns False, leaving the controls already handled changed.
    ''' </summary>
    Public Function Caption_Change3(ByVal Frm As Control) As Boolean 'OptionButton Caption変換
        Dim Con As Integer

        With Frm
            Dim ctls As Control() = GetAllControls(Frm)
            On Error GoTo HE
            For Con = 0 To ctls.Length - 1
                Dim a As Short
                If TypeOf ctls(Con) Is Label Or TypeOf ctls(Con) Is Button Or TypeOf ctls(Con) Is GroupBox Or TypeOf ctls(Con) Is PictureBox Or TypeOf ctls(Con) Is RadioButton Or TypeOf ctls(Con) Is CheckBox Then

                    If pFont <> "" Then
                        ctls(Con).Font = New System.Drawing.Font(pFont, ctls(Con).Font.Size, ctls(Con).Font.Style)
                    End If
                    ' Stops at the first match, so when Convert_Data holds the same source string
                    ' twice the earlier entry wins. With no match the control keeps its current
                    ' text.
                    For a = 1 To Convert_Data_Max
                        If ctls(Con).Tag = Convert_Data(a).Q_Language Then
                            ctls(Con).Text = Convert_Data(a).N_Language

                            Exit For
                        End If
                    Next
                End If

                If TypeOf ctls(Con) Is TextBox Then
                    If pFont <> "" Then
                        ctls(Con).Font = New System.Drawing.Font(pFont, ctls(Con).Font.Size, ctls(Con).Font.Style)
                    End If
                End If

                If TypeOf ctls(Con) Is ctlGraphicButton.ctlGraphicButton Then
                    If pFont <> "" Then
                        CObj(ctls(Con)).Font = New System.Drawing.Font(pFont, ctls(Con).Font.Size, ctls(Con).Font.Style)
                    End If
                    For a = 1 To Convert_Data_Max
                        If CObj(ctls(Con)).Tag = Convert_Data(a).Q_Language Then
                            CObj(ctls(Con)).pCaption = Convert_Data(a).N_Language

                            Exit For
                        End If
                    Next a
                End If
            Next Con
        End With
        On Error GoTo 0
        Return True
HE:
        MsgBox(ErrorToString())
        Return False
    End Function


    ''' <summary>
    ''' Direct-children counterpart of Caption_Change3, paired with Caption_To_Tag, with the same
    ''' lookup, font swap and error handling. For ctlGraphicButton the new font is assigned to its
    ''' pFont property rather than Font.
    ''' </summary>
    Public Function Caption_Change(ByVal Frm As Control) As Boolean 'OptionButton Caption変換
        Dim Con As Short
        With Frm
            On Error GoTo HE

            For Con = 0 To .Controls.Count - 1
                If TypeOf .Controls(Con) Is Label Or TypeOf .Controls(Con) Is Button Or TypeOf .Controls(Con) Is GroupBox Or TypeOf .Controls(Con) Is RadioButton Or TypeOf .Controls(Con) Is PictureBox Or TypeOf .Controls(Con) Is CheckBox Then
                    If pFont <> "" Then
                        .Controls(Con).Font = New System.Drawing.Font(pFont, .Controls(Con).Font.Size, .Controls(Con).Font.Style)
                    End If
                    Dim a As Short
                    For a = 1 To Convert_Data_Max
                        If .Controls(Con).Tag = Convert_Data(a).Q_Language Then
                            .Controls(Con).Text = Convert_Data(a).N_Language

                            Exit For
                        End If
                    Next

                End If

                If TypeOf .Controls(Con) Is TextBox Then
                    If pFont <> "" Then
                        .Controls(Con).Font = New System.Drawing.Font(pFont, .Controls(Con).Font.Size, .Controls(Con).Font.Style)
                    End If
                End If

                If TypeOf .Controls(Con) Is ctlGraphicButton.ctlGraphicButton Then
                    If pFont <> "" Then
                        CObj(.Controls(Con)).pFont = New System.Drawing.Font(pFont, .Controls(Con).Font.Size, .Controls(Con).Font.Style)
                    End If
                    Dim a As Short
                    For a = 1 To Convert_Data_Max
                        If CObj(.Controls(Con)).Tag = Convert_Data(a).Q_Language Then
                            CObj(.Controls(Con)).pCaption = Convert_Data(a).N_Language

                            Exit For
                        End If
                    Next a
                End If
            Next Con
        End With
        On Error GoTo 0
        Return True
HE:
        MsgBox(ErrorToString())
        Return False
    End Function
    ''' <summary>
    ''' Looks up one source string and returns its translation, or the input unchanged when no
    ''' Q_Language matches exactly. For example, a heading such as "Conditions" comes back
    ''' translated only if an entry lists exactly that text, including case and spacing. W_Str is
    ''' ByRef but is not modified.
    ''' </summary>
    Public Function Caption_Change2(ByRef W_Str As String) As String '文字列string変換
        Dim a As Short, Str As String

        Str = W_Str
        For a = 1 To Convert_Data_Max
            If W_Str = Convert_Data(a).Q_Language Then
                Str = Convert_Data(a).N_Language

                Exit For
            End If
        Next

        Return Str
    End Function

    ''' <summary>
    ''' Evaluates a cubic efficiency curve a·x³ + b·x² + c·x + d of the airflow W_X, with the
    ''' coefficient set chosen by mode: "Temp" and "TempC" for temperature, "EnthH" and "EnthC" for
    ''' enthalpy. Each record has two sets. The first covers airflow up to ExchAirFlow, the set with
    ''' suffix 2 covers higher airflow, and ExchAirFlow = 0 keeps the first set throughout. An
    ''' unknown mode returns 0. Example: a = b = 0, c = -0.01, d = 80 and W_X = 500 give 80 - 5 =
    ''' 75.
    ''' </summary>
    Public Function Exchange_Efficiency(ByRef mode As String, ByRef Cnt As Short, ByRef W_X As Double) As Double


        ' Airflow equal to the break point takes the first curve: with ExchAirFlow = 400, W_X =
        ' 400 uses the first set and 400.5 uses the second.
        If Unit_Data(Cnt).ExchAirFlow = 0 Or Unit_Data(Cnt).ExchAirFlow >= W_X Then

            Select Case mode

                Case "Temp"
                    Exchange_Efficiency = Unit_Data(Cnt).TempExchA * W_X ^ 3 + Unit_Data(Cnt).TempExchB * W_X ^ 2 + Unit_Data(Cnt).TempExchC * W_X + Unit_Data(Cnt).TempExchD
                Case "TempC"
                    Exchange_Efficiency = Unit_Data(Cnt).TempExchCA * W_X ^ 3 + Unit_Data(Cnt).TempExchCB * W_X ^ 2 + Unit_Data(Cnt).TempExchCC * W_X + Unit_Data(Cnt).TempExchCD
                Case "EnthH"
                    Exchange_Efficiency = Unit_Data(Cnt).EnthExch_HA * W_X ^ 3 + Unit_Data(Cnt).EnthExch_HB * W_X ^ 2 + Unit_Data(Cnt).EnthExch_HC * W_X + Unit_Data(Cnt).EnthExch_HD
                Case "EnthC"
                    Exchange_Efficiency = Unit_Data(Cnt).EnthExch_CA * W_X ^ 3 + Unit_Data(Cnt).EnthExch_CB * W_X ^ 2 + Unit_Data(Cnt).EnthExch_CC * W_X + Unit_Data(Cnt).EnthExch_CD

                Case Else

            End Select

        Else
            If Unit_Data(Cnt).ExchAirFlow < W_X Then
                Select Case mode

                    Case "Temp"
                        Exchange_Efficiency = Unit_Data(Cnt).TempExchA2 * W_X ^ 3 + Unit_Data(Cnt).TempExchB2 * W_X ^ 2 + Unit_Data(Cnt).TempExchC2 * W_X + Unit_Data(Cnt).TempExchD2
                    Case "TempC"
                        Exchange_Efficiency = Unit_Data(Cnt).TempExchCA2 * W_X ^ 3 + Unit_Data(Cnt).TempExchCB2 * W_X ^ 2 + Unit_Data(Cnt).TempExchCC2 * W_X + Unit_Data(Cnt).TempExchCD2
                    Case "EnthH"
                        Exchange_Efficiency = Unit_Data(Cnt).EnthExch_HA2 * W_X ^ 3 + Unit_Data(Cnt).EnthExch_HB2 * W_X ^ 2 + Unit_Data(Cnt).EnthExch_HC2 * W_X + Unit_Data(Cnt).EnthExch_HD2
                    Case "EnthC"
                        Exchange_Efficiency = Unit_Data(Cnt).EnthExch_CA2 * W_X ^ 3 + Unit_Data(Cnt).EnthExch_CB2 * W_X ^ 2 + Unit_Data(Cnt).EnthExch_CC2 * W_X + Unit_Data(Cnt).EnthExch_CD2

                    Case Else

                End Select
            End If

        End If

    End Function

    ''' <summary>
    ''' Heater output needed to bring supply air from W_SaTemp up to Minimum_Temp. It takes the
    ''' first matching unit record, gets its airflow at the current pressure, and multiplies by the
    ''' unit count except for Bunrui "2". The result is ΔT × airflow × 1.2 × 0.24 / 860 × 1000,
    ''' rounded half up. Example: ΔT 10 with airflow 500 gives 1674.4, returned as 1674. With no
    ''' matching record the airflow stays 0 and so does the result.
    ''' </summary>
    Public Function Get_Supply_Heater(ByRef Minimum_Temp As Double, ByRef W_SaTemp As Double) As Double
        Dim Cnt As Short
        Dim SAV2 As Double
        Dim SA_Temp As Double

        For Cnt = 0 To Unit_Data_Max
            ' A record frequency of "*" matches any Def_Hz. The model name is trimmed before the
            ' compare, so padded selections still match. The first match ends the search.
            If (Unit_Data(Cnt).Hz = Def_Hz Or Unit_Data(Cnt).Hz = "*") And Unit_Data(Cnt).PowerSupplyV = mToDouble(Of String)(Def_PowerSupply) AndAlso Unit_Data(Cnt).Model = Trim(G_Sele_Model) AndAlso Unit_Data(Cnt).NotchName = G_Sele_Notch Then

                ' Bunrui "2" records are not multiplied by G_Sele_UnitQ. For a record with a blank
                ' Notch, the airflow used is the total supply air typed on Form2, because
                ' Get_Real_air_Volume returns that text directly.
                If Unit_Data(Cnt).Bunrui = "2" Then
                    SAV2 = Get_Real_air_Volume("SA", Cnt, True)
                Else
                    SAV2 = Get_Real_air_Volume("SA", Cnt, True) * G_Sele_UnitQ

                End If
                ' Get_Real_air_Volume returns display-unit airflow, so it is converted back to
                ' internal units before the heat formula.
                If Module_ALL.GT_Airflow <> 0 Then SAV2 = Module_ALL.Airflow_Restore(SAV2)


                Exit For
            End If
        Next Cnt


        ' Positive only when the target is warmer than the incoming air; otherwise the output is 0
        ' rather than negative.
        SA_Temp = (Minimum_Temp - W_SaTemp)

        If SA_Temp > 0 Then
            Get_Supply_Heater = Fix(SA_Temp * (SAV2) * 1.2 * 0.24 / 860 * 1000 + 0.5)
        Else
            Get_Supply_Heater = 0
        End If

    End Function
    ''' <summary>
    ''' Inverse of Get_Supply_Heater. It finds the same record and airflow, then turns heater output
    ''' into a temperature rise W_Heater / 1000 × 860 / (airflow × 1.2 × 0.24), rounded half up to a
    ''' whole degree. Example: 1674 with airflow 500 gives 1439.64 / 144 = 9.9975, returned as 10.
    ''' With no match or zero airflow the assignment is skipped and 0 is returned, so callers add no
    ''' rise.
    ''' </summary>
    Public Function Get_Temp_Sa(ByRef W_Heater As Double) As Double
        Dim Cnt As Short
        Dim SAV2 As Double

        For Cnt = 0 To Unit_Data_Max
            If (Unit_Data(Cnt).Hz = Def_Hz Or Unit_Data(Cnt).Hz = "*") And Unit_Data(Cnt).PowerSupplyV = mToDouble(Of String)(Def_PowerSupply) AndAlso Unit_Data(Cnt).Model = Trim(G_Sele_Model) AndAlso Unit_Data(Cnt).NotchName = G_Sele_Notch Then

                If Unit_Data(Cnt).Bunrui = "2" Then
                    SAV2 = Get_Real_air_Volume("SA", Cnt, True)
                Else
                    SAV2 = Get_Real_air_Volume("SA", Cnt, True) * G_Sele_UnitQ

                End If
                If Module_ALL.GT_Airflow <> 0 Then SAV2 = Module_ALL.Airflow_Restore(SAV2)


                Exit For
            End If
        Next Cnt

        If SAV2 <> 0 Then Get_Temp_Sa = Fix((W_Heater / 1000 * 860 / ((SAV2) * 1.2 * 0.24)) + 0.5)

    End Function
    ''' <summary>
    ''' Has an empty body; calling it has no effect.
    ''' </summary>
    Public Sub PrintData_Copy()

    End Sub

    ''' <summary>
    ''' Reads Form2's inputs into the room (RAV), outdoor (OAV) and after-pre-heater (OA2V) states
    ''' and shows their humidity and enthalpy. Text box values are in display units and go through
    ''' Temperature_Restore before the psychrometric functions. The pre-heater option sets the
    ''' direction: with optPreHeater(0) the output in Text1(12) gives the OA2 temperature, otherwise
    ''' the OA2 temperature in Text1(15) gives the output. Form2_Change2 uses RAV and OA2V, so this
    ''' must run first.
    ''' </summary>
    Public Sub Form2_Change()
        Dim dblT2hit As Double
        Dim dblWork As Double

        With Form2

            G_Sele_SA = mToDouble(Of String)(Form2.Text1(6).Text)

            ' When the selected unit has no supply pressure input, Form2_Change2 shows "N/A" and
            ' keeps the real text in Tag. The text is put back here so G_Sele_SSP and later reads
            ' get a number.
            If Form2.Text1(8).Text = "N/A" Then
                Form2.Text1(8).Text = CStr(Form2.Text1(8).Tag)
            End If
            G_Sele_SSP = mToDouble(Of String)(Form2.Text1(8).Text)

            G_RATemp = mToDouble(Of String)(Form2.Text1(0).Text)
            RAV.Temperature = Module_ALL.Temperature_Restore(G_RATemp)
            RAV.RelativeHumidity = mToDouble(Of String)(Form2.Text1(1).Text)
            ' X_Humidity takes relative humidity as a fraction, hence the / 100. In GT_Enthalpy
            ' mode 2 the ×1000 scaling is undone and four decimals are shown; otherwise one
            ' decimal is shown. Example: a stored 7.53 displays as 0.0075 or as 7.5.
            RAV.AbsoluteHumidity_n = Module_ALL.X_Humidity(RAV.Temperature, RAV.RelativeHumidity / 100) * 1000
            If Module_ALL.GT_Enthalpy = 2 Then

                Form2.Label15(3).Text = (Fix(RAV.AbsoluteHumidity_n / 1000 * 10000 + 0.5) / 10000).ToString

            Else
                Form2.Label15(3).Text = (Fix(RAV.AbsoluteHumidity_n * 10 + 0.5) / 10).ToString
            End If
            RAV.Enthalpy = Module_ALL.Enthalpy(RAV.Temperature, RAV.AbsoluteHumidity_n)

            ' Enthalpy_Change converts the internal enthalpy to the unit chosen by GT_Enthalpy
            ' before rounding.
            Form2.Label17(3).Text = (Fix(Module_ALL.Enthalpy_Change(RAV.Enthalpy) * 10 + 0.5) / 10).ToString
            ' The exhaust-side pressure goes on RAV and the supply-side pressure on OAV.
            RAV.E_S_Pressure = mToDouble(Of String)(Form2.Text1(9).Text)
            OAV.E_S_Pressure = mToDouble(Of String)(Form2.Text1(8).Text)
            G_OATemp = mToDouble(Of String)(Form2.Text1(13).Text)


            ' When the pre-heater output is given, the rise from Get_Temp_Sa is added to the
            ' outdoor temperature; that rise is in whole degrees and is 0 when no unit matches.
            ' Example: outdoor 2.0 with a 10-degree rise gives 12.0, which is then converted to
            ' display units and rounded to one decimal.
            If Form2.optPreHeater(0).Checked = True Then
                If mToDouble(Of String)(Form2.Text1(12).Text) <> 0 Then
                    dblT2hit = Temperature_Restore(G_OATemp) + Get_Temp_Sa(mToDouble(Of String)(Form2.Text1(12).Text))

                    ' Fix(x × 10 + 0.5) / 10 rounds to one decimal: 12.34 gives 12.3 and 12.35
                    ' gives 12.4. For negative x, Fix moves toward zero, so -2.36 gives -2.3.
                    G_OA2Temp = (Fix(Temperature_Change(dblT2hit) * 10 + 0.5) / 10)

                Else
                    ' Zero output means no pre-heating, so OA2 equals the outdoor value.
                    G_OA2Temp = G_OATemp
                End If

            Else

                ' Here the target is given instead: the typed OA2 temperature is used and the
                ' heater output is back-calculated further down.
                G_OA2Temp = (Fix(mToDouble(Of String)(Form2.Text1(15).Text) * 10 + 0.5) / 10)
            End If

            OAV.Temperature = Module_ALL.Temperature_Restore(G_OATemp)
            OA2V.Temperature = Module_ALL.Temperature_Restore(G_OA2Temp)
            OAV.RelativeHumidity = mToDouble(Of String)(Form2.Text1(14).Text)

            OAV.AbsoluteHumidity_n = Module_ALL.X_Humidity(OAV.Temperature, OAV.RelativeHumidity / 100) * 1000
            ' Heating adds no moisture, so OA2 keeps the outdoor moisture content and only its
            ' relative humidity and enthalpy change.
            OA2V.AbsoluteHumidity_n = OAV.AbsoluteHumidity_n
            If Module_ALL.GT_Enthalpy = 2 Then
                Form2.Label15(5).Text = (Fix(OAV.AbsoluteHumidity_n / 1000 * 10000 + 0.5) / 10000).ToString
            Else
                Form2.Label15(5).Text = (Fix(OAV.AbsoluteHumidity_n * 10 + 0.5) / 10).ToString
            End If

            OAV.Enthalpy = Module_ALL.Enthalpy(OAV.Temperature, OAV.AbsoluteHumidity_n)
            dblWork = Module_ALL.Enthalpy(OAV.Temperature, OAV.AbsoluteHumidity_n)

            Form2.Label17(5).Text = (Fix(Module_ALL.Enthalpy_Change(dblWork) * 10 + 0.5) / 10).ToString

            ' Writes back whichever side was derived, so the text box and the spin control agree.
            ' The spin control holds temperature in tenths (12.3 becomes 123) and heater output in
            ' tens (1674 becomes 167.4).
            If Form2.optPreHeater(0).Checked = True Then
                Form2.Text1(15).Text = (G_OA2Temp).ToString
                Form2.ctlGraphicSpin1(15).pValue = CStr(mToDouble(Of String)(Form2.Text1(15).Text) * 10)


            Else
                ' Get_Supply_Heater returns 0 when the OA2 target is not above the outdoor
                ' temperature.
                Form2.Text1(12).Text = Get_Supply_Heater(OA2V.Temperature, OAV.Temperature).ToString
                Form2.ctlGraphicSpin1(12).pValue = CStr(mToDouble(Of String)(Form2.Text1(12).Text) / 10)
            End If

            ' Relative humidity is recomputed at the warmer OA2 temperature from the unchanged
            ' moisture content, so it falls as the pre-heater warms the air.
            OA2V.RelativeHumidity = Module_ALL.R_Humidity(OA2V.Temperature, OA2V.AbsoluteHumidity_n)
            Form2.Label16(5).Text = (OA2V.RelativeHumidity).ToString("#####0")


            OA2V.Enthalpy = Module_ALL.Enthalpy(OA2V.Temperature, OA2V.AbsoluteHumidity_n)
            Form2.Label17(9).Text = (Fix(Module_ALL.Enthalpy_Change(OA2V.Enthalpy) * 10 + 0.5) / 10).ToString

        End With
    End Sub
    '-------------------------------
    '---------------------------------------------------INI ファイル保存-START------------------------------------------------------------
    Public Sub Save_SizeIni(ByRef strForm As String, ByRef strValue1 As Integer, ByRef strValue2 As Integer)

        ' Writes a form's height and width under the section strForm. Entries are filled from
        ' index 1, so IID is sized to 2 and index 0 stays unused. Keys and values must be set in
        ' IID before Write_INI sends them to the file under MePath.
        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim IF_DATA_Cnt As Short                            ' 件数

        IF_DATA_Cnt = 2                              ' 件数
        '----------------------------
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)

        FName = MePath & DEFIni_FName 'ファイル名を設定
        Section = strForm               ' セクション名を設定

        ' 設定する値を配列に設定
        INI_IOSub1.IID(1).strKey = "Height_DEF"              ' 設定するキー
        INI_IOSub1.IID(1).strValue = strValue1.ToString      ' キーに設定する値

        INI_IOSub1.IID(2).strKey = "Width_DEF"              ' 設定するキー
        INI_IOSub1.IID(2).strValue = strValue2.ToString      ' キーに設定する値
        ' INIファイルに値を書き込む
        INI_IOSub1.Write_INI(FName, Section)
    End Sub
    ''' <summary>
    ''' Stores the four unit modes (temperature, pressure, airflow and enthalpy) as text.
    ''' Read_UnitIni reads the same keys back with mToDecimal, so key names must match in both.
    ''' </summary>
    Public Sub Save_UnitIni(ByRef strForm As String)

        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim IF_DATA_Cnt As Short                            ' 件数

        IF_DATA_Cnt = 4                              ' 件数
        '----------------------------
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)
        FName = MePath & DEFIni_FName                 ' ファイル名を設定
        Section = strForm                  ' セクション名を設定

        ' 設定する値を配列に設定
        INI_IOSub1.IID(1).strKey = "Temperature"              ' 設定するキー
        INI_IOSub1.IID(1).strValue = GT_Temperature.ToString      ' キーに設定する値
        INI_IOSub1.IID(2).strKey = "Pressure"              ' 設定するキー
        INI_IOSub1.IID(2).strValue = GT_Pressure.ToString           ' キーに設定する値
        INI_IOSub1.IID(3).strKey = "Airflow"              ' 設定するキー
        INI_IOSub1.IID(3).strValue = GT_Airflow.ToString           ' キーに設定する値
        INI_IOSub1.IID(4).strKey = "Enthalpy"              ' 設定するキー
        INI_IOSub1.IID(4).strValue = GT_Enthalpy.ToString           ' キーに設定する値
        ' INIファイルに値を書き込む
        INI_IOSub1.Write_INI(FName, Section)
    End Sub

    ''' <summary>
    ''' Saves each model's CheckFlg and the four notch check states in one section. Models use
    ''' entries 1 to Model_Max + 1, for Model indexes 0 to Model_Max. After that loop DIx is
    ''' Model_Max + 2, so the notch entries fill Model_Max + 2 to Model_Max + 5, exactly up to the
    ''' array bound. Example: Model_Max = 3 puts models at 1 to 4 and notches at 5 to 8.
    ''' </summary>
    Public Sub Save_ModelIni(ByRef strForm As String)

        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim DIx As Short, Nx As Short
        Dim IF_DATA_Cnt As Short                            ' 件数

        ' INIファイルの設定値
        IF_DATA_Cnt = Model_Max + 1 + 4              ' 件数+NOTCH分
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)
        FName = MePath & DEFIni_FName  'ファイル名を設定
        Section = strForm               ' セクション名を設定

        ' 設定する値を配列に設定
        For DIx = 1 To (Model_Max + 1)  ' カウンタを進める
            INI_IOSub1.IID(DIx).strKey = Model(DIx - 1).ModelName ' 設定するキー
            INI_IOSub1.IID(DIx).strValue = Model(DIx - 1).CheckFlg.ToString ' キーに設定する値
        Next DIx
        For Nx = 0 To 3 Step 1 ' NOTCHチェック配列のNOTCH数分カウンタ
            INI_IOSub1.IID(Nx + DIx).strKey = gstrNotchName(Nx) ' 設定するキー
            INI_IOSub1.IID(Nx + DIx).strValue = NochCheck(Nx).ToString  ' キーに設定する値
        Next Nx
        ' INIファイルに値を書き込む
        INI_IOSub1.Write_INI(FName, Section)

    End Sub
    '------------------------------------INI ファイル読込-------ここまで-----------------------------------------
    Public Sub Read_SizeIni(ByRef strForm As String, ByRef strValue1 As Integer, ByRef strValue2 As Integer)

        ' Only the keys are set before Read_INI, which fills strValue for each. The ByRef outputs
        ' are overwritten only when a value came back. Because <> Nothing on a String also treats
        ' an empty string as missing, callers keep their defaults when the key is absent or blank.
        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim IF_DATA_Cnt As Short                            ' 件数

        IF_DATA_Cnt = 2                              ' 件数
        '----------------------------
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)
        FName = MePath & DEFIni_FName 'ファイル名を設定
        Section = strForm               ' セクション名を設定

        ' 設定する値を配列に設定
        INI_IOSub1.IID(1).strKey = "Height_DEF"              ' 設定するキー
        INI_IOSub1.IID(2).strKey = "Width_DEF"              ' 設定するキー
        ' INIファイルから値を読み込む
        INI_IOSub1.Read_INI(FName, Section, "")

        If INI_IOSub1.IID(1).strValue <> Nothing Then strValue1 = mToInteger(Of String)(INI_IOSub1.IID(1).strValue)
        If INI_IOSub1.IID(2).strValue <> Nothing Then strValue2 = mToInteger(Of String)(INI_IOSub1.IID(2).strValue)

    End Sub
    ''' <summary>
    ''' Reads the four unit-mode keys written by Save_UnitIni into the GT_* globals, leaving each
    ''' global unchanged when its key is missing or empty. Only entries 1 to 4 of the array are
    ''' used.
    ''' </summary>
    Public Sub Read_UnitIni(ByRef strForm As String)

        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim IF_DATA_Cnt As Short                            ' 件数

        ' INIファイルの設定値
        IF_DATA_Cnt = 16                              ' 件数
        '----------------------------
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)
        FName = MePath & DEFIni_FName
        Section = strForm               ' セクション名を設定

        ' 設定する値を配列に設定
        INI_IOSub1.IID(1).strKey = "Temperature"              ' 設定するキー
        INI_IOSub1.IID(2).strKey = "Pressure"              ' 設定するキー
        INI_IOSub1.IID(3).strKey = "Airflow"              ' 設定するキー
        INI_IOSub1.IID(4).strKey = "Enthalpy"              ' 設定するキー
        ' INIファイルから値を読み込む
        INI_IOSub1.Read_INI(FName, Section, "")

        If INI_IOSub1.IID(1).strValue <> Nothing Then GT_Temperature = mToDecimal(Of String)(INI_IOSub1.IID(1).strValue)
        If INI_IOSub1.IID(2).strValue <> Nothing Then GT_Pressure = mToDecimal(Of String)(INI_IOSub1.IID(2).strValue)
        If INI_IOSub1.IID(3).strValue <> Nothing Then GT_Airflow = mToDecimal(Of String)(INI_IOSub1.IID(3).strValue)
        If INI_IOSub1.IID(4).strValue <> Nothing Then GT_Enthalpy = mToDecimal(Of String)(INI_IOSub1.IID(4).strValue)


    End Sub
    ''' <summary>
    ''' Uses the same entry layout as Save_ModelIni, so the two must change together. The keys are
    ''' model names and gstrNotchName entries, so both must be filled before this runs. After each
    ''' model loop DIx again ends at Model_Max + 2, which places the notch entries.
    ''' </summary>
    Public Sub Read_ModelIni(ByRef strForm As String)

        Dim FName As String                          ' INIファイル名
        Dim Section As String                        ' セクション
        Dim DIx As Short, Nx As Short
        Dim IF_DATA_Cnt As Short                            ' 件数


        ' INIファイルの設定値
        IF_DATA_Cnt = Model_Max + 1 + 4              ' 件数+NOTCH分
        ReDim INI_IOSub1.IID(IF_DATA_Cnt)
        FName = MePath & DEFIni_FName 'ファイル名を設定
        Section = strForm               ' セクション名を設定

        ' 設定する値を配列に設定
        For DIx = 1 To (Model_Max + 1)  ' カウンタを進める
            INI_IOSub1.IID(DIx).strKey = Model(DIx - 1).ModelName ' 設定するキー
        Next DIx

        For Nx = 0 To 3 Step 1 ' NOTCHチェック配列のNOTCH数分カウンタ
            INI_IOSub1.IID(Nx + DIx).strKey = gstrNotchName(Nx) ' 設定するキー
        Next Nx

        ' INIファイルから値を読み込む
        INI_IOSub1.Read_INI(FName, Section, "")

        For DIx = 1 To (Model_Max + 1) Step 1
            If INI_IOSub1.IID(DIx).strValue <> Nothing Then
                Model(DIx - 1).CheckFlg = mToInteger(Of String)(INI_IOSub1.IID(DIx).strValue)
            End If
        Next DIx
        For Nx = 0 To 3 Step 1 ' NOTCHチェック配列のNOTCH数分カウンタ
            If INI_IOSub1.IID(Nx + DIx).strValue <> Nothing Then
                NochCheck(Nx) = mToInteger(Of String)(INI_IOSub1.IID(Nx + DIx).strValue)
            End If
        Next Nx
    End Sub
    '-----------------------------------------------------INI ファイル保存-END-------------------------------------------

    Public Sub Form2_Change2()
        ' Applies the selected unit to the states from Form2_Change and fills the results grid.
        ' With no selection it clears the selection globals and writes placeholder values.
        ' Otherwise it takes the first matching unit record, evaluates its efficiency curves at
        ' the per-unit airflow, and derives the supply (LSAV, LSA2V), exhaust (EAV) and
        ' temperature-only (SSAV) states and their loads. Label index 0 is full exchange, 1 is
        ' temperature exchange with outdoor moisture kept, and 2 is OA2 passed through unchanged.
        Dim Cnt As Short
        Dim dblRealOAV As Double
        Dim dblRealEAV As Double
        Dim dblRealLoad As Double
        Dim mode As String
        Dim w_Enth As Short
        Dim dblWork As Double

        With Form2
            ' Or evaluates both sides. Either an empty list or no selected item clears the
            ' results.
            If LanneVio.Form2.List1.SelectedIndex < 0 Or LanneVio.Form2.List1.Items.Count <= 0 Then
                G_Sele_Model = Nothing
                G_Sele_Notch = Nothing
                G_Sele_UnitQ = 0
                G_TempExch = 0
                G_EnthExch = 0
                .Label23(0).Text = Nothing
                .Label23(1).Text = Nothing
                .Label23(2).Text = Nothing

                .Label22(0).Text = "0"
                .Label22(3).Text = "0"

                .Label14(0).Text = "0.0"
                .Label14(4).Text = "0.0"
                .Label17(0).Text = "0.0"
                .Label17(4).Text = "0.0"
                .Label17(6).Text = "0.0"
                .Label15(0).Text = "0.0"
                .Label15(4).Text = "0.0"

                .Label16(0).Text = "0"
                .Label16(4).Text = "0"
                .Label19(0).Text = "0.0"
                .Label19(3).Text = "0.0"
                .Label20(0).Text = "0.0"
                .Label20(3).Text = "0.0"
                .Label14(1).Text = "0.0"
                ' Even with no unit, column 2 shows OA2 as typed or computed, and the humidity
                ' columns copy the outdoor value, because air passed through unchanged keeps its
                ' moisture.
                .Label15(1).Text = .Label15(5).Text
                .Label16(1).Text = "0"
                .Label17(1).Text = "0.0"
                .Label17(7).Text = "0.0"
                .Label19(1).Text = "0.0"
                .Label19(4).Text = "0.0"
                .Label20(1).Text = "0.0"
                .Label20(4).Text = "0.0"
                .Label22(1).Text = "------"
                .Label14(2).Text = .Text1(15).Text
                .Label15(2).Text = .Label15(5).Text
                .Label16(2).Text = .Label16(5).Text
                .Label17(2).Text = "0.0"
                .Label17(8).Text = "0.0"
                .Label19(2).Text = "0.0"
                .Label19(5).Text = "0.0"
                .Label20(2).Text = "0.0"
                .Label20(5).Text = "0.0"

                .Label21(2).Text = "100"
                .Label22(2).Text = "------"

                .Label21(0).Text = "-----"
                .Label21(1).Text = "-----"

            Else
                For Cnt = 0 To Unit_Data_Max
                    ' Same match rule as Get_Supply_Heater. G_Sele_Hz records the record's own Hz,
                    ' which can be "*".
                    If (Unit_Data(Cnt).Hz = Def_Hz Or Unit_Data(Cnt).Hz = "*") And Unit_Data(Cnt).PowerSupplyV = mToDouble(Of String)(Def_PowerSupply) AndAlso Unit_Data(Cnt).Model = Trim(G_Sele_Model) AndAlso Unit_Data(Cnt).NotchName = G_Sele_Notch Then
                        G_Sele_Hz = Unit_Data(Cnt).Hz

                        ' Bunrui "0" and "2" records have no supply pressure input. The current
                        ' text is moved into Tag, unless it already reads "N/A", which would
                        ' overwrite the saved value, and the box shows "N/A". Other kinds put the
                        ' saved text back.
                        If Unit_Data(Cnt).Bunrui = "0" Or Unit_Data(Cnt).Bunrui = "2" Then
                            If Form2.Text1(8).Text <> "N/A" Then
                                Form2.Text1(8).Tag = Form2.Text1(8).Text
                            End If

                            Form2.Text1(8).Text = "N/A"
                        Else
                            If .Text1(8).Text = "N/A" Then
                                .Text1(8).Text = .Text1(8).Tag
                            End If
                        End If


                        ' Label22(0) shows total supply airflow, rounded. For Bunrui "2" the value
                        ' is already a total and is divided by the unit count to get per-unit
                        ' airflow for the curves. For other kinds the per-unit value is multiplied
                        ' up for display. dblRealOAV stays unrounded in both cases.
                        If Unit_Data(Cnt).Bunrui = "2" Then
                            .Label22(0).Text = (Get_Real_air_Volume("SA", Cnt, True)).ToString("#####0")
                            dblRealOAV = (Get_Real_air_Volume("SA", Cnt, False) / G_Sele_UnitQ)

                        Else
                            .Label22(0).Text = (Get_Real_air_Volume("SA", Cnt, True) * (G_Sele_UnitQ)).ToString("#####0")
                            dblRealOAV = (Get_Real_air_Volume("SA", Cnt, False))

                        End If

                        ' dblRealEAV, the total airflow used in the load formulas, is read back
                        ' from the rounded label, so loads use whole-number airflow. Both airflows
                        ' are converted to internal units when a non-default airflow unit is
                        ' active.
                        If Module_ALL.GT_Airflow = 0 Then
                            dblRealEAV = mToDouble(Of String)(.Label22(0).Text)
                        Else
                            dblWork = mToDouble(Of String)(.Label22(0).Text)
                            dblRealEAV = Module_ALL.Airflow_Restore(dblWork)

                            dblRealOAV = Module_ALL.Airflow_Restore(dblRealOAV)
                        End If

                        ' Compares the typed display values. A room temperature at or below the
                        ' outdoor one selects the cooling curves ("TempC", "EnthC"), otherwise the
                        ' heating curves apply; equal temperatures count as cooling.
                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            mode = "TempC"
                            G_TempExch = Fix(Exchange_Efficiency(mode, Cnt, dblRealOAV) * 10 + 0.5) / 10

                        Else
                            mode = "Temp"
                            G_TempExch = Fix(Exchange_Efficiency(mode, Cnt, dblRealOAV) * 10 + 0.5) / 10
                        End If
                        .Label23(0).Text = G_TempExch.ToString

                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            mode = "EnthC"
                            G_EnthExch = Fix(Exchange_Efficiency(mode, Cnt, dblRealOAV) * 10 + 0.5) / 10
                        Else

                            mode = "EnthH"
                            G_EnthExch = Fix(Exchange_Efficiency(mode, Cnt, dblRealOAV) * 10 + 0.5) / 10

                        End If

                        .Label23(1).Text = G_EnthExch.ToString

                        .Label23(2).Text = Unit_Data(Cnt).Noise

                        .Label22(3).Text = (Get_Real_air_Volume("EA", Cnt, False) * G_Sele_UnitQ).ToString("#####0")


                        ' Supply temperature moves from OA2 toward the room temperature by the
                        ' efficiency share. Example: OA2 0.0, room 20.0 and 70 % give 0 - (0 - 20)
                        ' × 0.7 = 14.0, rounded to one decimal.
                        LSAV.Temperature = Fix(((OA2V.Temperature) - (((OA2V.Temperature - RAV.Temperature) * (G_TempExch / 100)))) * 10 + 0.5) / 10
                        G_SATemp = Module_ALL.Temperature_Change(LSAV.Temperature)
                        .Label14(0).Text = (G_SATemp).ToString

                        ' The after-heater mirrors the pre-heater logic in Form2_Change. When the
                        ' output is given (optAfterHeater(0)), Get_Temp_Sa's whole-degree rise is
                        ' added to SA; otherwise the typed SA2 temperature is kept and the output
                        ' is back-calculated.
                        If Form2.optAfterHeater(0).Checked = True Then
                            If mToDouble(Of String)(Form2.Text1(11).Text) <> 0 Then
                                dblWork = Temperature_Restore(G_SATemp) + Get_Temp_Sa(mToDouble(Of String)(Form2.Text1(11).Text))

                                G_SA2Temp = Temperature_Change(dblWork)

                            Else
                                G_SA2Temp = G_SATemp
                            End If


                        Else
                            G_SA2Temp = (Fix(mToDouble(Of String)(Form2.Text1(16).Text) * 10 + 0.5) / 10)

                        End If

                        LSA2V.Temperature = Module_ALL.Temperature_Restore(G_SA2Temp)

                        ' Writes back the derived side as in Form2_Change: temperature × 10 or
                        ' output ÷ 10 for the spin control.
                        If Form2.optAfterHeater(0).Checked = True Then
                            Form2.Text1(16).Text = G_SA2Temp.ToString
                            Form2.ctlGraphicSpin1(16).pValue = CStr(mToDouble(Of String)(Form2.Text1(16).Text) * 10)


                        Else
                            Form2.Text1(11).Text = Get_Supply_Heater(LSA2V.Temperature, LSAV.Temperature).ToString
                            Form2.ctlGraphicSpin1(11).pValue = CStr(mToDouble(Of String)(Form2.Text1(11).Text) / 10)

                        End If

                        ' Enthalpy is exchanged with the enthalpy efficiency and left unrounded.
                        ' The supply moisture is then derived from temperature and enthalpy by
                        ' X_Humidity2 rather than being exchanged directly.
                        LSAV.Enthalpy = (OA2V.Enthalpy) - (((OA2V.Enthalpy - RAV.Enthalpy) * (G_EnthExch / 100)))
                        If Module_ALL.GT_Enthalpy = 2 Then
                            .Label17(0).Text = (Fix(Module_ALL.Enthalpy_Change(LSAV.Enthalpy) * 10 + 0.5) / 10).ToString


                        Else
                            .Label17(0).Text = (Fix(LSAV.Enthalpy * 10 + 0.5) / 10).ToString
                        End If

                        ' JIS-A-1466-2015
                        w_Enth = Module_ALL.GT_Enthalpy
                        ' Enthalpy_Change reads the global GT_Enthalpy, so the mode is set to 1
                        ' only for Label17(6) and then put back. The branches after this depend on
                        ' the original value being restored.
                        Module_ALL.GT_Enthalpy = 1
                        .Label17(6).Text = (Fix(Module_ALL.Enthalpy_Change(LSAV.Enthalpy) * 10 + 0.5) / 10).ToString
                        Module_ALL.GT_Enthalpy = w_Enth


                        LSAV.AbsoluteHumidity_n = Module_ALL.X_Humidity2(LSAV.Temperature, LSAV.Enthalpy)
                        ' The after-heater adds no moisture, so SA2 shares SA's moisture content
                        ' and only its relative humidity and enthalpy are recomputed.
                        LSA2V.AbsoluteHumidity_n = LSAV.AbsoluteHumidity_n
                        If Module_ALL.GT_Enthalpy = 2 Then

                            .Label15(0).Text = (Fix(LSAV.AbsoluteHumidity_n / 1000 * 10000 + 0.5) / 10000).ToString
                        Else

                            .Label15(0).Text = (Fix(LSAV.AbsoluteHumidity_n * 10 + 0.5) / 10).ToString
                        End If


                        LSAV.RelativeHumidity = Module_ALL.R_Humidity(LSAV.Temperature, LSAV.AbsoluteHumidity_n)
                        .Label16(0).Text = LSAV.RelativeHumidity.ToString("#####0")
                        LSA2V.RelativeHumidity = Module_ALL.R_Humidity(LSA2V.Temperature, LSA2V.AbsoluteHumidity_n)

                        .Label16(6).Text = LSA2V.RelativeHumidity.ToString("#####0")
                        LSA2V.Enthalpy = Module_ALL.Enthalpy(LSA2V.Temperature, LSA2V.AbsoluteHumidity_n)
                        .Label17(10).Text = (Fix(Module_ALL.Enthalpy_Change(LSA2V.Enthalpy) * 10 + 0.5) / 10).ToString
                        '-------------------
                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            ' Each load is enthalpy difference × 1.2 × total airflow, signed by
                            ' the season test above and clipped at 0. Label19 holds the
                            ' outdoor-to-supply difference and Label20 the supply-to-room
                            ' difference. Each is shown divided by 3600 and by 4.18689, at one
                            ' decimal. Example, cooling: OA2 60, SA 53 and airflow 500 give 7 ×
                            ' 1.2 × 500 = 4200, shown as 1.2.
                            dblRealLoad = (OA2V.Enthalpy - LSAV.Enthalpy) * 1.2 * (dblRealEAV)
                        Else
                            dblRealLoad = (LSAV.Enthalpy - OA2V.Enthalpy) * 1.2 * (dblRealEAV)
                        End If
                        If dblRealLoad < 0 Then dblRealLoad = 0
                        .Label19(0).Text = (Fix(dblRealLoad / 3600 * 10 + 0.5) / 10).ToString
                        .Label19(3).Text = (Fix(dblRealLoad / 4.18689 * 10 + 0.5) / 10).ToString

                        ' With the same example and a room value of 50: (53 - 50) × 1.2 × 500 =
                        ' 1800, shown as 0.5.
                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            dblRealLoad = (LSAV.Enthalpy - RAV.Enthalpy) * 1.2 * (dblRealEAV)
                        Else
                            dblRealLoad = (RAV.Enthalpy - LSAV.Enthalpy) * 1.2 * (dblRealEAV)
                        End If
                        If dblRealLoad < 0 Then dblRealLoad = 0
                        .Label20(0).Text = (Fix(dblRealLoad / 3600 * 10 + 0.5) / 10).ToString
                        .Label20(3).Text = (Fix(dblRealLoad / 4.18689 * 10 + 0.5) / 10).ToString

                        ' The exhaust side is the mirror image: the room state moves toward OA2 by
                        ' the same efficiencies. Its humidity label always shows one decimal, and
                        ' Form3_Change later reads that label as the EA plot height.
                        EAV.Temperature = Fix((RAV.Temperature - ((RAV.Temperature - OA2V.Temperature) * (G_TempExch / 100))) * 10 + 0.5) / 10
                        G_EATemp = Module_ALL.Temperature_Change(EAV.Temperature)
                        .Label14(4).Text = (Temperature_Change(EAV.Temperature)).ToString
                        EAV.Enthalpy = (RAV.Enthalpy) - (((RAV.Enthalpy - OA2V.Enthalpy) * (G_EnthExch / 100)))
                        .Label17(4).Text = (Fix(Module_ALL.Enthalpy_Change(EAV.Enthalpy) * 10 + 0.5) / 10).ToString

                        EAV.AbsoluteHumidity_n = Module_ALL.X_Humidity2(EAV.Temperature, EAV.Enthalpy)
                        .Label15(4).Text = (Fix(EAV.AbsoluteHumidity_n * 10 + 0.5) / 10).ToString


                        EAV.RelativeHumidity = Module_ALL.R_Humidity(EAV.Temperature, EAV.AbsoluteHumidity_n)
                        .Label16(4).Text = EAV.RelativeHumidity.ToString("#####0")
                        ' JIS-A-1466-2015
                        SSAV.Temperature = Fix((OA2V.Temperature - ((OA2V.Temperature - RAV.Temperature) * (G_TempExch / 100))) * 10 + 0.5) / 10
                        .Label14(1).Text = (Temperature_Change(SSAV.Temperature)).ToString

                        SSAV.AbsoluteHumidity_n = mToDouble(Of String)(Form2.Label15(5).Text)
                        If Module_ALL.GT_Enthalpy = 2 Then SSAV.AbsoluteHumidity_n = SSAV.AbsoluteHumidity_n * 1000
                        Form2.Label15(1).Text = Form2.Label15(5).Text

                        Form2.Label16(1).Text = Module_ALL.R_Humidity(SSAV.Temperature, SSAV.AbsoluteHumidity_n).ToString("#####0")

                        SSAV.Enthalpy = Module_ALL.Enthalpy(SSAV.Temperature, SSAV.AbsoluteHumidity_n)
                        If Module_ALL.GT_Enthalpy = 2 Then
                            Form2.Label17(1).Text = (Fix(Enthalpy_Change(SSAV.Enthalpy) * 10 + 0.5) / 10).ToString
                        Else
                            Form2.Label17(1).Text = (Fix(SSAV.Enthalpy * 10 + 0.5) / 10).ToString
                        End If
                        Form2.Label17(7).Text = (Fix((SSAV.Enthalpy / 4.18689) * 10 + 0.5) / 10).ToString

                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            dblRealLoad = (OA2V.Enthalpy - SSAV.Enthalpy) * 1.2 * (dblRealEAV)
                        Else
                            dblRealLoad = (SSAV.Enthalpy - OA2V.Enthalpy) * 1.2 * (dblRealEAV)
                        End If
                        If dblRealLoad < 0 Then dblRealLoad = 0
                        .Label19(1).Text = (Fix(dblRealLoad / 3600 * 10 + 0.5) / 10).ToString
                        .Label19(4).Text = (Fix(dblRealLoad / 4.18689 * 10 + 0.5) / 10).ToString

                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            dblRealLoad = (SSAV.Enthalpy - RAV.Enthalpy) * 1.2 * (dblRealEAV)
                        Else
                            dblRealLoad = (RAV.Enthalpy - SSAV.Enthalpy) * 1.2 * (dblRealEAV)
                        End If
                        If dblRealLoad < 0 Then dblRealLoad = 0

                        .Label20(1).Text = (Fix(dblRealLoad / 3600 * 10 + 0.5) / 10).ToString
                        .Label20(4).Text = (Fix(dblRealLoad / 4.18689 * 10 + 0.5) / 10).ToString
                        '-------------------

                        .Label22(1).Text = "------"
                        .Label14(2).Text = .Text1(15).Text
                        .Label15(2).Text = .Label15(5).Text
                        .Label16(2).Text = .Label16(5).Text

                        If Module_ALL.GT_Enthalpy = 2 Then
                            .Label17(2).Text = (Fix(Module_ALL.Enthalpy_Change(OA2V.Enthalpy) * 10 + 0.5) / 10).ToString

                        Else
                            .Label17(2).Text = (Fix(OA2V.Enthalpy * 10 + 0.5) / 10).ToString

                        End If


                        ' JIS-A-1466-2015
                        w_Enth = Module_ALL.GT_Enthalpy
                        Module_ALL.GT_Enthalpy = 1
                        .Label17(8).Text = (Fix(Module_ALL.Enthalpy_Change(OA2V.Enthalpy) * 10 + 0.5) / 10).ToString
                        Module_ALL.GT_Enthalpy = w_Enth
                        .Label19(2).Text = "0.0"
                        .Label19(5).Text = "0.0"

                        ' Column 2 is the load with no exchange, OA2 against the room. Example:
                        ' OA2 60, room 50 and airflow 500 give 6000, shown as 1.7.
                        If mToDouble(Of String)(.Text1(0).Text) <= mToDouble(Of String)(.Text1(13).Text) Then
                            dblRealLoad = (OA2V.Enthalpy - RAV.Enthalpy) * 1.2 * (dblRealEAV)
                        Else
                            dblRealLoad = (RAV.Enthalpy - OA2V.Enthalpy) * 1.2 * (dblRealEAV)
                        End If
                        If dblRealLoad < 0 Then dblRealLoad = 0
                        .Label20(2).Text = (Fix(dblRealLoad / 3600 * 10 + 0.5) / 10).ToString
                        .Label20(5).Text = (Fix(dblRealLoad / 4.18689 * 10 + 0.5) / 10).ToString
                        '-------------------

                        .Label21(2).Text = "100"
                        .Label22(2).Text = "------"

                        ' The percentages use the rounded label text: 0.5 and 1.7 give 0.5 / 1.7 ×
                        ' 100 = 29.4, shown as 29. A zero column-2 load shows dashes instead of
                        ' dividing by zero.
                        If mToDouble(Of String)(.Label20(2).Text) = 0 Then
                            .Label21(0).Text = "-----"
                            .Label21(1).Text = "-----"
                        Else
                            .Label21(0).Text = ((mToDouble(Of String)(.Label20(0).Text) / mToDouble(Of String)(.Label20(2).Text) * 100)).ToString("#####0")
                            .Label21(1).Text = ((mToDouble(Of String)(.Label20(1).Text) / mToDouble(Of String)(.Label20(2).Text) * 100)).ToString("#####0")
                        End If

                        ' Remembered for OutputSelection, which reads this record's noise value.
                        gSelectModelIndex = Cnt

                        If IsNumeric(Form2.Text1(12).Text) Then
                            ' mToDecimal's result is stored in an Integer, so fractional heater
                            ' text is rounded on assignment.
                            gPreHeater = mToDecimal(Of String)(Form2.Text1(12).Text)
                        Else
                            gPreHeater = 0
                        End If
                        If IsNumeric(Form2.Text1(11).Text) Then
                            gAfterHeater = mToDecimal(Of String)(Form2.Text1(11).Text)
                        Else
                            gAfterHeater = 0
                        End If
                        mOutputDebugLog("[Form2_Change2]", "PreHeater-1:" & Form2.Text1(12).Text & " PreHeater-2:" & gPreHeater)
                        mOutputDebugLog("[Form2_Change2]", "AfterHeater-1:" & Form2.Text1(11).Text & " AfterHeater-2:" & gAfterHeater)

                        ' Only the first matching record is used. If none matches, the result
                        ' labels keep their previous values.
                        Exit For
                    End If
                Next Cnt
            End If

        End With
    End Sub
    ''' <summary>
    ''' Searches upward from -10.0 in 0.1 steps for the lowest OA2 temperature at which the derived
    ''' state stays at or below 100 % relative humidity. Each candidate keeps OA2's moisture content
    ''' and gets its enthalpy; the room state is then moved toward it by G_TempExch and G_EnthExch,
    ''' exactly as Form2_Change2 computes EAV, and that state's relative humidity is derived. RAV,
    ''' OA2V and both efficiencies must be current before the call.
    ''' </summary>
    Public Function CalcOA2Temp() As Double
        Dim RSAV As Air_Value
        Dim OA2Cng As Air_Value
        RSAV.Temperature = -10.0
        Do
            RSAV.Enthalpy = Module_ALL.Enthalpy(RSAV.Temperature, OA2V.AbsoluteHumidity_n)
            OA2Cng.Temperature = Fix((RAV.Temperature - ((RAV.Temperature - RSAV.Temperature) * (G_TempExch / 100))) * 10 + 0.5) / 10
            OA2Cng.Enthalpy = RAV.Enthalpy - ((RAV.Enthalpy - RSAV.Enthalpy) * (G_EnthExch / 100))
            OA2Cng.AbsoluteHumidity_n = Module_ALL.X_Humidity2(OA2Cng.Temperature, OA2Cng.Enthalpy)
            OA2Cng.RelativeHumidity = Module_ALL.R_Humidity(OA2Cng.Temperature, OA2Cng.AbsoluteHumidity_n)
            If OA2Cng.RelativeHumidity <= 100 Then
                Exit Do
            End If
            RSAV.Temperature = RSAV.Temperature + 0.1
        Loop
        Return RSAV.Temperature
    End Function
    ''' <summary>
    ''' Overlays the current air states on the chart in Frm.Picture1. Disp_Diagram_Init first
    ''' redraws the empty chart. Lines are then drawn through a scaled and translated Graphics in
    ''' chart units, while dots and text go on a separate unscaled bitmap whose positions are
    ''' computed from F3X_Graph, F3Y_Graph and the scales. Both layers are merged onto a copy of the
    ''' base chart, lines first and text last, so labels stay on top.
    ''' </summary>
    Public Sub Form3_Change(ByRef Frm As Form3)

        Dim bmpDiagram0 As Bitmap
        Dim penDiagram1, penDiagram2, penDiagram3 As Pen

        Dim disp_Diagram As Bitmap, CDiagrarm As Bitmap
        Dim oldImage As Image

        Dim g As Graphics
        Dim g1 As Graphics
        Dim g2 As Graphics
        Dim Y As Double
        Dim s_Y As Double
        Dim X1, X2, Y2, Y3, X As Double
        Dim s_X, s_X2, s_Y2, s_Y3, s_Y4, s_XX, s_xx2 As Double
        Dim Slope1, Icpt1, Slope2, Icpt2, CrossX, CrossY As Double
        Dim lblX, lblY As Integer
        Dim W_Label As String
        Dim my0_Y, my0_Y2, my1_Y, my1_Y2, ax0_Y2, hl0_Y2 As Double
        Dim W_OAV, W_OA2V, W_EAV, W_RAV, W_SAV, W_SA2V As String

        W_OAV = "OA"
        W_OA2V = "OA2"
        W_EAV = "EA"
        W_RAV = "RA"
        W_SAV = "SA"
        W_SA2V = "SA2"
        ' Returns before any drawing while Form3 is not loaded.
        If blnOpenForm3 = False Then Exit Sub


        ' Also recomputes the scales and origin used below.
        Disp_Diagram_Init(Frm.Picture1)

        With Frm.Picture1

            'コピー表示
            bmpDiagram0 = New Bitmap(.Image)

            ' Both are empty, transparent bitmaps of the box size. Only bmpDiagram0 keeps the base
            ' chart drawn by Disp_Diagram_Init.
            CDiagrarm = New Bitmap(.Width, .Height)
            disp_Diagram = New Bitmap(.Width, .Height)

            g2 = Graphics.FromImage(bmpDiagram0)

            g1 = Graphics.FromImage(CDiagrarm)
            g = Graphics.FromImage(disp_Diagram)

            'コピー元を消去
            oldImage = .Image
            ' The base chart has already been copied into bmpDiagram0, so the PictureBox's old
            ' image can be released here.
            .Image = Nothing
            oldImage.Dispose()
            ' Scale is set before translate, so the translation is applied to points first, in
            ' chart units. A point (x, y) lands at ((x + F3X_Graph) × ScaleX, (y + F3Y_Graph) ×
            ' ScaleY).
            g.ScaleTransform(F3_ScaleX, F3_ScaleY)
            g.TranslateTransform(F3X_Graph, F3Y_Graph)

            g1.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            ' With a scale above 1, a width of 1 / scale keeps lines one pixel wide after the
            ' transform; otherwise a width of 1 is used.
            If System.Math.Abs(F3_ScaleX) > 1 Then
                penDiagram1 = New Pen(Brushes.Blue, 1 / System.Math.Abs(F3_ScaleX))
                penDiagram2 = New Pen(Brushes.Red, 1 / System.Math.Abs(F3_ScaleX))
                penDiagram3 = New Pen(Brushes.Black, 1 / System.Math.Abs(F3_ScaleX))
            Else
                penDiagram1 = New Pen(Brushes.Blue, 1)
                penDiagram2 = New Pen(Brushes.Red, 1)
                penDiagram3 = New Pen(Brushes.Black, 1)
            End If

            ' Chart coordinates are tenths: temperature × 10 across and humidity × 10 up, the same
            ' scale Disp_Diagram_Init uses for its grid. Example: 20.0 degrees at humidity 10.0
            ' plots at (200, 100).
            my0_Y = G_OATemp * 10
            my0_Y2 = OAV.AbsoluteHumidity_n * 10

            s_Y = G_SA2Temp * 10
            s_Y2 = LSA2V.AbsoluteHumidity_n * 10
            my1_Y = G_RATemp * 10
            my1_Y2 = RAV.AbsoluteHumidity_n * 10
            ax0_Y2 = G_EATemp * 10
            ' The EA height comes from the displayed Label15(4) text, which Form2_Change2 writes
            ' with one decimal.
            hl0_Y2 = mToDouble(Of String)(Form2.Label15(4).Text) * 10

            Y = G_OA2Temp * 10
            Y2 = OA2V.AbsoluteHumidity_n * 10

            s_XX = G_SATemp * 10
            s_xx2 = LSAV.AbsoluteHumidity_n * 10
            '-------------------------------------------------------------------
            F3_DrawLine(g, penDiagram1, Y, Y2, s_XX, s_xx2)

            ' After the OA2-to-SA line just drawn, these draw RA to EA, OA to OA2 for the
            ' pre-heater, and SA to SA2 for the after-heater. F3_DrawLine takes Integer
            ' coordinates, so the tenths are rounded in the call, and it negates the y values
            ' because screen y grows downward.
            F3_DrawLine(g, penDiagram1, my1_Y, my1_Y2, ax0_Y2, hl0_Y2)
            F3_DrawLine(g, penDiagram1, my0_Y, my0_Y2, Y, Y2)
            F3_DrawLine(g, penDiagram1, s_XX, s_xx2, s_Y, s_Y2)

            'Plot Start
            F3_DrawStringTitle(g1, W_OAV, F3_GraphFont, my0_Y, my0_Y2)
            F3_DrawStringTitle(g1, W_SA2V, F3_GraphFont, s_Y, s_Y2)
            F3_DrawStringTitle(g1, W_RAV, F3_GraphFont, my1_Y, my1_Y2)

            F3_DrawStringTitle(g1, W_EAV, F3_GraphFont, ax0_Y2, hl0_Y2)
            ' OA2 and SA are labelled only when they differ from OA and SA2. With no heating the
            ' points coincide, and a second label would cover the first.
            If my0_Y <> Y Or my0_Y2 <> Y2 Then F3_DrawStringTitle(g1, W_OA2V, F3_GraphFont, Y, Y2)
            If s_Y <> s_XX Or s_Y2 <> s_xx2 Then F3_DrawStringTitle(g1, W_SAV, F3_GraphFont, s_XX, s_xx2)

            ' Sets the guide line length in chart units: a fifth of the summed chart width when
            ' outdoor is colder than the room, an eighth otherwise. In the default layout the sum
            ' is 50 + 100 + 400 + 500 = 1050, giving 210 or 131.25.
            If my0_Y < my1_Y Then
                X = (Math.Abs(F3XL_Width) + Math.Abs(F3XR_Width) + Math.Abs(F3X_MIN) + Math.Abs(F3X_MAX)) / 5
            Else
                X = (Math.Abs(F3XL_Width) + Math.Abs(F3XR_Width) + Math.Abs(F3X_MIN) + Math.Abs(F3X_MAX)) / 8
            End If


            F3_DrawEllipse(g1, my0_Y, my0_Y2)
            F3_DrawEllipse(g1, s_Y, s_Y2)
            F3_DrawEllipse(g1, my1_Y, my1_Y2)

            F3_DrawEllipse(g1, ax0_Y2, hl0_Y2)
            F3_DrawEllipse(g1, Y, Y2)
            F3_DrawEllipse(g1, s_XX, s_xx2)
            ' The guide runs from RA up and to the left at 45 degrees in chart units, ending at
            ' (RA.x - X, RA.y + X).
            X1 = -X
            X2 = my1_Y - X
            Y3 = my1_Y2 - X1
            F3_DrawLine(g, penDiagram3, my1_Y, my1_Y2, X2, Y3)
            ' Slope1 = X1 / -X is always 1 and Slope2 = X1 / X is always -1, whatever X is. The
            ' corner is where the slope +1 line through the guide end meets the slope -1 line
            ' through OA2. Example: RA (200, 100), X = 210 and OA2 (0, 30) give a guide end of
            ' (-10, 310), Icpt1 = 320, Icpt2 = 30, CrossX = 290 / -2 = -145 and CrossY = 175.
            Slope1 = X1 / -X
            Icpt1 = Y3 - Slope1 * X2
            Slope2 = X1 / X
            Icpt2 = Y2 - Slope2 * Y
            CrossX = (Icpt1 - Icpt2) / (Slope2 - Slope1)
            CrossY = Slope1 * CrossX + Icpt1
            F3_DrawLine(g, penDiagram3, Y, Y2, CrossX, CrossY)
            'KAKU DO
            s_X = s_XX - (X / Cop_Min)
            ' The second guide starts at SA and is shorter, X / Cop_Min in each direction: with X
            ' = 210 it ends 140 left of and 140 above SA.
            s_Y3 = s_xx2 - (X1 / Cop_Min)
            F3_DrawLine(g, penDiagram3, s_XX, s_xx2, s_X, s_Y3)
            ' The red segment closes the triangle from the corner back to the RA guide end.
            F3_DrawLine(g, penDiagram2, CrossX, CrossY, X2, Y3)

            ' Lower-left end of the red segment, which anchors its label three quarters of the way
            ' along.
            s_X2 = X2
            If CrossX < X2 Then s_X2 = CrossX
            s_Y4 = Y3
            If CrossY < Y3 Then s_Y4 = CrossY

            W_Label = LanneVio.Form3.Label2(4).Text
            ' Text goes on the unscaled bitmap, so chart units are converted by hand: add the
            ' origin, multiply by the scale, then shift left by the text width so the label ends
            ' at the anchor.
            lblX = CInt((F3X_Graph + (s_X2 + Math.Abs(CrossX - X2) / 4 * 3)) * F3_ScaleX - g1.MeasureString(W_Label, F3_GraphFont).Width)
            ' A label pushed left past F3X_MIN is moved to the left plot margin, (F3X_Graph +
            ' F3XL_Width) × scale.
            If lblX < F3X_MIN Then lblX = CInt((F3X_Graph + F3XL_Width) * F3_ScaleX)
            lblY = CInt((F3Y_Graph - (s_Y4 + Math.Abs(CrossY - Y3) / 4 * 3)) * F3_ScaleY)
            g1.DrawString(W_Label, F3_GraphFont, Brushes.Gray, lblX, lblY)

            'KAKU DO
            Slope1 = X1 / -X
            ' The same intersection is repeated for the SA guide: the slope +1 line through its
            ' end meets the slope -1 line through OA2.
            Icpt1 = s_Y3 - Slope1 * s_X
            Slope2 = X1 / X
            Icpt2 = Y2 - Slope2 * Y
            CrossX = (Icpt1 - Icpt2) / (Slope2 - Slope1)
            CrossY = Slope1 * CrossX + Icpt1
            F3_DrawLine(g, penDiagram2, CrossX, CrossY, s_X, s_Y3)
            F3_DrawLine(g, penDiagram3, Y, Y2, CrossX, CrossY)

            s_X2 = s_X
            If CrossX < s_X Then s_X2 = CrossX
            s_Y4 = s_Y3
            If CrossY < s_Y3 Then s_Y4 = CrossY
            W_Label = LanneVio.Form3.Label2(5).Text
            ' This label sits halfway along its segment rather than three quarters.
            lblX = CInt((F3X_Graph + s_X2 + Math.Abs(CrossX - s_X) / 2) * F3_ScaleX - g1.MeasureString(W_Label, F3_GraphFont).Width)
            If lblX < F3X_MIN Then lblX = CInt((F3X_Graph + F3XL_Width) * F3_ScaleX)
            lblY = CInt((F3Y_Graph - (s_Y4 + Math.Abs(CrossY - s_Y3) / 2)) * F3_ScaleY)

            g1.DrawString(W_Label, F3_GraphFont, Brushes.Gray, lblX, lblY)

            '再表示-------
            g2.DrawImage(disp_Diagram, 0, 0)
            ' The line layer has just been merged onto the base copy, which now becomes the
            ' displayed image.
            .Image = Nothing
            .Image = bmpDiagram0

            g2.Dispose()
            g2 = Nothing

            bmpDiagram0 = Nothing
            ' A fresh copy of the chart with lines receives the text layer on top. The bitmap it
            ' replaces is released through oldImage once the box shows the new one.
            bmpDiagram0 = New Bitmap(.Image)

            g2 = Graphics.FromImage(bmpDiagram0)

            g2.DrawImage(CDiagrarm, 0, 0)
            oldImage = .Image
            .Image = Nothing
            .Image = bmpDiagram0
            oldImage.Dispose()
            g2.Dispose()
            g1.Dispose()
            g.Dispose()
            CDiagrarm.Dispose()
            disp_Diagram.Dispose()
            penDiagram1.Dispose()
            penDiagram2.Dispose()
            penDiagram3.Dispose()

            g2 = Nothing
            g1 = Nothing
            g = Nothing
            bmpDiagram0 = Nothing
            CDiagrarm = Nothing
            disp_Diagram = Nothing
            penDiagram1 = Nothing
            penDiagram2 = Nothing
            penDiagram3 = Nothing
        End With
    End Sub

    '-------------------------

    Private Sub F3_DrawLine(ByVal g As Graphics, ByVal pen As Pen, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        'y1とy2はマイナスで表示されている為、-1をかける。
        g.DrawLine(pen, x1, y1 * -1, x2, y2 * -1)
    End Sub

    ''' <summary>
    ''' Writes a point label to the right of a chart point on the unscaled layer. The point is
    ''' converted to pixels as (F3X_Graph + x + F3_StringX) × F3_ScaleX across and (F3Y_Graph - y) ×
    ''' F3_ScaleY down, so chart y grows upward. A white box the size of the measured text is filled
    ''' first so grid lines do not show through. Example: x = 200 in the default layout with scale
    ''' 0.5 gives (450 + 200 + 4) × 0.5 = 327 pixels.
    ''' </summary>
    Private Sub F3_DrawStringTitle(ByVal g As Graphics, ByVal str As String, ByVal ft As Font, ByVal x As Integer, ByVal y As Integer)
        Dim x1, y1, w2, h1 As Integer

        x1 = (F3X_Graph + x + F3_StringX) * F3_ScaleX
        y1 = (F3Y_Graph - y) * F3_ScaleY

        w2 = g.MeasureString(str, ft).Width '文字の幅
        h1 = g.MeasureString(str, ft).Height '文字の高さ
        g.FillRectangle(Brushes.White, x1, y1, w2, h1)
        g.DrawString(str, ft, Brushes.Blue, x1, y1)

    End Sub

    ''' <summary>
    ''' Draws a filled dot for a chart point on the unscaled layer. Its top-left corner is the point
    ''' moved left and up by F3Circle_r chart units before scaling, and its size is a fixed 7
    ''' pixels, or 8 when the horizontal scale exceeds 1.
    ''' </summary>
    Private Sub F3_DrawEllipse(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer)
        Dim ex, ey As Integer, l As Integer
        ex = (F3X_Graph + (x - F3Circle_r)) * F3_ScaleX '-3
        ey = (F3Y_Graph - (y + F3Circle_r)) * F3_ScaleY '-3

        If System.Math.Abs(F3_ScaleX) > 1 Then
            l = F3Circle_Size + 1 '8
        Else
            l = F3Circle_Size '7
        End If

        g.FillEllipse(Brushes.Blue, ex, ey, l, l)
    End Sub
    ''' <summary>
    ''' Returns one unit record's airflow at the current external pressure, in display airflow
    ''' units. Records with a blank Notch skip the curve and return Text1(6) as typed. Otherwise the
    ''' pressure from Text1(8) for "SA" or Text1(9) for "EA" is restored to internal units and fed
    ''' into the quartic QuoramA·p⁴ + … + QuoramE. The result is converted to display units, clipped
    ''' at 0 and, with blnFix, rounded half up. Example: QuoramD = -2, QuoramE = 600 and the rest 0,
    ''' at pressure 100, gives 400.
    ''' </summary>
    Public Function Get_Real_air_Volume(ByRef mode As String, ByRef Cnt As Short, ByRef blnFix As Boolean, Optional ByRef blnSelect As Boolean = False) As Double
        Dim SAPrs As Double, RealAir As Double
        If Unit_Data(Cnt).Notch = "" Then
            Get_Real_air_Volume = mToDouble(Of String)(LanneVio.Form2.Text1(6).Text)

            Return Get_Real_air_Volume
        End If


        ' A blank pressure box counts as 0, so the curve returns QuoramE after unit conversion.
        If Trim(LanneVio.Form2.Text1(8).Text) <> Nothing Then

            If mode = "SA" Then
                ' A supply pressure shown as "N/A" counts as 0 for ordinary calls. Select_Model
                ' passes blnSelect = True so that the value saved in Tag is used instead.
                If LanneVio.Form2.Text1(8).Text = "N/A" Then
                    If blnSelect Then
                        SAPrs = mToDouble(Of Object)(LanneVio.Form2.Text1(8).Tag)
                    Else
                        SAPrs = 0
                    End If
                Else
                    SAPrs = mToDouble(Of String)(LanneVio.Form2.Text1(8).Text)
                End If
            ElseIf mode = "EA" Then
                SAPrs = mToDouble(Of String)(LanneVio.Form2.Text1(9).Text)
            End If
            If Module_ALL.GT_Pressure <> 0 Then
                SAPrs = Module_ALL.Pressure_Restore(SAPrs)
            End If


        Else

            SAPrs = 0
        End If

        RealAir = (((Unit_Data(Cnt).QuoramA) * SAPrs ^ 4) + ((Unit_Data(Cnt).QuoramB) * SAPrs ^ 3) + ((Unit_Data(Cnt).QuoramC) * SAPrs ^ 2) + ((Unit_Data(Cnt).QuoramD) * SAPrs) + (Unit_Data(Cnt).QuoramE))
        If Module_ALL.GT_Airflow <> 0 Then RealAir = Module_ALL.Airflow_Change(RealAir)

        ' Clipping happens after unit conversion, so a curve that goes negative at high pressure
        ' gives 0 rather than a negative flow.
        If RealAir < 0 Then RealAir = 0
        If blnFix Then
            Get_Real_air_Volume = Fix(RealAir + 0.5)

            Return Get_Real_air_Volume
        Else
            Get_Real_air_Volume = RealAir

            Return Get_Real_air_Volume
        End If


    End Function
    '-------------------------
    Public Sub Disp_Diagram_Init(ByRef Con As System.Windows.Forms.PictureBox)

        ' Draws the empty psychrometric chart and leaves it as the box's Image, which Form3_Change
        ' then copies and overlays. It calls Diagram_Init for the extents and sets F3_ScaleX and
        ' F3_ScaleY so the chart fills the box. disp_Diagram, drawn in pixels, takes the
        ' background, tick labels and titles. CDiagrarm, drawn in chart units through a transform,
        ' takes the curves and grid and is laid over disp_Diagram at the end.
        Dim penDiagram0, penDiagram1, penDiagram2 As Pen
        Dim br As Brush
        Dim s_y1 As Double
        Dim disp_Diagram, CDiagrarm As Bitmap
        Dim oldImage As Image
        Dim RitucodeX, RitucodeY, OAX, OAY As Double
        Dim Dcnt As Integer
        Dim Lp As Double
        Dim Rhlt As Short
        Dim ptYiti As Single
        Dim g, g2 As Graphics
        Dim XX, Length As Integer
        Dim Ritu As Double
        Dim w_Str As String
        Dim XX1, YY1 As Integer
        Dim X, Y As Double

        With Con
            Diagram_Init(Con)
            ptYiti = 20

            disp_Diagram = New Bitmap(.Width, .Height)

            CDiagrarm = New Bitmap(.Width, .Height)
            g = Graphics.FromImage(disp_Diagram)
            g2 = Graphics.FromImage(CDiagrarm)
            oldImage = .Image
            .Image = Nothing
            ' The previous chart image is disposed here, so it must no longer be in use elsewhere.
            If oldImage IsNot Nothing Then oldImage.Dispose()

            'コピー元を消去
            br = New SolidBrush(Con.BackColor)

            ' The scales are computed next. Width is divided by the left margin, the negative and
            ' positive temperature ranges and the right margin; height by the top margin, the
            ' humidity range and the bottom margin. In the default layout that is Width / 1050 and
            ' Height / 520, so a 525 × 260 box gives 0.5 both ways.
            g.FillRectangle(br, New Rectangle(0, 0, .Width, .Height))

            'スケールは同じにしてあるスケーリング
            F3_ScaleX = .Width / (Math.Abs(F3XL_Width) + Math.Abs(F3X_MIN) + F3X_MAX + F3XR_Width)
            'スケールは同じにしてあるスケーリング
            F3_ScaleY = .Height / (F3YT_Height + F3Y_MAX + F3Y_MIN + Math.Abs(F3YB_Height))
            'スケールは同じにしてあるスケーリング
            g2.ScaleTransform(F3_ScaleX, F3_ScaleY)
            '座標位置の平行移動
            g2.TranslateTransform(F3X_Graph, F3Y_Graph)
            'テキスト最適化の解除
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            g2.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
            'Ｘスケール（倍率）が１より大きければ直線の太さを指定、1より小さい場合はスケーリングのせいで広くなってしまい鈍るため ->1挿入

            If System.Math.Abs(F3_ScaleX) > 1 Then
                penDiagram1 = New Pen(Brushes.DarkCyan, 1 / System.Math.Abs(F3_ScaleX))
                penDiagram2 = New Pen(Brushes.Silver, 1 / System.Math.Abs(F3_ScaleX))
                penDiagram0 = New Pen(Brushes.Black, 1 / System.Math.Abs(F3_ScaleX))
            Else
                penDiagram1 = New Pen(Brushes.DarkCyan, 1)
                penDiagram2 = New Pen(Brushes.Silver, 1)
                penDiagram0 = New Pen(Brushes.Black, 1)
            End If

            ' **** SOTAI ****
            If GT_Temperature = 0 Then
                ' Tick label range in display units: -40 to 50 degrees, converted when a
                ' non-default temperature mode is active.
                OAY = -40
                OAX = 50
            Else
                OAY = Temperature_Change(-40)
                OAX = Temperature_Change(50)
            End If
            ' Works out to 5 × 10 = 50 for any nonzero range, so tick labels sit 50 chart units
            ' apart (5 degrees in the default layout), starting at the left margin where the
            ' lowest chart temperature sits.
            Length = (Math.Abs(OAY) + Math.Abs(OAX)) / ((Math.Abs(OAY) + Math.Abs(OAX)) / 5) * 10
            XX = 0
            Dcnt = 0

            ' In the default layout the labels run -40, -35, … 50, each centred on its tick just
            ' below the bottom axis line.
            For RitucodeX = OAY To OAX Step 5 ' X 目盛り
                XX = Math.Abs(Length) * Dcnt
                w_Str = RitucodeX.ToString
                XX1 = (F3XL_Width + (XX - g.MeasureString(w_Str, .Font).Width / 2)) * F3_ScaleX
                YY1 = disp_Diagram.Height - Math.Abs(F3YB_Height) * F3_ScaleY
                g.DrawString(w_Str, .Font, Brushes.Black, XX1, YY1)
                Dcnt = Dcnt + 1
            Next RitucodeX

            ' Humidity scale labels every 5 up to 35 on the right-hand side, each drawn just above
            ' its grid height of value × 10 chart units. In GT_Enthalpy mode 2 the text is divided
            ' by 1000, so 15 shows as 0.015.
            For RitucodeY = 0 To 37 Step 5 ' Y 目盛り

                XX = RitucodeY * 10

                'Y 数字表示
                If GT_Enthalpy = 2 Then
                    w_Str = " " & (RitucodeY / 1000).ToString
                Else
                    w_Str = " " & RitucodeY.ToString
                End If
                XX1 = (F3X_Graph + F3X_MAX) * F3_ScaleX
                YY1 = (F3Y_Graph - XX) * F3_ScaleY - .Font.Height
                g.DrawString(w_Str, .Font, Brushes.Black, XX1, YY1)
            Next RitucodeY


            ' Relative humidity curves in 10 % steps, built from whole-degree points. At each
            ' temperature the height is X_Humidity × 1000 × 10 chart units, and a segment joins it
            ' to the previous point kept in s_y1, which is negated because screen y grows
            ' downward.
            Rhlt = 1
            For Ritu = 0.1 To 1 Step 0.1 '相対湿度 10%刻み
                For RitucodeX = F3X_MIN / 10 To F3X_MAX / 10 Step Rhlt

                    G_XS = X_Humidity(Temperature_Restore(RitucodeX), Ritu)

                    Y = (G_XS * 1000) * 10
                    ' When a point would rise above the top of the chart, a finer 0.1-degree scan
                    ' from just below the lowest chart temperature finds where the curve first
                    ' passes F3Y_MAX. The point is clamped to that crossing and the curve ends
                    ' there, on the top edge.
                    If Y > F3Y_MAX Then
                        For Lp = (F3X_MIN / 10 - 1) To (F3X_MAX / 10) Step 0.1
                            G_XS = X_Humidity(Temperature_Restore(Lp), Ritu)
                            Y = (G_XS * 1000) * 10
                            If Y > F3Y_MAX Then
                                Y = F3Y_MAX
                                Exit For
                            End If
                        Next Lp
                        X = Lp * 10
                    Else
                        X = RitucodeX * 10
                    End If
                    ' The first temperature has no previous point to join, so no segment is drawn;
                    ' it only sets a single pixel and seeds s_y1 for the next step.
                    If RitucodeX = F3X_MIN / 10 Then
                        CDiagrarm.SetPixel(0, CInt(Y), Color.DarkCyan)
                    Else
                        g2.DrawLine(penDiagram1, CInt((RitucodeX - Rhlt) * 10), CInt(s_y1), CInt(X), CInt(Y * -1))
                    End If

                    s_y1 = Y * -1 '相対湿度グラフ上のY座標を前の座標として設定して置く。これは次のループで使用する
                    If Y = F3Y_MAX Then Exit For
                Next RitucodeX

                ' The percentage label is right-aligned to the curve's last point, which is on the
                ' top edge or at the chart's right end.
                w_Str = (Ritu * 100).ToString
                XX1 = (F3X_Graph + X) * F3_ScaleX - g.MeasureString(w_Str, .Font).Width '文字の幅
                YY1 = (F3Y_Graph - Y) * F3_ScaleY - .Font.Height
                g.DrawString(w_Str, .Font, Brushes.DarkCyan, XX1, YY1)

            Next Ritu

            ' Vertical grid lines every 5 degrees, running from the bottom axis up to the
            ' saturation curve, or to the top edge where saturation is higher.
            For RitucodeX = (F3X_MIN / 10) To (F3X_MAX) / 10 Step 5

                Ritu = 1
                G_XS = X_Humidity(Temperature_Restore(RitucodeX), Ritu)

                Y = (G_XS * 1000) * 10
                If Y > F3Y_MAX Then
                    Y = F3Y_MAX
                End If

                X = RitucodeX * 10

                g2.DrawLine(penDiagram2, CInt(X), CInt(F3Y_MIN), CInt(X), CInt(Y * -1))

            Next RitucodeX
            ' Horizontal grid lines for each whole humidity level from 1 to 37. A 0.2-degree scan
            ' finds the first temperature where saturation exceeds that level, and the line runs
            ' from there to the right edge, so it starts on the saturation curve.
            For RitucodeY = 1 To 37
                For RitucodeX = (F3X_MIN / 10) To (F3X_MAX / 10) Step 0.2
                    Ritu = 1
                    G_XS = X_Humidity(Temperature_Restore(RitucodeX), Ritu)

                    Y = (G_XS * 1000) * 10
                    If Y > RitucodeY * 10 Then
                        X = RitucodeX * 10
                        Exit For
                    End If
                Next RitucodeX
                Y = RitucodeY * 10

                g2.DrawLine(penDiagram2, CInt(X), CInt(Y * -1), CInt(F3X_MAX), CInt(Y * -1))

            Next RitucodeY

            ' Bottom and right axis lines in black; the chart has no left or top axis line.
            g2.DrawLine(penDiagram0, CInt(F3X_MIN), CInt(F3Y_MIN), CInt(F3X_MAX), CInt(F3Y_MIN))

            g2.DrawLine(penDiagram0, CInt(F3X_MAX), CInt(F3Y_MIN), CInt(F3X_MAX), CInt(F3Y_MAX * -1))


            'X軸のタイトル追加
            If GT_Temperature = 0 Then
                ' The unit in the x-axis title comes from Form4's option captions: index 0 for the
                ' default temperature mode, 1 otherwise.
                w_Str = Caption_Change2("Dry bulb temperature") & "[" & Form4.Option1(0).Text & "]"
            Else
                w_Str = Caption_Change2("Dry bulb temperature") & "[" & Form4.Option1(1).Text & "]"
            End If
            XX1 = F3XL_Width + (Math.Abs(F3X_MIN) + Math.Abs(F3X_MAX)) / 2 * F3_ScaleX - g.MeasureString(w_Str, .Font).Width / 2
            YY1 = (F3Y_Graph + Math.Abs(F3YB_Height) / 2) * F3_ScaleY
            g.DrawString(w_Str, .Font, Brushes.Black, XX1, YY1)

            'Y軸のタイトル追加
            If GT_Enthalpy = 2 Then
                w_Str = Caption_Change2("Absolute humidity") & "[lb/lb]"

            Else
                w_Str = Caption_Change2("Absolute humidity") & "[g/kg]"
            End If
            XX1 = .Width - (Math.Abs(F3XR_Width) - g.MeasureString(w_Str, .Font).Width / 2) * F3_ScaleX - g.MeasureString(w_Str, .Font).Width
            YY1 = (F3YT_Height / 2 - .Font.Height) * F3_ScaleY

            g.DrawString(w_Str, .Font, Brushes.Black, XX1, YY1)
            w_Str = Caption_Change2("Relative humidity") & "[%]"

            XX1 = (F3X_Graph + Math.Abs(F3X_MAX)) * F3_ScaleX - g.MeasureString(w_Str, .Font).Width

            YY1 = F3Y_Graph * F3_ScaleY - .Font.Height

            g.DrawString(w_Str, .Font, Brushes.DarkCyan, XX1, YY1)

            ' Curves and grid are laid over the text layer. disp_Diagram then becomes the box's
            ' image and is not disposed here, because the box now uses it.
            g.DrawImage(CDiagrarm, 0, 0)

            .Image = disp_Diagram

            br.Dispose()
            g2.Dispose()
            CDiagrarm.Dispose()
            g.Dispose()
            penDiagram1.Dispose()
            penDiagram2.Dispose()
            penDiagram0.Dispose()

            br = Nothing
            g2 = Nothing
            g = Nothing
            CDiagrarm = Nothing
            disp_Diagram = Nothing
            penDiagram1 = Nothing
            penDiagram2 = Nothing
            penDiagram0 = Nothing
        End With
    End Sub


    '-------------------------
    Public Sub Diagram_Init(ByVal Con As System.Windows.Forms.PictureBox)
        ' Sets the chart extents in tenths. In the default temperature mode (GT_Temperature = 0)
        ' the range is -400 to 500 across, with a top margin of 50 and F3YB_Height of -100.
        ' Otherwise the limits are converted from -40 and 50 degrees and the margins become 100
        ' and 200. The scale code takes the absolute value of F3YB_Height, so both signs work.
        ' Humidity always runs 0 to 370, with side margins of 50 on the left and 100 on the right.
        If GT_Temperature = 0 Then
            'for °C
            F3X_MIN = Fix(-40 * 10) * 1.0
            F3X_MAX = Fix(50 * 10) * 1.0
            F3YT_Height = Fix(50 * 1) * 1.0
            F3YB_Height = -Fix(100 * 1) * 1.0
        Else
            F3X_MIN = Temperature_Change(-40) * 10
            F3X_MAX = Temperature_Change(50) * 10
            F3YT_Height = Fix(100 * 1) * 1.0
            F3YB_Height = Fix(200 * 1) * 1.0
        End If
        F3Y_MIN = Fix(0 * 10) * 1.0
        F3Y_MAX = Fix(37 * 10) * 1.0


        F3XL_Width = Fix(50 * 1) * 1.0
        F3XR_Width = Fix(50 * 2) * 1.0


        'Graph上の0,0の座標
        F3X_Graph = Math.Abs(F3XL_Width) + Math.Abs(F3X_MIN)
        F3Y_Graph = Math.Abs(F3YT_Height) + Math.Abs(F3Y_MAX)

        If F3_GraphFont IsNot Nothing Then
            F3_GraphFont.Dispose()
            F3_GraphFont = Nothing
        End If

        ' Rebuilt on every call after the old font is disposed, so a changed pFont takes effect
        ' the next time the chart is drawn.
        F3_GraphFont = New Font(pFont, 8.25, FontStyle.Regular)

    End Sub

    '-------------------------
    Public Sub Select_Model()
        ' Builds the candidate list for the demand typed in Text1(6). For each checked record that
        ' matches the frequency and voltage filters, it gets the per-unit airflow at the current
        ' supply pressure and tries unit counts from 1 to Model_MaxQuantity. It accepts the first
        ' count whose capacity lies between the demand and 120 % of it. Entries go to List2 with a
        ' four-character prefix: a two-digit unit count or "99", then a two-digit running number.
        ' List1 receives the same texts without the prefix.
        Dim rCnt As Short, i As Short, W_RealOAV As Short
        Dim Saimin_Model, Saimin_Notch As String
        Dim Saimin_Unit As Short
        Dim saimin_minus As Double
        Dim SAV As Double
        Dim W_After As Integer
        Dim listindex As Short
        Dim W_tempA As Double

        mOutputDebugLog("[Select_Model]", "*** Start ***")
        W_After = 0
        ' Fallback for when no Bunrui "1" entry is listed. It tracks the Bunrui "1" record and
        ' count with the smallest capacity surplus, starting from a 9999 sentinel.
        saimin_minus = 9999
        Saimin_Model = ""
        Saimin_Notch = ""
        LanneVio.Form2.List1.Items.Clear()

        LanneVio.Form2.List2.Items.Clear()
        ' A blank demand leaves both lists empty.
        If Trim(LanneVio.Form2.Text1(6).Text) = vbNullString Then Exit Sub
        mOutputDebugLog("[Total supply air]", LanneVio.Form2.Text1(6).Text)
        Dim W_Total_supply_air As Double
        If GT_Airflow = 0 Then
            W_Total_supply_air = mToDouble(Of String)(LanneVio.Form2.Text1(6).Text)
        Else
            W_Total_supply_air = Airflow_Restore(mToDouble(Of String)(LanneVio.Form2.Text1(6).Text))
        End If
        mOutputDebugLog("[W_Total_supply_air]", W_Total_supply_air.ToString)

        listindex = 0
        For rCnt = 0 To Unit_Data_Max
            If Unit_Data(rCnt).CheckFG And (Unit_Data(rCnt).Hz = Def_Hz Or Unit_Data(rCnt).Hz = "*") And (mToDouble(Of String)(Def_PowerSupply) = Unit_Data(rCnt).PowerSupplyV) Then
                ' blnSelect = True makes an "N/A" supply pressure use the value saved in Tag
                ' instead of 0.
                SAV = Get_Real_air_Volume("SA", rCnt, True, True)
                If Module_ALL.GT_Airflow <> 0 Then SAV = Module_ALL.Airflow_Restore(SAV)


                ' For a demand of 54 or less, Bunrui "0" records with notch "2" or "12" are listed
                ' as one unit at once, whatever their capacity, and the counting loop below does
                ' not list them again. The 54 is compared in internal airflow units.
                If (54 >= W_Total_supply_air) And (mToDouble(Of String)(Unit_Data(rCnt).Bunrui) = 0) And ((Unit_Data(rCnt).Notch = "2") Or (Unit_Data(rCnt).Notch = "12")) Then

                    W_RealOAV = 1
                    listindex = listindex + 1
                    LanneVio.Form2.List2.Items.Add(W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                    mOutputDebugLog("[List2-Add-1]", W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                End If
                If LanneVio.Form2.Text1(8).Text <> "N/A" Then
                    W_tempA = mToDouble(Of String)(LanneVio.Form2.Text1(8).Text)
                Else
                    W_tempA = mToDouble(Of Object)(LanneVio.Form2.Text1(8).Tag)
                End If
                If GT_Pressure <> 0 Then
                    W_tempA = Module_ALL.Pressure_Restore(W_tempA)
                End If

                ' Checks the pressure and airflow limits. The pressure must be at least
                ' LowPressure, Bunrui "1" records must also be at or below HighPressure, and the
                ' record's airflow must exceed LowLevelAir.
                If Unit_Data(rCnt).LowPressure <= W_tempA AndAlso (Not (mToDouble(Of String)(Unit_Data(rCnt).Bunrui) = 1) Or (mToDouble(Of String)(Unit_Data(rCnt).Bunrui) = 1 And W_tempA <= Unit_Data(rCnt).HighPressure)) AndAlso Unit_Data(rCnt).LowLevelAir < SAV Then
                    For W_RealOAV = 1 To Model_MaxQuantity
                        ' A count n qualifies when demand ≤ airflow × n ≤ 1.2 × demand. Example: a
                        ' demand of 1000 with 550 per unit accepts 2 units (1100). With 450 per
                        ' unit, 450 and 900 are too small and 1350 is too big, so nothing is
                        ' accepted.
                        If W_Total_supply_air <= (SAV * W_RealOAV) And W_Total_supply_air * (1.2) >= (SAV * W_RealOAV) Then
                            If (54 >= W_Total_supply_air) And (mToDouble(Of String)(Unit_Data(rCnt).Bunrui) = 0) And ((Unit_Data(rCnt).Notch = "2") Or (Unit_Data(rCnt).Notch = "12")) Then


                            Else
                                ' Bunrui "0" stops at two units: larger counts jump past the
                                ' listing to the check at the bottom of the loop.
                                If (Unit_Data(rCnt).Bunrui = "0") And (W_RealOAV > 2) Then GoTo SKIP_SELECT
                                If (Unit_Data(rCnt).Bunrui) = "2" Then
                                    ' Bunrui "2" units are counted as ceiling((demand -
                                    ' LowLevelAir) / QuoramE). Example: 1000, 100 and 250 give
                                    ' 3.6, plus 0.9999 and truncated, so 4. The Exit For below
                                    ' then ends the loop with that count.
                                    W_RealOAV = Fix((W_Total_supply_air - Unit_Data(rCnt).LowLevelAir) / Unit_Data(rCnt).QuoramE + 0.9999)

                                    listindex = listindex + 1
                                    'Change Air
                                    If Unit_Data(rCnt).Notch = "" Then
                                        LanneVio.Form2.List2.Items.Add("99" & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                        mOutputDebugLog("[List2-Add-2]", "99" & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                    Else
                                        LanneVio.Form2.List2.Items.Add(W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                        mOutputDebugLog("[List2-Add-3]", W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                    End If
                                    ' Counting listed Bunrui "1" entries decides whether the
                                    ' fallback is added later.
                                    If Unit_Data(rCnt).Bunrui = "1" Then W_After = W_After + 1
                                    Exit For
                                Else
                                    listindex = listindex + 1
                                    'Change Air
                                    If Unit_Data(rCnt).Notch = "" Then
                                        LanneVio.Form2.List2.Items.Add("99" & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                        mOutputDebugLog("[List2-Add-4]", "99" & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                    Else
                                        LanneVio.Form2.List2.Items.Add(W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                        mOutputDebugLog("[List2-Add-5]", W_RealOAV.ToString("00") & listindex.ToString("00") & Unit_Data(rCnt).Model & " x" & Right(Space(2) & W_RealOAV.ToString("#0"), 2) & "unit , " & """" & Unit_Data(rCnt).NotchName & """")
                                    End If
                                    '
                                    If Unit_Data(rCnt).Bunrui = "1" Then W_After = W_After + 1
                                    Exit For
                                End If
                            End If
SKIP_SELECT:
                        ElseIf (Unit_Data(rCnt).Bunrui = "1") AndAlso (W_Total_supply_air <= (SAV * W_RealOAV)) Then
                            ' Capacity above 120 % of demand: for Bunrui "1" the smallest surplus
                            ' so far becomes the fallback. Example: a demand of 1000 with 700 per
                            ' unit fails at 1 (700) and at 2 (1400 > 1200), so 2 units with a
                            ' surplus of 400 are kept.
                            If (SAV * W_RealOAV) - W_Total_supply_air < saimin_minus Then
                                saimin_minus = (SAV * W_RealOAV) - W_Total_supply_air
                                Saimin_Model = Unit_Data(rCnt).Model
                                Saimin_Notch = Unit_Data(rCnt).NotchName
                                Saimin_Unit = W_RealOAV
                            End If
                        End If

                        ' Higher counts than the first one that exceeds demand cannot fit better,
                        ' so the search stops there.
                        If W_Total_supply_air < (SAV * W_RealOAV) Then Exit For

                    Next W_RealOAV
                End If
            End If
        Next rCnt
        ' The fallback is listed only if no Bunrui "1" record fitted the window.
        If W_After = 0 AndAlso Saimin_Model <> "" Then

            listindex = listindex + 1
            LanneVio.Form2.List2.Items.Add(Right(Space(2) & Saimin_Unit.ToString("00"), 2) & listindex.ToString("00") & Saimin_Model & " x" & Right(Space(2) & Saimin_Unit.ToString("#0"), 2) & "unit , " & """" & Saimin_Notch & """")
            mOutputDebugLog("[List2-Add-6]", Right(Space(2) & Saimin_Unit.ToString("00"), 2) & listindex.ToString("00") & Saimin_Model & " x" & Right(Space(2) & Saimin_Unit.ToString("#0"), 2) & "unit , " & """" & Saimin_Notch & """")
        End If

        If LanneVio.Form2.List2.Items.Count > 0 Then
            For i = 1 To LanneVio.Form2.List2.Items.Count

                ' Mid from position 5 drops the four-character prefix, keeping Len - 4 characters.
                LanneVio.Form2.List1.Items.Add(Mid(ListBoxHelper.GetItemString(LanneVio.Form2.List2, i - 1), 5, Len(ListBoxHelper.GetItemString(LanneVio.Form2.List2, i - 1)) - 4))
                mOutputDebugLog("[List1-Add-" & i.ToString & "]", Mid(ListBoxHelper.GetItemString(LanneVio.Form2.List2, i - 1), 5, Len(ListBoxHelper.GetItemString(LanneVio.Form2.List2, i - 1)) - 4))
            Next
            LanneVio.Form2.List1.SelectedIndex = (0)
        End If

        mOutputDebugLog("[Select_Model]", "*** End ***")
    End Sub

    '----------------------------------
    Public Sub PayBack_Print()
        ' Opens the calculation workbook through ExcelMyControl and fills it. OutputCalculation
        ' catches its own errors and shows the workbook in its Finally, so this Catch mostly
        ' reports failures to create ExcelMyControl. The wait cursor is reset in every case.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim objApp As ExcelMyControl
        Try
            objApp = New ExcelMyControl
            OutputCalculation(objApp)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            objApp = Nothing
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills Template\Calculation.xltx, found next to the executable, with the selection summary,
    ''' conditions, operating hours, costs and payback results. Captions and units are mostly copied
    ''' from Form8 and Form9, and values from the Inp_ and Outp_ heating and cooling records. Rows
    ''' are fixed to the template layout, and the column variables name sheet columns 2 to 8. Chart
    ''' images pass through the clipboard, which is cleared before each one, so existing clipboard
    ''' content is lost.
    ''' </summary>
    Private Sub OutputCalculation(ByVal objApp As ExcelMyControl)
        Dim strFileName As String
        Dim bmpImage As Bitmap
        Dim dblWork As Double
        Dim i As Short
        Dim strLang As String
        Dim lngRow As Integer
        Dim lngCol_420 As Integer
        Dim lngCol_800 As Integer
        Dim lngCol_380 As Integer
        Dim lngCol_460 As Integer
        Dim lngCol_920 As Integer
        Dim lngCol_840 As Integer

        '**********************************************************************
        ' Excelファイルの指定
        '**********************************************************************
        strFileName = My.Application.Info.DirectoryPath
        ' Adds a separator only when the directory path does not already end with one.
        If Right(strFileName, 1) <> "\" Then strFileName = strFileName & "\"
        strFileName = strFileName & "Template\Calculation.xltx"

        '**********************************************************************
        ' 変数の初期化
        '**********************************************************************
        lngCol_420 = 2
        lngCol_800 = 6
        lngCol_380 = 3
        lngCol_460 = 4
        lngCol_920 = 7
        lngCol_840 = 8

        bmpImage = Nothing

        Try

            'Open
            With objApp
                .mOpen(strFileName)
                .mChangeDisplayAlerts(False)
                .mChangeVisible(False)

                .mActivateSheet(1)

                '**********************************************************************
                ' 1.Selected model & Speed
                '**********************************************************************
                lngRow = 7
                ' The source caption uses "&&", the way control text writes a literal ampersand,
                ' so it is reduced to a single "&" for the cell after translation.
                .mSetData(lngRow, lngCol_420, Replace("1." & Caption_Change2("Selected Miralin model && Fan Speed"), "&&", "&"))
                .mSetData(lngRow + 1, lngCol_420, G_Cal_Model & " x " & CStr(G_Cal_UnitQ) & " unit")
                .mSetData(lngRow + 1, lngCol_380, G_Cal_Notch)

                '**********************************************************************
                ' 2.Conditions
                '**********************************************************************
                lngRow = 8
                .mSetData(lngRow, lngCol_920, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_840, Caption_Change2("Cooling (Summer)"))
                '***** Temp. *****
                .mSetData(lngRow + 1, lngCol_800, Form8.Label1(3).Text & Form8.Label4(10).Text)
                .mSetData(lngRow + 2, lngCol_800, Form8.Label1(32).Text & Form8.Label4(12).Text)
                '***** Temp. *****
                lngRow = 9
                .mSetData(lngRow, lngCol_920, G_Cal_TempExch.ToString("#,##0.0"))
                .mSetData(lngRow + 1, lngCol_920, G_Cal_EnthExch_Heat.ToString("#,##0.0"))
                ' Cooling efficiencies are rounded to one decimal here; the heating ones are
                ' written as text formatted to one decimal.
                .mSetData(lngRow, lngCol_840, Fix(G_Cal_TempExch_Cool * 10 + 0.5) / 10)
                .mSetData(lngRow + 1, lngCol_840, Fix(G_Cal_EnthExch_Cool * 10 + 0.5) / 10)
                '***** Temp. *****
                lngRow = 12
                .mSetData(lngRow, lngCol_420, "2." & Caption_Change2("Conditions"))

                lngRow = 14
                .mSetData(lngRow, lngCol_420, Caption_Change2("Outdoor air (OA)"))
                .mSetData(lngRow, lngCol_380, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_460, Caption_Change2("Cooling (Summer)"))

                ' JIS-A-1466:2015 PAY BACK
                .mSetData(lngRow + 1, lngCol_420, Form8.Label13(1).Text & Form8.Label2(6).Text)
                .mSetData(lngRow + 2, lngCol_420, Form8.Label1(20).Text & Form8.Label2(7).Text)

                ' Temperatures go through GetDispValueTemperature so they appear in the active
                ' temperature unit.
                .mSetData(lngRow + 1, lngCol_380, GetDispValueTemperature(Inp_Heating.Out_Temp))
                .mSetData(lngRow + 1, lngCol_460, GetDispValueTemperature(Inp_Cooling.Out_Temp))
                .mSetData(lngRow + 2, lngCol_380, Inp_Heating.Out_RH)
                .mSetData(lngRow + 2, lngCol_460, Inp_Cooling.Out_RH)

                .mSetData(lngRow, lngCol_800, Caption_Change2("Supply air (SA)"))
                .mSetData(lngRow, lngCol_920, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_840, Caption_Change2("Cooling (Summer)"))

                .mSetData(lngRow + 1, lngCol_800, Form8.Label13(5).Text & Form8.Label13(0).Text)
                .mSetData(lngRow + 2, lngCol_800, Form8.Label13(6).Text & Form8.Label2(7).Text)

                .mSetData(lngRow + 1, lngCol_920, GetDispValueTemperature(Outp_Heating.Su_Air_Temp))
                .mSetData(lngRow + 1, lngCol_840, GetDispValueTemperature(Outp_Cooling.Su_Air_Temp))
                .mSetData(lngRow + 2, lngCol_920, Fix(Outp_Heating.Su_Air_RH * 10 + 0.5) / 10)
                .mSetData(lngRow + 2, lngCol_840, Fix(Outp_Cooling.Su_Air_RH * 10 + 0.5) / 10)

                lngRow = 18
                .mSetData(lngRow, lngCol_420, Caption_Change2("Room air (RA)"))
                .mSetData(lngRow, lngCol_380, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_460, Caption_Change2("Cooling (Summer)"))

                ' JIS-A-1466:2015 PAY BACK
                .mSetData(lngRow + 1, lngCol_420, Form8.Label13(4).Text & Form8.Label2(6).Text)
                .mSetData(lngRow + 2, lngCol_420, Form8.Label1(7).Text & Form8.Label2(4).Text)

                .mSetData(lngRow + 1, lngCol_380, GetDispValueTemperature(Inp_Heating.In_Temp))
                .mSetData(lngRow + 1, lngCol_460, GetDispValueTemperature(Inp_Cooling.In_Temp))
                .mSetData(lngRow + 2, lngCol_380, Inp_Heating.In_RH)
                .mSetData(lngRow + 2, lngCol_460, Inp_Cooling.In_RH)

                .mSetData(lngRow, lngCol_800, Caption_Change2("Outdoor air load"))
                .mSetData(lngRow, lngCol_920, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_840, Caption_Change2("Cooling (Summer)"))

                .mSetData(lngRow + 1, lngCol_800, Form8.Label1(24).Text & Form8.Label4(0).Text)
                .mSetData(lngRow + 2, lngCol_800, Form8.Label1(14).Text & Form8.Label4(6).Text)

                ' Each outdoor air load is the enthalpy difference × 1.2 × G_Cal_SAV, divided by
                ' 3600 and rounded to two decimals. Example: a difference of 12 with 500 gives
                ' 7200, written as 2.
                dblWork = (Outp_Heating.In_Enthalpy - Outp_Heating.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV
                .mSetData(lngRow + 1, lngCol_920, Fix(dblWork / 3600 * 100 + 0.5) / 100)

                dblWork = (Outp_Cooling.Su_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV
                .mSetData(lngRow + 1, lngCol_840, Fix(dblWork / 3600 * 100 + 0.5) / 100)

                dblWork = (Outp_Heating.Su_Air_Enthalpy - Outp_Heating.Out_Enthalpy) * 1.2 * G_Cal_SAV
                .mSetData(lngRow + 2, lngCol_920, Fix(dblWork / 3600 * 100 + 0.5) / 100)

                dblWork = (Outp_Cooling.Out_Enthalpy - Outp_Cooling.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV
                .mSetData(lngRow + 2, lngCol_840, Fix(dblWork / 3600 * 100 + 0.5) / 100)
                '***** Temp. *****
                lngRow = 22
                .mSetData(lngRow, lngCol_420, Caption_Change2("Operation time"))

                .mSetData(lngRow + 1, lngCol_420, Form8.Label1(11).Text)
                .mSetData(lngRow + 2, lngCol_420, Form8.Label1(12).Text)
                .mSetData(lngRow + 3, lngCol_420, Form8.Label1(13).Text)

                .mSetData(lngRow + 1, lngCol_380, Inp_Heating.Hour_Day)
                .mSetData(lngRow + 1, lngCol_460, Inp_Cooling.Hour_Day)
                .mSetData(lngRow + 2, lngCol_380, Inp_Heating.Day_Month)
                .mSetData(lngRow + 2, lngCol_460, Inp_Cooling.Day_Month)
                .mSetData(lngRow + 3, lngCol_380, Inp_Heating.Month_Year)
                .mSetData(lngRow + 3, lngCol_460, Inp_Cooling.Month_Year)
                '***** Temp. *****
                lngRow = 27
                .mSetData(lngRow, lngCol_420, Caption_Change2("Other conditions"))

                .mSetData(lngRow + 1, lngCol_420, Form8.Label1(16).Text)
                .mSetData(lngRow + 2, lngCol_420, Form8.Label1(17).Text)

                .mSetData(lngRow + 1, lngCol_380, Inp_Heating.Energy_Cost)
                .mSetData(lngRow + 1, lngCol_460, Inp_Cooling.Energy_Cost)
                .mSetData(lngRow + 2, lngCol_380, Inp_Heating.Cop)
                .mSetData(lngRow + 2, lngCol_460, Inp_Cooling.Cop)
                '***** Temp. *****
                lngRow = 31
                .mSetData(lngRow, lngCol_420, "3." & Caption_Change2("Pay Back"))

                .mSetData(lngRow + 1, lngCol_420, Form9.Label2(21).Text)

                ' JIS-A-1466:2015 PAY BACK
                lngRow = 33
                .mSetData(lngRow + 1, lngCol_420, (Form9.Label2(17).Text & Form9.Label2(2).Text))
                .mSetData(lngRow, lngCol_380, Caption_Change2("Heating (Winter)"))
                .mSetData(lngRow, lngCol_460, Caption_Change2("Cooling (Summer)"))

                ' Seasonal cost is Energy_Cost × Recoverd / Cop × OP_Time, rounded half up to a
                ' whole number; a Cop of 0 writes 0 instead of dividing. Example: 20 × 3 / 3 ×
                ' 1000 = 20000.
                If Inp_Heating.Cop = 0 Then
                    .mSetData(lngRow + 1, lngCol_380, 0)
                Else
                    .mSetData(lngRow + 1, lngCol_380, Fix(Inp_Heating.Energy_Cost * (Outp_Heating.Recoverd / Inp_Heating.Cop) * Outp_Heating.OP_Time + 0.5))
                End If

                If Inp_Cooling.Cop = 0 Then
                    .mSetData(lngRow + 1, lngCol_460, 0)
                Else
                    .mSetData(lngRow + 1, lngCol_460, Fix(Inp_Cooling.Energy_Cost * (Outp_Cooling.Recoverd / Inp_Cooling.Cop) * Outp_Cooling.OP_Time + 0.5))
                End If

                lngRow = 35
                .mSetData(lngRow, lngCol_420, Form9.Label2(15).Text & Form9.Label2(0).Text)
                .mSetData(lngRow, lngCol_380, Outp_Heating.Recoverd.ToString)
                .mSetData(lngRow, lngCol_460, Outp_Cooling.Recoverd.ToString)

                lngRow = 37
                .mSetData(lngRow, lngCol_380, Form9.Label2(11).Text)

                .mSetData(lngRow + 1, lngCol_380, Form9.Label7(0).Text)

                .mSetData(lngRow + 2, lngCol_420, Form9.Label2(7).Text)
                .mSetData(lngRow + 3, lngCol_420, Form9.Label2(8).Text)
                .mSetData(lngRow + 4, lngCol_420, Form9.Label2(9).Text)
                ' The amount is formatted in the current culture's currency format, and the cell
                ' receives the text from the position Get_Currency returns onward.
                strLang = G_Cal_Price.ToString("C")
                .mSetData(lngRow + 2, lngCol_380, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))
                strLang = G_Cal_Price1.ToString("C")
                .mSetData(lngRow + 3, lngCol_380, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))
                strLang = G_Cal_Price2.ToString("C")
                .mSetData(lngRow + 4, lngCol_380, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))

                .mSetData(lngRow, lngCol_460, Form9.Label2(19).Text)
                .mSetData(lngRow + 1, lngCol_460, Form9.Label2(10).Text)

                strLang = Fix(G_Cal_EleCost).ToString("C")
                .mSetData(lngRow + 2, lngCol_460, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))
                strLang = Fix(G_Cal_EleCost1).ToString("C")
                .mSetData(lngRow + 3, lngCol_460, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))
                strLang = Fix(G_Cal_EleCost2).ToString("C")
                .mSetData(lngRow + 4, lngCol_460, Mid(strLang, Get_Currency(strLang), Len(strLang) - 1))

                '***** Temp. *****
                lngRow = 59
                .mSetData(lngRow, lngCol_420, Form8.Label5(3).Text)

                '**********************************************************************
                ' Graph(1.4)
                '**********************************************************************
                lngRow = 22
                ' Each chart in the Form8.Picture1 array is copied at its own size and pasted at
                ' row 22, one column further right per index, scaled by 0.64. Images after the
                ' first pass True and a -20 offset to mPasteChangeSizeMove.
                For i = Form8.Picture1.GetLowerBound(0) To Form8.Picture1.GetUpperBound(0)
                    My.Computer.Clipboard.Clear()
                    bmpImage = New Bitmap(Form8.Picture1(i).Image, Form8.Picture1(i).Image.Width, Form8.Picture1(i).Image.Height)
                    My.Computer.Clipboard.SetImage(bmpImage)

                    If i = Form8.Picture1.GetLowerBound(0) Then
                        ' 最初の1枚は単純に張り付け
                        .mPasteChangeSizeMove(lngRow, lngCol_800 + i, 0.64D, False, 0, 0)
                    Else
                        ' 2枚目以降は上詰めで張り付け
                        .mPasteChangeSizeMove(lngRow, lngCol_800 + i, 0.64D, True, 0, -20)
                    End If

                    bmpImage.Dispose()
                    bmpImage = Nothing
                Next

                '**********************************************************************
                ' Graph(1.5)
                '**********************************************************************
                lngRow = 43
                My.Computer.Clipboard.Clear()
                bmpImage = New Bitmap(Form9.Picture1.Image, Form9.Picture1.Image.Width, Form9.Picture1.Image.Height)
                My.Computer.Clipboard.SetImage(bmpImage)
                .mPasteChangeSizeMove(lngRow, lngCol_420, 1.7D, False, 0, 0)
                My.Computer.Clipboard.Clear()
                bmpImage.Dispose()
                bmpImage = Nothing

                .mActivateCell(1, 1)
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after an error, so the partly filled workbook is always shown, with alerts
            ' turned back on and the window maximised.
            If objApp IsNot Nothing Then
                objApp.mChangeDisplayAlerts(True)
                objApp.mChangeVisible(True)
                objApp.mWindowStateMax()

            End If

            If bmpImage IsNot Nothing Then bmpImage.Dispose()
            bmpImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same wrapper as PayBack_Print, for the selection sheet written by OutputSelection.
    ''' </summary>
    Public Sub UnitData_Print() 'prn

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim objApp As ExcelMyControl

        Try
            objApp = New ExcelMyControl
            OutputSelection(objApp)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            objApp = Nothing
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Fills Template\Selection.xltx with the current selection: model and notch, efficiencies and
    ''' noise, input conditions, each psychrometric point, the unit image from Form2 and the chart
    ''' from Form3. Layout 1 writes five point blocks (OA, OA2, RA, SA and SA2) and layout 2 writes
    ''' three (OA, RA and SA); a block is skipped by setting its row to -1. Every other sheet is
    ''' deleted before the workbook is shown.
    ''' </summary>
    Private Sub OutputSelection(ByVal objApp As ExcelMyControl)
        Dim strFileName As String
        Dim bmpImage As Bitmap = Nothing
        Dim dblWork As Double
        Dim lngWidth As Integer
        Dim lngHeight As Integer
        Dim lngCol_380 As Integer
        Dim lngCol_420 As Integer
        Dim lngCol_460 As Integer
        Dim lngCol_465 As Integer
        Dim lngRow As Integer
        Dim i As Short
        Dim s As Short


        '***** Process Start *****
        Try

            ' The first visible MiralinImage decides the sheet: i becomes its index plus one.
            ' That number also picks the layout below: 1 has the heater rows and OA2 and SA2
            ' blocks, 2 has neither. Exactly one image is expected to be visible.
            For i = LanneVio.Form2.MiralinImage.GetLowerBound(0) To LanneVio.Form2.MiralinImage.GetUpperBound(0)
                If LanneVio.Form2.MiralinImage(i).Visible Then
                    Exit For
                End If
            Next
            i = i + 1
            '**********************************************************************
            ' Excelファイルの指定
            '**********************************************************************
            strFileName = My.Application.Info.DirectoryPath
            If Right(strFileName, 1) <> "\" Then strFileName = strFileName & "\"
            strFileName = strFileName & "Template\Selection.xltx"

            lngCol_420 = 2
            lngCol_460 = 5
            lngCol_380 = 3
            lngCol_465 = 6

            With objApp
                .mOpen(strFileName)
                .mChangeDisplayAlerts(False)
                .mChangeVisible(False)
                'Picture

                .mActivateSheet(i)


                '**********************************************************************
                ' 1.Selected model & Speed
                '**********************************************************************
                lngRow = 7
                .mSetData(lngRow, lngCol_420, Replace("1." & Caption_Change2("Selected Miralin model && Fan Speed"), "&&", "&"))
                .mSetData(lngRow + 1, lngCol_460, Form2.Label11(3).Text & Form2.Label11(0).Text)
                .mSetData(lngRow + 2, lngCol_460, Form2.Label11(4).Text & Form2.Label11(1).Text)
                .mSetData(lngRow + 3, lngCol_460, Form2.Label11(5).Text & Form2.Label11(2).Text)
                .mSetData(lngRow + 1, lngCol_420, G_Sele_Model & " x " & CStr(G_Sele_UnitQ) & " unit")
                .mSetData(lngRow + 1, lngCol_380, G_Sele_Notch)

                ' These values come from the globals left by Form2_Change2, so a unit must have
                ' been matched; gSelectModelIndex supplies the noise value.
                .mSetData(lngRow + 1, lngCol_465, G_TempExch)
                .mSetData(lngRow + 2, lngCol_465, G_EnthExch)
                .mSetData(lngRow + 3, lngCol_465, Unit_Data(gSelectModelIndex).Noise)

                '**********************************************************************
                ' 2.Conditions
                '**********************************************************************
                lngRow = 12
                .mSetData(lngRow, lngCol_420, "2." & Caption_Change2("Selection Conditions"))

                .mSetData(lngRow + 1, lngCol_420, Form2.Label30(2).Text & "(" & Form2.Label5(6).Text & ")")
                .mSetData(lngRow + 2, lngCol_420, Form2.Frequency(0).Text & "(" & Form2.Label5(7).Text & ")")

                .mSetData(lngRow + 3, lngCol_420, Form2.Label10(9).Text & Form2.Label10(4).Text)
                ' Heater caption and value rows exist only in layout 1.
                If i = 1 Then
                    .mSetData(lngRow + 1, lngCol_460, Form2.Label13(17).Text & Form2.Label13(18).Text)
                    .mSetData(lngRow + 2, lngCol_460, Form2.Label13(19).Text & Form2.Label13(20).Text)
                End If

                .mSetData(lngRow + 1, lngCol_380, G_Sele_SA)
                .mSetData(lngRow + 2, lngCol_380, G_Sele_Frequency)
                .mSetData(lngRow + 3, lngCol_380, G_Sele_SSP)
                If i = 1 Then
                    .mSetData(lngRow + 1, lngCol_465, gPreHeater)
                    .mSetData(lngRow + 2, lngCol_465, gAfterHeater)
                End If
                '**********************************************************************
                ' 3.Psychromelric Points
                '**********************************************************************
                lngRow = 17
                .mSetData(lngRow, lngCol_420, "3." & Caption_Change2("Psychromelric Points"))

                lngRow = 19
                Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.OA_1, objApp)
                .mSetData(lngRow, lngCol_380, G_OATemp)
                .mSetData(lngRow + 1, lngCol_380, OAV.RelativeHumidity)
                ' GetDispValue with GT_Enthalpy converts humidity for mode 2. Passing -1 forces
                ' plain one-decimal rounding for enthalpy, which Enthalpy_Change has already
                ' converted.
                .mSetData(lngRow + 2, lngCol_380, GetDispValue(GT_Enthalpy, OAV.AbsoluteHumidity_n))
                .mSetData(lngRow + 3, lngCol_380, GetDispValue(-1, Enthalpy_Change(OAV.Enthalpy)))

                ' Row numbers follow the template. Layout 1 stacks OA, OA2, RA and SA at rows 19,
                ' 24, 29 and 34 and puts SA2 at row 19 of the right-hand columns; layout 2 uses
                ' rows 19, 24 and 29.
                Select Case i
                    Case 1
                        lngRow = 24
                        Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.OA_2, objApp)
                    Case 2
                        lngRow = -1
                End Select

                If lngRow > 0 Then
                    .mSetData(lngRow, lngCol_380, G_OA2Temp)
                    .mSetData(lngRow + 1, lngCol_380, OA2V.RelativeHumidity.ToString("#####0"))
                    .mSetData(lngRow + 2, lngCol_380, GetDispValue(GT_Enthalpy, OA2V.AbsoluteHumidity_n))
                    .mSetData(lngRow + 3, lngCol_380, GetDispValue(-1, Enthalpy_Change(OA2V.Enthalpy)))
                End If

                Select Case i
                    Case 1
                        lngRow = 29
                        Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.RA, objApp)
                    Case 2
                        lngRow = 24
                        Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.NHRA, objApp)
                End Select

                If lngRow > 0 Then
                    .mSetData(lngRow, lngCol_380, G_RATemp)
                    .mSetData(lngRow + 1, lngCol_380, RAV.RelativeHumidity)
                    .mSetData(lngRow + 2, lngCol_380, GetDispValue(GT_Enthalpy, RAV.AbsoluteHumidity_n))
                    .mSetData(lngRow + 3, lngCol_380, GetDispValue(-1, Enthalpy_Change(RAV.Enthalpy)))
                End If

                Select Case i
                    Case 1
                        lngRow = 34
                        Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.SA_1, objApp)
                    Case 2
                        lngRow = 29
                        Call SetTitleSelectionSheet(lngRow, lngCol_420, Module1.enmPP.NHSA, objApp)
                End Select

                If lngRow > 0 Then
                    .mSetData(lngRow, lngCol_380, G_SATemp)
                    .mSetData(lngRow + 1, lngCol_380, LSAV.RelativeHumidity.ToString("#####0"))
                    .mSetData(lngRow + 2, lngCol_380, GetDispValue(GT_Enthalpy, LSAV.AbsoluteHumidity_n))
                    ' Unlike the other points, which always go through Enthalpy_Change, the SA
                    ' enthalpy is converted only in mode 2.
                    If GT_Enthalpy = 2 Then
                        dblWork = Enthalpy_Change(LSAV.Enthalpy)
                    Else
                        dblWork = LSAV.Enthalpy
                    End If
                    .mSetData(lngRow + 3, lngCol_380, GetDispValue(-1, dblWork))
                End If

                Select Case i
                    Case 1
                        lngRow = 19
                        Call SetTitleSelectionSheet(lngRow, lngCol_460, Module1.enmPP.SA_2, objApp)
                    Case 2
                        lngRow = -1
                End Select

                If lngRow > 0 Then
                    .mSetData(lngRow, lngCol_465, G_SA2Temp)
                    .mSetData(lngRow + 1, lngCol_465, LSA2V.RelativeHumidity.ToString("#####0"))
                    .mSetData(lngRow + 2, lngCol_465, GetDispValue(GT_Enthalpy, LSA2V.AbsoluteHumidity_n))
                    .mSetData(lngRow + 3, lngCol_465, GetDispValue(-1, Enthalpy_Change(LSA2V.Enthalpy)))
                End If


                '**********************************************************************
                ' Graph(1.3)
                '**********************************************************************
                lngWidth = CInt(MathExtension.mToHalfAdjust(LanneVio.Form2.MiralinImage(i - 1).Image.Width, 0))
                ' The image at index i - 1 is the visible one chosen at the top. It is copied at
                ' its own rounded size and pasted at row 27 or 22, column 5, with fixed offsets.
                lngHeight = CInt(MathExtension.mToHalfAdjust(LanneVio.Form2.MiralinImage(i - 1).Image.Height, 0))
                bmpImage = New Bitmap(LanneVio.Form2.MiralinImage(i - 1).Image,
                                      lngWidth, lngHeight)

                My.Computer.Clipboard.SetImage(bmpImage)

                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(bmpImage)

                Select Case i
                    Case 1
                        lngRow = 27
                    Case 2
                        lngRow = 22
                End Select
                .mPasteTopLeft(lngRow, 5, -8, -17)
                bmpImage.Dispose()
                bmpImage = Nothing
                My.Computer.Clipboard.Clear()

                '**********************************************************************
                ' Graph(1.4)
                '**********************************************************************
                lngRow = 39
                .mSetData(lngRow, lngCol_420, "4." & Caption_Change2("Psychometric chart"))

                ' The chart is optional: without a Form3 image only the heading is written.
                If Form3.Picture1.Image IsNot Nothing Then
                    lngWidth = CInt(MathExtension.mToHalfAdjust(Form3.Picture1.Image.Width, 0))
                    lngHeight = CInt(MathExtension.mToHalfAdjust(Form3.Picture1.Image.Height, 0))
                    bmpImage = New Bitmap(Form3.Picture1.Image,
                                          lngWidth, lngHeight)
                    My.Computer.Clipboard.SetImage(bmpImage)
                    .mPaste(lngRow + 1, lngCol_420)

                    bmpImage.Dispose()
                    bmpImage = Nothing
                End If
                My.Computer.Clipboard.Clear()

                .mActivateCell(1, 1)
                ' The sheet name loses its "idx" marker plus the zero-based index, for example
                ' "idx0" on sheet 1, and is then trimmed.
                .mSetSheetName(i, Trim(Replace(.mGetActiveSheetName, "idx" & (i - 1).ToString, "")))

                ' Deletes from the last sheet down, so removing one never shifts the index of a
                ' sheet still to be checked, and sheet i survives.
                For s = CShort(.mGetSheetCount) To 1 Step -1
                    If s <> i Then
                        .mDeleteSheet(s)
                    End If
                Next
            End With
            '***** Process End *****

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If objApp IsNot Nothing Then
                objApp.mChangeDisplayAlerts(True)
                objApp.mChangeVisible(True)
                objApp.mWindowStateMax()
            End If

            If bmpImage IsNot Nothing Then bmpImage.Dispose()
            bmpImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Writes a point heading one row above lngRow and four caption rows beside the values
    ''' OutputSelection writes, each made by joining a caption label and its unit label from Form2.
    ''' In the layout with heaters the headings are numbered 1 to 5; NHRA and NHSA number room and
    ''' supply air 2 and 3.
    ''' </summary>
    Private Sub SetTitleSelectionSheet(ByVal lngRow As Integer,
                                        ByVal lngCol As Integer,
                                        ByVal ppNo As enmPP,
                                        ByVal objApp As ExcelMyControl)
        Dim ppMyStr As String = ""

        Select Case ppNo
            Case Module1.enmPP.OA_1
                ppMyStr = "1."
                objApp.mSetData(lngRow - 1, lngCol, ppMyStr & Caption_Change2("Outdoor air (OA)"))
                objApp.mSetData(lngRow, lngCol, Form2.Label13(5).Text & Form2.Label13(0).Text)
                objApp.mSetData(lngRow + 1, lngCol, Form2.Label13(6).Text & Form2.Label13(2).Text)
                objApp.mSetData(lngRow + 2, lngCol, Form2.Label13(7).Text & Form2.Label13(1).Text)
                objApp.mSetData(lngRow + 3, lngCol, Form2.Label13(8).Text & Form2.Label13(3).Text)

            Case Module1.enmPP.OA_2
                ppMyStr = "2."
                objApp.mSetData(lngRow - 1, lngCol, ppMyStr & Caption_Change2("Outdoor air after Pre heater (OA')"))
                objApp.mSetData(lngRow, lngCol, Form2.Label13(5).Text & Form2.Label13(0).Text)
                objApp.mSetData(lngRow + 1, lngCol, Form2.Label13(6).Text & Form2.Label13(2).Text)
                objApp.mSetData(lngRow + 2, lngCol, Form2.Label13(7).Text & Form2.Label13(1).Text)
                objApp.mSetData(lngRow + 3, lngCol, Form2.Label13(8).Text & Form2.Label13(3).Text)

            Case Module1.enmPP.RA, Module1.enmPP.NHRA
                If ppNo = Module1.enmPP.RA Then
                    ppMyStr = "3."

                ElseIf ppNo = Module1.enmPP.NHRA Then
                    ppMyStr = "2."

                End If

                objApp.mSetData(lngRow - 1, lngCol, ppMyStr & Caption_Change2("Room air (RA)"))
                objApp.mSetData(lngRow, lngCol, Form2.Label10(5).Text & Form2.Label10(0).Text)
                objApp.mSetData(lngRow + 1, lngCol, Form2.Label10(7).Text & Form2.Label10(2).Text)
                objApp.mSetData(lngRow + 2, lngCol, Form2.Label10(6).Text & Form2.Label10(1).Text)
                objApp.mSetData(lngRow + 3, lngCol, Form2.Label10(8).Text & Form2.Label10(3).Text)

            Case Module1.enmPP.SA_1, Module1.enmPP.NHSA
                If ppNo = Module1.enmPP.SA_1 Then
                    ppMyStr = "4."
                ElseIf ppNo = Module1.enmPP.NHSA Then
                    ppMyStr = "3."
                End If
                objApp.mSetData(lngRow - 1, lngCol, ppMyStr & Caption_Change2("Supply air (SA)"))
                objApp.mSetData(lngRow, lngCol, Form2.Label6(11).Text & Form2.Label6(0).Text)
                objApp.mSetData(lngRow + 1, lngCol, Form2.Label6(13).Text & Form2.Label6(2).Text)
                objApp.mSetData(lngRow + 2, lngCol, Form2.Label6(12).Text & Form2.Label6(1).Text)
                objApp.mSetData(lngRow + 3, lngCol, Form2.Label6(14).Text & Form2.Label6(3).Text)

            Case Module1.enmPP.SA_2 'Change Air
                ppMyStr = "5."
                objApp.mSetData(lngRow - 1, lngCol, ppMyStr & Caption_Change2("Supply air after After heater (SA')"))
                objApp.mSetData(lngRow, lngCol, Form2.Label13(15).Text & Form2.Label13(16).Text)
                objApp.mSetData(lngRow + 1, lngCol, Form2.Label6(20).Text & Form2.Label6(21).Text)
                objApp.mSetData(lngRow + 2, lngCol, Form2.Label6(12).Text & Form2.Label6(1).Text)
                objApp.mSetData(lngRow + 3, lngCol, Form2.Label13(24).Text & Form2.Label10(11).Text)
        End Select
    End Sub
    '
    Private Function GetDispValue(ByRef intEnthalpy As Short, ByRef dblValue As Double) As Double

        ' Rounds a stored value for the sheet: mode 2 divides by 1000 and keeps four decimals, any
        ' other mode keeps one decimal. Example: 7.53 becomes 0.0075 in mode 2 and 7.5 otherwise.
        If intEnthalpy = 2 Then
            GetDispValue = Fix(dblValue / 1000 * 10000 + 0.5) / 10000
        Else
            GetDispValue = Fix(dblValue * 10 + 0.5) / 10
        End If

    End Function
    '
    Private Function GetDispValueTemperature(ByRef dblValue As Double) As Double

        ' Converts an internal temperature to the display unit: unchanged in the default mode
        ' (GT_Temperature = 0), through Temperature_Change otherwise.
        If GT_Temperature = 0 Then
            GetDispValueTemperature = dblValue
        Else
            GetDispValueTemperature = Temperature_Change(dblValue)
        End If

    End Function

    ''' <summary>
    ''' Returns immediately, so the mode argument has no effect.
    ''' </summary>
    Public Sub AirColor_Change(ByRef mode As Short)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads gtpPowerSupply one position after the combo index, so index 0 maps to entry 1 and -1
    ''' maps to entry 0. An index past the end returns Nothing.
    ''' </summary>
    Public Function mGetSelectedHz(ByRef intIndex As Short) As String
        mGetSelectedHz = Nothing

        If intIndex + 1 <= UBound(gtpPowerSupply) Then
            mGetSelectedHz = gtpPowerSupply(intIndex + 1).strHz
        End If
    End Function
    ''' <summary>
    ''' Voltage counterpart of mGetSelectedHz, with the same one-position offset and the same
    ''' Nothing past the end.
    ''' </summary>
    Public Function mGetSelectedPowerSuplly(ByRef intIndex As Short) As String
        mGetSelectedPowerSuplly = Nothing

        If intIndex + 1 <= UBound(gtpPowerSupply) Then
            mGetSelectedPowerSuplly = gtpPowerSupply(intIndex + 1).strVoltage
        End If
    End Function
    ''' <summary>
    ''' Recomputes Unit_Data.CheckFG, the flag Select_Model filters on, from the model and notch
    ''' check boxes. All flags are cleared first. When Model(0) is checked, any record qualifies if
    ''' its Notch is blank or falls in a selected notch group. Otherwise only records of checked
    ''' models qualify by notch, while blank-notch records are flagged as soon as any model is
    ''' checked. With no model checked every flag stays False.
    ''' </summary>
    Public Sub mUnit_Data_Check() 'Check時
        Dim i As Integer, j As Integer, k As Integer

        ' The notch groups are rebuilt first, because Search_SelectNotch tests against
        ' gstrSelectedNotch.
        mSetSelectedNotch()
        For k = 0 To Unit_Data_Max
            Unit_Data(k).CheckFG = False
        Next
        If Model(0).CheckFlg = 1 Then 'Modelの-ALL-をCheck
            For k = 0 To Unit_Data_Max
                If Unit_Data(k).Notch = "" Then
                    Unit_Data(k).CheckFG = True

                Else
                    For j = 0 To UBound(gstrSelectedNotch)
                        If Search_SelectNotch(j, Unit_Data(k).Notch) = True Then
                            Unit_Data(k).CheckFG = True

                            Exit For
                        End If
                    Next

                End If
            Next

        Else
            For i = 0 To Model_Max
                If Model(i).CheckFlg = 1 Then
                    For k = 0 To Unit_Data_Max
                        If Unit_Data(k).Notch = "" Then
                            Unit_Data(k).CheckFG = True

                        Else
                            If Model(i).ModelName = Unit_Data(k).Model Then
                                For j = 0 To UBound(gstrSelectedNotch)
                                    If Search_SelectNotch(j, Unit_Data(k).Notch) = True Then
                                        Unit_Data(k).CheckFG = True

                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                    Next
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Turns NochCheck into gstrSelectedNotch. Slot j holds the comma-separated notch codes of
    ''' group j when its box is checked (1) and stays Nothing otherwise. Example: checks on groups 0
    ''' and 3 give "0,10", Nothing, Nothing, "3,13,14".
    ''' </summary>
    Public Sub mSetSelectedNotch()
        Dim j As Short
        gstrSelectedNotch = Nothing
        ReDim gstrSelectedNotch(3)
        For j = 0 To 3
            If NochCheck(j) = 1 Then
                Select Case j
                    Case 0
                        gstrSelectedNotch(j) = "0,10"
                    Case 1
                        gstrSelectedNotch(j) = "1,11"
                    Case 2
                        gstrSelectedNotch(j) = "2,12"
                    Case 3
                        gstrSelectedNotch(j) = "3,13,14"
                End Select
            End If
        Next
    End Sub

    '************************************************************************
    ' デバッグログ 出力処理
    '------------------------------------------------------------------------
    Public Sub mOutputDebugLog(ByVal title As String, ByVal msg As String)
    End Sub

End Module
