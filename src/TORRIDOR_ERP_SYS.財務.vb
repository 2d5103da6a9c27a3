Partial Public Class TORRIDOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    Private Sub 匯率管理_tsm_Click(sender As Object, e As EventArgs) Handles 匯率管理_tsm.Click
        ' Closing every MDI child first leaves only the chosen screen open; all handlers in this
        ' file repeat this order.
        For Each frm As Form In Me.MdiChildren
            ' MdiChildren returns an array snapshot, so closing forms inside the loop does not
            ' disturb the iteration.
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        匯率修改.Show()
        匯率修改.BringToFront()
    End Sub

    ''' <summary>
    ''' The GCM payment menu opens the unsuffixed 財務_收支單一覽表, while the GCM summary below opens its
    ''' _TORRIDOR form.
    ''' </summary>
    Private Sub GCM財務支付單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles GCM財務支付單一覽表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務_收支單一覽表.Show()
        財務_收支單一覽表.BringToFront()
    End Sub

    Private Sub GCM財務彙總表_tsm_Click(sender As Object, e As EventArgs) Handles GCM財務彙總表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務_收支單一覽表_TORRIDOR.Show()
        財務_收支單一覽表_TORRIDOR.BringToFront()
    End Sub

    ''' <summary>
    ''' The ICS and ISC items both open _LANTAVIA forms; the GCM summary and GCM 決算表 items open
    ''' _TORRIDOR ones.
    ''' </summary>
    Private Sub ICS財務支付單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles ICS財務支付單一覽表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務_收支單一覽表_LANTAVIA.Show()
        財務_收支單一覽表_LANTAVIA.BringToFront()
    End Sub

    Private Sub GCM財務決算表_tsm_Click(sender As Object, e As EventArgs) Handles GCM財務決算表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務_決算表_TORRIDOR.Show()
        財務_決算表_TORRIDOR.BringToFront()
    End Sub

    Private Sub ISC財務決算表_tsm_Click(sender As Object, e As EventArgs) Handles ISC財務決算表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務_決算表_LANTAVIA.Show()
        財務_決算表_LANTAVIA.BringToFront()
    End Sub

    Private Sub 帳務系統_tsm_Click(sender As Object, e As EventArgs) Handles 帳務系統_tsm.Click
        ' 重置 runs after the idle reset and before Show, so the new screen starts with 最終數, the
        ' progress bar and the total cleared.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        財務流水帳系統.Show()
        財務流水帳系統.BringToFront()
    End Sub

    Private Sub 個人財務_tsm_Click(sender As Object, e As EventArgs) Handles 個人財務_tsm.Click
        ' The personal finance screen goes through the same steps; no menu in this file opens a
        ' screen without closing the others first.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        私有財務.Show()
        私有財務.BringToFront()
    End Sub

End Class
