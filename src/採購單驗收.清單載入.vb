' Loads and formats the receiving form's grids and drop-down lists from the database through state
' shared with the rest of the program. Each loader sets shared query parameters such as PA20 or
' PA1 and calls a routine in SQL_請採購系統管理 or SQL_跨介面共用. It then reads the shared adapter da or
' reader dr and closes the shared conn, so these loaders must run one at a time. Set_清單 also
' rewrites each detail row's spec cell into one joined string, using header labels looked up per
' spec template. 存檔備註 writes a remark back for every row of 未入庫_dgv and then reloads the detail
' grid through Set_清單.
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebinds 入庫明細_dgv to a fresh DataSet on every call, so the spec cell rewritten by the loop
    ''' below starts from the raw query value each time.
    ''' </summary>
    Private Sub Set_清單()

        Dim ds As New DataSet
        入庫明細_dgv.DataSource = Nothing
        ds.Clear()
        入庫明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        入庫明細_dgv.ColumnHeadersHeight = 25
        入庫明細_dgv.AllowUserToAddRows = False
        ' RowTemplate only affects rows created afterwards, so the height is chosen before
        ' binding. Large gives 65, medium 45 and small 25, and only when exactly one box is
        ' checked; any other combination leaves the previous template height in place.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            入庫明細_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            入庫明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            入庫明細_dgv.RowTemplate.Height = 25
        End If
        ' PA20 is the shared parameter read by the query routine, so it must be set before that
        ' routine prepares da.
        PA20 = 指定入庫單號1_tb.Text
        SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_入庫明細()
        da.Fill(ds)
        入庫明細_dgv.DataSource = ds.Tables(0)
        ' Fill leaves an already open connection open, so conn is closed explicitly here. The
        ' column indexes used below follow the query's column order, and they break if that order
        ' changes.
        conn.Close()
        入庫明細_dgv.Columns(0).FillWeight = 100
        入庫明細_dgv.Columns(2).FillWeight = 250
        入庫明細_dgv.Columns(3).FillWeight = 250
        入庫明細_dgv.Columns(4).FillWeight = 100
        入庫明細_dgv.Columns(5).FillWeight = 100
        入庫明細_dgv.Columns(6).FillWeight = 90
        入庫明細_dgv.Columns(7).FillWeight = 150
        入庫明細_dgv.Columns(8).Visible = False
        入庫明細_dgv.Columns(9).Visible = False
        入庫明細_dgv.Columns(10).Visible = False
        入庫明細_dgv.Columns("A2").Visible = False
        入庫明細_dgv.Columns("A3").Visible = False
        入庫明細_dgv.Columns("A4").Visible = False
        入庫明細_dgv.Columns("A5").Visible = False
        入庫明細_dgv.Columns("A6").Visible = False
        入庫明細_dgv.Columns("A7").Visible = False
        入庫明細_dgv.Columns("A8").Visible = False
        入庫明細_dgv.Columns("規格庫編號").Visible = False
        入庫明細_dgv.Columns("規格庫抬頭指定").Visible = False
        入庫明細_dgv.Columns("群組碼1").Visible = False
        入庫明細_dgv.Columns("群組碼1").Visible = False
        入庫明細_dgv.Columns(4).DefaultCellStyle.Format = "#,##0"
        入庫明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        入庫明細_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        入庫明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        入庫明細_dgv.Columns(2).ReadOnly = True
        入庫明細_dgv.Columns(3).ReadOnly = True
        入庫明細_dgv.Columns(4).ReadOnly = True
        入庫明細_dgv.Columns(5).ReadOnly = True
        入庫明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        ' Outside low-speed mode the image column at index 21 is shown and scaled to fit its cell.
        ' In low-speed mode it is hidden when it exists.
        If 低網速模式 = False Then
            入庫明細_dgv.Columns(21).FillWeight = 80
            入庫明細_dgv.Columns(21).Visible = True
            Dim cov As DataGridViewImageColumn
            ' The implicit cast needs 圖檔 to have been generated as an image column, which the grid
            ' does for binary data; a different column type would throw here.
            cov = 入庫明細_dgv.Columns("圖檔")
            cov.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' The count check keeps index 21 from being accessed when the low-speed query returns
            ' fewer columns.
            If 入庫明細_dgv.Columns.Count = 22 Then
                入庫明細_dgv.Columns(21).Visible = False
            End If
        End If

        ' Header labels AAA1 to AAA8 are cached across consecutive rows that share the same
        ' 規格庫抬頭指定 value, and they are queried again only when that value changes from the previous
        ' row. For example, keys X, X, Y, X cause three lookups, so grouping rows by key keeps
        ' lookups low.
        For i = 0 To 入庫明細_dgv.Rows.Count - 1
            If i = 0 Then
                ' Labels are cleared before each lookup, so a template with no header row leaves
                ' them empty rather than reusing the previous template's labels.
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                PA3 = 入庫明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                SQL_跨介面共用.SQL_規格庫抬頭讀取()
                ' Only the first matching header row is read. With no match, detailed mode
                ' produces entries such as "=value".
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
                ' Values are compared as strings, which also lets a DBNull key compare without
                ' throwing.
                If 入庫明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 入庫明細_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    PA3 = 入庫明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value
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
            Dim A1 As String
            Dim A2 As String
            Dim A3 As String
            Dim A4 As String
            Dim A5 As String
            Dim A6 As String
            Dim A7 As String
            Dim A8 As String
            ' In detailed mode each non-empty field becomes "label=value"; otherwise only the
            ' value is kept. Fields are joined with "、" in order, and empty ones are skipped. For
            ' example, with labels L1 and L3, first field "10" and A3 "5", and A2 empty, the
            ' result is "L1=10、L3=5".
            If 詳細資料2_ch.Checked = True Then
                ' The first spec field is read from column 表頭(13), not from a column named A1, and
                ' it is paired with label AAA1.
                If 入庫明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    A1 = AAA1 & "=" & 入庫明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = A1
                End If
                If 入庫明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 & "=" & 入庫明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & "、" & A2
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 & "=" & 入庫明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & "、" & A3
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 & "=" & 入庫明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & "、" & A4
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 & "=" & 入庫明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & "、" & A5
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    A6 = AAA6 & "=" & 入庫明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 & "、" & A6
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    A7 = AAA7 & "=" & 入庫明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 & "、" & A7
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    A8 = AAA8 & "=" & 入庫明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = A8
                    Else
                        物料規格 = 物料規格 & "、" & A8
                    End If
                End If
            Else
                ' Plain mode has the same skipping and joining rules, without labels; the same
                ' example gives "10、5".
                If 入庫明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    A1 = 入庫明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = A1
                End If
                If 入庫明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    A2 = 入庫明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 & "、" & A2
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    A3 = 入庫明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 & "、" & A3
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    A4 = 入庫明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 & "、" & A4
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    A5 = 入庫明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 & "、" & A5
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    A6 = 入庫明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 & "、" & A6
                    End If
                End If
                If 入庫明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    A7 = 入庫明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 & "、" & A7
                    End If
                End If
                ' After this last field, the joined string is written into the 表頭(13) cell. The
                ' raw first-field value is then gone from the grid until the next reload.
                If 入庫明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    A8 = 入庫明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = A8
                    Else
                        物料規格 = 物料規格 & "、" & A8
                    End If
                End If
            End If
            入庫明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next

    End Sub
    ''' <summary>
    ''' Loads the receipt-request grid with a fixed row height of 25, and sets no parameters itself.
    ''' </summary>
    Private Sub Set_清單1()
        Dim ds1 As New DataSet
        入庫申請_dgv.DataSource = Nothing
        ds1.Clear()
        入庫申請_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        入庫申請_dgv.ColumnHeadersHeight = 25
        入庫申請_dgv.AllowUserToAddRows = False
        入庫申請_dgv.RowTemplate.Height = 25
        SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_入庫申請()
        da.Fill(ds1)
        入庫申請_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        入庫申請_dgv.Columns(0).FillWeight = 200
        入庫申請_dgv.Columns(1).FillWeight = 107
    End Sub
    ''' <summary>
    ''' Loads the grid of requests without a material number. Columns 1–6 and 9 stay bound but
    ''' hidden, so other code can still read them by index.
    ''' </summary>
    Private Sub Set_清單4()
        Dim ds4 As New DataSet
        無料明細_dgv.DataSource = Nothing
        ds4.Clear()
        無料明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        無料明細_dgv.ColumnHeadersHeight = 25
        無料明細_dgv.AllowUserToAddRows = False
        無料明細_dgv.RowTemplate.Height = 25
        SQL_請採購系統管理.SQL_入庫申請無料號()
        da.Fill(ds4)
        無料明細_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        無料明細_dgv.Columns(1).Visible = False
        無料明細_dgv.Columns(2).Visible = False
        無料明細_dgv.Columns(3).Visible = False
        無料明細_dgv.Columns(4).Visible = False
        無料明細_dgv.Columns(5).Visible = False
        無料明細_dgv.Columns(6).Visible = False
        無料明細_dgv.Columns(9).Visible = False
        無料明細_dgv.Columns(0).FillWeight = 50
    End Sub
    ''' <summary>
    ''' Loads the material list filtered by the group code typed or selected in 群組編碼_cb, passed
    ''' through PA1.
    ''' </summary>
    Private Sub Set_清單5()
        PA1 = 群組編碼_cb.Text
        Dim ds As New DataSet
        物料清單_dgv.DataSource = Nothing
        ds.Clear()
        物料清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料清單_dgv.ColumnHeadersHeight = 25
        物料清單_dgv.AllowUserToAddRows = False

        ' This loader opens the connection and applies the command to the adapter itself, in this
        ' order, before Fill runs.
        ConnOpen()
        SQL_請採購系統管理.SQL_物料清單一()
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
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
        ' The hidden first column is overwritten with 1-based row numbers after binding.
        For i = 0 To 物料清單_dgv.Rows.Count - 1
            物料清單_dgv.Item(0, i).Value = i + 1
        Next
    End Sub
    ''' <summary>
    ''' The list is cleared before reading, so repeated calls do not duplicate entries. The reader
    ''' is drained fully before conn is closed.
    ''' </summary>
    Private Sub 倉名_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_倉名_下拉清單()
        倉名_cb.Items.Clear()
        While dr.Read
            倉名_cb.Items.Add(dr("倉名"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Fills the supplier drop-down with company names in the order the query returns them,
    ''' replacing any earlier items.
    ''' </summary>
    Private Sub Sub廠商_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_供應商資料表_公司名_下拉用()
        廠商_cb.Items.Clear()
        While dr.Read
            廠商_cb.Items.Add(dr("公司名"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Fills the group-code drop-down used as the filter source for Set_清單5.
    ''' </summary>
    Private Sub 群組編碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        群組編碼_cb.Items.Clear()
        While dr.Read
            群組編碼_cb.Items.Add(dr("群組碼"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Saves the remark for each pending row and then refreshes the detail grid so it shows the
    ''' saved state.
    ''' </summary>
    Private Sub 存檔備註()
        ' The date-format conversion runs before any row is written, so the shared date values the
        ' update uses are already converted.
        Set_日期格式轉換()
        PA5 = 採購單號_tb.Text
        ' 資料數 is set to the row count on each pass, and the shared progress routine advances the
        ' main window's progress bar once per row.
        For i = 0 To 未入庫_dgv.Rows.Count - 1
            資料數 = 未入庫_dgv.Rows.Count
            MyMoule.進度條()
            PA6 = 未入庫_dgv.Rows(i).Cells(表頭(14)).Value
            ' PA5 is replaced on each row by the 表頭(18) cell, so the order-number textbox value
            ' only remains when the grid has no rows.
            PA5 = 未入庫_dgv.Rows(i).Cells(表頭(18)).Value
            PA4 = 未入庫_dgv.Rows(i).Cells("請購單號").Value
            PA10 = 未入庫_dgv.Rows(i).Cells("項次").Value
            ' Each row issues its own update and closes the connection afterwards. A failure
            ' partway leaves the earlier rows already saved.
            SQL_請採購系統管理.SQL_採購單明細表_修改備註()
            conn.Close()
        Next

        ' The detail grid is reloaded after all updates.
        Set_清單()

        ' The progress bar and 最終數 are reset after the refresh, ready for the next run.
        My.Forms.TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' Uses the shared DataSet ds8 instead of a local one, so Clear is needed to keep rows from
    ''' piling up across repeated loads.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub
End Class
