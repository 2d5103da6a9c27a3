''' <summary>
''' The contract document library: documents (and their versions) uploaded to the FTP folder AA(2)
''' are read into 合約文檔, listed with their type, file name and three descriptions, and each
''' upload or change is written to 合約文檔操作紀錄. SQL_工程系統管理 reads the fields of this form.
''' </summary>
Public Class 合約文件圖庫管理

    Private Sub Set_文檔清單()
        Dim ds1 As New DataSet
        文檔_dgv.DataSource = Nothing
        ' The image-database connection is prepared before the query, using the 圖片庫 value that
        ' Load sets.
        SQL_連線字串_圖片資料庫()
        SQL_工程系統管理.SQL_合約工程文檔控制表()
        da.Fill(ds1)
        文檔_dgv.DataSource = ds1.Tables(0)
        conn.Close()
    End Sub

    Private Sub Set_說明與紀錄()
        Dim ds1 As New DataSet, ds2 As New DataSet
        文檔說明1_tb.Text = "" : 文檔說明2_tb.Text = "" : 文檔說明3_tb.Text = ""
        SQL_連線字串_圖片資料庫()
        SQL_工程系統管理.SQL_合約工程文檔說明()
        da.Fill(ds1)
        conn.Close()
        ' Each description row fills the box of its language, and other languages are skipped. The
        ' boxes were cleared first, so a language with no row leaves its box empty.
        For Each 列 As DataRow In ds1.Tables(0).Rows
            Select Case 列("語言").ToString
                Case "繁體中文" : 文檔說明1_tb.Text = 列("文檔說明").ToString
                Case "English" : 文檔說明2_tb.Text = 列("文檔說明").ToString
                Case "Indonesian" : 文檔說明3_tb.Text = 列("文檔說明").ToString
            End Select
        Next
        SQL_工程系統管理.SQL_合約工程文檔操作紀錄()
        da.Fill(ds2)
        紀錄_dgv.DataSource = ds2.Tables(0)
        conn.Close()
    End Sub

    Private Sub 合約文件圖庫管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        SQL_跨介面共用.SQL_文件資料庫查詢()
        ' 圖片庫 changes only when a document database row exists. Otherwise it keeps its earlier
        ' value.
        If dr.Read() Then 圖片庫 = dr("工程文件資料庫").ToString
        conn.Close()
        SQL_連線字串_圖片資料庫()
        SQL_工程系統管理.SQL_檔案類型下拉清單()
        文檔類型_cb.Items.Clear()
        Do While dr.Read()
            文檔類型_cb.Items.Add(dr("文檔類型").ToString)
        Loop
        conn.Close()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        If 合約號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請輸入合約號!!", "Please enter the contract number!!"))
            Exit Sub
        End If
        Set_文檔清單()
    End Sub

    Private Sub 文檔_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 文檔_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        文件號_tb.Text = 文檔_dgv("文件號", e.RowIndex).Value.ToString
        版本_tb.Text = 文檔_dgv("版次", e.RowIndex).Value.ToString
        文檔類型_cb.Text = 文檔_dgv("文檔類型", e.RowIndex).Value.ToString
        檔案名稱_tb.Text = 文檔_dgv("檔案名稱", e.RowIndex).Value.ToString
        副檔名_tb.Text = 文檔_dgv("副檔名", e.RowIndex).Value.ToString
        Set_說明與紀錄()
    End Sub

    '新增文件取下一個文件號、版次 1；新增版本沿用所選文件號、版次加 1；檔案 (檔案名稱 & 副檔名) 須已上傳到 FTP 資料夾 AA(2)
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增文件_bt.Click, 新增版本_bt.Click
        ' A new version also needs a selected document, because its number is reused.
        If 合約號_tb.Text = "" Or 文檔類型_cb.Text = "" Or 檔案名稱_tb.Text = "" Or 副檔名_tb.Text = "" Or (sender Is 新增版本_bt And 文件號_tb.Text = "") Then
            MsgBox(If(系統語言 = "繁體中文", "合約號、文件 (新增版本時)、文檔類型、檔案名稱與副檔名都要填!!", "Contract, document (for a new version), type, file name and extension are required!!"))
            Exit Sub
        End If
        SQL_連線字串_圖片資料庫()
        If sender Is 新增文件_bt Then
            SQL_工程系統管理.SQL_合約工程文檔_文件號查詢()
            ' The last five characters of the newest 文件號 go through Val and then get one added.
            ' "DOC00041" gives "DOC00042", and no row gives "DOC00001". Non-numeric text gives Val
            ' 0, so the result is also "DOC00001".
            Dim 號 As Integer = If(dr.Read(), Val(Strings.Right(dr("文件號").ToString, 5)), 0) + 1
            conn.Close()
            文件號_tb.Text = "DOC" & 號.ToString("00000")
            版本_tb.Text = "1"
        Else
            ' The version is the newest 版次 plus one, so "3" gives "4", and no row gives "1".
            SQL_工程系統管理.SQL_合約工程文檔_版本號查詢()
            版本_tb.Text = CStr(If(dr.Read(), Val(dr("版次").ToString), 0) + 1)
            conn.Close()
        End If
        ' If the store fails, the handler stops before the control row, descriptions and log are
        ' written.
        Try
            SQL_工程系統管理.SQL_合約工程文檔_文檔入系統()
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        SQL_連線字串_圖片資料庫()
        SQL_工程系統管理.SQL_合約工程文檔控制表_新增()
        conn.Close()
        ' PA43 names the action that 說明與紀錄存檔 writes to the operation log.
        PA43 = If(sender Is 新增文件_bt, "新增文件", "新增版本")
        說明與紀錄存檔()
        Set_文檔清單()
        MsgBox(If(系統語言 = "繁體中文", "上傳完畢!!", "Upload complete!!"))
    End Sub

    Private Sub 修改存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改存檔_bt.Click
        If 文件號_tb.Text = "" Then
            MsgBox(If(系統語言 = "繁體中文", "請先選擇文件!!", "Please select a document first!!"))
            Exit Sub
        End If
        SQL_連線字串_圖片資料庫()
        SQL_工程系統管理.SQL_合約工程文檔控制表_修改1()
        conn.Close()
        PA43 = "修改"
        說明與紀錄存檔()
        Set_文檔清單()
        MsgBox(If(系統語言 = "繁體中文", "修改存檔完成!!", "Saved!!"))
    End Sub

    '三種語言的說明 (沒有就新增) 與操作紀錄 (PA43 動作)
    Private Sub 說明與紀錄存檔()
        SQL_工程系統管理.SQL_合約工程文檔_檔案說明檢查()
        ' The read result is kept before Close, because the reader is not used after the
        ' connection closes.
        Dim 已有 As Boolean = dr.Read()
        conn.Close()
        ' Existing descriptions are updated and missing ones are inserted, with one statement per
        ' language box.
        If 已有 Then
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明修改1() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明修改2() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明修改3() : conn.Close()
        Else
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明新增1() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明新增2() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔_檔案說明新增3() : conn.Close()
        End If
        SQL_工程系統管理.SQL_合約工程文檔操作紀錄_新增()
        conn.Close()
        ' Reloading shows the saved descriptions and the new log row.
        Set_說明與紀錄()
    End Sub

End Class
