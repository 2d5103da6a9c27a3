Partial Class 請購單申請
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.合約編號3_tb = New System.Windows.Forms.TextBox()
        Me.合約編號2_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_tb = New System.Windows.Forms.TextBox()
        Me.合約編號_cb = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.料號原則_lb = New System.Windows.Forms.Label()
        Me.群組編碼_cb = New System.Windows.Forms.ComboBox()
        Me.物料原則一_cb = New System.Windows.Forms.ComboBox()
        Me.物料原則二_cb = New System.Windows.Forms.ComboBox()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New 影像表格()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.合約號_lb = New System.Windows.Forms.Label()
        Me.重新整理_bt = New System.Windows.Forms.Button()
        Me.操作_lb = New System.Windows.Forms.Label()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.需求日期_lb = New System.Windows.Forms.Label()
        Me.刪除請購單上點選資料_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.開立建築物料請購單_bt = New System.Windows.Forms.Button()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.可申請_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.已審核_rb = New System.Windows.Forms.RadioButton()
        Me.最大庫存量_tb = New System.Windows.Forms.TextBox()
        Me.庫存量_tb = New System.Windows.Forms.TextBox()
        Me.複製_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.申請數_nud = New System.Windows.Forms.NumericUpDown()
        Me.申請數_lb = New System.Windows.Forms.Label()
        Me.料號_lb = New System.Windows.Forms.Label()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.群組編碼_lb = New System.Windows.Forms.Label()
        Me.倉庫編號_tb = New System.Windows.Forms.TextBox()
        Me.倉庫級別_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.申請完成_bt = New System.Windows.Forms.Button()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.物料清單_dgv = New 影像表格()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.申請日期_lb = New System.Windows.Forms.Label()
        Me.請購單號_lb = New System.Windows.Forms.Label()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.已作廢_rb = New System.Windows.Forms.RadioButton()
        Me.物料規格_dgv = New 影像表格()
        Me.庫存量_lb = New System.Windows.Forms.Label()
        Me.最大庫存量_lb = New System.Windows.Forms.Label()
        Me.可申請_lb = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.未審核_rb = New System.Windows.Forms.RadioButton()
        Me.已審核_lb = New System.Windows.Forms.Label()
        Me.請購明細_dgv = New 影像表格()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.未核准_dgv = New 影像表格()
        Me.作廢清單_dgv = New 影像表格()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.未審核_lb = New System.Windows.Forms.Label()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.已核准_dgv = New 影像表格()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.閃燈_lb = New System.Windows.Forms.Label()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "備註"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(968, 11)
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label7)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(300, 23)
        Me.備註_tb.Location = New System.Drawing.Point(1014, 8)
        Me.Controls.Add(Me.備註_tb)
        Me.合約編號3_tb.Name = "合約編號3_tb"
        Me.合約編號3_tb.Size = New System.Drawing.Size(80, 23)
        Me.合約編號3_tb.Location = New System.Drawing.Point(650, 38)
        Me.Controls.Add(Me.合約編號3_tb)
        Me.合約編號2_tb.Name = "合約編號2_tb"
        Me.合約編號2_tb.Size = New System.Drawing.Size(110, 23)
        Me.合約編號2_tb.Location = New System.Drawing.Point(488, 38)
        Me.Controls.Add(Me.合約編號2_tb)
        Me.合約編號1_tb.Name = "合約編號1_tb"
        Me.合約編號1_tb.Size = New System.Drawing.Size(160, 23)
        Me.合約編號1_tb.Location = New System.Drawing.Point(266, 38)
        Me.Controls.Add(Me.合約編號1_tb)
        Me.合約編號_cb.Name = "合約編號_cb"
        Me.合約編號_cb.Size = New System.Drawing.Size(160, 23)
        Me.合約編號_cb.Location = New System.Drawing.Point(54, 38)
        Me.Controls.Add(Me.合約編號_cb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(260, 60)
        Me.Panel1.Location = New System.Drawing.Point(1310, 660)
        Me.Panel1.Visible = False
        Me.Controls.Add(Me.Panel1)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Size = New System.Drawing.Size(30, 23)
        Me.群組碼_tb.Location = New System.Drawing.Point(350, 462)
        Me.Controls.Add(Me.群組碼_tb)
        Me.料號原則_lb.Name = "料號原則_lb"
        Me.料號原則_lb.Text = "料號原則"
        Me.料號原則_lb.AutoSize = True
        Me.料號原則_lb.Location = New System.Drawing.Point(8, 465)
        Me.料號原則_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.料號原則_lb)
        Me.群組編碼_cb.Name = "群組編碼_cb"
        Me.群組編碼_cb.Size = New System.Drawing.Size(90, 23)
        Me.群組編碼_cb.Location = New System.Drawing.Point(200, 432)
        Me.Controls.Add(Me.群組編碼_cb)
        Me.物料原則一_cb.Name = "物料原則一_cb"
        Me.物料原則一_cb.Size = New System.Drawing.Size(70, 23)
        Me.物料原則一_cb.Location = New System.Drawing.Point(74, 462)
        Me.Controls.Add(Me.物料原則一_cb)
        Me.物料原則二_cb.Name = "物料原則二_cb"
        Me.物料原則二_cb.Size = New System.Drawing.Size(110, 23)
        Me.物料原則二_cb.Location = New System.Drawing.Point(150, 462)
        Me.Controls.Add(Me.物料原則二_cb)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約號_tb.Location = New System.Drawing.Point(842, 8)
        Me.Controls.Add(Me.合約號_tb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(260, 120)
        Me.語言_dgv.Location = New System.Drawing.Point(1310, 730)
        Me.語言_dgv.Visible = False
        Me.Controls.Add(Me.語言_dgv)
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Size = New System.Drawing.Size(120, 23)
        Me.新群組1_cb.Location = New System.Drawing.Point(74, 432)
        Me.Controls.Add(Me.新群組1_cb)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.Text = "合約號"
        Me.合約號_lb.AutoSize = True
        Me.合約號_lb.Location = New System.Drawing.Point(786, 11)
        Me.合約號_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.合約號_lb)
        Me.重新整理_bt.Name = "重新整理_bt"
        Me.重新整理_bt.Text = "重新整理"
        Me.重新整理_bt.Size = New System.Drawing.Size(100, 28)
        Me.重新整理_bt.Location = New System.Drawing.Point(800, 68)
        Me.Controls.Add(Me.重新整理_bt)
        Me.操作_lb.Name = "操作_lb"
        Me.操作_lb.Text = "操作"
        Me.操作_lb.AutoSize = True
        Me.操作_lb.Location = New System.Drawing.Point(8, 71)
        Me.操作_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.操作_lb)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(660, 8)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.需求日期_lb.Name = "需求日期_lb"
        Me.需求日期_lb.Text = "需求日期"
        Me.需求日期_lb.AutoSize = True
        Me.需求日期_lb.Location = New System.Drawing.Point(594, 11)
        Me.需求日期_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.需求日期_lb)
        Me.刪除請購單上點選資料_bt.Name = "刪除請購單上點選資料_bt"
        Me.刪除請購單上點選資料_bt.Text = "刪除請購單上點選資料"
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(170, 28)
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(412, 68)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.Size = New System.Drawing.Size(90, 28)
        Me.刪除_bt.Location = New System.Drawing.Point(588, 68)
        Me.Controls.Add(Me.刪除_bt)
        Me.開立建築物料請購單_bt.Name = "開立建築物料請購單_bt"
        Me.開立建築物料請購單_bt.Text = "開立建築物料請購單"
        Me.開立建築物料請購單_bt.Size = New System.Drawing.Size(160, 28)
        Me.開立建築物料請購單_bt.Location = New System.Drawing.Point(54, 68)
        Me.Controls.Add(Me.開立建築物料請購單_bt)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.AutoSize = True
        Me.大間距1_ch.Location = New System.Drawing.Point(760, 104)
        Me.大間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距1_ch)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.AutoSize = True
        Me.中間距1_ch.Location = New System.Drawing.Point(684, 104)
        Me.中間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距1_ch)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.AutoSize = True
        Me.小間距1_ch.Location = New System.Drawing.Point(608, 104)
        Me.小間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距1_ch)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(160, 832)
        Me.大間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(84, 832)
        Me.中間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(8, 832)
        Me.小間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距_ch)
        Me.可申請_tb.Name = "可申請_tb"
        Me.可申請_tb.Size = New System.Drawing.Size(70, 23)
        Me.可申請_tb.Location = New System.Drawing.Point(952, 462)
        Me.Controls.Add(Me.可申請_tb)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.Size = New System.Drawing.Size(80, 28)
        Me.搜尋_bt.Location = New System.Drawing.Point(266, 460)
        Me.Controls.Add(Me.搜尋_bt)
        Me.已審核_rb.Name = "已審核_rb"
        Me.已審核_rb.Text = "已審核"
        Me.已審核_rb.AutoSize = True
        Me.已審核_rb.Location = New System.Drawing.Point(94, 104)
        Me.已審核_rb.Size = New System.Drawing.Size(80, 23)
        Me.Controls.Add(Me.已審核_rb)
        Me.最大庫存量_tb.Name = "最大庫存量_tb"
        Me.最大庫存量_tb.Size = New System.Drawing.Size(70, 23)
        Me.最大庫存量_tb.Location = New System.Drawing.Point(820, 462)
        Me.Controls.Add(Me.最大庫存量_tb)
        Me.庫存量_tb.Name = "庫存量_tb"
        Me.庫存量_tb.Size = New System.Drawing.Size(70, 23)
        Me.庫存量_tb.Location = New System.Drawing.Point(668, 462)
        Me.Controls.Add(Me.庫存量_tb)
        Me.複製_bt.Name = "複製_bt"
        Me.複製_bt.Text = "複製"
        Me.複製_bt.Size = New System.Drawing.Size(90, 28)
        Me.複製_bt.Location = New System.Drawing.Point(316, 68)
        Me.Controls.Add(Me.複製_bt)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Text = "新增"
        Me.新增_bt.Size = New System.Drawing.Size(90, 28)
        Me.新增_bt.Location = New System.Drawing.Point(220, 68)
        Me.Controls.Add(Me.新增_bt)
        Me.申請數_nud.Name = "申請數_nud"
        Me.申請數_nud.Size = New System.Drawing.Size(80, 23)
        Me.申請數_nud.Location = New System.Drawing.Point(1084, 462)
        Me.申請數_nud.Maximum = New Decimal(999999999999)
        Me.Controls.Add(Me.申請數_nud)
        Me.申請數_lb.Name = "申請數_lb"
        Me.申請數_lb.Text = "申請數"
        Me.申請數_lb.AutoSize = True
        Me.申請數_lb.Location = New System.Drawing.Point(1028, 465)
        Me.申請數_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.申請數_lb)
        Me.料號_lb.Name = "料號_lb"
        Me.料號_lb.Text = "料號"
        Me.料號_lb.AutoSize = True
        Me.料號_lb.Location = New System.Drawing.Point(400, 465)
        Me.料號_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.料號_lb)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(160, 23)
        Me.料號_tb.Location = New System.Drawing.Point(446, 462)
        Me.Controls.Add(Me.料號_tb)
        Me.群組編碼_lb.Name = "群組編碼_lb"
        Me.群組編碼_lb.Text = "群組編碼"
        Me.群組編碼_lb.AutoSize = True
        Me.群組編碼_lb.Location = New System.Drawing.Point(8, 435)
        Me.群組編碼_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.群組編碼_lb)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.Size = New System.Drawing.Size(80, 23)
        Me.倉庫編號_tb.Location = New System.Drawing.Point(810, 432)
        Me.Controls.Add(Me.倉庫編號_tb)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.Size = New System.Drawing.Size(50, 23)
        Me.倉庫級別_tb.Location = New System.Drawing.Point(688, 432)
        Me.Controls.Add(Me.倉庫級別_tb)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.Size = New System.Drawing.Size(150, 23)
        Me.指定倉庫_cb.Location = New System.Drawing.Point(466, 432)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(260, 220)
        Me.物料圖_pb.Location = New System.Drawing.Point(1310, 432)
        Me.Controls.Add(Me.物料圖_pb)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.申請日期_dtp.Location = New System.Drawing.Point(468, 8)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.申請完成_bt.Name = "申請完成_bt"
        Me.申請完成_bt.Text = "申請完成"
        Me.申請完成_bt.Size = New System.Drawing.Size(110, 28)
        Me.申請完成_bt.Location = New System.Drawing.Point(684, 68)
        Me.Controls.Add(Me.申請完成_bt)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(60, 23)
        Me.項次_tb.Location = New System.Drawing.Point(446, 104)
        Me.Controls.Add(Me.項次_tb)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.Text = "項次"
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(400, 107)
        Me.項次_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.項次_lb)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.Text = ""
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(896, 435)
        Me.選擇_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.選擇_lb)
        Me.物料清單_dgv.Name = "物料清單_dgv"
        Me.物料清單_dgv.Size = New System.Drawing.Size(380, 330)
        Me.物料清單_dgv.Location = New System.Drawing.Point(8, 494)
        Me.Controls.Add(Me.物料清單_dgv)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.Text = "申請人"
        Me.申請人_lb.AutoSize = True
        Me.申請人_lb.Location = New System.Drawing.Point(230, 11)
        Me.申請人_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.申請人_lb)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人_tb.Location = New System.Drawing.Point(286, 8)
        Me.Controls.Add(Me.申請人_tb)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.Text = "申請日期"
        Me.申請日期_lb.AutoSize = True
        Me.申請日期_lb.Location = New System.Drawing.Point(402, 11)
        Me.申請日期_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.申請日期_lb)
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.AutoSize = True
        Me.請購單號_lb.Location = New System.Drawing.Point(8, 11)
        Me.請購單號_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.請購單號_lb)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.請購單號_tb.Location = New System.Drawing.Point(74, 8)
        Me.Controls.Add(Me.請購單號_tb)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.AutoSize = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(400, 435)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.AutoSize = True
        Me.倉庫級別_lb.Location = New System.Drawing.Point(622, 435)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.倉庫級別_lb)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.AutoSize = True
        Me.倉庫編號_lb.Location = New System.Drawing.Point(744, 435)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.倉庫編號_lb)
        Me.已作廢_rb.Name = "已作廢_rb"
        Me.已作廢_rb.Text = "已作廢"
        Me.已作廢_rb.AutoSize = True
        Me.已作廢_rb.Location = New System.Drawing.Point(180, 104)
        Me.已作廢_rb.Size = New System.Drawing.Size(80, 23)
        Me.Controls.Add(Me.已作廢_rb)
        Me.物料規格_dgv.Name = "物料規格_dgv"
        Me.物料規格_dgv.Size = New System.Drawing.Size(900, 330)
        Me.物料規格_dgv.Location = New System.Drawing.Point(400, 494)
        Me.Controls.Add(Me.物料規格_dgv)
        Me.庫存量_lb.Name = "庫存量_lb"
        Me.庫存量_lb.Text = "庫存量"
        Me.庫存量_lb.AutoSize = True
        Me.庫存量_lb.Location = New System.Drawing.Point(612, 465)
        Me.庫存量_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.庫存量_lb)
        Me.最大庫存量_lb.Name = "最大庫存量_lb"
        Me.最大庫存量_lb.Text = "最大庫存量"
        Me.最大庫存量_lb.AutoSize = True
        Me.最大庫存量_lb.Location = New System.Drawing.Point(744, 465)
        Me.最大庫存量_lb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.最大庫存量_lb)
        Me.可申請_lb.Name = "可申請_lb"
        Me.可申請_lb.Text = "可申請"
        Me.可申請_lb.AutoSize = True
        Me.可申請_lb.Location = New System.Drawing.Point(896, 465)
        Me.可申請_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.可申請_lb)
        Me.未審核_rb.Name = "未審核_rb"
        Me.未審核_rb.Text = "未審核"
        Me.未審核_rb.AutoSize = True
        Me.未審核_rb.Location = New System.Drawing.Point(8, 104)
        Me.未審核_rb.Size = New System.Drawing.Size(80, 23)
        Me.Controls.Add(Me.未審核_rb)
        Me.已審核_lb.Name = "已審核_lb"
        Me.已審核_lb.Text = "已審核"
        Me.已審核_lb.AutoSize = True
        Me.已審核_lb.Location = New System.Drawing.Point(260, 107)
        Me.已審核_lb.Size = New System.Drawing.Size(120, 20)
        Me.Controls.Add(Me.已審核_lb)
        Me.請購明細_dgv.Name = "請購明細_dgv"
        Me.請購明細_dgv.Size = New System.Drawing.Size(1170, 290)
        Me.請購明細_dgv.Location = New System.Drawing.Point(400, 132)
        Me.Controls.Add(Me.請購明細_dgv)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "乙方"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "甲方"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(220, 41)
        Me.Label3.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label3)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "立約日"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(432, 41)
        Me.Label4.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.Label4)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "序號"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(604, 41)
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label5)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1310, 860)
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.Visible = False
        Me.Controls.Add(Me.Label6)
        Me.未核准_dgv.Name = "未核准_dgv"
        Me.未核准_dgv.Size = New System.Drawing.Size(380, 290)
        Me.未核准_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.未核准_dgv)
        Me.作廢清單_dgv.Name = "作廢清單_dgv"
        Me.作廢清單_dgv.Size = New System.Drawing.Size(380, 290)
        Me.作廢清單_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.作廢清單_dgv)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1310, 860)
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.Visible = False
        Me.Controls.Add(Me.Label12)
        Me.未審核_lb.Name = "未審核_lb"
        Me.未審核_lb.Text = "未審核"
        Me.未審核_lb.AutoSize = True
        Me.未審核_lb.Location = New System.Drawing.Point(260, 107)
        Me.未審核_lb.Size = New System.Drawing.Size(120, 20)
        Me.Controls.Add(Me.未審核_lb)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.AutoSize = True
        Me.已作廢_lb.Location = New System.Drawing.Point(260, 107)
        Me.已作廢_lb.Size = New System.Drawing.Size(120, 20)
        Me.Controls.Add(Me.已作廢_lb)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(90, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(906, 68)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1310, 860)
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Visible = False
        Me.Controls.Add(Me.Label1)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.Size = New System.Drawing.Size(380, 290)
        Me.已核准_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.已核准_dgv)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1310, 860)
        Me.Label35.Size = New System.Drawing.Size(60, 20)
        Me.Label35.Visible = False
        Me.Controls.Add(Me.Label35)
        Me.閃燈_lb.Name = "閃燈_lb"
        Me.閃燈_lb.Text = ""
        Me.閃燈_lb.AutoSize = True
        Me.閃燈_lb.Location = New System.Drawing.Point(736, 41)
        Me.閃燈_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.閃燈_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(512, 104)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.KeyPreview = True
        Me.Name = "請購單申請"
        Me.Text = "請購單申請"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
