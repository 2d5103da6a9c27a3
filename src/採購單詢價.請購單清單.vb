' Loads three grids on the purchase-inquiry form from database queries and shapes them for
' display. Each loader follows the same sequence: detach the grid, call a SQL_ helper, fill a new
' DataSet through the adapter da, bind its first table, and close conn. The helper call must come
' before da.Fill, because the fill runs whatever command da holds at that moment. Set_請購單清單 then
' post-processes every row: it fetches up to eight spec labels per 規格庫抬頭指定 key into AAA1–AAA8
' through dr, folds the spec columns into one text, and colours rows. Columns are addressed by
' fixed position, so each query's column order is part of the contract with this code.
Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills 價錢_dgv with either a weighted-average price result or a most-recent-date result,
    ''' chosen by the two radio buttons.
    ''' </summary>
    Private Sub Set_單價()
        ' A new DataSet on every call, so the grid never receives rows left from an earlier load.
        Dim ds As New DataSet

        價錢_dgv.DataSource = Nothing
        ds.Clear()

        價錢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        價錢_dgv.ColumnHeadersHeight = 25
        價錢_dgv.AllowUserToAddRows = False

        ' A query helper runs only when exactly one of 日期_rb and 單價_rb is checked. With both or
        ' neither checked, no helper runs and da.Fill uses whatever command da already held.
        If 日期_rb.Checked = False And 單價_rb.Checked = True Then
            SQL_跨介面共用.SQL_加權平均()
        ElseIf 日期_rb.Checked = True And 單價_rb.Checked = False Then
            SQL_跨介面共用.SQL_最近日期()
        End If

        ' Fill creates Tables(0) from the first result set, and the grid binds to that table only.
        da.Fill(ds)
        價錢_dgv.DataSource = ds.Tables(0)

        ' The data now sits in ds, so the grid no longer needs the connection.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the requisition list for the warehouse typed in 倉庫編號_tb and fixes column widths,
    ''' visibility, alignment and editability by position. It then rewrites each row's spec text,
    ''' number, column 27 and background colour.
    ''' </summary>
    Private Sub Set_請購單清單()
        Dim ds As New DataSet

        請購_dgv.DataSource = Nothing
        ds.Clear()

        請購_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購_dgv.ColumnHeadersHeight = 40
        請購_dgv.AllowUserToAddRows = False

        ' Row height changes only when exactly one spacing box is checked: large gives 75, medium
        ' 45 and small 25. With none or several checked, the template keeps its previous height.
        ' It is set before binding, so the rows created by the bind use it.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            請購_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            請購_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            請購_dgv.RowTemplate.Height = 25
        End If

        ' PA1 takes the warehouse number immediately before the query helper is called.
        PA1 = 倉庫編號_tb.Text

        SQL_請採購系統管理.SQL_採購單詢價_請購單清單()

        da.Fill(ds)
        請購_dgv.DataSource = ds.Tables(0)

        conn.Close()

        請購_dgv.Columns(0).FillWeight = 40
        請購_dgv.Columns(1).FillWeight = 70
        請購_dgv.Columns(2).FillWeight = 50
        請購_dgv.Columns(3).FillWeight = 170
        請購_dgv.Columns(4).FillWeight = 170
        請購_dgv.Columns(5).Visible = False  '(預留品號Hide)
        請購_dgv.Columns(6).Visible = False
        請購_dgv.Columns(7).Visible = False
        請購_dgv.Columns(8).Visible = False
        請購_dgv.Columns(9).Visible = False
        請購_dgv.Columns(10).Visible = False
        請購_dgv.Columns(11).Visible = False
        請購_dgv.Columns(12).FillWeight = 70
        請購_dgv.Columns(13).FillWeight = 45
        請購_dgv.Columns(14).Visible = False  '(預留單價Hide)
        請購_dgv.Columns(15).FillWeight = 70
        請購_dgv.Columns(16).Visible = False  '(預留數量Hide)
        請購_dgv.Columns(17).FillWeight = 45
        請購_dgv.Columns(18).Visible = False  '(預留單位Hide)
        請購_dgv.Columns(19).Visible = False  '(庫存Hide)
        請購_dgv.Columns(20).Visible = False  '(已出庫數量Hide)
        請購_dgv.Columns(21).Visible = False  '(已入庫數量Hide)
        請購_dgv.Columns(22).FillWeight = 70
        請購_dgv.Columns(23).FillWeight = 70
        請購_dgv.Columns(24).FillWeight = 55
        請購_dgv.Columns(25).Visible = False  '(預留領料數量Hide)
        請購_dgv.Columns(26).Visible = False  '(預留數量Hide)
        請購_dgv.Columns(27).FillWeight = 40
        ' Outside low-speed mode, column 28 and an image column named "Image" must both exist,
        ' since they are used without a check. In low-speed mode, column 28 is hidden only when
        ' the result has exactly 29 columns.
        If 低網速模式 = False Then
            請購_dgv.Columns(28).FillWeight = 45
            請購_dgv.Columns(28).Visible = True
            Dim Columns As DataGridViewImageColumn = CType(請購_dgv.Columns("Image"), DataGridViewImageColumn)
            ' Zoom scales each picture to fit its cell while keeping its proportions.
            Columns.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 請購_dgv.Columns.Count = 29 Then 請購_dgv.Columns(28).Visible = False
        End If

        請購_dgv.Columns(表頭(15)).DefaultCellStyle.Format = "#,##0"
        請購_dgv.Columns(表頭(15)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(表頭(15)).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        請購_dgv.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(13).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(15).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(17).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(18).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(20).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(22).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(23).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        請購_dgv.Columns(24).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        請購_dgv.Columns(0).ReadOnly = True
        請購_dgv.Columns(1).ReadOnly = True
        請購_dgv.Columns(3).ReadOnly = True
        請購_dgv.Columns(4).ReadOnly = True
        請購_dgv.Columns(12).ReadOnly = True
        請購_dgv.Columns(13).ReadOnly = True
        請購_dgv.Columns(15).ReadOnly = True
        請購_dgv.Columns(17).ReadOnly = True
        請購_dgv.Columns(18).ReadOnly = True
        請購_dgv.Columns(20).ReadOnly = True
        請購_dgv.Columns(22).ReadOnly = True
        請購_dgv.Columns(23).ReadOnly = True
        請購_dgv.Columns(24).ReadOnly = True

        ' Per-row pass: refresh the header labels when the key changes, build the combined spec
        ' text, write the 1-based row number into column 0 and set column 27 to False.
        Dim i As Integer
        For i = 0 To 請購_dgv.Rows.Count - 1
            ' Labels are looked up for the first row and afterwards only when 規格庫抬頭指定 differs from
            ' the previous row, so consecutive rows with the same key reuse AAA1–AAA8. For
            ' example, keys X, X, Y, X cause three lookups.
            If i = 0 Then
                PA3 = 請購_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                ' dr is read right after this call, so the labels come from the reader it leaves
                ' for the key in PA3. They are blanked first, so a key with no record gives empty
                ' labels rather than the previous key's.
                SQL_跨介面共用.SQL_規格庫抬頭讀取()
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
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
                ' ToString turns a DBNull key into an empty string, so the comparison works on
                ' null keys too.
                If 請購_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 請購_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 請購_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    SQL_跨介面共用.SQL_規格庫抬頭讀取()
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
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

            ' A1–A8 are scratch values for one row. The result accumulates in 物料規格, which is reset
            ' for every row.
            Dim A1 As String
            Dim A2 As String
            Dim A3 As String
            Dim A4 As String
            Dim A5 As String
            Dim A6 As String
            Dim A7 As String
            Dim A8 As String
            物料規格 = ""
            ' With 詳細資料2_ch checked, each non-empty part is written as label=value; otherwise only
            ' the value is kept. Parts are joined with 、 in the order 表頭(13), A2 … A8, skipping
            ' empty ones. Example: labels 長, 寬, 高 with values 10, empty, 5 give 長=10、高=5, or 10、5
            ' when the box is unchecked.
            If 詳細資料2_ch.Checked = True Then
                ' The first part comes from the 表頭(13) cell itself, which is overwritten with the
                ' combined text after both branches.
                If 請購_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    A1 = AAA1 + "=" + 請購_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = A1
                End If
                If 請購_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    A2 = AAA2 + "=" & 請購_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 + "、" + A2
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    A3 = AAA3 + "=" & 請購_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 + "、" + A3
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    A4 = AAA4 + "=" & 請購_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 + "、" + A4
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    A5 = AAA5 + "=" & 請購_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 + "、" + A5
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    A6 = AAA6 + "=" & 請購_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 + "、" + A6
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    A7 = AAA7 + "=" & 請購_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 + "、" + A7
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    A8 = AAA8 + "=" & 請購_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = A8
                    Else
                        物料規格 = 物料規格 + "、" + A8
                    End If
                End If
            Else
                ' Same assembly as above, without the labels.
                If 請購_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    A1 = 請購_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = A1
                End If
                If 請購_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    A2 = 請購_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = A2
                    Else
                        物料規格 = 物料規格 + "、" + A2
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    A3 = 請購_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = A3
                    Else
                        物料規格 = 物料規格 + "、" + A3
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    A4 = 請購_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = A4
                    Else
                        物料規格 = 物料規格 + "、" + A4
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    A5 = 請購_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = A5
                    Else
                        物料規格 = 物料規格 + "、" + A5
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    A6 = 請購_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = A6
                    Else
                        物料規格 = 物料規格 + "、" + A6
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    A7 = 請購_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = A7
                    Else
                        物料規格 = 物料規格 + "、" + A7
                    End If
                End If
                If 請購_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    A8 = 請購_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = A8
                    Else
                        物料規格 = 物料規格 + "、" + A8
                    End If
                End If
            End If

            請購_dgv.Rows(i).Cells((表頭(13))).Value = 物料規格
            請購_dgv.Rows(i).Cells(0).Value = i + 1
            請購_dgv.Rows(i).Cells(27).Value = False
        Next

        ' Empty 表頭(44) cells become False, so the colouring loop below compares a value rather
        ' than DBNull on every row.
        Dim j As Integer
        For j = 0 To 請購_dgv.Rows.Count - 1
            If IsDBNull(請購_dgv.Rows(j).Cells(表頭(44)).Value) Then
                請購_dgv.Rows(j).Cells(表頭(44)).Value = False
            End If
        Next

        Dim X As Integer
        For X = 0 To 請購_dgv.Rows.Count - 1
            ' A DBNull in 表頭(134) is replaced with a single space.
            If IsDBNull(請購_dgv.Rows(X).Cells(表頭(134)).Value) Then
                請購_dgv.Rows(X).Cells(表頭(134)).Value = " "
            End If
        Next


        Dim Y As Integer
        For Y = 0 To 請購_dgv.Rows.Count - 1
            ' Rows whose 表頭(44) is True are painted light green and all others white. Because
            ' every row is painted, a reload also resets colours set earlier.
            If (請購_dgv(表頭(44), Y).Value = True) Then
                請購_dgv.Rows(Y).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                請購_dgv.Rows(Y).DefaultCellStyle.BackColor = Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads the purchase-order list into 採購單_dgv. Of the first sixteen columns, only column 0
    ''' stays visible, and the hidden ones remain readable through the grid's cells.
    ''' </summary>
    Private Sub Set_清單2()
        Dim ds As New DataSet

        採購單_dgv.DataSource = Nothing
        ds.Clear()

        採購單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        採購單_dgv.ColumnHeadersHeight = 40
        採購單_dgv.AllowUserToAddRows = False

        ' The helper is called before da.Fill, which runs the command the helper leaves in da.
        SQL_請採購系統管理.SQL_採購單詢價_採購()

        da.Fill(ds)
        採購單_dgv.DataSource = ds.Tables(0)

        conn.Close()

        採購單_dgv.Columns(0).FillWeight = 125
        採購單_dgv.Columns(1).Visible = False  '(採購單號)
        採購單_dgv.Columns(2).Visible = False  '(維護日期)
        採購單_dgv.Columns(3).Visible = False  '(供應商)
        採購單_dgv.Columns(4).Visible = False  '(業務)
        採購單_dgv.Columns(5).Visible = False  '(聯絡人)
        採購單_dgv.Columns(6).Visible = False  '(聯絡電話)
        採購單_dgv.Columns(7).Visible = False  '(聯絡傳真)
        採購單_dgv.Columns(8).Visible = False  '(公司抬頭)
        採購單_dgv.Columns(9).Visible = False  '(採購備註)
        採購單_dgv.Columns(10).Visible = False  '(付款條件)
        採購單_dgv.Columns(11).Visible = False  '(交貨條件)
        採購單_dgv.Columns(12).Visible = False  '(交貨地址)
        採購單_dgv.Columns(13).Visible = False  '(預留規格庫抬頭指定)
        採購單_dgv.Columns(14).Visible = False  '(報價單號)
        採購單_dgv.Columns(15).Visible = False  '(倉庫編號)

    End Sub

End Class
