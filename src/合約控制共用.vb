''' <summary>
''' Mono's DataGridView makes no column for a Byte() field (it skips every ICollection property) and
''' only text columns for others, so the picture columns of a list (HX空白圖片.圖片, 合約簽回圖庫.圖片)
''' would be missing. This binds 表 to 格 with each Byte() column turned into an Image column of the
''' same name and place, and builds the grid's columns itself (image, check box or text, as .NET
''' generates them) so every row gets a cell for each column.
''' </summary>
Module 合約控制共用
    Friend Sub 圖片清單綁定(ByVal 格 As DataGridView, ByVal 表 As DataTable)
        For Each 欄 As DataColumn In 表.Columns.Cast(Of DataColumn).ToList()
            If 欄.DataType Is GetType(Byte()) Then
                Dim 圖欄 As DataColumn = 表.Columns.Add(欄.ColumnName & "_圖", GetType(Image))
                For Each 列 As DataRow In 表.Rows
                    If Not IsDBNull(列(欄)) Then 列(圖欄) = Image.FromStream(New IO.MemoryStream(CType(列(欄), Byte())))
                Next
                Dim 位置 As Integer = 欄.Ordinal
                表.Columns.Remove(欄)
                圖欄.ColumnName = 欄.ColumnName
                圖欄.SetOrdinal(位置)
            End If
        Next
        表.AcceptChanges()
        格.DataSource = Nothing
        格.AutoGenerateColumns = False
        格.Columns.Clear()
        For Each 欄 As DataColumn In 表.Columns
            Dim 格欄 As DataGridViewColumn
            If 欄.DataType Is GetType(Image) Then
                格欄 = New DataGridViewImageColumn
            ElseIf 欄.DataType Is GetType(Boolean) Then
                格欄 = New DataGridViewCheckBoxColumn
            Else
                格欄 = New DataGridViewTextBoxColumn With {.ValueType = 欄.DataType}
            End If
            格欄.Name = 欄.ColumnName
            格欄.HeaderText = 欄.ColumnName
            格欄.DataPropertyName = 欄.ColumnName
            格.Columns.Add(格欄)
        Next
        格.DataSource = 表
    End Sub
End Module
