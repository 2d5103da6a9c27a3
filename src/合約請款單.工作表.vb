' Adds one blank worksheet to a given Excel workbook and returns it.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Windows.Controls
Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports CefSharp

Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

#Region "商品自檢表格"

    Private Shared Function NewMethod(xlBook As Microsoft.Office.Interop.Excel.Workbook) As Microsoft.Office.Interop.Excel.Worksheet
        ' Passing Missing.Value for Before, After, Count and Type keeps Excel's defaults: one
        ' ordinary worksheet, placed before the active sheet.
        Return xlBook.Worksheets.Add(System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value)
    End Function

#End Region


End Class
