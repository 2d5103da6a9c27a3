Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 附錄合約

    ''' <summary>
    ''' Lays out the appendix sheet that 列印_bt writes: title rows 2 and 3, the contract lines in
    ''' column A merged across A:C, and the two party labels on row 27 (row 16 for party A when the
    ''' amounts are left out). Every step acts on Selection, so xlSheet must be the active sheet.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        Excel字型(myExcel, xlSheet, "A:C", 12, False)
        ' Row 1 holds the 93 pt logo that CC or DD pastes; row 28 leaves room for the stamps
        ' under the party labels.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Rows("28:28").Select()
        myExcel.Selection.RowHeight = 95
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 45
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 45

        Excel對齊(myExcel, xlSheet, "A2:C2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:C2", 20, True)
        myExcel.Selection.Font.Underline = xlUnderlineStyleSingle
        Excel對齊(myExcel, xlSheet, "A3:C3", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A3:C3", 14, True)

        ' Each text line of rows 4 to 25 spans A:C so long sentences wrap inside the page width.
        ' Row 16 carries party A in the layout without amounts; merging it keeps A16 as it is.
        For 列 As Integer = 4 To 25
            Excel對齊(myExcel, xlSheet, "A" & 列 & ":C" & 列, xlLeft, True, True)
        Next
        ' Merged cells never fit their height to the text, so the rows holding long sentences are
        ' set by hand: the two opening sentences, then the ones whose row depends on the layout.
        Dim 高列 As New List(Of Integer) From {8, 9}
        Dim 內容列 As Integer
        If 不列印金額_ch.Checked = False Then
            高列.AddRange({11, 12, 24, 25})
            內容列 = 22
        Else
            高列.AddRange({13, 14})
            內容列 = 11
        End If
        For Each 列 In 高列
            xlSheet.Rows(列 & ":" & 列).Select()
            myExcel.Selection.RowHeight = 36
        Next
        xlSheet.Rows(內容列 & ":" & 內容列).Select()
        myExcel.Selection.RowHeight = 90
        ' The free text starts at the top of its block, which is already merged and wrapped.
        xlSheet.Range("A" & 內容列 & ":C" & 內容列).Select()
        myExcel.Selection.VerticalAlignment = xlTop

        ' A line under the heading block separates it from the agreement text.
        xlSheet.Range("A7:C7").Select()
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlThin
        End With

        Excel對齊(myExcel, xlSheet, "A27:C27", xlCenter, False, False)
        Excel字型(myExcel, xlSheet, "A27:C27", 12, True)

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
