' Stand-in for Excel's interop assembly (Microsoft.Office.Interop.Excel): only the enum members
' that ExcelControl and ExcelMyControl name. Only the border weights carry fixed numbers, the
' ones ExcelMyControl writes as plain integers (1 hairline, 2 thin).

Public Enum XlCellType
    xlCellTypeLastCell
End Enum

Public Enum XlBordersIndex
    xlEdgeLeft
    xlEdgeTop
    xlEdgeBottom
    xlEdgeRight
    xlInsideVertical
    xlInsideHorizontal
End Enum

Public Enum XlLineStyle
    xlContinuous
    xlDash
    xlDashDot
    xlDashDotDot
    xlSlantDashDot
    xlLineStyleNone
End Enum

Public Enum XlBorderWeight
    xlHairline = 1
    xlThin = 2
End Enum

Public Enum XlPasteType
    xlPasteAll
End Enum

Public Enum XlPasteSpecialOperation
    xlPasteSpecialOperationNone
End Enum

Public Enum XlAutoFillType
    xlFillDefault
End Enum

Public Enum XlPageBreak
    xlPageBreakManual
End Enum

Public Enum XlWindowState
    xlMaximized
End Enum
