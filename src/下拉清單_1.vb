''' <summary>
''' The contract-number list 合約報價單 fills in PPBB(0 .. NN1); the chosen number goes back in PPAA.
''' </summary>
Partial Public Class 下拉清單_1

    Private Sub 下拉清單_1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PPAA = ""
        清單_lb.Items.Clear()
        For i As Integer = 0 To NN1
            If PPBB(i) <> "" Then 清單_lb.Items.Add(PPBB(i))
        Next
    End Sub

    Private Sub 確定_bt_Click(sender As Object, e As EventArgs) Handles 確定_bt.Click, 清單_lb.DoubleClick
        If 清單_lb.SelectedIndex >= 0 Then PPAA = 清單_lb.SelectedItem.ToString
        Close()
    End Sub
End Class
