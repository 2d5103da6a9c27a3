' Loads the requisition form's two grids, its dropdown lists and a language table from the
' database. Each loader first calls a SQL_ helper that prepares the shared adapter da or reader
' dr. It then fills a DataSet or reads dr row by row, and closes the shared conn. The helper call
' must therefore come before Fill or Read, and conn is closed before the next query starts. Both
' grid loaders choose row height from three spacing checkboxes and show or hide an image column
' depending on 低網速模式. Set_請購單清單 also rewrites column 表頭(13) of every row into one combined
' specification string.
Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    '主畫面報表1
    Private Sub Set_請購單清單()
        ' A new DataSet is made on each call, so rows from an earlier load are not merged into the
        ' new result.
        Dim ds As New DataSet
        請購明細_dgv.DataSource() = Nothing
        ds.Clear()
        請購明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細_dgv.ColumnHeadersHeight = 30
        請購明細_dgv.AllowUserToAddRows = False
        請購明細_dgv.RowTemplate.Height = 35
        ' Row height starts at 35 and changes only when exactly one spacing box is checked: large
        ' gives 75, medium 45, small 25. Any other combination, such as none or two boxes, keeps
        ' 35.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            請購明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            請購明細_dgv.RowTemplate.Height = 25
        End If
        ' The helper sets up da for the requisition list query; Fill below is what actually runs
        ' it and puts the result in ds.Tables(0).
        SQL_請採購系統管理.SQL_建築物料請購單申請_請購單清單()
        da.Fill(ds)
        請購明細_dgv.DataSource() = ds.Tables(0)
        ' The column settings after this use fixed positions, so they depend on the query's column
        ' order: 0 and 8 through 19 are hidden, and 20 is the optional image column.
        conn.Close()
        請購明細_dgv.Columns(0).Visible = False
        請購明細_dgv.Columns(1).FillWeight = 70
        請購明細_dgv.Columns(2).FillWeight = 200
        請購明細_dgv.Columns(3).FillWeight = 200
        請購明細_dgv.Columns(4).FillWeight = 80
        請購明細_dgv.Columns(5).FillWeight = 70
        請購明細_dgv.Columns(6).FillWeight = 100
        請購明細_dgv.Columns(7).FillWeight = 100
        請購明細_dgv.Columns(8).Visible = False
        請購明細_dgv.Columns(9).Visible = False
        請購明細_dgv.Columns(10).Visible = False
        請購明細_dgv.Columns(11).Visible = False
        請購明細_dgv.Columns(12).Visible = False
        請購明細_dgv.Columns(13).Visible = False
        請購明細_dgv.Columns(14).Visible = False
        請購明細_dgv.Columns(15).Visible = False
        請購明細_dgv.Columns(16).Visible = False
        請購明細_dgv.Columns(17).Visible = False
        請購明細_dgv.Columns(18).Visible = False
        請購明細_dgv.Columns(19).Visible = False
        ' In normal mode column 20 is shown and the "圖檔" column is cast to an image column. The
        ' cast only succeeds if the grid generated an image column for that field. Zoom scales
        ' each picture to fit its cell while keeping its proportions.
        If 低網速模式 = False Then
            請購明細_dgv.Columns(20).FillWeight = 80
            請購明細_dgv.Columns(20).Visible = True
            Dim img1 As DataGridViewImageColumn = CType(請購明細_dgv.Columns("圖檔"), DataGridViewImageColumn)
            img1.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' In low-speed mode column 20 is hidden only when the grid has exactly 21 columns;
            ' with any other count no column is touched.
            If 請購明細_dgv.Columns.Count = 21 Then
                請購明細_dgv.Columns(20).Visible = False
            End If
        End If
        請購明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        請購明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        請購明細_dgv.Columns(1).ReadOnly = True
        請購明細_dgv.Columns(2).ReadOnly = True
        請購明細_dgv.Columns(3).ReadOnly = True
        請購明細_dgv.Columns(6).ReadOnly = True
        請購明細_dgv.Columns(7).ReadOnly = True
        Dim i As Integer
        ' Each row gets a combined specification string. The header labels AAA1 to AAA8 are
        ' reloaded only on the first row or when 規格庫抬頭指定 differs from the previous row's. For
        ' example, header values X, X, Y cost two header queries, not three.
        For i = 0 To 請購明細_dgv.Rows.Count - 1
            If i = 0 Then
                ' PA3 is the shared parameter that SQL_規格庫抬頭讀取 uses to pick the header set.
                PA3 = CStr(請購明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value)
                SQL_跨介面共用.SQL_規格庫抬頭讀取()
                ' If the header query returns no row, AAA1 to AAA8 keep whatever values they held
                ' before.
                If dr.Read Then
                    AAA1 = dr("A1")
                    AAA2 = dr("A2")
                    AAA3 = dr("A3")
                    AAA4 = dr("A4")
                    AAA5 = dr("A5")
                    AAA6 = dr("A6")
                    AAA7 = dr("A7")
                    AAA8 = dr("A8")
                End If
                conn.Close()
            Else
                ' Values are compared as strings, so a database null reads as "" here and differs
                ' from any non-empty header name.
                If 請購明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 請購明細_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = CStr(請購明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value)
                    SQL_跨介面共用.SQL_規格庫抬頭讀取()
                    If dr.Read Then
                        AAA1 = dr("A1")
                        AAA2 = dr("A2")
                        AAA3 = dr("A3")
                        AAA4 = dr("A4")
                        AAA5 = dr("A5")
                        AAA6 = dr("A6")
                        AAA7 = dr("A7")
                        AAA8 = dr("A8")
                    End If
                    conn.Close()
                End If
            End If
            物料規格 = ""
            ' With the detail box checked, each non-empty part is written as "label=value".
            ' Otherwise only the values are used. Parts are joined with "、". Example: AAA1 "L",
            ' AAA3 "C", first part "10", A2 empty, A3 "red" gives "L=10、C=red" in detail mode and
            ' "10、red" otherwise.
            If 詳細資料2_ch.Checked = True Then
                Dim B1 As String
                Dim B2 As String
                Dim B3 As String
                Dim B4 As String
                Dim B5 As String
                Dim B6 As String
                Dim B7 As String
                Dim B8 As String
                ' The first part is read from column 表頭(13), the same cell the finished string is
                ' written back to after the row. That cell therefore ends up holding the whole
                ' combined text. Running this again on an already rebuilt grid would nest the
                ' earlier text.
                If 請購明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    B1 = AAA1 & "=" & 請購明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = B1
                End If
                If 請購明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    B2 = AAA2 & "=" & 請購明細_dgv.Rows(i).Cells("A2").Value
                    ' Empty parts are skipped and the separator is added only when something
                    ' precedes it. This prevents a leading "、" or doubled separators when early
                    ' parts are blank.
                    If 物料規格 = "" Then
                        物料規格 = B2
                    Else
                        物料規格 = 物料規格 & "、" & B2
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    B3 = AAA3 & "=" & 請購明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = B3
                    Else
                        物料規格 = 物料規格 & "、" & B3
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    B4 = AAA4 & "=" & 請購明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = B4
                    Else
                        物料規格 = 物料規格 & "、" & B4
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    B5 = AAA5 & "=" & 請購明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = B5
                    Else
                        物料規格 = 物料規格 & "、" & B5
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    B6 = AAA6 & "=" & 請購明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = B6
                    Else
                        物料規格 = 物料規格 & "、" & B6
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    B7 = AAA7 & "=" & 請購明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = B7
                    Else
                        物料規格 = 物料規格 & "、" & B7
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    B8 = AAA8 & "=" & 請購明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = B8
                    Else
                        物料規格 = 物料規格 & "、" & B8
                    End If
                End If
            Else
                Dim B1 As String
                Dim B2 As String
                Dim B3 As String
                Dim B4 As String
                Dim B5 As String
                Dim B6 As String
                Dim B7 As String
                Dim B8 As String
                ' This is the same assembly as the detail branch but without label prefixes, so
                ' the text holds only the non-empty values in order A1 to A8.
                If 請購明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    B1 = 請購明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = B1
                End If
                If 請購明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    B2 = CStr(請購明細_dgv.Rows(i).Cells("A2").Value)
                    If 物料規格 = "" Then
                        物料規格 = B2
                    Else
                        物料規格 = 物料規格 & "、" & B2
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    B3 = CStr(請購明細_dgv.Rows(i).Cells("A3").Value)
                    If 物料規格 = "" Then
                        物料規格 = B3
                    Else
                        物料規格 = 物料規格 & "、" & B3
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    B4 = CStr(請購明細_dgv.Rows(i).Cells("A4").Value)
                    If 物料規格 = "" Then
                        物料規格 = B4
                    Else
                        物料規格 = 物料規格 & "、" & B4
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    B5 = CStr(請購明細_dgv.Rows(i).Cells("A5").Value)
                    If 物料規格 = "" Then
                        物料規格 = B5
                    Else
                        物料規格 = 物料規格 & "、" & B5
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    B6 = CStr(請購明細_dgv.Rows(i).Cells("A6").Value)
                    If 物料規格 = "" Then
                        物料規格 = B6
                    Else
                        物料規格 = 物料規格 & "、" & B6
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    B7 = CStr(請購明細_dgv.Rows(i).Cells("A7").Value)
                    If 物料規格 = "" Then
                        物料規格 = B7
                    Else
                        物料規格 = 物料規格 & "、" & B7
                    End If
                End If
                If 請購明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    B8 = CStr(請購明細_dgv.Rows(i).Cells("A8").Value)
                    If 物料規格 = "" Then
                        物料規格 = B8
                    Else
                        物料規格 = 物料規格 & "、" & B8
                    End If
                End If
            End If
            請購明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next
    End Sub
    Private Sub Set_清單1()
        ' PA1 is taken from the group code box before the query runs, so the material list follows
        ' the code currently typed.
        PA1 = 群組碼_tb.Text
        Dim ds As New DataSet
        物料清單_dgv.DataSource() = Nothing
        ds.Clear()
        物料清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料清單_dgv.ColumnHeadersHeight = 25
        物料清單_dgv.AllowUserToAddRows = False
        ' This uses its own spacing boxes. The large setting gives 65 here, and any combination
        ' other than exactly one box leaves the template height unchanged.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            物料清單_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 25
        End If
        ' The order matters: open the ERP connection, let the helper set the query, bind the
        ' command to da with CmdSet_For_DGV, and only then Fill.
        ConnOpen_ERP()
        SQL_跨介面共用.SQL_建築物料請購單申請_物料清單一()
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource() = ds.Tables(0)
        conn.Close()
        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns(1).FillWeight = 80
        物料清單_dgv.Columns(2).FillWeight = 175
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        物料清單_dgv.Columns(5).FillWeight = 45
        物料清單_dgv.Columns(0).ReadOnly = True
        物料清單_dgv.Columns(1).ReadOnly = True
        物料清單_dgv.Columns(2).ReadOnly = True
        Dim i As Integer
        ' Column 0 is overwritten with a 1-based sequence number, so three rows show 1, 2, 3
        ' regardless of what the query returned there.
        For i = 0 To 物料清單_dgv.Rows.Count - 1
            物料清單_dgv(0, i).Value = i + 1
        Next
        If 低網速模式 = False Then
            物料清單_dgv.Columns(6).FillWeight = 50
            物料清單_dgv.Columns(6).Visible = True
            Dim img1 As DataGridViewImageColumn = CType(物料清單_dgv.Columns("圖檔"), DataGridViewImageColumn)
            img1.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' This is the same rule as the requisition grid: column 6 is hidden in low-speed mode
            ' only when exactly 7 columns exist.
            If 物料清單_dgv.Columns.Count = 7 Then
                物料清單_dgv.Columns(6).Visible = False
            End If
        End If
    End Sub
    '下拉表單資料載入區----------------------------------------------------------------

    '群組碼下拉清單
    Private Sub 群組碼_cb_語轉_下拉表單資料載入()
        ' The helper prepares dr. Items are cleared before reading, so reloading never duplicates
        ' entries, and an empty result leaves the list empty.
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()

        新群組1_cb.Items.Clear()


        While dr.Read
            新群組1_cb.Items.Add(dr("群組"))
        End While
        conn.Close()
    End Sub
    '指定倉庫載入
    Private Sub 指定倉庫_cb_下拉表單資料載入()
        ' Adds one warehouse name per returned row, in the order the reader returns them.
        SQL_跨介面共用.SQL_倉名_下拉清單()

        指定倉庫_cb.Items.Clear()
        While dr.Read
            指定倉庫_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub
    Private Sub 群組編碼_cb_下拉表單資料載入()
        ' Follows the same pattern for group codes: clear, read every row into the list, then
        ' close the shared connection.
        SQL_跨介面共用.SQL_群組碼_下拉清單()

        群組編碼_cb.Items.Clear()
        While dr.Read
            群組編碼_cb.Items.Add(dr("群組碼"))
        End While
        conn.Close()
    End Sub
    Private Sub 物料原則一_cb_下拉表單資料載入()
        ' Fills the first material rule list. Its selected text later drives the second rule list.
        SQL_跨介面共用.SQL_料號原則前二_下拉清單()

        物料原則一_cb.Items.Clear()
        While dr.Read
            物料原則一_cb.Items.Add(dr("原則前二"))
        End While
        conn.Close()
    End Sub
    '對應原則一的原則二下拉表單資料
    Private Sub 物料原則二_cb_下拉表單資料載入()
        ' PA9 must be set from the first rule's text before the query. This loader has to be
        ' called again whenever the first rule changes, or the second list stays stale.
        PA9 = 物料原則一_cb.Text
        SQL_跨介面共用.SQL_料號原則中段_下拉清單()

        物料原則二_cb.Items.Clear()
        While dr.Read
            物料原則二_cb.Items.Add(dr("原則中段"))
        End While
        conn.Close()
    End Sub
    '語言導入
    Private Sub Set_語言()
        語言_dgv.DataSource() = Nothing
        ' ds8 is a shared field that is reused, not recreated. The grid is unbound first and the
        ' set is cleared, so refilling replaces the old language rows instead of appending to
        ' them.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        ' The language rows land in ds8.Tables(0), which becomes the grid's data source after the
        ' fill.
        da.Fill(ds8)
        語言_dgv.DataSource() = ds8.Tables(0)
        conn.Close()
    End Sub
End Class
