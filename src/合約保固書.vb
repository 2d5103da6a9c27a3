''' <summary>The accepted contracts with their warranty term and the warranty address kept for each.</summary>
Public Class 合約保固書

    ''' <summary>
    ''' Rebinds the grid from scratch. PA carries the search text into the list query, the shared
    ''' adapter fills a new DataSet, and the shared connection is then closed. Column weights are
    ''' set only after binding, once the columns exist.
    ''' </summary>
    Private Sub Set_清單()
        Dim ds1 As New DataSet
        保固_dgv.DataSource = Nothing
        PA = 關鍵字搜尋_tb.Text
        SQL_業務系統管理.SQL_合約保固清單()
        da.Fill(ds1)
        保固_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        保固_dgv.Columns("工程").FillWeight = 200
        保固_dgv.Columns("保固地址").FillWeight = 200
    End Sub

    Private Sub 合約保固書_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

    Private Sub 保固_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 保固_dgv.CellClick
        ' A header click gives RowIndex -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 保固_dgv("合約編號", e.RowIndex).Value.ToString
        保固地址_tb.Text = 保固_dgv("保固地址", e.RowIndex).Value.ToString
    End Sub

    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' An empty number means no contract row has been clicked yet.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If
        ' PA and PA3 must hold the number and the address before the update call. The list is then
        ' reloaded so the grid shows the saved address.
        PA = 合約編號_tb.Text
        PA3 = 保固地址_tb.Text
        SQL_業務系統管理.SQL_控制表_保固地址修改()
        conn.Close()
        Set_清單()
        If 系統語言 = "繁體中文" Then
            MsgBox("保固地址存檔完成!!")
        Else
            MsgBox("Warranty address saved!!")
        End If
    End Sub

End Class
