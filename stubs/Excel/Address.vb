' Stand-in for Microsoft Excel: reads A1-style addresses such as "B1", "$A$2:C2", "A:C", "1:1" and
' several boxes joined by commas ("B2:L2,B3:C3").
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Friend Module CellAddress

        Friend Function Parse(sheet As Worksheet, text As String) As Range
            Dim boxes = text.Split(","c)
            Dim joined As Range = Nothing
            For i = boxes.Length - 1 To 0 Step -1
                joined = Box(sheet, boxes(i), text, joined)
            Next
            Return joined
        End Function

        ' One box; more is the range of the boxes after it.
        Private Function Box(sheet As Worksheet, one As String, text As String, more As Range) As Range
            Dim parts = one.Replace("$", "").Trim().ToUpperInvariant().Split(":"c)
            If parts.Length > 2 OrElse parts(0).Length = 0 Then Throw New COMException(Bad(text))
            Dim first = Part(parts(0), text)
            Dim last = If(parts.Length = 2, Part(parts(1), text), first)
            ' A missing row means whole columns; a missing column means whole rows.
            Dim r1 = If(first(0) = 0, 1, first(0)), c1 = If(first(1) = 0, 1, first(1))
            Dim r2 = If(last(0) = 0, Worksheet.MaxRow, last(0)), c2 = If(last(1) = 0, Worksheet.MaxColumn, last(1))
            Return New Range(sheet, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2), more)
        End Function

        ' Letters then digits: (row, column), with 0 for the part that is absent.
        Private Function Part(piece As String, whole As String) As Integer()
            Dim i = 0
            Dim column = 0
            While i < piece.Length AndAlso piece(i) >= "A"c AndAlso piece(i) <= "Z"c
                column = column * 26 + (AscW(piece(i)) - AscW("A"c) + 1)
                i += 1
            End While
            Dim row = 0
            Dim hasRow = i < piece.Length
            If hasRow AndAlso (Not Integer.TryParse(piece.Substring(i), row) OrElse row < 1) Then Throw New COMException(Bad(whole))
            If column > Worksheet.MaxColumn OrElse row > Worksheet.MaxRow OrElse (Not hasRow AndAlso column = 0) Then
                Throw New COMException(Bad(whole))
            End If
            Return {row, column}
        End Function

        Private Function Bad(text As String) As String
            Return "Method 'Range' failed: """ & text & """ is not a cell address."
        End Function

    End Module

End Namespace
