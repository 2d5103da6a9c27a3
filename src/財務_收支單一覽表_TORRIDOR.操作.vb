' Runs a maximized MDI child form that lists 收支單 records by date range and shows either a detail
' grid or a summary grid with per-currency totals. The two date pickers drive everything: each
' change of 開始日期_dtp or 結束日期_dtp reloads both lists through Set_清單1 and Set_清單2 and recomputes
' totals. 日期格式, the month buttons and the range shortcuts all work by assigning those pickers.
' Clicking a 收支單 row copies its fields into the header controls, and writing TextBox14 loads a
' signature image. Shared members DTP, conn, cmd, dr, ds and SQL1 carry the working date string
' and database objects between calls.
Imports System.Windows.Forms
Imports CefSharp
Imports CefSharp.DevTools.Profiler
Imports CefSharp.WinForms
Partial Public Class 財務_收支單一覽表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reshapes the current picker range in place, and each assignment below can fire the
    ''' ValueChanged reload on its own. With 會計月_ch checked the range becomes day 26 of the month
    ''' before the start month through day 25 of the end month. Otherwise the start moves one month
    ''' forward to day 01, and the end moves to the last day of its own month. Callers such as
    ''' 上個月_bt_Click rely on that forward shift of the start.
    ''' </summary>
    Private Sub 日期格式()

        If 會計月_ch.Checked = True Then
            ' Left(…, 8) of a "yyyy/MM/dd" string keeps the year, the month and both slashes, so
            ' appending "01" gives the first day of the same month as a date string in DTP.
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
            ' After stepping back one month from day 01, the start is pinned to day 26 of the
            ' previous month, which is where the accounting month begins.
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "26"
            開始日期_dtp.Value = DTP

            DTP = Microsoft.VisualBasic.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "25"
            結束日期_dtp.Value = DTP
        Else
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(1)
            ' The start was first pushed forward one month, so this lands on day 01 of the month
            ' after the original start month.
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP

            ' The end goes to day 01 of its month, then plus one month, then minus one day, which
            ' yields the month's last day whatever its length.
            DTP = Microsoft.VisualBasic.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            結束日期_dtp.Value = DTP
            結束日期_dtp.Value = 結束日期_dtp.Value.AddMonths(1)
            結束日期_dtp.Value = 結束日期_dtp.Value.AddDays(-1)

        End If

    End Sub
    ''' <summary>
    ''' Fills the three rate boxes from 歷史匯率表 for the year and month of 申請日期_dtp; only the first
    ''' matching row is read. When no row matches, the 匯率修改 form is shown and brought to the front.
    ''' </summary>
    Private Sub 匯率()
        ConnOpen()
        ' Year and month come from the "yyyyMMdd" string: Left(…, 4) takes the year, and Mid(…, 5,
        ' 2) takes the two month digits.
        SQL1 = "SELECT 中心匯率, 美金匯率, 印尼匯率 FROM 歷史匯率表 
                WHERE (年 LIKE '" & Microsoft.VisualBasic.Left(Format(申請日期_dtp.Value, "yyyyMMdd"), 4) & "%') AND 
                      (月 LIKE '" & Mid(Format(申請日期_dtp.Value, "yyyyMMdd"), 5, 2) & "%')"
        cmd.Connection = conn
        cmd.CommandText = SQL1

        dr = cmd.ExecuteReader

        If dr.Read = True Then
            人民幣匯率_tb.Text = dr("中心匯率").ToString
            美金匯率_tb.Text = dr("美金匯率").ToString
            印尼匯率_tb.Text = dr("印尼匯率").ToString
            conn.Close()
            dr.Close()

        Else
            conn.Close()
            dr.Close()

            匯率修改.Close()
            匯率修改.Show()
            匯率修改.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Sets the opening range by combining 日期格式 with a final one-month step back. In calendar mode,
    ''' 日期格式 moves the start to day 01 of next month and the end to this month's last day, and the
    ''' AddMonths(-1) returns the start to day 01 of this month. In accounting mode, the start ends
    ''' two months back on day 26.
    ''' </summary>
    Private Sub 營運費用支付單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True
        '---------------------------------------------------------
        DTP = Microsoft.VisualBasic.Left(Format(Today, "yyyy/MM/dd"), 8) & "01"
        匯率()
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today
        日期格式()
        開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
        彙總_dgv.Visible = False
        明細_rb.Checked = True
        ' Sends Panel1 behind the other controls.
        Panel1.SendToBack()
    End Sub

    ''' <summary>
    ''' Writes the total of the selected cells in columns 4–7 to the parent form's status label,
    ''' rounded by "#,##0". Cells valued 100 and 250.6 give "合計 : 351". 已超出 is shared with
    ''' 彙總_dgv_MouseUp. Once a selection starts outside columns 4–7, it stays True and the label
    ''' shows 0 until the selection shrinks to a single cell.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        Dim SUM As Double = 0
        If 明細_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked here; cells from other columns in the
            ' selection are skipped when adding.
            If 明細_dgv.SelectedCells.Item(0).ColumnIndex >= 4 And 明細_dgv.SelectedCells.Item(0).ColumnIndex <= 7 Then
                If 已超出 = False Then
                    For A As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim C As Integer = 明細_dgv.SelectedCells.Item(A).ColumnIndex
                        If C >= 4 And C <= 7 Then SUM += Val(明細_dgv.Rows(明細_dgv.SelectedCells.Item(A).RowIndex).Cells(C).Value)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(SUM, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same selection-sum logic as the detail grid, applied to the summary grid and sharing the
    ''' same 已超出 latch.
    ''' </summary>
    Private Sub 彙總_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 彙總_dgv.MouseUp

        Dim SUM As Double = 0
        If 彙總_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 彙總_dgv.SelectedCells.Count > 0 Then
            If 彙總_dgv.SelectedCells.Item(0).ColumnIndex >= 4 And 彙總_dgv.SelectedCells.Item(0).ColumnIndex <= 7 Then
                If 已超出 = False Then
                    For A As Integer = 0 To 彙總_dgv.SelectedCells.Count - 1
                        Dim C As Integer = 彙總_dgv.SelectedCells.Item(A).ColumnIndex
                        If C >= 4 And C <= 7 Then SUM += Val(彙總_dgv.Rows(彙總_dgv.SelectedCells.Item(A).RowIndex).Cells(C).Value)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(SUM, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If


    End Sub
    ''' <summary>
    ''' Row -1 is the column header, so header clicks are ignored. Setting TextBox14 triggers
    ''' TextBox14_TextChanged, which loads the signature image, and Set_費用清單 then reloads the fee
    ''' list for the chosen row.
    ''' </summary>
    Private Sub 收支單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 收支單_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            收支單號_tb.Text = 收支單_dgv(0, e.RowIndex).Value.ToString
            TextBox13.Text = 收支單_dgv(6, e.RowIndex).Value.ToString
            申請人_tb.Text = 收支單_dgv(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 收支單_dgv(2, e.RowIndex).Value.ToString
            審核人_tb.Text = 收支單_dgv(3, e.RowIndex).Value.ToString
            審核日期_dtp.Value = 收支單_dgv(4, e.RowIndex).Value.ToString
            TextBox14.Text = 收支單_dgv(5, e.RowIndex).Value.ToString
            Set_費用清單()

        End If

    End Sub
    ''' <summary>
    ''' Draws a separator under each row whose key differs from the next row. Blue marks a change in
    ''' column 0, green marks a change in column 8 within the same column-0 value, and red marks a
    ''' change in column 1. The last row is skipped because it has no next row to compare.
    ''' </summary>
    Private Sub 彙總_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 彙總_dgv.RowPostPaint
        If e.RowIndex = 彙總_dgv.Rows.Count - 1 Then Exit Sub

        ' 繪圖工具
        Dim brush As New Pen(Color.Blue, 2)
        Dim p_RED As New Pen(Color.Red, 2)
        Dim p_GREEN As New Pen(Color.Green, 2)

        If 彙總_dgv(0, e.RowIndex).Value.ToString <> 彙總_dgv(0, e.RowIndex + 1).Value.ToString Then

            ' The line starts after the row header when it is visible.
            Dim start As Integer = IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0)

            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1

            ' Subtracting HorizontalScrollingOffset keeps the right end of the line aligned with
            ' the visible columns while the grid is scrolled sideways.
            Dim endx = start + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(brush, start, y, endx, y)
        Else
            If 彙總_dgv(8, e.RowIndex).Value.ToString <> 彙總_dgv(8, e.RowIndex + 1).Value.ToString Then
                Dim start As Integer
                start = IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim endx = start + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(p_GREEN, start, y, endx, y)
            Else
                If 彙總_dgv(1, e.RowIndex).Value.ToString <> 彙總_dgv(1, e.RowIndex + 1).Value.ToString Then
                    Dim start As Integer
                    start = IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0)
                    Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                    Dim endx = start + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset
                    e.Graphics.DrawLine(p_RED, start, y, endx, y)
                Else

                End If

            End If

        End If

        ' The pens are created on every paint call, so they are disposed here to free their GDI
        ' handles.
        brush.Dispose()
        p_RED.Dispose()
        p_GREEN.Dispose()

    End Sub

    ''' <summary>
    ''' These three check boxes act as one exclusive choice on Click. Each handler reloads the fee
    ''' list and the second list, then recomputes the totals.
    ''' </summary>
    Private Sub 全部_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部_ch.Click
        全部_ch.Checked = True
        含稅_ch.Checked = False
        非稅_ch.Checked = False
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 含稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 含稅_ch.Click
        全部_ch.Checked = False
        含稅_ch.Checked = True
        非稅_ch.Checked = False
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 非稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 非稅_ch.Click
        全部_ch.Checked = False
        含稅_ch.Checked = False
        非稅_ch.Checked = True
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    ''' <summary>
    ''' Both pickers are set to today, and their ValueChanged handlers reload the lists.
    ''' </summary>
    Private Sub 當日_tb_Click(sender As Object, e As EventArgs) Handles 當日_tb.Click
        DTP = Format(Today, "yyyy/MM/dd")
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = DTP
    End Sub

    ''' <summary>
    ''' The range runs from day 01 of the current month to today, whatever the month-mode setting.
    ''' </summary>
    Private Sub 當月_tb_Click(sender As Object, e As EventArgs) Handles 當月_tb.Click
        DTP = Microsoft.VisualBasic.Left(Format(Today, "yyyy/MM/dd"), 8) & "01"
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today
    End Sub
    ''' <summary>
    ''' Runs only in summary mode. Each 幣別 value feeds one set of boxes: 台幣現金 fills set 1, 人民幣現金 set
    ''' 2, 美金 set 3 and 印尼盾 set 4. Rows whose 主項 is 上月結存 are left out of the sums.
    ''' </summary>
    Private Sub 彙總計算()

        If 明細_rb.Checked = False Then
            If 彙總_rb.Checked = True Then
                現1_tb.Text = "0.00"
                出1_tb.Text = "0.00"
                合1_tb.Text = "0.00"
                零1_tb.Text = "0.00"
                支1_tb.Text = "0.00"

                零2_tb.Text = "0.00"
                支2_tb.Text = "0.00"
                現2_tb.Text = "0.00"
                出2_tb.Text = "0.00"
                合2_tb.Text = "0.00"

                零3_tb.Text = "0.00"
                支3_tb.Text = "0.00"
                現3_tb.Text = "0.00"
                出3_tb.Text = "0.00"
                合3_tb.Text = "0.00"

                零4_tb.Text = "0.00"
                支4_tb.Text = "0.00"
                現4_tb.Text = "0.00"
                出4_tb.Text = "0.00"
                合4_tb.Text = "0.00"
                ' During the loop the boxes hold plain unformatted numbers. Formatting must wait
                ' until the end because Val stops at the first comma, so Val("1,234.00") would
                ' return 1 and corrupt the running sum.
                For A = 0 To 彙總_dgv.Rows.Count - 1
                    If 彙總_dgv.Rows(A).Cells("幣別").Value = "台幣現金" Then
                        If 彙總_dgv.Rows(A).Cells("主項").Value <> "上月結存" Then
                            現1_tb.Text = Val(現1_tb.Text) + 彙總_dgv.Rows(A).Cells("收入").Value

                            出1_tb.Text = Val(出1_tb.Text) + 彙總_dgv.Rows(A).Cells("支出").Value
                            零1_tb.Text = Val(零1_tb.Text) + 彙總_dgv.Rows(A).Cells("零用金").Value
                            支1_tb.Text = Val(支1_tb.Text) + 彙總_dgv.Rows(A).Cells("支票").Value
                        End If

                    End If
                    If 彙總_dgv.Rows(A).Cells("幣別").Value = "人民幣現金" Then
                        If 彙總_dgv.Rows(A).Cells("主項").Value <> "上月結存" Then

                            現2_tb.Text = Val(現2_tb.Text) + 彙總_dgv.Rows(A).Cells("收入").Value
                            出2_tb.Text = Val(出2_tb.Text) + 彙總_dgv.Rows(A).Cells("支出").Value
                            零2_tb.Text = Val(零2_tb.Text) + 彙總_dgv.Rows(A).Cells("零用金").Value
                            支2_tb.Text = Val(支2_tb.Text) + 彙總_dgv.Rows(A).Cells("支票").Value
                        End If
                    End If
                    If 彙總_dgv.Rows(A).Cells("幣別").Value = "美金" Then
                        If 彙總_dgv.Rows(A).Cells("主項").Value <> "上月結存" Then

                            現3_tb.Text = Val(現3_tb.Text) + 彙總_dgv.Rows(A).Cells("收入").Value
                            出3_tb.Text = Val(出3_tb.Text) + 彙總_dgv.Rows(A).Cells("支出").Value
                            零3_tb.Text = Val(零3_tb.Text) + 彙總_dgv.Rows(A).Cells("零用金").Value
                            支3_tb.Text = Val(支3_tb.Text) + 彙總_dgv.Rows(A).Cells("支票").Value
                        End If
                    End If
                    If 彙總_dgv.Rows(A).Cells("幣別").Value = "印尼盾" Then
                        If 彙總_dgv.Rows(A).Cells("主項").Value <> "上月結存" Then

                            現4_tb.Text = Val(現4_tb.Text) + 彙總_dgv.Rows(A).Cells("收入").Value
                            出4_tb.Text = Val(出4_tb.Text) + 彙總_dgv.Rows(A).Cells("支出").Value
                            零4_tb.Text = Val(零4_tb.Text) + 彙總_dgv.Rows(A).Cells("零用金").Value
                            支4_tb.Text = Val(支4_tb.Text) + 彙總_dgv.Rows(A).Cells("支票").Value
                        End If
                    End If
                Next

                合1_tb.Text = Val(零1_tb.Text) + Val(現1_tb.Text) - Val(出1_tb.Text)

                合2_tb.Text = Val(零2_tb.Text) + Val(現2_tb.Text) - Val(出2_tb.Text)
                合3_tb.Text = Val(零3_tb.Text) + Val(現3_tb.Text) - Val(出3_tb.Text)
                合4_tb.Text = Val(零4_tb.Text) + Val(現4_tb.Text) - Val(出4_tb.Text)

                If CLng(合1_tb.Text) >= 0 Then
                    合1_tb.ForeColor = Color.Black
                Else
                    合1_tb.ForeColor = Color.Red
                End If
                If CLng(合2_tb.Text) >= 0 Then
                    合2_tb.ForeColor = Color.Black
                Else
                    合2_tb.ForeColor = Color.Red
                End If
                If CLng(合3_tb.Text) >= 0 Then
                    合3_tb.ForeColor = Color.Black
                Else
                    合3_tb.ForeColor = Color.Red
                End If
                If CLng(合4_tb.Text) >= 0 Then
                    合4_tb.ForeColor = Color.Black
                Else
                    合4_tb.ForeColor = Color.Red
                End If

                現1_tb.Text = Format(Val(現1_tb.Text), "#,##0.00")
                出1_tb.Text = Format(Val(出1_tb.Text), "#,##0.00")
                合1_tb.Text = Format(Val(合1_tb.Text), "#,##0.00")
                零1_tb.Text = Format(Val(零1_tb.Text), "#,##0.00")
                支1_tb.Text = Format(Val(支1_tb.Text), "#,##0.00")

                零2_tb.Text = Format(Val(零2_tb.Text), "#,##0.00")
                支2_tb.Text = Format(Val(支2_tb.Text), "#,##0.00")
                現2_tb.Text = Format(Val(現2_tb.Text), "#,##0.00")
                出2_tb.Text = Format(Val(出2_tb.Text), "#,##0.00")
                合2_tb.Text = Format(Val(合2_tb.Text), "#,##0.00")

                零3_tb.Text = Format(Val(零3_tb.Text), "#,##0.00")
                支3_tb.Text = Format(Val(支3_tb.Text), "#,##0.00")
                現3_tb.Text = Format(Val(現3_tb.Text), "#,##0.00")
                出3_tb.Text = Format(Val(出3_tb.Text), "#,##0.00")
                合3_tb.Text = Format(Val(合3_tb.Text), "#,##0.00")

                零4_tb.Text = Format(Val(零4_tb.Text), "#,##0.00")
                支4_tb.Text = Format(Val(支4_tb.Text), "#,##0.00")
                現4_tb.Text = Format(Val(現4_tb.Text), "#,##0.00")
                出4_tb.Text = Format(Val(出4_tb.Text), "#,##0.00")
                合4_tb.Text = Format(Val(合4_tb.Text), "#,##0.00")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves 中間日期_dtp back one month and rebuilds the range around it through 日期格式. In accounting
    ''' mode the range ends up as day 26 of the month before 中間 through day 25 of 中間's month. In
    ''' calendar mode the start is set one month early because 日期格式 shifts it forward again, giving
    ''' day 01 through the last day of 中間's month.
    ''' </summary>
    Private Sub 上個月_bt_Click(sender As Object, e As EventArgs) Handles 上個月_bt.Click

        If 會計月_ch.Checked = True Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If

        日期格式()

    End Sub

    ''' <summary>
    ''' Mirrors 上個月_bt_Click, moving 中間日期_dtp forward one month before reshaping the range.
    ''' </summary>
    Private Sub 下個月_bt_Click(sender As Object, e As EventArgs) Handles 下個月_bt.Click

        If 會計月_ch.Checked = True Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If


        日期格式()
    End Sub

    Private Sub 開始日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 開始日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()

    End Sub

    Private Sub 結束日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 結束日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()

    End Sub
    ''' <summary>
    ''' Switching the month mode reshapes the existing picker range immediately, and that reloads
    ''' the lists.
    ''' </summary>
    Private Sub 會計月_ch_Click(sender As Object, e As EventArgs) Handles 會計月_ch.Click
        會計月_ch.Checked = True
        一般月_ch.Checked = False
        日期格式()
    End Sub

    Private Sub 一般月_ch_Click(sender As Object, e As EventArgs) Handles 一般月_ch.Click
        會計月_ch.Checked = False
        一般月_ch.Checked = True
        日期格式()
    End Sub

    ''' <summary>
    ''' Switches back to the detail grid and re-enables 收支單_dgv. Only the currency-1 total boxes are
    ''' reset here.
    ''' </summary>
    Private Sub 明細_rb_Click(sender As Object, e As EventArgs) Handles 明細_rb.Click

        明細_dgv.Visible = True
        彙總_dgv.Visible = False
        明細_rb.Checked = True
        彙總_rb.Checked = False
        現1_tb.Text = "0.00"
        出1_tb.Text = "0.00"
        合1_tb.Text = "0.00"
        零1_tb.Text = "0.00"
        支1_tb.Text = "0.00"
        收支單_dgv.Enabled = True

    End Sub

    ''' <summary>
    ''' Switches to the summary grid, clears the selected-record fields and unbinds the detail grid.
    ''' 收支單_dgv is disabled so row clicks cannot refill the detail view while the summary is shown.
    ''' </summary>
    Private Sub 彙總_rb_Click(sender As Object, e As EventArgs) Handles 彙總_rb.Click


        明細_dgv.Visible = False
        彙總_dgv.Visible = True

        明細_rb.Checked = False
        彙總_rb.Checked = True

        收支單號_tb.Text = ""
        申請人_tb.Text = ""
        審核人_tb.Text = ""

        明細_dgv.DataSource = Nothing
        ' Clears the shared dataset that fed the detail grid.
        ds.Clear()
        收支單_dgv.Enabled = False
        彙總計算()
    End Sub

    ''' <summary>
    ''' Loads the signature image whose 圖片流水號 equals TextBox14's text. If several rows match, the
    ''' last one read stays in PictureBox1.
    ''' </summary>
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        ConnOpen()
        ' Doubling single quotes keeps any apostrophe in the text inside the SQL string literal.
        SQL1 = "SELECT 簽名檔圖片 FROM GCM主管簽名檔管理 WHERE 圖片流水號 LIKE '" & Replace(TextBox14.Text, "'", "''") & "'"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader
        Do While dr.Read
            Dim ImgSource As Byte() = New Byte(-1) {}
            ImgSource = DirectCast(dr("簽名檔圖片"), Byte())
            ' The stream is left open because Image.FromStream needs its source stream for the
            ' life of the image.
            Dim StoreBita As New System.IO.MemoryStream(ImgSource)
            ' The old image is disposed only after the new one is assigned, so PictureBox1 never
            ' paints a disposed image.
            Dim oldImg As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromStream(StoreBita)
            If oldImg IsNot Nothing Then oldImg.Dispose()
        Loop
        conn.Close()
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

End Class
