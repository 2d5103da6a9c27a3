''' <summary>
''' Collects a password in a text box: Confirm or the Enter key copies the typed text into PA,
''' Cancel sets PA to an empty string, and each path clears the box and closes the form.
''' </summary>
Public Class 輸入密碼
    Private Sub 確認_bt_Click(sender As Object, e As EventArgs) Handles 確認_bt.Click
        PA = 密碼_tb.Text
        密碼_tb.Text = ""
        Me.Close()
    End Sub
    Private Sub 密碼_tb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 密碼_tb.KeyPress
        ' Chr(13) is the carriage return that the Enter key sends, so pressing Enter does the same
        ' as Confirm.
        If e.KeyChar = Chr(13) Then
            PA = 密碼_tb.Text
            密碼_tb.Text = ""
            Me.Close()
        End If


    End Sub
    Private Sub 取消_bt_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click
        PA = ""
        密碼_tb.Text = ""
        Me.Close()
    End Sub

    Private Sub 輸入密碼_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
