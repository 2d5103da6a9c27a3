''' <summary>The brand names the cost screens offer in their brand list (品牌資料).</summary>
Public Class 品牌清單
    Private Sub 品牌清單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        清單讀取(清單_dgv, "SELECT 品牌 FROM 品牌資料 ORDER BY 品牌")
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' Clicking a row copies its brand into the box, which the delete button then uses.
        If e.RowIndex >= 0 Then 品牌_tb.Text = 清單_dgv(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 品牌_tb.Text = "" Then
            MsgBox("品牌不可空白")
        ElseIf 清單執行("SELECT COUNT(*) FROM 品牌資料 WHERE 品牌 = @P0", 品牌_tb.Text) > 0 Then
            MsgBox("品牌已存在")
        Else
            清單執行("INSERT INTO 品牌資料 (品牌) VALUES (@P0)", 品牌_tb.Text)
            品牌清單_Load(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Delete uses whatever text is in the box, clicked or typed; a name with no matching row
    ''' deletes nothing.
    ''' </summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        清單執行("DELETE FROM 品牌資料 WHERE 品牌 = @P0", 品牌_tb.Text)
        品牌清單_Load(sender, e)
    End Sub
End Class
