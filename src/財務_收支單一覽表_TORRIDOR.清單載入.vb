' Loads three grids of a finance form from the database and formats them: a list of approved
' payment/receipt slips, a monthly summary grouped by account and currency, and the line items of
' one slip with per-currency totals. Each loader follows the same order: detach the grid, clear
' its DataSet, open the connection, put the query text into the shared SQL1, call CmdSet_For_DGV,
' fill with da, bind, close, then style columns by position. SQL1 and the tax filter SQL2 are
' class-level strings shared by all three methods, so each method must assign them before
' CmdSet_For_DGV runs.
Partial Public Class 財務_收支單一覽表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills 收支單_dgv with slips whose 審核人 is neither blank nor starts with 作廢, within the date
    ''' pickers' range, newest 審核日期 first.
    ''' </summary>
    Private Sub Set_清單1()
        收支單_dgv.DataSource = Nothing
        ' The grid is unbound and the DataSet emptied first so that Fill below does not add rows
        ' on top of the previous query's results.
        ds1.Clear()

        收支單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        收支單_dgv.ColumnHeadersHeight = 25
        收支單_dgv.AllowUserToAddRows = False

        ' ConnOpen, SQL1, CmdSet_For_DGV and da.Fill must stay in this order; the query text has
        ' to be in SQL1 before CmdSet_For_DGV is called.
        Call ConnOpen()

        ' Dates are sent as yyyy/MM/dd strings, so BETWEEN compares 審核日期 as text and both end days
        ' are included.
        SQL1 = "SELECT 支付單號 AS 收支單號, 申請人, 申請日期, 審核人, 審核日期, 核准圖檔,  簽名編碼 FROM 財務控制表 
                WHERE (審核人 NOT LIKE '') AND (審核人 NOT LIKE '作廢%') AND 
                審核日期 BETWEEN '" & Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束日期_dtp.Value, "yyyy/MM/dd") & "'
                ORDER BY 審核日期 DESC"
        Call CmdSet_For_DGV()
        ' Column indices used below follow the SELECT order: 0 收支單號, 1 申請人, 2 申請日期, 3 審核人, 4 審核日期,
        ' 5 核准圖檔, 6 簽名編碼.
        da.Fill(ds1)

        收支單_dgv.DataSource = ds1.Tables(0)

        ' The grid keeps showing the filled DataTable after the connection is closed, so closing
        ' here does not clear the display.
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
    ''' Fills 彙總_dgv with sums of 零用金, 支票, 收入 and 支出 per month, account level and currency/rate,
    ''' limited to the date range and the tax checkboxes.
    ''' </summary>
    Private Sub Set_清單2()
        彙總_dgv.DataSource = Nothing
        ds2.Clear()

        彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        彙總_dgv.ColumnHeadersHeight = 25
        彙總_dgv.AllowUserToAddRows = False

        ' The SQL2 filter built next depends on the tax checkboxes, and Set_費用清單 builds it the
        ' same way.
        Call ConnOpen()

        ' Only these three exact checkbox combinations assign SQL2; any other combination leaves
        ' the filter from the previous call in place.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' NULL is grouped with 0 here, so rows with no 含稅 value count as untaxed.
            SQL2 = " AND (財務流水帳.含稅 = 0 OR" &
                " 財務流水帳.含稅 IS NULL)"
        End If

        ' LEFT(審核日期, 7) keeps the year/month prefix of a yyyy/MM/dd value. The WHERE on 財務控制表.審核日期
        ' drops rows where the outer joins found no control record, because BETWEEN on NULL is not
        ' true. LEFT(會計科目.編號, 7) is in GROUP BY so it can be used in ORDER BY.
        SQL1 = "SELECT      LEFT(財務控制表.審核日期, 7) AS 日期, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 
                            會計科目.會計科目 AS 子細項, SUM(財務流水帳.零用金) AS 零用金, SUM(財務流水帳.支票數) 
                            AS 支票, SUM(Cast(財務流水帳.收入 AS money)) AS 收入, SUM(Cast(財務流水帳.支出 AS money)) AS 支出, 財務流水帳.銀行 AS 幣別, 財務流水帳.匯率
                FROM        財務控制表 RIGHT OUTER JOIN
                            財務流水帳 ON 財務控制表.支付單號 = 財務流水帳.支付單號 RIGHT OUTER JOIN
                            會計科目 ON 財務流水帳.類別 = 會計科目.編號
                WHERE      (財務控制表.審核日期 BETWEEN '" & Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束日期_dtp.Value, "yyyy/MM/dd") & "') " & SQL2 & "
                GROUP BY    會計科目.第一階, 會計科目.第二階, 會計科目.會計科目, LEFT(會計科目.編號, 7), 
                            LEFT(財務控制表.審核日期, 7), 財務流水帳.銀行, 財務流水帳.匯率
                ORDER BY    幣別, LEFT(財務控制表.審核日期, 7), LEFT(會計科目.編號, 7)"
        Call CmdSet_For_DGV()
        ' Result columns: 0 日期, 1 主項, 2 子項, 3 子細項, 4 零用金, 5 支票, 6 收入, 7 支出, 8 幣別, 9 匯率. Columns 4
        ' and 5 are hidden below but are still formatted.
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

        彙總_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"

        彙總_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        彙總_dgv.Columns(0).ReadOnly = True
        彙總_dgv.Columns(1).ReadOnly = True
        彙總_dgv.Columns(2).ReadOnly = True
        彙總_dgv.Columns(3).ReadOnly = True
        彙總_dgv.Columns(4).ReadOnly = True
        彙總_dgv.Columns(5).ReadOnly = True
        彙總_dgv.Columns(6).ReadOnly = True
        彙總_dgv.Columns(7).ReadOnly = True

    End Sub

    ''' <summary>
    ''' Loads the line items of the slip number in 收支單號_tb into 明細_dgv, then totals 收入, 支出, 零用金 and
    ''' 支票 for four currencies in the 1 to 4 text boxes.
    ''' </summary>
    Private Sub Set_費用清單()
        明細_dgv.DataSource = Nothing
        ' Clearing ds before Fill also stops old rows from being counted in the totals loop below.
        ds.Clear()

        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35

        Call ConnOpen()

        ' This tax filter logic matches Set_清單2; unmatched checkbox combinations keep the earlier
        ' SQL2.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳.含稅 = 0 OR" &
                " 財務流水帳.含稅 IS NULL)"
        End If

        ' Single quotes in the slip number are doubled, but the value is matched with LIKE, so %
        ' or _ typed in the box still act as wildcards. The aliases 幣別, 收入, 支出, 零用金, 支票 and 匯率 are
        ' the names the totals loop reads cells by.
        SQL1 = "SELECT      財務流水帳.支付單號, 財務流水帳.項次, 會計科目.會計科目, 財務流水帳.明細 AS 用途, 
                            Cast(財務流水帳.零用金 AS money) AS 零用金, Cast(財務流水帳.支票數 AS money) AS 支票, Cast(財務流水帳.收入 AS money) AS 收入, 
                            Cast(財務流水帳.支出 AS money) AS 支出, 財務流水帳.備註 AS 票期, 財務流水帳.匯率, 財務流水帳.銀行 AS 幣別, 財務流水帳.類別, 
                            財務流水帳.流水號, 財務流水帳.含稅
                FROM        財務流水帳 INNER JOIN
                            會計科目 ON 財務流水帳.類別 = 會計科目.編號
                WHERE      (財務流水帳.支付單號 LIKE '" & Replace(收支單號_tb.Text, "'", "''") & "') " & SQL2 & "
                ORDER BY    財務流水帳.項次"
        Call CmdSet_For_DGV()
        da.Fill(ds)

        明細_dgv.DataSource = ds.Tables(0)

        ' Column 13 (含稅) stays visible while 0 支付單號, 4 零用金, 5 支票, 11 類別 and 12 流水號 are hidden.
        ' Only columns 1, 2, 9 and 10 are made read-only.
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 250
        明細_dgv.Columns(3).FillWeight = 400
        明細_dgv.Columns(4).Visible = False
        明細_dgv.Columns(5).Visible = False
        明細_dgv.Columns(6).FillWeight = 165
        明細_dgv.Columns(7).FillWeight = 165
        明細_dgv.Columns(8).FillWeight = 150
        明細_dgv.Columns(9).FillWeight = 130
        明細_dgv.Columns(10).FillWeight = 140
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).FillWeight = 80

        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(2).ReadOnly = True
        明細_dgv.Columns(9).ReadOnly = True
        明細_dgv.Columns(10).ReadOnly = True

        明細_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"

        明細_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        現1_tb.Text = "0.00"
        出1_tb.Text = "0.00"
        合1_tb.Text = "0.00"
        零1_tb.Text = "0.00"
        支1_tb.Text = "0.00"

        零2_tb.Text = "0.00"
        支2_tb.Text = "0.00"
        現2_tb.Text = "0.00"
        出2_tb.Text = "0.00"
        合2_tb.Text = "0.00"

        零3_tb.Text = "0.00"
        支3_tb.Text = "0.00"
        現3_tb.Text = "0.00"
        出3_tb.Text = "0.00"
        合3_tb.Text = "0.00"

        零4_tb.Text = "0.00"
        支4_tb.Text = "0.00"
        現4_tb.Text = "0.00"
        出4_tb.Text = "0.00"
        合4_tb.Text = "0.00"

        ' The boxes were reset to "0.00" just above, so each total starts from 0. Totals are kept
        ' as plain numeric text during the loop and formatted with thousands separators only at
        ' the end, because Val stops at a comma and would read "1,234.00" as 1. Because
        ' AllowUserToAddRows is False, there is no empty new row to count.
        For x1 = 0 To 明細_dgv.Rows.Count - 1
            ' Only 台幣現金 rows are multiplied by 匯率. For example, 收入 200 at 匯率 1 adds 200 to 現1_tb,
            ' and the same row at 匯率 2 would add 400.
            If 明細_dgv.Rows(x1).Cells("幣別").Value = "台幣現金" Then
                現1_tb.Text = Val(現1_tb.Text) + 明細_dgv.Rows(x1).Cells("收入").Value * 明細_dgv.Rows(x1).Cells("匯率").Value
                出1_tb.Text = Val(出1_tb.Text) + 明細_dgv.Rows(x1).Cells("支出").Value * 明細_dgv.Rows(x1).Cells("匯率").Value
                零1_tb.Text = Val(零1_tb.Text) + 明細_dgv.Rows(x1).Cells("零用金").Value * 明細_dgv.Rows(x1).Cells("匯率").Value
                支1_tb.Text = Val(支1_tb.Text) + 明細_dgv.Rows(x1).Cells("支票").Value * 明細_dgv.Rows(x1).Cells("匯率").Value
            End If
            ' 人民幣現金, 美金 and 印尼盾 are summed at face value with no rate applied; any other 幣別 value
            ' is left out of every total.
            If 明細_dgv.Rows(x1).Cells("幣別").Value = "人民幣現金" Then
                現2_tb.Text = Val(現2_tb.Text) + 明細_dgv.Rows(x1).Cells("收入").Value
                出2_tb.Text = Val(出2_tb.Text) + 明細_dgv.Rows(x1).Cells("支出").Value
                零2_tb.Text = Val(零2_tb.Text) + 明細_dgv.Rows(x1).Cells("零用金").Value
                支2_tb.Text = Val(支2_tb.Text) + 明細_dgv.Rows(x1).Cells("支票").Value
            End If
            If 明細_dgv.Rows(x1).Cells("幣別").Value = "美金" Then
                現3_tb.Text = Val(現3_tb.Text) + 明細_dgv.Rows(x1).Cells("收入").Value
                出3_tb.Text = Val(出3_tb.Text) + 明細_dgv.Rows(x1).Cells("支出").Value
                零3_tb.Text = Val(零3_tb.Text) + 明細_dgv.Rows(x1).Cells("零用金").Value
                支3_tb.Text = Val(支3_tb.Text) + 明細_dgv.Rows(x1).Cells("支票").Value
            End If
            If 明細_dgv.Rows(x1).Cells("幣別").Value = "印尼盾" Then
                現4_tb.Text = Val(現4_tb.Text) + 明細_dgv.Rows(x1).Cells("收入").Value
                出4_tb.Text = Val(出4_tb.Text) + 明細_dgv.Rows(x1).Cells("支出").Value
                零4_tb.Text = Val(零4_tb.Text) + 明細_dgv.Rows(x1).Cells("零用金").Value
                支4_tb.Text = Val(支4_tb.Text) + 明細_dgv.Rows(x1).Cells("支票").Value
            End If
        Next

        合1_tb.Text = Val(零1_tb.Text) + Val(現1_tb.Text) - Val(出1_tb.Text)
        合2_tb.Text = Val(零2_tb.Text) + Val(現2_tb.Text) - Val(出2_tb.Text)
        合3_tb.Text = Val(零3_tb.Text) + Val(現3_tb.Text) - Val(出3_tb.Text)
        合4_tb.Text = Val(零4_tb.Text) + Val(現4_tb.Text) - Val(出4_tb.Text)

        ' The net total is 零用金 plus 收入 minus 支出, with 支票 left out. For example, 500 + 200 − 800 =
        ' −100 turns 合1_tb red. CLng rounds first, so −0.4 becomes 0 and stays black.
        If CLng(合1_tb.Text) < 0 Then
            合1_tb.ForeColor = Color.Red
        Else
            合1_tb.ForeColor = Color.Black
        End If
        ' Same sign check and colouring as for 合1_tb, for the 人民幣現金 total.
        If CLng(合2_tb.Text) < 0 Then
            合2_tb.ForeColor = Color.Red
        Else
            合2_tb.ForeColor = Color.Black
        End If
        ' Same sign check and colouring as for 合1_tb, for the 美金 total.
        If CLng(合3_tb.Text) < 0 Then
            合3_tb.ForeColor = Color.Red
        Else
            合3_tb.ForeColor = Color.Black
        End If
        ' Same sign check and colouring as for 合1_tb, for the 印尼盾 total; the text boxes are
        ' formatted only after this, so CLng still reads plain numbers.
        If CLng(合4_tb.Text) < 0 Then
            合4_tb.ForeColor = Color.Red
        Else
            合4_tb.ForeColor = Color.Black
        End If

        現1_tb.Text = Format(Val(現1_tb.Text), "#,##0.00")
        出1_tb.Text = Format(Val(出1_tb.Text), "#,##0.00")
        合1_tb.Text = Format(Val(合1_tb.Text), "#,##0.00")
        零1_tb.Text = Format(Val(零1_tb.Text), "#,##0.00")
        支1_tb.Text = Format(Val(支1_tb.Text), "#,##0.00")
        零2_tb.Text = Format(Val(零2_tb.Text), "#,##0.00")
        支2_tb.Text = Format(Val(支2_tb.Text), "#,##0.00")
        現2_tb.Text = Format(Val(現2_tb.Text), "#,##0.00")
        出2_tb.Text = Format(Val(出2_tb.Text), "#,##0.00")
        合2_tb.Text = Format(Val(合2_tb.Text), "#,##0.00")
        零3_tb.Text = Format(Val(零3_tb.Text), "#,##0.00")
        支3_tb.Text = Format(Val(支3_tb.Text), "#,##0.00")
        現3_tb.Text = Format(Val(現3_tb.Text), "#,##0.00")
        出3_tb.Text = Format(Val(出3_tb.Text), "#,##0.00")
        合3_tb.Text = Format(Val(合3_tb.Text), "#,##0.00")
        零4_tb.Text = Format(Val(零4_tb.Text), "#,##0.00")
        支4_tb.Text = Format(Val(支4_tb.Text), "#,##0.00")
        現4_tb.Text = Format(Val(現4_tb.Text), "#,##0.00")
        出4_tb.Text = Format(Val(出4_tb.Text), "#,##0.00")
        合4_tb.Text = Format(Val(合4_tb.Text), "#,##0.00")

    End Sub

End Class
