' Handles mouse and edit events on the form's quotation grids: it copies the clicked row into the
' editing controls, loads a material picture from the database, links summary rows to detail rows
' and triggers recalculation. Form-level state ties the handlers together. DGV_X and DGV_Y hold
' the last clicked cell, DGV位置1 and DGV位置2 hold remembered row positions, and 目前選擇 and 啟動運算 decide
' whether a click records coordinates and whether an edit recalculates. 試算表計算 totals each
' trial-sheet row from columns 3 to 42, optionally scaled by a percentage coefficient.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    Private Sub 報價明細表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellClick
        '明細資料顯示
        If e.RowIndex = -1 Then Exit Sub

        ' The clicked row is remembered here so that a double-click on 報價總表_dgv can fall back to
        ' it when no detail row matches.
        DGV位置2.Value = e.RowIndex

        ' In batch mode each click toggles the S checkbox and recolours the row: red when
        ' selected, black when cleared.
        If 啟用批量選擇_ch.Checked = True Then
            If 報價明細表_dgv.Item("S", e.RowIndex).Value = True Then
                報價明細表_dgv.Item("S", e.RowIndex).Value = False
                報價明細表_dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
            Else
                報價明細表_dgv.Item("S", e.RowIndex).Value = True
                報價明細表_dgv.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Red
            End If
        End If

        明細表流水_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        ' ITEM and DESCRIPTION each fill two controls; a DBNull cell becomes an empty string
        ' through ToString.
        ITEM2_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        單位1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        備註1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("REMARKS").Value.ToString
        內容1_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        選擇項2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString
        合計項1_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        ITEM3_cb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        料號_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString
        申請數_nud.Value = CDec(報價明細表_dgv.Rows(e.RowIndex).Cells("QTY").Value.ToString)
        單位2_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        ' The previous picture is disposed before it is cleared, so with no 料號原則 the box stays
        ' empty rather than keeping the last row's image.
        If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
        物料圖1_pb.Image = Nothing
        If 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then '如果料號為空則不讀取圖檔
        Else
            ' PA2 is set before the read routine runs, and the loop then reads from the shared
            ' reader dr.
            PA2 = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString '回傳數值
            Call SQL_物料圖庫_圖檔讀取一()
            ' Each returned record replaces the picture after disposing the old one, so when
            ' several records come back the last one is shown.
            Do While dr.Read
                Dim PicBy2() As Byte = New Byte() {}
                PicBy2 = dr("圖檔")
                ' The stream is left open because an Image created by Image.FromStream needs its
                ' stream for as long as the image lives.
                Dim ms As New MemoryStream(PicBy2)
                If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
                物料圖1_pb.Image = Image.FromStream(ms)
            Loop
            ' Closes the shared connection once the reader is exhausted; Zoom fits the picture
            ' while keeping its aspect ratio.
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If

        ' 合計項1_cb keeps the description only if its Text ended up equal to 內容1_tb's; otherwise it
        ' is blanked.
        If 合計項1_cb.Text = 內容1_tb.Text Then
        Else

            合計項1_cb.Text = ""

        End If

        ' Records the clicked cell for other handlers that use DGV_X and DGV_Y.
        DGV_X = e.ColumnIndex
        DGV_Y = e.RowIndex
        選擇項1_tb.Text = e.RowIndex


        ' Only columns 4–6 and 8–17 react; a click in column 7 or below column 4 stops here.
        If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Or DGV_X = 8 Or
            DGV_X = 9 Or DGV_X = 10 Or DGV_X = 11 Or DGV_X = 12 Or
            DGV_X = 13 Or DGV_X = 14 Or DGV_X = 15 Or DGV_X = 16 Or DGV_X = 17 Then
            ' In 寫入資料 mode the cell coordinates are stored as a target; otherwise the cell value
            ' is copied to 數值4_tb, and a DBNull cell is first set to 0 in the grid itself.
            If 目前選擇 = "寫入資料" Then
                X_2_tb.Text = e.ColumnIndex
                Y_2_tb.Text = e.RowIndex
            Else
                If IsDBNull(報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then 報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                數值4_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies column 3 of the clicked coefficient row into 數值4_tb, showing 0 when the cell is
    ''' DBNull.
    ''' </summary>
    Private Sub 報價係數1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價係數1_dgv.CellClick
        '點擊單元格執行
        If e.RowIndex = -1 Then Exit Sub '點擊標題行因為是負一行所以退出執行

        If IsDBNull(報價係數1_dgv.Rows(e.RowIndex).Cells(3).Value) Then
            數值4_tb.Text = 0
        Else
            數值4_tb.Text = 報價係數1_dgv.Rows(e.RowIndex).Cells(3).Value
        End If
    End Sub

    ''' <summary>
    ''' Loads column 6 and the ITEM, DESCRIPTION and UNIT of the clicked row, and clears 連動編號_tb so
    ''' that no stale link number remains.
    ''' </summary>
    Private Sub 報價明細表1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表1_dgv.CellClick
        '總表內容加入值

        If e.RowIndex = -1 Then Exit Sub

        If IsDBNull(報價明細表1_dgv.Rows(e.RowIndex).Cells(6).Value) Then
            數值2_tb.Text = 0
        Else
            數值2_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells(6).Value
        End If

        ITEM1_cb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        內容_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        單位_tb.Text = 報價明細表1_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        連動編號_tb.Text = ""

    End Sub


    ''' <summary>
    ''' Links a summary row to a detail row by writing this row's 流水號 into 明細連動 of the 報價總表_dgv row
    ''' held in DGV位置1.
    ''' </summary>
    Private Sub 報價明細表1_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表1_dgv.CellDoubleClick
        '雙擊儲存位置
        If e.RowIndex = -1 Then Exit Sub

        報價總表_dgv.Rows(DGV位置1.Value).Cells("明細連動").Value = 報價明細表1_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString

    End Sub


    ''' <summary>
    ''' When panel 2 is open, a double-click on column 4, 5 or 6 writes NUD_03 into that cell,
    ''' presses 清除_bt and moves focus to 等於_bt. After that it always shows the row's link number and
    ''' jumps to the detail tab.
    ''' </summary>
    Private Sub 報價總表_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellDoubleClick
        '雙擊儲存位置

        If e.RowIndex = -1 Then Exit Sub
        If 視窗2_pl.Visible = True Then
            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            選擇項_tb.Text = e.RowIndex
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Then
                報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = NUD_03.Value
                清除_bt.PerformClick()
                Me.ActiveControl = 等於_bt
            End If
        End If

        連動編號_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("明細連動").Value.ToString
        TabControl1.SelectedTab = 工程合約報價明細_tc
        ' Selects the first detail row whose DESCRIPTION equals the summary row's and returns at
        ' once, so later duplicates are never selected.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            If 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString = 報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString Then
                報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(i).Cells(1)
                Exit Sub
            End If
        Next
        ' With no match, it falls back to the remembered row, clamped to the last row. For
        ' example, with 10 rows and DGV位置2 = 12 it becomes 9.
        If DGV位置2.Value >= 報價明細表_dgv.Rows.Count Then
            DGV位置2.Value = 報價明細表_dgv.Rows.Count - 1
        End If
        ' Row 0 is never reselected here, and neither is anything when the grid is empty, because
        ' the clamp then gives −1.
        If DGV位置2.Value > 0 Then
            報價明細表_dgv.CurrentCell = 報價明細表_dgv.Rows(DGV位置2.Value).Cells(1)
        End If

    End Sub

    ''' <summary>
    ''' Same calculator entry as the summary grid, but for panel 3, columns 4, 5, 6, 8, 9 and 13,
    ''' with NUD_06 as the source and 清除1_bt and 等於1_bt as the buttons.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellDoubleClick
        '雙擊儲存位置

        If e.RowIndex = -1 Then Exit Sub
        If 視窗3_pl.Visible = True Then
            DGV_X = e.ColumnIndex
            DGV_Y = e.RowIndex
            選擇項1_tb.Text = e.RowIndex
            If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Or DGV_X = 8 Or
                DGV_X = 9 Or DGV_X = 13 Then
                報價明細表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = NUD_06.Value
                清除1_bt.PerformClick()
                Me.ActiveControl = 等於1_bt
            End If
        End If


    End Sub

    ''' <summary>
    ''' Bound to CellEndEdit despite its name; recalculation is skipped while 啟動運算 is False.
    ''' </summary>
    Private Sub 報價總表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellEndEdit
        '單元格編輯結束時計算
        If 啟動運算 = True Then
            報價總表_dgv_自動計算()
        End If

    End Sub

    ''' <summary>
    ''' After a detail edit, it refreshes material display, then detail totals, then summary totals,
    ''' in that order; nothing runs while 啟動運算 is False.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellEndEdit
        '單元格編輯結束時計算
        If 啟動運算 = True Then
            報價明細表_dgv_物料顯示()
            報價明細表_dgv_自動計算()
            報價總表_dgv_自動計算()
        End If

    End Sub

    ''' <summary>
    ''' Recomputes every row's Total whenever any cell is entered, not only after an edit.
    ''' </summary>
    Private Sub 試算表_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellEnter
        試算表計算()
    End Sub


    ''' <summary>
    ''' Rechecks every row each time a cell is entered. A non-numeric quantity shows a message (once
    ''' per such row), resets to "0" and clears Pilih. A quantity above 0 sets Pilih. Zero or a
    ''' negative quantity resets to "0" and clears Pilih. For example, "abc" is reset, and "3" is
    ''' checked.
    ''' </summary>
    Private Sub 物料規格_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellEnter
        For i As Integer = 0 To 物料規格_dgv.Rows.Count - 1
            If IsNumeric(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) = False Then
                MessageBox.Show("欄位輸入必須為數值")
                物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                物料規格_dgv.Rows(i).Cells("Pilih").Value = False
            Else
                If Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) > 0 Then
                    物料規格_dgv.Rows(i).Cells("Pilih").Value = True
                ElseIf Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                    物料規格_dgv.Rows(i).Cells("Pilih").Value = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sums the 40 cells in columns 3 to 42 of each row into Total. When the row's 係數 box is
    ''' checked, the sum is scaled by (100 + 係數_nud)/100. For example, a sum of 200 with 係數 15 gives
    ''' 200 / 100 × 115 = 230.
    ''' </summary>
    Private Sub 試算表計算()

        For i As Integer = 0 To 試算表_dgv.Rows.Count() - 1

            ' An unchecked 係數 cell gives the plain sum; a checked one applies the coefficient.
            If 試算表_dgv.Rows(i).Cells("係數").Value = False Then

                試算表_dgv.Rows(i).Cells("Total").Value = 試算表_dgv.Rows(i).Cells(3).Value + 試算表_dgv.Rows(i).Cells(4).Value + 試算表_dgv.Rows(i).Cells(5).Value +
                                                          試算表_dgv.Rows(i).Cells(6).Value + 試算表_dgv.Rows(i).Cells(7).Value + 試算表_dgv.Rows(i).Cells(8).Value +
                                                          試算表_dgv.Rows(i).Cells(9).Value + 試算表_dgv.Rows(i).Cells(10).Value + 試算表_dgv.Rows(i).Cells(11).Value +
                                                          試算表_dgv.Rows(i).Cells(12).Value + 試算表_dgv.Rows(i).Cells(13).Value + 試算表_dgv.Rows(i).Cells(14).Value +
                                                          試算表_dgv.Rows(i).Cells(15).Value + 試算表_dgv.Rows(i).Cells(16).Value + 試算表_dgv.Rows(i).Cells(17).Value +
                                                          試算表_dgv.Rows(i).Cells(18).Value + 試算表_dgv.Rows(i).Cells(19).Value + 試算表_dgv.Rows(i).Cells(20).Value +
                                                          試算表_dgv.Rows(i).Cells(21).Value + 試算表_dgv.Rows(i).Cells(22).Value + 試算表_dgv.Rows(i).Cells(23).Value +
                                                          試算表_dgv.Rows(i).Cells(24).Value + 試算表_dgv.Rows(i).Cells(25).Value + 試算表_dgv.Rows(i).Cells(26).Value +
                                                          試算表_dgv.Rows(i).Cells(27).Value + 試算表_dgv.Rows(i).Cells(28).Value + 試算表_dgv.Rows(i).Cells(29).Value +
                                                          試算表_dgv.Rows(i).Cells(30).Value + 試算表_dgv.Rows(i).Cells(31).Value + 試算表_dgv.Rows(i).Cells(32).Value +
                                                          試算表_dgv.Rows(i).Cells(33).Value + 試算表_dgv.Rows(i).Cells(34).Value + 試算表_dgv.Rows(i).Cells(35).Value +
                                                          試算表_dgv.Rows(i).Cells(36).Value + 試算表_dgv.Rows(i).Cells(37).Value + 試算表_dgv.Rows(i).Cells(38).Value +
                                                          試算表_dgv.Rows(i).Cells(39).Value + 試算表_dgv.Rows(i).Cells(40).Value + 試算表_dgv.Rows(i).Cells(41).Value +
                                                          試算表_dgv.Rows(i).Cells(42).Value

            Else

                試算表_dgv.Rows(i).Cells("Total").Value = (試算表_dgv.Rows(i).Cells(3).Value + 試算表_dgv.Rows(i).Cells(4).Value + 試算表_dgv.Rows(i).Cells(5).Value +
                                                          試算表_dgv.Rows(i).Cells(6).Value + 試算表_dgv.Rows(i).Cells(7).Value + 試算表_dgv.Rows(i).Cells(8).Value +
                                                          試算表_dgv.Rows(i).Cells(9).Value + 試算表_dgv.Rows(i).Cells(10).Value + 試算表_dgv.Rows(i).Cells(11).Value +
                                                          試算表_dgv.Rows(i).Cells(12).Value + 試算表_dgv.Rows(i).Cells(13).Value + 試算表_dgv.Rows(i).Cells(14).Value +
                                                          試算表_dgv.Rows(i).Cells(15).Value + 試算表_dgv.Rows(i).Cells(16).Value + 試算表_dgv.Rows(i).Cells(17).Value +
                                                          試算表_dgv.Rows(i).Cells(18).Value + 試算表_dgv.Rows(i).Cells(19).Value + 試算表_dgv.Rows(i).Cells(20).Value +
                                                          試算表_dgv.Rows(i).Cells(21).Value + 試算表_dgv.Rows(i).Cells(22).Value + 試算表_dgv.Rows(i).Cells(23).Value +
                                                          試算表_dgv.Rows(i).Cells(24).Value + 試算表_dgv.Rows(i).Cells(25).Value + 試算表_dgv.Rows(i).Cells(26).Value +
                                                          試算表_dgv.Rows(i).Cells(27).Value + 試算表_dgv.Rows(i).Cells(28).Value + 試算表_dgv.Rows(i).Cells(29).Value +
                                                          試算表_dgv.Rows(i).Cells(30).Value + 試算表_dgv.Rows(i).Cells(31).Value + 試算表_dgv.Rows(i).Cells(32).Value +
                                                          試算表_dgv.Rows(i).Cells(33).Value + 試算表_dgv.Rows(i).Cells(34).Value + 試算表_dgv.Rows(i).Cells(35).Value +
                                                          試算表_dgv.Rows(i).Cells(36).Value + 試算表_dgv.Rows(i).Cells(37).Value + 試算表_dgv.Rows(i).Cells(38).Value +
                                                          試算表_dgv.Rows(i).Cells(39).Value + 試算表_dgv.Rows(i).Cells(40).Value + 試算表_dgv.Rows(i).Cells(41).Value +
                                                          試算表_dgv.Rows(i).Cells(42).Value) / 100 * (100 + 係數_nud.Value)

            End If

        Next


    End Sub

End Class
