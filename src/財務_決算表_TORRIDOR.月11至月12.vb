' Builds the November and December columns of a yearly financial statement form and wires the form
' events that refresh all twelve months together. Each month routine sets the tax filter fragments
' SQL2 to SQL4 and the month code PA14, then calls SQL_月份 and CmdSet_For_DGV before filling its
' own DataSet through the shared da and conn. Per-row amounts are then normalised and rolled up
' into capital, income, expense, carried-in balance, month-end and profit text boxes. Each month's
' exchange difference reads the previous month's month-end box, so the Set_清單 calls must run in
' month order, with 格式設定 last to colour the profit boxes.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CefSharp


Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-month summary boxes; the month-end boxes (月結) are read by the following month's routine,
    ''' so their text must stay a parseable number.
    ''' </summary>
    Friend WithEvents 結存11_tb As TextBox
    Friend WithEvents 月結11_tb As TextBox
    Friend WithEvents 支出11_tb As TextBox
    Friend WithEvents 收入11_tb As TextBox
    Friend WithEvents 資本11_tb As TextBox
    Friend WithEvents 結存12_tb As TextBox
    Friend WithEvents 月結12_tb As TextBox
    Friend WithEvents 支出12_tb As TextBox
    Friend WithEvents 收入12_tb As TextBox
    Friend WithEvents 資本12_tb As TextBox
    Friend WithEvents 損益_tb12 As TextBox
    Friend WithEvents 損益_tb11 As TextBox
    Friend WithEvents 匯差12_tb As TextBox
    Friend WithEvents 匯差11_tb As TextBox

#Region "設置-清單數據-11月份"
    ''' <summary>
    ''' Loads November's rows into 月11_dgv and derives November's totals; it relies on 月結10_tb
    ''' already holding October's month-end.
    ''' </summary>
    Private Sub Set_清單11()

        月11_dgv.DataSource = Nothing
        ' The grid is unbound first so clearing the DataSet does not update a grid still bound to
        ' it.
        ds11.Clear()

        With 月11_dgv
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 50
            .AllowUserToAddRows = False
            .RowTemplate.Height = DD
        End With
        ' The connection stays open from here until da.Fill has run, and conn.Close follows the
        ' fill.
        ConnOpen()
        ' Exactly one checkbox is expected to be ticked; if none of the three combinations match,
        ' SQL2 to SQL4 keep whatever filter the previous call left in them.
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

        ' PA14 carries the month into SQL_月份, which builds the query run by CmdSet_For_DGV.
        PA14 = "11"

        SQL_月份()

        CmdSet_For_DGV()
        da.Fill(ds11)

        月11_dgv.DataSource = ds11.Tables(0)
        conn.Close()

        ' Columns are addressed by position, so the query's column order matters: only column 0
        ' and the amount column 9 stay visible, and columns 1 to 8 hold the working fields used
        ' below.
        With 月11_dgv
            .Columns(0).FillWeight = 20
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False

            .Columns(9).FillWeight = 75
            .Columns(9).DefaultCellStyle.Format = "#,##0"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).ReadOnly = True
            .PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        End With

        結存11_tb.Text = 0
        月結11_tb.Text = 0
        支出11_tb.Text = 0
        收入11_tb.Text = 0
        資本11_tb.Text = 0
        損益_tb11.Text = 0

        ' Row pass: blank (database null) amounts become 0, each amount column is kept only for
        ' its own level, then 金額 takes the first non-zero of 主項, 子項 and 細項. Example: a level 2 row
        ' with 主項 500, 子項 300 and blank 細項 ends with 主項 0, 細項 0 and 金額 300.
        For i = 0 To 月11_dgv.Rows.Count - 1

            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("子項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("細項金額").Value.ToString = "" Then
                月11_dgv.Rows(i).Cells("細項金額").Value = 0
            End If

            If 月11_dgv.Rows(i).Cells("層級").Value.ToString <> "1" Then
                月11_dgv.Rows(i).Cells("主項金額").Value = 0
            End If
            If 月11_dgv.Rows(i).Cells("層級").Value.ToString <> "2" Then
                月11_dgv.Rows(i).Cells("子項金額").Value = 0
            End If

            If 月11_dgv.Rows(i).Cells("主項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("主項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("子項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("子項金額").Value
            ElseIf 月11_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                月11_dgv.Rows(i).Cells("金額").Value = 月11_dgv.Rows(i).Cells("細項金額").Value
            Else
                月11_dgv.Rows(i).Cells("金額").Value = 0
            End If

            ' Expense total rows are shown with their sign reversed in the display column only;
            ' the 主項金額 value summed below is not changed.
            If 月11_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月11_dgv.Item("金額", i).Value = CLng(月11_dgv.Rows(i).Cells("金額").Value) * -1
            End If
            ' Only level 1 rows keep a non-zero 主項金額 after the zeroing above, so each running
            ' total adds level 1 amounts of its category.
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本11_tb.Text = Format(CLng(資本11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入11_tb.Text = Format(CLng(收入11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出11_tb.Text = Format(CLng(支出11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月11_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存11_tb.Text = Format(CLng(結存11_tb.Text) + 月11_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
        Next

        ' The exchange difference is this month's carried-in balance minus last month's month-end,
        ' and 0 when no positive balance was carried in. Example: carried-in 5,200 against an
        ' October month-end of 5,000 gives 200.
        If CLng(結存11_tb.Text) > 0 Then
            匯差11_tb.Text = Format(CLng(結存11_tb.Text) - CLng(月結10_tb.Text), "#,##0")
        Else
            匯差11_tb.Text = 0
        End If
        支出11_tb.Text = Format(CLng(支出11_tb.Text) * -1, "#,##0")


        月結11_tb.Text = Format(CLng(資本11_tb.Text) + CLng(收入11_tb.Text) - CLng(支出11_tb.Text) + CLng(結存11_tb.Text), "#,##0")
        損益_tb11.Text = Format(CLng(收入11_tb.Text) - CLng(支出11_tb.Text), "#,##0")
    End Sub

#End Region

#Region "設置-清單數據-12月份"
    ''' <summary>
    ''' Same steps as Set_清單11 applied to December, using ds12, 月12_dgv and the 12 text boxes.
    ''' </summary>
    Private Sub Set_清單12()

        月12_dgv.DataSource = Nothing
        ds12.Clear()

        With 月12_dgv
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 50
            .AllowUserToAddRows = False
            ' DD is a shared row height used by every month grid.
            .RowTemplate.Height = DD
        End With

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

        ' Month code 12 selects December's rows in the query that SQL_月份 builds.
        PA14 = "12"

        SQL_月份()

        CmdSet_For_DGV()
        ' Fills ds12 with the December result set; only Tables(0) is bound to the grid.
        da.Fill(ds12)

        月12_dgv.DataSource = ds12.Tables(0)
        conn.Close()
        With 月12_dgv
            .Columns(0).FillWeight = 20
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False

            .Columns(9).FillWeight = 75
            .Columns(9).DefaultCellStyle.Format = "#,##0"
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).ReadOnly = True
            ' After columns are hidden, the layout pass lets the Fill widths be shared again among
            ' the visible columns.
            .PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        End With

        結存12_tb.Text = 0
        月結12_tb.Text = 0
        支出12_tb.Text = 0
        收入12_tb.Text = 0
        資本12_tb.Text = 0
        損益_tb12.Text = 0

        ' Row normalisation and accumulation mirror the November pass exactly, so any change to
        ' one month's rules needs the same change here.
        For i = 0 To 月12_dgv.Rows.Count - 1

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

            If 月12_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                月12_dgv.Item("金額", i).Value = CLng(月12_dgv.Rows(i).Cells("金額").Value) * -1
            End If

            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "資本" Then
                資本12_tb.Text = Format(CLng(資本12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲入合計" Then
                收入12_tb.Text = Format(CLng(收入12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "歲出合計" Then
                支出12_tb.Text = Format(CLng(支出12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
            If 月12_dgv.Rows(i).Cells("第一階").Value.ToString = "上月結存" Then
                結存12_tb.Text = Format(CLng(結存12_tb.Text) + 月12_dgv.Rows(i).Cells("主項金額").Value, "#,##0")
            End If
        Next
        ' December's exchange difference depends on 月結11_tb, so Set_清單11 must run before this
        ' routine.
        If CLng(結存12_tb.Text) > 0 Then
            匯差12_tb.Text = Format(CLng(結存12_tb.Text) - CLng(月結11_tb.Text), "#,##0")
        Else
            匯差12_tb.Text = 0
        End If
        支出12_tb.Text = Format(CLng(支出12_tb.Text) * -1, "#,##0")


        月結12_tb.Text = Format(CLng(資本12_tb.Text) + CLng(收入12_tb.Text) - CLng(支出12_tb.Text) + CLng(結存12_tb.Text), "#,##0")
        損益_tb12.Text = Format(CLng(收入12_tb.Text) - CLng(支出12_tb.Text), "#,##0")
    End Sub

#End Region

#Region "設置-ComboBox-年份下拉集合"
    ''' <summary>
    ''' Refills the year drop-down from the year list table, newest year first.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()

        ConnOpen()


        ' SQL1 is the statement text that CmdSet_For_dr executes to produce the shared reader dr.
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"


        CmdSet_For_dr()
        年份_cb.Items.Clear()

        While dr.Read

            '資料一行一行讀取
            年份_cb.Items.Add(dr("年份"))
        End While
        ' Closing the connection here ends the reading from dr.
        conn.Close()

    End Sub
#End Region

#Region "格式設定"
    ''' <summary>
    ''' Colours the twelve profit boxes: blue when positive, red when zero or negative.
    ''' </summary>
    Private Sub 格式設定()
        Dim i As Integer = 1
        Do

            ' Boxes are located by name 損益_tb1 to 損益_tb12 through a recursive search, so each of
            ' those names must exist on the form or indexing (0) fails.
            Dim tag1 As TextBox = Me.Controls.Find("損益_tb" + i.ToString, True)(0)
            If CLng(tag1.Text) > 0 Then
                tag1.ForeColor = Color.Blue
            ElseIf Not CLng(tag1.Text) > 0 Then
                tag1.ForeColor = Color.Red

            End If
            i = i + 1
        Loop Until i > 12


    End Sub
#End Region

#Region "Form事件"

    ''' <summary>
    ''' On load the form joins the main MDI window maximised, fills the year list, and builds every
    ''' month in order before colouring.
    ''' </summary>
    Private Sub 營運報表_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Maximized
        ComboBox1下拉表單資料載入()
        年份_cb.Text = Year(Today)


        ' Set_清單 and Set_清單1 to Set_清單12 run in month order because each month reads the previous
        ' month's month-end box.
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
    ''' Returns the main window to normal size when this report closes, undoing the maximise done on
    ''' load.
    ''' </summary>
    Private Sub 營運報表_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Choosing another year rebuilds all months in the same order as on load.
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
    ''' Manual refresh repeats the full rebuild; the tax-filter checkboxes trigger it through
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
    ''' Handled on Click rather than CheckedChanged, so the programmatic Checked changes below do
    ''' not re-enter these handlers; they keep the three boxes mutually exclusive before refreshing.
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
    ''' Draws separators in the main grid: a blue line where column 1 changes from this row to the
    ''' next, a red line where only column 2 changes.
    ''' </summary>
    Private Sub 主表_dgv_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 主表_dgv.RowPostPaint
        ' The Using block disposes both pens on every exit, including the early Exit Sub for the
        ' last row.
        Using bluePen As New Pen(Color.Blue, 2), redPen As New Pen(Color.Red, 2)
        ' The last row has no next row to compare with, so it gets no line.
        If e.RowIndex = 主表_dgv.Rows.Count - 1 Then Exit Sub
        If 主表_dgv.Item(1, e.RowIndex).Value.ToString <> 主表_dgv.Item(1, (e.RowIndex + 1)).Value.ToString Then

            ' The line spans the visible columns, starting after any row header and shortened by
            ' the horizontal scroll offset.
            Dim startX As Integer = IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0)
            Dim startY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim endX As Integer = startX + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
            Dim endY As Integer = startY
            e.Graphics.DrawLine(bluePen, startX, startY, endX, endY)

        ElseIf 主表_dgv.Item(2, e.RowIndex).Value.ToString <> 主表_dgv.Item(2, (e.RowIndex + 1)).Value.ToString Then

            Dim startX As Integer = IIf(主表_dgv.RowHeadersVisible, 主表_dgv.RowHeadersWidth, 0)
            Dim startY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim endX As Integer = startX + 主表_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表_dgv.HorizontalScrollingOffset
            Dim endY As Integer = startY
            e.Graphics.DrawLine(redPen, startX, startY, endX, endY)

        Else

            ' When neither grouping column changes, every row is recoloured: level 1 pink, level 2
            ' light yellow, and the text colour follows the first-level category.
            For i = 0 To 主表_dgv.Rows.Count - 1

                If 主表_dgv.Item("層級", i).Value = 1 Then
                    主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 主表_dgv.Item("層級", i).Value = 2 Then
                    主表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If
                If 主表_dgv.Item("第一階", i).Value.ToString = "資本" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                ElseIf 主表_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                ElseIf 主表_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf 主表_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                    主表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next

        End If
        End Using
    End Sub
#End Region

End Class
