''' <summary>
''' Shows two lists: engineering picture databases and engineering document databases, each with a
''' name and an availability flag. Clicking a row copies its name and flag into that list's edit
''' fields. Each save button looks the name up, updates the flag if it is found or inserts it
''' otherwise, closes the shared connection, and reloads both lists. Both halves work the same way
''' but use separate datasets, grids and queries.
''' </summary>
Public Class 系統通用變數管理
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private Sub Set_清單()
        SQL_系統設定.SQL_工程圖片資料庫管理查詢()
        載入清單(圖片_dgv, ds)
        SQL_系統設定.SQL_工程文件資料庫管理查詢()
        載入清單(文件_dgv, ds1)
    End Sub
    Private Sub 系統通用變數管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Set_清單()
    End Sub
    Private Sub 圖片_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖片資料庫名稱_tb.Text = 圖片_dgv.Item("工程圖片資料庫", e.RowIndex).Value.ToString
        是否可用_ch.Checked = CBool(圖片_dgv.Item("是否可用", e.RowIndex).Value)
    End Sub
    Private Sub 文件_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 文件_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        文件資料庫名稱_tb.Text = 文件_dgv.Item("工程文件資料庫", e.RowIndex).Value.ToString
        是否可用1_ch.Checked = CBool(文件_dgv.Item("是否可用", e.RowIndex).Value)
    End Sub
    '名稱已在清單就修改是否可用，否則新增
    Private Sub 圖片存檔_bt_Click(sender As Object, e As EventArgs) Handles 圖片存檔_bt.Click
        ' Only an empty name is rejected; a name made only of spaces is accepted.
        If 圖片資料庫名稱_tb.Text = "" Then
            MsgBox("資料庫名稱不能為空白")
            Exit Sub
        End If
        SQL_工程系統管理.SQL_工程圖片資料庫管理查詢1()
        ' A single Read shows whether the lookup found the name, and that decides the branch.
        Dim 已有 As Boolean = dr.Read
        If 已有 Then SQL_工程系統管理.SQL_工程圖片資料庫管理查詢修改() Else SQL_工程系統管理.SQL_工程圖片資料庫管理查詢新增()
        ' One Close covers both the lookup and the insert or update.
        conn.Close()
        Set_清單()
        MsgBox("存檔完成")
    End Sub
    Private Sub 文件存檔_bt_Click(sender As Object, e As EventArgs) Handles 文件存檔_bt.Click
        If 文件資料庫名稱_tb.Text = "" Then
            MsgBox("資料庫名稱不能為空白")
            Exit Sub
        End If
        SQL_工程系統管理.SQL_工程文件資料庫管理查詢1()
        Dim 已有 As Boolean = dr.Read
        If 已有 Then SQL_工程系統管理.SQL_工程文件資料庫管理查詢修改() Else SQL_工程系統管理.SQL_工程文件資料庫管理查詢新增()
        conn.Close()
        Set_清單()
        MsgBox("存檔完成")
    End Sub
End Class
