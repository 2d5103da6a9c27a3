''' <summary>
''' Lets a reviewer approve or reject leave requests. Set_清單 refills both grids, the request list
''' from SQL_休假申請 and the approved list from SQL_休假清單, each through 載入清單 reading the shared da, and
''' runs on load and after every decision. Clicking a request row copies its person, date, kind and
''' reason into the fields; both buttons refuse to act without the date and employee number.
''' Approval sets DTP to today as yyyy/MM/dd and leaves the update to SQL_核准修改; rejection runs its
''' own UPDATE on 人事請假單, matching 日期 and 員工編號, recording 核准人 as 未准- plus the user name and 是否生效 as
''' 未核准.
''' </summary>
Public Class 休假核准
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private Sub Set_清單()
        SQL_休假與加班.SQL_休假申請()
        載入清單(清單_DGV, ds)
        SQL_休假與加班.SQL_休假清單()
        載入清單(已核准_DGV, ds1)
    End Sub
    Private Sub 休假核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub
    Private Sub 清單_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub
        姓名_tb.Text = 清單_DGV.Item("姓名", e.RowIndex).Value.ToString
        員工編號_tb.Text = 清單_DGV.Item("編號", e.RowIndex).Value.ToString
        請假日期_tb.Text = 清單_DGV.Item("日期", e.RowIndex).Value.ToString
        請假類別_tb.Text = 清單_DGV.Item("請假類別", e.RowIndex).Value.ToString
        事由_tb.Text = 清單_DGV.Item("事由", e.RowIndex).Value.ToString
    End Sub
    Private Sub 核准_bt_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click
        If 請假日期_tb.Text = "" Or 員工編號_tb.Text = "" Then
            MsgBox("請先選擇請假資料")
            Exit Sub
        End If
        DTP = Format(Today, "yyyy/MM/dd")
        SQL_休假與加班.SQL_核准修改()
        conn.Close()
        Set_清單()
        MsgBox("核准完成")
    End Sub
    '未准與加班未准相同：核准人記為「未准-審核人」，是否生效為未核准
    Private Sub 未准_bt_Click(sender As Object, e As EventArgs) Handles 未准_bt.Click
        If 請假日期_tb.Text = "" Or 員工編號_tb.Text = "" Then
            MsgBox("請先選擇請假資料")
            Exit Sub
        End If
        ConnOpen_AM()
        SQL1 = "UPDATE 人事請假單 SET 核准人 = @核准人, 核准日期 = @核准日期, 是否生效 = N'未核准' WHERE (日期 LIKE @日期) AND (員工編號 = @編號)"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@核准人", "未准-" & gUserName)
        cmd.Parameters.AddWithValue("@核准日期", Format(Today, "yyyy/MM/dd"))
        cmd.Parameters.AddWithValue("@日期", 請假日期_tb.Text)
        cmd.Parameters.AddWithValue("@編號", 員工編號_tb.Text)
        CmdSet_For_dr()
        cmd.Parameters.Clear()
        conn.Close()
        Set_清單()
        MsgBox("審核完成")
    End Sub
End Class
