Partial Public Class TORRIDOR_ERP_SYS

    ''' <summary>
    ''' If 人事請假核准 was among the children closed by the loop, its default instance was disposed, so
    ''' Show here builds a new one with fresh state.
    ''' </summary>
    Private Sub 人事請假核准1_tsm_Click(sender As Object, e As EventArgs) Handles 人事請假核准1_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        人事請假核准.Show()
        人事請假核准.BringToFront()
    End Sub

    ''' <summary>
    ''' BringToFront raises 休假申請 even when Show finds it already open behind other windows.
    ''' </summary>
    Private Sub 休假申請_tsm_Click(sender As Object, e As EventArgs) Handles 休假申請_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        休假申請.Show()
        休假申請.BringToFront()
    End Sub

    Private Sub 休假核准_tsm_Click(sender As Object, e As EventArgs) Handles 休假核准_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        休假核准.Show()
        休假核准.BringToFront()
    End Sub

    ''' <summary>
    ''' Children are closed before 重置 runs. A child whose FormClosing handler cancels stays open,
    ''' and the new form then opens beside it.
    ''' </summary>
    Private Sub 加班申請_tsm_Click(sender As Object, e As EventArgs) Handles 加班申請_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        加班申請.Show()
        加班申請.BringToFront()
    End Sub

    ''' <summary>
    ''' Unlike the purchase-order approval handlers, this one closes no sibling forms by name and
    ''' relies on the MDI loop alone.
    ''' </summary>
    Private Sub 加班核准_tsm_Click(sender As Object, e As EventArgs) Handles 加班核准_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        加班核准.Show()
        加班核准.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens 加班申請資料, a separate form from the 加班申請 opened by 加班申請_tsm_Click.
    ''' </summary>
    Private Sub 加班申請資料_tsm_Click(sender As Object, e As EventArgs) Handles 加班申請資料_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        加班申請資料.Show()
        加班申請資料.BringToFront()
    End Sub

    ''' <summary>
    ''' The menu item has a 1 suffix but the form, 考勤打卡資料補登, does not. Renaming one does not rename
    ''' the other.
    ''' </summary>
    Private Sub 考勤打卡資料補登1_tsm_Click(sender As Object, e As EventArgs) Handles 考勤打卡資料補登1_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        考勤打卡資料補登.Show()
        考勤打卡資料補登.BringToFront()
    End Sub

    ''' <summary>
    ''' Opened modeless with Show, unlike the ShowDialog used for 附錄合約 and 合約保固書, so the menu stays
    ''' usable while it is open.
    ''' </summary>
    Private Sub 人事系統變數設定_tsm_Click(sender As Object, e As EventArgs) Handles 人事系統變數設定_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        人事系統變數設定.Show()
        人事系統變數設定.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens 國定假日設定_舊, while 國定假日設定_tsm_Click below opens 國定假日設定. The two menu items lead to
    ''' different forms.
    ''' </summary>
    Private Sub 國定假日設定1_tsm_Click(sender As Object, e As EventArgs) Handles 國定假日設定1_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        國定假日設定_舊.Show()
        國定假日設定_舊.BringToFront()
    End Sub

    Private Sub 國定假日設定_tsm_Click(sender As Object, e As EventArgs) Handles 國定假日設定_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        國定假日設定.Show()
        國定假日設定.BringToFront()
    End Sub

    Private Sub 到離職管理_tsm_Click(sender As Object, e As EventArgs) Handles 到離職管理_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        到離職管理.Show()
        到離職管理.BringToFront()
    End Sub

    ''' <summary>
    ''' The menu item and the form differ by name: this shows 人員ID卡系統配置設定.
    ''' </summary>
    Private Sub ID卡系統配置設定_tsm_Click(sender As Object, e As EventArgs) Handles ID卡系統配置設定_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        人員ID卡系統配置設定.Show()
        人員ID卡系統配置設定.BringToFront()
    End Sub

    Private Sub 系統使用者權限設定_tsm_Click(sender As Object, e As EventArgs) Handles 系統使用者權限設定_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        系統使用者權限設定.Show()
        系統使用者權限設定.BringToFront()
    End Sub

    Private Sub 系統通用變數管理_tsm_Click(sender As Object, e As EventArgs) Handles 系統通用變數管理_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        系統通用變數管理.Show()
        系統通用變數管理.BringToFront()
    End Sub
End Class
