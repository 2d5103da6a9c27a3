''' <summary>
''' Suppliers (我的資料庫.dbo.供應商資料表): list and search, pick one into the fields, add, edit or delete
''' it, and give it a category (its 供應商 column holds the category code, shown in 供應商簡稱_tb).
''' </summary>
Partial Public Class 供應商管理
    Inherits System.Windows.Forms.Form

    Private Sub 清單()
        Dim ds As New DataSet
        清單_dgv.DataSource = Nothing
        ' The search text reaches the SQL_ routine through PA, and that routine prepares the
        ' shared da filled below.
        PA = 搜尋_tb.Text
        SQL_請採購系統管理.SQL_建築物料供應商資料管理_清單()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 類別_cb_下拉表單資料載入()
        SQL_請採購系統管理.SQL_供應商類別_下拉清單()
        類別_cb.Items.Clear()
        ' Items are cleared and refilled on each call, so returning from category management shows
        ' the current categories.
        While dr.Read
            類別_cb.Items.Add(dr("類別").ToString)
        End While
        conn.Close()
    End Sub

    Private Sub 供應商管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' The list's headings are its columns' own names.
        Dim 名稱 As String() = {"流水碼", "類別", "公司名", "公司地址", "公司電話1", "公司電話2", "公司電話3", "公司傳真1", "公司傳真2", "公司傳真3", "聯繫人1", "聯繫人2", "聯繫人3"}
        ' 表頭(49) to 表頭(61) get default names only where still empty, so headings set elsewhere are
        ' kept.
        For i As Integer = 0 To 名稱.Length - 1
            If 表頭(49 + i) = "" Then 表頭(49 + i) = 名稱(i)
        Next
        供應商編號_tb.Enabled = False
        供應商簡稱_tb.Enabled = False
        類別_cb_下拉表單資料載入()
        清單()
    End Sub

    ''' <summary>
    ''' Mouse or key activity on this form zeroes timeNow and switches Timer1 off and on, restarting
    ''' its interval.
    ''' </summary>
    Private Sub 登入閒置控制(sender As Object, e As EventArgs) Handles Me.MouseMove, Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        清單()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 清單_dgv.Rows(e.RowIndex)
        ' Array position i matches grid column i, so the grid needs 23 columns; position 1 is
        ' Nothing because the category goes to 類別_cb instead.
        Dim 欄位 As TextBox() = {供應商編號_tb, Nothing, 公司名_tb, 地址_tb, 電話1_tb, 電話2_tb, 電話3_tb, 傳真1_tb, 傳真2_tb, 傳真3_tb,
                               聯繫人1_tb, 聯繫人2_tb, 聯繫人3_tb, 職稱1_tb, 職稱2_tb, 職稱3_tb, 聯繫電話1_tb, 聯繫電話2_tb, 聯繫電話3_tb,
                               信箱1_tb, 信箱2_tb, 信箱3_tb, 供應商簡稱_tb}
        For i As Integer = 0 To 欄位.Length - 1
            If 欄位(i) IsNot Nothing Then 欄位(i).Text = 列.Cells(i).Value.ToString
        Next
        類別_cb.Text = 列.Cells(1).Value.ToString
    End Sub

    ''' <summary>The chosen category's code goes into 供應商簡稱_tb, the field saved as 供應商.</summary>
    Private Sub 類別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 類別_cb.SelectedIndexChanged
        ' PA20 carries the category name to the query; with no matching row 供應商簡稱_tb keeps its
        ' previous code.
        PA20 = 類別_cb.Text
        SQL_請採購系統管理.SQL_供應商類別管理_查詢()
        If dr.Read Then 供應商簡稱_tb.Text = dr("編碼").ToString
        conn.Close()
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        SQL_請採購系統管理.SQL_建築物料供應商資料管理_最後一筆資料()
        ' The new number is S plus the last 流水碼's digits plus one, four wide: S0041 gives S0042,
        ' and an empty table starts at S0001.
        Dim 末號 As String = If(dr.Read, dr("流水碼").ToString, "S0000")
        conn.Close()
        供應商編號_tb.Text = "S" & Format(Val(Mid(末號, 2)) + 1, "0000")
        SQL_請採購系統管理.SQL_供應商資料表_新增()
        conn.Close()
        清單()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 供應商編號_tb.Text = "" Then MsgBox("No Data Selected") : Exit Sub
        SQL_請採購系統管理.SQL_供應商資料表_修改()
        conn.Close()
        清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 供應商編號_tb.Text = "" Then MsgBox("No Data Selected") : Exit Sub
        If MsgBox("Delete?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_請採購系統管理.SQL_供應商資料表_刪除()
        ' After a delete the number box is cleared, so edit and delete refuse until another row is
        ' picked.
        conn.Close()
        供應商編號_tb.Text = ""
        清單()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until category management closes, then the categories and the supplier
    ''' list reload with its changes.
    ''' </summary>
    Private Sub 類別管理_bt_Click(sender As Object, e As EventArgs) Handles 類別管理_bt.Click
        供應商類別管理.ShowDialog()
        類別_cb_下拉表單資料載入()
        清單()
    End Sub
End Class
