' Draws group separators and applies row colours in eight monthly grids, 月1_dgv through 月8_dgv,
' each through its own RowPostPaint handler with the same body. After a row is painted, the
' handler compares that row with the next one. A change in the text of column index 1 draws a blue
' line under the row; otherwise a change in column index 2 draws a red one. Only when neither
' changes does it walk every row, setting back colour from 層級 and fore colour from 第一階. The lines
' mark group ends only if equal values sit in adjacent rows.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once for each painted row of 月1_dgv, with e.RowIndex as that row. The lines go straight
    ''' onto e.Graphics, so they are redrawn on every repaint and disappear if this handler stops
    ''' running. The colours it sets persist in each row's DefaultCellStyle.
    ''' </summary>
    Private Sub 月1_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月1_dgv.RowPostPaint
        ' Static locals are created on the first call and kept for later calls on this form, so
        ' the blue pen for column-1 boundaries is not rebuilt for every row. Each of the eight
        ' handlers holds its own pair.
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        ' Red pen of the same 2-pixel width, used only for the column-2 boundary, which is tested
        ' after column 1.
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        ' Every later test reads row e.RowIndex + 1, so the last row must return here or the
        ' indexer would throw an out-of-range error. As a result no line is ever drawn beneath the
        ' final row, and painting that row never reaches the colouring loop.
        If e.RowIndex = Me.月1_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        ' Compares text, not values, and needs a non-Nothing Value in column index 1 of both rows,
        ' because ToString is called directly. Example: column 1 holds A, A, B in rows 0 to 2. Row
        ' 0 matches row 1 and falls through, while row 1 differs from row 2 and gets the blue line
        ' under it.
        If Me.月1_dgv(1, e.RowIndex).Value.ToString <> Me.月1_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            ' The line starts right of the row header, at RowHeadersWidth, when the header is
            ' shown, or at x = 0 when it is hidden. IIf returns Object, which is converted to
            ' Integer on assignment.
            LeftOfRowHeader = IIf(月1_dgv.RowHeadersVisible _
                      = True, 月1_dgv.RowHeadersWidth, 0)
            ' Bottom pixel row of the painted row: RowBounds.Top + Height - 1, so Top 100 and
            ' Height 22 give y = 121.
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' End x is the header offset plus the summed width of the visible columns, shifted
            ' left by the horizontal scroll so the line follows the columns. Example: header 41,
            ' visible columns 300, scrolled 50 gives x2 = 291.
            Dim x2 As Integer = LeftOfRowHeader + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            ' Returning here lets a column-1 change win over a column-2 change. A row where both
            ' differ gets only the blue line, and the colouring loop below is skipped for this
            ' paint.
            Return        '执行跳转
        End If
        ' Reached only when column index 1 matches in both rows, so the red line marks a change
        ' inside one column-1 group. Example: column 1 holds A, A and column 2 holds X, Y, which
        ' gives a red line under the first row.
        If Me.月1_dgv(2, e.RowIndex).Value.ToString <> Me.月1_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月1_dgv.RowHeadersVisible _
                      = True, 月1_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' Same span as the blue line, so both kinds of separator run across the full visible
            ' width of the grid.
            Dim x As Integer = LeftOfRowHeader + 月1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            ' Like the blue branch, this returns before any recolouring.
            Return        '执行跳转
        End If
        ' Reached only for rows with no boundary below them, yet it walks every row of the grid,
        ' not just e.RowIndex. A full repaint of n rows can therefore run this loop up to n - 1
        ' times.
        For i As Integer = 0 To 月1_dgv.Rows.Count - 1
            ' 層級 is compared as a number through late binding: 1 gives light pink and 2 gives
            ' light goldenrod yellow. Any other level leaves the row's existing BackColor
            ' untouched, so a colour is never reset here.
            If 月1_dgv("層級", i).Value = 1 Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月1_dgv("層級", i).Value = 2 Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            ' ForeColor is chosen from exact text matches in 第一階, and the four texts are tested in
            ' order. An unmatched value keeps whatever ForeColor the row already had. The cell
            ' must hold a value, because ToString is called on it.
            If Me.月1_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月1_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月1_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月1_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月1_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Same logic as the 月1_dgv handler, bound to 月2_dgv. Every index and column name is read from
    ''' 月2_dgv, so that grid must also have 層級 and 第一階 columns and grouping data at indexes 1 and 2.
    ''' </summary>
    Private Sub 月2_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月2_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        ' Guard for the last row of 月2_dgv: Rows.Count - 1 is that row's index, and when the grid
        ' has one row, that only row returns at once.
        If e.RowIndex = Me.月2_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        ' Index 1 is a position in the Columns collection and counts hidden columns too. Adding or
        ' removing a column before it in 月2_dgv changes which data forms the blue groups.
        If Me.月2_dgv(1, e.RowIndex).Value.ToString <> Me.月2_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月2_dgv.RowHeadersVisible _
                      = True, 月2_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月2_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        If Me.月2_dgv(2, e.RowIndex).Value.ToString <> Me.月2_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月2_dgv.RowHeadersVisible _
                      = True, 月2_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月2_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        ' A row whose level is neither 1 nor 2, and whose 第一階 matches none of the four texts,
        ' passes through this loop unchanged.
        For i As Integer = 0 To 月2_dgv.Rows.Count - 1
            If 月2_dgv("層級", i).Value = 1 Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月2_dgv("層級", i).Value = 2 Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月2_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月2_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月2_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月2_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月2_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Identical to the 月1_dgv handler, applied to 月3_dgv. A change made in one handler is not
    ''' shared with the others and has to be copied to keep the eight grids consistent.
    ''' </summary>
    Private Sub 月3_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月3_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月3_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月3_dgv(1, e.RowIndex).Value.ToString <> Me.月3_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月3_dgv.RowHeadersVisible _
                      = True, 月3_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月3_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        ' Red boundaries in 月3_dgv depend on the text of column index 2 alone. Consecutive empty
        ' strings compare as equal, so a run of blank cells never produces a line between them.
        If Me.月3_dgv(2, e.RowIndex).Value.ToString <> Me.月3_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月3_dgv.RowHeadersVisible _
                      = True, 月3_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月3_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        For i As Integer = 0 To 月3_dgv.Rows.Count - 1
            If 月3_dgv("層級", i).Value = 1 Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月3_dgv("層級", i).Value = 2 Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月3_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月3_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月3_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月3_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月3_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Handler for 月4_dgv. Because it reads the neighbouring row's values during painting, data
    ''' changes in 月4_dgv move the separators only once the affected rows are painted again.
    ''' </summary>
    Private Sub 月4_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月4_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月4_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月4_dgv(1, e.RowIndex).Value.ToString <> Me.月4_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月4_dgv.RowHeadersVisible _
                      = True, 月4_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月4_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        If Me.月4_dgv(2, e.RowIndex).Value.ToString <> Me.月4_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月4_dgv.RowHeadersVisible _
                      = True, 月4_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月4_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月4_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        For i As Integer = 0 To 月4_dgv.Rows.Count - 1
            If 月4_dgv("層級", i).Value = 1 Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月4_dgv("層級", i).Value = 2 Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            ' The match is on the whole text, so a 第一階 value carrying extra spaces gets none of
            ' the four fore colours.
            If Me.月4_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月4_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月4_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月4_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月4_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Handler for 月5_dgv with the same body. The order of the tests sets the priority: last row
    ''' first, then the blue column-1 boundary, then the red column-2 boundary, then recolouring.
    ''' </summary>
    Private Sub 月5_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月5_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月5_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月5_dgv(1, e.RowIndex).Value.ToString <> Me.月5_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月5_dgv.RowHeadersVisible _
                      = True, 月5_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月5_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        ' Example in 月5_dgv: column 2 values 10 and 10.0 differ as text, so a red line is drawn
        ' even though the numbers are equal.
        If Me.月5_dgv(2, e.RowIndex).Value.ToString <> Me.月5_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月5_dgv.RowHeadersVisible _
                      = True, 月5_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月5_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月5_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        For i As Integer = 0 To 月5_dgv.Rows.Count - 1
            If 月5_dgv("層級", i).Value = 1 Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月5_dgv("層級", i).Value = 2 Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月5_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月5_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月5_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月5_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月5_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Handler for 月6_dgv. Colours set by its loop stay on the rows after it returns, so they
    ''' remain even when later paints of other rows return early at a boundary.
    ''' </summary>
    Private Sub 月6_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月6_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月6_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月6_dgv(1, e.RowIndex).Value.ToString <> Me.月6_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月6_dgv.RowHeadersVisible _
                      = True, 月6_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月6_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        If Me.月6_dgv(2, e.RowIndex).Value.ToString <> Me.月6_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月6_dgv.RowHeadersVisible _
                      = True, 月6_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月6_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月6_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        ' Colours are read from named columns, unlike the positional boundary tests above.
        ' Renaming 層級 or 第一階 in 月6_dgv makes the indexer throw here without affecting the
        ' separator lines.
        For i As Integer = 0 To 月6_dgv.Rows.Count - 1
            If 月6_dgv("層級", i).Value = 1 Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月6_dgv("層級", i).Value = 2 Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月6_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月6_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月6_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月6_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月6_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Handler for 月7_dgv, with the same body as the rest.
    ''' </summary>
    Private Sub 月7_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月7_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月7_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月7_dgv(1, e.RowIndex).Value.ToString <> Me.月7_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月7_dgv.RowHeadersVisible _
                      = True, 月7_dgv.RowHeadersWidth, 0)
            ' For 月7_dgv rows 24 pixels high starting at Top 48, the blue line sits at y = 71, the
            ' last pixel row inside the painted row.
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月7_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        If Me.月7_dgv(2, e.RowIndex).Value.ToString <> Me.月7_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月7_dgv.RowHeadersVisible _
                      = True, 月7_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月7_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月7_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        For i As Integer = 0 To 月7_dgv.Rows.Count - 1
            If 月7_dgv("層級", i).Value = 1 Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月7_dgv("層級", i).Value = 2 Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月7_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月7_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月7_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月7_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月7_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
    ''' <summary>
    ''' Last of the eight handlers, for 月8_dgv. Its pens, checks and colours behave exactly as in
    ''' the 月1_dgv handler.
    ''' </summary>
    Private Sub 月8_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 月8_dgv.RowPostPaint
        Static LinePen As New Pen(Color.Blue, 2)   '设置笔刷  
        Static LinePen2 As New Pen(Color.Red, 2)   '设置笔刷 
        Dim LeftOfRowHeader As Integer
        If e.RowIndex = Me.月8_dgv.Rows.Count - 1 Then Return        '最后一行,跳过
        If Me.月8_dgv(1, e.RowIndex).Value.ToString <> Me.月8_dgv(1, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月8_dgv.RowHeadersVisible _
                      = True, 月8_dgv.RowHeadersWidth, 0)
            Dim y1 As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x2 As Integer = LeftOfRowHeader + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月8_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen, LeftOfRowHeader, y1, x2, y1)
            Return        '执行跳转
        End If
        If Me.月8_dgv(2, e.RowIndex).Value.ToString <> Me.月8_dgv(2, e.RowIndex + 1).Value.ToString Then  '如果是最后一行就添加横线
            LeftOfRowHeader = IIf(月8_dgv.RowHeadersVisible _
                      = True, 月8_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim x As Integer = LeftOfRowHeader + 月8_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) _
                              - 月8_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(LinePen2, LeftOfRowHeader, y, x, y)
            Return        '执行跳转
        End If
        ' Each pass sets both colour properties independently, so a row can take its back colour
        ' from 層級 and its fore colour from 第一階 at once. For example, level 1 with 歲入合計 gives blue
        ' text on light pink.
        For i As Integer = 0 To 月8_dgv.Rows.Count - 1
            If 月8_dgv("層級", i).Value = 1 Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
            ElseIf 月8_dgv("層級", i).Value = 2 Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            End If

            If Me.月8_dgv("第一階", i).Value.ToString = "資本" Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Green  '設計首行顏色
            ElseIf Me.月8_dgv("第一階", i).Value.ToString = "上月結存" Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black  '設計首行顏色
            ElseIf Me.月8_dgv("第一階", i).Value.ToString = "歲入合計" Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue  '設計首行顏色
            ElseIf Me.月8_dgv("第一階", i).Value.ToString = "歲出合計" Then
                Me.月8_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Red  '設計首行顏色
            End If

        Next
    End Sub
End Class
