Partial Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Y_2_tb = New System.Windows.Forms.TextBox()
        Me.Y_3_tb = New System.Windows.Forms.TextBox()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.X_2_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.X_3_tb = New System.Windows.Forms.TextBox()
        Me.範例文本_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.空間1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.工程項目BOM表_tp = New System.Windows.Forms.TabPage()
        Me.翻譯_bt = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.修改明細表上的材料指定_bt = New System.Windows.Forms.Button()
        Me.選擇材料新增到明細表_bt = New System.Windows.Forms.Button()
        Me.新增資料2_bt = New System.Windows.Forms.Button()
        Me.總表選擇刪除1_bt = New System.Windows.Forms.Button()
        Me.排序2_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.主項目_tb = New System.Windows.Forms.TextBox()
        Me.項目_tb = New System.Windows.Forms.TextBox()
        Me.翻譯1_bt = New System.Windows.Forms.Button()
        Me.刪除專案_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.新建_bt = New System.Windows.Forms.Button()
        Me.BOM表明細_dgv = New System.Windows.Forms.DataGridView()
        Me.BOM表控制_dgv = New System.Windows.Forms.DataGridView()
        Me.IN_ch = New System.Windows.Forms.CheckBox()
        Me.TW_ch = New System.Windows.Forms.CheckBox()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.報價單資料轉BOM表_tp = New System.Windows.Forms.TabPage()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.開始選擇_ch = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.選取主項_tb = New System.Windows.Forms.TextBox()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.報價明細表_dgv = New System.Windows.Forms.DataGridView()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.準備讀取_bt = New System.Windows.Forms.Button()
        Me.取消選取_bt = New System.Windows.Forms.Button()
        Me.選擇存檔_bt = New System.Windows.Forms.Button()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.等待翻譯_tim = New System.Windows.Forms.Timer(Me.components)
        Me.等待翻譯1_tim = New System.Windows.Forms.Timer(Me.components)
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.選擇項1_tb = New System.Windows.Forms.TextBox()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.物料清單_dgv = New System.Windows.Forms.DataGridView()
        Me.物料規格_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.明細流水_tb = New System.Windows.Forms.TextBox()
        Me.項目流水_tb = New System.Windows.Forms.TextBox()
        Me.選擇項3_tb = New System.Windows.Forms.TextBox()
        Me.選擇項2_tb = New System.Windows.Forms.TextBox()
        Me.DGV位置2 = New System.Windows.Forms.NumericUpDown()
        Me.DGV位置1 = New System.Windows.Forms.NumericUpDown()
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.TabControl1)
        Me.工程項目BOM表_tp.Name = "工程項目BOM表_tp"
        Me.工程項目BOM表_tp.Text = "工程項目BOM表"
        Me.工程項目BOM表_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.工程項目BOM表_tp)
        Me.翻譯_bt.Name = "翻譯_bt"
        Me.翻譯_bt.Text = "翻譯"
        Me.翻譯_bt.Location = New System.Drawing.Point(6, 6)
        Me.翻譯_bt.Size = New System.Drawing.Size(90, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.翻譯_bt)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "數量"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(100, 6)
        Me.Label2.Size = New System.Drawing.Size(78, 22)
        Me.工程項目BOM表_tp.Controls.Add(Me.Label2)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Location = New System.Drawing.Point(182, 6)
        Me.申請數_nud.Size = New System.Drawing.Size(120, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.申請數_nud)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.Text = "申請數"
        Me.申請數_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.申請數_lb.Location = New System.Drawing.Point(306, 6)
        Me.申請數_lb.Size = New System.Drawing.Size(78, 22)
        Me.工程項目BOM表_tp.Controls.Add(Me.申請數_lb)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "料號"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(388, 6)
        Me.Label32.Size = New System.Drawing.Size(91, 22)
        Me.工程項目BOM表_tp.Controls.Add(Me.Label32)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Location = New System.Drawing.Point(483, 6)
        Me.料號_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.料號_tb)
        Me.修改明細表上的材料指定_bt.Name = "修改明細表上的材料指定_bt"
        Me.修改明細表上的材料指定_bt.Text = "修改明細表上的材料指定"
        Me.修改明細表上的材料指定_bt.Location = New System.Drawing.Point(647, 6)
        Me.修改明細表上的材料指定_bt.Size = New System.Drawing.Size(182, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.修改明細表上的材料指定_bt)
        Me.選擇材料新增到明細表_bt.Name = "選擇材料新增到明細表_bt"
        Me.選擇材料新增到明細表_bt.Text = "選擇材料新增到明細表"
        Me.選擇材料新增到明細表_bt.Location = New System.Drawing.Point(833, 6)
        Me.選擇材料新增到明細表_bt.Size = New System.Drawing.Size(169, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.選擇材料新增到明細表_bt)
        Me.新增資料2_bt.Name = "新增資料2_bt"
        Me.新增資料2_bt.Text = "新增資料2"
        Me.新增資料2_bt.Location = New System.Drawing.Point(1006, 6)
        Me.新增資料2_bt.Size = New System.Drawing.Size(104, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.新增資料2_bt)
        Me.總表選擇刪除1_bt.Name = "總表選擇刪除1_bt"
        Me.總表選擇刪除1_bt.Text = "總表選擇刪除1"
        Me.總表選擇刪除1_bt.Location = New System.Drawing.Point(1114, 6)
        Me.總表選擇刪除1_bt.Size = New System.Drawing.Size(130, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.總表選擇刪除1_bt)
        Me.排序2_bt.Name = "排序2_bt"
        Me.排序2_bt.Text = "排序2"
        Me.排序2_bt.Location = New System.Drawing.Point(1248, 6)
        Me.排序2_bt.Size = New System.Drawing.Size(90, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.排序2_bt)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "主項目"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(6, 70)
        Me.Label1.Size = New System.Drawing.Size(78, 22)
        Me.工程項目BOM表_tp.Controls.Add(Me.Label1)
        Me.主項目_tb.Name = "主項目_tb"
        Me.主項目_tb.Location = New System.Drawing.Point(88, 70)
        Me.主項目_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.主項目_tb)
        Me.項目_tb.Name = "項目_tb"
        Me.項目_tb.Location = New System.Drawing.Point(170, 38)
        Me.項目_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.項目_tb)
        Me.翻譯1_bt.Name = "翻譯1_bt"
        Me.翻譯1_bt.Text = "翻譯1"
        Me.翻譯1_bt.Location = New System.Drawing.Point(334, 38)
        Me.翻譯1_bt.Size = New System.Drawing.Size(90, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.翻譯1_bt)
        Me.刪除專案_bt.Name = "刪除專案_bt"
        Me.刪除專案_bt.Text = "刪除專案"
        Me.刪除專案_bt.Location = New System.Drawing.Point(428, 38)
        Me.刪除專案_bt.Size = New System.Drawing.Size(91, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.刪除專案_bt)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Location = New System.Drawing.Point(523, 38)
        Me.存檔_bt.Size = New System.Drawing.Size(90, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.存檔_bt)
        Me.新建_bt.Name = "新建_bt"
        Me.新建_bt.Text = "新建"
        Me.新建_bt.Location = New System.Drawing.Point(617, 38)
        Me.新建_bt.Size = New System.Drawing.Size(90, 28)
        Me.工程項目BOM表_tp.Controls.Add(Me.新建_bt)
        Me.IN_ch.Name = "IN_ch"
        Me.IN_ch.Text = "IN"
        Me.IN_ch.Location = New System.Drawing.Point(711, 38)
        Me.IN_ch.Size = New System.Drawing.Size(70, 24)
        Me.工程項目BOM表_tp.Controls.Add(Me.IN_ch)
        Me.TW_ch.Name = "TW_ch"
        Me.TW_ch.Text = "TW"
        Me.TW_ch.Location = New System.Drawing.Point(785, 38)
        Me.TW_ch.Size = New System.Drawing.Size(70, 24)
        Me.工程項目BOM表_tp.Controls.Add(Me.TW_ch)
        Me.選擇項1_tb.Name = "選擇項1_tb"
        Me.選擇項1_tb.Location = New System.Drawing.Point(859, 38)
        Me.選擇項1_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.選擇項1_tb)
        Me.明細流水_tb.Name = "明細流水_tb"
        Me.明細流水_tb.Location = New System.Drawing.Point(1023, 38)
        Me.明細流水_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.明細流水_tb)
        Me.項目流水_tb.Name = "項目流水_tb"
        Me.項目流水_tb.Location = New System.Drawing.Point(1187, 38)
        Me.項目流水_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.項目流水_tb)
        Me.選擇項3_tb.Name = "選擇項3_tb"
        Me.選擇項3_tb.Location = New System.Drawing.Point(1351, 38)
        Me.選擇項3_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.選擇項3_tb)
        Me.選擇項2_tb.Name = "選擇項2_tb"
        Me.選擇項2_tb.Location = New System.Drawing.Point(6, 38)
        Me.選擇項2_tb.Size = New System.Drawing.Size(160, 23)
        Me.工程項目BOM表_tp.Controls.Add(Me.選擇項2_tb)
        Me.空間1.Name = "空間1"
        Me.空間1.Location = New System.Drawing.Point(6, 101)
        Me.空間1.Size = New System.Drawing.Size(386, 787)
        Me.空間1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.工程項目BOM表_tp.Controls.Add(Me.空間1)
        Me.Y_2_tb.Name = "Y_2_tb"
        Me.Y_2_tb.Location = New System.Drawing.Point(6, 6)
        Me.Y_2_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.Y_2_tb)
        Me.Y_3_tb.Name = "Y_3_tb"
        Me.Y_3_tb.Location = New System.Drawing.Point(170, 6)
        Me.Y_3_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.Y_3_tb)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組編碼_lb.Location = New System.Drawing.Point(6, 33)
        Me.群組編碼_lb.Size = New System.Drawing.Size(91, 22)
        Me.空間1.Controls.Add(Me.群組編碼_lb)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Location = New System.Drawing.Point(101, 33)
        Me.群組編碼_cb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.群組編碼_cb)
        Me.X_2_tb.Name = "X_2_tb"
        Me.X_2_tb.Location = New System.Drawing.Point(6, 60)
        Me.X_2_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.X_2_tb)
        Me.X_3_tb.Name = "X_3_tb"
        Me.X_3_tb.Location = New System.Drawing.Point(170, 60)
        Me.X_3_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.X_3_tb)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Location = New System.Drawing.Point(6, 87)
        Me.群組碼_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.群組碼_tb)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.Text = "料號"
        Me.料號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.料號_lb.Location = New System.Drawing.Point(170, 87)
        Me.料號_lb.Size = New System.Drawing.Size(65, 22)
        Me.空間1.Controls.Add(Me.料號_lb)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Location = New System.Drawing.Point(6, 114)
        Me.料號1_tb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.料號1_tb)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.Location = New System.Drawing.Point(170, 114)
        Me.搜尋_bt.Size = New System.Drawing.Size(90, 28)
        Me.空間1.Controls.Add(Me.搜尋_bt)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.Location = New System.Drawing.Point(264, 114)
        Me.小間距_ch.Size = New System.Drawing.Size(78, 24)
        Me.空間1.Controls.Add(Me.小間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.Location = New System.Drawing.Point(6, 146)
        Me.中間距_ch.Size = New System.Drawing.Size(78, 24)
        Me.空間1.Controls.Add(Me.中間距_ch)
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Location = New System.Drawing.Point(88, 146)
        Me.新群組1_cb.Size = New System.Drawing.Size(160, 23)
        Me.空間1.Controls.Add(Me.新群組1_cb)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.Location = New System.Drawing.Point(252, 146)
        Me.大間距_ch.Size = New System.Drawing.Size(78, 24)
        Me.空間1.Controls.Add(Me.大間距_ch)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        Me.物料清單_dgv.Location = New System.Drawing.Point(6, 178)
        Me.物料清單_dgv.Size = New System.Drawing.Size(181, 597)
        Me.空間1.Controls.Add(Me.物料清單_dgv)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Location = New System.Drawing.Point(193, 178)
        Me.物料規格_dgv.Size = New System.Drawing.Size(181, 597)
        Me.空間1.Controls.Add(Me.物料規格_dgv)
        Me.BOM表明細_dgv.Name = "BOM表明細_dgv"
        Me.BOM表明細_dgv.Location = New System.Drawing.Point(398, 101)
        Me.BOM表明細_dgv.Size = New System.Drawing.Size(386, 787)
        Me.工程項目BOM表_tp.Controls.Add(Me.BOM表明細_dgv)
        Me.BOM表控制_dgv.Name = "BOM表控制_dgv"
        Me.BOM表控制_dgv.Location = New System.Drawing.Point(790, 101)
        Me.BOM表控制_dgv.Size = New System.Drawing.Size(386, 787)
        Me.工程項目BOM表_tp.Controls.Add(Me.BOM表控制_dgv)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Location = New System.Drawing.Point(1182, 101)
        Me.物料圖1_pb.Size = New System.Drawing.Size(386, 787)
        Me.物料圖1_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.物料圖1_pb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.工程項目BOM表_tp.Controls.Add(Me.物料圖1_pb)
        Me.報價單資料轉BOM表_tp.Name = "報價單資料轉BOM表_tp"
        Me.報價單資料轉BOM表_tp.Text = "報價單資料轉BOM表"
        Me.報價單資料轉BOM表_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.報價單資料轉BOM表_tp)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "合約編號"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Location = New System.Drawing.Point(6, 6)
        Me.Label40.Size = New System.Drawing.Size(91, 22)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label40)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Location = New System.Drawing.Point(101, 6)
        Me.合約編號1_cb.Size = New System.Drawing.Size(160, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約編號1_cb)
        Me.開始選擇_ch.Name = "開始選擇_ch"
        Me.開始選擇_ch.Text = "開始選擇"
        Me.開始選擇_ch.Location = New System.Drawing.Point(265, 6)
        Me.開始選擇_ch.Size = New System.Drawing.Size(91, 24)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.開始選擇_ch)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = ""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(360, 6)
        Me.Label4.Size = New System.Drawing.Size(78, 22)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "主項目"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(442, 6)
        Me.Label3.Size = New System.Drawing.Size(78, 22)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label3)
        Me.選取主項_tb.Name = "選取主項_tb"
        Me.選取主項_tb.Location = New System.Drawing.Point(524, 6)
        Me.選取主項_tb.Size = New System.Drawing.Size(160, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.選取主項_tb)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Location = New System.Drawing.Point(688, 6)
        Me.合約編號_tb.Size = New System.Drawing.Size(160, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約編號_tb)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "關鍵字搜尋"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(852, 6)
        Me.Label7.Size = New System.Drawing.Size(78, 22)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Label7)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(934, 6)
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(160, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.關鍵字搜尋_tb)
        Me.準備讀取_bt.Name = "準備讀取_bt"
        Me.準備讀取_bt.Text = "準備讀取"
        Me.準備讀取_bt.Location = New System.Drawing.Point(1098, 6)
        Me.準備讀取_bt.Size = New System.Drawing.Size(91, 28)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.準備讀取_bt)
        Me.取消選取_bt.Name = "取消選取_bt"
        Me.取消選取_bt.Text = "取消選取"
        Me.取消選取_bt.Location = New System.Drawing.Point(1193, 6)
        Me.取消選取_bt.Size = New System.Drawing.Size(91, 28)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.取消選取_bt)
        Me.選擇存檔_bt.Name = "選擇存檔_bt"
        Me.選擇存檔_bt.Text = "選擇存檔"
        Me.選擇存檔_bt.Location = New System.Drawing.Point(1288, 6)
        Me.選擇存檔_bt.Size = New System.Drawing.Size(91, 28)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.選擇存檔_bt)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.Location = New System.Drawing.Point(1383, 6)
        Me.查詢_bt.Size = New System.Drawing.Size(90, 28)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.查詢_bt)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Text = "縮放2"
        Me.縮放2_bt.Location = New System.Drawing.Point(1477, 6)
        Me.縮放2_bt.Size = New System.Drawing.Size(90, 28)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.縮放2_bt)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.Location = New System.Drawing.Point(6, 38)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(104, 24)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.詳細資料2_ch)
        Me.DGV位置2.Name = "DGV位置2"
        Me.DGV位置2.Location = New System.Drawing.Point(114, 38)
        Me.DGV位置2.Size = New System.Drawing.Size(120, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.DGV位置2)
        Me.DGV位置1.Name = "DGV位置1"
        Me.DGV位置1.Location = New System.Drawing.Point(238, 38)
        Me.DGV位置1.Size = New System.Drawing.Size(120, 23)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.DGV位置1)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Location = New System.Drawing.Point(6, 70)
        Me.合約_dgv.Size = New System.Drawing.Size(516, 818)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.合約_dgv)
        Me.報價明細表_dgv.Name = "報價明細表_dgv"
        Me.報價明細表_dgv.Location = New System.Drawing.Point(528, 70)
        Me.報價明細表_dgv.Size = New System.Drawing.Size(516, 818)
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.報價明細表_dgv)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(1050, 70)
        Me.Panel1.Size = New System.Drawing.Size(516, 818)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.報價單資料轉BOM表_tp.Controls.Add(Me.Panel1)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Location = New System.Drawing.Point(6, 6)
        Me.語言_dgv.Size = New System.Drawing.Size(246, 800)
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.範例文本_dgv.Name = "範例文本_dgv"
        Me.範例文本_dgv.Location = New System.Drawing.Point(258, 6)
        Me.範例文本_dgv.Size = New System.Drawing.Size(246, 800)
        Me.Panel1.Controls.Add(Me.範例文本_dgv)
        補影像欄(Me.語言_dgv, Me.範例文本_dgv, Me.BOM表明細_dgv, Me.BOM表控制_dgv, Me.合約_dgv, Me.報價明細表_dgv, Me.物料清單_dgv, Me.物料規格_dgv)
        Me.ClientSize = New System.Drawing.Size(1580, 930)
        Me.Name = "工程項目BOM表"
        Me.Text = "工程項目BOM表"
    End Sub
End Class
