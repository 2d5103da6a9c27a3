''' <summary>
''' The DataGridView of the purchasing lists. Mono's DataGridView binds a Byte() picture field as a
''' text column, which the lists' picture-column setup cannot use, so these lists take the program's
''' own low-bandwidth path (低網速模式): the queries leave the picture out and the grids show text only.
''' </summary>
Public Class 影像表格
    Inherits DataGridView

    Public Sub New()
        低網速模式 = True
    End Sub
End Class
