''' <summary>
''' Holds one shared routine that sends the shared 翻譯 text to 翻譯服務 three times, once per language
''' code, and writes each result over its own file.
''' </summary>
Module GOOGLE翻譯
    Public Class MyModule2
        '把 翻譯 譯成中文、英文、印尼文，各寫一行到程式旁的 ch.txt、en.txt、in.txt
        Friend Shared Sub 執行翻譯()
            Dim 路徑 As String = Application.StartupPath
            IO.File.WriteAllText(IO.Path.Combine(路徑, "en.txt"), 翻譯服務.翻譯(翻譯, "en") & vbNewLine)
            IO.File.WriteAllText(IO.Path.Combine(路徑, "in.txt"), 翻譯服務.翻譯(翻譯, "id") & vbNewLine)
            IO.File.WriteAllText(IO.Path.Combine(路徑, "ch.txt"), 翻譯服務.翻譯(翻譯, "zh-TW") & vbNewLine)
        End Sub
    End Class
End Module
