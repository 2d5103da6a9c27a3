' Holds the form's shared fields and its designer control fields, and on disposal releases the
' component container before the base Form disposes itself.
Imports System.Data.OleDb
Imports CefSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    Private ReadOnly ds8 As New DataSet
    Dim 新項次 As String
    Dim NUM1 As Integer
    Dim NUM2 As Integer
    Dim KKK2 As String
    Dim 物料規格 As String
    ''' <summary>
    ''' VB array bounds are inclusive, so 對話框(26) holds 27 strings, indexes 0 through 26; ReadOnly
    ''' fixes only the array reference, not its elements.
    ''' </summary>
    Private ReadOnly 對話框(26) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures MyBase.Dispose runs even if disposing the components throws.
        Try
            ' components is only disposed on an explicit Dispose call, not during finalization,
            ' and the Nothing check covers a form with no container-owned components.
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
    ''' WithEvents lets Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents 物料規格_dgv As DataGridView
    Friend WithEvents 庫存量_lb As Label
    Friend WithEvents 最大庫存量_lb As Label
    Friend WithEvents 可申請_lb As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents 未審核_rb As RadioButton
    Friend WithEvents 已審核_lb As Label
    Friend WithEvents 請購明細_dgv As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 未核准_dgv As DataGridView
    Friend WithEvents 作廢清單_dgv As DataGridView
    Friend WithEvents Label12 As Label
    Friend WithEvents 未審核_lb As Label
    Friend WithEvents 已作廢_lb As Label
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents 已核准_dgv As DataGridView
    Friend WithEvents Label35 As Label
    Friend WithEvents 閃燈_lb As Label
    Friend WithEvents 詳細資料2_ch As CheckBox
End Class
