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
        收支單明細格式(myExcel, xlSheet)
    End Sub

    ''' <summary>
    ''' Draws the lines of the detail sheet laid out by AA: a thin grid from the titles to the
    ''' totals, a medium frame round it and a medium line over the totals. It then sets up the page
    ''' (title row repeated, one page wide) and leaves B1 selected.
    ''' </summary>
    Private Sub BB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        收支單框線格式(myExcel, xlSheet)
    End Sub

    ''' <summary>
    ''' Lays out the summary sheet in columns A to I: the year and title on row 1, the column titles
    ''' on row 2, one line per month, account and currency from row 3 to N1 (month, main item, sub
    ''' item, account, petty cash, cheque, income or cash, expense, running balance), "以下空白" on
    ''' N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3, then its lines and page setup.
    ''' </summary>
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        收支單彙總格式(myExcel, xlSheet)
    End Sub

End Class
