' Drives Excel through COM interop so callers can create or open a workbook, pick a sheet, read
' and write cells by row and column, format, copy, paste, insert and delete rows, columns and
' sheets, print, save and close. The fields hold the current application, workbook collection,
' workbook, sheet collection and sheet. mOpen fills them, mActivateSheet and mActivateWorkBook
' repoint them, and the cell, row, column and page methods act on whichever sheet is current. Each
' method puts the COM objects it fetches into fields or locals and passes them to ReleaseObject
' before returning. Most methods catch and discard exceptions, so a failed step leaves the sheet
' as it was and the caller is not told. Call mOpen before any sheet method, and finish with mClose
' or mQuit, both of which end in mDispose.
Imports Microsoft.Office.Interop

''' <summary>
''' One instance stands for one Excel application; every method reads and rewrites the same fields,
''' so calls on one instance have to run one after another.
''' </summary>
Public Class ExcelControl
    '呼び出し元にてDestroyのタイミング（Webサービスの場合はページ遷移時など）でDisposeを呼ぶこと

    '''<summary>横位置</summary>
    Public Enum xlAlignment
        ''' <summary>中央</summary>
        Center = &HFFFFEFF4
        ''' <summary>左</summary>
        Left = &HFFFFEFDD
        ''' <summary>右</summary>
        Right = &HFFFFEFC8
        ''' <summary>上</summary>
        Top = &HFFFFEFC0
        ''' <summary>下</summary>
        Bottom = &HFFFFEFF5

    End Enum

    ''' <summary>
    ''' Created by the first successful mOpen and reused by later mOpen calls; it is released and
    ''' set to Nothing only through mDispose.
    ''' </summary>
    Protected xlApp As Excel.Application                               'Excelアプリケーション
    Protected xlBooks As Excel.Workbooks                                'ブック群
    ''' <summary>
    ''' The workbook whose sheets xlSheets lists; mOpen and mActivateWorkBook replace it, and
    ''' mCloseActiveWorkBook closes and clears it.
    ''' </summary>
    Protected xlBook As Excel.Workbook                                  'ブック
    Protected xlSheets As Excel.Sheets                                  'シート群
    ''' <summary>
    ''' Target of every cell, row, column, footer and page-break method. It is Nothing after
    ''' mActivateSheet(name) finds no match and after mDeleteSheet(name), and those methods then do
    ''' nothing.
    ''' </summary>
    Protected xlSheet As Excel.Worksheet                                'シート
    ''' <summary>
    ''' Scratch references: each method assigns xlCells and xlRange afresh and releases them in
    ''' Finally, so they hold nothing between calls and no method can use a value another one left.
    ''' </summary>
    Protected xlCells As Excel.Range                                    'すべてのセル
    Protected xlRange As Excel.Range                                    '対象となるセル

    '''<summary>EXCELにセットする（行指定）</summary>
    '''<param name="row">行</param>
    '''<param name="col">列</param>
    '''<param name="value">セルにセットする値</param>
    Public Sub mSetData(ByVal row As Integer, ByVal col As Integer, ByVal value As String)

        ' If xlSheet is Nothing or the row or column is out of range, the exception is caught,
        ' nothing is written, and the caller gets no sign of it.
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)
            xlRange.Value = value
        Catch ex As Exception
            'なにもしない
        Finally
            ' ReleaseObject ignores Nothing, so this also runs when the Try failed before either
            ' field was assigned.
            ReleaseObject(xlCells)
            ReleaseObject(xlRange)
        End Try
    End Sub

    '''<summary>EXCELにセットする（複数行セル指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="value">セルにセットする値</param>
    Public Sub mSetData(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal value As String(,))

        ' Corner cells of the block; Range(corner, corner) spans from r1,c1 to r2,c2, so r1=2,
        ' c1=1, r2=4, c2=3 addresses A2:C4, nine cells.
        Dim xlRange1 As Excel.Range = Nothing                               '開始セルの範囲
        Dim xlRange2 As Excel.Range = Nothing                               '終了セルの範囲

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            xlRange = xlCells.Range(xlRange1, xlRange2)
            ' The whole array goes to Excel in one call, with its first element in the upper-left
            ' cell, so its shape should be (r2-r1+1) by (c2-c1+1); for A2:C4 that is a 3 by 3
            ' array.
            xlRange.Value = value
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>EXCELにセットする（複数行セル指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="value">セルにセットする値</param>
    Public Sub mSetData(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal value As Integer(,))

        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        ' Same steps as the String(,) overload; only the element type sent to Excel differs.
        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Value = value
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>EXCELにセットする（複数行セル指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="value">セルにセットする値</param>
    Public Sub mSetData(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal value As Double(,))

        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        ' Same steps as the String(,) overload, sending Double values.
        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)

            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Value = value
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>EXCELのデータを取得する（行指定）</summary>
    '''<param name="row">行</param>
    '''<param name="col">列</param>
    '''<returns>セルデータ</returns>
    Public Function mGetData(ByVal row As Integer, ByVal col As Integer) As String

        ' Stays "" unless the read succeeds, so an empty cell (whose Value is Nothing, making
        ' ToString throw) and a failed read both return "".
        Dim data As String = ""                  'セルデータ
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)
            ' ToString uses the current culture, so a cell that holds 12.5 can come back as "12.5"
            ' or "12,5" depending on the machine.
            data = xlRange.Value.ToString()
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try

        Return data
    End Function

    '''<summary>EXCELのデータを取得する（範囲指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<returns>セルデータ</returns>
    Public Function mGetData(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer) As Array

        ' Stays Nothing when the read fails, and the caller receives Nothing.
        Dim data As Array = Nothing                  'セルデータ
        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            xlRange = xlCells.Range(xlRange1, xlRange2)
            ' For a block of more than one cell Excel returns a two-dimensional Object array whose
            ' indexes start at 1. Reading A2:B3 (r1=2, c1=1, r2=3, c2=2) gives data(1,1) = A2 and
            ' data(2,2) = B3. When r1=r2 and c1=c2, Value is a single value, the CType fails, and
            ' Nothing is returned.
            data = CType(xlRange.Value, Array)
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try

        Return data
    End Function

    '''<summary>EXCELのデータを取得する（セル指定）</summary>
    '''<param name="cell">位置</param>
    '''<returns>セルデータ</returns>
    Public Function mGetData(ByVal cell As String) As String

        Dim data As String = ""                  'セルデータ
        Try
            xlCells = xlSheet.Cells
            ' The argument is an A1-style address such as "B3". An address that covers several
            ' cells returns an array, whose ToString gives the array's type name, not the cell
            ' contents.
            xlRange = xlCells.Range(cell)
            data = xlRange.Value.ToString()
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try

        Return data
    End Function

    '''<summary>最終行取得</summary>
    '''<param name="row">行</param>
    '''<param name="col">コラム</param>
    '''<param name="xlCellType">セル選択タイプ(デフォルトでは最終行を返す)</param>
    '''<returns>最終行 0:データなし</returns>
    Public Function mGetLastRow(ByVal row As Integer, ByVal col As Integer, Optional ByVal xlCellType As Excel.XlCellType = Excel.XlCellType.xlCellTypeLastCell) As Integer

        ' Returned unchanged when SpecialCells raises, for example when no cell matches the
        ' requested type.
        Dim last As Integer = 0                 '最終行 0:データなし
        Dim xlLast As Excel.Range = Nothing     '指定範囲の最後のセル

        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)            '基準となるセルを設定する
            ' With the default xlCellTypeLastCell, Excel returns the last used cell of the whole
            ' sheet, so row and col do not change the result in that case.
            xlLast = xlRange.SpecialCells(xlCellType)   '指定範囲の最後のセルを取得する
            last = xlLast.Row                           '最後のセルの行を取得する

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlLast)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try

        Return last
    End Function

    '''<summary>EXCELセルのアクティブ化（セル開放は呼び出し元で実行）</summary>
    '''<param name="row">行</param>
    '''<param name="col">列</param>
    Public Sub mActivateCell(ByVal row As Integer, ByVal col As Integer)
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)
            ' Select raises unless xlSheet is the active sheet; the catch then makes the call do
            ' nothing. mActivateSheet is what keeps xlSheet active.
            xlRange.Select()            '選択状態にする
            xlRange.Activate()          'アクティブセルにする
        Catch ex As Exception
            'なにもしない
        Finally
            ' References are released here, at the end of this method.
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>範囲を細線で囲む</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    Public Sub mSetThinLine(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Dim xlBorders As Excel.Borders = Nothing
        Dim xlBorder As Excel.Border = Nothing
        Dim xlRange1 As Excel.Range = Nothing                   '開始行
        Dim xlRange2 As Excel.Range = Nothing                   '終了行

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            ' Block from r1,c1 to r2,c2; only its bottom edge gets a line, and the other edges and
            ' inner lines are left as they were.
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Select()          '選択状態にする

            '罫線（下端・細線）
            xlBorders = xlRange.Borders
            ' Borders indexed by xlEdgeBottom is the bottom edge of the whole block, not of each
            ' row inside it.
            xlBorder = xlBorders(Excel.XlBordersIndex.xlEdgeBottom)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlThin

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlBorders)
            ReleaseObject(xlBorder)
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>リスト罫線設定</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    Public Sub mSetListLine(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Dim xlBorders As Excel.Borders = Nothing
        Dim xlBorder As Excel.Border = Nothing
        Dim xlRange1 As Excel.Range = Nothing           '開始行
        Dim xlRange2 As Excel.Range = Nothing           '終了行

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            ' Builds a list grid over the block: four outer edges in thin lines, then the lines
            ' between cells in hairlines.
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Select()          '選択状態にする

            '罫線（外枠・細線）
            xlBorders = xlRange.Borders
            xlBorder = xlBorders(Excel.XlBordersIndex.xlEdgeTop)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlThin
            ' Each Border is released before the variable takes the next edge, so only one Border
            ' reference is held at a time.
            ReleaseObject(xlBorder)

            xlBorder = xlBorders(Excel.XlBordersIndex.xlEdgeLeft)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlThin
            ReleaseObject(xlBorder)

            xlBorder = xlBorders(Excel.XlBordersIndex.xlEdgeRight)      '罫線（外枠・細線）
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlThin
            ReleaseObject(xlBorder)

            xlBorder = xlBorders(Excel.XlBordersIndex.xlEdgeBottom)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlThin
            ReleaseObject(xlBorder)


            '中の罫線（極細線）
            xlBorder = xlBorders(Excel.XlBordersIndex.xlInsideVertical)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlHairline
            ReleaseObject(xlBorder)

            xlBorder = xlBorders(Excel.XlBordersIndex.xlInsideHorizontal)
            xlBorder.LineStyle = Excel.XlLineStyle.xlContinuous
            xlBorder.Weight = Excel.XlBorderWeight.xlHairline

        Catch ex As Exception
            'なにもしない
        Finally
            ' Releases whichever Border is still held: the inside-horizontal one on success, or
            ' the one in use when an exception was raised.
            ReleaseObject(xlBorder)
            ReleaseObject(xlBorders)
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>セルの配置を設定する</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="xlHAlignment">横位置（初期値=左寄せ)</param>
    '''<param name="xlVAlignment">縦位置（初期値=下寄せ)</param>
    Public Sub mSetAlignment(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, Optional ByVal xlHAlignment As xlAlignment = xlAlignment.Left, Optional ByVal xlVAlignment As xlAlignment = xlAlignment.Bottom)
        ' Defaults give left and bottom alignment; the xlAlignment values are assigned as they are
        ' to Excel's HorizontalAlignment and VerticalAlignment.
        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Select()          '選択状態にする

            xlRange.HorizontalAlignment = xlHAlignment
            ' Top and Bottom are meant for the vertical setting and Left and Right for the
            ' horizontal; Center can go in either.
            xlRange.VerticalAlignment = xlVAlignment

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>指定セル範囲選択・コピー</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    Public Sub mCopyRange(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            ' Copy source for mPasteRange; when the paste is done, mPasteRange ends Excel's copy
            ' mode, so each paste needs its own preceding copy.
            xlRange = xlCells.Range(xlRange1, xlRange2)

            xlRange.Select()          '選択状態にする
            ' Type.Missing as the destination sends the block to the clipboard and does not paste
            ' it anywhere.
            xlRange.Copy(Type.Missing)          'クリップボードにコピー

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>指定セルにペースト</summary>
    '''<param name="row">行</param>
    '''<param name="col">列</param>
    '''<param name="xlTyle">貼付形式（デフォルト=すべて）</param>
    Public Sub mPasteRange(ByVal row As Integer, ByVal col As Integer, Optional ByVal xlTyle As Excel.XlPasteType = Excel.XlPasteType.xlPasteAll)
        ' Expects mCopyRange (or another copy) just before; the pasted block grows right and down
        ' from row,col by the size of what was copied.
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)

            xlRange.Select()                                                '選択状態にする
            ' The paste type picks the part that is pasted, for example values or formats only;
            ' the default xlPasteAll takes everything, and no arithmetic is done with the cells
            ' already there.
            xlRange.PasteSpecial(xlTyle,
                                Excel.XlPasteSpecialOperation.xlPasteSpecialOperationNone,
                                Type.Missing,
                                Type.Missing)
            xlApp.CutCopyMode = 0                                           'Accessのエラー対策（クリップボードをクリアする）

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlCells)
            ReleaseObject(xlRange)
        End Try
    End Sub

    '''<summary>指定セル範囲にペースト</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="xlTyle">貼付形式（デフォルト=すべて）</param>
    Public Sub mPasteRange(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, Optional ByVal xlTyle As Excel.XlPasteType = Excel.XlPasteType.xlPasteAll)
        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)
            ' Destination block from r1,c1 to r2,c2; the block copied before should match its
            ' size.
            xlRange = xlCells.Range(xlRange1, xlRange2)

            xlRange.Select()          '選択状態にする
            xlRange.PasteSpecial(xlTyle,
                                Excel.XlPasteSpecialOperation.xlPasteSpecialOperationNone,
                                Type.Missing,
                                Type.Missing)
            xlApp.CutCopyMode = 0           'Accessのエラー対策（クリップボードをクリアする）

        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>コピーした図を貼り付ける（前準備として、予めコピーしていること）</summary>
    '''<param name="row">行</param>
    '''<param name="col">列</param>
    Public Sub mPaste(ByVal row As Integer, ByVal col As Integer)

        ' Pastes the clipboard content, usually a picture, at row,col and then nudges the new
        ' shape off the cell grid lines.
        Dim xlShapes As Excel.Shapes = Nothing
        Dim xlShape As Excel.Shape = Nothing
        Try
            xlCells = xlSheet.Cells
            xlRange = xlCells.Item(row, col)

            xlRange.Select()       '選択状態にする

            '貼り付ける
            xlSheet.Paste()
            xlApp.CutCopyMode = 0               'Accessのエラー対策（クリップボードをクリアする）

            xlShapes = xlSheet.Shapes
            ' The pasted picture is the last item in Shapes, also when the sheet held shapes
            ' before the paste.
            xlShape = xlShapes.Item(xlShapes.Count)
            ' Moves the shape 2.25 points right and 3 points down from the cell's top-left corner.
            xlShape.IncrementLeft(2.25)
            xlShape.IncrementTop(3)

        Catch
        Finally
            ReleaseObject(xlShapes)
            ReleaseObject(xlShape)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)

        End Try
    End Sub

    '''<summary>セルをオートフィル</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">コピー元の終了行</param>
    '''<param name="c2">終了列</param>
    '''<param name="fillRow">コピー先の終了行</param>
    Public Sub mAutoFill(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal fillRow As Integer)
        Dim xlRange3 As Excel.Range = Nothing                   '開始範囲
        Dim xlRange4 As Excel.Range = Nothing                   '終了範囲
        Dim xlFillRange As Excel.Range = Nothing                'フィル範囲

        Try
            'フィルする情報源を設定する
            xlCells = xlSheet.Cells
            ' Source block is r1..r2 by c1..c2; the fill block shares its top-left corner and runs
            ' down to fillRow in the same columns.
            xlRange3 = xlCells.Item(r1, c1)
            xlRange4 = xlCells.Item(r2, c2)
            xlRange = xlCells.Range(xlRange3, xlRange4)

            'フィルする範囲を設定する
            ReleaseObject(xlRange4)
            xlRange4 = xlCells.Item(fillRow, c2)
            ' The fill block must contain the source block, so fillRow has to be at least r2. With
            ' r1=2, r2=3, c1=c2=1 and fillRow=10, the pattern in A2:A3 is carried down to A10.
            xlFillRange = xlCells.Range(xlRange3, xlRange4)

            xlRange.Select()             '選択状態にする

            'オートフィルする
            xlRange.AutoFill(xlFillRange, Excel.XlAutoFillType.xlFillDefault)
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange3)
            ReleaseObject(xlRange4)
            ReleaseObject(xlFillRange)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>セル結合</summary>
    '''<param name="r1">開始行</param>
    '''<param name="c1">開始列</param>
    '''<param name="r2">終了行</param>
    '''<param name="c2">終了列</param>
    Public Sub mMergeCell(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Cells
            xlRange1 = xlCells.Item(r1, c1)
            xlRange2 = xlCells.Item(r2, c2)

            xlRange = xlCells.Range(xlRange1, xlRange2)                             'セル範囲を指定
            ' Passing Type.Missing for Across merges the whole block into one cell, even when it
            ' spans several rows. Excel keeps only the upper-left value and may show a prompt
            ' first unless mChangeDisplayAlerts(False) was called.
            xlRange.Merge(Type.Missing)                                             'マージ(結合)
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>Excelを起動(新規シート)</summary>
    Public Function mOpen() As Boolean
        Try
            ' Reuses a running Excel from an earlier mOpen, so opening a new book does not start a
            ' second process.
            If xlApp Is Nothing Then
                xlApp = New Excel.Application           'Excelオブジェクトの生成
            End If
            ' References to the previous workbook are released before they are overwritten;
            ' xlSheet is released inside mActivateSheet.
            ReleaseObject(xlBooks)
            ReleaseObject(xlBook)
            ReleaseObject(xlSheets)

            xlBooks = xlApp.Workbooks                   'ブック群
            ' Workbooks.Add creates an empty workbook with Excel's default sheets.
            xlBook = xlBooks.Add                        'ブックを追加
            xlBook.Activate()
            xlSheets = xlBook.Sheets                    'シート群
            ' Inside the Try, so a failure to get sheet 1 makes mOpen return False. On False, the
            ' fields may be only partly filled.
            mActivateSheet(1)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '''<summary>Excelを起動(選択されたファイルを表示)</summary>
    Public Function mOpen(ByVal path As String) As Boolean
        Try
            If xlApp Is Nothing Then
                xlApp = New Excel.Application           'Excelオブジェクトの生成
            End If
            ReleaseObject(xlBooks)
            ReleaseObject(xlBook)
            ReleaseObject(xlSheets)

            xlBooks = xlApp.Workbooks                   'ブック群
            ' Opens the file at path as an added workbook; a missing or unreadable file raises,
            ' and mOpen returns False.
            xlBook = xlBooks.Open(path)                 '設定されたパスにあるExcelファイルを開く
            xlBook.Activate()
            xlSheets = xlBook.Sheets                    'シート群
            mActivateSheet(1)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '''<summary>ActiveBookのBook名を取得</summary>
    '''<returns>ExcelファイルのBook名</returns>
    Public Function mGetActiveBookName() As String
        Dim xlActBook As Excel.Workbook = Nothing        '現在のブック
        Try
            ' ActiveWorkbook is the book Excel has active, which can differ from xlBook if another
            ' book was activated. The result is "" when xlApp is Nothing or no book is open.
            xlActBook = xlApp.ActiveWorkbook
            Return xlActBook.Name
        Catch ex As Exception
            Return ""
        Finally
            ReleaseObject(xlActBook)
        End Try
    End Function

    '''<summary>可視・不可視を設定する</summary>
    '''<param name="value">True:可視,False:不可視</param>
    Public Sub mChangeVisible(ByVal value As Boolean)
        Try
            ' Without this check the call before any mOpen would raise; the check makes it do
            ' nothing instead.
            If xlApp IsNot Nothing Then
                xlApp.Visible = value
            End If
        Catch ex As Exception
            'なにもしない
        End Try
    End Sub

    '''<summary>書き込み確認を設定する</summary>
    '''<param name="value">True:確認する,False:確認しない</param>
    Public Sub mChangeDisplayAlerts(ByVal value As Boolean)
        Try
            If xlApp IsNot Nothing Then
                ' With alerts off, Excel no longer asks for confirmation (for example on overwrite
                ' in mSave or on sheet deletion) and takes its default answer.
                xlApp.DisplayAlerts = value
            End If
        Catch ex As Exception
            'なにもしない
        End Try
    End Sub

    '''<summary>EXCELシートのアクティブ化（シート開放は呼び出し元で実行）</summary>
    '''<param name="index">シートNO</param>
    Public Sub mActivateSheet(ByVal index As Integer)
        ' Sheet numbers start at 1. There is no Try here: an index outside 1..Count, or a call
        ' before mOpen, raises to the caller, and xlSheet is then already Nothing.
        ReleaseObject(xlSheet)
        xlSheet = xlSheets.Item(index)
        xlSheet.Activate()                  'アクティブシートにする
    End Sub

    '''<summary>EXCELシートのアクティブ化（シート開放は呼び出し元で実行）</summary>
    '''<param name="name">シート名</param>
    Public Sub mActivateSheet(ByVal name As String)
        Dim idx As Integer
        Dim isFound As Boolean = False
        ' Each candidate is released before the next one is fetched, so at most one sheet
        ' reference is held. The loop stops on an exact, case-sensitive name match.
        For idx = 1 To xlSheets.Count
            ReleaseObject(xlSheet)
            xlSheet = xlSheets.Item(idx)
            If xlSheet.Name = name Then
                isFound = True
                Exit For
            End If
        Next
        If isFound Then
            xlSheet.Activate()              'アクティブシートにする
        Else
            ' No sheet matched: xlSheet ends as Nothing, and sheet methods do nothing until a
            ' sheet is activated again.
            ReleaseObject(xlSheet)
        End If
    End Sub

    '''<summary>Excelブックのアクティブ化</summary>
    '''<param name="name">Book名</param>
    Public Sub mActivateWorkBook(ByVal name As String)
        Dim idx As Integer
        ' The old sheet and sheet list are released first, because a matching book replaces both.
        ReleaseObject(xlSheet)
        ReleaseObject(xlSheets)

        ' Each candidate book is held in xlBook. If no name matches, xlBook is left holding the
        ' last book checked while xlSheets and xlSheet stay Nothing.
        For idx = 1 To xlBooks.Count
            ReleaseObject(xlBook)
            xlBook = xlBooks(idx)
            If xlBook.Name = name Then
                'ブックの名前でブックをアクティブ化(選択)する
                xlBook.Activate()
                ' Worksheets lists only worksheets, whereas mOpen's Sheets also lists chart
                ' sheets, so sheet numbers can differ after switching books this way.
                xlSheets = xlBook.Worksheets
                mActivateSheet(1)
                Exit For
            End If
        Next
    End Sub

    '''<summary>アクティブウィンドウのシート枚数を返す</summary>
    '''<returns>シート数</returns>
    Public Function mGetSheetCount() As Integer
        'シート数は何枚か？
        Dim count As Integer = xlSheets.Count                '現在のブックのシート枚数

        '終了
        Return count
    End Function

    '''<summary>現在のシート名を取得する</summary>
    '''<returns>シート名</returns>
    Public Function mGetActiveSheetName() As String
        ' Raises when xlSheet is Nothing, for example after a failed name lookup or after
        ' mDeleteSheet(name).
        Dim sheetName As String = xlSheet.Name
        Return sheetName
    End Function

    '''<summary>ファイルを保存する</summary>
    '''<param name="fileName">保存場所</param>
    Public Sub mSave(ByVal fileName As String)
        ' SaveAs saves in Excel's default format unless fileName's extension makes Excel choose
        ' otherwise. With DisplayAlerts on, an existing file causes an overwrite prompt. Errors
        ' raise to the caller.
        xlBook.SaveAs(fileName)                                       '保存するファイルを設定
    End Sub

    '''<summary>選択されているシートを印刷する</summary>
    Public Sub mPrint()
        Dim xlActive As Excel.Window = Nothing                          'アクティブウインドウ
        ' This local hides the xlSheets field, so printing and releasing here never touch the
        ' current book's sheet list.
        Dim xlSheets As Excel.Sheets = Nothing                          'シート

        Try
            xlActive = xlApp.ActiveWindow
            ' Prints every sheet selected in Excel's active window, which may be more than xlSheet
            ' or may not include it.
            xlSheets = xlActive.SelectedSheets
            xlSheets.PrintOut()                                 '印刷
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(xlActive)
            ReleaseObject(xlSheets)
        End Try
    End Sub

    '''<summary>ブックを閉じてExcelを終了する</summary>
    Public Sub mClose()
        Try
            ' Close(False) discards unsaved changes. It sits in its own Try so that a failed close
            ' still lets Quit run.
            Try
                xlBook.Close(False)
            Catch ex As Exception
                '何もしない
            End Try
            '終了
            xlApp.Quit()
        Catch ex As Exception
            '何もしない
        Finally
            ' Releases the references in Finally, whether Close or Quit succeeded.
            mDispose()
        End Try
    End Sub

    '''<summary>ブックを閉じる</summary>
    Public Sub mCloseActiveWorkBook()
        Try
            ' Closes xlBook without saving, even when Excel has another book active.
            xlBook.Close(False)
        Catch ex As Exception
            '何もしない
        Finally
            ' xlBooks and xlApp are kept, so mOpen can open another book in the same Excel
            ' process.
            ReleaseObject(xlSheet)
            ReleaseObject(xlSheets)
            ReleaseObject(xlBook)
        End Try
    End Sub

    '''<summary>Excel終了</summary>
    Public Sub mQuit()
        Try
            If xlApp IsNot Nothing Then
                ' Quit is called without closing the book first; any prompt about unsaved changes
                ' depends on Excel's DisplayAlerts setting.
                xlApp.Quit()
            End If
        Catch ex As Exception
            'なにもしない
        Finally
            mDispose()
        End Try
    End Sub

    '''<summary>ページの設定(フッター)</summary>
    '''<param name="value">フッターに表示する項目（&P:ページ数 &N:総ページ数 &D:日付　&F:ファイル名)</param>
    Public Sub mSetPageFooter(ByVal value As String)
        Dim xlPageSetUp As Excel.PageSetup = Nothing
        Try
            xlPageSetUp = xlSheet.PageSetup
            ' Only the left footer of xlSheet is set; the centre and right footers keep their
            ' contents.
            xlPageSetUp.LeftFooter = value
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlPageSetUp)
        End Try
    End Sub

    '''<summary>ワークシート追加（指定ブック内）</summary>
    '''<param name="name">シート名</param>
    Public Sub mAddSheet(ByVal name As String)
        Dim after As Excel.Worksheet = Nothing              '追加したシート
        Try
            ' Releasing xlSheet first is harmless, because mActivateSheet releases and replaces it
            ' anyway.
            ReleaseObject(xlSheet)
            mActivateSheet(xlSheets.Count)       '最後のシートをアクティブにする
            ' Before is left empty and After is the last sheet, so the new sheet always goes at
            ' the end of the book.
            after = xlSheets.Add(, xlSheet)      'アクティブシートの後ろに追加する
            ' A name already in use or not allowed by Excel raises here. The new sheet then keeps
            ' Excel's default name.
            after.Name = name                      'シート名を変更
        Catch ex As Exception
            'なにもしない
        Finally
            ReleaseObject(after)

            'シート名でシートをアクティブ化(選択)する
            mActivateSheet(name)
        End Try
    End Sub

    '''<summary>コラム追加（列指定）</summary>
    '''<param name="col">追加する場所</param>
    Public Sub mAddCol(ByVal col As String)

        Try
            xlCells = xlSheet.Columns
            ' A letter such as "C" becomes "C:C". Insert puts a blank column there and moves the
            ' existing one and those to its right one column to the right.
            xlRange = xlCells.Item(col & ":" & col)
            xlRange.Activate()                          'アクティブセルにする
            xlRange.Insert()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>コラム追加（列指定）</summary>
    '''<param name="col">追加する場所</param>
    Public Sub mAddCol(ByVal col As Integer)

        Try
            xlCells = xlSheet.Columns
            ' Columns.Item(3) is column C, so the number and the letter overloads act on the same
            ' column.
            xlRange = xlCells.Item(col)
            xlRange.Activate()                          'アクティブセルにする
            xlRange.Insert()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>行追加（行指定）</summary>
    '''<param name="row">行</param>
    Public Sub mAddRow(ByVal row As Integer)
        Try
            xlCells = xlSheet.Rows

            xlRange = xlCells.Item(row)
            xlRange.Activate()                          'アクティブセルにする
            ' A blank row goes in at row, and the row that was there and all rows below move down
            ' by one.
            xlRange.Insert()

        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>列幅自動設定（セル指定）</summary>
    '''<param name="c1">開始列</param>
    '''<param name="c2">終了列</param>
    Public Sub mAutoFitCol(ByVal c1 As String, ByVal c2 As String)
        Dim xlRangeEntire As Excel.Range = Nothing 'コラム範囲すべて

        Try
            xlCells = xlSheet.Columns
            ' Letters such as "B" and "D" become "B:D", so every column from B to D is autofitted.
            xlRange = xlCells.Item(c1 & ":" & c2)
            xlRange.Activate()            'アクティブセルにする
            xlRangeEntire = xlRange.EntireColumn
            ' AutoFit sets each column's width from the contents already in its cells, so it
            ' belongs after the data is written.
            xlRangeEntire.AutoFit()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRangeEntire)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>列幅自動設定（列指定）</summary>
    '''<param name="c1">開始列</param>
    '''<param name="c2">終了列</param>
    Public Sub mAutoFitCol(ByVal c1 As Integer, ByVal c2 As Integer)

        Dim xlRange1 As Excel.Range = Nothing                    'コラム範囲始点
        Dim xlRange2 As Excel.Range = Nothing                    'コラム範囲終点
        Dim xlRangeEntire As Excel.Range = Nothing 'コラム範囲すべて

        Try
            xlCells = xlSheet.Columns
            xlRange1 = xlCells.Item(c1)
            xlRange2 = xlCells.Item(c2)
            ' Range on the Columns collection with the two column ends spans every column from c1
            ' to c2, including those in between.
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Activate()            'アクティブセルにする
            xlRangeEntire = xlRange.EntireColumn
            xlRangeEntire.AutoFit()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRangeEntire)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>行高さ自動設定（Y軸指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="r2">終了行</param>
    Public Sub mAutoFitRow(ByVal r1 As Integer, ByVal r2 As Integer)

        Dim xlRange1 As Excel.Range = Nothing                    '行始点の範囲
        Dim xlRange2 As Excel.Range = Nothing                    '行終点の範囲
        Dim xlRangeEntire As Excel.Range = Nothing               '行すべて

        Try
            xlCells = xlSheet.Rows
            xlRange1 = xlCells.Item(r1)
            xlRange2 = xlCells.Item(r2)
            ' Spans rows r1 to r2 in full; AutoFit then sizes each row by the tallest content in
            ' it.
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Activate()            'アクティブセルにする
            xlRangeEntire = xlRange.EntireRow
            xlRangeEntire.AutoFit()       '行の高さを自動調節

        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRangeEntire)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)

        End Try
    End Sub

    '''<summary>列幅設定（セル指定）</summary>
    '''<param name="c1">開始列</param>
    '''<param name="c2">終了列</param>
    '''<param name="width">列幅</param>
    Public Sub mChangeColumnWidth(ByVal c1 As String, ByVal c2 As String, Optional ByVal width As Double = 8)
        Try
            xlCells = xlSheet.Columns
            xlRange = xlCells.Item(c1 & ":" & c2)
            xlRange.Activate()            'アクティブセルにする
            ' Width is in Excel's column-width unit, which is based on the width of a character in
            ' the standard font; the default 8 is close to Excel's standard width.
            xlRange.ColumnWidth = width
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlCells)
            ReleaseObject(xlRange)
        End Try
    End Sub

    '''<summary>列幅設定（列指定）</summary>
    '''<param name="c1">開始列</param>
    '''<param name="c2">終了列</param>
    '''<param name="width">列幅</param>
    Public Sub mChangeColumnWidth(ByVal c1 As Integer, ByVal c2 As Integer, Optional ByVal width As Double = 8)

        Dim xlRange1 As Excel.Range = Nothing
        Dim xlRange2 As Excel.Range = Nothing

        Try
            xlCells = xlSheet.Columns
            xlRange1 = xlCells.Item(c1)
            xlRange2 = xlCells.Item(c2)
            ' Whole columns c1 to c2 get the same width.
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Activate()            'アクティブセルにする
            xlRange.ColumnWidth = width
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>行高さ設定（Y軸指定）</summary>
    '''<param name="r1">開始行</param>
    '''<param name="r2">終了行</param>
    '''<param name="height">高さ</param>
    Public Sub mSetRowHeight(ByVal r1 As Integer, ByVal r2 As Integer, Optional ByVal height As Double = 15)

        Dim xlRange1 As Excel.Range = Nothing                    '行始点の範囲
        Dim xlRange2 As Excel.Range = Nothing                    '行終点の範囲

        Try
            xlCells = xlSheet.Rows
            xlRange1 = xlCells.Item(r1)
            xlRange2 = xlCells.Item(r2)
            xlRange = xlCells.Range(xlRange1, xlRange2)
            xlRange.Activate()            'アクティブセルにする
            ' RowHeight is in points; 15 is the default used when no height is given.
            xlRange.RowHeight = height     '行の高さを設定

        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange1)
            ReleaseObject(xlRange2)
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>現在開いてるブックのシート削除(インデックス指定)</summary>
    '''<param name="index">インデックス</param>
    Public Sub mDeleteSheet(ByVal index As Integer)
        Dim xlDelSheet As Excel.Worksheet = Nothing      '削除するシート

        Try
            ' Sheet numbers start at 1. xlSheet is not changed, so if it referred to the deleted
            ' sheet, activate another sheet before more sheet calls.
            xlDelSheet = xlSheets.Item(index)

            ' Excel refuses to delete the only remaining sheet, and the catch then leaves the book
            ' as it was. With DisplayAlerts on, Excel asks for confirmation first.
            xlDelSheet.Delete()             'シートの削除
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlDelSheet)
        End Try
    End Sub

    '''<summary>現在開いてるブックのシート削除(シート名指定)</summary>
    '''<param name="name">シート名</param>
    Public Sub mDeleteSheet(ByVal name As String)
        ' xlSheet is cleared both here and in Finally, so after this call it is Nothing whether or
        ' not a sheet was deleted; call mActivateSheet before more sheet methods.
        ReleaseObject(xlSheet)                      'シートの開放
        Try
            Dim idx As Integer
            For idx = 1 To xlSheets.Count
                xlSheet = xlSheets.Item(idx)
                If xlSheet.Name = name Then
                    xlSheet.Delete()         'シートの削除
                    ' Only the first sheet with this exact name is deleted.
                    Exit For
                Else
                    ReleaseObject(xlSheet)      'シートの開放
                End If
            Next
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlSheet)      'シートの開放
        End Try
    End Sub

    '''<summary>コラム削除（セル指定）</summary>
    '''<param name="col">削除する場所</param>
    Public Sub mDeleteCol(ByVal col As String)
        Try
            xlCells = xlSheet.Columns
            ' Columns.Item takes the column letter, such as "C", unlike mAddCol(String), which
            ' builds "C:C". Columns to the right move left after the delete.
            xlRange = xlCells.Item(col)
            xlRange.Select()          '選択状態にする
            xlRange.Delete()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>コラム削除（列指定）</summary>
    '''<param name="col">削除する場所</param>
    Public Sub mDeleteCol(ByVal col As Integer)
        Try
            xlCells = xlSheet.Columns
            xlRange = xlCells.Item(col)
            xlRange.Select()          '選択状態にする
            xlRange.Delete()
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>行削除（行指定）</summary>
    '''<param name="row">行</param>
    Public Sub mDeleteRow(ByVal row As Integer)

        Try
            xlCells = xlSheet.Rows
            ' Rows below the deleted row move up by one, so row numbers held by the caller for
            ' those rows become one too high.
            xlRange = xlCells.Item(row)
            xlRange.Select()          '選択状態にする
            xlRange.Delete()

        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub


    'ページブレイク追加
    Public Sub mAddPageBrake(ByVal row As Integer)
        Try
            xlCells = xlSheet.Rows
            xlRange = xlCells.Item(row)
            ' A manual page break on a row starts a new printed page at that row, so the break
            ' sits above it.
            xlRange.PageBreak = Excel.XlPageBreak.xlPageBreakManual
        Catch ex As Exception
            '何もしない
        Finally
            ReleaseObject(xlRange)
            ReleaseObject(xlCells)
        End Try
    End Sub

    '''<summary>開放ループ</summary>
    Public Sub mDispose()
        ' Children are released before parents. Each field is released once and set to Nothing;
        ' Excel keeps running unless mQuit or mClose called Quit first.
        ReleaseObject(xlSheet)
        ReleaseObject(xlSheets)
        ReleaseObject(xlBook)
        ReleaseObject(xlBooks)
        ReleaseObject(xlApp)
    End Sub

    '''<summary>オブジェクトの解放</summary>
    '''<param name="com">解放するオブジェクト</param>
    '''<param name="isFinal">True:オブジェクトが完全に解放されること、False:参照カウントを1減らす</param>
    Protected Sub ReleaseObject(Of cls As Class)(ByRef com As cls, Optional ByVal isFinal As Boolean = False)
        ' Nothing is allowed, so callers can release fields that were never assigned or were
        ' already released.
        If com Is Nothing Then
            Return
        End If
        Try
            ' IsComObject lets non-COM values pass through; only COM wrappers get their reference
            ' count lowered.
            If System.Runtime.InteropServices.Marshal.IsComObject(com) Then
                If (isFinal = False) Then
                    ' With the default isFinal False, one reference is dropped, matching the
                    ' single reference each method took.
                    Dim num As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(com)
                Else
                    System.Runtime.InteropServices.Marshal.FinalReleaseComObject(com)
                End If
            End If
        Finally
            ' com is ByRef and cleared in Finally, so the caller's field or local is Nothing
            ' afterwards even if the release call raises.
            com = Nothing
        End Try
    End Sub
End Class
