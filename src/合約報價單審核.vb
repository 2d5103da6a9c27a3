''' <summary>
''' Releases a quotation (報價放行): only released contracts reach acceptance, close-out and the
''' other control screens.
''' </summary>
Public Class 合約報價單審核

    Private Sub Set_清單()
        Dim ds1 As New DataSet
        審核_dgv.DataSource = Nothing
        ' The list query is called without arguments, so the search text and the unreviewed-only
        ' flag go through the shared PA and BL2 fields and must be set before the call.
        PA = 關鍵字搜尋_tb.Text
        BL2 = 未審核_ch.Checked
        SQL_業務系統管理.SQL_合約報價審核清單()
        da.Fill(ds1)
        審核_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        審核_dgv.Columns("工程").FillWeight = 250
        審核_dgv.Columns("工程總價").DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub 合約報價單審核_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click, 未審核_ch.Click
        Set_清單()
    End Sub

    Private Sub 審核_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 審核_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 審核_dgv("合約編號", e.RowIndex).Value.ToString
    End Sub

    Private Sub 審核_bt_Click(sender As Object, e As EventArgs) Handles 審核通過_bt.Click, 取消審核_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If
        PA = 合約編號_tb.Text
        ' BL1 is True only for the approve button and False for the cancel button, so one handler
        ' both releases and withdraws the contract named in PA.
        BL1 = sender Is 審核通過_bt
        SQL_業務系統管理.SQL_合約報價放行()
        conn.Close()
        合約編號_tb.Text = ""
        Set_清單()
        If 系統語言 = "繁體中文" Then
            MsgBox("審核存檔完成!!")
        Else
            MsgBox("Review saved!!")
        End If
    End Sub

End Class
