''' <summary>
''' Lets the user choose a network mode: each button sets the shared flags 登入判斷 and 內外網, then closes
''' the form. Load fills the version and local IP labels, then requests a click on 外網_bt.
''' </summary>
Public Class 網段
    Dim HostName As String
    Dim IPAdress As System.Net.IPAddress
    Dim MYIP As String

    <Obsolete>
    Private Sub 網段_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Version.Text = "版本 : " & 版本
        Copyright.Text = "著作權 - 工巧明智能設備有限公司所有"

        HostName = System.Net.Dns.GetHostName() '主機名稱
        ' Only the first resolved address is shown, so a host with several adapters may show one
        ' that is not in use.
        IPAdress = System.Net.Dns.GetHostByName(HostName).AddressList.GetValue(0) 'IP位址
        MYIP = IPAdress.ToString()
        Label6.Text = MYIP

        外網_bt.PerformClick()
    End Sub

    Private Sub 內網_bt_Click(sender As Object, e As EventArgs) Handles 內網_bt.Click
        登入判斷 = True
        內外網 = False
        Close()
    End Sub

    ''' <summary>
    ''' Only this button clears 登入判斷; 內網 and 外網 differ only in 內外網.
    ''' </summary>
    Private Sub 設計_bt_Click(sender As Object, e As EventArgs) Handles 設計_bt.Click
        登入判斷 = False
        內外網 = False
        Close()
    End Sub

    Private Sub 外網_bt_Click(sender As Object, e As EventArgs) Handles 外網_bt.Click
        登入判斷 = True
        內外網 = True
        Close()
    End Sub
End Class
