Imports System.Data.SqlClient

Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The July text boxes hold totals as "#,##0" text, and the loader reads that text back with
    ''' CLng, so anything written into them must stay a number.
    ''' </summary>
    Friend WithEvents 結存7_tb As TextBox
    Friend WithEvents 支出7_tb As TextBox
    Friend WithEvents 收入7_tb As TextBox
    Friend WithEvents 資本7_tb As TextBox
    ''' <summary>
    ''' The 損益 boxes get income minus spending after spending has been turned positive, so a month
    ''' with 收入 800 and 支出 300 shows 500.
    ''' </summary>
    Friend WithEvents 損益_tb7 As TextBox
    Friend WithEvents 損益_tb6 As TextBox
    Friend WithEvents 損益_tb5 As TextBox
    ''' <summary>
    ''' Only the month loaders write the 匯差 boxes; the zero branch assigns an Integer 0, which
    ''' appears in Text as "0".
    ''' </summary>
    Friend WithEvents 匯差7_tb As TextBox
    Friend WithEvents 匯差6_tb As TextBox
    Friend WithEvents 匯差5_tb As TextBox

#Region "清單載入"
    ''' <summary>
    ''' Loads the May ledger summary into 月5_dgv, fills in each row's amount, then totals capital,
    ''' income, spending and carried-over balance and derives the exchange difference, profit or
    ''' loss, and month-end balance.
    ''' </summary>
    Private Sub Set_清單5()

        月5_dgv.DataSource = Nothing
        ' Fill appends to an existing table, so the rows from the previous load are cleared first;
        ' otherwise each reload would duplicate every row and inflate the totals.
        ds5.Clear()

        月5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月5_dgv.ColumnHeadersHeight = 50
        月5_dgv.AllowUserToAddRows = False
        月5_dgv.RowTemplate.Height = DD ' 自訂列高

        ' ConnOpen is called outside Try, so a failure while opening skips the Finally and the
        ' rest of the method.
        ConnOpen()
        ' If Fill throws, Finally closes the connection and the exception leaves the method, so
        ' the column setup and totals below do not run and the May text boxes keep their old
        ' values.
        Try

        ' The filter is set only when exactly one box is checked. Any other combination leaves
        ' SQL2 to SQL4 as the previous call set them. The untaxed filter also takes NULL 含稅 rows.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            ' Empty fragments add no 含稅 condition to the query.
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' 含稅 = 1 keeps only rows marked 1, so NULL rows are left out here, unlike the untaxed
            ' filter below.
            SQL2 = " AND 財務流水帳_1.含稅 = 1"
            SQL3 = " AND 財務流水帳_2.含稅 = 1"
            SQL4 = " AND 財務流水帳_3.含稅 = 1"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' Each of the 財務流水帳_1, _2 and _3 aliases gets the same condition, so all three parts
            ' of the query are filtered alike.
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 Is NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 Is NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 Is NULL)"
        End If

        ' PA14, SQL2, SQL3 and SQL4 must all be set before SQL_月份 and CmdSet_For_DGV run.
        PA14 = "05"
        ' SQL_月份 and CmdSet_For_DGV take no arguments and read the shared PA14 and SQL2 to SQL4
        ' fields, so after this call those fields still hold May and this filter for whatever runs
        ' next.
        SQL_月份()
        CmdSet_For_DGV()
        ' Fill writes into the first table of ds5, which the next line binds; the index-based
        ' column setup after End Try relies on that table's column order.
        da.Fill(ds5)
        月5_dgv.DataSource = ds5.Tables(0)

        Finally
        ' Finally runs whether Fill succeeds or throws, so the shared conn is closed before the
        ' next loader calls ConnOpen again.
        conn.Close()
        End Try

        月5_dgv.Columns(0).FillWeight = 20

        月5_dgv.Columns(1).Visible = False
        月5_dgv.Columns(2).Visible = False
        月5_dgv.Columns(3).Visible = False
        月5_dgv.Columns(4).Visible = False
        月5_dgv.Columns(5).Visible = False
        月5_dgv.Columns(6).Visible = False
        月5_dgv.Columns(7).Visible = False
        月5_dgv.Columns(8).Visible = False

        月5_dgv.Columns(9).FillWeight = 75
        月5_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月5_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月5_dgv.Columns(9).ReadOnly = True
        月5_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        ''//////////////////////////////////////////////////////////////////////////////////

        資本5_tb.Text = "0"
        收入5_tb.Text = "0"
        支出5_tb.Text = "0"
        月結5_tb.Text = "0"
        結存5_tb.Text = "0"
        損益_tb5.Text = "0"

        ' An empty result skips the loop, so every total stays "0".
        For i As Integer = 0 To 月5_dgv.Rows.Count - 1
            ' A DBNull cell gives "" from ToString, so empty amounts become 0 here, before the
            ' CLng conversions and "0" comparisons below.
            If 月5_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月5_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月5_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月5_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            ' Only a level-1 row keeps 主項金額 and only a level-2 row keeps 子項金額, so each row
            ' contributes the amount of its own level. A row of any other level falls through to
            ' 細項金額.
            If 月5_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月5_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            ' Example: a level-3 row with 主項 400, 子項 200 and 細項 50 has both 主項 and 子項 set to 0
            ' here, so its 金額 becomes 50 below.
            If 月5_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月5_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' These tests compare text, so an amount counts as zero only when its ToString is
            ' exactly "0"; the first non-zero of 主項, 子項 and 細項 becomes 金額.
            If 月5_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells("金額").Value = 月5_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月5_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells("金額").Value = 月5_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月5_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月5_dgv.Rows(i).Cells("金額").Value = 月5_dgv.Rows(i).Cells("細項金額").Value
            Else
                月5_dgv.Rows(i).Cells("金額").Value = 0
            End If

            ' On the 歲出合計 row, the visible column 9 gets the row's 金額 with its sign flipped.
            If 月5_dgv(0, i).Value.ToString = "歲出合計" Then
                月5_dgv(9, i).Value = CLng(月5_dgv.Rows(i).Cells("金額").Value) * -1
            End If

            ' These totals read 主項金額, which is non-zero only on level-1 rows, so sub-rows are
            ' never added twice.
            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本5_tb.Text = Format(CLng(資本5_tb.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' Income is the plain sum of the 主項金額 of every 歲入合計 row, taken in row order.
            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入5_tb.Text = Format(CLng(收入5_tb.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' 歲出合計 amounts are summed with their stored sign and turned around only after the
            ' loop, so until then 支出5_tb holds the raw sum.
            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出5_tb.Text = Format(CLng(支出5_tb.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' This 上月結存 total is what the exchange difference below compares with April's
            ' month-end in 月結4_tb.
            If 月5_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存5_tb.Text = Format(CLng(結存5_tb.Text) + 月5_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next

        ' The exchange difference is this month's carried-over balance minus last month's
        ' month-end. For example, 2,100 - 2,000 = 100. When the carried-over balance is zero or
        ' negative, it is set to 0.
        If CLng(結存5_tb.Text) > 0 Then
            匯差5_tb.Text = Format(CLng(結存5_tb.Text) - CLng(月結4_tb.Text), "#,##0")
        Else
            匯差5_tb.Text = 0
        End If

        支出5_tb.Text = Format(CLng(支出5_tb.Text) * -1, "#,##0")
        月結5_tb.Text = Format(CLng(資本5_tb.Text) + CLng(收入5_tb.Text) - CLng(支出5_tb.Text) + CLng(結存5_tb.Text), "#,##0")

        損益_tb5.Text = Format(CLng(收入5_tb.Text) - CLng(支出5_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Same steps as Set_清單5, for June.
    ''' </summary>
    Private Sub Set_清單6()

        月6_dgv.DataSource = Nothing
        ' As in May, ds6 is cleared so a June reload replaces its rows instead of adding to them.
        ds6.Clear()

        月6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月6_dgv.ColumnHeadersHeight = 50
        月6_dgv.AllowUserToAddRows = False
        月6_dgv.RowTemplate.Height = DD ' 自訂列高

        ' The connection is opened again for June because Set_清單5 closed it in its own Finally.
        ConnOpen()
        Try

        ' The checkbox test runs again for every month, so June reads the boxes as they stand when
        ' this loader runs.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND 財務流水帳_1.含稅 = 1"
            SQL3 = " AND 財務流水帳_2.含稅 = 1"
            SQL4 = " AND 財務流水帳_3.含稅 = 1"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 Is NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 Is NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 Is NULL)"
        End If

        ' PA14 must be set before SQL_月份 and CmdSet_For_DGV run.
        PA14 = "06"
        ' PA14 is two-digit text, "06" here, matching "05" and "07" in the other loaders.
        SQL_月份()
        CmdSet_For_DGV()
        ' Fill writes June's rows into ds6, whose first table is bound to 月6_dgv on the next line.
        da.Fill(ds6)
        月6_dgv.DataSource = ds6.Tables(0)

        Finally
        ' The close happens even when Fill throws, and the exception then skips the June totals.
        conn.Close()
        End Try

        月6_dgv.Columns(0).FillWeight = 20

        月6_dgv.Columns(1).Visible = False
        月6_dgv.Columns(2).Visible = False
        月6_dgv.Columns(3).Visible = False
        月6_dgv.Columns(4).Visible = False
        月6_dgv.Columns(5).Visible = False
        月6_dgv.Columns(6).Visible = False
        月6_dgv.Columns(7).Visible = False
        月6_dgv.Columns(8).Visible = False

        月6_dgv.Columns(9).FillWeight = 75
        月6_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月6_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月6_dgv.Columns(9).ReadOnly = True
        月6_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        ''//////////////////////////////////////////////////////////////////////////////////

        資本6_tb.Text = "0"
        收入6_tb.Text = "0"
        支出6_tb.Text = "0"
        月結6_tb.Text = "0"
        結存6_tb.Text = "0"
        損益_tb6.Text = "0"

        ' An empty June result skips the loop and leaves every June total at "0", so 月結6_tb ends
        ' as "0", and Set_清單7 reads that value.
        For i As Integer = 0 To 月6_dgv.Rows.Count - 1
            If 月6_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月6_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月6_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月6_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月6_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月6_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            If 月6_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月6_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月6_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月6_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' 金額 ends up holding the amount of the row's own level, so the grid shows one figure
            ' per row whichever level it belongs to.
            If 月6_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(i).Cells("金額").Value = 月6_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月6_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(i).Cells("金額").Value = 月6_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月6_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月6_dgv.Rows(i).Cells("金額").Value = 月6_dgv.Rows(i).Cells("細項金額").Value
            Else
                月6_dgv.Rows(i).Cells("金額").Value = 0
            End If

            ' The flip test reads column 0 and writes column 9 by position, while the totals below
            ' find 第一階 by name, so both depend on the query keeping its column order.
            If 月6_dgv(0, i).Value.ToString = "歲出合計" Then
                月6_dgv(9, i).Value = CLng(月6_dgv.Rows(i).Cells("金額").Value) * -1
            End If

            ' Example: two level-1 資本 rows of 1,000 and 500 give "1,000" after the first and
            ' "1,500" after the second, and CLng reads the grouped text back on each pass.
            If 月6_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本6_tb.Text = Format(CLng(資本6_tb.Text) + 月6_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月6_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入6_tb.Text = Format(CLng(收入6_tb.Text) + 月6_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' Example: a 歲出合計 主項金額 of -700 leaves "-700" here; after the loop 支出 becomes 700, and
            ' with 資本 0, 收入 1,200 and 結存 5,000 the month-end is 5,500 and 損益 is 500.
            If 月6_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出6_tb.Text = Format(CLng(支出6_tb.Text) + 月6_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' A month with no 上月結存 row keeps 結存6_tb at "0", which sends the exchange difference
            ' below to its zero branch.
            If 月6_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存6_tb.Text = Format(CLng(結存6_tb.Text) + 月6_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next

        ' This reads 月結5_tb, so Set_清單5 must have run first. Otherwise the difference is taken
        ' against a stale or "0" May month-end.
        If CLng(結存6_tb.Text) > 0 Then
            匯差6_tb.Text = Format(CLng(結存6_tb.Text) - CLng(月結5_tb.Text), "#,##0")
        Else
            匯差6_tb.Text = 0
        End If

        支出6_tb.Text = Format(CLng(支出6_tb.Text) * -1, "#,##0")
        月結6_tb.Text = Format(CLng(資本6_tb.Text) + CLng(收入6_tb.Text) - CLng(支出6_tb.Text) + CLng(結存6_tb.Text), "#,##0")

        損益_tb6.Text = Format(CLng(收入6_tb.Text) - CLng(支出6_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Same steps as Set_清單5, for July.
    ''' </summary>
    Private Sub Set_清單7()

        月7_dgv.DataSource = Nothing
        ' ds7 is cleared so a July reload does not stack new rows onto the previous ones.
        ds7.Clear()

        月7_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月7_dgv.ColumnHeadersHeight = 50
        月7_dgv.AllowUserToAddRows = False
        月7_dgv.RowTemplate.Height = DD ' 自訂列高

        ' July opens the shared connection again because the June loader closed it.
        ConnOpen()
        ' As in the other months, a Fill failure closes the connection in Finally and leaves the
        ' July boxes untouched.
        Try

        ' Exactly one box must be checked for a fragment to be set here; otherwise July keeps
        ' whatever the last loader left.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND 財務流水帳_1.含稅 = 1"
            SQL3 = " AND 財務流水帳_2.含稅 = 1"
            SQL4 = " AND 財務流水帳_3.含稅 = 1"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 Is NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 Is NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 Is NULL)"
        End If

        ' PA14 must be set before SQL_月份 and CmdSet_For_DGV run.
        PA14 = "07"
        ' "07" selects July; PA14 keeps this value after the method returns.
        SQL_月份()
        CmdSet_For_DGV()
        ' July's rows land in the first table of ds7, which is bound to 月7_dgv right after.
        da.Fill(ds7)
        月7_dgv.DataSource = ds7.Tables(0)

        Finally
        ' Closing here releases the connection before the column setup and totals, which need only
        ' the bound table.
        conn.Close()
        End Try

        月7_dgv.Columns(0).FillWeight = 20

        月7_dgv.Columns(1).Visible = False
        月7_dgv.Columns(2).Visible = False
        月7_dgv.Columns(3).Visible = False
        月7_dgv.Columns(4).Visible = False
        月7_dgv.Columns(5).Visible = False
        月7_dgv.Columns(6).Visible = False
        月7_dgv.Columns(7).Visible = False
        月7_dgv.Columns(8).Visible = False

        月7_dgv.Columns(9).FillWeight = 75
        月7_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月7_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月7_dgv.Columns(9).ReadOnly = True
        月7_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

        ''//////////////////////////////////////////////////////////////////////////////////

        結存7_tb.Text = "0"
        月結7_tb.Text = "0"
        支出7_tb.Text = "0"
        收入7_tb.Text = "0"
        資本7_tb.Text = "0"
        損益_tb7.Text = "0"

        ' The July resets come in another order than in May and June, but all six boxes are "0"
        ' before the loop, which the CLng reads rely on.
        For i As Integer = 0 To 月7_dgv.Rows.Count - 1
            ' Empty July amounts become 0 here, the same as in the other months.
            If 月7_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月7_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月7_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月7_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月7_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月7_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            If 月7_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月7_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            ' After these two checks, at most one of 主項金額 and 子項金額 can still be non-zero on a row.
            If 月7_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月7_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            ' If all three amounts are 0 or empty, 金額 is set to 0 by the Else branch.
            If 月7_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(i).Cells("金額").Value = 月7_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月7_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(i).Cells("金額").Value = 月7_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月7_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月7_dgv.Rows(i).Cells("金額").Value = 月7_dgv.Rows(i).Cells("細項金額").Value
            Else
                月7_dgv.Rows(i).Cells("金額").Value = 0
            End If

            ' Only the grid cell is flipped; 支出7_tb below still adds the stored 主項金額 and is turned
            ' around once after the loop.
            If 月7_dgv(0, i).Value.ToString = "歲出合計" Then
                月7_dgv(9, i).Value = CLng(月7_dgv.Rows(i).Cells("金額").Value) * -1
            End If

            ' Rows with the same 第一階 label add up, so several level-1 資本 rows give one July
            ' capital total.
            If 月7_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本7_tb.Text = Format(CLng(資本7_tb.Text) + 月7_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月7_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入7_tb.Text = Format(CLng(收入7_tb.Text) + 月7_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' Summing 主項金額 means only level-1 歲出合計 rows count, because the 層級 checks above zeroed
            ' 主項金額 on every other row.
            If 月7_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出7_tb.Text = Format(CLng(支出7_tb.Text) + 月7_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            ' 月結7_tb, worked out from these totals after the loop, is what Set_清單8 reads for
            ' August's exchange difference.
            If 月7_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存7_tb.Text = Format(CLng(結存7_tb.Text) + 月7_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If

        Next

        ' This reads 月結6_tb, so Set_清單6, and before it Set_清單5, must have run first.
        If CLng(結存7_tb.Text) > 0 Then
            匯差7_tb.Text = Format(CLng(結存7_tb.Text) - CLng(月結6_tb.Text), "#,##0")
        Else
            匯差7_tb.Text = 0
        End If

        支出7_tb.Text = Format(CLng(支出7_tb.Text) * -1, "#,##0")
        月結7_tb.Text = Format(CLng(資本7_tb.Text) + CLng(收入7_tb.Text) - CLng(支出7_tb.Text) + CLng(結存7_tb.Text), "#,##0")

        損益_tb7.Text = Format(CLng(收入7_tb.Text) - CLng(支出7_tb.Text), "#,##0")
    End Sub
#End Region
End Class
