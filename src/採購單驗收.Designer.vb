Partial Public Class 採購單驗收
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ds8 = New DataSet
        對話框 = New String(9) {}
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.採購單號1_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_lb = New System.Windows.Forms.Label()
        Me.物料圖檔1_pb = New System.Windows.Forms.PictureBox()
        Me.指定入庫申請單建立完成_bt = New System.Windows.Forms.Button()
        Me.入庫申請_dgv = New 影像表格()
        Me.指定入庫單號1_lb = New System.Windows.Forms.Label()
        Me.指定入庫單號1_tb = New System.Windows.Forms.TextBox()
        Me.指定入庫單號_lb = New System.Windows.Forms.Label()
        Me.指定入庫申請單建立完成_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.選定內容加入指定入庫申請單_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.開立指定入庫單_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.全部取消1_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.依單號全部選擇_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.採購單號查詢_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.指定入庫申請_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.料來料驗收_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.入庫明細_dgv = New 影像表格()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.指定入庫單號_tb = New System.Windows.Forms.TextBox()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.建築物料來料驗收單_tp = New System.Windows.Forms.TabPage()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.料來料驗收1_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.指定入庫申請1_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.重新整理1_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.確定收貨_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.全部選擇_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.全部取消_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.語言_dgv = New 影像表格()
        Me.物料圖檔_pb = New System.Windows.Forms.PictureBox()
        Me.已核准_dgv = New 影像表格()
        Me.確定收貨_bt = New System.Windows.Forms.Button()
        Me.驗證碼1_tb = New System.Windows.Forms.TextBox()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.簽名檔_pb = New System.Windows.Forms.PictureBox()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.已核准_lb = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.明細_dgv = New 影像表格()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.倉級_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.倉名_cb = New System.Windows.Forms.ComboBox()
        Me.物料規格_dgv = New 影像表格()
        Me.物料清單_dgv = New 影像表格()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.無料明細_dgv = New 影像表格()
        Me.選定內容加入指定入庫申請單_bt = New System.Windows.Forms.Button()
        Me.開立指定入庫單_bt = New System.Windows.Forms.Button()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.倉名編號_tb = New System.Windows.Forms.TextBox()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.未入庫_dgv = New 影像表格()
        Me.物料驗收後指定入庫申請_tp = New System.Windows.Forms.TabPage()
        Me.SYS_DEBUG_tp = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.建築物料來料驗收單_tp.Name = "建築物料來料驗收單_tp"
        Me.建築物料來料驗收單_tp.Text = "來料驗收"
        Me.建築物料來料驗收單_tp.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.建築物料來料驗收單_tp)
        Me.物料驗收後指定入庫申請_tp.Name = "物料驗收後指定入庫申請_tp"
        Me.物料驗收後指定入庫申請_tp.Text = "驗收後指定入庫申請"
        Me.物料驗收後指定入庫申請_tp.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.物料驗收後指定入庫申請_tp)
        Me.SYS_DEBUG_tp.Name = "SYS_DEBUG_tp"
        Me.SYS_DEBUG_tp.Text = "SYS_DEBUG"
        Me.SYS_DEBUG_tp.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.SYS_DEBUG_tp)
        Me.已核准_lb.Name = "已核准_lb"
        Me.已核准_lb.Text = "已核准採購單"
        Me.已核准_lb.Location = New System.Drawing.Point(8, 8)
        Me.已核准_lb.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.已核准_lb)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.Location = New System.Drawing.Point(8, 30)
        Me.已核准_dgv.Size = New System.Drawing.Size(520, 380)
        Me.已核准_dgv.AllowUserToAddRows = False
        Me.建築物料來料驗收單_tp.Controls.Add(Me.已核准_dgv)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語言"
        Me.語轉扭_bt.Location = New System.Drawing.Point(8, 420)
        Me.語轉扭_bt.Size = New System.Drawing.Size(110, 28)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.語轉扭_bt)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.Location = New System.Drawing.Point(130, 424)
        Me.小間距_ch.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.小間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.Location = New System.Drawing.Point(210, 424)
        Me.中間距_ch.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.中間距_ch)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.Location = New System.Drawing.Point(290, 424)
        Me.大間距_ch.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.大間距_ch)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料"
        Me.詳細資料2_ch.Location = New System.Drawing.Point(370, 424)
        Me.詳細資料2_ch.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.詳細資料2_ch)
        Me.物料圖檔_pb.Name = "物料圖檔_pb"
        Me.物料圖檔_pb.Location = New System.Drawing.Point(8, 460)
        Me.物料圖檔_pb.Size = New System.Drawing.Size(240, 180)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.物料圖檔_pb)
        Me.採購單號_lb.Name = "採購單號_lb"
        Me.採購單號_lb.Text = "採購單號"
        Me.採購單號_lb.Location = New System.Drawing.Point(545, 11)
        Me.採購單號_lb.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.採購單號_lb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Location = New System.Drawing.Point(640, 8)
        Me.採購單號_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.採購單號_tb)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.Text = "公司"
        Me.選擇公司_lb.Location = New System.Drawing.Point(545, 41)
        Me.選擇公司_lb.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.選擇公司_lb)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Location = New System.Drawing.Point(640, 38)
        Me.選擇公司_cb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.選擇公司_cb)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "供應商"
        Me.Label5.Location = New System.Drawing.Point(545, 71)
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label5)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.Location = New System.Drawing.Point(640, 68)
        Me.廠商_cb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.廠商_cb)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "地址"
        Me.Label7.Location = New System.Drawing.Point(545, 101)
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label7)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Location = New System.Drawing.Point(640, 98)
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.地址_tb)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "電話"
        Me.Label8.Location = New System.Drawing.Point(545, 131)
        Me.Label8.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label8)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.Location = New System.Drawing.Point(640, 128)
        Me.電話_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.電話_tb)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "郵件"
        Me.Label9.Location = New System.Drawing.Point(965, 11)
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label9)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.Location = New System.Drawing.Point(1060, 8)
        Me.郵件_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.郵件_tb)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "傳真"
        Me.Label10.Location = New System.Drawing.Point(965, 41)
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label10)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.Location = New System.Drawing.Point(1060, 38)
        Me.傳真_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.傳真_tb)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "使用地點"
        Me.Label11.Location = New System.Drawing.Point(965, 71)
        Me.Label11.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label11)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.Location = New System.Drawing.Point(1060, 68)
        Me.使用地點_tb.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.使用地點_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "需求日期"
        Me.Label12.Location = New System.Drawing.Point(965, 101)
        Me.Label12.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label12)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Location = New System.Drawing.Point(1060, 98)
        Me.需求日期_dtp.Size = New System.Drawing.Size(300, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.需求日期_dtp)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.Text = "驗證碼"
        Me.驗證碼_lb.Location = New System.Drawing.Point(965, 131)
        Me.驗證碼_lb.Size = New System.Drawing.Size(90, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.驗證碼_lb)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Location = New System.Drawing.Point(1060, 128)
        Me.驗證碼_tb.Size = New System.Drawing.Size(140, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.驗證碼_tb)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.Text = "簽名檔"
        Me.圖片編碼_lb.Location = New System.Drawing.Point(1385, 11)
        Me.圖片編碼_lb.Size = New System.Drawing.Size(80, 20)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.圖片編碼_lb)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Location = New System.Drawing.Point(1470, 8)
        Me.圖片編碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.圖片編碼_tb)
        Me.簽名檔_pb.Name = "簽名檔_pb"
        Me.簽名檔_pb.Location = New System.Drawing.Point(1385, 38)
        Me.簽名檔_pb.Size = New System.Drawing.Size(190, 80)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.簽名檔_pb)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.Location = New System.Drawing.Point(1385, 124)
        Me.供應商編碼_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.供應商編碼_tb)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.Location = New System.Drawing.Point(1450, 124)
        Me.核對員_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.核對員_tb)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.Location = New System.Drawing.Point(1515, 124)
        Me.核對日期_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.核對日期_tb)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.Location = New System.Drawing.Point(1385, 150)
        Me.詢價員_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.詢價員_tb)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.Location = New System.Drawing.Point(1450, 150)
        Me.尋價日期_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.尋價日期_tb)
        Me.驗證碼1_tb.Name = "驗證碼1_tb"
        Me.驗證碼1_tb.Location = New System.Drawing.Point(1515, 150)
        Me.驗證碼1_tb.Size = New System.Drawing.Size(60, 23)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.驗證碼1_tb)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "採購明細 (點選列切換已收貨)"
        Me.Label6.Location = New System.Drawing.Point(545, 162)
        Me.Label6.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label6)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Location = New System.Drawing.Point(545, 184)
        Me.明細_dgv.Size = New System.Drawing.Size(1010, 420)
        Me.明細_dgv.AllowUserToAddRows = False
        Me.建築物料來料驗收單_tp.Controls.Add(Me.明細_dgv)
        Me.確定收貨_bt.Name = "確定收貨_bt"
        Me.確定收貨_bt.Text = "確定收貨"
        Me.確定收貨_bt.Location = New System.Drawing.Point(545, 612)
        Me.確定收貨_bt.Size = New System.Drawing.Size(130, 30)
        Me.建築物料來料驗收單_tp.Controls.Add(Me.確定收貨_bt)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = ""
        Me.Label1.Location = New System.Drawing.Point(685, 618)
        Me.Label1.AutoSize = True
        Me.建築物料來料驗收單_tp.Controls.Add(Me.Label1)
        Me.未入庫_dgv.Name = "未入庫_dgv"
        Me.未入庫_dgv.Location = New System.Drawing.Point(8, 8)
        Me.未入庫_dgv.Size = New System.Drawing.Size(760, 330)
        Me.未入庫_dgv.AllowUserToAddRows = False
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.未入庫_dgv)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.Location = New System.Drawing.Point(780, 11)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(80, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定倉庫_lb)
        Me.倉名_cb.Name = "倉名_cb"
        Me.倉名_cb.Location = New System.Drawing.Point(865, 8)
        Me.倉名_cb.Size = New System.Drawing.Size(180, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.倉名_cb)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.Text = "倉級"
        Me.倉庫級別_lb.Location = New System.Drawing.Point(1055, 11)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(60, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.倉庫級別_lb)
        Me.倉級_tb.Name = "倉級_tb"
        Me.倉級_tb.Location = New System.Drawing.Point(1120, 8)
        Me.倉級_tb.Size = New System.Drawing.Size(60, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.倉級_tb)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.Text = "倉名編號"
        Me.倉庫編號_lb.Location = New System.Drawing.Point(1190, 11)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(70, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.倉庫編號_lb)
        Me.倉名編號_tb.Name = "倉名編號_tb"
        Me.倉名編號_tb.Location = New System.Drawing.Point(1265, 8)
        Me.倉名編號_tb.Size = New System.Drawing.Size(100, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.倉名編號_tb)
        Me.開立指定入庫單_bt.Name = "開立指定入庫單_bt"
        Me.開立指定入庫單_bt.Text = "開立指定入庫單"
        Me.開立指定入庫單_bt.Location = New System.Drawing.Point(780, 40)
        Me.開立指定入庫單_bt.Size = New System.Drawing.Size(180, 30)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.開立指定入庫單_bt)
        Me.選定內容加入指定入庫申請單_bt.Name = "選定內容加入指定入庫申請單_bt"
        Me.選定內容加入指定入庫申請單_bt.Text = "選定內容加入指定入庫申請單"
        Me.選定內容加入指定入庫申請單_bt.Location = New System.Drawing.Point(970, 40)
        Me.選定內容加入指定入庫申請單_bt.Size = New System.Drawing.Size(220, 30)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.選定內容加入指定入庫申請單_bt)
        Me.指定入庫申請單建立完成_bt.Name = "指定入庫申請單建立完成_bt"
        Me.指定入庫申請單建立完成_bt.Text = "指定入庫申請單建立完成"
        Me.指定入庫申請單建立完成_bt.Location = New System.Drawing.Point(1200, 40)
        Me.指定入庫申請單建立完成_bt.Size = New System.Drawing.Size(200, 30)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定入庫申請單建立完成_bt)
        Me.指定入庫單號1_lb.Name = "指定入庫單號1_lb"
        Me.指定入庫單號1_lb.Text = "指定入庫單號"
        Me.指定入庫單號1_lb.Location = New System.Drawing.Point(780, 81)
        Me.指定入庫單號1_lb.Size = New System.Drawing.Size(90, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定入庫單號1_lb)
        Me.指定入庫單號1_tb.Name = "指定入庫單號1_tb"
        Me.指定入庫單號1_tb.Location = New System.Drawing.Point(875, 78)
        Me.指定入庫單號1_tb.Size = New System.Drawing.Size(180, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定入庫單號1_tb)
        Me.指定入庫單號_lb.Name = "指定入庫單號_lb"
        Me.指定入庫單號_lb.Text = "入庫單號"
        Me.指定入庫單號_lb.Location = New System.Drawing.Point(1065, 81)
        Me.指定入庫單號_lb.Size = New System.Drawing.Size(90, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定入庫單號_lb)
        Me.指定入庫單號_tb.Name = "指定入庫單號_tb"
        Me.指定入庫單號_tb.Location = New System.Drawing.Point(1160, 78)
        Me.指定入庫單號_tb.Size = New System.Drawing.Size(180, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.指定入庫單號_tb)
        Me.採購單號1_tb.Name = "採購單號1_tb"
        Me.採購單號1_tb.Location = New System.Drawing.Point(875, 108)
        Me.採購單號1_tb.Size = New System.Drawing.Size(180, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.採購單號1_tb)
        Me.物料圖檔1_pb.Name = "物料圖檔1_pb"
        Me.物料圖檔1_pb.Location = New System.Drawing.Point(1350, 108)
        Me.物料圖檔1_pb.Size = New System.Drawing.Size(200, 150)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.物料圖檔1_pb)
        Me.入庫申請_dgv.Name = "入庫申請_dgv"
        Me.入庫申請_dgv.Location = New System.Drawing.Point(780, 140)
        Me.入庫申請_dgv.Size = New System.Drawing.Size(560, 200)
        Me.入庫申請_dgv.AllowUserToAddRows = False
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.入庫申請_dgv)
        Me.入庫明細_dgv.Name = "入庫明細_dgv"
        Me.入庫明細_dgv.Location = New System.Drawing.Point(8, 350)
        Me.入庫明細_dgv.Size = New System.Drawing.Size(1540, 250)
        Me.入庫明細_dgv.AllowUserToAddRows = False
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.入庫明細_dgv)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.Location = New System.Drawing.Point(8, 611)
        Me.群組編碼_lb.Size = New System.Drawing.Size(70, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.群組編碼_lb)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Location = New System.Drawing.Point(80, 608)
        Me.群組編碼_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.群組編碼_cb)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.Text = "料號"
        Me.料號_lb.Location = New System.Drawing.Point(250, 611)
        Me.料號_lb.Size = New System.Drawing.Size(40, 20)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.料號_lb)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Location = New System.Drawing.Point(295, 608)
        Me.料號_tb.Size = New System.Drawing.Size(200, 23)
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.料號_tb)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        Me.物料清單_dgv.Location = New System.Drawing.Point(8, 638)
        Me.物料清單_dgv.Size = New System.Drawing.Size(500, 200)
        Me.物料清單_dgv.AllowUserToAddRows = False
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.物料清單_dgv)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Location = New System.Drawing.Point(515, 638)
        Me.物料規格_dgv.Size = New System.Drawing.Size(1030, 200)
        Me.物料規格_dgv.AllowUserToAddRows = False
        Me.物料驗收後指定入庫申請_tp.Controls.Add(Me.物料規格_dgv)
        Me.無料明細_dgv.Name = "無料明細_dgv"
        Me.無料明細_dgv.Location = New System.Drawing.Point(8, 8)
        Me.無料明細_dgv.Size = New System.Drawing.Size(760, 500)
        Me.無料明細_dgv.AllowUserToAddRows = False
        Me.SYS_DEBUG_tp.Controls.Add(Me.無料明細_dgv)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Location = New System.Drawing.Point(780, 8)
        Me.語言_dgv.Size = New System.Drawing.Size(500, 500)
        Me.語言_dgv.AllowUserToAddRows = False
        Me.SYS_DEBUG_tp.Controls.Add(Me.語言_dgv)
        Me.料來料驗收_tsm.Name = "料來料驗收_tsm"
        Me.料來料驗收_tsm.Text = "來料驗收"
        Me.ContextMenuStrip1.Items.Add(Me.料來料驗收_tsm)
        Me.指定入庫申請_tsm.Name = "指定入庫申請_tsm"
        Me.指定入庫申請_tsm.Text = "指定入庫申請"
        Me.ContextMenuStrip1.Items.Add(Me.指定入庫申請_tsm)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator6)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.ContextMenuStrip1.Items.Add(Me.重新整理_tsm)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator2)
        Me.確定收貨_tsm.Name = "確定收貨_tsm"
        Me.確定收貨_tsm.Text = "確定收貨"
        Me.ContextMenuStrip1.Items.Add(Me.確定收貨_tsm)
        Me.全部選擇_tsm.Name = "全部選擇_tsm"
        Me.全部選擇_tsm.Text = "全部選擇"
        Me.ContextMenuStrip1.Items.Add(Me.全部選擇_tsm)
        Me.全部取消_tsm.Name = "全部取消_tsm"
        Me.全部取消_tsm.Text = "全部取消"
        Me.ContextMenuStrip1.Items.Add(Me.全部取消_tsm)
        Me.已核准_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.明細_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.料來料驗收1_tsm.Name = "料來料驗收1_tsm"
        Me.料來料驗收1_tsm.Text = "來料驗收"
        Me.ContextMenuStrip2.Items.Add(Me.料來料驗收1_tsm)
        Me.指定入庫申請1_tsm.Name = "指定入庫申請1_tsm"
        Me.指定入庫申請1_tsm.Text = "指定入庫申請"
        Me.ContextMenuStrip2.Items.Add(Me.指定入庫申請1_tsm)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ContextMenuStrip2.Items.Add(Me.ToolStripSeparator1)
        Me.重新整理1_tsm.Name = "重新整理1_tsm"
        Me.重新整理1_tsm.Text = "重新整理"
        Me.ContextMenuStrip2.Items.Add(Me.重新整理1_tsm)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ContextMenuStrip2.Items.Add(Me.ToolStripSeparator3)
        Me.採購單號查詢_tsm.Name = "採購單號查詢_tsm"
        Me.採購單號查詢_tsm.Text = "採購單號查詢"
        Me.ContextMenuStrip2.Items.Add(Me.採購單號查詢_tsm)
        Me.依單號全部選擇_tsm.Name = "依單號全部選擇_tsm"
        Me.依單號全部選擇_tsm.Text = "依單號全部選擇"
        Me.ContextMenuStrip2.Items.Add(Me.依單號全部選擇_tsm)
        Me.全部取消1_tsm.Name = "全部取消1_tsm"
        Me.全部取消1_tsm.Text = "全部取消"
        Me.ContextMenuStrip2.Items.Add(Me.全部取消1_tsm)
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ContextMenuStrip2.Items.Add(Me.ToolStripSeparator4)
        Me.開立指定入庫單_tsm.Name = "開立指定入庫單_tsm"
        Me.開立指定入庫單_tsm.Text = "開立指定入庫單"
        Me.ContextMenuStrip2.Items.Add(Me.開立指定入庫單_tsm)
        Me.選定內容加入指定入庫申請單_tsm.Name = "選定內容加入指定入庫申請單_tsm"
        Me.選定內容加入指定入庫申請單_tsm.Text = "選定內容加入指定入庫申請單"
        Me.ContextMenuStrip2.Items.Add(Me.選定內容加入指定入庫申請單_tsm)
        Me.指定入庫申請單建立完成_tsm.Name = "指定入庫申請單建立完成_tsm"
        Me.指定入庫申請單建立完成_tsm.Text = "指定入庫申請單建立完成"
        Me.ContextMenuStrip2.Items.Add(Me.指定入庫申請單建立完成_tsm)
        Me.未入庫_dgv.ContextMenuStrip = Me.ContextMenuStrip2
        Me.入庫申請_dgv.ContextMenuStrip = Me.ContextMenuStrip2
        Me.入庫明細_dgv.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Controls.Add(Me.TabControl1)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 900)
        Me.KeyPreview = True
        Me.Name = "採購單驗收"
        Me.Text = "採購單驗收"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
