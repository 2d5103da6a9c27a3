' Partial Windows Forms form whose constructor runs InitializeComponent and whose Dispose releases
' the designer component container before base disposal; it also holds form-level fields such as a
' DataSet and Excel application, workbook and worksheet references.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ReadOnly ds8 As New DataSet
    Dim xlApp As Microsoft.Office.Interop.Excel.Application '建立EXCEL檔案
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim QQQ1 As String
    Dim QQQ2 As String
    Dim QQQ3 As String
    Dim 新項次 As String
    Dim 物料規格 As String
    Dim 採購選擇 As String
    ''' <summary>
    ''' VB's upper bound of 10 gives eleven elements, indices 0 through 10.
    ''' </summary>
    Dim 對話框(10) As String
    Dim NUM1 As Integer
    Dim NA1 As Integer
    Dim N1 As Integer
    Dim 可繪圖 As Boolean
    Dim 已超出 As Boolean
End Class
