' Stand-in for Microsoft Excel: what the user would see. Each sheet of a visible Excel is kept as a
' tab-separated text file (rows and columns from A1 to the last used cell) in the folder named by
' SELDAVIK_EXCEL_OUT, else the temp folder, as Book<n>_<sheet name>.txt; each file's path is
' printed once, when the file is first made. Tabs and line breaks inside a value are written as \t, \n, \r.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Friend Class SheetFiles
        Private ReadOnly _written As New Dictionary(Of Worksheet, String)
        Private ReadOnly _savedAt As New Dictionary(Of Worksheet, Integer)

        Friend Shared Function Folder() As String
            Dim chosen = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
            If String.IsNullOrEmpty(chosen) Then chosen = Path.GetTempPath()
            Directory.CreateDirectory(chosen)
            Return chosen
        End Function

        Friend Sub Save(sheet As Worksheet)
            Dim target = Path.Combine(Folder(), "Book" & sheet.Book.Number & "_" & SafeName(sheet.Name) & ".txt")
            Dim before As String = Nothing
            Dim known = _written.TryGetValue(sheet, before)
            If known AndAlso before = target AndAlso _savedAt(sheet) = sheet.Changes AndAlso File.Exists(target) Then Return
            If known AndAlso before <> target AndAlso File.Exists(before) Then File.Delete(before)
            File.WriteAllText(target, Text(sheet), New UTF8Encoding(False))
            _written(sheet) = target
            _savedAt(sheet) = sheet.Changes
            If Not known OrElse before <> target Then
                Console.Out.WriteLine(target)
                Console.Out.Flush()
            End If
        End Sub

        ' A deleted sheet's file goes too.
        Friend Sub Forget(sheet As Worksheet)
            Dim before As String = Nothing
            If _written.TryGetValue(sheet, before) AndAlso File.Exists(before) Then File.Delete(before)
            _written.Remove(sheet)
            _savedAt.Remove(sheet)
        End Sub

        Private Shared Function Text(sheet As Worksheet) As String
            Dim extent = sheet.UsedExtent()
            Dim all As New StringBuilder()
            For r = 1 To extent.Item1
                For c = 1 To extent.Item2
                    If c > 1 Then all.Append(ControlChars.Tab)
                    all.Append(Shown(sheet.GetValue(r, c)))
                Next
                all.Append(ControlChars.Lf)
            Next
            Return all.ToString()
        End Function

        ' Strings (formulas too) as given, numbers in invariant form, dates as yyyy-MM-dd[ HH:mm:ss].
        Private Shared Function Shown(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is String Then
                Return CStr(value).Replace(ControlChars.Tab, "\t").Replace(ControlChars.Cr, "\r").Replace(ControlChars.Lf, "\n")
            End If
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), "TRUE", "FALSE")
            Dim formattable = TryCast(value, IFormattable)
            If formattable IsNot Nothing Then Return formattable.ToString(Nothing, CultureInfo.InvariantCulture)
            Return Shown(value.ToString())
        End Function

        Private Shared Function SafeName(name As String) As String
            Dim chars = name.ToCharArray()
            Dim bad = Path.GetInvalidFileNameChars()
            For i = 0 To chars.Length - 1
                If Array.IndexOf(bad, chars(i)) >= 0 OrElse chars(i) = "\"c Then chars(i) = "_"c
            Next
            Return New String(chars)
        End Function
    End Class

End Namespace
