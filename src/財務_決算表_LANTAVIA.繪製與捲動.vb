' Decorates four of the form's month grids and keeps the grids' vertical scrolling in step. For
' each painted row of 月9_dgv through 月12_dgv, a RowPostPaint handler compares the row with the one
' below it. A change in column 1 draws a blue rule under the row; otherwise a change in column 2
' draws a red rule; when neither changes, every row is recoloured from its 層級 and 第一階 cells. The
' Scroll handlers copy the first displayed row index of whichever grid scrolled (主表_dgv or 月1_dgv
' to 月9_dgv) into the other twelve grids. The rows line up only when every grid lists the same
' rows in the same order.
Imports System.Data.OleDb
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after the grid has painted each row, so the separator line is drawn over the finished
    ''' cells rather than hidden by them. Each row is judged only against the row below it, so a
    ''' group boundary appears as a line under the last row of the upper group.
    ''' </summary>
    Private Sub 月9_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月9_dgv.RowPostPaint
        ' Both pens are 2 pixels wide and are created on every row paint. The Using block disposes
        ' them on every exit, including the early Exit Sub just below. Blue marks a change in
        ' column 1 and red a change in column 2.
        Using Linecolor1 As New Pen(Color.Blue, 2), Linecolor2 As New Pen(Color.Red, 2)
        ' The last row has no row below it to compare with, so it gets neither a line nor
        ' recolouring; the reads of row e.RowIndex + 1 below rely on this exit. With 5 rows
        ' (indices 0 to 4), row 4 exits here and row 3 is the last row compared, against row 4.
        If e.RowIndex = 月9_dgv.Rows.Count - 1 Then Exit Sub

        ' Column 1 is tested first, so when columns 1 and 2 both change at the same boundary the
        ' line is blue, not red. Values are compared as text, so the number 1 and the string "1"
        ' count as equal, and a DBNull cell reads as an empty string. Each compared cell must hold
        ' a value, since ToString is called on it directly.
        If 月9_dgv.Item(1, e.RowIndex).Value.ToString <> 月9_dgv.Item(1, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            ' The line starts just right of the row header when headers are shown, otherwise at
            ' the grid's left edge. IIf returns Object, which is converted to Integer here.
            Dim lineX As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
            ' Bottom pixel row of the painted row: with Top = 44 and Height = 22, lineY = 65, the
            ' last pixel before the next row begins at 66.
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            ' Despite its name, this is the x coordinate where the line ends. It is the total
            ' width of the visible columns, shifted left by the horizontal scroll so the line
            ' stops at the last column's displayed right edge. Example: headers of 41 px, columns
            ' totalling 600 px and a 100 px scroll give an end x of 541.
            Dim lineWidth As Integer = lineX + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
            ' Drawn on e.Graphics, so the line lasts only until the row is repainted; it is drawn
            ' again on every paint of this row.
            e.Graphics.DrawLine(Linecolor1, lineX, lineY, lineWidth, lineY)
        ElseIf 月9_dgv.Item(2, e.RowIndex).Value.ToString <> 月9_dgv.Item(2, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            ' Reached only when column 1 equals the next row's value, so a red line marks a change
            ' in column 2 inside one column-1 group. Example: rows holding A/x, A/y, B/y in
            ' columns 1/2 give a red line under row 0 and a blue line under row 1.
            Dim lineX As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            Dim lineWidth As Integer = lineX + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
            ' Same start, end and height as the blue line; only the pen differs.
            e.Graphics.DrawLine(Linecolor2, lineX, lineY, lineWidth, lineY)
        Else
            ' When this row starts no new group, every row of the grid is restyled, not just
            ' e.RowIndex. One paint of a row in the middle of a group therefore recolours the
            ' whole grid, including the final row that gets no line.
            For s1 As Integer = 0 To 月9_dgv.Rows.Count - 1
                ' 層級 is read as Object and compared loosely with 1 and 2. Rows at any other level
                ' keep whatever BackColor they already had, because nothing here resets it.
                If 月9_dgv.Item("層級", s1).Value = 1 Then
                    月9_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 月9_dgv.Item("層級", s1).Value = 2 Then
                    月9_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If
                ' Foreground colour is chosen independently of the background, so a row can be
                ' both LightPink and green. Only these four exact texts change ForeColor; any
                ' other 第一階 value leaves the row's previous ForeColor in place.
                If 月9_dgv.Item("第一階", s1).Value.ToString = "資本" Then
                    月9_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Green
                ElseIf 月9_dgv.Item("第一階", s1).Value.ToString = "上月結存" Then
                    月9_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Black
                ElseIf 月9_dgv.Item("第一階", s1).Value.ToString = "歲入合計" Then
                    月9_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf 月9_dgv.Item("第一階", s1).Value.ToString = "歲出合計" Then
                    月9_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Same rules as the 月9_dgv handler, applied to 月10_dgv: blue under a column 1 change, red
    ''' under a column 2 change, otherwise a restyle of all rows.
    ''' </summary>
    Private Sub 月10_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月10_dgv.RowPostPaint
        Using Linecolor1 As New Pen(Color.Blue, 2), Linecolor2 As New Pen(Color.Red, 2)
        ' The index e.RowIndex + 1 used below is valid only because the final row returns here. In
        ' a grid with a single row, Rows.Count - 1 is 0, so row 0 exits and nothing is drawn or
        ' coloured.
        If e.RowIndex = 月10_dgv.Rows.Count - 1 Then Exit Sub

        ' The comparison uses the column's position (1), not its name, so inserting or removing a
        ' column ahead of it changes which field defines the blue groups.
        If 月10_dgv.Item(1, e.RowIndex).Value.ToString <> 月10_dgv.Item(1, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            Dim lineX As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            ' Only visible columns count, so a hidden column adds nothing to where the line ends.
            Dim lineWidth As Integer = lineX + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(Linecolor1, lineX, lineY, lineWidth, lineY)
        ElseIf 月10_dgv.Item(2, e.RowIndex).Value.ToString <> 月10_dgv.Item(2, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            ' When row headers are hidden, lineX is 0 and the red line also begins at the grid's
            ' left edge.
            Dim lineX As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            Dim lineWidth As Integer = lineX + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(Linecolor2, lineX, lineY, lineWidth, lineY)
        Else
            ' The colours depend only on each row's own cells, not on which painted row triggered
            ' the loop. Repeated runs during one repaint therefore assign the same values again.
            For s1 As Integer = 0 To 月10_dgv.Rows.Count - 1
                ' A 層級 of 1 gives a LightPink background and 2 gives LightGoldenrodYellow.
                If 月10_dgv.Item("層級", s1).Value = 1 Then
                    月10_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 月10_dgv.Item("層級", s1).Value = 2 Then
                    月10_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If
                ' 第一階 is matched as exact text: 資本 green, 上月結存 black, 歲入合計 blue, 歲出合計 red.
                If 月10_dgv.Item("第一階", s1).Value.ToString = "資本" Then
                    月10_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Green
                ElseIf 月10_dgv.Item("第一階", s1).Value.ToString = "上月結存" Then
                    月10_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Black
                ElseIf 月10_dgv.Item("第一階", s1).Value.ToString = "歲入合計" Then
                    月10_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf 月10_dgv.Item("第一階", s1).Value.ToString = "歲出合計" Then
                    月10_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Same logic for 月11_dgv. The grid is referenced by name rather than through sender, so this
    ''' handler serves only this one grid.
    ''' </summary>
    Private Sub 月11_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月11_dgv.RowPostPaint
        Using Linecolor1 As New Pen(Color.Blue, 2), Linecolor2 As New Pen(Color.Red, 2)
        ' RowIndex counts from 0 while Rows.Count counts rows, so the last row's index is Count -
        ' 1.
        If e.RowIndex = 月11_dgv.Rows.Count - 1 Then Exit Sub

        ' Example: if rows 2 and 3 hold "A" and "B" in column 1, a blue line is drawn under row 2
        ' and column 2 is not examined.
        If 月11_dgv.Item(1, e.RowIndex).Value.ToString <> 月11_dgv.Item(1, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            Dim lineX As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
            ' Example: a row with Top 22 and Height 22 gives lineY 43.
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            ' When the columns are scrolled fully left, the offset is 0 and the line ends at lineX
            ' plus the full visible column width.
            Dim lineWidth As Integer = lineX + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(Linecolor1, lineX, lineY, lineWidth, lineY)
        ElseIf 月11_dgv.Item(2, e.RowIndex).Value.ToString <> 月11_dgv.Item(2, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            Dim lineX As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            Dim lineWidth As Integer = lineX + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
            ' Red rule with the same geometry as the blue one, drawn only when column 1 matched
            ' and column 2 did not.
            e.Graphics.DrawLine(Linecolor2, lineX, lineY, lineWidth, lineY)

        Else
            ' Restyles every row of 月11_dgv whenever the painted row continues both the column 1
            ' and column 2 groups.
            For s1 As Integer = 0 To 月11_dgv.Rows.Count - 1
                ' The colours go on each row's DefaultCellStyle, so they apply to every cell in
                ' the row that has no colour set on the cell itself.
                If 月11_dgv.Item("層級", s1).Value = 1 Then
                    月11_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 月11_dgv.Item("層級", s1).Value = 2 Then
                    月11_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If
                ' A row whose 第一階 is not one of the four texts keeps its ForeColor from any
                ' earlier assignment.
                If 月11_dgv.Item("第一階", s1).Value.ToString = "資本" Then
                    月11_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Green
                ElseIf 月11_dgv.Item("第一階", s1).Value.ToString = "上月結存" Then
                    月11_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Black
                ElseIf 月11_dgv.Item("第一階", s1).Value.ToString = "歲入合計" Then
                    月11_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf 月11_dgv.Item("第一階", s1).Value.ToString = "歲出合計" Then
                    月11_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Same logic again for 月12_dgv, the fourth of the month grids decorated in this file.
    ''' </summary>
    Private Sub 月12_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月12_dgv.RowPostPaint
        Using Linecolor1 As New Pen(Color.Blue, 2), Linecolor2 As New Pen(Color.Red, 2)
        ' Without this exit, the last row would read a row past the end of the grid.
        If e.RowIndex = 月12_dgv.Rows.Count - 1 Then Exit Sub

        ' Column 1 is compared first and takes priority: a boundary where both columns change gets
        ' only the blue line.
        If 月12_dgv.Item(1, e.RowIndex).Value.ToString <> 月12_dgv.Item(1, e.RowIndex + 1).Value.ToString Then  '若欄位不同畫線
            Dim lineX As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            ' The end x moves left as the grid scrolls right, so the line never extends beyond the
            ' displayed columns.
            Dim lineWidth As Integer = lineX + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
            ' The blue rule sits on the bottom pixel row computed above, at the boundary between
            ' this row and the next.
            e.Graphics.DrawLine(Linecolor1, lineX, lineY, lineWidth, lineY)
        ElseIf 月12_dgv.Item(2, e.RowIndex).Value.ToString <> 月12_dgv.Item(2, e.RowIndex + 1).Value.ToString Then '若欄位不同畫線
            Dim lineX As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
            Dim lineY As Integer = (e.RowBounds.Top + e.RowBounds.Height - 1)
            Dim lineWidth As Integer = lineX + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
            ' The red rule uses the same coordinates, computed afresh in this branch.
            e.Graphics.DrawLine(Linecolor2, lineX, lineY, lineWidth, lineY)
        Else
            ' Reached only when neither column changes, so a grid where every row differs from the
            ' next in column 1 or 2 never runs this recolouring.
            For s1 As Integer = 0 To 月12_dgv.Rows.Count - 1
                ' Levels other than 1 and 2 leave the background unchanged.
                If 月12_dgv.Item("層級", s1).Value = 1 Then
                    月12_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf 月12_dgv.Item("層級", s1).Value = 2 Then
                    月12_dgv.Rows(s1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                End If
                ' Text match only; the same value stored with extra spaces would not be coloured.
                If 月12_dgv.Item("第一階", s1).Value.ToString = "資本" Then
                    月12_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Green
                ElseIf 月12_dgv.Item("第一階", s1).Value.ToString = "上月結存" Then
                    月12_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Black
                ElseIf 月12_dgv.Item("第一階", s1).Value.ToString = "歲入合計" Then
                    月12_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf 月12_dgv.Item("第一階", s1).Value.ToString = "歲出合計" Then
                    月12_dgv.Rows(s1).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next

        End If
        End Using
    End Sub

    '捲動--主表
    Private Sub 主表_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 主表_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 主表_dgv.FirstDisplayedScrollingRowIndex
    End Sub
    '捲動--月1
    Private Sub 月1_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月1_dgv.Scroll
        主表_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月1_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月2
    Private Sub 月2_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月2_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月2_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月3
    Private Sub 月3_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月3_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月3_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月4
    Private Sub 月4_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月4_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月4_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月5
    Private Sub 月5_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月5_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月5_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月6
    Private Sub 月6_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月6_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月6_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月7
    Private Sub 月7_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月7_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月7_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月8
    Private Sub 月8_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月8_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月8_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    '捲動--月9
    Private Sub 月9_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月9_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        主表_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月9_dgv.FirstDisplayedScrollingRowIndex
    End Sub

End Class
