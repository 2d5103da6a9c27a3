' Loads a purchase order's detail rows and two side lists into grids, then works out item numbers,
' spec text and reference prices for each row and recomputes the order totals. Set_明細清單 does most
' of the work. It fills 明細_dgv, then walks every row to number it, build its spec string from
' looked-up labels, and fetch a unit price through Set_單價. It then sums the row subtotals into the
' discount, tax and total boxes. Inputs and results pass through shared fields such as PA, PA1,
' PA2, PA3, PA20, da, dr and conn: the code sets them before each query call and closes conn after
' reading. Set_清單1 and Set_清單2 fill 請購單_dgv and 採購單_dgv and show only their first column.
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the detail grid from scratch on each call. Column setup mixes positional indexes
    ''' with names, so it relies on the query returning its columns in a fixed order, with a 30th
    ''' column named "Image" when pictures are included.
    ''' </summary>
    Private Sub Set_明細清單()

        ' A new DataSet on each call keeps tables from earlier loads out of ds.Tables(0).
        Dim ds As DataSet = New DataSet()

        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 40
        明細_dgv.AllowUserToAddRows = False

        ' Row height is set only when exactly one spacing box is checked: large gives 65, medium
        ' 45 and small 25. Any other combination leaves RowTemplate.Height as it was. The template
        ' applies to rows created by the binding below, so this step must come before DataSource
        ' is assigned.
        If 小間距_ch.Checked = False And 中間距_ch.Checked = False And 大間距_ch.Checked = True Then
            明細_dgv.RowTemplate.Height = 65
        ElseIf 小間距_ch.Checked = False And 中間距_ch.Checked = True And 大間距_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 45
        ElseIf 小間距_ch.Checked = True And 中間距_ch.Checked = False And 大間距_ch.Checked = False Then
            明細_dgv.RowTemplate.Height = 25
        End If

        ' PA20 is a local copy, so 採購選擇 itself can still be empty. That is why the total
        ' calculation further down also tests for "".
        PA20 = 採購選擇
        If PA20 = "" Then
            PA20 = "B"
        End If

        ' PA1 and PA2 are set just before the query call, which takes no arguments.
        PA1 = QQQ1
        PA2 = 採購單號_tb.Text

        SQL_建築物料採購單生成_明細()
        ' The query call readies the shared da. After da fills ds, the shared conn is closed here.
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 52
        明細_dgv.Columns(3).FillWeight = 243
        明細_dgv.Columns(4).FillWeight = 230
        明細_dgv.Columns(5).FillWeight = 145
        明細_dgv.Columns(6).FillWeight = 80
        明細_dgv.Columns(7).FillWeight = 80
        明細_dgv.Columns(8).FillWeight = 80
        明細_dgv.Columns(9).FillWeight = 80

        '不顯示統計資訊
        明細_dgv.Columns(10).Visible = False
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).Visible = False
        明細_dgv.Columns(14).Visible = False
        明細_dgv.Columns(15).Visible = False
        明細_dgv.Columns(16).FillWeight = 95
        明細_dgv.Columns(17).Visible = False
        明細_dgv.Columns(18).Visible = False
        明細_dgv.Columns(19).Visible = False
        明細_dgv.Columns(20).Visible = False
        明細_dgv.Columns(21).Visible = False
        明細_dgv.Columns(22).Visible = False
        明細_dgv.Columns(23).Visible = False
        明細_dgv.Columns(24).Visible = False
        明細_dgv.Columns(25).Visible = False
        明細_dgv.Columns(26).FillWeight = 40

        明細_dgv.Columns("KEY").Visible = False
        明細_dgv.Columns("OUP").FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 86
        明細_dgv.Columns(27).FillWeight = 80
        明細_dgv.Columns("SP%").FillWeight = 80

        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        明細_dgv.Columns("OUP").DefaultCellStyle.Format = "#,##0"

        明細_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns("OUP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns("OUP").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(3).ReadOnly = True
        明細_dgv.Columns(4).ReadOnly = True
        明細_dgv.Columns(16).ReadOnly = True
        明細_dgv.Columns(表頭(16)).ReadOnly = True
        明細_dgv.Columns(表頭(27)).ReadOnly = True
        明細_dgv.Columns("OUP").ReadOnly = True
        明細_dgv.Columns("SP%").ReadOnly = True

        ' Outside low-network mode the image column at index 29 is shown with a fill weight. In
        ' low-network mode it is only hidden, not removed. The count check means a result with
        ' fewer than 30 columns skips the name lookup.
        If 低網速模式 = False Then
            明細_dgv.Columns(29).FillWeight = 80
            明細_dgv.Columns("Image").Visible = True
            Dim B As DataGridViewImageColumn = CType(明細_dgv.Columns("Image"), DataGridViewImageColumn)
            ' Zoom scales each picture to fit the row height chosen above while keeping its
            ' proportions.
            B.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 明細_dgv.Columns.Count = 30 Then
                明細_dgv.Columns("Image").Visible = False
            End If
        End If

        新項次 = "00"

        ' Each pass numbers the row, rebuilds its spec text into column 表頭(13), and looks up a
        ' reference price into OUP.
        For I = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Columns("OUP").DefaultCellStyle.Format = "#,0"

            ' The item number has at least two digits: 1 becomes "01" and 12 stays "12".
            NUM1 = Double.Parse(新項次) + 1

            ' NUM1 is numeric, so "0" & NUM1 gives "01" to "09". From 10 up the number is stored
            ' as is, so the 100th row gets "100".
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = NUM1
            End If
            明細_dgv.Rows(I).Cells(表頭(11)).Value = 新項次

            ' Labels AAA1 to AAA8 are looked up for the first row, and after that only when
            ' 規格庫抬頭指定 differs from the previous row. Consecutive rows with the same key therefore
            ' share one lookup. The labels are cleared before each lookup, so a key with no
            ' matching record leaves them all empty.
            If I = 0 Then
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""

                ' PA3 is the input for the label query that follows. At most one record is read
                ' from dr, and conn is closed afterwards.
                PA3 = 明細_dgv.Rows(I).Cells("規格庫抬頭指定").Value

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
            Else
                ' The comparison is done on text, so a DBNull cell counts as an empty string here.
                If 明細_dgv.Rows(I).Cells("規格庫抬頭指定").Value.ToString = 明細_dgv.Rows(I - 1).Cells("規格庫抬頭指定").Value.ToString Then

                Else
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""

                    PA3 = 明細_dgv.Rows(I).Cells("規格庫抬頭指定").Value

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

            ' With 詳細資料2_ch checked, each non-empty value gets its label in front. The first part
            ' comes from column 表頭(13) and the rest from A2 to A8, joined by "、". Example: with
            ' labels L1 and L3, the value "10", an empty A2 and "5" in A3, the result is
            ' "L1=10、L3=5".
            If 詳細資料2_ch.Checked = True Then

                If 明細_dgv.Rows(I).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA As String = AAA1 & "=" & 明細_dgv.Rows(I).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA
                End If

                If 明細_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                    Dim BBB As String = AAA2 & "=" & 明細_dgv.Rows(I).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = BBB
                    Else
                        物料規格 = 物料規格 & "、" & BBB
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                    Dim CCC As String = AAA3 & "=" & 明細_dgv.Rows(I).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = CCC
                    Else
                        物料規格 = 物料規格 & "、" & CCC
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                    Dim DDD As String = AAA4 & "=" & 明細_dgv.Rows(I).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = DDD
                    Else
                        物料規格 = 物料規格 & "、" & DDD
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                    Dim EEE As String = AAA5 & "=" & 明細_dgv.Rows(I).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = EEE
                    Else
                        物料規格 = 物料規格 & "、" & EEE
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                    Dim FFF As String = AAA6 & "=" & 明細_dgv.Rows(I).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF
                    Else
                        物料規格 = 物料規格 & "、" & FFF
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                    Dim GGG As String = AAA7 & "=" & 明細_dgv.Rows(I).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = GGG
                    Else
                        物料規格 = 物料規格 & "、" & GGG
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                    Dim HHH As String = AAA8 & "=" & 明細_dgv.Rows(I).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = HHH
                    Else
                        物料規格 = 物料規格 & "、" & HHH
                    End If
                End If

            Else

                ' Without detail mode the same values are joined without labels, so the example
                ' above becomes "10、5". An empty value is skipped, so no doubled separator
                ' appears.
                If 明細_dgv.Rows(I).Cells(表頭(13)).Value.ToString <> "" Then
                    Dim AAA As String = 明細_dgv.Rows(I).Cells(表頭(13)).Value.ToString
                    物料規格 = AAA
                End If

                If 明細_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                    Dim BBB As String = 明細_dgv.Rows(I).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = BBB
                    Else
                        物料規格 = 物料規格 & "、" & BBB
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                    Dim CCC As String = 明細_dgv.Rows(I).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = CCC
                    Else
                        物料規格 = 物料規格 & "、" & CCC
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                    Dim DDD As String = 明細_dgv.Rows(I).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = DDD
                    Else
                        物料規格 = 物料規格 & "、" & DDD
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                    Dim EEE As String = 明細_dgv.Rows(I).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = EEE
                    Else
                        物料規格 = 物料規格 & "、" & EEE
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                    Dim FFF As String = 明細_dgv.Rows(I).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF
                    Else
                        物料規格 = 物料規格 & "、" & FFF
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                    Dim GGG As String = 明細_dgv.Rows(I).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = GGG
                    Else
                        物料規格 = 物料規格 & "、" & GGG
                    End If
                End If

                If 明細_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                    Dim HHH As String = 明細_dgv.Rows(I).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = HHH
                    Else
                        物料規格 = 物料規格 & "、" & HHH
                    End If
                End If

            End If

            明細_dgv.Rows(I).Cells(表頭(13)).Value = 物料規格

            ' PA passes the part number to Set_單價, which fills 價錢_dgv. OUP takes the 單價 from the
            ' first row of 價錢_dgv, or 0 when it has no rows.
            PA = 明細_dgv.Rows(I).Cells("料號").Value

            Set_單價()

            If 價錢_dgv.Rows.Count = 0 Then
                明細_dgv.Rows(I).Cells("OUP").Value = 0
            Else
                明細_dgv.Rows(I).Cells("OUP").Value = 價錢_dgv.Rows(0).Cells("單價").Value
            End If

        Next

        ' QQ is a whole number, so the running total is rounded each time a subtotal is added to
        ' it.
        Dim QQ As Int64 = 0

        總金額_tb.Text = "0"

        ' An empty 採購選擇 is sent to the query as "B", so it is handled as "B" here as well.
        If 採購選擇 = "A" Then

            ' In mode "A" every price cell in column 表頭(26) is set to "0.0". Each subtotal and QQ
            ' therefore end at 0, and column 表頭(28) is set to False.
            For I = 0 To 明細_dgv.Rows.Count - 1
                明細_dgv.Rows(I).Cells(表頭(26)).Value = "0.0"
                明細_dgv.Rows(I).Cells(表頭(27)).Value = 明細_dgv.Rows(I).Cells(表頭(26)).Value * 明細_dgv.Rows(I).Cells(表頭(15)).Value

                QQ = QQ + 明細_dgv.Rows(I).Cells(表頭(27)).Value

                明細_dgv.Rows(I).Cells(表頭(28)).Value = False
            Next

        ElseIf 採購選擇 = "B" Or 採購選擇 = "" Then

            ' In mode "B" the subtotal is column 表頭(26) times column 表頭(15), for example 120 × 5 =
            ' 600 added to QQ. Column 表頭(28) is set to True.
            For I = 0 To 明細_dgv.Rows.Count - 1
                明細_dgv.Rows(I).Cells(表頭(27)).Value = 明細_dgv.Rows(I).Cells(表頭(26)).Value * 明細_dgv.Rows(I).Cells(表頭(15)).Value

                QQ = QQ + 明細_dgv.Rows(I).Cells(表頭(27)).Value

                明細_dgv.Rows(I).Cells(表頭(28)).Value = True
            Next

            '比較 單價 = 0時的更正 再比較 同料號有大於零的單價存在時更正

        End If

        折扣金額_tb.Text = CDbl(折扣比_tb.Text) * QQ / 100

        ' At this point 折扣金額_tb still holds the unformatted discount, which is why the "#,##0"
        ' formatting is applied only after the total. Example: QQ 10000 with discount 5 and tax 5
        ' gives a discount of 500, tax of (10000 − 500) × 5 / 100 = 475, and a total of 9975,
        ' shown as "9,975".
        If 稅金計算_ch.Checked = True Then
            ' The test compares text, so a rate typed as "0.0" takes the second branch. It gives
            ' the same figure, because the discount there is 0.
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = QQ * CDbl(稅金比_tb.Text) / 100
            Else
                稅金金額_tb.Text = (QQ - 折扣金額_tb.Text) * CDbl(稅金比_tb.Text) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If

        總金額_tb.Text = QQ - CLng(折扣金額_tb.Text) + CLng(稅金金額_tb.Text)

        折扣金額_tb.Text = Format(CLng(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(CLng(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(CLng(總金額_tb.Text), "#,##0")

        ' This loop runs after the totals are set, so prices filled in here are not included in
        ' them. It clears every 表頭(28) flag. For a row whose price is zero, it copies the 單價 from
        ' the first row of 最新單價_dgv with the same 料號; Exit For stops at that first match.
        For K = 0 To 明細_dgv.Rows.Count - 1
            If 明細_dgv.Rows(K).Cells(表頭(28)).Value = True Then
                明細_dgv.Rows(K).Cells(表頭(28)).Value = False
            End If
            For Z = 0 To 最新單價_dgv.Rows.Count - 1
                ' CLng is applied to the price text, so the "0.0" written in mode "A" counts as
                ' zero and gets replaced.
                If 明細_dgv.Rows(K).Cells("料號").Value.ToString = 最新單價_dgv.Rows(Z).Cells("料號").Value.ToString And CLng(明細_dgv.Rows(K).Cells(表頭(26)).Value.ToString) = 0 Then
                    明細_dgv.Rows(K).Cells(表頭(26)).Value = 最新單價_dgv.Rows(Z).Cells("單價").Value.ToString
                    Exit For
                End If
            Next

        Next

    End Sub
    ''' <summary>
    ''' Fills 請購單_dgv from its own query call, then keeps only column 0 visible with a fill weight
    ''' of 125. The shared conn is closed as soon as da has filled the table.
    ''' </summary>
    Private Sub Set_清單1()

        Dim ds As DataSet = New DataSet()

        請購單_dgv.DataSource = Nothing
        ds.Clear()
        請購單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購單_dgv.ColumnHeadersHeight = 25
        請購單_dgv.AllowUserToAddRows = False

        ' The query call takes no arguments. It readies the shared da, which is filled on the next
        ' line.
        SQL_建築物料採購單生成_請購()
        da.Fill(ds)
        請購單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        請購單_dgv.Columns(0).FillWeight = 125
        請購單_dgv.Columns(1).Visible = False
        請購單_dgv.Columns(2).Visible = False
        請購單_dgv.Columns(3).Visible = False
        請購單_dgv.Columns(4).Visible = False
        請購單_dgv.Columns(5).Visible = False
        請購單_dgv.Columns(6).Visible = False
        請購單_dgv.Columns(7).Visible = False
        請購單_dgv.Columns(8).Visible = False
        請購單_dgv.Columns(9).Visible = False
        ' Mono shares out a filled width again only on layout, not when a column is hidden.
        請購單_dgv.PerformLayout()

    End Sub
    ''' <summary>
    ''' Works the same way as Set_清單1 but for 採購單_dgv: it keeps only column 0 visible at a fill
    ''' weight of 125 and hides columns 1 to 15.
    ''' </summary>
    Private Sub Set_清單2()

        Dim ds As DataSet = New DataSet()

        採購單_dgv.DataSource = Nothing
        ds.Clear()
        採購單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        採購單_dgv.ColumnHeadersHeight = 25
        採購單_dgv.AllowUserToAddRows = False

        ' The query call readies the shared da in the same way. conn is closed after the fill so
        ' it can be reopened by the next query.
        SQL_建築物料採購單生成_採購()
        da.Fill(ds)
        採購單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        採購單_dgv.Columns(0).FillWeight = 125
        採購單_dgv.Columns(1).Visible = False
        採購單_dgv.Columns(2).Visible = False
        採購單_dgv.Columns(3).Visible = False
        採購單_dgv.Columns(4).Visible = False
        採購單_dgv.Columns(5).Visible = False
        採購單_dgv.Columns(6).Visible = False
        採購單_dgv.Columns(7).Visible = False
        採購單_dgv.Columns(8).Visible = False
        採購單_dgv.Columns(9).Visible = False
        採購單_dgv.Columns(10).Visible = False
        採購單_dgv.Columns(11).Visible = False
        採購單_dgv.Columns(12).Visible = False
        採購單_dgv.Columns(13).Visible = False
        採購單_dgv.Columns(14).Visible = False
        採購單_dgv.Columns(15).Visible = False
        ' Mono shares out a filled width again only on layout, not when a column is hidden.
        採購單_dgv.PerformLayout()

    End Sub

End Class
