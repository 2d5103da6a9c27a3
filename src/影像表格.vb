''' <summary>
''' The DataGridView of the purchasing lists: Mono's DataGridView makes no picture column for a Byte()
''' field, so each list adds it back after binding (Mono影像欄), as .NET would show it.
''' </summary>
Public Class 影像表格
    Inherits DataGridView

    Public Sub New()
        補影像欄(Me)
    End Sub
End Class
