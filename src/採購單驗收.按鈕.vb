' Handles the events of the purchase-order acceptance form: picking a material row loads a spec
' grid, the warehouse and supplier combos fill text boxes, a signature image is loaded by serial
' number, a warehouse-entry order is opened, filled with checked rows and closed, and checked
' receipt rows are confirmed. Every database step fills shared values such as PA, PA1 to PA11, BL1
' or BL2, calls a SQL_ routine, reads the first row or every row through the shared dr reader, and
' then closes the shared conn before the next call. The entry-order buttons are enabled and
' disabled in turn, so an order must be opened before rows can be added, and it must be finished
' before another can be opened.
Imports System.Windows.Forms.DataVisualization.Charting

Imports TORRIDOR_ERP_SYS

Imports SQL_Module 'SQLCONN用的 Module
Imports System.Data.SqlClient
Imports Rectangle = System.Drawing.Rectangle
Imports System.IO


Partial Public Class 採購單驗收
    Inherits Form

    ''' <summary>
    ''' Looks up the spec library id KKK2 for the clicked material, reads the header row A1 to A8,
    ''' then fills 物料規格_dgv from the SQLB0x query that KKK2 names and resets every row's quantity. A
    ''' click on the header row (RowIndex -1) does nothing.
    ''' </summary>
    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' Column 1 is read by position while the next two are read by name, so reordering the
        ' grid's columns changes what PA holds.
        PA = 物料清單_dgv.Item(1, e.RowIndex).Value.ToString  '物料編號
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value  '群組碼
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value  '料號原則

        SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()
        ' Only the first row is used; if nothing is found, KKK2, PA3 and PA4 keep their values
        ' from the previous click.
        If dr.Read Then
            KKK2 = dr("規格庫編號")
            PA3 = dr("規格庫抬頭指定")
            PA4 = dr("群組碼")
        End If
        ' Closed after every read so the next shared SQL routine starts with the connection
        ' closed.
        conn.Close()

        SQL_跨介面共用.SQL_規格庫抬頭讀取()
        If dr.Read Then
            ' AAA1 to AAA8 are stored here but nothing else in this file reads them.
            AAA1 = dr("A1")
            AAA2 = dr("A2")
            AAA3 = dr("A3")
            AAA4 = dr("A4")
            AAA5 = dr("A5")
            AAA6 = dr("A6")
            AAA7 = dr("A7")
            AAA8 = dr("A8")
        End If
        conn.Close()

        ' Despite the name, dt is a DataSet, and the grid is bound to its first table.
        Dim dt As New DataSet
        物料規格_dgv.DataSource = Nothing
        dt.Clear()
        物料規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料規格_dgv.ColumnHeadersHeight = 25

        物料規格_dgv.AllowUserToAddRows = False
        物料規格_dgv.RowTemplate.Height = 20


        ' If KKK2 is none of SQLB03 to SQLB08, no query is prepared, and da.Fill below runs
        ' whatever adapter da already holds.
        If KKK2 = "SQLB03" Then
            SQL_跨介面共用.SQL_物料規格_SQLB03()
        ElseIf KKK2 = "SQLB04" Then
            SQL_跨介面共用.SQL_物料規格_SQLB04()
        ElseIf KKK2 = "SQLB05" Then
            SQL_跨介面共用.SQL_物料規格_SQLB05()
        ElseIf KKK2 = "SQLB06" Then
            SQL_跨介面共用.SQL_物料規格_SQLB06()
        ElseIf KKK2 = "SQLB07" Then
            SQL_跨介面共用.SQL_物料規格_SQLB07()
        ElseIf KKK2 = "SQLB08" Then
            SQL_跨介面共用.SQL_物料規格_SQLB08()
        End If
        da.Fill(dt)
        物料規格_dgv.DataSource = dt.Tables(0)
        conn.Close()


        料號_tb.Text = ""


        物料規格_dgv.Columns(0).Visible = (False)
        物料規格_dgv.Columns(1).Visible = (False)
        物料規格_dgv.Columns(3).Visible = (False)
        物料規格_dgv.Columns(2).Width = 17
        物料規格_dgv.Columns(12).Visible = (False)
        物料規格_dgv.Columns(13).Visible = (False)
        物料規格_dgv.Columns(14).Visible = (False)
        物料規格_dgv.Columns(15).Visible = (False)


        ' Each higher suffix shows one more column, from columns 4–6 for SQLB03 up to 4–11 for
        ' SQLB08. The fill weights always add up to 640 across the visible columns, for example
        ' 213+213+214, 4×160, 5×128, 6 columns totalling 640, 91 and 92 alternating over 7
        ' columns, and 8×80.
        If KKK2 = "SQLB03" Then
            物料規格_dgv.Columns(7).Visible = (False)
            物料規格_dgv.Columns(8).Visible = (False)
            物料規格_dgv.Columns(9).Visible = (False)
            物料規格_dgv.Columns(10).Visible = (False)
            物料規格_dgv.Columns(11).Visible = (False)
            物料規格_dgv.Columns(4).FillWeight = 213
            物料規格_dgv.Columns(5).FillWeight = 213
            物料規格_dgv.Columns(6).FillWeight = 214
        ElseIf KKK2 = "SQLB04" Then
            物料規格_dgv.Columns(7).Visible = (True)
            物料規格_dgv.Columns(8).Visible = (False)
            物料規格_dgv.Columns(9).Visible = (False)
            物料規格_dgv.Columns(10).Visible = (False)
            物料規格_dgv.Columns(11).Visible = (False)
            物料規格_dgv.Columns(4).FillWeight = 160
            物料規格_dgv.Columns(5).FillWeight = 160
            物料規格_dgv.Columns(6).FillWeight = 160
            物料規格_dgv.Columns(7).FillWeight = 160
        ElseIf KKK2 = "SQLB05" Then
            物料規格_dgv.Columns(7).Visible = (True)
            物料規格_dgv.Columns(8).Visible = (True)
            物料規格_dgv.Columns(9).Visible = (False)
            物料規格_dgv.Columns(10).Visible = (False)
            物料規格_dgv.Columns(11).Visible = (False)
            物料規格_dgv.Columns(4).FillWeight = 128
            物料規格_dgv.Columns(5).FillWeight = 128
            物料規格_dgv.Columns(6).FillWeight = 128
            物料規格_dgv.Columns(7).FillWeight = 128
            物料規格_dgv.Columns(8).FillWeight = 128
        ElseIf KKK2 = "SQLB06" Then
            物料規格_dgv.Columns(7).Visible = (True)
            物料規格_dgv.Columns(8).Visible = (True)
            物料規格_dgv.Columns(9).Visible = (True)
            物料規格_dgv.Columns(10).Visible = (False)
            物料規格_dgv.Columns(11).Visible = (False)
            物料規格_dgv.Columns(4).FillWeight = 106
            物料規格_dgv.Columns(5).FillWeight = 107
            物料規格_dgv.Columns(6).FillWeight = 106
            物料規格_dgv.Columns(7).FillWeight = 107
            物料規格_dgv.Columns(8).FillWeight = 106
            物料規格_dgv.Columns(9).FillWeight = 108

        ElseIf KKK2 = "SQLB07" Then
            物料規格_dgv.Columns(7).Visible = (True)
            物料規格_dgv.Columns(8).Visible = (True)
            物料規格_dgv.Columns(9).Visible = (True)
            物料規格_dgv.Columns(10).Visible = (True)
            物料規格_dgv.Columns(11).Visible = (False)
            物料規格_dgv.Columns(4).FillWeight = 91
            物料規格_dgv.Columns(5).FillWeight = 92
            物料規格_dgv.Columns(6).FillWeight = 91
            物料規格_dgv.Columns(7).FillWeight = 92
            物料規格_dgv.Columns(8).FillWeight = 91
            物料規格_dgv.Columns(9).FillWeight = 92
            物料規格_dgv.Columns(10).FillWeight = 91

        ElseIf KKK2 = "SQLB08" Then
            物料規格_dgv.Columns(7).Visible = (True)
            物料規格_dgv.Columns(8).Visible = (True)
            物料規格_dgv.Columns(9).Visible = (True)
            物料規格_dgv.Columns(10).Visible = (True)
            物料規格_dgv.Columns(11).Visible = (True)
            物料規格_dgv.Columns(4).FillWeight = 80
            物料規格_dgv.Columns(5).FillWeight = 80
            物料規格_dgv.Columns(6).FillWeight = 80
            物料規格_dgv.Columns(7).FillWeight = 80
            物料規格_dgv.Columns(8).FillWeight = 80
            物料規格_dgv.Columns(9).FillWeight = 80
            物料規格_dgv.Columns(10).FillWeight = 80
            物料規格_dgv.Columns(11).FillWeight = 80
        End If


        物料規格_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        ''设置所有
        物料規格_dgv.Columns(0).ReadOnly = True
        物料規格_dgv.Columns(1).ReadOnly = True
        物料規格_dgv.Columns(2).ReadOnly = True
        物料規格_dgv.Columns(3).ReadOnly = True
        物料規格_dgv.Columns(4).ReadOnly = True
        物料規格_dgv.Columns(5).ReadOnly = True
        物料規格_dgv.Columns(6).ReadOnly = True
        物料規格_dgv.Columns(7).ReadOnly = True
        物料規格_dgv.Columns(8).ReadOnly = True
        物料規格_dgv.Columns(9).ReadOnly = True
        物料規格_dgv.Columns(10).ReadOnly = True
        物料規格_dgv.Columns(11).ReadOnly = True

        ' Numbers the rows from 1 and sets each quantity to 0. Because the value was just set to
        ' 0, IsNumeric is true and Val is 0, so every row takes the last branch, which stores "0"
        ' and unchecks Pilih.
        For I = 0 To 物料規格_dgv.Rows.Count - 1
            物料規格_dgv.Rows(I).Cells("No").Value = I + 1
            '進入數量申請設定為 0
            物料規格_dgv.Rows(I).Cells("申請數 Terapkan").Value = CDbl(0)
            If IsNumeric(物料規格_dgv.Rows(I).Cells("申請數 Terapkan").Value) = False Then
                MessageBox.Show("欄位輸入必須為數值")
            ElseIf Val(物料規格_dgv.Rows(I).Cells("申請數 Terapkan").Value) > 0 Then
                物料規格_dgv.Rows(I).Cells("Pilih").Value = True
            ElseIf Val(物料規格_dgv.Rows(I).Cells("申請數 Terapkan").Value) <= 0 Then
                物料規格_dgv.Rows(I).Cells("申請數 Terapkan").Value = "0"
                物料規格_dgv.Rows(I).Cells("Pilih").Value = False
            End If
        Next
    End Sub




    ''' <summary>
    ''' Copies the clicked spec row's Nomor_Bagian into 料號_tb. The material-list click clears this
    ''' box, so it starts empty for each newly loaded list.
    ''' </summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
    End Sub

    ''' <summary>
    ''' The warehouse level and warehouse code shown here become PA5 and PA6 of each stock-detail
    ''' row that is added in 選定內容加入指定入庫申請單_bt_Click.
    ''' </summary>
    Private Sub 倉名_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 倉名_cb.SelectedIndexChanged
        PA6 = 倉名_cb.Text  ''【指定入庫單】指定倉儲下拉

        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉級_tb.Text = dr("倉級")
            倉名編號_tb.Text = dr("倉名編號")
        End If
        conn.Close()
    End Sub

    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        PA1 = 廠商_cb.Text
        SQL_跨介面共用.SQL_建築物料採購單生成_供應商資料二()
        ' If the supplier is not found, the address, phone, mail and fax boxes keep the previous
        ' supplier's values.
        If dr.Read Then
            供應商編碼_tb.Text = dr("流水碼")
            地址_tb.Text = dr("公司地址")
            電話_tb.Text = dr("公司電話1")
            郵件_tb.Text = dr("聯繫人1郵箱")
            傳真_tb.Text = dr("公司傳真1")
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs on every text change. The old picture is disposed first, so an unknown serial leaves
    ''' the box empty.
    ''' </summary>
    Private Sub 圖片編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 圖片編碼_tb.TextChanged
        PA1 = 圖片編碼_tb.Text
        SQL_跨介面共用.SQL_主管簽名檔管理_圖片流水號()
        If 簽名檔_pb.Image IsNot Nothing Then 簽名檔_pb.Image.Dispose()
        簽名檔_pb.Image = Nothing

        ' If several rows come back, each image replaces and disposes the one before it, so only
        ' the last row's image stays.
        While dr.Read()
            ' The empty array is only a placeholder; it is replaced at once by the column's bytes.
            Dim bit(-1) As Byte
            bit = dr("簽名檔圖片")
            ' The stream is not closed, because Image.FromStream needs its stream to stay open for
            ' as long as the image is used.
            Dim ms As New MemoryStream(bit)
            If 簽名檔_pb.Image IsNot Nothing Then 簽名檔_pb.Image.Dispose()
            簽名檔_pb.Image = Image.FromStream(ms)
        End While
        conn.Close()
        簽名檔_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' DTP1, the yyyyMMdd form, is the date segment in entry-order numbers of the form
    ''' WH-&lt;DTP1&gt;-nnn.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        '日期格式 年/月/日
        DTP = Format(Today(), "yyyy/MM/dd")
        '日期格式 年月日
        DTP1 = Format(Today(), "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Needs a warehouse to be chosen. Tries WH-&lt;date&gt;-001, -002 and so on, and keeps the
    ''' first number that the validation query does not find; for example, if -001 and -002 exist,
    ''' -003 is inserted.
    ''' </summary>
    Private Sub 開立指定入庫單_bt_Click(sender As Object, e As EventArgs) Handles 開立指定入庫單_bt.Click
        If 倉名_cb.Text = "" Then
            MsgBox(對話框(0))
            Exit Sub
        End If
        Set_日期格式轉換()

        '抓資料庫-之前轉入料號的數字後3(0~999)
        For I = 1 To 999
            ' Pads to three digits: 7 gives "007", 42 gives "042" and 123 stays "123".
            NUM1 = 0 + I
            If NUM1 < 10 Then
                指定入庫單號1_tb.Text = "WH-" & DTP1 & "-" & "00" & NUM1
            ElseIf NUM1 > 9 And NUM1 < 100 Then
                指定入庫單號1_tb.Text = "WH-" & DTP1 & "-" & "0" & NUM1
            ElseIf NUM1 > 99 Then
                指定入庫單號1_tb.Text = "WH-" & DTP1 & "-" & NUM1
            End If

            指定入庫單號_tb.Text = 指定入庫單號1_tb.Text


            PA1 = 指定入庫單號1_tb.Text
            SQL_跨介面共用.SQL_倉儲明細執行單號_執行單號驗證()
            If dr.Read Then
            Else
                I = 999
                conn.Close()
            End If
            conn.Close()
        Next

        ' Stores the chosen number, then locks the warehouse combo and request grid and enables
        ' the add and finish controls until the order is finished.
        SQL_跨介面共用.SQL_倉儲明細執行單號_新增()
        conn.Close()

        倉名_cb.Enabled = False
        入庫申請_dgv.Enabled = False
        指定入庫申請單建立完成_bt.Enabled = True
        指定入庫申請單建立完成_tsm.Enabled = True
        選定內容加入指定入庫申請單_bt.Enabled = True
        選定內容加入指定入庫申請單_tsm.Enabled = True
        開立指定入庫單_bt.Enabled = False
        開立指定入庫單_tsm.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the open entry order: reloads the warehouse combo, restores the button states, saves
    ''' every 入庫明細_dgv row's remark by its 資料流水號, then resets the progress bar and reloads list 1.
    ''' </summary>
    Private Sub 指定入庫申請單建立完成_bt_Click(sender As Object, e As EventArgs) Handles 指定入庫申請單建立完成_bt.Click
        倉名_cb_下拉表單資料載入()
        倉名_cb.Enabled = True
        入庫申請_dgv.Enabled = True
        指定入庫申請單建立完成_bt.Enabled = False
        指定入庫申請單建立完成_tsm.Enabled = False
        選定內容加入指定入庫申請單_bt.Enabled = False
        選定內容加入指定入庫申請單_tsm.Enabled = False
        開立指定入庫單_bt.Enabled = True
        開立指定入庫單_tsm.Enabled = True

        For I = 0 To 入庫明細_dgv.Rows.Count - 1
            資料數 = 入庫明細_dgv.Rows.Count
            ' 資料數 is set to the row count before each progress call, and both 最終數 and the progress
            ' bar are reset to 0 after the loop.
            Call MyMoule.進度條()

            ' If(表頭(14), "") falls back to an empty column name when that header entry is Nothing.
            PA10 = 入庫明細_dgv.Rows(I).Cells(If(表頭(14), "")).Value  '入庫備註
            PA11 = 入庫明細_dgv.Rows(I).Cells("資料流水號").Value  ''資料流水號
            SQL_跨介面共用.SQL_倉儲明細表_備註修改()
            conn.Close()
        Next
        MsgBox(對話框(1))
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

        Set_清單1()
        入庫明細_dgv.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' For each row ticked in the 表頭(44) column, skips parts that are already recorded under this
    ''' entry-order number; for the others it assigns a new stock-detail serial, inserts the row and
    ''' marks the purchase-order detail as applied for entry.
    ''' </summary>
    Private Sub 選定內容加入指定入庫申請單_bt_Click(sender As Object, e As EventArgs) Handles 選定內容加入指定入庫申請單_bt.Click
        存檔備註()

        Set_日期格式轉換()
        For I = 0 To 未入庫_dgv.Rows.Count - 1
            資料數 = 未入庫_dgv.Rows.Count
            Call MyMoule.進度條()

            If 未入庫_dgv.Rows(I).Cells(If(表頭(44), "")).Value = True Then
                PA1 = 指定入庫單號1_tb.Text
                PA2 = 未入庫_dgv.Rows(I).Cells("料號").Value  ''掃描的料號需要確定資料庫有資料
                SQL_跨介面共用.SQL_倉儲明細表_確認單據是否申請()
                If dr.Read Then   ''讀到資料代表已存在
                    conn.Close()
                Else         ''讀不到資料代表需要新增
                    SQL_跨介面共用.SQL_倉儲明細表_最後一筆資料()
                    If dr.Read Then  '已經新增過至少1筆
                        ' The last nine characters of the latest serial are parsed as the counter;
                        ' for example, WH000000123 gives 123, and the new row gets 124.
                        ' Double.Parse throws if those characters are not numeric.
                        EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("資料流水號").ToString, 9))
                    Else '新增的第一筆資料
                        ' An empty table starts the counter at 0, so the first serial is
                        ' WH000000001.
                        EDR = 0
                    End If
                    conn.Close()
                    EDR += 1

                    ' Pads the counter to nine digits after WH: 1 gives WH000000001, 124 gives
                    ' WH000000124, and values from 100000000 upward are appended without padding.
                    If EDR < 10 Then
                        ESTR = "WH00000000" & EDR
                    ElseIf EDR > 9 And EDR < 100 Then
                        ESTR = "WH0000000" & EDR
                    ElseIf EDR > 99 And EDR < 1000 Then
                        ESTR = "WH000000" & EDR
                    ElseIf EDR > 999 And EDR < 10000 Then
                        ESTR = "WH00000" & EDR
                    ElseIf EDR > 9999 And EDR < 100000 Then
                        ESTR = "WH0000" & EDR
                    ElseIf EDR > 99999 And EDR < 1000000 Then
                        ESTR = "WH000" & EDR
                    ElseIf EDR > 999999 And EDR < 10000000 Then
                        ESTR = "WH00" & EDR
                    ElseIf EDR > 9999999 And EDR < 100000000 Then
                        ESTR = "WH0" & EDR
                    ElseIf EDR > 99999999 Then
                        ESTR = "WH" & EDR
                    End If
                    PA3 = ESTR

                    PA4 = 指定入庫單號1_tb.Text  ''入庫單號1_tb
                    PA5 = 倉級_tb.Text
                    PA6 = 倉名編號_tb.Text
                    ' The quantity due, the remaining stock and the remark are read from the
                    ' columns named by 表頭(15), 表頭(18) and 表頭(14).
                    PA7 = 未入庫_dgv.Rows(I).Cells(If(表頭(15), "")).Value  ''應入料數量
                    PA8 = 未入庫_dgv.Rows(I).Cells(If(表頭(18), "")).Value  ''在庫剩餘
                    PA9 = 未入庫_dgv.Rows(I).Cells(If(表頭(14), "")).Value  '入庫備註

                    SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_倉儲明細表_新增()
                    conn.Close()

                    ''新增完後再更新請購單的已入庫和已發料
                    SQL_請採購系統管理.SQL_採購單明細表_已申請入庫修改()
                    ' Runs only after the stock-detail insert, and only for rows that were not
                    ' already recorded.
                    conn.Close()

                End If
            End If
        Next
        ' Both lists are refreshed once, after all rows are processed.
        Set_清單()
        '分別重新整理兩個清單
        Set_準備指定入庫清單()

        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub

    ''' <summary>
    ''' Nothing is written unless at least one row is ticked in the 表頭(25) column. When one is,
    ''' every row, ticked or not, is saved with its tick state as BL1, keyed by 請購單號 and 項次.
    ''' </summary>
    Private Sub 確定收貨_bt_Click(sender As Object, e As EventArgs) Handles 確定收貨_bt.Click
        Dim PK As Boolean
        '確認有沒有勾選
        For I = 0 To 明細_dgv.Rows.Count - 1
            If 明細_dgv.Rows(I).Cells(If(表頭(25), "")).Value = True Then
                PK = True
                Exit For
            End If
        Next
        If PK = True Then
            For I = 0 To 明細_dgv.Rows.Count - 1

                資料數 = 明細_dgv.Rows.Count
                Call MyMoule.進度條()

                BL1 = 明細_dgv.Rows(I).Cells(If(表頭(25), "")).Value
                PA1 = 明細_dgv.Rows(I).Cells("請購單號").Value
                PA2 = 明細_dgv.Rows(I).Cells("項次").Value
                SQL_請採購系統管理.SQL_採購單明細表_已收貨修改()
                conn.Close()

                ' Both operands read the same cell. TTYY becomes True when a row is ticked, and
                ' since PK guarantees a ticked row, it is True after the loop.
                If 明細_dgv.Rows(I).Cells(If(表頭(25), "")).Value = True And 明細_dgv(If(表頭(25), ""), I).Value = True Then
                    TTYY = True
                End If
            Next
            最終數 = 0
            TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
            ' The order-level received flag BL2 is written for the purchase-order number in
            ' 採購單號_tb.
            BL2 = TTYY
            PA3 = 採購單號_tb.Text
            SQL_請採購系統管理.SQL_請購單控制表_已收貨修改()
            conn.Close()
            ' Refreshes the approved and ready-for-entry lists, then reloads the supplier combo
            ' and clears the header boxes and the detail grid for the next order.
            Set_核准採購清單()
            Set_準備指定入庫清單()
            MsgBox(對話框(2))
            Call Sub廠商_cb_下拉表單資料載入()
            地址_tb.Text = ""
            電話_tb.Text = ""
            郵件_tb.Text = ""
            採購單號_tb.Text = ""
            使用地點_tb.Text = ""
            傳真_tb.Text = ""

            明細_dgv.DataSource = Nothing

        Else
            MsgBox("請勾選，已收貨欄位")
        End If
    End Sub

    ''' <summary>
    ''' The three spacing boxes work as a radio group. They are wired to Click rather than
    ''' CheckedChanged, so setting Checked in code does not fire the handlers again.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True   '1-----------------------------------------------------------
        中間距_ch.Checked = False  '2-----------------------------------------------------------
        大間距_ch.Checked = False  '3-----------------------------------------------------------

        ' Saves the chosen spacing, then reloads the three grids.
        SQL_Module.MyModule1.間距設定存檔_1()
        Set_核准採購明細()
        Set_準備指定入庫清單()
        Set_清單()
    End Sub

    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False  '1-----------------------------------------------------------
        中間距_ch.Checked = True   '2-----------------------------------------------------------
        大間距_ch.Checked = False  '3-----------------------------------------------------------

        SQL_Module.MyModule1.間距設定存檔_2()
        Set_核准採購明細()
        Set_準備指定入庫清單()
        Set_清單()
    End Sub

    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False  '1-----------------------------------------------------------
        中間距_ch.Checked = False  '2-----------------------------------------------------------
        大間距_ch.Checked = True   '3-----------------------------------------------------------

        SQL_Module.MyModule1.間距設定存檔_3()
        Set_核准採購明細()
        Set_準備指定入庫清單()
        Set_清單()
    End Sub
    ''' <summary>
    ''' Changing the group code reloads list 5.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        Set_清單5()
    End Sub

    ''' <summary>
    ''' Passes the image through the shared 圖片傳遞 to the zoom dialog, and only when an image is
    ''' shown.
    ''' </summary>
    Private Sub 物料圖檔_pb_Click(sender As Object, e As EventArgs) Handles 物料圖檔_pb.Click
        If IsNothing(物料圖檔_pb.Image) = False Then

            圖片傳遞 = 物料圖檔_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub
    Private Sub 物料圖檔1_pb_Click(sender As Object, e As EventArgs) Handles 物料圖檔1_pb.Click
        If IsNothing(物料圖檔1_pb.Image) = False Then

            圖片傳遞 = 物料圖檔1_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each tab has two menu items that do the same thing.
    ''' </summary>
    Private Sub 料來料驗收_tsm_Click(sender As Object, e As EventArgs) Handles 料來料驗收_tsm.Click
        TabControl1.SelectedTab = 建築物料來料驗收單_tp
    End Sub

    Private Sub 料來料驗收1_tsm_Click(sender As Object, e As EventArgs) Handles 料來料驗收1_tsm.Click
        TabControl1.SelectedTab = 建築物料來料驗收單_tp
    End Sub


    Private Sub 指定入庫申請_tsm_Click(sender As Object, e As EventArgs) Handles 指定入庫申請_tsm.Click
        TabControl1.SelectedTab = 物料驗收後指定入庫申請_tp
    End Sub

    Private Sub 指定入庫申請1_tsm_Click(sender As Object, e As EventArgs) Handles 指定入庫申請1_tsm.Click
        TabControl1.SelectedTab = 物料驗收後指定入庫申請_tp
    End Sub
    ''' <summary>
    ''' Reloads the approved purchase list and the ready-for-entry list.
    ''' </summary>
    Private Sub 重新整理_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理_tsm.Click
        Set_核准採購清單()
        Set_準備指定入庫清單()
    End Sub

    Private Sub 重新整理1_tsm_Click(sender As Object, e As EventArgs) Handles 重新整理1_tsm.Click
        Set_核准採購清單()
        Set_準備指定入庫清單()
    End Sub

    ''' <summary>
    ''' Ticks the 表頭(25) column that 確定收貨_bt_Click checks.
    ''' </summary>
    Private Sub 全部選擇_tsm_Click(sender As Object, e As EventArgs) Handles 全部選擇_tsm.Click
        For I = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(I).Cells(If(表頭(25), "")).Value = True
        Next
    End Sub

    Private Sub 全部取消_tsm_Click(sender As Object, e As EventArgs) Handles 全部取消_tsm.Click
        For I = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(I).Cells(If(表頭(25), "")).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Sends the menu click through the button, so the same tick check and updates run.
    ''' </summary>
    Private Sub 確定收貨_tsm_Click(sender As Object, e As EventArgs) Handles 確定收貨_tsm.Click
        確定收貨_bt.PerformClick()
    End Sub


End Class
