' Runs a form for accepting deliveries against approved purchase orders and preparing
' warehouse-storage requests from the received items. On load it fills dropdowns, runs shared SQL
' routines and fills its grids. Clicks on grid rows copy values into the read-only fields, load
' material pictures from the database, or toggle a row's received state. 語言轉換讀取 must run before
' any handler that finds grid columns by header text, because those texts come from the 表頭 slots
' it fills. The shared SQL routines take their inputs through PA1 and PA2, return rows through dr,
' and leave conn open, so each caller closes conn itself.
Imports System.Data.SqlClient

Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks every row of 語言_dgv against each fixed key in the 控件 column and copies the matching
    ''' 內容 text to a control, a 表頭 slot or a 對話框 slot. If a key appears twice, the later row wins.
    ''' If a key is absent, its target keeps its earlier text.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()

        ' The connection is closed before this loop, so only the grid rows already loaded are read
        ' here.
        For k As Integer = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "建築物料來料驗收與指定入庫" Then Me.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "建築物料來料驗收單_tp" Then Me.建築物料來料驗收單_tp.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "物料驗收後指定入庫申請_tp" Then Me.物料驗收後指定入庫申請_tp.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "已核准_lb" Then Me.已核准_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定入庫申請單建立完成_bt" Then Me.指定入庫申請單建立完成_bt.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "選定內容加入指定入庫申請單_bt" Then Me.選定內容加入指定入庫申請單_bt.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "開立指定入庫單_bt" Then Me.開立指定入庫單_bt.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定入庫單號1_lb" Then Me.指定入庫單號1_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定入庫單號_lb" Then Me.指定入庫單號_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "倉庫編號_lb" Then Me.倉庫編號_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "倉庫級別_lb" Then Me.倉庫級別_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定倉庫_lb" Then Me.指定倉庫_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "採購單號_lb" Then Me.採購單號_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString

            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定入庫申請單建立完成_tsm" Then Me.指定入庫申請單建立完成_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "選定內容加入指定入庫申請單_tsm" Then Me.選定內容加入指定入庫申請單_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "開立指定入庫單_tsm" Then Me.開立指定入庫單_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "採購單號查詢_tsm" Then Me.採購單號查詢_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "依單號全部選擇_tsm" Then Me.依單號全部選擇_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "指定入庫申請_tsm" Then Me.指定入庫申請_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "料來料驗收_tsm" Then Me.料來料驗收_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "料來料驗收1_tsm" Then Me.料來料驗收1_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString

            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "全部取消1_tsm" Then Me.全部取消1_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "重新整理1_tsm" Then Me.重新整理1_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "確定收貨_bt" Then Me.確定收貨_bt.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString

            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "選擇公司_lb" Then Me.選擇公司_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "確定收貨_tsm" Then Me.確定收貨_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "圖片編碼_lb" Then Me.圖片編碼_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "重新整理_tsm" Then Me.重新整理_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "全部選擇_tsm" Then Me.全部選擇_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "全部取消_tsm" Then Me.全部取消_tsm.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "驗證碼_lb" Then Me.驗證碼_lb.Text = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            '表頭
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_單號" Then 表頭(18) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            ' Header texts go into fixed 表頭 indexes. Other handlers look grid columns up by these
            ' texts, for example 表頭(25), 表頭(47), 表頭(136) and 表頭(18), so each key and its index
            ' must stay paired.
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_項次" Then 表頭(11) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_品名" Then 表頭(12) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_規格" Then 表頭(13) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_備註" Then 表頭(14) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_數量" Then 表頭(15) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_單位" Then 表頭(16) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_已收貨" Then 表頭(25) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_單價" Then 表頭(26) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_金額" Then 表頭(27) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_選擇" Then 表頭(44) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_入庫" Then 表頭(45) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_出庫" Then 表頭(46) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_倉儲單號" Then 表頭(47) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_指定倉庫" Then 表頭(48) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            '對話框
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            ' Dialog keys are numbered from 1, but slots start at 0, so 對話框2 goes to 對話框(1).
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "對話框3" Then 對話框(2) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "對話框4" Then 對話框(3) = 語言_dgv.Rows(k).Cells("內容").Value.ToString

            ' These four header slots are read by 未入庫_dgv_CellClick, which looks up the location
            ' column by the text in 表頭(136).
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_合約號" Then 表頭(134) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_地點編號" Then 表頭(135) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_地點名稱" Then 表頭(136) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
            If 語言_dgv.Rows(k).Cells("控件").Value.ToString = "清單_dgv_資料流水號" Then 表頭(137) = 語言_dgv.Rows(k).Cells("內容").Value.ToString
        Next

    End Sub
    Private Sub 採購單驗收_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' The Closed handler sets this same flag back to False.
        H(209) = True
        介面 = "H209"
        語言轉換讀取()
        ' These fields are filled only by row clicks in the grids below, so they are locked
        ' against typing.
        Me.倉級_tb.Enabled = False
        Me.倉名編號_tb.Enabled = False
        Me.指定入庫單號1_tb.Enabled = False
        Me.指定入庫單號_tb.Enabled = False
        Me.採購單號1_tb.Enabled = False
        Me.地址_tb.Enabled = False
        Me.電話_tb.Enabled = False
        Me.郵件_tb.Enabled = False
        Me.採購單號_tb.Enabled = False
        Me.傳真_tb.Enabled = False
        Me.驗證碼_tb.Enabled = False
        Me.圖片編碼_tb.Enabled = False
        Me.選擇公司_cb.Enabled = False
        Me.廠商_cb.Enabled = False

        ' These hidden fields still receive values from 已核准_dgv clicks. 供應商編碼_tb feeds the
        ' supplier lookup through PA1.
        Me.供應商編碼_tb.Visible = False
        Me.核對員_tb.Visible = False
        Me.核對日期_tb.Visible = False
        Me.詢價員_tb.Visible = False
        Me.尋價日期_tb.Visible = False
        Me.驗證碼1_tb.Visible = False

        '未完整確認前請開啟閉
        Me.指定入庫申請單建立完成_bt.Enabled = False
        ' These two commands, and the debug tab, start disabled when the form loads.
        Me.指定入庫申請單建立完成_tsm.Enabled = False
        Me.SYS_DEBUG_tp.Enabled = False
        Me.選定內容加入指定入庫申請單_bt.Enabled = False
        Me.選定內容加入指定入庫申請單_tsm.Enabled = False

        ' The three spacing options start with only the middle one checked.
        Me.小間距_ch.Checked = False
        Me.中間距_ch.Checked = True
        Me.大間距_ch.Checked = False

        '設置未入庫可收貨清單
        Call 群組編碼_cb_下拉表單資料載入()
        ' Both routines run before the grids below are loaded, so the lists read afterwards
        ' already reflect their changes.
        Call SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_已申請入庫NULL修改()
        Call SQL_請採購系統管理.SQL_建築物料來料驗收與指定入庫_已收貨NULL修改()

        ' The connection is closed before the dropdown loaders, because the routines above leave
        ' it open.
        conn.Close()
        Call 倉名_cb_下拉表單資料載入()
        Call Sub廠商_cb_下拉表單資料載入()

        變色 = True
        ' 變色 is True only while these three lists load, and it is set back to False before Set_清單4
        ' runs.
        Call Set_核准採購清單()
        Call Set_準備指定入庫清單()
        Call Set_清單1()
        變色 = False

        Call Set_清單4()

        ' The row fonts are set again after the shared size adjustment. This makes all five grids
        ' use the size chosen in the parent form's numeric control.
        Call MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        未入庫_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        入庫申請_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        入庫明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小

    End Sub

    ''' <summary>
    ''' Repeats the font steps from Load, so a resize keeps the grid rows at the chosen size.
    ''' </summary>
    Private Sub 採購單驗收_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Call MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        未入庫_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        入庫申請_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
        入庫明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value) '設定清單1字體大小
    End Sub

    Private Sub 採購單驗收_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(209) = False
        ' When 開立指定入庫單_bt is disabled, the number in 指定入庫單號1_tb is passed through PA1 to the two
        ' shared delete routines before the form goes away.
        If 開立指定入庫單_bt.Enabled = False Then
            PA1 = 指定入庫單號1_tb.Text
            Call SQL_跨介面共用.SQL_倉儲明細執行單號_刪除()
            Call SQL_跨介面共用.SQL_倉儲明細表_刪除()
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' After the texts are reloaded, five lists are refilled so their columns take the new 表頭
    ''' headers. This includes the detail list and Set_清單, which Load does not fill.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H209"
        語言轉換讀取()

        Call Set_核准採購清單()
        Call Set_核准採購明細()
        Call Set_準備指定入庫清單()
        Call Set_清單()
        Call Set_清單1()

    End Sub

    ''' <summary>
    ''' Any mouse movement resets timeNow to 0. Turning the parent's Timer1 off and on again
    ''' restarts its interval from the beginning.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' A key press resets the idle count in the same way as a mouse move.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads fixed column positions of the approved list: 0 order number, 1 supplier code, 2 date,
    ''' 3 location, 4 to 7 checker and inquiry data, 10 picture code, 11 check code.
    ''' </summary>
    Private Sub 已核准_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        採購單號_tb.Text = 已核准_dgv.Item(0, e.RowIndex).Value.ToString '採購單號
        核對員_tb.Text = 已核准_dgv.Item(4, e.RowIndex).Value.ToString
        核對日期_tb.Text = 已核准_dgv.Item(5, e.RowIndex).Value.ToString
        詢價員_tb.Text = 已核准_dgv.Item(6, e.RowIndex).Value.ToString
        尋價日期_tb.Text = 已核准_dgv.Item(7, e.RowIndex).Value.ToString
        驗證碼1_tb.Text = 已核准_dgv.Item(11, e.RowIndex).Value.ToString
        ' Chooses the company from the first three characters of the order number. For example, an
        ' order beginning "PGS" selects the second company. Any other prefix leaves 選擇公司_cb
        ' unchanged.
        If Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "SAMPLE MANUFACTURING CO"
        ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 3) = "PGS" Then
            選擇公司_cb.Text = "EXAMPLE CONSTRUCTION CO"
        End If
        供應商編碼_tb.Text = 已核准_dgv.Item(1, e.RowIndex).Value.ToString '選擇廠商
        ' Any open connection is closed before the supplier query, which returns its row through
        ' dr.
        conn.Close() '關閉上一次SQL連接
        PA1 = 供應商編碼_tb.Text
        Call SQL_跨介面共用.SQL_建築物料採購單生成_供應商資料一()
        ' Only the first returned row is used. If no row comes back, 廠商_cb keeps the previous
        ' supplier's name.
        If dr.Read Then
            廠商_cb.Text = dr("公司名")
            conn.Close()
        End If
        ' Closes the connection again, whether or not a supplier row was found.
        conn.Close() '關閉上一次SQL連接

        驗證碼_tb.Text = 已核准_dgv.Item(11, e.RowIndex).Value.ToString '驗證碼
        圖片編碼_tb.Text = 已核准_dgv.Item(10, e.RowIndex).Value.ToString
        使用地點_tb.Text = 已核准_dgv.Item(3, e.RowIndex).Value.ToString
        需求日期_dtp.Value = 已核准_dgv.Item(2, e.RowIndex).Value
        ' Reloads the detail grid for the order chosen by this click.
        Call Set_核准採購明細()

    End Sub

    Private Sub 入庫申請_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 入庫申請_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        ' Finds the column by the header text in 表頭(47), so this works only after 語言轉換讀取 has
        ' filled that slot.
        Me.指定入庫單號1_tb.Text = 入庫申請_dgv.Rows(e.RowIndex).Cells(表頭(47)).Value
        ' Both number fields get the same value, and Set_清單 then lists that request's contents.
        Me.指定入庫單號_tb.Text = 指定入庫單號1_tb.Text
        Call Set_清單()
    End Sub

    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        ' The 群組碼 and 料號原則 values of the clicked row become the picture query's inputs.
        PA1 = 明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        ' Each returned row replaces the picture, so the last row wins. If no row comes back, the
        ' previous picture stays.
        While dr.Read
            Dim 空 As Byte() = New Byte(-1) {}
            Dim 圖片() As Byte = dr("圖檔")  '讀取資料庫中得Image圖片資料
            Dim ms As New System.IO.MemoryStream(圖片)
            物料圖檔_pb.Image = System.Drawing.Image.FromStream(ms)
        End While
        conn.Close()
        物料圖檔_pb.SizeMode = PictureBoxSizeMode.Zoom

        ' A click on any cell of the row flips the checkbox in the 表頭(25) column. The next block
        ' colours the row to match, so an unchecked row becomes checked and turns pink.
        If 明細_dgv.Item(表頭(25), e.RowIndex).Value = True Then
            明細_dgv.Item(表頭(25), e.RowIndex).Value = False
        Else
            明細_dgv.Item(表頭(25), e.RowIndex).Value = True

        End If

        If 明細_dgv.Item(表頭(25), e.RowIndex).Value = True Then
            明細_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightPink
        Else
            明細_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Copies the clicked row's location name, from column 表頭(136), into 倉名_cb. Copies the order
    ''' number, from column 表頭(18), into 採購單號1_tb.
    ''' </summary>
    Private Sub 未入庫_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未入庫_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        倉名_cb.Text = Me.未入庫_dgv.Rows(e.RowIndex).Cells(表頭(136)).Value.ToString '地點
        採購單號1_tb.Text = Me.未入庫_dgv.Rows(e.RowIndex).Cells(表頭(18)).Value.ToString '合約號

        ' Runs the same picture lookup as the detail grid, but shows the result in 物料圖檔1_pb.
        PA1 = 未入庫_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 未入庫_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        While dr.Read
            Dim 空 As Byte() = New Byte(-1) {}
            Dim 圖片() As Byte = dr("圖檔")  '讀取資料庫中得Image圖片資料
            Dim ms As New System.IO.MemoryStream(圖片)
            物料圖檔1_pb.Image = System.Drawing.Image.FromStream(ms)
        End While
        conn.Close()
        物料圖檔1_pb.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Shares 物料圖檔1_pb with the unstored-items grid, so whichever grid was clicked last decides the
    ''' picture shown.
    ''' </summary>
    Private Sub 入庫明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 入庫明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        PA1 = 入庫明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 入庫明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        Call SQL_跨介面共用.SQL_物料圖庫_圖檔讀取()
        While dr.Read
            Dim 空 As Byte() = New Byte(-1) {}
            Dim 圖片() As Byte = dr("圖檔")  '讀取資料庫中得Image圖片資料
            Dim ms As New System.IO.MemoryStream(圖片)
            物料圖檔1_pb.Image = System.Drawing.Image.FromStream(ms)
        End While
        conn.Close()
        物料圖檔1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub


    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when its column-1 value differs from the next row's.
    ''' This marks group borders. For column-1 values A, A, B, the line goes under the second row.
    ''' </summary>
    Private Sub 未入庫_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 未入庫_dgv.RowPostPaint

        ' The Using block disposes the pen even when the last-row check exits early.
        Using myPen As New Pen(Color.Blue, 2)

        '非結尾行 且 當前行的Status與下一行的Status不同 才劃線

        If e.RowIndex = 未入庫_dgv.Rows.Count - 1 Then
            ' The last row has no next row to compare with, so nothing is drawn under it.
            Exit Sub
        End If

        If 未入庫_dgv.Item(1, e.RowIndex).Value.ToString <> 未入庫_dgv.Item(1, e.RowIndex + 1).Value.ToString Then

            ' The line starts after the row header when headers are visible. Otherwise it starts
            ' at x = 0.
            Dim headerWidth As Integer = IIf(未入庫_dgv.RowHeadersVisible, 未入庫_dgv.RowHeadersWidth, 0)
            ' The line sits on the row's bottom pixel. A row with Top 40 and Height 22 gives y =
            ' 61.
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The right end is the total width of the visible columns, shifted left by the
            ' horizontal scroll offset, so the line follows the grid while it is scrolled.
            Dim x2 As Integer = headerWidth + 未入庫_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 未入庫_dgv.HorizontalScrollingOffset

            e.Graphics.DrawLine(myPen, headerWidth, y, x2, y)

        Else

        End If
        End Using


    End Sub

    ''' <summary>
    ''' Copies column 7 of the clicked row into 群組編碼_cb.
    ''' </summary>
    Private Sub 無料明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 無料明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub '按下表頭回覆-1避免報錯
        群組編碼_cb.Text = Me.無料明細_dgv.Rows(e.RowIndex).Cells(7).Value
    End Sub

End Class
