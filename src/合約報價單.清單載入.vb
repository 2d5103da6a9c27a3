' Loads data into the quotation form's grids and applies each grid's layout after binding. Every
' loader follows the same order: unbind the grid and clear its DataSet, set header and row
' options, call a shared query routine in SQL_業務系統管理 or SQL_跨介面共用, call da.Fill, bind Tables(0),
' close conn, then set column widths, visibility, formats and read-only flags by index or by name.
' Loading the control table rebuilds the 合約試算表頭 caption array and then calls Set_試算明細表, which
' shows as many dynamic columns as the control table has rows. The material list is split across
' Set_清單1, Set_DGV1載入前設定 and Set_DG1載入後設定, which must run in that order around the query call.
' Many columns are addressed by fixed position, so changing a query's column order changes which
' columns these methods hide, size and format.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the contract list from the search box, contract-number combo and period checkbox.
    ''' It then leaves column 0 and any column past index 38 visible, and shows three detail columns
    ''' only in enlarged mode.
    ''' </summary>
    Private Sub Set_合約清單()
        ' A new local DataSet is created on every call, so the Clear below has nothing to remove.
        ' The grid is unbound first so it drops the previous table's columns before rebinding.
        Dim ds As New DataSet
        合約_dgv.DataSource = Nothing
        ds.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False

        ' The three filter values are copied into shared fields immediately before the query
        ' routine is called, so they must be assigned first.
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        Call SQL_業務系統管理.SQL_合約清單_報價用()

        da.Fill(ds)
        合約_dgv.DataSource = ds.Tables(0)
        conn.Close()

        合約_dgv.Columns(0).FillWeight = 130
        合約_dgv.Columns("工程名稱_中").FillWeight = 280
        合約_dgv.Columns("簽回").FillWeight = 40
        合約_dgv.Columns("審核通過").FillWeight = 40
        合約_dgv.Columns("停止").FillWeight = 40

        ' Hides columns 1 through 38 by position; column 0 and any column at index 39 or above
        ' keep their default visibility. Width weights set above still apply when a column is
        ' shown again.
        For i = 1 To 38
            合約_dgv.Columns(i).Visible = False
        Next
        ' Database nulls in the 停止 and 簽回 columns are replaced with False, so those cells hold a
        ' boolean instead of DBNull. Rows that already hold a value are left alone.
        For i = 0 To 合約_dgv.Rows.Count - 1
            If IsDBNull(合約_dgv("停止", i).Value) Then 合約_dgv("停止", i).Value = False
            If IsDBNull(合約_dgv("簽回", i).Value) Then 合約_dgv("簽回", i).Value = False
        Next
        ' 放大 picks the wide layout. True shows the name, approval and stop columns that the loop
        ' above hid, and False keeps them hidden, so one method serves both sizes.
        If 放大 Then
            合約_dgv.Columns("工程名稱_中").Visible = True
            合約_dgv.Columns("審核通過").Visible = True
            合約_dgv.Columns("停止").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
            合約_dgv.Columns("審核通過").Visible = False
            合約_dgv.Columns("停止").Visible = False
        End If
        合約_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Loads the calculation control table, rebuilds the 合約試算表頭 captions from it, and then reloads
    ''' the detail grid, which reads this grid's row count to decide how many dynamic columns to
    ''' show.
    ''' </summary>
    Private Sub Set_合約試算控制表_查詢()
        Dim ds As New DataSet
        試算控制表_dgv.DataSource = Nothing
        ds.Clear()
        試算控制表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算控制表_dgv.ColumnHeadersHeight = 25
        試算控制表_dgv.AllowUserToAddRows = False


        Call SQL_業務系統管理.SQL_合約試算控制表_查詢()

        da.Fill(ds)
        試算控制表_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Every caption from index 0 to 40 first gets a numbered default such as "7.", so
        ' positions without a control row still have a caption after the previous load's names are
        ' replaced.
        For i = 0 To 40
            合約試算表頭(i) = CStr(i) & "."
        Next
        ' Caption i+1 takes control row i's 樓層/迴路 value, and index 0 keeps its default. Example:
        ' with three control rows, captions 1–3 are the three values and caption 4 stays "4.".
        If 試算控制表_dgv.Rows.Count > 0 Then
            For i = 0 To 試算控制表_dgv.Rows.Count - 1
                合約試算表頭(i + 1) = 試算控制表_dgv.Rows(i).Cells("樓層/迴路").Value.ToString
            Next
        End If
        ' Must run after the control grid is bound, because Set_試算明細表 uses 試算控制表_dgv.Rows.Count to
        ' decide column visibility.
        Call Set_試算明細表()
    End Sub
    ''' <summary>
    ''' Loads the detail calculation grid and fixes its layout. It shows one dynamic column per
    ''' control row, then rebuilds each row's 樓層/迴路 text from that row's A1–A8 cells.
    ''' </summary>
    Private Sub Set_試算明細表()

        Dim ds As New DataSet
        試算表_dgv.DataSource = Nothing
        ds.Clear()
        試算表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        試算表_dgv.ColumnHeadersHeight = 120
        試算表_dgv.AllowUserToAddRows = False
        試算表_dgv.RowTemplate.Height = 45

        Call SQL_業務系統管理.SQL_合約試算明細表_查詢()
        da.Fill(ds)
        試算表_dgv.DataSource = ds.Tables(0)
        conn.Close()

        試算表_dgv.Columns(0).Frozen = True
        試算表_dgv.Columns(1).Frozen = True '名稱
        試算表_dgv.Columns(2).Frozen = True '註記

        試算表_dgv.Columns(0).Visible = False
        ' Columns 45 to 54 are hidden by position, along with column 0. Columns 1 and 2 stay
        ' frozen, so the name and note remain in view while the dynamic columns scroll
        ' horizontally.
        For i = 45 To 54
            試算表_dgv.Columns(i).Visible = False
        Next
        試算表_dgv.Columns(1).Width = 100                                 '名稱
        試算表_dgv.Columns(2).Width = 150                                 '註記
        試算表_dgv.Columns(43).Width = 30                                  '不輸出              
        試算表_dgv.Columns(44).Width = 50                                  '合計      

        試算表_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter     'N
        試算表_dgv.Columns(44).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        試算表_dgv.Columns(44).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        試算表_dgv.Columns(44).DefaultCellStyle.Format = "#,##0"

        ' Edit-on-F2 is used only when direct input is off and the calculator option is on. Every
        ' other combination, including both on or both off, starts editing as soon as a cell is
        ' entered.
        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnF2
        Else
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        End If

        試算表_dgv.Columns(1).ReadOnly = True                            '合約分類1
        試算表_dgv.Columns(2).ReadOnly = True                            '品名
        試算表_dgv.Columns(44).ReadOnly = True                           '合計

        '規格1~8+B~Z

        For i = 3 To 42                                                  'LN
            試算表_dgv.Columns(i).Width = 80
            試算表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            試算表_dgv.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            試算表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0.0"
        Next

        ' Columns 3 to 42 are the dynamic columns, one per control row in order. Example: with 3
        ' control rows, columns 3–5 are shown and 6–42 are hidden; with no control rows, all 40
        ' are hidden.
        Select Case 試算控制表_dgv.Rows.Count
            Case 0                                                       '若控制表數=0，隱藏所有動態欄位(A~Z)
                For i = 3 To 42
                    試算表_dgv.Columns(i).Visible = False
                Next
            Case Is > 0                                                  '若控制表數>0，顯示部分試算列表欄
                For i = 3 To 試算控制表_dgv.Rows.Count + 2               '顯示A~
                    試算表_dgv.Columns(i).Visible = True
                Next
                For i = 試算控制表_dgv.Rows.Count + 3 To 42              '隱藏Z~
                    試算表_dgv.Columns(i).Visible = False
                Next
        End Select
        ' The spec-library header is queried only for the first row and whenever 規格庫抬頭指定 differs
        ' from the previous row's value. Consecutive rows with the same value reuse AAA1–AAA8, so
        ' the number of lookups depends on how the detail rows are ordered. If a lookup finds no
        ' record, AAA1–AAA8 are left empty rather than kept from the last successful lookup.
        For i = 0 To 試算表_dgv.Rows.Count - 1
            If i = 0 Then
                PA3 = 試算表_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                If dr.Read = True Then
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
                If 試算表_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 試算表_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 試算表_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    If dr.Read = True Then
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
            Dim 規格1 As String, 規格2 As String, 規格3 As String, 規格4 As String
            Dim 規格5 As String, 規格6 As String, 規格7 As String, 規格8 As String
            ' With 詳細資料3 checked, each non-empty A cell becomes its header text, "=", then the
            ' cell value; unchecked, only the values are used. Parts are joined with "、" in
            ' A1-to-A8 order. Example: A1="10" and A3="5" with headers "W" and "L" give
            ' "W=10、L=5", or "10、5" when unchecked.
            If 詳細資料3_ch.Checked = True Then
                If 試算表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                    規格1 = AAA1 & "=" & 試算表_dgv.Rows(i).Cells("A1").Value.ToString
                    物料規格 = 規格1
                End If
                If 試算表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    規格2 = AAA2 & "=" & 試算表_dgv.Rows(i).Cells("A2").Value
                    ' The first non-empty part starts the string and each later part is prefixed
                    ' with "、", so blank cells never leave a doubled or leading separator. A1
                    ' needs no such check because nothing comes before it.
                    If 物料規格 = "" Then
                        物料規格 = 規格2
                    Else
                        物料規格 = 物料規格 & "、" & 規格2
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    規格3 = AAA3 & "=" & 試算表_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格3
                    Else
                        物料規格 = 物料規格 & "、" & 規格3
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    規格4 = AAA4 & "=" & 試算表_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格4
                    Else
                        物料規格 = 物料規格 & "、" & 規格4
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    規格5 = AAA5 & "=" & 試算表_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格5
                    Else
                        物料規格 = 物料規格 & "、" & 規格5
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    規格6 = AAA6 & "=" & 試算表_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格6
                    Else
                        物料規格 = 物料規格 & "、" & 規格6
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    規格7 = AAA7 & "=" & 試算表_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格7
                    Else
                        物料規格 = 物料規格 & "、" & 規格7
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    規格8 = AAA8 & "=" & 試算表_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格8
                    Else
                        物料規格 = 物料規格 & "、" & 規格8
                    End If
                End If
            Else
                ' Same joining rules as the checked branch, but without header text, so the result
                ' here depends only on the row's own cells.
                If 試算表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                    規格1 = 試算表_dgv.Rows(i).Cells("A1").Value.ToString
                    物料規格 = 規格1
                End If
                If 試算表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    規格2 = 試算表_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格2
                    Else
                        物料規格 = 物料規格 & "、" & 規格2
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    規格3 = 試算表_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格3
                    Else
                        物料規格 = 物料規格 & "、" & 規格3
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    規格4 = 試算表_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格4
                    Else
                        物料規格 = 物料規格 & "、" & 規格4
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    規格5 = 試算表_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格5
                    Else
                        物料規格 = 物料規格 & "、" & 規格5
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    規格6 = 試算表_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格6
                    Else
                        物料規格 = 物料規格 & "、" & 規格6
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    規格7 = 試算表_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格7
                    Else
                        物料規格 = 物料規格 & "、" & 規格7
                    End If
                End If
                If 試算表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    規格8 = 試算表_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格8
                    Else
                        物料規格 = 物料規格 & "、" & 規格8
                    End If
                End If
            End If
            試算表_dgv.Rows(i).Cells("樓層/迴路").Value = 物料規格
        Next
    End Sub
    ''' <summary>
    ''' Loads the language table into 語言_dgv through the form-level ds13, which is cleared and
    ''' refilled on each call rather than replaced.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds13.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        Call SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds13)
        語言_dgv.DataSource = ds13.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Reloads the language table and copies the material list's unit caption into 表頭(16). If
    ''' several rows name that control, the last one wins; if none does, 表頭(16) keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Call Set_語言()
        conn.Close()
        For i = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv("控件", i).Value.ToString = "物料清單_dgv_單位" Then
                表頭(16) = 語言_dgv("內容", i).Value.ToString
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prepares the material-list grid before the query and opens the ERP connection at the end, so
    ''' it must run before the query routine in Set_清單1.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        物料清單_dgv.DataSource = Nothing
        ds4.Clear()
        物料清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料清單_dgv.ColumnHeadersHeight = 25
        物料清單_dgv.AllowUserToAddRows = False 'New row
        ' Row height changes only when exactly one spacing box is checked: large gives 65, medium
        ' 45 and small 25. Any other combination leaves the previous template height.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            物料清單_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            物料清單_dgv.RowTemplate.Height = 25
        End If
        Call ConnOpen_ERP()
    End Sub
    ''' <summary>
    ''' The group code goes into PA1 first. Setup, the query routine and the post-load step then run
    ''' in this fixed order, and the grid is filled only in Set_DG1載入後設定.
    ''' </summary>
    Private Sub Set_清單1()
        PA1 = 群組碼_tb.Text
        Call Set_DGV1載入前設定()
        Call SQL_業務系統管理.SQL_合約試算分表_物料清單一()
        Call Set_DG1載入後設定()
    End Sub
    ''' <summary>
    ''' Finishes the material list: it calls CmdSet_For_DGV before da.Fill, binds the result, and
    ''' then applies the layout. Columns 0, 3 and 4 are hidden, and columns 0 to 2 are read-only.
    ''' </summary>
    Private Sub Set_DG1載入後設定()
        Call CmdSet_For_DGV()

        da.Fill(ds4)

        物料清單_dgv.DataSource = ds4.Tables(0)
        conn.Close()  '這行勿刪否則顯示列數會不正常

        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns(1).FillWeight = 80                         'N
        物料清單_dgv.Columns(2).FillWeight = 175                        'N
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        物料清單_dgv.Columns(5).FillWeight = 45                         'N


        物料清單_dgv.Columns(0).ReadOnly = True                         '流水號
        物料清單_dgv.Columns(1).ReadOnly = True                         '物料編號
        物料清單_dgv.Columns(2).ReadOnly = True                         '圖號

        ' Column 0 is overwritten with a 1-based sequence in display order (the first row gets 1,
        ' the tenth gets 10), replacing whatever the query returned there.
        For i = 0 To 物料清單_dgv.Rows.Count - 1
            物料清單_dgv(0, i).Value = i + 1
        Next
        ' In normal mode column 6 is shown and its images are scaled with Zoom. The DirectCast
        ' requires 圖檔 to already be a DataGridViewImageColumn and throws otherwise. In
        ' low-bandwidth mode column 6 is hidden only when the table has exactly seven columns.
        If 低網速模式 = False Then
            物料清單_dgv.Columns(6).FillWeight = 50
            物料清單_dgv.Columns(6).Visible = True
            Dim col As DataGridViewImageColumn = DirectCast(物料清單_dgv.Columns("圖檔"), DataGridViewImageColumn) '轉型為 DataGridViewImageColumn 類型
            col.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 物料清單_dgv.Columns.Count = 7 Then
                物料清單_dgv.Columns(6).Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the first-period contract detail into its own grid and ds7. The four Set_合約明細 methods
    ''' are identical apart from grid and DataSet, and all four call the same parameterless query
    ''' routine. Columns 2 and 5 are read-only, and other cells start editing when selected.
    ''' </summary>
    Private Sub Set_合約明細1()
        第1期_dgv.DataSource = Nothing
        ds7.Clear()
        第1期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第1期_dgv.ColumnHeadersHeight = 25
        第1期_dgv.AllowUserToAddRows = False 'New row

        Call SQL_業務系統管理.SQL_合約明細讀取()

        da.Fill(ds7)

        第1期_dgv.DataSource = ds7.Tables(0)
        conn.Close()  '這行勿刪否則顯示列數會不正常

        第1期_dgv.Columns(0).Visible = False
        第1期_dgv.Columns(1).Visible = False
        第1期_dgv.Columns(2).FillWeight = 20                         'N
        第1期_dgv.Columns(3).FillWeight = 140                        'N
        第1期_dgv.Columns(4).FillWeight = 20                        'N
        第1期_dgv.Columns(5).FillWeight = 50                        'N

        第1期_dgv.Columns(2).ReadOnly = True                         '期數
        第1期_dgv.Columns(5).ReadOnly = True                         '合計

        第1期_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        第1期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第1期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第1期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第1期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第1期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第1期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Same steps as Set_合約明細1, applied to the second-period grid with ds8. A layout change made in
    ''' one of the four methods has to be repeated in the others to keep them alike.
    ''' </summary>
    Private Sub Set_合約明細2()
        第2期_dgv.DataSource = Nothing
        ds8.Clear()
        第2期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第2期_dgv.ColumnHeadersHeight = 25
        第2期_dgv.AllowUserToAddRows = False 'New row

        Call SQL_業務系統管理.SQL_合約明細讀取()

        da.Fill(ds8)

        第2期_dgv.DataSource = ds8.Tables(0)
        conn.Close()  '這行勿刪否則顯示列數會不正常

        第2期_dgv.Columns(0).Visible = False
        第2期_dgv.Columns(1).Visible = False
        第2期_dgv.Columns(2).FillWeight = 20                         'N
        第2期_dgv.Columns(3).FillWeight = 140                        'N
        第2期_dgv.Columns(4).FillWeight = 20                        'N
        第2期_dgv.Columns(5).FillWeight = 50                        'N

        第2期_dgv.Columns(2).ReadOnly = True                         '期數
        第2期_dgv.Columns(5).ReadOnly = True                         '合計
        第2期_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        第2期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第2期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第2期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第2期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第2期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第2期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Same steps as Set_合約明細1, applied to the third-period grid with ds9.
    ''' </summary>
    Private Sub Set_合約明細3()
        第3期_dgv.DataSource = Nothing
        ds9.Clear()
        第3期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第3期_dgv.ColumnHeadersHeight = 25
        第3期_dgv.AllowUserToAddRows = False 'New row

        Call SQL_業務系統管理.SQL_合約明細讀取()

        da.Fill(ds9)

        第3期_dgv.DataSource = ds9.Tables(0)
        conn.Close()  '這行勿刪否則顯示列數會不正常

        第3期_dgv.Columns(0).Visible = False
        第3期_dgv.Columns(1).Visible = False
        第3期_dgv.Columns(2).FillWeight = 20                         'N
        第3期_dgv.Columns(3).FillWeight = 140                        'N
        第3期_dgv.Columns(4).FillWeight = 20                        'N
        第3期_dgv.Columns(5).FillWeight = 50                         'N

        第3期_dgv.Columns(2).ReadOnly = True                         '期數
        第3期_dgv.Columns(5).ReadOnly = True                         '合計
        第3期_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        第3期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第3期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第3期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第3期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第3期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第3期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
    ''' <summary>
    ''' Same steps as Set_合約明細1, applied to the fourth-period grid with ds10.
    ''' </summary>
    Private Sub Set_合約明細4()
        第4期_dgv.DataSource = Nothing
        ds10.Clear()
        第4期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第4期_dgv.ColumnHeadersHeight = 25
        第4期_dgv.AllowUserToAddRows = False 'New row

        Call SQL_業務系統管理.SQL_合約明細讀取()

        da.Fill(ds10)

        第4期_dgv.DataSource = ds10.Tables(0)
        conn.Close()  '這行勿刪否則顯示列數會不正常

        第4期_dgv.Columns(0).Visible = False
        第4期_dgv.Columns(1).Visible = False
        第4期_dgv.Columns(2).FillWeight = 20                         'N
        第4期_dgv.Columns(3).FillWeight = 140                        'N
        第4期_dgv.Columns(4).FillWeight = 20                        'N
        第4期_dgv.Columns(5).FillWeight = 50                         'N

        第4期_dgv.Columns(2).ReadOnly = True                         '期數
        第4期_dgv.Columns(5).ReadOnly = True                         '合計


        第4期_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        第4期_dgv.Columns(2).DefaultCellStyle.Format = "#,##0"
        第4期_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        第4期_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        第4期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第4期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第4期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub
End Class
