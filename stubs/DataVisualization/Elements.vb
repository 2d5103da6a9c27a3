' Stand-in for System.Windows.Forms.DataVisualization (Microsoft Chart Controls): the chart's parts:
' chart areas with their X and Y axes, legends, series and their data points.
Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Column = 10
    End Enum

    ' A named part of a chart; a change repaints the chart that holds it.
    Public MustInherit Class ChartNamedElement
        Private _name As String = ""

        Friend Property Owner As Chart

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Redraw()
        End Sub
    End Class

    Public Class Axis
        Private ReadOnly _area As ChartArea
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN

        Friend Sub New(area As ChartArea)
            _area = area
        End Sub

        ' NaN means the chart picks the end from the data.
        Public Property Minimum As Double
            Get
                Return _minimum
            End Get
            Set(value As Double)
                _minimum = value
                _area.Changed()
            End Set
        End Property

        Friend Property Maximum As Double
            Get
                Return _maximum
            End Get
            Set(value As Double)
                _maximum = value
                _area.Changed()
            End Set
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
            AxisX = New Axis(Me)
            AxisY = New Axis(Me)
        End Sub

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        ' The X text of a point added with a text X value; such points stand at 1, 2, 3 ... on the X axis.
        Public Property AxisLabel As String = ""
        ' A point whose Y value is not a number is kept but not drawn.
        Public Property IsEmpty As Boolean
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ' A number X is placed by value; any other X is a label. Y values are numbers or number texts.
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim point As New DataPoint()
            Dim x As Double
            If Number(xValue, x) Then
                point.XValue = x
            Else
                point.AxisLabel = If(xValue Is Nothing, "", Convert.ToString(xValue, CultureInfo.CurrentCulture))
            End If
            Dim ys(Math.Max(0, yValue.Length - 1)) As Double
            For i = 0 To yValue.Length - 1
                If Not Number(yValue(i), ys(i)) Then point.IsEmpty = True
            Next
            point.YValues = ys
            Add(point)
            Return Count - 1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            _series.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _series.Changed()
        End Sub

        Private Shared Function Number(value As Object, ByRef result As Double) As Boolean
            result = 0
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            Dim text = TryCast(value, String)
            If text Is Nothing Then
                If TypeOf value Is Date Then result = CDate(value).ToOADate() : Return True
                Try
                    result = Convert.ToDouble(value, CultureInfo.InvariantCulture)
                    Return True
                Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                    Return False
                End Try
            End If
            Return Double.TryParse(text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, result) OrElse
                   Double.TryParse(text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, result)
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Private _chartType As SeriesChartType = SeriesChartType.Column
        Private _inLegend As Boolean = True
        Private _chartArea As String = ""
        Private _legend As String = ""

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Public ReadOnly Property Points As DataPointCollection

        Public Property ChartType As SeriesChartType
            Get
                Return _chartType
            End Get
            Set(value As SeriesChartType)
                _chartType = value
                Changed()
            End Set
        End Property

        Public Property IsVisibleInLegend As Boolean
            Get
                Return _inLegend
            End Get
            Set(value As Boolean)
                _inLegend = value
                Changed()
            End Set
        End Property

        ' Name of the chart area it is drawn in; empty or unknown means the first one.
        Public Property ChartArea As String
            Get
                Return _chartArea
            End Get
            Set(value As String)
                _chartArea = If(value, "")
                Changed()
            End Set
        End Property

        ' Name of the legend it is listed in; empty or unknown means the first one.
        Public Property Legend As String
            Get
                Return _legend
            End Get
            Set(value As String)
                _legend = If(value, "")
                Changed()
            End Set
        End Property
    End Class

End Namespace
