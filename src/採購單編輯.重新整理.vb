' Clicking 重新整理_tsm reruns Set_清單1, then Set_清單2, on this form.
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單1()
        Set_清單2()
    End Sub
End Class
