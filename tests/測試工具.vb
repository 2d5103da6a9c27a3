Imports System.Reflection

''' <summary>
''' Closes every message box the program shows while a test runs on this thread, answering it with
''' 回答, and keeps its text, so a test can drive a screen whose code calls MsgBox.
''' </summary>
Public Class 訊息攔截
    Implements IDisposable

    Public ReadOnly 訊息 As New List(Of String)
    Public 回答 As DialogResult = DialogResult.Yes
    Private WithEvents 計時 As New Timer With {.Interval = 200}

    ' A message box takes the active form as its owner; when an earlier test's form was disposed
    ' while active, Mono still hands it out, so a live form is made active first.
    <ThreadStatic> Private Shared 錨點 As Form

    Public Sub New()
        If 錨點 Is Nothing OrElse 錨點.IsDisposed Then
            錨點 = New Form With {.ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .Location = New Point(-2000, -2000), .Size = New Size(10, 10)}
            錨點.Show()
        End If
        錨點.Activate()
        計時.Start()
    End Sub

    Private Sub 計時_Tick(sender As Object, e As EventArgs) Handles 計時.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim 內容 = From x In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                           Where x.FieldType Is GetType(String) Select CStr(x.GetValue(f))
                訊息.Add(f.Text & " " & String.Join(" ", 內容))
                f.DialogResult = 回答
                f.Close()
            End If
        Next
    End Sub

    Public ReadOnly Property 全部 As String
        Get
            Return String.Join(vbLf, 訊息)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        計時.Stop()
        計時.Dispose()
    End Sub
End Class

Public Module 測試工具
    ''' <summary>The program's default form instances (My.Forms), as its own code reaches them.</summary>
    Friend ReadOnly Property 畫面 As Global.seldavik.My.MyProject.MyForms
        Get
            Return Global.seldavik.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Signs in through Login on this thread, as the main window does at start.</summary>
    Public Function 登入(Optional 帳號 As String = "admin", Optional 密碼 As String = "admin123") As DialogResult
        內外網 = True
        Dim 登入畫面 = 畫面.Login
        登入畫面.Show()
        登入畫面.UsernameTextBox.Text = 帳號
        登入畫面.PasswordTextBox.Text = 密碼
        登入畫面.OK.PerformClick()
        Dim 結果 = 登入畫面.DialogResult
        登入畫面.Close()
        Return 結果
    End Function

    ''' <summary>Whether column 欄 of 格 is wider than the value it shows in each row, drawn in that cell's font.</summary>
    Public Function 看得全(格 As DataGridView, 欄 As Object) As Boolean
        Return 格.Rows.Cast(Of DataGridViewRow)().All(Function(r) 格.Columns(欄).Width > TextRenderer.MeasureText(r.Cells(欄).FormattedValue.ToString(), r.Cells(欄).InheritedStyle.Font).Width)
    End Function
End Module
