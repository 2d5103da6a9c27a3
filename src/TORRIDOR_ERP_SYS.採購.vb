Partial Public Class TORRIDOR_ERP_SYS

    ''' <summary>
    ''' If 請購單核准 or 請購單歷史檔案 are MDI children, the loop closes them before 請購單申請 opens.
    ''' </summary>
    Private Sub 請購單申請_tsm_Click(sender As Object, e As EventArgs) Handles 請購單申請_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        請購單申請.Show()
        請購單申請.BringToFront()
    End Sub

    ''' <summary>
    ''' The item is spelled 核準 but the form is 請購單核准. Keep both spellings when renaming.
    ''' </summary>
    Private Sub 請購單核準_tsm_Click(sender As Object, e As EventArgs) Handles 請購單核準_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        請購單核准.Show()
        請購單核准.BringToFront()
    End Sub

    ''' <summary>
    ''' The 請購一覽表 menu item opens 請購單歷史檔案.
    ''' </summary>
    Private Sub 請購一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 請購一覽表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        請購單歷史檔案.Show()
        請購單歷史檔案.BringToFront()
    End Sub
End Class
