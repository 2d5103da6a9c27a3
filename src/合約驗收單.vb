''' <summary>
''' Starts the acceptance of a released contract (驗收開始日期, 執行驗收); 合約驗收控制表 then completes it.
''' </summary>
Public Class 合約驗收單

    Private Sub Set_清單()
        Dim ds1 As New DataSet
        驗收單_dgv.DataSource = Nothing
        PA = 關鍵字搜尋_tb.Text
        SQL_業務系統管理.SQL_合約驗收單清單()
        da.Fill(ds1)
        驗收單_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        驗收單_dgv.Columns("工程").FillWeight = 250
        驗收單_dgv.Columns("驗收備註").FillWeight = 200
    End Sub

    Private Sub 合約驗收單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

    Private Sub 驗收單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 驗收單_dgv.CellClick
        ' A click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 驗收單_dgv("合約編號", e.RowIndex).Value.ToString
        備註_tb.Text = 驗收單_dgv("驗收備註", e.RowIndex).Value.ToString
        ' The date picker moves only when the row's start date parses as a date; an empty or null
        ' cell leaves the picker at its previous value.
        If IsDate(驗收單_dgv("驗收開始日期", e.RowIndex).Value.ToString) Then 驗收開始_dtp.Value = CDate(驗收單_dgv("驗收開始日期", e.RowIndex).Value.ToString)
    End Sub

    Private Sub 開始驗收_bt_Click(sender As Object, e As EventArgs) Handles 開始驗收_bt.Click
        ' Nothing is saved until a row has been clicked to fill the contract number; the message
        ' language follows 系統語言.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要開始驗收的合約!!")
            Else
                MsgBox("Please select the contract first!!")
            End If
            Exit Sub
        End If
        ' The contract number, the start date as yyyy/MM/dd text and the remark go into the shared
        ' PA, PA1 and PA3 before the save call.
        PA = 合約編號_tb.Text
        PA1 = Format(驗收開始_dtp.Value, "yyyy/MM/dd")
        PA3 = 備註_tb.Text
        SQL_業務系統管理.SQL_控制表_驗收開始()
        conn.Close()
        ' Reloading sets PA back to the keyword box, so the contract number in PA is overwritten
        ' after the save.
        Set_清單()
        If 系統語言 = "繁體中文" Then
            MsgBox("驗收開始存檔完成!!")
        Else
            MsgBox("Acceptance started!!")
        End If
    End Sub

End Class
