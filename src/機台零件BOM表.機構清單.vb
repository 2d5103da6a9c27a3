' Fills two grids from 機台成本紀錄表 by substring match on a combo box's text. Each method unbinds its
' grid, clears its dataset, opens the connection, builds SQL1, fills through da after
' CmdSet_For_DGV, binds Tables(0) and closes.
Partial Public Class 機台零件BOM表
    Inherits System.Windows.Forms.Form

    Private Sub 機構科目清單()
        ' The dataset is cleared before filling so rows from earlier calls do not pile up.
        DataGridView4.DataSource = Nothing : ds3.Clear()
        DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView4.ColumnHeadersHeight = 25
        DataGridView4.AllowUserToAddRows = False
        Call ConnOpen()
        ' Single quotes are doubled so the text stays inside the literal. GROUP BY returns one row
        ' per distinct combination.
        SQL1 = "SELECT 品牌, 供應商, 科目, 類型 FROM 機台成本紀錄表 WHERE (科目 LIKE N'%" & ComboBox3.Text.Replace("'", "''") & "%') GROUP BY   品牌, 供應商, 科目, 類型 ORDER BY 類型"
        Call CmdSet_For_DGV()
        da.Fill(ds3)
        DataGridView4.DataSource = ds3.Tables(0)
        conn.Close()
        ' Column formatting is skipped while the placeholder is selected.
        If ComboBox3.Text <> "-請選擇-" Then Call Set_grid4()

    End Sub

    Private Sub 機構名稱清單()
        DataGridView5.DataSource = Nothing : ds4.Clear()
        Call CmdSet_Clear()
        DataGridView5.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView5.ColumnHeadersHeight = 25
        DataGridView5.AllowUserToAddRows = False
        Call ConnOpen()
        SQL1 = "SELECT 流水碼, 供應商, 品名 FROM 機台成本紀錄表 WHERE (類型 LIKE N'%" & ComboBox4.Text.Replace("'", "''") & "%') ORDER BY 流水碼"
        Call CmdSet_For_DGV()
        da.Fill(ds4)
        DataGridView5.DataSource = ds4.Tables(0)
        conn.Close()
        Call Set_grid5()
    End Sub

End Class
