''' <summary>
''' The requisition approval screen's load, lists and buttons: a pending requisition is chosen,
''' checked, then approved or voided; approved and voided ones can be looked at.
''' </summary>
Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>Grid headings are the requisition screen's (H201) names, read here as that screen does.</summary>
    Private Sub 表頭讀取()
        ' Keys map by position to 表頭(11) to 表頭(22). For example, "請購明細_dgv_數量" is index 4, so its
        ' text goes to 表頭(15), which 存檔 reads as the quantity column.
        Dim 鍵 As String() = {"請購明細_dgv_項次", "請購明細_dgv_品名", "請購明細_dgv_規格", "請購明細_dgv_備註", "請購明細_dgv_數量",
                             "請購明細_dgv_單位", "請購明細_dgv_用途", "清單_dgv_單號", "清單_dgv_申請人", "清單_dgv_申請日期",
                             "清單_dgv_核准人", "清單_dgv_核准日期"}
        介面 = "H201"
        Set_語言()
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1
            Dim 控件 = 語言_dgv("控件", i).Value.ToString
            Dim 內容 = 語言_dgv("內容", i).Value.ToString
            ' A control that has no language row leaves its slot holding the text from the
            ' previous read.
            If Array.IndexOf(鍵, 控件) >= 0 Then 表頭(11 + Array.IndexOf(鍵, 控件)) = 內容
            If 控件 = "合約號_lb" Then 表頭(134) = 內容
            If 控件 = "對話框16" Then 對話框(0) = 內容
            If 控件 = "對話框17" Then 對話框(6) = 內容
            If 控件 = "對話框7" Then 對話框(7) = 內容
            If 控件 = "對話框26" Then 對話框(8) = 內容
        Next
    End Sub

    ''' <summary>
    ''' Headings are read before the three lists load. The approve and void buttons start disabled.
    ''' </summary>
    Private Sub 請購單核准_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        表頭讀取()
        請購單號_tb.Enabled = False
        申請人_tb.Enabled = False
        請購單核准_bt.Enabled = False
        請購單作廢_bt.Enabled = False
        需求日期_dtp.Format = DateTimePickerFormat.Custom
        需求日期_dtp.CustomFormat = " "
        未審核_rb.Checked = True
        系統語言_cb.Text = 系統語言
        ComboBox1下拉表單資料載入()
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub

    Private Sub 請購單核准_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        SQL_Module.MyModule1.清單字體大小調整()
    End Sub

    ''' <summary>
    ''' Clears 零用金選擇, the flag that 清單選擇 sets when a row is picked.
    ''' </summary>
    Private Sub 請購單核准_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        零用金選擇 = False
    End Sub

    ''' <summary>
    ''' Any mouse move or key press zeroes timeNow and turns Timer1 off and on again, which restarts
    ''' its interval.
    ''' </summary>
    Private Sub 登入閒置控制(sender As Object, e As EventArgs) Handles Me.MouseMove, Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Re-reads the headings in the newly chosen language, then reloads all three lists.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        表頭讀取()
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub

    ''' <summary>Only a pending requisition may be approved or voided (作業選擇 reads 零用金選擇).</summary>
    Private Sub 清單選擇(清單 As DataGridView, 列 As Integer, 可審核 As Boolean)
        ' Clicks on a header row (index -1) are ignored.
        If 列 = -1 Then Exit Sub
        零用金選擇 = 可審核
        ' The first three cells are read by position, while 備註 is read by name.
        PA = 清單.Item(0, 列).Value.ToString
        PA1 = 清單.Item(1, 列).Value.ToString
        PA2 = 清單.Item(2, 列).Value.ToString
        備註_tb.Text = 清單.Item("備註", 列).Value.ToString
        合約號_tb.Text = 清單.Item(6, 列).Value.ToString
        審核_tb.Text = 清單.Item(3, 列).Value.ToString
        ' An empty cell, including DBNull, puts the picker back on the blank custom format set at
        ' load and leaves its Value unchanged.
        If 清單.Item(5, 列).Value.ToString = "" Then
            需求日期_dtp.Format = DateTimePickerFormat.Custom
        Else
            需求日期_dtp.Format = DateTimePickerFormat.Short
            需求日期_dtp.Value = 清單.Item(5, 列).Value.ToString
        End If
        作業選擇()
        ' Runs only when there are detail rows and a column named by 表頭(17) exists. The first
        ' row's cell then sets the warehouse box.
        If 請購明細_dgv.Rows.Count > 0 AndAlso 請購明細_dgv.Columns.Contains(表頭(17)) Then 指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString
    End Sub

    Private Sub 未核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未核准_dgv.CellClick
        清單選擇(未核准_dgv, e.RowIndex, True)
    End Sub

    Private Sub 已核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        清單選擇(已核准_dgv, e.RowIndex, False)
    End Sub

    Private Sub 作廢清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 作廢清單_dgv.CellClick
        清單選擇(作廢清單_dgv, e.RowIndex, False)
    End Sub

    Private Sub 請購明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        項次_tb.Text = 請購明細_dgv.Rows(e.RowIndex).Cells(表頭(11)).Value.ToString
    End Sub

    ''' <summary>
    ''' If no row comes back, the level and number boxes keep their old values. 存檔 saves 倉庫編號_tb
    ''' with each line.
    ''' </summary>
    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉庫級別_tb.Text = dr("倉級").ToString
            倉庫編號_tb.Text = dr("倉名編號").ToString
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Shows only the label and grid for the checked button. Load ticks 未審核_rb, so the pending list
    ''' appears first.
    ''' </summary>
    Private Sub 狀態_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 未審核_rb.CheckedChanged, 已審核_rb.CheckedChanged, 已作廢_rb.CheckedChanged
        未審核_lb.Visible = 未審核_rb.Checked : 未核准_dgv.Visible = 未審核_rb.Checked
        已審核_lb.Visible = 已審核_rb.Checked : 已核准_dgv.Visible = 已審核_rb.Checked
        已作廢_lb.Visible = 已作廢_rb.Checked : 作廢清單_dgv.Visible = 已作廢_rb.Checked
    End Sub

    ''' <summary>Saves the lines, then marks the requisition approved by, or voided by, the signed-in user.</summary>
    Private Sub 審核(核准人 As String)
        If 請購單號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        存檔()
        Set_日期格式轉換()
        PA = 請購單號_tb.Text
        ' For a void, this is "作廢-" followed by the user name.
        PA1 = 核准人
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單核准()
        conn.Close()
        零用金選擇 = False
        請購單核准_bt.Enabled = False
        請購單作廢_bt.Enabled = False
        ' All three lists are reloaded, so the requisition moves from the pending list to the
        ' approved or void list.
        Set_清單1()
        Set_清單2()
        Set_清單3()
    End Sub

    Private Sub 請購單核准_bt_Click(sender As Object, e As EventArgs) Handles 請購單核准_bt.Click
        審核(gUserName)
    End Sub

    Private Sub 請購單作廢_bt_Click(sender As Object, e As EventArgs) Handles 請購單作廢_bt.Click
        審核("作廢-" & gUserName)
    End Sub

    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' Uses the same guard as 審核.
        If 請購單號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        存檔()
        ' Only the detail lines are reloaded, because the requisition's status has not changed.
        Set_請購單清單()
    End Sub
End Class
