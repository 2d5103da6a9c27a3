''' <summary>
''' Maintains four lookup tables for the personnel system (year list, clinic schedule, job titles
''' and time slots), each shown in its own grid backed by its own DataSet. Loading and every change
''' go through SQL_系統設定 routines, which share state with this form only through globals: the
''' parameters PA to PA14, the connection conn, the adapter da and the reader dr. Clicking a grid
''' row copies its cells into text boxes. The buttons copy those boxes into PA variables, call the
''' matching SQL_系統設定 routine, then rebuild the affected grid. The PA values must therefore be set
''' before each routine is called.
''' </summary>
Public Class 人事系統變數設定
    ''' <summary>
    ''' ds1 feeds the year grid, ds6 the clinic grid, ds3 the job grid and ds2 the time-slot grid;
    ''' each is cleared and refilled on every reload.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds2 As New DataSet
#Region "Sub"
    ''' <summary>
    ''' Reload pattern shared by all four Set_ routines: unbind the grid, clear its DataSet, set the
    ''' header and hide the new-row line, fill, rebind to Tables(0), then close conn.
    ''' </summary>
    Private Sub Set_時段設定()

        時段_dgv.DataSource = Nothing
        ' Without Clear, Fill would add the query's rows to the existing table again, duplicating
        ' them on each reload.
        ds2.Clear()
        時段_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        時段_dgv.ColumnHeadersHeight = 25
        時段_dgv.AllowUserToAddRows = False

        SQL_系統設定.SQL_時段設定()
        ' da is filled from whatever query the preceding SQL_系統設定 call set up on the shared
        ' adapter; the grid then shows the first table.
        da.Fill(ds2)
        時段_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        '調整欄位寬度
        時段_dgv.Columns(0).FillWeight = 100

    End Sub
    Private Sub Set_年度清單()

        年份_dgv.DataSource = Nothing
        ds1.Clear()
        年份_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        年份_dgv.ColumnHeadersHeight = 25
        年份_dgv.AllowUserToAddRows = False

        SQL_系統設定.SQL_年份清單()
        da.Fill(ds1)
        年份_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        '調整欄位寬度
        年份_dgv.Columns(0).FillWeight = 100

    End Sub
    Private Sub Set_門診資料()

        門診_dgv.DataSource = Nothing
        ds6.Clear()
        門診_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        門診_dgv.ColumnHeadersHeight = 50
        門診_dgv.AllowUserToAddRows = False

        SQL_系統設定.SQL_門診資料()
        da.Fill(ds6)
        門診_dgv.DataSource = ds6.Tables(0)
        conn.Close()
        '調整欄位寬度
        門診_dgv.Columns(0).FillWeight = 100

    End Sub
    Private Sub Set_工作職務()

        職務_dgv.DataSource = Nothing
        ds3.Clear()
        職務_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        職務_dgv.ColumnHeadersHeight = 25
        職務_dgv.AllowUserToAddRows = False

        SQL_系統設定.SQL_工作職務()
        da.Fill(ds3)
        職務_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        '調整欄位寬度
        職務_dgv.Columns(0).FillWeight = 100

    End Sub
#End Region
#Region "Form"
    Private Sub 人事系統變數設定_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Docks the form inside TORRIDOR_ERP_SYS as an MDI child, then loads all four grids; each
        ' Set_ routine closes conn itself after filling.
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Call Set_年度清單()
        Call Set_門診資料()
        Call Set_工作職務()
        Call Set_時段設定()
    End Sub
#End Region
#Region "DGV"
    Private Sub 年份_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 年份_dgv.CellClick
        ' RowIndex is -1 when the column header is clicked, and that row has no cell values to
        ' copy.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        年份_tb.Text = 年份_dgv.Item("年份", e.RowIndex).Value.ToString
    End Sub
    Private Sub 門診_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 門診_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        中_tb.Text = 門診_dgv.Item("中", e.RowIndex).Value.ToString
        早_tb.Text = 門診_dgv.Item("早", e.RowIndex).Value.ToString
        星期_tb.Text = 門診_dgv.Item("星期", e.RowIndex).Value.ToString
        診別_tb.Text = 門診_dgv.Item("診別", e.RowIndex).Value.ToString
        晚_tb.Text = 門診_dgv.Item("晚", e.RowIndex).Value.ToString

    End Sub
    Private Sub 職務_dgv_Click(sender As Object, e As DataGridViewCellEventArgs) Handles 職務_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        職務_tb.Text = 職務_dgv.Item("職務", e.RowIndex).Value.ToString
    End Sub
    Private Sub 時段_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 時段_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' The ID is kept in a box so that the add and edit handlers can pass it in PA; a DBNull
        ' cell becomes an empty string through ToString.
        ID_tb.Text = 時段_dgv.Item("ID", e.RowIndex).Value.ToString
        時段_tb.Text = 時段_dgv.Item("時段", e.RowIndex).Value.ToString
        時段1_tb.Text = 時段_dgv.Item("時段1", e.RowIndex).Value.ToString
        時段2_tb.Text = 時段_dgv.Item("時段2", e.RowIndex).Value.ToString
        時段3_tb.Text = 時段_dgv.Item("時段3", e.RowIndex).Value.ToString
        時段4_tb.Text = 時段_dgv.Item("時段4", e.RowIndex).Value.ToString
        時段5_tb.Text = 時段_dgv.Item("時段5", e.RowIndex).Value.ToString
        時段6_tb.Text = 時段_dgv.Item("時段6", e.RowIndex).Value.ToString
        時段7_tb.Text = 時段_dgv.Item("時段7", e.RowIndex).Value.ToString
        時段8_tb.Text = 時段_dgv.Item("時段8", e.RowIndex).Value.ToString
        上午上班_tb.Text = 時段_dgv.Item("上午上班", e.RowIndex).Value.ToString
        下午上班_tb.Text = 時段_dgv.Item("下午上班", e.RowIndex).Value.ToString
        加班上班_tb.Text = 時段_dgv.Item("加班上班", e.RowIndex).Value.ToString
        一段休息_tb.Text = 時段_dgv.Item("一段休息", e.RowIndex).Value.ToString
        二段休息_tb.Text = 時段_dgv.Item("二段休息", e.RowIndex).Value.ToString
    End Sub
#End Region
#Region "KEY"
    ''' <summary>
    ''' Runs the command prepared by the caller through CmdSet_For_dr, reports success, then closes
    ''' conn and dr.
    ''' </summary>
    Private Sub SET_新增按鈕程式共用2()
        CmdSet_For_dr()
        Dim n As MsgBoxResult = MsgBox("新增完成")
        conn.Close()
        dr.Close()
    End Sub
    Private Sub SET_修改按鈕程式共用1()
        CmdSet_For_dr()
        Dim n As MsgBoxResult = MsgBox("修改完成")
        conn.Close()
    End Sub
    Private Sub SET_刪除按鈕程式共用1()
        ' The caller has already called the SQL_ delete routine before this prompt. On OK the
        ' connection is opened and CmdSet_For_dr is called; on Cancel only conn is closed. In
        ' either case the year grid is then reloaded and PA cleared.
        Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Ok Then
            ConnOpen()
            CmdSet_For_dr()
            MsgBox("刪除完成")
        End If
        conn.Close()
        式共用1()
    End Sub
    ''' <summary>
    ''' Shared tail of every year action: reloads the year grid and resets PA to an empty string.
    ''' </summary>
    Private Sub 式共用1()
        Call Set_年度清單()
        PA = ""
    End Sub
    ''' <summary>
    ''' Closes the reader left open by the duplicate check before the connection is opened again for
    ''' the insert.
    ''' </summary>
    Private Sub 式共用2()
        dr.Close()
        ConnOpen_AM()

    End Sub
    Private Sub 式共用3()
        ConnOpen_AM()
    End Sub
#End Region
#Region "年份清單"
    Private Sub 年份_新增_bt_Click(sender As Object, e As EventArgs) Handles 年份_新增_bt.Click
        ' An empty year box stops here, so neither the lookup nor the insert runs.
        If 年份_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = 年份_tb.Text
            SQL_系統設定.SQL_年份清單查詢()
            ' Any row returned for PA means the year already exists, so the insert is skipped.
            If dr.Read = True Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                式共用2()
                SQL_系統設定.SQL_年份清單新增()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub
    Private Sub 年份_修改_bt_Click(sender As Object, e As EventArgs) Handles 年份_修改_bt.Click
        If 年份_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' PA holds the new value and PA1 the currently selected year for SQL_年份清單修改; a
            ' cancelled InputBox returns an empty string, which the check below rejects.
            PA = InputBox("請輸入要修改的內容")
            PA1 = 年份_tb.Text
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                式共用3()
                SQL_系統設定.SQL_年份清單修改()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub
    Private Sub 年份_刪除_bt_Click(sender As Object, e As EventArgs) Handles 年份_刪除_bt.Click
        ' PA must hold the selected year before SQL_年份清單刪除 is called, because that routine takes
        ' its parameter from it.
        PA = 年份_tb.Text
        SQL_系統設定.SQL_年份清單刪除()
        SET_刪除按鈕程式共用1()
    End Sub
#End Region
#Region "工作職務"
    Private Sub 職務新增_bt_Click(sender As Object, e As EventArgs) Handles 職務新增_bt.Click
        If 職務_tb.Text = "" Then
            MsgBox("不能為空白")
        Else
            ' Unlike the year list, a job title is added with no duplicate lookup, and the grid is
            ' reloaded before the message appears.
            PA = 職務_tb.Text
            SQL_系統設定.SQL_工作新增()
            Call Set_工作職務()
            Dim n As MsgBoxResult = MsgBox("新增完成")
        End If
    End Sub
    Private Sub 職務修改_bt_Click(sender As Object, e As EventArgs) Handles 職務修改_bt.Click
        If 職務_tb.Text = "" Then
            MsgBox("沒有選擇修改內容")
        Else
            ' A cancelled or blank InputBox leaves PA empty and stops the update.
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_系統設定.SQL_工作修改()
                Call Set_工作職務()
                conn.Close()
                Dim n As MsgBoxResult = MsgBox("修改完成")
            End If
        End If
    End Sub
    Private Sub 職務刪除_bt_Click(sender As Object, e As EventArgs) Handles 職務刪除_bt.Click
        If 職務_tb.Text = "" Then
            MsgBox("沒有選擇刪除內容")
        Else
            Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Ok Then
                ' The delete runs only after OK; the grid is then reloaded so the removed title no
                ' longer shows.
                SQL_系統設定.SQL_工作刪除()
                conn.Close()
                Call Set_工作職務()
                Dim n As MsgBoxResult = MsgBox("刪除完成")
            End If
        End If
    End Sub
#End Region
#Region "時段設定"
    Private Sub 時段新增_bt_Click(sender As Object, e As EventArgs) Handles 時段新增_bt.Click

        If 時段_tb.Text = "" Then
            MsgBox("時段不能為空白")
        Else
            ' PA carries the row ID, PA1 to PA9 the slot name and its eight slot values, and PA10
            ' to PA14 the work start times and the two breaks; only 時段_tb is required to be
            ' non-empty.
            PA = ID_tb.Text

            PA1 = 時段_tb.Text
            PA2 = 時段1_tb.Text
            PA3 = 時段2_tb.Text
            PA4 = 時段3_tb.Text
            PA5 = 時段4_tb.Text
            PA6 = 時段5_tb.Text
            PA7 = 時段6_tb.Text
            PA8 = 時段7_tb.Text
            PA9 = 時段8_tb.Text

            PA10 = 上午上班_tb.Text
            PA11 = 下午上班_tb.Text
            PA12 = 加班上班_tb.Text
            PA13 = 一段休息_tb.Text
            PA14 = 二段休息_tb.Text

            SQL_系統設定.SQL_時段新增()
            Call Set_時段設定()
            Dim n As MsgBoxResult = MsgBox("新增完成")
        End If

    End Sub
    Private Sub 時段修改_bt_Click(sender As Object, e As EventArgs) Handles 時段修改_bt.Click
        If 時段_tb.Text = "" Then
            MsgBox("沒有選擇修改內容")
        Else
            ' Same PA mapping as the add handler, with PA holding the ID of the row last clicked
            ' in the grid.
            PA = ID_tb.Text

            PA1 = 時段_tb.Text
            PA2 = 時段1_tb.Text
            PA3 = 時段2_tb.Text
            PA4 = 時段3_tb.Text
            PA5 = 時段4_tb.Text
            PA6 = 時段5_tb.Text
            PA7 = 時段6_tb.Text
            PA8 = 時段7_tb.Text
            PA9 = 時段8_tb.Text

            PA10 = 上午上班_tb.Text
            PA11 = 下午上班_tb.Text
            PA12 = 加班上班_tb.Text
            PA13 = 一段休息_tb.Text
            PA14 = 二段休息_tb.Text

            SQL_系統設定.SQL_時段修改()
            Call Set_時段設定()
            conn.Close()
            Dim n As MsgBoxResult = MsgBox("修改完成")
        End If
    End Sub
    Private Sub 時段刪除_bt_Click(sender As Object, e As EventArgs) Handles 時段刪除_bt.Click
        If 時段_tb.Text = "" Then
            MsgBox("沒有選擇刪除內容")
        Else
            Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Ok Then
                SQL_系統設定.SQL_時段刪除()
                conn.Close()
                Call Set_時段設定()
                Dim n As MsgBoxResult = MsgBox("刪除完成")
            End If
        End If
    End Sub
#End Region
#Region "門診資料"
    Private Sub 時間修改_bt_Click(sender As Object, e As EventArgs) Handles 時間修改_bt.Click
        ' Weekday and clinic type must both be filled; they go into PA3 and PA4, after the
        ' morning, noon and evening values in PA to PA2.
        If 星期_tb.Text = "" Or 診別_tb.Text = "" Then
            MsgBox("沒有選擇修改內容")
        Else
            PA = 早_tb.Text
            PA1 = 中_tb.Text
            PA2 = 晚_tb.Text
            PA3 = 星期_tb.Text
            PA4 = 診別_tb.Text
            SQL_系統設定.SQL_門診修改()
            Call Set_門診資料()
            conn.Close()
            Dim n As MsgBoxResult = MsgBox("修改完成")
        End If
    End Sub
#End Region

End Class
