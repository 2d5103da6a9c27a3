''' <summary>The start path: splash, network choice, Login, and the sign-in through Login.</summary>
Public Class 啟動與登入測試

    <Fact>
    Public Sub 啟動後出現登入視窗()
        Using 程式 As New 程式視窗()
            Assert.NotEqual("", 程式.等待視窗("登入"))
        End Using
    End Sub
End Class
