Partial Public Class 機台零件BOM表

    ''' <summary>
    ''' Set_grid7, Set_grid8 and Set_grid9 size the part lists that TextBox1, TextBox7 and TextBox8
    ''' fill into DataGridView7, DataGridView8 and DataGridView9, as 機構件零件BOM表 does for its
    ''' DataGridView7. The indexes follow the BOM line SELECT: 機構碼 (0) and 品牌 (8) are hidden.
    ''' </summary>
    Private Sub Set_grid7()
        格式_零件清單(DataGridView7)
    End Sub

    Private Sub Set_grid8()
        格式_零件清單(DataGridView8)
    End Sub

    Private Sub Set_grid9()
        格式_零件清單(DataGridView9)
    End Sub

    ''' <summary>
    ''' Columns: 機構碼, 零件流水碼, 科目, 品名, 數量, 型號及備註, 成本, 幣別, 品牌. A grid that was not bound
    ''' (the fill failed before DataSource was set) has fewer columns and is left as it is.
    ''' </summary>
    Private Sub 格式_零件清單(清單 As DataGridView)
        If 清單.Columns.Count < 9 Then Exit Sub
        清單.Columns(0).Visible = False
        清單.Columns(1).Width = 80
        清單.Columns(2).Width = 80
        清單.Columns(3).Width = 250
        清單.Columns(4).Width = 70
        清單.Columns(5).Width = 120
        清單.Columns(6).Width = 60
        清單.Columns(7).Width = 50
        清單.Columns(8).Visible = False
    End Sub

End Class
