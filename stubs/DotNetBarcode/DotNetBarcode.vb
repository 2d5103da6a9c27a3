' Stand-in for the DotNetBarcode library: a QR code of the text, drawn on a Graphics with square
' modules. The module pattern comes from the QRCoder package.
Imports System.Drawing
Imports QRCoder

Public Class DotNetBarcode

    Public Enum Types
        QRCode
    End Enum

    Public Property Type As Types = Types.QRCode

    ' Width of the light margin around the code, in modules.
    Public Property QRQuitZone As Integer = 4

    ' Draws the code with its top-left corner (margin included) at x, y; each module is size by size.
    Public Sub QRWriteBar(text As String, x As Single, y As Single, size As Single, g As Graphics)
        If g Is Nothing Then Throw New ArgumentNullException(NameOf(g))
        If Type <> Types.QRCode Then Throw New NotSupportedException("Only QR codes are drawn.")
        Dim modules = Matrix(If(text, ""))
        Dim count = modules.GetLength(0)
        Dim margin = Math.Max(0, QRQuitZone)
        Dim side = (count + 2 * margin) * size
        g.FillRectangle(Brushes.White, x, y, side, side)
        For r = 0 To count - 1
            For c = 0 To count - 1
                If modules(r, c) Then g.FillRectangle(Brushes.Black, x + (margin + c) * size, y + (margin + r) * size, size, size)
            Next
        Next
    End Sub

    ' The dark (True) and light modules of the symbol, without QRCoder's own margin.
    Friend Shared Function Matrix(text As String) As Boolean(,)
        Using generator As New QRCodeGenerator()
            Using data = generator.CreateQrCode(text, QRCodeGenerator.ECCLevel.M)
                Dim rows = data.ModuleMatrix
                Dim symbol = 17 + 4 * data.Version
                Dim skip = (rows.Count - symbol) \ 2
                Dim result(symbol - 1, symbol - 1) As Boolean
                For r = 0 To symbol - 1
                    For c = 0 To symbol - 1
                        result(r, c) = rows(r + skip)(c + skip)
                    Next
                Next
                Return result
            End Using
        End Using
    End Function

End Class
