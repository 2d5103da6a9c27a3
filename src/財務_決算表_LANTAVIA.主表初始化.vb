' Resets the main grid before a fresh load by unbinding it, clearing ds2 and fixing header and row
' sizing, then calls ConnOpen.
Imports Microsoft.VisualBasic.ApplicationServices
Imports CefSharp.WinForms
Imports DotNetBarcode.Barcode

Imports System.Management
Imports System.Data.SqlClient
Imports CefSharp


Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

#Region "所有用到的變數"
    Private Sub Set_DGV2開始()
        主表_dgv.DataSource = Nothing
        ' The grid is unbound first, so it no longer shows ds2 while ds2 is emptied.
        ds2.Clear()
        主表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表_dgv.ColumnHeadersHeight = 50
        主表_dgv.AllowUserToAddRows = False '最後是否加一列
        主表_dgv.RowTemplate.Height = DD
        ConnOpen()
    End Sub
#End Region

End Class
