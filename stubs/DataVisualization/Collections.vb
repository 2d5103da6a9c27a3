' Stand-in for System.Windows.Forms.DataVisualization (Microsoft Chart Controls): the chart's named
' collections. Items are found by position or by name; names are unique in a collection.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly _chart As Chart
        Private ReadOnly _prefix As String

        Friend Sub New(chart As Chart, prefix As String)
            _chart = chart
            _prefix = prefix
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim at = IndexOf(name)
                If at < 0 Then Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the '" & GetType(T).Name & "Collection'.")
                Return Me(at)
            End Get
        End Property

        Public Overloads Function IndexOf(name As String) As Integer
            For i = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If item.Name.Length = 0 Then item.Name = NewName()
            If IndexOf(item.Name) >= 0 Then
                Throw New ArgumentException("A chart element with the name '" & item.Name & "' already exists in the '" & GetType(T).Name & "Collection'.")
            End If
            MyBase.InsertItem(index, item)
            item.Owner = _chart
            _chart.Redraw()
        End Sub

        ''' <summary>
        ''' Unlike the chart library, this stub neither checks nor fills in the name of a replacing
        ''' item. The library gives an unnamed item a new name, and throws when another position
        ''' already holds that name.
        ''' </summary>
        Protected Overrides Sub SetItem(index As Integer, item As T)
            Me(index).Owner = Nothing
            MyBase.SetItem(index, item)
            item.Owner = _chart
            _chart.Redraw()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _chart.Redraw()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each element In Me
                element.Owner = Nothing
            Next
            MyBase.ClearItems()
            _chart.Redraw()
        End Sub

        ' ChartArea1, Series2 ...: the first free name.
        Private Function NewName() As String
            Dim n = 1
            While IndexOf(_prefix & n) >= 0
                n += 1
            End While
            Return _prefix & n
        End Function
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)

        Friend Sub New(chart As Chart)
            MyBase.New(chart, "ChartArea")
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)

        Friend Sub New(chart As Chart)
            MyBase.New(chart, "Legend")
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Friend Sub New(chart As Chart)
            MyBase.New(chart, "Series")
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim series As New Series(name)
            Add(series)
            Return series
        End Function
    End Class

End Namespace
