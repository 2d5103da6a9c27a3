' Declares the controls and private state of a Windows Forms form split across partial class
' declarations; the controls are WithEvents so handlers in the class can bind to them with Handles
' clauses.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports CefSharp
Imports System.Drawing.Drawing2D
Imports System.Text.Encoding
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 倉級_tb As System.Windows.Forms.TextBox
    Friend WithEvents 指定倉庫_lb As System.Windows.Forms.Label
    Friend WithEvents 倉名_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 物料規格_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 物料清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 群組編碼_lb As System.Windows.Forms.Label
    Friend WithEvents 群組編碼_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 無料明細_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 選定內容加入指定入庫申請單_bt As System.Windows.Forms.Button
    Friend WithEvents 開立指定入庫單_bt As System.Windows.Forms.Button
    Friend WithEvents 倉庫編號_lb As System.Windows.Forms.Label
    Friend WithEvents 倉名編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 倉庫級別_lb As System.Windows.Forms.Label
    Friend WithEvents 未入庫_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 物料驗收後指定入庫申請_tp As System.Windows.Forms.TabPage
    Friend WithEvents SYS_DEBUG_tp As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' ReadOnly with no initializer, so only a constructor can assign it; otherwise it stays
    ''' Nothing.
    ''' </summary>
    Private ReadOnly ds8 As DataSet
    Private KKKJJ2 As String

    Private NUM1 As Integer
    Private EDR As Integer
    Private ESTR As String
    Private TTYY As Boolean
    Private 新項次 As String

    ''' <summary>
    ''' The same ReadOnly rule as the DataSet above: only a constructor can assign this array.
    ''' </summary>
    Private ReadOnly 對話框 As String()
    Private KKK2 As String
    ''' <summary>
    ''' The only Public state field, so code outside the form can read or set it directly.
    ''' </summary>
    Public 變色 As Boolean

    Private 物料規格 As String

End Class
