' Lets an operator pick an active employee and a month, see each calendar day's punches, leave and
' correction flags with derived work times, and record a missing morning-start or afternoon-end
' punch for one day. Clicking an employee in DataGridView2 sets the 編號 field and loads the month
' grid. Clicking a grid row copies its date into 請假日期_tb, and Button6 then writes using 編號, that
' date and the chosen slot and kind. The chosen slot and kind live only in the Enabled state of
' four buttons: in each pair, the chosen button is the disabled one. Every query is placed in the
' shared SQL1, run through ConnOpen and a CmdSet_For_ helper with da or dr, and conn is closed
' after each step.
Imports System.Data.Common
Imports System.Data.SqlClient

Public Class 考勤打卡資料補登
    ''' <summary>
    ''' Reused for every month load; Set_考勤明細 detaches the grid and clears it first so rows from the
    ''' previous employee or month do not remain.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Builds one row per calendar date of the chosen month from 萬年曆, left-joined to the employee's
    ''' leave requests (AA), punches (QQ) and correction records (BB), so days with no data still
    ''' appear with blank cells. 編號 must be set before this runs, and Set_grid then fills the
    ''' derived columns.
    ''' </summary>
    Private Sub Set_考勤明細()
        明細_DGV.DataSource = Nothing
        ds.Clear() '清空DataSet
        明細_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_DGV.ColumnHeadersHeight = 25
        明細_DGV.AllowUserToAddRows = False
        ' Single quotes are doubled so these values can sit inside the SQL string literals below.
        Dim 編號文字 As String = Replace(編號, "'", "''")
        ' Year and month joined with '/' form a date prefix; each subquery and the outer WHERE
        ' match it with LIKE prefix%, so stored date text must begin in that same form.
        Dim 年月 As String = Replace(ComboBox1.Text & "/" & ComboBox2.Text, "'", "''")

        ConnOpen()
        ' The aliases 上午下班, 上午工時, 下午上班, 下午工時 and 整日工時 are copies of a punch column, giving
        ' Set_grid cells in fixed positions to overwrite; a blank punch leaves its copies blank.
        ' 請假類別 here comes from QQ, not AA.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, QQ.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & 年月 & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & 年月 & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & 年月 & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 年月 & "%') ORDER BY 萬年曆.日期"
        ' SQL1 must hold the query before this call and before da.Fill.
        CmdSet_For_DGV()
        da.Fill(ds)
        明細_DGV.DataSource = ds.Tables(0)
        conn.Close()
        Set_grid()

    End Sub
    ''' <summary>
    ''' Column indexes follow the SELECT order in Set_考勤明細 (0 日期 through 17 員工編號, hidden), so
    ''' reordering that SELECT shifts these widths; then every row gets its hours and colour.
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
        Dim 上午總秒數 As Integer = 0
        Dim 下午總秒數 As Integer = 0
        For i As Integer = 0 To 明細_DGV.Rows.Count - 1 Step 1
            資料數 = 明細_DGV.Rows.Count
            MyMoule.進度條()
            Dim 分 As Integer
            Dim 天 As Integer
            Dim 時 As Integer
            Dim 秒 As Integer
            Dim 秒數 As Integer
            Dim 天TXT As String
            Dim 時TXT As String
            Dim 分TXT As String
            Dim 秒TXT As String
            ' Sum of this day's morning and afternoon seconds, reset for every row.
            Dim 加總打卡秒數 As Integer = 0
            ' DBNull and empty both become an empty string, so unpunched days skip this. The
            ' morning end is forced to 12:00:00 and the gap is split into parts: 08:30:00 gives
            ' 12600 s, 0 days, 3 h, 1800 s left, 30 min, 0 s, written '3時30分0秒'.
            If 明細_DGV.Rows(i).Cells("上午上班").Value.ToString <> "" Then
                明細_DGV.Rows(i).Cells("上午下班").Value = "12:00:00"
                秒數 = DateDiff("s", 明細_DGV.Rows(i).Cells("上午上班").Value.ToString, 明細_DGV.Rows(i).Cells("上午下班").Value)
                天 = 秒數 \ 86400
                秒 = 秒數 Mod 86400
                時 = 秒 \ 3600
                秒 = 秒 Mod 3600
                分 = 秒 \ 60
                秒 = 秒 Mod 60
                ' Zero day, hour and minute parts are dropped, but seconds are always written, so
                ' exactly 10800 s reads '3時0秒'.
                If 天 = 0 Then
                    天TXT = ""
                Else
                    天TXT = 天 & "天"
                End If
                If 時 = 0 Then
                    時TXT = ""
                Else
                    時TXT = 時 & "時"
                End If
                If 分 = 0 Then
                    分TXT = ""
                Else
                    分TXT = 分 & "分"
                End If
                秒TXT = 秒 & "秒"
                明細_DGV.Rows(i).Cells("上午工時").Value = 天TXT & 時TXT & 分TXT & 秒TXT
                加總打卡秒數 += 秒數
                上午總秒數 += 秒數

            End If
            ' The afternoon start is forced to 13:00:00; a punch before it gives a negative count
            ' such as -1800, shown as '-30分0秒' and lowering the day total.
            If 明細_DGV.Rows(i).Cells("下午下班").Value.ToString <> "" Then
                明細_DGV.Rows(i).Cells("下午上班").Value = "13:00:00"
                秒數 = DateDiff("s", 明細_DGV.Rows(i).Cells("下午上班").Value.ToString, 明細_DGV.Rows(i).Cells("下午下班").Value)
                ' Counts above 23400 s lose 5400 s: 20:00:00 gives 25200, then 19800, shown as
                ' '5時30分0秒'; 19:00:00 gives 21600 and is kept.
                If 秒數 > 23400 Then
                    秒數 -= 5400
                End If
                天 = 秒數 \ 86400
                秒 = 秒數 Mod 86400
                時 = 秒 \ 3600
                秒 = 秒 Mod 3600
                分 = 秒 \ 60
                秒 = 秒 Mod 60
                If 天 = 0 Then
                    天TXT = ""
                Else
                    天TXT = 天 & "天"
                End If
                If 時 = 0 Then
                    時TXT = ""
                Else
                    時TXT = 時 & "時"
                End If
                If 分 = 0 Then
                    分TXT = ""
                Else
                    分TXT = 分 & "分"
                End If
                秒TXT = 秒 & "秒"
                明細_DGV.Rows(i).Cells("下午工時").Value = 天TXT & 時TXT & 分TXT & 秒TXT
                加總打卡秒數 += 秒數
                下午總秒數 += 秒數
            End If
            ' 整日工時 is rewritten only for a non-zero sum; otherwise it keeps its copy of the 下午下班
            ' value.
            If 加總打卡秒數 = 0 Then

            Else
                天 = 加總打卡秒數 \ 86400
                秒 = 加總打卡秒數 Mod 86400
                時 = 秒 \ 3600
                秒 = 秒 Mod 3600
                分 = 秒 \ 60
                秒 = 秒 Mod 60
                If 天 = 0 Then
                    天TXT = ""
                Else
                    天TXT = 天 & "天"
                End If
                If 時 = 0 Then
                    時TXT = ""
                Else
                    時TXT = 時 & "時"
                End If
                If 分 = 0 Then
                    分TXT = ""
                Else
                    分TXT = 分 & "分"
                End If
                秒TXT = 秒 & "秒"
                明細_DGV.Rows(i).Cells("整日工時").Value = 天TXT & 時TXT & 分TXT & 秒TXT
            End If

            ' Saturday, Sunday and the 國定假日 category turn pink, and any other non-empty 請假類別 turns
            ' yellow; the first matching branch wins.
            If 明細_DGV.Rows(i).Cells("星期").Value.ToString = "星期六" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink '底色
            ElseIf 明細_DGV.Rows(i).Cells("星期").Value.ToString = "星期日" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(i).Cells("請假類別").Value.ToString = "國定假日" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 明細_DGV.Rows(i).Cells("請假類別").Value.ToString <> "" Then
                明細_DGV.Rows(i).DefaultCellStyle.BackColor = Color.LightYellow
            End If
        Next
        ' After the loop, the parent form's progress bar and 最終數 are set back to 0.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' Holds the employee list and, like ds, is cleared before each reload.
    ''' </summary>
    Dim ds1 As New DataSet
    ''' <summary>
    ''' Lists employees whose permission row has CC27 = 0, who match a 人事資料表 row on both id and
    ''' login name, and whose 離職日期 text is '在職'. The IS NOT NULL test drops unmatched permission
    ''' rows, so the LEFT JOIN acts as an inner join.
    ''' </summary>
    Private Sub Set_人員清單()
        DataGridView2.DataSource = Nothing
        ds1.Clear() '清空DataSet
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 25
        DataGridView2.AllowUserToAddRows = False

        ConnOpen()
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
    ''' <summary>
    ''' Only the id and login name are shown; columns 2 to 4 stay in the data, and the employee
    ''' click still reads the hidden hire date in column 3.
    ''' </summary>
    Private Sub Set_grid1()
        DataGridView2.Columns(0).FillWeight = 150
        DataGridView2.Columns(1).FillWeight = 150
        DataGridView2.Columns(2).Visible = False
        DataGridView2.Columns(3).Visible = False
        DataGridView2.Columns(4).Visible = False
    End Sub

    ''' <summary>
    ''' Closes conn first in case an earlier step left it open, then fills the year list newest
    ''' first.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()

        ComboBox1.Items.Clear()
        Do While dr.Read() = True

            ComboBox1.Items.Add(dr("年份"))
        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' The year list loads before ComboBox1.Text is set to this year. ComboBox2 is picked by index
    ''' Month-1, so May selects index 4. All ten time combos start disabled at their first item
    ''' until a slot button enables one set.
    ''' </summary>
    Private Sub 考勤打卡資料補登_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ComboBox1下拉表單資料載入()
        Set_人員清單()
        ComboBox1.Text = Year(Today)
        ComboBox2.SelectedIndex = Month(Today) - 1

        ComboBox12.Enabled = False
        ComboBox11.Enabled = False
        ComboBox10.Enabled = False
        ComboBox9.Enabled = False
        ComboBox8.Enabled = False
        ComboBox3.Enabled = False
        ComboBox4.Enabled = False
        ComboBox5.Enabled = False
        ComboBox6.Enabled = False
        ComboBox7.Enabled = False

        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0
        ComboBox7.SelectedIndex = 0


        ComboBox8.SelectedIndex = 0
        ComboBox9.SelectedIndex = 0
        ComboBox10.SelectedIndex = 0
        ComboBox11.SelectedIndex = 0
        ComboBox12.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' A mouse move over the form resets timeNow and restarts the parent's Timer1; turning Enabled
    ''' off then on restarts a WinForms timer's interval.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The same idle reset, for key presses that reach the form.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Id of the last employee clicked in DataGridView2; both the month query and Button6 filter by
    ''' it, and it stays Nothing until the first click.
    ''' </summary>
    Dim 編號 As String
    ''' <summary>
    ''' The clicked row's date, from column 0, becomes the target day for Button6; header clicks
    ''' (RowIndex -1) are ignored.
    ''' </summary>
    Private Sub 明細_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub

        請假日期_tb.Text = 明細_DGV.Item(0, e.RowIndex).Value.ToString

    End Sub

    ''' <summary>
    ''' Handles CellClick despite its name. 編號 is set before Set_考勤明細 because the query reads it.
    ''' TextBox18 gets whole days from the hire date to today, so a hire date 30 days back gives 30;
    ''' CDate throws if the hire-date text is not a date.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex = -1 Then Exit Sub

        編號 = DataGridView2.Item(0, e.RowIndex).Value.ToString
        Set_考勤明細()
        DateTimePicker1.Value = CDate(DataGridView2.Item(3, e.RowIndex).Value.ToString)
        Dim 天 As Integer = DateDiff("d", CObj(DateTimePicker1.Value), CObj(Today))
        TextBox18.Text = 天

        申請人_tb.Text = DataGridView2.Item(1, e.RowIndex).Value.ToString
        員工編號_tb.Text = DataGridView2.Item(0, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' Selects the morning-start slot: this button disabled with the other enabled is the state
    ''' Button6 tests, and only time combos 3 to 7 are enabled.
    ''' </summary>
    Private Sub 補登上午_bt_Click(sender As Object, e As EventArgs) Handles 補登上午_bt.Click
        補登上午_bt.Enabled = False
        補登下午_bt.Enabled = True
        Label8.Text = "選擇補登考勤時段 : 上午上班"

        ComboBox12.Enabled = False
        ComboBox11.Enabled = False
        ComboBox10.Enabled = False
        ComboBox9.Enabled = False
        ComboBox8.Enabled = False
        ComboBox3.Enabled = True
        ComboBox4.Enabled = True
        ComboBox5.Enabled = True
        ComboBox6.Enabled = True
        ComboBox7.Enabled = True

    End Sub

    ''' <summary>
    ''' Selects the afternoon-end slot, mirroring the morning button, with only combos 8 to 12
    ''' enabled.
    ''' </summary>
    Private Sub 補登下午_bt_Click(sender As Object, e As EventArgs) Handles 補登下午_bt.Click
        補登上午_bt.Enabled = True
        補登下午_bt.Enabled = False
        Label8.Text = "選擇補登考勤時段 : 下午下班"

        ComboBox12.Enabled = True
        ComboBox11.Enabled = True
        ComboBox10.Enabled = True
        ComboBox9.Enabled = True
        ComboBox8.Enabled = True
        ComboBox3.Enabled = False
        ComboBox4.Enabled = False
        ComboBox5.Enabled = False
        ComboBox6.Enabled = False
        ComboBox7.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects the business-trip kind; for a new record, Button6 then asks for a reason and stores
    ''' it in 公出事由 with both 補登 flags empty.
    ''' </summary>
    Private Sub 公事出差_bt_Click(sender As Object, e As EventArgs) Handles 公事出差_bt.Click
        Label9.Text = "選擇補登考勤特性 : 公事出差,考勤表會取消該次漏打卡紀錄"
        漏打卡_bt.Enabled = True
        公事出差_bt.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects the missed-punch kind; Button6 stores '1' in the chosen slot's 補登 flag and '漏打卡' as
    ''' the reason.
    ''' </summary>
    Private Sub 漏打卡_bt_Click(sender As Object, e As EventArgs) Handles 漏打卡_bt.Click
        Label9.Text = "選擇補登考勤特性 : 漏打卡,考勤表不會取消該次漏打卡紀錄"
        漏打卡_bt.Enabled = False
        公事出差_bt.Enabled = True
    End Sub
    ''' <summary>
    ''' Records one correction for 編號 on the date in 請假日期_tb. An existence lookup in each table
    ''' picks INSERT or UPDATE, then 人事漏打卡補登紀錄 and 人事考勤明細表 are written in that order, and the grid
    ''' reloads.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If 申請人_tb.Text = "" Or 請假日期_tb.Text = "" Or 員工編號_tb.Text = "" Then
            Exit Sub
        End If
        ' A slot and a kind must both be chosen, or nothing is written.
        If (補登上午_bt.Enabled AndAlso 補登下午_bt.Enabled) OrElse (公事出差_bt.Enabled AndAlso 漏打卡_bt.Enabled) Then
            Exit Sub
        End If
        Dim 員工編號_人事漏打卡補登紀錄 As String = ""
        Dim 員工編號_考勤明細 As String = ""
        ' Cleared so a reason typed for an earlier save never reaches this row.
        PA = ""
        Dim 編號文字 As String = Replace(編號, "'", "''")
        ConnOpen()
        ' Only whether a row exists matters; the id read back just marks the branch taken below.
        SQL1 = "SELECT 員工編號 FROM 人事漏打卡補登紀錄 WHERE 員工編號 LIKE '" & 編號文字 & "' AND 日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "'"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
        If dr.Read() = True Then
            員工編號_人事漏打卡補登紀錄 = dr("員工編號").ToString
        End If
        conn.Close()

        ConnOpen()
        ' The same existence check against the punch table, deciding INSERT or UPDATE for the time
        ' write.
        SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & 編號文字 & "' AND 日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "'"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
        If dr.Read() = True Then
            員工編號_考勤明細 = dr("員工編號").ToString
        End If
        conn.Close()

        ConnOpen()

        If 員工編號_人事漏打卡補登紀錄 = "" Then '未新增補打卡紀錄


            ' A reason is asked only when no correction row exists yet; an empty answer, including
            ' Cancel, which InputBox returns as empty, stops before anything is written.
            If 公事出差_bt.Enabled = False And 漏打卡_bt.Enabled = True Then '新增補打卡
                PA = InputBox("請輸入公出原因")
                If PA = "" Then
                    MsgBox("公出原因不可空白")
                    Exit Sub
                End If
            End If

            ' Columns written (上午補登, 下午補登, 公出事由): morning trip ('', '', reason); morning missed
            ' ('1', '', '漏打卡'); afternoon trip ('', '', reason); afternoon missed ('', '1',
            ' '漏打卡').
            If 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True And 公事出差_bt.Enabled = False And 漏打卡_bt.Enabled = True Then
                SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'',N'','" & Replace(PA, "'", "''") & "'"
            ElseIf 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True And 公事出差_bt.Enabled = True And 漏打卡_bt.Enabled = False Then
                SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'1',N'','漏打卡'"
            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False And 公事出差_bt.Enabled = False And 漏打卡_bt.Enabled = True Then
                SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'',N'','" & Replace(PA, "'", "''") & "'"
            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False And 公事出差_bt.Enabled = True And 漏打卡_bt.Enabled = False Then
                SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'',N'1','漏打卡'"
            End If
        Else '有新增補打卡紀錄

            ' With a row already present, a trip selection assigns no new SQL, so SQL1 still holds
            ' the punch-table lookup above. A missed punch sets only that slot's flag to '1' and
            ' keeps the stored reason.
            If 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True And 公事出差_bt.Enabled = False And 漏打卡_bt.Enabled = True Then

            ElseIf 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True And 公事出差_bt.Enabled = True And 漏打卡_bt.Enabled = False Then
                SQL1 = "UPDATE 人事漏打卡補登紀錄 SET 上午補登 = N'1' WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "')"

            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False And 公事出差_bt.Enabled = False And 漏打卡_bt.Enabled = True Then

            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False And 公事出差_bt.Enabled = True And 漏打卡_bt.Enabled = False Then
                SQL1 = "UPDATE 人事漏打卡補登紀錄 SET 下午補登 = N'1' WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "')"

            End If
        End If
        ' CmdSet_For_dr is handed the SQL1 chosen in the branches above.
        CmdSet_For_dr()
        conn.Close()

        ConnOpen()
        ' The time is written for either kind. Combo texts join as hour ':' two minute digits ':'
        ' two second digits, so 08, 3, 0, 0, 0 gives '08:30:00'. The morning uses combos 3 to 7,
        ' the afternoon 12, 11, 10, 9, 8.
        If 員工編號_考勤明細 = "" Then
            If 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True Then
                SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'',
                        N'" & ComboBox3.Text & ":" & ComboBox4.Text & ComboBox5.Text & ":" & ComboBox6.Text & ComboBox7.Text & "', N''"
            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False Then
                SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) SELECT N'" & 編號文字 & "',N'" & Replace(請假日期_tb.Text, "'", "''") & "',N'',
                        N'', N'" & ComboBox12.Text & ":" & ComboBox11.Text & ComboBox10.Text & ":" & ComboBox9.Text & ComboBox8.Text & "'"
            End If
        Else
            ' For an existing row only the chosen slot's column is replaced, so the other punch
            ' stays.
            If 補登上午_bt.Enabled = False And 補登下午_bt.Enabled = True Then
                SQL1 = "UPDATE 人事考勤明細表 SET 上午上班 = N'" & ComboBox3.Text & ":" & ComboBox4.Text & ComboBox5.Text & ":" & ComboBox6.Text & ComboBox7.Text & "' 
                        WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "')"
            ElseIf 補登上午_bt.Enabled = True And 補登下午_bt.Enabled = False Then
                SQL1 = "UPDATE 人事考勤明細表 SET 下午下班 = N'" & ComboBox12.Text & ":" & ComboBox11.Text & ComboBox10.Text & ":" & ComboBox9.Text & ComboBox8.Text & "' 
                        WHERE (員工編號 LIKE '" & 編號文字 & "') AND (日期 LIKE '" & Replace(請假日期_tb.Text, "'", "''") & "')"
            End If
        End If
        CmdSet_For_dr()
        conn.Close()
        ' Reloads the grid so the new punch and flags show with recomputed hours, then returns
        ' buttons and combos to their Load state, with no slot or kind chosen.
        Set_考勤明細()
        MsgBox("補打卡成功")
        漏打卡_bt.Enabled = True
        公事出差_bt.Enabled = True
        補登上午_bt.Enabled = True
        補登下午_bt.Enabled = True

        ComboBox12.Enabled = False
        ComboBox11.Enabled = False
        ComboBox10.Enabled = False
        ComboBox9.Enabled = False
        ComboBox8.Enabled = False
        ComboBox3.Enabled = False
        ComboBox4.Enabled = False
        ComboBox5.Enabled = False
        ComboBox6.Enabled = False
        ComboBox7.Enabled = False

        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0
        ComboBox7.SelectedIndex = 0


        ComboBox8.SelectedIndex = 0
        ComboBox9.SelectedIndex = 0
        ComboBox10.SelectedIndex = 0
        ComboBox11.SelectedIndex = 0
        ComboBox12.SelectedIndex = 0
    End Sub

End Class
