Partial Public Class 私有財務
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents 月份查詢_bt As Button

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' Value includes the time of day, so only its date part is compared with today.
        If DateTimePicker1.Value.Date <> Today Then
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub 私有財務_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        ConnOpen()
        SQL1 = "SELECT DISTINCT 銀行 FROM 流水帳 ORDER BY 銀行"
        CmdSet_For_dr()
        ComboBox2.Items.Clear()
        While dr.Read
            ComboBox2.Items.Add(dr("銀行").ToString)
        End While
        conn.Close()
        dr.Close()
        設定格式()
        Set_明細()
        Set_grid()
        Set_匯總()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        TextBox2.Text = ComboBox2.Text
        Set_明細()
        Set_grid()
        Set_匯總()
    End Sub

    Private Sub 月份查詢_bt_Click(sender As Object, e As EventArgs) Handles 月份查詢_bt.Click
        ' The parent is set before Show: under Mono, setting it first inside Load recreates the
        ' window while it is being mapped, and the program hangs.
        月份查詢.MdiParent = TORRIDOR_ERP_SYS
        月份查詢.Show()
        月份查詢.BringToFront()
    End Sub
End Class
