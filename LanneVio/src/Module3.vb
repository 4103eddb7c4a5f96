''' <summary>
''' Loads and holds the program's shared catalogue data: fixed-width unit records from Model.pra, a
''' model list with a parallel price table kept in Price.pra, and text pairs from Convert.pra that
''' are translated through a .lng file. Unit_Data_Set2 runs first: it reads each 602-byte record
''' into Unit_Data_TBL, parses the fields into Unit_Data by the UnitStart/UnitLen positions, and
''' collects distinct voltage/frequency pairs into gtpPowerSupply. Init_Model_Data2 then builds
''' Model from Unit_Data and sizes Price_Data to match; Init_Price_Data fills in the prices and
''' Save_Price_Data writes them back. Get_ConvertData must fill Convert_Data before Get_ConvertLang
''' runs, and Get_ConvertLang also needs pLanguage set.
''' </summary>
Module Module3

    'public variable
    Public Const ConfPath As String = "Conf\" '

    'constant（2016)
    Public Const Confini As String = "Conf\*.lng"

    ''' <summary>
    ''' One text pair: Q_Language is the key read from Convert.pra, and N_Language is its
    ''' translation, which Get_ConvertLang overwrites from the .lng file.
    ''' </summary>
    Public Structure Convert_DEF
        Dim Q_Language As String
        Dim N_Language As String
    End Structure

    ''' <summary>
    ''' Backing field for pLanguage; Get_ConvertLang uses it as the base file name of the .lng file.
    ''' </summary>
    Private mvarLanguage As String
    ''' <summary>
    ''' Set by Get_ConvertLang from the .lng file's font entry.
    ''' </summary>
    Private mvarFont As String
    ''' <summary>
    ''' Upper bound 3 gives four elements, 0 to 3, the same value as MAX_NOTCH.
    ''' </summary>
    Public NochCheck(3) As Short 'notch selected count strings of searched data

    Public Property pLanguage() As String
        Get
            pLanguage = mvarLanguage
        End Get
        Set(ByVal Value As String)
            mvarLanguage = Value
        End Set
    End Property

    Public Property pFont() As String
        Get
            pFont = mvarFont
        End Get
        Set(ByVal Value As String)
            mvarFont = Value
        End Set
    End Property

    ''' <summary>
    ''' Needs Get_ConvertData to have run and pLanguage to be set; for language "English" the file
    ''' is &lt;app dir&gt;\Conf\English.lng.
    ''' </summary>
    Public Sub Get_ConvertLang()

        Dim W_Get_ConvertLang As New clsINI_LANG
        Dim i As Short

        W_Get_ConvertLang.pPath = My.Application.Info.DirectoryPath & "\" & ConfPath & mvarLanguage & ".lng"
        ' The font is read first, so pFont changes even if the caption loop below fails.
        W_Get_ConvertLang.mGetFont()
        mvarFont = W_Get_ConvertLang.pFontName

        ' Starts at 1 because Get_ConvertData stores its first pair at index 1, leaving index 0
        ' empty.
        For i = 1 To Convert_Data_Max
            Convert_Data(i).N_Language = W_Get_ConvertLang.mGetCaption(Convert_Data(i).Q_Language)
        Next

    End Sub

    Public Const ModelFName As String = "Model.pra"
    ''' <summary>
    ''' Byte length of one Model.pra record; the last parsed field ends at position 600 (588 + 13 -
    ''' 1).
    ''' </summary>
    Public Const Rec_Len As Short = 602
    ''' <summary>
    ''' Number of leading records in Model.pra that are not unit data; Unit_Data_Set2 starts reading
    ''' at record Tmp_Rec + 1.
    ''' </summary>
    Public Const Tmp_Rec As Short = 3
    ''' <summary>
    ''' Highest index in Model; index 0 is the "ALL" entry, so the real models run from 1 to
    ''' Model_Max.
    ''' </summary>
    Public Model_Max As Short
    Public Model() As Model_DEF
    Public Const MAX_NOTCH As Short = 3

    Public Unit_Data_Max As Short
    ''' <summary>
    ''' Raw 602-character records, one per Unit_Data element with the same index.
    ''' </summary>
    Public Unit_Data_TBL() As String
    Public Unit_Data() As Unit_Data_DEF


    Public Const PriceFName As String = "Price.pra"
    Public Price_Data() As Price_DEF

    Public Const ConvertFname As String = "Convert.pra"
    Public Convert_Data_Max As Short
    Public Convert_Data() As Convert_DEF


    ''' <summary>
    ''' Distinct voltage/frequency pairs found in Unit_Data; index 0 is a placeholder and entries
    ''' start at 1.
    ''' </summary>
    Public gtpPowerSupply() As PowerSupply
    Public gstrSelectedNotch() As String


    ''' <summary>
    ''' 1-based start column of each field for Mid; each start equals the previous start plus that
    ''' field's UnitLen, e.g. PowerSupplyV 16 + 7 = Hz 23.
    ''' </summary>
    Private Enum UnitStart
        '定数を構造体のサイズと一緒に定義
        ModelName = 1
        PowerSupplyV = 16
        Hz = 23
        Notch = 30
        TempExchA = 34
        TempExchB = 47
        TempExchC = 60
        TempExchD = 73
        TempExchCA = 86
        TempExchCB = 99
        TempExchCC = 112
        TempExchCD = 125
        EnthExch_HA = 138
        EnthExch_HB = 151
        EnthExch_HC = 164
        EnthExch_HD = 177
        EnthExch_CA = 190
        EnthExch_CB = 203
        EnthExch_CC = 216
        EnthExch_CD = 229
        QuoramA = 242
        QuoramB = 255
        QuoramC = 268
        QuoramD = 281
        QuoramE = 294
        Noise = 307
        LowLevelAir = 319
        HighLevelAir = 335
        LowPressure = 351
        HighPressure = 361
        Bunrui = 371
        ExchAirFlow = 377
        TempExchA2 = 393
        TempExchB2 = 406
        TempExchC2 = 419
        TempExchD2 = 432
        TempExchCA2 = 445
        TempExchCB2 = 458
        TempExchCC2 = 471
        TempExchCD2 = 484
        EnthExch_HA2 = 497
        EnthExch_HB2 = 510
        EnthExch_HC2 = 523
        EnthExch_HD2 = 536
        EnthExch_CA2 = 549
        EnthExch_CB2 = 562
        EnthExch_CC2 = 575
        EnthExch_CD2 = 588
    End Enum

    ''' <summary>
    ''' Width of each field at the matching UnitStart; names must stay paired with UnitStart for the
    ''' parse to line up.
    ''' </summary>
    Private Enum UnitLen
        ModelName = 15
        PowerSupplyV = 7
        Hz = 7
        Notch = 4
        TempExchA = 13
        TempExchB = 13
        TempExchC = 13
        TempExchD = 13
        TempExchCA = 13
        TempExchCB = 13
        TempExchCC = 13
        TempExchCD = 13
        EnthExch_HA = 13
        EnthExch_HB = 13
        EnthExch_HC = 13
        EnthExch_HD = 13
        EnthExch_CA = 13
        EnthExch_CB = 13
        EnthExch_CC = 13
        EnthExch_CD = 13
        QuoramA = 13
        QuoramB = 13
        QuoramC = 13
        QuoramD = 13
        QuoramE = 13
        Noise = 12
        LowLevelAir = 16
        HighLevelAir = 16
        LowPressure = 10
        HighPressure = 10
        Bunrui = 6
        ExchAirFlow = 16
        TempExchA2 = 13
        TempExchB2 = 13
        TempExchC2 = 13
        TempExchD2 = 13
        TempExchCA2 = 13
        TempExchCB2 = 13
        TempExchCC2 = 13
        TempExchCD2 = 13
        EnthExch_HA2 = 13
        EnthExch_HB2 = 13
        EnthExch_HC2 = 13
        EnthExch_HD2 = 13
        EnthExch_CA2 = 13
        EnthExch_CB2 = 13
        EnthExch_CC2 = 13
        EnthExch_CD2 = 13
    End Enum

    Public Enum FixedString
        '定数を構造体のサイズと一緒に定義
        ModelName = 20
        NotchName = 15
        Hz = 3
        PowerSupply = 4
    End Enum

    Public Structure Model_DEF
        ''' <summary>
        ''' Init_Model_Data2 resets this to 0 for every entry.
        ''' </summary>
        Dim CheckFlg As Short
        Dim ModelName As String
    End Structure

    ''' <summary>
    ''' Field order follows the record layout in UnitStart; Unit_Data_Set2 fills every field except
    ''' that Notch and NotchName keep their old values for unrecognised notch text.
    ''' </summary>
    Public Structure Unit_Data_DEF
        Dim CheckFG As Boolean
        Dim Model As String
        Dim PowerSupplyV As Integer
        Dim Hz As String
        Dim Notch As String
        Dim NotchName As String
        Dim TempExchA As Double
        Dim TempExchB As Double
        Dim TempExchC As Double
        Dim TempExchD As Double
        Dim TempExchCA As Double
        Dim TempExchCB As Double
        Dim TempExchCC As Double
        Dim TempExchCD As Double
        Dim EnthExch_HA As Double
        Dim EnthExch_HB As Double
        Dim EnthExch_HC As Double
        Dim EnthExch_HD As Double
        Dim EnthExch_CA As Double
        Dim EnthExch_CB As Double
        Dim EnthExch_CC As Double
        Dim EnthExch_CD As Double
        Dim QuoramA As Double
        Dim QuoramB As Double
        Dim QuoramC As Double
        Dim QuoramD As Double
        Dim QuoramE As Double
        Dim Noise As String
        Dim LowLevelAir As Double
        Dim HighLevelAir As Double
        Dim LowPressure As Double
        Dim HighPressure As Double
        Dim Bunrui As String
        Dim ExchAirFlow As Double
        Dim TempExchA2 As Double
        Dim TempExchB2 As Double
        Dim TempExchC2 As Double
        Dim TempExchD2 As Double
        Dim TempExchCA2 As Double
        Dim TempExchCB2 As Double
        Dim TempExchCC2 As Double
        Dim TempExchCD2 As Double
        Dim EnthExch_HA2 As Double
        Dim EnthExch_HB2 As Double
        Dim EnthExch_HC2 As Double
        Dim EnthExch_HD2 As Double
        Dim EnthExch_CA2 As Double
        Dim EnthExch_CB2 As Double
        Dim EnthExch_CC2 As Double
        Dim EnthExch_CD2 As Double
    End Structure

    ''' <summary>
    ''' Stored in Price.pra; Model is only the lookup key when reading, and Data_Move copies every
    ''' other field.
    ''' </summary>
    Public Structure Price_DEF
        Dim Sensible As Short
        Dim Default1 As Short
        Dim Default2 As Short
        Dim Def1_Percent As Short
        Dim Def2_Percent As Short
        Dim Currency_Symbol As String
        Dim Model As String
        Dim Price As Double
        Dim Price1 As Double
        Dim Price2 As Double
    End Structure

    ''' <summary>
    ''' strValue is the display text built from the other two, e.g. "200V 50Hz".
    ''' </summary>
    Public Structure PowerSupply
        Dim strVoltage As String
        Dim strHz As String
        Dim strValue As String
    End Structure
    '---------------------------------------------------
    Public Sub Init_Model_Data2()
        ' Index into Unit_Data.
        Dim W_Unit_Data_Pt As Short
        Dim Last_Model_Name As String
        ' Restarts the list; ReDim Preserve to 0 keeps only element 0, which is then set to the
        ' "ALL" row.
        Model_Max = 0
        ReDim Preserve Model(Model_Max)

        Model(0).ModelName = "ALL"
        Model(0).CheckFlg = 0
        ReDim Preserve Price_Data(Model_Max)

        ' A model name that compares equal to the empty string is never added, because VB treats
        ' Nothing and "" as equal here.
        Last_Model_Name = vbNullString
        For W_Unit_Data_Pt = 0 To Unit_Data_Max
            ' Only adjacent duplicates are merged, so Unit_Data must be grouped by model; models
            ' A, A, B, A give ALL, A, B, A.
            If Unit_Data(W_Unit_Data_Pt).Model <> Last_Model_Name Then
                Model_Max = Model_Max + 1
                ReDim Preserve Model(Model_Max)
                Model(Model_Max).ModelName = Unit_Data(W_Unit_Data_Pt).Model
                Model(Model_Max).CheckFlg = 0
                ' Price_Data is kept the same size as Model, with index k describing the same
                ' model.
                ReDim Preserve Price_Data(Model_Max)
                Price_Data(Model_Max).Model = Unit_Data(W_Unit_Data_Pt).Model

                Last_Model_Name = Unit_Data(W_Unit_Data_Pt).Model
            End If
        Next

    End Sub

    ''' <summary>
    ''' Needs Init_Model_Data2 first so that Price_Data holds the model names to match; if Price.pra
    ''' is missing, Price_Data is left unchanged.
    ''' </summary>
    Public Sub Init_Price_Data()
        Dim cr As Price_DEF
        Dim PricePath As String
        Dim Pfnum As Short
        Dim I As Short
        Dim J As Short

        cr = New Price_DEF

        ' Relative path, resolved against the current directory, unlike Model.pra which is taken
        ' from the application directory.
        PricePath = PriceFName
        If Dir(PricePath) <> vbNullString Then

            Pfnum = FreeFile()

            ' No record length is given, so the default Random record length applies;
            ' Save_Price_Data opens the file the same way, so record numbers line up.
            FileOpen(Pfnum, PricePath, OpenMode.Random)

            For I = 1 To Model_Max + 1 Step 1
                ' Record 1 is taken by position as the "ALL" row at index 0; every other row is
                ' matched by model name.
                If I = 1 Then
                    FileGet(Pfnum, cr, I)
                    If EOF(Pfnum) = False Then
                        Data_Move(I, cr)
                    End If
                Else
                    ' Each model scans from record 1, so saved records may be in any order; a
                    ' model with no matching record keeps its defaults.
                    J = 1
                    Seek(Pfnum, 1)

                    While EOF(Pfnum) = False

                        FileGet(Pfnum, cr, J)

                        ' Exact, case-sensitive name match; the first matching record wins.
                        If cr.Model = Price_Data(I - 1).Model Then
                            Data_Move(I, cr)
                            Exit While
                        End If
                        J += 1
                    End While
                End If

            Next

            FileClose(Pfnum)
        End If
    End Sub

    Public Sub Save_Price_Data()
        Dim PricePath As String
        Dim Pfnum As Short
        Dim I As Short

        PricePath = PriceFName

        Pfnum = FreeFile()

        ' Writes over existing records in place; records beyond Model_Max + 1 from an earlier,
        ' longer save stay in the file.
        FileOpen(Pfnum, PricePath, OpenMode.Random)

        For I = 0 To Model_Max
            FilePut(Pfnum, Price_Data(I), I + 1)
        Next

        FileClose(Pfnum)
    End Sub
    ''' <summary>
    ''' RecNo is the 1-based record number, so the target is RecNo - 1; Model is not copied, so the
    ''' in-memory name is kept.
    ''' </summary>
    Private Sub Data_Move(RecNo As Short, W_Price_Data As Price_DEF)
        Price_Data(RecNo - 1).Def1_Percent = W_Price_Data.Def1_Percent
        Price_Data(RecNo - 1).Def2_Percent = W_Price_Data.Def2_Percent
        Price_Data(RecNo - 1).Default1 = W_Price_Data.Default1
        Price_Data(RecNo - 1).Default2 = W_Price_Data.Default2
        Price_Data(RecNo - 1).Currency_Symbol = W_Price_Data.Currency_Symbol
        Price_Data(RecNo - 1).Price = W_Price_Data.Price
        Price_Data(RecNo - 1).Price1 = W_Price_Data.Price1
        Price_Data(RecNo - 1).Price2 = W_Price_Data.Price2
        Price_Data(RecNo - 1).Sensible = W_Price_Data.Sensible
    End Sub

    ''' <summary>
    ''' Returns -1 when Model.pra was found and parsed, or 0 after a message box when it is missing;
    ''' gtpPowerSupply is reset to just its placeholder in both cases.
    ''' </summary>
    Public Function Unit_Data_Set2() As Short
        Dim UnitPathName As String
        Dim Ufnum As Short
        Dim I As Short
        Dim J As Integer
        Dim Wstr As String
        Dim K As Short

        'Unit data read once(2016/02/28)
        Erase gtpPowerSupply
        ReDim gtpPowerSupply(0)

        UnitPathName = My.Application.Info.DirectoryPath & "\" & ModelFName
        If Dir(UnitPathName) <> vbNullString Then

            'Unit_Data.Fob.2016/02/14
            Unit_Data_Max = ((FileLen(UnitPathName) / Rec_Len) - (Tmp_Rec + 1)) '

            ReDim Preserve Unit_Data(Unit_Data_Max)
            ReDim Preserve Unit_Data_TBL(Unit_Data_Max) 'Unit_Data.Fob.2016/02/15

            Model_MaxQuantity = Unit_Data_Max + 1

            Ufnum = FreeFile()
            FileOpen(Ufnum, UnitPathName, OpenMode.Random, , , Rec_Len)

            For K = 1 To Unit_Data_Max + 1 'Unit_Data.Fob.2016/1/29
                ' Pre-filled to Rec_Len characters because the fixed-length FileGet reads as many
                ' bytes as the string is long.
                Unit_Data_TBL(K - 1) = New String(Chr(0), Rec_Len)
                ' K + 3 skips the Tmp_Rec header records.
                FileGet(Ufnum, Unit_Data_TBL(K - 1), K + 3, True) 'Unit_Data.Fob.2016/02/15
            Next

            FileClose(Ufnum)
            'Add....Bof(2016/03/06)
            Unit_Data_Set2 = -1

        Else
            MsgBox("Search file is not found")
            Unit_Data_Set2 = 0
            Exit Function
        End If

        mOutputDebugLog("[G_Decimal_Sinbol]", "[" & G_Decimal_Sinbol & "]")
        mOutputDebugLog("[Format]", "[" & 1000.ToString("C") & "]")
        mOutputDebugLog("[Delimiter]", "[" & mGetDelimiterMark() & "]")
        mOutputDebugLog("[Step-1]", Replace(Trim(Mid(Unit_Data_TBL(I), 34, 13)), ".", G_Decimal_Sinbol))
        mOutputDebugLog("[Step-2]", mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), 34, 13)), ".", G_Decimal_Sinbol)))

        For I = 0 To Unit_Data_Max

            With Unit_Data(I)

                .CheckFG = False
                ' Left is used because ModelName starts at column 1.
                .Model = Trim(Left(Unit_Data_TBL(I), UnitLen.ModelName)) ' Model
                .PowerSupplyV = mToInteger(Trim(Mid(Unit_Data_TBL(I), UnitStart.PowerSupplyV, UnitLen.PowerSupplyV))) ' Power supply V
                .Hz = Trim(Mid(Unit_Data_TBL(I), UnitStart.Hz, UnitLen.Hz)) ' Hz
                Wstr = Trim(Mid(Unit_Data_TBL(I), UnitStart.Notch, UnitLen.Notch)) ' Notch
                ' Numeric notch text is kept and named through Get_NotchName, "*" clears both
                ' fields, and any other text leaves them as they were.
                If IsNumeric(Wstr) Then
                    .Notch = Wstr
                    .NotchName = Get_NotchName(Wstr)
                Else
                    If Wstr = "*" Then
                        .Notch = ""
                        .NotchName = ""
                    End If
                End If

                ' The file uses "." as decimal mark; it is swapped for G_Decimal_Sinbol so
                ' mToDouble parses under the current culture, e.g. "12.5" becomes "12,5" when that
                ' symbol is a comma.
                .TempExchA = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchA, UnitLen.TempExchA)), ".", G_Decimal_Sinbol))
                .TempExchB = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchB, UnitLen.TempExchB)), ".", G_Decimal_Sinbol))
                .TempExchC = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchC, UnitLen.TempExchC)), ".", G_Decimal_Sinbol))
                .TempExchD = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchD, UnitLen.TempExchD)), ".", G_Decimal_Sinbol))
                .TempExchCA = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCA, UnitLen.TempExchCA)), ".", G_Decimal_Sinbol))
                .TempExchCB = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCB, UnitLen.TempExchCB)), ".", G_Decimal_Sinbol))
                .TempExchCC = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCC, UnitLen.TempExchCC)), ".", G_Decimal_Sinbol))
                .TempExchCD = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCD, UnitLen.TempExchCD)), ".", G_Decimal_Sinbol))

                .EnthExch_HA = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HA, UnitLen.EnthExch_HA)), ".", G_Decimal_Sinbol))
                .EnthExch_HB = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HB, UnitLen.EnthExch_HB)), ".", G_Decimal_Sinbol))
                .EnthExch_HC = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HC, UnitLen.EnthExch_HC)), ".", G_Decimal_Sinbol))
                .EnthExch_HD = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HD, UnitLen.EnthExch_HD)), ".", G_Decimal_Sinbol))
                .EnthExch_CA = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CA, UnitLen.EnthExch_CA)), ".", G_Decimal_Sinbol))
                .EnthExch_CB = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CB, UnitLen.EnthExch_CB)), ".", G_Decimal_Sinbol))
                .EnthExch_CC = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CC, UnitLen.EnthExch_CC)), ".", G_Decimal_Sinbol))
                .EnthExch_CD = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CD, UnitLen.EnthExch_CD)), ".", G_Decimal_Sinbol))

                .QuoramA = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.QuoramA, UnitLen.QuoramA)), ".", G_Decimal_Sinbol))
                .QuoramB = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.QuoramB, UnitLen.QuoramB)), ".", G_Decimal_Sinbol))
                .QuoramC = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.QuoramC, UnitLen.QuoramC)), ".", G_Decimal_Sinbol))
                .QuoramD = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.QuoramD, UnitLen.QuoramD)), ".", G_Decimal_Sinbol))
                .QuoramE = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.QuoramE, UnitLen.QuoramE)), ".", G_Decimal_Sinbol))

                ' Noise and Bunrui are kept as text; the surrounding fields are parsed as numbers.
                .Noise = Trim(Mid(Unit_Data_TBL(I), UnitStart.Noise, UnitLen.Noise))
                .LowLevelAir = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.LowLevelAir, UnitLen.LowLevelAir)), ".", G_Decimal_Sinbol))

                .HighLevelAir = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.HighLevelAir, UnitLen.HighLevelAir)), ".", G_Decimal_Sinbol))
                .LowPressure = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.LowPressure, UnitLen.LowPressure)), ".", G_Decimal_Sinbol))
                .HighPressure = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.HighPressure, UnitLen.HighPressure)), ".", G_Decimal_Sinbol))
                .Bunrui = Trim(Mid(Unit_Data_TBL(I), UnitStart.Bunrui, UnitLen.Bunrui))
                .ExchAirFlow = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.ExchAirFlow, UnitLen.ExchAirFlow)), ".", G_Decimal_Sinbol))

                .TempExchA2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchA2, UnitLen.TempExchA2)), ".", G_Decimal_Sinbol))
                .TempExchB2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchB2, UnitLen.TempExchB2)), ".", G_Decimal_Sinbol))
                .TempExchC2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchC2, UnitLen.TempExchC2)), ".", G_Decimal_Sinbol))
                .TempExchD2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchD2, UnitLen.TempExchD2)), ".", G_Decimal_Sinbol))
                .TempExchCA2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCA2, UnitLen.TempExchCA2)), ".", G_Decimal_Sinbol))
                .TempExchCB2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCB2, UnitLen.TempExchCB2)), ".", G_Decimal_Sinbol))
                .TempExchCC2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCC2, UnitLen.TempExchCC2)), ".", G_Decimal_Sinbol))
                .TempExchCD2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.TempExchCD2, UnitLen.TempExchCD2)), ".", G_Decimal_Sinbol))

                .EnthExch_HA2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HA2, UnitLen.EnthExch_HA2)), ".", G_Decimal_Sinbol))
                .EnthExch_HB2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HB2, UnitLen.EnthExch_HB2)), ".", G_Decimal_Sinbol))
                .EnthExch_HC2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HC2, UnitLen.EnthExch_HC2)), ".", G_Decimal_Sinbol))
                .EnthExch_HD2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_HD2, UnitLen.EnthExch_HD2)), ".", G_Decimal_Sinbol))
                .EnthExch_CA2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CA2, UnitLen.EnthExch_CA2)), ".", G_Decimal_Sinbol))
                .EnthExch_CB2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CB2, UnitLen.EnthExch_CB2)), ".", G_Decimal_Sinbol))
                .EnthExch_CC2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CC2, UnitLen.EnthExch_CC2)), ".", G_Decimal_Sinbol))
                .EnthExch_CD2 = mToDouble(Replace(Trim(Mid(Unit_Data_TBL(I), UnitStart.EnthExch_CD2, UnitLen.EnthExch_CD2)), ".", G_Decimal_Sinbol))


                ' Records with Hz "*" or blank add no power supply entry.
                If Trim(.Hz) <> "*" And Trim(.Hz) <> "" Then
                    'get method to Power supply related Hz
                    For J = 1 To UBound(gtpPowerSupply)

                        '（only list，not have to allow tolerance add minus tolerance ... add.bof.2016/03/23）
                        If Trim(gtpPowerSupply(J).strVoltage) = Trim(.PowerSupplyV.ToString) And
                                Trim(gtpPowerSupply(J).strHz) = Trim(.Hz) Then
                            Exit For
                        End If
                    Next J
                    ' When no match is found the For loop leaves J at UBound + 1, so the ReDim
                    ' appends exactly one entry; with entries 1 and 2 and no match, J is 3.
                    If J > UBound(gtpPowerSupply) Then
                        ReDim Preserve gtpPowerSupply(J)
                        gtpPowerSupply(J).strVoltage = Trim(.PowerSupplyV.ToString)
                        gtpPowerSupply(J).strHz = Trim(.Hz)
                        ' PowerSupplyV 200 with Hz "50" gives "200V 50Hz".
                        gtpPowerSupply(J).strValue = Trim(.PowerSupplyV.ToString) & "V " & Trim(.Hz) & "Hz"
                    End If
                End If
                mOutputDebugLog("[TempExchA]", Trim(Mid(Unit_Data_TBL(I), 34, 13)) & "->" & .TempExchA)

            End With

        Next

    End Function '(2016/02/29)
    Public Sub Init_Model_Data()

    End Sub

    ''' <summary>
    ''' Relative path read as UTF-8; quote marks are removed from each whole line before it is split
    ''' on commas.
    ''' </summary>
    Public Sub Get_ConvertData()
        Dim linetxt As String = ""
        Dim oneline As String = ""
        Dim datas() As String
        Dim fw As System.IO.StreamReader = New System.IO.StreamReader(ConvertFname, System.Text.Encoding.GetEncoding("utf-8"))
        linetxt = fw.ReadLine
        ' Sized to the current count without Preserve; the counter is not reset here, so new pairs
        ' go after the current Convert_Data_Max, and on a first call they start at index 1.
        ReDim Convert_Data(Convert_Data_Max)
        Do While IsNothing(linetxt) = False

            ReDim datas(1)
            linetxt = Replace(linetxt, """", "")
            Convert_Data_Max = Convert_Data_Max + 1
            ReDim Preserve Convert_Data(Convert_Data_Max)

            ' Each line needs at least one comma so that datas(1) exists; fields after the second
            ' are ignored, and since quotes are stripped first, a comma inside quotes still
            ' splits.
            datas = Split(linetxt, ",")
            Convert_Data(Convert_Data_Max).Q_Language = datas(0)
            Convert_Data(Convert_Data_Max).N_Language = datas(1)

            linetxt = fw.ReadLine
        Loop
        fw.Close()
    End Sub

End Module
