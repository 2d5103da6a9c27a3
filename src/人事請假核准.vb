' A form for reviewing and approving staff leave requests. On load it fills the staff list and the
' year and leave-type drop-downs. For users without approval rights it locks the staff list and
' shows only their own month. Picking a person sets the shared 編號, which Set_考勤明細 combines with
' the chosen year and month to build the monthly grid; Set_grid then derives work-hour text and
' row colours. Clicking a grid row copies its date, leave type and reason into the edit fields,
' which Button1 uses to approve the request, sync the attendance table and reload the grid.
Imports System.Data.SqlClient
Public Class 人事請假核准
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    ''' <summary>
    ''' Employee number of the person on display. It is set on load for users without approval
    ''' rights, or by clicking the staff list, and every query and Button1 read it. It stays empty
    ''' until one of those runs.
    ''' </summary>
    Dim 編號 As String
    ''' <summary>
    ''' Doubles each apostrophe so a value can sit inside a single-quoted SQL literal; Nothing
    ''' becomes an empty string. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SQL文字(ByVal 值 As String) As String
        Return If(值, "").Replace("'", "''")
    End Function
    Private Sub Set_考勤明細()
        明細_DGV.DataSource = Nothing
        ' Clearing the DataSet first keeps Fill from appending this month's rows to the previous
        ' result.
        ds.Clear()
        明細_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_DGV.ColumnHeadersHeight = 25         '標題高度
        明細_DGV.AllowUserToAddRows = False       '取消最後一行空白行
        ConnOpen()
        ' Starts from the calendar table so every day of the month appears even with no leave,
        ' punch or correction record. Several columns repeat 上午上班 or 下午下班 under other aliases only
        ' to reserve grid columns that Set_grid overwrites. The date filter is year/month plus
        ' '%', so 2024 and 03 give '2024/03%'.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & SQL文字(編號) & "') AND (日期 LIKE '" & SQL文字(ComboBox1.Text) & "/" & SQL文字(ComboBox2.Text) & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & SQL文字(編號) & "') AND (日期 LIKE '" & SQL文字(ComboBox1.Text) & "/" & SQL文字(ComboBox2.Text) & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & SQL文字(編號) & "') AND (日期 LIKE '" & SQL文字(ComboBox1.Text) & "/" & SQL文字(ComboBox2.Text) & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & SQL文字(ComboBox1.Text) & "/" & SQL文字(ComboBox2.Text) & "%') ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
        da.Fill(ds)
        明細_DGV.DataSource = ds.Tables(0)
        conn.Close()
        ' Set_grid addresses columns by position, so it must run after the new DataSource is
        ' bound.
        Set_grid()
    End Sub
    ''' <summary>
    ''' Column positions 0 to 17 follow the SELECT order in Set_考勤明細. Adding or reordering query
    ''' columns shifts these weights and the hidden employee column 17.
    ''' </summary>
    Private Sub Set_grid()
        明細_DGV.Columns(0).FillWeight = 85
        明細_DGV.Columns(1).FillWeight = 60
        明細_DGV.Columns(2).FillWeight = 90
        明細_DGV.Columns(3).FillWeight = 262
        明細_DGV.Columns(4).FillWeight = 80
        明細_DGV.Columns(5).FillWeight = 65
        明細_DGV.Columns(6).FillWeight = 90
        明細_DGV.Columns(7).FillWeight = 75
        明細_DGV.Columns(8).FillWeight = 75
        明細_DGV.Columns(9).FillWeight = 80
        明細_DGV.Columns(10).FillWeight = 75
        明細_DGV.Columns(11).FillWeight = 75
        明細_DGV.Columns(12).FillWeight = 80
        明細_DGV.Columns(13).FillWeight = 90
        明細_DGV.Columns(14).FillWeight = 70
        明細_DGV.Columns(15).FillWeight = 70
        明細_DGV.Columns(16).FillWeight = 262
        明細_DGV.Columns(17).Visible = False
        明細_DGV.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度


        Dim day1 As Integer
        Dim hour As Integer
        Dim minute As Integer
        Dim second As Integer
        Dim 時1 As String
        Dim 分1 As String
        Dim 秒1 As String
        Dim day As String
        Dim 上午工時小計 As Integer = 0
        Dim 下午工時小計 As Integer = 0
        '載入進度條設定
        For i = 0 To 明細_DGV.Rows.Count - 1
            資料數 = 明細_DGV.Rows.Count
            MyMoule.進度條()
            Dim 工時 As Integer = 0
            Dim 整時 As Integer
            Dim 整分 As Integer

            ' LEFT JOIN gaps come back as DBNull, whose ToString is empty, so days without a
            ' morning punch are skipped. The morning span runs from the punch to a fixed 12:00:00;
            ' a punch of 08:30:00 gives 12600 s.
            If 明細_DGV.Rows(i).Cells("上午上班").Value.ToString <> "" Then
                明細_DGV.Rows(i).Cells("上午下班").Value = "12:00:00"
                Dim 起 As String = 明細_DGV.Rows(i).Cells("上午上班").Value.ToString
                Dim 迄 As Object = 明細_DGV.Rows(i).Cells("上午下班").Value
                Dim LNGtotalseconds As Integer
                LNGtotalseconds = DateDiff("s", 起, 迄)
                ' Splits seconds into days, hours and a remainder. 整分 then holds whole minutes and
                ' 整時 the leftover seconds, which is why 整時 is printed with 秒. For 12600 s this
                ' gives hour 3, remainder 1800, 整分 30 and 整時 0, so 3時30分0秒. Zero days, hours or
                ' minutes are left out, but seconds always print.
                day1 = LNGtotalseconds \ 86400
                second = LNGtotalseconds Mod 86400
                hour = second \ 3600                                                                                           '得出的餘數除以3600，求得小時數
                minute = second Mod 3600                                                                                       '將剩餘的秒數求餘3600，得出的餘數除以60，求得分鐘數
                整分 = minute \ 60
                整時 = minute Mod 60
                If day1 = 0 Then day = "" Else day = day1 & "天"
                If hour = 0 Then 時1 = "" Else 時1 = hour & "時"
                If 整分 = 0 Then 分1 = "" Else 分1 = 整分 & "分"
                秒1 = 整時 & "秒"
                明細_DGV.Rows(i).Cells("上午工時").Value = day & 時1 & 分1 & 秒1
                工時 = 工時 + LNGtotalseconds
                上午工時小計 = 上午工時小計 + LNGtotalseconds
            End If

            ' The afternoon span runs from a fixed 13:00:00 to the afternoon punch.
            If 明細_DGV.Rows(i).Cells("下午下班").Value.ToString <> "" Then
                明細_DGV.Rows(i).Cells("下午上班").Value = "13:00:00"
                Dim 起1 As String = 明細_DGV.Rows(i).Cells("下午上班").Value.ToString
                Dim 迄1 As Object = 明細_DGV.Rows(i).Cells("下午下班").Value
                Dim LNGtotalseconds1 As Integer
                LNGtotalseconds1 = DateDiff("s", 起1, 迄1)
                ' Spans longer than 23400 s lose 5400 s. So 13:00 to 20:00 (25200 s) is recorded
                ' as 19800 s, shown as 5時30分0秒, while 13:00 to 17:30 (16200 s) is kept as is.
                If LNGtotalseconds1 > 23400 Then LNGtotalseconds1 = LNGtotalseconds1 - 5400
                day1 = LNGtotalseconds1 \ 86400
                second = LNGtotalseconds1 Mod 86400
                hour = second \ 3600                                                                                           '得出的餘數除以3600，求得小時數
                minute = second Mod 3600                                                                                       '將剩餘的秒數求餘3600，得出的餘數除以60，求得分鐘數
                整分 = minute \ 60
                整時 = minute Mod 60
                If day1 = 0 Then day = "" Else day = day1 & "天"
                If hour = 0 Then 時1 = "" Else 時1 = hour & "時"
                If 整分 = 0 Then 分1 = "" Else 分1 = 整分 & "分"
                秒1 = 整時 & "秒"
                明細_DGV.Rows(i).Cells("下午工時").Value = day & 時1 & 分1 & 秒1
                工時 = 工時 + LNGtotalseconds1
                下午工時小計 = 下午工時小計 + LNGtotalseconds1
            End If

            ' 工時 is the sum of both halves for this row. When it is zero, 整日工時 keeps whatever the
            ' query returned.
            If 工時 = 0 Then
            Else
                day1 = 工時 \ 86400
                second = 工時 Mod 86400
                hour = second \ 3600                                                                                           '得出的餘數除以3600，求得小時數
                minute = second Mod 3600                                                                                       '將剩餘的秒數求餘3600，得出的餘數除以60，求得分鐘數
                整分 = minute \ 60
                整時 = minute Mod 60
                If day1 = 0 Then day = "" Else day = day1 & "天"
                If hour = 0 Then 時1 = "" Else 時1 = hour & "時"
                If 整分 = 0 Then 分1 = "" Else 分1 = 整分 & "分"
                秒1 = 整時 & "秒"
                明細_DGV.Rows(i).Cells("整日工時").Value = day & 時1 & 分1 & 秒1



            End If
            ' Saturdays, Sundays and days marked 國定假日 turn pink, and any other day with a leave
            ' type turns yellow. The weekend checks come first, so leave taken on a weekend stays
            ' pink. Days with no leave type keep the default colour.
            If 明細_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(i).Cells("請假類別").Value.ToString = "國定假日" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(i).Cells("請假類別").Value.ToString = "" Then
            Else
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightYellow
            End If
        Next
        ' Once all rows are processed, the progress bar on the parent form and 最終數 are reset.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0

        最終數 = 0
    End Sub
    Private Sub Set_人員清單()
        DataGridView2.DataSource = Nothing
        ds1.Clear()
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 25         '標題高度
        DataGridView2.AllowUserToAddRows = False       '取消最後一行空白行
        ConnOpen()
        ' Keeps only staff whose login record joins to an HR record on both employee number and
        ' login name, with CC27 at 0 and 離職日期 holding the text 在職. Unmatched logins get a NULL HR
        ' number and are dropped.
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC27 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.姓名"
        CmdSet_For_DGV()
        da.Fill(ds1)
        DataGridView2.DataSource = ds1.Tables(0)
        conn.Close()
        Set_grid1()
    End Sub
    Private Sub Set_grid1()
        ' Only the number and login name are visible. Hidden column 3 (入職日期) is still read by
        ' DataGridView2's click handler.
        DataGridView2.Columns(0).FillWeight = 150
        DataGridView2.Columns(1).FillWeight = 150
        DataGridView2.Columns(2).Visible = False
        DataGridView2.Columns(3).Visible = False
        DataGridView2.Columns(4).Visible = False
    End Sub

    ''' <summary>
    ''' Closes first so ConnOpen starts from a closed connection.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
        ComboBox1.Items.Clear()
        ' Years arrive newest first because of the DESC order.
        Do While dr.Read
            ComboBox1.Items.Add(dr("年份"))
        Loop
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT  請假類別 FROM GCM請假類別 ORDER BY 請假類別 DESC"
        CmdSet_For_dr()
        請假類別_CB.Items.Clear()
        Do While dr.Read
            請假類別_CB.Items.Add(dr("請假類別"))
        Loop
        conn.Close()
    End Sub
    Private Sub 人事請假核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized    '視窗大小 = 最大化
        Me.AutoScroll = True     '自動出現卷軸
        Set_人員清單()
        ComboBox1下拉表單資料載入()
        ComboBox3下拉表單資料載入()
        ' Defaults to the current year and month; March selects ComboBox2 index 2.
        ComboBox1.Text = Year(Today)
        ComboBox2.SelectedIndex = Month(Today) - 1
        ' Users who pass this check, the same one Button1 applies, may pick anyone from the staff
        ' list. Everyone else gets the list disabled, and their own records load at once.
        If CC(49) = True Or gUserName = "王大明" Then
            DataGridView2.Enabled = True
        Else
            DataGridView2.Enabled = False
            編號 = 員工編號
            Set_考勤明細()
            TextBox2.Text = 員工編號
            TextBox1.Text = gUserName
            TextBox3.Text = 登入人部門
        End If
    End Sub

    Private Sub 明細_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Columns 0, 2 and 3 are date, leave type and reason. Button1 finds records by the date
        ' copied here.
        TextBox4.Text = 明細_DGV(0, e.RowIndex).Value.ToString                        '文字盒 = 格子(欄,列)
        請假類別_CB.Text = 明細_DGV(2, e.RowIndex).Value.ToString
        TextBox5.Text = 明細_DGV(3, e.RowIndex).Value.ToString

    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex = -1 Then Exit Sub
        編號 = DataGridView2(0, e.RowIndex).Value.ToString
        TextBox2.Text = DataGridView2(0, e.RowIndex).Value.ToString
        DateTimePicker1.Value = DataGridView2(3, e.RowIndex).Value.ToString

        TextBox1.Text = DataGridView2(1, e.RowIndex).Value.ToString

        Set_考勤明細()
        Dim inDaysCount As Integer
        ' Days from the hire date to today; someone hired 30 days ago shows 30.
        inDaysCount = DateDiff("d", DateTimePicker1.Value, Today)
        TextBox18.Text = inDaysCount


        ConnOpen()
        ' The department comes from the permissions table, matched on the exact employee number.
        SQL1 = "SELECT 部門 FROM 使用者權限管理表 WHERE (員工編號 = '" & SQL文字(編號) & "')"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
        If dr.Read Then
            TextBox3.Text = dr("部門").ToString
        End If
        conn.Close()

    End Sub
    Private Sub Set_日期格式轉換()
        ' Stores today as yyyy/MM/dd in DTP, which Button1 writes as the approval date.
        DTP = Format(Today, "yyyy/MM/dd")
        'YYYY/MM/DD 轉換成西元    
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not (CC(49) = True Or gUserName = "王大明") Then
            MsgBox("您沒有核准權限")
            Exit Sub
        End If

        If TextBox1.Text = "" Or TextBox4.Text = "" Or TextBox5.Text = "" Or 請假類別_CB.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
            Exit Sub
        End If
        Set_日期格式轉換()
        ConnOpen()
        ' Approves every leave row of this employee whose date starts with the selected date,
        ' recording the current user and today's date.
        SQL1 = "UPDATE 人事請假單 SET 核准人 = N'" & SQL文字(gUserName) & "', 核准日期 = N'" & DTP & "', 是否生效 = N'已核准' WHERE (員工編號 LIKE '" & SQL文字(編號) & "') AND (日期 LIKE '" & SQL文字(TextBox4.Text) & "%')"
        cmd.CommandText = SQL1
        cmd.ExecuteNonQuery()
        conn.Close()
        conn.Close()
        Dim 暫存編號 As String = ""
        ConnOpen()
        ' Checks whether an attendance row already exists for that day, to choose between insert
        ' and update.
        SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & SQL文字(編號) & "' AND 日期 LIKE '" & SQL文字(TextBox4.Text) & "'"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
        If dr.Read Then
            暫存編號 = dr("員工編號").ToString
        End If
        conn.Close()
        If 暫存編號 = "" Then
            ConnOpen()
            ' With no attendance row yet, adds one holding only the leave type. The punch times
            ' are empty, so Set_grid skips the duration maths for that day.
            SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) 
                        SELECT N'" & SQL文字(編號) & "',N'" & SQL文字(TextBox4.Text) & "',N'" & SQL文字(請假類別_CB.Text) & "','',''"
            CmdSet_For_dr()
            conn.Close()
        Else

            ConnOpen()
            ' For an existing row, only the leave type is overwritten and the punch times are
            ' kept.
            SQL1 = "UPDATE 人事考勤明細表 SET 請假類別 = N'" & SQL文字(請假類別_CB.Text) & "' 
                        WHERE (員工編號 LIKE '" & SQL文字(編號) & "') AND (日期 LIKE '" & SQL文字(TextBox4.Text) & "')"
            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery()
            conn.Close()
            conn.Close()
        End If

        ' Reloads so the approval status and colours show the change.
        Set_考勤明細()
        MsgBox("核准完成")
    End Sub
End Class
