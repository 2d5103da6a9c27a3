' Form shell: the constructor builds controls through InitializeComponent, Dispose frees designer
' components and then the base form, and nine read-only DataSets plus an integer are kept for the
' form's code.
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if freeing components throws.
        Try
            ' Components are freed only on explicit disposal, and skipped when the designer
            ' created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項

    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds8 As New DataSet
    Private ReadOnly ds9 As New DataSet
    Private ReadOnly ds10 As New DataSet
    Private ReadOnly ds11 As New DataSet
    Private ReadOnly ds15 As New DataSet

    ''' <summary>
    ''' A class-level Dim makes EDR private; it starts at zero.
    ''' </summary>
    Dim EDR As Integer = 0
End Class
