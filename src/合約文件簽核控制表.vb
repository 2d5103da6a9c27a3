''' <summary>
''' Which signed documents each contract has in the archive; a click on a stage column picks that
''' stage and 查閱文件 shows its pictures.
''' </summary>
Public Class 合約文件簽核控制表

    ''' <summary>
    ''' 注記欄 and 階段名 are parallel arrays: the column name at index n in 注記欄 maps to the stage name at
    ''' the same index in 階段名, so both must keep the same order and length.
    ''' </summary>
    Private ReadOnly 注記欄 As String() = {"報價簽回", "合約簽回", "請款簽回", "驗收簽回", "保固簽回", "其他文件"}
    Private ReadOnly 階段名 As String() = {"報價", "合約", "請款", "驗收", "保固", "其他"}

    Private Sub Set_清單()
        Dim ds1 As New DataSet
        簽核_dgv.DataSource = Nothing
        ' The keyword and an empty PA46 are assigned before SQL_合約清單_簽回存檔 runs and da fills the
        ' DataSet.
        PA = 關鍵字搜尋_tb.Text
        PA46 = ""
        SQL_業務系統管理.SQL_合約清單_簽回存檔()
        da.Fill(ds1)
        簽核_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        簽核_dgv.Columns("工程名稱_中").FillWeight = 250
        簽核_dgv.Columns("簽回檔圖庫").Visible = False
    End Sub

    Private Sub 合約文件簽核控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

    Private Sub 簽核_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 簽核_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 簽核_dgv("合約編號", e.RowIndex).Value.ToString
        圖片庫 = 簽核_dgv("簽回檔圖庫", e.RowIndex).Value.ToString
        ' The row header gives a column index of -1, and a column missing from 注記欄 makes IndexOf
        ' return -1; both clear 階段_tb. Clicking 合約簽回 gives 1, so 階段_tb shows 合約.
        Dim n As Integer = If(e.ColumnIndex < 0, -1, Array.IndexOf(注記欄, 簽核_dgv.Columns(e.ColumnIndex).Name))
        階段_tb.Text = If(n < 0, "", 階段名(n))
    End Sub

    Private Sub 查閱文件_bt_Click(sender As Object, e As EventArgs) Handles 查閱文件_bt.Click
        ' 階段_tb is empty after a click outside the stage columns, so only a click on a stage cell
        ' lets the dialog open.
        If 合約編號_tb.Text = "" Or 階段_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先點選合約的簽回階段!!")
            Else
                MsgBox("Please click a stage of a contract first!!")
            End If
            Exit Sub
        End If
        PA1 = 合約編號_tb.Text
        PA2 = 階段_tb.Text
        文件查閱視窗.ShowDialog()
    End Sub

End Class
