''' <summary>
''' The supplier names the cost screens offer in their supplier list (供應商資料表). The dialog keeps to
''' the rows it writes itself, which have no 流水碼; 供應商管理's suppliers carry one.
''' </summary>
Public Class 供應商資料
    Private Sub 供應商資料_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        清單讀取(清單_dgv, "SELECT 供應商 FROM 供應商資料表 WHERE 流水碼 IS NULL ORDER BY 供應商")
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex >= 0 Then 供應商_tb.Text = 清單_dgv(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 供應商_tb.Text = "" Then
            MsgBox("供應商不可空白")
        ElseIf 清單執行("SELECT COUNT(*) FROM 供應商資料表 WHERE 供應商 = @P0 AND 流水碼 IS NULL", 供應商_tb.Text) > 0 Then
            MsgBox("供應商已存在")
        Else
            清單執行("INSERT INTO 供應商資料表 (供應商) VALUES (@P0)", 供應商_tb.Text)
            供應商資料_Load(sender, e)
        End If
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        清單執行("DELETE FROM 供應商資料表 WHERE 供應商 = @P0 AND 流水碼 IS NULL", 供應商_tb.Text)
        供應商資料_Load(sender, e)
    End Sub
End Class
