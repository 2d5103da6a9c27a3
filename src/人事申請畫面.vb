''' <summary>
''' The screen 休假申請, 加班申請 and 到離職管理 share: pick a person and a month to see that month's
''' records, pick a day in it, then add or delete that person's record for the day. Each screen gives
''' its own kinds, month query and insert/delete routines.
''' </summary>
Partial Public MustInherit Class 人事申請畫面
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet

    Protected MustOverride Sub 月份考勤()
    ''' <summary>Adds the record; False when the screen refused it (its message already shown).</summary>
    Protected MustOverride Function 新增() As Boolean
    Protected MustOverride Sub 刪除()
    Protected Overridable ReadOnly Property 完成訊息 As String = "申請完成"

    '同一人同一天只留一筆請假單
    Protected Function 同日已有紀錄() As Boolean
        PA = 員工編號_tb.Text
        PA1 = 特假日期_tb.Text
        SQL_休假與加班.SQL_國定假日設定_查詢()
        If Not dr.Read Then Return False
        conn.Close()
        MsgBox("資料重複，請從新輸入或檢查")
        Return True
    End Function

    Private Sub 人事申請畫面_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        載入人員(人員_dgv, ds1)
        載入年月(ComboBox1, ComboBox2)
        請假類別_cb.SelectedIndex = 0
    End Sub
    Private Sub Set_月清單() Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If 員工編號_tb.Text = "" Then Exit Sub
        PA = 員工編號_tb.Text
        PA1 = ComboBox1.Text
        PA2 = ComboBox2.Text
        月份考勤()
        載入清單(月清單_DGV, ds)
    End Sub
    Private Sub 人員_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 人員_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        員工編號_tb.Text = 人員_dgv.Item("編號", e.RowIndex).Value.ToString
        姓名_tb.Text = 人員_dgv.Item("姓名", e.RowIndex).Value.ToString
        Set_月清單()
    End Sub
    Private Sub 月清單_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 月清單_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub
        特假日期_tb.Text = 月清單_DGV.Item("日期", e.RowIndex).Value.ToString
    End Sub
    Private Sub 申請_bt_Click(sender As Object, e As EventArgs) Handles 申請_bt.Click
        If 員工編號_tb.Text = "" Or 特假日期_tb.Text = "" Or 請假類別_cb.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
            Exit Sub
        End If
        If Not 新增() Then Exit Sub
        conn.Close()
        Set_月清單()
        MsgBox(完成訊息)
    End Sub
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 員工編號_tb.Text = "" Or 特假日期_tb.Text = "" Then
            MsgBox("沒有選擇刪除內容")
            Exit Sub
        End If
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        刪除()
        conn.Close()
        Set_月清單()
    End Sub
End Class
