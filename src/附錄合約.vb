' Declares a Windows Forms window, with its grids, buttons, check boxes, combo boxes, date picker,
' numeric spinners and text boxes, plus the fields for a DataSet, Excel interop objects, a
' window-state flag and a string array. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DotNetBarcode
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 附錄合約
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any Handles clause naming these fields is bound to their events
    ''' whenever a control is assigned.
    ''' </summary>
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents 合約_dgv As DataGridView
    Friend WithEvents 縮放2_bt As Button
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 合約附錄停用_ch As CheckBox
    Friend WithEvents 不列印金額_ch As CheckBox
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 新增資料_bt As Button
    Friend WithEvents 附錄編號_lb As Label
    Friend WithEvents 附錄編號_tb As TextBox
    Friend WithEvents 合約附錄_dgv As DataGridView
    Friend WithEvents NUD1 As NumericUpDown
    Friend WithEvents NUD2 As NumericUpDown
    Friend WithEvents NUD3 As NumericUpDown
    Friend WithEvents 客戶名稱_lb As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents 立約日期_lb As Label
    Friend WithEvents 工程期1_ch As ComboBox
    Friend WithEvents 客戶名稱_tb As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 立約日期_dtp As DateTimePicker
    Friend WithEvents 工程名稱_中_lb As Label
    Friend WithEvents 工程名稱_中_tb As TextBox
    Friend WithEvents 工程名稱_英_tb As TextBox
    Friend WithEvents 工程名稱_英_lb As Label
    Friend WithEvents 合約編號_lb As Label
    Friend WithEvents 合約編號_tb As TextBox
    Friend WithEvents 甲方_lb As Label
    Friend WithEvents 合約編號1_cb As ComboBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents 搜尋_lb As Label
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents 追加减_lb As Label
    Friend WithEvents 原合约金额_lb As Label
    Friend WithEvents 總金額_lb As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 其他內容_lb As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents 其他內容_tb As TextBox

    ''' <summary>
    ''' ReadOnly fixes only the reference; tables can still be added to or cleared from this
    ''' DataSet.
    ''' </summary>
    Private ReadOnly ds8 As New DataSet
    Dim 放大 As Boolean '視窗狀態
    Dim ESTR As String '字串_EXEL檔案名稱
    ''' <summary>
    ''' Starts at 0 until a row count is stored.
    ''' </summary>
    Dim EDR As Integer = 0 'EXEL最後一行
    ''' <summary>
    ''' The Excel objects are fields, so they outlive a single call, and they stay Nothing until
    ''' assigned.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private xlBook As Microsoft.Office.Interop.Excel.Workbook
    Private xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Bound 7 gives eight slots, indices 0 to 7, each initially Nothing.
    ''' </summary>
    Private ReadOnly 對話框(7) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees MyBase.Dispose runs even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
