Imports System.Windows.Forms.DataVisualization.Charting

Partial Class 合約報價單
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 設計工具所需的

    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds8 As New DataSet
    Private ReadOnly ds9 As New DataSet
    Private ReadOnly ds13 As New DataSet
    Private ReadOnly ds10 As New DataSet
    Private ReadOnly ds11 As New DataSet
    Private ReadOnly ds16 As New DataSet


End Class
