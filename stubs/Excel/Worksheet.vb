' Stand-in for Microsoft Excel: one worksheet, holding its cell values by row and column.
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576
        Friend Const MaxColumn As Integer = 16384

        Private ReadOnly _book As Workbook
        Private _name As String
        Private ReadOnly _values As New Dictionary(Of Long, Object)
        Private ReadOnly _pictures As New List(Of Picture)
        Private _selection As Object
        Private _password As Object

        Friend Sub New(book As Workbook, name As String)
            _book = book
            _name = name
            PageSetup = New PageSetup()
        End Sub

        Friend ReadOnly Property Book As Workbook
            Get
                Return _book
            End Get
        End Property

        ' Counts changes, so the file writer knows what to write again.
        Friend Property Changes As Integer

        Friend ReadOnly Property PictureList As List(Of Picture)
            Get
                Return _pictures
            End Get
        End Property

        ' The pictures on the sheet; Pictures.Paste puts the clipboard's image at the selection.
        Public Function Pictures(Optional Index As Object = Nothing) As Object
            If Index Is Nothing Then Return New Pictures(Me)
            ' Only a number is taken as Index here, so a picture name, which Excel's Pictures
            ' accepts, fails the Int32 conversion.
            Return _pictures(Convert.ToInt32(Index) - 1)
        End Function

        Friend ReadOnly Property Application As Application
            Get
                Return _book.Application
            End Get
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                ' Excel also rejects a name that begins or ends with an apostrophe, and this check
                ' does not.
                If String.IsNullOrEmpty(value) OrElse value.Length > 31 OrElse value.IndexOfAny("\/?*[]:".ToCharArray()) >= 0 Then
                    Throw New COMException("""" & value & """ is not a valid sheet name.")
                End If
                For Each other In _book.Worksheets.All
                    If other IsNot Me AndAlso String.Equals(other.Name, value, StringComparison.OrdinalIgnoreCase) Then
                        Throw New COMException("A sheet named " & value & " already exists.")
                    End If
                Next
                _name = value
                Changes += 1
                Application.Sync()
            End Set
        End Property

        Public ReadOnly Property PageSetup As PageSetup

        Friend ReadOnly Property ProtectContents As Boolean

        ''' <summary>
        ''' The value is only stored and nothing in this stub reads it, while Excel uses it to limit
        ''' what can be selected on a protected sheet.
        ''' </summary>
        Public Property EnableSelection As Object = XlEnableSelection.xlNoRestrictions

        ' All cells; Cells(row, column) is one cell.
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn)
            End Get
        End Property

        ' Range("B1"), Range("A2:C2"), Range("A:C"), Range("1:3"), or the box spanning two cells or ranges.
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim first = ToRange(Cell1)
                If Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing Then Return first
                Dim second = ToRange(Cell2)
                Return New Range(Me, Math.Min(first.Row, second.Row), Math.Min(first.Column, second.Column),
                                 Math.Max(first.LastRow, second.LastRow), Math.Max(first.LastColumn, second.LastColumn))
            End Get
        End Property

        ' Rows("1:1"), Rows(3), or all rows.
        Public ReadOnly Property Rows(Optional RowIndex As Object = Nothing) As Range
            Get
                If RowIndex Is Nothing Then Return Cells
                If TypeOf RowIndex Is String Then
                    Dim spec = CStr(RowIndex)
                    If Not spec.Contains(":") Then spec = spec & ":" & spec
                    Return ToRange(spec)
                End If
                Dim r = Convert.ToInt32(RowIndex)
                Return New Range(Me, r, 1, r, MaxColumn)
            End Get
        End Property

        ' Columns("A:C"), Columns("B"), Columns(2), or all columns.
        Public ReadOnly Property Columns(Optional ColumnIndex As Object = Nothing) As Range
            Get
                If ColumnIndex Is Nothing Then Return Cells
                If TypeOf ColumnIndex Is String Then
                    Dim spec = CStr(ColumnIndex)
                    If Not spec.Contains(":") Then spec = spec & ":" & spec
                    Return ToRange(spec)
                End If
                Dim c = Convert.ToInt32(ColumnIndex)
                Return New Range(Me, 1, c, MaxRow, c)
            End Get
        End Property

        ' What Application.Selection gives while this sheet is active: A1 until something is selected.
        Friend Property Selection As Object
            Get
                If _selection Is Nothing Then _selection = New Range(Me, 1, 1, 1, 1)
                Return _selection
            End Get
            Set(value As Object)
                _selection = value
            End Set
        End Property

        Friend ReadOnly Property IsActive As Boolean
            Get
                Return Application.ActiveWorkbook Is _book AndAlso _book.Worksheets.Active Is Me
            End Get
        End Property

        Public Sub Activate()
            Application.ActiveWorkbook = _book
            _book.Worksheets.Active = Me
            Application.Sync()
        End Sub

        ''' <summary>
        ''' Replace is ignored, so selecting never extends a group of selected sheets the way Excel
        ''' does when Replace is False.
        ''' </summary>
        Public Sub [Select](Optional Replace As Object = Nothing)
            Activate()
        End Sub

        ''' <summary>
        ''' This stub deletes the sheet at once, while Excel first asks the user to confirm unless
        ''' DisplayAlerts is False.
        ''' </summary>
        Public Sub Delete()
            _book.Worksheets.Remove(Me)
            Application.Files.Forget(Me)
            Application.Sync()
        End Sub

        Public Sub Protect(Optional Password As Object = Nothing, Optional DrawingObjects As Object = Nothing,
                           Optional Contents As Object = Nothing, Optional Scenarios As Object = Nothing,
                           Optional UserInterfaceOnly As Object = Nothing)
            ' DrawingObjects, Scenarios and UserInterfaceOnly are ignored, so SetValue also
            ' refuses changes made from code, while Excel lets macros edit cells when
            ' UserInterfaceOnly is True.
            _password = Password
            _ProtectContents = Contents Is Nothing OrElse Convert.ToBoolean(Contents)
            Application.Sync()
        End Sub

        Friend Function GetValue(row As Integer, column As Integer) As Object
            Dim value As Object = Nothing
            _values.TryGetValue(Key(row, column), value)
            Return value
        End Function

        ' Stores one cell; an empty value clears it. A protected sheet refuses, as Excel does.
        Friend Sub SetValue(row As Integer, column As Integer, value As Object)
            If ProtectContents Then Throw New COMException("The cell or chart that you are trying to change is protected and therefore read-only.")
            If row < 1 OrElse row > MaxRow OrElse column < 1 OrElse column > MaxColumn Then
                Throw New COMException("Cell (" & row & ", " & column & ") is outside the sheet.")
            End If
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0) Then
                _values.Remove(Key(row, column))
            Else
                _values(Key(row, column)) = value
            End If
            Changes += 1
        End Sub

        ' The last row and column that hold a value (0, 0 when the sheet is empty).
        Friend Function UsedExtent() As Tuple(Of Integer, Integer)
            Dim lastRow = 0, lastColumn = 0
            For Each k In _values.Keys
                lastRow = Math.Max(lastRow, CInt(k >> 14) + 1)
                lastColumn = Math.Max(lastColumn, CInt(k And &H3FFFL) + 1)
            Next
            Return Tuple.Create(lastRow, lastColumn)
        End Function

        Private Shared Function Key(row As Integer, column As Integer) As Long
            Return (CLng(row - 1) << 14) Or CLng(column - 1)
        End Function

        Private Function ToRange(cell As Object) As Range
            Dim asRange = TryCast(cell, Range)
            If asRange IsNot Nothing Then Return asRange
            Return CellAddress.Parse(Me, CStr(cell))
        End Function
    End Class

End Namespace
