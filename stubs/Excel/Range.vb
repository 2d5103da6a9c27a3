' Stand-in for Microsoft Excel: a box of cells on one sheet, or several ("A1:B2,D4"). Values go to
' the sheet; formatting is kept as plain properties of the range.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private _font As Font
        Private _borders As Borders
        Private _interior As Interior
        Private ReadOnly _more As Range

        ' more: the range of the further boxes, if any.
        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, lastRow As Integer, lastColumn As Integer,
                       Optional more As Range = Nothing)
            _sheet = sheet
            _more = more
            Me.Row = row
            Me.Column = column
            Me.LastRow = lastRow
            Me.LastColumn = lastColumn
        End Sub

        Friend ReadOnly Property Row As Integer
        Friend ReadOnly Property Column As Integer
        Friend ReadOnly Property LastRow As Integer
        Friend ReadOnly Property LastColumn As Integer

        Friend ReadOnly Property Application As Application
            Get
                Return _sheet.Application
            End Get
        End Property

        ' Cells(row, column) counts from the first box's top-left cell; setting it stores that cell's value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return Cell(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                Cell(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        ' The top-left cell's value; setting it fills every cell of every box.
        Public Property Value As Object
            Get
                ' Only the top-left cell is read here; for a range of several cells, Excel gives a
                ' two-dimensional array of all their values.
                Return _sheet.GetValue(Row, Column)
            End Get
            Set(value As Object)
                Dim given = value
                Dim asRange = TryCast(given, Range)
                If asRange IsNot Nothing Then given = asRange.Value
                ' The same value goes into every cell even when it is an array; Excel spreads a
                ' two-dimensional array over the cells, one element each.
                For r = Row To LastRow
                    For c = Column To LastColumn
                        _sheet.SetValue(r, c, given)
                    Next
                Next
                If _more IsNot Nothing Then _more.Value = given
            End Set
        End Property

        Public Sub [Select]()
            If Not _sheet.IsActive Then Throw New COMException("Select method of Range class failed: the sheet is not active.")
            _sheet.Selection = Me
            Application.Sync()
        End Sub

        Public Sub Activate()
            ' Here the selection becomes this range; in Excel, activating a cell inside the
            ' current selection keeps the selection and only moves the active cell.
            [Select]()
        End Sub

        Public Sub Merge(Optional Across As Object = Nothing)
            ' Across is ignored here; in Excel, True merges each row of the range on its own.
            MergeCells = True
        End Sub

        Public Sub UnMerge()
            MergeCells = False
        End Sub

        Public Function AutoFilter(Optional Field As Object = Nothing, Optional Criteria1 As Object = Nothing) As Object
            ' This toggles whatever the arguments are; in Excel, a call with Field and Criteria1
            ' filters the list instead of switching the drop-down arrows on or off.
            AutoFilterOn = Not AutoFilterOn
            Return True
        End Function

        Friend Property AutoFilterOn As Boolean

        Public ReadOnly Property Font As Font
            Get
                If _font Is Nothing Then _font = New Font()
                Return _font
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                If _borders Is Nothing Then _borders = New Borders()
                Return _borders
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                If _interior Is Nothing Then _interior = New Interior()
                Return _interior
            End Get
        End Property

        Public Property MergeCells As Object = False
        Public Property ColumnWidth As Object = 8.43
        Public Property RowHeight As Object = 13.5
        Public Property HorizontalAlignment As Object = 1
        Public Property VerticalAlignment As Object = Constants.xlCenter
        Public Property WrapText As Object = False
        Public Property Orientation As Object = 0
        Public Property AddIndent As Object = False
        Public Property IndentLevel As Object = 0
        Public Property ShrinkToFit As Object = False
        Public Property ReadingOrder As Object = Constants.xlContext
        Public Property Style As Object = "Normal"
        Public Property NumberFormatLocal As Object = "General"

        Private Function Cell(rowIndex As Object, columnIndex As Object) As Range
            Dim r As Integer, c As Integer
            If columnIndex Is Nothing OrElse TypeOf columnIndex Is System.Reflection.Missing Then
                ' One index counts cells across the rows of the range.
                Dim n = Convert.ToInt32(rowIndex) - 1
                Dim width = LastColumn - Column + 1
                r = Row + n \ width
                c = Column + n Mod width
            Else
                r = Row + Convert.ToInt32(rowIndex) - 1
                c = Column + ColumnNumber(columnIndex) - 1
            End If
            Return New Range(_sheet, r, c, r, c)
        End Function

        Private Shared Function ColumnNumber(index As Object) As Integer
            Dim text = TryCast(index, String)
            Dim n As Integer
            If text IsNot Nothing AndAlso Not Integer.TryParse(text, n) Then Return CellAddress.Parse(Nothing, text & "1").Column
            Return Convert.ToInt32(index)
        End Function
    End Class

    Public Class Font
        Public Property Name As Object = "Calibri"
        Public Property Size As Object = 11
        Public Property Bold As Object = False
        Public Property Strikethrough As Object = False
        Public Property Superscript As Object = False
        Public Property Subscript As Object = False
        Public Property OutlineFont As Object = False
        Public Property Shadow As Object = False
        Public Property Underline As Object = XlUnderlineStyle.xlUnderlineStyleNone
        Public Property ThemeColor As Object = XlThemeColor.xlThemeColorLight1
        Public Property TintAndShade As Object = 0
        Public Property ThemeFont As Object = XlThemeFont.xlThemeFontNone
    End Class

    ' Borders(xlEdgeBottom) is one edge of the range.
    Public Class Borders
        Private ReadOnly _edges As New Collections.Generic.Dictionary(Of Integer, Border)

        Default Public ReadOnly Property Item(Index As Object) As Border
            Get
                Dim n = Convert.ToInt32(Index)
                If n < XlBordersIndex.xlDiagonalDown OrElse n > XlBordersIndex.xlInsideHorizontal Then
                    Throw New COMException("Border index " & n & " is not valid.")
                End If
                Dim edge As Border = Nothing
                If Not _edges.TryGetValue(n, edge) Then
                    edge = New Border()
                    _edges(n) = edge
                End If
                Return edge
            End Get
        End Property
    End Class

    Public Class Border
        Public Property LineStyle As Object = Constants.xlNone
        Public Property ColorIndex As Object = Constants.xlAutomatic
        Public Property TintAndShade As Object = 0
        Public Property Weight As Object = XlBorderWeight.xlThin
    End Class

    Public Class Interior
        Public Property Pattern As Object = Constants.xlNone
        Public Property PatternColorIndex As Object = Constants.xlAutomatic
        Public Property ThemeColor As Object = Nothing
        Public Property TintAndShade As Object = 0
        Public Property PatternTintAndShade As Object = 0
    End Class

End Namespace
