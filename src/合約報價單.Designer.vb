Partial Class 合約報價單
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.合約_ch = New System.Windows.Forms.CheckBox()
        Me.BOM_ch = New System.Windows.Forms.CheckBox()
        Me.視窗4_pl = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.轉移_ch = New System.Windows.Forms.CheckBox()
        Me.改版_ch = New System.Windows.Forms.CheckBox()
        Me.複製轉移_bt = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.合約編號3_n_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_n_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_n_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_n_cb = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.合約編號3_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_o_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_o_cb = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.新建_ch = New System.Windows.Forms.CheckBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.CanceL4_bt = New System.Windows.Forms.Button()
        Me.錨點1 = New System.Windows.Forms.TextBox()
        Me.空間2 = New System.Windows.Forms.Panel()
        Me.物料_ch = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.合約編號清單_bt = New System.Windows.Forms.Button()
        Me.工程期1_ch = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.縮放_bt = New System.Windows.Forms.Button()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.發送_bt = New System.Windows.Forms.Button()
        Me.查閱文件_bt = New System.Windows.Forms.Button()
        Me.列印成EXCEL_bt = New System.Windows.Forms.Button()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.總表範例_bt = New System.Windows.Forms.Button()
        Me.合約改版_bt = New System.Windows.Forms.Button()
        Me.新增資料1_bt = New System.Windows.Forms.Button()
        Me.排序1_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除_bt = New System.Windows.Forms.Button()
        Me.總表編輯_bt = New System.Windows.Forms.Button()
        Me.報價總表存檔_bt = New System.Windows.Forms.Button()
        Me.錨點2 = New System.Windows.Forms.TextBox()
        Me.縮放1_bt = New System.Windows.Forms.Button()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.刪除合約_bt = New System.Windows.Forms.Button()
        Me.存檔_tb = New System.Windows.Forms.Button()
        Me.合約停止_ch = New System.Windows.Forms.CheckBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.工材分離_ch = New System.Windows.Forms.CheckBox()
        Me.視窗2_pl = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.報價明細表1_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.等於_bt = New System.Windows.Forms.Button()
        Me.NUD_03 = New System.Windows.Forms.NumericUpDown()
        Me.清除_bt = New System.Windows.Forms.Button()
        Me.NUD_01 = New System.Windows.Forms.NumericUpDown()
        Me.小數點_bt = New System.Windows.Forms.Button()
        Me.倒退_bt = New System.Windows.Forms.Button()
        Me.計算1_ch = New System.Windows.Forms.ComboBox()
        Me.b0_bt = New System.Windows.Forms.Button()
        Me.b9_bt = New System.Windows.Forms.Button()
        Me.NUD_02 = New System.Windows.Forms.NumericUpDown()
        Me.b8_bt = New System.Windows.Forms.Button()
        Me.b7_bt = New System.Windows.Forms.Button()
        Me.b6_bt = New System.Windows.Forms.Button()
        Me.b5_bt = New System.Windows.Forms.Button()
        Me.b4_bt = New System.Windows.Forms.Button()
        Me.b3_bt = New System.Windows.Forms.Button()
        Me.b2_bt = New System.Windows.Forms.Button()
        Me.b1_bt = New System.Windows.Forms.Button()
        Me.除_bt = New System.Windows.Forms.Button()
        Me.乘_bt = New System.Windows.Forms.Button()
        Me.減_bt = New System.Windows.Forms.Button()
        Me.加_bt = New System.Windows.Forms.Button()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.鍵盤鎖定1_ch = New System.Windows.Forms.CheckBox()
        Me.座標_lb = New System.Windows.Forms.Label()
        Me.結果_tb = New System.Windows.Forms.TextBox()
        Me.文字資料輸入1_bt = New System.Windows.Forms.Button()
        Me.計算式_tb = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.數值1_tb = New System.Windows.Forms.TextBox()
        Me.數值2_tb = New System.Windows.Forms.TextBox()
        Me.選擇項_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.數量_tb = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.合計項_cb = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.單位_tb = New System.Windows.Forms.TextBox()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.內容_tb = New System.Windows.Forms.TextBox()
        Me.數字1_ch = New System.Windows.Forms.CheckBox()
        Me.中文小寫1_ch = New System.Windows.Forms.CheckBox()
        Me.中文大寫1_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM1_cb = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CanceL2_bt = New System.Windows.Forms.Button()
        Me.空間3 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.利潤比4_tb = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.利潤比3_tb = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.總報價_tb = New System.Windows.Forms.TextBox()
        Me.總成本_tb = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.利潤比2_tb = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.利潤比1_tb = New System.Windows.Forms.TextBox()
        Me.報價說明_tb = New System.Windows.Forms.TextBox()
        Me.預估利潤_tb = New System.Windows.Forms.TextBox()
        Me.預估材料總報價_tb = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.工程期_ch = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.最末頁_cb = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.合約編號3_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_tb = New System.Windows.Forms.TextBox()
        Me.明細選項_bt = New System.Windows.Forms.TextBox()
        Me.合約編號1_tb = New System.Windows.Forms.TextBox()
        Me.刪除資料_bt = New System.Windows.Forms.Button()
        Me.合約編號_cb = New System.Windows.Forms.ComboBox()
        Me.新增資料_bt = New System.Windows.Forms.Button()
        Me.自動讀取_bt = New System.Windows.Forms.Button()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.手動輸入_bt = New System.Windows.Forms.Button()
        Me.金額6_und = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.工程款6_nud = New System.Windows.Forms.NumericUpDown()
        Me.最高扣款_bt = New System.Windows.Forms.TextBox()
        Me.合約種類_tb = New System.Windows.Forms.TextBox()
        Me.NUD2 = New System.Windows.Forms.NumericUpDown()
        Me.NUD1 = New System.Windows.Forms.NumericUpDown()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.客戶名稱_tb = New System.Windows.Forms.ComboBox()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.NUD3 = New System.Windows.Forms.NumericUpDown()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.合約種類_cb = New System.Windows.Forms.ComboBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.逾期_bt = New System.Windows.Forms.TextBox()
        Me.工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.客戶地址_tb = New System.Windows.Forms.TextBox()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.金額5_und = New System.Windows.Forms.NumericUpDown()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.工程地點_tb = New System.Windows.Forms.TextBox()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.金額4_und = New System.Windows.Forms.NumericUpDown()
        Me.逾期_英_bt = New System.Windows.Forms.TextBox()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.工期_nud = New System.Windows.Forms.NumericUpDown()
        Me.金額3_und = New System.Windows.Forms.NumericUpDown()
        Me.最高扣款_英_bt = New System.Windows.Forms.TextBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.金額2_und = New System.Windows.Forms.NumericUpDown()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.負責人_B_cb = New System.Windows.Forms.ComboBox()
        Me.金額1_und = New System.Windows.Forms.NumericUpDown()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.立約日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.工程款5_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.工程款4_nud = New System.Windows.Forms.NumericUpDown()
        Me.減價_bt = New System.Windows.Forms.TextBox()
        Me.頁數_bt = New System.Windows.Forms.TextBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.負責人_A_cb = New System.Windows.Forms.ComboBox()
        Me.我司地址_tb = New System.Windows.Forms.TextBox()
        Me.工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.工程款3_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.工程款1_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.廠區_中文_tb = New System.Windows.Forms.TextBox()
        Me.工程款2_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.稅額顯示_lb = New System.Windows.Forms.Label()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.第1期_dgv = New System.Windows.Forms.DataGridView()
        Me.第2期_dgv = New System.Windows.Forms.DataGridView()
        Me.第3期_dgv = New System.Windows.Forms.DataGridView()
        Me.第4期_dgv = New System.Windows.Forms.DataGridView()
        Me.第5期_dgv = New System.Windows.Forms.DataGridView()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.預估工資總報價_tb = New System.Windows.Forms.TextBox()
        Me.預估材料總成本_tb = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.預估工資總成本_tb = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.報價總表_dgv = New System.Windows.Forms.DataGridView()
        Me.彙總存檔_bt = New System.Windows.Forms.Button()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.啟用批量選擇_ch = New System.Windows.Forms.CheckBox()
        Me.視窗3_pl = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.報價係數1_dgv = New System.Windows.Forms.DataGridView()
        Me.座標1_lb = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.鍵盤鎖定2_ch = New System.Windows.Forms.CheckBox()
        Me.等於1_bt = New System.Windows.Forms.Button()
        Me.NUD_06 = New System.Windows.Forms.NumericUpDown()
        Me.清除1_bt = New System.Windows.Forms.Button()
        Me.NUD_04 = New System.Windows.Forms.NumericUpDown()
        Me.小數點1_bt = New System.Windows.Forms.Button()
        Me.倒退1_bt = New System.Windows.Forms.Button()
        Me.計算2_ch = New System.Windows.Forms.ComboBox()
        Me.A0_bt = New System.Windows.Forms.Button()
        Me.A9_bt = New System.Windows.Forms.Button()
        Me.NUD_05 = New System.Windows.Forms.NumericUpDown()
        Me.A8_bt = New System.Windows.Forms.Button()
        Me.A7_bt = New System.Windows.Forms.Button()
        Me.A6_bt = New System.Windows.Forms.Button()
        Me.選擇1_lb = New System.Windows.Forms.Label()
        Me.A5_bt = New System.Windows.Forms.Button()
        Me.A4_bt = New System.Windows.Forms.Button()
        Me.A3_bt = New System.Windows.Forms.Button()
        Me.A2_bt = New System.Windows.Forms.Button()
        Me.A1_bt = New System.Windows.Forms.Button()
        Me.除1_bt = New System.Windows.Forms.Button()
        Me.乘1_bt = New System.Windows.Forms.Button()
        Me.減1_bt = New System.Windows.Forms.Button()
        Me.加1_bt = New System.Windows.Forms.Button()
        Me.文字資料輸入2_bt = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.選擇項1_tb = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.合計項1_cb = New System.Windows.Forms.ComboBox()
        Me.單位1_tb = New System.Windows.Forms.TextBox()
        Me.備註1_tb = New System.Windows.Forms.TextBox()
        Me.內容1_tb = New System.Windows.Forms.TextBox()
        Me.數字2_ch = New System.Windows.Forms.CheckBox()
        Me.中文小寫2_ch = New System.Windows.Forms.CheckBox()
        Me.中文大寫2_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM2_cb = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.結果1_tb = New System.Windows.Forms.TextBox()
        Me.計算式1_tb = New System.Windows.Forms.TextBox()
        Me.數值3_tb = New System.Windows.Forms.TextBox()
        Me.數值4_tb = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CanceL3_bt = New System.Windows.Forms.Button()
        Me.視窗1_pl = New System.Windows.Forms.Panel()
        Me.物料群組_Panel = New System.Windows.Forms.Panel()
        Me.複製係數範本_tb = New System.Windows.Forms.Button()
        Me.係數項目新增_bt = New System.Windows.Forms.Button()
        Me.係數項目刪除_bt = New System.Windows.Forms.Button()
        Me.係數項目修改_bt = New System.Windows.Forms.Button()
        Me.係數單位_cb = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.係數項目_cb = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.係數_nup = New System.Windows.Forms.NumericUpDown()
        Me.Cancel1_bt = New System.Windows.Forms.Button()
        Me.合約_lb = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.報價係數_dgv = New System.Windows.Forms.DataGridView()
        Me.報價單立約日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.報價單合約編號_tb = New System.Windows.Forms.TextBox()
        Me.報價工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.報價工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.報價單客戶名稱_cb = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.報價明細表_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.工資_ch = New System.Windows.Forms.CheckBox()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.單位2_tb = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.ITEM3_cb = New System.Windows.Forms.ComboBox()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.利潤表_ch = New System.Windows.Forms.CheckBox()
        Me.材料_ch = New System.Windows.Forms.CheckBox()
        Me.係數範本_tb = New System.Windows.Forms.Button()
        Me.編輯係數_bt = New System.Windows.Forms.Button()
        Me.規格顯示修改_bt = New System.Windows.Forms.Button()
        Me.修改明細表上的材料指定_bt = New System.Windows.Forms.Button()
        Me.選擇材料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.新增資料2_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除1_bt = New System.Windows.Forms.Button()
        Me.明細表編輯_bt = New System.Windows.Forms.Button()
        Me.報價明細表存檔_bt = New System.Windows.Forms.Button()
        Me.排序2_bt = New System.Windows.Forms.Button()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.詳細資料3_ch = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.刪除1_bt = New System.Windows.Forms.Button()
        Me.係數_nud = New System.Windows.Forms.NumericUpDown()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.使用計算機_ch = New System.Windows.Forms.CheckBox()
        Me.直接輸入_ch = New System.Windows.Forms.CheckBox()
        Me.材料加入1_bt = New System.Windows.Forms.Button()
        Me.修改樓層_迴圈_bt = New System.Windows.Forms.Button()
        Me.新增物件_bt = New System.Windows.Forms.Button()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.樓層_迴路_cb = New System.Windows.Forms.ComboBox()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.修改試算表名稱_bt = New System.Windows.Forms.Button()
        Me.新增試算表_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.試算表_cb = New System.Windows.Forms.ComboBox()
        Me.試算表_dgv = New System.Windows.Forms.DataGridView()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.空間1 = New System.Windows.Forms.Panel()
        Me.BOM_p = New System.Windows.Forms.Panel()
        Me.詳細資料1_ch = New System.Windows.Forms.CheckBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.BOM新增到明細表_bt = New System.Windows.Forms.Button()
        Me.中文小寫3_ch = New System.Windows.Forms.CheckBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.主項目_tb = New System.Windows.Forms.TextBox()
        Me.BOM表明細_dgv = New System.Windows.Forms.DataGridView()
        Me.中文大寫3_ch = New System.Windows.Forms.CheckBox()
        Me.ITEM4_cb = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.主管_dgv = New System.Windows.Forms.DataGridView()
        Me.圖庫清單_dgv = New System.Windows.Forms.DataGridView()
        Me.項目流水_tb = New System.Windows.Forms.TextBox()
        Me.選擇項3_tb = New System.Windows.Forms.TextBox()
        Me.連動編號_tb = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.選擇項2_tb = New System.Windows.Forms.TextBox()
        Me.DGV位置2 = New System.Windows.Forms.NumericUpDown()
        Me.DGV位置1 = New System.Windows.Forms.NumericUpDown()
        Me.明細表流水_tb = New System.Windows.Forms.TextBox()
        Me.總表流水_tb = New System.Windows.Forms.TextBox()
        Me.Y_2_tb = New System.Windows.Forms.TextBox()
        Me.Y_3_tb = New System.Windows.Forms.TextBox()
        Me.係數合約號_tb = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.係數流水號_tb = New System.Windows.Forms.TextBox()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.X_2_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.X_3_tb = New System.Windows.Forms.TextBox()
        Me.存檔比較_dgv = New System.Windows.Forms.DataGridView()
        Me.範例文本_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.表號_tb = New System.Windows.Forms.TextBox()
        Me.表頭_tb = New System.Windows.Forms.TextBox()
        Me.試算控制表_dgv = New System.Windows.Forms.DataGridView()
        Me.BOM表控制_dgv = New System.Windows.Forms.DataGridView()
        Me.合約_p = New System.Windows.Forms.Panel()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.詳細資料_ch = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.合約編號2_cb = New System.Windows.Forms.ComboBox()
        Me.合約編號_1_tb = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.關鍵字搜尋1_tb = New System.Windows.Forms.TextBox()
        Me.查詢1_bt = New System.Windows.Forms.Button()
        Me.選取資料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.報價明細表2_dgv = New System.Windows.Forms.DataGridView()
        Me.合約1_dgv = New System.Windows.Forms.DataGridView()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.物料_p = New System.Windows.Forms.Panel()
        Me.帶上歷史單價_ch = New System.Windows.Forms.CheckBox()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.歷史單價_tb = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.最後採購日_tb = New System.Windows.Forms.TextBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.甲方_cb = New System.Windows.Forms.ComboBox()
        Me.未折價前_tb = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.歸零位數_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.稅後歸零_ch = New System.Windows.Forms.CheckBox()
        Me.稅前歸零_ch = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.折讓比例_nud = New System.Windows.Forms.NumericUpDown()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.報價小計_tb = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.折價計算_bt = New System.Windows.Forms.Button()
        Me.歸零數_tb = New System.Windows.Forms.TextBox()
        Me.印尼盾_ch = New System.Windows.Forms.CheckBox()
        Me.人民幣_ch = New System.Windows.Forms.CheckBox()
        Me.美金_ch = New System.Windows.Forms.CheckBox()
        Me.台幣_ch = New System.Windows.Forms.CheckBox()
        Me.建立合約資料_tc = New System.Windows.Forms.TabPage()
        Me.工程合約報價明細_tc = New System.Windows.Forms.TabPage()
        Me.工程合約試算表_tc = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SuspendLayout()
        Me.合約_ch.Name = "合約_ch"
        Me.合約_ch.Text = "合約"
        Me.合約_ch.AutoSize = True
        Me.BOM_ch.Name = "BOM_ch"
        Me.BOM_ch.Text = "BOM"
        Me.BOM_ch.AutoSize = True
        Me.視窗4_pl.Name = "視窗4_pl"
        Me.視窗4_pl.Size = New System.Drawing.Size(200, 60)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(200, 60)
        Me.轉移_ch.Name = "轉移_ch"
        Me.轉移_ch.Text = "轉移"
        Me.轉移_ch.AutoSize = True
        Me.改版_ch.Name = "改版_ch"
        Me.改版_ch.Text = "改版"
        Me.改版_ch.AutoSize = True
        Me.複製轉移_bt.Name = "複製轉移_bt"
        Me.複製轉移_bt.Text = "複製轉移"
        Me.複製轉移_bt.Size = New System.Drawing.Size(110, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "新合約編號"
        Me.Label48.AutoSize = True
        Me.合約編號3_n_tb.Name = "合約編號3_n_tb"
        Me.合約編號3_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號2_n_tb.Name = "合約編號2_n_tb"
        Me.合約編號2_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號1_n_tb.Name = "合約編號1_n_tb"
        Me.合約編號1_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號_n_cb.Name = "合約編號_n_cb"
        Me.合約編號_n_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "原合約編號"
        Me.Label46.AutoSize = True
        Me.合約編號3_o_tb.Name = "合約編號3_o_tb"
        Me.合約編號3_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號2_o_tb.Name = "合約編號2_o_tb"
        Me.合約編號2_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號1_o_tb.Name = "合約編號1_o_tb"
        Me.合約編號1_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號_o_cb.Name = "合約編號_o_cb"
        Me.合約編號_o_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "方式"
        Me.Label47.AutoSize = True
        Me.新建_ch.Name = "新建_ch"
        Me.新建_ch.Text = "新建"
        Me.新建_ch.AutoSize = True
        Me.Label72.Name = "Label72"
        Me.Label72.Text = ""
        Me.Label72.AutoSize = True
        Me.Label56.Name = "Label56"
        Me.Label56.Text = ""
        Me.Label56.AutoSize = True
        Me.CanceL4_bt.Name = "CanceL4_bt"
        Me.CanceL4_bt.Text = "關閉"
        Me.CanceL4_bt.Size = New System.Drawing.Size(110, 28)
        Me.錨點1.Name = "錨點1"
        Me.錨點1.Size = New System.Drawing.Size(120, 23)
        Me.空間2.Name = "空間2"
        Me.空間2.Size = New System.Drawing.Size(200, 60)
        Me.物料_ch.Name = "物料_ch"
        Me.物料_ch.Text = "物料"
        Me.物料_ch.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "工程期數"
        Me.Label41.AutoSize = True
        Me.合約編號清單_bt.Name = "合約編號清單_bt"
        Me.合約編號清單_bt.Text = "合約編號清單"
        Me.合約編號清單_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.Size = New System.Drawing.Size(140, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "甲方"
        Me.Label40.AutoSize = True
        Me.縮放_bt.Name = "縮放_bt"
        Me.縮放_bt.Text = "縮放"
        Me.縮放_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "合約編號"
        Me.Label2.AutoSize = True
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(560, 260)
        Me.發送_bt.Name = "發送_bt"
        Me.發送_bt.Text = "發送"
        Me.發送_bt.Size = New System.Drawing.Size(110, 28)
        Me.查閱文件_bt.Name = "查閱文件_bt"
        Me.查閱文件_bt.Text = "查閱文件"
        Me.查閱文件_bt.Size = New System.Drawing.Size(110, 28)
        Me.列印成EXCEL_bt.Name = "列印成EXCEL_bt"
        Me.列印成EXCEL_bt.Text = "列印成EXCEL"
        Me.列印成EXCEL_bt.Size = New System.Drawing.Size(110, 28)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Text = "縮放2"
        Me.縮放2_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Size = New System.Drawing.Size(560, 220)
        Me.合約_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.總表範例_bt.Name = "總表範例_bt"
        Me.總表範例_bt.Text = "總表範例"
        Me.總表範例_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約改版_bt.Name = "合約改版_bt"
        Me.合約改版_bt.Text = "合約改版"
        Me.合約改版_bt.Size = New System.Drawing.Size(110, 28)
        Me.新增資料1_bt.Name = "新增資料1_bt"
        Me.新增資料1_bt.Text = "新增資料1"
        Me.新增資料1_bt.Size = New System.Drawing.Size(110, 28)
        Me.排序1_bt.Name = "排序1_bt"
        Me.排序1_bt.Text = "排序1"
        Me.排序1_bt.Size = New System.Drawing.Size(110, 28)
        Me.總表選擇刪除_bt.Name = "總表選擇刪除_bt"
        Me.總表選擇刪除_bt.Text = "總表選擇刪除"
        Me.總表選擇刪除_bt.Size = New System.Drawing.Size(110, 28)
        Me.總表編輯_bt.Name = "總表編輯_bt"
        Me.總表編輯_bt.Text = "總表編輯"
        Me.總表編輯_bt.Size = New System.Drawing.Size(110, 28)
        Me.報價總表存檔_bt.Name = "報價總表存檔_bt"
        Me.報價總表存檔_bt.Text = "報價總表存檔"
        Me.報價總表存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.錨點2.Name = "錨點2"
        Me.錨點2.Size = New System.Drawing.Size(120, 23)
        Me.縮放1_bt.Name = "縮放1_bt"
        Me.縮放1_bt.Text = "縮放1"
        Me.縮放1_bt.Size = New System.Drawing.Size(110, 28)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.Size = New System.Drawing.Size(110, 28)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 20)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(120, 23)
        Me.刪除合約_bt.Name = "刪除合約_bt"
        Me.刪除合約_bt.Text = "刪除合約"
        Me.刪除合約_bt.Size = New System.Drawing.Size(110, 28)
        Me.存檔_tb.Name = "存檔_tb"
        Me.存檔_tb.Text = "存檔"
        Me.存檔_tb.Size = New System.Drawing.Size(110, 28)
        Me.合約停止_ch.Name = "合約停止_ch"
        Me.合約停止_ch.Text = "合約停止"
        Me.合約停止_ch.AutoSize = True
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "進度"
        Me.Label53.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "關鍵字搜尋"
        Me.Label7.AutoSize = True
        Me.工材分離_ch.Name = "工材分離_ch"
        Me.工材分離_ch.Text = "工材分離"
        Me.工材分離_ch.AutoSize = True
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.Size = New System.Drawing.Size(200, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 60)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "報價總表編輯"
        Me.Label44.AutoSize = True
        Me.報價明細表1_dgv.Name = "報價明細表1_dgv"
        Me.報價明細表1_dgv.Size = New System.Drawing.Size(560, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "計算機"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 60)
        Me.等於_bt.Name = "等於_bt"
        Me.等於_bt.Text = "等於"
        Me.等於_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_03.Name = "NUD_03"
        Me.NUD_03.Size = New System.Drawing.Size(70, 23)
        Me.清除_bt.Name = "清除_bt"
        Me.清除_bt.Text = "清除"
        Me.清除_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_01.Name = "NUD_01"
        Me.NUD_01.Size = New System.Drawing.Size(70, 23)
        Me.小數點_bt.Name = "小數點_bt"
        Me.小數點_bt.Text = "小數點"
        Me.小數點_bt.Size = New System.Drawing.Size(110, 28)
        Me.倒退_bt.Name = "倒退_bt"
        Me.倒退_bt.Text = "倒退"
        Me.倒退_bt.Size = New System.Drawing.Size(110, 28)
        Me.計算1_ch.Name = "計算1_ch"
        Me.計算1_ch.Size = New System.Drawing.Size(140, 23)
        Me.b0_bt.Name = "b0_bt"
        Me.b0_bt.Text = "0"
        Me.b0_bt.Size = New System.Drawing.Size(110, 28)
        Me.b9_bt.Name = "b9_bt"
        Me.b9_bt.Text = "9"
        Me.b9_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_02.Name = "NUD_02"
        Me.NUD_02.Size = New System.Drawing.Size(70, 23)
        Me.b8_bt.Name = "b8_bt"
        Me.b8_bt.Text = "8"
        Me.b8_bt.Size = New System.Drawing.Size(110, 28)
        Me.b7_bt.Name = "b7_bt"
        Me.b7_bt.Text = "7"
        Me.b7_bt.Size = New System.Drawing.Size(110, 28)
        Me.b6_bt.Name = "b6_bt"
        Me.b6_bt.Text = "6"
        Me.b6_bt.Size = New System.Drawing.Size(110, 28)
        Me.b5_bt.Name = "b5_bt"
        Me.b5_bt.Text = "5"
        Me.b5_bt.Size = New System.Drawing.Size(110, 28)
        Me.b4_bt.Name = "b4_bt"
        Me.b4_bt.Text = "4"
        Me.b4_bt.Size = New System.Drawing.Size(110, 28)
        Me.b3_bt.Name = "b3_bt"
        Me.b3_bt.Text = "3"
        Me.b3_bt.Size = New System.Drawing.Size(110, 28)
        Me.b2_bt.Name = "b2_bt"
        Me.b2_bt.Text = "2"
        Me.b2_bt.Size = New System.Drawing.Size(110, 28)
        Me.b1_bt.Name = "b1_bt"
        Me.b1_bt.Text = "1"
        Me.b1_bt.Size = New System.Drawing.Size(110, 28)
        Me.除_bt.Name = "除_bt"
        Me.除_bt.Text = "除"
        Me.除_bt.Size = New System.Drawing.Size(110, 28)
        Me.乘_bt.Name = "乘_bt"
        Me.乘_bt.Text = "乘"
        Me.乘_bt.Size = New System.Drawing.Size(110, 28)
        Me.減_bt.Name = "減_bt"
        Me.減_bt.Text = "減"
        Me.減_bt.Size = New System.Drawing.Size(110, 28)
        Me.加_bt.Name = "加_bt"
        Me.加_bt.Text = "加"
        Me.加_bt.Size = New System.Drawing.Size(110, 28)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.Text = "選擇"
        Me.選擇_lb.AutoSize = True
        Me.鍵盤鎖定1_ch.Name = "鍵盤鎖定1_ch"
        Me.鍵盤鎖定1_ch.Text = "鍵盤鎖定"
        Me.鍵盤鎖定1_ch.AutoSize = True
        Me.座標_lb.Name = "座標_lb"
        Me.座標_lb.Text = "座標"
        Me.座標_lb.AutoSize = True
        Me.結果_tb.Name = "結果_tb"
        Me.結果_tb.Size = New System.Drawing.Size(120, 23)
        Me.文字資料輸入1_bt.Name = "文字資料輸入1_bt"
        Me.文字資料輸入1_bt.Text = "文字資料輸入"
        Me.文字資料輸入1_bt.Size = New System.Drawing.Size(110, 28)
        Me.計算式_tb.Name = "計算式_tb"
        Me.計算式_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "數值"
        Me.Label24.AutoSize = True
        Me.數值1_tb.Name = "數值1_tb"
        Me.數值1_tb.Size = New System.Drawing.Size(120, 23)
        Me.數值2_tb.Name = "數值2_tb"
        Me.數值2_tb.Size = New System.Drawing.Size(120, 23)
        Me.選擇項_tb.Name = "選擇項_tb"
        Me.選擇項_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "總表文字資料"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 60)
        Me.數量_tb.Name = "數量_tb"
        Me.數量_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "數量"
        Me.Label45.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "合計項"
        Me.Label31.AutoSize = True
        Me.合計項_cb.Name = "合計項_cb"
        Me.合計項_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "單位"
        Me.Label30.AutoSize = True
        Me.單位_tb.Name = "單位_tb"
        Me.單位_tb.Size = New System.Drawing.Size(120, 23)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(120, 23)
        Me.內容_tb.Name = "內容_tb"
        Me.內容_tb.Size = New System.Drawing.Size(120, 23)
        Me.數字1_ch.Name = "數字1_ch"
        Me.數字1_ch.Text = "數字"
        Me.數字1_ch.AutoSize = True
        Me.中文小寫1_ch.Name = "中文小寫1_ch"
        Me.中文小寫1_ch.Text = "中文小寫"
        Me.中文小寫1_ch.AutoSize = True
        Me.中文大寫1_ch.Name = "中文大寫1_ch"
        Me.中文大寫1_ch.Text = "中文大寫"
        Me.中文大寫1_ch.AutoSize = True
        Me.ITEM1_cb.Name = "ITEM1_cb"
        Me.ITEM1_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "項次"
        Me.Label25.AutoSize = True
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "備註"
        Me.Label23.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "內容"
        Me.Label16.AutoSize = True
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.Text = "關閉"
        Me.CanceL2_bt.Size = New System.Drawing.Size(110, 28)
        Me.空間3.Name = "空間3"
        Me.空間3.Size = New System.Drawing.Size(200, 60)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "工資利潤比"
        Me.Label76.AutoSize = True
        Me.利潤比4_tb.Name = "利潤比4_tb"
        Me.利潤比4_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "材料利潤比"
        Me.Label71.AutoSize = True
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "總利潤比"
        Me.Label70.AutoSize = True
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "折讓後利潤比"
        Me.Label69.AutoSize = True
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "總報價"
        Me.Label68.AutoSize = True
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "總成本"
        Me.Label67.AutoSize = True
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "預估利潤"
        Me.Label64.AutoSize = True
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "材料總報價"
        Me.Label63.AutoSize = True
        Me.利潤比3_tb.Name = "利潤比3_tb"
        Me.利潤比3_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "報價說明"
        Me.Label60.AutoSize = True
        Me.總報價_tb.Name = "總報價_tb"
        Me.總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.總成本_tb.Name = "總成本_tb"
        Me.總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = ""
        Me.Label58.AutoSize = True
        Me.Label59.Name = "Label59"
        Me.Label59.Text = ""
        Me.Label59.AutoSize = True
        Me.利潤比2_tb.Name = "利潤比2_tb"
        Me.利潤比2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = ""
        Me.Label57.AutoSize = True
        Me.利潤比1_tb.Name = "利潤比1_tb"
        Me.利潤比1_tb.Size = New System.Drawing.Size(120, 23)
        Me.報價說明_tb.Name = "報價說明_tb"
        Me.報價說明_tb.Size = New System.Drawing.Size(120, 23)
        Me.預估利潤_tb.Name = "預估利潤_tb"
        Me.預估利潤_tb.Size = New System.Drawing.Size(120, 23)
        Me.預估材料總報價_tb.Name = "預估材料總報價_tb"
        Me.預估材料總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 60)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "合約種類"
        Me.Label42.AutoSize = True
        Me.Label379.Name = "Label379"
        Me.Label379.Text = "工程期數"
        Me.Label379.AutoSize = True
        Me.工程期_ch.Name = "工程期_ch"
        Me.工程期_ch.Size = New System.Drawing.Size(140, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "金額"
        Me.Label19.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "最末頁"
        Me.Label15.AutoSize = True
        Me.最末頁_cb.Name = "最末頁_cb"
        Me.最末頁_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "合約編號"
        Me.Label20.AutoSize = True
        Me.合約編號3_tb.Name = "合約編號3_tb"
        Me.合約編號3_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號2_tb.Name = "合約編號2_tb"
        Me.合約編號2_tb.Size = New System.Drawing.Size(120, 23)
        Me.明細選項_bt.Name = "明細選項_bt"
        Me.明細選項_bt.Size = New System.Drawing.Size(120, 23)
        Me.合約編號1_tb.Name = "合約編號1_tb"
        Me.合約編號1_tb.Size = New System.Drawing.Size(120, 23)
        Me.刪除資料_bt.Name = "刪除資料_bt"
        Me.刪除資料_bt.Text = "刪除資料"
        Me.刪除資料_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約編號_cb.Name = "合約編號_cb"
        Me.合約編號_cb.Items.AddRange(New Object() {"TORRIDOR", "LANTAVIA"})
        Me.合約編號_cb.Size = New System.Drawing.Size(140, 23)
        Me.新增資料_bt.Name = "新增資料_bt"
        Me.新增資料_bt.Text = "新增資料"
        Me.新增資料_bt.Size = New System.Drawing.Size(110, 28)
        Me.自動讀取_bt.Name = "自動讀取_bt"
        Me.自動讀取_bt.Text = "自動讀取"
        Me.自動讀取_bt.Size = New System.Drawing.Size(110, 28)
        Me.Label397.Name = "Label397"
        Me.Label397.Text = "第四期工程款"
        Me.Label397.AutoSize = True
        Me.手動輸入_bt.Name = "手動輸入_bt"
        Me.手動輸入_bt.Text = "手動輸入"
        Me.手動輸入_bt.Size = New System.Drawing.Size(110, 28)
        Me.金額6_und.Name = "金額6_und"
        Me.金額6_und.Size = New System.Drawing.Size(70, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "金額"
        Me.Label5.AutoSize = True
        Me.工程款6_nud.Name = "工程款6_nud"
        Me.工程款6_nud.Size = New System.Drawing.Size(70, 23)
        Me.最高扣款_bt.Name = "最高扣款_bt"
        Me.最高扣款_bt.Size = New System.Drawing.Size(120, 23)
        Me.合約種類_tb.Name = "合約種類_tb"
        Me.合約種類_tb.Size = New System.Drawing.Size(120, 23)
        Me.NUD2.Name = "NUD2"
        Me.NUD2.Size = New System.Drawing.Size(70, 23)
        Me.NUD1.Name = "NUD1"
        Me.NUD1.Size = New System.Drawing.Size(70, 23)
        Me.Label372.Name = "Label372"
        Me.Label372.Text = "客戶名稱"
        Me.Label372.AutoSize = True
        Me.Label394.Name = "Label394"
        Me.Label394.Text = "甲方負責人"
        Me.Label394.AutoSize = True
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.Size = New System.Drawing.Size(140, 23)
        Me.Label396.Name = "Label396"
        Me.Label396.Text = "第一期工程款"
        Me.Label396.AutoSize = True
        Me.Label373.Name = "Label373"
        Me.Label373.Text = "含稅總價"
        Me.Label373.AutoSize = True
        Me.NUD3.Name = "NUD3"
        Me.NUD3.Size = New System.Drawing.Size(70, 23)
        Me.Label374.Name = "Label374"
        Me.Label374.Text = "未稅金額"
        Me.Label374.AutoSize = True
        Me.合約種類_cb.Name = "合約種類_cb"
        Me.合約種類_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label375.Name = "Label375"
        Me.Label375.Text = "工程名稱(中文)"
        Me.Label375.AutoSize = True
        Me.逾期_bt.Name = "逾期_bt"
        Me.逾期_bt.Size = New System.Drawing.Size(120, 23)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label395.Name = "Label395"
        Me.Label395.Text = "客戶地址"
        Me.Label395.AutoSize = True
        Me.客戶地址_tb.Name = "客戶地址_tb"
        Me.客戶地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label393.Name = "Label393"
        Me.Label393.Text = "工程廠區"
        Me.Label393.AutoSize = True
        Me.金額5_und.Name = "金額5_und"
        Me.金額5_und.Size = New System.Drawing.Size(70, 23)
        Me.Label380.Name = "Label380"
        Me.Label380.Text = "工程地點"
        Me.Label380.AutoSize = True
        Me.工程地點_tb.Name = "工程地點_tb"
        Me.工程地點_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label406.Name = "Label406"
        Me.Label406.Text = "英文"
        Me.Label406.AutoSize = True
        Me.金額4_und.Name = "金額4_und"
        Me.金額4_und.Size = New System.Drawing.Size(70, 23)
        Me.逾期_英_bt.Name = "逾期_英_bt"
        Me.逾期_英_bt.Size = New System.Drawing.Size(120, 23)
        Me.Label376.Name = "Label376"
        Me.Label376.Text = "工期"
        Me.Label376.AutoSize = True
        Me.工期_nud.Name = "工期_nud"
        Me.工期_nud.Size = New System.Drawing.Size(70, 23)
        Me.金額3_und.Name = "金額3_und"
        Me.金額3_und.Size = New System.Drawing.Size(70, 23)
        Me.最高扣款_英_bt.Name = "最高扣款_英_bt"
        Me.最高扣款_英_bt.Size = New System.Drawing.Size(120, 23)
        Me.Label414.Name = "Label414"
        Me.Label414.Text = "逾期罰款"
        Me.Label414.AutoSize = True
        Me.Label391.Name = "Label391"
        Me.Label391.Text = "英文"
        Me.Label391.AutoSize = True
        Me.金額2_und.Name = "金額2_und"
        Me.金額2_und.Size = New System.Drawing.Size(70, 23)
        Me.Label403.Name = "Label403"
        Me.Label403.Text = "選擇公司"
        Me.Label403.AutoSize = True
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Items.AddRange(New Object() {"Contoso Trading Co., Ltd.", "PT. Fabrikam Asia"})
        Me.選擇公司_cb.Size = New System.Drawing.Size(140, 23)
        Me.負責人_B_cb.Name = "負責人_B_cb"
        Me.負責人_B_cb.Size = New System.Drawing.Size(140, 23)
        Me.金額1_und.Name = "金額1_und"
        Me.金額1_und.Size = New System.Drawing.Size(70, 23)
        Me.Label407.Name = "Label407"
        Me.Label407.Text = "立約日期"
        Me.Label407.AutoSize = True
        Me.立約日期_dtp.Name = "立約日期_dtp"
        Me.立約日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.Label410.Name = "Label410"
        Me.Label410.Text = "頁數"
        Me.Label410.AutoSize = True
        Me.工程款5_nud.Name = "工程款5_nud"
        Me.工程款5_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label408.Name = "Label408"
        Me.Label408.Text = "減價"
        Me.Label408.AutoSize = True
        Me.Label377.Name = "Label377"
        Me.Label377.Text = "天"
        Me.Label377.AutoSize = True
        Me.Label405.Name = "Label405"
        Me.Label405.Text = "金額"
        Me.Label405.AutoSize = True
        Me.工程款4_nud.Name = "工程款4_nud"
        Me.工程款4_nud.Size = New System.Drawing.Size(70, 23)
        Me.減價_bt.Name = "減價_bt"
        Me.減價_bt.Size = New System.Drawing.Size(120, 23)
        Me.頁數_bt.Name = "頁數_bt"
        Me.頁數_bt.Size = New System.Drawing.Size(120, 23)
        Me.Label409.Name = "Label409"
        Me.Label409.Text = "我司負責人"
        Me.Label409.AutoSize = True
        Me.Label399.Name = "Label399"
        Me.Label399.Text = "我司地址"
        Me.Label399.AutoSize = True
        Me.負責人_A_cb.Name = "負責人_A_cb"
        Me.負責人_A_cb.Size = New System.Drawing.Size(140, 23)
        Me.我司地址_tb.Name = "我司地址_tb"
        Me.我司地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程款3_nud.Name = "工程款3_nud"
        Me.工程款3_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label404.Name = "Label404"
        Me.Label404.Text = "最高扣罰"
        Me.Label404.AutoSize = True
        Me.Label413.Name = "Label413"
        Me.Label413.Text = "英文"
        Me.Label413.AutoSize = True
        Me.Label412.Name = "Label412"
        Me.Label412.Text = "期款細項"
        Me.Label412.AutoSize = True
        Me.Label400.Name = "Label400"
        Me.Label400.Text = "輸入方式"
        Me.Label400.AutoSize = True
        Me.工程款1_nud.Name = "工程款1_nud"
        Me.工程款1_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label378.Name = "Label378"
        Me.Label378.Text = "工程名稱(英文)"
        Me.Label378.AutoSize = True
        Me.廠區_中文_tb.Name = "廠區_中文_tb"
        Me.廠區_中文_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程款2_nud.Name = "工程款2_nud"
        Me.工程款2_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "第三期工程款"
        Me.Label28.AutoSize = True
        Me.Label382.Name = "Label382"
        Me.Label382.Text = "金額"
        Me.Label382.AutoSize = True
        Me.稅額顯示_lb.Name = "稅額顯示_lb"
        Me.稅額顯示_lb.Text = "稅額顯示"
        Me.稅額顯示_lb.AutoSize = True
        Me.CH2.Name = "CH2"
        Me.CH2.Text = "CH2"
        Me.CH2.AutoSize = True
        Me.CH1.Name = "CH1"
        Me.CH1.Text = "CH1"
        Me.CH1.AutoSize = True
        Me.Label402.Name = "Label402"
        Me.Label402.Text = "金額"
        Me.Label402.AutoSize = True
        Me.Label392.Name = "Label392"
        Me.Label392.Text = "第二期工程款"
        Me.Label392.AutoSize = True
        Me.Label381.Name = "Label381"
        Me.Label381.Text = "金額"
        Me.Label381.AutoSize = True
        Me.Label386.Name = "Label386"
        Me.Label386.Text = "第五期工程款"
        Me.Label386.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "工程款總數"
        Me.Label21.AutoSize = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(560, 260)
        Me.第1期_dgv.Name = "第1期_dgv"
        Me.第1期_dgv.Size = New System.Drawing.Size(560, 220)
        Me.第1期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.第1期_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage5.Controls.Add(Me.第1期_dgv)
        Me.第2期_dgv.Name = "第2期_dgv"
        Me.第2期_dgv.Size = New System.Drawing.Size(560, 220)
        Me.第2期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.第2期_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage6.Controls.Add(Me.第2期_dgv)
        Me.第3期_dgv.Name = "第3期_dgv"
        Me.第3期_dgv.Size = New System.Drawing.Size(560, 220)
        Me.第3期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.第3期_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage7.Controls.Add(Me.第3期_dgv)
        Me.第4期_dgv.Name = "第4期_dgv"
        Me.第4期_dgv.Size = New System.Drawing.Size(560, 220)
        Me.第4期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.第4期_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage8.Controls.Add(Me.第4期_dgv)
        Me.第5期_dgv.Name = "第5期_dgv"
        Me.第5期_dgv.Size = New System.Drawing.Size(560, 220)
        Me.第5期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.第5期_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage9.Controls.Add(Me.第5期_dgv)
        Me.Label388.Name = "Label388"
        Me.Label388.Text = "工資總報價"
        Me.Label388.AutoSize = True
        Me.Label387.Name = "Label387"
        Me.Label387.Text = "工資總成本"
        Me.Label387.AutoSize = True
        Me.Label390.Name = "Label390"
        Me.Label390.Text = "材料總成本"
        Me.Label390.AutoSize = True
        Me.Label389.Name = "Label389"
        Me.Label389.Text = "報價總表"
        Me.Label389.AutoSize = True
        Me.Label411.Name = "Label411"
        Me.Label411.Text = ""
        Me.Label411.AutoSize = True
        Me.Label29.Name = "Label29"
        Me.Label29.Text = ""
        Me.Label29.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label35.Text = ""
        Me.Label35.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label34.Text = ""
        Me.Label34.AutoSize = True
        Me.預估工資總報價_tb.Name = "預估工資總報價_tb"
        Me.預估工資總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.預估材料總成本_tb.Name = "預估材料總成本_tb"
        Me.預估材料總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = ""
        Me.Label54.AutoSize = True
        Me.預估工資總成本_tb.Name = "預估工資總成本_tb"
        Me.預估工資總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = ""
        Me.Label55.AutoSize = True
        Me.Label65.Name = "Label65"
        Me.Label65.Text = ""
        Me.Label65.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.Label62.Text = ""
        Me.Label62.AutoSize = True
        Me.Label66.Name = "Label66"
        Me.Label66.Text = ""
        Me.Label66.AutoSize = True
        Me.Label61.Name = "Label61"
        Me.Label61.Text = ""
        Me.Label61.AutoSize = True
        Me.報價總表_dgv.Name = "報價總表_dgv"
        Me.報價總表_dgv.Size = New System.Drawing.Size(560, 220)
        Me.彙總存檔_bt.Name = "彙總存檔_bt"
        Me.彙總存檔_bt.Text = "彙總存檔"
        Me.彙總存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.啟用批量選擇_ch.Name = "啟用批量選擇_ch"
        Me.啟用批量選擇_ch.Text = "啟用批量選擇"
        Me.啟用批量選擇_ch.AutoSize = True
        Me.視窗3_pl.Name = "視窗3_pl"
        Me.視窗3_pl.Size = New System.Drawing.Size(200, 60)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 60)
        Me.報價係數1_dgv.Name = "報價係數1_dgv"
        Me.報價係數1_dgv.Size = New System.Drawing.Size(560, 220)
        Me.座標1_lb.Name = "座標1_lb"
        Me.座標1_lb.Text = "座標1"
        Me.座標1_lb.AutoSize = True
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = "計算機"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 60)
        Me.鍵盤鎖定2_ch.Name = "鍵盤鎖定2_ch"
        Me.鍵盤鎖定2_ch.Text = "鍵盤鎖定"
        Me.鍵盤鎖定2_ch.AutoSize = True
        Me.等於1_bt.Name = "等於1_bt"
        Me.等於1_bt.Text = "="
        Me.等於1_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_06.Name = "NUD_06"
        Me.NUD_06.Size = New System.Drawing.Size(70, 23)
        Me.清除1_bt.Name = "清除1_bt"
        Me.清除1_bt.Text = "C"
        Me.清除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_04.Name = "NUD_04"
        Me.NUD_04.Size = New System.Drawing.Size(70, 23)
        Me.小數點1_bt.Name = "小數點1_bt"
        Me.小數點1_bt.Text = "."
        Me.小數點1_bt.Size = New System.Drawing.Size(110, 28)
        Me.倒退1_bt.Name = "倒退1_bt"
        Me.倒退1_bt.Text = "←"
        Me.倒退1_bt.Size = New System.Drawing.Size(110, 28)
        Me.計算2_ch.Name = "計算2_ch"
        Me.計算2_ch.Size = New System.Drawing.Size(140, 23)
        Me.A0_bt.Name = "A0_bt"
        Me.A0_bt.Text = "0"
        Me.A0_bt.Size = New System.Drawing.Size(110, 28)
        Me.A9_bt.Name = "A9_bt"
        Me.A9_bt.Text = "9"
        Me.A9_bt.Size = New System.Drawing.Size(110, 28)
        Me.NUD_05.Name = "NUD_05"
        Me.NUD_05.Size = New System.Drawing.Size(70, 23)
        Me.A8_bt.Name = "A8_bt"
        Me.A8_bt.Text = "8"
        Me.A8_bt.Size = New System.Drawing.Size(110, 28)
        Me.A7_bt.Name = "A7_bt"
        Me.A7_bt.Text = "7"
        Me.A7_bt.Size = New System.Drawing.Size(110, 28)
        Me.A6_bt.Name = "A6_bt"
        Me.A6_bt.Text = "6"
        Me.A6_bt.Size = New System.Drawing.Size(110, 28)
        Me.選擇1_lb.Name = "選擇1_lb"
        Me.選擇1_lb.Text = "選擇"
        Me.選擇1_lb.AutoSize = True
        Me.A5_bt.Name = "A5_bt"
        Me.A5_bt.Text = "5"
        Me.A5_bt.Size = New System.Drawing.Size(110, 28)
        Me.A4_bt.Name = "A4_bt"
        Me.A4_bt.Text = "4"
        Me.A4_bt.Size = New System.Drawing.Size(110, 28)
        Me.A3_bt.Name = "A3_bt"
        Me.A3_bt.Text = "3"
        Me.A3_bt.Size = New System.Drawing.Size(110, 28)
        Me.A2_bt.Name = "A2_bt"
        Me.A2_bt.Text = "2"
        Me.A2_bt.Size = New System.Drawing.Size(110, 28)
        Me.A1_bt.Name = "A1_bt"
        Me.A1_bt.Text = "1"
        Me.A1_bt.Size = New System.Drawing.Size(110, 28)
        Me.除1_bt.Name = "除1_bt"
        Me.除1_bt.Text = "÷"
        Me.除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.乘1_bt.Name = "乘1_bt"
        Me.乘1_bt.Text = "×"
        Me.乘1_bt.Size = New System.Drawing.Size(110, 28)
        Me.減1_bt.Name = "減1_bt"
        Me.減1_bt.Text = "−"
        Me.減1_bt.Size = New System.Drawing.Size(110, 28)
        Me.加1_bt.Name = "加1_bt"
        Me.加1_bt.Text = "+"
        Me.加1_bt.Size = New System.Drawing.Size(110, 28)
        Me.文字資料輸入2_bt.Name = "文字資料輸入2_bt"
        Me.文字資料輸入2_bt.Text = "文字資料輸入"
        Me.文字資料輸入2_bt.Size = New System.Drawing.Size(110, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "選擇項"
        Me.Label13.AutoSize = True
        Me.選擇項1_tb.Name = "選擇項1_tb"
        Me.選擇項1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "明細表文字資料"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "合計項"
        Me.Label14.AutoSize = True
        Me.合計項1_cb.Name = "合計項1_cb"
        Me.合計項1_cb.Size = New System.Drawing.Size(140, 23)
        Me.單位1_tb.Name = "單位1_tb"
        Me.單位1_tb.Size = New System.Drawing.Size(120, 23)
        Me.備註1_tb.Name = "備註1_tb"
        Me.備註1_tb.Size = New System.Drawing.Size(120, 23)
        Me.內容1_tb.Name = "內容1_tb"
        Me.內容1_tb.Size = New System.Drawing.Size(120, 23)
        Me.數字2_ch.Name = "數字2_ch"
        Me.數字2_ch.Text = "數字"
        Me.數字2_ch.AutoSize = True
        Me.中文小寫2_ch.Name = "中文小寫2_ch"
        Me.中文小寫2_ch.Text = "中文小寫"
        Me.中文小寫2_ch.AutoSize = True
        Me.中文大寫2_ch.Name = "中文大寫2_ch"
        Me.中文大寫2_ch.Text = "中文大寫"
        Me.中文大寫2_ch.AutoSize = True
        Me.ITEM2_cb.Name = "ITEM2_cb"
        Me.ITEM2_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "單位"
        Me.Label18.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "備註"
        Me.Label17.AutoSize = True
        Me.結果1_tb.Name = "結果1_tb"
        Me.結果1_tb.Size = New System.Drawing.Size(120, 23)
        Me.計算式1_tb.Name = "計算式1_tb"
        Me.計算式1_tb.Size = New System.Drawing.Size(120, 23)
        Me.數值3_tb.Name = "數值3_tb"
        Me.數值3_tb.Size = New System.Drawing.Size(120, 23)
        Me.數值4_tb.Name = "數值4_tb"
        Me.數值4_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "項次"
        Me.Label36.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "內容"
        Me.Label38.AutoSize = True
        Me.CanceL3_bt.Name = "CanceL3_bt"
        Me.CanceL3_bt.Text = "關閉"
        Me.CanceL3_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Name = "視窗1_pl"
        Me.視窗1_pl.Size = New System.Drawing.Size(200, 60)
        Me.物料群組_Panel.Name = "物料群組_Panel"
        Me.物料群組_Panel.Size = New System.Drawing.Size(200, 60)
        Me.複製係數範本_tb.Name = "複製係數範本_tb"
        Me.複製係數範本_tb.Text = "複製係數範本"
        Me.複製係數範本_tb.Size = New System.Drawing.Size(110, 28)
        Me.係數項目新增_bt.Name = "係數項目新增_bt"
        Me.係數項目新增_bt.Text = "係數項目新增"
        Me.係數項目新增_bt.Size = New System.Drawing.Size(110, 28)
        Me.係數項目刪除_bt.Name = "係數項目刪除_bt"
        Me.係數項目刪除_bt.Text = "係數項目刪除"
        Me.係數項目刪除_bt.Size = New System.Drawing.Size(110, 28)
        Me.係數項目修改_bt.Name = "係數項目修改_bt"
        Me.係數項目修改_bt.Text = "係數項目修改"
        Me.係數項目修改_bt.Size = New System.Drawing.Size(110, 28)
        Me.係數單位_cb.Name = "係數單位_cb"
        Me.係數單位_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "係數"
        Me.Label10.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "單位"
        Me.Label12.AutoSize = True
        Me.係數項目_cb.Name = "係數項目_cb"
        Me.係數項目_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "係數項目"
        Me.Label11.AutoSize = True
        Me.係數_nup.Name = "係數_nup"
        Me.係數_nup.Size = New System.Drawing.Size(70, 23)
        Me.Cancel1_bt.Name = "Cancel1_bt"
        Me.Cancel1_bt.Text = "關閉"
        Me.Cancel1_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_lb.Name = "合約_lb"
        Me.合約_lb.Text = "合約"
        Me.合約_lb.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "係數表"
        Me.Label37.AutoSize = True
        Me.報價係數_dgv.Name = "報價係數_dgv"
        Me.報價係數_dgv.Size = New System.Drawing.Size(560, 220)
        Me.報價單立約日期_dtp.Name = "報價單立約日期_dtp"
        Me.報價單立約日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "立約日期"
        Me.Label27.AutoSize = True
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "合約編號"
        Me.Label26.AutoSize = True
        Me.報價單合約編號_tb.Name = "報價單合約編號_tb"
        Me.報價單合約編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.報價工程名稱_英_tb.Name = "報價工程名稱_英_tb"
        Me.報價工程名稱_英_tb.Size = New System.Drawing.Size(120, 23)
        Me.報價工程名稱_中_tb.Name = "報價工程名稱_中_tb"
        Me.報價工程名稱_中_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "工程名稱(中文)"
        Me.Label9.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "工程名稱(英文)"
        Me.Label8.AutoSize = True
        Me.報價單客戶名稱_cb.Name = "報價單客戶名稱_cb"
        Me.報價單客戶名稱_cb.Size = New System.Drawing.Size(140, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "客戶名稱"
        Me.Label6.AutoSize = True
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.Size = New System.Drawing.Size(560, 220)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 60)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "顯示欄位"
        Me.Label75.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "項次"
        Me.Label22.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "料號"
        Me.Label33.AutoSize = True
        Me.工資_ch.Name = "工資_ch"
        Me.工資_ch.Text = "工資"
        Me.工資_ch.AutoSize = True
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(120, 23)
        Me.單位2_tb.Name = "單位2_tb"
        Me.單位2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "單位"
        Me.Label32.AutoSize = True
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.Text = "申請數"
        Me.申請數_lb.AutoSize = True
        Me.ITEM3_cb.Name = "ITEM3_cb"
        Me.ITEM3_cb.Size = New System.Drawing.Size(140, 23)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Size = New System.Drawing.Size(70, 23)
        Me.利潤表_ch.Name = "利潤表_ch"
        Me.利潤表_ch.Text = "利潤表"
        Me.利潤表_ch.AutoSize = True
        Me.材料_ch.Name = "材料_ch"
        Me.材料_ch.Text = "材料"
        Me.材料_ch.AutoSize = True
        Me.係數範本_tb.Name = "係數範本_tb"
        Me.係數範本_tb.Text = "係數範本"
        Me.係數範本_tb.Size = New System.Drawing.Size(110, 28)
        Me.編輯係數_bt.Name = "編輯係數_bt"
        Me.編輯係數_bt.Text = "編輯係數"
        Me.編輯係數_bt.Size = New System.Drawing.Size(110, 28)
        Me.規格顯示修改_bt.Name = "規格顯示修改_bt"
        Me.規格顯示修改_bt.Text = "規格顯示修改"
        Me.規格顯示修改_bt.Size = New System.Drawing.Size(110, 28)
        Me.修改明細表上的材料指定_bt.Name = "修改明細表上的材料指定_bt"
        Me.修改明細表上的材料指定_bt.Text = "修改明細表上的材料指定"
        Me.修改明細表上的材料指定_bt.Size = New System.Drawing.Size(110, 28)
        Me.選擇材料新增到明細表_bt.Name = "選擇材料新增到明細表_bt"
        Me.選擇材料新增到明細表_bt.Text = "選擇材料新增到明細表"
        Me.選擇材料新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.新增資料2_bt.Name = "新增資料2_bt"
        Me.新增資料2_bt.Text = "新增資料2"
        Me.新增資料2_bt.Size = New System.Drawing.Size(110, 28)
        Me.總表選擇刪除1_bt.Name = "總表選擇刪除1_bt"
        Me.總表選擇刪除1_bt.Text = "總表選擇刪除1"
        Me.總表選擇刪除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.明細表編輯_bt.Name = "明細表編輯_bt"
        Me.明細表編輯_bt.Text = "明細表編輯"
        Me.明細表編輯_bt.Size = New System.Drawing.Size(110, 28)
        Me.報價明細表存檔_bt.Name = "報價明細表存檔_bt"
        Me.報價明細表存檔_bt.Text = "報價明細表存檔"
        Me.報價明細表存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.排序2_bt.Name = "排序2_bt"
        Me.排序2_bt.Text = "排序2"
        Me.排序2_bt.Size = New System.Drawing.Size(110, 28)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Size = New System.Drawing.Size(160, 120)
        Me.詳細資料3_ch.Name = "詳細資料3_ch"
        Me.詳細資料3_ch.Text = "詳細資料3"
        Me.詳細資料3_ch.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "係數"
        Me.Label4.AutoSize = True
        Me.刪除1_bt.Name = "刪除1_bt"
        Me.刪除1_bt.Text = "刪除1"
        Me.刪除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.係數_nud.Name = "係數_nud"
        Me.係數_nud.Size = New System.Drawing.Size(70, 23)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.使用計算機_ch.Name = "使用計算機_ch"
        Me.使用計算機_ch.Text = "使用計算機"
        Me.使用計算機_ch.AutoSize = True
        Me.直接輸入_ch.Name = "直接輸入_ch"
        Me.直接輸入_ch.Text = "直接輸入"
        Me.直接輸入_ch.AutoSize = True
        Me.材料加入1_bt.Name = "材料加入1_bt"
        Me.材料加入1_bt.Text = "材料加入1"
        Me.材料加入1_bt.Size = New System.Drawing.Size(110, 28)
        Me.修改樓層_迴圈_bt.Name = "修改樓層_迴圈_bt"
        Me.修改樓層_迴圈_bt.Text = "修改樓層_迴圈"
        Me.修改樓層_迴圈_bt.Size = New System.Drawing.Size(110, 28)
        Me.新增物件_bt.Name = "新增物件_bt"
        Me.新增物件_bt.Text = "新增物件"
        Me.新增物件_bt.Size = New System.Drawing.Size(110, 28)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.Text = "料號"
        Me.料號_lb.AutoSize = True
        Me.樓層_迴路_cb.Name = "樓層_迴路_cb"
        Me.樓層_迴路_cb.Size = New System.Drawing.Size(140, 23)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "樓層/迴路"
        Me.Label3.AutoSize = True
        Me.修改試算表名稱_bt.Name = "修改試算表名稱_bt"
        Me.修改試算表名稱_bt.Text = "修改試算表名稱"
        Me.修改試算表名稱_bt.Size = New System.Drawing.Size(110, 28)
        Me.新增試算表_bt.Name = "新增試算表_bt"
        Me.新增試算表_bt.Text = "新增試算表"
        Me.新增試算表_bt.Size = New System.Drawing.Size(110, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "試算表"
        Me.Label1.AutoSize = True
        Me.試算表_cb.Name = "試算表_cb"
        Me.試算表_cb.Size = New System.Drawing.Size(140, 23)
        Me.試算表_dgv.Name = "試算表_dgv"
        Me.試算表_dgv.Size = New System.Drawing.Size(560, 220)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(160, 120)
        Me.空間1.Name = "空間1"
        Me.空間1.Size = New System.Drawing.Size(200, 60)
        Me.BOM_p.Name = "BOM_p"
        Me.BOM_p.Size = New System.Drawing.Size(200, 60)
        Me.詳細資料1_ch.Name = "詳細資料1_ch"
        Me.詳細資料1_ch.Text = "詳細資料1"
        Me.詳細資料1_ch.AutoSize = True
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "主項目"
        Me.Label73.AutoSize = True
        Me.BOM新增到明細表_bt.Name = "BOM新增到明細表_bt"
        Me.BOM新增到明細表_bt.Text = "BOM新增到明細表"
        Me.BOM新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.中文小寫3_ch.Name = "中文小寫3_ch"
        Me.中文小寫3_ch.Text = "中文小寫3"
        Me.中文小寫3_ch.AutoSize = True
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "項次"
        Me.Label52.AutoSize = True
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "項次格式"
        Me.Label51.AutoSize = True
        Me.主項目_tb.Name = "主項目_tb"
        Me.主項目_tb.Size = New System.Drawing.Size(120, 23)
        Me.BOM表明細_dgv.Name = "BOM表明細_dgv"
        Me.BOM表明細_dgv.Size = New System.Drawing.Size(560, 220)
        Me.中文大寫3_ch.Name = "中文大寫3_ch"
        Me.中文大寫3_ch.Text = "中文大寫3"
        Me.中文大寫3_ch.AutoSize = True
        Me.ITEM4_cb.Name = "ITEM4_cb"
        Me.ITEM4_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.主管_dgv.Name = "主管_dgv"
        Me.主管_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖庫清單_dgv.Name = "圖庫清單_dgv"
        Me.圖庫清單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.項目流水_tb.Name = "項目流水_tb"
        Me.項目流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Size = New System.Drawing.Size(120, 23)
        Me.連動編號_tb.Name = "連動編號_tb"
        Me.連動編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(160, 120)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 120)
        Me.選擇項2_tb.Name = "選擇項2_tb"
        Me.選擇項2_tb.Size = New System.Drawing.Size(120, 23)
        Me.DGV位置2.Name = "DGV位置2"
        Me.DGV位置2.Size = New System.Drawing.Size(70, 23)
        Me.DGV位置1.Name = "DGV位置1"
        Me.DGV位置1.Size = New System.Drawing.Size(70, 23)
        Me.明細表流水_tb.Name = "明細表流水_tb"
        Me.明細表流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.總表流水_tb.Name = "總表流水_tb"
        Me.總表流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.Y_2_tb.Name = "Y_2_tb"
        Me.Y_2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Y_3_tb.Name = "Y_3_tb"
        Me.Y_3_tb.Size = New System.Drawing.Size(120, 23)
        Me.係數合約號_tb.Name = "係數合約號_tb"
        Me.係數合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "係數合約號"
        Me.Label43.AutoSize = True
        Me.係數流水號_tb.Name = "係數流水號_tb"
        Me.係數流水號_tb.Size = New System.Drawing.Size(120, 23)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Size = New System.Drawing.Size(140, 23)
        Me.X_2_tb.Name = "X_2_tb"
        Me.X_2_tb.Size = New System.Drawing.Size(120, 23)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(560, 220)
        Me.X_3_tb.Name = "X_3_tb"
        Me.X_3_tb.Size = New System.Drawing.Size(120, 23)
        Me.存檔比較_dgv.Name = "存檔比較_dgv"
        Me.存檔比較_dgv.Size = New System.Drawing.Size(560, 220)
        Me.範例文本_dgv.Name = "範例文本_dgv"
        Me.範例文本_dgv.Size = New System.Drawing.Size(560, 220)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.表號_tb.Name = "表號_tb"
        Me.表號_tb.Size = New System.Drawing.Size(120, 23)
        Me.表頭_tb.Name = "表頭_tb"
        Me.表頭_tb.Size = New System.Drawing.Size(120, 23)
        Me.試算控制表_dgv.Name = "試算控制表_dgv"
        Me.試算控制表_dgv.Size = New System.Drawing.Size(560, 220)
        Me.BOM表控制_dgv.Name = "BOM表控制_dgv"
        Me.BOM表控制_dgv.Size = New System.Drawing.Size(560, 220)
        Me.合約_p.Name = "合約_p"
        Me.合約_p.Size = New System.Drawing.Size(200, 60)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.Size = New System.Drawing.Size(110, 28)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.Size = New System.Drawing.Size(110, 28)
        Me.詳細資料_ch.Name = "詳細資料_ch"
        Me.詳細資料_ch.Text = "詳細資料"
        Me.詳細資料_ch.AutoSize = True
        Me.Label77.Name = "Label77"
        Me.Label77.Text = "甲方"
        Me.Label77.AutoSize = True
        Me.合約編號2_cb.Name = "合約編號2_cb"
        Me.合約編號2_cb.Size = New System.Drawing.Size(140, 23)
        Me.合約編號_1_tb.Name = "合約編號_1_tb"
        Me.合約編號_1_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "關鍵字"
        Me.Label78.AutoSize = True
        Me.關鍵字搜尋1_tb.Name = "關鍵字搜尋1_tb"
        Me.關鍵字搜尋1_tb.Size = New System.Drawing.Size(120, 23)
        Me.查詢1_bt.Name = "查詢1_bt"
        Me.查詢1_bt.Text = "查詢1"
        Me.查詢1_bt.Size = New System.Drawing.Size(110, 28)
        Me.選取資料新增到明細表_bt.Name = "選取資料新增到明細表_bt"
        Me.選取資料新增到明細表_bt.Text = "選取資料新增到明細表"
        Me.選取資料新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.報價明細表2_dgv.Name = "報價明細表2_dgv"
        Me.報價明細表2_dgv.Size = New System.Drawing.Size(560, 220)
        Me.合約1_dgv.Name = "合約1_dgv"
        Me.合約1_dgv.Size = New System.Drawing.Size(560, 220)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "合約編號"
        Me.Label74.AutoSize = True
        Me.物料_p.Name = "物料_p"
        Me.物料_p.Size = New System.Drawing.Size(200, 60)
        Me.帶上歷史單價_ch.Name = "帶上歷史單價_ch"
        Me.帶上歷史單價_ch.Text = "帶上歷史單價"
        Me.帶上歷史單價_ch.AutoSize = True
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "群組"
        Me.Label50.AutoSize = True
        Me.歷史單價_tb.Name = "歷史單價_tb"
        Me.歷史單價_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "歷史單價"
        Me.Label49.AutoSize = True
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Size = New System.Drawing.Size(560, 220)
        Me.最後採購日_tb.Name = "最後採購日_tb"
        Me.最後採購日_tb.Size = New System.Drawing.Size(120, 23)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Size = New System.Drawing.Size(140, 23)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 28)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.物料清單_dgv.Name = "物料清單_dgv"
        Me.物料清單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Size = New System.Drawing.Size(560, 260)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "甲方"
        Me.Label83.AutoSize = True
        Me.甲方_cb.Name = "甲方_cb"
        Me.甲方_cb.Size = New System.Drawing.Size(140, 23)
        Me.未折價前_tb.Name = "未折價前_tb"
        Me.未折價前_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "未折價前"
        Me.Label82.AutoSize = True
        Me.歸零位數_nud.Name = "歸零位數_nud"
        Me.歸零位數_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "歸零位數"
        Me.Label81.AutoSize = True
        Me.稅後歸零_ch.Name = "稅後歸零_ch"
        Me.稅後歸零_ch.Text = "稅後歸零"
        Me.稅後歸零_ch.AutoSize = True
        Me.稅前歸零_ch.Name = "稅前歸零_ch"
        Me.稅前歸零_ch.Text = "稅前歸零"
        Me.稅前歸零_ch.AutoSize = True
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "折讓比例"
        Me.Label80.AutoSize = True
        Me.折讓比例_nud.Name = "折讓比例_nud"
        Me.折讓比例_nud.Size = New System.Drawing.Size(70, 23)
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "%"
        Me.Label79.AutoSize = True
        Me.報價小計_tb.Name = "報價小計_tb"
        Me.報價小計_tb.Size = New System.Drawing.Size(120, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "報價小計"
        Me.Label39.AutoSize = True
        Me.折價計算_bt.Name = "折價計算_bt"
        Me.折價計算_bt.Text = "折價計算"
        Me.折價計算_bt.Size = New System.Drawing.Size(110, 28)
        Me.歸零數_tb.Name = "歸零數_tb"
        Me.歸零數_tb.Size = New System.Drawing.Size(120, 23)
        Me.印尼盾_ch.Name = "印尼盾_ch"
        Me.印尼盾_ch.Text = "印尼盾"
        Me.印尼盾_ch.Checked = True
        Me.印尼盾_ch.AutoSize = True
        Me.人民幣_ch.Name = "人民幣_ch"
        Me.人民幣_ch.Text = "人民幣"
        Me.人民幣_ch.AutoSize = True
        Me.美金_ch.Name = "美金_ch"
        Me.美金_ch.Text = "美金"
        Me.美金_ch.AutoSize = True
        Me.台幣_ch.Name = "台幣_ch"
        Me.台幣_ch.Text = "台幣"
        Me.台幣_ch.AutoSize = True
        Me.建立合約資料_tc.Name = "建立合約資料_tc"
        Me.建立合約資料_tc.Text = "建立合約資料"
        Me.TabControl1.Controls.Add(Me.建立合約資料_tc)
        Me.工程合約報價明細_tc.Name = "工程合約報價明細_tc"
        Me.工程合約報價明細_tc.Text = "工程合約報價明細"
        Me.TabControl1.Controls.Add(Me.工程合約報價明細_tc)
        Me.工程合約試算表_tc.Name = "工程合約試算表_tc"
        Me.工程合約試算表_tc.Text = "工程合約試算表"
        Me.TabControl1.Controls.Add(Me.工程合約試算表_tc)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "第1期"
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "第2期"
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "第3期"
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "第4期"
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "第5期"
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "折價"
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "幣別"
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.NUD_03.Maximum = New Decimal(999999999999)
        Me.NUD_03.Minimum = New Decimal(-999999999999)
        Me.NUD_03.DecimalPlaces = 2
        Me.NUD_03.ThousandsSeparator = True
        Me.NUD_01.Maximum = New Decimal(999999999999)
        Me.NUD_01.Minimum = New Decimal(-999999999999)
        Me.NUD_01.DecimalPlaces = 2
        Me.NUD_01.ThousandsSeparator = True
        Me.NUD_02.Maximum = New Decimal(999999999999)
        Me.NUD_02.Minimum = New Decimal(-999999999999)
        Me.NUD_02.DecimalPlaces = 2
        Me.NUD_02.ThousandsSeparator = True
        Me.金額6_und.Maximum = New Decimal(999999999999)
        Me.金額6_und.Minimum = New Decimal(-999999999999)
        Me.金額6_und.DecimalPlaces = 2
        Me.金額6_und.ThousandsSeparator = True
        Me.工程款6_nud.Maximum = New Decimal(1000)
        Me.NUD2.Maximum = New Decimal(999999999999)
        Me.NUD2.Minimum = New Decimal(-999999999999)
        Me.NUD2.DecimalPlaces = 2
        Me.NUD2.ThousandsSeparator = True
        Me.NUD1.Maximum = New Decimal(999999999999)
        Me.NUD1.Minimum = New Decimal(-999999999999)
        Me.NUD1.DecimalPlaces = 2
        Me.NUD1.ThousandsSeparator = True
        Me.NUD3.Maximum = New Decimal(999999999999)
        Me.NUD3.Minimum = New Decimal(-999999999999)
        Me.NUD3.DecimalPlaces = 2
        Me.NUD3.ThousandsSeparator = True
        Me.金額5_und.Maximum = New Decimal(999999999999)
        Me.金額5_und.Minimum = New Decimal(-999999999999)
        Me.金額5_und.DecimalPlaces = 2
        Me.金額5_und.ThousandsSeparator = True
        Me.金額4_und.Maximum = New Decimal(999999999999)
        Me.金額4_und.Minimum = New Decimal(-999999999999)
        Me.金額4_und.DecimalPlaces = 2
        Me.金額4_und.ThousandsSeparator = True
        Me.工期_nud.Maximum = New Decimal(999999999999)
        Me.工期_nud.Minimum = New Decimal(-999999999999)
        Me.工期_nud.DecimalPlaces = 2
        Me.工期_nud.ThousandsSeparator = True
        Me.金額3_und.Maximum = New Decimal(999999999999)
        Me.金額3_und.Minimum = New Decimal(-999999999999)
        Me.金額3_und.DecimalPlaces = 2
        Me.金額3_und.ThousandsSeparator = True
        Me.金額2_und.Maximum = New Decimal(999999999999)
        Me.金額2_und.Minimum = New Decimal(-999999999999)
        Me.金額2_und.DecimalPlaces = 2
        Me.金額2_und.ThousandsSeparator = True
        Me.金額1_und.Maximum = New Decimal(999999999999)
        Me.金額1_und.Minimum = New Decimal(-999999999999)
        Me.金額1_und.DecimalPlaces = 2
        Me.金額1_und.ThousandsSeparator = True
        Me.工程款5_nud.Maximum = New Decimal(1000)
        Me.工程款4_nud.Maximum = New Decimal(1000)
        Me.工程款3_nud.Maximum = New Decimal(1000)
        Me.工程款1_nud.Maximum = New Decimal(1000)
        Me.工程款2_nud.Maximum = New Decimal(1000)
        Me.NUD_06.Maximum = New Decimal(999999999999)
        Me.NUD_06.Minimum = New Decimal(-999999999999)
        Me.NUD_06.DecimalPlaces = 2
        Me.NUD_06.ThousandsSeparator = True
        Me.NUD_04.Maximum = New Decimal(999999999999)
        Me.NUD_04.Minimum = New Decimal(-999999999999)
        Me.NUD_04.DecimalPlaces = 2
        Me.NUD_04.ThousandsSeparator = True
        Me.NUD_05.Maximum = New Decimal(999999999999)
        Me.NUD_05.Minimum = New Decimal(-999999999999)
        Me.NUD_05.DecimalPlaces = 2
        Me.NUD_05.ThousandsSeparator = True
        Me.係數_nup.Maximum = New Decimal(999999999999)
        Me.係數_nup.Minimum = New Decimal(-999999999999)
        Me.係數_nup.DecimalPlaces = 2
        Me.係數_nup.ThousandsSeparator = True
        Me.申請數_nud.Maximum = New Decimal(999999999999)
        Me.申請數_nud.Minimum = New Decimal(-999999999999)
        Me.申請數_nud.DecimalPlaces = 2
        Me.申請數_nud.ThousandsSeparator = True
        Me.係數_nud.Maximum = New Decimal(999999999999)
        Me.係數_nud.Minimum = New Decimal(-999999999999)
        Me.係數_nud.DecimalPlaces = 2
        Me.係數_nud.ThousandsSeparator = True
        Me.DGV位置2.Maximum = New Decimal(999999999999)
        Me.DGV位置2.Minimum = New Decimal(-999999999999)
        Me.DGV位置2.DecimalPlaces = 2
        Me.DGV位置2.ThousandsSeparator = True
        Me.DGV位置1.Maximum = New Decimal(999999999999)
        Me.DGV位置1.Minimum = New Decimal(-999999999999)
        Me.DGV位置1.DecimalPlaces = 2
        Me.DGV位置1.ThousandsSeparator = True
        Me.歸零位數_nud.Maximum = New Decimal(999999999999)
        Me.歸零位數_nud.Minimum = New Decimal(-999999999999)
        Me.歸零位數_nud.DecimalPlaces = 2
        Me.歸零位數_nud.ThousandsSeparator = True
        Me.折讓比例_nud.Maximum = New Decimal(999999999999)
        Me.折讓比例_nud.Minimum = New Decimal(-999999999999)
        Me.折讓比例_nud.DecimalPlaces = 2
        Me.折讓比例_nud.ThousandsSeparator = True
        Me.合約_ch.Location = New System.Drawing.Point(8, 8)
        Me.合約_ch.Size = New System.Drawing.Size(110, 26)
        Me.Controls.Add(Me.合約_ch)
        Me.BOM_ch.Location = New System.Drawing.Point(126, 8)
        Me.BOM_ch.Size = New System.Drawing.Size(110, 26)
        Me.Controls.Add(Me.BOM_ch)
        Me.錨點1.Location = New System.Drawing.Point(244, 8)
        Me.錨點1.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.錨點1)
        Me.空間2.Location = New System.Drawing.Point(372, 2750)
        Me.空間2.Size = New System.Drawing.Size(200, 60)
        Me.Controls.Add(Me.空間2)
        Me.物料_ch.Location = New System.Drawing.Point(372, 8)
        Me.物料_ch.Size = New System.Drawing.Size(110, 26)
        Me.Controls.Add(Me.物料_ch)
        Me.Label41.Location = New System.Drawing.Point(490, 8)
        Me.Controls.Add(Me.Label41)
        Me.合約編號清單_bt.Location = New System.Drawing.Point(880, 8)
        Me.合約編號清單_bt.Size = New System.Drawing.Size(110, 28)
        Me.Controls.Add(Me.合約編號清單_bt)
        Me.工程期1_ch.Location = New System.Drawing.Point(550, 8)
        Me.工程期1_ch.Size = New System.Drawing.Size(140, 23)
        Me.Controls.Add(Me.工程期1_ch)
        Me.Label40.Location = New System.Drawing.Point(698, 8)
        Me.Controls.Add(Me.Label40)
        Me.縮放_bt.Location = New System.Drawing.Point(998, 8)
        Me.縮放_bt.Size = New System.Drawing.Size(110, 28)
        Me.Controls.Add(Me.縮放_bt)
        Me.合約編號1_cb.Location = New System.Drawing.Point(732, 8)
        Me.合約編號1_cb.Size = New System.Drawing.Size(140, 23)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Label2.Location = New System.Drawing.Point(1116, 8)
        Me.Controls.Add(Me.Label2)
        Me.合約編號_tb.Location = New System.Drawing.Point(1176, 8)
        Me.合約編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.合約編號_tb)
        Me.TabControl1.Location = New System.Drawing.Point(8, 74)
        Me.TabControl1.Size = New System.Drawing.Size(1160, 1341)
        Me.Controls.Add(Me.TabControl1)
        Me.空間1.Location = New System.Drawing.Point(1176, 74)
        Me.空間1.Size = New System.Drawing.Size(390, 2556)
        Me.Controls.Add(Me.空間1)
        Me.TabControl3.Location = New System.Drawing.Point(8, 2636)
        Me.TabControl3.Size = New System.Drawing.Size(1564, 108)
        Me.Controls.Add(Me.TabControl3)
        Me.Panel6.Location = New System.Drawing.Point(8, 8)
        Me.Panel6.Size = New System.Drawing.Size(200, 60)
        Me.視窗4_pl.Controls.Add(Me.Panel6)
        Me.轉移_ch.Location = New System.Drawing.Point(278, 132)
        Me.轉移_ch.Size = New System.Drawing.Size(110, 26)
        Me.視窗4_pl.Controls.Add(Me.轉移_ch)
        Me.改版_ch.Location = New System.Drawing.Point(160, 132)
        Me.改版_ch.Size = New System.Drawing.Size(110, 26)
        Me.視窗4_pl.Controls.Add(Me.改版_ch)
        Me.複製轉移_bt.Location = New System.Drawing.Point(216, 8)
        Me.複製轉移_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗4_pl.Controls.Add(Me.複製轉移_bt)
        Me.Label48.Location = New System.Drawing.Point(8, 74)
        Me.視窗4_pl.Controls.Add(Me.Label48)
        Me.合約編號3_n_tb.Location = New System.Drawing.Point(485, 74)
        Me.合約編號3_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號3_n_tb)
        Me.合約編號2_n_tb.Location = New System.Drawing.Point(357, 74)
        Me.合約編號2_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號2_n_tb)
        Me.合約編號1_n_tb.Location = New System.Drawing.Point(229, 74)
        Me.合約編號1_n_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號1_n_tb)
        Me.合約編號_n_cb.Location = New System.Drawing.Point(81, 74)
        Me.合約編號_n_cb.Size = New System.Drawing.Size(140, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號_n_cb)
        Me.Label46.Location = New System.Drawing.Point(8, 103)
        Me.視窗4_pl.Controls.Add(Me.Label46)
        Me.合約編號3_o_tb.Location = New System.Drawing.Point(485, 103)
        Me.合約編號3_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號3_o_tb)
        Me.合約編號2_o_tb.Location = New System.Drawing.Point(357, 103)
        Me.合約編號2_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號2_o_tb)
        Me.合約編號1_o_tb.Location = New System.Drawing.Point(229, 103)
        Me.合約編號1_o_tb.Size = New System.Drawing.Size(120, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號1_o_tb)
        Me.合約編號_o_cb.Location = New System.Drawing.Point(81, 103)
        Me.合約編號_o_cb.Size = New System.Drawing.Size(140, 23)
        Me.視窗4_pl.Controls.Add(Me.合約編號_o_cb)
        Me.Label47.Location = New System.Drawing.Point(8, 132)
        Me.視窗4_pl.Controls.Add(Me.Label47)
        Me.新建_ch.Location = New System.Drawing.Point(42, 132)
        Me.新建_ch.Size = New System.Drawing.Size(110, 26)
        Me.視窗4_pl.Controls.Add(Me.新建_ch)
        Me.Label72.Location = New System.Drawing.Point(530, 132)
        Me.視窗4_pl.Controls.Add(Me.Label72)
        Me.Label56.Location = New System.Drawing.Point(542, 132)
        Me.視窗4_pl.Controls.Add(Me.Label56)
        Me.CanceL4_bt.Location = New System.Drawing.Point(396, 132)
        Me.CanceL4_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗4_pl.Controls.Add(Me.CanceL4_bt)
        Me.發送_bt.Location = New System.Drawing.Point(8, 8)
        Me.發送_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.發送_bt)
        Me.查閱文件_bt.Location = New System.Drawing.Point(126, 8)
        Me.查閱文件_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.查閱文件_bt)
        Me.列印成EXCEL_bt.Location = New System.Drawing.Point(244, 8)
        Me.列印成EXCEL_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.列印成EXCEL_bt)
        Me.縮放2_bt.Location = New System.Drawing.Point(362, 8)
        Me.縮放2_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.縮放2_bt)
        Me.合約_dgv.Location = New System.Drawing.Point(8, 42)
        Me.合約_dgv.Size = New System.Drawing.Size(1130, 200)
        Me.建立合約資料_tc.Controls.Add(Me.合約_dgv)
        Me.總表範例_bt.Location = New System.Drawing.Point(8, 248)
        Me.總表範例_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.總表範例_bt)
        Me.合約改版_bt.Location = New System.Drawing.Point(126, 248)
        Me.合約改版_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.合約改版_bt)
        Me.新增資料1_bt.Location = New System.Drawing.Point(244, 248)
        Me.新增資料1_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.新增資料1_bt)
        Me.排序1_bt.Location = New System.Drawing.Point(362, 248)
        Me.排序1_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.排序1_bt)
        Me.總表選擇刪除_bt.Location = New System.Drawing.Point(480, 248)
        Me.總表選擇刪除_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.總表選擇刪除_bt)
        Me.總表編輯_bt.Location = New System.Drawing.Point(598, 248)
        Me.總表編輯_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.總表編輯_bt)
        Me.報價總表存檔_bt.Location = New System.Drawing.Point(716, 248)
        Me.報價總表存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.報價總表存檔_bt)
        Me.錨點2.Location = New System.Drawing.Point(834, 248)
        Me.錨點2.Size = New System.Drawing.Size(120, 23)
        Me.建立合約資料_tc.Controls.Add(Me.錨點2)
        Me.縮放1_bt.Location = New System.Drawing.Point(962, 248)
        Me.縮放1_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.縮放1_bt)
        Me.查詢_bt.Location = New System.Drawing.Point(8, 282)
        Me.查詢_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.查詢_bt)
        Me.ProgressBar1.Location = New System.Drawing.Point(361, 282)
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 20)
        Me.建立合約資料_tc.Controls.Add(Me.ProgressBar1)
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(199, 282)
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(120, 23)
        Me.建立合約資料_tc.Controls.Add(Me.關鍵字搜尋_tb)
        Me.刪除合約_bt.Location = New System.Drawing.Point(569, 282)
        Me.刪除合約_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.刪除合約_bt)
        Me.存檔_tb.Location = New System.Drawing.Point(687, 282)
        Me.存檔_tb.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.存檔_tb)
        Me.合約停止_ch.Location = New System.Drawing.Point(805, 282)
        Me.合約停止_ch.Size = New System.Drawing.Size(110, 26)
        Me.建立合約資料_tc.Controls.Add(Me.合約停止_ch)
        Me.Label53.Location = New System.Drawing.Point(327, 282)
        Me.建立合約資料_tc.Controls.Add(Me.Label53)
        Me.Label7.Location = New System.Drawing.Point(126, 282)
        Me.建立合約資料_tc.Controls.Add(Me.Label7)
        Me.工材分離_ch.Location = New System.Drawing.Point(923, 282)
        Me.工材分離_ch.Size = New System.Drawing.Size(110, 26)
        Me.建立合約資料_tc.Controls.Add(Me.工材分離_ch)
        Me.空間3.Location = New System.Drawing.Point(8, 316)
        Me.空間3.Size = New System.Drawing.Size(1130, 70)
        Me.建立合約資料_tc.Controls.Add(Me.空間3)
        Me.Panel2.Location = New System.Drawing.Point(8, 412)
        Me.Panel2.Size = New System.Drawing.Size(1130, 264)
        Me.建立合約資料_tc.Controls.Add(Me.Panel2)
        Me.TabControl2.Location = New System.Drawing.Point(8, 676)
        Me.TabControl2.Size = New System.Drawing.Size(1134, 230)
        Me.建立合約資料_tc.Controls.Add(Me.TabControl2)
        Me.Label388.Location = New System.Drawing.Point(8, 912)
        Me.建立合約資料_tc.Controls.Add(Me.Label388)
        Me.Label387.Location = New System.Drawing.Point(209, 912)
        Me.建立合約資料_tc.Controls.Add(Me.Label387)
        Me.Label390.Location = New System.Drawing.Point(410, 912)
        Me.建立合約資料_tc.Controls.Add(Me.Label390)
        Me.Label389.Location = New System.Drawing.Point(8, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label389)
        Me.Label411.Location = New System.Drawing.Point(700, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label411)
        Me.Label29.Location = New System.Drawing.Point(712, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label29)
        Me.Label35.Location = New System.Drawing.Point(724, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label35)
        Me.Label34.Location = New System.Drawing.Point(736, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label34)
        Me.預估工資總報價_tb.Location = New System.Drawing.Point(81, 912)
        Me.預估工資總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.建立合約資料_tc.Controls.Add(Me.預估工資總報價_tb)
        Me.預估材料總成本_tb.Location = New System.Drawing.Point(483, 912)
        Me.預估材料總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.建立合約資料_tc.Controls.Add(Me.預估材料總成本_tb)
        Me.Label54.Location = New System.Drawing.Point(748, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label54)
        Me.預估工資總成本_tb.Location = New System.Drawing.Point(282, 912)
        Me.預估工資總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.建立合約資料_tc.Controls.Add(Me.預估工資總成本_tb)
        Me.Label55.Location = New System.Drawing.Point(760, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label55)
        Me.Label65.Location = New System.Drawing.Point(772, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label65)
        Me.Label62.Location = New System.Drawing.Point(784, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label62)
        Me.Label66.Location = New System.Drawing.Point(796, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label66)
        Me.Label61.Location = New System.Drawing.Point(808, 941)
        Me.建立合約資料_tc.Controls.Add(Me.Label61)
        Me.報價總表_dgv.Location = New System.Drawing.Point(8, 967)
        Me.報價總表_dgv.Size = New System.Drawing.Size(1130, 300)
        Me.建立合約資料_tc.Controls.Add(Me.報價總表_dgv)
        Me.彙總存檔_bt.Location = New System.Drawing.Point(8, 1273)
        Me.彙總存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.建立合約資料_tc.Controls.Add(Me.彙總存檔_bt)
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Size = New System.Drawing.Size(200, 60)
        Me.視窗2_pl.Controls.Add(Me.Panel3)
        Me.Label44.Location = New System.Drawing.Point(216, 8)
        Me.視窗2_pl.Controls.Add(Me.Label44)
        Me.報價明細表1_dgv.Location = New System.Drawing.Point(8, 74)
        Me.報價明細表1_dgv.Size = New System.Drawing.Size(744, 180)
        Me.視窗2_pl.Controls.Add(Me.報價明細表1_dgv)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 260)
        Me.GroupBox1.Size = New System.Drawing.Size(360, 458)
        Me.視窗2_pl.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(376, 260)
        Me.GroupBox2.Size = New System.Drawing.Size(360, 203)
        Me.視窗2_pl.Controls.Add(Me.GroupBox2)
        Me.CanceL2_bt.Location = New System.Drawing.Point(8, 724)
        Me.CanceL2_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗2_pl.Controls.Add(Me.CanceL2_bt)
        Me.等於_bt.Location = New System.Drawing.Point(8, 22)
        Me.等於_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.等於_bt)
        Me.NUD_03.Location = New System.Drawing.Point(126, 22)
        Me.NUD_03.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox1.Controls.Add(Me.NUD_03)
        Me.清除_bt.Location = New System.Drawing.Point(204, 22)
        Me.清除_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.清除_bt)
        Me.NUD_01.Location = New System.Drawing.Point(8, 56)
        Me.NUD_01.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox1.Controls.Add(Me.NUD_01)
        Me.小數點_bt.Location = New System.Drawing.Point(86, 56)
        Me.小數點_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.小數點_bt)
        Me.倒退_bt.Location = New System.Drawing.Point(204, 56)
        Me.倒退_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.倒退_bt)
        Me.計算1_ch.Location = New System.Drawing.Point(8, 90)
        Me.計算1_ch.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox1.Controls.Add(Me.計算1_ch)
        Me.b0_bt.Location = New System.Drawing.Point(156, 90)
        Me.b0_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b0_bt)
        Me.b9_bt.Location = New System.Drawing.Point(8, 124)
        Me.b9_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b9_bt)
        Me.NUD_02.Location = New System.Drawing.Point(126, 124)
        Me.NUD_02.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox1.Controls.Add(Me.NUD_02)
        Me.b8_bt.Location = New System.Drawing.Point(204, 124)
        Me.b8_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b8_bt)
        Me.b7_bt.Location = New System.Drawing.Point(8, 158)
        Me.b7_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b7_bt)
        Me.b6_bt.Location = New System.Drawing.Point(126, 158)
        Me.b6_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b6_bt)
        Me.b5_bt.Location = New System.Drawing.Point(8, 192)
        Me.b5_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b5_bt)
        Me.b4_bt.Location = New System.Drawing.Point(126, 192)
        Me.b4_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b4_bt)
        Me.b3_bt.Location = New System.Drawing.Point(8, 226)
        Me.b3_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b3_bt)
        Me.b2_bt.Location = New System.Drawing.Point(126, 226)
        Me.b2_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b2_bt)
        Me.b1_bt.Location = New System.Drawing.Point(8, 260)
        Me.b1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.b1_bt)
        Me.除_bt.Location = New System.Drawing.Point(126, 260)
        Me.除_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.除_bt)
        Me.乘_bt.Location = New System.Drawing.Point(8, 294)
        Me.乘_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.乘_bt)
        Me.減_bt.Location = New System.Drawing.Point(126, 294)
        Me.減_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.減_bt)
        Me.加_bt.Location = New System.Drawing.Point(8, 328)
        Me.加_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.加_bt)
        Me.選擇_lb.Location = New System.Drawing.Point(126, 328)
        Me.GroupBox1.Controls.Add(Me.選擇_lb)
        Me.鍵盤鎖定1_ch.Location = New System.Drawing.Point(164, 328)
        Me.鍵盤鎖定1_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox1.Controls.Add(Me.鍵盤鎖定1_ch)
        Me.座標_lb.Location = New System.Drawing.Point(282, 328)
        Me.GroupBox1.Controls.Add(Me.座標_lb)
        Me.結果_tb.Location = New System.Drawing.Point(8, 362)
        Me.結果_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox1.Controls.Add(Me.結果_tb)
        Me.文字資料輸入1_bt.Location = New System.Drawing.Point(136, 362)
        Me.文字資料輸入1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox1.Controls.Add(Me.文字資料輸入1_bt)
        Me.計算式_tb.Location = New System.Drawing.Point(8, 396)
        Me.計算式_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox1.Controls.Add(Me.計算式_tb)
        Me.Label24.Location = New System.Drawing.Point(136, 396)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.數值1_tb.Location = New System.Drawing.Point(207, 396)
        Me.數值1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox1.Controls.Add(Me.數值1_tb)
        Me.數值2_tb.Location = New System.Drawing.Point(8, 425)
        Me.數值2_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox1.Controls.Add(Me.數值2_tb)
        Me.選擇項_tb.Location = New System.Drawing.Point(136, 425)
        Me.選擇項_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox1.Controls.Add(Me.選擇項_tb)
        Me.數量_tb.Location = New System.Drawing.Point(42, 22)
        Me.數量_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox2.Controls.Add(Me.數量_tb)
        Me.Label45.Location = New System.Drawing.Point(8, 22)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.Label31.Location = New System.Drawing.Point(8, 51)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.合計項_cb.Location = New System.Drawing.Point(55, 51)
        Me.合計項_cb.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox2.Controls.Add(Me.合計項_cb)
        Me.Label30.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.單位_tb.Location = New System.Drawing.Point(42, 80)
        Me.單位_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox2.Controls.Add(Me.單位_tb)
        Me.備註_tb.Location = New System.Drawing.Point(42, 109)
        Me.備註_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox2.Controls.Add(Me.備註_tb)
        Me.內容_tb.Location = New System.Drawing.Point(204, 109)
        Me.內容_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox2.Controls.Add(Me.內容_tb)
        Me.數字1_ch.Location = New System.Drawing.Point(8, 138)
        Me.數字1_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox2.Controls.Add(Me.數字1_ch)
        Me.中文小寫1_ch.Location = New System.Drawing.Point(126, 138)
        Me.中文小寫1_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox2.Controls.Add(Me.中文小寫1_ch)
        Me.中文大寫1_ch.Location = New System.Drawing.Point(8, 170)
        Me.中文大寫1_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox2.Controls.Add(Me.中文大寫1_ch)
        Me.ITEM1_cb.Location = New System.Drawing.Point(160, 170)
        Me.ITEM1_cb.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox2.Controls.Add(Me.ITEM1_cb)
        Me.Label25.Location = New System.Drawing.Point(126, 170)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.Label23.Location = New System.Drawing.Point(8, 109)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.Label16.Location = New System.Drawing.Point(170, 109)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.Label76.Location = New System.Drawing.Point(8, 8)
        Me.空間3.Controls.Add(Me.Label76)
        Me.利潤比4_tb.Location = New System.Drawing.Point(684, 8)
        Me.利潤比4_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.利潤比4_tb)
        Me.Label71.Location = New System.Drawing.Point(209, 8)
        Me.空間3.Controls.Add(Me.Label71)
        Me.Label70.Location = New System.Drawing.Point(410, 8)
        Me.空間3.Controls.Add(Me.Label70)
        Me.Label69.Location = New System.Drawing.Point(598, 8)
        Me.空間3.Controls.Add(Me.Label69)
        Me.Label68.Location = New System.Drawing.Point(8, 37)
        Me.空間3.Controls.Add(Me.Label68)
        Me.Label67.Location = New System.Drawing.Point(183, 37)
        Me.空間3.Controls.Add(Me.Label67)
        Me.Label64.Location = New System.Drawing.Point(358, 37)
        Me.空間3.Controls.Add(Me.Label64)
        Me.Label63.Location = New System.Drawing.Point(546, 37)
        Me.空間3.Controls.Add(Me.Label63)
        Me.利潤比3_tb.Location = New System.Drawing.Point(470, 8)
        Me.利潤比3_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.利潤比3_tb)
        Me.Label60.Location = New System.Drawing.Point(747, 37)
        Me.空間3.Controls.Add(Me.Label60)
        Me.總報價_tb.Location = New System.Drawing.Point(55, 37)
        Me.總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.總報價_tb)
        Me.總成本_tb.Location = New System.Drawing.Point(230, 37)
        Me.總成本_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.總成本_tb)
        Me.Label58.Location = New System.Drawing.Point(1000, 8)
        Me.空間3.Controls.Add(Me.Label58)
        Me.Label59.Location = New System.Drawing.Point(1012, 8)
        Me.空間3.Controls.Add(Me.Label59)
        Me.利潤比2_tb.Location = New System.Drawing.Point(282, 8)
        Me.利潤比2_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.利潤比2_tb)
        Me.Label57.Location = New System.Drawing.Point(1024, 8)
        Me.空間3.Controls.Add(Me.Label57)
        Me.利潤比1_tb.Location = New System.Drawing.Point(81, 8)
        Me.利潤比1_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.利潤比1_tb)
        Me.報價說明_tb.Location = New System.Drawing.Point(807, 37)
        Me.報價說明_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.報價說明_tb)
        Me.預估利潤_tb.Location = New System.Drawing.Point(418, 37)
        Me.預估利潤_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.預估利潤_tb)
        Me.預估材料總報價_tb.Location = New System.Drawing.Point(619, 37)
        Me.預估材料總報價_tb.Size = New System.Drawing.Size(120, 23)
        Me.空間3.Controls.Add(Me.預估材料總報價_tb)
        Me.Label42.Location = New System.Drawing.Point(8, 124)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Label379.Location = New System.Drawing.Point(600, 8)
        Me.Panel2.Controls.Add(Me.Label379)
        Me.工程期_ch.Location = New System.Drawing.Point(660, 8)
        Me.工程期_ch.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.工程期_ch)
        Me.Label19.Location = New System.Drawing.Point(711, 240)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Label15.Location = New System.Drawing.Point(808, 8)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.最末頁_cb.Location = New System.Drawing.Point(855, 8)
        Me.最末頁_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.最末頁_cb)
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.合約編號3_tb.Location = New System.Drawing.Point(472, 8)
        Me.合約編號3_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.合約編號3_tb)
        Me.合約編號2_tb.Location = New System.Drawing.Point(344, 8)
        Me.合約編號2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.合約編號2_tb)
        Me.明細選項_bt.Location = New System.Drawing.Point(768, 153)
        Me.明細選項_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.明細選項_bt)
        Me.合約編號1_tb.Location = New System.Drawing.Point(216, 8)
        Me.合約編號1_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.合約編號1_tb)
        Me.刪除資料_bt.Location = New System.Drawing.Point(126, 37)
        Me.刪除資料_bt.Size = New System.Drawing.Size(110, 28)
        Me.Panel2.Controls.Add(Me.刪除資料_bt)
        Me.合約編號_cb.Location = New System.Drawing.Point(68, 8)
        Me.合約編號_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.合約編號_cb)
        Me.新增資料_bt.Location = New System.Drawing.Point(8, 37)
        Me.新增資料_bt.Size = New System.Drawing.Size(110, 28)
        Me.Panel2.Controls.Add(Me.新增資料_bt)
        Me.自動讀取_bt.Location = New System.Drawing.Point(244, 37)
        Me.自動讀取_bt.Size = New System.Drawing.Size(110, 28)
        Me.Panel2.Controls.Add(Me.自動讀取_bt)
        Me.Label397.Location = New System.Drawing.Point(8, 240)
        Me.Panel2.Controls.Add(Me.Label397)
        Me.手動輸入_bt.Location = New System.Drawing.Point(362, 37)
        Me.手動輸入_bt.Size = New System.Drawing.Size(110, 28)
        Me.Panel2.Controls.Add(Me.手動輸入_bt)
        Me.金額6_und.Location = New System.Drawing.Point(745, 240)
        Me.金額6_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額6_und)
        Me.Label5.Location = New System.Drawing.Point(172, 240)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.工程款6_nud.Location = New System.Drawing.Point(633, 240)
        Me.工程款6_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款6_nud)
        Me.最高扣款_bt.Location = New System.Drawing.Point(418, 153)
        Me.最高扣款_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.最高扣款_bt)
        Me.合約種類_tb.Location = New System.Drawing.Point(250, 124)
        Me.合約種類_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.合約種類_tb)
        Me.NUD2.Location = New System.Drawing.Point(416, 182)
        Me.NUD2.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.NUD2)
        Me.NUD1.Location = New System.Drawing.Point(206, 182)
        Me.NUD1.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.NUD1)
        Me.Label372.Location = New System.Drawing.Point(480, 37)
        Me.Panel2.Controls.Add(Me.Label372)
        Me.Label394.Location = New System.Drawing.Point(688, 37)
        Me.Panel2.Controls.Add(Me.Label394)
        Me.客戶名稱_tb.Location = New System.Drawing.Point(540, 37)
        Me.客戶名稱_tb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.客戶名稱_tb)
        Me.Label396.Location = New System.Drawing.Point(8, 211)
        Me.Panel2.Controls.Add(Me.Label396)
        Me.Label373.Location = New System.Drawing.Point(8, 182)
        Me.Panel2.Controls.Add(Me.Label373)
        Me.NUD3.Location = New System.Drawing.Point(68, 182)
        Me.NUD3.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.NUD3)
        Me.Label374.Location = New System.Drawing.Point(146, 182)
        Me.Panel2.Controls.Add(Me.Label374)
        Me.合約種類_cb.Location = New System.Drawing.Point(68, 124)
        Me.合約種類_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.合約種類_cb)
        Me.Label375.Location = New System.Drawing.Point(8, 95)
        Me.Panel2.Controls.Add(Me.Label375)
        Me.逾期_bt.Location = New System.Drawing.Point(68, 153)
        Me.逾期_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.逾期_bt)
        Me.工程名稱_中_tb.Location = New System.Drawing.Point(108, 95)
        Me.工程名稱_中_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.工程名稱_中_tb)
        Me.Label395.Location = New System.Drawing.Point(8, 66)
        Me.Panel2.Controls.Add(Me.Label395)
        Me.客戶地址_tb.Location = New System.Drawing.Point(68, 66)
        Me.客戶地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.客戶地址_tb)
        Me.Label393.Location = New System.Drawing.Point(384, 66)
        Me.Panel2.Controls.Add(Me.Label393)
        Me.金額5_und.Location = New System.Drawing.Point(482, 240)
        Me.金額5_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額5_und)
        Me.Label380.Location = New System.Drawing.Point(196, 66)
        Me.Panel2.Controls.Add(Me.Label380)
        Me.工程地點_tb.Location = New System.Drawing.Point(256, 66)
        Me.工程地點_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.工程地點_tb)
        Me.Label406.Location = New System.Drawing.Point(216, 124)
        Me.Panel2.Controls.Add(Me.Label406)
        Me.金額4_und.Location = New System.Drawing.Point(206, 240)
        Me.金額4_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額4_und)
        Me.逾期_英_bt.Location = New System.Drawing.Point(230, 153)
        Me.逾期_英_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.逾期_英_bt)
        Me.Label376.Location = New System.Drawing.Point(576, 124)
        Me.Panel2.Controls.Add(Me.Label376)
        Me.工期_nud.Location = New System.Drawing.Point(610, 124)
        Me.工期_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工期_nud)
        Me.金額3_und.Location = New System.Drawing.Point(758, 211)
        Me.金額3_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額3_und)
        Me.最高扣款_英_bt.Location = New System.Drawing.Point(580, 153)
        Me.最高扣款_英_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.最高扣款_英_bt)
        Me.Label414.Location = New System.Drawing.Point(8, 153)
        Me.Panel2.Controls.Add(Me.Label414)
        Me.Label391.Location = New System.Drawing.Point(196, 153)
        Me.Panel2.Controls.Add(Me.Label391)
        Me.金額2_und.Location = New System.Drawing.Point(482, 211)
        Me.金額2_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額2_und)
        Me.Label403.Location = New System.Drawing.Point(464, 95)
        Me.Panel2.Controls.Add(Me.Label403)
        Me.選擇公司_cb.Location = New System.Drawing.Point(524, 95)
        Me.選擇公司_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.選擇公司_cb)
        Me.負責人_B_cb.Location = New System.Drawing.Point(745, 95)
        Me.負責人_B_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.負責人_B_cb)
        Me.金額1_und.Location = New System.Drawing.Point(206, 211)
        Me.金額1_und.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.金額1_und)
        Me.Label407.Location = New System.Drawing.Point(378, 124)
        Me.Panel2.Controls.Add(Me.Label407)
        Me.立約日期_dtp.Location = New System.Drawing.Point(438, 124)
        Me.立約日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.Panel2.Controls.Add(Me.立約日期_dtp)
        Me.Label410.Location = New System.Drawing.Point(709, 124)
        Me.Panel2.Controls.Add(Me.Label410)
        Me.工程款5_nud.Location = New System.Drawing.Point(370, 240)
        Me.工程款5_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款5_nud)
        Me.Label408.Location = New System.Drawing.Point(871, 124)
        Me.Panel2.Controls.Add(Me.Label408)
        Me.Label377.Location = New System.Drawing.Point(688, 124)
        Me.Panel2.Controls.Add(Me.Label377)
        Me.Label405.Location = New System.Drawing.Point(448, 240)
        Me.Panel2.Controls.Add(Me.Label405)
        Me.工程款4_nud.Location = New System.Drawing.Point(94, 240)
        Me.工程款4_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款4_nud)
        Me.減價_bt.Location = New System.Drawing.Point(905, 124)
        Me.減價_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.減價_bt)
        Me.頁數_bt.Location = New System.Drawing.Point(743, 124)
        Me.頁數_bt.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.頁數_bt)
        Me.Label409.Location = New System.Drawing.Point(672, 95)
        Me.Panel2.Controls.Add(Me.Label409)
        Me.Label399.Location = New System.Drawing.Point(572, 66)
        Me.Panel2.Controls.Add(Me.Label399)
        Me.負責人_A_cb.Location = New System.Drawing.Point(761, 37)
        Me.負責人_A_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel2.Controls.Add(Me.負責人_A_cb)
        Me.我司地址_tb.Location = New System.Drawing.Point(632, 66)
        Me.我司地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.我司地址_tb)
        Me.工程名稱_英_tb.Location = New System.Drawing.Point(336, 95)
        Me.工程名稱_英_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.工程名稱_英_tb)
        Me.工程款3_nud.Location = New System.Drawing.Point(646, 211)
        Me.工程款3_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款3_nud)
        Me.Label404.Location = New System.Drawing.Point(358, 153)
        Me.Panel2.Controls.Add(Me.Label404)
        Me.Label413.Location = New System.Drawing.Point(546, 153)
        Me.Panel2.Controls.Add(Me.Label413)
        Me.Label412.Location = New System.Drawing.Point(708, 153)
        Me.Panel2.Controls.Add(Me.Label412)
        Me.Label400.Location = New System.Drawing.Point(494, 182)
        Me.Panel2.Controls.Add(Me.Label400)
        Me.工程款1_nud.Location = New System.Drawing.Point(94, 211)
        Me.工程款1_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款1_nud)
        Me.Label378.Location = New System.Drawing.Point(236, 95)
        Me.Panel2.Controls.Add(Me.Label378)
        Me.廠區_中文_tb.Location = New System.Drawing.Point(444, 66)
        Me.廠區_中文_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel2.Controls.Add(Me.廠區_中文_tb)
        Me.工程款2_nud.Location = New System.Drawing.Point(370, 211)
        Me.工程款2_nud.Size = New System.Drawing.Size(70, 23)
        Me.Panel2.Controls.Add(Me.工程款2_nud)
        Me.Label28.Location = New System.Drawing.Point(560, 211)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Label382.Location = New System.Drawing.Point(724, 211)
        Me.Panel2.Controls.Add(Me.Label382)
        Me.稅額顯示_lb.Location = New System.Drawing.Point(284, 182)
        Me.Panel2.Controls.Add(Me.稅額顯示_lb)
        Me.CH2.Location = New System.Drawing.Point(554, 182)
        Me.CH2.Size = New System.Drawing.Size(110, 26)
        Me.Panel2.Controls.Add(Me.CH2)
        Me.CH1.Location = New System.Drawing.Point(672, 182)
        Me.CH1.Size = New System.Drawing.Size(110, 26)
        Me.Panel2.Controls.Add(Me.CH1)
        Me.Label402.Location = New System.Drawing.Point(172, 211)
        Me.Panel2.Controls.Add(Me.Label402)
        Me.Label392.Location = New System.Drawing.Point(284, 211)
        Me.Panel2.Controls.Add(Me.Label392)
        Me.Label381.Location = New System.Drawing.Point(448, 211)
        Me.Panel2.Controls.Add(Me.Label381)
        Me.Label386.Location = New System.Drawing.Point(284, 240)
        Me.Panel2.Controls.Add(Me.Label386)
        Me.Label21.Location = New System.Drawing.Point(560, 240)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.詳細資料2_ch.Location = New System.Drawing.Point(8, 8)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約報價明細_tc.Controls.Add(Me.詳細資料2_ch)
        Me.啟用批量選擇_ch.Location = New System.Drawing.Point(126, 8)
        Me.啟用批量選擇_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約報價明細_tc.Controls.Add(Me.啟用批量選擇_ch)
        Me.報價單立約日期_dtp.Location = New System.Drawing.Point(304, 8)
        Me.報價單立約日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單立約日期_dtp)
        Me.Label27.Location = New System.Drawing.Point(244, 8)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label27)
        Me.Label26.Location = New System.Drawing.Point(442, 8)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label26)
        Me.報價單合約編號_tb.Location = New System.Drawing.Point(502, 8)
        Me.報價單合約編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單合約編號_tb)
        Me.報價工程名稱_英_tb.Location = New System.Drawing.Point(336, 40)
        Me.報價工程名稱_英_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價工程名稱_英_tb)
        Me.報價工程名稱_中_tb.Location = New System.Drawing.Point(108, 40)
        Me.報價工程名稱_中_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價工程名稱_中_tb)
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label9)
        Me.Label8.Location = New System.Drawing.Point(236, 40)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label8)
        Me.報價單客戶名稱_cb.Location = New System.Drawing.Point(690, 8)
        Me.報價單客戶名稱_cb.Size = New System.Drawing.Size(140, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價單客戶名稱_cb)
        Me.Label6.Location = New System.Drawing.Point(630, 8)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label6)
        Me.報價明細表_dgv.Location = New System.Drawing.Point(8, 69)
        Me.報價明細表_dgv.Size = New System.Drawing.Size(1130, 420)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價明細表_dgv)
        Me.Panel5.Location = New System.Drawing.Point(8, 495)
        Me.Panel5.Size = New System.Drawing.Size(200, 60)
        Me.工程合約報價明細_tc.Controls.Add(Me.Panel5)
        Me.Label75.Location = New System.Drawing.Point(8, 561)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label75)
        Me.Label22.Location = New System.Drawing.Point(216, 495)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label22)
        Me.Label33.Location = New System.Drawing.Point(398, 495)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label33)
        Me.工資_ch.Location = New System.Drawing.Point(68, 561)
        Me.工資_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約報價明細_tc.Controls.Add(Me.工資_ch)
        Me.料號_tb.Location = New System.Drawing.Point(432, 495)
        Me.料號_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.料號_tb)
        Me.單位2_tb.Location = New System.Drawing.Point(594, 495)
        Me.單位2_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.單位2_tb)
        Me.Label32.Location = New System.Drawing.Point(560, 495)
        Me.工程合約報價明細_tc.Controls.Add(Me.Label32)
        Me.申請數_lb.Location = New System.Drawing.Point(722, 495)
        Me.工程合約報價明細_tc.Controls.Add(Me.申請數_lb)
        Me.ITEM3_cb.Location = New System.Drawing.Point(250, 495)
        Me.ITEM3_cb.Size = New System.Drawing.Size(140, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.ITEM3_cb)
        Me.申請數_nud.Location = New System.Drawing.Point(769, 495)
        Me.申請數_nud.Size = New System.Drawing.Size(70, 23)
        Me.工程合約報價明細_tc.Controls.Add(Me.申請數_nud)
        Me.利潤表_ch.Location = New System.Drawing.Point(304, 561)
        Me.利潤表_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約報價明細_tc.Controls.Add(Me.利潤表_ch)
        Me.材料_ch.Location = New System.Drawing.Point(186, 561)
        Me.材料_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約報價明細_tc.Controls.Add(Me.材料_ch)
        Me.係數範本_tb.Location = New System.Drawing.Point(422, 561)
        Me.係數範本_tb.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.係數範本_tb)
        Me.編輯係數_bt.Location = New System.Drawing.Point(540, 561)
        Me.編輯係數_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.編輯係數_bt)
        Me.規格顯示修改_bt.Location = New System.Drawing.Point(658, 561)
        Me.規格顯示修改_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.規格顯示修改_bt)
        Me.修改明細表上的材料指定_bt.Location = New System.Drawing.Point(776, 561)
        Me.修改明細表上的材料指定_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.修改明細表上的材料指定_bt)
        Me.選擇材料新增到明細表_bt.Location = New System.Drawing.Point(894, 561)
        Me.選擇材料新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.選擇材料新增到明細表_bt)
        Me.新增資料2_bt.Location = New System.Drawing.Point(1012, 561)
        Me.新增資料2_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.新增資料2_bt)
        Me.總表選擇刪除1_bt.Location = New System.Drawing.Point(362, 595)
        Me.總表選擇刪除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.總表選擇刪除1_bt)
        Me.明細表編輯_bt.Location = New System.Drawing.Point(8, 595)
        Me.明細表編輯_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.明細表編輯_bt)
        Me.報價明細表存檔_bt.Location = New System.Drawing.Point(126, 595)
        Me.報價明細表存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.報價明細表存檔_bt)
        Me.排序2_bt.Location = New System.Drawing.Point(244, 595)
        Me.排序2_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約報價明細_tc.Controls.Add(Me.排序2_bt)
        Me.物料圖1_pb.Location = New System.Drawing.Point(480, 595)
        Me.物料圖1_pb.Size = New System.Drawing.Size(160, 120)
        Me.工程合約報價明細_tc.Controls.Add(Me.物料圖1_pb)
        Me.Panel4.Location = New System.Drawing.Point(8, 8)
        Me.Panel4.Size = New System.Drawing.Size(200, 60)
        Me.視窗3_pl.Controls.Add(Me.Panel4)
        Me.報價係數1_dgv.Location = New System.Drawing.Point(8, 74)
        Me.報價係數1_dgv.Size = New System.Drawing.Size(540, 200)
        Me.視窗3_pl.Controls.Add(Me.報價係數1_dgv)
        Me.座標1_lb.Location = New System.Drawing.Point(556, 74)
        Me.視窗3_pl.Controls.Add(Me.座標1_lb)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox4.Size = New System.Drawing.Size(360, 400)
        Me.視窗3_pl.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(376, 280)
        Me.GroupBox3.Size = New System.Drawing.Size(360, 232)
        Me.視窗3_pl.Controls.Add(Me.GroupBox3)
        Me.CanceL3_bt.Location = New System.Drawing.Point(8, 686)
        Me.CanceL3_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗3_pl.Controls.Add(Me.CanceL3_bt)
        Me.鍵盤鎖定2_ch.Location = New System.Drawing.Point(8, 22)
        Me.鍵盤鎖定2_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox4.Controls.Add(Me.鍵盤鎖定2_ch)
        Me.等於1_bt.Location = New System.Drawing.Point(126, 22)
        Me.等於1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.等於1_bt)
        Me.NUD_06.Location = New System.Drawing.Point(244, 22)
        Me.NUD_06.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox4.Controls.Add(Me.NUD_06)
        Me.清除1_bt.Location = New System.Drawing.Point(8, 56)
        Me.清除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.清除1_bt)
        Me.NUD_04.Location = New System.Drawing.Point(126, 56)
        Me.NUD_04.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox4.Controls.Add(Me.NUD_04)
        Me.小數點1_bt.Location = New System.Drawing.Point(204, 56)
        Me.小數點1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.小數點1_bt)
        Me.倒退1_bt.Location = New System.Drawing.Point(8, 90)
        Me.倒退1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.倒退1_bt)
        Me.計算2_ch.Location = New System.Drawing.Point(126, 90)
        Me.計算2_ch.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox4.Controls.Add(Me.計算2_ch)
        Me.A0_bt.Location = New System.Drawing.Point(8, 124)
        Me.A0_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A0_bt)
        Me.A9_bt.Location = New System.Drawing.Point(126, 124)
        Me.A9_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A9_bt)
        Me.NUD_05.Location = New System.Drawing.Point(244, 124)
        Me.NUD_05.Size = New System.Drawing.Size(70, 23)
        Me.GroupBox4.Controls.Add(Me.NUD_05)
        Me.A8_bt.Location = New System.Drawing.Point(8, 158)
        Me.A8_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A8_bt)
        Me.A7_bt.Location = New System.Drawing.Point(126, 158)
        Me.A7_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A7_bt)
        Me.A6_bt.Location = New System.Drawing.Point(8, 192)
        Me.A6_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A6_bt)
        Me.選擇1_lb.Location = New System.Drawing.Point(126, 192)
        Me.GroupBox4.Controls.Add(Me.選擇1_lb)
        Me.A5_bt.Location = New System.Drawing.Point(173, 192)
        Me.A5_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A5_bt)
        Me.A4_bt.Location = New System.Drawing.Point(8, 226)
        Me.A4_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A4_bt)
        Me.A3_bt.Location = New System.Drawing.Point(126, 226)
        Me.A3_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A3_bt)
        Me.A2_bt.Location = New System.Drawing.Point(8, 260)
        Me.A2_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A2_bt)
        Me.A1_bt.Location = New System.Drawing.Point(126, 260)
        Me.A1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.A1_bt)
        Me.除1_bt.Location = New System.Drawing.Point(8, 294)
        Me.除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.除1_bt)
        Me.乘1_bt.Location = New System.Drawing.Point(126, 294)
        Me.乘1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.乘1_bt)
        Me.減1_bt.Location = New System.Drawing.Point(8, 328)
        Me.減1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.減1_bt)
        Me.加1_bt.Location = New System.Drawing.Point(126, 328)
        Me.加1_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.加1_bt)
        Me.文字資料輸入2_bt.Location = New System.Drawing.Point(8, 362)
        Me.文字資料輸入2_bt.Size = New System.Drawing.Size(110, 28)
        Me.GroupBox4.Controls.Add(Me.文字資料輸入2_bt)
        Me.Label13.Location = New System.Drawing.Point(126, 362)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.選擇項1_tb.Location = New System.Drawing.Point(197, 362)
        Me.選擇項1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox4.Controls.Add(Me.選擇項1_tb)
        Me.Label14.Location = New System.Drawing.Point(8, 22)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.合計項1_cb.Location = New System.Drawing.Point(55, 22)
        Me.合計項1_cb.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox3.Controls.Add(Me.合計項1_cb)
        Me.單位1_tb.Location = New System.Drawing.Point(42, 51)
        Me.單位1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.單位1_tb)
        Me.備註1_tb.Location = New System.Drawing.Point(42, 80)
        Me.備註1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.備註1_tb)
        Me.內容1_tb.Location = New System.Drawing.Point(204, 80)
        Me.內容1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.內容1_tb)
        Me.數字2_ch.Location = New System.Drawing.Point(8, 109)
        Me.數字2_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox3.Controls.Add(Me.數字2_ch)
        Me.中文小寫2_ch.Location = New System.Drawing.Point(126, 109)
        Me.中文小寫2_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox3.Controls.Add(Me.中文小寫2_ch)
        Me.中文大寫2_ch.Location = New System.Drawing.Point(8, 141)
        Me.中文大寫2_ch.Size = New System.Drawing.Size(110, 26)
        Me.GroupBox3.Controls.Add(Me.中文大寫2_ch)
        Me.ITEM2_cb.Location = New System.Drawing.Point(160, 141)
        Me.ITEM2_cb.Size = New System.Drawing.Size(140, 23)
        Me.GroupBox3.Controls.Add(Me.ITEM2_cb)
        Me.Label18.Location = New System.Drawing.Point(8, 51)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.Label17.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.結果1_tb.Location = New System.Drawing.Point(8, 173)
        Me.結果1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.結果1_tb)
        Me.計算式1_tb.Location = New System.Drawing.Point(136, 173)
        Me.計算式1_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.計算式1_tb)
        Me.數值3_tb.Location = New System.Drawing.Point(8, 202)
        Me.數值3_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.數值3_tb)
        Me.數值4_tb.Location = New System.Drawing.Point(136, 202)
        Me.數值4_tb.Size = New System.Drawing.Size(120, 23)
        Me.GroupBox3.Controls.Add(Me.數值4_tb)
        Me.Label36.Location = New System.Drawing.Point(126, 141)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.Label38.Location = New System.Drawing.Point(170, 80)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.物料群組_Panel.Location = New System.Drawing.Point(8, 8)
        Me.物料群組_Panel.Size = New System.Drawing.Size(200, 60)
        Me.視窗1_pl.Controls.Add(Me.物料群組_Panel)
        Me.複製係數範本_tb.Location = New System.Drawing.Point(216, 8)
        Me.複製係數範本_tb.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Controls.Add(Me.複製係數範本_tb)
        Me.係數項目新增_bt.Location = New System.Drawing.Point(334, 8)
        Me.係數項目新增_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Controls.Add(Me.係數項目新增_bt)
        Me.係數項目刪除_bt.Location = New System.Drawing.Point(8, 74)
        Me.係數項目刪除_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Controls.Add(Me.係數項目刪除_bt)
        Me.係數項目修改_bt.Location = New System.Drawing.Point(126, 74)
        Me.係數項目修改_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Controls.Add(Me.係數項目修改_bt)
        Me.係數單位_cb.Location = New System.Drawing.Point(362, 108)
        Me.係數單位_cb.Size = New System.Drawing.Size(140, 23)
        Me.視窗1_pl.Controls.Add(Me.係數單位_cb)
        Me.Label10.Location = New System.Drawing.Point(216, 108)
        Me.視窗1_pl.Controls.Add(Me.Label10)
        Me.Label12.Location = New System.Drawing.Point(328, 108)
        Me.視窗1_pl.Controls.Add(Me.Label12)
        Me.係數項目_cb.Location = New System.Drawing.Point(68, 108)
        Me.係數項目_cb.Size = New System.Drawing.Size(140, 23)
        Me.視窗1_pl.Controls.Add(Me.係數項目_cb)
        Me.Label11.Location = New System.Drawing.Point(8, 108)
        Me.視窗1_pl.Controls.Add(Me.Label11)
        Me.係數_nup.Location = New System.Drawing.Point(250, 108)
        Me.係數_nup.Size = New System.Drawing.Size(70, 23)
        Me.視窗1_pl.Controls.Add(Me.係數_nup)
        Me.Cancel1_bt.Location = New System.Drawing.Point(244, 74)
        Me.Cancel1_bt.Size = New System.Drawing.Size(110, 28)
        Me.視窗1_pl.Controls.Add(Me.Cancel1_bt)
        Me.合約_lb.Location = New System.Drawing.Point(362, 74)
        Me.視窗1_pl.Controls.Add(Me.合約_lb)
        Me.Label37.Location = New System.Drawing.Point(396, 74)
        Me.視窗1_pl.Controls.Add(Me.Label37)
        Me.報價係數_dgv.Location = New System.Drawing.Point(8, 142)
        Me.報價係數_dgv.Size = New System.Drawing.Size(540, 200)
        Me.視窗1_pl.Controls.Add(Me.報價係數_dgv)
        Me.詳細資料3_ch.Location = New System.Drawing.Point(8, 8)
        Me.詳細資料3_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約試算表_tc.Controls.Add(Me.詳細資料3_ch)
        Me.Label4.Location = New System.Drawing.Point(244, 8)
        Me.工程合約試算表_tc.Controls.Add(Me.Label4)
        Me.刪除1_bt.Location = New System.Drawing.Point(126, 8)
        Me.刪除1_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.刪除1_bt)
        Me.係數_nud.Location = New System.Drawing.Point(278, 8)
        Me.係數_nud.Size = New System.Drawing.Size(70, 23)
        Me.工程合約試算表_tc.Controls.Add(Me.係數_nud)
        Me.存檔_bt.Location = New System.Drawing.Point(356, 8)
        Me.存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.存檔_bt)
        Me.使用計算機_ch.Location = New System.Drawing.Point(474, 8)
        Me.使用計算機_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約試算表_tc.Controls.Add(Me.使用計算機_ch)
        Me.直接輸入_ch.Location = New System.Drawing.Point(592, 8)
        Me.直接輸入_ch.Size = New System.Drawing.Size(110, 26)
        Me.工程合約試算表_tc.Controls.Add(Me.直接輸入_ch)
        Me.材料加入1_bt.Location = New System.Drawing.Point(710, 8)
        Me.材料加入1_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.材料加入1_bt)
        Me.修改樓層_迴圈_bt.Location = New System.Drawing.Point(828, 8)
        Me.修改樓層_迴圈_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.修改樓層_迴圈_bt)
        Me.新增物件_bt.Location = New System.Drawing.Point(946, 8)
        Me.新增物件_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.新增物件_bt)
        Me.料號_lb.Location = New System.Drawing.Point(223, 42)
        Me.工程合約試算表_tc.Controls.Add(Me.料號_lb)
        Me.樓層_迴路_cb.Location = New System.Drawing.Point(75, 42)
        Me.樓層_迴路_cb.Size = New System.Drawing.Size(140, 23)
        Me.工程合約試算表_tc.Controls.Add(Me.樓層_迴路_cb)
        Me.料號1_tb.Location = New System.Drawing.Point(257, 42)
        Me.料號1_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程合約試算表_tc.Controls.Add(Me.料號1_tb)
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.工程合約試算表_tc.Controls.Add(Me.Label3)
        Me.修改試算表名稱_bt.Location = New System.Drawing.Point(385, 42)
        Me.修改試算表名稱_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.修改試算表名稱_bt)
        Me.新增試算表_bt.Location = New System.Drawing.Point(503, 42)
        Me.新增試算表_bt.Size = New System.Drawing.Size(110, 28)
        Me.工程合約試算表_tc.Controls.Add(Me.新增試算表_bt)
        Me.Label1.Location = New System.Drawing.Point(621, 42)
        Me.工程合約試算表_tc.Controls.Add(Me.Label1)
        Me.試算表_cb.Location = New System.Drawing.Point(668, 42)
        Me.試算表_cb.Size = New System.Drawing.Size(140, 23)
        Me.工程合約試算表_tc.Controls.Add(Me.試算表_cb)
        Me.試算表_dgv.Location = New System.Drawing.Point(8, 76)
        Me.試算表_dgv.Size = New System.Drawing.Size(1130, 480)
        Me.工程合約試算表_tc.Controls.Add(Me.試算表_dgv)
        Me.物料圖_pb.Location = New System.Drawing.Point(8, 562)
        Me.物料圖_pb.Size = New System.Drawing.Size(160, 120)
        Me.工程合約試算表_tc.Controls.Add(Me.物料圖_pb)
        Me.BOM_p.Location = New System.Drawing.Point(8, 8)
        Me.BOM_p.Size = New System.Drawing.Size(380, 445)
        Me.空間1.Controls.Add(Me.BOM_p)
        Me.Panel1.Location = New System.Drawing.Point(8, 699)
        Me.Panel1.Size = New System.Drawing.Size(380, 1847)
        Me.空間1.Controls.Add(Me.Panel1)
        Me.合約_p.Location = New System.Drawing.Point(8, 8)
        Me.合約_p.Size = New System.Drawing.Size(380, 631)
        Me.空間1.Controls.Add(Me.合約_p)
        Me.物料_p.Location = New System.Drawing.Point(8, 8)
        Me.物料_p.Size = New System.Drawing.Size(380, 683)
        Me.空間1.Controls.Add(Me.物料_p)
        Me.詳細資料1_ch.Location = New System.Drawing.Point(8, 8)
        Me.詳細資料1_ch.Size = New System.Drawing.Size(110, 26)
        Me.BOM_p.Controls.Add(Me.詳細資料1_ch)
        Me.Label73.Location = New System.Drawing.Point(8, 74)
        Me.BOM_p.Controls.Add(Me.Label73)
        Me.BOM新增到明細表_bt.Location = New System.Drawing.Point(126, 8)
        Me.BOM新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.BOM_p.Controls.Add(Me.BOM新增到明細表_bt)
        Me.中文小寫3_ch.Location = New System.Drawing.Point(68, 42)
        Me.中文小寫3_ch.Size = New System.Drawing.Size(110, 26)
        Me.BOM_p.Controls.Add(Me.中文小寫3_ch)
        Me.Label52.Location = New System.Drawing.Point(8, 409)
        Me.BOM_p.Controls.Add(Me.Label52)
        Me.Label51.Location = New System.Drawing.Point(8, 42)
        Me.BOM_p.Controls.Add(Me.Label51)
        Me.主項目_tb.Location = New System.Drawing.Point(55, 74)
        Me.主項目_tb.Size = New System.Drawing.Size(120, 23)
        Me.BOM_p.Controls.Add(Me.主項目_tb)
        Me.BOM表明細_dgv.Location = New System.Drawing.Point(8, 103)
        Me.BOM表明細_dgv.Size = New System.Drawing.Size(380, 300)
        Me.BOM_p.Controls.Add(Me.BOM表明細_dgv)
        Me.中文大寫3_ch.Location = New System.Drawing.Point(186, 42)
        Me.中文大寫3_ch.Size = New System.Drawing.Size(110, 26)
        Me.BOM_p.Controls.Add(Me.中文大寫3_ch)
        Me.ITEM4_cb.Location = New System.Drawing.Point(42, 409)
        Me.ITEM4_cb.Size = New System.Drawing.Size(140, 23)
        Me.BOM_p.Controls.Add(Me.ITEM4_cb)
        Me.主管_dgv.Location = New System.Drawing.Point(8, 8)
        Me.主管_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.主管_dgv)
        Me.圖庫清單_dgv.Location = New System.Drawing.Point(8, 194)
        Me.圖庫清單_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.圖庫清單_dgv)
        Me.項目流水_tb.Location = New System.Drawing.Point(8, 380)
        Me.項目流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.項目流水_tb)
        Me.選擇項3_tb.Location = New System.Drawing.Point(136, 380)
        Me.選擇項3_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.選擇項3_tb)
        Me.連動編號_tb.Location = New System.Drawing.Point(8, 409)
        Me.連動編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.連動編號_tb)
        Me.PictureBox2.Location = New System.Drawing.Point(136, 409)
        Me.PictureBox2.Size = New System.Drawing.Size(160, 120)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 535)
        Me.PictureBox1.Size = New System.Drawing.Size(160, 120)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.選擇項2_tb.Location = New System.Drawing.Point(176, 535)
        Me.選擇項2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.選擇項2_tb)
        Me.DGV位置2.Location = New System.Drawing.Point(8, 661)
        Me.DGV位置2.Size = New System.Drawing.Size(70, 23)
        Me.Panel1.Controls.Add(Me.DGV位置2)
        Me.DGV位置1.Location = New System.Drawing.Point(86, 661)
        Me.DGV位置1.Size = New System.Drawing.Size(70, 23)
        Me.Panel1.Controls.Add(Me.DGV位置1)
        Me.明細表流水_tb.Location = New System.Drawing.Point(164, 661)
        Me.明細表流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.明細表流水_tb)
        Me.總表流水_tb.Location = New System.Drawing.Point(8, 690)
        Me.總表流水_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.總表流水_tb)
        Me.Y_2_tb.Location = New System.Drawing.Point(136, 690)
        Me.Y_2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.Y_2_tb)
        Me.Y_3_tb.Location = New System.Drawing.Point(8, 719)
        Me.Y_3_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.Y_3_tb)
        Me.係數合約號_tb.Location = New System.Drawing.Point(136, 719)
        Me.係數合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.係數合約號_tb)
        Me.Label43.Location = New System.Drawing.Point(264, 719)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.係數流水號_tb.Location = New System.Drawing.Point(8, 748)
        Me.係數流水號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.係數流水號_tb)
        Me.群組編碼_cb.Location = New System.Drawing.Point(136, 748)
        Me.群組編碼_cb.Size = New System.Drawing.Size(140, 23)
        Me.Panel1.Controls.Add(Me.群組編碼_cb)
        Me.X_2_tb.Location = New System.Drawing.Point(8, 777)
        Me.X_2_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.X_2_tb)
        Me.語言_dgv.Location = New System.Drawing.Point(8, 806)
        Me.語言_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.X_3_tb.Location = New System.Drawing.Point(8, 992)
        Me.X_3_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.X_3_tb)
        Me.存檔比較_dgv.Location = New System.Drawing.Point(8, 1021)
        Me.存檔比較_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.存檔比較_dgv)
        Me.範例文本_dgv.Location = New System.Drawing.Point(8, 1207)
        Me.範例文本_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.範例文本_dgv)
        Me.群組碼_tb.Location = New System.Drawing.Point(8, 1393)
        Me.群組碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.群組碼_tb)
        Me.表號_tb.Location = New System.Drawing.Point(136, 1393)
        Me.表號_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.表號_tb)
        Me.表頭_tb.Location = New System.Drawing.Point(8, 1422)
        Me.表頭_tb.Size = New System.Drawing.Size(120, 23)
        Me.Panel1.Controls.Add(Me.表頭_tb)
        Me.試算控制表_dgv.Location = New System.Drawing.Point(8, 1451)
        Me.試算控制表_dgv.Size = New System.Drawing.Size(364, 180)
        Me.Panel1.Controls.Add(Me.試算控制表_dgv)
        Me.BOM表控制_dgv.Location = New System.Drawing.Point(8, 1637)
        Me.BOM表控制_dgv.Size = New System.Drawing.Size(380, 200)
        Me.Panel1.Controls.Add(Me.BOM表控制_dgv)
        Me.全部取消_bt.Location = New System.Drawing.Point(8, 8)
        Me.全部取消_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_p.Controls.Add(Me.全部取消_bt)
        Me.全部選擇_bt.Location = New System.Drawing.Point(126, 8)
        Me.全部選擇_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_p.Controls.Add(Me.全部選擇_bt)
        Me.詳細資料_ch.Location = New System.Drawing.Point(244, 8)
        Me.詳細資料_ch.Size = New System.Drawing.Size(110, 26)
        Me.合約_p.Controls.Add(Me.詳細資料_ch)
        Me.Label77.Location = New System.Drawing.Point(8, 42)
        Me.合約_p.Controls.Add(Me.Label77)
        Me.合約編號2_cb.Location = New System.Drawing.Point(42, 42)
        Me.合約編號2_cb.Size = New System.Drawing.Size(140, 23)
        Me.合約_p.Controls.Add(Me.合約編號2_cb)
        Me.合約編號_1_tb.Location = New System.Drawing.Point(250, 42)
        Me.合約編號_1_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約_p.Controls.Add(Me.合約編號_1_tb)
        Me.Label78.Location = New System.Drawing.Point(8, 71)
        Me.合約_p.Controls.Add(Me.Label78)
        Me.關鍵字搜尋1_tb.Location = New System.Drawing.Point(55, 71)
        Me.關鍵字搜尋1_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約_p.Controls.Add(Me.關鍵字搜尋1_tb)
        Me.查詢1_bt.Location = New System.Drawing.Point(183, 71)
        Me.查詢1_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_p.Controls.Add(Me.查詢1_bt)
        Me.選取資料新增到明細表_bt.Location = New System.Drawing.Point(8, 105)
        Me.選取資料新增到明細表_bt.Size = New System.Drawing.Size(110, 28)
        Me.合約_p.Controls.Add(Me.選取資料新增到明細表_bt)
        Me.報價明細表2_dgv.Location = New System.Drawing.Point(8, 139)
        Me.報價明細表2_dgv.Size = New System.Drawing.Size(380, 250)
        Me.合約_p.Controls.Add(Me.報價明細表2_dgv)
        Me.合約1_dgv.Location = New System.Drawing.Point(8, 395)
        Me.合約1_dgv.Size = New System.Drawing.Size(380, 200)
        Me.合約_p.Controls.Add(Me.合約1_dgv)
        Me.Label74.Location = New System.Drawing.Point(190, 42)
        Me.合約_p.Controls.Add(Me.Label74)
        Me.帶上歷史單價_ch.Location = New System.Drawing.Point(8, 8)
        Me.帶上歷史單價_ch.Size = New System.Drawing.Size(110, 26)
        Me.物料_p.Controls.Add(Me.帶上歷史單價_ch)
        Me.群組編碼_lb.Location = New System.Drawing.Point(126, 8)
        Me.物料_p.Controls.Add(Me.群組編碼_lb)
        Me.Label50.Location = New System.Drawing.Point(8, 307)
        Me.物料_p.Controls.Add(Me.Label50)
        Me.歷史單價_tb.Location = New System.Drawing.Point(68, 40)
        Me.歷史單價_tb.Size = New System.Drawing.Size(120, 23)
        Me.物料_p.Controls.Add(Me.歷史單價_tb)
        Me.Label49.Location = New System.Drawing.Point(8, 40)
        Me.物料_p.Controls.Add(Me.Label49)
        Me.物料規格_dgv.Location = New System.Drawing.Point(8, 69)
        Me.物料規格_dgv.Size = New System.Drawing.Size(380, 200)
        Me.物料_p.Controls.Add(Me.物料規格_dgv)
        Me.最後採購日_tb.Location = New System.Drawing.Point(8, 275)
        Me.最後採購日_tb.Size = New System.Drawing.Size(120, 23)
        Me.物料_p.Controls.Add(Me.最後採購日_tb)
        Me.大間距_ch.Location = New System.Drawing.Point(136, 275)
        Me.大間距_ch.Size = New System.Drawing.Size(110, 26)
        Me.物料_p.Controls.Add(Me.大間距_ch)
        Me.新群組1_cb.Location = New System.Drawing.Point(42, 307)
        Me.新群組1_cb.Size = New System.Drawing.Size(140, 23)
        Me.物料_p.Controls.Add(Me.新群組1_cb)
        Me.搜尋_bt.Location = New System.Drawing.Point(190, 307)
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 28)
        Me.物料_p.Controls.Add(Me.搜尋_bt)
        Me.中間距_ch.Location = New System.Drawing.Point(8, 341)
        Me.中間距_ch.Size = New System.Drawing.Size(110, 26)
        Me.物料_p.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Location = New System.Drawing.Point(126, 341)
        Me.小間距_ch.Size = New System.Drawing.Size(110, 26)
        Me.物料_p.Controls.Add(Me.小間距_ch)
        Me.物料清單_dgv.Location = New System.Drawing.Point(8, 373)
        Me.物料清單_dgv.Size = New System.Drawing.Size(380, 300)
        Me.物料_p.Controls.Add(Me.物料清單_dgv)
        Me.Label83.Location = New System.Drawing.Point(8, 8)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.甲方_cb.Location = New System.Drawing.Point(42, 8)
        Me.甲方_cb.Size = New System.Drawing.Size(140, 23)
        Me.TabPage1.Controls.Add(Me.甲方_cb)
        Me.未折價前_tb.Location = New System.Drawing.Point(250, 8)
        Me.未折價前_tb.Size = New System.Drawing.Size(120, 23)
        Me.TabPage1.Controls.Add(Me.未折價前_tb)
        Me.Label82.Location = New System.Drawing.Point(190, 8)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.歸零位數_nud.Location = New System.Drawing.Point(438, 8)
        Me.歸零位數_nud.Size = New System.Drawing.Size(70, 23)
        Me.TabPage1.Controls.Add(Me.歸零位數_nud)
        Me.Label81.Location = New System.Drawing.Point(378, 8)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.稅後歸零_ch.Location = New System.Drawing.Point(516, 8)
        Me.稅後歸零_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.稅後歸零_ch)
        Me.稅前歸零_ch.Location = New System.Drawing.Point(634, 8)
        Me.稅前歸零_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.稅前歸零_ch)
        Me.Label80.Location = New System.Drawing.Point(752, 8)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.折讓比例_nud.Location = New System.Drawing.Point(812, 8)
        Me.折讓比例_nud.Size = New System.Drawing.Size(70, 23)
        Me.TabPage1.Controls.Add(Me.折讓比例_nud)
        Me.Label79.Location = New System.Drawing.Point(890, 8)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.報價小計_tb.Location = New System.Drawing.Point(68, 40)
        Me.報價小計_tb.Size = New System.Drawing.Size(120, 23)
        Me.TabPage1.Controls.Add(Me.報價小計_tb)
        Me.Label39.Location = New System.Drawing.Point(8, 40)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.折價計算_bt.Location = New System.Drawing.Point(196, 40)
        Me.折價計算_bt.Size = New System.Drawing.Size(110, 28)
        Me.TabPage1.Controls.Add(Me.折價計算_bt)
        Me.歸零數_tb.Location = New System.Drawing.Point(314, 40)
        Me.歸零數_tb.Size = New System.Drawing.Size(120, 23)
        Me.TabPage1.Controls.Add(Me.歸零數_tb)
        Me.印尼盾_ch.Location = New System.Drawing.Point(442, 40)
        Me.印尼盾_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.印尼盾_ch)
        Me.人民幣_ch.Location = New System.Drawing.Point(560, 40)
        Me.人民幣_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.人民幣_ch)
        Me.美金_ch.Location = New System.Drawing.Point(678, 40)
        Me.美金_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.美金_ch)
        Me.台幣_ch.Location = New System.Drawing.Point(796, 40)
        Me.台幣_ch.Size = New System.Drawing.Size(110, 26)
        Me.TabPage1.Controls.Add(Me.台幣_ch)
        Me.視窗1_pl.Location = New System.Drawing.Point(300, 150)
        Me.視窗1_pl.Size = New System.Drawing.Size(560, 352)
        Me.視窗1_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗1_pl.Visible = False
        Me.Controls.Add(Me.視窗1_pl)
        Me.視窗1_pl.BringToFront()
        Me.視窗4_pl.Location = New System.Drawing.Point(300, 150)
        Me.視窗4_pl.Size = New System.Drawing.Size(620, 170)
        Me.視窗4_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗4_pl.Visible = False
        Me.Controls.Add(Me.視窗4_pl)
        Me.視窗4_pl.BringToFront()
        Me.視窗3_pl.Location = New System.Drawing.Point(300, 150)
        Me.視窗3_pl.Size = New System.Drawing.Size(760, 724)
        Me.視窗3_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗3_pl.Visible = False
        Me.Controls.Add(Me.視窗3_pl)
        Me.視窗3_pl.BringToFront()
        Me.視窗2_pl.Location = New System.Drawing.Point(300, 150)
        Me.視窗2_pl.Size = New System.Drawing.Size(760, 762)
        Me.視窗2_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗2_pl.Visible = False
        Me.Controls.Add(Me.視窗2_pl)
        Me.視窗2_pl.BringToFront()
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        補影像欄(Me.物料清單_dgv)
        Me.ClientSize = New System.Drawing.Size(1580, 960)
        Me.Name = "合約報價單"
        Me.Text = "合約報價單"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
