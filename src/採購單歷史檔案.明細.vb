' Loads the purchase order detail grid on this form and rewrites each row for display. Set_清單 lays
' out the grid, binds it to the first table of a freshly filled dataset, and then walks every row
' once. In that pass it assigns a running two-digit item number and builds one spec text per row
' from column 表頭(13) and columns A2 to A8, optionally prefixed with labels looked up per 規格庫抬頭指定
' value. It relies on form-level state (AAA1 to AAA8, PA3, 新項次, NUM1, 物料規格, conn, da, dr) and ends
' by calling 總金額計算 and then Set_清單_1.
Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private Sub Set_清單()

        ' A new DataSet is made on every call, so rows from an earlier load can never mix into
        ' this one.
        Dim ds_Grid As New DataSet

        明細_dgv.DataSource = Nothing '初始表單
        ds_Grid.Clear()

        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        ' Row height is set only when exactly one of the three spacing boxes is checked, e.g. only
        ' 中間距1_ch gives 45; with none or several checked, RowTemplate.Height keeps its previous
        ' value.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 25
        End If

        ' Runs right before the fill, and the grid then binds to whatever first table the fill
        ' produces.
        SQL_請採購系統管理.SQL_建築物料採購單一覽表_明細()

        da.Fill(ds_Grid)
        明細_dgv.DataSource = ds_Grid.Tables(0)
        ' The connection is closed before the row loop, which opens its own lookups through
        ' SQL_規格庫抬頭讀取.
        conn.Close()

        明細_dgv.Columns(0).Visible = False

        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 80
        明細_dgv.Columns(3).FillWeight = 250
        明細_dgv.Columns(4).FillWeight = 245
        明細_dgv.Columns(5).FillWeight = 80
        明細_dgv.Columns(6).FillWeight = 80
        明細_dgv.Columns(7).FillWeight = 80
        明細_dgv.Columns(8).FillWeight = 80
        明細_dgv.Columns(9).Visible = False
        明細_dgv.Columns(10).Visible = False
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).Visible = False
        明細_dgv.Columns(14).Visible = False
        明細_dgv.Columns(15).Visible = False
        明細_dgv.Columns(16).Visible = False
        明細_dgv.Columns(17).Visible = False
        明細_dgv.Columns(18).Visible = False
        明細_dgv.Columns(19).Visible = False
        明細_dgv.Columns(20).Visible = False
        明細_dgv.Columns(21).Visible = False
        明細_dgv.Columns(22).Visible = False
        明細_dgv.Columns(23).Visible = False
        明細_dgv.Columns(24).Visible = False
        明細_dgv.Columns(25).FillWeight = 80

        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中
        明細_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中
        明細_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter '水平置中

        ' In normal mode the "Image" column must exist, because it is shown and then cast.
        If 低網速模式 = False Then
            明細_dgv.Columns("Image").FillWeight = 80
            明細_dgv.Columns("Image").Visible = True
            ' CType throws an InvalidCastException unless the column really is a
            ' DataGridViewImageColumn.
            Dim Image1 As DataGridViewImageColumn = CType(明細_dgv.Columns("Image"), DataGridViewImageColumn)
            Image1.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' In low-speed mode the Image column is hidden only when the grid has exactly 27
            ' columns; with any other count it is left as bound.
            If 明細_dgv.Columns.Count = 27 Then
                明細_dgv.Columns("Image").Visible = False
            End If
        End If

        新項次 = "00"

        ' AllowUserToAddRows was set False above, so this count contains only data rows and no
        ' blank new-row placeholder.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            ' 新項次 starts at "00" and is parsed and incremented once per row: "00" gives 1, then
            ' "01"; "09" gives 10, then "10".
            NUM1 = CInt(Double.Parse(新項次) + 1)

            ' Zero padding applies only below 10, so the 100th row gets "100", three digits.
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = CStr(NUM1)
            End If
            明細_dgv.Rows(i).Cells(表頭(11)).Value = 新項次


            ' The first row always looks up labels; later rows look up again only when 規格庫抬頭指定
            ' differs from the previous row, so adjacent rows with the same value reuse AAA1 to
            ' AAA8 and a value that reappears later triggers a new lookup.
            If i = 0 Then
                ' Labels are cleared first so that when dr.Read finds no row they stay empty
                ' rather than keeping the previous group's labels.
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                ' PA3 must be set before the call on the next line.
                PA3 = 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                SQL_規格庫抬頭讀取()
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
                ' Closed after each lookup so the next group's lookup can run.
                conn.Close()

            Else
                ' The comparison is done on the string form of both cell values.
                If 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 明細_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    PA3 = 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    SQL_規格庫抬頭讀取()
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
            ' When checked, each non-empty part is written as label=value, e.g. with AAA1 = "L1"
            ' and a cell value of 30 the part is "L1=30". Unchecked, only the raw values are
            ' joined.
            If 詳細資料2_ch.Checked = True Then
                ' The result is written back into this same 表頭(13) cell at the end of the row,
                ' replacing the raw value. Each call refills from the query, so a later call
                ' starts again from raw values.
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim 規格庫 As String = AAA1 & "=" & 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = 規格庫
                End If
                ' Each of A2 to A8 is appended only when non-empty, joined with "、". The empty
                ' check avoids a leading separator when earlier parts were blank, e.g. empty
                ' 表頭(13), A2 = "5" and A3 = "7" give "5、7".
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_1 As String = AAA2 & "=" & 明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA2_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_1 As String = AAA3 & "=" & 明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA3_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_1 As String = AAA4 & "=" & 明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA4_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_1 As String = AAA5 & "=" & 明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA5_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_1 As String = AAA6 & "=" & 明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA6_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_1 As String = AAA7 & "=" & 明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA7_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA7_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AAA8_1 As String = AAA8 & "=" & 明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA8_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA8_1
                    End If
                End If
            Else
                ' Same assembly without labels, so AAA1 to AAA8 are fetched but not used on this
                ' path.
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim 規格庫 As String = 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = 規格庫
                End If
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_1 As String = CStr(明細_dgv.Rows(i).Cells("A2").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA2_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA2_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_1 As String = CStr(明細_dgv.Rows(i).Cells("A3").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA3_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA3_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_1 As String = CStr(明細_dgv.Rows(i).Cells("A4").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA4_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA4_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_1 As String = CStr(明細_dgv.Rows(i).Cells("A5").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA5_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA5_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_1 As String = CStr(明細_dgv.Rows(i).Cells("A6").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA6_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA6_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_1 As String = CStr(明細_dgv.Rows(i).Cells("A7").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA7_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA7_1
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AAA8_1 As String = CStr(明細_dgv.Rows(i).Cells("A8").Value)
                    If 物料規格 = "" Then
                        物料規格 = AAA8_1
                    Else
                        物料規格 = 物料規格 & "、" & AAA8_1
                    End If
                End If
            End If

            明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next


        總金額計算()

        ' Runs after 總金額計算 and after every row's item number and spec text have been rewritten, so
        ' it sees the final grid contents.
        Set_清單_1()
    End Sub

End Class
