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
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.Label7)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.Size = New System.Drawing.Size(110, 28)
        Me.確認列印_bt.Location = New System.Drawing.Point(128, 12)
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
        Me.刪除請購單上點選資料_bt.Size = New System.Drawing.Size(110, 28)
        Me.刪除請購單上點選資料_bt.Location = New System.Drawing.Point(246, 12)
        Me.Controls.Add(Me.刪除請購單上點選資料_bt)
        Me.需求日期_dtp.Name = "需求日期_dtp"
        Me.需求日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.需求日期_dtp.Location = New System.Drawing.Point(364, 12)
        Me.Controls.Add(Me.需求日期_dtp)
        Me.需求日期_lb.Name = "需求日期_lb"
        Me.需求日期_lb.Text = "需求日期"
        Me.需求日期_lb.AutoSize = True
        Me.需求日期_lb.Location = New System.Drawing.Point(502, 12)
        Me.Controls.Add(Me.需求日期_lb)
        Me.請購明細1_dgv.Name = "請購明細1_dgv"
        Me.請購明細1_dgv.Size = New System.Drawing.Size(560, 220)
        Me.請購明細1_dgv.Location = New System.Drawing.Point(590, 12)
        Me.Controls.Add(Me.請購明細1_dgv)
        Me.審核_tb.Name = "審核_tb"
        Me.審核_tb.Size = New System.Drawing.Size(120, 23)
        Me.審核_tb.Location = New System.Drawing.Point(1158, 12)
        Me.Controls.Add(Me.審核_tb)
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.Size = New System.Drawing.Size(140, 23)
        Me.系統語言_cb.Location = New System.Drawing.Point(12, 238)
        Me.Controls.Add(Me.系統語言_cb)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Size = New System.Drawing.Size(560, 220)
        Me.語言_dgv.Location = New System.Drawing.Point(160, 238)
        Me.Controls.Add(Me.語言_dgv)
        Me.申請人部門_tb.Name = "申請人部門_tb"
        Me.申請人部門_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人部門_tb.Location = New System.Drawing.Point(728, 238)
        Me.Controls.Add(Me.申請人部門_tb)
        Me.申請人課別_tb.Name = "申請人課別_tb"
        Me.申請人課別_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人課別_tb.Location = New System.Drawing.Point(856, 238)
        Me.Controls.Add(Me.申請人課別_tb)
        Me.申請人級別_tb.Name = "申請人級別_tb"
        Me.申請人級別_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人級別_tb.Location = New System.Drawing.Point(984, 238)
        Me.Controls.Add(Me.申請人級別_tb)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.Panel1.Location = New System.Drawing.Point(12, 464)
        Me.Controls.Add(Me.Panel1)
        Me.申請人組別_tb.Name = "申請人組別_tb"
        Me.申請人組別_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人組別_tb.Location = New System.Drawing.Point(220, 464)
        Me.Controls.Add(Me.申請人組別_tb)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約號_tb.Location = New System.Drawing.Point(348, 464)
        Me.Controls.Add(Me.合約號_tb)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.Text = "合約號"
        Me.合約號_lb.AutoSize = True
        Me.合約號_lb.Location = New System.Drawing.Point(476, 464)
        Me.Controls.Add(Me.合約號_lb)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.AutoSize = True
        Me.大間距_ch.Location = New System.Drawing.Point(550, 464)
        Me.Controls.Add(Me.大間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.AutoSize = True
        Me.中間距_ch.Location = New System.Drawing.Point(624, 464)
        Me.Controls.Add(Me.中間距_ch)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.AutoSize = True
        Me.小間距_ch.Location = New System.Drawing.Point(698, 464)
        Me.Controls.Add(Me.小間距_ch)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Size = New System.Drawing.Size(110, 28)
        Me.語轉扭_bt.Location = New System.Drawing.Point(772, 464)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(120, 23)
        Me.備註_tb.Location = New System.Drawing.Point(890, 464)
        Me.Controls.Add(Me.備註_tb)
        Me.倉庫編號_tb.Name = "倉庫編號_tb"
        Me.倉庫編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.倉庫編號_tb.Location = New System.Drawing.Point(1018, 464)
        Me.Controls.Add(Me.倉庫編號_tb)
        Me.倉庫級別_tb.Name = "倉庫級別_tb"
        Me.倉庫級別_tb.Size = New System.Drawing.Size(120, 23)
        Me.倉庫級別_tb.Location = New System.Drawing.Point(1146, 464)
        Me.Controls.Add(Me.倉庫級別_tb)
        Me.指定倉庫_cb.Name = "指定倉庫_cb"
        Me.指定倉庫_cb.Size = New System.Drawing.Size(140, 23)
        Me.指定倉庫_cb.Location = New System.Drawing.Point(12, 530)
        Me.Controls.Add(Me.指定倉庫_cb)
        Me.指定倉庫_lb.Name = "指定倉庫_lb"
        Me.指定倉庫_lb.Text = "指定倉庫"
        Me.指定倉庫_lb.AutoSize = True
        Me.指定倉庫_lb.Location = New System.Drawing.Point(160, 530)
        Me.Controls.Add(Me.指定倉庫_lb)
        Me.倉庫級別_lb.Name = "倉庫級別_lb"
        Me.倉庫級別_lb.Text = "倉庫級別"
        Me.倉庫級別_lb.AutoSize = True
        Me.倉庫級別_lb.Location = New System.Drawing.Point(248, 530)
        Me.Controls.Add(Me.倉庫級別_lb)
        Me.倉庫編號_lb.Name = "倉庫編號_lb"
        Me.倉庫編號_lb.Text = "倉庫編號"
        Me.倉庫編號_lb.AutoSize = True
        Me.倉庫編號_lb.Location = New System.Drawing.Point(336, 530)
        Me.Controls.Add(Me.倉庫編號_lb)
        Me.物料圖_pb.Name = "物料圖_pb"
        Me.物料圖_pb.Size = New System.Drawing.Size(160, 120)
        Me.物料圖_pb.Location = New System.Drawing.Point(424, 530)
        Me.Controls.Add(Me.物料圖_pb)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Size = New System.Drawing.Size(110, 28)
        Me.存檔_bt.Location = New System.Drawing.Point(592, 530)
        Me.Controls.Add(Me.存檔_bt)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(120, 23)
        Me.項次_tb.Location = New System.Drawing.Point(710, 530)
        Me.Controls.Add(Me.項次_tb)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.Text = "項次"
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(838, 530)
        Me.Controls.Add(Me.項次_lb)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.Text = "選擇"
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(906, 530)
        Me.Controls.Add(Me.選擇_lb)
        Me.請購單作廢_bt.Name = "請購單作廢_bt"
        Me.請購單作廢_bt.Text = "請購單作廢"
        Me.請購單作廢_bt.Size = New System.Drawing.Size(110, 28)
        Me.請購單作廢_bt.Location = New System.Drawing.Point(974, 530)
        Me.Controls.Add(Me.請購單作廢_bt)
        Me.請購單核准_bt.Name = "請購單核准_bt"
        Me.請購單核准_bt.Text = "請購單核准"
        Me.請購單核准_bt.Size = New System.Drawing.Size(110, 28)
        Me.請購單核准_bt.Location = New System.Drawing.Point(1092, 530)
        Me.Controls.Add(Me.請購單核准_bt)
        Me.請購明細_dgv.Name = "請購明細_dgv"
        Me.請購明細_dgv.Size = New System.Drawing.Size(560, 220)
        Me.請購明細_dgv.Location = New System.Drawing.Point(12, 656)
        Me.Controls.Add(Me.請購明細_dgv)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.Text = "申請人"
        Me.申請人_lb.AutoSize = True
        Me.申請人_lb.Location = New System.Drawing.Point(580, 656)
        Me.Controls.Add(Me.申請人_lb)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人_tb.Location = New System.Drawing.Point(654, 656)
        Me.Controls.Add(Me.申請人_tb)
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.AutoSize = True
        Me.請購單號_lb.Location = New System.Drawing.Point(782, 656)
        Me.Controls.Add(Me.請購單號_lb)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.申請日期_dtp.Location = New System.Drawing.Point(870, 656)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.請購單號_tb.Location = New System.Drawing.Point(1008, 656)
        Me.Controls.Add(Me.請購單號_tb)
        Me.已作廢_rb.Name = "已作廢_rb"
        Me.已作廢_rb.Text = "已作廢"
        Me.已作廢_rb.AutoSize = True
        Me.已作廢_rb.Location = New System.Drawing.Point(1136, 656)
        Me.Controls.Add(Me.已作廢_rb)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.Text = "申請日期"
        Me.申請日期_lb.AutoSize = True
        Me.申請日期_lb.Location = New System.Drawing.Point(1210, 656)
        Me.Controls.Add(Me.申請日期_lb)
        Me.未審核_lb.Name = "未審核_lb"
        Me.未審核_lb.Text = "未審核"
        Me.未審核_lb.AutoSize = True
        Me.未審核_lb.Location = New System.Drawing.Point(12, 882)
        Me.Controls.Add(Me.未審核_lb)
        Me.已審核_rb.Name = "已審核_rb"
        Me.已審核_rb.Text = "已審核"
        Me.已審核_rb.AutoSize = True
        Me.已審核_rb.Location = New System.Drawing.Point(86, 882)
        Me.Controls.Add(Me.已審核_rb)
        Me.未審核_rb.Name = "未審核_rb"
        Me.未審核_rb.Text = "未審核"
        Me.未審核_rb.AutoSize = True
        Me.未審核_rb.Location = New System.Drawing.Point(160, 882)
        Me.Controls.Add(Me.未審核_rb)
        Me.已審核_lb.Name = "已審核_lb"
        Me.已審核_lb.Text = "已審核"
        Me.已審核_lb.AutoSize = True
        Me.已審核_lb.Location = New System.Drawing.Point(234, 882)
        Me.Controls.Add(Me.已審核_lb)
        Me.未核准_dgv.Name = "未核准_dgv"
        Me.未核准_dgv.Size = New System.Drawing.Size(560, 220)
        Me.未核准_dgv.Location = New System.Drawing.Point(308, 882)
        Me.Controls.Add(Me.未核准_dgv)
        Me.已核准_dgv.Name = "已核准_dgv"
        Me.已核准_dgv.Size = New System.Drawing.Size(560, 220)
        Me.已核准_dgv.Location = New System.Drawing.Point(12, 1108)
        Me.Controls.Add(Me.已核准_dgv)
        Me.作廢清單_dgv.Name = "作廢清單_dgv"
        Me.作廢清單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.作廢清單_dgv.Location = New System.Drawing.Point(580, 1108)
        Me.Controls.Add(Me.作廢清單_dgv)
        Me.已作廢_lb.Name = "已作廢_lb"
        Me.已作廢_lb.Text = "已作廢"
        Me.已作廢_lb.AutoSize = True
        Me.已作廢_lb.Location = New System.Drawing.Point(1148, 1108)
        Me.Controls.Add(Me.已作廢_lb)
        Me.詳細資料2_ch.Name = "詳細資料2_ch"
        Me.詳細資料2_ch.Text = "詳細資料2"
        Me.詳細資料2_ch.AutoSize = True
        Me.詳細資料2_ch.Location = New System.Drawing.Point(12, 1334)
        Me.Controls.Add(Me.詳細資料2_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "請購單核准"
        Me.Text = "請購單核准"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
