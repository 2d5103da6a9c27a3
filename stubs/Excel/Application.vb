' Stand-in for Microsoft Excel: the Application object that CreateObject("Excel.Application") and
' New Excel.Application give. It holds the workbooks in memory; once made visible it keeps one
' tab-separated text file per sheet (see SheetFiles).
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly _workbooks As Workbooks
        Private _visible As Boolean
        Private _windowState As XlWindowState = XlWindowState.xlNormal
        Friend ReadOnly Files As SheetFiles

        Public Sub New()
            _workbooks = New Workbooks(Me)
            Files = New SheetFiles()
            ' Changes made after the last call that shows them are written when the program ends.
            AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf SyncAtExit
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Friend Property ActiveWorkbook As Workbook

        Public Property DisplayAlerts As Boolean = True

        Public Property PrintCommunication As Boolean = True

        Public ReadOnly Property ActiveWindow As New Window()

        ' Setting Visible to True shows the workbooks: from then on every sheet is kept as a file.
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Sync()
            End Set
        End Property

        Public Property WindowState As XlWindowState
            Get
                Return _windowState
            End Get
            Set(value As XlWindowState)
                _windowState = value
                Sync()
            End Set
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return CurrentSheet()
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return CurrentBook().Worksheets
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return CurrentSheet().Cells
            End Get
        End Property

        ' The selection of the active sheet: a Range, or a Picture just pasted and selected.
        Public ReadOnly Property Selection As Object
            Get
                Return CurrentSheet().Selection
            End Get
        End Property

        Public Function InchesToPoints(inches As Double) As Double
            Return inches * 72.0
        End Function

        Friend Function CurrentBook() As Workbook
            If ActiveWorkbook Is Nothing Then Throw New COMException("No workbook is open.")
            Return ActiveWorkbook
        End Function

        Friend Function CurrentSheet() As Worksheet
            Dim sheet = CurrentBook().Worksheets.Active
            If sheet Is Nothing Then Throw New COMException("The workbook has no sheet.")
            Return sheet
        End Function

        Private Sub SyncAtExit(sender As Object, e As EventArgs)
            Try
                Sync()
            Catch ex As IO.IOException
                Console.Error.WriteLine("Excel stand-in: " & ex.Message)
            End Try
        End Sub

        ' Writes the files of the sheets that changed, if the application is visible.
        Friend Sub Sync()
            If Not _visible Then Return
            For Each book In _workbooks.All
                For Each sheet In book.Worksheets.All
                    Files.Save(sheet)
                Next
            Next
        End Sub

    End Class

End Namespace
