' Loads the purchase-order detail rows for the order number in 採購單號_tb into 明細_dgv and prepares
' the grid. Set_採購單清單 runs the detail query through the shared PA2, da and conn fields, then fixes
' column widths, number formats, alignment and read-only flags. It then walks every row to give it
' a running item number, rebuild its specification text from labelled parts, and look up a unit
' price through Set_單價 and 價錢_dgv. Finally it calls Set_採購單清單1, colours each row by the flag in
' column 表頭(44), and calls 價格.
Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call: the old data source is detached and a fresh
    ''' DataSet is filled, so rows and columns from a previous order do not remain.
    ''' </summary>
    Private Sub Set_採購單清單()
        Dim ds As New DataSet
        明細_dgv.DataSource = Nothing ' 清除之前的數據源  
        ds.Clear() ' 將現有的數據集清除  

        ' 設置 DataGridView 的顯示選項  
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing ' 標頭高度模式  
        明細_dgv.ColumnHeadersHeight = 40 ' 標頭高度  

        明細_dgv.AllowUserToAddRows = False
        ' Row height follows the spacing checkboxes only when exactly one is ticked (large 75,
        ' medium 45, small 25). With none or several ticked, RowTemplate.Height keeps its previous
        ' value. RowTemplate only affects rows created later, so it is set before the data is
        ' bound.
        If 小間距1_ch.Checked = False And 中間距1_ch.Checked = False And 大間距1_ch.Checked = True Then
            明細_dgv.RowTemplate.Height = 75
        ElseIf 小間距1_ch.Checked = False And 中間距1_ch.Checked = True And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距1_ch.Checked = True And 中間距1_ch.Checked = False And 大間距1_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 25
        End If
        ' PA2 must hold the order number before SQL_採購單詢價_明細 is called, and da.Fill runs right
        ' after that call.
        PA2 = 採購單號_tb.Text
        SQL_採購單詢價_明細()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        ' The column settings below address the result mostly by position. They rely on the query
        ' returning at least 28 columns in this order, plus the named columns OUP, Image, Cancel
        ' order, 規格庫抬頭指定, 料號 and A2 to A8.
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 60
        明細_dgv.Columns(2).FillWeight = 90
        明細_dgv.Columns(3).FillWeight = 250
        明細_dgv.Columns(4).FillWeight = 250
        明細_dgv.Columns(5).FillWeight = 150
        明細_dgv.Columns(6).FillWeight = 60
        明細_dgv.Columns(7).FillWeight = 80
        明細_dgv.Columns(8).FillWeight = 80
        明細_dgv.Columns(9).FillWeight = 80
        明細_dgv.Columns(10).Visible = False
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).Visible = False
        明細_dgv.Columns(14).FillWeight = 80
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
        明細_dgv.Columns(25).FillWeight = 65
        明細_dgv.Columns(26).FillWeight = 65
        明細_dgv.Columns(27).FillWeight = 90
        明細_dgv.Columns(表頭(88)).Visible = False
        明細_dgv.Columns("OUP").FillWeight = 80

        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns("OUP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns("OUP").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter   '開啟编輯
        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(9).DefaultCellStyle.Format = "#,##0.00"

        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(2).ReadOnly = True
        明細_dgv.Columns(3).ReadOnly = True
        明細_dgv.Columns(表頭(16)).ReadOnly = True
        明細_dgv.Columns(表頭(27)).ReadOnly = True
        明細_dgv.Columns("OUP").ReadOnly = True
        ' With 低網速模式 off, column 28 is shown and the column named Image gets Zoom layout so
        ' pictures scale into the cell. The CType cast needs that column to be a
        ' DataGridViewImageColumn.
        If 低網速模式 = False Then
            明細_dgv.Columns(28).FillWeight = 80
            明細_dgv.Columns(28).Visible = True
            Dim img As DataGridViewImageColumn = CType(明細_dgv.Columns("Image"), DataGridViewImageColumn)
            img.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' With 低網速模式 on, column 28 is hidden only when the grid has exactly 29 columns; with
            ' any other count nothing is changed.
            If 明細_dgv.Columns.Count = 29 Then
                明細_dgv.Columns(28).Visible = False
            End If
        End If

        新項次 = "00"
        ' Per-row pass: each row gets Cancel order reset to False, the next item number in 表頭(11),
        ' refreshed labels, rebuilt spec text and an OUP price.
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells("Cancel order").Value = False
            明細_dgv.Columns("OUP").DefaultCellStyle.Format = "#,0"

            ' The item number is kept as text and re-parsed on each row, so "00" becomes 1 → "01",
            ' and "09" becomes 10 → "10". From the 100th row on, 新項次 goes on as "100", "101" and
            ' so on.
            NUM1 = Double.Parse(新項次) + 1
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            Else
                If NUM1 > 9 Then
                    新項次 = NUM1
                End If
            End If
            明細_dgv.Rows(i).Cells(表頭(11)).Value = 新項次

            ' Labels AAA1 to AAA8 are read for the first row, then again only when 規格庫抬頭指定 differs
            ' from the row above. Consecutive rows with the same value share one lookup; for
            ' values X, X, Y, reads happen on rows 0 and 2 only.
            If i = 0 Then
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
                ' If no record is found for the first row, the labels stay as the empty strings
                ' set just above.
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
                ' On later rows the labels are not cleared before the read. If no record is found,
                ' the labels from the previous group stay in use.
                If 明細_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 明細_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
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
            ' With 詳細資料2_ch ticked, each non-empty part among 表頭(13) and A2 to A8 is written as
            ' label=value; otherwise the value alone. Parts are joined with 、 in column order, and
            ' empty parts are skipped without leaving a separator. Example: AAA1="W", AAA3="H",
            ' 表頭(13)="30", A2="", A3="40" gives "W=30、H=40" ticked, or "30、40" unticked.
            If 詳細資料2_ch.Checked = True Then
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim 規格1 As String = AAA1 & "=" & 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = 規格1
                End If
                ' The 物料規格 = "" test decides whether a separator is needed, so the first non-empty
                ' part found starts the string.
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim 規格2 As String = AAA2 & "=" & 明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格2
                    Else
                        物料規格 = 物料規格 & "、" & 規格2
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim 規格3 As String = AAA3 & "=" & 明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格3
                    Else
                        物料規格 = 物料規格 & "、" & 規格3
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim 規格4 As String = AAA4 & "=" & 明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格4
                    Else
                        物料規格 = 物料規格 & "、" & 規格4
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim 規格5 As String = AAA5 & "=" & 明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格5
                    Else
                        物料規格 = 物料規格 & "、" & 規格5
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim 規格6 As String = AAA6 & "=" & 明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格6
                    Else
                        物料規格 = 物料規格 & "、" & 規格6
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim 規格7 As String = AAA7 & "=" & 明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格7
                    Else
                        物料規格 = 物料規格 & "、" & 規格7
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim 規格8 As String = AAA8 & "=" & 明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格8
                    Else
                        物料規格 = 物料規格 & "、" & 規格8
                    End If
                End If
            Else
                ' Same joining as above, but with the raw cell values only and no labels from AAA1
                ' to AAA8.
                If 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim 規格1 As String = 明細_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = 規格1
                End If
                If 明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim 規格2 As String = 明細_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格2
                    Else
                        物料規格 = 物料規格 & "、" & 規格2
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim 規格3 As String = 明細_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格3
                    Else
                        物料規格 = 物料規格 & "、" & 規格3
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim 規格4 As String = 明細_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格4
                    Else
                        物料規格 = 物料規格 & "、" & 規格4
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim 規格5 As String = 明細_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格5
                    Else
                        物料規格 = 物料規格 & "、" & 規格5
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim 規格6 As String = 明細_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格6
                    Else
                        物料規格 = 物料規格 & "、" & 規格6
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim 規格7 As String = 明細_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格7
                    Else
                        物料規格 = 物料規格 & "、" & 規格7
                    End If
                End If
                If 明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim 規格8 As String = 明細_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = 規格8
                    Else
                        物料規格 = 物料規格 & "、" & 規格8
                    End If
                End If
            End If
            明細_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
            ' The combined text has just replaced the 表頭(13) cell, which was also its first part.
            ' PA passes the part number to Set_單價, and the result is read from 價錢_dgv: the 單價 of
            ' its first row becomes OUP, or 0 when it has no rows.
            PA = 明細_dgv.Rows(i).Cells("料號").Value
            Set_單價()
            If 價錢_dgv.Rows.Count = 0 Then
                明細_dgv.Rows(i).Cells("OUP").Value = 0
            Else
                明細_dgv.Rows(i).Cells("OUP").Value = 價錢_dgv.Rows(0).Cells("單價").Value
            End If
        Next
        ' Set_採購單清單1 is called only after every row has its item number, spec text and OUP, and
        ' before the colouring pass.
        Set_採購單清單1()
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            ' Rows whose 表頭(44) cell is True are painted light green, and all other rows white.
            If 明細_dgv(表頭(44), i).Value = True Then
                明細_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                明細_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next
        價格()
    End Sub
End Class
