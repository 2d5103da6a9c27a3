''' <summary>
''' The calculator 合約報價單 opens over a trial-sheet cell: the result goes back in PA30 (empty when
''' cancelled or when the expression cannot be worked out).
''' </summary>
Partial Public Class 計算機

    Private Sub 計算機_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PA30 = ""
        算式_tb.Text = ""
        結果_lb.Text = ""
    End Sub

    Private Sub 按鍵_Click(sender As Object, e As EventArgs)
        Dim 鍵 = CType(sender, Button).Text
        If 鍵 = "C" Then 算式_tb.Text = "" Else 算式_tb.Text &= 鍵
    End Sub

    Private Sub 算式_tb_TextChanged(sender As Object, e As EventArgs) Handles 算式_tb.TextChanged
        結果_lb.Text = 計算(算式_tb.Text)
    End Sub

    Private Shared Function 計算(算式 As String) As String
        If 算式.Trim() = "" Then Return ""
        Try
            Return CDbl(New DataTable().Compute(算式, "")).ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub 確定_bt_Click(sender As Object, e As EventArgs) Handles 確定_bt.Click
        PA30 = 計算(算式_tb.Text)
        Close()
    End Sub

    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        PA30 = ""
        Close()
    End Sub
End Class
