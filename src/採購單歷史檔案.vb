' Partial designer form class holding disposal, construction and private state: a DataSet, Excel
' application, workbook and sheet references, a barcode generator, counters and flags.
Imports Microsoft.Office.Interop
Imports System.Net.Mail
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally guarantees base disposal runs even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Private ReadOnly ds8 As DataSet = New DataSet
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    Private N1 As Integer
    Private 新項次 As String
    Private NUM1 As Integer
    ''' <summary>
    ''' One-element array; ReadOnly fixes the reference, not its contents.
    ''' </summary>
    Private ReadOnly 對話框(0) As String
    Private 物料規格 As String
    Private ReadOnly QRCODE As New DotNetBarcode
    Private 已超出 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
