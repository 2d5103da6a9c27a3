''' <summary>
''' Customers of the contract system: the list, and a new customer numbered as 合約報價單 numbers one
''' when a contract names a customer not yet known (CL001, CL002, ...).
''' </summary>
Partial Public Class 客戶資料表

    Private Sub 客戶資料表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_客戶清單()
    End Sub

    Private Sub Set_客戶清單()
        Dim ds As New DataSet
        客戶_dgv.DataSource = Nothing
        SQL_業務系統管理.SQL_客戶資料表_清單()
        da.Fill(ds)
        客戶_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 簡稱_tb.Text = "" Or 客戶名稱_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有客戶簡稱或客戶名稱!!")
            Else
                MsgBox("No customer abbreviation or name!!")
            End If
            Exit Sub
        End If
        PA30 = 簡稱_tb.Text
        SQL_業務系統管理.SQL_客戶資料讀取()
        ' A customer with the same abbreviation stops the add; the connection is closed on both
        ' branches before anything else runs.
        If dr.Read Then
            conn.Close()
            If 系統語言 = "繁體中文" Then
                MsgBox("系統內已有相同簡稱的客戶!!")
            Else
                MsgBox("A customer with this abbreviation already exists!!")
            End If
            Exit Sub
        End If
        conn.Close()
        ' CL000 is the starting point when no customer exists yet, so the first one gets CL001.
        Dim WT As String = "CL000"
        SQL_業務系統管理.SQL_客戶資料表_最後一筆資料()
        If dr.Read Then WT = dr("流水號").ToString
        conn.Close()
        ' The last three characters of the latest 流水號 are taken and increased by one. For example,
        ' CL041 gives 41 + 1 = 42, which is formatted as CL042.
        PA29 = "CL" & Format(Double.Parse(Microsoft.VisualBasic.Right(WT, 3)) + 1, "000")
        ' Only the abbreviation and the name are checked, so the address and the owner may be
        ' saved empty.
        PA41 = 簡稱_tb.Text
        PA40 = 客戶名稱_tb.Text
        PA39 = 地址_tb.Text
        PA38 = 負責人_tb.Text
        SQL_業務系統管理.SQL_合約系統中新增客戶資料()
        conn.Close()
        Set_客戶清單()
        If 系統語言 = "繁體中文" Then
            MsgBox("新增完成!!")
        Else
            MsgBox("Added complete!!")
        End If
    End Sub
End Class
