' Draws group separator lines on the 月9 to 月12 grids and keeps the main grid and the month grids
' lined up vertically while scrolling. Each RowPostPaint handler compares a row with the row below
' it. A change in column 1 draws a blue 2-pixel line along the row's bottom edge. Failing that, a
' change in column 2 draws a red one, and when neither changes, every row of that grid is restyled
' by its 層級 and 第一階 cells. The Scroll handlers copy the scrolled grid's first displayed row index
' to the other grids, so the same row index sits at the top of each, and each paint handler keeps
' its own pair of static pens across calls.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after each row of 月9_dgv has been painted, so anything drawn here lies on top of that
    ''' row's cells. e.RowIndex names the row and e.Graphics is the surface for this paint pass.
    ''' </summary>
    Private Sub 月9_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月9_dgv.RowPostPaint
        ' Static locals are created on the first call only and are reused by every later paint in
        ' this handler, so no pen is created per row. The red pen on the next line works the same
        ' way.
        Static blue_pen As New Pen(Color.Blue, 2)
        Static red_pen As New Pen(Color.Red, 2)

        ' The last row has no row below it to compare with, so it is skipped. With 6 rows, index 5
        ' returns here while indices 0 to 4 go on to the comparisons.
        If e.RowIndex = 月9_dgv.Rows.Count - 1 Then Return
        ' Column 1 is compared by its text. When this row's value differs from the next row's,
        ' this row's bottom edge ends a column 1 group and gets the blue line. This test comes
        ' first, so a row where columns 1 and 2 both change gets only blue.
        If 月9_dgv.Item(1, e.RowIndex).Value.ToString <> 月9_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            ' The line starts just after the row header when the header is shown, otherwise at the
            ' grid's left edge. IIf returns Object, which is converted to Integer on assignment.
            Dim StartX As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
            ' This is the bottom pixel row of the row's bounds, so the line sits on the boundary
            ' with the next row. For Top 100 and Height 22 it is 121.
            Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

            ' The end point is the total width of the visible columns, shifted left by the
            ' horizontal scroll offset, so the line moves with the columns as they scroll. With
            ' StartX 41, columns 500 wide and an offset of 120, EndX is 421.
            Dim EndX As Integer = StartX + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
            ' Equal start and end Y values make the line horizontal.
            Dim EndY As Integer = StartY

            e.Graphics.DrawLine(blue_pen, StartX, StartY, EndX, EndY)
        Else
            ' Reached only when column 1 matches the next row. A change in column 2 inside the
            ' same column 1 group draws the red line, at a position worked out exactly as for the
            ' blue one.
            If 月9_dgv.Item(2, e.RowIndex).Value.ToString <> 月9_dgv.Item(2, e.RowIndex + 1).Value.ToString Then

                Dim StartX As Integer = IIf(月9_dgv.RowHeadersVisible, 月9_dgv.RowHeadersWidth, 0)
                Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

                Dim EndX As Integer = StartX + 月9_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月9_dgv.HorizontalScrollingOffset
                Dim EndY As Integer = StartY

                e.Graphics.DrawLine(red_pen, StartX, StartY, EndX, EndY)

            Else
                ' When neither column changes, every row of the grid gets its colors set again,
                ' not just the row being painted. This loop runs once more for each such row that
                ' is painted.
                For i As Integer = 0 To 月9_dgv.Rows.Count - 1
                    ' 層級 is compared with 1 and 2 as a loosely typed value. 1 gives a light pink
                    ' background and 2 a light yellow one, while any other value leaves the row's
                    ' current BackColor as it is.
                    If 月9_dgv.Item("層級", i).Value = 1 Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月9_dgv.Item("層級", i).Value = 2 Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    ' The foreground color follows the 第一階 text: 資本 is green, 上月結存 black, 歲入合計
                    ' blue and 歲出合計 red. Any other text keeps the row's existing ForeColor, so a
                    ' color set earlier stays in place.
                    If 月9_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月9_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月9_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                Next
            End If


        End If
    End Sub

    ''' <summary>
    ''' Takes the same steps as the 月9_dgv handler but reads and styles only 月10_dgv: blue under a
    ''' column 1 change, red under a column 2 change, and otherwise a restyle of all of 月10_dgv's
    ''' rows. Its static pens belong to this handler alone.
    ''' </summary>
    Private Sub 月10_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月10_dgv.RowPostPaint
        Static blue_pen As New Pen(Color.Blue, 2)
        Static red_pen As New Pen(Color.Red, 2)

        ' The final row of 月10_dgv has no successor, so nothing is compared or drawn for it.
        If e.RowIndex = 月10_dgv.Rows.Count - 1 Then Return
        If 月10_dgv.Item(1, e.RowIndex).Value.ToString <> 月10_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Dim StartX As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
            Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

            Dim EndX As Integer = StartX + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
            Dim EndY As Integer = StartY

            e.Graphics.DrawLine(blue_pen, StartX, StartY, EndX, EndY)
        Else
            ' Tested only when column 1 is unchanged, so blue takes precedence over red on the
            ' same row.
            If 月10_dgv.Item(2, e.RowIndex).Value.ToString <> 月10_dgv.Item(2, e.RowIndex + 1).Value.ToString Then

                Dim StartX As Integer = IIf(月10_dgv.RowHeadersVisible, 月10_dgv.RowHeadersWidth, 0)
                Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

                Dim EndX As Integer = StartX + 月10_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月10_dgv.HorizontalScrollingOffset
                Dim EndY As Integer = StartY

                e.Graphics.DrawLine(red_pen, StartX, StartY, EndX, EndY)

            Else
                ' Restyles every row of 月10_dgv by 層級 background and 第一階 foreground, using the
                ' same value-to-color mapping as the 月9 handler.
                For i As Integer = 0 To 月10_dgv.Rows.Count - 1
                    If 月10_dgv.Item("層級", i).Value = 1 Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月10_dgv.Item("層級", i).Value = 2 Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 月10_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月10_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月10_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                Next
            End If


        End If
    End Sub

    ''' <summary>
    ''' The 月11_dgv copy of the same paint logic. It has its own static pens and compares each row
    ''' of 月11_dgv with the row below it.
    ''' </summary>
    Private Sub 月11_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月11_dgv.RowPostPaint
        Static blue_pen As New Pen(Color.Blue, 2)
        Static red_pen As New Pen(Color.Red, 2)

        ' Returns for the last row of 月11_dgv, which has nothing below it.
        If e.RowIndex = 月11_dgv.Rows.Count - 1 Then Return
        If 月11_dgv.Item(1, e.RowIndex).Value.ToString <> 月11_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Dim StartX As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
            Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

            Dim EndX As Integer = StartX + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
            Dim EndY As Integer = StartY

            e.Graphics.DrawLine(blue_pen, StartX, StartY, EndX, EndY)
        Else
            ' A red line marks a change in column 2 within an unchanged column 1 group.
            If 月11_dgv.Item(2, e.RowIndex).Value.ToString <> 月11_dgv.Item(2, e.RowIndex + 1).Value.ToString Then

                Dim StartX As Integer = IIf(月11_dgv.RowHeadersVisible, 月11_dgv.RowHeadersWidth, 0)
                Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

                Dim EndX As Integer = StartX + 月11_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月11_dgv.HorizontalScrollingOffset
                Dim EndY As Integer = StartY

                e.Graphics.DrawLine(red_pen, StartX, StartY, EndX, EndY)

            Else
                ' Neither column changed, so the color pass runs over all rows of 月11_dgv.
                For i As Integer = 0 To 月11_dgv.Rows.Count - 1
                    If 月11_dgv.Item("層級", i).Value = 1 Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月11_dgv.Item("層級", i).Value = 2 Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 月11_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月11_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月11_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                Next
            End If


        End If
    End Sub

    ''' <summary>
    ''' The 月12_dgv copy of the same paint logic, with its own static pens and its own comparisons
    ''' against the next row.
    ''' </summary>
    Private Sub 月12_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月12_dgv.RowPostPaint
        Static blue_pen As New Pen(Color.Blue, 2)
        Static red_pen As New Pen(Color.Red, 2)

        ' Returns for the last row of 月12_dgv, which has nothing below it.
        If e.RowIndex = 月12_dgv.Rows.Count - 1 Then Return
        If 月12_dgv.Item(1, e.RowIndex).Value.ToString <> 月12_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Dim StartX As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
            Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

            Dim EndX As Integer = StartX + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
            Dim EndY As Integer = StartY

            e.Graphics.DrawLine(blue_pen, StartX, StartY, EndX, EndY)
        Else
            ' A red line marks a change in column 2 when column 1 stays the same, so blue still
            ' wins where both change.
            If 月12_dgv.Item(2, e.RowIndex).Value.ToString <> 月12_dgv.Item(2, e.RowIndex + 1).Value.ToString Then

                Dim StartX As Integer = IIf(月12_dgv.RowHeadersVisible, 月12_dgv.RowHeadersWidth, 0)
                Dim StartY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1

                Dim EndX As Integer = StartX + 月12_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月12_dgv.HorizontalScrollingOffset
                Dim EndY As Integer = StartY

                e.Graphics.DrawLine(red_pen, StartX, StartY, EndX, EndY)

            Else
                ' Neither column changed, so all rows of 月12_dgv get their background and
                ' foreground colors set from 層級 and 第一階.
                For i As Integer = 0 To 月12_dgv.Rows.Count - 1
                    If 月12_dgv.Item("層級", i).Value = 1 Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightPink
                    ElseIf 月12_dgv.Item("層級", i).Value = 2 Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    End If

                    If 月12_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Green
                    ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Blue
                    ElseIf 月12_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                        月12_dgv.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                Next
            End If


        End If
    End Sub

    ''' <summary>
    ''' When the main grid scrolls, its first displayed row index is copied to all twelve month
    ''' grids, so the same row index appears at the top of each. Scrolling 主表_dgv to row 15 puts row
    ''' 15 at the top of 月1_dgv through 月12_dgv. Only the vertical row position is copied, and
    ''' horizontal offsets are left alone.
    ''' </summary>
    Private Sub 主表_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 主表_dgv.Scroll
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

    ''' <summary>
    ''' Scrolling 月1_dgv pushes its top row index to the main grid and the other eleven month grids.
    ''' It leaves itself out, since its own position is the source.
    ''' </summary>
    Private Sub 月1_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月1_dgv.Scroll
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

    ''' <summary>
    ''' Follows the same pattern with 月2_dgv as the source. 主表_dgv takes 月2's place in the list, so
    ''' every grid except 月2_dgv is set.
    ''' </summary>
    Private Sub 月2_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月2_dgv.Scroll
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

    ''' <summary>
    ''' 月3_dgv is the source here. The main grid and all other month grids take its first displayed
    ''' row index, and 月3_dgv itself is left out.
    ''' </summary>
    Private Sub 月3_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月3_dgv.Scroll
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

    ''' <summary>
    ''' 月4_dgv is the source. The other month grids and 主表_dgv are moved to its top row index.
    ''' </summary>
    Private Sub 月4_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月4_dgv.Scroll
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

    ''' <summary>
    ''' 月5_dgv is the source, and every other grid, including the main one, is set to its first
    ''' displayed row.
    ''' </summary>
    Private Sub 月5_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月5_dgv.Scroll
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

    ''' <summary>
    ''' 月6_dgv is the source. The grids before and after it in month order and 主表_dgv all follow its
    ''' top row index.
    ''' </summary>
    Private Sub 月6_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月6_dgv.Scroll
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

    ''' <summary>
    ''' 月7_dgv is the source, and its first displayed row index is written to the main grid and the
    ''' other month grids.
    ''' </summary>
    Private Sub 月7_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月7_dgv.Scroll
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

    ''' <summary>
    ''' 月8_dgv is the source. Every other grid is aligned to its top row index, keeping rows with
    ''' the same index side by side.
    ''' </summary>
    Private Sub 月8_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月8_dgv.Scroll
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

    ''' <summary>
    ''' 月9_dgv is the source. The main grid and the month grids 1 to 8 and 10 to 12 take its first
    ''' displayed row index, so scrolling this grid moves the whole set together.
    ''' </summary>
    Private Sub 月9_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月9_dgv.Scroll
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
