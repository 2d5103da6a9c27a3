' Builds three side-by-side result grids and their summary boxes, one per value of PA14 ("08",
' "09", "10"), from the same query pipeline. Each Set_清單 routine chooses a 含稅 filter from the
' three check boxes into the shared SQL2–SQL4 strings, sets PA14, and lets SQL_月份 and
' CmdSet_For_DGV prepare the shared adapter da before filling its own DataSet. It then cleans each
' row's amounts into the 金額 column and totals rows by their 第一階 label into the text boxes. The
' routines are chained: Set_清單9 reads 月結8_tb and Set_清單10 reads 月結9_tb, so they must run in order
' 8, 9, 10 after 月結7_tb holds a value.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Previous closing total; Set_清單8 subtracts it from 結存8_tb to get 匯差8_tb, so it must be filled
    ''' before Set_清單8 runs.
    ''' </summary>
    Friend WithEvents 月結7_tb As TextBox
    Friend WithEvents 結存8_tb As TextBox
    Friend WithEvents 月結8_tb As TextBox
    Friend WithEvents 支出8_tb As TextBox
    Friend WithEvents 收入8_tb As TextBox
    Friend WithEvents 資本8_tb As TextBox
    Friend WithEvents 結存9_tb As TextBox
    Friend WithEvents 月結9_tb As TextBox
    Friend WithEvents 支出9_tb As TextBox
    Friend WithEvents 收入9_tb As TextBox
    Friend WithEvents 資本9_tb As TextBox
    Friend WithEvents 結存10_tb As TextBox
    Friend WithEvents 月結10_tb As TextBox
    Friend WithEvents 支出10_tb As TextBox
    Friend WithEvents 收入10_tb As TextBox
    Friend WithEvents 資本10_tb As TextBox
    ''' <summary>
    ''' 損益 boxes hold 收入 minus the sign-flipped 支出 for each grid, formatted "#,##0".
    ''' </summary>
    Friend WithEvents 損益_tb10 As TextBox
    Friend WithEvents 損益_tb9 As TextBox
    Friend WithEvents 損益_tb8 As TextBox
    ''' <summary>
    ''' 匯差 boxes hold this grid's 結存 minus the previous grid's 月結, or 0 when 結存 is not positive.
    ''' </summary>
    Friend WithEvents 匯差10_tb As TextBox
    Friend WithEvents 匯差9_tb As TextBox
    Friend WithEvents 匯差8_tb As TextBox
    ''' <summary>
    ''' The three boxes select the filter; only the three combinations with exactly one box checked
    ''' change SQL2–SQL4, and any other combination leaves those strings as the previous call set
    ''' them.
    ''' </summary>
    Friend WithEvents 非稅_ch As CheckBox
    Friend WithEvents 含稅_ch As CheckBox
    Friend WithEvents 全部_ch As CheckBox

    ''' <summary>
    ''' Loads the "08" result set into 月8_dgv, derives a display 金額 per row and fills the 08 summary
    ''' boxes; depends on 月結7_tb and its 月結8_tb is read later by Set_清單9.
    ''' </summary>
    Private Sub Set_清單8()
        月8_dgv.DataSource = Nothing
        ' Clearing the DataSet first keeps rows from an earlier load from being appended to by
        ' da.Fill.
        ds8.Clear()
        月8_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月8_dgv.ColumnHeadersHeight = 50
        月8_dgv.AllowUserToAddRows = False
        月8_dgv.RowTemplate.Height = DD
        ConnOpen()
        ' The Finally closes conn even when the filter setup, query build or Fill throws, so the
        ' grid formatting below only runs after a successful load.
        Try
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
            SQL3 = ""
            SQL4 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            ' Each of SQL2–SQL4 targets a different 財務流水帳 alias (_1, _2, _3), so the filter
            ' applies to every joined level of the query.
            SQL2 = " AND (財務流水帳_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_3.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            ' A NULL 含稅 counts as non-taxed, so rows never flagged fall into this filter rather
            ' than being dropped.
            SQL2 = " AND (財務流水帳_1.含稅 = 0 OR 財務流水帳_1.含稅 IS NULL)"
            SQL3 = " AND (財務流水帳_2.含稅 = 0 OR 財務流水帳_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_3.含稅 = 0 OR 財務流水帳_3.含稅 IS NULL)"
        End If
        ' PA14 must be set before SQL_月份, which the shared query reads; CmdSet_For_DGV then has to
        ' run before da.Fill uses the adapter.
        PA14 = "08"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds8)
        月8_dgv.DataSource = ds8.Tables(0)
        Finally
        conn.Close()
        End Try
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
        月8_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月8_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月8_dgv.Columns(9).ReadOnly = True
        月8_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        結存8_tb.Text = "0"
        月結8_tb.Text = "0"
        支出8_tb.Text = "0"
        收入8_tb.Text = "0"
        資本8_tb.Text = "0"
        損益_tb8.Text = "0"
        ' Row loop: normalize the three amount columns, keep only the one matching the row's 層級,
        ' choose 金額, then add to the summary totals.
        For A = 0 To 月8_dgv.Rows.Count - 1
            ' An empty cell value (such as a database NULL shown as empty text) is turned into 0
            ' so the "0" comparisons and CLng sums below treat it as zero.
            If 月8_dgv.Rows.Item(A).Cells("主項金額").Value.ToString = "" Then
                月8_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月8_dgv.Rows.Item(A).Cells("子項金額").Value.ToString = "" Then
                月8_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            If 月8_dgv.Rows.Item(A).Cells("細項金額").Value.ToString = "" Then
                月8_dgv.Rows.Item(A).Cells("細項金額").Value = 0
            End If
            ' 主項金額 survives only on 層級 "1" rows and 子項金額 only on 層級 "2" rows; 細項金額 is never zeroed
            ' here, so it acts as the fallback for other levels.
            If 月8_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "1" Then
                月8_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月8_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "2" Then
                月8_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            ' 金額 takes the first non-zero of 主項, 子項, 細項. Example: 層級 "2" with 主項 900 and 子項 300
            ' gives 主項 0, so 金額 = 300.
            If 月8_dgv.Rows.Item(A).Cells("主項金額").Value.ToString <> "0" Then
                月8_dgv.Rows.Item(A).Cells("金額").Value = 月8_dgv.Rows.Item(A).Cells("主項金額").Value
            ElseIf 月8_dgv.Rows.Item(A).Cells("子項金額").Value.ToString <> "0" Then
                月8_dgv.Rows.Item(A).Cells("金額").Value = 月8_dgv.Rows.Item(A).Cells("子項金額").Value
            ElseIf 月8_dgv.Rows.Item(A).Cells("細項金額").Value.ToString <> "0" Then
                月8_dgv.Rows.Item(A).Cells("金額").Value = 月8_dgv.Rows.Item(A).Cells("細項金額").Value
            Else
                月8_dgv.Rows.Item(A).Cells("金額").Value = 0
            End If
            ' Only the displayed 金額 of a 歲出合計 row is negated; 主項金額, which feeds 支出8_tb below,
            ' keeps its original sign.
            If 月8_dgv.Item("第一階", A).Value.ToString = "歲出合計" Then
                月8_dgv.Item("金額", A).Value = CLng(月8_dgv.Rows.Item(A).Cells("金額").Value) * -1L
            End If
            ' The totals add 主項金額 after the 層級 rule, so a labelled row that is not 層級 "1"
            ' contributes 0. Each running total is re-read from its box with CLng, which must
            ' parse the "#,##0" text written on the previous pass.
            If 月8_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "資本" Then
                資本8_tb.Text = Format(CLng(資本8_tb.Text) + 月8_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月8_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲入合計" Then
                收入8_tb.Text = Format(CLng(收入8_tb.Text) + 月8_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月8_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲出合計" Then
                支出8_tb.Text = Format(CLng(支出8_tb.Text) + 月8_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月8_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "上月結存" Then
                結存8_tb.Text = Format(CLng(結存8_tb.Text) + 月8_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
        Next
        ' 匯差 compares this grid's carried-in balance with the previous closing total. Example: 結存8
        ' 1,200 and 月結7 1,000 give 200; a 結存8 of 0 or below gives 0.
        If CLng(結存8_tb.Text) > 0L Then
            匯差8_tb.Text = Format(CLng(結存8_tb.Text) - CLng(月結7_tb.Text), "#,##0")
        Else
            匯差8_tb.Text = 0
        End If
        支出8_tb.Text = Format(CLng(支出8_tb.Text) * -1L, "#,##0")
        月結8_tb.Text = Format(CLng(資本8_tb.Text) + CLng(收入8_tb.Text) - CLng(支出8_tb.Text) + CLng(結存8_tb.Text), "#,##0")
        損益_tb8.Text = Format(CLng(收入8_tb.Text) - CLng(支出8_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Same pipeline as Set_清單8 for PA14 "09" into 月9_dgv/ds9; its 匯差 uses 月結8_tb, so Set_清單8 must
    ''' have run first, and its 月結9_tb feeds Set_清單10.
    ''' </summary>
    Private Sub Set_清單9()
        月9_dgv.DataSource = Nothing
        ds9.Clear()
        月9_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月9_dgv.ColumnHeadersHeight = 50
        月9_dgv.AllowUserToAddRows = False
        月9_dgv.RowTemplate.Height = DD
        ConnOpen()
        Try
        ' The filter strings are rebuilt here because SQL2–SQL4 are shared and hold whatever the
        ' last routine set.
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
        ' Changing PA14 to "09" is the only input difference from Set_清單8 before the shared query
        ' is prepared.
        PA14 = "09"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds9)
        月9_dgv.DataSource = ds9.Tables(0)
        Finally
        conn.Close()
        End Try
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
        月9_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月9_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月9_dgv.Columns(9).ReadOnly = True
        月9_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        結存9_tb.Text = "0"
        月結9_tb.Text = "0"
        支出9_tb.Text = "0"
        收入9_tb.Text = "0"
        資本9_tb.Text = "0"
        損益_tb9.Text = "0"
        ' Same per-row cleanup and totals as Set_清單8; the 層級 and 第一階 text values must match
        ' exactly, including case and spacing.
        For A = 0 To 月9_dgv.Rows.Count - 1
            If 月9_dgv.Rows.Item(A).Cells("主項金額").Value.ToString = "" Then
                月9_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月9_dgv.Rows.Item(A).Cells("子項金額").Value.ToString = "" Then
                月9_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            If 月9_dgv.Rows.Item(A).Cells("細項金額").Value.ToString = "" Then
                月9_dgv.Rows.Item(A).Cells("細項金額").Value = 0
            End If
            If 月9_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "1" Then
                月9_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月9_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "2" Then
                月9_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            If 月9_dgv.Rows.Item(A).Cells("主項金額").Value.ToString <> "0" Then
                月9_dgv.Rows.Item(A).Cells("金額").Value = 月9_dgv.Rows.Item(A).Cells("主項金額").Value
            ElseIf 月9_dgv.Rows.Item(A).Cells("子項金額").Value.ToString <> "0" Then
                月9_dgv.Rows.Item(A).Cells("金額").Value = 月9_dgv.Rows.Item(A).Cells("子項金額").Value
            ElseIf 月9_dgv.Rows.Item(A).Cells("細項金額").Value.ToString <> "0" Then
                月9_dgv.Rows.Item(A).Cells("金額").Value = 月9_dgv.Rows.Item(A).Cells("細項金額").Value
            Else
                月9_dgv.Rows.Item(A).Cells("金額").Value = 0
            End If
            If 月9_dgv.Item("第一階", A).Value.ToString = "歲出合計" Then
                月9_dgv.Item("金額", A).Value = CLng(月9_dgv.Rows.Item(A).Cells("金額").Value) * -1L
            End If
            If 月9_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "資本" Then
                資本9_tb.Text = Format(CLng(資本9_tb.Text) + 月9_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月9_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲入合計" Then
                收入9_tb.Text = Format(CLng(收入9_tb.Text) + 月9_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月9_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲出合計" Then
                支出9_tb.Text = Format(CLng(支出9_tb.Text) + 月9_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月9_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "上月結存" Then
                結存9_tb.Text = Format(CLng(結存9_tb.Text) + 月9_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
        Next
        ' Uses 月結8_tb as the previous closing total; if Set_清單8 has not filled it, CLng reads
        ' whatever text that box holds.
        If CLng(結存9_tb.Text) > 0L Then
            匯差9_tb.Text = Format(CLng(結存9_tb.Text) - CLng(月結8_tb.Text), "#,##0")
        Else
            匯差9_tb.Text = 0
        End If
        支出9_tb.Text = Format(CLng(支出9_tb.Text) * -1L, "#,##0")
        月結9_tb.Text = Format(CLng(資本9_tb.Text) + CLng(收入9_tb.Text) - CLng(支出9_tb.Text) + CLng(結存9_tb.Text), "#,##0")
        損益_tb9.Text = Format(CLng(收入9_tb.Text) - CLng(支出9_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Last link of the chain: PA14 "10" into 月10_dgv/ds10, with 匯差10_tb measured against 月結9_tb
    ''' from Set_清單9.
    ''' </summary>
    Private Sub Set_清單10()
        月10_dgv.DataSource = Nothing
        ds10.Clear()
        月10_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月10_dgv.ColumnHeadersHeight = 50
        月10_dgv.AllowUserToAddRows = False
        月10_dgv.RowTemplate.Height = DD
        ConnOpen()
        Try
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
        ' "10" is the final PA14 value set here, so the shared PA14 keeps it after this routine
        ' returns.
        PA14 = "10"
        SQL_月份()
        CmdSet_For_DGV()
        da.Fill(ds10)
        月10_dgv.DataSource = ds10.Tables(0)
        Finally
        ' Closing in Finally matters most here as the last of the three loads sharing conn.
        conn.Close()
        End Try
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
        月10_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月10_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月10_dgv.Columns(9).ReadOnly = True
        月10_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        結存10_tb.Text = "0"
        月結10_tb.Text = "0"
        支出10_tb.Text = "0"
        收入10_tb.Text = "0"
        資本10_tb.Text = "0"
        損益_tb10.Text = "0"
        ' Row pass identical to the other two; a change to the amount rules has to be made in all
        ' three loops to keep the grids consistent.
        For A = 0 To 月10_dgv.Rows.Count - 1
            If 月10_dgv.Rows.Item(A).Cells("主項金額").Value.ToString = "" Then
                月10_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月10_dgv.Rows.Item(A).Cells("子項金額").Value.ToString = "" Then
                月10_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            If 月10_dgv.Rows.Item(A).Cells("細項金額").Value.ToString = "" Then
                月10_dgv.Rows.Item(A).Cells("細項金額").Value = 0
            End If
            If 月10_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "1" Then
                月10_dgv.Rows.Item(A).Cells("主項金額").Value = 0
            End If
            If 月10_dgv.Rows.Item(A).Cells("層級").Value.ToString <> "2" Then
                月10_dgv.Rows.Item(A).Cells("子項金額").Value = 0
            End If
            If 月10_dgv.Rows.Item(A).Cells("主項金額").Value.ToString <> "0" Then
                月10_dgv.Rows.Item(A).Cells("金額").Value = 月10_dgv.Rows.Item(A).Cells("主項金額").Value
            ElseIf 月10_dgv.Rows.Item(A).Cells("子項金額").Value.ToString <> "0" Then
                月10_dgv.Rows.Item(A).Cells("金額").Value = 月10_dgv.Rows.Item(A).Cells("子項金額").Value
            ElseIf 月10_dgv.Rows.Item(A).Cells("細項金額").Value.ToString <> "0" Then
                月10_dgv.Rows.Item(A).Cells("金額").Value = 月10_dgv.Rows.Item(A).Cells("細項金額").Value
            Else
                月10_dgv.Rows.Item(A).Cells("金額").Value = 0
            End If
            If 月10_dgv.Item("第一階", A).Value.ToString = "歲出合計" Then
                月10_dgv.Item("金額", A).Value = CLng(月10_dgv.Rows.Item(A).Cells("金額").Value) * -1L
            End If
            If 月10_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "資本" Then
                資本10_tb.Text = Format(CLng(資本10_tb.Text) + 月10_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月10_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲入合計" Then
                收入10_tb.Text = Format(CLng(收入10_tb.Text) + 月10_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月10_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "歲出合計" Then
                支出10_tb.Text = Format(CLng(支出10_tb.Text) + 月10_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
            If 月10_dgv.Rows.Item(A).Cells("第一階").Value.ToString = "上月結存" Then
                結存10_tb.Text = Format(CLng(結存10_tb.Text) + 月10_dgv.Rows.Item(A).Cells("主項金額").Value, "#,##0")
            End If
        Next
        ' A positive 結存10 is compared with 月結9_tb; otherwise 匯差10_tb is set to 0.
        If CLng(結存10_tb.Text) > 0L Then
            匯差10_tb.Text = Format(CLng(結存10_tb.Text) - CLng(月結9_tb.Text), "#,##0")
        Else
            匯差10_tb.Text = 0
        End If
        支出10_tb.Text = Format(CLng(支出10_tb.Text) * -1L, "#,##0")
        月結10_tb.Text = Format(CLng(資本10_tb.Text) + CLng(收入10_tb.Text) - CLng(支出10_tb.Text) + CLng(結存10_tb.Text), "#,##0")
        損益_tb10.Text = Format(CLng(收入10_tb.Text) - CLng(支出10_tb.Text), "#,##0")
    End Sub

End Class
