' Loads the lines of one order into 明細1_dgv, numbers them, and replaces each row's 表頭(13) cell
' with a specification text joined from that cell and columns A2 to A8. The order number is passed
' through PA2, and the heading key and the language from 系統語言_cb through PA3 and PA20, before the
' matching SQL_ helper is called. After each helper call the code reads da or dr and then closes
' conn. The labels AAA1 to AAA8 are kept across rows and reloaded only when the heading key
' changes from the row above. The text each row gets depends on 詳細資料2_ch and on the row's 規格庫編號
' value.
Partial Public Class 採購單詢價
    Inherits Form

    ''' <summary>
    ''' Loads the lines of the order in 採購單號_tb into 明細1_dgv. Each row gets an at least two-digit item number
    ''' in 表頭(11), and its 表頭(13) cell is replaced by specification text built from that cell and
    ''' columns A2 to A8.
    ''' </summary>
    Private Sub Set_採購單清單1()

        ' A new DataSet is made on each call and the grid is unbound before the rebind, so rows
        ' from a previously loaded order never remain in the grid.
        Dim ds As DataSet = New DataSet
        明細1_dgv.DataSource = Nothing
        ds.Clear()
        明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細1_dgv.ColumnHeadersHeight = 40
        明細1_dgv.AllowUserToAddRows = False
        明細1_dgv.RowTemplate.Height = 25

        ' The order number is handed over through the shared PA2 before the query helper runs, and
        ' the fill comes after that helper, so these three steps must stay in this order.
        PA2 = 採購單號_tb.Text
        SQL_採購單詢價_明細()
        ' Only the first table of the DataSet is bound, and conn is closed as soon as the fill is
        ' done.
        da.Fill(ds)
        明細1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' With the low-speed mode off, column 25 is shown at fill weight 80. The column named
        ' Image must exist and be an image column, because its layout is set through the cast.
        If 低網速模式 = False Then
            明細1_dgv.Columns(25).FillWeight = 80
            明細1_dgv.Columns(25).Visible = True
            Dim col As DataGridViewImageColumn = CType(明細1_dgv.Columns("Image"), DataGridViewImageColumn)
            ' Zoom scales each picture to fit inside the cell and keeps its proportions, so the
            ' fixed 25-pixel row height set above does not crop it.
            col.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' In low-speed mode, column 25 is hidden only when the result has exactly 26 columns,
            ' so that index 25 is the last column. With fewer columns the index would be out of
            ' range.
            If 明細1_dgv.Columns.Count = 26 Then
                明細1_dgv.Columns(25).Visible = False
            End If
        End If

        新項次 = "00"
        ' Item numbers are at least two-digit text. "00" parses to 0, plus 1 gives 1, written "01";
        ' "09" gives 10, written "10"; from the 100th row on they go on as "100", "101" and so on.
        For i = 0 To 明細1_dgv.Rows.Count - 1
            ' The counter is carried between rows only as the text in 新項次, so it is parsed back to
            ' a number on each pass.
            NUM1 = (Double.Parse(新項次) + 1)
            ' Every value from 10 up takes the ElseIf branch and is written without padding.
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = NUM1
            End If
            明細1_dgv.Rows(i).Cells(表頭(11)).Value = 新項次
            ' Labels are looked up for the first row, and again only when 規格庫抬頭指定 differs from the
            ' row above. A run of rows with one key reuses AAA1 to AAA8, and rows not grouped by
            ' key trigger a lookup at each change.
            If i = 0 Then
                ' The lookup takes its heading key from PA3 and its language from PA20, so both
                ' are set before the call.
                PA3 = 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                PA20 = 系統語言_cb.Text
                SQL_規格庫抬頭讀取_列印用()
                ' When no heading row matches the key and language, AAA1 to AAA8 are left empty,
                ' so labels from the previous heading set or an earlier call are not used.
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                ' Only the first matching row of dr is read. Its A1 to A8 become the labels for
                ' 表頭(13) and for columns A2 to A8, in that order.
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
                ' conn is closed after every lookup, so the loop never keeps it open from one row
                ' to the next.
                conn.Close()
            Else
                ' Both keys are compared as text, so a DBNull key reads as an empty string and
                ' matches another empty key without a new lookup.
                If 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 明細1_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    PA20 = 系統語言_cb.Text
                    SQL_規格庫抬頭讀取_列印用()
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
            物料規格 = ""
            ' 物料規格 is reset just above, so no text from the previous row carries over. With
            ' 詳細資料2_ch checked, each non-empty value is prefixed with its label and "=", and the
            ' parts are joined with "、". Example: labels 材質 for AAA1 and 厚度 for AAA3, 表頭(13)
            ' "304", A2 empty, A3 "10mm" gives "材質=304、厚度=10mm".
            If 詳細資料2_ch.Checked = True Then
                ' This reads the row's original 表頭(13) value, which is overwritten only after all
                ' branches finish, so it is always the first part of the text.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                ' An empty column adds nothing, and a separator is added only when 物料規格 already
                ' holds a part. Skipped columns therefore never leave a doubled "、", and a row
                ' whose seven cells are all empty ends up with an empty string.
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA5_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_物料規格 As String = AAA6 & "=" & 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA6_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_物料規格 As String = AAA7 & "=" & 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA7_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA7_物料規格
                    End If
                End If
                ' A8 is the last of the seven cells, so in the checked branch a fully filled row
                ' gives seven label=value parts.
                If 明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AAA8_物料規格 As String = AAA8 & "=" & 明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA8_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA8_物料規格
                    End If
                End If
            Else
                ' Unchecked, the same seven cells are joined with "、" but without labels, so the
                ' example above gives "304、10mm".
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA5_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_物料規格 As String = 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA6_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_物料規格 As String = 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA7_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA7_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AAA8_物料規格 As String = 明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA8_物料規格
                    Else
                        物料規格 = 物料規格 & "、" & AAA8_物料規格
                    End If
                End If
            End If
            ' For 規格庫編號 SQLB03 to SQLB08, the text built above is discarded and rebuilt with
            ' labels whatever 詳細資料2_ch says, joined with " - ". Each SQLB0n code takes the first n
            ' cells, counting 表頭(13) as the first. A row with any other code keeps the text from
            ' the checkbox branch.
            If 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB03" Then
                物料規格 = ""
                ' Example for SQLB03: labels 材質, 尺寸 and 厚度 with values "304", "20" and "10mm" give
                ' "材質=304 - 尺寸=20 - 厚度=10mm". A4 to A8 are ignored even when they hold values.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                ' As in the checkbox branches, " - " is inserted only between parts, so an empty
                ' 表頭(13) does not leave a leading separator.
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
            ElseIf 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB04" Then
                物料規格 = ""
                ' SQLB04 takes the SQLB03 set of cells plus A4.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA4_物料規格
                    End If
                End If
            ElseIf 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB05" Then
                物料規格 = ""
                ' SQLB05 extends the set through A5.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA5_物料規格
                    End If
                End If
            ElseIf 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB06" Then
                物料規格 = ""
                ' SQLB06 extends the set through A6.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA5_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_物料規格 As String = AAA6 & "=" & 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA6_物料規格
                    End If
                End If
            ElseIf 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB07" Then
                物料規格 = ""
                ' SQLB07 extends the set through A7 and still leaves out A8.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA5_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_物料規格 As String = AAA6 & "=" & 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA6_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_物料規格 As String = AAA7 & "=" & 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA7_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA7_物料規格
                    End If
                End If
            ElseIf 明細1_dgv.Rows(i).Cells("規格庫編號").Value = "SQLB08" Then
                物料規格 = ""
                ' SQLB08 uses all eight cells, like the checked branch, but always with labels and
                ' with " - " between parts.
                If 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA1_物料規格 As String = AAA1 & "=" & 明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA1_物料規格
                End If
                If 明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim AAA2_物料規格 As String = AAA2 & "=" & 明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA2_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA2_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim AAA3_物料規格 As String = AAA3 & "=" & 明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA3_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA3_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim AAA4_物料規格 As String = AAA4 & "=" & 明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA4_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA4_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim AAA5_物料規格 As String = AAA5 & "=" & 明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA5_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA5_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim AAA6_物料規格 As String = AAA6 & "=" & 明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA6_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA6_物料規格
                    End If
                End If
                If 明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim AAA7_物料規格 As String = AAA7 & "=" & 明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA7_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA7_物料規格
                    End If
                End If
                ' After this block, the row's 表頭(13) cell is overwritten with the joined text. A
                ' later call fills the grid from a fresh DataSet, so the rewrite never compounds
                ' across calls.
                If 明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim AAA8_物料規格 As String = AAA8 & "=" & 明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = AAA8_物料規格
                    Else
                        物料規格 = 物料規格 & " - " & AAA8_物料規格
                    End If
                End If
            End If
            明細1_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格
        Next

    End Sub

End Class
