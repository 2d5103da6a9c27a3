Imports System.Data.SqlClient
Public Class 國定假日設定_舊
    ''' <summary>
    ''' Holds the attendance detail result. Set_考勤明細 clears and refills it on every reload, and
    ''' Tables(0) is bound to 明細_DGV.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' Loads one calendar month of rows for the employee in 編號. Each row joins leave, attendance
    ''' and missed-punch records by date. Set_grid then computes the durations and row colours.
    ''' </summary>
    Private Sub Set_考勤明細()
        明細_DGV.DataSource = Nothing
        ' The grid is unbound before the DataSet is cleared, so the grid is not left showing stale
        ' rows while they are removed.
        ds.Clear()
        明細_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_DGV.ColumnHeadersHeight = 25
        明細_DGV.AllowUserToAddRows = False
        ConnOpen()
        ' Every 萬年曆 date in the month appears even when the employee has no records. The aliased
        ' columns 上午下班, 上午工時, 下午上班, 下午工時 and 整日工時 give the grid cells that Set_grid overwrites by
        ' name.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE @id) AND (日期 LIKE @ym + '%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE @id) AND (日期 LIKE @ym + '%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE @id) AND (日期 LIKE @ym + '%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE @ym + '%') ORDER BY 萬年曆.日期"
        ' SQL1 must hold the query text before this call. The parameters are then attached to
        ' da.SelectCommand.
        CmdSet_For_DGV()
        da.SelectCommand.Parameters.Clear()
        ' 編號 stays Nothing until a row in 人員_dgv is clicked. In that case the empty pattern
        ' matches no real ID, so only the calendar columns come back filled.
        da.SelectCommand.Parameters.AddWithValue("@id", If(編號, ""))
        ' The year and month texts are joined with "/", and the query appends '%'. Every date
        ' beginning with that prefix matches.
        da.SelectCommand.Parameters.AddWithValue("@ym", ComboBox1.Text & "/" & ComboBox2.Text)
        da.Fill(ds)
        da.SelectCommand.Parameters.Clear()
        明細_DGV.DataSource = ds.Tables(0)
        conn.Close()
        Set_grid()
    End Sub
    ''' <summary>
    ''' The column indexes follow the SELECT order. Index 17 is QQ.員工編號, which is hidden.
    ''' </summary>
    Private Sub Set_grid()
        明細_DGV.Columns(0).FillWeight = 85 '日期
        明細_DGV.Columns(1).FillWeight = 60 '星期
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
        ' Running totals, in seconds, of morning and afternoon time across all rows.
        Dim 上午 As Integer = 0
        Dim 下午 As Integer = 0
        ' 資料數 and MyMoule.進度條 are updated on each row for the progress display.
        For j = 0 To 明細_DGV.Rows.Count - 1
            資料數 = 明細_DGV.Rows.Count
            MyMoule.進度條()
            Dim 當日累積 As Integer = 0

            ' A recorded morning clock-in means morning time is counted up to a fixed 12:00:00
            ' end.
            If 明細_DGV.Rows(j).Cells("上午上班").Value.ToString <> "" Then
                明細_DGV.Rows(j).Cells("上午下班").Value = "12:00:00"

                Dim 時間差 As Integer
                Dim 一天 As Integer
                Dim 一小時 As Integer
                Dim 一分鐘 As Integer
                Dim 一秒鐘 As Integer
                Dim 除餘 As Integer
                時間差 = DateDiff("s", 明細_DGV.Rows(j).Cells("上午上班").Value.ToString, 明細_DGV.Rows(j).Cells("上午下班").Value)
                一天 = 時間差 \ 86400
                除餘 = 時間差 Mod 86400
                一小時 = 除餘 \ 3600
                除餘 = 時間差 Mod 3600
                一分鐘 = 除餘 \ 60
                一秒鐘 = 除餘 Mod 60
                Dim 日字串 As String
                Dim 時字串 As String
                Dim 分字串 As String
                Dim 秒字串 As String
                ' Zero day, hour and minute parts are left out, but seconds always appear. For
                ' example, 12600 becomes "3時30分0秒".
                If 一天 = 0 Then 日字串 = "" Else 日字串 = (一天).ToString & "天"
                If 一小時 = 0 Then 時字串 = "" Else 時字串 = (一小時).ToString & "時"
                If 一分鐘 = 0 Then 分字串 = "" Else 分字串 = (一分鐘).ToString & "分"
                秒字串 = (一秒鐘).ToString & "秒"
                明細_DGV.Rows(j).Cells("上午工時").Value = 日字串 & 時字串 & 分字串 & 秒字串
                當日累積 = 當日累積 + 時間差
                上午 = 上午 + 時間差
            End If
            ' A recorded afternoon clock-out means afternoon time is counted from a fixed 13:00:00
            ' start.
            If 明細_DGV.Rows(j).Cells("下午下班").Value.ToString <> "" Then
                明細_DGV.Rows(j).Cells("下午上班").Value = "13:00:00"
                Dim 時間差 As Integer
                Dim 一天 As Integer
                Dim 一小時 As Integer
                Dim 一分鐘 As Integer
                Dim 一秒鐘 As Integer
                Dim 除餘 As Integer
                時間差 = DateDiff("s", 明細_DGV.Rows(j).Cells("下午上班").Value.ToString, 明細_DGV.Rows(j).Cells("下午下班").Value)
                ' Spans above 23400 seconds are reduced by 5400. For example, 13:00:00 to 20:00:00
                ' gives 25200, which becomes 19800, shown as "5時30分0秒".
                If 時間差 > 23400 Then
                    時間差 = 時間差 - 5400
                Else
                End If

                一天 = 時間差 \ 86400
                除餘 = 時間差 Mod 86400
                一小時 = 除餘 \ 3600
                除餘 = 時間差 Mod 3600
                一分鐘 = 除餘 \ 60
                一秒鐘 = 除餘 Mod 60
                Dim 日字串 As String
                Dim 時字串 As String
                Dim 分字串 As String
                Dim 秒字串 As String
                If 一天 = 0 Then 日字串 = "" Else 日字串 = (一天).ToString & "天"
                If 一小時 = 0 Then 時字串 = "" Else 時字串 = (一小時).ToString & "時"
                If 一分鐘 = 0 Then 分字串 = "" Else 分字串 = (一分鐘).ToString & "分"
                秒字串 = (一秒鐘).ToString & "秒"
                明細_DGV.Rows(j).Cells("下午工時").Value = 日字串 & 時字串 & 分字串 & 秒字串
                當日累積 = 當日累積 + 時間差
                下午 = 下午 + 時間差
            End If


            ' When neither half added any time, 整日工時 keeps the value the query put there.
            If 當日累積 = 0 Then
            Else
                Dim 時間差 As Integer
                Dim 一天 As Integer
                Dim 一小時 As Integer
                Dim 一分鐘 As Integer
                Dim 一秒鐘 As Integer
                Dim 除餘 As Integer
                時間差 = 當日累積
                一天 = 時間差 \ 86400
                除餘 = 時間差 Mod 86400
                一小時 = 除餘 \ 3600
                除餘 = 時間差 Mod 3600
                一分鐘 = 除餘 \ 60
                一秒鐘 = 除餘 Mod 60
                Dim 日字串 As String
                Dim 時字串 As String
                Dim 分字串 As String
                Dim 秒字串 As String
                If 一天 = 0 Then 日字串 = "" Else 日字串 = (一天).ToString & "天"
                If 一小時 = 0 Then 時字串 = "" Else 時字串 = (一小時).ToString & "時"
                If 一分鐘 = 0 Then 分字串 = "" Else 分字串 = (一分鐘).ToString & "分"
                秒字串 = (一秒鐘).ToString & "秒"
                明細_DGV.Rows(j).Cells("整日工時").Value = 日字串 & 時字串 & 分字串 & 秒字串

            End If

            ' Saturdays, Sundays and 國定假日 rows are pink. Any other non-empty leave type makes the
            ' row yellow. The checks run in this order, so a weekend leave row stays pink.
            If 明細_DGV.Rows(j).Cells("星期").Value.ToString = "星期六" Then
                明細_DGV.Rows(j).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(j).Cells("星期").Value.ToString = "星期日" Then
                明細_DGV.Rows(j).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(j).Cells("請假類別").Value.ToString = "國定假日" Then
                明細_DGV.Rows(j).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(j).Cells("請假類別").Value.ToString <> "" Then
                明細_DGV.Rows(j).DefaultCellStyle.BackColor = Color.LightYellow
            End If
        Next
        ' The progress bar and its counter are reset once the loop ends.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' Holds the staff list that is bound to 人員_dgv.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    Private Sub Set_人員清單()
        人員_dgv.DataSource = Nothing
        ds1.Clear()
        人員_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        人員_dgv.ColumnHeadersHeight = 25
        人員_dgv.AllowUserToAddRows = False
        ConnOpen()
        ' Only users whose CC27 is 0 are listed. The user must also have a matching 人事資料表 row with
        ' the same ID and login name, and a 離職日期 of '在職'. The column order is ID, login name,
        ' name, hire date, leave date.
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC27 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.姓名"
        CmdSet_For_DGV()
        da.Fill(ds1)
        人員_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        人員_dgv.Columns(0).FillWeight = 150
        人員_dgv.Columns(1).FillWeight = 150
        人員_dgv.Columns(2).Visible = False
        人員_dgv.Columns(3).Visible = False
        人員_dgv.Columns(4).Visible = False
    End Sub
    ''' <summary>
    ''' The connection is closed first, so a reader left open by earlier code does not block opening
    ''' it again. The years are listed newest first.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
        ComboBox1.Items.Clear()
        Do While dr.Read
            ComboBox1.Items.Add(dr("年份"))
        Loop
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        conn.Close()
        ConnOpen()
        ' Only leave types containing "國" are offered, in descending order.
        SQL1 = "SELECT  請假類別 FROM GCM請假類別 WHERE 請假類別 LIKE '%國%' ORDER BY 請假類別 DESC"
        CmdSet_For_dr()
        請假類別_cb.Items.Clear()
        Do While dr.Read
            請假類別_cb.Items.Add(dr("請假類別"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' The staff list and both drop-downs are filled before the current year and month are selected
    ''' as defaults.
    ''' </summary>
    Private Sub 國定假日設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Set_人員清單()
        ComboBox1下拉表單資料載入()
        ComboBox3下拉表單資料載入()
        ' Year returns an Integer, which is converted to text for the combo box.
        ComboBox1.Text = Year(Today)
        ' The month index is zero-based, so item 0 is taken to be January.
        ComboBox2.SelectedIndex = Month(Today) - 1
    End Sub
    ''' <summary>
    ''' Setting timeNow to 0 and toggling Timer1.Enabled off and on restarts the timer's interval.
    ''' Any mouse movement therefore counts as activity.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles MyBase.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Key presses reset the same idle timer.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles MyBase.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 明細_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_DGV.CellClick
        ' A click on the header row (index -1) is ignored.
        If e.RowIndex = -1 Then

        Else
            ' The date in column 0 becomes the target date that Button1 writes leave for.
            TextBox4.Text = 明細_DGV.Item(0, e.RowIndex).Value.ToString
        End If
    End Sub
    ''' <summary>
    ''' Holds the employee ID currently selected in 人員_dgv. Set_考勤明細 reads it.
    ''' </summary>
    Dim 編號 As String
    ''' <summary>
    ''' Selecting a person fills the header fields, reloads that person's month and looks up their
    ''' department.
    ''' </summary>
    Private Sub 人員_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 人員_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            編號 = 人員_dgv.Item(0, e.RowIndex).Value.ToString
            TextBox2.Text = 人員_dgv.Item(0, e.RowIndex).Value.ToString
            ' Column 3 is the hidden 入職日期. Its text is converted implicitly to a Date, so text
            ' that cannot be parsed throws here.
            DateTimePicker1.Value = 人員_dgv.Item(3, e.RowIndex).Value.ToString
            TextBox1.Text = 人員_dgv.Item(1, e.RowIndex).Value.ToString
            ' 編號 is assigned before this reload because the query filters on it.
            Set_考勤明細()
            ' The number of whole days from the hire date to today, shown in TextBox18.
            Dim 在職天數 As Integer = DateDiff("d", DateTimePicker1.Value, Today)
            TextBox18.Text = 在職天數
            ConnOpen()
            ' The department is taken from the first matching user row, if there is one.
            SQL1 = "SELECT 部門 FROM 使用者權限管理表 WHERE (員工編號 = @id)"
            cmd.Connection = conn
            cmd.CommandText = SQL1
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@id", 編號)
            dr = cmd.ExecuteReader
            cmd.Parameters.Clear()
            If dr.Read Then
                TextBox3.Text = dr.Item("部門").ToString
            End If
            conn.Close()
        End If
    End Sub


    ''' <summary>
    ''' Fills DTP with today's date as text, for the approval date.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") '時間轉換
    End Sub


    ''' <summary>
    ''' Writes the chosen holiday type on the date in TextBox4 for every person listed in 人員_dgv,
    ''' not only the selected one.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The name, date, reason and leave type must all be filled before anything is written.
        If TextBox1.Text = "" Or TextBox4.Text = "" Or TextBox5.Text = "" Or 請假類別_cb.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
        Else
            For i = 0 To 人員_dgv.Rows.Count - 1
                ConnOpen()
                ' The pattern has no wildcard, so this is an exact date match unless the text
                ' itself contains LIKE wildcards.
                SQL1 = "SELECT 員工編號 FROM 人事請假單 WHERE (員工編號 LIKE @id) AND (日期 LIKE @date)"
                cmd.Connection = conn
                cmd.CommandText = SQL1
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                dr = cmd.ExecuteReader
                cmd.Parameters.Clear()
                ' If the person already has any leave row on that date, they are skipped entirely,
                ' including the attendance table. Running the button twice for one date therefore
                ' adds nothing new.
                If dr.Read Then
                    conn.Close()
                Else
                    conn.Close()
                    ConnOpen()
                    ' The row is inserted as 申請中, then approved by the UPDATE below.
                    SQL1 = "INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) SELECT @id, @date, @type, @reason, '申請中'"
                    cmd.Connection = conn
                    cmd.CommandText = SQL1
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                    cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                    cmd.Parameters.AddWithValue("@type", 請假類別_cb.Text)
                    cmd.Parameters.AddWithValue("@reason", TextBox5.Text)
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    conn.Close()
                    ' This must run before the UPDATE because @approveDate reads DTP.
                    Set_日期格式轉換()
                    ConnOpen()
                    ' This approves every leave row of this person whose date starts with
                    ' TextBox4's text, and records the current user and today's date.
                    SQL1 = "UPDATE 人事請假單 SET 核准人 = @user, 核准日期 = @approveDate, 是否生效 = N'已核准' 
                            WHERE (員工編號 LIKE @id) AND (日期 LIKE @date + '%')"
                    cmd.CommandText = SQL1
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@user", If(gUserName, ""))
                    cmd.Parameters.AddWithValue("@approveDate", DTP)
                    cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                    cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    conn.Close()
                    conn.Close()

                    ' An empty 員工編號 after the lookup means the person has no attendance row for
                    ' that date.
                    Dim 員工編號 As String = ""
                    ConnOpen()
                    SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE @id AND 日期 LIKE @date"
                    cmd.Connection = conn
                    cmd.CommandText = SQL1
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                    cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                    dr = cmd.ExecuteReader
                    cmd.Parameters.Clear()
                    If dr.Read Then
                        員工編號 = dr.Item("員工編號").ToString
                    End If
                    conn.Close()
                    If 員工編號 = "" Then
                        ConnOpen()
                        ' The new attendance row has empty clock times, so Set_grid computes no
                        ' hours for it.
                        SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) 
                        SELECT @id, @date, @type,'',''"
                        cmd.Connection = conn
                        cmd.CommandText = SQL1
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                        cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                        cmd.Parameters.AddWithValue("@type", 請假類別_cb.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        conn.Close()
                    Else
                        ConnOpen()
                        ' Only the leave type changes on an existing attendance row. Its clock
                        ' times are kept.
                        SQL1 = "UPDATE 人事考勤明細表 SET 請假類別 = @type 
                        WHERE (員工編號 LIKE @id) AND (日期 LIKE @date)"
                        cmd.CommandText = SQL1
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@type", 請假類別_cb.Text)
                        cmd.Parameters.AddWithValue("@id", 人員_dgv("員工編號", i).Value.ToString)
                        cmd.Parameters.AddWithValue("@date", TextBox4.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        conn.Close()
                        conn.Close()
                    End If
                End If
            Next
            ' Reloads the detail grid for the person in 編號, so the new holiday rows show in
            ' colour.
            Set_考勤明細()

            MsgBox("核准完成")
        End If


    End Sub



End Class
