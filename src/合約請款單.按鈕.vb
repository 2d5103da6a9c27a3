' Handles the buttons of a contract payment-request form and prepares a handover report panel.
' Each action checks form fields first and gives a message in Traditional Chinese or English,
' chosen by 系統語言. It copies values into the shared fields PA, PA1 to PA10, NU1 and NU2 before each
' SQL_ call, so those assignments must come right before their call. Lookups are then read through
' dr. Saving updates or inserts according to whether a lookup returns a row, then refreshes the
' request list and recalculates. The report panel is filled only for periods 四 and 五, and the user
' can drag it with the left mouse button.
Imports System.Drawing.Printing
Imports DotNetBarcode
Imports System.Data.SqlClient
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the five period grids in order and calls SQL_合約明細修改 once per row. Before each call it
    ''' sets PA1 to the period digit as text and PA2, PA3, NU1 and NU2 from that row's cells. A grid
    ''' with no rows gives no calls for its period.
    ''' </summary>
    Private Sub 合約明細存檔()
        For I As Integer = 0 To 第1期_dgv.Rows.Count - 1
            PA1 = "1"
            PA2 = 第1期_dgv.Rows(I).Cells("細項").Value
            PA3 = 第1期_dgv.Rows(I).Cells("內容").Value
            NU1 = 第1期_dgv.Rows(I).Cells("比例").Value
            NU2 = 第1期_dgv.Rows(I).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For I As Integer = 0 To 第2期_dgv.Rows.Count - 1
            PA1 = "2"
            PA2 = 第2期_dgv.Rows(I).Cells("細項").Value
            PA3 = 第2期_dgv.Rows(I).Cells("內容").Value
            NU1 = 第2期_dgv.Rows(I).Cells("比例").Value
            NU2 = 第2期_dgv.Rows(I).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For I As Integer = 0 To 第3期_dgv.Rows.Count - 1
            PA1 = "3"
            PA2 = 第3期_dgv.Rows(I).Cells("細項").Value
            PA3 = 第3期_dgv.Rows(I).Cells("內容").Value
            NU1 = 第3期_dgv.Rows(I).Cells("比例").Value
            NU2 = 第3期_dgv.Rows(I).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For I As Integer = 0 To 第4期_dgv.Rows.Count - 1
            PA1 = "4"
            PA2 = 第4期_dgv.Rows(I).Cells("細項").Value
            PA3 = 第4期_dgv.Rows(I).Cells("內容").Value
            NU1 = 第4期_dgv.Rows(I).Cells("比例").Value
            NU2 = 第4期_dgv.Rows(I).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For I As Integer = 0 To 第5期_dgv.Rows.Count - 1
            PA1 = "5"
            PA2 = 第5期_dgv.Rows(I).Cells("細項").Value
            PA3 = 第5期_dgv.Rows(I).Cells("內容").Value
            NU1 = 第5期_dgv.Rows(I).Cells("比例").Value
            NU2 = 第5期_dgv.Rows(I).Cells("金額").Value
            SQL_合約明細修改()
        Next
    End Sub


    ''' <summary>
    ''' Stores the search keyword in PA before Set_合約清單 runs, so the contract list is rebuilt for
    ''' that keyword.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    Private Sub 開新的請款單_bt_Click(sender As Object, e As EventArgs) Handles 開新的請款單_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
        Else
            ' Gets the next request number from the last stored one. The code takes the last nine
            ' characters of 請款編號 and parses them as a number. With no row at all, it starts from
            ' zero, so the first request becomes HP000000001.
            SQL_請款單_最後一筆資料()
            '先找出資料庫內最大的流水號
            If dr.Read Then
                ' Only the last nine characters are parsed, so the "HP" prefix is dropped. For
                ' example, HP000000041 gives 41.
                EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("請款編號").ToString, 9))
            Else
                EDR = 0
            End If
            ' The row is read before the connection is closed, because dr reads through conn.
            conn.Close()
            '開始計數新的流水號
            EDR += 1
            ' Pads the number to nine digits after "HP", choosing the padding by how many digits
            ' EDR has. For example, 42 falls in the 10 to 99 branch, so seven zeros are added to
            ' make HP000000042.
            If EDR < 10 Then
                ESTR = "HP00000000" & EDR
            ElseIf (EDR > 9) And (EDR < 100) Then
                ESTR = "HP0000000" & EDR
            ElseIf (EDR > 99) And (EDR < 1000) Then
                ESTR = "HP000000" & EDR
            ElseIf (EDR > 999) And (EDR < 10000) Then
                ESTR = "HP00000" & EDR
            ElseIf (EDR > 9999) And (EDR < 100000) Then
                ESTR = "HP0000" & EDR
            ElseIf (EDR > 99999) And (EDR < 1000000) Then
                ESTR = "HP000" & EDR
            ElseIf (EDR > 999999) And (EDR < 10000000) Then
                ESTR = "HP00" & EDR
            ElseIf (EDR > 9999999) And (EDR < 100000000) Then
                ESTR = "HP0" & EDR
            ElseIf (EDR > 99999999) Then
                ESTR = "HP" & EDR
            End If
            請款單號_tb.Text = ESTR
            請款期數_cb.Text = ""
            比例_nud.Value = 0
            稅金_nud.Value = 11
            付款期限_cb.Text = ""
            申請日期_dtp.Value = Today
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: contract, request number, period, a non-zero amount, then deadline.
    ''' The first one that fails shows its message and stops the save.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If
        If 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先按開新請款單或是選擇舊請款單!!")
            Else
                MsgBox("Please click to open a new invoice or select an old one!!")
            End If
            Exit Sub
        End If
        If 請款期數_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇請款期數!!")
            Else
                MsgBox("Please select the payment period first!!")
            End If
            Exit Sub
        End If
        If 請款金額_nud.Value = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請款金額不可為零!!")
            Else
                MsgBox("The amount requested cannot be zero!!")
            End If
            Exit Sub
        End If
        If 付款期限_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有指定付款期限!!")
            Else
                MsgBox("No payment deadline specified!!")
            End If
            Exit Sub
        End If
        ' PA4, PA5, PA9 and PA10 take the numeric-box values. PA7 takes the application date as
        ' yyyy/MM/dd text.
        PA = 合約編號_tb.Text
        PA1 = 請款單號_tb.Text
        PA2 = 請款期數_cb.Text
        PA3 = 請款內容_tb.Text
        PA4 = 請款金額_nud.Value
        PA5 = 稅金_nud.Value
        PA6 = 付款期限_cb.Text
        PA7 = Format(申請日期_dtp.Value, "yyyy/MM/dd")
        PA8 = 其他意見_tb.Text
        PA9 = 請款總額_nud.Value
        PA10 = 比例_nud.Value
        ' Whether dr returns a row decides the path. A row found means the request is updated. No
        ' row means it is a new request, checked against the remaining amount in ANUD5.
        SQL_請款單_最後一筆資料1()
        If dr.Read Then
            SQL_請款單_修改()
        Else
            ' A new request larger than the remaining amount is not inserted, and the save stops
            ' there without the completion message.
            If 請款金額_nud.Value > ANUD5.Value Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("請款單大於剩餘款，無法新增請款單!!")
                Else
                    MsgBox("The payment request is larger than the remaining amount, and the payment request cannot be added!!")
                End If
                Exit Sub
            Else
                SQL_請款單_新增()
            End If
        End If
        ' Both the update and the insert path end here. The list and totals are refreshed before
        ' the completion message.
        Set_請款清單()
        請款計算()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Archive complete!!")
        End If
    End Sub

    ''' <summary>
    ''' Only the contract and request number are checked. PA1 alone carries the key to SQL_請款單_刪除,
    ''' and the list and totals are then rebuilt.
    ''' </summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If
        If 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇請款單!!")
            Else
                MsgBox("Please select the invoice first!!")
            End If
            Exit Sub
        End If
        PA1 = 請款單號_tb.Text
        SQL_請款單_刪除()
        Set_請款清單()
        請款計算()
        If 系統語言 = "繁體中文" Then
            MsgBox("合約請款單刪除完成!!")
        Else
            MsgBox("Contract Requisition Deletion Completed!!")
        End If
    End Sub

    ''' <summary>
    ''' Fills the report's date and party fields from today's date formatted as yyyy/MM/dd. The last
    ''' two characters give the day, the first four the year, and characters 6 and 7 the month. The
    ''' month is mapped to Indonesian abbreviations such as Mei, Agu, Okt and Des.
    ''' </summary>
    Private Sub 報告移交()
        B02_tb.Text = Microsoft.VisualBasic.Right(Format(Today(), "yyyy/MM/dd"), 2)
        B04_tb.Text = Microsoft.VisualBasic.Left(Format(Today(), "yyyy/MM/dd"), 4)
        If Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "01" Then
            B03_tb.Text = "Jan"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "02" Then
            B03_tb.Text = "Feb"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "03" Then
            B03_tb.Text = "Mar"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "04" Then
            B03_tb.Text = "Apr"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "05" Then
            B03_tb.Text = "Mei"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "06" Then
            B03_tb.Text = "Jun"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "07" Then
            B03_tb.Text = "Jul"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "08" Then
            B03_tb.Text = "Agu"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "09" Then
            B03_tb.Text = "Sep"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "10" Then
            B03_tb.Text = "Okt"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "11" Then
            B03_tb.Text = "Nov"
        ElseIf Microsoft.VisualBasic.Mid(Format(Today(), "yyyy/MM/dd"), 6, 2) = "12" Then
            B03_tb.Text = "Des"
        End If
        ' The same day, month and year are copied into a second date group, B36 to B38.
        B36_tb.Text = B02_tb.Text
        B37_tb.Text = B03_tb.Text
        B38_tb.Text = B04_tb.Text
        B07_tb.Text = 客戶名稱_tb.Text
        B30_tb.Text = 客戶名稱_tb.Text
        B42_tb.Text = 客戶名稱_tb.Text
        B22_tb.Text = 合約編號_tb.Text
        B23_tb.Text = 工程名稱_英_tb.Text
        ' Contract numbers starting with "HX" get the first company name. Every other contract
        ' gets the second.
        If Microsoft.VisualBasic.Left(合約編號_tb.Text, 2) = "HX" Then
            B12_tb.Text = "EXAMPLE ENGINEERING CO"
            B43_tb.Text = "EXAMPLE ENGINEERING CO"
        Else
            B12_tb.Text = "SAMPLE BUILDERS LTD"
            B43_tb.Text = "SAMPLE BUILDERS LTD"
        End If
    End Sub

    ''' <summary>
    ''' Sets the report text for the selected period. For 四, it sums the 比例 of every request row
    ''' whose period is not 五. For example, rows of 30, 30, 20 and 10 in periods 一 to 四 give
    ''' "Penagihan Invoice Pelunasan 90%". For 五, the text is fixed at 100% and eight fields are
    ''' hidden. Any other period hides the panel and disables and unchecks the report checkbox.
    ''' </summary>
    Private Sub 報告移交計算()
        If 請款期數_cb.Text = "四" Then
            Dim A As Integer = 0
            For I As Integer = 0 To 請款單_dgv.Rows.Count - 1
                ' Rows for period 五 are left out, so the percentage shows what has been requested
                ' up to the first handover.
                If 請款單_dgv.Item("期數", I).Value.ToString <> "五" Then
                    A += 請款單_dgv.Item("比例", I).Value
                End If
            Next
            B32_tb.Text = "Pihak kesatu (I) telah memeriksa hasil pekerjaan Pihak kedua (II)  yang telah selesai dikerjakan sesuai dengan kontrak."
            A01_lb.Text = "BERITA ACARA SERAH TERIMA PERTAMA"
            B31_tb.Text = "Penagihan Invoice Pelunasan " & A & "%"
            報告移交()
            B19_tb.Visible = True
            B27_tb.Visible = True
            B28_tb.Visible = True
            B29_tb.Visible = True
            B33_tb.Visible = True
            B44_tb.Visible = True
            B45_tb.Visible = True
            B46_tb.Visible = True
            報告移交單_ch.Enabled = True
        ElseIf 請款期數_cb.Text = "五" Then
            B32_tb.Text = "Pihak kesatu (I) telah memeriksa hasil pekerjaan Pihak kedua (II)  yang telah selesai dikerjakan dan dinyatakan 100% selesai dalam masa garansi."
            A01_lb.Text = "BERITA ACARA SERAH TERIMA KEDUA"
            B31_tb.Text = "Penagihan Invoice Pelunasan 100%"
            報告移交()
            B19_tb.Visible = False
            B27_tb.Visible = False
            B28_tb.Visible = False
            B29_tb.Visible = False
            B33_tb.Visible = False
            B44_tb.Visible = False
            B45_tb.Visible = False
            B46_tb.Visible = False
            報告移交單_ch.Enabled = True
        Else
            視窗2_pl.Visible = False
            報告移交單_ch.Enabled = False
            報告移交單_ch.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Works as a toggle. A visible panel is simply hidden. A hidden panel is placed at (261, 19),
    ''' shown and filled only for periods 四 and 五. Any other period keeps it hidden, unchecks the
    ''' report checkbox and warns the user.
    ''' </summary>
    Private Sub 報告移交_bt_Click(sender As Object, e As EventArgs) Handles 報告移交_bt.Click
        If 視窗2_pl.Visible = False Then
            視窗2_pl.BringToFront()
            If 請款期數_cb.Text = "四" Then
                視窗2_pl.Location = New System.Drawing.Point(261, 19)
                視窗2_pl.Visible = True
                報告移交計算()
            ElseIf 請款期數_cb.Text = "五" Then
                視窗2_pl.Location = New System.Drawing.Point(261, 19)
                視窗2_pl.Visible = True
                報告移交計算()
            Else
                視窗2_pl.Visible = False
                報告移交單_ch.Checked = False
                If 系統語言 = "繁體中文" Then
                    MsgBox("所選請款期數，無法列印報告移交單!!")
                Else
                    MsgBox("The selected collection period cannot print the report handover slip!!")
                End If
            End If
        Else
            視窗2_pl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the panel's visibility without refilling it, so its contents stay as the last
    ''' 報告移交計算 left them.
    ''' </summary>
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        If 視窗2_pl.Visible = False Then
            視窗2_pl.Visible = True
            視窗2_pl.BringToFront() '將視窗移至最上層，可視為內層視窗
        Else
            視窗2_pl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Records where the left button was pressed, relative to the panel, and starts dragging.
    ''' MouseMove uses this point as the fixed grab offset.
    ''' </summary>
    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the panel by the pointer's distance from the grab point. Because e.X and e.Y are
    ''' relative to the panel, which moves with the pointer, the offset stays constant while
    ''' dragging.
    ''' </summary>
    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove
        If drag = True Then
            視窗2_pl.Left = 視窗2_pl.Left + (e.X - OldX)
            視窗2_pl.Top = 視窗2_pl.Top + (e.Y - OldY)
        End If
    End Sub

    ''' <summary>
    ''' Widens or narrows the contract grid by 400 pixels and shows or hides the Chinese
    ''' project-name column to match. 放大 holds the current state, so each click reverses the last
    ''' one.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim A As Integer = 合約_dgv.Size.Width
        Dim B As Integer = 合約_dgv.Size.Height
        If 放大 = True Then
            合約_dgv.Size = New Point(A - 400, B)
            放大 = False
            合約_dgv.Columns("工程名稱_中").Visible = False
        Else
            合約_dgv.Size = New Point(A + 400, B)
            放大 = True
            合約_dgv.Columns("工程名稱_中").Visible = True
        End If
        合約_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub

    ''' <summary>
    ''' Ends the drag started in MouseDown, so later MouseMove events no longer move the panel.
    ''' </summary>
    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp
        drag = False '滑鼠放開時，拖動狀態會改成false，視窗也就不會跟著游標移動
    End Sub
End Class
