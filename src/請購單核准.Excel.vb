' Applies a fixed layout to a worksheet through Excel Interop: fonts, column widths, row heights,
' merged title rows, borders, a shaded header band and hidden gridlines. Every step calls Select
' and then formats the application's Selection, so each block acts on whatever the previous Select
' picked, and the order of the blocks matters. The table covers row 11 down to row N1, a value
' that is not passed in as a parameter, so it must hold the intended row number before AA runs. No
' cell values are written; only formatting changes.
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formats xlSheet in place. xlSheet must be the sheet shown in myExcel's active window,
    ''' because Range.Select fails on an inactive sheet and the final gridline change acts on
    ''' ActiveWindow.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' The 12-point font is set on the whole sheet first, so later blocks only need to override
        ' the size: 10 for data rows and 24 for the title.
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 12
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = xlThemeFontNone
        End With
        '調整欄寬
        xlSheet.Columns("A:A").Select
        ' Columns B and C are the two wide text columns; A, D and E stay narrow.
        myExcel.Selection.ColumnWidth = 5

        xlSheet.Columns("B:B").Select
        myExcel.Selection.ColumnWidth = 40

        xlSheet.Columns("C:C").Select
        myExcel.Selection.ColumnWidth = 40

        xlSheet.Columns("D:D").Select
        myExcel.Selection.ColumnWidth = 8

        xlSheet.Columns("E:E").Select
        myExcel.Selection.ColumnWidth = 10

        '調整列高
        xlSheet.Rows("1:1").Select
        ' Rows 1, 4 and 10 are set to height 5 as thin spacers around the title, the block above
        ' the table and the table itself. Row 3 keeps its default height.
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("2:2").Select
        myExcel.Selection.RowHeight = 35

        xlSheet.Rows("4:4").Select
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("10:10").Select
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("11:11").Select
        myExcel.Selection.RowHeight = 25

        ' For example, with N1 = 20 this selects "12:20" and sets rows 12 through 20 to height 60.
        xlSheet.Rows("12:" & N1).Select
        myExcel.Selection.RowHeight = 60

        xlSheet.Range("A12:E" & N1).Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = xlThemeFontNone
        End With
        ' WrapText set here survives the whole-sheet alignment step below, because that step does
        ' not set WrapText.
        With myExcel.Selection
            .HorizontalAlignment = xlBoth
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' This overrides the data block's horizontal alignment with centred for every cell. Only B
        ' and C, set back to left just after, end up left-aligned in the data rows; A, D and E
        ' stay centred.
        xlSheet.Cells.Select()
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With

        '格式設定-
        xlSheet.Range("D12:D" & N1).Select()
        myExcel.Selection.Style = "Comma"
        ' This is an accounting-style format with thousands separators and no decimals: zero shows
        ' as a dash, and text passes through. It comes after the Comma style so that it replaces
        ' that style's own number format.
        myExcel.Selection.NumberFormatLocal = "_-* #,##0_-;-* #,##0_-;_-* ""-""??_-;_-@_-"

        xlSheet.Range("B12:C" & N1).Select()
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With


        ' Row 2 becomes one merged title cell spanning A to E, centred, at 24 points.
        xlSheet.Range("A2:E2").Select
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' Merge acts on the current selection, so it must stay right after the Select of A2:E2;
        ' moving it would merge a different range.
        myExcel.Selection.Merge
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 24
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = xlUnderlineStyleNone
            .ThemeColor = xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = xlThemeFontNone
        End With

        ' Row 3 is merged the same way but keeps the 12-point sheet font and gets only a bottom
        ' rule.
        xlSheet.Range("A3:E3").Select
        With myExcel.Selection
            .HorizontalAlignment = xlCenter
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False

        End With
        myExcel.Selection.Merge

        '邊
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        ' All borders except the bottom edge are cleared, so the merged row shows a single thin
        ' underline.
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        myExcel.Selection.Borders(xlEdgeLeft).LineStyle = xlNone
        myExcel.Selection.Borders(xlEdgeTop).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        myExcel.Selection.Borders(xlEdgeRight).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone


        ' C5 through C9 are left-aligned, while the rest of rows 5 to 9 stay centred from the
        ' whole-sheet step.
        xlSheet.Range("C5:C9").Select
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With

        ' Row 9 gets only a bottom line, which closes the block above spacer row 10.
        xlSheet.Range("A9:E9").Select
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        myExcel.Selection.Borders(xlEdgeLeft).LineStyle = xlNone
        myExcel.Selection.Borders(xlEdgeTop).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        myExcel.Selection.Borders(xlEdgeRight).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone


        ' Every outer edge and inside line from header row 11 down to row N1 is drawn thin, giving
        ' a full grid around the table.
        xlSheet.Range("A11:E" & N1).Select
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideVertical)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        With myExcel.Selection.Borders(xlInsideHorizontal)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        '填色
        xlSheet.Range("A11:E11").Select
        ' The header band A11:E11 is shaded with the Accent 2 theme colour lightened by a tint of
        ' about 0.8, so its exact colour follows the workbook theme.
        With myExcel.Selection.Interior
            .Pattern = xlBoth
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        ' Selecting A1 leaves the cursor at the top left instead of on the last formatted range.
        xlSheet.Range("A1").Select
        ' Gridlines are hidden for the active window, so the borders drawn above are the only
        ' lines shown.
        myExcel.ActiveWindow.DisplayGridlines = False

    End Sub
End Class
