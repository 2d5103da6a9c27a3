' Builds the November and December columns of a yearly statement form: each month's list is loaded
' from the database into its own grid, its amounts are normalised row by row, and per-month totals
' for capital, income, expense, carried balance, exchange difference, month-end balance and
' profit/loss are written into text boxes. The tax checkboxes choose which extra WHERE fragments
' go into SQL2–SQL4 before each query is built. The year combo, the refresh button and the
' checkboxes all rerun every month builder in order. That order matters, because a month's
' exchange difference reads the previous month's month-end box, and the profit colouring reads
' every month's result. A row-paint handler on the main grid draws divider lines between groups
' and colours rows by level and by top-level category.
Imports System.Data.OleDb
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the November grid and its totals. It must run after Set_清單10, because 月結10_tb is
    ''' read at the end.
    ''' </summary>
    Private Sub Set_清單11()



        月11_dgv.DataSource = Nothing
        ' Clearing the dataset first stops a refresh from appending a second copy of the rows to
        ' the old ones.
        ds11.Clear()
        月11_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月11_dgv.ColumnHeadersHeight = 50
        月11_dgv.AllowUserToAddRows = False
        月11_dgv.RowTemplate.Height = DD


        ' Exactly one checkbox is expected to be ticked, which the checkbox Click handlers
        ' enforce, so one of the three branches below picks the filter. SQL2–SQL4 apply the same
        ' condition to the three ledger aliases.
        SQL_Module.ConnOpen()
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then

            SQL2 = ""
            SQL3 = ""
            SQL4 = ""

        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then

            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"

        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then

            ' Untaxed means 含稅 is 0 or NULL, so rows whose flag was never set are treated as
            ' untaxed.
            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"  '=0=False
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"

        End If
        ' The month code and the filter fragments are set before SQL_月份 and CmdSet_For_DGV run.
        ' da.Fill then loads that query's result into ds11.
        PA14 = "11"
        SQL_月份()
        SQL_Module.CmdSet_For_DGV()
        da.Fill(ds11)
        月11_dgv.DataSource = ds11.Tables(0)
        conn.Close()

        月11_dgv.Columns(0).FillWeight = 20
        月11_dgv.Columns(1).Visible = False
        月11_dgv.Columns(2).Visible = False
        月11_dgv.Columns(3).Visible = False
        月11_dgv.Columns(4).Visible = False
        月11_dgv.Columns(5).Visible = False
        月11_dgv.Columns(6).Visible = False
        月11_dgv.Columns(7).Visible = False
        月11_dgv.Columns(8).Visible = False
        月11_dgv.Columns(9).FillWeight = 75
        月11_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月11_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月11_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月11_dgv.Columns(9).ReadOnly = True
        月11_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        結存11_tb.Text = "0"
        月結11_tb.Text = "0"
        支出11_tb.Text = "0"
        收入11_tb.Text = "0"
        資本11_tb.Text = "0"
        損益_tb11.Text = "0"

        ' AllowUserToAddRows was turned off above, so this loop sees only data rows and every cell
        ' holds a database value.
        For i As Integer = 0 To 月11_dgv.Rows.Count - 1 Step +1

            '20210703
            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            ' A NULL amount reads as an empty string, so empty cells become 0 before any numeric
            ' comparison.
            If 月11_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            ' Only a level-1 row keeps its main amount and only a level-2 row keeps its sub
            ' amount. The detail amount is never cleared by level.
            If 月11_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0

            End If
            ' 金額 takes the first non-zero of main, sub and detail. For example, a level-2 row with
            ' main 500, sub 300 and detail 100 has main zeroed, so 金額 is 300.
            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("細項金額").Value
            Else
                月11_dgv.Rows(i).Cells("金額").Value = 0
            End If

            ' Expense rows have 金額 negated for display only. The totals below still add the raw
            ' 主項金額.
            If 月11_dgv("第一階", i).Value.ToString = "歲出合計" Then
                月11_dgv("金額", i).Value = CLng(月11_dgv.Rows(i).Cells("金額").Value) * -1

            End If

            ' The totals add 主項金額, which is non-zero only on level-1 rows, so each category is
            ' counted once. Each text box holds formatted text that CLng converts back before each
            ' addition.
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本11_tb.Text = Format(CLng(資本11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            ElseIf 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入11_tb.Text = Format(CLng(收入11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")


            ElseIf 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出11_tb.Text = Format(CLng(支出11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            ElseIf 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存11_tb.Text = Format(CLng(結存11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            End If
        Next

        ' With a positive carried balance, the exchange difference is that balance minus October's
        ' month-end box. Otherwise it is 0.
        If CLng(結存11_tb.Text) > 0 Then
            匯差11_tb.Text = Format(CLng(結存11_tb.Text) - CLng(月結10_tb.Text), "#,##0")

        Else
            匯差11_tb.Text = 0

        End If
        支出11_tb.Text = Format(CLng(支出11_tb.Text) * -1, "#,##0")
        月結11_tb.Text = Format(CLng(資本11_tb.Text) + CLng(收入11_tb.Text) - CLng(支出11_tb.Text) + CLng(結存11_tb.Text), "#,##0")
        損益_tb11.Text = Format(CLng(收入11_tb.Text) - CLng(支出11_tb.Text), "#,##0")

    End Sub

    ''' <summary>
    ''' Same steps as Set_清單11 for December. Its exchange difference reads 月結11_tb, so it must run
    ''' after Set_清單11.
    ''' </summary>
    Private Sub Set_清單12()


        月12_dgv.DataSource = Nothing
        ds12.Clear()
        月12_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        月12_dgv.ColumnHeadersHeight = 50
        月12_dgv.AllowUserToAddRows = False
        月12_dgv.RowTemplate.Height = DD


        SQL_Module.ConnOpen()
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then

            SQL2 = ""
            SQL3 = ""
            SQL4 = ""

        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then

            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 1)"
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 1)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 1)"

        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then

            SQL2 = " AND (財務流水帳_LANTAVIA_1.含稅 = 0 OR 財務流水帳_LANTAVIA_1.含稅 IS NULL)"  '=0=False
            SQL3 = " AND (財務流水帳_LANTAVIA_2.含稅 = 0 OR 財務流水帳_LANTAVIA_2.含稅 IS NULL)"
            SQL4 = " AND (財務流水帳_LANTAVIA_3.含稅 = 0 OR 財務流水帳_LANTAVIA_3.含稅 IS NULL)"

        End If
        ' PA14 selects December for the query that SQL_月份 builds.
        PA14 = "12"
        SQL_月份()
        SQL_Module.CmdSet_For_DGV()
        da.Fill(ds12)
        月12_dgv.DataSource = ds12.Tables(0)
        conn.Close()

        月12_dgv.Columns(0).FillWeight = 20
        月12_dgv.Columns(1).Visible = False
        月12_dgv.Columns(2).Visible = False
        月12_dgv.Columns(3).Visible = False
        月12_dgv.Columns(4).Visible = False
        月12_dgv.Columns(5).Visible = False
        月12_dgv.Columns(6).Visible = False
        月12_dgv.Columns(7).Visible = False
        月12_dgv.Columns(8).Visible = False
        月12_dgv.Columns(9).FillWeight = 75
        月12_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        月12_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        月12_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        月12_dgv.Columns(9).ReadOnly = True
        月12_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        結存12_tb.Text = "0"
        月結12_tb.Text = "0"
        支出12_tb.Text = "0"
        收入12_tb.Text = "0"
        資本12_tb.Text = "0"
        '-----20220605
        損益_tb12.Text = "0"

        ' Same normalisation as November. For example, if capital is 1,000, income is 5,000, the
        ' expense rows sum to -3,000 and the carried balance is 2,000, the expense flips to 3,000.
        ' The month-end balance is then 1,000+5,000-3,000+2,000 = 5,000 and the profit/loss is
        ' 2,000.
        For i As Integer = 0 To 月12_dgv.Rows.Count - 1 Step +1
            '20210703
            If 月12_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月12_dgv.Rows(i).Cells("細項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月12_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月12_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月12_dgv.Rows(i).Cells("子項金額").Value = 0

            End If
            If 月12_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells("金額").Value = 月12_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月12_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells("金額").Value = 月12_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月12_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月12_dgv.Rows(i).Cells("金額").Value = 月12_dgv.Rows(i).Cells("細項金額").Value
            Else
                月12_dgv.Rows(i).Cells("金額").Value = 0
            End If

            If 月12_dgv("第一階", i).Value.ToString = "歲出合計" Then
                月12_dgv("金額", i).Value = CLng(月12_dgv.Rows(i).Cells("金額").Value) * -1

            End If

            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本12_tb.Text = Format(CLng(資本12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            ElseIf 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入12_tb.Text = Format(CLng(收入12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")


            ElseIf 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出12_tb.Text = Format(CLng(支出12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            ElseIf 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存12_tb.Text = Format(CLng(結存12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")

            End If
        Next

        ' Compares December's carried balance with November's month-end box, which Set_清單11 filled
        ' earlier in the same refresh.
        If CLng(結存12_tb.Text) > 0 Then
            匯差12_tb.Text = Format(CLng(結存12_tb.Text) - CLng(月結11_tb.Text), "#,##0")

        Else
            匯差12_tb.Text = 0

        End If
        支出12_tb.Text = Format(CLng(支出12_tb.Text) * -1, "#,##0")
        月結12_tb.Text = Format(CLng(資本12_tb.Text) + CLng(收入12_tb.Text) - CLng(支出12_tb.Text) + CLng(結存12_tb.Text), "#,##0")
        損益_tb12.Text = Format(CLng(收入12_tb.Text) - CLng(支出12_tb.Text), "#,##0")


    End Sub


    ''' <summary>
    ''' Fills the year combo from 年份清單, newest first, clearing old items so a reload does not
    ''' duplicate them.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_Module.ConnOpen()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        SQL_Module.CmdSet_For_dr()
        年份_cb.Items.Clear()
        ' The reader is read to the end before the connection is closed.
        Do While dr.Read = True
            年份_cb.Items.Add(dr("年份"))

        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' Colours the twelve monthly profit/loss boxes, so it must run after every month builder has
    ''' written them.
    ''' </summary>
    Private Sub 格式設定()

        For SN As Integer = 1 To 12 Step +1
            ' Passing True to Controls.Find searches nested containers, so the boxes can sit
            ' inside panels or tabs. The first match is used.
            Dim 損益_tb As TextBox = CType(Controls.Find("損益_tb" & SN.ToString, True)(0), TextBox)

            ' A positive value is shown blue, and zero or a negative value is shown red.
            If CLng(損益_tb.Text) > 0 Then
                損益_tb.ForeColor = Color.Blue
            ElseIf Not CLng(損益_tb.Text) > 0 Then
                損益_tb.ForeColor = Color.Red
            End If
        Next
    End Sub


    ''' <summary>
    ''' Opens as an MDI child, selects the current year, fills every month, then applies colours and
    ''' fonts.
    ''' </summary>
    Private Sub 財務_決算表_LANTAVIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form opens as an MDI child of TORRIDOR_ERP_SYS. The parent is maximized here and set
        ' back to Normal when this form closes.
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' The parent is set back to Normal in the Closed handler below.
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Maximized

        ' The combo is filled before its text is set, so the current year can match an item.
        ComboBox1下拉表單資料載入()
        年份_cb.Text = (Year(Today))
        ' Set_清單 runs before the month builders, and months 1–12 run in order because each month
        ' reads the previous month's month-end box.
        Set_清單()

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()

        格式設定()
        主表_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        月1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)

        月2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)

        月6_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月7_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月8_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月9_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)

        月10_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月11_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
        月12_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7)
    End Sub

    ''' <summary>
    ''' Restores the parent window state that Load maximised.
    ''' </summary>
    Private Sub 營運報表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Normal

    End Sub
    ''' <summary>
    ''' A new year reruns every builder in the same order as Load, then recolours the profit boxes.
    ''' </summary>
    Private Sub 年份_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 年份_cb.SelectedIndexChanged
        Set_清單()
        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()

        格式設定()
    End Sub
    ''' <summary>
    ''' Reruns everything for the current selections. The checkbox handlers trigger this through
    ''' PerformClick.
    ''' </summary>
    Private Sub 重新整理_bt_Click(sender As Object, e As EventArgs) Handles 重新整理_bt.Click
        Set_清單()

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        Set_清單12()
        格式設定()

    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so setting Checked inside does not re-enter.
    ''' Forcing a single ticked box keeps exactly one filter branch valid.
    ''' </summary>
    Private Sub 全部_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部_ch.Click
        全部_ch.Checked = True
        含稅_ch.Checked = False
        非稅_ch.Checked = False
        重新整理_bt.PerformClick()

    End Sub
    Private Sub 含稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 含稅_ch.Click
        全部_ch.Checked = False
        含稅_ch.Checked = True
        非稅_ch.Checked = False
        重新整理_bt.PerformClick()
    End Sub
    Private Sub 非稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 非稅_ch.Click
        全部_ch.Checked = False
        含稅_ch.Checked = False
        非稅_ch.Checked = True
        重新整理_bt.PerformClick()

    End Sub

    ''' <summary>
    ''' Draws group divider lines under rows and sets row colours on the main grid.
    ''' </summary>
    Private Sub 主表_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表_dgv.RowPostPaint
        ' Both pens are disposed at the end of each paint call.
        Using 美化層級 As New Pen(Color.Blue, 2), 美化第二階 As New Pen(Color.Red, 2)

        ' The last row has no following row to compare with, so it is skipped.
        If (e.RowIndex = 主表_dgv.Rows.Count - 1) Then Return

        ' A change in column 1 between this row and the next draws a blue line. A change only in
        ' column 2 draws a red one.
        If (主表_dgv(1, e.RowIndex).Value.ToString <> 主表_dgv(1, e.RowIndex + 1).Value.ToString) Then

            ' Lines start after the row header when it is shown, otherwise at x = 0.
            Dim relativeRowIndex As Integer = CType(IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0), Integer) 'Format row header
            ' The bottom pixel row of the current row.
            Dim lineY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The line ends at the right edge of the visible columns, shifted left by the
            ' horizontal scroll offset so it follows the scrolled content.
            Dim endX As Integer = relativeRowIndex + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(美化層級, relativeRowIndex, lineY, endX, lineY)

        ElseIf (主表_dgv(2, e.RowIndex).Value.ToString <> 主表_dgv(2, e.RowIndex + 1).Value.ToString) Then


            Dim relativeRowIndex As Integer = CType(IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0), Integer) 'Format row header
            Dim lineY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim endX As Integer = relativeRowIndex + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(美化第二階, relativeRowIndex, lineY, endX, lineY)
        Else

            ' This runs whenever a painted row shares columns 1 and 2 with the next row, and it
            ' restyles every row of the grid each time.
            For i As Integer = 0 To 主表_dgv.Rows.Count - 1 Step +1
                ' Level 1 rows get a pink background and level 2 rows a light yellow one. Other
                ' levels keep the default.
                If 主表_dgv("層級", i).Value = 1 Then
                    主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 主表_dgv("層級", i).Value = 2 Then
                    主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If

                ' The text colour follows the top-level category: capital green, carried balance
                ' black, income blue, expense red.
                If 主表_dgv("第一階", i).Value.ToString = "資本" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green

                ElseIf 主表_dgv("第一階", i).Value.ToString = "上月結存" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black

                ElseIf 主表_dgv("第一階", i).Value.ToString = "歲入合計" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue

                ElseIf 主表_dgv("第一階", i).Value.ToString = "歲出合計" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                End If


            Next

        End If
        End Using
    End Sub


End Class
