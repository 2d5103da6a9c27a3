' MDI child form that on load sets a date range from the current month's first day to today, then
' shows the 匯率 value from 匯率表 in TextBox59, using "0.00" if none is found; the 登入閒置控制 handlers
' reset the parent's Timer1 and timeNow.
Partial Public Class 月份查詢
    Inherits System.Windows.Forms.Form

    Private Sub 月份查詢_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS

        '------------------------初始化------------------------ 
        DateTimePicker1.Value = CDate(Year(Now) & "/" & Month(Now) & "/" & 1)
        DateTimePicker2.Value = Today

        conn.ConnectionString = ConString
        conn.Open()
        ConnOpen()

        '------------------------讀取各種設定檔-----------------------
        SQL1 = "SELECT 匯率 FROM 匯率表"
        CmdSet_For_dr()
        If dr.Read Then
            TextBox59.Text = dr("匯率").ToString
        End If

        ' This catches both the no-row case and a null column, because DBNull.ToString returns an
        ' empty string.
        If TextBox59.Text = "" Then
            TextBox59.Text = "0.00"
        End If
        conn.Close()
        dr.Close()
    End Sub


    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs)
        timeNow = 0
        ' Turning Enabled off and back on makes the timer count its interval from the start again.
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs)
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

End Class
