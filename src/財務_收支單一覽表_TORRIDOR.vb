' Declares a Windows form's text boxes, labels and panel, its data set and Excel fields, a
' constructor that builds the controls, and a Dispose override that frees the component container
' before the base form cleans up.
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 財務_收支單一覽表_TORRIDOR
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 美金匯率_tb As TextBox
    Friend WithEvents 人民幣匯率_tb As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents 零4_tb As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents 支4_tb As TextBox
    Friend WithEvents 合4_tb As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents 出4_tb As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents 現4_tb As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' ReadOnly fixes only these references; each DataSet's tables and rows can still be filled or
    ''' cleared.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds2 As New DataSet
    Dim DTP As String
    Dim N1 As Integer
    Dim N2 As Integer
    Dim 匯率1 As Double
    Dim xlApp As Excel.Application ' Excel應用程序
    Dim xlBook As Excel.Workbook ' Excel工作簿
    Dim xlSheet As Excel.Worksheet ' Excel工作表
    Dim 已超出 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
