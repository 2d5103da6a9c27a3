' Loads database query results into four numbered material grids, the 未指定表頭_dgv grid and a
' language grid. Each loader follows the same sequence: unbind the grid, set header and row
' sizing, run a query routine, fill a DataSet through the shared adapter da, bind its first table,
' then close the shared connection conn. The four numbered loaders pass the header text box
' through the shared field PA, which is set just before the query routine and emptied just after
' it. After binding, columns are addressed by position, so the query's column order decides the
' grid layout.
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    Private Sub 物料資訊控制表1()
        ' A fresh DataSet per call starts with no tables, so Tables(0) is the first table this
        ' call's Fill creates.
        Dim 物料資料庫資料集 = New DataSet
        物料資訊1_dgv.DataSource = Nothing
        物料資料庫資料集.Clear()
        物料資訊1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料資訊1_dgv.ColumnHeadersHeight = 25
        物料資訊1_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        ' Row height follows whichever single spacing box is ticked: small gives 25, medium 40 and
        ' large 55. If none or more than one is ticked, no branch matches and RowTemplate.Height
        ' keeps its previous value. It is set before binding because the bound rows are created
        ' from the template.
        If 小間距2_ch.Checked = False And 中間距2_ch.Checked = False And 大間距2_ch.Checked = True Then
            物料資訊1_dgv.RowTemplate.Height = 55
        ElseIf 小間距2_ch.Checked = False And 中間距2_ch.Checked = True And 大間距2_ch.Checked = False Then
            物料資訊1_dgv.RowTemplate.Height = 40
        ElseIf 小間距2_ch.Checked = True And 中間距2_ch.Checked = False And 大間距2_ch.Checked = False Then
            物料資訊1_dgv.RowTemplate.Height = 25
        End If
        ' PA is assigned only around the query routine call and reset to empty right after it, so
        ' this form's header text is not left in PA for later callers.
        PA = 規格庫抬頭指定_tb.Text
        SQL_物料資料庫_物料資訊控制表()
        PA = ""
        ' Fill depends on da as the query routine just left it, so this order must be kept.
        da.Fill(物料資料庫資料集)
        物料資訊1_dgv.DataSource = 物料資料庫資料集.Tables(0)
        ' Once the table is bound, the grid works from the in-memory DataSet. Columns are then
        ' reached by index up to 7, so the query must return at least eight columns or this method
        ' throws. With columns 0, 5 and 6 hidden, the visible weights are 80+166+60+60+60 = 426.
        ' In fill mode, column 2 therefore takes 166/426, about 39% of the width.
        conn.Close()
        物料資訊1_dgv.Columns(0).Visible = False '流水號隱藏
        '基本欄位-----------------------------------
        物料資訊1_dgv.Columns(1).FillWeight = 80
        物料資訊1_dgv.Columns(2).FillWeight = 166
        物料資訊1_dgv.Columns(3).FillWeight = 60
        物料資訊1_dgv.Columns(4).FillWeight = 60
        物料資訊1_dgv.Columns(7).FillWeight = 60
        '隱藏欄位-----------------------------------
        物料資訊1_dgv.Columns(5).Visible = False
        物料資訊1_dgv.Columns(6).Visible = False
        '--------------------------------------------
        物料資訊1_dgv.Columns(0).ReadOnly = True '流水號 停止編輯
        物料資訊1_dgv.Columns(1).ReadOnly = True '型號 停止編輯
        物料資訊1_dgv.Columns(2).ReadOnly = True '商品說明 停止編輯
        物料資訊1_dgv.Columns(3).ReadOnly = True '文字
        物料資訊1_dgv.Columns(4).ReadOnly = True '文字
        物料資訊1_dgv.Columns(5).ReadOnly = True '照片
        ' The column named "Image" is cast to an image column and set to Zoom, so photos scale to
        ' fit the cell while keeping their proportions. This step fails if the table has no column
        ' by that name or if that column is not an image column.
        Dim 照片 As DataGridViewImageColumn '圖檔置中
        照片 = 物料資訊1_dgv.Columns("Image")
        照片.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Same steps as the first loader, for the second grid, driven by the spacing boxes numbered 3.
    ''' </summary>
    Private Sub 物料資訊控制表2()
        Dim 物料資料庫資料集 = New DataSet
        物料資訊2_dgv.DataSource = Nothing
        物料資料庫資料集.Clear()
        物料資訊2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料資訊2_dgv.ColumnHeadersHeight = 25
        物料資訊2_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        If 小間距3_ch.Checked = False And 中間距3_ch.Checked = False And 大間距3_ch.Checked = True Then
            物料資訊2_dgv.RowTemplate.Height = 55
        ElseIf 小間距3_ch.Checked = False And 中間距3_ch.Checked = True And 大間距3_ch.Checked = False Then
            物料資訊2_dgv.RowTemplate.Height = 40
        ElseIf 小間距3_ch.Checked = True And 中間距3_ch.Checked = False And 大間距3_ch.Checked = False Then
            物料資訊2_dgv.RowTemplate.Height = 25
        End If
        PA = 規格庫抬頭指定_tb.Text
        SQL_物料資料庫_物料資訊控制表()
        PA = ""
        da.Fill(物料資料庫資料集)
        物料資訊2_dgv.DataSource = 物料資料庫資料集.Tables(0)
        conn.Close()
        物料資訊2_dgv.Columns(0).Visible = False '流水號隱藏
        '基本欄位-----------------------------------
        物料資訊2_dgv.Columns(1).FillWeight = 80
        物料資訊2_dgv.Columns(2).FillWeight = 166
        物料資訊2_dgv.Columns(3).FillWeight = 60
        物料資訊2_dgv.Columns(4).FillWeight = 60
        物料資訊2_dgv.Columns(7).FillWeight = 60
        '隱藏欄位-----------------------------------
        物料資訊2_dgv.Columns(5).Visible = False
        物料資訊2_dgv.Columns(6).Visible = False
        '--------------------------------------------
        物料資訊2_dgv.Columns(0).ReadOnly = True '流水號 停止編輯
        物料資訊2_dgv.Columns(1).ReadOnly = True '型號 停止編輯
        物料資訊2_dgv.Columns(2).ReadOnly = True '商品說明 停止編輯
        物料資訊2_dgv.Columns(3).ReadOnly = True '文字
        物料資訊2_dgv.Columns(4).ReadOnly = True '文字
        物料資訊2_dgv.Columns(5).ReadOnly = True '照片
        Dim 照片 As DataGridViewImageColumn '圖檔置中
        照片 = 物料資訊2_dgv.Columns("Image")
        照片.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Unlike grids 1 and 2, this grid keeps columns 5 and 6 visible, with weights 40 and 80. The
    ''' visible weights then total 546, so column 2 gets 166/546, about 30% of the fill width.
    ''' </summary>
    Private Sub 物料資訊控制表3()
        Dim 物料資料庫資料集 = New DataSet
        物料資訊3_dgv.DataSource = Nothing
        物料資料庫資料集.Clear()
        物料資訊3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料資訊3_dgv.ColumnHeadersHeight = 25
        物料資訊3_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        If 小間距4_ch.Checked = False And 中間距4_ch.Checked = False And 大間距4_ch.Checked = True Then
            物料資訊3_dgv.RowTemplate.Height = 55
        ElseIf 小間距4_ch.Checked = False And 中間距4_ch.Checked = True And 大間距4_ch.Checked = False Then
            物料資訊3_dgv.RowTemplate.Height = 40
        ElseIf 小間距4_ch.Checked = True And 中間距4_ch.Checked = False And 大間距4_ch.Checked = False Then
            物料資訊3_dgv.RowTemplate.Height = 25
        End If
        PA = 規格庫抬頭指定_tb.Text
        SQL_物料資料庫_物料資訊控制表()
        PA = ""
        da.Fill(物料資料庫資料集)
        物料資訊3_dgv.DataSource = 物料資料庫資料集.Tables(0)
        conn.Close()
        物料資訊3_dgv.Columns(0).Visible = False '流水號隱藏
        '基本欄位-----------------------------------
        物料資訊3_dgv.Columns(1).FillWeight = 80
        物料資訊3_dgv.Columns(2).FillWeight = 166
        物料資訊3_dgv.Columns(3).FillWeight = 60
        物料資訊3_dgv.Columns(4).FillWeight = 60
        物料資訊3_dgv.Columns(7).FillWeight = 60
        物料資訊3_dgv.Columns(5).FillWeight = 40
        物料資訊3_dgv.Columns(6).FillWeight = 80
        '--------------------------------------------
        物料資訊3_dgv.Columns(0).ReadOnly = True '流水號 停止編輯
        物料資訊3_dgv.Columns(1).ReadOnly = True '型號 停止編輯
        物料資訊3_dgv.Columns(2).ReadOnly = True '商品說明 停止編輯
        物料資訊3_dgv.Columns(3).ReadOnly = True '文字
        物料資訊3_dgv.Columns(4).ReadOnly = True '文字
        物料資訊3_dgv.Columns(5).ReadOnly = True '照片
        Dim 照片 As DataGridViewImageColumn '圖檔置中
        照片 = 物料資訊3_dgv.Columns("Image")
        照片.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Same layout as the third grid, using the spacing boxes numbered 5.
    ''' </summary>
    Private Sub 物料資訊控制表4()
        Dim 物料資料庫資料集 = New DataSet
        物料資訊4_dgv.DataSource = Nothing
        物料資料庫資料集.Clear()
        物料資訊4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料資訊4_dgv.ColumnHeadersHeight = 25
        物料資訊4_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        If 小間距5_ch.Checked = False And 中間距5_ch.Checked = False And 大間距5_ch.Checked = True Then
            物料資訊4_dgv.RowTemplate.Height = 55
        ElseIf 小間距5_ch.Checked = False And 中間距5_ch.Checked = True And 大間距5_ch.Checked = False Then
            物料資訊4_dgv.RowTemplate.Height = 40
        ElseIf 小間距5_ch.Checked = True And 中間距5_ch.Checked = False And 大間距5_ch.Checked = False Then
            物料資訊4_dgv.RowTemplate.Height = 25
        End If
        PA = 規格庫抬頭指定_tb.Text
        SQL_物料資料庫_物料資訊控制表()
        PA = ""
        da.Fill(物料資料庫資料集)
        物料資訊4_dgv.DataSource = 物料資料庫資料集.Tables(0)
        conn.Close()
        物料資訊4_dgv.Columns(0).Visible = False '流水號隱藏
        '基本欄位-----------------------------------
        物料資訊4_dgv.Columns(1).FillWeight = 80
        物料資訊4_dgv.Columns(2).FillWeight = 166
        物料資訊4_dgv.Columns(3).FillWeight = 60
        物料資訊4_dgv.Columns(4).FillWeight = 60
        物料資訊4_dgv.Columns(7).FillWeight = 60
        物料資訊4_dgv.Columns(5).FillWeight = 40
        物料資訊4_dgv.Columns(6).FillWeight = 80
        '--------------------------------------------
        物料資訊4_dgv.Columns(0).ReadOnly = True '流水號 停止編輯
        物料資訊4_dgv.Columns(1).ReadOnly = True '型號 停止編輯
        物料資訊4_dgv.Columns(2).ReadOnly = True '商品說明 停止編輯
        物料資訊4_dgv.Columns(3).ReadOnly = True '文字
        物料資訊4_dgv.Columns(4).ReadOnly = True '文字
        物料資訊4_dgv.Columns(5).ReadOnly = True '照片
        Dim 照片 As DataGridViewImageColumn '圖檔置中
        照片 = 物料資訊4_dgv.Columns("Image")
        照片.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Uses its own query routine and a fixed row height of 25, and does not set PA. The table
    ''' needs at least five columns; columns 3 and 4 are hidden. Weights 150, 150 and 450 give
    ''' column 2 450/750, or 60% of the width.
    ''' </summary>
    Private Sub Set_物料資訊控制表未新增()
        Dim 物料資料庫資料集 = New DataSet
        未指定表頭_dgv.DataSource = Nothing
        物料資料庫資料集.Clear()
        未指定表頭_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未指定表頭_dgv.ColumnHeadersHeight = 25
        未指定表頭_dgv.RowTemplate.Height = 25
        未指定表頭_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        SQL_物料資料庫_物料資訊控制表未新增()
        da.Fill(物料資料庫資料集)
        未指定表頭_dgv.DataSource = 物料資料庫資料集.Tables(0)
        conn.Close()
        '基本欄位-----------------------------------
        未指定表頭_dgv.Columns(0).FillWeight = 150
        未指定表頭_dgv.Columns(1).FillWeight = 150
        未指定表頭_dgv.Columns(2).FillWeight = 450
        '隱藏欄位-----------------------------------
        未指定表頭_dgv.Columns(3).Visible = False
        未指定表頭_dgv.Columns(4).Visible = False
        '--------------------------------------------
        未指定表頭_dgv.Columns(0).ReadOnly = True '流水號 停止編輯
        未指定表頭_dgv.Columns(1).ReadOnly = True '型號 停止編輯
        未指定表頭_dgv.Columns(2).ReadOnly = True '商品說明 停止編輯
    End Sub
    ''' <summary>
    ''' Reuses the form-level DataSet ds12 instead of creating a new one per call.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Clearing ds12 before Fill stops rows from an earlier load from being appended again to
        ' the same table.
        ds12.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False '停止最後一列出現空白行
        SQL_系統語言導入()
        da.Fill(ds12)
        語言_dgv.DataSource = ds12.Tables(0)
        conn.Close()

    End Sub
End Class
