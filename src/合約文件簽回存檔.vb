' Partial Windows Forms form that declares several sets of a PictureBox, a DataGridView and
' Buttons, each set sharing a numeric suffix, plus a tab page, labels, a folder dialog, a save
' dialog and a few private fields. The constructor only calls InitializeComponent.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Net 'FTP使用到
Imports System.Reflection.Emit
Imports CefSharp.DevTools.IO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these WithEvents lets Handles clauses bind to them, and assigning a new control to
    ''' a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents 逆時鐘90度旋轉2_bt As Button
    Friend WithEvents 順時鐘90度旋轉2_bt As Button
    Friend WithEvents 圖片清單2_dgv As DataGridView
    Friend WithEvents 圖片2_pb As PictureBox
    Friend WithEvents 垂直翻轉1_bt As Button
    Friend WithEvents 水平翻轉1_bt As Button
    Friend WithEvents 逆時鐘90度旋轉1_bt As Button
    Friend WithEvents 順時鐘90度旋轉1_bt As Button
    Friend WithEvents 圖片清單1_dgv As DataGridView
    Friend WithEvents 圖片1_pb As PictureBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 圖片6_pb As PictureBox
    Friend WithEvents 圖片清單6_dgv As DataGridView
    Friend WithEvents 順時鐘90度旋轉6_bt As Button
    Friend WithEvents 逆時鐘90度旋轉6_bt As Button
    Friend WithEvents 水平翻轉6_bt As Button
    Friend WithEvents 垂直翻轉6_bt As Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 圖片4_pb As PictureBox
    Friend WithEvents 圖片清單4_dgv As DataGridView
    Friend WithEvents 順時鐘90度旋轉4_bt As Button
    Friend WithEvents 逆時鐘90度旋轉4_bt As Button
    Friend WithEvents 水平翻轉4_bt As Button
    Friend WithEvents 垂直翻轉4_bt As Button
    Friend WithEvents 圖片5_pb As PictureBox
    Friend WithEvents 圖片清單5_dgv As DataGridView
    Friend WithEvents 順時鐘90度旋轉5_bt As Button
    Friend WithEvents 逆時鐘90度旋轉5_bt As Button
    Friend WithEvents 水平翻轉5_bt As Button
    Friend WithEvents 垂直翻轉5_bt As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog

    ''' <summary>
    ''' Form-level state that starts at its type's default (False, Nothing or 0) until code sets it.
    ''' </summary>
    Dim 放大 As Boolean
    Dim 圖片資料庫指定 As String

    Dim DGVX As Integer
    Dim 列高 As Integer

    Dim OldX As Long
    Dim OldY As Long
    Dim drag As Boolean

    ''' <summary>
    ''' Any code that touches the control fields belongs after InitializeComponent, since a field
    ''' holds Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
