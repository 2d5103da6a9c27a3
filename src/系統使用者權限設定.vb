''' <summary>
''' Lists users in a grid and lets their permissions be edited through CheckBox1 to CheckBox27 and
''' saved. Clicking a row fills the number, name and password boxes and ticks the boxes from the
''' row's CC01 to CC27 columns. 已有權限 is carried from that click to the save button, which uses it to
''' choose between update and insert, then reloads the list. Queries run through the shared reader
''' dr and connection conn, and conn is closed after each use.
''' </summary>
Public Class 系統使用者權限設定
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' True when the selected row's DIN cell is not null; saving after an insert sets it True, so a
    ''' second save updates instead.
    ''' </summary>
    Dim 已有權限 As Boolean
    Private Sub Set_使用者清單()
        SQL_系統設定.SQL_系統使用者管理清單()
        載入清單(使用者_dgv, ds)
        '權限逐項顯示在右邊的勾選框，清單只留編號、姓名與帳號
        For Each 欄 As DataGridViewColumn In 使用者_dgv.Columns
            欄.Visible = 欄.Name = "DIN_O" Or 欄.Name = "UserName" Or 欄.Name = "帳號"
        Next
    End Sub
    Private Sub 系統使用者權限設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Set_使用者清單()
    End Sub
    '權限表沒有該 DIN 時存檔為新增，有則修改；新的權限在該使用者下次登入時讀入 CC()
    Private Sub 使用者_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 使用者_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        編號_tb.Text = 使用者_dgv.Item("DIN_O", e.RowIndex).Value.ToString
        姓名_tb.Text = 使用者_dgv.Item("UserName", e.RowIndex).Value.ToString
        已有權限 = Not IsDBNull(使用者_dgv.Item("DIN", e.RowIndex).Value)
        ' A column missing from the list counts as unticked, so if CC27 is absent CheckBox27 is
        ' cleared rather than left over from the previous user.
        For i As Integer = 1 To 27
            Dim 權限 = If(使用者_dgv.Columns.Contains("CC" & i.ToString("00")), 使用者_dgv.Item("CC" & i.ToString("00"), e.RowIndex).Value, DBNull.Value)
            CType(GroupBox1.Controls("CheckBox" & i), CheckBox).Checked = Not IsDBNull(權限) AndAlso CBool(權限)
        Next
        SQL_系統設定.SQL_系統使用者密碼顯示()
        密碼_tb.Text = If(dr.Read, dr("Password").ToString, "")
        conn.Close()
    End Sub
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 編號_tb.Text = "" Then
            MsgBox("請先選擇使用者")
            Exit Sub
        End If
        If 已有權限 Then
            SQL_系統設定.SQL_系統使用者權限修改()
        Else
            SQL_系統設定.SQL_系統使用者權限新增()
            已有權限 = True
        End If
        conn.Close()
        Set_使用者清單()
        MsgBox("存檔完成")
    End Sub
End Class
