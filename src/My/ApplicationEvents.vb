Namespace My
    Partial Friend Class MyApplication
        '啟動畫面之後先選網段再登入，取消登入即結束程式
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The handler is attached first, so exceptions on the UI thread while the 網段 and Login
            ' dialogs are open also reach 畫面例外.
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf 畫面例外
            網段.ShowDialog()
            ' Any result other than OK cancels startup, so the main form never opens.
            e.Cancel = Login.ShowDialog() <> DialogResult.OK
        End Sub

        'Mono 在子視窗關閉後仍會把滑鼠或繪圖訊息送給它，這種 ObjectDisposedException 略過；其他例外照常提示
        Private Sub 畫面例外(sender As Object, e As Threading.ThreadExceptionEventArgs)
            If TypeOf e.Exception Is ObjectDisposedException Then Return
            MsgBox(e.Exception.Message, MsgBoxStyle.Critical)
        End Sub
    End Class
End Namespace
