' Drives the main ERP window's purchasing, contract and engineering menu and its embedded Chromium
' start page. The menu handlers follow one order: close each open MDI child, call
' 系統登出計時重至_MouseMove and 重置, then show one target form through its default instance, usually
' bringing it to the front. The constructor initialises CefSharp, creates the browser on the
' portal page and docks it inside MyBrowser. MdiChildActivate makes MyBrowser visible only while
' no MDI child is active.
Imports System.Data.OleDb
Imports CefSharp
Imports CefSharp.WinForms
Imports CefSharp.DevTools.Network
Partial Public Class TORRIDOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once when the form is built. With no As clause, these fields are typed Object.
    ''' </summary>
    Private ReadOnly screenWidth = Screen.PrimaryScreen.Bounds.Width
    Private ReadOnly screenHeight = Screen.PrimaryScreen.Bounds.Height
    ''' <summary>
    ''' ReadOnly fixes only the reference; tables can still be added to this DataSet and filled.
    ''' </summary>
    Private ReadOnly ds As New DataSet                 '創建數據集
    ''' <summary>
    ''' Holds the folder the executable started from, captured when the form is constructed.
    ''' </summary>
    Dim Str As String = Application.StartupPath

    ''' <summary>
    ''' Typical handler: all MDI children are closed first, then 系統登出計時重至_MouseMove and 重置 run, and
    ''' only then is the target form shown, so it opens after that cleanup.
    ''' </summary>
    Private Sub 採購單詢價_tsm_Click(sender As Object, e As EventArgs) Handles 採購單詢價_tsm.Click
        ' MdiChildren returns an array, so closing forms inside the loop does not disturb the
        ' iteration.
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單詢價.Show()
        採購單詢價.BringToFront()
    End Sub

    ''' <summary>
    ''' Besides the MDI loop, the two approval forms are closed by name, which also covers them if
    ''' they are open outside the MDI area.
    ''' </summary>
    Private Sub 採購單編輯_tsm_Click(sender As Object, e As EventArgs) Handles 採購單編輯_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單一級核准.Close()                    '關閉子表單
        採購單二級核准.Close()                    '關閉子表單
        採購單編輯.Show()
        採購單編輯.BringToFront()
    End Sub

    ''' <summary>
    ''' Closes the editor and second-level approval forms by name. Unlike its siblings, it shows the
    ''' form without calling BringToFront.
    ''' </summary>
    Private Sub 採購單一級核准_tsm_Click(sender As Object, e As EventArgs) Handles 採購單一級核准_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單二級核准.Close()                    '關閉子表單
        採購單編輯.Close()                        '關閉子表單
        採購單一級核准.Show()
    End Sub

    ''' <summary>
    ''' Mirrors the other purchase-order handlers: the editor and first-level approval forms are
    ''' closed by name before the second-level form is shown.
    ''' </summary>
    Private Sub 採購單二級核准_tsm_Click(sender As Object, e As EventArgs) Handles 採購單二級核准_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單編輯.Close()
        採購單一級核准.Close()                    '關閉子表單
        採購單二級核准.Show()
        採購單二級核准.BringToFront()

    End Sub

    Private Sub 採購單一覽表_tsm_Click(sender As Object, e As EventArgs) Handles 採購單一覽表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單歷史檔案.Show()
        採購單歷史檔案.BringToFront()

    End Sub

    Private Sub 入庫驗收單_tsm_Click(sender As Object, e As EventArgs) Handles 入庫驗收單_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        採購單驗收.Show()
        採購單驗收.BringToFront()
    End Sub

    Private Sub 合約執行進度_tsm_Click(sender As Object, e As EventArgs) Handles 合約執行進度_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約執行進度.Show()
        合約執行進度.BringToFront()
    End Sub

    Private Sub 物料供應商管理_tsm_Click(sender As Object, e As EventArgs) Handles 物料供應商管理_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        供應商管理.Show()
        供應商管理.BringToFront()
    End Sub

    Private Sub 合約利潤預估表_tsm_Click(sender As Object, e As EventArgs) Handles 合約利潤預估表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約利潤預估表.Show()
        合約利潤預估表.BringToFront()
    End Sub

    Private Sub 合約報價單_tsm_Click(sender As Object, e As EventArgs) Handles 合約報價單_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約報價單.Show()
        合約報價單.BringToFront()
    End Sub

    Private Sub 合約報價單審核ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 合約報價單審核ToolStripMenuItem.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約報價單審核.Show()
        合約報價單審核.BringToFront()
    End Sub

    ''' <summary>
    ''' ShowDialog opens the form modally, so this handler blocks until it closes and BringToFront
    ''' only runs afterwards.
    ''' </summary>
    Private Sub 附錄合約_tsm_Click(sender As Object, e As EventArgs) Handles 附錄合約_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        附錄合約.ShowDialog()
        附錄合約.BringToFront()
    End Sub

    Private Sub 合約請款單_tsm_Click(sender As Object, e As EventArgs) Handles 合約請款單_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約請款單.Show()
        合約請款單.BringToFront()
    End Sub

    Private Sub 合約請款控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約請款控制表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約請款控制表.Show()
        合約請款控制表.BringToFront()
    End Sub

    ''' <summary>
    ''' 系統分區控制 is set to True before Show, so the flag already holds True when the form's Load event
    ''' runs.
    ''' </summary>
    Private Sub 合約驗收單_tsm_Click(sender As Object, e As EventArgs) Handles 合約驗收單_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        系統分區控制 = True
        合約驗收單.Show()
        合約驗收單.BringToFront()
    End Sub

    ''' <summary>
    ''' Same order as the acceptance form: the flag is set before the control table is shown.
    ''' </summary>
    Private Sub 合約驗收控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約驗收控制表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        系統分區控制 = True
        合約驗收控制表.Show()
        合約驗收控制表.BringToFront()
    End Sub

    ''' <summary>
    ''' Opened modally like the appendix contract, so the following BringToFront runs only after the
    ''' dialog is dismissed.
    ''' </summary>
    Private Sub 合約保固書_tsm_Click(sender As Object, e As EventArgs) Handles 合約保固書_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約保固書.ShowDialog()
        合約保固書.BringToFront()
    End Sub

    Private Sub 合約文件簽回存檔_tsm_Click(sender As Object, e As EventArgs) Handles 合約文件簽回存檔_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約文件簽回存檔.Show()
        合約文件簽回存檔.BringToFront()
    End Sub

    Private Sub 合約文件簽核控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約文件簽核控制表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約文件簽核控制表.Show()
        合約文件簽核控制表.BringToFront()
    End Sub

    Private Sub 合約結案控制表_tsm_Click(sender As Object, e As EventArgs) Handles 合約結案控制表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        合約結案控制表.Show()
        合約結案控制表.BringToFront()
    End Sub

    Private Sub 工程項目BOM表_tsm_Click(sender As Object, e As EventArgs) Handles 工程項目BOM表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        工程項目BOM表.Show()
        工程項目BOM表.BringToFront()
    End Sub

    ''' <summary>
    ''' This menu item opens 倉儲分區控制表, not a form named after the menu item.
    ''' </summary>
    Private Sub 工程分區控制表_tsm_Click(sender As Object, e As EventArgs) Handles 工程分區控制表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        倉儲分區控制表.Show()
        倉儲分區控制表.BringToFront()
    End Sub
    Private Sub 客戶資料表_tsm_Click(sender As Object, e As EventArgs) Handles 客戶資料表_tsm.Click
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        系統登出計時重至_MouseMove()
        重置()
        客戶資料表.Show()
        客戶資料表.BringToFront()

    End Sub

    'Chrome
    Private WithEvents Browser As ChromiumWebBrowser
    Private Sub Browser_AddressChanged(sender As Object, e As AddressChangedEventArgs) Handles Browser.AddressChanged
        Dim address As String = e.Address
    End Sub

    ''' <summary>
    ''' Sends the embedded browser back to the same start page the constructor loads.
    ''' </summary>
    Private Sub 回首頁_tb_Click(sender As Object, e As EventArgs) Handles 回首頁_tb.Click
        Browser.Load("https://erp-portal.example/2023/05/20/erp-set1/")
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so the MyBrowser container exists before the browser
    ''' control is added to it.
    ''' </summary>
    Public Sub New()
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        '瀏覽器套件載入 24.0.0 _chrome.----------
        Dim settings As CefSettings = New CefSettings()
        ' Locale zh-TW selects Traditional Chinese for the browser's localised UI text.
        settings.Locale = "zh-TW"
        ' CefSharp must be initialised with these settings before any ChromiumWebBrowser is
        ' created, so this call precedes the next line.
        Cef.Initialize(settings)                      '載入zh-TW中文
        Browser = New ChromiumWebBrowser("https://erp-portal.example/2023/05/20/erp-set1/")
        ' Docking to Fill lets the browser resize with the MyBrowser container.
        Browser.Dock = DockStyle.Fill
        MyBrowser.Controls.Add(Browser)
        '瀏覽器套件載入 ------chrome _end.----------

    End Sub
    Private Sub SAQ_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MdiChildActivate
        ' ActiveMdiChild is Nothing when no child is active, for example once every child has been
        ' closed, and the start page then shows again.
        Dim childform As System.Windows.Forms.Form = Me.ActiveMdiChild

        If childform Is Nothing Then
            Me.MyBrowser.Visible = True
        Else
            Me.MyBrowser.Visible = False
        End If
    End Sub

End Class
