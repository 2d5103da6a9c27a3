''' <summary>
''' Mono's DataGridView makes no column for a Byte() (picture) field of its data source; .NET makes a
''' DataGridViewImageColumn. This adds that column at the field's own position after each binding,
''' so the code that reads Columns("Image") or a column index finds what it would on Windows.
''' </summary>
Friend Module Mono影像欄
    Friend Sub 補影像欄(ParamArray 清單 As DataGridView())
        For Each g In 清單
            AddHandler g.DataBindingComplete, AddressOf 綁定完成
            AddHandler g.CellFormatting, AddressOf 無圖
        Next
    End Sub

    ''' <summary>
    ''' A row without a picture holds DBNull. .NET paints such a cell empty; Mono hands DBNull to
    ''' ImageConverter, which throws on every paint of the row.
    ''' </summary>
    Private Sub 無圖(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If TypeOf e.Value Is DBNull AndAlso TypeOf CType(sender, DataGridView).Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
            e.Value = Nothing
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub 綁定完成(sender As Object, e As DataGridViewBindingCompleteEventArgs)
        Dim g = CType(sender, DataGridView)
        Dim 表 = TryCast(g.DataSource, DataTable)
        If 表 Is Nothing Then Exit Sub
        For Each c As DataColumn In 表.Columns
            If c.DataType IsNot GetType(Byte()) Then Continue For
            Dim 欄 = g.Columns(c.ColumnName)
            If 欄 IsNot Nothing AndAlso 欄.Index = c.Ordinal AndAlso TypeOf 欄 Is DataGridViewImageColumn Then Continue For
            If 欄 IsNot Nothing Then g.Columns.Remove(欄)
            g.Columns.Insert(Math.Min(c.Ordinal, g.Columns.Count), New DataGridViewImageColumn With {.Name = c.ColumnName, .DataPropertyName = c.ColumnName, .HeaderText = c.ColumnName})
        Next
    End Sub
End Module
