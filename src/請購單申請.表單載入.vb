' Runs the load and display side of the purchase request form. 語言轉換讀取 copies translated text from
' 語言_dgv onto captions and into the shared arrays 表頭 (column header names) and 對話框 (dialog text).
' Load and the language button both set 介面 to "H201" before that read and build the lists after
' it. Clicking a row in the unapproved, approved or voided list fills the header fields, then 用途顯示
' reloads the detail grid and sets the warehouse combo from it. H(201) is true only while the form
' is open, and mouse or key activity resets the main window's idle timer.
Imports System, System.Drawing, System.ComponentModel, System.IO, System.Threading, System.Data.OleDb
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.TreeNode
Imports System.Drawing.Printing
Imports CefSharp
Imports CefSharp.WinForms

Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set_語言 runs first, and SQL_Module.conn is closed before the loop reads the grid rows.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        SQL_Module.conn.Close()
        ' Every row is tested against every key. A key with no row leaves that control's text
        ' unchanged, and if one key appears in several rows, the last row wins.
        For i As Integer = 0 To 語言_dgv.Rows.Count - 1 Step 1
            If 語言_dgv("控件", i).Value.ToString = "建築物料請購單申請" Then Me.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "搜尋_bt" Then 搜尋_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購單號_lb" Then 請購單號_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "申請人_lb" Then 申請人_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "申請日期_lb" Then 申請日期_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "選擇_lb" Then 選擇_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "項次_lb" Then 項次_lb.Text = 語言_dgv("內容", i).Value.ToString

            If 語言_dgv("控件", i).Value.ToString = "群組編碼_lb" Then 群組編碼_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "料號原則_lb" Then 料號原則_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "指定倉庫_lb" Then 指定倉庫_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "倉庫級別_lb" Then 倉庫級別_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "倉庫編號_lb" Then 倉庫編號_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "料號_lb" Then 料號_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "申請數_lb" Then 申請數_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "庫存量_lb" Then 庫存量_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "最大庫存量_lb" Then 最大庫存量_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "可申請_lb" Then 可申請_lb.Text = 語言_dgv("內容", i).Value.ToString

            If 語言_dgv("控件", i).Value.ToString = "新增_bt" Then 新增_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "未審核_rb" Then 未審核_rb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "已作廢_rb" Then 已作廢_rb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "已審核_rb" Then 已審核_rb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "已審核_lb" Then 已審核_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "已作廢_lb" Then 已作廢_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "未審核_lb" Then 未審核_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "複製_bt" Then 複製_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "申請完成_bt" Then 申請完成_bt.Text = 語言_dgv("內容", i).Value.ToString
            ' These four keys end in _tsm but set the Text of the matching _bt buttons, so a
            ' translation row must use the _tsm key to reach them.
            If 語言_dgv("控件", i).Value.ToString = "重新整理_tsm" Then 重新整理_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "開立建築物料請購單_tsm" Then 開立建築物料請購單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "刪除_tsm" Then 刪除_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "刪除請購單上點選資料_tsm" Then 刪除請購單上點選資料_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "需求日期_lb" Then 需求日期_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "操作_lb" Then 操作_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "合約號_lb" Then 合約號_lb.Text = 語言_dgv("內容", i).Value.ToString
            ' 表頭 slots 11 to 17 hold the detail grid's header names and 18 to 22 the list grids'
            ' names. 用途顯示 looks up a cell by 表頭(17), so these slots must be filled before any list
            ' is clicked.
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_項次" Then 表頭(11) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_品名" Then 表頭(12) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_規格" Then 表頭(13) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_備註" Then 表頭(14) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_數量" Then 表頭(15) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_單位" Then 表頭(16) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_用途" Then 表頭(17) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單號" Then 表頭(18) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_申請人" Then 表頭(19) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_申請日期" Then 表頭(20) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_核准人" Then 表頭(21) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_核准日期" Then 表頭(22) = 語言_dgv("內容", i).Value.ToString
            ' The 合約號_lb row also set 合約號_lb.Text earlier in this pass, so one row fills both the
            ' label and 表頭(134).
            If 語言_dgv("控件", i).Value.ToString = "合約號_lb" Then 表頭(134) = 語言_dgv("內容", i).Value.ToString

            ' Key 對話框N is stored at index N-1. For example, "對話框1" goes to 對話框(0) and "對話框27" goes
            ' to 對話框(26).
            If 語言_dgv("控件", i).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框3" Then 對話框(2) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框4" Then 對話框(3) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框5" Then 對話框(4) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框6" Then 對話框(5) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框7" Then 對話框(6) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框8" Then 對話框(7) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框9" Then 對話框(8) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框10" Then 對話框(9) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框11" Then 對話框(10) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框12" Then 對話框(11) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框13" Then 對話框(12) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框14" Then 對話框(13) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框15" Then 對話框(14) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框16" Then 對話框(15) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框17" Then 對話框(16) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框18" Then 對話框(17) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框19" Then 對話框(18) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框20" Then 對話框(19) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框21" Then 對話框(20) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框22" Then 對話框(21) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框23" Then 對話框(22) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框24" Then 對話框(23) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框25" Then 對話框(24) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框26" Then 對話框(25) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框27" Then 對話框(26) = 語言_dgv("內容", i).Value.ToString
        Next
    End Sub

    ''' <summary>
    ''' Initial setup. It must run in order: window and flags first, then the language read, then
    ''' control states, combo data and the lists. The lists come after the language read because
    ''' their captions come from 表頭.
    ''' </summary>
    Private Sub 建築物料請購單生成_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form opens as an MDI child inside TORRIDOR_ERP_SYS, which also supplies the font
        ' size used below.
        Me.MdiParent = TORRIDOR_ERP_SYS

        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' Marks the form as open. 銷售單申請_Closed sets this flag back to False.
        H(201) = True
        介面 = "H201"
        語言轉換讀取()
        請購單號_tb.Enabled = False
        申請人_tb.Enabled = False
        項次_tb.Enabled = False
        倉庫編號_tb.Enabled = False
        倉庫級別_tb.Enabled = False
        申請日期_dtp.Enabled = False

        新增_bt.Enabled = False
        刪除請購單上點選資料_bt.Enabled = True
        刪除_bt.Enabled = False
        申請完成_bt.Enabled = False
        複製_bt.Enabled = False

        料號_tb.Enabled = False
        庫存量_tb.Enabled = False
        最大庫存量_tb.Enabled = False
        可申請_tb.Enabled = False
        群組碼_tb.Visible = False

        未審核_rb.Checked = True
        未審核_lb.Visible = True
        未核准_dgv.Visible = True

        已作廢_lb.Visible = False
        作廢清單_dgv.Visible = False
        已審核_lb.Visible = False
        已核准_dgv.Visible = False

        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False

        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False
        需求日期_dtp.Format = DateTimePickerFormat.Custom
        需求日期_dtp.CustomFormat = " "

        群組碼_cb_語轉_下拉表單資料載入()
        群組編碼_cb_下拉表單資料載入()
        ' SelectedIndex is set only when the combo has items, because index 0 on an empty combo
        ' would be out of range.
        If 新群組1_cb.Items.Count > 0 Then 新群組1_cb.SelectedIndex = 0
        物料原則一_cb_下拉表單資料載入()
        指定倉庫_cb_下拉表單資料載入()

        ' Load builds lists 2 to 4 only. The language button also rebuilds list 1 and the request
        ' list.
        Set_清單2()
        Set_清單3()
        Set_清單4()
        ' After the module's font adjustment, the six grids get a row font sized from 字體_NUD. For
        ' example, a value of 12 gives a 12-point 微軟正黑體 font.
        SQL_Module.MyModule1.清單字體大小調整()
        物料清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        物料規格_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        未核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        作廢清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
    End Sub

    ''' <summary>
    ''' Repeats the load-time font step on every resize, so the grid fonts follow the current 字體_NUD
    ''' value.
    ''' </summary>
    Private Sub 銷售單申請_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        SQL_Module.MyModule1.清單字體大小調整()
        物料清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        物料規格_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        未核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        作廢清單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
        請購明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", CType(TORRIDOR_ERP_SYS.字體_NUD.Value, Single))
    End Sub
    ''' <summary>
    ''' Clears the open flag that the Load handler set.
    ''' </summary>
    Private Sub 銷售單申請_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(201) = False
    End Sub
    ''' <summary>
    ''' Re-reads the translations and rebuilds all five lists so their headers take the new 表頭
    ''' names. The combo reload then forces the first entry.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H201"
        語言轉換讀取()

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()

        Set_請購單清單()

        群組碼_cb_語轉_下拉表單資料載入()
        新群組1_cb.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Any mouse movement over the form sets the shared idle counter timeNow to zero. It then
    ''' switches the main window's Timer1 off and on, which restarts its interval count.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Form.KeyPress fires for keys typed into child controls only when KeyPreview is on, as it is here.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        ' Does the same idle reset as the mouse handler.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Uses this form's own Timer1, not the main window's. Each tick flips 閃燈_lb's visibility, so
    ''' the label blinks once every two intervals.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If 閃燈_lb.Visible = True Then
            閃燈_lb.Visible = False
        Else
            閃燈_lb.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Reloads the detail grid for the request now in 請購單號_tb. It then takes the warehouse choice
    ''' from the first detail row's purpose column, or falls back to the default combo list.
    ''' </summary>
    Private Sub 用途顯示()
        Set_請購單清單()
        ' With no detail rows there is no purpose value to copy, so the combo gets its standard
        ' list.
        If 請購明細_dgv.Rows.Count = 0 Then
            指定倉庫_cb_下拉表單資料載入()
        Else
            ' Only row 0 is read, so when detail rows differ, the first row decides the warehouse
            ' shown.
            If 請購明細_dgv.Rows(0).Cells(表頭(17)).Value.ToString = "" Then
                指定倉庫_cb_下拉表單資料載入()
            Else
                指定倉庫_cb.Text = 請購明細_dgv.Rows(0).Cells(表頭(17)).Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the clicked approved request into the header fields. Columns 0 to 2 and 5 are read by
    ''' position and the contract fields by column name, so the grid's column order must keep 單號,
    ''' 申請人 and 申請日期 first.
    ''' </summary>
    Private Sub 已核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已核准_dgv.CellClick
        ' RowIndex is -1 when the header row is clicked, and that click does nothing.
        If e.RowIndex = -1 Then

        Else
            請購單號_tb.Text = 已核准_dgv.Item(0, e.RowIndex).Value.ToString
            申請人_tb.Text = 已核准_dgv.Item(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 已核准_dgv.Item(2, e.RowIndex).Value.ToString
            備註_tb.Text = 已核准_dgv.Item("備註", e.RowIndex).Value.ToString
            合約編號_cb.Text = 已核准_dgv.Item("乙方", e.RowIndex).Value.ToString
            合約編號1_tb.Text = 已核准_dgv.Item("甲方", e.RowIndex).Value.ToString
            合約編號2_tb.Text = 已核准_dgv.Item("立約日", e.RowIndex).Value.ToString
            合約編號3_tb.Text = 已核准_dgv.Item("序號", e.RowIndex).Value.ToString
            ' A blank requirement date shows an empty picker, using a custom format of a single
            ' space. Otherwise the picker switches to the Short format and takes the cell text,
            ' which Visual Basic converts to a Date.
            If 已核准_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = 已核准_dgv.Item(5, e.RowIndex).Value.ToString
            End If
            用途顯示()
        End If
    End Sub

    ''' <summary>
    ''' Same field loading as the approved list, but from the unapproved grid. The three lists must
    ''' therefore share the same column layout.
    ''' </summary>
    Private Sub 未核准_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未核准_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            請購單號_tb.Text = 未核准_dgv.Item(0, e.RowIndex).Value.ToString
            申請人_tb.Text = 未核准_dgv.Item(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 未核准_dgv.Item(2, e.RowIndex).Value.ToString
            備註_tb.Text = 未核准_dgv.Item("備註", e.RowIndex).Value.ToString
            合約編號_cb.Text = 未核准_dgv.Item("乙方", e.RowIndex).Value.ToString
            合約編號1_tb.Text = 未核准_dgv.Item("甲方", e.RowIndex).Value.ToString
            合約編號2_tb.Text = 未核准_dgv.Item("立約日", e.RowIndex).Value.ToString
            合約編號3_tb.Text = 未核准_dgv.Item("序號", e.RowIndex).Value.ToString
            ' Applies the same blank-date rule to the unapproved list.
            If 未核准_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = 未核准_dgv.Item(5, e.RowIndex).Value.ToString
            End If
            用途顯示()
        End If
    End Sub

    ''' <summary>
    ''' Same field loading again, from the voided list.
    ''' </summary>
    Private Sub 作廢清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 作廢清單_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            請購單號_tb.Text = 作廢清單_dgv.Item(0, e.RowIndex).Value.ToString
            申請人_tb.Text = 作廢清單_dgv.Item(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 作廢清單_dgv.Item(2, e.RowIndex).Value.ToString
            備註_tb.Text = 作廢清單_dgv.Item("備註", e.RowIndex).Value.ToString
            合約編號_cb.Text = 作廢清單_dgv.Item("乙方", e.RowIndex).Value.ToString
            合約編號1_tb.Text = 作廢清單_dgv.Item("甲方", e.RowIndex).Value.ToString
            合約編號2_tb.Text = 作廢清單_dgv.Item("立約日", e.RowIndex).Value.ToString
            合約編號3_tb.Text = 作廢清單_dgv.Item("序號", e.RowIndex).Value.ToString
            ' Applies the same blank-date rule here. The detail reload then runs exactly as it
            ' does for the other two lists.
            If 作廢清單_dgv.Item(5, e.RowIndex).Value.ToString = "" Then
                需求日期_dtp.Format = DateTimePickerFormat.Custom
                需求日期_dtp.CustomFormat = " "
            Else
                需求日期_dtp.Format = DateTimePickerFormat.Short
                需求日期_dtp.Value = 作廢清單_dgv.Item(5, e.RowIndex).Value.ToString
            End If
            用途顯示()
        End If
    End Sub

End Class
