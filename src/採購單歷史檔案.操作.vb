' Drives a purchase-order history form with two grids, 已核准_dgv and 已作廢_dgv, refreshed by Set_清單1
' and Set_清單2. Clicking a row in either grid fills the header fields, looks up the supplier, shows
' signature images and rebuilds the detail list with Set_清單. Most lookups follow one sequence: set
' PA1, call a SQL_ routine, read through dr, then close conn, and that order has to be kept.
' Detail rows feed a running total and a selection sum. The print button copies the header, the
' 明細1_dgv rows and the totals into a new Excel workbook and then protects the sheet.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.IO
Imports CefSharp.WinForms
Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(208) = False
    End Sub


    ''' <summary>
    ''' Rebuilds the two grids only; the detail list built by Set_清單 is not refreshed here.
    ''' </summary>
    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_清單1()
        Set_清單2()
    End Sub

    ''' <summary>
    ''' 介面 is set to this form's key before 語言轉換讀取 runs, and all three lists are rebuilt afterwards
    ''' so they are filled again once the read is done.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H208"
        語言轉換讀取()
        Set_清單1()

        Set_清單2()

        Set_清單()
    End Sub
    ''' <summary>
    ''' Any mouse movement over the form restarts the idle count: timeNow goes back to 0, and
    ''' turning Timer1 off and on again restarts its interval from the beginning.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Key presses reset the idle count the same way mouse movement does.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows in the status bar the sum of the selected cells when the selection starts in column 8.
    ''' 已超出 latches once a selection's first cell is outside column 8, and it keeps the shown total
    ''' at 0 until the selection shrinks back to a single cell.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        If 明細_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked; every other selected cell is
            ' summed whatever its column.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 8 Then
                If Not 已超出 Then
                    Dim total As Double = 0
                    '〈3〉統計
                    For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1 Step 1
                        Dim a = ""
                        Dim c As String = Convert.ToString(明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value)
                        Dim b = Len(c)
                        ' Strips thousands separators: the first character is always kept, later
                        ' commas are dropped, and Val reads the leading number, so "12,500"
                        ' becomes "12500" and adds 12500.
                        For j As Integer = 1 To b Step 1
                            If j = 1 Then
                                a = Microsoft.VisualBasic.Left(c, j)
                            Else
                                If Mid(c, j, 1) <> "," Then
                                    a = a + Mid(c, j, 1)
                                End If
                            End If
                        Next
                        total = total + Val(a)
                    Next
                    ' #,##0 rounds the sum to whole units, so cells holding 1,200.40 and 300 show
                    ' "Total : 1,500".
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format((total), "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format((0), "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format((0), "#,##0")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs on CellEnter, so each time a cell gets focus, every row's 表頭(27) is recomputed as
    ''' 表頭(26) × 表頭(15) and the total box is rebuilt. The text box holds the running sum as plain
    ''' digits, and only the final Format adds separators: rows of 1500 × 2 and 200 × 3 give 3000
    ''' and 600, shown as "3,600".
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellEnter
        總金額_tb.Text = "0"
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1 Step 1
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(i).Cells(表頭(27)).Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")

    End Sub
    ''' <summary>
    ''' Loads the picture for the clicked row by setting PA1 and PA2 before the query; header clicks
    ''' (row -1) do nothing.
    ''' </summary>
    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            PA1 = 明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value
            PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
            SQL_物料圖庫_圖檔讀取()
            ' Each returned row replaces the image, so the last one is shown; with no rows the
            ' previous picture stays.
            Do While dr.Read = True
                Dim picby() As Byte = {}
                picby = DirectCast(dr("圖檔"), Byte())
                Dim picms As New System.IO.MemoryStream(picby)
                物料圖檔_pb.Image = System.Drawing.Image.FromStream(picms)
            Loop
            conn.Close()
            物料圖檔_pb.SizeMode = PictureBoxSizeMode.Zoom

        End If
    End Sub

    ''' <summary>
    ''' Fills the header from the clicked row using fixed column positions and named columns, then
    ''' loads the supplier, the signatures, the detail list and the QR images. The column order of
    ''' 已核准_dgv must match these indexes.
    ''' </summary>
    Private Sub 已核准_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        If e.RowIndex = -1 Then

        Else

            採購單號_tb.Text = 已核准_dgv(0, e.RowIndex).Value.ToString
            折扣比_tb.Text = 已核准_dgv(13, e.RowIndex).Value.ToString
            稅金計算_ch.Checked = 已核准_dgv(14, e.RowIndex).Value
            稅金比_tb.Text = 已核准_dgv(15, e.RowIndex).Value.ToString
            核對員_tb.Text = 已核准_dgv(4, e.RowIndex).Value.ToString
            核對日期_tb.Text = 已核准_dgv(5, e.RowIndex).Value.ToString
            詢價員_tb.Text = 已核准_dgv(6, e.RowIndex).Value.ToString
            尋價日期_tb.Text = 已核准_dgv(7, e.RowIndex).Value.ToString
            驗證碼1_tb.Text = 已核准_dgv(11, e.RowIndex).Value.ToString
            審核日期1_tb.Text = 已核准_dgv("一級核准核准日期", e.RowIndex).Value.ToString
            審核日期2_tb.Text = 已核准_dgv("核准日期", e.RowIndex).Value.ToString
            採購人員_tb.Text = 已核准_dgv("採購員", e.RowIndex).Value.ToString
            採購日期_tb.Text = 已核准_dgv("採購日期", e.RowIndex).Value.ToString
            ' The order-number prefix picks the company; any other prefix leaves 選擇公司_cb as it
            ' was.
            If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
                選擇公司_cb.Text = "NORTHWIND MANUFAKTUR"
            ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "PGS" Then
                選擇公司_cb.Text = "SOUTHRIDGE KONSTRUKSI"
            End If

            供應商編碼_tb.Text = 已核准_dgv(1, e.RowIndex).Value.ToString
            conn.Close()
            PA1 = 供應商編碼_tb.Text
            SQL_建築物料採購單生成_供應商資料一()
            ' If the returned name matches an item of 廠商_cb, setting Text selects it and
            ' 廠商_cb_SelectedIndexChanged runs, which fills the address, phone, mail and fax
            ' fields.
            If dr.Read = True Then
                廠商_cb.Text = dr("公司名")
                conn.Close()
            End If
            conn.Close()

            驗證碼_tb.Text = 已核准_dgv(11, e.RowIndex).Value.ToString
            圖片編碼_tb.Text = 已核准_dgv(10, e.RowIndex).Value.ToString
            使用地點_tb.Text = 已核准_dgv(3, e.RowIndex).Value.ToString
            需求日期_dtp.Value = 已核准_dgv(2, e.RowIndex).Value

            ' 圖片編碼_tb received column 10 above, and its TextChanged handler loads 簽名檔2 on its own.
            ' The first-level signature is loaded here from 一級核准簽名檔編號 and cleared first, so a code
            ' with no match leaves it empty.
            PA1 = 已核准_dgv("一級核准簽名檔編號", e.RowIndex).Value.ToString
            SQL_主管簽名檔管理_圖片流水號()
            簽名檔1_pb.Image = Nothing
            Do While dr.Read = True
                Dim picby() As Byte = {}
                picby = DirectCast(dr("簽名檔圖片"), Byte())
                Dim picms As New System.IO.MemoryStream(picby)
                簽名檔1_pb.Image = System.Drawing.Image.FromStream(picms)
            Loop
            conn.Close()
            簽名檔1_pb.SizeMode = PictureBoxSizeMode.Zoom
            Set_清單()
            QRCode_pb.Image = Nothing
            QRCode2_pb.Image = Nothing
            ' Each QR box gets a new blank bitmap the size of its picture box, and both codes are
            ' drawn from 驗證碼1_tb with different size arguments; the Graphics objects are disposed
            ' once drawing is done.
            QRCode_pb.Image = New Bitmap(QRCode_pb.Width, QRCode_pb.Height)
            QRCode2_pb.Image = New Bitmap(QRCode2_pb.Width, QRCode2_pb.Height)
            Dim g_m As Graphics = Graphics.FromImage(QRCode_pb.Image)
            Dim g_m2 As Graphics = Graphics.FromImage(QRCode2_pb.Image)
            QRCODE.Type = DotNetBarcode.Types.QRCode
            QRCODE.QRQuitZone = 0
            QRCODE.QRWriteBar(驗證碼1_tb.Text, 0, 0, 14, g_m)
            QRCODE.Type = DotNetBarcode.Types.QRCode
            QRCODE.QRQuitZone = 0
            QRCODE.QRWriteBar(驗證碼1_tb.Text, 1, 1, 4, g_m2)
            g_m.Dispose()
            g_m2.Dispose()
            QRCode_pb.SizeMode = PictureBoxSizeMode.Zoom
            QRCode2_pb.SizeMode = PictureBoxSizeMode.Zoom

        End If

    End Sub

    ''' <summary>
    ''' Same fill as the approved grid, but without approval dates, purchaser, 驗證碼1 or QR codes, so
    ''' those fields keep the values from the previously clicked order; 簽名檔1 is cleared instead of
    ''' loaded.
    ''' </summary>
    Private Sub 已作廢_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已作廢_dgv.CellClick
        If e.RowIndex = -1 Then

        Else

            採購單號_tb.Text = 已作廢_dgv(0, e.RowIndex).Value.ToString
            折扣比_tb.Text = 已作廢_dgv(13, e.RowIndex).Value.ToString
            稅金計算_ch.Checked = 已作廢_dgv(14, e.RowIndex).Value
            稅金比_tb.Text = 已作廢_dgv(15, e.RowIndex).Value.ToString
            核對員_tb.Text = 已作廢_dgv(4, e.RowIndex).Value.ToString
            核對日期_tb.Text = 已作廢_dgv(5, e.RowIndex).Value.ToString
            詢價員_tb.Text = 已作廢_dgv(6, e.RowIndex).Value.ToString
            尋價日期_tb.Text = 已作廢_dgv(7, e.RowIndex).Value.ToString

            If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
                選擇公司_cb.Text = "NORTHWIND MANUFAKTUR"
            ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "PGS" Then
                選擇公司_cb.Text = "SOUTHRIDGE KONSTRUKSI"
            End If

            簽名檔1_pb.Image = Nothing

            供應商編碼_tb.Text = 已作廢_dgv(1, e.RowIndex).Value.ToString
            conn.Close()
            PA1 = 供應商編碼_tb.Text
            SQL_建築物料採購單生成_供應商資料一()
            If dr.Read = True Then
                廠商_cb.Text = dr("公司名")
                conn.Close()
            End If
            conn.Close()

            驗證碼_tb.Text = 已作廢_dgv(11, e.RowIndex).Value.ToString
            圖片編碼_tb.Text = 已作廢_dgv(10, e.RowIndex).Value.ToString
            使用地點_tb.Text = 已作廢_dgv(3, e.RowIndex).Value.ToString
            需求日期_dtp.Value = 已作廢_dgv(2, e.RowIndex).Value


            Set_清單()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the supplier by the displayed company name; if no row comes back, the contact
    ''' fields keep their old values.
    ''' </summary>
    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        PA1 = 廠商_cb.Text
        SQL_建築物料採購單生成_供應商資料二()
        If dr.Read = True Then
            供應商編碼_tb.Text = dr("流水碼")
            地址_tb.Text = dr("公司地址")
            電話_tb.Text = dr("公司電話1")
            郵件_tb.Text = dr("聯繫人1郵箱")
            傳真_tb.Text = dr("公司傳真1")
        End If
        conn.Close()

    End Sub

    ''' <summary>
    ''' Runs whenever 圖片編碼_tb changes, including when a grid click writes column 10; 簽名檔2 is cleared
    ''' first so an unknown code shows no image.
    ''' </summary>
    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged

        PA1 = 圖片編碼_tb.Text
        SQL_主管簽名檔管理_圖片流水號()
        簽名檔2_pb.Image = Nothing
        Do While dr.Read = True
            Dim picby() As Byte = {}
            picby = DirectCast(dr("簽名檔圖片"), Byte())
            Dim picms As New System.IO.MemoryStream(picby)
            簽名檔2_pb.Image = System.Drawing.Image.FromStream(picms)
        Loop
        conn.Close()
        簽名檔2_pb.SizeMode = PictureBoxSizeMode.Zoom

    End Sub


    ''' <summary>
    ''' The three spacing boxes act as one choice: a click checks its own box, unchecks the other
    ''' two, saves the choice through MyModule1 and rebuilds the list with the new spacing.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True
        中間距1_ch.Checked = False
        大間距1_ch.Checked = False

        MyModule1.間距設定存檔_1()
        Set_清單()
    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False

        MyModule1.間距設定存檔_2()
        Set_清單()
    End Sub
    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False
        中間距1_ch.Checked = False
        大間距1_ch.Checked = True

        MyModule1.間距設定存檔_3()
        Set_清單()
    End Sub
    Private Sub 物料圖檔_pb_Click(sender As Object, e As EventArgs) Handles 物料圖檔_pb.Click
        If Not IsNothing(物料圖檔_pb.Image) Then
            圖片傳遞 = 物料圖檔_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Either branch leaves the box as the click set it; the list is rebuilt so it follows the new
    ''' state.
    ''' </summary>
    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked Then
            詳細資料2_ch.Checked = True

        Else
            詳細資料2_ch.Checked = False


        End If
        Set_清單()
    End Sub

    ''' <summary>
    ''' Only the first print of an order records the purchaser: when 採購人員_tb is empty,
    ''' SQL_物料採購單_首次列印 runs and the box gets the current user and DateString, the current date as
    ''' mm-dd-yyyy.
    ''' </summary>
    Private Sub 確認列印_bt_Click_1(sender As Object, e As EventArgs) Handles 確認列印_bt.Click

        If 採購人員_tb.Text = "" Then
            SQL_物料採購單_首次列印()
            採購人員_tb.Text = gUserName
            採購日期_tb.Text = DateString
        End If
        ''--------------------------------------------------開始EXCEL連結及設定
        xlApp = New Microsoft.Office.Interop.Excel.Application
        ' A new Excel instance and workbook are created on every print, and NewMethod adds a fresh
        ' sheet that receives all the output.
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()

        ''----------------------------------------------EXCEL內開啥薛西皲表
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()

        ''---------------------------------------------將EXCEL寶顯示出來

        xlApp.Visible = True

        ''------------------------------------------------將EXCEL視窗全螢幕        
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        ''----------------------------------------填入標題  
        xlSheet.Cells(2, 1) = 選擇公司_cb.Text
        ' Rows 2 to 9 hold the company, title and supplier contact lines, row 10 holds the column
        ' headings, and the order number, required date and location go in columns 5 and 7 of rows
        ' 7 to 9.
        xlSheet.Cells(3, 1) = "PURCHASE ORDER"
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
        ''---------------------------------------寫入明細


        Dim a As Double = 0
        ' Detail rows start at sheet row 11, one per row of 明細1_dgv. With three rows they fill
        ' rows 11 to 13, N1 ends at 13, TOTAL lands on row 15, DISC on 16, PPN on 17, GRAND TOTAL
        ' on 18, the signature titles on 19, the names on 21 and the dates on 22.
        N1 = 10

        For i As Integer = 0 To 明細1_dgv.Rows.Count - 1 Step 1
            xlSheet.Cells(i + 11, 1) = 明細1_dgv.Rows(i).Cells(表頭(11)).Value
            xlSheet.Cells(i + 11, 2) = 明細1_dgv.Rows(i).Cells(表頭(12)).Value
            xlSheet.Cells(i + 11, 3) = 明細1_dgv.Rows(i).Cells(表頭(13)).Value
            xlSheet.Cells(i + 11, 4) = 明細1_dgv.Rows(i).Cells(表頭(14)).Value
            xlSheet.Cells(i + 11, 5) = 明細1_dgv.Rows(i).Cells(表頭(16)).Value
            xlSheet.Cells(i + 11, 6) = 明細1_dgv.Rows(i).Cells(表頭(15)).Value
            xlSheet.Cells(i + 11, 7) = 明細1_dgv.Rows(i).Cells(表頭(26)).Value


            xlSheet.Cells(i + 11, 8) = 明細1_dgv.Rows(i).Cells(表頭(27)).Value
            ' a is a Double, so each line total is added with its decimals kept.
            a += 明細1_dgv.Rows(i).Cells(表頭(27)).Value

            ' N1 ends as the last detail row, and the totals block starts two rows below it. With
            ' no detail rows N1 stays at the header row 10, so the totals go below the header.
            N1 = i + 11

        Next


        ' TOTAL is the sum over 明細1_dgv, while GRAND TOTAL comes from 總金額_tb, which the CellEnter
        ' handler builds from 明細_dgv; the discount and tax amounts are copied as the text in their
        ' boxes.
        xlSheet.Cells(N1 + 2, 7) = "TOTAL :"
        xlSheet.Cells(N1 + 2, 8) = a

        xlSheet.Cells(N1 + 3, 7) = "DISC " & 折扣比_tb.Text & "% :"
        xlSheet.Cells(N1 + 3, 8) = 折扣金額_tb.Text

        xlSheet.Cells(N1 + 4, 7) = "PPN " & 稅金比_tb.Text & "% :"
        xlSheet.Cells(N1 + 4, 8) = 稅金金額_tb.Text

        xlSheet.Cells(N1 + 5, 7) = "GRAND TOTAL :"
        xlSheet.Cells(N1 + 5, 8) = 總金額_tb.Text

        ' Signature block: titles on N1+6, names on N1+8 and dates on N1+9, in columns 1, 3, 4, 6
        ' and 8; columns 3 and 4 get a date but no name.
        xlSheet.Cells(N1 + 6, 1) = "Bagian Pembelian Barang"
        xlSheet.Cells(N1 + 8, 1) = 採購人員_tb.Text
        xlSheet.Cells(N1 + 9, 1) = 採購日期_tb.Text

        xlSheet.Cells(N1 + 6, 3) = "Direktur Utama"
        xlSheet.Cells(N1 + 9, 3) = 審核日期2_tb.Text

        xlSheet.Cells(N1 + 6, 4) = "Bagian Pemeriksa"
        xlSheet.Cells(N1 + 9, 4) = 審核日期1_tb.Text

        xlSheet.Cells(N1 + 6, 6) = "Bagian Pengisian Harga"
        xlSheet.Cells(N1 + 8, 6) = 詢價員_tb.Text
        xlSheet.Cells(N1 + 9, 6) = 尋價日期_tb.Text

        xlSheet.Cells(N1 + 6, 8) = "Asisten Proyek"
        xlSheet.Cells(N1 + 8, 8) = 核對員_tb.Text
        xlSheet.Cells(N1 + 9, 8) = 核對日期_tb.Text


        ' Called only after every cell is written, each with the same application and sheet.
        AA(xlApp, xlSheet)
        DD(xlApp, xlSheet)
        EE(xlApp, xlSheet)
        CC(xlApp, xlSheet)

        xlSheet.PageSetup.PrintArea = "" ''列印範圍
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' Excel is minimized before the sheet is protected and the message 對話框(0) is shown.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        xlSheet.Cells.Select()
        ' Protecting contents, drawing objects and scenarios blocks edits to the generated order
        ' while it can still be viewed.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True,
                                  Password:="SHEET_PASSWORD")
        xlApp.ActiveSheet.EnableSelection = 1
        MsgBox(對話框(0))

    End Sub

    ''' <summary>
    ''' Worksheets.Add inserts a new sheet before the active one and returns it, and that result is
    ''' passed back as the worksheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Microsoft.Office.Interop.Excel.Workbook) As Microsoft.Office.Interop.Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function


End Class
