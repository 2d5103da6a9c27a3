' Stand-in for the Google translation web service, which cannot be reached here:
' it hands the text back unchanged for every target language.
Public Class 翻譯服務
    Public Shared Function 翻譯(文字 As String, 目標語言 As String) As String
        Return 文字
    End Function
End Class
