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
        Me.料號_bt.Size = New System.Drawing.Size(110, 28)
        Me.料號_bt.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.料號_bt)
        Me.清空供應商_bt.Name = "清空供應商_bt"
        Me.清空供應商_bt.Text = "清空供應商"
        Me.清空供應商_bt.Size = New System.Drawing.Size(110, 28)
        Me.清空供應商_bt.Location = New System.Drawing.Point(130, 12)
        Me.Controls.Add(Me.清空供應商_bt)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(248, 12)
        Me.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(322, 12)
        Me.Controls.Add(Me.小間距_ch)
        Me.日期_rb.Name = "日期_rb"
        Me.日期_rb.Text = "日期"
        Me.日期_rb.AutoSize = True
        Me.日期_rb.Location = New System.Drawing.Point(396, 12)
        Me.Controls.Add(Me.日期_rb)
        Me.單價_rb.Name = "單價_rb"
        Me.單價_rb.Text = "單價"
        Me.單價_rb.AutoSize = True
        Me.單價_rb.Location = New System.Drawing.Point(464, 12)
        Me.Controls.Add(Me.單價_rb)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 60)
        Me.Panel3.Location = New System.Drawing.Point(532, 12)
        Me.Controls.Add(Me.Panel3)
        Me.最新單價_dgv.Name = "最新單價_dgv"
        Me.最新單價_dgv.Size = New System.Drawing.Size(560, 220)
        Me.最新單價_dgv.Location = New System.Drawing.Point(740, 12)
        Me.Controls.Add(Me.最新單價_dgv)
        Me.品名_tb.Name = "品名_tb"
        Me.品名_tb.Size = New System.Drawing.Size(120, 23)
        Me.品名_tb.Location = New System.Drawing.Point(12, 238)
        Me.Controls.Add(Me.品名_tb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(560, 220)
        Me.語言_dgv.Location = New System.Drawing.Point(140, 238)
        Me.Controls.Add(Me.語言_dgv)
        Me.請購單_dgv.Name = "請購單_dgv"
        Me.請購單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.請購單_dgv.Location = New System.Drawing.Point(708, 238)
        Me.Controls.Add(Me.請購單_dgv)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(120, 23)
        Me.料號1_tb.Location = New System.Drawing.Point(12, 464)
        Me.Controls.Add(Me.料號1_tb)
        Me.價錢_dgv.Name = "價錢_dgv"
        Me.價錢_dgv.Size = New System.Drawing.Size(560, 220)
        Me.價錢_dgv.Location = New System.Drawing.Point(140, 464)
        Me.Controls.Add(Me.價錢_dgv)
        Me.物料圖2_pb.Name = "物料圖2_pb"
        Me.物料圖2_pb.Size = New System.Drawing.Size(160, 120)
        Me.物料圖2_pb.Location = New System.Drawing.Point(708, 464)
        Me.Controls.Add(Me.物料圖2_pb)
        Me.供應商編碼_tb.Name = "供應商編碼_tb"
        Me.供應商編碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.供應商編碼_tb.Location = New System.Drawing.Point(876, 464)
        Me.Controls.Add(Me.供應商編碼_tb)
        Me.核對員_tb.Name = "核對員_tb"
        Me.核對員_tb.Size = New System.Drawing.Size(120, 23)
        Me.核對員_tb.Location = New System.Drawing.Point(1004, 464)
        Me.Controls.Add(Me.核對員_tb)
        Me.核對日期_tb.Name = "核對日期_tb"
        Me.核對日期_tb.Size = New System.Drawing.Size(120, 23)
        Me.核對日期_tb.Location = New System.Drawing.Point(1132, 464)
        Me.Controls.Add(Me.核對日期_tb)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.Size = New System.Drawing.Size(120, 23)
        Me.詢價員_tb.Location = New System.Drawing.Point(12, 690)
        Me.Controls.Add(Me.詢價員_tb)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.Size = New System.Drawing.Size(120, 23)
        Me.尋價日期_tb.Location = New System.Drawing.Point(140, 690)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(268, 690)
        Me.Controls.Add(Me.大間距_ch)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(110, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(342, 690)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.Text = "文字"
        Me.文字_lb.AutoSize = True
        Me.文字_lb.Location = New System.Drawing.Point(460, 690)
        Me.Controls.Add(Me.文字_lb)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.Size = New System.Drawing.Size(110, 28)
        Me.全部選擇_bt.Location = New System.Drawing.Point(528, 690)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.簡稱_lb.Name = "簡稱_lb"
        Me.簡稱_lb.Text = "簡稱"
        Me.簡稱_lb.AutoSize = True
        Me.簡稱_lb.Location = New System.Drawing.Point(646, 690)
        Me.Controls.Add(Me.簡稱_lb)
        Me.類別管理_cb.Name = "類別管理_cb"
        Me.類別管理_cb.Size = New System.Drawing.Size(140, 23)
        Me.類別管理_cb.Location = New System.Drawing.Point(714, 690)
        Me.Controls.Add(Me.類別管理_cb)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(862, 690)
        Me.Controls.Add(Me.Label4)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.Size = New System.Drawing.Size(110, 28)
        Me.全部取消_bt.Location = New System.Drawing.Point(978, 690)
        Me.Controls.Add(Me.全部取消_bt)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(1096, 690)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.列印成詢價單_bt.Name = "列印成詢價單_bt"
        Me.列印成詢價單_bt.Text = "列印成詢價單"
        Me.列印成詢價單_bt.Size = New System.Drawing.Size(110, 28)
        Me.列印成詢價單_bt.Location = New System.Drawing.Point(12, 724)
        Me.Controls.Add(Me.列印成詢價單_bt)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.ContextMenuStrip1.Items.Add(Me.重新整理_tsm)
        Me.物料圖1_pb.Name = "物料圖1_pb"
        Me.物料圖1_pb.Size = New System.Drawing.Size(160, 120)
        Me.物料圖1_pb.Location = New System.Drawing.Point(130, 724)
        Me.Controls.Add(Me.物料圖1_pb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.Panel1.Location = New System.Drawing.Point(298, 724)
        Me.Controls.Add(Me.Panel1)
        Me.歷史單價_P.Name = "歷史單價_P"
        Me.歷史單價_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.歷史單價_P.Size = New System.Drawing.Size(1100, 300)
        Me.歷史單價_P.Location = New System.Drawing.Point(298, 724)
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
        Me.生成採購單_bt.Size = New System.Drawing.Size(110, 28)
        Me.生成採購單_bt.Location = New System.Drawing.Point(648, 950)
        Me.Controls.Add(Me.生成採購單_bt)
        Me.稅金比_tb.Name = "稅金比_tb"
        Me.稅金比_tb.Size = New System.Drawing.Size(120, 23)
        Me.稅金比_tb.Location = New System.Drawing.Point(766, 950)
        Me.Controls.Add(Me.稅金比_tb)
        Me.稅金金額_tb.Name = "稅金金額_tb"
        Me.稅金金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.稅金金額_tb.Location = New System.Drawing.Point(894, 950)
        Me.Controls.Add(Me.稅金金額_tb)
        Me.稅金計算_ch.Name = "稅金計算_ch"
        Me.稅金計算_ch.Text = "稅金計算"
        Me.稅金計算_ch.AutoSize = True
        Me.稅金計算_ch.Location = New System.Drawing.Point(1022, 950)
        Me.Controls.Add(Me.稅金計算_ch)
        Me.折扣金額_tb.Name = "折扣金額_tb"
        Me.折扣金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.折扣金額_tb.Location = New System.Drawing.Point(1110, 950)
        Me.Controls.Add(Me.折扣金額_tb)
        Me.折扣比_tb.Name = "折扣比_tb"
        Me.折扣比_tb.Size = New System.Drawing.Size(120, 23)
        Me.折扣比_tb.Location = New System.Drawing.Point(12, 1196)
        Me.Controls.Add(Me.折扣比_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(140, 1196)
        Me.Controls.Add(Me.Label12)
        Me.傳真_tb.Name = "傳真_tb"
        Me.傳真_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真_tb.Location = New System.Drawing.Point(270, 1196)
        Me.Controls.Add(Me.傳真_tb)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(398, 1196)
        Me.Controls.Add(Me.Label11)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.總金額_tb.Location = New System.Drawing.Point(528, 1196)
        Me.Controls.Add(Me.總金額_tb)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.Text = "總金額"
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(656, 1196)
        Me.Controls.Add(Me.總金額_lb)
        Me.廠商_cb.Name = "廠商_cb"
        Me.廠商_cb.Size = New System.Drawing.Size(140, 23)
        Me.廠商_cb.Location = New System.Drawing.Point(730, 1196)
        Me.Controls.Add(Me.廠商_cb)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.AutoSize = True
        Me.選擇公司_lb.Location = New System.Drawing.Point(878, 1196)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Items.AddRange(New Object() {"NORTHWIND MANUFACTURING", "CONTOSO BUILDERS"})
        Me.選擇公司_cb.Size = New System.Drawing.Size(140, 23)
        Me.選擇公司_cb.Location = New System.Drawing.Point(966, 1196)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(1114, 1196)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.使用地點_tb.Name = "使用地點_tb"
        Me.使用地點_tb.Size = New System.Drawing.Size(120, 23)
        Me.使用地點_tb.Location = New System.Drawing.Point(12, 1225)
        Me.Controls.Add(Me.使用地點_tb)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(140, 1225)
        Me.Controls.Add(Me.Label8)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 1225)
        Me.Controls.Add(Me.Label5)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(372, 1225)
        Me.Controls.Add(Me.採購單號_tb)
        Me.電話_tb.Name = "電話_tb"
        Me.電話_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話_tb.Location = New System.Drawing.Point(500, 1225)
        Me.Controls.Add(Me.電話_tb)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.地址_tb.Location = New System.Drawing.Point(628, 1225)
        Me.Controls.Add(Me.地址_tb)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(756, 1225)
        Me.Controls.Add(Me.Label3)
        Me.郵件_tb.Name = "郵件_tb"
        Me.郵件_tb.Size = New System.Drawing.Size(120, 23)
        Me.郵件_tb.Location = New System.Drawing.Point(872, 1225)
        Me.Controls.Add(Me.郵件_tb)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1000, 1225)
        Me.Controls.Add(Me.Label1)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1116, 1225)
        Me.Controls.Add(Me.Label6)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 1254)
        Me.Controls.Add(Me.Label7)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 1254)
        Me.Controls.Add(Me.Label2)
        Me.採購單_dgv.Name = "採購單_dgv"
        Me.採購單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.採購單_dgv.Location = New System.Drawing.Point(244, 1254)
        Me.Controls.Add(Me.採購單_dgv)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(560, 220)
        Me.明細_dgv.Location = New System.Drawing.Point(12, 1480)
        Me.Controls.Add(Me.明細_dgv)
        Me.已生未核准的採購單_lb.Name = "已生未核准的採購單_lb"
        Me.已生未核准的採購單_lb.Text = "已生未核准的採購單"
        Me.已生未核准的採購單_lb.AutoSize = True
        Me.已生未核准的採購單_lb.Location = New System.Drawing.Point(580, 1480)
        Me.Controls.Add(Me.已生未核准的採購單_lb)
        Me.核准請購未生成_lb.Name = "核准請購未生成_lb"
        Me.核准請購未生成_lb.Text = "核准請購未生成"
        Me.核准請購未生成_lb.AutoSize = True
        Me.核准請購未生成_lb.Location = New System.Drawing.Point(738, 1480)
        Me.Controls.Add(Me.核准請購未生成_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(868, 1480)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "採購單編輯"
        Me.Text = "採購單編輯"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
