''' <summary>The start path: splash, network choice, Login, and the sign-in through Login.</summary>
Public Class 啟動與登入測試

    <Fact>
    Public Sub 啟動後出現登入視窗()
        ' 等待視窗 returning a non-empty value shows that the 登入 window appeared after start-up.
        Using 程式 As New 程式視窗()
            Assert.NotEqual("", 程式.等待視窗("登入"))
        End Using
    End Sub

    <Fact>
    Public Sub 正確密碼登入並載入使用者與系統設定()
        Using 攔截 As New 訊息攔截()
            Assert.Equal(DialogResult.OK, 登入())
            ' A successful sign-in raises no message at all.
            Assert.Equal("", 攔截.全部)
        End Using
        Assert.Equal("系統管理員", gUserName)
        Assert.Equal("A0001", 員工編號)
        Assert.True(CC(1))
        Assert.Equal(1800, timeExit)
        Assert.Equal("繁體中文", 系統語言)
        Assert.Equal("images", AA(1))
        ' An account with an apostrophe signs in too and gets its own 級別.
        ConnOpen()
        ' The doubled quote in 'o''neil' stores the account name as o'neil, which is then used to
        ' sign in.
        SQL1 = "INSERT INTO 使用者權限管理表 (員工編號, 姓名, 帳號, 密碼, 級別, 部門) VALUES (N'A0039', N'歐尼爾', N'o''neil', N'pw39', N'3', N'1.管理部')"
        CmdSet_For_dr()
        conn.Close()
        Assert.Equal(DialogResult.OK, 登入("o'neil", "pw39"))
        Assert.Equal("3", 登入人級別)
    End Sub

    <Fact>
    Public Sub 錯誤密碼與空帳號被拒()
        Using 攔截 As New 訊息攔截()
            Assert.NotEqual(DialogResult.OK, 登入("admin", "wrong"))
            Assert.Contains("帳號或密碼錯誤", 攔截.全部)
            Assert.NotEqual(DialogResult.OK, 登入("", "admin123"))
            Assert.Contains("請輸入帳號", 攔截.全部)
        End Using
    End Sub

    <Fact>
    Public Sub 閒置逾時後登出並回到登入畫面()
        Assert.Equal(DialogResult.OK, 登入())
        ' Shortens the idle limits so that the timeout fires within the 10-second wait below.
        timeExit = 1
        timeExit2 = 2
        Dim 主畫面 = 畫面.TORRIDOR_ERP_SYS
        Dim 再登入 As Boolean = False
        ' Whenever Login shows up, the timer records it and cancels it, so the test can carry on
        ' past the login prompt.
        Dim 監看 As New Timer With {.Interval = 100}
        AddHandler 監看.Tick, Sub()
                                If 畫面.Login.Visible Then
                                    再登入 = True
                                    畫面.Login.Cancel.PerformClick()
                                End If
                            End Sub
        監看.Start()
        主畫面.Show()
        Assert.Equal("系統管理員", 主畫面.ToolStripStatusLabel1.Text)
        Dim 期限 = DateTime.Now.AddSeconds(10)
        ' Pumps messages for up to 10 seconds until the timer sees Login.
        Do While Not 再登入 And DateTime.Now < 期限
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        監看.Stop()
        Assert.True(再登入)
        ' Logging out clears the user name and disposes the main window.
        Assert.Equal("", gUserName)
        Assert.True(主畫面.IsDisposed)
    End Sub
End Class
