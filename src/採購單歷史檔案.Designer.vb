Partial Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.QRCode2_pb = New System.Windows.Forms.PictureBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.簽名檔1_pb = New System.Windows.Forms.PictureBox()
        Me.確認列印_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.物料圖檔_pb = New System.Windows.Forms.PictureBox()
        Me.稅金比_tb = New System.Windows.Forms.TextBox()
        Me.稅金金額_tb = New System.Windows.Forms.TextBox()
        Me.稅金計算_ch = New System.Windows.Forms.CheckBox()
        Me.折扣金額_tb = New System.Windows.Forms.TextBox()
        Me.折扣比_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.傳真_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New 影像表格()
        Me.簽名檔2_pb = New System.Windows.Forms.PictureBox()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.廠商_cb = New System.Windows.Forms.ComboBox()
        Me.電話_tb = New System.Windows.Forms.TextBox()
        Me.採購日期_tb = New System.Windows.Forms.TextBox()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.使用地點_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.郵件_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.已核准_dgv = New 影像表格()
        Me.採購人員_tb = New System.Windows.Forms.TextBox()
        Me.審核日期1_tb = New System.Windows.Forms.TextBox()
        Me.明細_dgv = New 影像表格()
        Me.明細1_dgv = New 影像表格()
        Me.已核准_lb = New System.Windows.Forms.Label()
        Me.審核日期2_tb = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.已作廢_dgv = New 影像表格()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.供應商編碼_tb = New System.Windows.Forms.TextBox()
        Me.核對員_tb = New System.Windows.Forms.TextBox()
        Me.核對日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼1_tb = New System.Windows.Forms.TextBox()
        Me.QRCode_pb = New System.Windows.Forms.PictureBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.一級簽核_lb = New System.Windows.Forms.Label()
        Me.二級簽核_lb = New System.Windows.Forms.Label()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.QRCode2_pb.Name = "QRCode2_pb"
        Me.QRCode2_pb.Size = New System.Drawing.Size(100, 100)
        Me.QRCode2_pb.Location = New System.Drawing.Point(1150, 498)
        Me.Controls.Add(Me.QRCode2_pb)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.AutoSize = True
        Me.小間距1_ch.Location = New System.Drawing.Point(496, 100)
        Me.小間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距1_ch)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.AutoSize = True
        Me.中間距1_ch.Location = New System.Drawing.Point(572, 100)
        Me.中間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距1_ch)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.AutoSize = True
        Me.大間距1_ch.Location = New System.Drawing.Point(648, 100)
        Me.大間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距1_ch)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(80, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(1232, 68)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.Size = New System.Drawing.Size(110, 23)
        Me.系統語言_cb.Location = New System.Drawing.Point(724, 100)
        Me.系統語言_cb.Visible = False
        Me.Controls.Add(Me.系統語言_cb)
        Me.簽名檔1_pb.Name = "簽名檔1_pb"
        Me.簽名檔1_pb.Size = New System.Drawing.Size(200, 100)
        Me.簽名檔1_pb.Location = New System.Drawing.Point(400, 498)
        Me.Controls.Add(Me.簽名檔1_pb)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.Size = New System.Drawing.Size(110, 28)
        Me.確認列印_bt.Location = New System.Drawing.Point(1116, 68)
        Me.Controls.Add(Me.確認列印_bt)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.ContextMenuStrip1.Items.Add(Me.重新整理_tsm)
        Me.已核准_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.已作廢_dgv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.物料圖檔_pb.Name = "物料圖檔_pb"
        Me.物料圖檔_pb.Size = New System.Drawing.Size(200, 150)
        Me.物料圖檔_pb.Location = New System.Drawing.Point(1150, 610)
        Me.Controls.Add(Me.物料圖檔_pb)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.Size = New System.Drawing.Size(50, 23)
        Me.稅金比_tb.Location = New System.Drawing.Point(658, 436)
        Me.Controls.Add(Me.稅金比_tb)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.Size = New System.Drawing.Size(100, 23)
        Me.稅金金額_tb.Location = New System.Drawing.Point(714, 436)
        Me.Controls.Add(Me.稅金金額_tb)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.AutoSize = True
        Me.稅金計算_ch.Location = New System.Drawing.Point(562, 436)
        Me.稅金計算_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.稅金計算_ch)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.Size = New System.Drawing.Size(100, 23)
        Me.折扣金額_tb.Location = New System.Drawing.Point(456, 436)
        Me.Controls.Add(Me.折扣金額_tb)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.Size = New System.Drawing.Size(50, 23)
        Me.折扣比_tb.Location = New System.Drawing.Point(400, 436)
        Me.Controls.Add(Me.折扣比_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = ""
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1012, 439)
        Me.Label12.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label12)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真_tb.Location = New System.Drawing.Point(970, 38)
        Me.Controls.Add(Me.傳真_tb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(300, 180)
        Me.語言_dgv.Location = New System.Drawing.Point(910, 660)
        Me.語言_dgv.Visible = False
        Me.Controls.Add(Me.語言_dgv)
        Me.簽名檔2_pb.Name = "簽名檔2_pb"
        Me.簽名檔2_pb.Size = New System.Drawing.Size(200, 100)
        Me.簽名檔2_pb.Location = New System.Drawing.Point(610, 498)
        Me.Controls.Add(Me.簽名檔2_pb)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.總金額_tb.Location = New System.Drawing.Point(886, 436)
        Me.Controls.Add(Me.總金額_tb)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(820, 439)
        Me.總金額_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.總金額_lb)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.Size = New System.Drawing.Size(200, 23)
        Me.廠商_cb.Location = New System.Drawing.Point(1000, 8)
        Me.Controls.Add(Me.廠商_cb)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話_tb.Location = New System.Drawing.Point(798, 38)
        Me.Controls.Add(Me.電話_tb)
        Me.採購日期_tb.Name = "採購日期_tb"
        Me.採購日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.採購日期_tb.Location = New System.Drawing.Point(738, 68)
        Me.Controls.Add(Me.採購日期_tb)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Size = New System.Drawing.Size(200, 23)
        Me.選擇公司_cb.Location = New System.Drawing.Point(738, 8)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(1272, 8)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "郵件"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1096, 41)
        Me.Label8.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label8)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.Size = New System.Drawing.Size(160, 23)
        Me.使用地點_tb.Location = New System.Drawing.Point(466, 68)
        Me.Controls.Add(Me.使用地點_tb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(200, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(466, 8)
        Me.Controls.Add(Me.採購單號_tb)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Size = New System.Drawing.Size(300, 23)
        Me.地址_tb.Location = New System.Drawing.Point(446, 38)
        Me.Controls.Add(Me.地址_tb)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.Size = New System.Drawing.Size(180, 23)
        Me.郵件_tb.Location = New System.Drawing.Point(1142, 38)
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
        Me.Label6.Location = New System.Drawing.Point(752, 41)
        Me.Label6.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label6)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "傳真"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(924, 41)
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label7)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "使用地點"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(400, 71)
        Me.Label11.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label11)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.AutoSize = True
        Me.選擇公司_lb.Location = New System.Drawing.Point(672, 11)
        Me.選擇公司_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "地址"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(400, 41)
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label5)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "供應商"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(944, 11)
        Me.Label2.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "需求日期"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1206, 11)
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label3)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.Size = New System.Drawing.Size(380, 380)
        Me.已核准_dgv.Location = New System.Drawing.Point(8, 34)
        Me.Controls.Add(Me.已核准_dgv)
        Me.採購人員_tb.Name = "採購人員_tb"
        Me.採購人員_tb.Size = New System.Drawing.Size(100, 23)
        Me.採購人員_tb.Location = New System.Drawing.Point(632, 68)
        Me.Controls.Add(Me.採購人員_tb)
        Me.審核日期1_tb.Name = "審核日期1_tb"
        Me.審核日期1_tb.Size = New System.Drawing.Size(130, 23)
        Me.審核日期1_tb.Location = New System.Drawing.Point(844, 68)
        Me.Controls.Add(Me.審核日期1_tb)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(1170, 300)
        Me.明細_dgv.Location = New System.Drawing.Point(400, 128)
        Me.Controls.Add(Me.明細_dgv)
        Me.明細1_dgv.Name = "明細1_dgv"
        Me.明細1_dgv.Size = New System.Drawing.Size(500, 180)
        Me.明細1_dgv.Location = New System.Drawing.Point(400, 660)
        Me.明細1_dgv.Visible = False
        Me.Controls.Add(Me.明細1_dgv)
        Me.已核准_lb.Name = "已核准_lb"
        Me.已核准_lb.Text = "已核准"
        Me.已核准_lb.AutoSize = True
        Me.已核准_lb.Location = New System.Drawing.Point(8, 11)
        Me.已核准_lb.Size = New System.Drawing.Size(100, 20)
        Me.Controls.Add(Me.已核准_lb)
        Me.審核日期2_tb.Name = "審核日期2_tb"
        Me.審核日期2_tb.Size = New System.Drawing.Size(130, 23)
        Me.審核日期2_tb.Location = New System.Drawing.Point(980, 68)
        Me.Controls.Add(Me.審核日期2_tb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(60, 20)
        Me.Panel1.Location = New System.Drawing.Point(1220, 660)
        Me.Panel1.Visible = False
        Me.Controls.Add(Me.Panel1)
        Me.已作廢_dgv.Name = "已作廢_dgv"
        Me.已作廢_dgv.Size = New System.Drawing.Size(380, 200)
        Me.已作廢_dgv.Location = New System.Drawing.Point(8, 446)
        Me.Controls.Add(Me.已作廢_dgv)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.AutoSize = True
        Me.已作廢_lb.Location = New System.Drawing.Point(8, 424)
        Me.已作廢_lb.Size = New System.Drawing.Size(100, 20)
        Me.Controls.Add(Me.已作廢_lb)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.Size = New System.Drawing.Size(140, 23)
        Me.供應商編碼_tb.Location = New System.Drawing.Point(1260, 498)
        Me.Controls.Add(Me.供應商編碼_tb)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.Size = New System.Drawing.Size(140, 23)
        Me.核對員_tb.Location = New System.Drawing.Point(1410, 498)
        Me.Controls.Add(Me.核對員_tb)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.Size = New System.Drawing.Size(140, 23)
        Me.核對日期_tb.Location = New System.Drawing.Point(1260, 526)
        Me.Controls.Add(Me.核對日期_tb)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.Size = New System.Drawing.Size(140, 23)
        Me.詢價員_tb.Location = New System.Drawing.Point(1410, 526)
        Me.Controls.Add(Me.詢價員_tb)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.Size = New System.Drawing.Size(140, 23)
        Me.尋價日期_tb.Location = New System.Drawing.Point(1260, 554)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.驗證碼1_tb.Name = "驗證碼1_tb"
        Me.驗證碼1_tb.Size = New System.Drawing.Size(140, 23)
        Me.驗證碼1_tb.Location = New System.Drawing.Point(1410, 554)
        Me.Controls.Add(Me.驗證碼1_tb)
        Me.QRCode_pb.Name = "QRCode_pb"
        Me.QRCode_pb.Size = New System.Drawing.Size(320, 320)
        Me.QRCode_pb.Location = New System.Drawing.Point(820, 498)
        Me.Controls.Add(Me.QRCode_pb)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.Text = "圖片編碼"
        Me.圖片編碼_lb.AutoSize = True
        Me.圖片編碼_lb.Location = New System.Drawing.Point(552, 471)
        Me.圖片編碼_lb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.圖片編碼_lb)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.Text = "驗證碼"
        Me.驗證碼_lb.AutoSize = True
        Me.驗證碼_lb.Location = New System.Drawing.Point(734, 471)
        Me.驗證碼_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.驗證碼_lb)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.驗證碼_tb.Location = New System.Drawing.Point(800, 468)
        Me.Controls.Add(Me.驗證碼_tb)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.圖片編碼_tb.Location = New System.Drawing.Point(628, 468)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.一級簽核_lb.Name = "一級簽核_lb"
        Me.一級簽核_lb.Text = "一級簽核"
        Me.一級簽核_lb.AutoSize = True
        Me.一級簽核_lb.Location = New System.Drawing.Point(400, 471)
        Me.一級簽核_lb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.一級簽核_lb)
        Me.二級簽核_lb.Name = "二級簽核_lb"
        Me.二級簽核_lb.Text = "二級簽核"
        Me.二級簽核_lb.AutoSize = True
        Me.二級簽核_lb.Location = New System.Drawing.Point(476, 471)
        Me.二級簽核_lb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.二級簽核_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(400, 100)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.KeyPreview = True
        Me.Name = "採購單歷史檔案"
        Me.Text = "採購單歷史檔案"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
