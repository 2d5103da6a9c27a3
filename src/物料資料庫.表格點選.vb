' Event handlers for a materials form. Grid clicks copy the clicked row into text boxes and into
' shared fields such as KKK1, PA, PA1, PA2, PA3, BL1 and the 群組碼 array, then call load routines
' elsewhere in the class that run afterwards and can read those fields. Several handlers read
' through the shared dr reader, so they depend on the preceding SQL_ call leaving a reader
' positioned before its first row. PA, PA1 and BL1 are set just before a call and reset right
' after it, so each value exists only for that call. Two RowPostPaint handlers draw group
' separators, and small helpers at the end run SQL1, confirm deletes and refresh every list.
Imports System.Data.SqlClient
Imports ConnQ_MSSQL
Imports System.IO

Partial Public Class 物料資料庫
    Inherits Form

    Private Sub 物料資訊4_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料資訊4_dgv.CellClick
        ' Clicking a column header raises CellClick with RowIndex -1; leaving early keeps
        ' Item(..., -1) from being read.
        If e.RowIndex = -1 Then Exit Sub
        ' The column name comes from 表頭(63). The cell value goes into both KKK1 and PA2 before the
        ' two 讀取料號規格 calls run, so it must be assigned first.
        KKK1 = 物料資訊4_dgv.Item(表頭(63), e.RowIndex).Value.ToString
        PA2 = KKK1
        讀取料號規格_01()
        讀取料號規格_05()
        ' The keyword's number sets how many of S1..S8 are checked. For example, SQLB05 checks S1
        ' to S5 and clears S6 to S8. Any keyword outside SQLB03..SQLB08 leaves all eight boxes as
        ' they were.
        If 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB03" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = False
            S5_ch.Checked = False
            S6_ch.Checked = False
            S7_ch.Checked = False
            S8_ch.Checked = False
        ElseIf 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB04" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = True
            S5_ch.Checked = False
            S6_ch.Checked = False
            S7_ch.Checked = False
            S8_ch.Checked = False
        ElseIf 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB05" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = True
            S5_ch.Checked = True
            S6_ch.Checked = False
            S7_ch.Checked = False
            S8_ch.Checked = False
        ElseIf 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB06" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = True
            S5_ch.Checked = True
            S6_ch.Checked = True
            S7_ch.Checked = False
            S8_ch.Checked = False
        ElseIf 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB07" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = True
            S5_ch.Checked = True
            S6_ch.Checked = True
            S7_ch.Checked = True
            S8_ch.Checked = False
        ElseIf 物料資訊4_dgv.Item("Keyword", e.RowIndex).Value.ToString = "SQLB08" Then
            S1_ch.Checked = True
            S2_ch.Checked = True
            S3_ch.Checked = True
            S4_ch.Checked = True
            S5_ch.Checked = True
            S6_ch.Checked = True
            S7_ch.Checked = True
            S8_ch.Checked = True
        End If
    End Sub

    Private Sub 物料群組_語言_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        群組碼_tb.Text = 物料群組_dgv(0, e.RowIndex).Value.ToString
        群組碼1_tb.Text = 物料群組_dgv(0, e.RowIndex).Value.ToString
        物料原則_tb.Text = ""
        物料品名_tb.Text = ""
        ' The list is reloaded first, and then SQL_物料資料庫語言選定 is expected to leave dr ready with 語言
        ' and 群組 columns.
        Set_清單1()
        SQL_物料資料庫語言選定()
        ' At most three reader rows are taken. Once Read returns False, the later passes do
        ' nothing. Each row's 語言 picks 類別1, 2 or 3, and 群組碼10_tb keeps the 群組 of the last matching
        ' row.
        For i = 1 To 3
            If dr.Read Then
                If dr("語言").ToString = "繁體中文" Then
                    類別1_tb.Text = dr("群組")
                    群組碼10_tb.Text = dr("群組")
                ElseIf dr("語言").ToString = "Indonesian" Then
                    類別3_tb.Text = dr("群組")
                    群組碼10_tb.Text = dr("群組")
                ElseIf dr("語言").ToString = "English" Then
                    類別2_tb.Text = dr("群組")
                    群組碼10_tb.Text = dr("群組")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Column 1 is copied into both principle boxes, column 2 gives the name, column 5 the drawing
    ''' number and column 7 the group. 原則說明異動 stores the name at click time so that 式共用1 can tell
    ''' whether 物料品名_tb was edited afterwards.
    ''' </summary>
    Private Sub 物料編碼_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料編碼_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        物料原則_tb.Text = 物料編碼_dgv(1, e.RowIndex).Value.ToString
        料號原則_tb.Text = 物料編碼_dgv(1, e.RowIndex).Value.ToString
        物料品名_tb.Text = 物料編碼_dgv(2, e.RowIndex).Value.ToString
        圖檔編號_tb.Text = 物料編碼_dgv(5, e.RowIndex).Value.ToString
        群組碼1_tb.Text = 物料編碼_dgv(7, e.RowIndex).Value.ToString
        原則說明異動 = 物料編碼_dgv(2, e.RowIndex).Value.ToString
        舊群組_cb.Text = 群組碼1_tb.Text
        ' In batch mode each click flips the checkbox value in column 4 of the clicked row. The
        ' Object-to-Boolean comparison is resolved by late binding.
        If 批量選擇_ch.Checked = True Then
            If 物料編碼_dgv(4, e.RowIndex).Value = False Then
                物料編碼_dgv(4, e.RowIndex).Value = True
            ElseIf 物料編碼_dgv(4, e.RowIndex).Value = True Then
                物料編碼_dgv(4, e.RowIndex).Value = False
            End If
        End If
        是否有資料 = False
        ' Scans the translation grid for rows whose column 1 equals the chosen principle. Column 2
        ' names the language, which picks the name box that receives column 3. Any match sets
        ' 是否有資料, even one with an unlisted language.
        For i = 0 To 物料品名_語轉_dgv.Rows.Count - 1
            If 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text Then
                If 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "繁體中文" Then
                    品名1_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString
                ElseIf 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "English" Then
                    品名2_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString

                ElseIf 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "Indonesian" Then
                    品名3_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString
                End If
                是否有資料 = True
            End If
        Next
        ' With no translation row at all, every language box shows the base name. If only some
        ' languages match, the other boxes keep whatever they held before.
        If 是否有資料 = False Then
            品名1_tb.Text = 物料品名_tb.Text
            品名2_tb.Text = 物料品名_tb.Text
            品名3_tb.Text = 物料品名_tb.Text
        End If


    End Sub

    Private Sub 物料品名_語轉_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料品名_語轉_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        物料原則_tb.Text = 物料品名_語轉_dgv(1, e.RowIndex).Value.ToString
        Dim i As Integer
        ' Fills each language box from the rows sharing this principle. When a language appears
        ' twice, the later row wins.
        For i = 0 To 物料品名_語轉_dgv.Rows.Count - 1
            If 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text Then
                If 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "繁體中文" Then
                    品名1_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString
                ElseIf 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "English" Then
                    品名2_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString
                ElseIf 物料品名_語轉_dgv(1, i).Value.ToString = 物料原則_tb.Text And 物料品名_語轉_dgv(2, i).Value.ToString = "Indonesian" Then
                    品名3_tb.Text = 物料品名_語轉_dgv(3, i).Value.ToString
                End If
            End If
        Next
        ' Looks up the base name for the principle in 物料編碼_dgv. If nothing matches, 物料品名_tb keeps
        ' its previous text, and unlike the 物料編碼_dgv handler there is no fallback.
        For i = 0 To 物料編碼_dgv.Rows.Count - 1
            If 物料編碼_dgv(1, i).Value.ToString = 物料原則_tb.Text Then
                物料品名_tb.Text = 物料編碼_dgv(2, i).Value.ToString
            End If
        Next
    End Sub
    ''' <summary>
    ''' This and the next four handlers follow one pattern. Each stores column 0 of its own code
    ''' grid into 群組碼(0..4) and calls the matching 物料資訊控制表 variant while BL1 is True and PA1 holds
    ''' the group.
    ''' </summary>
    Private Sub 物料群組_語言1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言1_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        BL1 = True
        PA1 = 群組碼1_dgv(0, e.RowIndex).Value.ToString
        群組碼(0) = 群組碼1_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表()
        ' Clearing PA1 and BL1 after the call means later callers of 物料資訊控制表 no longer see this
        ' click's group.
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Uses slot 1 of 群組碼 and the 物料資訊控制表1 variant.
    ''' </summary>
    Private Sub 物料群組_語言2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言2_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        BL1 = True
        PA1 = 群組碼2_dgv(0, e.RowIndex).Value.ToString
        群組碼(1) = 群組碼2_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表1()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Uses slot 2 of 群組碼 and the 物料資訊控制表2 variant.
    ''' </summary>
    Private Sub 物料群組_語言3_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言3_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        BL1 = True
        PA1 = 群組碼3_dgv(0, e.RowIndex).Value.ToString
        群組碼(2) = 群組碼3_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表2()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Uses slot 3 of 群組碼 and the 物料資訊控制表3 variant.
    ''' </summary>
    Private Sub 物料群組_語言4_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言4_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        BL1 = True
        PA1 = 群組碼4_dgv(0, e.RowIndex).Value.ToString
        群組碼(3) = 群組碼4_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表3()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Uses slot 4 of 群組碼 and the 物料資訊控制表4 variant.
    ''' </summary>
    Private Sub 物料群組_語言5_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料群組_語言5_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        BL1 = True
        PA1 = 群組碼5_dgv(0, e.RowIndex).Value.ToString
        群組碼(4) = 群組碼5_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表4()
        PA1 = ""
        BL1 = False
    End Sub

    Private Sub 規格表頭_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 規格表頭_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        規格庫抬頭指定_tb.Text = 規格表頭_dgv(0, e.RowIndex).Value.ToString
        ' Columns 1 to 8 map one-to-one onto A1_tb to A8_tb, and column 9 holds the system
        ' language.
        A1_tb.Text = 規格表頭_dgv(1, e.RowIndex).Value.ToString
        A2_tb.Text = 規格表頭_dgv(2, e.RowIndex).Value.ToString
        A3_tb.Text = 規格表頭_dgv(3, e.RowIndex).Value.ToString
        A4_tb.Text = 規格表頭_dgv(4, e.RowIndex).Value.ToString
        A5_tb.Text = 規格表頭_dgv(5, e.RowIndex).Value.ToString
        A6_tb.Text = 規格表頭_dgv(6, e.RowIndex).Value.ToString
        A7_tb.Text = 規格表頭_dgv(7, e.RowIndex).Value.ToString
        A8_tb.Text = 規格表頭_dgv(8, e.RowIndex).Value.ToString
        系統語言_cb.Text = 規格表頭_dgv(9, e.RowIndex).Value.ToString
        ' Unlike the other callers, this handler runs 物料資訊控制表 with BL1 False and leaves PA1
        ' untouched.
        BL1 = False
        物料資訊控制表()
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row whenever column 0 changes at the next row. This marks
    ''' group boundaries, so it only separates groups cleanly when the grid is ordered by that
    ''' column.
    ''' </summary>
    Private Sub 規格表頭_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 規格表頭_dgv.RowPostPaint
        ' The last row has no following row to compare with, so skipping it avoids indexing past
        ' the end.
        If e.RowIndex = 規格表頭_dgv.Rows.Count - 1 Then Exit Sub
        If 規格表頭_dgv(0, e.RowIndex).Value.ToString <> 規格表頭_dgv(0, e.RowIndex + 1).Value.ToString Then
            Dim initX As Integer
            Dim eX1 As Integer
            Dim eY1 As Integer
            ' The line starts after the row header strip when that strip is visible, otherwise at
            ' x = 0.
            initX = IIf(規格表頭_dgv.RowHeadersVisible, 規格表頭_dgv.RowHeadersWidth, 0)
            eY1 = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The end point follows horizontal scrolling. For example, with 40-pixel row headers,
            ' 300 pixels of visible columns and a 50-pixel scroll, the line runs from x 40 to x
            ' 290.
            eX1 = initX + 規格表頭_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 規格表頭_dgv.HorizontalScrollingOffset
            Using p1 As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(p1, initX, eY1, eX1, eY1)
            End Using
        End If
    End Sub

    Private Sub 未指定表頭_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未指定表頭_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        群組碼2_tb.Text = 未指定表頭_dgv(0, e.RowIndex).Value.ToString
        物料原則2_tb.Text = 未指定表頭_dgv(1, e.RowIndex).Value.ToString
        原則說明_tb.Text = 未指定表頭_dgv(2, e.RowIndex).Value.ToString
        ' Same PA1/BL1 bracket as the group grids, using the unassigned row's group code.
        BL1 = True
        PA1 = 未指定表頭_dgv(0, e.RowIndex).Value.ToString
        物料資訊控制表()
        PA1 = ""
        BL1 = False
    End Sub

    ''' <summary>
    ''' Same separator drawing as 規格表頭_dgv, but it compares column 1, the principle, so each
    ''' principle's language rows appear as one block.
    ''' </summary>
    Private Sub 物料品名_語轉_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 物料品名_語轉_dgv.RowPostPaint
        If e.RowIndex = 物料品名_語轉_dgv.Rows.Count - 1 Then Exit Sub
        If 物料品名_語轉_dgv(1, e.RowIndex).Value.ToString <> 物料品名_語轉_dgv(1, e.RowIndex + 1).Value.ToString Then
            Dim initX As Integer
            Dim eX1 As Integer
            Dim eY1 As Integer
            initX = IIf(物料品名_語轉_dgv.RowHeadersVisible, 物料品名_語轉_dgv.RowHeadersWidth, 0)
            eY1 = e.RowBounds.Top + e.RowBounds.Height - 1
            eX1 = initX + 物料品名_語轉_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 物料品名_語轉_dgv.HorizontalScrollingOffset
            Using p1 As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(p1, initX, eY1, eX1, eY1)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The chosen text is passed through PA to the lookup. The first returned row's 群組碼 replaces
    ''' 新群組_cb.Text, and if no row comes back the box is left unchanged.
    ''' </summary>
    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        If dr.Read Then
            新群組_cb.Text = dr("群組碼").ToString
        End If
        PA = ""
    End Sub

    ''' <summary>
    ''' Mirrors the handler above for the old-group combo, filling 舊群組_cb.
    ''' </summary>
    Private Sub 舊群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 舊群組1_cb.SelectedIndexChanged
        PA = 舊群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        If dr.Read Then
            舊群組_cb.Text = dr("群組碼")
        End If
        PA = ""
    End Sub

    ''' <summary>
    ''' Only a confirmed folder choice makes the browser control navigate to that path.
    ''' </summary>
    Private Sub 讀取料夾路徑_bt_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            本機_wb.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' The principle box can be edited only while this checkbox is ticked.
    ''' </summary>
    Private Sub 改料號原則_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 改料號原則_ch.CheckedChanged
        If 改料號原則_ch.Checked = False Then
            物料原則_tb.Enabled = False
        Else
            物料原則_tb.Enabled = True
        End If
    End Sub
    Private Sub 規格庫抬頭指定2_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫抬頭指定2_cb.SelectedIndexChanged
        ' Clearing the eight slots first means a header with no matching row falls back to the
        ' default captions below.
        AAA1 = ""
        AAA2 = ""
        AAA3 = ""
        AAA4 = ""
        AAA5 = ""
        AAA6 = ""
        AAA7 = ""
        AAA8 = ""
        PA3 = 規格庫抬頭指定2_cb.Text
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
        ' The connection is closed here once the single row has been read.
        conn.Close()
        ' Each empty slot shows its default name (A1 to A8); otherwise the label shows the stored
        ' header text.
        If AAA1 = "" Then
            Label70.Text = "A1"
        Else
            Label70.Text = AAA1
        End If
        If AAA2 = "" Then
            Label69.Text = "A2"
        Else
            Label69.Text = AAA2
        End If
        If AAA3 = "" Then
            Label68.Text = "A3"
        Else
            Label68.Text = AAA3
        End If
        If AAA4 = "" Then
            Label67.Text = "A4"
        Else
            Label67.Text = AAA4
        End If
        If AAA5 = "" Then
            Label66.Text = "A5"
        Else
            Label66.Text = AAA5
        End If
        If AAA6 = "" Then
            Label65.Text = "A6"
        Else
            Label65.Text = AAA6
        End If
        If AAA7 = "" Then
            Label64.Text = "A7"
        Else
            Label64.Text = AAA7
        End If
        If AAA8 = "" Then
            Label63.Text = "A8"
        Else
            Label63.Text = AAA8
        End If
    End Sub

    ''' <summary>
    ''' Enables AA1..AA8 the same way the keyword sets S1..S8. For example, SQLB06 enables the first
    ''' six boxes, and any unlisted text leaves them as they are.
    ''' </summary>
    Private Sub 規格庫編號2_ch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫編號2_ch.SelectedIndexChanged
        If 規格庫編號2_ch.Text = "SQLB03" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = False
            AA5_tb.Enabled = False
            AA6_tb.Enabled = False
            AA7_tb.Enabled = False
            AA8_tb.Enabled = False
        ElseIf 規格庫編號2_ch.Text = "SQLB04" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = True
            AA5_tb.Enabled = False
            AA6_tb.Enabled = False
            AA7_tb.Enabled = False
            AA8_tb.Enabled = False
        ElseIf 規格庫編號2_ch.Text = "SQLB05" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = True
            AA5_tb.Enabled = True
            AA6_tb.Enabled = False
            AA7_tb.Enabled = False
            AA8_tb.Enabled = False
        ElseIf 規格庫編號2_ch.Text = "SQLB06" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = True
            AA5_tb.Enabled = True
            AA6_tb.Enabled = True
            AA7_tb.Enabled = False
            AA8_tb.Enabled = False
        ElseIf 規格庫編號2_ch.Text = "SQLB07" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = True
            AA5_tb.Enabled = True
            AA6_tb.Enabled = True
            AA7_tb.Enabled = True
            AA8_tb.Enabled = False
        ElseIf 規格庫編號2_ch.Text = "SQLB08" Then
            AA1_tb.Enabled = True
            AA2_tb.Enabled = True
            AA3_tb.Enabled = True
            AA4_tb.Enabled = True
            AA5_tb.Enabled = True
            AA6_tb.Enabled = True
            AA7_tb.Enabled = True
            AA8_tb.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Mid is 1-based, so characters 3 and 4 of the header give the number. For example, "A105x"
    ''' yields "SQLB05", while text shorter than three characters yields just "SQLB".
    ''' </summary>
    Private Sub 規格庫抬頭指定_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫抬頭指定_cb.SelectedIndexChanged
        規格庫編號_cb.Text = "SQLB" & Mid(規格庫抬頭指定_cb.Text, 3, 2)
    End Sub

    Private Sub 規格庫抬頭指定1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫抬頭指定1_cb.SelectedIndexChanged
        規格庫編號1_cb.Text = "SQLB" & Mid(規格庫抬頭指定1_cb.Text, 3, 2)
    End Sub

    Private Sub 規格庫抬頭指定3_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫抬頭指定3_cb.SelectedIndexChanged
        規格庫編號3_cb.Text = "SQLB" & Mid(規格庫抬頭指定3_cb.Text, 3, 2)
    End Sub

    Private Sub 規格庫抬頭指定4_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 規格庫抬頭指定4_cb.SelectedIndexChanged
        規格庫編號4_cb.Text = "SQLB" & Mid(規格庫抬頭指定4_cb.Text, 3, 2)
    End Sub
    ''' <summary>
    ''' Keeps the last dropped path, then reduces both text boxes to the part after the final
    ''' backslash.
    ''' </summary>
    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        Dim count As Integer
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            Dim files() As String
            Try
                files = e.Data.GetData(DataFormats.FileDrop)
                檔案名稱_tb.Text = files(files.Length - 1)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        ' count tracks how many trailing characters were removed before a backslash appeared.
        count = 0
        檔案路徑_tb.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then
            Exit Sub
        End If
        Dim i As Integer
        Dim L As Integer
        ' Each pass drops one character from the end of 檔案路徑_tb until it ends with "\". For
        ' "C:\a\b.txt", five passes remove "b.txt", count becomes 5, and Right(...,5) leaves
        ' "b.txt" in both boxes.
        For i = 0 To 9999
            L = Len(檔案路徑_tb.Text)
            If Strings.Right(檔案路徑_tb.Text, 1) <> "\" Then
                L = L - 1
                count = count + 1
                ' A path with no backslash shrinks to nothing, so both boxes are cleared. Setting
                ' i to 9999 ends the loop after this pass.
                If L = 0 Then
                    檔案路徑_tb.Text = ""
                    檔案名稱_tb.Text = ""
                    i = 9999
                Else
                    檔案路徑_tb.Text = Strings.Left(檔案路徑_tb.Text, L)
                End If
            Else
                檔案路徑_tb.Text = Strings.Right(檔案名稱_tb.Text, count)
                檔案名稱_tb.Text = 檔案路徑_tb.Text
                i = 9999
            End If
        Next
    End Sub
    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Every dropped path is appended on its own line after whatever text is already in the
        ' box.
        Dim files As Array = e.Data.GetData(DataFormats.FileDrop)
        For Each sFile As String In files
            'append file paths to textbox
            檔案名稱_tb.AppendText(sFile & Environment.NewLine)
        Next
    End Sub

    ''' <summary>
    ''' The caller must have opened conn and filled SQL1 beforehand. This variant runs the statement
    ''' silently and then closes the connection and the reader.
    ''' </summary>
    Private Sub SET_新增按鈕程式共用3()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.ExecuteNonQuery()
        conn.Close()
        dr.Close()
    End Sub
    ''' <summary>
    ''' Same as variant 3, but shows message 對話框(0) after the statement runs.
    ''' </summary>
    Private Sub SET_新增按鈕程式共用2()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.ExecuteNonQuery()
        MsgBox(對話框(0))
        conn.Close()
        dr.Close()
    End Sub
    ''' <summary>
    ''' Does not assign cmd.Connection, so cmd must already be bound to an open conn by earlier
    ''' code.
    ''' </summary>
    Private Sub SET_修改按鈕程式共用1()
        cmd.CommandText = SQL1
        cmd.ExecuteNonQuery()
        MsgBox(對話框(0))
        conn.Close()
    End Sub

    ''' <summary>
    ''' The ERP connection is opened and CmdSet_For_dr runs only after OK on the 對話框(12) prompt.
    ''' conn.Close runs on either answer.
    ''' </summary>
    Private Sub SET_刪除按鈕程式共用1()
        Dim result As MsgBoxResult = MsgBox(對話框(12), MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Ok Then
            ConnOpen_ERP()
            CmdSet_For_dr()
            MsgBox(對話框(11))
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Same steps as variant 1 but without the confirmation prompt.
    ''' </summary>
    Private Sub SET_刪除按鈕程式共用2()
        ConnOpen_ERP()
        CmdSet_For_dr()
        MsgBox(對話框(11))
        conn.Close()
    End Sub


    ''' <summary>
    ''' Reloads every grid, the five control tables and all combo lists in a fixed order, with the
    ''' name-list refresh chosen last.
    ''' </summary>
    Private Sub 式共用1()
        Set_物料群組_語轉()
        Set_物料群組()
        Set_比對1()
        Set_比對2()
        Set_比對3()
        Set_比對4()
        Set_比對5()
        Set_清單1()
        Set_物料規格庫()
        物料資訊控制表()
        物料資訊控制表1()
        物料資訊控制表2()
        物料資訊控制表3()
        物料資訊控制表4()
        Set_物料資訊控制表未新增()
        群組碼_cb_語轉_下拉表單資料載入()
        群組碼_cb_下拉表單資料載入()
        規格庫抬頭指定_cb_下拉表單資料載入()
        ' If the name was changed after the last 物料編碼_dgv click, the plain list is reloaded again;
        ' otherwise the translated list is loaded.
        If 物料品名_tb.Text <> 原則說明異動 Then
            Set_清單1()
        Else
            Set_清單1_語轉()
        End If
    End Sub

End Class
