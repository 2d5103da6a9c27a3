Imports System.Drawing.Drawing2D

Public NotInheritable Partial Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both branches assign the same title text.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = "seldavik"
        Else
            ApplicationTitle.Text = "seldavik"
        End If

        '版本建立時間判斷
        Version.Text = "版本 : " + 版本   '格式化以顯示版本資訊
        '變更版權標籤以顯示著作權資訊
        Copyright.Text = "著作權 - 工巧明智能設備有限公司所有"
    End Sub

    Private Sub MainLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub
End Class
