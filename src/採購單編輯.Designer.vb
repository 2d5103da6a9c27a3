Partial Class 採購單編輯
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.料號_bt = New System.Windows.Forms.Button()
        Me.清空供應商_bt = New System.Windows.Forms.Button()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.日期_rb = New System.Windows.Forms.RadioButton()
        Me.單價_rb = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.最新單價_dgv = New 影像表格()
        Me.品名_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New 影像表格()
        Me.請購單_dgv = New 影像表格()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.價錢_dgv = New 影像表格()
        Me.物料圖2_pb = New System.Windows.Forms.PictureBox()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.簡稱_lb = New System.Windows.Forms.Label()
        Me.類別管理_cb = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.列印成詢價單_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.物料圖1_pb = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.料號_dgv = New 影像表格()
        Me.歷史單價_P = New System.Windows.Forms.Panel()
        Me.長條圖_ch = New System.Windows.Forms.CheckBox()
        Me.折線圖_ch = New System.Windows.Forms.CheckBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.生成採購單_bt = New System.Windows.Forms.Button()
        Me.稅金比_tb = New System.Windows.Forms.TextBox()
        Me.稅金金額_tb = New System.Windows.Forms.TextBox()
        Me.稅金計算_ch = New System.Windows.Forms.CheckBox()
        Me.折扣金額_tb = New System.Windows.Forms.TextBox()
        Me.折扣比_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.採購單_dgv = New 影像表格()
        Me.明細_dgv = New 影像表格()
        Me.已生未核准的採購單_lb = New System.Windows.Forms.Label()
        Me.核准請購未生成_lb = New System.Windows.Forms.Label()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.料號_bt.Name = "料號_bt"
        Me.料號_bt.Text = "料號"
        Me.料號_bt.Size = New System.Drawing.Size(80, 28)
        Me.料號_bt.Location = New System.Drawing.Point(794, 98)
        Me.Controls.Add(Me.料號_bt)
        Me.清空供應商_bt.Name = "清空供應商_bt"
        Me.清空供應商_bt.Text = "清空供應商"
        Me.清空供應商_bt.Size = New System.Drawing.Size(100, 28)
        Me.清空供應商_bt.Location = New System.Drawing.Point(950, 38)
        Me.Controls.Add(Me.清空供應商_bt)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(1128, 98)
        Me.中間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(1052, 98)
        Me.小間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距_ch)
        Me.日期_rb.Name = "日期_rb"
        Me.日期_rb.Text = "日期"
        Me.日期_rb.AutoSize = True
        Me.日期_rb.Location = New System.Drawing.Point(1346, 98)
        Me.日期_rb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.日期_rb)
        Me.單價_rb.Name = "單價_rb"
        Me.單價_rb.Text = "單價"
        Me.單價_rb.AutoSize = True
        Me.單價_rb.Location = New System.Drawing.Point(1280, 98)
        Me.單價_rb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.單價_rb)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(60, 20)
        Me.Panel3.Location = New System.Drawing.Point(80, 640)
        Me.Panel3.Visible = False
        Me.Controls.Add(Me.Panel3)
        Me.最新單價_dgv.Name = "最新單價_dgv"
        Me.最新單價_dgv.Size = New System.Drawing.Size(400, 140)
        Me.最新單價_dgv.Location = New System.Drawing.Point(780, 470)
        Me.Controls.Add(Me.最新單價_dgv)
        Me.品名_tb.Name = "品名_tb"
        Me.品名_tb.Size = New System.Drawing.Size(200, 23)
        Me.品名_tb.Location = New System.Drawing.Point(1366, 440)
        Me.Controls.Add(Me.品名_tb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(380, 180)
        Me.語言_dgv.Location = New System.Drawing.Point(8, 670)
        Me.語言_dgv.Visible = False
        Me.Controls.Add(Me.語言_dgv)
        Me.請購單_dgv.Name = "請購單_dgv"
        Me.請購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購單_dgv.Size = New System.Drawing.Size(380, 270)
        Me.請購單_dgv.Location = New System.Drawing.Point(8, 34)
        Me.Controls.Add(Me.請購單_dgv)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(130, 23)
        Me.料號1_tb.Location = New System.Drawing.Point(1230, 440)
        Me.Controls.Add(Me.料號1_tb)
        Me.價錢_dgv.Name = "價錢_dgv"
        Me.價錢_dgv.Size = New System.Drawing.Size(380, 140)
        Me.價錢_dgv.Location = New System.Drawing.Point(1190, 470)
        Me.Controls.Add(Me.價錢_dgv)
        Me.物料圖2_pb.Name = "物料圖2_pb"
        Me.物料圖2_pb.Size = New System.Drawing.Size(180, 140)
        Me.物料圖2_pb.Location = New System.Drawing.Point(590, 470)
        Me.Controls.Add(Me.物料圖2_pb)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.Size = New System.Drawing.Size(80, 23)
        Me.供應商編碼_tb.Location = New System.Drawing.Point(1056, 38)
        Me.Controls.Add(Me.供應商編碼_tb)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.Size = New System.Drawing.Size(90, 23)
        Me.核對員_tb.Location = New System.Drawing.Point(1180, 620)
        Me.Controls.Add(Me.核對員_tb)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.Size = New System.Drawing.Size(90, 23)
        Me.核對日期_tb.Location = New System.Drawing.Point(1276, 620)
        Me.Controls.Add(Me.核對日期_tb)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.Size = New System.Drawing.Size(90, 23)
        Me.詢價員_tb.Location = New System.Drawing.Point(1372, 620)
        Me.Controls.Add(Me.詢價員_tb)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.Size = New System.Drawing.Size(90, 23)
        Me.尋價日期_tb.Location = New System.Drawing.Point(1468, 620)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(1204, 98)
        Me.大間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距_ch)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(70, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(880, 98)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.Text = "文字"
        Me.文字_lb.AutoSize = True
        Me.文字_lb.Location = New System.Drawing.Point(1012, 443)
        Me.文字_lb.Size = New System.Drawing.Size(200, 23)
        Me.Controls.Add(Me.文字_lb)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.Size = New System.Drawing.Size(80, 28)
        Me.全部選擇_bt.Location = New System.Drawing.Point(622, 98)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.簡稱_lb.Name = "簡稱_lb"
        Me.簡稱_lb.Text = "類別"
        Me.簡稱_lb.AutoSize = True
        Me.簡稱_lb.Location = New System.Drawing.Point(400, 41)
        Me.簡稱_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.簡稱_lb)
        Me.類別管理_cb.Name = "類別管理_cb"
        Me.類別管理_cb.Size = New System.Drawing.Size(150, 23)
        Me.類別管理_cb.Location = New System.Drawing.Point(446, 38)
        Me.Controls.Add(Me.類別管理_cb)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "供應商"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(400, 620)
        Me.Label4.Size = New System.Drawing.Size(700, 20)
        Me.Controls.Add(Me.Label4)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.Size = New System.Drawing.Size(80, 28)
        Me.全部取消_bt.Location = New System.Drawing.Point(708, 98)
        Me.Controls.Add(Me.全部取消_bt)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(60, 23)
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(602, 38)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.列印成詢價單_bt.Name = "列印成詢價單_bt"
        Me.列印成詢價單_bt.Text = "列印成詢價單"
        Me.列印成詢價單_bt.Size = New System.Drawing.Size(110, 28)
        Me.列印成詢價單_bt.Location = New System.Drawing.Point(506, 98)
        Me.Controls.Add(Me.列印成詢價單_bt)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.ContextMenuStrip1.Items.Add(Me.重新整理_tsm)
        Me.請購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.採購單_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Size = New System.Drawing.Size(180, 140)
        Me.物料圖1_pb.Location = New System.Drawing.Point(400, 470)
        Me.Controls.Add(Me.物料圖1_pb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(60, 20)
        Me.Panel1.Location = New System.Drawing.Point(8, 640)
        Me.Panel1.Visible = False
        Me.Controls.Add(Me.Panel1)
        Me.歷史單價_P.Name = "歷史單價_P"
        Me.歷史單價_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.歷史單價_P.Size = New System.Drawing.Size(1100, 300)
        Me.歷史單價_P.Location = New System.Drawing.Point(400, 650)
        Me.Controls.Add(Me.歷史單價_P)
        Me.料號_dgv.Name = "料號_dgv"
        Me.料號_dgv.Size = New System.Drawing.Size(440, 260)
        Me.料號_dgv.Location = New System.Drawing.Point(8, 32)
        Me.歷史單價_P.Controls.Add(Me.料號_dgv)
        Me.長條圖_ch.Name = "長條圖_ch"
        Me.長條圖_ch.Text = "長條圖"
        Me.長條圖_ch.Checked = True
        Me.長條圖_ch.AutoSize = True
        Me.長條圖_ch.Location = New System.Drawing.Point(8, 6)
        Me.歷史單價_P.Controls.Add(Me.長條圖_ch)
        Me.折線圖_ch.Name = "折線圖_ch"
        Me.折線圖_ch.Text = "折線圖"
        Me.折線圖_ch.Checked = True
        Me.折線圖_ch.AutoSize = True
        Me.折線圖_ch.Location = New System.Drawing.Point(100, 6)
        Me.歷史單價_P.Controls.Add(Me.折線圖_ch)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.ChartAreas.Add(New System.Windows.Forms.DataVisualization.Charting.ChartArea() With {.Name = "ChartArea1"})
        Me.Chart1.Legends.Add(New System.Windows.Forms.DataVisualization.Charting.Legend() With {.Name = "Legend1"})
        Me.Chart1.Size = New System.Drawing.Size(630, 284)
        Me.Chart1.Location = New System.Drawing.Point(460, 8)
        Me.歷史單價_P.Controls.Add(Me.Chart1)
        Me.生成採購單_bt.Name = "生成採購單_bt"
        Me.生成採購單_bt.Text = "生成採購單"
        Me.生成採購單_bt.Size = New System.Drawing.Size(100, 28)
        Me.生成採購單_bt.Location = New System.Drawing.Point(400, 98)
        Me.Controls.Add(Me.生成採購單_bt)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.Size = New System.Drawing.Size(50, 23)
        Me.稅金比_tb.Location = New System.Drawing.Point(658, 440)
        Me.Controls.Add(Me.稅金比_tb)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.Size = New System.Drawing.Size(100, 23)
        Me.稅金金額_tb.Location = New System.Drawing.Point(714, 440)
        Me.Controls.Add(Me.稅金金額_tb)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.AutoSize = True
        Me.稅金計算_ch.Location = New System.Drawing.Point(562, 440)
        Me.稅金計算_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.稅金計算_ch)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.Size = New System.Drawing.Size(100, 23)
        Me.折扣金額_tb.Location = New System.Drawing.Point(456, 440)
        Me.Controls.Add(Me.折扣金額_tb)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.Size = New System.Drawing.Size(50, 23)
        Me.折扣比_tb.Location = New System.Drawing.Point(400, 440)
        Me.Controls.Add(Me.折扣比_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1110, 620)
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.Visible = False
        Me.Controls.Add(Me.Label12)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真_tb.Location = New System.Drawing.Point(970, 68)
        Me.Controls.Add(Me.傳真_tb)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "供應商"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(662, 41)
        Me.Label11.Size = New System.Drawing.Size(50, 20)
        Me.Controls.Add(Me.Label11)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.總金額_tb.Location = New System.Drawing.Point(886, 440)
        Me.Controls.Add(Me.總金額_tb)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(820, 443)
        Me.總金額_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.總金額_lb)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.Size = New System.Drawing.Size(220, 23)
        Me.廠商_cb.Location = New System.Drawing.Point(724, 38)
        Me.Controls.Add(Me.廠商_cb)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.AutoSize = True
        Me.選擇公司_lb.Location = New System.Drawing.Point(662, 11)
        Me.選擇公司_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Items.AddRange(New Object() {"NORTHWIND MANUFACTURING", "CONTOSO BUILDERS"})
        Me.選擇公司_cb.Size = New System.Drawing.Size(190, 23)
        Me.選擇公司_cb.Location = New System.Drawing.Point(728, 8)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(990, 8)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.Size = New System.Drawing.Size(200, 23)
        Me.使用地點_tb.Location = New System.Drawing.Point(1182, 8)
        Me.Controls.Add(Me.使用地點_tb)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "郵件"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1096, 71)
        Me.Label8.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label8)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "地址"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(400, 71)
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label5)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(190, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(466, 8)
        Me.Controls.Add(Me.採購單號_tb)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話_tb.Location = New System.Drawing.Point(798, 68)
        Me.Controls.Add(Me.電話_tb)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.地址_tb.Location = New System.Drawing.Point(446, 68)
        Me.Controls.Add(Me.地址_tb)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "使用地點"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1116, 11)
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label3)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.Size = New System.Drawing.Size(180, 23)
        Me.郵件_tb.Location = New System.Drawing.Point(1142, 68)
        Me.Controls.Add(Me.郵件_tb)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "採購單號"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(400, 11)
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label1)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "電話"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(752, 71)
        Me.Label6.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label6)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "傳真"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(924, 71)
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label7)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "需求日期"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(924, 11)
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label2)
        Me.採購單_dgv.Name = "採購單_dgv"
        Me.採購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.採購單_dgv.Size = New System.Drawing.Size(380, 290)
        Me.採購單_dgv.Location = New System.Drawing.Point(8, 337)
        Me.Controls.Add(Me.採購單_dgv)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(1170, 300)
        Me.明細_dgv.Location = New System.Drawing.Point(400, 132)
        Me.Controls.Add(Me.明細_dgv)
        Me.已生未核准的採購單_lb.Name = "已生未核准的採購單_lb"
        Me.已生未核准的採購單_lb.Text = "已生未核准的採購單"
        Me.已生未核准的採購單_lb.AutoSize = True
        Me.已生未核准的採購單_lb.Location = New System.Drawing.Point(8, 314)
        Me.已生未核准的採購單_lb.Size = New System.Drawing.Size(300, 20)
        Me.Controls.Add(Me.已生未核准的採購單_lb)
        Me.核准請購未生成_lb.Name = "核准請購未生成_lb"
        Me.核准請購未生成_lb.Text = "核准請購未生成"
        Me.核准請購未生成_lb.AutoSize = True
        Me.核准請購未生成_lb.Location = New System.Drawing.Point(8, 11)
        Me.核准請購未生成_lb.Size = New System.Drawing.Size(300, 20)
        Me.Controls.Add(Me.核准請購未生成_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(956, 98)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.KeyPreview = True
        Me.Name = "採購單編輯"
        Me.Text = "採購單編輯"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
