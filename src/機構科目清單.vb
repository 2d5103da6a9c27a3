''' <summary>
''' The types under each cost subject (機構成本科目類型表) that the cost screens offer once a subject is
''' picked. The subjects are the program's 科目清單.
''' </summary>
Public Class 機構科目清單
    Private Sub 機構科目清單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subjects are added only while the list is empty, because adding and deleting call this
        ' handler again to refresh the grid.
        If 科目_cb.Items.Count = 0 Then 科目_cb.Items.AddRange(科目清單)
        清單讀取(清單_dgv, "SELECT 科目, 類型 FROM 機構成本科目類型表 ORDER BY 科目, 類型")
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' Clicking the header row gives RowIndex -1, which has no row to copy.
        If e.RowIndex < 0 Then Exit Sub
        科目_cb.Text = 清單_dgv(0, e.RowIndex).Value.ToString
        類型_tb.Text = 清單_dgv(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ' Blank fields are refused first, then the COUNT query rejects a 科目 and 類型 pair that
        ' already exists.
        If 科目_cb.Text = "" Or 科目_cb.Text = "-請選擇-" Or 類型_tb.Text = "" Then
            MsgBox("科目或類型欄位不可空白")
        ElseIf 清單執行("SELECT COUNT(*) FROM 機構成本科目類型表 WHERE 科目 = @P0 AND 類型 = @P1", 科目_cb.Text, 類型_tb.Text) > 0 Then
            MsgBox("類型已存在")
        Else
            清單執行("INSERT INTO 機構成本科目類型表 (科目, 類型) VALUES (@P0, @P1)", 科目_cb.Text, 類型_tb.Text)
            機構科目清單_Load(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The row is found by the current text of both fields, and a pair not in the table deletes
    ''' nothing.
    ''' </summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        清單執行("DELETE FROM 機構成本科目類型表 WHERE 科目 = @P0 AND 類型 = @P1", 科目_cb.Text, 類型_tb.Text)
        機構科目清單_Load(sender, e)
    End Sub
End Class
