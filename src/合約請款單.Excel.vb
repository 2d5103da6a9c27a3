Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 合約請款單

    ''' <summary>
    ''' Lays out the handover sheet (報告移交單) that 列印_bt writes in columns A to E: the title on
    ''' row 2, the report lines on rows 4 to 14, the label / ":" / value lines in B:D from row 16,
    ''' then closing text in column A and the signature lines in D and E. For period 四 the block
    ''' has three more rows and ends on row 31, otherwise on row 29.
    ''' </summary>
    Private Sub AB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Dim 四期 As Boolean = 請款期數_cb.Text = "四"
        Dim 末列 As Integer = If(四期, 31, 29)
        ' The closing text lines in column A follow the label block.
        Dim 文字列 As Integer() = If(四期, {23, 24, 25}, {22, 23})
        Dim 標籤末列 As Integer = If(四期, 21, 20)

        Excel字型(myExcel, xlSheet, "A:E", 12, False)
        ' Row 1 holds the 93 pt logo that CC or DD pastes.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 30
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 25
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 3
        xlSheet.Columns("D:E").Select()
        myExcel.Selection.ColumnWidth = 30

        Excel對齊(myExcel, xlSheet, "A2:E2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:E2", 18, True)
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 35

        ' Whole-width report lines wrap inside A:E; the paired lines put the second text in C:E.
        For Each 列 In {4, 9, 14}
            Excel對齊(myExcel, xlSheet, "A" & 列 & ":E" & 列, xlLeft, True, True)
            xlSheet.Rows(列 & ":" & 列).Select()
            myExcel.Selection.RowHeight = 36
        Next
        For Each 列 In {6, 7, 11, 12}
            Excel對齊(myExcel, xlSheet, "A" & 列 & ":B" & 列, xlLeft, True, True)
            Excel對齊(myExcel, xlSheet, "C" & 列 & ":E" & 列, xlLeft, True, True)
        Next
        ' The label block: labels left, the ":" centred, values left and wrapped.
        Excel對齊(myExcel, xlSheet, "B16:B" & 標籤末列, xlLeft, False, False)
        Excel對齊(myExcel, xlSheet, "C16:C" & 標籤末列, xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "D16:E" & 標籤末列, xlLeft, True, False)
        For Each 列 In 文字列
            Excel對齊(myExcel, xlSheet, "A" & 列 & ":E" & 列, xlLeft, True, True)
            xlSheet.Rows(列 & ":" & 列).Select()
            myExcel.Selection.RowHeight = 30
        Next
        ' Signature lines: the row after the first name and date gets room for a stamp.
        Excel對齊(myExcel, xlSheet, "D" & 末列 - 4 & ":E" & 末列, xlCenter, True, False)
        xlSheet.Rows(末列 - 3 & ":" & 末列 - 3).Select()
        myExcel.Selection.RowHeight = 60

        ' A thin line under the title, a medium frame round the report.
        xlSheet.Range("A2:E2").Select()
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        Excel框線(myExcel, xlSheet, "A4:E" & 末列, xlMedium, False)

        myExcel.ActiveWindow.DisplayGridlines = False
        xlSheet.Range("G6").Select()
    End Sub

    ''' <summary>
    ''' Lays out the claim sheet (請款單) in the old layout: five item rows (8 to 12), the total on
    ''' row 13, the amount lines on 15 to 18 and the client signature on 21 and 22.
    ''' </summary>
    Private Sub BB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        請款明細格式(myExcel, xlSheet, 13)
    End Sub

    ''' <summary>
    ''' The same claim sheet in the new layout, where installation and acceptance share one row:
    ''' four item rows, so the total and everything below sit one row higher than in BB.
    ''' </summary>
    Private Sub BB2(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        請款明細格式(myExcel, xlSheet, 12)
    End Sub

    ''' <summary>
    ''' Shared body of BB and BB2. 合計列 is the Total row; items run from row 8 to the row above it.
    ''' Columns: A No., B description, C rate, D amount, E and F this period (rate, amount), G and H
    ''' accumulation (rate, amount), I remarks.
    ''' </summary>
    Private Sub 請款明細格式(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 合計列 As Integer)
        Dim 本期列 As Integer = 合計列 + 2      ' 本期估驗 (pre-tax amount)
        Dim 請款列 As Integer = 合計列 + 5      ' 本期請款金額 (amount with tax)
        Dim 簽名列 As Integer = 合計列 + 8      ' client name, then 驗收代表人 below

        Excel字型(myExcel, xlSheet, "A:I", 11, False)
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 34
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 9
        xlSheet.Columns("D:D").Select()
        myExcel.Selection.ColumnWidth = 18
        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 9
        xlSheet.Columns("F:F").Select()
        myExcel.Selection.ColumnWidth = 18
        xlSheet.Columns("G:G").Select()
        myExcel.Selection.ColumnWidth = 9
        xlSheet.Columns("H:H").Select()
        myExcel.Selection.ColumnWidth = 18
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 20

        Excel對齊(myExcel, xlSheet, "A2:I2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:I2", 18, True)
        Excel對齊(myExcel, xlSheet, "A3:H3", xlLeft, False, True)
        ' The project cell holds the Chinese and English names on two lines.
        Excel對齊(myExcel, xlSheet, "A4:H4", xlLeft, True, True)
        xlSheet.Rows("4:4").Select()
        myExcel.Selection.RowHeight = 35
        Excel對齊(myExcel, xlSheet, "A5:D5", xlRight, False, True)
        xlSheet.Range("E5").Select()
        myExcel.Selection.NumberFormatLocal = "#,##0"

        ' Column titles; the this-period and accumulation titles each cover their rate and amount
        ' columns.
        xlSheet.Rows("7:7").Select()
        myExcel.Selection.RowHeight = 35
        Excel對齊(myExcel, xlSheet, "A7:I7", xlCenter, True, False)
        Excel字型(myExcel, xlSheet, "A7:I7", 11, True)
        Excel對齊(myExcel, xlSheet, "E7:F7", xlCenter, True, True)
        Excel對齊(myExcel, xlSheet, "G7:H7", xlCenter, True, True)
        xlSheet.Range("A7:I7").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        ' Item rows: descriptions on two lines, rates as percentages, amounts in whole rupiah.
        xlSheet.Rows("8:" & 合計列 - 1).Select()
        myExcel.Selection.RowHeight = 35
        Excel對齊(myExcel, xlSheet, "A8:A" & 合計列, xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "B8:B" & 合計列 - 1, xlLeft, True, False)
        Excel對齊(myExcel, xlSheet, "C8:H" & 合計列, xlRight, False, False)
        For Each 欄 In {"C", "E", "G"}
            xlSheet.Range(欄 & "8:" & 欄 & 合計列).Select()
            myExcel.Selection.NumberFormatLocal = "0%"
        Next
        For Each 欄 In {"D", "F", "H"}
            xlSheet.Range(欄 & "8:" & 欄 & 合計列).Select()
            myExcel.Selection.NumberFormatLocal = "#,##0"
        Next
        Excel對齊(myExcel, xlSheet, "A" & 合計列 & ":C" & 合計列, xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A" & 合計列 & ":I" & 合計列, 11, True)

        Excel框線(myExcel, xlSheet, "A7:I" & 合計列, xlThin, True)
        Excel框線(myExcel, xlSheet, "A7:I" & 合計列, xlMedium, False)
        Excel框線(myExcel, xlSheet, "A" & 合計列 & ":I" & 合計列, xlMedium, False)

        ' Amount lines: the labels wrap, the ":" is centred, the amounts are whole rupiah; the
        ' total with tax is bold and underlined.
        Excel對齊(myExcel, xlSheet, "B" & 本期列 & ":B" & 本期列 + 1, xlLeft, True, False)
        xlSheet.Rows(本期列 & ":" & 本期列).Select()
        myExcel.Selection.RowHeight = 35
        Excel對齊(myExcel, xlSheet, "C" & 本期列 & ":C" & 請款列, xlCenter, False, False)
        xlSheet.Range("D" & 本期列 & ":D" & 請款列).Select()
        myExcel.Selection.NumberFormatLocal = "#,##0"
        xlSheet.Range("D" & 本期列 + 2).Select()
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        Excel對齊(myExcel, xlSheet, "A" & 請款列 & ":B" & 請款列, xlLeft, False, True)
        Excel字型(myExcel, xlSheet, "A" & 請款列 & ":H" & 請款列, 12, True)
        xlSheet.Range("D" & 請款列).Select()
        myExcel.Selection.Font.Underline = xlUnderlineStyleSingle

        ' Client signature: name above a stamp line.
        Excel對齊(myExcel, xlSheet, "B" & 簽名列 & ":B" & 簽名列 + 1, xlCenter, True, False)
        xlSheet.Range("B" & 簽名列 + 1).Select()
        With myExcel.Selection.Borders(xlEdgeTop)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With
        xlSheet.Rows(簽名列 & ":" & 簽名列).Select()
        myExcel.Selection.RowHeight = 60

        myExcel.ActiveWindow.DisplayGridlines = False
        xlSheet.Range("K6").Select()
    End Sub

    ''' <summary>
    ''' CC and DD differ only in the PictureBox logo they paste, as in 合約結案控制表. The logo goes
    ''' through the clipboard and lands at the selected cell A1. A PictureBox without an image is
    ''' skipped, since the paste would otherwise take whatever the clipboard holds.
    ''' </summary>
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        貼上標誌(myExcel, xlSheet, PictureBox1.Image, 550)
    End Sub

    Private Sub DD(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        貼上標誌(myExcel, xlSheet, PictureBox2.Image, 550)
    End Sub

    ''' <summary>
    ''' For 甲方 JCS the JCS logo is pasted and the page is set up, in place of CC or DD and FF. The
    ''' logo box is 193 by 61, so at 93 pt high the picture is kept at that ratio.
    ''' </summary>
    Private Sub JCS(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        貼上標誌(myExcel, xlSheet, JCS_PB.Image, 294)
        FF(myExcel, xlSheet)
    End Sub

    ''' <summary>
    ''' The same as JCS with the J2 logo.
    ''' </summary>
    Private Sub J2(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        貼上標誌(myExcel, xlSheet, J2_PB.Image, 294)
        FF(myExcel, xlSheet)
    End Sub

    Private Sub 貼上標誌(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 標誌 As Image, 寬 As Single)
        If 標誌 Is Nothing Then Exit Sub
        Clipboard.SetDataObject(標誌)
        xlSheet.Range("A1").Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 93
        myExcel.Selection.ShapeRange.Width = 寬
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
