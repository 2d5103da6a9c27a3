' Lays out a fixed six-column grid on an Excel worksheet through COM automation. It sets fonts,
' row heights and column widths, merges and aligns blocks of cells, and draws thin and medium
' borders over rows 1 to 41. Each step selects a range and then acts on Application.Selection, so
' the steps run strictly in order against whatever is selected at that moment. The worksheet
' passed in must therefore be the active sheet of the Excel window. The imported constant
' enumerations let alignment, border index, line style and weight values be written unqualified.
' The method writes no cell values; apart from layout it sets a single number format.
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formats xlSheet in place and returns nothing; myExcel supplies Selection and ActiveWindow.
    ''' Selection is typed Object, so every member used on it is bound at run time, which needs
    ''' Option Strict Off, and a misspelt member fails only when run. Range.Select raises an error
    ''' when xlSheet is not the active sheet, and the gridline switch near the end acts on the
    ''' active window, so xlSheet has to be activated before this is called.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' Selecting every cell gives the whole sheet a 10-point base font. The later block for
        ' rows 2 and 3 overrides only those rows, so this step must come first or it would flatten
        ' them back to 10 points.
        xlSheet.Cells.Select()
        ' Besides Name and Size, this resets strikethrough, scripts, outline, shadow and underline
        ' and uses the theme text colour with no tint, so earlier font styling on the sheet is
        ' cleared.
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        ' Row 1 gets a 95-point height. No merge or border in this method touches it, because the
        ' bordered area starts at row 4.
        xlSheet.Rows("1:1").Select
        myExcel.Selection.RowHeight = 95
        ' Rows 2 and 3 get an 18-point font; further down each is merged across A:F into one
        ' full-width centered line.
        xlSheet.Rows("2:3").Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 18
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        ' ColumnWidth is measured in characters of the standard font: A and E are 30 wide, B to D
        ' and F are 15. The A:F grid therefore totals 30+45+30+15 = 120 units, and a B:F merge
        ' spans 90 of them.
        xlSheet.Columns("A:A").Select
        myExcel.Selection.ColumnWidth = 30
        xlSheet.Columns("B:D").Select
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("E:E").Select
        myExcel.Selection.ColumnWidth = 30
        xlSheet.Columns("F:F").Select
        myExcel.Selection.ColumnWidth = 15
        ' Rows 4 to 7 are set to 40 points. In each of them column A stays a single cell and B:F
        ' is merged into one.
        xlSheet.Rows("4:7").Select
        myExcel.Selection.RowHeight = 40
        ' Each merge follows the same three steps: set alignment with MergeCells False, call
        ' Merge, then set alignment again with MergeCells True. The second block is applied last,
        ' so it decides the result. Here B4:F4 ends left aligned, vertically centered and without
        ' wrapping.
        xlSheet.Range("B4:F4").Select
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
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' B5:F5 repeats the pattern but ends with WrapText True, so long text breaks onto more
        ' lines inside the 40-point height instead of running past F. B7:F7 below does the same,
        ' while B4 and B6 stay on one line.
        xlSheet.Range("B5:F5").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("B6:F6").Select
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
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("B7:F7").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' Rows 2 and 3 are merged across all six columns and stay centered, because no second
        ' alignment block follows either merge. The 18-point font set earlier applies to both.
        xlSheet.Range("A2:F2").Select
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
        xlSheet.Range("A3:F3").Select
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
        ' Rows 8 to 10 also get 40 points, but only B:D is merged in each row, which leaves E and
        ' F as separate cells. B8 and B9 end left aligned with wrap. B10:D10 keeps the centered
        ' alignment, since no second block follows its merge.
        xlSheet.Rows("8:10").Select
        myExcel.Selection.RowHeight = 40
        xlSheet.Range("B8:D8").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("B9:D9").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("B10:D10").Select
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
        ' F8:F10 is centered but never merged, so the three F cells stay separate.
        xlSheet.Range("F8:F10").Select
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
        ' B11:F12 becomes one block two rows high and five columns wide. It is aligned to the top
        ' left, so text starts at its upper corner.
        xlSheet.Range("B11:F12").Select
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
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' A11:A25 is merged here as a centered fifteen-row block. The same range is realigned
        ' below to top-left with wrapping, and that later setting is the one that remains.
        xlSheet.Range("A11:A25").Select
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
        myExcel.Selection.Merge
        ' D24:F24 is merged here, but near the end D23:F24 is unmerged and merged again as one
        ' block, which replaces this single-row merge.
        xlSheet.Range("D24:F24").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' Rows 24 and 26 are set to 13.5 points. Rows not given a height in this method keep
        ' whatever height they already had.
        xlSheet.Rows("24:24").Select
        myExcel.Selection.RowHeight = 13.5
        ' C24, C25, C36 and C37 are aligned right and D25 is aligned left. None of these single
        ' cells is merged, so each holds its own value.
        xlSheet.Range("C24").Select
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        xlSheet.Range("C25").Select
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        xlSheet.Range("D25").Select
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
        xlSheet.Rows("26:26").Select
        myExcel.Selection.RowHeight = 13.5
        ' A26:A37 is merged as one tall block, aligned top-left with wrapping. This gives a
        ' twelve-row text area in column A beside the B26:F35 block.
        xlSheet.Range("A26:A37").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' Re-applies alignment to the already merged A11:A25, replacing the centered setting from
        ' its merge with top-left and wrapping. MergeCells True keeps the block merged.
        xlSheet.Range("A11:A25").Select
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' B26:F35 is merged into a ten-row, five-column text area aligned top-left with wrap. Rows
        ' 36 and 37 of B:F stay unmerged, so C36 and C37 can be aligned on their own.
        xlSheet.Range("B26:F35").Select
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        xlSheet.Range("C36").Select
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        xlSheet.Range("C37").Select
        With myExcel.Selection
            .HorizontalAlignment = xlRight
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        ' Borders are drawn from inner to outer, with thin lines first and the medium outline over
        ' A4:F37 after them. Each Borders call replaces the edge it targets, so drawing the thin
        ' boxes after the medium outline would thin its outer edges again. A4:F10 gets every edge
        ' and inner line thin, a full grid for rows 4 to 10, and any diagonal line is cleared.
        xlSheet.Range("A4:F10").Select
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
        ' The lower areas get outlines only. B11:F25, A11:A25, A26:A37 and B26:F37 each get a thin
        ' box with inner lines removed, so the merged blocks and the loose cells in rows 36 and 37
        ' show no internal grid.
        xlSheet.Range("B11:F25").Select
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
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        xlSheet.Range("A11:A25").Select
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
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        xlSheet.Range("A26:A37").Select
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
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        xlSheet.Range("B26:F37").Select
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
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        ' A4:F37 gets a medium outline and no inner settings, so the thin lines inside survive and
        ' only the four outer edges thicken. For example, the left edge of A11:A25, drawn thin
        ' above, becomes medium here.
        xlSheet.Range("A4:F37").Select
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        ' A38:F41 is a separate medium box below the main area, with inner lines removed. Its top
        ' edge is the same visible line as the bottom of A4:F37, and both calls set that line to
        ' medium. These rows get no merge or alignment in this method.
        xlSheet.Range("A38:F41").Select
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        With myExcel.Selection.Borders(xlEdgeLeft)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        With myExcel.Selection.Borders(xlEdgeRight)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With
        myExcel.Selection.Borders(xlInsideVertical).LineStyle = xlNone
        myExcel.Selection.Borders(xlInsideHorizontal).LineStyle = xlNone
        ' Turns off gridlines so only the drawn borders show on screen. This is a window setting
        ' that applies to the sheet active in that window, not a property of xlSheet.
        myExcel.ActiveWindow.DisplayGridlines = False
        ' D23:F24 is first unmerged, which breaks up the D24:F24 merge made earlier, and is then
        ' merged as one two-row block, left aligned with wrap. When merging, Excel keeps only the
        ' upper-left value if more than one of the six cells already held data, so this layout has
        ' to run before values are written there.
        xlSheet.Range("D23:F24").Select
        With myExcel.Selection
            .HorizontalAlignment = xlBoth
            .VerticalAlignment = xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        myExcel.Selection.UnMerge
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
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = xlLeft
            .VerticalAlignment = xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = True
        End With
        ' D21 shows numbers with thousand separators and no decimals; for example, 1234567.6
        ' displays as 1,234,568 while the stored value is unchanged. NumberFormatLocal reads the
        ' format code in the user's locale, unlike NumberFormat.
        xlSheet.Range("D21").Select
        myExcel.Selection.NumberFormatLocal = "#,##0"
        ' Ends with I6 selected, outside the A:F area, so the last formatted range is not left
        ' highlighted.
        xlSheet.Range("I6").Select

    End Sub

End Class
