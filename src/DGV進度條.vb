' Makes a DataGridView column whose cells draw their value as a colored bar with a numeric label
' instead of an image. The column installs the progress cell as its template. The cell reports a
' blank 1x1 bitmap as its formatted value, so the base image painting shows nothing of its own.
' Paint then scales the raw value by 分母, picks a bar color from the thresholds 分段1 to 分段4, and
' draws the bar and text over the base background. Values outside every band get text only.
Imports System.Windows.Forms.DataVisualization.Charting


Module DGV進度條

    Public Class DataGridViewProgressColumn
        Inherits DataGridViewImageColumn
        Public Sub New()
            ' Each cell in this column is created from this template, so each one renders through
            ' DataGridViewProgressCell.Paint.
            CellTemplate = New DataGridViewProgressCell()
        End Sub
    End Class


    Public Class DataGridViewProgressCell
        Inherits DataGridViewImageCell

        Sub New()
            Me.ValueType = GetType(Integer)
        End Sub

        Protected Overrides Function GetFormattedValue(ByVal value As Object, _
                          ByVal rowIndex As Integer, _
                          ByRef cellStyle As System.Windows.Forms.DataGridViewCellStyle, _
                          ByVal valueTypeConverter As System.ComponentModel.TypeConverter, _
                          ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, _
                          ByVal context As System.Windows.Forms.DataGridViewDataErrorContexts) As Object

            ' Static, so one bitmap is created once and shared by every call on every instance. It
            ' is returned whatever the value, which keeps the base image cell from drawing a real
            ' picture.
            Static emptyImage As Bitmap = New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)

            Return emptyImage
        End Function

        Protected Overrides Sub Paint(g As System.Drawing.Graphics,
                                             clipBounds As System.Drawing.Rectangle,
                                             cellBounds As System.Drawing.Rectangle,
                                             rowIndex As Integer,
                                             cellState As System.Windows.Forms.DataGridViewElementStates,
                                             value As Object,
                                             formattedValue As Object,
                                             errorText As String,
                                             cellStyle As System.Windows.Forms.DataGridViewCellStyle,
                                             advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle,
                                             paintParts As System.Windows.Forms.DataGridViewPaintParts)


            ' A DBNull value is treated as 0. That gives pct 0, so no band matches and only the
            ' text is drawn.
            Dim maxIntValue As Double = If(IsDBNull(value), 0.0, CDbl(value))
            ' For example, a value of 30 with 分母 of 100 gives pct 0.3.
            Dim pct As Single = CSng(maxIntValue / 分母)
            Dim br As Brush = New SolidBrush(cellStyle.BackColor)
            Dim fr As Brush = New SolidBrush(cellStyle.ForeColor)

            ' The base paint runs first so the background and borders sit beneath the bar and
            ' label drawn next.
            MyBase.Paint(g, clipBounds, cellBounds, rowIndex,
                             cellState, value, formattedValue,
                             errorText, cellStyle,
                             advancedBorderStyle, (paintParts))

            ' All comparisons are strict, so a pct exactly on a threshold, or between 分段1 and 分段2
            ' or between 分段3 and 分段4, falls to the text-only branch. The bar width is pct times
            ' the cell width minus 8: pct 0.3 in a 100 px cell gives 22 px.
            If (pct > 0) And (pct < 分段1) Then
                g.FillRectangle(Brushes.LightBlue, cellBounds.X + 2, cellBounds.Y + 2, Convert.ToInt32((pct * cellBounds.Width - 8)), cellBounds.Height - 8)
                g.DrawString(Format(maxIntValue, "#,##0.00") + 進度條後墜, cellStyle.Font, fr, cellBounds.X + 6, cellBounds.Y + 2)
            ElseIf (pct > 分段2) And (pct < 分段3) Then
                g.FillRectangle(Brushes.LightGreen, cellBounds.X + 2, cellBounds.Y + 2, Convert.ToInt32((pct * cellBounds.Width - 8)), cellBounds.Height - 8)
                g.DrawString(Format(maxIntValue, "#,##0.00") + 進度條後墜, cellStyle.Font, fr, cellBounds.X + 6, cellBounds.Y + 2)
            ElseIf (pct > 分段4) Then
                g.FillRectangle(Brushes.LightPink, cellBounds.X + 2, cellBounds.Y + 2, Convert.ToInt32((pct * cellBounds.Width - 8)), cellBounds.Height - 8)
                g.DrawString(Format(maxIntValue, "#,##0.00") + 進度條後墜, cellStyle.Font, fr, cellBounds.X + 6, cellBounds.Y + 2)
            Else
                ' Text on the row holding the current cell uses SelectionForeColor so it stays
                ' readable against the selection highlight.
                If Me.DataGridView.CurrentCell IsNot Nothing AndAlso
           Me.DataGridView.CurrentCell.RowIndex = rowIndex Then
                    Using sb As New SolidBrush(cellStyle.SelectionForeColor)
                        g.DrawString(Format(maxIntValue, "#,##0.00") + 進度條後墜, cellStyle.Font, sb, cellBounds.X + 6, cellBounds.Y + 2)
                    End Using
                Else
                    g.DrawString(Format(maxIntValue, "#,##0.00") + 進度條後墜, cellStyle.Font, fr, cellBounds.X + 6, cellBounds.Y + 2)
                End If

            End If

            ' Both brushes are created anew on every paint, so they are disposed here to release
            ' their GDI handles.
            br.Dispose()
            fr.Dispose()

        End Sub

    End Class

End Module
