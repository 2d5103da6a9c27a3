Partial Class 採購單詢價
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.料號_bt = New System.Windows.Forms.Button()
        Me.料號1_tb = New System.Windows.Forms.TextBox()
        Me.料號_dgv = New 影像表格()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.日期_rb = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.單價_rb = New System.Windows.Forms.RadioButton()
        Me.刪除請購單上點選資料_bt = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.依據入庫單號全部選擇_bt = New System.Windows.Forms.Button()
        Me.料號_tb = New System.Windows.Forms.TextBox()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.生成採購單_bt = New System.Windows.Forms.Button()
        Me.選擇公司_cb = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.價錢_dgv = New 影像表格()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.倉庫級別_tb = New System.Windows.Forms.TextBox()
        Me.倉庫編號_tb = New System.Windows.Forms.TextBox()
        Me.退回請購單_bt = New System.Windows.Forms.Button()
        Me.文字_lb = New System.Windows.Forms.Label()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.明細1_dgv = New 影像表格()
        Me.尋價日期_tb = New System.Windows.Forms.TextBox()
        Me.詢價員_tb = New System.Windows.Forms.TextBox()
        Me.請購單號1_tb = New System.Windows.Forms.TextBox()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.語言_dgv = New 影像表格()
        Me.詢價中的採購單_bt = New System.Windows.Forms.Button()
        Me.未受理請購單_bt = New System.Windows.Forms.Button()
        Me.列印成詢價單_bt = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.選擇公司_lb = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.文字2_lb = New System.Windows.Forms.Label()
        Me.採購單_dgv = New 影像表格()
        Me.明細_dgv = New 影像表格()
        Me.請購_dgv = New 影像表格()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(250, 190)
        Me.物料圖_pb.Location = New System.Drawing.Point(1020, 100)
        Me.Controls.Add(Me.物料圖_pb)
        Me.料號_bt.Name = "料號_bt"
        Me.料號_bt.Text = "料號"
        Me.料號_bt.Size = New System.Drawing.Size(90, 28)
        Me.料號_bt.Location = New System.Drawing.Point(1252, 300)
        Me.Controls.Add(Me.料號_bt)
        Me.料號1_tb.Name = "料號1_tb"
        Me.料號1_tb.Size = New System.Drawing.Size(180, 23)
        Me.料號1_tb.Location = New System.Drawing.Point(1066, 300)
        Me.Controls.Add(Me.料號1_tb)
        Me.料號_dgv.Name = "料號_dgv"
        Me.料號_dgv.Size = New System.Drawing.Size(550, 210)
        Me.料號_dgv.Location = New System.Drawing.Point(1020, 332)
        Me.Controls.Add(Me.料號_dgv)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(80, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(1284, 38)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.日期_rb.Name = "日期_rb"
        Me.日期_rb.Text = "日期"
        Me.日期_rb.AutoSize = True
        Me.日期_rb.Location = New System.Drawing.Point(660, 72)
        Me.日期_rb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.日期_rb)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "請購單號"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1020, 555)
        Me.Label6.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label6)
        Me.單價_rb.Name = "單價_rb"
        Me.單價_rb.Text = "單價"
        Me.單價_rb.AutoSize = True
        Me.單價_rb.Location = New System.Drawing.Point(584, 72)
        Me.單價_rb.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.單價_rb)
        Me.刪除請購單上點選資料_bt.Name = "刪除請購單上點選資料_bt"
        Me.刪除請購單上點選資料_bt.Text = "刪除請購單上點選資料"
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(170, 28)
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(992, 38)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1330, 733)
        Me.Label11.Size = New System.Drawing.Size(50, 20)
        Me.Label11.Visible = False
        Me.Controls.Add(Me.Label11)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(190, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(974, 8)
        Me.Controls.Add(Me.採購單號_tb)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "料號"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1020, 303)
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label7)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.Text = "項次"
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(1020, 585)
        Me.項次_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.項次_lb)
        Me.依據入庫單號全部選擇_bt.Name = "依據入庫單號全部選擇_bt"
        Me.依據入庫單號全部選擇_bt.Text = "依據入庫單號全部選擇"
        Me.依據入庫單號全部選擇_bt.Size = New System.Drawing.Size(160, 28)
        Me.依據入庫單號全部選擇_bt.Location = New System.Drawing.Point(654, 38)
        Me.Controls.Add(Me.依據入庫單號全部選擇_bt)
        Me.料號_tb.Name = "料號_tb"
        Me.料號_tb.Size = New System.Drawing.Size(180, 23)
        Me.料號_tb.Location = New System.Drawing.Point(1132, 582)
        Me.Controls.Add(Me.料號_tb)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.Size = New System.Drawing.Size(90, 28)
        Me.全部選擇_bt.Location = New System.Drawing.Point(462, 38)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.Text = ""
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(1318, 585)
        Me.選擇_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.選擇_lb)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "採購單號"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(908, 11)
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label3)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Size = New System.Drawing.Size(180, 23)
        Me.請購單號_tb.Location = New System.Drawing.Point(1086, 552)
        Me.Controls.Add(Me.請購單號_tb)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.Size = New System.Drawing.Size(90, 28)
        Me.全部取消_bt.Location = New System.Drawing.Point(558, 38)
        Me.Controls.Add(Me.全部取消_bt)
        Me.生成採購單_bt.Name = "生成採購單_bt"
        Me.生成採購單_bt.Text = "生成採購單"
        Me.生成採購單_bt.Size = New System.Drawing.Size(100, 28)
        Me.生成採購單_bt.Location = New System.Drawing.Point(250, 38)
        Me.Controls.Add(Me.生成採購單_bt)
        Me.選擇公司_cb.Name = "選擇公司_cb"
        Me.選擇公司_cb.Items.AddRange(New Object() {"PT MIVENO INDUSTRIAL", "PT ZALRILOR"})
        Me.選擇公司_cb.Size = New System.Drawing.Size(180, 23)
        Me.選擇公司_cb.Location = New System.Drawing.Point(530, 8)
        Me.Controls.Add(Me.選擇公司_cb)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "需求日期"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(716, 11)
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label2)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.AutoSize = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(8, 11)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(782, 8)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.Size = New System.Drawing.Size(140, 23)
        Me.指定倉庫_cb.Location = New System.Drawing.Point(74, 8)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.AutoSize = True
        Me.小間距1_ch.Location = New System.Drawing.Point(356, 72)
        Me.小間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距1_ch)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(736, 75)
        Me.Label1.Size = New System.Drawing.Size(560, 23)
        Me.Controls.Add(Me.Label1)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.AutoSize = True
        Me.中間距1_ch.Location = New System.Drawing.Point(432, 72)
        Me.中間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距1_ch)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.AutoSize = True
        Me.倉庫編號_lb.Location = New System.Drawing.Point(322, 11)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.倉庫編號_lb)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.AutoSize = True
        Me.大間距1_ch.Location = New System.Drawing.Point(508, 72)
        Me.大間距1_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距1_ch)
        Me.價錢_dgv.Name = "價錢_dgv"
        Me.價錢_dgv.Size = New System.Drawing.Size(290, 190)
        Me.價錢_dgv.Location = New System.Drawing.Point(1280, 100)
        Me.Controls.Add(Me.價錢_dgv)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.AutoSize = True
        Me.倉庫級別_lb.Location = New System.Drawing.Point(220, 11)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.倉庫級別_lb)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.Size = New System.Drawing.Size(40, 23)
        Me.倉庫級別_tb.Location = New System.Drawing.Point(276, 8)
        Me.Controls.Add(Me.倉庫級別_tb)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.Size = New System.Drawing.Size(70, 23)
        Me.倉庫編號_tb.Location = New System.Drawing.Point(388, 8)
        Me.Controls.Add(Me.倉庫編號_tb)
        Me.退回請購單_bt.Name = "退回請購單_bt"
        Me.退回請購單_bt.Text = "退回請購單"
        Me.退回請購單_bt.Size = New System.Drawing.Size(100, 28)
        Me.退回請購單_bt.Location = New System.Drawing.Point(356, 38)
        Me.Controls.Add(Me.退回請購單_bt)
        Me.文字_lb.Name = "文字_lb"
        Me.文字_lb.Text = "文字"
        Me.文字_lb.AutoSize = True
        Me.文字_lb.Location = New System.Drawing.Point(8, 75)
        Me.文字_lb.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.文字_lb)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.Size = New System.Drawing.Size(120, 23)
        Me.系統語言_cb.Location = New System.Drawing.Point(1020, 730)
        Me.系統語言_cb.Visible = False
        Me.Controls.Add(Me.系統語言_cb)
        Me.明細1_dgv.Name = "明細1_dgv"
        Me.明細1_dgv.Size = New System.Drawing.Size(300, 100)
        Me.明細1_dgv.Location = New System.Drawing.Point(1020, 620)
        Me.明細1_dgv.Visible = False
        Me.Controls.Add(Me.明細1_dgv)
        Me.尋價日期_tb.Name = "尋價日期_tb"
        Me.尋價日期_tb.Size = New System.Drawing.Size(100, 23)
        Me.尋價日期_tb.Location = New System.Drawing.Point(1388, 8)
        Me.Controls.Add(Me.尋價日期_tb)
        Me.詢價員_tb.Name = "詢價員_tb"
        Me.詢價員_tb.Size = New System.Drawing.Size(90, 23)
        Me.詢價員_tb.Location = New System.Drawing.Point(1226, 8)
        Me.Controls.Add(Me.詢價員_tb)
        Me.請購單號1_tb.Name = "請購單號1_tb"
        Me.請購單號1_tb.Size = New System.Drawing.Size(100, 23)
        Me.請購單號1_tb.Location = New System.Drawing.Point(1272, 552)
        Me.Controls.Add(Me.請購單號1_tb)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Size = New System.Drawing.Size(80, 28)
        Me.存檔_bt.Location = New System.Drawing.Point(820, 38)
        Me.Controls.Add(Me.存檔_bt)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.Size = New System.Drawing.Size(80, 28)
        Me.刪除_bt.Location = New System.Drawing.Point(906, 38)
        Me.Controls.Add(Me.刪除_bt)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(60, 23)
        Me.項次_tb.Location = New System.Drawing.Point(1066, 582)
        Me.Controls.Add(Me.項次_tb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(240, 100)
        Me.語言_dgv.Location = New System.Drawing.Point(1330, 620)
        Me.語言_dgv.Visible = False
        Me.Controls.Add(Me.語言_dgv)
        Me.詢價中的採購單_bt.Name = "詢價中的採購單_bt"
        Me.詢價中的採購單_bt.Text = "詢價中的採購單"
        Me.詢價中的採購單_bt.Size = New System.Drawing.Size(120, 28)
        Me.詢價中的採購單_bt.Location = New System.Drawing.Point(124, 38)
        Me.Controls.Add(Me.詢價中的採購單_bt)
        Me.未受理請購單_bt.Name = "未受理請購單_bt"
        Me.未受理請購單_bt.Text = "未受理請購單"
        Me.未受理請購單_bt.Size = New System.Drawing.Size(110, 28)
        Me.未受理請購單_bt.Location = New System.Drawing.Point(8, 38)
        Me.Controls.Add(Me.未受理請購單_bt)
        Me.列印成詢價單_bt.Name = "列印成詢價單_bt"
        Me.列印成詢價單_bt.Text = "列印成詢價單"
        Me.列印成詢價單_bt.Size = New System.Drawing.Size(110, 28)
        Me.列印成詢價單_bt.Location = New System.Drawing.Point(1168, 38)
        Me.Controls.Add(Me.列印成詢價單_bt)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1150, 733)
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.Visible = False
        Me.Controls.Add(Me.Label8)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1210, 733)
        Me.Label9.Size = New System.Drawing.Size(50, 20)
        Me.Label9.Visible = False
        Me.Controls.Add(Me.Label9)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1270, 733)
        Me.Label10.Size = New System.Drawing.Size(50, 20)
        Me.Label10.Visible = False
        Me.Controls.Add(Me.Label10)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1390, 733)
        Me.Label12.Size = New System.Drawing.Size(50, 20)
        Me.Label12.Visible = False
        Me.Controls.Add(Me.Label12)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1450, 733)
        Me.Label13.Size = New System.Drawing.Size(50, 20)
        Me.Label13.Visible = False
        Me.Controls.Add(Me.Label13)
        Me.選擇公司_lb.Name = "選擇公司_lb"
        Me.選擇公司_lb.Text = "選擇公司"
        Me.選擇公司_lb.AutoSize = True
        Me.選擇公司_lb.Location = New System.Drawing.Point(464, 11)
        Me.選擇公司_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.選擇公司_lb)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "詢價員"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1170, 11)
        Me.Label4.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.Label4)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "尋價日期"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1322, 11)
        Me.Label5.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.Label5)
        Me.文字2_lb.Name = "文字2_lb"
        Me.文字2_lb.Text = "文字2"
        Me.文字2_lb.AutoSize = True
        Me.文字2_lb.Location = New System.Drawing.Point(134, 75)
        Me.文字2_lb.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.文字2_lb)
        Me.採購單_dgv.Name = "採購單_dgv"
        Me.採購單_dgv.Size = New System.Drawing.Size(1000, 440)
        Me.採購單_dgv.Location = New System.Drawing.Point(8, 100)
        Me.Controls.Add(Me.採購單_dgv)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(1000, 300)
        Me.明細_dgv.Location = New System.Drawing.Point(8, 548)
        Me.Controls.Add(Me.明細_dgv)
        Me.請購_dgv.Name = "請購_dgv"
        Me.請購_dgv.Size = New System.Drawing.Size(1000, 440)
        Me.請購_dgv.Location = New System.Drawing.Point(8, 100)
        Me.Controls.Add(Me.請購_dgv)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(260, 72)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.KeyPreview = True
        Me.Name = "採購單詢價"
        Me.Text = "採購單詢價"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
