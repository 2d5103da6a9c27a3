Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form's disposal runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects such as the container may already be finalized and must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call has to run on both paths. Skipping it would leave the form's own
            ' resources unreleased.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 請購_dgv As DataGridView
    Friend WithEvents 詳細資料2_ch As CheckBox

    ''' <summary>
    ''' 設置ds8為 採購單詢價的DataSet變數
    ''' </summary>
    ReadOnly ds8 As New DataSet
    ''' <summary>
    ''' 設置xlApp為EXCEL
    ''' </summary>
    Dim xlApp As Excel.Application
    ''' <summary>
    ''' 設置xlBook為EXCEL工作簿
    ''' </summary>
    Dim xlBook As Excel.Workbook
    ''' <summary>
    ''' 設置xlSheet為EXCEL工作表
    ''' </summary>
    Dim xlSheet As Excel.Worksheet
    ''' <summary>
    ''' 設置ds6為 採購單詢價的DataSet變數
    ''' </summary>
    ReadOnly ds6 As New DataSet
    ''' <summary>
    ''' 設置物料規格為 採購單詢價的String變數
    ''' </summary>
    Dim 物料規格 As String
    ''' <summary>
    ''' 設置對話框為 採購單詢價的String變數陣列，共有23個值
    ''' </summary>
    ReadOnly 對話框(22) As String
    ''' <summary>
    ''' 設置新項次為 採購單詢價的String變數
    ''' </summary>
    Dim 新項次 As String
    ''' <summary>
    ''' 設置NUM1為 採購單詢價的數字變數
    ''' </summary>
    Dim NUM1 As Integer
    ''' <summary>
    ''' 設置N1為 採購單詢價的數字變數
    ''' </summary>
    Dim N1 As Integer
    ''' <summary>
    ''' 設置yy為 採購單詢價的布林變數
    ''' </summary>
    Dim yy As Boolean
    ''' <summary>
    ''' 設置已超出為 採購單詢價的布林變數
    ''' </summary>
    Dim 已超出 As Boolean

    ''' <summary>
    ''' Code added here that uses the controls belongs after InitializeComponent, because the
    ''' designer setup runs in that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
