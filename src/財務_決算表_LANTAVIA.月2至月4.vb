' Fills the month 2, 3 and 4 grids of a statement form and works out each month's totals into its
' text boxes. Each Set_清單 method first clears its own DataSet. It then sets the shared filter
' strings SQL2–SQL4 from the three tax check boxes and the month code PA14, and calls ConnOpen,
' SQL_月份 and CmdSet_For_DGV before da.Fill loads the grid. A row loop then cleans up the amounts,
' picks one amount to display, and adds level-1 amounts into the capital, income, expense and
' carried-balance boxes. The months are chained: each method reads the previous month's 月結 box for
' its exchange difference, so Set_清單2 must run before Set_清單3, and Set_清單3 before Set_清單4.
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    Friend WithEvents 月結4_tb As TextBox
    Friend WithEvents 支出4_tb As TextBox
    Friend WithEvents 收入4_tb As TextBox
    Friend WithEvents 資本4_tb As TextBox
    Friend WithEvents 月結3_tb As TextBox
    Friend WithEvents 支出3_tb As TextBox
    Friend WithEvents 收入3_tb As TextBox
    Friend WithEvents 資本3_tb As TextBox
    Friend WithEvents 月結2_tb As TextBox
    Friend WithEvents 支出2_tb As TextBox
    Friend WithEvents 收入2_tb As TextBox
    Friend WithEvents 資本2_tb As TextBox
    ''' <summary>
    ''' 月結1_tb is only read here. Set_清單2 subtracts it from month 2's carried balance, so it must
    ''' already hold month 1's closing figure as text that CLng can parse.
    ''' </summary>
    Friend WithEvents 月結1_tb As TextBox
    ''' <summary>
    ''' Each grid is bound to its own DataSet: ds1 for month 2, ds3 for month 3 and ds4 for month 4.
    ''' </summary>
    Friend WithEvents 月4_dgv As DataGridView
    Friend WithEvents 月3_dgv As DataGridView
    Friend WithEvents 月2_dgv As DataGridView

    ''' <summary>
    ''' Loads month 02 into 月2_dgv through ds1 and leaves its figures in the boxes ending in 2. The
    ''' 月結2_tb value written here is what Set_清單3 later reads as the previous month's closing.
    ''' </summary>
    Private Sub Set_清單2()
        月2_dgv.DataSource = Nothing
        ' The grid is unbound first, then ds1 is cleared, so da.Fill below does not add its rows
        ' on top of the last load's rows.
        ds1.Clear()
        月2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月2_dgv.ColumnHeadersHeight = 50
        月2_dgv.AllowUserToAddRows = False
        月2_dgv.RowTemplate.Height = DD
        ' The connection opened here is used by da.Fill and is closed right after it.
        ConnOpen()
        ' Only these three exact single-box combinations assign SQL2–SQL4. Any other mix, such as
        ' two boxes checked or none, keeps the strings left by the previous call.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' There is one clause per alias of 財務流水帳_LANTAVIA, and each must match the alias of the
            ' same name in the query.
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' A NULL 含稅 counts as not taxed, so such rows appear under 非稅 and never under 含稅.
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"
        End If
        ' PA14 and SQL2–SQL4 are shared fields assigned before SQL_月份 and CmdSet_For_DGV run.
        ' Calling those first would leave them with the month and filter from the last load.
        PA14 = "02"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds1)
        月2_dgv.DataSource = ds1.Tables(0)
        ' The column setup below works by position, so it depends on the query's column order.
        ' Columns 0 and 9 stay visible with fill weights 20:75, columns 1–8 are hidden, and column
        ' 9 is formatted "#,##0" and made read-only.
        conn.Close()
        月2_dgv.Columns(0).FillWeight = 20
        月2_dgv.Columns(1).Visible = False
        月2_dgv.Columns(2).Visible = False
        月2_dgv.Columns(3).Visible = False
        月2_dgv.Columns(4).Visible = False
        月2_dgv.Columns(5).Visible = False
        月2_dgv.Columns(6).Visible = False
        月2_dgv.Columns(7).Visible = False
        月2_dgv.Columns(8).Visible = False
        月2_dgv.Columns(9).FillWeight = 75
        月2_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月2_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月2_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月2_dgv.Columns(9).ReadOnly = True
        月2_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本2_tb.Text = "0"
        收入2_tb.Text = "0"
        支出2_tb.Text = "0"
        月結2_tb.Text = "0"
        結存2_tb.Text = "0"
        損益_tb2.Text = "0"

        ' AllowUserToAddRows was turned off above, so Rows.Count covers only data rows and the
        ' loop never reaches an empty new-row placeholder.
        For i As Integer = 0 To 月2_dgv.Rows.Count - 1
            ' Database nulls reach the cells as DBNull, whose ToString is "". Each blank amount is
            ' set to 0 here so the comparisons against "0" below behave.
            If 月2_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月2_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月2_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月2_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月2_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            ' 主項金額 is kept only on level-1 rows and 子項金額 only on level-2 rows, while 細項金額 is never
            ' cleared by level. Because the totals below read 主項金額, only level-1 rows add to them.
            If 月2_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月2_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月2_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' 金額 takes the first non-zero value of 主項, 子項 and 細項. For example, a level-2 row with
            ' 主項 500, 子項 300 and 細項 100 has its 主項 cleared, so 金額 is 300. A level-3 row loses both
            ' of the first two and shows 細項 100.
            If 月2_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(i).Cells("金額").Value = 月2_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月2_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(i).Cells("金額").Value = 月2_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月2_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(i).Cells("金額").Value = 月2_dgv.Rows(i).Cells("細項金額").Value
            Else
                月2_dgv.Rows(i).Cells("金額").Value = 0
            End If
            ' Only the displayed 金額 of 歲出合計 rows is negated. 主項金額, which feeds 支出2_tb below, keeps
            ' its stored sign.
            If 月2_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月2_dgv.Item("金額", i).Value = CLng(月2_dgv.Rows(i).Cells("金額").Value) * -1
            End If
            ' Each running total is kept as grouped text and read back with CLng on every match.
            ' For example, "1,200" plus 300 becomes "1,500".
            If 月2_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本2_tb.Text = Format(CLng(資本2_tb.Text) + 月2_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月2_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入2_tb.Text = Format(CLng(收入2_tb.Text) + 月2_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' 支出2_tb adds up the stored 主項金額 of 歲出合計 rows. After the loop that sum is sign-flipped
            ' once and subtracted. A sum of −3,000 thus shows as 3,000, and with 結存 10,000, 資本 0
            ' and 收入 5,000 it gives 月結 12,000 and 損益 2,000.
            If 月2_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出2_tb.Text = Format(CLng(支出2_tb.Text) + 月2_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' 上月結存 rows feed 結存2_tb, the balance carried into the month, which the exchange
            ' difference and 月結 both start from.
            If 月2_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存2_tb.Text = Format(CLng(結存2_tb.Text) + 月2_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' The exchange difference is this month's carried balance minus the previous month's
        ' closing box. For example, 結存 10,000 against 月結1 9,800 gives 200. When the carried
        ' balance is zero or negative, the difference is set to 0.
        If CLng(結存2_tb.Text) > 0 Then
            匯差2_tb.Text = Format(CLng(結存2_tb.Text) - CLng(月結1_tb.Text), "#,##0")
        Else
            匯差2_tb.Text = 0
        End If
        支出2_tb.Text = Format(CLng(支出2_tb.Text) * -1, "#,##0")
        月結2_tb.Text = Format(CLng(結存2_tb.Text) + CLng(資本2_tb.Text) + CLng(收入2_tb.Text) - CLng(支出2_tb.Text), "#,##0")
        損益_tb2.Text = Format(CLng(收入2_tb.Text) - CLng(支出2_tb.Text), "#,##0")

    End Sub
    ''' <summary>
    ''' Follows the same steps as Set_清單2 for month 03, through ds3 and the boxes ending in 3. Its
    ''' exchange difference reads 月結2_tb, so Set_清單2 must have run first in the same refresh.
    ''' </summary>
    Private Sub Set_清單3()
        月3_dgv.DataSource = Nothing
        ' Clearing ds3 here keeps month 3's rows separate from any earlier month 3 load.
        ds3.Clear()
        月3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月3_dgv.ColumnHeadersHeight = 50
        月3_dgv.AllowUserToAddRows = False
        月3_dgv.RowTemplate.Height = DD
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
        ' "03" is set after the filter strings and before the shared query steps, in the same
        ' order as in Set_清單2.
        PA14 = "03"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds3)
        月3_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        月3_dgv.Columns(0).FillWeight = 20
        月3_dgv.Columns(1).Visible = False
        月3_dgv.Columns(2).Visible = False
        月3_dgv.Columns(3).Visible = False
        月3_dgv.Columns(4).Visible = False
        月3_dgv.Columns(5).Visible = False
        月3_dgv.Columns(6).Visible = False
        月3_dgv.Columns(7).Visible = False
        月3_dgv.Columns(8).Visible = False
        月3_dgv.Columns(9).FillWeight = 75
        月3_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月3_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月3_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月3_dgv.Columns(9).ReadOnly = True
        月3_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本3_tb.Text = "0"
        收入3_tb.Text = "0"
        支出3_tb.Text = "0"
        月結3_tb.Text = "0"
        結存3_tb.Text = "0"
        損益_tb3.Text = "0"

        ' Row handling is the same as for month 2: blanks become 0, amounts are kept by level, and
        ' 金額 takes the first non-zero of 主項, 子項 and 細項.
        For i As Integer = 0 To 月3_dgv.Rows.Count - 1
            If 月3_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月3_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月3_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月3_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月3_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells("金額").Value = 月3_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月3_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells("金額").Value = 月3_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月3_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(i).Cells("金額").Value = 月3_dgv.Rows(i).Cells("細項金額").Value
            Else
                月3_dgv.Rows(i).Cells("金額").Value = 0
            End If
            If 月3_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月3_dgv.Item("金額", i).Value = CLng(月3_dgv.Rows(i).Cells("金額").Value) * -1
            End If
            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本3_tb.Text = Format(CLng(資本3_tb.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入3_tb.Text = Format(CLng(收入3_tb.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出3_tb.Text = Format(CLng(支出3_tb.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' Only level-1 上月結存 rows count here, since 主項金額 was cleared on every other level
            ' above.
            If 月3_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存3_tb.Text = Format(CLng(結存3_tb.Text) + 月3_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' Here the previous month is 月結2_tb. For example, 結存3 8,000 against 月結2 7,500 gives 匯差3
        ' 500.
        If CLng(結存3_tb.Text) > 0 Then
            匯差3_tb.Text = Format(CLng(結存3_tb.Text) - CLng(月結2_tb.Text), "#,##0")
        Else
            匯差3_tb.Text = 0
        End If
        支出3_tb.Text = Format(CLng(支出3_tb.Text) * -1, "#,##0")
        月結3_tb.Text = Format(CLng(結存3_tb.Text) + CLng(資本3_tb.Text) + CLng(收入3_tb.Text) - CLng(支出3_tb.Text), "#,##0")
        損益_tb3.Text = Format(CLng(收入3_tb.Text) - CLng(支出3_tb.Text), "#,##0")

    End Sub
    ''' <summary>
    ''' The month 04 version, bound through ds4. It depends on 月結3_tb having been set by Set_清單3 and
    ''' writes 月結4_tb in the same way.
    ''' </summary>
    Private Sub Set_清單4()
        月4_dgv.DataSource = Nothing
        ds4.Clear()
        月4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月4_dgv.ColumnHeadersHeight = 50
        月4_dgv.AllowUserToAddRows = False
        月4_dgv.RowTemplate.Height = DD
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
        ' "04" picks month 4 for SQL_月份 and CmdSet_For_DGV, which run next.
        PA14 = "04"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds4)
        月4_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        月4_dgv.Columns(0).FillWeight = 20
        月4_dgv.Columns(1).Visible = False
        月4_dgv.Columns(2).Visible = False
        月4_dgv.Columns(3).Visible = False
        月4_dgv.Columns(4).Visible = False
        月4_dgv.Columns(5).Visible = False
        月4_dgv.Columns(6).Visible = False
        月4_dgv.Columns(7).Visible = False
        月4_dgv.Columns(8).Visible = False
        月4_dgv.Columns(9).FillWeight = 75
        月4_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月4_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月4_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月4_dgv.Columns(9).ReadOnly = True
        月4_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        資本4_tb.Text = "0"
        收入4_tb.Text = "0"
        支出4_tb.Text = "0"
        月結4_tb.Text = "0"
        結存4_tb.Text = "0"
        損益_tb4.Text = "0"

        ' Same loop as the other months. Every total reads 主項金額 after the level clearing, so only
        ' level-1 rows add to the boxes ending in 4.
        For i As Integer = 0 To 月4_dgv.Rows.Count - 1
            If 月4_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月4_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月4_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月4_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月4_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells("金額").Value = 月4_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月4_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells("金額").Value = 月4_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月4_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(i).Cells("金額").Value = 月4_dgv.Rows(i).Cells("細項金額").Value
            Else
                月4_dgv.Rows(i).Cells("金額").Value = 0
            End If
            If 月4_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月4_dgv.Item("金額", i).Value = CLng(月4_dgv.Rows(i).Cells("金額").Value) * -1
            End If
            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本4_tb.Text = Format(CLng(資本4_tb.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入4_tb.Text = Format(CLng(收入4_tb.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出4_tb.Text = Format(CLng(支出4_tb.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月4_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存4_tb.Text = Format(CLng(結存4_tb.Text) + 月4_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' The exchange difference uses 月結3_tb from Set_清單3. A carried balance of zero or less
        ' gives 匯差4 = 0.
        If CLng(結存4_tb.Text) > 0 Then
            匯差4_tb.Text = Format(CLng(結存4_tb.Text) - CLng(月結3_tb.Text), "#,##0")
        Else
            匯差4_tb.Text = 0
        End If
        支出4_tb.Text = Format(CLng(支出4_tb.Text) * -1, "#,##0")
        月結4_tb.Text = Format(CLng(結存4_tb.Text) + CLng(資本4_tb.Text) + CLng(收入4_tb.Text) - CLng(支出4_tb.Text), "#,##0")
        損益_tb4.Text = Format(CLng(收入4_tb.Text) - CLng(支出4_tb.Text), "#,##0")

    End Sub
End Class
