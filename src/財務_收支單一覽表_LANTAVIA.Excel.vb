Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 財務_收支單一覽表_LANTAVIA

    ''' <summary>
    ''' Moves the picked range to whole months, as the TORRIDOR list does. In 會計月 mode the start
    ''' becomes the 26th of the month before its month and the end the 25th of its own month;
    ''' otherwise the start goes to the 1st of the following month and the end to the last day of
    ''' its month. Every assignment to a picker fires its ValueChanged handler, which reloads both
    ''' lists and the totals.
    ''' </summary>
    Private Sub 日期格式()
        If 會計月_ch.Checked = True Then
            DTP = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
            DTP = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "26"
            開始日期_dtp.Value = DTP

            DTP = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "25"
            結束日期_dtp.Value = DTP
        Else
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(1)
            DTP = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP

            ' The end goes to the 1st, forward a month and back a day: the last day of its month.
            DTP = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            結束日期_dtp.Value = DTP
            結束日期_dtp.Value = 結束日期_dtp.Value.AddMonths(1)
            結束日期_dtp.Value = 結束日期_dtp.Value.AddDays(-1)
        End If
    End Sub

    ''' <summary>
    ''' Lists the approved LANTAVIA vouchers in the picked range, newest first, leaving out rows
    ''' whose approver is empty or starts with 作廢. Dates go in as yyyy/MM/dd text, so the BETWEEN
    ''' relies on 審核日期 ordering the same way. Only 收支單號, 申請日期 and 審核日期 stay visible; the
    ''' column indexes follow the SELECT order.
    ''' </summary>
    Private Sub Set_清單1()
        收支單_dgv.DataSource = Nothing
        ' Fill adds to the rows already in the set, so it is cleared first.
        ds1.Clear()

        收支單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        收支單_dgv.ColumnHeadersHeight = 25
        收支單_dgv.AllowUserToAddRows = False

        Call ConnOpen()

        SQL1 = "SELECT 支付單號 AS 收支單號, 申請人, 申請日期, 審核人, 審核日期, 核准圖檔, 簽名編碼 FROM 財務控制表_LANTAVIA 
                WHERE (審核人 NOT LIKE '') AND (審核人 NOT LIKE '作廢%') AND 
                審核日期 BETWEEN '" & Microsoft.VisualBasic.Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" & Microsoft.VisualBasic.Format(結束日期_dtp.Value, "yyyy/MM/dd") & "'
                ORDER BY 審核日期 DESC"
        Call CmdSet_For_DGV()
        da.Fill(ds1)

        收支單_dgv.DataSource = ds1.Tables(0)

        conn.Close()

        收支單_dgv.Columns(0).FillWeight = 160
        收支單_dgv.Columns(1).Visible = False
        收支單_dgv.Columns(2).FillWeight = 100
        收支單_dgv.Columns(3).Visible = False
        收支單_dgv.Columns(4).FillWeight = 100
        收支單_dgv.Columns(5).Visible = False
        收支單_dgv.Columns(6).Visible = False
    End Sub

    ''' <summary>
    ''' Sums the LANTAVIA line amounts per month, account, currency and rate for vouchers approved
    ''' in the picked range, with the tax filter of 全部_ch, 含稅_ch and 非稅_ch. 彙總計算 and the print
    ''' button read the columns by their aliases 日期, 主項, 子項, 子細項, 零用金, 支票, 收入, 支出 and 幣別.
    ''' </summary>
    Private Sub Set_清單2()
        彙總_dgv.DataSource = Nothing
        ds2.Clear()

        彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        彙總_dgv.ColumnHeadersHeight = 25
        彙總_dgv.AllowUserToAddRows = False

        Call ConnOpen()

        ' If no box or more than one box is ticked, no branch runs and SQL2 keeps the text of the
        ' previous query. The untaxed branch treats a NULL 含稅 as untaxed.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_LANTAVIA.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_LANTAVIA.含稅 = 0 OR" &
                " 財務流水帳_LANTAVIA.含稅 IS NULL)"
        End If

        ' LEFT(審核日期, 7) keeps yyyy/MM, so each row covers one month. 匯率 is grouped on, so lines
        ' of one account and currency with different rates stay apart. The WHERE on 審核日期 keeps
        ' only lines of vouchers approved in the range, although the joins are outer.
        SQL1 = "SELECT      LEFT(財務控制表_LANTAVIA.審核日期, 7) AS 日期, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 
                            會計科目.會計科目 AS 子細項, SUM(財務流水帳_LANTAVIA.零用金) AS 零用金, SUM(財務流水帳_LANTAVIA.支票數) 
                            AS 支票, SUM(Cast(財務流水帳_LANTAVIA.收入 AS money)) AS 收入, SUM(Cast(財務流水帳_LANTAVIA.支出 AS money)) AS 支出, 財務流水帳_LANTAVIA.銀行 AS 幣別, 財務流水帳_LANTAVIA.匯率
                FROM        財務控制表_LANTAVIA RIGHT OUTER JOIN
                            財務流水帳_LANTAVIA ON 財務控制表_LANTAVIA.支付單號 = 財務流水帳_LANTAVIA.支付單號 RIGHT OUTER JOIN
                            會計科目 ON 財務流水帳_LANTAVIA.類別 = 會計科目.編號
                WHERE      (財務控制表_LANTAVIA.審核日期 BETWEEN '" & Microsoft.VisualBasic.Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" & Microsoft.VisualBasic.Format(結束日期_dtp.Value, "yyyy/MM/dd") & "') " & SQL2 & "
                GROUP BY    會計科目.第一階, 會計科目.第二階, 會計科目.會計科目, LEFT(會計科目.編號, 7), 
                            LEFT(財務控制表_LANTAVIA.審核日期, 7), 財務流水帳_LANTAVIA.銀行, 財務流水帳_LANTAVIA.匯率
                ORDER BY    幣別, LEFT(財務控制表_LANTAVIA.審核日期, 7), LEFT(會計科目.編號, 7)"
        Call CmdSet_For_DGV()
        da.Fill(ds2)

        彙總_dgv.DataSource = ds2.Tables(0)

        conn.Close()

        彙總_dgv.Columns(0).FillWeight = 100
        彙總_dgv.Columns(1).FillWeight = 140
        彙總_dgv.Columns(2).FillWeight = 140
        彙總_dgv.Columns(3).FillWeight = 140
        彙總_dgv.Columns(4).Visible = False
        彙總_dgv.Columns(5).Visible = False
        彙總_dgv.Columns(6).FillWeight = 100
        彙總_dgv.Columns(7).FillWeight = 100
        彙總_dgv.Columns(8).FillWeight = 100
        彙總_dgv.Columns(9).FillWeight = 100

        For Each 欄 In {4, 5, 6, 7}
            彙總_dgv.Columns(欄).DefaultCellStyle.Format = "#,##0.00"
            彙總_dgv.Columns(欄).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            彙總_dgv.Columns(欄).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        For Each 欄 In {8, 9}
            彙總_dgv.Columns(欄).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            彙總_dgv.Columns(欄).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        For 欄 As Integer = 0 To 7
            彙總_dgv.Columns(欄).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Lays out the detail sheet that the print button writes in columns A to I: the year in A1:B1
    ''' and the title in C1, the column titles on row 2, one line per voucher line from row 3 to N1
    ''' (date, account, purpose, petty cash, cheque, income or cash, expense, running balance, cheque
    ''' date), "以下空白" on N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3. BB then draws
    ''' the lines and sets up the page. Every step acts on Selection, so xlSheet must be active.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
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
    Private Sub BB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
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
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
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
    Private Sub 收支表頁面設定(myExcel As Microsoft.Office.Interop.Excel.Application)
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
    Private Sub Excel字型(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 大小 As Double, 粗體 As Boolean)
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
    Private Sub Excel對齊(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 水平 As Excel.Constants, 換行 As Boolean, 合併 As Boolean)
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
    Private Sub Excel框線(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 範圍 As String, 外框 As Excel.XlBorderWeight, 內線 As Boolean)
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

End Class
