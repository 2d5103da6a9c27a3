Imports System.Diagnostics
Imports System.Threading

''' <summary>
''' Starts the built program under Mono on the test display and finds its windows by title
''' through xdotool, so the program runs its own start path as a user would see it.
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

    Public Shared Function Xdotool(參數 As String) As String
        Dim psi As New ProcessStartInfo("xdotool", 參數) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            Dim 輸出 = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return 輸出.Trim()
        End Using
    End Function

    ''' <summary>Waits for a visible window whose title is exactly 標題 and returns its id, or "".</summary>
    Public Function 等待視窗(標題 As String, Optional 秒 As Integer = 60) As String
        Dim 期限 = DateTime.Now.AddSeconds(秒)
        Do While DateTime.Now < 期限 And Not 程式.HasExited
            Dim id = Xdotool("search --onlyvisible --name ""^" & 標題 & "$""")
            If id <> "" Then Return id.Split(ControlChars.Lf)(0)
            Thread.Sleep(500)
        Loop
        Return ""
    End Function

    ''' <summary>Focuses the window and types the text, then the given keys.</summary>
    Public Sub 輸入(視窗 As String, 文字 As String, ParamArray 按鍵 As String())
        Xdotool("windowactivate --sync " & 視窗)
        Xdotool("windowfocus --sync " & 視窗)
        If 文字 <> "" Then Xdotool("type --delay 50 """ & 文字 & """")
        For Each k In 按鍵
            Xdotool("key --delay 80 " & k)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not 程式.HasExited Then 程式.Kill()
        程式.WaitForExit(5000)
    End Sub
End Class
