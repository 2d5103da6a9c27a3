' Writes a price-request sheet into a new, visible Excel workbook using the fields and detail grid
' of the purchase-order form. Header fields go in the top rows. Grid lines go one per row from row
' 11, with a running sum of line totals. Summary and signature rows go below the last line, and
' the sheet is then protected. The routine shares the form-level xlApp, xlBook, xlSheet and N1
' fields, and it calls the helper AA before finishing.
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    Private Sub 列印成詢價單_bt_Click(sender As Object, e As EventArgs) Handles 列印成詢價單_bt.Click
        ' Without an order number the routine shows a message and returns before Excel is started.
        If 採購單號_tb.Text = "" Then
            MsgBox(對話框(2))
            Exit Sub
        End If

        ' Excel is created late-bound by its ProgID, so nothing here checks that Excel is
        ' installed.
        xlApp = CreateObject("Excel.Application", "")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        ' The new worksheet becomes the active sheet, which the protection step at the end relies
        ' on.
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = excel.XlWindowState.xlMaximized

        xlSheet.Cells(2, 1) = 選擇公司_cb.Text
        xlSheet.Cells(3, 1) = "MINTA PESANAN HARGA"
        xlSheet.Cells(5, 1) = "ORDER TO : " & 廠商_cb.Text
        xlSheet.Cells(6, 1) = "ALAMAT   : " & 地址_tb.Text
        xlSheet.Cells(7, 1) = "Telp     : " & 電話_tb.Text
        xlSheet.Cells(8, 1) = "Fax      : " & 傳真_tb.Text
        xlSheet.Cells(9, 1) = "Email    : " & 郵件_tb.Text

        xlSheet.Cells(10, 1) = "No."
        xlSheet.Cells(10, 2) = "Nama produk"
        xlSheet.Cells(10, 3) = "Spesifikasi"
        xlSheet.Cells(10, 4) = "Komentar"
        xlSheet.Cells(10, 5) = "SATUAN"
        xlSheet.Cells(10, 6) = "QTY"
        xlSheet.Cells(10, 7) = "UNIT PRICE"
        xlSheet.Cells(10, 8) = "TOTAL PRICE"
        xlSheet.Cells(7, 5) = "PO NOMOR         : "
        xlSheet.Cells(7, 7) = 採購單號_tb.Text
        xlSheet.Cells(8, 5) = "TGL/BLN/THN      : "
        xlSheet.Cells(8, 7) = 需求日期_dtp.Value
        xlSheet.Cells(9, 5) = "TEMPAT PEMAKAIAN : "
        xlSheet.Cells(9, 7) = 使用地點_tb.Text

        ' Double sum, so each line total is added with its decimals kept.
        Dim TOTAL2 As Double
        TOTAL2 = 0
        N1 = 10
        ' Grid row i goes to sheet row i + 11, directly under the header in row 10. Columns 5 and
        ' 6 take 表頭(16) and then 表頭(15), so they follow the header labels rather than the index
        ' order.
        For i = 0 To 明細_dgv.Rows.Count - 1
            xlSheet.Cells(i + 11, 1) = 明細_dgv.Rows(i).Cells(表頭(11)).Value
            xlSheet.Cells(i + 11, 2) = 明細_dgv.Rows(i).Cells(表頭(12)).Value
            xlSheet.Cells(i + 11, 3) = 明細_dgv.Rows(i).Cells(表頭(13)).Value
            xlSheet.Cells(i + 11, 4) = 明細_dgv.Rows(i).Cells(表頭(14)).Value
            xlSheet.Cells(i + 11, 5) = 明細_dgv.Rows(i).Cells(表頭(16)).Value
            xlSheet.Cells(i + 11, 6) = 明細_dgv.Rows(i).Cells(表頭(15)).Value
            xlSheet.Cells(i + 11, 7) = 明細_dgv.Rows(i).Cells(表頭(26)).Value
            xlSheet.Cells(i + 11, 8) = 明細_dgv.Rows(i).Cells(表頭(27)).Value
            TOTAL2 += 明細_dgv.Rows(i).Cells(表頭(27)).Value
            ' N1 starts at the header row 10 before the loop, so with an empty grid the totals
            ' are placed below the header.
            N1 = i + 11
        Next

        ' The summary starts two rows below the last line. For example, with 3 grid rows N1 is 13,
        ' TOTAL is in row 15, GRAND TOTAL in row 18, signature titles in row 19 and names and
        ' dates in rows 21 and 22.
        xlSheet.Cells(N1 + 2, 7) = "TOTAL :"
        xlSheet.Cells(N1 + 2, 8) = TOTAL2
        xlSheet.Cells(N1 + 3, 7) = "DISC " & 折扣比_tb.Text & "% :"
        ' Discount, tax and grand total are copied from the form's text boxes and are not
        ' recomputed from TOTAL2.
        xlSheet.Cells(N1 + 3, 8) = 折扣金額_tb.Text
        xlSheet.Cells(N1 + 4, 7) = "PPN " & 稅金比_tb.Text & "% :"
        xlSheet.Cells(N1 + 4, 8) = 稅金金額_tb.Text
        xlSheet.Cells(N1 + 5, 7) = "GRAND TOTAL :"
        xlSheet.Cells(N1 + 5, 8) = 總金額_tb.Text
        xlSheet.Cells(N1 + 6, 1) = "Bagian Pembelian Barang"
        xlSheet.Cells(N1 + 6, 3) = "Direktur Utama"
        xlSheet.Cells(N1 + 6, 4) = "Bagian Pemeriksa"
        xlSheet.Cells(N1 + 6, 6) = "Bagian Pengisian Harga"
        xlSheet.Cells(N1 + 8, 6) = 詢價員_tb.Text
        xlSheet.Cells(N1 + 9, 6) = 尋價日期_tb.Text
        xlSheet.Cells(N1 + 6, 8) = "Asisten Proyek"
        xlSheet.Cells(N1 + 8, 8) = 核對員_tb.Text
        xlSheet.Cells(N1 + 9, 8) = 核對日期_tb.Text

        AA(xlApp, xlSheet)
        xlSheet.PageSetup.PrintArea = ""

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = excel.XlWindowState.xlMinimized
        xlSheet.Cells.Select()
        ' Protect acts on ActiveSheet, which is the sheet filled above.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, _
        Scenarios:=True, Password:="SHEET_PASSWORD")
        ' 1 is xlUnlockedCells, so selection is limited to unlocked cells.
        xlApp.ActiveSheet.EnableSelection = 1

        MsgBox(對話框(3))
    End Sub

    ''' <summary>
    ''' Adds a worksheet to the given workbook and returns it.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As excel.Workbook) As excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

End Class
