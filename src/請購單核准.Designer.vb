Partial Class 請購單核准
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.確認列印_bt = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新整理_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.請購單核准_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.請購單作廢_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.存檔_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.刪除請購單上點選資料_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.刪除請購單上點選資料_bt = New System.Windows.Forms.Button()
        Me.需求日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.需求日期_lb = New System.Windows.Forms.Label()
        Me.請購明細1_dgv = New 影像表格()
        Me.審核_tb = New System.Windows.Forms.TextBox()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.語言_dgv = New 影像表格()
        Me.申請人部門_tb = New System.Windows.Forms.TextBox()
        Me.申請人課別_tb = New System.Windows.Forms.TextBox()
        Me.申請人級別_tb = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.申請人組別_tb = New System.Windows.Forms.TextBox()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.合約號_lb = New System.Windows.Forms.Label()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.倉庫編號_tb = New System.Windows.Forms.TextBox()
        Me.倉庫級別_tb = New System.Windows.Forms.TextBox()
        Me.指定倉庫_cb = New System.Windows.Forms.ComboBox()
        Me.指定倉庫_lb = New System.Windows.Forms.Label()
        Me.倉庫級別_lb = New System.Windows.Forms.Label()
        Me.倉庫編號_lb = New System.Windows.Forms.Label()
        Me.物料圖_pb = New System.Windows.Forms.PictureBox()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.請購單作廢_bt = New System.Windows.Forms.Button()
        Me.請購單核准_bt = New System.Windows.Forms.Button()
        Me.請購明細_dgv = New 影像表格()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.請購單號_lb = New System.Windows.Forms.Label()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.已作廢_rb = New System.Windows.Forms.RadioButton()
        Me.申請日期_lb = New System.Windows.Forms.Label()
        Me.未審核_lb = New System.Windows.Forms.Label()
        Me.已審核_rb = New System.Windows.Forms.RadioButton()
        Me.未審核_rb = New System.Windows.Forms.RadioButton()
        Me.已審核_lb = New System.Windows.Forms.Label()
        Me.未核准_dgv = New 影像表格()
        Me.已核准_dgv = New 影像表格()
        Me.作廢清單_dgv = New 影像表格()
        Me.已作廢_lb = New System.Windows.Forms.Label()
        Me.詳細資料2_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "備註"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(968, 11)
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.Label7)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.Size = New System.Drawing.Size(100, 28)
        Me.確認列印_bt.Location = New System.Drawing.Point(532, 68)
        Me.Controls.Add(Me.確認列印_bt)
        Me.重新整理_tsm.Name = "重新整理_tsm"
        Me.重新整理_tsm.Text = "重新整理"
        Me.ContextMenuStrip1.Items.Add(Me.重新整理_tsm)
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator6)
        Me.請購單核准_tsm.Name = "請購單核准_tsm"
        Me.請購單核准_tsm.Text = "請購單核准"
        Me.ContextMenuStrip1.Items.Add(Me.請購單核准_tsm)
        Me.請購單作廢_tsm.Name = "請購單作廢_tsm"
        Me.請購單作廢_tsm.Text = "請購單作廢"
        Me.ContextMenuStrip1.Items.Add(Me.請購單作廢_tsm)
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator1)
        Me.存檔_tsm.Name = "存檔_tsm"
        Me.存檔_tsm.Text = "存檔"
        Me.ContextMenuStrip1.Items.Add(Me.存檔_tsm)
        Me.刪除請購單上點選資料_tsm.Name = "刪除請購單上點選資料_tsm"
        Me.刪除請購單上點選資料_tsm.Text = "刪除請購單上點選資料"
        Me.ContextMenuStrip1.Items.Add(Me.刪除請購單上點選資料_tsm)
        Me.刪除請購單上點選資料_bt.Name = "刪除請購單上點選資料_bt"
        Me.刪除請購單上點選資料_bt.Text = "刪除請購單上點選資料"
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(170, 28)
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(356, 68)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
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
        Me.請購明細1_dgv.Name = "請購明細1_dgv"
        Me.請購明細1_dgv.Size = New System.Drawing.Size(500, 230)
        Me.請購明細1_dgv.Location = New System.Drawing.Point(670, 600)
        Me.請購明細1_dgv.Visible = False
        Me.Controls.Add(Me.請購明細1_dgv)
        Me.審核_tb.Name = "審核_tb"
        Me.審核_tb.Size = New System.Drawing.Size(120, 23)
        Me.審核_tb.Location = New System.Drawing.Point(422, 38)
        Me.Controls.Add(Me.審核_tb)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.Size = New System.Drawing.Size(110, 23)
        Me.系統語言_cb.Location = New System.Drawing.Point(548, 38)
        Me.系統語言_cb.Visible = False
        Me.Controls.Add(Me.系統語言_cb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(390, 230)
        Me.語言_dgv.Location = New System.Drawing.Point(1180, 600)
        Me.語言_dgv.Visible = False
        Me.Controls.Add(Me.語言_dgv)
        Me.申請人部門_tb.Name = "申請人部門_tb"
        Me.申請人部門_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人部門_tb.Location = New System.Drawing.Point(8, 38)
        Me.Controls.Add(Me.申請人部門_tb)
        Me.申請人課別_tb.Name = "申請人課別_tb"
        Me.申請人課別_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人課別_tb.Location = New System.Drawing.Point(124, 38)
        Me.Controls.Add(Me.申請人課別_tb)
        Me.申請人級別_tb.Name = "申請人級別_tb"
        Me.申請人級別_tb.Size = New System.Drawing.Size(60, 23)
        Me.申請人級別_tb.Location = New System.Drawing.Point(356, 38)
        Me.Controls.Add(Me.申請人級別_tb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(60, 20)
        Me.Panel1.Location = New System.Drawing.Point(1180, 840)
        Me.Panel1.Visible = False
        Me.Controls.Add(Me.Panel1)
        Me.申請人組別_tb.Name = "申請人組別_tb"
        Me.申請人組別_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人組別_tb.Location = New System.Drawing.Point(240, 38)
        Me.Controls.Add(Me.申請人組別_tb)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約號_tb.Location = New System.Drawing.Point(842, 8)
        Me.Controls.Add(Me.合約號_tb)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.Text = "合約號"
        Me.合約號_lb.AutoSize = True
        Me.合約號_lb.Location = New System.Drawing.Point(786, 11)
        Me.合約號_lb.Size = New System.Drawing.Size(50, 23)
        Me.Controls.Add(Me.合約號_lb)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(1292, 104)
        Me.大間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.大間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(1216, 104)
        Me.中間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(1140, 104)
        Me.小間距_ch.Size = New System.Drawing.Size(70, 23)
        Me.Controls.Add(Me.小間距_ch)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(90, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(638, 68)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(300, 23)
        Me.備註_tb.Location = New System.Drawing.Point(1014, 8)
        Me.Controls.Add(Me.備註_tb)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.Size = New System.Drawing.Size(80, 23)
        Me.倉庫編號_tb.Location = New System.Drawing.Point(810, 104)
        Me.Controls.Add(Me.倉庫編號_tb)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.Size = New System.Drawing.Size(50, 23)
        Me.倉庫級別_tb.Location = New System.Drawing.Point(688, 104)
        Me.Controls.Add(Me.倉庫級別_tb)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.Size = New System.Drawing.Size(150, 23)
        Me.指定倉庫_cb.Location = New System.Drawing.Point(466, 104)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.AutoSize = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(400, 107)
        Me.指定倉庫_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.AutoSize = True
        Me.倉庫級別_lb.Location = New System.Drawing.Point(622, 107)
        Me.倉庫級別_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.倉庫級別_lb)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.AutoSize = True
        Me.倉庫編號_lb.Location = New System.Drawing.Point(744, 107)
        Me.倉庫編號_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.倉庫編號_lb)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(260, 230)
        Me.物料圖_pb.Location = New System.Drawing.Point(400, 600)
        Me.Controls.Add(Me.物料圖_pb)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Size = New System.Drawing.Size(90, 28)
        Me.存檔_bt.Location = New System.Drawing.Point(260, 68)
        Me.Controls.Add(Me.存檔_bt)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(60, 23)
        Me.項次_tb.Location = New System.Drawing.Point(942, 104)
        Me.Controls.Add(Me.項次_tb)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.Text = "項次"
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(896, 107)
        Me.項次_lb.Size = New System.Drawing.Size(40, 23)
        Me.Controls.Add(Me.項次_lb)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.Text = ""
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(1008, 107)
        Me.選擇_lb.Size = New System.Drawing.Size(30, 23)
        Me.Controls.Add(Me.選擇_lb)
        Me.請購單作廢_bt.Name = "請購單作廢_bt"
        Me.請購單作廢_bt.Text = "請購單作廢"
        Me.請購單作廢_bt.Size = New System.Drawing.Size(120, 28)
        Me.請購單作廢_bt.Location = New System.Drawing.Point(134, 68)
        Me.Controls.Add(Me.請購單作廢_bt)
        Me.請購單核准_bt.Name = "請購單核准_bt"
        Me.請購單核准_bt.Text = "請購單核准"
        Me.請購單核准_bt.Size = New System.Drawing.Size(120, 28)
        Me.請購單核准_bt.Location = New System.Drawing.Point(8, 68)
        Me.Controls.Add(Me.請購單核准_bt)
        Me.請購明細_dgv.Name = "請購明細_dgv"
        Me.請購明細_dgv.Size = New System.Drawing.Size(1170, 460)
        Me.請購明細_dgv.Location = New System.Drawing.Point(400, 132)
        Me.Controls.Add(Me.請購明細_dgv)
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
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.AutoSize = True
        Me.請購單號_lb.Location = New System.Drawing.Point(8, 11)
        Me.請購單號_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.請購單號_lb)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(120, 23)
        Me.申請日期_dtp.Location = New System.Drawing.Point(468, 8)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.請購單號_tb.Location = New System.Drawing.Point(74, 8)
        Me.Controls.Add(Me.請購單號_tb)
        Me.已作廢_rb.Name = "已作廢_rb"
        Me.已作廢_rb.Text = "已作廢"
        Me.已作廢_rb.AutoSize = True
        Me.已作廢_rb.Location = New System.Drawing.Point(180, 104)
        Me.已作廢_rb.Size = New System.Drawing.Size(80, 23)
        Me.Controls.Add(Me.已作廢_rb)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.Text = "申請日期"
        Me.申請日期_lb.AutoSize = True
        Me.申請日期_lb.Location = New System.Drawing.Point(402, 11)
        Me.申請日期_lb.Size = New System.Drawing.Size(60, 23)
        Me.Controls.Add(Me.申請日期_lb)
        Me.未審核_lb.Name = "未審核_lb"
        Me.未審核_lb.Text = "未審核"
        Me.未審核_lb.AutoSize = True
        Me.未審核_lb.Location = New System.Drawing.Point(260, 107)
        Me.未審核_lb.Size = New System.Drawing.Size(120, 20)
        Me.Controls.Add(Me.未審核_lb)
        Me.已審核_rb.Name = "已審核_rb"
        Me.已審核_rb.Text = "已審核"
        Me.已審核_rb.AutoSize = True
        Me.已審核_rb.Location = New System.Drawing.Point(94, 104)
        Me.已審核_rb.Size = New System.Drawing.Size(80, 23)
        Me.Controls.Add(Me.已審核_rb)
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
        Me.未核准_dgv.Name = "未核准_dgv"
        Me.未核准_dgv.Size = New System.Drawing.Size(380, 700)
        Me.未核准_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.未核准_dgv)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.Size = New System.Drawing.Size(380, 700)
        Me.已核准_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.已核准_dgv)
        Me.作廢清單_dgv.Name = "作廢清單_dgv"
        Me.作廢清單_dgv.Size = New System.Drawing.Size(380, 700)
        Me.作廢清單_dgv.Location = New System.Drawing.Point(8, 132)
        Me.Controls.Add(Me.作廢清單_dgv)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.AutoSize = True
        Me.已作廢_lb.Location = New System.Drawing.Point(260, 107)
        Me.已作廢_lb.Size = New System.Drawing.Size(120, 20)
        Me.Controls.Add(Me.已作廢_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(1044, 104)
        Me.詳細資料2_ch.Size = New System.Drawing.Size(90, 23)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.Name = "請購單核准"
        Me.Text = "請購單核准"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
