' Produces a yearly summary of ledger amounts by account code and a breakdown for month "01",
' loading each into a grid and then reworking the rows into display values and running totals in
' text boxes. Set_清單 turns the three tax checkboxes into filter fragments SQL2–SQL4, composes SQL1
' and hands off to Set_DGV2結束, which runs it into ds2 and formats 主表_dgv. Set_清單1 does the same
' for 月1_dgv through SQL_月份 and ds. SQL1–SQL4 and PA14 are shared fields, so each must be assigned
' before the statement that embeds it is built and run.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the statement already composed in SQL1, so it must be called only after a caller such
    ''' as Set_清單 has set SQL1.
    ''' </summary>
    Private Sub Set_DGV2結束()
        SQL_Module.CmdSet_For_DGV()
        ' Columns are addressed by index in SELECT order: 0 層級, 1 第一階, 2 第二階, 3 主項, 4 子項, 5 子細項, 6
        ' 主項金額, 7 子項金額, 8 細項金額; changing the SELECT list shifts every index below.
        da.Fill(ds2)
        主表_dgv.DataSource = ds2.Tables(0)
        ' The data is already copied into ds2, so the connection can be closed before the grid is
        ' reworked.
        conn.Close()

        主表_dgv.Columns(0).FillWeight = 40
        主表_dgv.Columns(1).Visible = False
        主表_dgv.Columns(2).Visible = False
        主表_dgv.Columns(3).FillWeight = 90
        主表_dgv.Columns(4).FillWeight = 90
        主表_dgv.Columns(5).FillWeight = 150

        主表_dgv.Columns(6).FillWeight = 80
        主表_dgv.Columns(7).FillWeight = 80
        主表_dgv.Columns(8).FillWeight = 80
        主表_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        主表_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        主表_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        主表_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        主表_dgv.Columns(0).ReadOnly = True
        主表_dgv.Columns(1).ReadOnly = True
        主表_dgv.Columns(2).ReadOnly = True
        主表_dgv.Columns(3).ReadOnly = True
        主表_dgv.Columns(4).ReadOnly = True
        主表_dgv.Columns(5).ReadOnly = True
        主表_dgv.Columns(6).ReadOnly = True
        主表_dgv.Columns(7).ReadOnly = True
        主表_dgv.Columns(8).ReadOnly = True
        主表_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        總資本_tb.Text = "0"
        總收入_tb.Text = "0"
        總支出_tb.Text = "0"
        總損益_tb.Text = "0"
        ' Cleans each row for display and accumulates the year totals, in a fixed order: blanks
        ' become 0 before any CLng, and amounts are cleared before they are summed.
        For I = 0 To 主表_dgv.Rows.Count - 1
            ' The FULL OUTER JOINs leave amounts as DBNull where no ledger rows matched;
            ' DBNull.ToString gives "", so these become 0 and later CLng calls do not fail.
            If 主表_dgv.Rows(I).Cells("主項金額").Value.ToString = "" Then
                主表_dgv.Rows(I).Cells("主項金額").Value = 0
            End If
            If 主表_dgv.Rows(I).Cells("子項金額").Value.ToString = "" Then
                主表_dgv.Rows(I).Cells("子項金額").Value = 0
            End If
            If 主表_dgv.Rows(I).Cells("細項金額").Value.ToString = "" Then
                主表_dgv.Rows(I).Cells("細項金額").Value = 0
            End If
            ' QQWW is joined on the first 4 characters of 編號, so every account in a group carries
            ' the same group total; keeping 主項金額 only on level-1 rows (and 子項金額 only on level 2)
            ' shows each total once.
            If 主表_dgv.Rows(I).Cells("層級").Value.ToString <> "1" Then
                主表_dgv.Rows(I).Cells("主項金額").Value = 0
            End If
            If 主表_dgv.Rows(I).Cells("層級").Value.ToString <> "2" Then
                主表_dgv.Rows(I).Cells("子項金額").Value = 0
            End If
            ' The 子項 label stays only on level-2 rows and 子細項 only on level-3 rows; the hidden
            ' 第一階/第二階 columns keep their values for the comparisons below.
            If 主表_dgv.Rows(I).Cells("層級").Value.ToString <> "2" Then
                主表_dgv.Rows(I).Cells("子項").Value = ""
            End If
            If 主表_dgv.Rows(I).Cells("層級").Value.ToString <> "3" Then
                主表_dgv.Rows(I).Cells("子細項").Value = ""
            End If

            ' 上月結存 rows show no amounts in the yearly table, which also keeps them out of the
            ' totals.
            If 主表_dgv.Rows(I).Cells("第一階").Value.ToString = "上月結存" Then
                主表_dgv.Rows(I).Cells("主項金額").Value = 0
                主表_dgv.Rows(I).Cells("子項金額").Value = 0
                主表_dgv.Rows(I).Cells("細項金額").Value = 0
            End If
            ' Row 0 has no predecessor; after it, a 主項 or 子項 label matching the row above is
            ' blanked. This relies on the ORDER BY keeping a group's rows adjacent and compares
            ' the untouched hidden columns, not the already-blanked labels.
            If I <> 0 Then
                If 主表_dgv.Rows(I).Cells("第一階").Value.ToString = 主表_dgv.Rows(I - 1).Cells("第一階").Value.ToString Then
                    主表_dgv.Rows(I).Cells("主項").Value = ""
                End If
                If 主表_dgv.Rows(I).Cells("第二階").Value.ToString = 主表_dgv.Rows(I - 1).Cells("第二階").Value.ToString Then
                    主表_dgv.Rows(I).Cells("子項").Value = ""
                End If
            End If

            ' The SQL computes 收入 minus 支出, so an expense-only row with 支出 500 comes out as -500;
            ' negating it shows 500.
            If 主表_dgv("第一階", I).Value.ToString = "歲出合計" Then
                主表_dgv("主項金額", I).Value = CLng(主表_dgv.Rows(I).Cells("主項金額").Value) * -1
                主表_dgv("子項金額", I).Value = CLng(主表_dgv.Rows(I).Cells("子項金額").Value) * -1
                主表_dgv("細項金額", I).Value = CLng(主表_dgv.Rows(I).Cells("細項金額").Value) * -1
            End If

            ' Running totals live in the text boxes as formatted text and are re-read with CLng on
            ' each row; only level-1 rows still hold a non-zero 主項金額, so each group is counted
            ' once.
            If 主表_dgv.Rows(I).Cells("第一階").Value.ToString = "資本" Then
                總資本_tb.Text = Format(CLng(總資本_tb.Text) + 主表_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
            If 主表_dgv.Rows(I).Cells("第一階").Value.ToString = "歲入合計" Then
                總收入_tb.Text = Format(CLng(總收入_tb.Text) + 主表_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
            ' Because the row was negated above, 總支出 sums positive amounts, and 總損益 after the loop
            ' is income minus expense.
            If 主表_dgv.Rows(I).Cells("第一階").Value.ToString = "歲出合計" Then
                總支出_tb.Text = Format(CLng(總支出_tb.Text) + 主表_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
        Next
        總損益_tb.Text = Format(CLng(總收入_tb.Text) - CLng(總支出_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Set_DGV2開始 runs first, then the filter fragments and SQL1 are set, and Set_DGV2結束 executes
    ''' the query last.
    ''' </summary>
    Private Sub Set_清單()
        Set_DGV2開始()

        ' Only these three checkbox combinations assign SQL2–SQL4; any other combination leaves
        ' the fragments from the previous run in place.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' Each fragment names a different ledger alias: SQL2 goes into the 財務流水帳_1 subquery
            ' (WWEE), SQL3 into _2 (QQWW) and SQL4 into _3 (EERR), so the alias in each string
            ' must match its subquery.
            SQL2 = " AND (財務流水帳_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)"
        End If

        ' Three aggregates sum 零用金 + 支票數 + 收入 − 支出, each multiplied by 匯率, for ledger rows whose
        ' 審核日期 starts with the year text (quotes doubled before embedding). EERR groups by the
        ' full 類別, QQWW by its first 4 characters and WWEE by its first 7, and each joins 會計科目.編號
        ' on the same prefix length. Rows sort by the first character of 編號 descending, then 編號.
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, 
                            WWEE.子項金額, EERR.細項金額
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_3.類別 AS 細項, SUM(財務流水帳_3.零用金 * (財務流水帳_3.匯率)) + SUM(財務流水帳_3.支票數 * (財務流水帳_3.匯率)) + 
                                       SUM(Cast(財務流水帳_3.收入 AS money) * (財務流水帳_3.匯率)) - SUM(Cast(財務流水帳_3.支出 AS money) * (財務流水帳_3.匯率)) AS 細項金額
                                FROM   財務流水帳 AS 財務流水帳_3 INNER JOIN 財務控制表 AS 財務控制表_3 ON 財務流水帳_3.支付單號 = 財務控制表_3.支付單號
                                WHERE (LEFT(財務控制表_3.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL4 & "
                                GROUP BY    財務流水帳_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_2.類別, 4) AS 主碼, SUM(財務流水帳_2.零用金 * (財務流水帳_2.匯率)) + SUM(財務流水帳_2.支票數 * (財務流水帳_2.匯率)) + 
                                       SUM(Cast(財務流水帳_2.收入 AS money) * (財務流水帳_2.匯率)) - SUM(Cast(財務流水帳_2.支出 AS money) * (財務流水帳_2.匯率)) AS 主項金額
                                FROM   財務流水帳 AS 財務流水帳_2 INNER JOIN 財務控制表 AS 財務控制表_2 ON 財務流水帳_2.支付單號 = 財務控制表_2.支付單號
                                WHERE (LEFT(財務控制表_2.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL3 & "
                                GROUP BY    LEFT(財務流水帳_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_1.類別, 7) AS 子碼, SUM(財務流水帳_1.零用金 * (財務流水帳_1.匯率)) + SUM(財務流水帳_1.支票數 * (財務流水帳_1.匯率)) + 
                                       SUM(Cast(財務流水帳_1.收入 AS money) * (財務流水帳_1.匯率)) - SUM(Cast(財務流水帳_1.支出 AS money) * (財務流水帳_1.匯率)) AS 子項金額
                                FROM   財務流水帳 AS 財務流水帳_1 INNER JOIN 財務控制表 AS 財務控制表_1 ON 財務流水帳_1.支付單號 = 財務控制表_1.支付單號
                                WHERE (LEFT(財務控制表_1.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL2 & "
                                GROUP BY    LEFT(財務流水帳_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示 = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
        ' Runs SQL1 and formats the result; it also closes conn.
        Set_DGV2結束()
    End Sub

    ''' <summary>
    ''' Same shape as the yearly query, except 審核日期 is matched on its first 7 characters against the
    ''' year text, a slash and PA14. Each subquery also joins 會計科目 with 顯示 = 1, so hidden accounts
    ''' do not feed group totals. An extra column 金額 (index 9) starts as a copy of 細項金額 and is
    ''' overwritten later. Only SQL1 is written here, so PA14 and SQL2–SQL4 must already be set.
    ''' </summary>
    Private Sub SQL_月份()
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, WWEE.子項金額, 
                            EERR.細項金額, EERR.細項金額 AS [金額]
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_3.類別 AS 細項, SUM(財務流水帳_3.零用金 * (財務流水帳_3.匯率)) + SUM(財務流水帳_3.支票數 * (財務流水帳_3.匯率)) + 
                                       SUM(Cast(財務流水帳_3.收入 AS money) * (財務流水帳_3.匯率)) - SUM(Cast(財務流水帳_3.支出 AS money) * (財務流水帳_3.匯率)) AS 細項金額
                                FROM   財務流水帳 AS 財務流水帳_3 INNER JOIN 財務控制表 AS 財務控制表_3 ON 財務流水帳_3.支付單號 = 財務控制表_3.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_3 ON 財務流水帳_3.類別 = 會計科目_3.編號
                                WHERE (LEFT(財務控制表_3.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_3.顯示 = 1) " & SQL4 & " 
                                GROUP BY    財務流水帳_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_2.類別, 4) AS 主碼, SUM(財務流水帳_2.零用金 * (財務流水帳_2.匯率)) + SUM(財務流水帳_2.支票數 * (財務流水帳_2.匯率)) + 
                                       SUM(Cast(財務流水帳_2.收入 AS money) * (財務流水帳_2.匯率)) - SUM(Cast(財務流水帳_2.支出 AS money) * (財務流水帳_2.匯率)) AS 主項金額
                                FROM   財務流水帳 AS 財務流水帳_2 INNER JOIN 財務控制表 AS 財務控制表_2 ON 財務流水帳_2.支付單號 = 財務控制表_2.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_2 ON 財務流水帳_2.類別 = 會計科目_2.編號
                                WHERE (LEFT(財務控制表_2.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_2.顯示 = 1) " & SQL3 & "
                                GROUP BY    LEFT(財務流水帳_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_1.類別, 7) AS 子碼, SUM(財務流水帳_1.零用金 * (財務流水帳_1.匯率)) + SUM(財務流水帳_1.支票數 * (財務流水帳_1.匯率)) + 
                                       SUM(Cast(財務流水帳_1.收入 AS money) * (財務流水帳_1.匯率)) - SUM(Cast(財務流水帳_1.支出 AS money) * (財務流水帳_1.匯率)) AS 子項金額
                                FROM   財務流水帳 AS 財務流水帳_1 INNER JOIN 財務控制表 AS 財務控制表_1 ON 財務流水帳_1.支付單號 = 財務控制表_1.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_1 ON 財務流水帳_1.類別 = 會計科目_1.編號
                                WHERE (LEFT(財務控制表_1.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_1.顯示 = 1) " & SQL2 & "
                                GROUP BY    LEFT(財務流水帳_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示 = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
    End Sub

    ''' <summary>
    ''' Builds the month-01 grid. After loading, only columns 0 and 9 stay visible; the hidden
    ''' columns still feed the per-row logic.
    ''' </summary>
    Private Sub Set_清單1()
        月1_dgv.DataSource = Nothing
        ' Fill adds rows to ds, so the rows from an earlier run are cleared first.
        ds.Clear()
        月1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月1_dgv.ColumnHeadersHeight = 50
        月1_dgv.AllowUserToAddRows = False
        月1_dgv.RowTemplate.Height = DD
        ' Opens the connection that is closed right after the fill; the checkbox handling below
        ' repeats Set_清單's rule, including keeping old fragments for other combinations.
        ConnOpen()
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)"
        End If
        ' PA14 is concatenated into SQL1 by SQL_月份, so it must be assigned before that call.
        PA14 = "01"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds)
        月1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        月1_dgv.Columns(0).FillWeight = 20
        月1_dgv.Columns(1).Visible = False
        月1_dgv.Columns(2).Visible = False
        月1_dgv.Columns(3).Visible = False
        月1_dgv.Columns(4).Visible = False
        月1_dgv.Columns(5).Visible = False
        月1_dgv.Columns(6).Visible = False
        月1_dgv.Columns(7).Visible = False
        月1_dgv.Columns(8).Visible = False
        月1_dgv.Columns(9).FillWeight = 75
        月1_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月1_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月1_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        月1_dgv.Columns(9).ReadOnly = True
        月1_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        資本1_tb.Text = "0"
        收入1_tb.Text = "0"
        支出1_tb.Text = "0"
        月結1_tb.Text = "0"
        結存1_tb.Text = "0"
        損益_tb1.Text = "0"
        ' Per row, blanks become 0, amounts are cleared by level, a single 金額 is chosen, and
        ' totals are accumulated.
        For I = 0 To 月1_dgv.Rows.Count - 1

            ' DBNull cells from unmatched joins read as "" and become 0 here.
            If 月1_dgv.Rows(I).Cells("主項金額").Value.ToString = "" Then
                月1_dgv.Rows(I).Cells("主項金額").Value = 0
            End If
            If 月1_dgv.Rows(I).Cells("子項金額").Value.ToString = "" Then
                月1_dgv.Rows(I).Cells("子項金額").Value = 0
            End If
            If 月1_dgv.Rows(I).Cells("細項金額").Value.ToString = "" Then
                月1_dgv.Rows(I).Cells("細項金額").Value = 0
            End If
            ' As in the yearly table, 主項金額 is kept only on level 1 and 子項金額 only on level 2; 細項金額
            ' is not cleared by level.
            If 月1_dgv.Rows(I).Cells("層級").Value.ToString <> "1" Then
                月1_dgv.Rows(I).Cells("主項金額").Value = 0
            End If
            If 月1_dgv.Rows(I).Cells("層級").Value.ToString <> "2" Then
                月1_dgv.Rows(I).Cells("子項金額").Value = 0
            End If

            ' 金額 takes the first non-zero of 主項金額, 子項金額 and 細項金額. A level-2 row with 子項金額 1,000
            ' and 細項金額 0 shows 1,000; a level-1 row whose group total is 0 but with its own 細項金額
            ' shows that detail amount.
            If 月1_dgv.Rows(I).Cells("主項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(I).Cells("金額").Value = 月1_dgv.Rows(I).Cells("主項金額").Value
            ElseIf 月1_dgv.Rows(I).Cells("子項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(I).Cells("金額").Value = 月1_dgv.Rows(I).Cells("子項金額").Value
            ElseIf 月1_dgv.Rows(I).Cells("細項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(I).Cells("金額").Value = 月1_dgv.Rows(I).Cells("細項金額").Value
            Else
                月1_dgv.Rows(I).Cells("金額").Value = 0
            End If

            ' Only 金額 is negated here, so 主項金額 on expense rows stays negative for the totals
            ' below.
            If 月1_dgv("第一階", I).Value.ToString = "歲出合計" Then
                月1_dgv("金額", I).Value = CLng(月1_dgv.Rows(I).Cells("金額").Value) * -1
            End If

            If 月1_dgv.Rows(I).Cells("第一階").Value.ToString = "資本" Then
                資本1_tb.Text = Format(CLng(資本1_tb.Text) + 月1_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
            If 月1_dgv.Rows(I).Cells("第一階").Value.ToString = "歲入合計" Then
                收入1_tb.Text = Format(CLng(收入1_tb.Text) + 月1_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
            ' 支出1 therefore sums negative values, and the sign is flipped after the loop to make
            ' it positive.
            If 月1_dgv.Rows(I).Cells("第一階").Value.ToString = "歲出合計" Then
                支出1_tb.Text = Format(CLng(支出1_tb.Text) + 月1_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
            ' Unlike the yearly table, 上月結存 is kept here and summed into 結存1. After the loop, 月結1
            ' = 結存 + 資本 + 收入 − 支出 and 損益 = 收入 − 支出; for example 100 + 50 + 300 − 200 = 250, with
            ' 損益 100.
            If 月1_dgv.Rows(I).Cells("第一階").Value.ToString = "上月結存" Then
                結存1_tb.Text = Format(CLng(結存1_tb.Text) + 月1_dgv.Rows(I).Cells("主項金額").Value, "#,##0")
            End If
        Next
        支出1_tb.Text = Format(CLng(支出1_tb.Text) * -1, "#,##0")
        月結1_tb.Text = Format(CLng(結存1_tb.Text) + CLng(資本1_tb.Text) + CLng(收入1_tb.Text) - CLng(支出1_tb.Text), "#,##0")
        損益_tb1.Text = Format(CLng(收入1_tb.Text) - CLng(支出1_tb.Text), "#,##0")
    End Sub

End Class
