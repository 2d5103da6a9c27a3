Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 合約報價單

    ''' <summary>
    ''' Lays out the detail sheet (明細表) that 列印成EXCEL_bt writes: the title on row 2, owner and
    ''' number on row 3, project and date on row 4, the column titles on row 5 and the detail lines
    ''' from row 6 to XN2. Columns E to H carry prices; unsplit, only E and G are filled and the
    ''' blank F and H are merged into their titles. Every step acts on Selection, so xlSheet must be
    ''' the active sheet.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        ' XN2 is the last detail row; with an empty grid it may be stale or 0, so the detail block
        ' never starts above the title row.
        Dim 末列 As Integer = Math.Max(XN2, 5)

        Excel字型(myExcel, xlSheet, "A:I", 11, False)
        ' Row 1 holds the 93 pt logo that CC or DD pastes.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 35
        xlSheet.Rows("4:5").Select()
        myExcel.Selection.RowHeight = 35

        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 7
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 45
        xlSheet.Columns("C:D").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("E:H").Select()
        myExcel.Selection.ColumnWidth = 16
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 22

        Excel對齊(myExcel, xlSheet, "A2:I2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:I2", 22, True)
        Excel對齊(myExcel, xlSheet, "A3:F3", xlLeft, False, True)
        Excel對齊(myExcel, xlSheet, "G3:I3", xlLeft, False, True)
        ' The project cell holds the Chinese and English names on two lines.
        Excel對齊(myExcel, xlSheet, "A4:F4", xlLeft, True, True)
        Excel對齊(myExcel, xlSheet, "G4:I4", xlLeft, False, True)

        ' Column titles: centred, wrapped (the price titles carry the currency on a second line),
        ' bold and lightly filled.
        Excel對齊(myExcel, xlSheet, "A5:I5", xlCenter, True, False)
        Excel字型(myExcel, xlSheet, "A5:I5", 11, True)
        If 工材分離_ch.Checked = False Then
            Excel對齊(myExcel, xlSheet, "E5:F5", xlCenter, True, True)
            Excel對齊(myExcel, xlSheet, "G5:H5", xlCenter, True, True)
        End If
        xlSheet.Range("A5:I5").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        If 末列 >= 6 Then
            Excel字型(myExcel, xlSheet, "A6:I" & 末列, 10, False)
            Excel對齊(myExcel, xlSheet, "A6:A" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "B6:B" & 末列, xlLeft, True, False)
            Excel對齊(myExcel, xlSheet, "C6:D" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "E6:H" & 末列, xlRight, False, False)
            Excel對齊(myExcel, xlSheet, "I6:I" & 末列, xlLeft, True, False)
            ' Quantities and prices are written as text from the grid; the format applies once
            ' Excel reads them as numbers. 1234567.8 shows as 1,234,568.
            xlSheet.Range("D6:H" & 末列).Select()
            myExcel.Selection.NumberFormatLocal = "#,##0"
        End If

        ' A thin grid over titles and details with a medium frame around it.
        Excel框線(myExcel, xlSheet, "A5:I" & 末列, xlThin, True)
        Excel框線(myExcel, xlSheet, "A5:I" & 末列, xlMedium, False)
        Excel框線(myExcel, xlSheet, "A5:I5", xlMedium, False)

        myExcel.ActiveWindow.DisplayGridlines = False
        xlSheet.Range("A1").Select()
    End Sub

    ''' <summary>
    ''' Lays out the summary sheet (報價單): the title on row 2, owner and number on row 4, project and
    ''' date on row 5, the column titles on row 6, the summary lines from row 7 to XN1 - 1 and the
    ''' footer from XN1 + 1 to XN1 + 6 (offer notes, then the three signature columns A, C and G).
    ''' </summary>
    Private Sub BB(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        ' XN1 is one row past the last summary line; with an empty grid it is 7, so no summary
        ' lines are laid out and the footer starts at row 8, below the titles.
        Dim 末列 As Integer = Math.Max(XN1 - 1, 6)

        Excel字型(myExcel, xlSheet, "A:G", 11, False)
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 35
        xlSheet.Rows("5:6").Select()
        myExcel.Selection.RowHeight = 35

        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 45
        xlSheet.Columns("C:D").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("E:F").Select()
        myExcel.Selection.ColumnWidth = 18
        xlSheet.Columns("G:G").Select()
        myExcel.Selection.ColumnWidth = 30

        Excel對齊(myExcel, xlSheet, "A2:G2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:G2", 22, True)
        Excel對齊(myExcel, xlSheet, "A4:E4", xlLeft, False, True)
        Excel對齊(myExcel, xlSheet, "F4:G4", xlLeft, False, True)
        Excel對齊(myExcel, xlSheet, "A5:E5", xlLeft, True, True)
        Excel對齊(myExcel, xlSheet, "F5:G5", xlLeft, False, True)

        Excel對齊(myExcel, xlSheet, "A6:G6", xlCenter, True, False)
        Excel字型(myExcel, xlSheet, "A6:G6", 11, True)
        xlSheet.Range("A6:G6").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        If 末列 >= 7 Then
            Excel字型(myExcel, xlSheet, "A7:G" & 末列, 10, False)
            Excel對齊(myExcel, xlSheet, "A7:A" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "B7:B" & 末列, xlLeft, True, False)
            Excel對齊(myExcel, xlSheet, "C7:D" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "E7:F" & 末列, xlRight, False, False)
            Excel對齊(myExcel, xlSheet, "G7:G" & 末列, xlLeft, True, False)
            xlSheet.Range("D7:F" & 末列).Select()
            myExcel.Selection.NumberFormatLocal = "#,##0"
        End If

        Excel框線(myExcel, xlSheet, "A6:G" & 末列, xlThin, True)
        Excel框線(myExcel, xlSheet, "A6:G" & 末列, xlMedium, False)
        Excel框線(myExcel, xlSheet, "A6:G6", xlMedium, False)

        If XN1 > 0 Then
            ' The offer notes span the sheet and start at the top of a tall row.
            Excel字型(myExcel, xlSheet, "A" & XN1 + 1 & ":G" & XN1 + 1, 11, True)
            Excel對齊(myExcel, xlSheet, "A" & XN1 + 2 & ":G" & XN1 + 2, xlLeft, True, True)
            myExcel.Selection.VerticalAlignment = xlTop
            xlSheet.Rows(XN1 + 2 & ":" & XN1 + 2).Select()
            myExcel.Selection.RowHeight = 90
            Excel框線(myExcel, xlSheet, "A" & XN1 + 2 & ":G" & XN1 + 2, xlThin, False)
            ' Signature titles and the signing lines below them.
            Excel字型(myExcel, xlSheet, "A" & XN1 + 3 & ":G" & XN1 + 4, 11, True)
            xlSheet.Rows(XN1 + 5 & ":" & XN1 + 5).Select()
            myExcel.Selection.RowHeight = 45
        End If

        myExcel.ActiveWindow.DisplayGridlines = False
        xlSheet.Range("A1").Select()
    End Sub

    ''' <summary>
    ''' CC and DD differ only in the PictureBox logo they paste, as in 合約結案控制表. The logo goes
    ''' through the clipboard and lands at the selected cell A1. A PictureBox without an image is
    ''' skipped, since the paste would otherwise take whatever the clipboard holds.
    ''' </summary>
    Private Sub CC(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        If PictureBox1.Image Is Nothing Then Exit Sub
        Clipboard.SetDataObject(PictureBox1.Image)
        xlSheet.Range("A1").Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 93
        myExcel.Selection.ShapeRange.Width = 550
        myExcel.Selection.ShapeRange.IncrementLeft(0)
        myExcel.Selection.ShapeRange.IncrementTop(0)
    End Sub

    Private Sub DD(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        If PictureBox2.Image Is Nothing Then Exit Sub
        Clipboard.SetDataObject(PictureBox2.Image)
        xlSheet.Range("A1").Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 93
        myExcel.Selection.ShapeRange.Width = 550
        myExcel.Selection.ShapeRange.IncrementLeft(0)
        myExcel.Selection.ShapeRange.IncrementTop(0)
    End Sub

    ''' <summary>
    ''' Page setup of the active sheet, as 合約結案控制表 does it: one page wide, centred, page
    ''' numbers in the footer. PrintCommunication off batches the writes; it is switched on again to
    ''' apply them.
    ''' </summary>
    Private Sub FF(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True
        myExcel.ActiveSheet.PageSetup.PrintArea = ""
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            ' &P and &N are Excel's codes for the current page and the page count.
            .CenterFooter = "第 &P 頁，共 &N 頁"
            .RightFooter = ""
            ' 0.6 cm left and right, 1.9 cm top and bottom, 0.8 cm for header and footer.
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .FooterMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = True
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = xlAutomatic
            .BlackAndWhite = False
            ' Zoom must be False for FitTo to apply: one page wide, any number of pages tall.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
            .OddAndEvenPagesHeaderFooter = False
            .DifferentFirstPageHeaderFooter = False
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True
        End With
        myExcel.Application.PrintCommunication = True
    End Sub

End Class
