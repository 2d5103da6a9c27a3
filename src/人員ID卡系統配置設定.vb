' Lets a user pair an ID card number with a person shown in two grids, filled through the shared
' da adapter and conn connection from the main-system and attendance queries. Clicking a
' main-system row copies name, account and card number into the text boxes and finds the
' attendance number by name. The pairing button checks the three fields, runs both save routines,
' then reloads both grids.
Imports System.Data.SqlClient

Public Class 人員ID卡系統配置設定
    Private ReadOnly ds As New DataSet '顯示資料集
    Private ReadOnly ds1 As New DataSet '顯示資料集
    Private Sub Set_人員清單()
        主系統_dgv.DataSource = Nothing
        ds1.Clear()


        主系統_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主系統_dgv.ColumnHeadersHeight = 25

        主系統_dgv.AllowUserToAddRows = False '關閉DataGridView允許增加行功能

        ' This call comes before da.Fill, because the fill uses the shared adapter as the call
        ' leaves it.
        SQL_系統設定.SQL_系統ID()
        da.Fill(ds1)
        主系統_dgv.DataSource = ds1.Tables(0)    '載入資料集主表
        conn.Close()


        Set_grid1()
    End Sub
    Private Sub Set_人員清單1()
        考勤_dgv.DataSource = Nothing
        ds.Clear()


        考勤_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        考勤_dgv.ColumnHeadersHeight = 25

        考勤_dgv.AllowUserToAddRows = False '關閉DataGridView允許增加行功能

        SQL_系統設定.SQL_考勤ID()
        da.Fill(ds)
        考勤_dgv.DataSource = ds.Tables(0)    '載入資料集主表
        conn.Close()


        Set_grid1()
    End Sub
    ''' <summary>
    ''' Only the main-system grid's first three columns are weighted, so that grid needs at least
    ''' three columns, even when called after the attendance load.
    ''' </summary>
    Private Sub Set_grid1()

        With 主系統_dgv
            .Columns(0).FillWeight = 200
            .Columns(1).FillWeight = 200
            .Columns(2).FillWeight = 200
        End With

    End Sub

    Private Sub 人員ID卡系統配置設定_Load(sender As Object, e As EventArgs) Handles Me.Load
        Set_人員清單()
        Set_人員清單1()
        姓名_tb.Enabled = False
        帳號_tb.Enabled = False
        ID卡號_tb.Focus()   '將游標移至 ID卡號
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0                           '滑鼠動了，就歸零
        ' Switching the timer off and on restarts its interval along with zeroing timeNow.
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0 '按鍵盤了，就歸零
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 主系統_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主系統_dgv.CellClick
        ' RowIndex -1 is the header row, which has no values.
        If e.RowIndex = -1 Then Exit Sub

        姓名_tb.Text = 主系統_dgv.Item(0, e.RowIndex).Value.ToString '載入選擇行的第1個值
        帳號_tb.Text = 主系統_dgv.Item(1, e.RowIndex).Value.ToString '載入選擇行的第2個值
        ID卡號_tb.Text = 主系統_dgv.Item(2, e.RowIndex).Value.ToString '載入選擇行的第3個值
        ID卡號_tb.Focus()


        Dim i As Integer
        For i = 0 To 考勤_dgv.Rows.Count - 1 '從第一筆到最後一筆取值
            ' Every row is checked, so with duplicate names the last match wins, and with no match
            ' 編號_tb keeps its old text.
            If 姓名_tb.Text = 考勤_dgv.Item(1, i).Value.ToString Then '如果目前行姓名是所選姓名
                編號_tb.Text = 考勤_dgv.Item(0, i).Value.ToString

            End If
        Next
    End Sub

    Private Sub 卡片配對_bT_Click(sender As Object, e As EventArgs) Handles 卡片配對_bT.Click
        If 姓名_tb.Text = "" Or 帳號_tb.Text = "" Or ID卡號_tb.Text = "" Then
            MsgBox("輸入資料有誤。")
        Else
            SQL_系統設定.SQL_系統ID存檔()
            SQL_系統設定.SQL_SQL_考勤ID存檔()
            conn.Close()
            MsgBox("卡片與系統帳號配對完成。")
            ID卡號_tb.Text = ""
        End If
        ' Both grids reload even when validation fails.
        Set_人員清單()
        Set_人員清單1()
        ID卡號_tb.Focus()   '將游標移至 ID卡號

    End Sub
End Class
