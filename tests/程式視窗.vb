Imports System.Diagnostics
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' Starts the built program under Mono on the test display and finds its windows by title, so the
''' program runs its own start path as a user would see it.
''' </summary>
Public Class 程式視窗
    Implements IDisposable

    Public ReadOnly 程式 As Process

    Public Sub New()
        Dim exe = Environment.GetEnvironmentVariable("SELDAVIK_EXE")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .WorkingDirectory = IO.Path.GetDirectoryName(exe)}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        程式 = Process.Start(psi)
    End Sub

    Public Shared Function 執行(檔名 As String, 參數 As String) As String
        Dim psi As New ProcessStartInfo(檔名, 參數) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            Dim 輸出 = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return 輸出.Trim()
        End Using
    End Function

    ''' <summary>
    ''' Waits for a shown top-level window whose title is exactly 標題 and returns its id, or "".
    ''' xdotool's name search misses non-ASCII titles, so the titles come from xwininfo.
    ''' </summary>
    Public Function 等待視窗(標題 As String, Optional 秒 As Integer = 60) As String
        Dim 期限 = DateTime.Now.AddSeconds(秒)
        Do While DateTime.Now < 期限 And Not 程式.HasExited
            Dim 可見 = 執行("xdotool", "search --onlyvisible --name .").Split(ControlChars.Lf).Select(Function(x) x.Trim()).ToList()
            For Each 行 In 執行("xwininfo", "-root -children").Split(ControlChars.Lf)
                Dim m = Regex.Match(行, "^\s*0x([0-9a-f]+) ""(.*)"":")
                If m.Success AndAlso m.Groups(2).Value = 標題 Then
                    Dim id = Convert.ToInt64(m.Groups(1).Value, 16).ToString()
                    If 可見.Contains(id) Then Return id
                End If
            Next
            Thread.Sleep(500)
        Loop
        Return ""
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not 程式.HasExited Then 程式.Kill()
        程式.WaitForExit(5000)
    End Sub
End Class
