''' <summary>The billed and remaining amounts 合約請款單 keeps for each released contract.</summary>
Public Class 合約請款控制表

    Private Sub Set_清單()
        Dim ds1 As New DataSet
        請款控制_dgv.DataSource = Nothing
        ' The search keyword goes into the shared PA before the query call, so the list is
        ' filtered by whatever is in the box at that moment.
        PA = 關鍵字搜尋_tb.Text
        SQL_業務系統管理.SQL_合約請款控制清單()
        da.Fill(ds1)
        請款控制_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        請款控制_dgv.Columns("工程").FillWeight = 250
        ' Columns from index 2 on are shown as right-aligned whole numbers with thousands
        ' separators, so 1234567 appears as 1,234,567; the first two columns keep the default
        ' style.
        For i As Integer = 2 To 請款控制_dgv.Columns.Count - 1
            請款控制_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            請款控制_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
    End Sub

    Private Sub 合約請款控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

End Class
