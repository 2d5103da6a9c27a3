' Declares the designer half of a Windows Forms form, with a constructor, disposal of designer
' components and class-level fields for a DataSet, Excel interop objects and working values.
Imports System.Data.SqlClient
Imports System.Object
Imports Microsoft.Office.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Private ReadOnly ds8 As New DataSet
    ''' <summary>
    ''' Class-level, so these Excel references outlive any single method call.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim N1 As Integer
    Dim 新項次 As String
    ''' <summary>
    ''' Upper bound 8 gives nine slots, indexed 0 through 8.
    ''' </summary>
    Private ReadOnly 對話框(8) As String
End Class
