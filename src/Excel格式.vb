Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Module Excel格式

    ''' <summary>
    ''' Lays out the order sheet that the print button writes in columns A to H: company and title on
    ''' rows 2 and 3, supplier lines on rows 5 to 9 (order number, date and place in E:H of rows 7
    ''' to 9), the column titles on row 10, the lines from row 11 to N1, the totals in G:H from
    ''' N1 + 2 to N1 + 5 and the signature titles, names and dates on N1 + 6, N1 + 8 and N1 + 9.
    ''' Every step acts on Selection, so xlSheet must be the active sheet.
    ''' </summary>
    Friend Sub 採購單格式(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' N1 is the last line row. With an empty grid it keeps an older value or 0, so the line
        ' block never reaches above the titles and the footer is only laid out below real lines.
        Dim 末列 As Integer = Math.Max(N1, 10)
        Dim 有明細 As Boolean = N1 >= 11

        Excel字型(myExcel, xlSheet, "A:H", 11, False)
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("B:C").Select()
        myExcel.Selection.ColumnWidth = 30
        xlSheet.Columns("D:D").Select()
        myExcel.Selection.ColumnWidth = 22
        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("F:F").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("G:H").Select()
        myExcel.Selection.ColumnWidth = 16

        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 5
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 35
        Excel對齊(myExcel, xlSheet, "A2:H2", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A2:H2", 20, True)
        Excel對齊(myExcel, xlSheet, "A3:H3", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A3:H3", 16, True)
        myExcel.Selection.Font.Underline = xlUnderlineStyleSingle

        ' Supplier lines span A:D; the order details sit in E:F (label) and G:H (value).
        For 列 As Integer = 5 To 9
            Excel對齊(myExcel, xlSheet, "A" & 列 & ":D" & 列, xlLeft, False, True)
        Next
        For 列 As Integer = 7 To 9
            Excel對齊(myExcel, xlSheet, "E" & 列 & ":F" & 列, xlLeft, False, True)
            Excel對齊(myExcel, xlSheet, "G" & 列 & ":H" & 列, xlLeft, False, True)
        Next
        xlSheet.Range("G8").Select()
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"

        ' Column titles.
        xlSheet.Rows("10:10").Select()
        myExcel.Selection.RowHeight = 25
        Excel對齊(myExcel, xlSheet, "A10:H10", xlCenter, True, False)
        Excel字型(myExcel, xlSheet, "A10:H10", 11, True)
        xlSheet.Range("A10:H10").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        If 有明細 Then
            Excel字型(myExcel, xlSheet, "A11:H" & 末列, 10, False)
            Excel對齊(myExcel, xlSheet, "A11:A" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "B11:D" & 末列, xlLeft, True, False)
            Excel對齊(myExcel, xlSheet, "E11:F" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "G11:H" & 末列, xlRight, False, False)
            ' The four sections are positive, negative, zero and text, with no decimals: 1234.5
            ' shows as 1,235 and 0 as a dash.
            xlSheet.Range("G11:H" & 末列).Select()
            myExcel.Selection.Style = "Comma"
            myExcel.Selection.NumberFormatLocal = "_-* #,##0_-;-* #,##0_-;_-* ""-""??_-;_-@_-"
        End If
        Excel框線(myExcel, xlSheet, "A10:H" & 末列, xlThin, True)
        Excel框線(myExcel, xlSheet, "A10:H" & 末列, xlMedium, False)

        If 有明細 Then
            ' Totals: labels right-aligned in G, amounts in H, the grand total bold.
            Excel對齊(myExcel, xlSheet, "G" & N1 + 2 & ":G" & N1 + 5, xlRight, False, False)
            xlSheet.Range("H" & N1 + 2 & ":H" & N1 + 5).Select()
            myExcel.Selection.HorizontalAlignment = xlRight
            myExcel.Selection.NumberFormatLocal = "#,##0"
            Excel框線(myExcel, xlSheet, "G" & N1 + 2 & ":H" & N1 + 5, xlThin, True)
            Excel字型(myExcel, xlSheet, "G" & N1 + 5 & ":H" & N1 + 5, 11, True)

            ' Signature block: titles, an empty row for the signature or stamp, then name and
            ' date. The title over A:B and the one over F:G are merged so they fit.
            Excel對齊(myExcel, xlSheet, "A" & N1 + 6 & ":H" & N1 + 9, xlCenter, True, False)
            For Each 列 In {N1 + 6, N1 + 8, N1 + 9}
                Excel對齊(myExcel, xlSheet, "A" & 列 & ":B" & 列, xlCenter, True, True)
                Excel對齊(myExcel, xlSheet, "F" & 列 & ":G" & 列, xlCenter, True, True)
            Next
            Excel字型(myExcel, xlSheet, "A" & N1 + 6 & ":H" & N1 + 6, 10, True)
            xlSheet.Rows(N1 + 7 & ":" & N1 + 7).Select()
            myExcel.Selection.RowHeight = 45
            Excel框線(myExcel, xlSheet, "A" & N1 + 6 & ":H" & N1 + 9, xlThin, False)
        End If

        xlSheet.Range("A1").Select()
        myExcel.ActiveWindow.DisplayGridlines = False

        ' One page wide, centred, with the page number in the footer.
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .CenterFooter = "第 &P 頁，共 &N 頁"
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .CenterHorizontally = True
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
        End With
        myExcel.Application.PrintCommunication = True
    End Sub

    ''' <summary>
    ''' Lays out the detail sheet that the print button writes in columns A to I: the year in A1:B1
    ''' and the title in C1, the column titles on row 2, one line per voucher line from row 3 to N1
    ''' (date, account, purpose, petty cash, cheque, income or cash, expense, running balance, cheque
    ''' date), "以下空白" on N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3. BB then draws
    ''' the lines and sets up the page. Every step acts on Selection, so xlSheet must be active.
    ''' </summary>
    Friend Sub 收支單明細格式(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' With an empty grid N1 keeps an older value or 0; the body then starts right under the
        ' titles.
        Dim 末列 As Integer = Math.Max(N1, 2)

        Excel字型(myExcel, xlSheet, "A:I", 11, False)
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Columns("D:H").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 14

        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 30
        Excel對齊(myExcel, xlSheet, "A1:B1", xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "C1:I1", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A1:I1", 16, True)

        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 22
        Excel對齊(myExcel, xlSheet, "A2:I2", xlCenter, False, False)
        Excel字型(myExcel, xlSheet, "A2:I2", 11, True)
        xlSheet.Range("A2:I2").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        If 末列 >= 3 Then
            ' Lines: the date centred, texts left and wrapped, amounts right with two decimals.
            Excel對齊(myExcel, xlSheet, "A3:A" & 末列, xlCenter, False, False)
            myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
            Excel對齊(myExcel, xlSheet, "B3:C" & 末列, xlLeft, True, False)
            Excel對齊(myExcel, xlSheet, "I3:I" & 末列, xlCenter, False, False)
        End If
        ' Amounts from the first line down to the totals row.
        Excel對齊(myExcel, xlSheet, "D3:H" & 末列 + 2, xlRight, False, False)
        myExcel.Selection.NumberFormatLocal = "#,##0.00"

        ' The blank marker, the totals and the sign-off.
        Excel對齊(myExcel, xlSheet, "C" & 末列 + 1, xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "A" & 末列 + 2 & ":C" & 末列 + 2, xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A" & 末列 + 2 & ":I" & 末列 + 2, 11, True)
        xlSheet.Rows(末列 + 3 & ":" & 末列 + 3).Select()
        myExcel.Selection.RowHeight = 45
        Excel對齊(myExcel, xlSheet, "A" & 末列 + 3 & ":F" & 末列 + 3, xlLeft, False, False)
        myExcel.Selection.VerticalAlignment = xlTop
        Excel對齊(myExcel, xlSheet, "G" & 末列 + 3 & ":I" & 末列 + 3, xlRight, False, True)
        myExcel.Selection.VerticalAlignment = xlTop
    End Sub

    ''' <summary>
    ''' Draws the lines of the detail sheet laid out by AA: a thin grid from the titles to the
    ''' totals, a medium frame round it and a medium line over the totals. It then sets up the page
    ''' (title row repeated, one page wide) and leaves B1 selected.
    ''' </summary>
    Friend Sub 收支單框線格式(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Dim 末列 As Integer = Math.Max(N1, 2)

        Excel框線(myExcel, xlSheet, "A2:I" & 末列 + 2, xlThin, True)
        Excel框線(myExcel, xlSheet, "A2:I" & 末列 + 2, xlMedium, False)
        Excel框線(myExcel, xlSheet, "A" & 末列 + 2 & ":I" & 末列 + 2, xlMedium, False)
        xlSheet.Range("A1:I1").Select()
        With myExcel.Selection.Borders(xlEdgeBottom)
            .LineStyle = xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = xlMedium
        End With

        myExcel.ActiveWindow.DisplayGridlines = False
        收支表頁面設定(myExcel)
        xlSheet.Range("B1").Select()
    End Sub

    ''' <summary>
    ''' Lays out the summary sheet in columns A to I: the year and title on row 1, the column titles
    ''' on row 2, one line per month, account and currency from row 3 to N1 (month, main item, sub
    ''' item, account, petty cash, cheque, income or cash, expense, running balance), "以下空白" on
    ''' N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3, then its lines and page setup.
    ''' </summary>
    Friend Sub 收支單彙總格式(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Dim 末列 As Integer = Math.Max(N1, 2)

        Excel字型(myExcel, xlSheet, "A:I", 11, False)
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("B:D").Select()
        myExcel.Selection.ColumnWidth = 22
        xlSheet.Columns("E:I").Select()
        myExcel.Selection.ColumnWidth = 15

        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 30
        Excel對齊(myExcel, xlSheet, "A1:B1", xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "C1:I1", xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A1:I1", 16, True)

        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 22
        Excel對齊(myExcel, xlSheet, "A2:I2", xlCenter, False, False)
        Excel字型(myExcel, xlSheet, "A2:I2", 11, True)
        xlSheet.Range("A2:I2").Select()
        With myExcel.Selection.Interior
            .Pattern = xlSolid
            .PatternColorIndex = xlAutomatic
            .ThemeColor = xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        If 末列 >= 3 Then
            Excel對齊(myExcel, xlSheet, "A3:A" & 末列, xlCenter, False, False)
            Excel對齊(myExcel, xlSheet, "B3:D" & 末列, xlLeft, True, False)
        End If
        Excel對齊(myExcel, xlSheet, "E3:I" & 末列 + 2, xlRight, False, False)
        myExcel.Selection.NumberFormatLocal = "#,##0.00"

        Excel對齊(myExcel, xlSheet, "B" & 末列 + 1, xlCenter, False, False)
        Excel對齊(myExcel, xlSheet, "A" & 末列 + 2 & ":D" & 末列 + 2, xlCenter, False, True)
        Excel字型(myExcel, xlSheet, "A" & 末列 + 2 & ":I" & 末列 + 2, 11, True)
        xlSheet.Rows(末列 + 3 & ":" & 末列 + 3).Select()
        myExcel.Selection.RowHeight = 45
        Excel對齊(myExcel, xlSheet, "A" & 末列 + 3 & ":D" & 末列 + 3, xlLeft, False, False)
        myExcel.Selection.VerticalAlignment = xlTop
        Excel對齊(myExcel, xlSheet, "E" & 末列 + 3 & ":I" & 末列 + 3, xlRight, False, True)
        myExcel.Selection.VerticalAlignment = xlTop

        Excel框線(myExcel, xlSheet, "A2:I" & 末列 + 2, xlThin, True)
        Excel框線(myExcel, xlSheet, "A2:I" & 末列 + 2, xlMedium, False)
        Excel框線(myExcel, xlSheet, "A" & 末列 + 2 & ":I" & 末列 + 2, xlMedium, False)

        myExcel.ActiveWindow.DisplayGridlines = False
        收支表頁面設定(myExcel)
        xlSheet.Range("B1").Select()
    End Sub

    ''' <summary>
    ''' Page setup shared by BB and CC: the column titles repeat on every page, one page wide,
    ''' centred, with the page number in the footer.
    ''' </summary>
    Friend Sub 收支表頁面設定(myExcel As Microsoft.Office.Interop.Excel.Application)
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = "$1:$2"
            .PrintTitleColumns = ""
            .CenterFooter = "第 &P 頁，共 &N 頁"
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .CenterHorizontally = True
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
        End With
        myExcel.Application.PrintCommunication = True
    End Sub

    ''' <summary>
    ''' Selects 範圍 and sets its font the way the recorded helpers do: 微軟正黑體 at the given size,
    ''' theme text colour, no underline.
    ''' </summary>
    Friend Sub Excel字型(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 大小 As Double, 粗體 As Boolean)
        xlSheet.Range(範圍).Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 大小
            .Bold = 粗體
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
    End Sub

    ''' <summary>
    ''' Selects 範圍 and aligns it. With 合併 the block is merged afterwards; Merge keeps only the
    ''' top-left value, so the text must already sit in the first cell.
    ''' </summary>
    Friend Sub Excel對齊(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 水平 As Excel.Constants, 換行 As Boolean, 合併 As Boolean)
        xlSheet.Range(範圍).Select()
        With myExcel.Selection
            .HorizontalAlignment = 水平
            .VerticalAlignment = xlCenter
            .WrapText = 換行
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = xlContext
            .MergeCells = False
        End With
        If 合併 Then myExcel.Selection.Merge
    End Sub

    ''' <summary>
    ''' Selects 範圍 and draws its outline at 外框 weight. With 內線 the inside lines are thin,
    ''' otherwise they are removed. Boxes drawn later replace the edges they share with this one.
    ''' </summary>
    Friend Sub Excel框線(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 外框 As Excel.XlBorderWeight, 內線 As Boolean)
        xlSheet.Range(範圍).Select()
        myExcel.Selection.Borders(xlDiagonalDown).LineStyle = xlNone
        myExcel.Selection.Borders(xlDiagonalUp).LineStyle = xlNone
        For Each 邊 In {xlEdgeLeft, xlEdgeTop, xlEdgeBottom, xlEdgeRight}
            With myExcel.Selection.Borders(邊)
                .LineStyle = xlContinuous
                .ColorIndex = 0
                .TintAndShade = 0
                .Weight = 外框
            End With
        Next
        For Each 邊 In {xlInsideVertical, xlInsideHorizontal}
            If 內線 Then
                With myExcel.Selection.Borders(邊)
                    .LineStyle = xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = xlThin
                End With
            Else
                myExcel.Selection.Borders(邊).LineStyle = xlNone
            End If
        Next
    End Sub

End Module
