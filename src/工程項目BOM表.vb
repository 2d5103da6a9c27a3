' A Windows Forms dialog's designer-side partial class, declaring its input controls, grids,
' search button, checkboxes and tab control, plus form-level state fields. The constructor builds
' the layout through InitializeComponent, and Dispose releases the component container before base
' disposal.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Management
Imports CefSharp
Imports CefSharp.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base Form disposal runs even if disposing the container throws.
        Try
            ' Managed components are released only on explicit disposal, not from the finalizer
            ' path, and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Y_2_tb As TextBox
    Friend WithEvents Y_3_tb As TextBox
    Friend WithEvents 群組編碼_cb As ComboBox
    Friend WithEvents X_2_tb As TextBox
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents X_3_tb As TextBox
    Friend WithEvents 範例文本_dgv As DataGridView
    Friend WithEvents 群組碼_tb As TextBox
    Friend WithEvents 料號_lb As Label
    Friend WithEvents 群組編碼_lb As Label
    Friend WithEvents 料號1_tb As TextBox
    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 小間距_ch As CheckBox
    Friend WithEvents 中間距_ch As CheckBox
    Friend WithEvents 空間1 As Panel
    Friend WithEvents TabControl1 As TabControl

    ''' <summary>
    ''' Created once per form instance by the field initializer.
    ''' </summary>
    Dim ds4 As DataSet = New DataSet '建立一個DATASET

    Dim KKK2 As String
    Dim 物料規格 As String
    Dim ESTR As String
    Dim 目前選擇 As String
    Dim 條件選擇 As String
    Dim 啟動運算 As Boolean

    Dim 已超出 As Boolean
    Dim 放大 As Boolean
    Dim 不再動作1 As Boolean

    Dim EDR As Integer
    Dim 頁數 As Integer
    Dim DGVX As Integer

    Dim NUM1 As Integer

    ''' <summary>
    ''' Field initializers such as ds4 run before this body, so they are ready when
    ''' InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
