' Loads three grids on the BOM form from query results and shapes their columns and rows for
' display. Each loader follows the same path: it resets the grid's data source and sets the header
' and row layout. It then puts any search inputs into the shared fields PA and PA46, calls the
' matching SQL_ routine, fills a fresh DataSet through the shared da, binds its first table and
' closes the shared conn. The contract list and BOM control grids then only hide, size and lock
' columns. The quotation detail loader also restores the cursor row, inserts a 選擇 check box column
' through Set_報價係數_dgv_勾選項, and rebuilds each row's DESCRIPTION from its 品名 and the spec values
' whose D flags are ticked.
Partial Public Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    '*********************************************************************************************
    '** DataGridView初始設定
    '*********************************************************************************************
    ''' <summary>
    ''' 合約清單
    ''' </summary>
    Private Sub Set_合約清單()
        '****** 數據源清除 *********************
        Dim ds As New DataSet
        合約_dgv.DataSource = Nothing
        ' Detaching DataSource first removes the columns the grid generated for the previous
        ' result, so the new table's columns are generated fresh when it is bound below.
        ds.Clear()
        '****** 檔頭高度自動延伸          *********************
        合約_dgv.ColumnHeadersHeightSizeMode =
            DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        '****** 標題垂直位置靠上 *********************
        合約_dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        '****** 不顯示最後一筆空白行 *********************
        合約_dgv.AllowUserToAddRows = False
        ' The search keyword and the selected contract number go into the shared fields PA and
        ' PA46 before the query routine is called; this method passes nothing else to it.
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        SQL_合約清單_報價用()
        ' Fill uses the shared adapter da right after the query routine, and only ds.Tables(0) is
        ' bound; conn is closed as soon as the rows are in memory.
        da.Fill(ds)
        合約_dgv.DataSource = ds.Tables(0)
        conn.Close()
        '***** 欄位設定 ********************************************************************************** 
        合約_dgv.Columns(0).FillWeight = 100
        合約_dgv.Columns("工程名稱_中").FillWeight = 250
        '***** 隱藏欄位 ********************************************************************************** 
        合約_dgv.Columns("幣別").Visible = False
        合約_dgv.Columns("折讓比例").Visible = False
        合約_dgv.Columns("稅前歸零").Visible = False
        合約_dgv.Columns("稅後歸零").Visible = False
        合約_dgv.Columns("歸零位數").Visible = False
        ' Index-based hiding runs after the named hides and covers columns 1 through 33, so column
        ' 0 stays visible and the result needs at least 34 columns or Columns(i) throws. 工程名稱_中 is
        ' set again below, so its visibility depends only on 放大, whatever its index.
        For i = 1 To 33
            合約_dgv.Columns(i).Visible = False
        Next
        '***** 數據空白設定停止鈕為警 ********************************************************************************** 
        For i As Integer = 0 To 合約_dgv.Rows.Count - 1 Step +1
            ' Rows whose 停止 value came back as DBNull are given False, so every row's check box
            ' shows a value; rows with a stored value keep it.
            If IsDBNull(合約_dgv.Item("停止", i).Value) Then
                合約_dgv.Item("停止", i).Value = False
            End If
        Next
        '***** 使用工程名稱_中_放大時隱藏欄位 ********************************************************************************** 
        If 放大 Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
    End Sub
    ''' <summary>
    ''' 合約報價明細表
    ''' </summary>
    Private Sub Set_合約報價明細表()
        '****** 數據源清除 *********************
        Dim ds As New DataSet
        報價明細表_dgv.DataSource = Nothing
        ' This loader also clears Columns, because the 選擇 check box column inserted by
        ' Set_報價係數_dgv_勾選項 on an earlier load is not generated from the data source and would
        ' otherwise remain in the grid next to the new one.
        ds.Clear()
        報價明細表_dgv.Columns.Clear()
        '****** 檔頭高度與線寬與字體  *********************
        報價明細表_dgv.ColumnHeadersHeightSizeMode =
            DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價明細表_dgv.ColumnHeadersHeight = 40
        '****** 不顯示最後一筆空白行 *********************
        報價明細表_dgv.AllowUserToAddRows = False
        '****** 列高度設定  ****************
        報價明細表_dgv.RowTemplate.Height = 45
        '****** 欄字串自動折行  ****************
        報價明細表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' Only the contract number text is handed over, through the shared field PA, before
        ' SQL_合約報價明細表 is called; the fill, bind and close that follow match Set_合約清單.
        PA = 合約編號_tb.Text
        SQL_合約報價明細表()
        da.Fill(ds)
        報價明細表_dgv.DataSource = ds.Tables(0)
        ' The FillWeight settings below use column positions from the query result, applied before
        ' 選擇 is inserted at index 0. Every column from 0 to 58 is hidden, so the result needs at
        ' least 59 columns. Only ITEM, DESCRIPTION, UNIT, QTY and 料號 are shown again, and they are
        ' made read-only.
        conn.Close()
        '***** 欄位設定 ********************************************************************************** 
        報價明細表_dgv.Columns(0).FillWeight = 50
        報價明細表_dgv.Columns(1).FillWeight = 50
        報價明細表_dgv.Columns(2).FillWeight = 250
        報價明細表_dgv.Columns(3).FillWeight = 50
        報價明細表_dgv.Columns(4).FillWeight = 50
        報價明細表_dgv.Columns(5).FillWeight = 80
        報價明細表_dgv.Columns(6).FillWeight = 80
        報價明細表_dgv.Columns(7).FillWeight = 100
        報價明細表_dgv.Columns(8).FillWeight = 50
        報價明細表_dgv.Columns(34).FillWeight = 80
        報價明細表_dgv.Columns(33).FillWeight = 40
        報價明細表_dgv.Columns("S").Visible = False
        報價明細表_dgv.Columns(42).FillWeight = 20
        報價明細表_dgv.Columns(43).FillWeight = 20
        報價明細表_dgv.Columns(44).FillWeight = 20
        報價明細表_dgv.Columns(45).FillWeight = 20
        報價明細表_dgv.Columns(46).FillWeight = 20
        報價明細表_dgv.Columns(47).FillWeight = 20
        報價明細表_dgv.Columns(48).FillWeight = 20
        報價明細表_dgv.Columns(49).FillWeight = 20
        報價明細表_dgv.Columns(50).FillWeight = 20

        '***** 隱藏欄位 ********************************************************************************** 
        For i = 0 To 58
            報價明細表_dgv.Columns(i).Visible = False
        Next
        '***** 數字金額格式 ********************************************************************************** 
        報價明細表_dgv.Columns("QTY").DefaultCellStyle.Format = "#,##0"
        '***** 文字置中 ********************************************************************************** 
        報價明細表_dgv.Columns("UNIT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        報價明細表_dgv.Columns("QTY").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '***** 顯示權限設定 ********************************************************************************** 
        報價明細表_dgv.Columns("ITEM").Visible = True
        報價明細表_dgv.Columns("DESCRIPTION").Visible = True
        報價明細表_dgv.Columns("UNIT").Visible = True
        報價明細表_dgv.Columns("QTY").Visible = True
        報價明細表_dgv.Columns("料號").Visible = True

        '***** 唯讀權限設定 ********************************************************************************** 
        報價明細表_dgv.Columns("ITEM").ReadOnly = True
        報價明細表_dgv.Columns("DESCRIPTION").ReadOnly = True
        報價明細表_dgv.Columns("UNIT").ReadOnly = True
        報價明細表_dgv.Columns("QTY").ReadOnly = True
        報價明細表_dgv.Columns("料號").ReadOnly = True

        '***** 游標位置設定 ********************************************************************************** 
        If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then
            ' A saved row position past the end is pulled back to the last row; for example 12
            ' with 10 rows becomes 9, and with no rows it becomes -1.
            DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
        End If
        ' Only positions above 0 move the current cell, to that row's UNIT column; position 0 or
        ' -1 leaves the grid's default current cell in place.
        If DGV位置2.Value > 0 Then
            報價明細表_dgv.CurrentCell = Me.報價明細表_dgv.Rows(DGV位置2.Value).Cells("UNIT")
        End If
        '***** 勾選項設定 ********************************************************************************** 
        Set_報價係數_dgv_勾選項()
        報價明細表_dgv.Columns("選擇").FillWeight = 50
        '****** 料號為空時取消規格勾選 ************
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1


            ' Value.ToString turns a DBNull 料號 into an empty string, so rows with a null or blank
            ' part number have all eight spec flags D1 to D8 cleared and keep the DESCRIPTION that
            ' came from the query.
            If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString = "" Then
                報價明細表_dgv.Rows(i).Cells("D1").Value = False
                報價明細表_dgv.Rows(i).Cells("D2").Value = False
                報價明細表_dgv.Rows(i).Cells("D3").Value = False
                報價明細表_dgv.Rows(i).Cells("D4").Value = False
                報價明細表_dgv.Rows(i).Cells("D5").Value = False
                報價明細表_dgv.Rows(i).Cells("D6").Value = False
                報價明細表_dgv.Rows(i).Cells("D7").Value = False
                報價明細表_dgv.Rows(i).Cells("D8").Value = False

            End If
            ' For rows with a part number, the flags may first be reset from defaults, then the
            ' flagged spec values are joined into the shared field 物料規格, which is reset to empty
            ' for each row, and written into DESCRIPTION.
            If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then
                ' When 預設 is True, D1 to D8 are overwritten with this row's S1 to S8 values;
                ' otherwise the D flags from the query are used as they are. After this block 預設
                ' is set to False on every row, with or without a part number.
                If 報價明細表_dgv.Rows(i).Cells("預設").Value = True Then
                    報價明細表_dgv.Rows(i).Cells("D1").Value = 報價明細表_dgv.Rows(i).Cells("S1").Value
                    報價明細表_dgv.Rows(i).Cells("D2").Value = 報價明細表_dgv.Rows(i).Cells("S2").Value
                    報價明細表_dgv.Rows(i).Cells("D3").Value = 報價明細表_dgv.Rows(i).Cells("S3").Value
                    報價明細表_dgv.Rows(i).Cells("D4").Value = 報價明細表_dgv.Rows(i).Cells("S4").Value
                    報價明細表_dgv.Rows(i).Cells("D5").Value = 報價明細表_dgv.Rows(i).Cells("S5").Value
                    報價明細表_dgv.Rows(i).Cells("D6").Value = 報價明細表_dgv.Rows(i).Cells("S6").Value
                    報價明細表_dgv.Rows(i).Cells("D7").Value = 報價明細表_dgv.Rows(i).Cells("S7").Value
                    報價明細表_dgv.Rows(i).Cells("D8").Value = 報價明細表_dgv.Rows(i).Cells("S8").Value

                End If
                物料規格 = ""
                ' The check box picks the text of each spec piece: checked gives AAn, an equals
                ' sign, then An; unchecked gives An alone. Pieces are added in order 1 to 8, each
                ' only when An is not empty and Dn is True, joined by 、. For example with A1 10,
                ' A3 20, D1 and D3 True, AA1 L and AA3 W, checked yields L=10、W=20 and unchecked
                ' yields 10、20.
                If 詳細資料2_ch.Checked Then
                    Dim a1 As String
                    Dim a2 As String
                    Dim a3 As String
                    Dim a4 As String
                    Dim a5 As String
                    Dim a6 As String
                    Dim a7 As String
                    Dim a8 As String

                    ' Piece 1 is assigned directly because 物料規格 was just reset to empty; the later
                    ' pieces test for empty to decide whether a 、 separator goes in front.
                    If 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D1").Value = True Then
                            a1 = Me.報價明細表_dgv.Rows(i).Cells("AA1").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString
                            物料規格 = a1
                        End If

                    End If

                    ' A piece is skipped when its text is empty or its flag is False, so a ticked
                    ' flag on a blank spec adds nothing and leaves no stray separator.
                    If 報價明細表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D2").Value = True Then
                            a2 = Me.報價明細表_dgv.Rows(i).Cells("AA2").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A2").Value
                            If 物料規格 = "" Then
                                物料規格 = a2
                            Else
                                物料規格 = 物料規格 & "、" & a2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D3").Value = True Then
                            a3 = Me.報價明細表_dgv.Rows(i).Cells("AA3").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = a3
                            Else
                                物料規格 = 物料規格 & "、" & a3
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D4").Value = True Then
                            a4 = Me.報價明細表_dgv.Rows(i).Cells("AA4").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = a4
                            Else
                                物料規格 = 物料規格 & "、" & a4
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D5").Value = True Then
                            a5 = Me.報價明細表_dgv.Rows(i).Cells("AA5").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = a5
                            Else
                                物料規格 = 物料規格 & "、" & a5
                            End If
                        End If
                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D6").Value = True Then
                            a6 = Me.報價明細表_dgv.Rows(i).Cells("AA6").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = a6
                            Else
                                物料規格 = 物料規格 & "、" & a6
                            End If
                        End If
                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D7").Value = True Then
                            a7 = Me.報價明細表_dgv.Rows(i).Cells("AA7").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = a7
                            Else
                                物料規格 = 物料規格 & "、" & a7
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D8").Value = True Then
                            a8 = Me.報價明細表_dgv.Rows(i).Cells("AA8").Value.ToString & "=" & 報價明細表_dgv.Rows(i).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = a8
                            Else
                                物料規格 = 物料規格 & "、" & a8
                            End If
                        End If
                    End If



                Else
                    Dim a1 As String
                    Dim a2 As String
                    Dim a3 As String
                    Dim a4 As String
                    Dim a5 As String
                    Dim a6 As String
                    Dim a7 As String
                    Dim a8 As String

                    ' Same sequence as the checked branch, but each piece is the An value alone,
                    ' without the AAn label and equals sign.
                    If 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D1").Value = True Then
                            a1 = 報價明細表_dgv.Rows(i).Cells("A1").Value.ToString
                            物料規格 = a1
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D2").Value = True Then
                            a2 = 報價明細表_dgv.Rows(i).Cells("A2").Value
                            If 物料規格 = "" Then
                                物料規格 = a2
                            Else
                                物料規格 = 物料規格 & "、" & a2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        If Me.報價明細表_dgv.Rows(i).Cells("D3").Value = True Then
                            a3 = 報價明細表_dgv.Rows(i).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = a3
                            Else
                                物料規格 = 物料規格 & "、" & a3
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then

                        If Me.報價明細表_dgv.Rows(i).Cells("D4").Value = True Then
                            a4 = 報價明細表_dgv.Rows(i).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = a4
                            Else
                                物料規格 = 物料規格 & "、" & a4
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then

                        If Me.報價明細表_dgv.Rows(i).Cells("D5").Value = True Then
                            a5 = 報價明細表_dgv.Rows(i).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = a5
                            Else
                                物料規格 = 物料規格 & "、" & a5
                            End If
                        End If
                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then

                        If Me.報價明細表_dgv.Rows(i).Cells("D6").Value = True Then
                            a6 = 報價明細表_dgv.Rows(i).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = a6
                            Else
                                物料規格 = 物料規格 & "、" & a6
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then

                        If Me.報價明細表_dgv.Rows(i).Cells("D7").Value = True Then
                            a7 = 報價明細表_dgv.Rows(i).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = a7
                            Else
                                物料規格 = 物料規格 & "、" & a7
                            End If
                        End If

                    End If

                    If 報價明細表_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then

                        If Me.報價明細表_dgv.Rows(i).Cells("D8").Value = True Then
                            a8 = 報價明細表_dgv.Rows(i).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = a8
                            Else
                                物料規格 = 物料規格 & "、" & a8
                            End If
                        End If

                    End If

                End If
                ' DESCRIPTION becomes 品名, a space, then the joined specs; for example 品名 Pipe with
                ' pieces 10、20 gives Pipe 10、20, and with no flagged specs the text ends in that
                ' trailing space.
                If 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then
                    報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value = 報價明細表_dgv.Rows(i).Cells("品名").Value.ToString & " " & 物料規格

                End If
            End If

            報價明細表_dgv.Rows(i).Cells("預設").Value = False

        Next
    End Sub
    ''' <summary>
    ''' Builds a check box column named and titled 選擇 and inserts it at position 0, ahead of all
    ''' bound columns; its DataPropertyName ties its cells to a 選擇 field when the bound table has
    ''' one. Each call adds another column, which is why Set_合約報價明細表 clears Columns before binding
    ''' and calls this only afterwards.
    ''' </summary>
    Private Sub Set_報價係數_dgv_勾選項()
        Dim Cb As DataGridViewColumn = New DataGridViewCheckBoxColumn()
        CType(Cb, DataGridViewCheckBoxColumn).FillWeight = 50
        Cb.DataPropertyName = "選擇"
        Cb.HeaderText = "選擇"
        Cb.Name = "選擇"
        報價明細表_dgv.Columns.Insert(0, Cb)
    End Sub
    ''' <summary>
    ''' BOM表控制
    ''' </summary>
    Private Sub Set_BOM表控制()
        '****** 數據源清除 *********************
        Dim ds As New DataSet
        ' Same reset, query, bind and close steps as the other loaders, but nothing is placed in
        ' PA or PA46 first, so SQL_BOM表控制 is called without inputs from this method.
        BOM表控制_dgv.DataSource = Nothing
        ds.Clear()
        '****** 檔頭高度與線寬與字體  *********************
        BOM表控制_dgv.ColumnHeadersHeightSizeMode =
            DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' Header height 25 with resizing enabled, and the row template height of 45, are set
        ' before binding because the template only shapes rows created when the table is bound
        ' below.
        BOM表控制_dgv.ColumnHeadersHeight = 25
        '****** 標題垂直位置靠上 *********************
        BOM表控制_dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        '****** 不顯示最後一筆空白行 *********************
        BOM表控制_dgv.AllowUserToAddRows = False
        '****** 列高度設定  ****************
        BOM表控制_dgv.RowTemplate.Height = 45

        SQL_BOM表控制()
        da.Fill(ds)
        BOM表控制_dgv.DataSource = ds.Tables(0)
        conn.Close()
        '***** 隱藏欄位 ********************************************************************************** 
        BOM表控制_dgv.Columns(0).Visible = False
        '***** 欄寬C1設定 ********************************************************************************** 
        BOM表控制_dgv.Columns(1).FillWeight = 100
        '****** 唯讀欄位設定 *********************
        BOM表控制_dgv.Columns(0).ReadOnly = True
        ' Column 0 is hidden and both of the first two columns are read-only; the remaining
        ' columns keep the grid's default width share and stay editable.
        BOM表控制_dgv.Columns(1).ReadOnly = True
    End Sub

End Class
