' Draws group separator lines and sets row colours for the eight monthly grids 月1_dgv to 月8_dgv,
' each through its own RowPostPaint handler with the same logic. After a row is painted, its
' handler compares the row's column 1 and column 2 text with the next row. A change in column 1
' gets a 2-pixel blue line along the row's bottom edge; a change only in column 2 gets a red one.
' When both columns match, the handler walks every row of that grid and sets the background from
' the 層級 cell and the text colour from the 第一階 cell. The handlers share no state, and each keeps
' its own static pens, so a rule changed in one grid must be repeated in the other seven.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

#Region "月1"
    ''' <summary>
    ''' Runs after each row of 月1_dgv is painted, so the line drawn here lands on top of that row's
    ''' cells. Only the painted row and the row after it decide which branch runs. When the colour
    ''' loop is reached, it writes styles to every row, not just e.RowIndex.
    ''' </summary>
    Private Sub 月1_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月1_dgv.RowPostPaint
        ' Static locals are created on the first call and kept for the life of the form, so no Pen
        ' is made per painted row. Despite its name, thickRedPen is blue; thickRedPen2 is the red
        ' pen.
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月1_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月1_dgv(1, e.RowIndex).Value.ToString() <> 月1_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The line starts just right of the row header when headers are shown, otherwise at
            ' the grid's left edge.
            Dim x1 = If(月1_dgv.RowHeadersVisible, 月1_dgv.RowHeadersWidth, 0)
            ' This is the bottom pixel row of the painted row. For Top 50 and Height 22, y = 50 +
            ' 22 - 1 = 71, so the line sits on the boundary with the next row.
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The right end is the total width of the visible columns, shifted left by the
            ' horizontal scroll. With a 41-pixel header, 600 pixels of columns and a 100-pixel
            ' scroll, x2 = 41 + 600 - 100 = 541.
            Dim x2 = x1 + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' Reached only when column 1 matches the next row. A change in column 2 then marks a
            ' sub-group boundary in red, at the same coordinates the blue line would use. Columns
            ' 1 and 2 of both rows must hold a value other than Nothing, since ToString is called
            ' on each.
            If 月1_dgv(2, e.RowIndex).Value.ToString() <> 月1_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月1_dgv.RowHeadersVisible, 月1_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月1_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' Runs only when columns 1 and 2 both match the next row. Colours set here are
                ' never reset to a default, so a row keeps an earlier colour if its 層級 or 第一階
                ' value no longer matches any case.
                For i = 0 To 月1_dgv.Rows.Count - 1
                    ' 層級 is compared with a number through late-bound conversion of the cell
                    ' value. A value of 1 gives LightPink, 2 gives LightGoldenrodYellow, and any
                    ' other value leaves BackColor as it was.
                    If 月1_dgv.Item("層級", i).Value = 1 Then
                        月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月1_dgv.Item("層級", i).Value = 2 Then
                            月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    ' Text colour follows exact matches on 第一階: "資本" is green, "上月結存" black,
                    ' "歲入合計" blue and "歲出合計" red. Any other text keeps its current ForeColor. The
                    ' cell must not be Nothing, because ToString is called on it.
                    If 月1_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月1_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月1_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月1_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

#Region "月2"

    ''' <summary>
    ''' Same drawing and colouring rules as the 月1_dgv handler, applied to 月2_dgv; every cell
    ''' reference here reads 月2_dgv only.
    ''' </summary>
    Private Sub 月2_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月2_dgv.RowPostPaint
        ' Kept for the form's lifetime as static locals, separate from the pens of the other
        ' months' handlers.
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月2_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月2_dgv(1, e.RowIndex).Value.ToString() <> 月2_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The x1, y and x2 arithmetic is the same as in the 月1_dgv handler, using this grid's
            ' header width and scroll offset.
            Dim x1 = If(月2_dgv.RowHeadersVisible, 月2_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月2_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' A red line means column 1 is unchanged and column 2 changes at the next row.
            If 月2_dgv(2, e.RowIndex).Value.ToString() <> 月2_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月2_dgv.RowHeadersVisible, 月2_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月2_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' The loop covers every row of 月2_dgv, with the same level and 第一階 colour rules as
                ' 月1_dgv.
                For i = 0 To 月2_dgv.Rows.Count - 1
                    If 月2_dgv.Item("層級", i).Value = 1 Then
                        月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月2_dgv.Item("層級", i).Value = 2 Then
                            月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    If 月2_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月2_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月2_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月2_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#Region "月3"

    ''' <summary>
    ''' Applies the month-1 rules to 月3_dgv: a blue line where column 1 changes, a red line where
    ''' only column 2 changes, and otherwise a full-grid recolour.
    ''' </summary>
    Private Sub 月3_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月3_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月3_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月3_dgv(1, e.RowIndex).Value.ToString() <> 月3_dgv(1, e.RowIndex + 1).Value.ToString() Then
            Dim x1 = If(月3_dgv.RowHeadersVisible, 月3_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            ' Subtracting HorizontalScrollingOffset keeps the line's right end aligned with the
            ' visible column edge while the grid is scrolled sideways.
            Dim x2 = x1 + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月3_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' Checked only after column 1 matched, so one row boundary never gets both a blue and
            ' a red line.
            If 月3_dgv(2, e.RowIndex).Value.ToString() <> 月3_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月3_dgv.RowHeadersVisible, 月3_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月3_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' Each pass rewrites DefaultCellStyle for all rows of 月3_dgv, even though only one
                ' row triggered it.
                For i = 0 To 月3_dgv.Rows.Count - 1
                    If 月3_dgv.Item("層級", i).Value = 1 Then
                        月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月3_dgv.Item("層級", i).Value = 2 Then
                            月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    If 月3_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月3_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月3_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月3_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub
#End Region

#Region "月4"

    ''' <summary>
    ''' Handler for 月4_dgv with the same rules. Its grid must have columns named 層級 and 第一階, and
    ''' comparable values in columns 1 and 2.
    ''' </summary>
    Private Sub 月4_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月4_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月4_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月4_dgv(1, e.RowIndex).Value.ToString() <> 月4_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' With RowHeadersVisible False, x1 is 0 and the line spans from the grid's left edge.
            Dim x1 = If(月4_dgv.RowHeadersVisible, 月4_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月4_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' The red pen marks a change in column 2 within an unchanged column 1 group.
            If 月4_dgv(2, e.RowIndex).Value.ToString() <> 月4_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月4_dgv.RowHeadersVisible, 月4_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月4_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                For i = 0 To 月4_dgv.Rows.Count - 1
                    ' Only the values 1 and 2 change the background; rows at other levels keep
                    ' whatever BackColor they already had.
                    If 月4_dgv.Item("層級", i).Value = 1 Then
                        月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月4_dgv.Item("層級", i).Value = 2 Then
                            月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    If 月4_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月4_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月4_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月4_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

#Region "月5"

    ''' <summary>
    ''' 月5_dgv handler. It keeps the same branch order as the other months: column 1 first, then
    ''' column 2, then recolouring.
    ''' </summary>
    Private Sub 月5_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月5_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月5_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月5_dgv(1, e.RowIndex).Value.ToString() <> 月5_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The x1, y and x2 values are recomputed in each branch, and each branch computes them
            ' identically.
            Dim x1 = If(月5_dgv.RowHeadersVisible, 月5_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月5_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' Column index 2 is read by position rather than by name, so reordering this grid's
            ' columns changes which field defines the sub-groups.
            If 月5_dgv(2, e.RowIndex).Value.ToString() <> 月5_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月5_dgv.RowHeadersVisible, 月5_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月5_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' Background is chosen from 層級 and text colour from 第一階 independently, so one row
                ' can receive both.
                For i = 0 To 月5_dgv.Rows.Count - 1
                    If 月5_dgv.Item("層級", i).Value = 1 Then
                        月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月5_dgv.Item("層級", i).Value = 2 Then
                            月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    If 月5_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月5_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月5_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月5_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

#Region "月6"

    ''' <summary>
    ''' 月6_dgv handler, identical in logic to the month-1 handler.
    ''' </summary>
    Private Sub 月6_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月6_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月6_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月6_dgv(1, e.RowIndex).Value.ToString() <> 月6_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' Like every other month, the line starts after the row header so it is not drawn over
            ' the header cell.
            Dim x1 = If(月6_dgv.RowHeadersVisible, 月6_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月6_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' Column 1 is also read by index, so the group and sub-group columns depend on column
            ' order in 月6_dgv.
            If 月6_dgv(2, e.RowIndex).Value.ToString() <> 月6_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月6_dgv.RowHeadersVisible, 月6_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月6_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' The cell reads use the literal column names 層級 and 第一階; a grid without those
                ' columns fails here.
                For i = 0 To 月6_dgv.Rows.Count - 1
                    If 月6_dgv.Item("層級", i).Value = 1 Then
                        月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月6_dgv.Item("層級", i).Value = 2 Then
                            月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    ' Matching is exact and case-sensitive string equality, so extra spaces in a
                    ' 第一階 value leave the colour unchanged.
                    If 月6_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月6_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月6_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月6_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

#Region "月7"

    ''' <summary>
    ''' 月7_dgv handler; the rules match the other months, so a change here usually needs the same
    ''' change in the other seven handlers.
    ''' </summary>
    Private Sub 月7_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月7_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月7_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月7_dgv(1, e.RowIndex).Value.ToString() <> 月7_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The width comes from visible columns only, so hidden columns do not extend the
            ' separator line.
            Dim x1 = If(月7_dgv.RowHeadersVisible, 月7_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月7_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' A red line appears only when column 1 matches the next row and column 2 differs from
            ' it.
            If 月7_dgv(2, e.RowIndex).Value.ToString() <> 月7_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月7_dgv.RowHeadersVisible, 月7_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月7_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' A row gets recoloured whenever any row in the same unchanged group is painted,
                ' so the colour pass can run many times per repaint.
                For i = 0 To 月7_dgv.Rows.Count - 1
                    If 月7_dgv.Item("層級", i).Value = 1 Then
                        月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月7_dgv.Item("層級", i).Value = 2 Then
                            月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    If 月7_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月7_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月7_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月7_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

#Region "月8"

    ''' <summary>
    ''' 月8_dgv handler, the last of the eight copies, with the same line and colour rules.
    ''' </summary>
    Private Sub 月8_dgv_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 月8_dgv.RowPostPaint
        Static thickRedPen As New Pen(Color.Blue, 2)
        Static thickRedPen2 As New Pen(Color.Red, 2)

        ' 檢查該行是否為最後一行，若是最後一行則不做處理
        If e.RowIndex = 月8_dgv.Rows.Count - 1 Then Return

        ' 當前行與下一行的編號比較，若不相同則畫藍線
        If 月8_dgv(1, e.RowIndex).Value.ToString() <> 月8_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The same geometry as in the other months: from the right edge of the row header to
            ' the scrolled right edge of the visible columns.
            Dim x1 = If(月8_dgv.RowHeadersVisible, 月8_dgv.RowHeadersWidth, 0)
            Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 = x1 + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月8_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(thickRedPen, x1, y, x2, y)


        Else
            ' This column 2 comparison is the only difference between the red-line path and the
            ' colour-loop path.
            If 月8_dgv(2, e.RowIndex).Value.ToString() <> 月8_dgv(2, e.RowIndex + 1).Value.ToString() Then
                Dim x1 = If(月8_dgv.RowHeadersVisible, 月8_dgv.RowHeadersWidth, 0)
                Dim y = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim x2 = x1 + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 月8_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(thickRedPen2, x1, y, x2, y)
            Else
                ' The loop bound uses Rows.Count - 1, so it includes the last row, which the paint
                ' check itself skips.
                For i = 0 To 月8_dgv.Rows.Count - 1
                    If 月8_dgv.Item("層級", i).Value = 1 Then
                        月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        If 月8_dgv.Item("層級", i).Value = 2 Then
                            月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                        End If
                    End If
                    ' The ForeColor branches are exclusive. Only the first matching 第一階 text
                    ' applies, and unmatched rows keep their current text colour.
                    If 月8_dgv.Item("第一階", i).Value.ToString = "資本" Then
                        月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    Else
                        If 月8_dgv.Item("第一階", i).Value.ToString = "上月結存" Then
                            月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            If 月8_dgv.Item("第一階", i).Value.ToString = "歲入合計" Then
                                月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                            Else
                                If 月8_dgv.Item("第一階", i).Value.ToString = "歲出合計" Then
                                    月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

    End Sub

#End Region

End Class
