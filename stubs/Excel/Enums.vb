' Stand-in for Microsoft Excel: the enumerations of Microsoft.Office.Interop.Excel that seldavik names.
' Each name lives in one enumeration only, because the program imports several of them together.
Namespace Microsoft.Office.Interop.Excel

    Public Enum Constants
        xlAutomatic = -4105
        xlBoth = 1
        xlCenter = -4108
        xlContext = -5002
        xlLeft = -4131
        xlNone = -4142
        xlRight = -4152
        xlTop = -4160
        xlSolid = 1
    End Enum

    Public Enum XlBordersIndex
        xlDiagonalDown = 5
        xlDiagonalUp = 6
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
        xlInsideHorizontal = 12
    End Enum

    ''' <summary>
    ''' Only xlContinuous is here; Excel's XlLineStyle also has xlDash, xlDot, xlDouble,
    ''' xlLineStyleNone and others.
    ''' </summary>
    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
        xlMedium = -4138
    End Enum

    Public Enum XlThemeColor
        xlThemeColorLight1 = 2
        xlThemeColorAccent2 = 6
        xlThemeColorAccent4 = 8
    End Enum

    Public Enum XlThemeFont
        xlThemeFontNone = 0
    End Enum

    Public Enum XlUnderlineStyle
        xlUnderlineStyleNone = -4142
        xlUnderlineStyleSingle = 2
    End Enum

    Public Enum XlWindowState
        xlMaximized = -4137
        xlMinimized = -4140
        xlNormal = -4143
    End Enum

    Public Enum XlEnableSelection
        xlNoRestrictions = -4142
        xlUnlockedCells = 1
    End Enum

End Namespace
