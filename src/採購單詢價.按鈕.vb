' Button and click handlers for the 採購單詢價 form, which move grid rows into the database and export
' an order sheet to Excel. Each database step copies cell values from 請購_dgv or 明細_dgv into shared
' fields (PA, PA1–PA15, NU1), calls one or two SQL_ routines and then closes conn. After writes,
' the 請購單, 清單2 and 採購單 lists are reloaded so the grids match the stored data. Row loops call
' MyMoule.進度條 with 資料數 set to the row count, then zero the progress bar and 最終數 when they finish.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only if at least one 請購_dgv row has its 表頭(44) cell true; otherwise it shows 對話框(0).
    ''' With no order number, or when the user cancels, it goes to 新增採購單_ instead of writing rows.
    ''' </summary>
    Private Sub 生成採購單_bt_Click(sender As Object, e As EventArgs) Handles 生成採購單_bt.Click
        Dim N1 As Boolean = False
        ' Exits at the first checked row; this pass only decides whether there is anything to
        ' process.
        For i = 0 To 請購_dgv.Rows.Count - 1
            If 請購_dgv.Rows(i).Cells(表頭(44)).Value = True Then
                N1 = True
                Exit For
            End If
        Next
        If N1 Then
            If 採購單號_tb.Text <> "" Then
                Dim M = MsgBox(對話框(17), MsgBoxStyle.OkCancel)
                If M = MsgBoxResult.Ok Then
                    Set_日期格式轉換()
                    PA1 = 採購單號_tb.Text
                    For i = 0 To 請購_dgv.Rows.Count - 1
                        資料數 = 請購_dgv.Rows.Count
                        ' Called for every row, checked or not, so progress follows the full grid
                        ' rather than the selection.
                        MyMoule.進度條()
                        If 請購_dgv.Rows(i).Cells(表頭(44)).Value = True Then
                            ' PA9 holds the checked value here, while both delete paths set PA9 to
                            ' "0" before calling the same SQL_請購單明細表_轉採修改.
                            PA9 = 請購_dgv.Rows(i).Cells(表頭(44)).Value
                            PA2 = 請購_dgv.Rows(i).Cells(表頭(88)).Value
                            PA3 = 請購_dgv.Rows(i).Cells("項次").Value
                            PA4 = 請購_dgv.Rows(i).Cells(表頭(12)).Value
                            PA5 = 請購_dgv.Rows(i).Cells(表頭(13)).Value
                            PA6 = 請購_dgv.Rows(i).Cells(表頭(14)).Value
                            NU1 = 請購_dgv.Rows(i).Cells(表頭(15)).Value
                            PA8 = 請購_dgv.Rows(i).Cells(表頭(16)).Value
                            PA10 = "0"
                            PA11 = 請購_dgv.Rows(i).Cells(表頭(62)).Value
                            PA12 = 請購_dgv.Rows(i).Cells("群組原則").Value
                            PA13 = 請購_dgv.Rows(i).Cells(表頭(77)).Value
                            PA14 = 請購_dgv.Rows(i).Cells(表頭(134)).Value
                            PA15 = 請購_dgv.Rows(i).Cells(表頭(19)).Value

                            ' Both SQL calls run once per checked row, with PA1 holding the same
                            ' order number for every row; conn is closed after each row.
                            SQL_請購單明細表_轉採修改()
                            SQL_採購單明細表_新增()
                            conn.Close()
                        End If
                    Next
                    TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
                    最終數 = 0
                    MsgBox(對話框(1))

                    指定倉庫_cb_下拉表單資料載入()
                    Set_清單2()
                    Set_請購單清單()
                Else
                    新增採購單_()
                End If

            Else
                新增採購單_()
            End If
        Else

            MsgBox(對話框(0))
        End If

    End Sub

    ''' <summary>
    ''' Needs both 請購單號1_tb and 項次_tb filled, then a confirmation. If 明細_dgv has more than one row,
    ''' only that line is reset and deleted; otherwise the whole order goes through 刪除.
    ''' </summary>
    Private Sub 刪除請購單上點選資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_bt.Click
        If 請購單號1_tb.Text = "" Then
            MsgBox(對話框(3))
        Else
            If 項次_tb.Text = "" Then
                MsgBox(對話框(4))
            Else
                Dim M = MsgBox(對話框(5), MsgBoxStyle.OkCancel)
                If M = MsgBoxResult.Ok Then
                    If 明細_dgv.Rows.Count > 1 Then
                        PA2 = 請購單號1_tb.Text
                        PA3 = 項次_tb.Text
                        ' A value of "0" in PA9 is what this path and 刪除 pass to SQL_請購單明細表_轉採修改,
                        ' unlike the checked value used when generating.
                        PA9 = "0"
                        PA1 = 料號_tb.Text
                        PA = 採購單號_tb.Text
                        SQL_請購單明細表_轉採修改()
                        SQL_採購單詢價_採購明細刪除()
                        conn.Close()
                        Set_請購單清單()
                        Set_清單2()
                        Set_採購單清單()
                    Else
                        刪除()
                    End If

                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Writes every 明細_dgv row back with SQL_採購單明細表_修改, using the same order number in PA5. PA4
    ''' takes 表頭(88) here, whereas generation puts that column in PA2. Both the save button and the
    ''' print path call it.
    ''' </summary>
    Private Sub 存檔()
        Set_日期格式轉換()
        PA5 = 採購單號_tb.Text
        For i = 0 To 明細_dgv.Rows.Count - 1
            資料數 = 明細_dgv.Rows.Count
            MyMoule.進度條()
            PA6 = 明細_dgv.Rows(i).Cells(表頭(14)).Value
            PA7 = 明細_dgv.Rows(i).Cells(表頭(26)).Value
            PA8 = 明細_dgv.Rows(i).Cells(表頭(15)).Value
            PA9 = 明細_dgv.Rows(i).Cells(表頭(16)).Value
            PA10 = 明細_dgv.Rows(i).Cells("項次").Value
            PA4 = 明細_dgv.Rows(i).Cells(表頭(88)).Value
            SQL_採購單明細表_修改()
            conn.Close()
        Next
        Set_採購單清單()
        MsgBox(對話框(6))
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click

        存檔()

    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim M = MsgBox(對話框(5), MsgBoxStyle.OkCancel)
        If M = MsgBoxResult.Ok Then
            刪除()
        End If
    End Sub
    ''' <summary>
    ''' First sets each detail row's PA9 to "0" while 明細_dgv still holds the rows. Only then are the
    ''' control and detail records for the order number in PA deleted. The three lists are reloaded
    ''' last.
    ''' </summary>
    Private Sub 刪除()
        For i = 0 To 明細_dgv.Rows.Count - 1
            資料數 = 明細_dgv.Rows.Count
            MyMoule.進度條()
            PA2 = 明細_dgv.Rows(i).Cells(表頭(88)).Value
            PA3 = 明細_dgv.Rows(i).Cells("項次").Value
            PA9 = "0"
            SQL_請購單明細表_轉採修改()
            conn.Close()
        Next
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
        PA = 採購單號_tb.Text
        SQL_採購單詢價_控制刪除()
        SQL_採購單詢價_明細刪除()
        conn.Close()
        Set_請購單清單()
        Set_清單2()
        Set_採購單清單()
    End Sub


    ''' <summary>
    ''' Both radio buttons react to Click and rerun Set_單價, so switching between them rebuilds the
    ''' same view.
    ''' </summary>
    Private Sub 單價_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 單價_rb.Click
        Set_單價()
    End Sub

    Private Sub 日期_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 日期_rb.Click
        Set_單價()
    End Sub

    Private Sub 料號_bt_Click(sender As Object, e As EventArgs) Handles 料號_bt.Click
        ' Set_料號比價 runs before the empty check, so the comparison reloads even when 對話框(22) is
        ' then shown; with a part number, each click toggles 料號_dgv.
        Set_料號比價()
        If 料號1_tb.Text = "" Then
            MsgBox(對話框(22))
        Else
            If 料號_dgv.Visible = True Then
                料號_dgv.Visible = False
            Else
                料號_dgv.Visible = True
            End If
        End If

    End Sub

    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If
        ' Both lists are reloaded on each click so they reflect the new checkbox state.
        Set_請購單清單()
        Set_採購單清單()
    End Sub

    Private Sub 列印成詢價單_bt_Click(sender As Object, e As EventArgs) Handles 列印成詢價單_bt.Click

        Dim 價格 As Integer
        ' Sets each 明細_dgv row's 表頭(27) cell to 表頭(26) × 表頭(15), e.g. 2.5 × 4 = 10, and adds it to
        ' 價格. A total above zero saves the rows first; otherwise 對話框(13) is shown and nothing is
        ' exported.
        For i = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value
            價格 = Val(價格) + 明細_dgv.Rows(i).Cells(表頭(27)).Value
        Next
        If 價格 > 0 Then
            存檔()

            If 採購單號_tb.Text = "" Then
                MsgBox(對話框(2))
            Else


                ' Late binding starts a new Excel instance and opens a new workbook; NewMethod
                ' adds the sheet that every later cell write targets.
                xlApp = CreateObject("Excel.Application")
                xlBook = xlApp.Workbooks.Add
                xlApp.DisplayAlerts = True  '有提示訊息要不要顯示
                xlBook.Activate()
                xlSheet = NewMethod(xlBook)
                xlSheet.Activate()
                xlApp.Visible = True '要不要顯示
                xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
                ' The header block is fixed: the title is in column 1, rows 2–9, the order number
                ' is at (7,7) and the date from 需求日期_dtp is at (8,7).
                xlSheet.Cells(2, 1) = 選擇公司_cb.Text
                xlSheet.Cells(3, 1) = "MINTA PESANAN HARGA"
                xlSheet.Cells(5, 1) = "ORDER TO : "
                xlSheet.Cells(6, 1) = "ALAMAT   : "
                xlSheet.Cells(7, 1) = "Telp     : "
                xlSheet.Cells(8, 1) = "Fax      : "
                xlSheet.Cells(9, 1) = "Email    : "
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
                Dim A As Double = 0
                N1 = 10
                ' Sheet rows come from 明細1_dgv, not from 明細_dgv, whose totals were just
                ' recalculated; A adds up that grid's 表頭(27) cells.
                For j = 0 To 明細1_dgv.Rows.Count - 1
                    xlSheet.Cells(j + 11, 1) = 明細1_dgv.Rows(j).Cells(表頭(11)).Value
                    xlSheet.Cells(j + 11, 2) = 明細1_dgv.Rows(j).Cells(表頭(12)).Value
                    xlSheet.Cells(j + 11, 3) = 明細1_dgv.Rows(j).Cells(表頭(13)).Value
                    xlSheet.Cells(j + 11, 4) = 明細1_dgv.Rows(j).Cells(表頭(14)).Value
                    xlSheet.Cells(j + 11, 5) = 明細1_dgv.Rows(j).Cells(表頭(16)).Value
                    xlSheet.Cells(j + 11, 6) = 明細1_dgv.Rows(j).Cells(表頭(15)).Value
                    xlSheet.Cells(j + 11, 7) = 明細1_dgv.Rows(j).Cells(表頭(26)).Value
                    xlSheet.Cells(j + 11, 8) = 明細1_dgv.Rows(j).Cells(表頭(27)).Value
                    A = A + 明細1_dgv.Rows(j).Cells(表頭(27)).Value
                    ' Data starts at row 11, under the headers in row 10. For example, three rows
                    ' fill rows 11–13, N1 becomes 13, and TOTAL goes on row 15. With no rows, N1
                    ' stays at the header row 10.
                    N1 = j + 11
                Next

                ' The totals block sits one blank row below the last data row. Discount, tax and
                ' grand total are written empty, so only TOTAL carries a value.
                xlSheet.Cells(N1 + 2, 7) = "TOTAL :"
                xlSheet.Cells(N1 + 2, 8) = A
                xlSheet.Cells(N1 + 3, 7) = "DISC % :"
                xlSheet.Cells(N1 + 3, 8) = ""
                xlSheet.Cells(N1 + 4, 7) = "PPN % :"
                xlSheet.Cells(N1 + 4, 8) = ""
                xlSheet.Cells(N1 + 5, 7) = "GRAND TOTAL :"
                xlSheet.Cells(N1 + 5, 8) = ""

                ' Signature labels go on row N1+6; the 詢價員 name and 尋價日期 follow two and three rows
                ' below in column 6.
                xlSheet.Cells(N1 + 6, 1) = "Bagian Pembelian Barang"
                xlSheet.Cells(N1 + 6, 3) = "Direktur Utama"
                xlSheet.Cells(N1 + 6, 4) = "Bagian Pemeriksa"
                xlSheet.Cells(N1 + 6, 6) = "Bagian Pengisian Harga"
                xlSheet.Cells(N1 + 8, 6) = 詢價員_tb.Text
                xlSheet.Cells(N1 + 9, 6) = 尋價日期_tb.Text
                xlSheet.Cells(N1 + 6, 8) = "Asisten Proyek"

                xlSheet.Cells(N1 + 8, 8) = ""
                xlSheet.Cells(N1 + 9, 8) = ""

                Call AA(xlApp, xlSheet)

                xlSheet.PageSetup.PrintArea = ""
                xlApp.Cells.Select()
                xlSheet.Range("B1").Select()
                ' The window was maximized while building and is minimized before the sheet is
                ' locked.
                xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized

                xlSheet.Cells.Select()
                ' Locks the contents, drawing objects and scenarios of the active sheet, which is
                ' the one built above, before the completion message is shown.
                xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD_PLACEHOLDER")
                xlApp.ActiveSheet.EnableSelection = 1
                MsgBox(對話框(7))

            End If
        Else
            MsgBox(對話框(13))

        End If
    End Sub

    ''' <summary>
    ''' Adds a worksheet to the given workbook and returns it, so the caller writes into the new
    ''' sheet rather than an existing one.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function


End Class
