' Loads the two grids on the purchase-order acceptance form, the approved list and its item
' detail, from SQL helper queries. Each loader unbinds its grid, runs its query helper, fills a
' new DataSet, binds table 0, closes conn and then styles columns by position, so the query's
' column order must match the indexes used here. The detail loader also renumbers items as
' two-digit strings and rewrites each row's 表頭(13) cell with spec text built from columns A2 to A8
' and labels looked up per 規格庫抬頭指定 value. Both loaders use the same form-level conn and da, so
' they run one after another.
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the approved-list grid. Column 0 gets the extra fill weight, and columns 1 to 15
    ''' are hidden while their values stay in the bound rows.
    ''' </summary>
    Private Sub Set_核准採購清單()
        Dim ds As New DataSet()
        已核准_dgv.DataSource = Nothing
        ds.Clear()
        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '欄寬齊平
        已核准_dgv.ColumnHeadersHeight = 25 '欄寬齊平
        已核准_dgv.AllowUserToAddRows = False
        ' The query helper runs first, and the fill that follows binds its result as table 0.
        SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_已核准()
        da.Fill(ds)
        已核准_dgv.DataSource = ds.Tables(0)
        ' The bound table stays in the DataSet after conn closes, so the grid needs no open
        ' connection.
        conn.Close()

        已核准_dgv.Columns(0).FillWeight = 125
        已核准_dgv.Columns(1).Visible = False '採購單編號
        已核准_dgv.Columns(2).Visible = False '項次
        已核准_dgv.Columns(3).Visible = False '供應商編號
        已核准_dgv.Columns(4).Visible = False '材料編號
        已核准_dgv.Columns(5).Visible = False '採購單數量
        已核准_dgv.Columns(6).Visible = False '下訂採購量
        已核准_dgv.Columns(7).Visible = False '已交貨量
        已核准_dgv.Columns(8).Visible = False '規格庫編號
        已核准_dgv.Columns(9).Visible = False '工程代號
        已核准_dgv.Columns(10).Visible = False '採購單單位
        已核准_dgv.Columns(11).Visible = False '已發包人員確認狀態
        已核准_dgv.Columns(12).Visible = False '材料調整狀態
        已核准_dgv.Columns(13).Visible = False '開單日期
        已核准_dgv.Columns(14).Visible = False '最近一次交貨日
        已核准_dgv.Columns(15).Visible = False '最近一次金額記載
    End Sub
    ''' <summary>
    ''' Rebuilds the detail grid, then post-processes each row in place to set its item number and
    ''' spec text.
    ''' </summary>
    Private Sub Set_核准採購明細()
        Dim ds As New DataSet()
        明細_dgv.DataSource = Nothing
        ds.Clear()

        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '欄寬齊平
        明細_dgv.ColumnHeadersHeight = 25 '欄寬齊平
        明細_dgv.AllowUserToAddRows = False       '禁止新增
        ' Row height is applied only when exactly one spacing box is checked: large gives 65,
        ' medium 45, small 25. Any other combination keeps the current template height. It is set
        ' before binding because RowTemplate shapes the rows created afterward.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            明細_dgv.RowTemplate.Height = 65   '更改列高度
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 45   '更改列高度
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 25   '更改列高度
        End If
        SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_採購明細()

        ' Table 0 must supply every column referenced below, both by index and by name (A2 to A8,
        ' 規格庫編號, 規格庫抬頭指定, 圖檔), or those lookups fail.
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(3).FillWeight = 250
        明細_dgv.Columns(4).FillWeight = 250
        明細_dgv.Columns(2).FillWeight = 80
        明細_dgv.Columns(5).FillWeight = 150
        明細_dgv.Columns(6).FillWeight = 90
        明細_dgv.Columns(7).FillWeight = 90
        明細_dgv.Columns(8).Visible = False '已交貨量
        明細_dgv.Columns(9).Visible = False
        明細_dgv.Columns(10).FillWeight = 80
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).Visible = False


        明細_dgv.Columns(14).Visible = False '工項代號
        明細_dgv.Columns(15).Visible = False '扣總賬金額 

        明細_dgv.Columns("A2").Visible = False
        明細_dgv.Columns("A3").Visible = False
        明細_dgv.Columns("A4").Visible = False
        明細_dgv.Columns("A5").Visible = False
        明細_dgv.Columns("A6").Visible = False
        明細_dgv.Columns("A7").Visible = False
        明細_dgv.Columns("A8").Visible = False
        明細_dgv.Columns("規格庫編號").Visible = False
        明細_dgv.Columns("規格庫抬頭指定").Visible = False


        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"

        明細_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(3).ReadOnly = True
        明細_dgv.Columns(4).ReadOnly = True
        明細_dgv.Columns(5).ReadOnly = True
        明細_dgv.Columns(6).ReadOnly = True
        明細_dgv.Columns(7).ReadOnly = True
        明細_dgv.Columns(10).ReadOnly = True
        ' Column 25 is treated as the 圖檔 image column. In normal mode it is shown and zoomed, and
        ' the cast needs 圖檔 to be an image column. In low-speed mode it is hidden only when the
        ' grid has exactly 26 columns, so a result without it skips the step.
        If 低網速模式 = False Then
            明細_dgv.Columns(25).FillWeight = 80
            明細_dgv.Columns(25).Visible = True
            Dim ImgColumn1 As DataGridViewImageColumn = 明細_dgv.Columns("圖檔")
            ImgColumn1.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 明細_dgv.Columns.Count = 26 Then
                明細_dgv.Columns(25).Visible = False
            End If
        End If

        新項次 = "00"
        ' Renumbers rows from "01". Each pass adds one to the previous number and pads values
        ' below 10, so rows 0, 8 and 9 get "01", "09" and "10", and the hundredth row gets "100".
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            NUM1 = CInt(Double.Parse(新項次) + 1)

            ' The ElseIf branch stores the integer through implicit conversion, so 10 becomes "10"
            ' without padding.
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = NUM1
            End If
            明細_dgv.Rows(i).Cells(表頭(11)).Value = 新項次

            ' Labels AAA1 to AAA8 are fetched for the first row, and later only when 規格庫抬頭指定
            ' differs from the row above, so adjacent rows sharing a value reuse one lookup. If no
            ' record is read, the labels stay empty.
            If i = 0 Then
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""

                ' PA3 is assigned before the lookup helper is called, and conn is closed once the
                ' labels are read.
                PA3 = 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                SQL_跨介面共用.SQL_規格庫抬頭讀取()
                If dr.Read Then
                    AAA1 = dr.Item("A1")
                    AAA2 = dr.Item("A2")
                    AAA3 = dr.Item("A3")
                    AAA4 = dr.Item("A4")
                    AAA5 = dr.Item("A5")
                    AAA6 = dr.Item("A6")
                    AAA7 = dr.Item("A7")
                    AAA8 = dr.Item("A8")
                End If
                conn.Close()
            Else
                ' The values are compared as strings with the previous row. A change clears the
                ' labels before the new lookup, so a failed read cannot carry over the previous
                ' group's labels.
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
                    SQL_跨介面共用.SQL_規格庫抬頭讀取()
                    If dr.Read Then
                        AAA1 = dr.Item("A1")
                        AAA2 = dr.Item("A2")
                        AAA3 = dr.Item("A3")
                        AAA4 = dr.Item("A4")
                        AAA5 = dr.Item("A5")
                        AAA6 = dr.Item("A6")
                        AAA7 = dr.Item("A7")
                        AAA8 = dr.Item("A8")
                    End If
                    conn.Close()
                End If
            End If

            物料規格 = ""
            ' Detailed mode writes each non-empty part as label=value, pairing the 表頭(13) cell
            ' with AAA1 and A2 to A8 with AAA2 to AAA8. Parts join with "、" in that fixed order,
            ' and empty cells are skipped. Example: a 表頭(13) cell of "K-1" and A3 of "30" with the
            ' other cells empty, and labels L1 and L3, give "L1=K-1、L3=30".
            If 詳細資料2_ch.Checked = True Then
                Dim 物料規格1 As String
                Dim 物料規格2 As String
                Dim 物料規格3 As String
                Dim 物料規格4 As String
                Dim 物料規格5 As String
                Dim 物料規格6 As String
                Dim 物料規格7 As String
                Dim 物料規格8 As String
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then '廠商貨號
                    物料規格1 = AAA1 & "=" & 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = 物料規格1
                End If

                ' DBNull cells read as empty through ToString, so they are skipped like blank
                ' text.
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    物料規格2 = AAA2 & "=" & 明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格2
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格2
                    End If
                End If


                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    物料規格3 = AAA3 & "=" & 明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格3
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格3
                    End If
                End If

                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    物料規格4 = AAA4 & "=" & 明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格4
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格4
                    End If
                End If

                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    物料規格5 = AAA5 & "=" & 明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格5
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格5
                    End If
                End If

                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    物料規格6 = AAA6 & "=" & 明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格6
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格6
                    End If
                End If

                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    物料規格7 = AAA7 & "=" & 明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格7
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格7
                    End If
                End If

                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    物料規格8 = AAA8 & "=" & 明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 物料規格8
                    Else
                        物料規格 = 物料規格 & "、" & 物料規格8
                    End If
                End If
            Else
                ' Plain mode keeps the same order and separator but drops the labels, so the same
                ' example row gives "K-1、30".
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    物料規格 = 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString           '廠商貨號
                End If
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A2").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A2").Value
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A3").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A3").Value
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A4").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A4").Value
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A5").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A5").Value
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A6").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A6").Value
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A7").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A7").Value
                    End If
                End If
                ' This is the last part. The assembled text then replaces the 表頭(13) cell, so the
                ' raw value read at the start no longer stays in the grid.
                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    If 物料規格 = "" Then
                        物料規格 = 明細_dgv.Rows(i).Cells("A8").Value
                    Else
                        物料規格 = 物料規格 & "、" & 明細_dgv.Rows(i).Cells("A8").Value
                    End If
                End If
            End If
            明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next
    End Sub
End Class
