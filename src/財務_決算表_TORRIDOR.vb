' Windows form class that creates thirteen empty DataSets when constructed and releases its
' designer components when it is disposed.
Imports DotNetBarcode.Barcode
Imports System.Data.OleDb
Imports CefSharp
Imports CefSharp.Handler
Imports CefSharp.WinForms
Imports System.Drawing.Printing

Imports System.Data.SqlClient
Imports System.Management

Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    'Windows 窗體設計工具需要這個。

    '決算表
    Private ReadOnly ds, ds1, ds2, ds3, ds4, ds5, ds6, ds7, ds8, ds9, ds10, ds11, ds12 As New DataSet
    Dim DD As Integer = 21

    ''' <summary>
    ''' InitializeComponent must run first so the designer-built controls exist before anything uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class dispose even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
