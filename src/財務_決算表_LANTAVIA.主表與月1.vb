' Builds a year-wide settlement table and a one-month table by assembling SQL text in SQL1,
' filling a dataset, binding it to a grid and then correcting and totalling the rows in memory.
' Both queries join the chart of accounts to three ledger aggregates grouped by the first 4
' characters, the first 7 characters and the full account code, so each account row can carry a
' main, sub and detail amount. The tax checkboxes must set SQL2–SQL4 before the SQL text is built.
' The connection is closed right after each fill, so the row loops change only the bound tables,
' and the running totals live as formatted text in the total textboxes.
Imports System.Data.SqlClient
Imports CefSharp.WinForms
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

#Region "功能"

    ''' <summary>
    ''' Post-processes the year query for 主表_dgv and fills 總資本, 總收入, 總支出 and 總損益; Set_清單 assigns
    ''' SQL1 and the tax fragments before calling it.
    ''' </summary>
    Private Sub Set_DGV2結束()
        '清單
        Call CmdSet_For_DGV()
        ' The fill happens before the grid is bound, so the column indexes below assume SQL1's
        ' column order: 層級, 第一階, 第二階, 主項, 子項, 子細項, 主項金額, 子項金額, 細項金額.
        da.Fill(ds2)
        主表_dgv.DataSource = ds2.Tables(0)

        ' Everything after this line works on the filled table in memory, so the connection is not
        ' needed for the row pass.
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

        '欄位靠右對齊
        主表_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    '資料靠右對齊
        主表_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight   '欄位標題靠右對齊
        主表_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    '資料靠右對齊
        主表_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight   '欄位標題靠右對齊
        主表_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    '資料靠右對齊
        主表_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight   '欄位標題靠右對齊

        '以下是欄位不能更動
        主表_dgv.Columns(0).ReadOnly = True
        主表_dgv.Columns(1).ReadOnly = True
        主表_dgv.Columns(2).ReadOnly = True
        主表_dgv.Columns(3).ReadOnly = True
        主表_dgv.Columns(4).ReadOnly = True
        主表_dgv.Columns(5).ReadOnly = True
        主表_dgv.Columns(6).ReadOnly = True
        主表_dgv.Columns(7).ReadOnly = True
        主表_dgv.Columns(8).ReadOnly = True

        總資本_tb.Text = "0"
        總收入_tb.Text = "0"
        總支出_tb.Text = "0"
        總損益_tb.Text = "0"


        'DATA清單計算
        For R As Integer = 0 To 主表_dgv.Rows.Count - 1 Step +1

            ' DBNull.ToString returns an empty string, so amounts the full outer joins left NULL
            ' become 0 here; the CLng calls further down depend on this.
            If 主表_dgv.Rows(R).Cells("主項金額").Value.ToString = "" Then
                主表_dgv.Rows(R).Cells("主項金額").Value = 0
            End If

            If 主表_dgv.Rows(R).Cells("子項金額").Value.ToString = "" Then
                主表_dgv.Rows(R).Cells("子項金額").Value = 0
            End If

            If 主表_dgv.Rows(R).Cells("細項金額").Value.ToString = "" Then
                主表_dgv.Rows(R).Cells("細項金額").Value = 0
            End If

            ' Only level-1 rows keep a main amount. Because of this, the totals below, which read
            ' 主項金額, count each main account once and ignore the detail rows that share its
            ' 4-character code.
            If 主表_dgv.Rows(R).Cells("層級").Value.ToString <> "1" Then
                主表_dgv.Rows(R).Cells("主項金額").Value = 0
            End If

            ' A row shows a sub amount and sub label only at level 2, and a detail label only at
            ' level 3, so each amount appears on the row of its own level.
            If 主表_dgv.Rows(R).Cells("層級").Value.ToString <> "2" Then
                主表_dgv.Rows(R).Cells("子項金額").Value = 0
                主表_dgv.Rows(R).Cells("子項").Value = ""
            End If

            If 主表_dgv.Rows(R).Cells("層級").Value.ToString <> "3" Then
                主表_dgv.Rows(R).Cells("子細項").Value = ""
            End If

            ' Brought-forward rows are shown with zero amounts in the annual table and therefore
            ' add nothing to any total.
            If 主表_dgv.Rows(R).Cells("第一階").Value.ToString = "上月結存" Then
                主表_dgv.Rows(R).Cells("主項金額").Value = 0
                主表_dgv.Rows(R).Cells("子項金額").Value = 0
                主表_dgv.Rows(R).Cells("細項金額").Value = 0
            End If

            If R = 0 Then

            Else

                ' Rows arrive ordered by account code, so a group's rows are consecutive; the
                ' repeated label is blanked to show it once. The comparison uses the hidden
                ' 第一階/第二階 columns, which stay intact, so blanking 主項 on one row does not affect
                ' the check on the next.
                If 主表_dgv.Rows(R).Cells("第一階").Value.ToString = 主表_dgv.Rows(R - 1).Cells("第一階").Value.ToString Then
                    主表_dgv.Rows(R).Cells("主項").Value = ""
                End If

                If 主表_dgv.Rows(R).Cells("第二階").Value.ToString = 主表_dgv.Rows(R - 1).Cells("第二階").Value.ToString Then
                    主表_dgv.Rows(R).Cells("子項").Value = ""
                End If

            End If

            ' Expenditure amounts come out of SQL as income minus spending, so they are normally
            ' negative; flipping the sign shows them as positive. CLng also rounds the money value
            ' to a whole number.
            If 主表_dgv.Item("第一階", R).Value.ToString = "歲出合計" Then
                主表_dgv.Item("主項金額", R).Value = CLng(主表_dgv.Rows(R).Cells("主項金額").Value) * -1
                主表_dgv.Item("子項金額", R).Value = CLng(主表_dgv.Rows(R).Cells("子項金額").Value) * -1
                主表_dgv.Item("細項金額", R).Value = CLng(主表_dgv.Rows(R).Cells("細項金額").Value) * -1
            End If

            ' The running total is re-parsed from the textbox text on each row and written back
            ' formatted with thousands separators.
            If 主表_dgv.Rows(R).Cells("第一階").Value.ToString = "資本" Then
                總資本_tb.Text = Format(CLng(總資本_tb.Text) + 主表_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

            If 主表_dgv.Rows(R).Cells("第一階").Value.ToString = "歲入合計" Then
                總收入_tb.Text = Format(CLng(總收入_tb.Text) + 主表_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

            ' This sums the already negated expenditure values, so the profit line after the loop
            ' is income minus a positive expense, for example 1,200 − 500 = 700.
            If 主表_dgv.Rows(R).Cells("第一階").Value.ToString = "歲出合計" Then
                總支出_tb.Text = Format(CLng(總支出_tb.Text) + 主表_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

        Next

        總損益_tb.Text = Format(CLng(總收入_tb.Text) - CLng(總支出_tb.Text), "#,##0")

    End Sub

    '清單1
    Private Sub Set_清單()
        Call Set_DGV2開始()
        ' Only these three exact checkbox combinations assign the fragments; any other combination
        ' leaves SQL2–SQL4 with whatever values they held before.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"
        End If
        ' Each subquery nets petty cash, cheques, income and spending, all multiplied by the
        ' exchange rate, for ledger rows whose audit date begins with the selected year. Quotes in
        ' the year text are doubled before it is embedded. The outer WHERE drops aggregate rows
        ' that match no account, because their 顯示_ISC is NULL.
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, 
                            WWEE.子項金額, EERR.細項金額
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_LANTAVIA_3.類別 AS 細項, SUM(財務流水帳_LANTAVIA_3.零用金 * (財務流水帳_LANTAVIA_3.匯率)) + SUM(財務流水帳_LANTAVIA_3.支票數 * (財務流水帳_LANTAVIA_3.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_3.收入 AS money) * (財務流水帳_LANTAVIA_3.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_3.支出 AS money) * (財務流水帳_LANTAVIA_3.匯率)) AS 細項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_3 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_3 ON 財務流水帳_LANTAVIA_3.支付單號 = 財務控制表_LANTAVIA_3.支付單號
                                WHERE (LEFT(財務控制表_LANTAVIA_3.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL4 & "
                                GROUP BY    財務流水帳_LANTAVIA_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_2.類別, 4) AS 主碼, SUM(財務流水帳_LANTAVIA_2.零用金 * (財務流水帳_LANTAVIA_2.匯率)) + SUM(財務流水帳_LANTAVIA_2.支票數 * (財務流水帳_LANTAVIA_2.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_2.收入 AS money) * (財務流水帳_LANTAVIA_2.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_2.支出 AS money) * (財務流水帳_LANTAVIA_2.匯率)) AS 主項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_2 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_2 ON 財務流水帳_LANTAVIA_2.支付單號 = 財務控制表_LANTAVIA_2.支付單號
                                WHERE (LEFT(財務控制表_LANTAVIA_2.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL3 & "
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_1.類別, 7) AS 子碼, SUM(財務流水帳_LANTAVIA_1.零用金 * (財務流水帳_LANTAVIA_1.匯率)) + SUM(財務流水帳_LANTAVIA_1.支票數 * (財務流水帳_LANTAVIA_1.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_1.收入 AS money) * (財務流水帳_LANTAVIA_1.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_1.支出 AS money) * (財務流水帳_LANTAVIA_1.匯率)) AS 子項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_1 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_1 ON 財務流水帳_LANTAVIA_1.支付單號 = 財務控制表_LANTAVIA_1.支付單號
                                WHERE (LEFT(財務控制表_LANTAVIA_1.審核日期,4) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "') " & SQL2 & "
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示_ISC = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
        ' The SQL text has to be complete before this call, because the fill happens inside it.
        Call Set_DGV2結束()


    End Sub

    '月份
    Private Sub SQL_月份()
        ' Same shape as the annual query, but it matches the first 7 characters of the audit date
        ' against the year, a slash and PA14. Each subquery also joins 會計科目 and requires 顯示_ISC =
        ' 1, so amounts posted to hidden accounts are left out of the main and sub sums. 金額 is a
        ' copy column that Set_清單1 overwrites. The caller must set PA14 and SQL2–SQL4 first.
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, WWEE.子項金額, 
                            EERR.細項金額, EERR.細項金額 AS [金額]
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_LANTAVIA_3.類別 AS 細項, SUM(財務流水帳_LANTAVIA_3.零用金 * (財務流水帳_LANTAVIA_3.匯率)) + SUM(財務流水帳_LANTAVIA_3.支票數 * (財務流水帳_LANTAVIA_3.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_3.收入 AS money) * (財務流水帳_LANTAVIA_3.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_3.支出 AS money) * (財務流水帳_LANTAVIA_3.匯率)) AS 細項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_3 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_3 ON 財務流水帳_LANTAVIA_3.支付單號 = 財務控制表_LANTAVIA_3.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_3 ON 財務流水帳_LANTAVIA_3.類別 = 會計科目_3.編號
                                WHERE (LEFT(財務控制表_LANTAVIA_3.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_3.顯示_ISC = 1) " & SQL4 & " 
                                GROUP BY    財務流水帳_LANTAVIA_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_2.類別, 4) AS 主碼, SUM(財務流水帳_LANTAVIA_2.零用金 * (財務流水帳_LANTAVIA_2.匯率)) + SUM(財務流水帳_LANTAVIA_2.支票數 * (財務流水帳_LANTAVIA_2.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_2.收入 AS money) * (財務流水帳_LANTAVIA_2.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_2.支出 AS money) * (財務流水帳_LANTAVIA_2.匯率)) AS 主項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_2 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_2 ON 財務流水帳_LANTAVIA_2.支付單號 = 財務控制表_LANTAVIA_2.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_2 ON 財務流水帳_LANTAVIA_2.類別 = 會計科目_2.編號
                                WHERE (LEFT(財務控制表_LANTAVIA_2.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_2.顯示_ISC = 1) " & SQL3 & "
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_1.類別, 7) AS 子碼, SUM(財務流水帳_LANTAVIA_1.零用金 * (財務流水帳_LANTAVIA_1.匯率)) + SUM(財務流水帳_LANTAVIA_1.支票數 * (財務流水帳_LANTAVIA_1.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_1.收入 AS money) * (財務流水帳_LANTAVIA_1.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_1.支出 AS money) * (財務流水帳_LANTAVIA_1.匯率)) AS 子項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_1 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_1 ON 財務流水帳_LANTAVIA_1.支付單號 = 財務控制表_LANTAVIA_1.支付單號 INNER JOIN
                                       會計科目 AS 會計科目_1 ON 財務流水帳_LANTAVIA_1.類別 = 會計科目_1.編號
                                WHERE (LEFT(財務控制表_LANTAVIA_1.審核日期,7) LIKE N'" & 年份_cb.Text.Replace("'", "''") & "/" & PA14 & "') AND (會計科目_1.顯示_ISC = 1) " & SQL2 & "
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示_ISC = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
    End Sub

    '月清單
    Private Sub Set_清單1()
        月1_dgv.DataSource = Nothing
        ' ds is reused between runs; clearing it stops the fill from adding rows on top of the
        ' previous result.
        ds.Clear()
        月1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月1_dgv.ColumnHeadersHeight = 50
        月1_dgv.AllowUserToAddRows = False
        月1_dgv.RowTemplate.Height = DD
        Call ConnOpen()


        ' Same tax filter selection as in Set_清單; it has to run before SQL_月份 because that method
        ' concatenates SQL2–SQL4 into the text.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"
        End If

        ' Fixes this grid to the first month; SQL_月份 reads PA14 as the month part of the date
        ' prefix.
        PA14 = "01"

        Call SQL_月份()


        '清單
        Call CmdSet_For_DGV()
        ' Column 9 is 金額, the only amount column left visible, next to 層級 in column 0.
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

        '欄位靠右對齊
        月1_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    '資料靠右對齊
        月1_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight   '欄位標題靠右對齊

        '以下是欄位不能更動
        月1_dgv.Columns(9).ReadOnly = True
        月1_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本1_tb.Text = "0"
        收入1_tb.Text = "0"
        支出1_tb.Text = "0"
        月結1_tb.Text = "0"
        結存1_tb.Text = "0"
        損益_tb1.Text = "0"



        'DATA清單計算
        For R As Integer = 0 To 月1_dgv.Rows.Count - 1 Step +1


            ' As in the annual table, NULL amounts from the outer joins become 0 so that the
            ' string comparisons and CLng below work.
            If 月1_dgv.Rows(R).Cells("主項金額").Value.ToString = "" Then
                月1_dgv.Rows(R).Cells("主項金額").Value = 0
            End If

            If 月1_dgv.Rows(R).Cells("子項金額").Value.ToString = "" Then
                月1_dgv.Rows(R).Cells("子項金額").Value = 0
            End If

            If 月1_dgv.Rows(R).Cells("細項金額").Value.ToString = "" Then
                月1_dgv.Rows(R).Cells("細項金額").Value = 0
            End If

            ' Unlike the annual table, labels are not cleared here, and brought-forward rows keep
            ' their amounts because they feed 結存1_tb.
            If 月1_dgv.Rows(R).Cells("層級").Value.ToString <> "1" Then
                月1_dgv.Rows(R).Cells("主項金額").Value = 0
            End If

            If 月1_dgv.Rows(R).Cells("層級").Value.ToString <> "2" Then
                月1_dgv.Rows(R).Cells("子項金額").Value = 0
            End If

            ' 金額 takes the first nonzero of main, sub and detail. For example, a level-2 row has
            ' its main amount zeroed above, so a sub amount of 300 is shown as 300.
            If 月1_dgv.Rows(R).Cells("主項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(R).Cells("金額").Value = 月1_dgv.Rows(R).Cells("主項金額").Value
            ElseIf 月1_dgv.Rows(R).Cells("子項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(R).Cells("金額").Value = 月1_dgv.Rows(R).Cells("子項金額").Value
            ElseIf 月1_dgv.Rows(R).Cells("細項金額").Value.ToString <> "0" Then
                月1_dgv.Rows(R).Cells("金額").Value = 月1_dgv.Rows(R).Cells("細項金額").Value
            Else
                月1_dgv.Rows(R).Cells("金額").Value = 0
            End If

            ' Only the displayed 金額 is negated; 主項金額 keeps its SQL sign, and the expenditure total
            ' below depends on that.
            If 月1_dgv.Item("第一階", R).Value.ToString = "歲出合計" Then
                月1_dgv.Item("金額", R).Value = CLng(月1_dgv.Rows(R).Cells("金額").Value) * -1
            End If

            ' Totals read 主項金額, which is nonzero only on level-1 rows, so each main account is
            ' added once.
            If 月1_dgv.Rows(R).Cells("第一階").Value.ToString = "資本" Then
                資本1_tb.Text = Format(CLng(資本1_tb.Text) + 月1_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

            If 月1_dgv.Rows(R).Cells("第一階").Value.ToString = "歲入合計" Then
                收入1_tb.Text = Format(CLng(收入1_tb.Text) + 月1_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

            ' This adds the unnegated, normally negative expenditure values; the sign is flipped
            ' once after the loop.
            If 月1_dgv.Rows(R).Cells("第一階").Value.ToString = "歲出合計" Then
                支出1_tb.Text = Format(CLng(支出1_tb.Text) + 月1_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

            ' Brought-forward rows feed the opening balance. Worked example: 結存 1,000, 資本 0, 收入
            ' 800 and an expenditure sum of −300 give 支出1 300, 月結 1,000 + 0 + 800 − 300 = 1,500,
            ' and 損益 500.
            If 月1_dgv.Rows(R).Cells("第一階").Value.ToString = "上月結存" Then
                結存1_tb.Text = Format(CLng(結存1_tb.Text) + 月1_dgv.Rows(R).Cells("主項金額").Value, "#,##0")
            End If

        Next

        支出1_tb.Text = Format(CLng(支出1_tb.Text) * -1, "#,##0")

        月結1_tb.Text = Format(CLng(結存1_tb.Text) + CLng(資本1_tb.Text) + CLng(收入1_tb.Text) - CLng(支出1_tb.Text), "#,##0")

        損益_tb1.Text = Format((CLng(收入1_tb.Text) - CLng(支出1_tb.Text)), "#,##0")

    End Sub


#End Region


End Class
