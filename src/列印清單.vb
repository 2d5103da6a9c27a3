Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' The list a screen asks to print: 列印(0) (set by 庫存管理) names the stock query kept in
''' 列印用SQL1. The rows are shown, and 列印_bt puts them on an Excel sheet for printing.
''' </summary>
Public Class 列印清單
    Private Sub 列印清單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If 列印(0) = False Then Exit Sub
        Dim ds As New DataSet
        ConnOpen()
        SQL1 = 列印用SQL1
        CmdSet_For_DGV()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        列印(0) = False
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        Dim xlApp As Excel.Application = CreateObject("Excel.Application")
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSheet As Excel.Worksheet = xlBook.Worksheets.Add
        For c = 0 To 清單_dgv.Columns.Count - 1
            xlSheet.Cells(1, c + 1) = 清單_dgv.Columns(c).HeaderText
            For r = 0 To 清單_dgv.Rows.Count - 1
                xlSheet.Cells(r + 2, c + 1) = 清單_dgv(c, r).Value.ToString
            Next
        Next
        xlApp.Visible = True
    End Sub
End Class
