' Loads the quotation form's grids from the database and sets their column layout. Each loading
' method unbinds its grid, resets header and row settings, calls a SQL_ routine, fills a DataSet
' through the shared adapter da, binds the first table, closes the shared conn, and then formats
' columns by fixed position. The pairs 報價係數_dgv/報價係數1_dgv and 報價明細表_dgv/報價明細表1_dgv are each bound
' to one DataTable, so both grids in a pair show the same rows. Set_合約報價總表 and Set_合約報價明細表 do
' nothing unless 介面啟動 is True. When they run, they pick the 幣別 suffix, set 啟動運算 True before the
' grid's 自動計算 runs, and restore the current row from DGV位置1 or DGV位置2. In the detail grid, 利潤表_ch,
' 工資_ch and 材料_ch decide which cost and profit columns are visible.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the BOM rows into BOM表明細_dgv and rewrites each part row's 項目 as 品名 followed by a spec
    ''' string built from A1–A8. Columns are set by index up to 34, so the query must return at
    ''' least 35 columns, or the indexers throw. The named columns 料號, 品名, 項次, 數量 and A1–A8 must
    ''' also exist, and AA1–AA8 when 詳細資料1_ch is ticked.
    ''' </summary>
    Private Sub Set_BOM表明細()
        Dim ds17 As New DataSet
        ' Unbinding first lets the header and row template settings below apply to the columns and
        ' rows that the new binding generates.
        BOM表明細_dgv.DataSource = Nothing
        ds17.Clear()
        '標題 物件高度設定
        BOM表明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        BOM表明細_dgv.ColumnHeadersHeight = 25
        '禁用最後空白列
        BOM表明細_dgv.AllowUserToAddRows = False
        ''自動裁剪列高
        BOM表明細_dgv.RowTemplate.Height = 45

        ' da.Fill runs whatever command the shared adapter holds once SQL_BOM表明細 has run, and conn
        ' is closed right after binding.
        SQL_BOM表明細()

        da.Fill(ds17)
        BOM表明細_dgv.DataSource = ds17.Tables(0)
        conn.Close()

        ' Fill weights are relative. With column 0 hidden and columns 1–5 at 30, 250, 30, 30 and
        ' 30, 項目 gets 250/370, about 68% of the filled width.
        BOM表明細_dgv.Columns(0).FillWeight = 30                  'id
        BOM表明細_dgv.Columns(0).Visible = False
        BOM表明細_dgv.Columns(1).FillWeight = 30                  '項次
        BOM表明細_dgv.Columns(2).FillWeight = 250                 '項目
        BOM表明細_dgv.Columns(3).FillWeight = 30                  '單位
        BOM表明細_dgv.Columns(4).FillWeight = 30                  '數量
        BOM表明細_dgv.Columns(5).FillWeight = 30                  '重量
        BOM表明細_dgv.Columns(6).Visible = False                  '領用
        ' Hidden columns still hold their values, so the loop below can read cells whatever their
        ' visibility.
        For i = 7 To 34
            BOM表明細_dgv.Columns(i).Visible = False
        Next

        BOM表明細_dgv.Columns("數量").DefaultCellStyle.Format = "#,##0"           '數量-千分符號
        '項次置中
        BOM表明細_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' EditOnEnter starts editing as soon as a cell gets focus. Columns 0–5 are made read-only
        ' next and 6–34 are hidden, so no visible cell among columns 0–34 can be edited.
        BOM表明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter                 '設定DataGridView控制項作為編輯狀態

        For i As Integer = 0 To 5                                                 '設定唯讀欄位
            BOM表明細_dgv.Columns(i).ReadOnly = True
        Next

        For i As Integer = 3 To 4
            BOM表明細_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter              '設定字體置中
        Next

        ' With AllowUserToAddRows off, Rows.Count counts data rows only. Each row's 項次 is
        ' overwritten with its 1-based position (the third row gets 3) whatever was loaded, and
        ' because the grid is bound this writes into ds17's table.
        For i As Integer = 0 To BOM表明細_dgv.Rows.Count - 1
            BOM表明細_dgv.Rows(i).Cells("項次").Value = i + 1

            ' Rows whose 料號 is empty keep their loaded 項目. A DBNull 料號 also counts as empty, since
            ' DBNull.ToString returns "".
            If BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then

                ' 物料規格 is not declared here but is a shared member. It is reset to "" for every
                ' part row, so the previous row's spec never carries over.
                Dim 物料規格1, 物料規格2, 物料規格3, 物料規格4, 物料規格5, 物料規格6, 物料規格7, 物料規格8 As String                             '設定物料規格變數
                物料規格 = ""

                ' When 詳細資料1_ch is ticked, each non-empty An becomes "AAn=An"; otherwise it is
                ' just the An value. Pieces are joined by "、" from A1 to A8, skipping empty ones.
                ' For example, A1="10", A2="", A3="5" with AA1="L" and AA3="W" gives "L=10、W=5"
                ' when ticked and "10、5" when not.
                If 詳細資料1_ch.Checked = True Then


                    If BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        物料規格1 = BOM表明細_dgv.Rows(i).Cells("AA1").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString
                        物料規格 = 物料規格1
                    End If

                    ' The first non-empty piece starts the string and later ones are appended
                    ' after "、", so the string never starts with a separator even when A1 is
                    ' empty.
                    If BOM表明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        物料規格2 = BOM表明細_dgv.Rows(i).Cells("AA2").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A2").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格2
                        Else : 物料規格 = 物料規格 & "、" & 物料規格2
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        物料規格3 = BOM表明細_dgv.Rows(i).Cells("AA3").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A3").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格3
                        Else : 物料規格 = 物料規格 & "、" & 物料規格3
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                        物料規格4 = BOM表明細_dgv.Rows(i).Cells("AA4").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A4").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格4
                        Else : 物料規格 = 物料規格 & "、" & 物料規格4
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                        物料規格5 = BOM表明細_dgv.Rows(i).Cells("AA5").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A5").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格5
                        Else : 物料規格 = 物料規格 & "、" & 物料規格5
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                        物料規格6 = BOM表明細_dgv.Rows(i).Cells("AA6").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A6").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格6
                        Else : 物料規格 = 物料規格 & "、" & 物料規格6
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                        物料規格7 = BOM表明細_dgv.Rows(i).Cells("AA7").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A7").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格7
                        Else : 物料規格 = 物料規格 & "、" & 物料規格7
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                        物料規格8 = BOM表明細_dgv.Rows(i).Cells("AA8").Value.ToString & "=" & BOM表明細_dgv.Rows(i).Cells("A8").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格8
                        Else : 物料規格 = 物料規格 & "、" & 物料規格8
                        End If
                    End If

                Else

                    If BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString <> "" Then
                        物料規格1 = BOM表明細_dgv.Rows(i).Cells("A1").Value.ToString
                        物料規格 = 物料規格1
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                        物料規格2 = BOM表明細_dgv.Rows(i).Cells("A2").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格2
                        Else : 物料規格 = 物料規格 & "、" & 物料規格2
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                        物料規格3 = BOM表明細_dgv.Rows(i).Cells("A3").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格3
                        Else : 物料規格 = 物料規格 & "、" & 物料規格3
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                        物料規格4 = BOM表明細_dgv.Rows(i).Cells("A4").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格4
                        Else : 物料規格 = 物料規格 & "、" & 物料規格4
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                        物料規格5 = BOM表明細_dgv.Rows(i).Cells("A5").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格5
                        Else : 物料規格 = 物料規格 & "、" & 物料規格5
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                        物料規格6 = BOM表明細_dgv.Rows(i).Cells("A6").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格6
                        Else : 物料規格 = 物料規格 & "、" & 物料規格6
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                        物料規格7 = BOM表明細_dgv.Rows(i).Cells("A7").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格7
                        Else : 物料規格 = 物料規格 & "、" & 物料規格7
                        End If
                    End If

                    If BOM表明細_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                        物料規格8 = BOM表明細_dgv.Rows(i).Cells("A8").Value
                        If 物料規格 = "" Then
                            物料規格 = 物料規格8
                        Else : 物料規格 = 物料規格 & "、" & 物料規格8
                        End If
                    End If

                End If

                If BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString <> "" Then
                    ' 項目 becomes 品名, a space, then the spec, so a row with all A cells empty ends
                    ' with a trailing space. Column 2 is read-only only for the user, so this
                    ' assignment from code still takes effect.
                    BOM表明細_dgv.Rows(i).Cells("項目").Value = BOM表明細_dgv.Rows(i).Cells("品名").Value.ToString & " " & 物料規格
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads the coefficient rows and binds one DataTable to both 報價係數_dgv and 報價係數1_dgv, so a
    ''' change made through either grid edits the same row in the other. Unlike the other loaders,
    ''' it fills the shared ds16 rather than a local DataSet. Columns 0–4 are addressed by index, so
    ''' the query must return at least five columns.
    ''' </summary>
    Private Sub Set_合約報價係數()

        報價係數_dgv.DataSource = Nothing
        ' Clearing the shared ds16 removes the previous load's rows. Fill appends into the
        ' existing first table, so without this each reload would stack a second copy of the rows.
        ds16.Clear()
        '標題 物件高度設定
        報價係數_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價係數_dgv.ColumnHeadersHeight = 25
        '禁用最後空白列
        報價係數_dgv.AllowUserToAddRows = False

        報價係數1_dgv.DataSource = Nothing
        ds16.Clear()
        '標題 物件高度設定
        報價係數1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報價係數1_dgv.ColumnHeadersHeight = 25
        '禁用最後空白列
        報價係數1_dgv.AllowUserToAddRows = False

        SQL_合約報價係數()

        da.Fill(ds16)
        報價係數_dgv.DataSource = ds16.Tables(0)
        報價係數1_dgv.DataSource = ds16.Tables(0)
        conn.Close()

        報價係數_dgv.Columns(0).Visible = False
        報價係數_dgv.Columns(1).Visible = False
        報價係數_dgv.Columns(2).FillWeight = 80                   '項目
        報價係數_dgv.Columns(3).FillWeight = 40                   '數量
        報價係數_dgv.Columns(4).FillWeight = 30                   '單位

        報價係數_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"                   '數量-千分符號
        報價係數_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        報價係數_dgv.Columns(2).ReadOnly = True                  '項目唯讀
        報價係數_dgv.Columns(3).ReadOnly = True                   '數量唯讀
        報價係數_dgv.Columns(4).ReadOnly = True                   '單位唯讀

        報價係數1_dgv.Columns(0).Visible = False
        報價係數1_dgv.Columns(1).Visible = False
        報價係數1_dgv.Columns(2).FillWeight = 80                   '項目
        報價係數1_dgv.Columns(3).FillWeight = 40                   '數量
        報價係數1_dgv.Columns(4).FillWeight = 30                   '單位
        報價係數1_dgv.Columns(3).DefaultCellStyle.Format = "#,##0"                   '數量-千分符號
        報價係數1_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        報價係數1_dgv.Columns(2).ReadOnly = True                  '項目唯讀
        報價係數1_dgv.Columns(3).ReadOnly = True                   '數量唯讀
        報價係數1_dgv.Columns(4).ReadOnly = True                   '單位唯讀

    End Sub

    ''' <summary>
    ''' Loads the quotation summary into 報價總表_dgv, but only when 介面啟動 is True; otherwise nothing
    ''' happens, including the 幣別 update. 啟動運算 stays False while the grid is rebound and formatted,
    ''' then is set True before 報價總表_dgv_自動計算 runs over the loaded rows. Finally the current row is
    ''' restored from DGV位置1.
    ''' </summary>
    Private Sub Set_合約報價總表()

        If 介面啟動 = True Then

            Dim ds17 As New DataSet

            ' The first ticked box in the order USD, TWD, RMB, RP decides 幣別, and this happens
            ' before SQL_合約報價總表 runs. If no box is ticked, 幣別 keeps its previous value.
            If 美金_ch.Checked = True Then
                幣別 = " (USD)"
            ElseIf 台幣_ch.Checked = True Then
                幣別 = " (TWD)"
            ElseIf 人民幣_ch.Checked = True Then
                幣別 = " (RMB)"
            ElseIf 印尼盾_ch.Checked = True Then
                幣別 = " (RP)"
            End If

            報價總表_dgv.DataSource = Nothing
            ds17.Clear()
            '標題 物件高度設定
            報價總表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            報價總表_dgv.ColumnHeadersHeight = 40
            '禁用最後空白列
            報價總表_dgv.AllowUserToAddRows = False
            ''自動裁剪列高
            報價總表_dgv.RowTemplate.Height = 45
            報價總表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

            SQL_合約報價總表()

            啟動運算 = False

            ' Columns 0 through 9 are addressed by index below, so the summary query must return
            ' at least ten columns. Columns 0 and 8 are hidden, so the weight given to column 0
            ' has no visible effect.
            da.Fill(ds17)
            報價總表_dgv.DataSource = ds17.Tables(0)
            conn.Close()

            報價總表_dgv.Columns(0).Visible = False                  'id
            報價總表_dgv.Columns(8).Visible = False                  'id


            報價總表_dgv.Columns(0).FillWeight = 50             'id
            報價總表_dgv.Columns(1).FillWeight = 50                  '審核流程/結案指令
            報價總表_dgv.Columns(2).FillWeight = 210               '報價總表
            報價總表_dgv.Columns(3).FillWeight = 50                  '次數
            報價總表_dgv.Columns(4).FillWeight = 50                  '數量
            報價總表_dgv.Columns(5).FillWeight = 80                  '單價
            報價總表_dgv.Columns(6).FillWeight = 80                  '合價
            報價總表_dgv.Columns(7).FillWeight = 90                  '備註
            報價總表_dgv.Columns(9).FillWeight = 50                  'id


            ' Columns 4–6 show whole numbers with thousands separators; for example, 1234567.8
            ' displays as 1,234,568 while the stored value keeps its decimals.
            For i As Integer = 4 To 6                                                 '設定數量-千分符號
                報價總表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"

            Next

            For i As Integer = 4 To 6
                報價總表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Next

            For i As Integer = 0 To 7
                報價總表_dgv.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter         '設定標題命令列的置中
            Next

            報價總表_dgv.Columns(2).ReadOnly = True                    '設定項目唯讀
            報價總表_dgv.Columns(6).ReadOnly = True                     '設定項目唯讀

            報價總表_dgv.EditMode = DataGridViewEditMode.EditOnEnter                 '設定DataGridView控制項作為編輯狀態

            啟動運算 = True

            報價總表_dgv_自動計算()

            ' The saved position is clamped to the last row, so with 5 rows a stored 7 becomes 4.
            ' With no rows it becomes -1, which the next check then skips.
            If DGV位置1.Value >= 報價總表_dgv.Rows.Count Then
                DGV位置1.Value = 報價總表_dgv.Rows.Count - 1
            End If

            ' Position 0 leaves the current cell where binding put it. For any later row, the
            ' current cell moves to that row's column 1, which scrolls the row into view. Column 1
            ' is used because column 0 is hidden, and a hidden cell cannot be made current.
            If DGV位置1.Value > 0 Then                                               '設定DataGridView控制項焦點移動
                報價總表_dgv.CurrentCell = 報價總表_dgv.Rows(CInt(DGV位置1.Value)).Cells(1)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Sets relative widths in 報價明細表_dgv by fixed position, so the grid needs at least 51 columns
    ''' plus one named "S". It runs last in Set_合約報價明細表, after the profit view has set visibility.
    ''' The S column gets weight 40 when 利潤表_ch is ticked and 20 otherwise.
    ''' </summary>
    Private Sub Set_合約報價明細表格式()

        報價明細表_dgv.Columns(0).FillWeight = 45
        報價明細表_dgv.Columns(1).FillWeight = 45
        報價明細表_dgv.Columns(2).FillWeight = 200
        報價明細表_dgv.Columns(3).FillWeight = 45
        報價明細表_dgv.Columns(4).FillWeight = 45
        報價明細表_dgv.Columns(5).FillWeight = 100
        報價明細表_dgv.Columns(6).FillWeight = 100
        報價明細表_dgv.Columns(7).FillWeight = 70
        報價明細表_dgv.Columns(8).FillWeight = 50
        報價明細表_dgv.Columns(34).FillWeight = 80
        報價明細表_dgv.Columns(33).FillWeight = 40
        報價明細表_dgv.Columns(42).FillWeight = 20
        報價明細表_dgv.Columns(43).FillWeight = 20
        報價明細表_dgv.Columns(44).FillWeight = 20
        報價明細表_dgv.Columns(45).FillWeight = 20
        報價明細表_dgv.Columns(46).FillWeight = 20
        報價明細表_dgv.Columns(47).FillWeight = 20
        報價明細表_dgv.Columns(48).FillWeight = 20
        報價明細表_dgv.Columns(49).FillWeight = 20
        報價明細表_dgv.Columns(50).FillWeight = 20
        If 利潤表_ch.Checked = False Then
            報價明細表_dgv.Columns("S").FillWeight = 20
        Else
            報價明細表_dgv.Columns("S").FillWeight = 40
        End If

    End Sub

    ''' <summary>
    ''' Loads the detail lines for the contract number in 合約編號_tb into 報價明細表_dgv and 報價明細表1_dgv,
    ''' both bound to one table, only when 介面啟動 is True. After binding it inserts the 係數 drop-down
    ''' and formats and hides columns by position. It then applies the profit view, runs
    ''' 報價明細表_dgv_物料顯示 and 報價明細表_dgv_自動計算, restores the row from DGV位置2, clears every S flag and
    ''' sets the widths. Because the drop-down is inserted at index 60, the query must return at
    ''' least 60 columns.
    ''' </summary>
    Private Sub Set_合約報價明細表()

        If 介面啟動 = True Then

            ' This local ds16 hides the shared ds16 that Set_合約報價係數 fills, so reloading the detail
            ' never clears the coefficient grids' rows.
            Dim ds16 As New DataSet

            If 美金_ch.Checked = True Then
                幣別 = " (USD)"
            ElseIf 台幣_ch.Checked = True Then
                幣別 = " (TWD)"
            ElseIf 人民幣_ch.Checked = True Then
                幣別 = " (RMB)"
            ElseIf 印尼盾_ch.Checked = True Then
                幣別 = " (RP)"
            End If

            報價明細表_dgv.DataSource = Nothing
            ' The 係數 drop-down of the last load is bound to 材料係數; left in place it would stop the
            ' grid from generating the 材料係數 column again.
            If 報價明細表_dgv.Columns.Contains("係數") Then 報價明細表_dgv.Columns.Remove("係數")
            ds16.Clear()
            '標題 物件高度設定
            報價明細表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            報價明細表_dgv.ColumnHeadersHeight = 40
            '禁用最後空白列
            報價明細表_dgv.AllowUserToAddRows = False
            ''自動裁剪列高
            報價明細表_dgv.RowTemplate.Height = 45
            報價明細表_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True

            報價明細表1_dgv.DataSource = Nothing
            ds16.Clear()
            '標題 物件高度設定
            報價明細表1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            報價明細表1_dgv.ColumnHeadersHeight = 40
            '禁用最後空白列
            報價明細表1_dgv.AllowUserToAddRows = False
            ''自動裁剪列高
            報價明細表1_dgv.RowTemplate.Height = 45
            報價明細表1_dgv.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True


            ' PA takes the contract number before SQL_合約報價明細表 runs, so any use of PA there sees
            ' the current text box value.
            PA = 合約編號_tb.Text

            SQL_合約報價明細表()

            ' 報價明細表1_dgv is a second view of the same rows, reduced further down to 項次編號, 項目, 金額
            ' and 流水號.
            da.Fill(ds16)
            報價明細表_dgv.DataSource = ds16.Tables(0)
            報價明細表1_dgv.DataSource = ds16.Tables(0)
            conn.Close()

            報價明細表1_dgv.Columns("流水號").FillWeight = 50            '流水號
            報價明細表1_dgv.Columns(6).FillWeight = 60                  '金額
            報價明細表1_dgv.Columns(2).FillWeight = 200          '項目
            報價明細表1_dgv.Columns(1).FillWeight = 40                  '項次編號


            ' The drop-down is inserted right after binding. Every position used below is under
            ' 60, so none of them is shifted by the inserted column.
            Set_報價係數_dgv_下拉式清單1()

            For i As Integer = 4 To 6                                                 '設定數量-千分符號
                報價明細表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            Next

            ' "#,##0" on columns 4–6 and 9–17 rounds only what is shown, while column 8 keeps two
            ' decimals, so 1.5 shows as 1.50.
            For i As Integer = 9 To 17                                                 '設定數量-千分符號
                報價明細表_dgv.Columns(i).DefaultCellStyle.Format = "#,##0"
            Next

            報價明細表1_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"          '數量-千分符號
            報價明細表_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.00"          '數量-千分符號


            For i As Integer = 3 To 6
                報價明細表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Next


            For i As Integer = 8 To 17
                報價明細表_dgv.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Next


            報價明細表1_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '設定字體向右對齊

            ' Columns 10–12 and 14–16 get a MistyRose background, and the same columns are set
            ' read-only further down.
            For i As Integer = 10 To 12
                報價明細表_dgv.Columns(i).DefaultCellStyle.BackColor = Color.MistyRose
            Next

            For i As Integer = 14 To 16
                報價明細表_dgv.Columns(i).DefaultCellStyle.BackColor = Color.MistyRose
            Next

            ' The toggle runs before the hiding loops below, which have the final say over columns
            ' 18–58. Of the toggle's changes, only those to columns 4, 7, 8–17 and 33 survive.
            If 利潤表_ch.Checked = True Then
                Set_報價明細表_dgv_利潤表開啟()
            Else
                Set_報價明細表_dgv_利潤表關閉()
            End If


            ' 報價明細表1_dgv starts with columns 0–58 hidden and then re-shows only 1, 2, 6 and 流水號.
            For i As Integer = 0 To 58
                報價明細表1_dgv.Columns(i).Visible = False
            Next

            ' This runs after the profit toggle and hides 18–58, except 33 while the profit view
            ' is ticked. Column 59 and the inserted 係數 column are left as they are.
            For i As Integer = 18 To 58
                If i <> 33 OrElse 利潤表_ch.Checked = False Then
                    報價明細表_dgv.Columns(i).Visible = False
                End If
            Next
            '開啟所有的標題與詳細文本

            報價明細表_dgv.Columns(0).Visible = False
            報價明細表1_dgv.Columns(1).Visible = True
            報價明細表1_dgv.Columns(2).Visible = True
            報價明細表1_dgv.Columns(6).Visible = True
            報價明細表1_dgv.Columns("流水號").Visible = True


            報價明細表_dgv.EditMode = DataGridViewEditMode.EditOnEnter           '設定DataGridView控制項作為編輯狀態
            報價明細表1_dgv.EditMode = DataGridViewEditMode.EditOnEnter           '設定DataGridView控制項作為編輯狀態

            報價明細表_dgv.Columns(2).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(4).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(5).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(6).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(10).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(11).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(12).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(14).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(15).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(16).ReadOnly = True                           '設定項目唯讀
            報價明細表_dgv.Columns(17).ReadOnly = True                           '設定項目唯讀

            報價明細表1_dgv.Columns(1).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(2).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(4).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(5).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(6).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(10).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(11).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(12).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(14).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(15).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(16).ReadOnly = True                           '設定項目唯讀
            報價明細表1_dgv.Columns(17).ReadOnly = True                           '設定項目唯讀

            報價明細表_dgv_物料顯示()

            啟動運算 = True

            報價明細表_dgv_自動計算()

            ' Same clamp as the summary grid: with 3 rows a stored 5 becomes 2, and an empty grid
            ' gives -1, so no current cell is set.
            If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then
                DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
            End If

            If DGV位置2.Value > 0 Then                                               '設定DataGridView控制項焦點移動
                報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(CInt(DGV位置2.Value)).Cells(1)
            End If

            ' Every row's S cell is set False after 自動計算, so each reload starts with no row
            ' flagged. The value is written into the shared table, so 報價明細表1_dgv sees it too.
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                報價明細表_dgv.Rows(i).Cells("S").Value = False
            Next

            ' Widths are applied last, once all visibility changes are done.
            Set_合約報價明細表格式()

        End If

    End Sub

    ''' <summary>
    ''' Builds a combo-box column named 係數, bound to 材料係數, and inserts it at position 60 of
    ''' 報價明細表_dgv. Its items are the 項目 values read through the shared reader dr after SQL_合約報價係數_下拉
    ''' runs. The Name must stay "係數" because Set_合約報價明細表 removes the column by that name before
    ''' each reload. A 材料係數 value that is not among the items makes the grid raise its DataError
    ''' event when the cell is shown.
    ''' </summary>
    Private Sub Set_報價係數_dgv_下拉式清單1()

        Dim 係數 As New DataGridViewComboBoxColumn

        係數.FillWeight = 60

        係數.DataPropertyName = "材料係數" '繫結欄位

        '清空 降列式清單選項

        '重新加入選項
        SQL_合約報價係數_下拉()
        係數.Items.Clear()


        ' Items are added in the order the reader returns them, each dr("項目") as it is, and
        ' duplicates are not filtered.
        Do While dr.Read
            係數.Items.Add(dr("項目"))
        Loop
        conn.Close()


        係數.HeaderText = "係數"
        係數.Name = "係數"

        報價明細表_dgv.Columns.Insert(60, 係數)

    End Sub

    ''' <summary>
    ''' Turns the profit view off: hides columns 8–17 and 33 and shows 4 and 7. It acts only when
    ''' the grid has rows, so on an empty grid neither visibility nor 利潤表_ch changes.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表關閉()

        If 報價明細表_dgv.Rows.Count > 0 Then

            利潤表_ch.Checked = False

            For i As Integer = 8 To 17
                報價明細表_dgv.Columns(i).Visible = False
            Next

            報價明細表_dgv.Columns(33).Visible = False
            報價明細表_dgv.Columns(7).Visible = True
            報價明細表_dgv.Columns(4).Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Turns the profit view on: shows 8, 17 and 33, hides 4, 7 and 43–50, and ticks 利潤表_ch. It
    ''' then shows 9–12 only when 工資_ch is ticked and 13–16 only when 材料_ch is ticked. For example,
    ''' 工資 ticked and 材料 unticked leaves 8–12 and 17 visible with 13–16 hidden. Like the off state,
    ''' it does nothing when the grid has no rows.
    ''' </summary>
    Private Sub Set_報價明細表_dgv_利潤表開啟()

        If 報價明細表_dgv.Rows.Count > 0 Then

            For i As Integer = 43 To 50
                報價明細表_dgv.Columns(i).Visible = False
            Next

            報價明細表_dgv.Columns(8).Visible = True
            報價明細表_dgv.Columns(17).Visible = True
            報價明細表_dgv.Columns(33).Visible = True
            報價明細表_dgv.Columns(7).Visible = False
            報價明細表_dgv.Columns(4).Visible = False

            利潤表_ch.Checked = True


            If 工資_ch.Checked = True Then
                For i As Integer = 9 To 12
                    報價明細表_dgv.Columns(i).Visible = True
                Next
            Else
                For i As Integer = 9 To 12
                    報價明細表_dgv.Columns(i).Visible = False
                Next
            End If


            If 材料_ch.Checked = True Then
                For i As Integer = 13 To 16
                    報價明細表_dgv.Columns(i).Visible = True
                Next
            Else
                For i As Integer = 13 To 16
                    報價明細表_dgv.Columns(i).Visible = False
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the contract templates into 範例文本_dgv from SQL_合約清單_範本 through the shared da and conn,
    ''' binding the first table with no column formatting.
    ''' </summary>
    Private Sub Set_合約範例()

        Dim ds16 As New DataSet

        範例文本_dgv.DataSource = Nothing
        ds16.Clear()
        '標題 物件高度設定
        範例文本_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        範例文本_dgv.ColumnHeadersHeight = 25
        '禁用最後空白列
        範例文本_dgv.AllowUserToAddRows = False

        SQL_合約清單_範本()

        da.Fill(ds16)
        範例文本_dgv.DataSource = ds16.Tables(0)
        conn.Close()

    End Sub
End Class
