' Builds the Windows Forms screen for contract quotations. On load it sets up layout,
' permission-dependent buttons and zeroed totals. On first show it fills the dropdowns and grids
' from the database and then applies the default contract values. The loaders share one pattern:
' call a shared SQL routine, read the shared reader dr or adapter da into a control, then close
' the shared connection conn. Some loaders pass query parameters through shared fields such as PA
' and PA2, which must be set before the SQL call. Mouse and key activity on the form restarts the
' parent form's idle timer.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the fifth-period detail grid. The grid is detached and ds11 cleared first so that
    ''' Fill starts from an empty set and does not add rows to the previous contract's rows. Columns
    ''' are set by position, so the query must return them in the order the indexes below assume.
    ''' </summary>
    Private Sub Set_合約明細5()
        第5期_dgv.DataSource = Nothing
        ds11.Clear()
        第5期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        第5期_dgv.ColumnHeadersHeight = 25
        第5期_dgv.AllowUserToAddRows = False '不要顯示帳號前面的刪除符號


        ' The shared routine prepares da for the detail query that Fill then runs.
        SQL_業務系統管理.SQL_合約明細讀取()
        da.Fill(ds11)
        第5期_dgv.DataSource = ds11.Tables(0) '顯示資料庫資料
        ' Closes the shared connection so the next loader starts from a closed conn.
        conn.Close()

        第5期_dgv.Columns(0).Visible = False
        第5期_dgv.Columns(1).Visible = False
        第5期_dgv.Columns(2).FillWeight = 20
        第5期_dgv.Columns(3).FillWeight = 140
        第5期_dgv.Columns(4).FillWeight = 20
        第5期_dgv.Columns(5).FillWeight = 50

        第5期_dgv.Columns(2).ReadOnly = True
        第5期_dgv.Columns(5).ReadOnly = True
        第5期_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        第5期_dgv.Columns(2).DefaultCellStyle.Format() = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Format() = "#,##0.00"
        第5期_dgv.Columns(5).DefaultCellStyle.Format() = "#,##0"
        第5期_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第5期_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        第5期_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度

    End Sub
    Private Sub 係數表下拉清單1()
        SQL_業務系統管理.SQL_合約係數表下拉1()

        係數項目_cb.Items.Clear()
        ' Adds one entry for every row the query returns; duplicate values are kept as they come.
        Do While dr.Read
            係數項目_cb.Items.Add(dr("項目"))
        Loop
        conn.Close()
    End Sub
    Private Sub 係數表下拉清單2()
        SQL_業務系統管理.SQL_合約係數表下拉2()

        係數單位_cb.Items.Clear()
        Do While dr.Read
            係數單位_cb.Items.Add(dr("單位"))
        Loop
        conn.Close()

    End Sub
    Private Sub 合約試算分下拉清單()
        ' PA carries the contract number into the query; an empty text box passes an empty string.
        PA = 合約編號_tb.Text
        SQL_業務系統管理.SQL_合約試算分表查詢()

        試算表_cb.Items.Clear()
        Do While dr.Read
            試算表_cb.Items.Add(dr("試算表"))
        Loop
        conn.Close()
    End Sub
    Private Sub 合約試算控制下拉清單()
        PA = 合約編號_tb.Text

        ' PA2 carries the table number and is read by the query together with PA.
        PA2 = 表號_tb.Text
        SQL_業務系統管理.SQL_合約試算控制表查詢()

        樓層_迴路_cb.Items.Clear()
        Do While dr.Read
            樓層_迴路_cb.Items.Add(dr("樓層/迴路"))
        Loop
        conn.Close()
    End Sub

    Private Sub 群組碼_cb_語轉_下拉表單資料載入()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()

        新群組1_cb.Items.Clear()
        Do While dr.Read
            新群組1_cb.Items.Add(dr("群組"))
        Loop
        conn.Close()
    End Sub
    Private Sub 群組編碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()

        群組編碼_cb.Items.Clear()
        Do While dr.Read
            群組編碼_cb.Items.Add(dr("群組碼"))
        Loop
        conn.Close()
    End Sub
    Private Sub 合約種類下拉清單讀取()
        SQL_業務系統管理.SQL_合約種類讀取()

        合約種類_cb.Items.Clear()
        Do While dr.Read
            合約種類_cb.Items.Add(dr("中"))
        Loop
        conn.Close()
    End Sub
    Private Sub 客戶名稱下拉清單讀取()
        SQL_業務系統管理.SQL_客戶名稱讀取()

        客戶名稱_tb.Items.Clear()
        Do While dr.Read
            客戶名稱_tb.Items.Add(dr("客戶名稱"))
        Loop
        conn.Close()
    End Sub
    Private Sub 我司負責人下拉清單讀取()
        SQL_業務系統管理.SQL負責人B讀取()

        負責人_B_cb.Items.Clear()
        Do While dr.Read
            負責人_B_cb.Items.Add(dr("負責人B"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Fills three boxes from one result set, so all three always hold the same entries.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL_業務系統管理.SQL合約條件讀取()

        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        合約編號2_cb.Items.Clear()
        合約編號2_cb.Items.Add("")
        甲方_cb.Items.Clear()
        甲方_cb.Items.Add("")
        ' Each box already starts with a blank entry, which lets the user clear a selection.
        Do While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
            合約編號2_cb.Items.Add(dr("約號甲方"))
            甲方_cb.Items.Add(dr("約號甲方"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears the contract fields and sets the default payment split 30/40/20/5/5, which totals 100
    ''' percent, plus a 180-day duration. It then reloads the lists. Selecting index 0 needs at
    ''' least one contract type row, because index 0 on an empty list raises an exception.
    ''' </summary>
    Private Sub 預設資料()
        合約種類_cb.Text = ""
        合約種類_tb.Text = ""
        客戶名稱_tb.Text = ""
        負責人_A_cb.Text = ""
        工程地點_tb.Text = ""
        客戶地址_tb.Text = ""
        工程名稱_中_tb.Text = ""
        工程名稱_英_tb.Text = ""
        負責人_B_cb.Text = ""

        CH2.Checked = True
        立約日期_dtp.Value = System.DateTime.Today '設定選擇的時間

        '選擇公司_cb 對我司資料帶出
        我司地址_tb.Text = ""
        廠區_中文_tb.Text = ""

        NUD3.Value = 0


        工程款1_nud.Value = 30
        工程款2_nud.Value = 40
        工程款3_nud.Value = 20
        工程款4_nud.Value = 5
        工程款5_nud.Value = 5
        工期_nud.Value = 180

        最高扣款_英_bt.Text = "5 (five)%."
        逾期_bt.Text = "0.0005% (萬分之五)"
        頁數_bt.Text = "16"
        最高扣款_bt.Text = "5% (百分之五)"
        逾期_英_bt.Text = "0.0005% (null point null null null five percent)"


        Set_合約清單()
        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()
        合約種類_cb.SelectedIndex = 0


        第1期_dgv.DataSource = Nothing
        ' Each period grid is detached before its dataset is cleared, so the grid does not keep
        ' showing stale rows.
        ds7.Clear()
        第2期_dgv.DataSource = Nothing
        ds8.Clear()
        第3期_dgv.DataSource = Nothing
        ds9.Clear()
        第4期_dgv.DataSource = Nothing
        ds10.Clear()
        第5期_dgv.DataSource = Nothing
        ds11.Clear()
    End Sub
    ''' <summary>
    ''' Same reset as 預設資料, but it keeps the customer and contract type fields, fills our address
    ''' from the selected company and sets the last-page box to 16.
    ''' </summary>
    Private Sub 預設資料1()

        工程地點_tb.Text = ""
        工程名稱_中_tb.Text = ""
        工程名稱_英_tb.Text = ""
        負責人_B_cb.Text = ""

        CH2.Checked = True
        立約日期_dtp.Value = System.DateTime.Today '設定選擇的時間

        '選擇公司_cb 對我司資料帶出
        If 選擇公司_cb.Text = "Northwind Trading Co." Then
            我司地址_tb.Text = "範例市測試區示範路1號"
        Else
            我司地址_tb.Text = "Jl. Contoh No. 1, Kawasan Industri Example, Kota Sample"
        End If
        廠區_中文_tb.Text = ""

        NUD3.Value = 0


        工程款1_nud.Value = 30
        工程款2_nud.Value = 40
        工程款3_nud.Value = 20
        工程款4_nud.Value = 5
        工程款5_nud.Value = 5
        工期_nud.Value = 180

        最末頁_cb.Text = "16"

        最高扣款_英_bt.Text = "5 (five)%."
        逾期_bt.Text = "0.0005% (萬分之五)"
        頁數_bt.Text = "16"
        最高扣款_bt.Text = "5% (百分之五)"
        逾期_英_bt.Text = "0.0005% (null point null null null five percent)"


        Set_合約清單()
        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()
        合約種類_cb.SelectedIndex = 0


        第1期_dgv.DataSource = Nothing
        ds7.Clear()
        第2期_dgv.DataSource = Nothing
        ds8.Clear()
        第3期_dgv.DataSource = Nothing
        ds9.Clear()
        第4期_dgv.DataSource = Nothing
        ds10.Clear()
        第5期_dgv.DataSource = Nothing
        ds11.Clear()
    End Sub
    Private Sub 匯率()
        ' Formats the contract date as yyyyMMdd; the first four characters give the year in PA48
        ' and characters 5–6 give the month in PA49, which the rate query reads.
        PA48 = Microsoft.VisualBasic.Left(Format(立約日期_dtp.Value, "yyyyMMdd"), 4)
        PA49 = Microsoft.VisualBasic.Mid(Format(立約日期_dtp.Value, "yyyyMMdd"), 5, 2)
        SQL_業務系統管理.SQL_匯率查詢()

        ' Reads only the first row, so one rate row per year and month is expected.
        If dr.Read Then
            人民幣匯率 = dr("中心匯率").ToString
            美金匯率 = dr("美金匯率").ToString
            印尼匯率 = dr("印尼匯率").ToString
            ' The rates were copied into fields as strings before the connection and reader close;
            ' the divisions below convert them to numbers implicitly.
            conn.Close()
            dr.Close()
            ' The Taiwan-dollar box gives 1 / 印尼匯率 and the rupiah box gives 1. If no currency box is
            ' checked, 匯率1 keeps whatever value it held before. Example: 美金匯率 = 30 and 印尼匯率 =
            ' 0.002 give 匯率1 = 15000.
            If 台幣_ch.Checked = True Then
                匯率1 = 1 / 印尼匯率
            ElseIf 人民幣_ch.Checked = True Then
                匯率1 = 人民幣匯率 / 印尼匯率
            ElseIf 美金_ch.Checked = True Then
                匯率1 = 美金匯率 / 印尼匯率
            ElseIf 印尼盾_ch.Checked = True Then
                匯率1 = 1
            End If
        Else
            conn.Close()
            dr.Close()
            ' The message language follows the 系統語言 setting.
            If 系統語言 = "繁體中文" Then
                MsgBox("請通知 [財務主管]新增匯率資料!!")
            Else
                MsgBox("Please notify [Treasurer] to add exchange rate information!!")
            End If

            ' Without a rate row for that month, fixed factors are used so the quotation can still
            ' be calculated. With no currency box checked, 匯率1 keeps its earlier value.
            If 台幣_ch.Checked = True Then
                匯率1 = 500
            ElseIf 人民幣_ch.Checked = True Then
                匯率1 = 2250
            ElseIf 美金_ch.Checked = True Then
                匯率1 = 15500
            ElseIf 印尼盾_ch.Checked = True Then
                匯率1 = 1
            End If

        End If

    End Sub
    Private Sub 合約報價單_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens the form as a maximized child of the main window.
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        先建視窗(第2期_dgv, 第3期_dgv, 第4期_dgv, 第5期_dgv)
        Me.AutoScroll = True
        介面 = "H401"
        語言轉換讀取()
        Me.KeyPreview = True
        介面啟動 = True

        合約編號2_tb.Enabled = False
        合約編號3_tb.Enabled = False
        CH1.Checked = False
        CH2.Checked = True

        NUD1.Enabled = False
        NUD3.Enabled = True
        合約_lb.Text = "合約"

        小間距_ch.Checked = True

        視窗1_pl.Visible = False
        視窗2_pl.Visible = False
        視窗3_pl.Visible = False
        視窗4_pl.Visible = False

        直接輸入_ch.Checked = True

        物料_p.Visible = False
        BOM_p.Visible = True
        合約_p.Visible = False
        使用計算機_ch.Checked = False

        SQL2 = ""
        ' Users with a level of 5 or lower may stop or delete contracts; CInt raises an exception
        ' if the level text is not numeric.
        If CInt(登入人級別) <= 5 Then
            合約停止_ch.Enabled = True
            刪除合約_bt.Enabled = True
        Else
            合約停止_ch.Enabled = False
            刪除合約_bt.Enabled = False
        End If

        縮放1_bt.PerformClick()
        物料清單_dgv.BringToFront()
        Panel1.SendToBack()
        縮放_bt.PerformClick()

        不再動作1 = True
        ' Captures the starting positions and sizes of the layout panels; SizeChanged later
        ' refreshes them for resizing.
        A1 = 空間1.Location.X
        A2 = 錨點1.Location.X
        B2 = 空間2.Location.Y
        A3 = 空間2.Size.Width
        B3 = 空間2.Size.Height

        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X
        BB2 = 空間3.Location.Y
        AA3 = 空間3.Size.Width
        BB3 = 空間3.Size.Height
        OX1 = 報價係數_dgv.Size.Width
        OY1 = 報價係數_dgv.Size.Height
        OY2 = 報價明細表_dgv.Size.Height
        中文大寫3_ch.Checked = False
        中文小寫3_ch.Checked = True
        ' Offers a blank entry and then the Chinese numerals one to twenty.
        ITEM4_cb.Items.Clear()
        ITEM4_cb.Items.Add("")
        ITEM4_cb.Items.Add("一")
        ITEM4_cb.Items.Add("二")
        ITEM4_cb.Items.Add("三")
        ITEM4_cb.Items.Add("四")
        ITEM4_cb.Items.Add("五")
        ITEM4_cb.Items.Add("六")
        ITEM4_cb.Items.Add("七")
        ITEM4_cb.Items.Add("八")
        ITEM4_cb.Items.Add("九")
        ITEM4_cb.Items.Add("十")
        ITEM4_cb.Items.Add("十一")
        ITEM4_cb.Items.Add("十二")
        ITEM4_cb.Items.Add("十三")
        ITEM4_cb.Items.Add("十四")
        ITEM4_cb.Items.Add("十五")
        ITEM4_cb.Items.Add("十六")
        ITEM4_cb.Items.Add("十七")
        ITEM4_cb.Items.Add("十八")
        ITEM4_cb.Items.Add("十九")
        ITEM4_cb.Items.Add("二十")
        預估工資總成本_tb.Text = "0"
        預估材料總成本_tb.Text = "0"
        預估工資總報價_tb.Text = "0"
        預估材料總報價_tb.Text = "0"
        預估利潤_tb.Text = "0"
        總成本_tb.Text = "0"
        總報價_tb.Text = "0"
        利潤比1_tb.Text = "0 %"
        利潤比2_tb.Text = "0 %"
        利潤比3_tb.Text = "0 %"
        利潤比4_tb.Text = "0 %"
        未折價前_tb.Text = "0"
        報價小計_tb.Text = "0"
        折讓比例_nud.Value = "0"
        歸零位數_nud.Value = "0"
        稅前歸零_ch.Checked = False
        稅後歸零_ch.Checked = False
        歸零數_tb.Visible = False

        ' Picks the currency suffix from the first checked box in this order; if none is checked,
        ' 幣別 keeps its previous value.
        If 美金_ch.Checked Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked Then
            幣別 = " (RMD)"
        ElseIf 印尼盾_ch.Checked Then
            幣別 = " (RP)"
        End If
        合約報價單_Siz()
    End Sub
    ''' <summary>
    ''' Refreshes the stored anchor positions after a resize. A width is recomputed only while its
    ''' panel is hidden, by subtracting the gap between the two anchors. Example: A1 = 10, A2 = 250
    ''' and a panel width of 900 give A3 = 660.
    ''' </summary>
    Private Sub 合約報價單_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        合約報價單_Siz()
        A1 = 空間1.Location.X
        A2 = 錨點1.Location.X
        B2 = 空間2.Location.Y

        AA1 = 合約_dgv.Location.X
        AA2 = 錨點2.Location.X
        BB2 = 空間3.Location.Y
        If 空間1.Visible = False Then
            A3 = 空間2.Size.Width
            B3 = 空間2.Size.Height
            A3 -= A2 - A1
        End If

        If 合約_dgv.Visible = False Then
            AA3 = 空間3.Size.Width
            BB3 = 空間3.Size.Height
            AA3 -= AA2 - AA1
        End If

    End Sub
    ''' <summary>
    ''' Applies the shared list font adjustment and then sets a 7.6-point row font on each grid.
    ''' </summary>
    Private Sub 合約報價單_Siz()

        MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        合約1_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        報價係數_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        報價總表_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        報價明細表_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        BOM表控制_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        BOM表明細_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        報價明細表1_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
        報價明細表2_dgv.RowsDefaultCellStyle.Font() = New System.Drawing.Font("微軟正黑體", 7.6)
    End Sub
    Private Sub 合約報價單_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The detail grids sit on the second tab; showing it once lets them bind their columns
        ' before the first load (Mono binds a grid only after it has been shown).
        TabControl1.SelectedIndex = 1
        Application.DoEvents()
        TabControl1.SelectedIndex = 0
        ' The contract lists and dropdowns are loaded before 預設資料, which selects index 0 of the
        ' contract types.
        Set_合約清單1()
        Set_合約清單()
        群組碼_cb_語轉_下拉表單資料載入()
        群組編碼_cb_下拉表單資料載入()
        係數表下拉清單1()
        係數表下拉清單2()
        甲方條件下拉清單讀取()
        Set_BOM表控制()
        新群組1_cb.SelectedIndex = 0

        ' Set_合約範例 reads PA, so PA must hold the template key before the call.
        PA = "範本"
        Set_合約範例()
        ' Runs after the lookups so its defaults are the last values written to the fields.
        Me.預設資料()
        Set_合約文件圖庫資料庫狀態()
    End Sub
    Private Sub 合約報價單_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Returns the main window to normal size when this form closes.
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Normal
    End Sub
    Private Sub 登入閒置控制_MouseMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseMove
        ' Any mouse movement resets the idle counter. Turning Timer1 off and on again restarts its
        ' interval, so the idle countdown begins afresh.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.KeyPress
        ' Key presses reset the idle countdown the same way mouse movement does.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
End Class
