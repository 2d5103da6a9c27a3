Imports System.Data.Odbc
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports System.Management
Imports CefSharp
Imports CefSharp.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TORRIDOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods in this class attach handlers through a Handles clause and
    ''' lets code in the same assembly reach these controls; a separator like this one only splits
    ''' the menu into groups.
    ''' </summary>
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 合約驗收單_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 合約驗收控制表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 合約保固書_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 合約文件簽回存檔_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 合約文件簽核控制表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 合約結案控制表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Each _tsm field holds a ToolStripMenuItem whose Click, if handled, fires when the user picks
    ''' that entry; assigning another item to the field moves Handles-bound handlers onto it.
    ''' </summary>
    Friend WithEvents 工程項目BOM表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工程分區控制表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 客戶資料表_tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The button's handlers bind the same way, so replacing this field's object rewires them.
    ''' </summary>
    Friend WithEvents 回首頁_tb As System.Windows.Forms.Button
    ''' <summary>
    ''' Panel is written without a namespace and resolves through the project-wide import of
    ''' System.Windows.Forms, since this file imports only the data, management, charting and
    ''' CefSharp namespaces.
    ''' </summary>
    Friend WithEvents MyBrowser As Panel

    ''' <summary>
    ''' As an Integer field this starts at 0 for each new form instance until code assigns it.
    ''' </summary>
    Private m_ChildFormNumber As Integer
End Class
