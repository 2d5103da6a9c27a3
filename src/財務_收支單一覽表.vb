' Designer-side part of a form: it holds three data sets and a Double field, builds its controls
' in the constructor, and frees its component container before disposing the base form.
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 財務_收支單一覽表
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet

    Private 匯率1 As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit Dispose, not from a finalizer, and only if
            ' the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
