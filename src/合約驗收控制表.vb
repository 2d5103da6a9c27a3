''' <summary>
''' Lists contracts for acceptance tracking and lets the user record acceptance results or remarks
''' for one contract. The grid is rebuilt by Set_驗收清單 on load and whenever a filter, checkbox or the
''' search button changes. A row click copies that row into the edit controls and sets the 存檔 and
''' 簽回檔 flags, which the button handlers check later. Saving sets the shared PA fields, calls a SQL
''' routine, then reloads the grid. 系統分區控制 switches between full acceptance completion with a
''' supervisor column and a remark-only save.
''' </summary>
Public Class 合約驗收控制表
    ''' <summary>
    ''' Reused across reloads and cleared each time, so Tables(0) holds only the latest query
    ''' result.
    ''' </summary>
    Private ReadOnly ds2 As New DataSet
    ''' <summary>
    ''' True only when the clicked row already has an acceptance start date; the completion button
    ''' refuses to save while it is False.
    ''' </summary>
    Dim 存檔 As Boolean
    ''' <summary>
    ''' Signed-back flag of the clicked row; the document viewer button stops when it is False.
    ''' </summary>
    Dim 簽回檔 As Boolean
    ''' <summary>
    ''' Builds the WHERE text in SQL2 from the party filter, period filter, keyword PA and whichever
    ''' status checkbox is on, then fills, formats and computes the day counts.
    ''' </summary>
    Private Sub Set_驗收清單()
        驗收單_dgv.DataSource = Nothing
        ' The drop-down column added below stays after unbinding, so all columns go before each binding.
        驗收單_dgv.Columns.Clear()
        ' Fill adds rows to an existing table, so without this clear every reload would append
        ' duplicates.
        ds2.Clear()

        驗收單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        驗收單_dgv.ColumnHeadersHeight = 40
        驗收單_dgv.AllowUserToAddRows = False
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text

        ' Doubling single quotes keeps a value such as A'B (sent as A''B) from ending the N'...'
        ' literal early.
        Dim 甲方關鍵字 As String = Replace(PA46, "'", "''")
        Dim 期數關鍵字 As String = Replace(PA47, "'", "''")
        Dim 搜尋關鍵字 As String = Replace(PA, "'", "''")

        ' The Click handlers keep exactly one box checked; any other combination matches no branch
        ' and leaves SQL2 at its previous value.
        If 全部資料_ch.Checked = True And 請款未結束_ch.Checked = False And 請款已結束_ch.Checked = False Then
            SQL2 = "WHERE   約號甲方 Like N'%" & 甲方關鍵字 & "%' AND 合約期數 LIKE N'%" & 期數關鍵字 & "%' AND (合約編號 LIKE N'%" & 搜尋關鍵字 & "%' OR 客戶名稱 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            負責人A LIKE N'%" & 搜尋關鍵字 & "%' OR 工程地點 LIKE N'%" & 搜尋關鍵字 & "%' OR 客戶地址 LIKE N'%" & 搜尋關鍵字 & "%' OR 工程名稱_中 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            工程名稱_英 LIKE N'%" & 搜尋關鍵字 & "%') AND (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) "
        ElseIf 全部資料_ch.Checked = False And 請款未結束_ch.Checked = True And 請款已結束_ch.Checked = False Then
            ' A NULL 驗收結果 counts as not finished, the same as 0.
            SQL2 = "WHERE  (驗收結果 = 0 OR 驗收結果 IS NULL) AND 約號甲方 Like N'%" & 甲方關鍵字 & "%' AND 合約期數 LIKE N'%" & 期數關鍵字 & "%' AND (合約編號 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            客戶名稱 LIKE N'%" & 搜尋關鍵字 & "%' OR 負責人A LIKE N'%" & 搜尋關鍵字 & "%' OR 工程地點 LIKE N'%" & 搜尋關鍵字 & "%' OR 客戶地址 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            工程名稱_中 LIKE N'%" & 搜尋關鍵字 & "%' OR 工程名稱_英 LIKE N'%" & 搜尋關鍵字 & "%') AND (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) "
        ElseIf 全部資料_ch.Checked = False And 請款未結束_ch.Checked = False And 請款已結束_ch.Checked = True Then
            SQL2 = "WHERE   驗收結果 = 1 AND 約號甲方 Like N'%" & 甲方關鍵字 & "%' AND 合約期數 LIKE N'%" & 期數關鍵字 & "%' AND (合約編號 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            客戶名稱 LIKE N'%" & 搜尋關鍵字 & "%' OR 負責人A LIKE N'%" & 搜尋關鍵字 & "%' OR 工程地點 LIKE N'%" & 搜尋關鍵字 & "%' OR 客戶地址 LIKE N'%" & 搜尋關鍵字 & "%' OR 
                            工程名稱_中 LIKE N'%" & 搜尋關鍵字 & "%' OR 工程名稱_英 LIKE N'%" & 搜尋關鍵字 & "%') AND (合約停止 = 0 OR 合約停止 IS NULL) AND (報價放行 = 1) "
        End If

        ' Runs only after SQL2, PA46 and PA47 are assigned; da then fills ds2 and the connection
        ' is closed.
        SQL_合約驗收控制表查詢()
        da.Fill(ds2)
        驗收單_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        驗收單_dgv.Columns(0).FillWeight = 150 'Mono 的替代字型較寬，合約編號需要約 170 像素
        驗收單_dgv.Columns(1).FillWeight = 350
        驗收單_dgv.Columns(2).FillWeight = 50
        驗收單_dgv.Columns(3).FillWeight = 100
        驗收單_dgv.Columns(4).FillWeight = 100
        驗收單_dgv.Columns(5).FillWeight = 60
        驗收單_dgv.Columns(6).FillWeight = 100
        驗收單_dgv.Columns(7).FillWeight = 40
        驗收單_dgv.Columns(8).FillWeight = 40
        驗收單_dgv.Columns(9).FillWeight = 200
        驗收單_dgv.Columns(10).FillWeight = 200
        驗收單_dgv.Columns("簽回").FillWeight = 40
        驗收單_dgv.Columns("簽回檔圖庫").Visible = False

        驗收單_dgv.Columns("工期").DefaultCellStyle.Format = "#,##0"
        驗收單_dgv.Columns("已完成/未完成天數").DefaultCellStyle.Format = "#,##0"
        驗收單_dgv.Columns("工期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        驗收單_dgv.Columns("已完成/未完成天數").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        驗收單_dgv.Columns("立約日期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        驗收單_dgv.Columns("驗收開始日期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        驗收單_dgv.Columns("驗收完成日期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        驗收單_dgv.Columns("保固期限").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' 開始日期 is a String, so Today is stored as text, and DateDiff parses both strings back into
        ' dates.
        Dim 開始日期 As String
        For I As Integer = 0 To 驗收單_dgv.Rows.Count - 1
            ' CellClick assigns 簽回 to a Boolean field, so NULL is replaced with False before any
            ' click can read it.
            If IsDBNull(驗收單_dgv.Item("簽回", I).Value) Then 驗收單_dgv.Item("簽回", I).Value = False
            ' With no start date the count runs to today; a contract signed 10 days ago with no
            ' start date shows 10.
            If 驗收單_dgv.Rows(I).Cells("驗收開始日期").Value.ToString = "" Then
                開始日期 = Today
            Else
                開始日期 = 驗收單_dgv.Rows(I).Cells("驗收開始日期").Value.ToString
            End If

            驗收單_dgv.Rows(I).Cells("已完成/未完成天數").Value = DateDiff("d", 驗收單_dgv.Rows(I).Cells("立約日期").Value.ToString, 開始日期)
        Next

        If 系統分區控制 = True Then
            ' The combo column is inserted at index 11, so Columns(12) on the next line is the
            ' column that sat at index 11 before the insert.
            Call Set_清單_dgv_下拉式清單1()
            驗收單_dgv.Columns(12).Visible = False
            驗收單_dgv.Columns("工地驗收備註").Visible = False
            驗收單_dgv.Columns("驗收備註").Visible = True
        Else
            驗收單_dgv.Columns("工地驗收備註").Visible = True
            驗收單_dgv.Columns("工地驗收備註").FillWeight = 200
            驗收單_dgv.Columns("驗收備註").Visible = False
        End If
        驗收單_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Bound to the 工程主管 field through DataPropertyName; the blank first item lets a row have no
    ''' supervisor, followed by one item per 姓名 read from dr.
    ''' </summary>
    Private Sub Set_清單_dgv_下拉式清單1()
        Dim dc1 As New DataGridViewComboBoxColumn With {.FillWeight = 100, .DataPropertyName = "工程主管"}
        Call SQL執行主管下拉()
        dc1.Items.Clear()
        dc1.Items.Add("")
        ' Reads until dr is exhausted, and only then closes the connection.
        Do While dr.Read
            dc1.Items.Add(dr("姓名"))
        Loop
        conn.Close()

        dc1.HeaderText = "工程主管"
        dc1.Name = "工程主管"
        驗收單_dgv.Columns.Insert(11, dc1)
    End Sub

    ''' <summary>
    ''' The blank first item makes the party filter LIKE N'%%', which matches every party.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        Do While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Order matters: the party drop-down is filled before the list, the list must exist before
    ''' font sizing, and the button labels follow the partition mode.
    ''' </summary>
    Private Sub 合約驗收控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        Call 甲方條件下拉清單讀取()
        Call Set_驗收清單()
        Call 合約報價單_Siz()

        If 系統分區控制 = True Then
            驗收完成_bt.Text = "驗收完成"
            指定存檔_bt.Enabled = True
        Else
            驗收完成_bt.Text = "修改存檔"
            指定存檔_bt.Enabled = False
        End If

    End Sub
    Private Sub 合約驗收控制表_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

    End Sub
    Private Sub 合約報價單_Siz()
        ' Applies the shared list font sizing, then sets the grid row font to the size chosen in
        ' the main window's 字體_NUD.
        MyModule1.清單字體大小調整()
        驗收單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>
    ''' Resets the idle counter and restarts Timer1 by disabling and re-enabling it, which starts
    ''' its interval over.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles MyBase.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same idle reset as the mouse handler, triggered by a key press.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles MyBase.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row that has a start date when the next row has none,
    ''' separating started contracts from unstarted ones.
    ''' </summary>
    Private Sub 驗收單_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 驗收單_dgv.RowPostPaint
        Using myPen As New Pen(Color.Blue, 2)
        ' The last row has no next row, so reading e.RowIndex + 1 would go out of range.
        If e.RowIndex = 驗收單_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 驗收單_dgv("驗收開始日期", e.RowIndex).Value.ToString <> "" And 驗收單_dgv("驗收開始日期", e.RowIndex + 1).Value.ToString = "" Then
            Dim headerWidth As Integer = IIf(驗收單_dgv.RowHeadersVisible, 驗收單_dgv.RowHeadersWidth, 0) '取得列標頭寬度, 如果沒有顯示則為0
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1  '計算要畫線為上邊緣減1像素
            ' Example: header 40, visible columns 1000 wide, scrolled by 200, so the line ends at
            ' x = 840.
            Dim x2 As Integer = headerWidth + 驗收單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 驗收單_dgv.HorizontalScrollingOffset '計算下線的寬度。注意水平捲動的效果
            e.Graphics.DrawLine(myPen, headerWidth, y, x2, y)
        Else
            Exit Sub
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Header clicks (row -1) are ignored; otherwise the row's values are copied into the edit
    ''' controls.
    ''' </summary>
    Private Sub 驗收單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 驗收單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖片庫 = 驗收單_dgv("簽回檔圖庫", e.RowIndex).Value.ToString
        簽回檔 = 驗收單_dgv("簽回", e.RowIndex).Value
        合約編號_tb.Text = 驗收單_dgv("合約編號", e.RowIndex).Value.ToString
        保固_cb.Text = 驗收單_dgv("保固期限", e.RowIndex).Value.ToString
        立約日期_dtp.Value = CDate(驗收單_dgv("立約日期", e.RowIndex).Value.ToString)
        合約工期_nud.Value = CDec(驗收單_dgv("工期", e.RowIndex).Value.ToString)

        If 系統分區控制 = True Then
            備註_tb.Text = 驗收單_dgv("驗收備註", e.RowIndex).Value.ToString
        Else
            備註_tb.Text = 驗收單_dgv("工地驗收備註", e.RowIndex).Value.ToString
        End If

        ' An empty start date defaults the picker to today and marks the row as not started.
        If 驗收單_dgv("驗收開始日期", e.RowIndex).Value.ToString = "" Then
            驗收日期_dtp.Value = Today
            存檔 = False
        Else
            驗收日期_dtp.Value = CDate(驗收單_dgv("驗收開始日期", e.RowIndex).Value.ToString)
            存檔 = True
        End If

        ' No completion date defaults to today; the days from signing to start then go to 工程天數,
        ' and 日期差異 is the term minus that, e.g. a 120-day term with 100 days elapsed gives 20,
        ' negative when overrun.
        If 驗收單_dgv("驗收完成日期", e.RowIndex).Value.ToString = "" Then
            驗收完成_dtp.Value = Today
        Else
            驗收完成_dtp.Value = CDate(驗收單_dgv("驗收完成日期", e.RowIndex).Value.ToString)
        End If

        工程天數_nud.Value = DateDiff("d", 立約日期_dtp.Value, 驗收日期_dtp.Value)
        日期差異_nud.Value = 合約工期_nud.Value - 工程天數_nud.Value
    End Sub

    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        ' Set_驗收清單 reads PA rather than the text box, so the keyword is copied first; the other
        ' filter and search handlers do the same.
        PA = 關鍵字搜尋_tb.Text
        Call Set_驗收清單()
    End Sub

    Private Sub 工程期1_ch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工程期1_ch.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Call Set_驗收清單()
    End Sub

    ''' <summary>
    ''' The three Click handlers act like radio buttons: the clicked box is forced on and the others
    ''' off before reloading.
    ''' </summary>
    Private Sub 全部資料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部資料_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = True
        請款未結束_ch.Checked = False
        請款已結束_ch.Checked = False
        Call Set_驗收清單()
    End Sub

    Private Sub 請款未結束_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款未結束_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = False
        請款未結束_ch.Checked = True
        請款已結束_ch.Checked = False
        Call Set_驗收清單()
    End Sub

    Private Sub 請款已結束_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款已結束_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = False
        請款未結束_ch.Checked = False
        請款已結束_ch.Checked = True
        Call Set_驗收清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Call Set_驗收清單()
    End Sub

    ''' <summary>
    ''' Needs a selected contract; in partition mode it also requires a started acceptance, a
    ''' warranty value, start not after completion, and confirmation before saving.
    ''' </summary>
    Private Sub 驗收完成_bt_Click(sender As Object, e As EventArgs) Handles 驗收完成_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要完成驗收的合約!!")
            Else
                MsgBox("Please select the contract to complete the acceptance first!!")
            End If
            Exit Sub
        End If

        If 系統分區控制 = True Then
            If 存檔 = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("該合約沒有開始驗收，所以無法完成驗收!!")
                Else
                    MsgBox("The contract has not started acceptance, so the acceptance cannot be completed!!")
                End If
                Exit Sub
            End If

            If 保固_cb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有保固期限，無法存檔!!")
                Else
                    MsgBox("No warranty period, no archive!!")
                End If
                Exit Sub
            End If

            ' Compares the full DateTime values of both pickers, including any time part.
            If 驗收日期_dtp.Value > 驗收完成_dtp.Value Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("驗收完成日不可能小於驗收開始日期!!")
                Else
                    MsgBox("The acceptance completion date cannot be less than the acceptance start date!!")
                End If
                Exit Sub
            End If

            Dim a1 As String
            Dim a2 As String
            If 系統語言 = "繁體中文" Then
                a1 = "驗收完成日期為 "
                a2 = " 是否正確??"
            Else
                a1 = "Acceptance completion date is "
                a2 = " is it right or not??"
            End If

            Dim msgboxstr As MsgBoxResult = MsgBox(a1 & Format(驗收完成_dtp.Value, "yyyy/MM/dd") & a2, vbOKCancel)

            If msgboxstr = MsgBoxResult.Ok Then
                PA = 合約編號_tb.Text
                PA1 = Format(驗收完成_dtp.Value, "yyyy/MM/dd")
                PA2 = "1"
                PA3 = 備註_tb.Text
                PA4 = 保固_cb.Text
                PA5 = CStr(合約工期_nud.Value)

                Call SQL_控制表_驗收修改2()

                ' PA is cleared, so the reload matches every keyword even though 關鍵字搜尋_tb still
                ' shows its text.
                PA = ""
                Call Set_驗收清單()
                存檔 = False

                If 系統語言 = "繁體中文" Then
                    MsgBox("驗收回報完成!!")
                Else
                    MsgBox("Acceptance return completed!!")
                End If

            End If
        Else
            ' Outside partition mode, only the contract number and remark are passed, with no date
            ' or warranty checks.
            PA = 合約編號_tb.Text
            PA3 = 備註_tb.Text

            Call SQL_控制表_驗收修改3()

            PA = ""
            Call Set_驗收清單()
            If 系統語言 = "繁體中文" Then
                MsgBox("備註存檔完成!!")
            Else
                MsgBox("Remarks Archive Complete!!")
            End If
        End If
    End Sub

    Private Sub 指定存檔_bt_Click(sender As Object, e As EventArgs) Handles 指定存檔_bt.Click
        ' Sends every grid row's contract number and supervisor choice; an empty cell becomes ""
        ' through ToString.
        For I As Integer = 0 To 驗收單_dgv.Rows.Count - 1
            PA = 驗收單_dgv("合約編號", I).Value.ToString
            PA3 = 驗收單_dgv("工程主管", I).Value.ToString

            SQL_控制表_驗收修改4()
        Next
        If 系統語言 = "繁體中文" Then
            MsgBox("工程主管指定完成!!")
        Else
            MsgBox("Designated by the engineering director to complete!!")
        End If
    End Sub

    Private Sub 查閱文件_bt_Click(sender As Object, e As EventArgs) Handles 查閱文件_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If

        ' Uses the flag from the last clicked row, so it reflects that row's 簽回 value.
        If 簽回檔 = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("該合約還沒有建立驗收簽回文件!!")
            Else
                MsgBox("The contract has not yet established the acceptance check-back document!!")
            End If
            Exit Sub
        End If

        ' PA1 and PA2 are set before the viewer opens modally.
        PA1 = 合約編號_tb.Text
        PA2 = "驗收"

        文件查閱視窗.ShowDialog()
    End Sub
End Class
