Partial Public Class TORRIDOR_ERP_SYS

    '啟動時已在 MyApplication_Startup 登入
    Private Sub TORRIDOR_ERP_SYS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        登入完成()
    End Sub

    ''' <summary>
    ''' Shows the user name and restarts idle timing from zero; Timer2_Tick calls this again after a
    ''' fresh login.
    ''' </summary>
    Private Sub 登入完成()
        ToolStripStatusLabel1.Text = gUserName
        系統登出計時重至_MouseMove()
        Timer1.Enabled = True
    End Sub

    '切換畫面前把狀態列的進度與合計歸零
    Private Sub 重置()
        最終數 = 0
        ToolStripProgressBar1.Value = 0
        合計_TSSL.Text = ""
    End Sub

    '滑鼠在主畫面移動即代表仍在使用，閒置計時歸零
    Private Sub 系統登出計時重至_MouseMove() Handles MyBase.MouseMove, MenuStrip.MouseMove
        ' Activity zeroes both counts and stops any running logout countdown, clearing its status
        ' text.
        timeNow = 0
        timeNow2 = 0
        Timer2.Enabled = False
        ToolStripStatusLabel2.Text = ""
    End Sub

    '閒置滿 timeExit 秒開始登出倒數
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        timeNow += 1
        ' A timeExit of 0 or less turns idle logout off; checking Timer2 keeps a running countdown
        ' from restarting on every tick.
        If timeExit > 0 And timeNow >= timeExit And Not Timer2.Enabled Then
            timeNow2 = 0
            Timer2.Enabled = True
        End If
    End Sub

    '倒數 timeExit2 秒後登出，回到登入畫面
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        timeNow2 += 1
        ' With timeExit2 = 30, the first tick shows 29 and the thirtieth shows 0 and logs out.
        ToolStripStatusLabel2.Text = "閒置登出 " & (timeExit2 - timeNow2)
        If timeNow2 < timeExit2 Then Return
        ' Both timers stop before the login dialog so nothing ticks while it is open; cancelling
        ' the dialog closes the main form.
        Timer1.Enabled = False
        Timer2.Enabled = False
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        gUserName = ""
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""
        If Login.ShowDialog() = DialogResult.OK Then 登入完成() Else Close()
    End Sub

    Private Sub 計算機_bt_Click(sender As Object, e As EventArgs) Handles 計算機_bt.Click
        系統登出計時重至_MouseMove()
        計算機.Show()
        計算機.BringToFront()
    End Sub
End Class
