' Loads the grids and summary text boxes for months 05, 06 and 07, one method per month, all with
' the same steps. Each method picks SQL filter fragments from the three tax checkboxes and sets
' PA14 to its month. It calls SQL_月份 and CmdSet_For_DGV, fills its own dataset through the shared
' da, and binds the result. A pass over the rows then sets each row's 金額 and builds running totals
' in text boxes. The months are chained: each month's 匯差 box subtracts the previous month's 月結
' box, so the methods should run in month order.
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    '/// <summary>
    '/// 決算5的清單設定  Set_清單5()
    '/// </summary>
    Private Sub Set_清單5()
        月5_dgv.DataSource = Nothing '解除繫結
        ' Unbinding first and then clearing ds5 stops Fill from putting this query's rows on top
        ' of the last load's rows. Calling the method again, for example after a checkbox change,
        ' then shows one set of rows.
        ds5.Clear()
        月5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '設定欄
        月5_dgv.ColumnHeadersHeight = 50 '列高
        月5_dgv.AllowUserToAddRows = False
        月5_dgv.RowTemplate.Height = DD '設定控制項DataGridView1高度 

        ' The connection opened here is the one da.Fill uses below and conn.Close releases after
        ' it. An early exit between the two would leave it open.
        ConnOpen()
        ' Only the three single-box combinations assign the fragments. With two boxes or none
        ' checked, SQL2 to SQL4 are fields that keep whatever the last call left, so the month
        ' reuses the previous filter.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' Each fragment targets a different alias of 財務流水帳_LANTAVIA (_1, _2, _3), so all three
            ' joined copies are filtered alike.
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' NULL in 含稅 is grouped with 0 here, while the taxed branch matches only 1.
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"
        End If
        ' PA14 is a field shared by every month method, so each one sets its own two-digit month
        ' before calling SQL_月份 and CmdSet_For_DGV.
        PA14 = "05"
        SQL_月份()
        CmdSet_For_DGV()
        ' Fill goes into the cleared ds5, and Tables(0) is bound to the grid. The column indexes
        ' set below depend on the query returning its columns in that fixed order.
        da.Fill(ds5)
        月5_dgv.DataSource = ds5.Tables(0)
        conn.Close()

        月5_dgv.Columns.Item(0).FillWeight = 20 '寬度百分比
        月5_dgv.Columns.Item(1).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(2).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(3).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(4).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(5).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(6).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(7).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(8).Visible = False '不顯示欄位()
        月5_dgv.Columns.Item(9).FillWeight = 75 '寬度百分
        月5_dgv.Columns.Item(9).DefaultCellStyle.Format = "#,##0"
        月5_dgv.Columns.Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns.Item(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns.Item(9).ReadOnly = True
        月5_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本5_tb.Text = "0" '匯整
        收入5_tb.Text = "0"
        支出5_tb.Text = "0"
        月結5_tb.Text = "0"
        結存5_tb.Text = "0"
        損益_tb5.Text = "0"

        ' The row pass evens out the amounts, picks the display amount, then adds to the totals.
        ' Example: 層級 "2" with 主項 150, 子項 80, 細項 20 gives 主項 0, so 金額 is 80. 層級 "3" zeroes both,
        ' so 金額 is 20.
        For k As Integer = 0 To 月5_dgv.Rows.Count - 1
            ' DBNull.ToString returns an empty string, so these lines turn missing amounts into 0
            ' before the "0" tests below.
            If 月5_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then 月5_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月5_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then 月5_dgv.Rows(k).Cells("子項金額").Value = 0
            If 月5_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then 月5_dgv.Rows(k).Cells("細項金額").Value = 0
            ' 主項金額 is kept only on 層級 1 rows and 子項金額 only on 層級 2 rows. The totals read 主項金額, so
            ' each category is counted from its level-1 rows alone.
            If 月5_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then 月5_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月5_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then 月5_dgv.Rows(k).Cells("子項金額").Value = 0

            ' The first amount whose text is not "0" wins, checked in the order 主項, 子項, 細項. If all
            ' three are zero, 金額 is 0.
            If 月5_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(k).Cells("金額").Value = 月5_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月5_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(k).Cells("金額").Value = 月5_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月5_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(k).Cells("金額").Value = 月5_dgv.Rows(k).Cells("細項金額").Value
            Else
                月5_dgv.Rows(k).Cells("金額").Value = 0
            End If

            ' Only the display column 金額 is negated on the 歲出合計 row. 主項金額 keeps its sign, and the
            ' expense total is flipped after the loop instead.
            If 月5_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then 月5_dgv.Item("金額", k).Value = CLng(月5_dgv.Rows(k).Cells("金額").Value) * -1

            ' Each total lives in its text box as formatted text. The text is parsed with CLng,
            ' the row's 主項金額 is added, and the sum is written back with thousands separators.
            If 月5_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本5_tb.Text = Format(CLng(資本5_tb.Text) + 月5_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月5_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入5_tb.Text = Format(CLng(收入5_tb.Text) + 月5_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月5_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出5_tb.Text = Format(CLng(支出5_tb.Text) + 月5_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月5_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存5_tb.Text = Format(CLng(結存5_tb.Text) + 月5_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
        Next

        ' 匯差 compares this month's 上月結存 total with 月結4_tb, which must already hold a number, e.g.
        ' 12,000 − 11,500 = 500; an opening of zero or less gives 0. Then 支出 is sign-flipped, 月結 =
        ' 資本 + 收入 − 支出 + 結存 (1,000 + 500 − 200 + 300 = 1,600), and 損益 = 收入 − 支出 (300).
        If CLng(結存5_tb.Text) > 0 Then 匯差5_tb.Text = Format(CLng(結存5_tb.Text) - CLng(月結4_tb.Text), "#,##0") Else 匯差5_tb.Text = 0
        支出5_tb.Text = Format(CLng(支出5_tb.Text) * -1, "#,##0")
        月結5_tb.Text = Format(CLng(資本5_tb.Text) + CLng(收入5_tb.Text) - CLng(支出5_tb.Text) + CLng(結存5_tb.Text), "#,##0")
        損益_tb5.Text = Format(CLng(收入5_tb.Text) - CLng(支出5_tb.Text), "#,##0")
    End Sub

    '/// <summary>
    '/// 決算6的清單設定  Set_清單6()
    '/// </summary>
    Private Sub Set_清單6()
        月6_dgv.DataSource = Nothing '解除繫結
        ' As for month 5, clearing ds6 after unbinding keeps each load from piling up on the last
        ' one.
        ds6.Clear()
        月6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '設定欄
        月6_dgv.ColumnHeadersHeight = 50 '列高
        月6_dgv.AllowUserToAddRows = False
        月6_dgv.RowTemplate.Height = DD '設定控制項DataGridView1高度 

        ConnOpen()
        ' Same filter choice as month 5. With two boxes or none checked, SQL2 to SQL4 keep the
        ' values of the previous call, even when that call was for another month.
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
        ' The month string differs from the other methods. The shared fragments and adapter are
        ' used again as is.
        PA14 = "06"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds6)
        月6_dgv.DataSource = ds6.Tables(0)
        conn.Close()

        月6_dgv.Columns.Item(0).FillWeight = 20 '寬度百分比
        月6_dgv.Columns.Item(1).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(2).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(3).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(4).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(5).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(6).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(7).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(8).Visible = False '不顯示欄位()
        月6_dgv.Columns.Item(9).FillWeight = 75 '寬度百分
        月6_dgv.Columns.Item(9).DefaultCellStyle.Format = "#,##0"
        月6_dgv.Columns.Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns.Item(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns.Item(9).ReadOnly = True
        月6_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本6_tb.Text = "0" '匯整
        收入6_tb.Text = "0"
        支出6_tb.Text = "0"
        月結6_tb.Text = "0"
        結存6_tb.Text = "0"
        損益_tb6.Text = "0"

        ' Same row rules as month 5: blank amounts become 0, only the matching 層級 keeps 主項 or 子項,
        ' and 金額 takes the first non-zero of the three.
        For k As Integer = 0 To 月6_dgv.Rows.Count - 1
            If 月6_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then 月6_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月6_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then 月6_dgv.Rows(k).Cells("子項金額").Value = 0
            If 月6_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then 月6_dgv.Rows(k).Cells("細項金額").Value = 0
            If 月6_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then 月6_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月6_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then 月6_dgv.Rows(k).Cells("子項金額").Value = 0

            If 月6_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(k).Cells("金額").Value = 月6_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月6_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(k).Cells("金額").Value = 月6_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月6_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(k).Cells("金額").Value = 月6_dgv.Rows(k).Cells("細項金額").Value
            Else
                月6_dgv.Rows(k).Cells("金額").Value = 0
            End If

            ' The 歲出合計 display amount is negated here, while its 主項金額 stays as read for the total.
            If 月6_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then 月6_dgv.Item("金額", k).Value = CLng(月6_dgv.Rows(k).Cells("金額").Value) * -1

            If 月6_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本6_tb.Text = Format(CLng(資本6_tb.Text) + 月6_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月6_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入6_tb.Text = Format(CLng(收入6_tb.Text) + 月6_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月6_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出6_tb.Text = Format(CLng(支出6_tb.Text) + 月6_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月6_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存6_tb.Text = Format(CLng(結存6_tb.Text) + 月6_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
        Next

        ' Month 6 takes its difference from 月結5_tb, so Set_清單5 has to run first. Otherwise the
        ' subtraction uses whatever that box holds.
        If CLng(結存6_tb.Text) > 0 Then 匯差6_tb.Text = Format(CLng(結存6_tb.Text) - CLng(月結5_tb.Text), "#,##0") Else 匯差6_tb.Text = 0
        支出6_tb.Text = Format(CLng(支出6_tb.Text) * -1, "#,##0")
        月結6_tb.Text = Format(CLng(資本6_tb.Text) + CLng(收入6_tb.Text) - CLng(支出6_tb.Text) + CLng(結存6_tb.Text), "#,##0")
        損益_tb6.Text = Format(CLng(收入6_tb.Text) - CLng(支出6_tb.Text), "#,##0")
    End Sub

    '/// <summary>
    '/// 決算7的清單設定  Set_清單7()
    '/// </summary>
    Private Sub Set_清單7()
        月7_dgv.DataSource = Nothing '解除繫結
        ' Clearing ds7 here matters for the same reason as in the earlier months.
        ds7.Clear()
        月7_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '設定欄
        月7_dgv.ColumnHeadersHeight = 50 '列高
        月7_dgv.AllowUserToAddRows = False
        月7_dgv.RowTemplate.Height = DD '設定控制項DataGridView1高度 

        ConnOpen()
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
        ' The month is set to "07"; filter, query and fill follow the same order as months 5 and
        ' 6.
        PA14 = "07"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds7)
        月7_dgv.DataSource = ds7.Tables(0)
        conn.Close()

        月7_dgv.Columns.Item(0).FillWeight = 20 '寬度百分比
        月7_dgv.Columns.Item(1).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(2).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(3).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(4).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(5).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(6).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(7).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(8).Visible = False '不顯示欄位()
        月7_dgv.Columns.Item(9).FillWeight = 75 '寬度百分
        月7_dgv.Columns.Item(9).DefaultCellStyle.Format = "#,##0"
        月7_dgv.Columns.Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns.Item(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns.Item(9).ReadOnly = True
        月7_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        結存7_tb.Text = "0" '匯整
        月結7_tb.Text = "0"
        支出7_tb.Text = "0"
        收入7_tb.Text = "0"
        資本7_tb.Text = "0"
        損益_tb7.Text = "0"

        ' Same normalisation and amount choice as the earlier months. 金額 is the only visible
        ' amount column the user sees change.
        For k As Integer = 0 To 月7_dgv.Rows.Count - 1
            If 月7_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then 月7_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月7_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then 月7_dgv.Rows(k).Cells("子項金額").Value = 0
            If 月7_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then 月7_dgv.Rows(k).Cells("細項金額").Value = 0
            If 月7_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then 月7_dgv.Rows(k).Cells("主項金額").Value = 0
            If 月7_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then 月7_dgv.Rows(k).Cells("子項金額").Value = 0

            If 月7_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(k).Cells("金額").Value = 月7_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月7_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(k).Cells("金額").Value = 月7_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月7_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(k).Cells("金額").Value = 月7_dgv.Rows(k).Cells("細項金額").Value
            Else
                月7_dgv.Rows(k).Cells("金額").Value = 0
            End If

            ' Negating 金額 for 歲出合計 changes only what the grid shows. The 支出7 total is built from
            ' 主項金額 and flipped after the loop.
            If 月7_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then 月7_dgv.Item("金額", k).Value = CLng(月7_dgv.Rows(k).Cells("金額").Value) * -1

            If 月7_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本7_tb.Text = Format(CLng(資本7_tb.Text) + 月7_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月7_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入7_tb.Text = Format(CLng(收入7_tb.Text) + 月7_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月7_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出7_tb.Text = Format(CLng(支出7_tb.Text) + 月7_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
            If 月7_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存7_tb.Text = Format(CLng(結存7_tb.Text) + 月7_dgv.Rows(k).Cells("主項金額").Value, "#,##0") '匯整
            End If
        Next

        ' Month 7 takes its difference from 月結6_tb, which Set_清單6 fills, so the three methods only
        ' agree when run in month order.
        If CLng(結存7_tb.Text) > 0 Then 匯差7_tb.Text = Format(CLng(結存7_tb.Text) - CLng(月結6_tb.Text), "#,##0") Else 匯差7_tb.Text = 0
        支出7_tb.Text = Format(CLng(支出7_tb.Text) * -1, "#,##0")
        月結7_tb.Text = Format(CLng(資本7_tb.Text) + CLng(收入7_tb.Text) - CLng(支出7_tb.Text) + CLng(結存7_tb.Text), "#,##0")
        損益_tb7.Text = Format(CLng(收入7_tb.Text) - CLng(支出7_tb.Text), "#,##0")
    End Sub

End Class
