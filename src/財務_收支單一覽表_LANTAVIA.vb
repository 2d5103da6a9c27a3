' Declares a Windows Forms form's controls (three grids, a radio button, a context menu with one
' item and a panel), three DataSets, Excel interop handles and scalar fields, and disposes the
' component container before the base form cleans up.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 財務_收支單一覽表_LANTAVIA
    Inherits System.Windows.Forms.Form

    'Windows 窗體設計工具需要此項。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 彙總_rb As RadioButton
    Friend WithEvents 收支單_dgv As DataGridView
    Friend WithEvents 彙總_dgv As DataGridView
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 重新讀取ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' ReadOnly fixes these DataSet references for the form's lifetime, though their tables can
    ''' still change.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Dim DTP As String
    Dim N1, N2 As Integer
    Dim 匯率1 As Double
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    Dim 已超出 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing components throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True) and
            ' only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
