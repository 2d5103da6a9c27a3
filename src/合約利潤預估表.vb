''' <summary>The profit estimates 合約報價單 saves for each released contract.</summary>
Public Class 合約利潤預估表

    ''' <summary>
    ''' PA carries the search text into the estimate query. The shared connection is closed once the
    ''' DataSet is filled.
    ''' </summary>
    Private Sub Set_清單()
        Dim ds1 As New DataSet
        利潤_dgv.DataSource = Nothing
        PA = 關鍵字搜尋_tb.Text
        SQL_業務系統管理.SQL_合約利潤預估清單()
        da.Fill(ds1)
        利潤_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        利潤_dgv.Columns("工程").FillWeight = 250
        ' Columns from index 2 onward are numeric. Names containing 比 show two decimals (0.256 as
        ' 0.26) and the rest show thousands separators (1234567 as 1,234,567).
        For i As Integer = 2 To 利潤_dgv.Columns.Count - 1
            利潤_dgv.Columns(i).DefaultCellStyle.Format = If(利潤_dgv.Columns(i).Name Like "*比*", "0.00", "#,##0")
            利潤_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
    End Sub

    Private Sub 合約利潤預估表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

End Class
