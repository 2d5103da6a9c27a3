' Fills the month 02, 03 and 04 grids of the settlement report and derives each month's totals
' from those grids. Each Set_清單 method clears its own DataSet and sets a tax filter and a month
' code in shared fields. It then runs the query through ConnOpen, SQL_月份, CmdSet_For_DGV and the
' shared adapter da, and closes conn. The rows are then normalised so that each row carries a
' single 金額, and they are summed by their 第一階 label into the capital, income, expense and
' carried-balance boxes. Each month's 匯差 compares its carried balance with the previous month's 月結
' box, so the months must be filled in order: 1, 2, 3, then 4.
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-month result boxes, with the digit giving the month: 結存 holds the summed 上月結存 rows, 損益
    ''' holds income minus expense, and 匯差 holds the gap between the carried balance and the
    ''' previous month's closing figure.
    ''' </summary>
    Friend WithEvents 結存3_tb As System.Windows.Forms.TextBox
    Friend WithEvents 結存2_tb As System.Windows.Forms.TextBox
    Friend WithEvents 損益_tb4 As System.Windows.Forms.TextBox
    Friend WithEvents 損益_tb3 As System.Windows.Forms.TextBox
    Friend WithEvents 損益_tb2 As System.Windows.Forms.TextBox
    Friend WithEvents 匯差4_tb As System.Windows.Forms.TextBox
    Friend WithEvents 匯差3_tb As System.Windows.Forms.TextBox
    Friend WithEvents 匯差2_tb As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Loads month 02 into 月2_dgv and recomputes every month-2 box. It reads 月結1_tb, so month 1
    ''' must already be computed or 匯差2 is taken against whatever that box currently holds.
    ''' </summary>
    Private Sub Set_清單2()
        月2_dgv.DataSource = Nothing
        ' The grid is unbound and ds1 is cleared so that Fill replaces the previous load's rows
        ' instead of appending to them.
        ds1.Clear()
        月2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月2_dgv.ColumnHeadersHeight = 50
        月2_dgv.AllowUserToAddRows = False
        月2_dgv.RowTemplate.Height = DD

        ' ConnOpen sits outside the Try, so only the filter, query and fill steps are covered by
        ' the Finally that closes conn.
        ConnOpen()
        Try
        ' A filter is chosen only when exactly one box is checked. Any other combination, such as
        ' two boxes or none, leaves SQL2 to SQL4 holding the values from the previous load.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' One fragment is built per alias, 財務流水帳_1, _2 and _3, so the same tax condition is
            ' applied to each aliased copy of the ledger.
            SQL2 = " AND (財務流水帳_1.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 1)" ' 只選取含稅選項 內容！
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' The non-taxed option also takes rows whose 含稅 is NULL, so untagged entries count as
            ' non-taxed.
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)" ' 只選取非稅選項 內容！
        End If

        ' PA14 is a shared two-digit month code. It is set before SQL_月份 and CmdSet_For_DGV run,
        ' so those calls see this month and not the last one loaded.
        PA14 = "02"
        SQL_月份()

        CmdSet_For_DGV()
        ' If Fill throws, the Finally still closes conn, and the column setup below is never
        ' reached.
        da.Fill(ds1)
        月2_dgv.DataSource = ds1.Tables(0)
        Finally
        conn.Close()
        End Try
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
        ' Normalises each row. DBNull amounts print as empty strings and become 0. 主項金額 is kept
        ' only on level-1 rows and 子項金額 only on level-2 rows. 金額 then takes the first non-zero of
        ' the main, sub and detail amounts. Example: a level-2 row holding 500, 300 and 100 loses
        ' its 500 and gets 金額 300.
        For k = 0 To 月2_dgv.Rows.Count - 1
            If 月2_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then
                月2_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then
                月2_dgv.Rows(k).Cells("子項金額").Value = 0
            End If
            If 月2_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then
                月2_dgv.Rows(k).Cells("細項金額").Value = 0
            End If
            If 月2_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then
                月2_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月2_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then
                月2_dgv.Rows(k).Cells("子項金額").Value = 0
            End If
            If 月2_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(k).Cells("金額").Value = 月2_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月2_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(k).Cells("金額").Value = 月2_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月2_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月2_dgv.Rows(k).Cells("金額").Value = 月2_dgv.Rows(k).Cells("細項金額").Value
            Else
                月2_dgv.Rows(k).Cells("金額").Value = 0
            End If

            ' Only the display column 金額 is negated on the expense total row. 主項金額, which the
            ' totals below sum, keeps its stored sign.
            If 月2_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then
                月2_dgv.Item("金額", k).Value = CLng(月2_dgv.Rows(k).Cells("金額").Value) * -1
            End If

            ' The totals add 主項金額, which is already 0 on every row not at level 1. Only level-1
            ' rows with one of these four labels contribute. Each box is parsed back with CLng and
            ' re-formatted on every addition.
            If 月2_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本2_tb.Text = Format(CLng(資本2_tb.Text) + 月2_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月2_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入2_tb.Text = Format(CLng(收入2_tb.Text) + 月2_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月2_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出2_tb.Text = Format(CLng(支出2_tb.Text) + 月2_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月2_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存2_tb.Text = Format(CLng(結存2_tb.Text) + 月2_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' 匯差 is the carried balance minus last month's closing: 結存2 10,500 against 月結1 10,000
        ' gives 500, and a zero or negative balance gives 0. Expense is then sign-flipped and
        ' subtracted. With a balance of 10,000, capital 0, income 5,000 and stored expense -3,000,
        ' the results are 支出 3,000, 月結 12,000 and 損益 2,000.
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
    ''' Runs the same steps as Set_清單2 for month 03, using ds3 and the month-3 boxes. 匯差3 is taken
    ''' against 月結2_tb, so Set_清單2 has to run first.
    ''' </summary>
    Private Sub Set_清單3()
        月3_dgv.DataSource = Nothing
        ' ds3 is separate from ds1, so each month keeps its own table bound to its own grid.
        ds3.Clear()
        月3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月3_dgv.ColumnHeadersHeight = 50
        月3_dgv.AllowUserToAddRows = False
        月3_dgv.RowTemplate.Height = DD

        ' conn and da are the same objects for every month and only the DataSet differs, which is
        ' why each loader resets the shared filter and month fields before filling.
        ConnOpen()
        Try
        ' The filter is rebuilt from the checkboxes on every load, so a change of boxes applies to
        ' whichever months are reloaded afterwards.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_1.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 1)" ' 只選取含稅選項 內容！
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)" ' 只選取非稅選項 內容！
        End If

        ' PA14 keeps the value 03 after this method returns, until another loader sets it.
        PA14 = "03"
        SQL_月份()

        CmdSet_For_DGV()
        ' Fill runs inside the Try, so conn is closed even if the query fails.
        da.Fill(ds3)
        月3_dgv.DataSource = ds3.Tables(0)
        Finally
        conn.Close()
        End Try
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

        ' Uses the same row rules as month 2: blank amounts become 0, the level gates apply to the
        ' main and sub amounts, and 金額 takes the first non-zero amount, with the expense total row
        ' shown negated.
        For k = 0 To 月3_dgv.Rows.Count - 1
            If 月3_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then
                月3_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月3_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then
                月3_dgv.Rows(k).Cells("子項金額").Value = 0
            End If
            If 月3_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then
                月3_dgv.Rows(k).Cells("細項金額").Value = 0
            End If
            If 月3_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then
                月3_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月3_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then
                月3_dgv.Rows(k).Cells("子項金額").Value = 0
            End If


            ' A level-1 row whose main amount is 0 also has its sub amount zeroed by the level
            ' gate, so it falls through to its detail amount.
            If 月3_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(k).Cells("金額").Value = 月3_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月3_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(k).Cells("金額").Value = 月3_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月3_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月3_dgv.Rows(k).Cells("金額").Value = 月3_dgv.Rows(k).Cells("細項金額").Value
            Else
                月3_dgv.Rows(k).Cells("金額").Value = 0
            End If

            If 月3_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then
                月3_dgv.Item("金額", k).Value = CLng(月3_dgv.Rows(k).Cells("金額").Value) * -1
            End If

            ' The four labels are checked independently, and a row whose 第一階 matches none of them
            ' adds to no box.
            If 月3_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本3_tb.Text = Format(CLng(資本3_tb.Text) + 月3_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月3_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入3_tb.Text = Format(CLng(收入3_tb.Text) + 月3_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月3_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出3_tb.Text = Format(CLng(支出3_tb.Text) + 月3_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月3_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存3_tb.Text = Format(CLng(結存3_tb.Text) + 月3_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' Uses 月結2_tb as computed by Set_清單2. For example, 結存3 8,000 against 月結2 7,600 gives 匯差3
        ' 400.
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
    ''' The month-04 loader, working on ds4 and the month-4 boxes. It is the last link of the chain
    ''' and depends on 月結3_tb from Set_清單3.
    ''' </summary>
    Private Sub Set_清單4()
        月4_dgv.DataSource = Nothing
        ds4.Clear()
        月4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月4_dgv.ColumnHeadersHeight = 50
        月4_dgv.AllowUserToAddRows = False
        月4_dgv.RowTemplate.Height = DD

        ' The Finally below closes conn whether or not Fill succeeds.
        ConnOpen()
        Try
        ' With 全部 checked alone, all three fragments are empty, so no tax condition is added to
        ' the query.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_1.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 1)" ' 只選取含稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 1)" ' 只選取含稅選項 內容！
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' 含稅 = 0 and NULL are both treated as non-taxed.
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)" ' 只選取非稅選項 內容！
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)" ' 只選取非稅選項 內容！
        End If

        PA14 = "04"
        SQL_月份()

        CmdSet_For_DGV()
        ' The filled table is bound to 月4_dgv, and the column indexes below assume it has at least
        ' ten columns.
        da.Fill(ds4)
        月4_dgv.DataSource = ds4.Tables(0)
        Finally
        conn.Close()
        End Try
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

        ' The zeros and 金額 values written here go into the cells of the bound table, so they are
        ' what the grid displays.
        For k = 0 To 月4_dgv.Rows.Count - 1
            If 月4_dgv.Rows(k).Cells("主項金額").Value.ToString = "" Then
                月4_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(k).Cells("子項金額").Value.ToString = "" Then
                月4_dgv.Rows(k).Cells("子項金額").Value = 0
            End If
            If 月4_dgv.Rows(k).Cells("細項金額").Value.ToString = "" Then
                月4_dgv.Rows(k).Cells("細項金額").Value = 0
            End If

            ' Under the level gates, a level-3 row keeps only its detail amount. For example, a
            ' row holding 0, 0 and 250 gets 金額 250.
            If 月4_dgv.Rows(k).Cells("層級").Value.ToString <> "1" Then
                月4_dgv.Rows(k).Cells("主項金額").Value = 0
            End If
            If 月4_dgv.Rows(k).Cells("層級").Value.ToString <> "2" Then
                月4_dgv.Rows(k).Cells("子項金額").Value = 0
            End If

            If 月4_dgv.Rows(k).Cells("主項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(k).Cells("金額").Value = 月4_dgv.Rows(k).Cells("主項金額").Value
            ElseIf 月4_dgv.Rows(k).Cells("子項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(k).Cells("金額").Value = 月4_dgv.Rows(k).Cells("子項金額").Value
            ElseIf 月4_dgv.Rows(k).Cells("細項金額").Value.ToString <> "0" Then
                月4_dgv.Rows(k).Cells("金額").Value = 月4_dgv.Rows(k).Cells("細項金額").Value
            Else
                月4_dgv.Rows(k).Cells("金額").Value = 0
            End If

            If 月4_dgv.Item("第一階", k).Value.ToString = "歲出合計" Then
                月4_dgv.Item("金額", k).Value = CLng(月4_dgv.Rows(k).Cells("金額").Value) * -1
            End If

            If 月4_dgv.Rows(k).Cells("第一階").Value.ToString = "資本" Then
                資本4_tb.Text = Format(CLng(資本4_tb.Text) + 月4_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月4_dgv.Rows(k).Cells("第一階").Value.ToString = "歲入合計" Then
                收入4_tb.Text = Format(CLng(收入4_tb.Text) + 月4_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            If 月4_dgv.Rows(k).Cells("第一階").Value.ToString = "歲出合計" Then
                支出4_tb.Text = Format(CLng(支出4_tb.Text) + 月4_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If
            ' 上月結存 rows feed 結存4, the opening figure that both 匯差4 and 月結4 start from.
            If 月4_dgv.Rows(k).Cells("第一階").Value.ToString = "上月結存" Then
                結存4_tb.Text = Format(CLng(結存4_tb.Text) + 月4_dgv.Rows(k).Cells("主項金額").Value, "#,##0")
            End If

        Next
        ' The month-4 closing is 結存4 + 資本4 + 收入4 - 支出4, with 支出4 sign-flipped first. 損益4 leaves
        ' out both the balance and the capital.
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
