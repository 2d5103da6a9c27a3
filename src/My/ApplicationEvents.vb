Namespace My
    Partial Friend Class MyApplication
        '啟動畫面之後先選網段再登入，取消登入即結束程式
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            網段.ShowDialog()
            e.Cancel = Login.ShowDialog() <> DialogResult.OK
        End Sub
    End Class
End Namespace
