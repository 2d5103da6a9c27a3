Partial Public Class TORRIDOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    Private Sub 卜卦進階_tsm_Click(sender As Object, e As EventArgs) Handles 卜卦進階_tsm.Click
        ' Closes every open child window first, then resets the idle countdown and status bar
        ' before showing 卜卦2.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        卜卦2.Show()
        卜卦2.BringToFront()
    End Sub
End Class
