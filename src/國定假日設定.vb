''' <summary>
''' Lists staff, shows one person's days for a chosen year and month, and marks a picked date as a
''' public holiday for every listed person who has no record on that date yet. The person whose
''' month is shown is kept in 編號. Queries take their inputs from the shared PA variables, so each
''' one is set just before its call, and the shared connection is closed after each query.
''' </summary>
Public Class 國定假日設定
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Dim 編號 As String = ""
    Private Sub 國定假日設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        載入人員(人員_dgv, ds1)
        If 人員_dgv.Rows.Count > 0 Then 編號 = 人員_dgv.Item("編號", 0).Value.ToString
        載入年月(ComboBox1, ComboBox2)
        請假類別_cb.SelectedIndex = 0
    End Sub
    '月曆顯示所選人員(預設第一位)的該月假日
    Private Sub Set_明細() Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        ' With no staff loaded, 編號 stays empty and a change of year or month shows nothing.
        If 編號 = "" Then Exit Sub
        PA = 編號
        PA1 = ComboBox1.Text
        PA2 = ComboBox2.Text
        SQL_休假與加班.SQL_國定假日設定_月份考勤()
        載入清單(明細_DGV, ds)
    End Sub
    Private Sub 人員_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 人員_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        編號 = 人員_dgv.Item("編號", e.RowIndex).Value.ToString
        Set_明細()
    End Sub
    Private Sub 明細_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub
        請假日期_tb.Text = 明細_DGV.Item("日期", e.RowIndex).Value.ToString
    End Sub
    '清單上每一位尚無該日假單的人員，新增國定假日並由系統核准
    Private Sub 設定_bt_Click(sender As Object, e As EventArgs) Handles 設定_bt.Click
        ' TextBox5 must also be filled before any person is processed.
        If 請假日期_tb.Text = "" Or 請假類別_cb.Text = "" Or TextBox5.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
            Exit Sub
        End If
        DTP = Format(Today, "yyyy/MM/dd")
        For i As Integer = 0 To 人員_dgv.Rows.Count - 1
            PA = 人員_dgv.Item("編號", i).Value.ToString
            PA1 = 請假日期_tb.Text
            SQL_休假與加班.SQL_國定假日設定_查詢()
            ' The result is kept before the connection closes, because the shared reader cannot be
            ' read after conn.Close.
            Dim 已有 As Boolean = dr.Read
            conn.Close()
            If Not 已有 Then
                SQL_休假與加班.SQL_國定假日申請()
                SQL_休假與加班.SQL_國定假日核准()
                conn.Close()
            End If
        Next
        Set_明細()
        MsgBox("設定完成")
    End Sub
End Class
