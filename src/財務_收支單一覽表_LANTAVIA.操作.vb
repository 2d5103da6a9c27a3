' Lists income and expense vouchers over a date range and shows either the lines of one picked
' voucher or a summary grid, with totals per currency in four rows of text boxes. The date buttons
' and pickers move the range, and each change of the start or end picker reloads both lists
' through Set_清單1 and Set_清單2, then recomputes the summary totals. Clicking a voucher fills its
' header fields. Setting TextBox14 there loads a signature image, and Set_費用清單 reloads the
' voucher's lines and fills the totals from them. The tax checkboxes filter those lines. The print
' button copies whichever grid the radio buttons select into a new Excel worksheet with
' running-balance and sum formulas.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop.Excel
Partial Public Class 財務_收支單一覽表_LANTAVIA
    Inherits System.Windows.Forms.Form

    Private Sub 當日_tb_Click(sender As Object, e As EventArgs) Handles 當日_tb.Click
        ' Both pickers get today's date, so the range shrinks to one day. Each assignment that
        ' changes a picker's value raises its ValueChanged handler, which reloads the lists.
        DTP = Format(Today(), "yyyy/MM/dd")
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = DTP
    End Sub
    '設定月份
    Private Sub 當月_tb_Click(sender As Object, e As EventArgs) Handles 當月_tb.Click
        ' Left 8 of "yyyy/MM/dd" keeps "yyyy/MM/", so appending "01" gives the first day of the
        ' current month. The range then runs from that day to today.
        DTP = Microsoft.VisualBasic.Left(Format(Today(), "yyyy/MM/dd"), 8) + "01"
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today()
    End Sub
    ''' <summary>
    ''' Recomputes the four currency rows of total boxes from 彙總_dgv, but only while the summary
    ''' view is selected. In the detail view Set_費用清單 fills the same boxes instead.
    ''' </summary>
    Private Sub 彙總計算()
        ' Every box is reset to "0.00" first, so totals from an earlier range or from the detail
        ' view never carry over.
        If 明細_rb.Checked = False And 彙總_rb.Checked = True Then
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
            ' Sums are kept as plain numeric text during the loop and get "#,##0.00" formatting
            ' only at the end. This order matters because Val stops at the first comma: "1,234.00"
            ' would read back as 1.
            For c = 0 To 彙總_dgv.Rows.Count - 1
                ' The 幣別 text must match one of the four names exactly. Rows with any other
                ' currency text add to no box.
                If 彙總_dgv.Rows(c).Cells("幣別").Value = "台幣現金" Then
                    ' Rows whose 主項 is 上月結存 are skipped, so only the other rows of each currency
                    ' enter its totals.
                    If 彙總_dgv.Rows(c).Cells("主項").Value <> "上月結存" Then
                        現1_tb.Text = Val(現1_tb.Text) + 彙總_dgv.Rows(c).Cells("收入").Value
                        出1_tb.Text = Val(出1_tb.Text) + 彙總_dgv.Rows(c).Cells("支出").Value
                        零1_tb.Text = Val(零1_tb.Text) + 彙總_dgv.Rows(c).Cells("零用金").Value
                        支1_tb.Text = Val(支1_tb.Text) + 彙總_dgv.Rows(c).Cells("支票").Value
                    End If
                End If
                If 彙總_dgv.Rows(c).Cells("幣別").Value = "人民幣現金" Then
                    If 彙總_dgv.Rows(c).Cells("主項").Value <> "上月結存" Then
                        現2_tb.Text = Val(現2_tb.Text) + 彙總_dgv.Rows(c).Cells("收入").Value
                        出2_tb.Text = Val(出2_tb.Text) + 彙總_dgv.Rows(c).Cells("支出").Value
                        零2_tb.Text = Val(零2_tb.Text) + 彙總_dgv.Rows(c).Cells("零用金").Value
                        支2_tb.Text = Val(支2_tb.Text) + 彙總_dgv.Rows(c).Cells("支票").Value
                    End If
                End If
                If 彙總_dgv.Rows(c).Cells("幣別").Value = "美金" Then
                    If 彙總_dgv.Rows(c).Cells("主項").Value <> "上月結存" Then
                        現3_tb.Text = Val(現3_tb.Text) + 彙總_dgv.Rows(c).Cells("收入").Value
                        出3_tb.Text = Val(出3_tb.Text) + 彙總_dgv.Rows(c).Cells("支出").Value
                        零3_tb.Text = Val(零3_tb.Text) + 彙總_dgv.Rows(c).Cells("零用金").Value
                        支3_tb.Text = Val(支3_tb.Text) + 彙總_dgv.Rows(c).Cells("支票").Value
                    End If
                End If
                If 彙總_dgv.Rows(c).Cells("幣別").Value = "印尼盾" Then
                    If 彙總_dgv.Rows(c).Cells("主項").Value <> "上月結存" Then
                        現4_tb.Text = Val(現4_tb.Text) + 彙總_dgv.Rows(c).Cells("收入").Value
                        出4_tb.Text = Val(出4_tb.Text) + 彙總_dgv.Rows(c).Cells("支出").Value
                        零4_tb.Text = Val(零4_tb.Text) + 彙總_dgv.Rows(c).Cells("零用金").Value
                        支4_tb.Text = Val(支4_tb.Text) + 彙總_dgv.Rows(c).Cells("支票").Value
                    End If
                End If
            Next
            '台幣
            合1_tb.Text = Val(零1_tb.Text) + Val(現1_tb.Text) - Val(出1_tb.Text)
            '人民幣
            合2_tb.Text = Val(零2_tb.Text) + Val(現2_tb.Text) - Val(出2_tb.Text)
            '美金
            合3_tb.Text = Val(零3_tb.Text) + Val(現3_tb.Text) - Val(出3_tb.Text)
            '印尼盾
            合4_tb.Text = Val(零4_tb.Text) + Val(現4_tb.Text) - Val(出4_tb.Text)
            '台幣
            If CLng(合1_tb.Text) < 0 Then
                合1_tb.ForeColor = Color.Red
            Else
                合1_tb.ForeColor = Color.Black
            End If
            '人民幣
            If CLng(合2_tb.Text) < 0 Then
                合2_tb.ForeColor = Color.Red
            Else
                合2_tb.ForeColor = Color.Black
            End If
            '美金
            If CLng(合3_tb.Text) < 0 Then
                合3_tb.ForeColor = Color.Red
            Else
                合3_tb.ForeColor = Color.Black
            End If
            '印尼盾
            If CLng(合4_tb.Text) < 0 Then
                合4_tb.ForeColor = Color.Red
            Else
                合4_tb.ForeColor = Color.Black
            End If
            '台幣
            現1_tb.Text = Format(Val(現1_tb.Text), "#,##0.00")
            出1_tb.Text = Format(Val(出1_tb.Text), "#,##0.00")
            合1_tb.Text = Format(Val(合1_tb.Text), "#,##0.00")
            零1_tb.Text = Format(Val(零1_tb.Text), "#,##0.00")
            支1_tb.Text = Format(Val(支1_tb.Text), "#,##0.00")
            '人民幣
            零2_tb.Text = Format(Val(零2_tb.Text), "#,##0.00")
            支2_tb.Text = Format(Val(支2_tb.Text), "#,##0.00")
            現2_tb.Text = Format(Val(現2_tb.Text), "#,##0.00")
            出2_tb.Text = Format(Val(出2_tb.Text), "#,##0.00")
            合2_tb.Text = Format(Val(合2_tb.Text), "#,##0.00")
            '美金
            零3_tb.Text = Format(Val(零3_tb.Text), "#,##0.00")
            支3_tb.Text = Format(Val(支3_tb.Text), "#,##0.00")
            現3_tb.Text = Format(Val(現3_tb.Text), "#,##0.00")
            出3_tb.Text = Format(Val(出3_tb.Text), "#,##0.00")
            合3_tb.Text = Format(Val(合3_tb.Text), "#,##0.00")
            '印尼
            零4_tb.Text = Format(Val(零4_tb.Text), "#,##0.00")
            支4_tb.Text = Format(Val(支4_tb.Text), "#,##0.00")
            現4_tb.Text = Format(Val(現4_tb.Text), "#,##0.00")
            出4_tb.Text = Format(Val(出4_tb.Text), "#,##0.00")
            合4_tb.Text = Format(Val(合4_tb.Text), "#,##0.00")
        End If
    End Sub
    ''' <summary>
    ''' Steps the range back one month. In accounting-month mode all three pickers take the shifted
    ''' middle date. Otherwise the start is one month before the new middle date and the end equals
    ''' it. Each changed picker reloads the lists before 日期格式 runs.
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
    ''' Mirror of 上個月_bt_Click that shifts forward. In general-month mode the range still spans the
    ''' month before the new middle date up to that date.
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
    ''' <summary>
    ''' Setting both pickers in one action, as the month buttons do, runs this reload once per
    ''' changed picker.
    ''' </summary>
    Private Sub 開始日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 開始日期_dtp.ValueChanged
        Call Set_清單1() '執行載入清單
        Call Set_清單2() '執行載入清單
        Call 彙總計算()
    End Sub
    ''' <summary>
    ''' Same reload as the start picker, so either end of the range refreshes both lists and the
    ''' summary totals.
    ''' </summary>
    Private Sub 結束日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 結束日期_dtp.ValueChanged
        Call Set_清單1() '執行載入清單
        Call Set_清單2() '執行載入清單
        Call 彙總計算()
    End Sub
    ''' <summary>
    ''' The two month-mode checkboxes act like a radio pair: clicking one forces the other off, so
    ''' exactly one is checked after any click.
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
    '----雜項              ------
    Private Sub 明細_rb_Click(sender As Object, e As EventArgs) Handles 明細_rb.Click
        明細_dgv.Visible = True
        彙總_dgv.Visible = False
        明細_rb.Checked = True
        彙總_rb.Checked = False
        '台幣現金
        現1_tb.Text = "0.00"
        出1_tb.Text = "0.00"
        合1_tb.Text = "0.00"
        零1_tb.Text = "0.00"
        支1_tb.Text = "0.00"
        收支單_dgv.Enabled = True
    End Sub
    ''' <summary>
    ''' Switches to the summary view, as 明細_rb switches back.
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
        ' ds also backs the detail grid's lines, so clearing it here drops the picked voucher's
        ' data along with its header fields.
        ds.Clear()
        收支單_dgv.Enabled = False
        ' The voucher grid is disabled in summary view, so no voucher can be picked until the
        ' detail view is selected again.
        Call 彙總計算()
    End Sub
    ''' <summary>
    ''' Raised when 收支單_dgv_CellClick copies column 5 of the picked voucher into TextBox14. It looks
    ''' up the matching signature image and shows it in PictureBox1.
    ''' </summary>
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        ConnOpen()
        Try
        SQL1 = "SELECT 簽名檔圖片 FROM GCM主管簽名檔管理 WHERE 圖片流水號 LIKE @圖片流水號"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.Parameters.Clear()
        ' The value is bound as a parameter, and LIKE also lets wildcard characters in the text
        ' match several rows.
        cmd.Parameters.AddWithValue("@圖片流水號", TextBox14.Text)
        dr = cmd.ExecuteReader()
        ' Each row read replaces the shown image. With several matches the last one stays shown,
        ' and with none the previous image is kept.
        While dr.Read()
            Dim imgbit As Byte() = New Byte(-1) {}
            imgbit = DirectCast(dr("簽名檔圖片"), Byte())
            ' The stream is not disposed: GDI+ needs the stream of an Image created by FromStream
            ' to stay open for the image's lifetime.
            Dim mstream As New System.IO.MemoryStream(imgbit)
            Dim oldImage As System.Drawing.Image = PictureBox1.Image
            PictureBox1.Image = System.Drawing.Image.FromStream(mstream)
            ' The replaced image is disposed only after the new one is in place, so the PictureBox
            ' never points at a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End While
        Finally
        ' The Finally block closes the connection and clears the shared parameters even when the
        ' query or image decoding throws.
        conn.Close()
        cmd.Parameters.Clear()
        End Try
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        ' Excel is started through COM and shown to the user. The new workbook and sheet stay open
        ' after this method ends.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = XlWindowState.xlMaximized
        xlSheet.Cells(1, 1) = "年度"
        xlSheet.Cells(1, 2) = Year(Today()) - 1911
        ' The header row and column layout depend on the selected view. The detail layout has nine
        ' columns ending with 票期, and the summary layout has nine columns ending with the running
        ' balance.
        If 明細_rb.Checked = True And 彙總_rb.Checked = False Then
            '-------標題列1-9-------
            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支明細表"
            xlSheet.Cells(2, 1) = "收款日期"
            xlSheet.Cells(2, 2) = "會計科目"
            xlSheet.Cells(2, 3) = "客戶或用途"
            xlSheet.Cells(2, 4) = "零用金"
            xlSheet.Cells(2, 5) = "支票"
            xlSheet.Cells(2, 6) = "收入"
            xlSheet.Cells(2, 7) = "支出"
            xlSheet.Cells(2, 8) = "現金餘額"
            xlSheet.Cells(2, 9) = "票期"
            '放置Excel每一列
            N1 = 2
            ' Data starts at row 3 under the two header rows, so grid row k goes to sheet row k +
            ' 3.
            For k = 0 To 明細_dgv.Rows.Count - 1
                ' Every line gets the picked voucher's application date, not a date from the line
                ' itself.
                xlSheet.Cells(k + 3, 1) = 申請日期_dtp.Value  '匯入收款日期
                xlSheet.Cells(k + 3, 2) = 明細_dgv.Rows(k).Cells("會計科目").Value '匯入項目
                xlSheet.Cells(k + 3, 3) = 明細_dgv.Rows(k).Cells("用途").Value '匯入項目
                xlSheet.Cells(k + 3, 4) = 明細_dgv.Rows(k).Cells("零用金").Value
                xlSheet.Cells(k + 3, 5) = 明細_dgv.Rows(k).Cells("支票").Value
                xlSheet.Cells(k + 3, 6) = 明細_dgv.Rows(k).Cells("收入").Value
                xlSheet.Cells(k + 3, 7) = 明細_dgv.Rows(k).Cells("支出").Value
                xlSheet.Cells(k + 3, 9) = 明細_dgv.Rows(k).Cells("票期").Value
                If k = 0 Then
                    xlSheet.Cells(k + 3, 8) = "=D3+F3-G3"
                Else
                    ' Each balance adds the previous row's balance. For example, k = 1 writes
                    ' "=H3+D4+F4-G4" into H4, so column H runs as petty cash plus income minus
                    ' expense.
                    xlSheet.Cells(k + 3, 8) = "=H" & (k + 2) & "+D" & (k + 3) & "+F" & (k + 3) & "-G" & (k + 3) & ""
                End If
                With xlApp.Selection
                    .Font.Bold = True
                End With
                ' N1 ends as the last data row. If the grid is empty the loop never runs and N1
                ' stays at the header row.
                N1 = k + 3
                N2 = k + 3
            Next
            ' N1 is the last data row, so the 以下空白 marker sits on the row right after it.
            xlSheet.Cells(N1 + 1, 3) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核(點交)"
            xlSheet.Cells(N1 + 3, 7) = "製表 : " & 申請人_tb.Text & " - " & 申請日期_dtp.Value
            ' The sum ranges reach row N1 + 1, which also takes in the text marker row. With two
            ' data rows, N1 = 4 and the totals on row 6 sum D3:D5.
            xlSheet.Cells(N1 + 2, 4) = "=SUM(D3:D" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & (N1 + 1) & ")"
            ' The balance total does not sum column H. It points at the last running balance, H of
            ' row N1.
            xlSheet.Cells(N1 + 2, 8) = "=H" & N1
            xlSheet.Cells(N1 + 2, 1) = "合計"
            Call AA(xlApp, xlSheet)
            Call BB(xlApp, xlSheet)
        ElseIf 明細_rb.Checked = False And 彙總_rb.Checked = True Then
            '-------標題列1-9-------
            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支彙總簡表"
            xlSheet.Cells(2, 1) = "日期"
            xlSheet.Cells(2, 2) = "主項"
            xlSheet.Cells(2, 3) = "子項"
            xlSheet.Cells(2, 4) = "子細項"
            xlSheet.Cells(2, 5) = "零用金"
            xlSheet.Cells(2, 6) = "支票"
            xlSheet.Cells(2, 7) = "收入"
            xlSheet.Cells(2, 8) = "支出"
            xlSheet.Cells(2, 9) = "現金餘額"

            '放置Excel每一列
            N1 = 2
            ' The summary export follows the same row scheme as the detail export, shifted one
            ' column right because of the 子細項 column.
            For k = 0 To 彙總_dgv.Rows.Count - 1
                xlSheet.Cells(k + 3, 1) = 彙總_dgv.Rows(k).Cells("日期").Value
                xlSheet.Cells(k + 3, 2) = 彙總_dgv.Rows(k).Cells("主項").Value '匯入項目
                xlSheet.Cells(k + 3, 3) = 彙總_dgv.Rows(k).Cells("子項").Value '匯入項目
                xlSheet.Cells(k + 3, 4) = 彙總_dgv.Rows(k).Cells("子細項").Value '匯入項目
                xlSheet.Cells(k + 3, 5) = 彙總_dgv.Rows(k).Cells("零用金").Value '匯入零用金
                xlSheet.Cells(k + 3, 6) = 彙總_dgv.Rows(k).Cells("支票").Value
                xlSheet.Cells(k + 3, 7) = 彙總_dgv.Rows(k).Cells("收入").Value
                xlSheet.Cells(k + 3, 8) = 彙總_dgv.Rows(k).Cells("支出").Value
                If k = 0 Then
                    xlSheet.Cells(k + 3, 9) = "=E3+G3-H3"
                Else
                    ' Same running balance in column I: k = 2 writes "=I4+E5+G5-H5" into I5.
                    xlSheet.Cells(k + 3, 9) = "=I" & (k + 2) & "+E" & (k + 3) & "+G" & (k + 3) & "-H" & (k + 3) & ""
                End If
                With xlApp.Selection
                    .Font.Bold = True
                End With
                N1 = k + 3
                N2 = k + 3
            Next

            xlSheet.Cells(N1 + 1, 2) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核"
            ' The signer here is gUserName with today's date, whereas the detail export uses the
            ' voucher's applicant and application date.
            xlSheet.Cells(N1 + 3, 5) = "製表 : " & gUserName & " - " & Today()
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & (N1 + 1) & ")"
            xlSheet.Cells(N1 + 2, 8) = "=SUM(H3:H" & (N1 + 1) & ")"
            ' As in the detail export, the balance total copies the last running balance instead
            ' of summing column I.
            xlSheet.Cells(N1 + 2, 9) = "=I" & N1
            xlSheet.Cells(N1 + 2, 1) = "合計"
            Call CC(xlApp, xlSheet)
        End If
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' The window is minimized before the sheet is protected, so the user finds the finished
        ' sheet in the task bar.
        xlApp.Application.WindowState = XlWindowState.xlMinimized
        xlSheet.Cells.Select()
        ' Protecting contents and then allowing only unlocked cells to be selected leaves the
        ' exported cells read-only in Excel.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD_PLACEHOLDER")
        xlApp.ActiveSheet.EnableSelection = XlEnableSelection.xlUnlockedCells
        MsgBox("列印完成。")
    End Sub
    ''' <summary>
    ''' Worksheets.Add inserts the new sheet before the active one and makes it active.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Workbook) As Worksheet
        Return xlBook.Worksheets.Add
    End Function
    Private Sub 營運費用支付單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        ' The start picker is first set to the first of the current month and the end picker to
        ' today, then 日期格式 runs, and then the start is moved back one more month. Each changed
        ' picker reloads the lists.
        DTP = Microsoft.VisualBasic.Left(Format(Today, "yyyy/MM/dd"), 8) & "01"
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today
        日期格式()
        開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
        彙總_dgv.Visible = False
        明細_rb.Checked = True
    End Sub

    Private Sub 收支單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 收支單_dgv.CellClick
        ' A click on the header row has RowIndex -1 and carries no voucher.
        If e.RowIndex = -1 Then Exit Sub
        收支單號_tb.Text = 收支單_dgv(0, e.RowIndex).Value.ToString
        TextBox13.Text = 收支單_dgv(6, e.RowIndex).Value.ToString
        申請人_tb.Text = 收支單_dgv(1, e.RowIndex).Value.ToString
        申請日期_dtp.Value = 收支單_dgv(2, e.RowIndex).Value.ToString
        審核人_tb.Text = 收支單_dgv(3, e.RowIndex).Value.ToString
        審核日期_dtp.Value = 收支單_dgv(4, e.RowIndex).Value.ToString
        ' Assigning this box raises TextBox14_TextChanged, which loads the signature image before
        ' the voucher lines are fetched.
        TextBox14.Text = 收支單_dgv(5, e.RowIndex).Value.ToString
        Set_費用清單()
    End Sub

    ''' <summary>Lines of the picked LANTAVIA voucher, with the tax filter of the three boxes.</summary>
    Private Sub Set_費用清單()
        明細_dgv.DataSource = Nothing
        ' ds is shared, so the old lines are cleared before the new fill. Otherwise the rows of
        ' two vouchers would end up in the same table.
        ds.Clear()
        明細_dgv.AllowUserToAddRows = False
        ConnOpen()
        ' Only the three single-box combinations set the filter. Any other combination leaves SQL2
        ' as it was from the previous query, and 稅別_Click keeps exactly one box checked.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳_LANTAVIA.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳_LANTAVIA.含稅 = 0 OR 財務流水帳_LANTAVIA.含稅 IS NULL)"
        End If
        ' The inner join drops lines whose 類別 has no 會計科目 row. The SELECT order fixes column
        ' indexes 4 to 7 as 零用金, 支票, 收入 and 支出, which the formatting loop relies on.
        SQL1 = "SELECT 財務流水帳_LANTAVIA.支付單號, 財務流水帳_LANTAVIA.項次, 會計科目.會計科目, 財務流水帳_LANTAVIA.明細 AS 用途,
                       Cast(財務流水帳_LANTAVIA.零用金 AS money) AS 零用金, Cast(財務流水帳_LANTAVIA.支票數 AS money) AS 支票, Cast(財務流水帳_LANTAVIA.收入 AS money) AS 收入,
                       Cast(財務流水帳_LANTAVIA.支出 AS money) AS 支出, 財務流水帳_LANTAVIA.備註 AS 票期, 財務流水帳_LANTAVIA.匯率, 財務流水帳_LANTAVIA.銀行 AS 幣別, 財務流水帳_LANTAVIA.含稅
                FROM 財務流水帳_LANTAVIA INNER JOIN 會計科目 ON 財務流水帳_LANTAVIA.類別 = 會計科目.編號
                WHERE (財務流水帳_LANTAVIA.支付單號 LIKE @支付單號) " & SQL2 & " ORDER BY 財務流水帳_LANTAVIA.項次"
        CmdSet_For_DGV()
        ' The voucher number is added to the adapter's select command after CmdSet_For_DGV, so
        ' Fill runs SQL1 with that value. LIKE without wildcards matches the number exactly.
        da.SelectCommand.Parameters.AddWithValue("@支付單號", 收支單號_tb.Text)
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        明細_dgv.Columns(0).Visible = False
        For Each 欄 In {4, 5, 6, 7}
            明細_dgv.Columns(欄).DefaultCellStyle.Format = "#,##0.00"
            明細_dgv.Columns(欄).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        ' Totals per currency as in 財務_收支單一覽表_TORRIDOR: only 台幣現金 is multiplied by 匯率; 合 = 零 + 現 - 出.
        Dim 框 = {({現1_tb, 出1_tb, 零1_tb, 支1_tb, 合1_tb}), ({現2_tb, 出2_tb, 零2_tb, 支2_tb, 合2_tb}), ({現3_tb, 出3_tb, 零3_tb, 支3_tb, 合3_tb}), ({現4_tb, 出4_tb, 零4_tb, 支4_tb, 合4_tb})}
        ' Currency names line up by index with the rows of 框. Each row of boxes holds 現, 出, 零, 支
        ' and 合, in the same order as the sums 收入, 支出, 零用金 and 支票.
        Dim 幣別 = {"台幣現金", "人民幣現金", "美金", "印尼盾"}
        For g = 0 To 3
            Dim 計 = {0.0, 0.0, 0.0, 0.0}
            ' For example, a 台幣現金 line with 收入 100 and 匯率 1.5 adds 150 to 計(0). A line in another
            ' currency adds its amount unchanged.
            For Each 列 As DataGridViewRow In 明細_dgv.Rows
                If 列.Cells("幣別").Value = 幣別(g) Then
                    For k = 0 To 3
                        計(k) += 列.Cells({"收入", "支出", "零用金", "支票"}(k)).Value * If(g = 0, 列.Cells("匯率").Value, 1)
                    Next
                End If
            Next
            ' The four sums fill 現, 出, 零 and 支. The balance leaves out 支票: with 零用金 100, 收入 50 and
            ' 支出 30 it shows 120.00.
            For k = 0 To 3
                框(g)(k).Text = Format(計(k), "#,##0.00")
            Next
            框(g)(4).Text = Format(計(2) + 計(0) - 計(1), "#,##0.00")
            框(g)(4).ForeColor = If(CLng(計(2) + 計(0) - 計(1)) < 0, Color.Red, Color.Black)
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all three tax boxes: the clicked box becomes the only one checked, then
    ''' the lines, list 2 and the summary totals reload.
    ''' </summary>
    Private Sub 稅別_Click(sender As Object, e As EventArgs) Handles 全部_ch.Click, 含稅_ch.Click, 非稅_ch.Click
        全部_ch.Checked = sender Is 全部_ch
        含稅_ch.Checked = sender Is 含稅_ch
        非稅_ch.Checked = sender Is 非稅_ch
        ' Set_費用清單 fills the total boxes from the voucher lines. 彙總計算 then overwrites them, but
        ' only in summary view.
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub
End Class
