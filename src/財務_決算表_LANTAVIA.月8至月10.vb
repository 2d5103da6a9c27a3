' Fills the August, September and October grids of the form with one method per month, and each
' method repeats the same steps with its own grid, data set and text boxes. Each sets the tax
' filter strings SQL2 to SQL4 from the three check boxes and puts the two-digit month in PA14. It
' then calls SQL_月份 and CmdSet_For_DGV, fills its data set through da between ConnOpen and
' conn.Close, and binds the first table to the grid. A row pass derives each row's 金額 and sums
' capital, income, expense and carried balance into text boxes, from which the closing total and
' profit follow. Each month's difference box subtracts the previous month's closing box, so 月結7_tb
' must be filled before Set_清單8, and the methods must run in the order 8, 9, 10.
Option Explicit On

Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the grid binding and ds8 first, because a Fill into a data set that still holds rows
    ''' would add the new rows beside the old ones.
    ''' </summary>
    Private Sub Set_清單8()
        月8_dgv.DataSource = Nothing : ds8.Clear()
        月8_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月8_dgv.ColumnHeadersHeight = 50 '標題高
        月8_dgv.AllowUserToAddRows = 0
        月8_dgv.RowTemplate.Height = DD
        ' The connection stays open only around the fill below and is closed once ds8 holds the
        ' rows.
        ConnOpen() '開啟連接通道
        ' Only the three single-box states set the filter; any other combination leaves SQL2 to
        ' SQL4 as they were from the previous call. The three strings apply the same condition to
        ' the aliases 財務流水帳_LANTAVIA_1, _2 and _3.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then ' 未勾選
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

        ' The month is two-digit text, "08" and not "8", and it is set together with SQL2 to SQL4
        ' before SQL_月份 and CmdSet_For_DGV run.
        PA14 = "08"
        SQL_月份() '設定月份
        CmdSet_For_DGV() '設定選數
        ' Keep the order: filter strings and PA14, then the two setup calls, then this fill. Rows
        ' only reach the grid through the DataSource binding that follows.
        da.Fill(ds8)
        月8_dgv.DataSource = ds8.Tables(0)
        conn.Close() '關閉連接通道

        月8_dgv.Columns(0).FillWeight = 20
        月8_dgv.Columns(1).Visible = False
        月8_dgv.Columns(2).Visible = False
        月8_dgv.Columns(3).Visible = False
        月8_dgv.Columns(4).Visible = False
        月8_dgv.Columns(5).Visible = False
        月8_dgv.Columns(6).Visible = False
        月8_dgv.Columns(7).Visible = False
        月8_dgv.Columns(8).Visible = False
        月8_dgv.Columns(9).FillWeight = 75
        月8_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月8_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '內容向右對齊
        月8_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight '第一欄標題向右對齊
        月8_dgv.Columns(9).ReadOnly = 1
        月8_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        結存8_tb.Text = "0"
        月結8_tb.Text = "0"
        支出8_tb.Text = "0"
        收入8_tb.Text = "0"
        資本8_tb.Text = "0"
        損益_tb8.Text = "0"

        ' AllowUserToAddRows is turned off above, so Rows.Count counts only data rows and the loop
        ' never reads an empty new-row placeholder.
        For d = 0 To 月8_dgv.Rows.Count - 1
            ' A database null reads as "" through ToString, so the three empty amount cells are
            ' set to 0 before they are compared with "0" or added up below.
            If 月8_dgv.Rows(d).Cells("主項金額").Value.ToString = "" Then : 月8_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月8_dgv.Rows(d).Cells("子項金額").Value.ToString = "" Then : 月8_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            If 月8_dgv.Rows(d).Cells("細項金額").Value.ToString = "" Then : 月8_dgv.Rows(d).Cells("細項金額").Value = 0 : End If
            ' A row keeps 主項金額 only at 層級 "1" and 子項金額 only at 層級 "2". 細項金額 is never cleared by
            ' level.
            If 月8_dgv.Rows(d).Cells("層級").Value.ToString <> "1" Then : 月8_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月8_dgv.Rows(d).Cells("層級").Value.ToString <> "2" Then : 月8_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            ' 金額 takes the first amount whose text is not "0", checked in the order main, sub,
            ' detail. For example, a 層級 2 row with 主項 500, 子項 300 and 細項 100 has 主項 cleared by the
            ' step above, so 金額 = 300.
            If 月8_dgv.Rows(d).Cells("主項金額").Value.ToString <> "0" Then
                月8_dgv.Rows(d).Cells("金額").Value = 月8_dgv.Rows(d).Cells("主項金額").Value
            ElseIf 月8_dgv.Rows(d).Cells("子項金額").Value.ToString <> "0" Then
                月8_dgv.Rows(d).Cells("金額").Value = 月8_dgv.Rows(d).Cells("子項金額").Value
            ElseIf 月8_dgv.Rows(d).Cells("細項金額").Value.ToString <> "0" Then
                月8_dgv.Rows(d).Cells("金額").Value = 月8_dgv.Rows(d).Cells("細項金額").Value
            Else : 月8_dgv.Rows(d).Cells("金額").Value = 0
            End If

            ' Only the displayed 金額 of 歲出合計 rows is negated. The expense sum below still adds that
            ' row's unchanged 主項金額.
            If 月8_dgv.Item("第一階", d).Value.ToString = "歲出合計" Then 月8_dgv.Item("金額", d).Value = CLng(月8_dgv.Rows(d).Cells("金額").Value) * -1
            ' Each total is kept as formatted text and parsed again by CLng on every matching row,
            ' so it relies on CLng reading the thousands separators that "#,##0" writes. Only 層級 1
            ' rows still hold a nonzero 主項金額, so only they add to these sums.
            If 月8_dgv.Rows(d).Cells("第一階").Value.ToString = "資本" Then 資本8_tb.Text = Format(CLng(資本8_tb.Text) + 月8_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月8_dgv.Rows(d).Cells("第一階").Value.ToString = "歲入合計" Then 收入8_tb.Text = Format(CLng(收入8_tb.Text) + 月8_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月8_dgv.Rows(d).Cells("第一階").Value.ToString = "歲出合計" Then 支出8_tb.Text = Format(CLng(支出8_tb.Text) + 月8_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            ' 上月結存 rows give the carried-in balance that the difference and closing total below
            ' are built from.
            If 月8_dgv.Rows(d).Cells("第一階").Value.ToString = "上月結存" Then 結存8_tb.Text = Format(CLng(結存8_tb.Text) + 月8_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
        Next

        ' Uses 月結7_tb as the previous month's closing total. For example, 結存 12,000 and 月結7 11,500
        ' give 500, and a 結存 of zero or less gives 0. It runs before this month's closing is
        ' computed.
        If CLng(結存8_tb.Text) > 0 Then 匯差8_tb.Text = Format(CLng(結存8_tb.Text) - CLng(月結7_tb.Text), "#,##0") Else 匯差8_tb.Text = 0

        支出8_tb.Text = Format(CLng(支出8_tb.Text) * -1, "#,##0")
        月結8_tb.Text = Format(CLng(資本8_tb.Text) + CLng(收入8_tb.Text) - CLng(支出8_tb.Text) + CLng(結存8_tb.Text), "#,##0")
        損益_tb8.Text = Format(CLng(收入8_tb.Text) - CLng(支出8_tb.Text), "#,##0")

    End Sub
    ''' <summary>
    ''' Same steps as Set_清單8 for September, using ds9, 月9_dgv and the 9 text boxes.
    ''' </summary>
    Private Sub Set_清單9()
        月9_dgv.DataSource = Nothing : ds9.Clear()
        月9_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月9_dgv.ColumnHeadersHeight = 50 '標題高
        月9_dgv.AllowUserToAddRows = 0
        月9_dgv.RowTemplate.Height = DD
        ConnOpen() '開啟連接通道
        ' Same three-state tax filter as in Set_清單8, with the same leftover strings when the boxes
        ' match none of the branches.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then ' 未勾選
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

        ' "09" goes to PA14 before the two setup calls, as in the August method.
        PA14 = "09"
        SQL_月份() '設定月份
        CmdSet_For_DGV() '設定選數
        da.Fill(ds9)
        月9_dgv.DataSource = ds9.Tables(0)
        conn.Close() '關閉連接通道

        月9_dgv.Columns(0).FillWeight = 20
        月9_dgv.Columns(1).Visible = False
        月9_dgv.Columns(2).Visible = False
        月9_dgv.Columns(3).Visible = False
        月9_dgv.Columns(4).Visible = False
        月9_dgv.Columns(5).Visible = False
        月9_dgv.Columns(6).Visible = False
        月9_dgv.Columns(7).Visible = False
        月9_dgv.Columns(8).Visible = False
        月9_dgv.Columns(9).FillWeight = 75
        月9_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月9_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '內容向右對齊
        月9_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight '第一欄標題向右對齊
        月9_dgv.Columns(9).ReadOnly = 1
        月9_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        結存9_tb.Text = "0"
        月結9_tb.Text = "0"
        支出9_tb.Text = "0"
        收入9_tb.Text = "0"
        資本9_tb.Text = "0"
        損益_tb9.Text = "0"

        ' Same row pass as August: blanks become 0, level rules clear the main and sub amounts,
        ' and 金額 takes the first nonzero of main, sub and detail.
        For d = 0 To 月9_dgv.Rows.Count - 1
            If 月9_dgv.Rows(d).Cells("主項金額").Value.ToString = "" Then : 月9_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月9_dgv.Rows(d).Cells("子項金額").Value.ToString = "" Then : 月9_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            If 月9_dgv.Rows(d).Cells("細項金額").Value.ToString = "" Then : 月9_dgv.Rows(d).Cells("細項金額").Value = 0 : End If
            If 月9_dgv.Rows(d).Cells("層級").Value.ToString <> "1" Then : 月9_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月9_dgv.Rows(d).Cells("層級").Value.ToString <> "2" Then : 月9_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            If 月9_dgv.Rows(d).Cells("主項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(d).Cells("金額").Value = 月9_dgv.Rows(d).Cells("主項金額").Value
            ElseIf 月9_dgv.Rows(d).Cells("子項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(d).Cells("金額").Value = 月9_dgv.Rows(d).Cells("子項金額").Value
            ElseIf 月9_dgv.Rows(d).Cells("細項金額").Value.ToString <> "0" Then
                月9_dgv.Rows(d).Cells("金額").Value = 月9_dgv.Rows(d).Cells("細項金額").Value
            Else : 月9_dgv.Rows(d).Cells("金額").Value = 0
            End If

            ' Expense rows show a negated 金額, while 支出9_tb adds their raw 主項金額 and is negated only
            ' after the loop.
            If 月9_dgv.Item("第一階", d).Value.ToString = "歲出合計" Then 月9_dgv.Item("金額", d).Value = CLng(月9_dgv.Rows(d).Cells("金額").Value) * -1
            If 月9_dgv.Rows(d).Cells("第一階").Value.ToString = "資本" Then 資本9_tb.Text = Format(CLng(資本9_tb.Text) + 月9_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月9_dgv.Rows(d).Cells("第一階").Value.ToString = "歲入合計" Then 收入9_tb.Text = Format(CLng(收入9_tb.Text) + 月9_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月9_dgv.Rows(d).Cells("第一階").Value.ToString = "歲出合計" Then 支出9_tb.Text = Format(CLng(支出9_tb.Text) + 月9_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月9_dgv.Rows(d).Cells("第一階").Value.ToString = "上月結存" Then 結存9_tb.Text = Format(CLng(結存9_tb.Text) + 月9_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
        Next

        ' Reads 月結8_tb, so Set_清單8 must finish before this runs. Otherwise the difference uses
        ' whatever text that box still holds.
        If CLng(結存9_tb.Text) > 0 Then 匯差9_tb.Text = Format(CLng(結存9_tb.Text) - CLng(月結8_tb.Text), "#,##0") Else 匯差9_tb.Text = 0

        支出9_tb.Text = Format(CLng(支出9_tb.Text) * -1, "#,##0")
        月結9_tb.Text = Format(CLng(資本9_tb.Text) + CLng(收入9_tb.Text) - CLng(支出9_tb.Text) + CLng(結存9_tb.Text), "#,##0")
        損益_tb9.Text = Format(CLng(收入9_tb.Text) - CLng(支出9_tb.Text), "#,##0")

    End Sub
    ''' <summary>
    ''' October version of the same steps, using ds10, 月10_dgv and the 10 text boxes.
    ''' </summary>
    Private Sub Set_清單10()
        月10_dgv.DataSource = Nothing : ds10.Clear()
        月10_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月10_dgv.ColumnHeadersHeight = 50 '標題高
        月10_dgv.AllowUserToAddRows = 0
        月10_dgv.RowTemplate.Height = DD
        ConnOpen() '開啟連接通道
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then ' 未勾選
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

        ' "10" is already two digits, matching the "08" and "09" format of the other months.
        PA14 = "10"
        SQL_月份() '設定月份
        CmdSet_For_DGV() '設定選數
        da.Fill(ds10)
        月10_dgv.DataSource = ds10.Tables(0)
        conn.Close() '關閉連接通道

        月10_dgv.Columns(0).FillWeight = 20
        月10_dgv.Columns(1).Visible = False
        月10_dgv.Columns(2).Visible = False
        月10_dgv.Columns(3).Visible = False
        月10_dgv.Columns(4).Visible = False
        月10_dgv.Columns(5).Visible = False
        月10_dgv.Columns(6).Visible = False
        月10_dgv.Columns(7).Visible = False
        月10_dgv.Columns(8).Visible = False
        月10_dgv.Columns(9).FillWeight = 75
        月10_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月10_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '內容向右對齊
        月10_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight '第一欄標題向右對齊
        月10_dgv.Columns(9).ReadOnly = 1
        月10_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        結存10_tb.Text = "0"
        月結10_tb.Text = "0"
        支出10_tb.Text = "0"
        收入10_tb.Text = "0"
        資本10_tb.Text = "0"
        損益_tb10.Text = "0"

        ' Same row rules as the August and September passes, so a change to one month's rules has
        ' to be repeated in all three methods.
        For d = 0 To 月10_dgv.Rows.Count - 1
            If 月10_dgv.Rows(d).Cells("主項金額").Value.ToString = "" Then : 月10_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月10_dgv.Rows(d).Cells("子項金額").Value.ToString = "" Then : 月10_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            If 月10_dgv.Rows(d).Cells("細項金額").Value.ToString = "" Then : 月10_dgv.Rows(d).Cells("細項金額").Value = 0 : End If
            If 月10_dgv.Rows(d).Cells("層級").Value.ToString <> "1" Then : 月10_dgv.Rows(d).Cells("主項金額").Value = 0 : End If
            If 月10_dgv.Rows(d).Cells("層級").Value.ToString <> "2" Then : 月10_dgv.Rows(d).Cells("子項金額").Value = 0 : End If
            If 月10_dgv.Rows(d).Cells("主項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(d).Cells("金額").Value = 月10_dgv.Rows(d).Cells("主項金額").Value
            ElseIf 月10_dgv.Rows(d).Cells("子項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(d).Cells("金額").Value = 月10_dgv.Rows(d).Cells("子項金額").Value
            ElseIf 月10_dgv.Rows(d).Cells("細項金額").Value.ToString <> "0" Then
                月10_dgv.Rows(d).Cells("金額").Value = 月10_dgv.Rows(d).Cells("細項金額").Value
            Else : 月10_dgv.Rows(d).Cells("金額").Value = 0
            End If

            If 月10_dgv.Item("第一階", d).Value.ToString = "歲出合計" Then 月10_dgv.Item("金額", d).Value = CLng(月10_dgv.Rows(d).Cells("金額").Value) * -1
            If 月10_dgv.Rows(d).Cells("第一階").Value.ToString = "資本" Then 資本10_tb.Text = Format(CLng(資本10_tb.Text) + 月10_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月10_dgv.Rows(d).Cells("第一階").Value.ToString = "歲入合計" Then 收入10_tb.Text = Format(CLng(收入10_tb.Text) + 月10_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月10_dgv.Rows(d).Cells("第一階").Value.ToString = "歲出合計" Then 支出10_tb.Text = Format(CLng(支出10_tb.Text) + 月10_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
            If 月10_dgv.Rows(d).Cells("第一階").Value.ToString = "上月結存" Then 結存10_tb.Text = Format(CLng(結存10_tb.Text) + 月10_dgv.Rows(d).Cells("主項金額").Value, "#,##0")
        Next

        ' Depends on 月結9_tb from Set_清單9. After this, the summed expense is negated: if 資本 1,000,
        ' 收入 5,000, 結存 2,000 and the expense rows sum to -3,000, then 支出 becomes 3,000, 月結 = 1,000
        ' + 5,000 − 3,000 + 2,000 = 5,000 and 損益 = 2,000.
        If CLng(結存10_tb.Text) > 0 Then 匯差10_tb.Text = Format(CLng(結存10_tb.Text) - CLng(月結9_tb.Text), "#,##0") Else 匯差10_tb.Text = 0

        支出10_tb.Text = Format(CLng(支出10_tb.Text) * -1, "#,##0")
        月結10_tb.Text = Format(CLng(資本10_tb.Text) + CLng(收入10_tb.Text) - CLng(支出10_tb.Text) + CLng(結存10_tb.Text), "#,##0")
        損益_tb10.Text = Format(CLng(收入10_tb.Text) - CLng(支出10_tb.Text), "#,##0")

    End Sub
End Class
