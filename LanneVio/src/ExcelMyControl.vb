' Extends ExcelControl with Excel Interop helpers that format cells, write formulas and values,
' place copied pictures and manage sheets, all through the fields xlApp, xlSheets and xlSheet.
' Most methods follow one pattern: take 1-based row and column numbers, build a Range through the
' shared xlCells and xlRange fields, apply one property or action, then pass what they fetched to
' ReleaseObject. Because each call overwrites xlCells and xlRange, calls must run one at a time on
' an instance. The paste methods need the clipboard filled first, by mPictureCopy or mCopyRow.
#Region "宣言"
Imports Microsoft.Office.Interop
#End Region

Public Class ExcelMyControl
    Inherits ExcelControl

#Region "構造体"
    ''' <summary>
    ''' Describes one border request for mSetListLine2: a rectangle given by two corner cells plus
    ''' six pairs of weight text and line-style text, numbered 1 to 6 for the top, left, right,
    ''' bottom, inside vertical and inside horizontal edges.
    ''' </summary>
    Public Structure ExcelLineControleStru
        ''' <summary>
        ''' r1/c1 is the start cell and r2/c2 the opposite corner, all 1-based; leaving r2 or c2 at
        ''' 0 makes mSetListLine2 reuse the start row or column.
        ''' </summary>
        Public r1 As Integer
        Public c1 As Integer
        Public r2 As Integer
        Public c2 As Integer
        ''' <summary>
        ''' Weight texts accept 極細, 細, 中, 太 or the matching xlHairline, xlThin, xlMedium, xlThick
        ''' names; any other non-blank text means thin, and a blank text leaves that edge untouched.
        ''' </summary>
        Public weight1 As String
        Public weight2 As String
        Public weight3 As String
        Public weight4 As String
        Public weight5 As String
        Public weight6 As String
        ''' <summary>
        ''' Style texts accept 実線, 破線, 一点鎖線, 二点鎖線, 斜め斜線, 無 or the matching XlLineStyle names;
        ''' anything else, blank included, becomes continuous, and a style only takes effect when
        ''' its weight is non-blank.
        ''' </summary>
        Public lineStyle1 As String
        Public lineStyle2 As String
        Public lineStyle3 As String
        Public lineStyle4 As String
        Public lineStyle5 As String
        Public lineStyle6 As String
    End Structure
#End Region

    '次のリージョンは一覧下3行に枠を付ける処理を一括処理するためのもの
#Region "一覧下線と横線の太さ一括設定用"
    ''' <summary>
    ''' Shared request that callers fill field by field and then pass ByRef to mSetListLine2, which
    ''' blanks it after a successful draw so old corners or weights do not carry into the next
    ''' request.
    ''' </summary>
    Public ExcelLineControle As ExcelLineControleStru

    ''' <summary>
    ''' Excel一覧などを書くときに使う入れ物だね。
    ''' 処理の内容はmSetListLineと全く同じだけど、こっちはExcelLineControleStruをつかって一括処理するよ。
    ''' 離れたセルでも一気に処理できるし、コードがすっきりするね。
    ''' </summary>
    ''' <param name="ExcelLineControle"></param>
    Public Sub mSetListLine2(ByRef ExcelLineControle As ExcelLineControleStru)
        '枠線の太さと種類をつくっておくよ。
        Dim weight_(6) As Integer  '枠線の太さのひながた
        ' Both arrays hold indexes 0 to 6; index 0 stays unused so that slot n lines up with
        ' weightn, lineStylen and the nth edge drawn below.
        Dim style_(6) As Integer  '枠線の種類のひながた
        Dim colIdx As Integer '色を番号で
        Dim tmpWeigh As Integer '太さを一時保存
        Dim tmpStyle As Integer '種類を一時保存
        Dim sRow As Integer '開始行
        Dim sCol As Integer '開始列
        Dim eRow As Integer '終了行
        Dim eCol As Integer '終了列
        Dim Light As String '太さの種類
        Dim line As String  '罫線の種類
        Const Transparent As Integer = -4142 '透過
        Dim border As Microsoft.Office.Interop.Excel.Border = Nothing
        Dim borders As Microsoft.Office.Interop.Excel.Borders = Nothing

        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing

        colIdx = Transparent  '色指定ナシの場合は-4142

        'セットしたデータをそのまま一覧の下線に転写
        sRow = ExcelLineControle.r1  '開始行
        sCol = ExcelLineControle.c1  '開始列
        eRow = ExcelLineControle.r2  '終了行
        eCol = ExcelLineControle.c2  '終了列
        ' Example: r1=10, c1=2, r2=0, c2=5 becomes row 10, columns 2 to 5, a one-row strip; with
        ' r2 and c2 both 0 the request shrinks to the single cell r1,c1.
        If eRow = 0 Then eRow = sRow '終了行が指定されていない時は開始行を使う
        If eCol = 0 Then eCol = sCol   '終了列が指定されていない時は開始列を使う

        ' This first pass only turns texts into Excel numbers for all six slots; no sheet call
        ' happens until the Try below, so an unknown text never fails, it just falls back to a
        ' default.
        For pos As Integer = 1 To 6 '枠の太さと罫線の種類、まとめて処理
            Light = 0   '太さひな形クリア
            Select Case pos
                Case 1
                    Light = ExcelLineControle.weight1
                Case 2
                    Light = ExcelLineControle.weight2
                Case 3
                    Light = ExcelLineControle.weight3
                Case 4
                    Light = ExcelLineControle.weight4
                Case 5
                    Light = ExcelLineControle.weight5
                Case 6
                    Light = ExcelLineControle.weight6
            End Select
            ' The numbers are Excel's XlBorderWeight values: hairline 1, thin 2, medium -4138,
            ' thick 4; the Japanese words and the constant names map to the same values.
            Select Case Light
                Case "極細"
                    tmpWeigh = 1  '極細
                Case "細"
                    tmpWeigh = 2  '細
                Case "中"
                    tmpWeigh = -4138  '中
                Case "太"
                    tmpWeigh = 4
                Case "xlHairline"
                    tmpWeigh = 1   '極細
                Case "xlThin"
                    tmpWeigh = 2   '細
                Case "xlMedium"
                    tmpWeigh = -4138  '中
                Case "xlThick"
                    tmpWeigh = 4   '太
                Case Else
                    tmpWeigh = 2   '細(規定値)
            End Select
            ' Example: weight4 = 中 stores -4138 in weight_(4), which later becomes the weight of
            ' the bottom edge.
            weight_(pos) = tmpWeigh
            '線の種類
            line = 0  '種類ひな形クリア
            Select Case pos
                Case 1
                    line = ExcelLineControle.lineStyle1
                Case 2
                    line = ExcelLineControle.lineStyle2
                Case 3
                    line = ExcelLineControle.lineStyle3
                Case 4
                    line = ExcelLineControle.lineStyle4
                Case 5
                    line = ExcelLineControle.lineStyle5
                Case 6
                    line = ExcelLineControle.lineStyle6
            End Select
            ' Unknown or blank style text resolves to xlContinuous, so setting only weight4 = 太
            ' draws a thick solid bottom line.
            Select Case line
                Case "実線"
                    tmpStyle = Excel.XlLineStyle.xlContinuous
                Case "破線"
                    tmpStyle = Excel.XlLineStyle.xlDash
                Case "一点鎖線"
                    tmpStyle = Excel.XlLineStyle.xlDashDot
                Case "二点鎖線"
                    tmpStyle = Excel.XlLineStyle.xlDashDotDot
                Case "斜め斜線"
                    tmpStyle = Excel.XlLineStyle.xlSlantDashDot
                Case "無"
                    tmpStyle = Excel.XlLineStyle.xlLineStyleNone

                Case "xlContinuous"
                    tmpStyle = Excel.XlLineStyle.xlContinuous
                Case "xlDash"
                    tmpStyle = Excel.XlLineStyle.xlDash
                Case "xlDashDot"
                    tmpStyle = Excel.XlLineStyle.xlDashDot
                Case "xlDashDotDot"
                    tmpStyle = Excel.XlLineStyle.xlDashDotDot
                Case "xlSlantDashDot"
                    tmpStyle = Excel.XlLineStyle.xlSlantDashDot
                Case "xlLineStyleNone"
                    tmpStyle = Excel.XlLineStyle.xlLineStyleNone
                Case Else
                    tmpStyle = Excel.XlLineStyle.xlContinuous  '実線（規定値）
            End Select
            style_(pos) = tmpStyle
        Next

        Try
            '上横線ひく
            xlCells = xlSheet.Cells
            Range1 = xlCells(sRow, sCol)
            Range2 = xlCells(eRow, eCol)
            ' Range(Range1, Range2) covers the rectangle between the two corner cells whichever
            ' order they come in.
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.Select()

            ' One Borders collection serves all six edges; each edge is fetched, given its weight
            ' and then its line style from the same slot.
            borders = xlRange.Borders
            ' An edge is drawn only when its weight text is non-blank; a line style alone draws
            ' nothing. A weight field left Nothing counts as blank.
            If Trim(ExcelLineControle.weight1) <> "" Then
                border = borders(Excel.XlBordersIndex.xlEdgeTop)
                border.Weight = weight_(1)
                border.LineStyle = style_(1)
                ReleaseObject(border)
            End If
            If Trim(ExcelLineControle.weight2) <> "" Then
                border = borders(Excel.XlBordersIndex.xlEdgeLeft)
                border.Weight = weight_(2)
                border.LineStyle = style_(2)
                ReleaseObject(border)
            End If
            If Trim(ExcelLineControle.weight3) <> "" Then
                border = borders(Excel.XlBordersIndex.xlEdgeRight)
                border.Weight = weight_(3)
                border.LineStyle = style_(3)
                ReleaseObject(border)
            End If
            If Trim(ExcelLineControle.weight4) <> "" Then
                border = borders(Excel.XlBordersIndex.xlEdgeBottom)
                border.Weight = weight_(4)
                border.LineStyle = style_(4)
                ReleaseObject(border)
            End If
            If Trim(ExcelLineControle.weight5) <> "" Then
                border = borders(Excel.XlBordersIndex.xlInsideVertical)
                border.Weight = weight_(5)
                border.LineStyle = style_(5)
                ReleaseObject(border)
            End If
            If Trim(ExcelLineControle.weight6) <> "" Then
                border = borders(Excel.XlBordersIndex.xlInsideHorizontal)
                border.Weight = weight_(6)
                ' The sixth border is left for the Finally block, which releases whatever border
                ' last refers to.
                border.LineStyle = style_(6)
            End If

            ' Clearing runs only after every border call succeeded; if Excel throws, the Catch
            ' skips this block and the caller's request keeps its values. Inside this method the
            ' name means the ByRef parameter, so passing the ExcelLineControle field clears that
            ' field itself.
            With ExcelLineControle
                .r1 = 0
                .r2 = 0
                .c1 = 0
                .c2 = 0

                .weight1 = ""
                .weight2 = ""
                .weight3 = ""
                .weight4 = ""
                .weight5 = ""
                .weight6 = ""
                .lineStyle1 = ""
                .lineStyle2 = ""
                .lineStyle3 = ""
                .lineStyle4 = ""
                .lineStyle5 = ""
                .lineStyle6 = ""
            End With

        Catch ex As Exception

        Finally
            ' Runs whether or not drawing succeeded, releasing the objects fetched here along with
            ' the xlCells and xlRange fields shared with the other methods.
            ReleaseObject(border)
            ReleaseObject(borders)
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try

    End Sub

#End Region

#Region "未分類"

    ''' <summary>
    ''' セルのフォントサイズの設定
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <param name="FontSize">フォントサイズ</param>
    ''' <remarks></remarks>
    Public Sub mSetFontSize(row As Integer, col As Integer, FontSize As Integer)
        ' xlCells(row, col) yields the single cell at that 1-based position; there is no Try, so
        ' an Excel error skips the releases and reaches the caller.
        xlCells = xlSheet.Cells
        xlRange = xlCells(row, col)
        xlRange.Font.Size = FontSize

        ReleaseObject(xlCells)
        ReleaseObject(xlRange)
    End Sub

    ''' <summary>
    ''' セルのフォントスタイルの設定
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <param name="FontStyle">フォントスタイル</param>
    ''' <remarks></remarks>
    Public Sub mSetFontStyle(row As Integer, col As Integer, FontStyle As Drawing.FontStyle)
        xlCells = xlSheet.Cells
        xlRange = xlCells(row, col)
        ' Drawing.FontStyle flags print as text such as "Bold, Italic"; dropping the comma gives
        ' "Bold Italic", the form Excel's Font.FontStyle takes, while Regular stays "Regular".
        xlRange.Font.FontStyle = FontStyle.ToString.Replace(",", "")

        ReleaseObject(xlCells)
        ReleaseObject(xlRange)
    End Sub

    ''' <summary>
    ''' 数式の設定を実行
    ''' </summary>
    ''' <param name="row1">開始行</param>
    ''' <param name="col1">開始列</param>
    ''' <param name="row2">終了行</param>
    ''' <param name="col2">終了列</param>
    ''' <param name="Formula">数式</param>
    ''' <remarks></remarks>
    Public Sub mSetFormulaObj(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, Formula As String)
        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing
        Try
            ' Formula goes through FormulaR1C1, so it must use R1C1 references such as
            ' =SUM(R2C:R[-1]C); a relative reference is resolved separately for each cell of the
            ' block.
            xlCells = xlSheet.Cells

            Range1 = xlCells(row1, col1)
            Range2 = xlCells(row2, col2)
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.FormulaR1C1 = Formula

        Finally
            ' With no Catch, an invalid formula reaches the caller once these releases have run.
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' 数式の設定を実行（単一セル）
    ''' </summary>
    ''' <param name="row1"></param>
    ''' <param name="col1"></param>
    ''' <param name="Formula"></param>
    ''' <remarks></remarks>
    Public Sub mSetFormula(row1 As Integer, col1 As Integer, Formula As String)
        'mSetFormulaObjの機能と全く同じだけど、帳票0401から呼ぼうとコンパイルエラーになるので別メソッドに分けてある。(内部だけ変えればいい）
        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing
        ' Making the end corner equal to the start turns the range into one cell, so this behaves
        ' like mSetFormulaObj for a single cell except that errors are swallowed.
        Dim row2 As Integer = row1
        Dim col2 As Integer = col1

        Try
            xlCells = xlSheet.Cells

            Range1 = xlCells(row1, col1)
            Range2 = xlCells(row2, col2)
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.FormulaR1C1 = Formula

        Catch ex As Exception

        Finally
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub


    ''' <summary>
    ''' 文字色を設定
    ''' </summary>
    ''' <param name="row1">開始行</param>
    ''' <param name="col1">開始列</param>
    ''' <param name="row2">終了行</param>
    ''' <param name="col2">終了列</param>
    ''' <param name="colorIdx">色インデックス</param>
    ''' <remarks></remarks>
    Public Sub mSetFontColor(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, colorIdx As Integer)
        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            Range1 = xlCells(row1, col1)
            Range2 = xlCells(row2, col2)
            xlRange = xlCells.Range(Range1, Range2)

            ' Font.Color takes an RGB value packed as red + green*256 + blue*65536, so 255 is pure
            ' red; the three-argument overload reads the same parameter as a palette index
            ' instead.
            xlRange.Font.Color = colorIdx

        Catch ex As Exception

        Finally

            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)

        End Try
    End Sub

    ''' <summary>
    ''' 文字色を設定
    ''' </summary>
    ''' <param name="row1">開始行</param>
    ''' <param name="col1">開始列</param>
    ''' <param name="colorIdx">色インデックス</param>
    ''' <remarks></remarks>
    Public Sub mSetFontColor(row1 As Integer, col1 As Integer, colorIdx As Integer)

        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing
        Dim row2 As Integer = row1
        Dim col2 As Integer = col1

        Try
            xlCells = xlSheet.Cells

            Range1 = xlCells(row1, col1)
            Range2 = xlCells(row2, col2)
            xlRange = xlCells.Range(Range1, Range2)

            ' This overload sets Font.ColorIndex, a position in the workbook palette, so the same
            ' number gives a different colour than in the five-argument overload.
            xlRange.Font.ColorIndex = colorIdx

        Catch ex As Exception

        Finally

            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)

        End Try
    End Sub

    ''' <summary>
    ''' 帳票0401の行の縞々
    ''' </summary>
    ''' <param name="r1"></param>
    ''' <param name="c1"></param>
    ''' <param name="r2"></param>
    ''' <param name="c2"></param>
    ''' <param name="colorIdx"></param>
    ''' <remarks></remarks>
    Public Sub mSetBackColor(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional colorIdx As Integer = 15)

        ' The default 15 is a palette index applied through Interior.ColorIndex to every cell
        ' between r1,c1 and r2,c2.
        Dim intrr As Excel.Interior = Nothing
        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            Range1 = xlCells(r1, c1)
            Range2 = xlCells(r2, c2)
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.Select()

            intrr = xlRange.Interior
            intrr.ColorIndex = colorIdx

        Catch ex As Exception

        Finally

            ReleaseObject(intrr)
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)

        End Try
    End Sub

    ''' <summary>
    ''' 図のコピー
    ''' </summary>
    ''' <param name="strPic">コピーする図の名前</param>
    ''' <remarks></remarks>
    Public Sub mPictureCopy(strPic As String)
        Dim xlShape As Excel.Shape
        Dim xlShapes As Excel.Shapes

        xlShapes = xlSheet.Shapes
        ' Item finds the shape by its name on xlSheet; Copy leaves it on the clipboard for
        ' mPasteTopLeft, mPasteMarge, mPaste_Height or mPasteChangeSizeMove. Without a Try, an
        ' unknown name raises to the caller.
        xlShape = xlShapes.Item(strPic)
        xlShape.Copy()

        ReleaseObject(xlShapes)
        ReleaseObject(xlShape)
    End Sub

    ''' <summary>
    ''' 図のペースト
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <param name="intTop">位置(上)</param>
    ''' <param name="intLeft">位置(左)</param>
    ''' <remarks></remarks>
    Public Sub mPasteTopLeft(row As Integer, col As Integer, intTop As Integer, intLeft As Integer)
        Dim xlShape As Excel.Shape = Nothing
        Dim xlShapes As Excel.Shapes = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells(row, col)
            ' Selecting the cell first makes Paste place the clipboard content at that cell.
            xlRange.Select()
            xlSheet.Paste()
            ' CutCopyMode 0 ends copy mode once the paste is done.
            xlApp.CutCopyMode = 0

            xlShapes = xlSheet.Shapes
            ' The pasted picture is taken to be the last item of Shapes, counted after the paste.
            xlShape = xlShapes.Item(xlSheet.Shapes.Count)
            ' Offsets are in points from the cell's corner: a cell top of 150 with intTop 3 puts
            ' the picture's top at 153.
            xlShape.Top = CType(Converter2.mToDouble(xlRange.Top) + intTop, Single)
            xlShape.Left = CType(Converter2.mToDouble(xlRange.Left) + intLeft, Single)

        Catch ex As Exception

        Finally
            ReleaseObject(xlShapes)
            ReleaseObject(xlShape)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' 結合したセルの真ん中にペースト
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <param name="intHei"></param>
    ''' <param name="intTop"></param>
    ''' <remarks></remarks>
    Public Sub mPasteMarge(row As Integer, col As Integer, intHei As Integer, intTop As Integer)
        Dim xlShape As Excel.Shape = Nothing
        Dim xlShapes As Excel.Shapes = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells(row, col)
            xlRange.Select()
            xlSheet.Paste()
            xlApp.CutCopyMode = 0

            xlShapes = xlSheet.Shapes
            xlShape = xlShapes.Item(xlShapes.Count)
            ' Height becomes the merged block's height plus intHei, which may be negative to leave
            ' a margin; IncrementTop then moves the shape down by intTop points from where the
            ' paste put it.
            xlShape.Height = CType(Converter2.mToDouble(xlRange.MergeArea.Height) + intHei, Single)
            xlShape.IncrementTop(intTop)
            ' Centering reads the shape width after the height change: with the shape at left 100,
            ' merge width 200 and shape width 50, the new left is 100 + 100 - 25 = 175.
            xlShape.Left = CType(xlShape.Left + Converter2.mToDouble(xlRange.MergeArea.Width) / 2 - xlShape.Width / 2, Single)

        Catch ex As Exception

        Finally
            ReleaseObject(xlShapes)
            ReleaseObject(xlShape)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' セルのサイズに合わせて図を貼り付け
    ''' </summary>
    ''' <param name="r1"></param>
    ''' <param name="c1"></param>
    ''' <param name="r2"></param>
    ''' <param name="c2"></param>
    ''' <param name="hMargin"></param>
    ''' <param name="tMargin"></param>
    ''' <param name="lMargin"></param>
    ''' <remarks></remarks>
    Public Sub mPaste_Height(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, hMargin As Decimal, tMargin As Decimal, lMargin As Decimal)

        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing
        Dim xlShape As Excel.Shape = Nothing
        Dim xlShapes As Excel.Shapes = Nothing

        Try
            xlCells = xlSheet.Cells
            Range1 = xlCells(r1, c1)
            Range2 = xlCells(r2, c2)
            ' The whole block r1,c1 to r2,c2 is selected and pasted into, and its total height,
            ' not a single row's, sets the picture's height.
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.Select()
            xlSheet.Paste()
            xlApp.CutCopyMode = 0

            xlShapes = xlSheet.Shapes
            xlShape = xlShapes.Item(xlShapes.Count)

            ' The Decimal sums convert to the Single shape properties; block height 60 with
            ' hMargin -4 gives a 56-point picture, while tMargin and lMargin shift it from the
            ' block's top-left corner. Width is left as pasted.
            xlShape.Height = Converter2.mToDecimal(xlRange.Height) + hMargin
            xlShape.Top = Converter2.mToDecimal(xlRange.Top) + tMargin
            xlShape.Left = Converter2.mToDecimal(xlRange.Left) + lMargin

        Catch ex As Exception

        Finally
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlShapes)
            ReleaseObject(xlShape)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' 図のペースト
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <param name="scale">スケール</param>
    ''' <param name="isMove">移動または図のサイズの変更を行う場合true</param>
    ''' <param name="intTop">位置(上)</param>
    ''' <param name="intLeft">位置(左)</param>
    ''' <remarks></remarks>
    Public Sub mPasteChangeSizeMove(row As Integer, col As Integer, scale As Decimal, isMove As Boolean, intTop As Integer, intLeft As Integer)
        Dim xlShape As Excel.Shape = Nothing
        Dim xlShapes As Excel.Shapes = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells(row, col)
            xlRange.Select()
            xlSheet.Paste()
            xlApp.CutCopyMode = 0

            xlShapes = xlSheet.Shapes
            xlShape = xlShapes.Item(xlSheet.Shapes.Count)
            ' With isMove False the picture stays where Paste put it and only its width is scaled.
            If isMove = True Then
                xlShape.Top = CType(Converter2.mToDouble(xlRange.Top) + intTop, Single)
                xlShape.Left = CType(Converter2.mToDouble(xlRange.Left) + intLeft, Single)
            End If
            ' Width is multiplied by scale after any move, so scale 0.5 on a 200-point picture
            ' gives 100 points.
            xlShape.Width = xlShape.Width * CType(scale, Single)
        Catch ex As Exception

        Finally
            ReleaseObject(xlShapes)
            ReleaseObject(xlShape)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' 行をコピーする
    ''' </summary>
    ''' <param name="sRow">開始行</param>
    ''' <param name="eRow">終了行</param>
    ''' <remarks></remarks>
    Public Sub mCopyRow(sRow As Integer, eRow As Integer)
        Dim Range1 As Object
        Dim Range2 As Object

        ' Rows indexed by a number returns that whole row, so the range spans full rows sRow to
        ' eRow; the Rows collection is kept in the shared xlCells field.
        xlCells = xlSheet.Rows
        Range1 = xlCells(sRow)
        Range2 = xlCells(eRow)
        xlRange = xlCells.Range(Range1, Range2)
        xlRange.Activate()
        ' The copied rows stay on the clipboard for a later paste.
        xlRange.Copy()

        ReleaseObject(xlCells)
        ReleaseObject(Range1)
        ReleaseObject(Range2)
        ReleaseObject(xlRange)
    End Sub

    ''' <summary>
    ''' シートを削除する
    ''' </summary>
    ''' <param name="name">シート名</param>
    ''' <remarks></remarks>
    Public Sub mDeleteSheetN(name As String)
        Dim xlSheet0 As Excel.Worksheet

        ' Sheets are looked up by name; with no Try, an unknown name raises from Item to the
        ' caller.
        xlSheet0 = xlSheets.Item(name)
        xlSheet0.Delete()

        ReleaseObject(xlSheet0)
    End Sub

    ''' <summary>
    ''' シートを非表示にする
    ''' </summary>
    ''' <param name="name">シート名</param>
    ''' <param name="blOnOFF">判定</param>
    ''' <remarks></remarks>
    Public Sub mVisibleSheet(name As String, blOnOFF As Boolean)
        Dim xlSheet0 As Excel.Worksheet

        xlSheet0 = xlSheets.Item(name)
        ' The Boolean goes straight into Visible: True converts to -1, Excel's xlSheetVisible, and
        ' False to 0, xlSheetHidden.
        xlSheet0.Visible = blOnOFF

        ReleaseObject(xlSheet0)
    End Sub

    ''' <summary>
    ''' シートを保護する
    ''' </summary>
    ''' <param name="SheetNo">シートＮｏ.</param>
    ''' <param name="strPassword">ワークシートのパスワード</param>
    ''' <param name="blnDraw">オブジェクトの変更を阻止するかどうか</param>
    ''' <param name="blnCont">シナリオの変更を阻止するかどうか</param>
    ''' <param name="blnInterface">スクリプトの実行を許可するかどうか</param>
    ''' <remarks></remarks>
    Public Sub mSheetProtect(SheetNo As Integer, Optional ByVal strPassword As String = "", Optional ByVal blnDraw As Boolean = True, _
                             Optional ByVal blnCont As Boolean = True, Optional ByVal blnInterface As Boolean = True)
        Dim xlSheet0 As Excel.Worksheet

        ' Sheet numbers are 1-based positions in xlSheets. Protect receives the password, then
        ' DrawingObjects and Contents by position, so blnCont controls cell contents;
        ' UserInterfaceOnly True blocks edits from the Excel window while still letting code
        ' change the sheet.
        xlSheet0 = xlSheets.Item(SheetNo)
        xlSheet0.Protect(strPassword, blnDraw, blnCont, UserInterfaceOnly:=blnInterface)

        ReleaseObject(xlSheet0)
    End Sub

    ''' <summary>
    ''' シートを保護する
    ''' </summary>
    ''' <param name="name">シート名</param>
    ''' <param name="strPassword">ワークシートのパスワード</param>
    ''' <param name="blnDraw">オブジェクトの変更を阻止するかどうか</param>
    ''' <param name="blnCont">シナリオの変更を阻止するかどうか</param>
    ''' <param name="blnInterface">スクリプトの実行を許可するかどうか</param>   
    ''' <remarks></remarks>
    Public Sub mSheetProtect(name As String, Optional ByVal strPassword As String = "", Optional ByVal blnDraw As Boolean = True, _
                             Optional ByVal blnCont As Boolean = True, Optional ByVal blnInterface As Boolean = True)
        Dim xlSheet0 As Excel.Worksheet

        ' Same as the index overload, with the sheet found by name instead of by position.
        xlSheet0 = xlSheets.Item(name)
        xlSheet0.Protect(strPassword, blnDraw, blnCont, UserInterfaceOnly:=blnInterface)

        ReleaseObject(xlSheet0)
    End Sub

    ''' <summary>
    ''' 改ページの挿入
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <remarks></remarks>
    Public Sub mAddHPageBreak(row As Integer, col As Integer)
        xlCells = xlSheet.Cells
        xlRange = xlCells(row, col)
        ' HPageBreaks.Add puts the horizontal break above the row of the given cell, so that row
        ' starts the next printed page; the column only picks which cell is passed.
        xlSheet.HPageBreaks.Add(xlRange)

        ReleaseObject(xlCells)
        ReleaseObject(xlRange)
    End Sub

    ''' <summary>
    ''' 印刷範囲の設定
    ''' </summary>
    ''' <param name="value">印刷範囲</param>
    ''' <remarks></remarks>
    Public Sub mSetPrintArea(value As String)
        Dim PageSetup0 As Excel.PageSetup = Nothing

        Try
            PageSetup0 = xlSheet.PageSetup
            ' PrintArea takes an A1-style address such as $A$1:$H$40; any Excel error is swallowed
            ' by the Catch.
            PageSetup0.PrintArea = value

        Catch ex As Exception

        Finally
            ReleaseObject(PageSetup0)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a 2-D array into the block r1,c1 to r2,c2 in one Range.Value assignment, one element
    ''' per cell; rows 2 to 4 and columns 1 to 3 want a 3-by-3 array. Without a Catch, errors reach
    ''' the caller after the Finally releases.
    ''' </summary>
    Public Sub mSetDataobj(r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, value(,) As Object)
        Dim Range1 As Excel.Range = Nothing
        Dim Range2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            Range1 = xlCells(r1, c1)
            Range2 = xlCells(r2, c2)
            xlRange = xlCells.Range(Range1, Range2)
            xlRange.Value = value

        Finally
            ReleaseObject(Range1)
            ReleaseObject(Range2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    ''' <summary>
    ''' 結合セルの幅を取得
    ''' </summary>
    ''' <param name="row">開始行</param>
    ''' <param name="col">開始列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function mMergeAreaWidtht(row As Integer, col As Integer) As Double
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells(row, col)
            xlRange.Select()
            ' Returns the width in points of the merged area holding the cell, or of the cell
            ' alone when it is not merged; the Finally still runs after Return.
            Return Converter2.mToDouble(xlRange.MergeArea.Width)

        Catch ex As Exception
            ' Any Excel failure yields 0 instead of an exception.
            Return 0
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Function

    ''' <summary>
    ''' ブックのウィンドウを最大にする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub mWindowStateMax()
        ' Maximizes the Excel application window itself.
        xlApp.WindowState = Excel.XlWindowState.xlMaximized
    End Sub

    ''' <summary>
    ''' シート名の設定
    ''' </summary>
    ''' <param name="idx">シートＮｏ．</param>
    ''' <param name="name">シート名</param>
    ''' <remarks></remarks>
    Public Sub mSetSheetName(idx As Integer, name As String)
        Try
            ' Points the shared xlSheet field at the idx-th sheet, counted from 1, before renaming
            ' it; a name Excel rejects makes the assignment fail and the Catch hides it.
            xlSheet = xlSheets(idx)
            xlSheet.Name = name

        Catch ex As Exception

        Finally
            ReleaseObject(xlSheet)
        End Try
    End Sub
#End Region

End Class
