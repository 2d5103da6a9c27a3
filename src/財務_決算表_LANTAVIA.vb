' Part of a Windows Form that declares thirteen read-only DataSets and an integer field, and
' builds its controls in the constructor before any other use.
Imports DotNetBarcode.Barcode
Imports System.Drawing.Text
Imports System.ComponentModel
Imports CefSharp.WinForms
Imports CefSharp
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項

    Private ReadOnly ds, ds1, ds2, ds3, ds4, ds5, ds6, ds7, ds8, ds9, ds10, ds11, ds12 As New DataSet
    Dim DD As Integer = 21

    ''' <summary>
    ''' InitializeComponent creates the designer's controls, so they exist only after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
