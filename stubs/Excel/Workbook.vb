' Stand-in for Microsoft Excel: Workbooks, Workbook and Sheets (the sheets of one workbook, in tab order).
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Class Workbooks
        Private ReadOnly _app As Application
        Private ReadOnly _books As New List(Of Workbook)
        Private Shared _made As Integer

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Friend ReadOnly Property All As List(Of Workbook)
            Get
                Return _books
            End Get
        End Property

        ' A new workbook with one sheet; it becomes the active workbook. Numbers run on through the process.
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            ' Template is ignored in this stub, so each new workbook is blank with one sheet,
            ' while Excel bases the new workbook on the given template file or sheet type.
            Dim number = Threading.Interlocked.Increment(_made)
            Dim book As New Workbook(_app, number)
            _books.Add(book)
            _app.ActiveWorkbook = book
            _app.Sync()
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _app As Application
        Private ReadOnly _sheets As Sheets

        Friend Sub New(app As Application, number As Integer)
            _app = app
            Me.Number = number
            _sheets = New Sheets(Me)
            _sheets.Add()
        End Sub

        Friend ReadOnly Property Number As Integer

        Friend ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        ''' <summary>
        ''' Name is Friend in this stub, so code outside cannot read it the way it can read Excel's
        ''' public Workbook.Name.
        ''' </summary>
        Friend ReadOnly Property Name As String
            Get
                Return "Book" & Number
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public Sub Activate()
            _app.ActiveWorkbook = Me
            _app.Sync()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook
        Private ReadOnly _list As New List(Of Worksheet)
        Private _named As Integer

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        Friend Property Active As Worksheet

        Friend ReadOnly Property All As List(Of Worksheet)
            Get
                Return _list
            End Get
        End Property

        ''' <summary>
        ''' Count is Friend here, while Excel's Sheets.Count is public.
        ''' </summary>
        Friend ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ' Sheets(1) is the first tab; a text index is a sheet name.
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim name = TryCast(Index, String)
                If name IsNot Nothing Then
                    For Each sheet In _list
                        If String.Equals(sheet.Name, name, StringComparison.OrdinalIgnoreCase) Then Return sheet
                    Next
                    Throw New COMException("There is no sheet named " & name & ".")
                End If
                Dim position = Convert.ToInt32(Index)
                If position < 1 OrElse position > _list.Count Then
                    Throw New COMException("Sheet index " & position & " is out of range (1 to " & _list.Count & ").")
                End If
                Return _list(position - 1)
            End Get
        End Property

        ' New sheets go before Before, after After, or else before the active sheet; the last one made becomes active.
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing,
                            Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Type is ignored: this stub only ever adds worksheets, while Excel can also add chart
            ' and other sheet types through it.
            Dim howMany = If(Given(Count), Convert.ToInt32(Count), 1)
            Dim position As Integer
            If Given(Before) Then
                position = _list.IndexOf(DirectCast(Before, Worksheet))
            ElseIf Given(After) Then
                position = _list.IndexOf(DirectCast(After, Worksheet)) + 1
            ElseIf Active IsNot Nothing Then
                position = _list.IndexOf(Active)
            Else
                position = _list.Count
            End If
            If position < 0 Then Throw New COMException("The sheet to place the new sheet by is not in this workbook.")
            Dim made As Worksheet = Nothing
            For i = 1 To howMany
                _named += 1
                made = New Worksheet(_book, "Sheet" & _named)
                _list.Insert(position, made)
            Next
            Active = made
            _book.Application.Sync()
            Return made
        End Function

        Friend Sub Remove(sheet As Worksheet)
            If _list.Count = 1 Then Throw New COMException("A workbook must contain at least one visible worksheet.")
            Dim position = _list.IndexOf(sheet)
            _list.RemoveAt(position)
            If Active Is sheet Then Active = _list(Math.Min(position, _list.Count - 1))
        End Sub

        Private Shared Function Given(value As Object) As Boolean
            Return value IsNot Nothing AndAlso Not TypeOf value Is Missing
        End Function
    End Class

End Namespace
