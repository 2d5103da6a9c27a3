Partial Class 財務_收支單一覽表_LANTAVIA
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.零4_tb = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.支4_tb = New System.Windows.Forms.TextBox()
        Me.合4_tb = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.出4_tb = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.現4_tb = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.印尼匯率_tb = New System.Windows.Forms.TextBox()
        Me.美金匯率_tb = New System.Windows.Forms.TextBox()
        Me.人民幣匯率_tb = New System.Windows.Forms.TextBox()
        Me.非稅_ch = New System.Windows.Forms.CheckBox()
        Me.含稅_ch = New System.Windows.Forms.CheckBox()
        Me.全部_ch = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.零3_tb = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.支3_tb = New System.Windows.Forms.TextBox()
        Me.合3_tb = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.出3_tb = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.現3_tb = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.下個月_bt = New System.Windows.Forms.Button()
        Me.上個月_bt = New System.Windows.Forms.Button()
        Me.中間日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.零2_tb = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.支2_tb = New System.Windows.Forms.TextBox()
        Me.合2_tb = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.出2_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.現2_tb = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.明細_rb = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.零1_tb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.支1_tb = New System.Windows.Forms.TextBox()
        Me.合1_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.出1_tb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.當月_tb = New System.Windows.Forms.Button()
        Me.當日_tb = New System.Windows.Forms.Button()
        Me.結束日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.開始日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.現1_tb = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.審核日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.審核人_tb = New System.Windows.Forms.TextBox()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.收支單號_tb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.一般月_ch = New System.Windows.Forms.CheckBox()
        Me.會計月_ch = New System.Windows.Forms.CheckBox()
        Me.彙總_rb = New System.Windows.Forms.RadioButton()
        Me.收支單_dgv = New System.Windows.Forms.DataGridView()
        Me.彙總_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新讀取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.Label6)
        Me.零4_tb.Name = "零4_tb"
        Me.零4_tb.Size = New System.Drawing.Size(120, 23)
        Me.零4_tb.Location = New System.Drawing.Point(128, 12)
        Me.Controls.Add(Me.零4_tb)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(256, 12)
        Me.Controls.Add(Me.Label25)
        Me.支4_tb.Name = "支4_tb"
        Me.支4_tb.Size = New System.Drawing.Size(120, 23)
        Me.支4_tb.Location = New System.Drawing.Point(386, 12)
        Me.Controls.Add(Me.支4_tb)
        Me.合4_tb.Name = "合4_tb"
        Me.合4_tb.Size = New System.Drawing.Size(120, 23)
        Me.合4_tb.Location = New System.Drawing.Point(514, 12)
        Me.Controls.Add(Me.合4_tb)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Label26"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(642, 12)
        Me.Controls.Add(Me.Label26)
        Me.出4_tb.Name = "出4_tb"
        Me.出4_tb.Size = New System.Drawing.Size(120, 23)
        Me.出4_tb.Location = New System.Drawing.Point(772, 12)
        Me.Controls.Add(Me.出4_tb)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(900, 12)
        Me.Controls.Add(Me.Label27)
        Me.現4_tb.Name = "現4_tb"
        Me.現4_tb.Size = New System.Drawing.Size(120, 23)
        Me.現4_tb.Location = New System.Drawing.Point(1030, 12)
        Me.Controls.Add(Me.現4_tb)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Label28"
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1158, 12)
        Me.Controls.Add(Me.Label28)
        Me.印尼匯率_tb.Name = "印尼匯率_tb"
        Me.印尼匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.印尼匯率_tb.Location = New System.Drawing.Point(12, 41)
        Me.Controls.Add(Me.印尼匯率_tb)
        Me.美金匯率_tb.Name = "美金匯率_tb"
        Me.美金匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.美金匯率_tb.Location = New System.Drawing.Point(140, 41)
        Me.Controls.Add(Me.美金匯率_tb)
        Me.人民幣匯率_tb.Name = "人民幣匯率_tb"
        Me.人民幣匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.人民幣匯率_tb.Location = New System.Drawing.Point(268, 41)
        Me.Controls.Add(Me.人民幣匯率_tb)
        Me.非稅_ch.Name = "非稅_ch"
        Me.非稅_ch.Text = "非稅"
        Me.非稅_ch.AutoSize = True
        Me.非稅_ch.Location = New System.Drawing.Point(396, 41)
        Me.Controls.Add(Me.非稅_ch)
        Me.含稅_ch.Name = "含稅_ch"
        Me.含稅_ch.Text = "含稅"
        Me.含稅_ch.AutoSize = True
        Me.含稅_ch.Location = New System.Drawing.Point(464, 41)
        Me.Controls.Add(Me.含稅_ch)
        Me.全部_ch.Name = "全部_ch"
        Me.全部_ch.Text = "全部"
        Me.全部_ch.AutoSize = True
        Me.全部_ch.Location = New System.Drawing.Point(532, 41)
        Me.Controls.Add(Me.全部_ch)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(600, 41)
        Me.Controls.Add(Me.Label18)
        Me.零3_tb.Name = "零3_tb"
        Me.零3_tb.Size = New System.Drawing.Size(120, 23)
        Me.零3_tb.Location = New System.Drawing.Point(730, 41)
        Me.Controls.Add(Me.零3_tb)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(858, 41)
        Me.Controls.Add(Me.Label21)
        Me.支3_tb.Name = "支3_tb"
        Me.支3_tb.Size = New System.Drawing.Size(120, 23)
        Me.支3_tb.Location = New System.Drawing.Point(988, 41)
        Me.Controls.Add(Me.支3_tb)
        Me.合3_tb.Name = "合3_tb"
        Me.合3_tb.Size = New System.Drawing.Size(120, 23)
        Me.合3_tb.Location = New System.Drawing.Point(1116, 41)
        Me.Controls.Add(Me.合3_tb)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 70)
        Me.Controls.Add(Me.Label22)
        Me.出3_tb.Name = "出3_tb"
        Me.出3_tb.Size = New System.Drawing.Size(120, 23)
        Me.出3_tb.Location = New System.Drawing.Point(142, 70)
        Me.Controls.Add(Me.出3_tb)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(270, 70)
        Me.Controls.Add(Me.Label23)
        Me.現3_tb.Name = "現3_tb"
        Me.現3_tb.Size = New System.Drawing.Size(120, 23)
        Me.現3_tb.Location = New System.Drawing.Point(400, 70)
        Me.Controls.Add(Me.現3_tb)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(528, 70)
        Me.Controls.Add(Me.Label24)
        Me.下個月_bt.Name = "下個月_bt"
        Me.下個月_bt.Text = "下個月"
        Me.下個月_bt.Size = New System.Drawing.Size(110, 28)
        Me.下個月_bt.Location = New System.Drawing.Point(658, 70)
        Me.Controls.Add(Me.下個月_bt)
        Me.上個月_bt.Name = "上個月_bt"
        Me.上個月_bt.Text = "上個月"
        Me.上個月_bt.Size = New System.Drawing.Size(110, 28)
        Me.上個月_bt.Location = New System.Drawing.Point(776, 70)
        Me.Controls.Add(Me.上個月_bt)
        Me.中間日期_dtp.Name = "中間日期_dtp"
        Me.中間日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.中間日期_dtp.Location = New System.Drawing.Point(894, 70)
        Me.Controls.Add(Me.中間日期_dtp)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1032, 70)
        Me.Controls.Add(Me.Label2)
        Me.零2_tb.Name = "零2_tb"
        Me.零2_tb.Size = New System.Drawing.Size(120, 23)
        Me.零2_tb.Location = New System.Drawing.Point(1148, 70)
        Me.Controls.Add(Me.零2_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 104)
        Me.Controls.Add(Me.Label12)
        Me.支2_tb.Name = "支2_tb"
        Me.支2_tb.Size = New System.Drawing.Size(120, 23)
        Me.支2_tb.Location = New System.Drawing.Point(142, 104)
        Me.Controls.Add(Me.支2_tb)
        Me.合2_tb.Name = "合2_tb"
        Me.合2_tb.Size = New System.Drawing.Size(120, 23)
        Me.合2_tb.Location = New System.Drawing.Point(270, 104)
        Me.Controls.Add(Me.合2_tb)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(398, 104)
        Me.Controls.Add(Me.Label13)
        Me.出2_tb.Name = "出2_tb"
        Me.出2_tb.Size = New System.Drawing.Size(120, 23)
        Me.出2_tb.Location = New System.Drawing.Point(528, 104)
        Me.Controls.Add(Me.出2_tb)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(656, 104)
        Me.Controls.Add(Me.Label16)
        Me.現2_tb.Name = "現2_tb"
        Me.現2_tb.Size = New System.Drawing.Size(120, 23)
        Me.現2_tb.Location = New System.Drawing.Point(786, 104)
        Me.Controls.Add(Me.現2_tb)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(914, 104)
        Me.Controls.Add(Me.Label17)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 23)
        Me.TextBox14.Location = New System.Drawing.Point(1044, 104)
        Me.Controls.Add(Me.TextBox14)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 23)
        Me.TextBox13.Location = New System.Drawing.Point(1172, 104)
        Me.Controls.Add(Me.TextBox13)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 133)
        Me.Controls.Add(Me.Label20)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(142, 133)
        Me.Controls.Add(Me.Label19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 120)
        Me.PictureBox1.Location = New System.Drawing.Point(272, 133)
        Me.Controls.Add(Me.PictureBox1)
        Me.明細_rb.Name = "明細_rb"
        Me.明細_rb.Text = "明細"
        Me.明細_rb.AutoSize = True
        Me.明細_rb.Location = New System.Drawing.Point(440, 133)
        Me.Controls.Add(Me.明細_rb)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(508, 133)
        Me.Controls.Add(Me.Label14)
        Me.零1_tb.Name = "零1_tb"
        Me.零1_tb.Size = New System.Drawing.Size(120, 23)
        Me.零1_tb.Location = New System.Drawing.Point(638, 133)
        Me.Controls.Add(Me.零1_tb)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(766, 133)
        Me.Controls.Add(Me.Label15)
        Me.支1_tb.Name = "支1_tb"
        Me.支1_tb.Size = New System.Drawing.Size(120, 23)
        Me.支1_tb.Location = New System.Drawing.Point(896, 133)
        Me.Controls.Add(Me.支1_tb)
        Me.合1_tb.Name = "合1_tb"
        Me.合1_tb.Size = New System.Drawing.Size(120, 23)
        Me.合1_tb.Location = New System.Drawing.Point(1024, 133)
        Me.Controls.Add(Me.合1_tb)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1152, 133)
        Me.Controls.Add(Me.Label9)
        Me.出1_tb.Name = "出1_tb"
        Me.出1_tb.Size = New System.Drawing.Size(120, 23)
        Me.出1_tb.Location = New System.Drawing.Point(12, 259)
        Me.Controls.Add(Me.出1_tb)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(140, 259)
        Me.Controls.Add(Me.Label11)
        Me.當月_tb.Name = "當月_tb"
        Me.當月_tb.Text = "當月"
        Me.當月_tb.Size = New System.Drawing.Size(110, 28)
        Me.當月_tb.Location = New System.Drawing.Point(270, 259)
        Me.Controls.Add(Me.當月_tb)
        Me.當日_tb.Name = "當日_tb"
        Me.當日_tb.Text = "當日"
        Me.當日_tb.Size = New System.Drawing.Size(110, 28)
        Me.當日_tb.Location = New System.Drawing.Point(388, 259)
        Me.Controls.Add(Me.當日_tb)
        Me.結束日期_dtp.Name = "結束日期_dtp"
        Me.結束日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.結束日期_dtp.Location = New System.Drawing.Point(506, 259)
        Me.Controls.Add(Me.結束日期_dtp)
        Me.開始日期_dtp.Name = "開始日期_dtp"
        Me.開始日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.開始日期_dtp.Location = New System.Drawing.Point(644, 259)
        Me.Controls.Add(Me.開始日期_dtp)
        Me.現1_tb.Name = "現1_tb"
        Me.現1_tb.Size = New System.Drawing.Size(120, 23)
        Me.現1_tb.Location = New System.Drawing.Point(782, 259)
        Me.Controls.Add(Me.現1_tb)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(910, 259)
        Me.Controls.Add(Me.Label10)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Text = "列印"
        Me.列印_bt.Size = New System.Drawing.Size(110, 28)
        Me.列印_bt.Location = New System.Drawing.Point(1040, 259)
        Me.Controls.Add(Me.列印_bt)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1158, 259)
        Me.Controls.Add(Me.Label8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 293)
        Me.Controls.Add(Me.Label7)
        Me.審核日期_dtp.Name = "審核日期_dtp"
        Me.審核日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.審核日期_dtp.Location = New System.Drawing.Point(128, 293)
        Me.Controls.Add(Me.審核日期_dtp)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.申請日期_dtp.Location = New System.Drawing.Point(266, 293)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(404, 293)
        Me.Controls.Add(Me.Label5)
        Me.審核人_tb.Name = "審核人_tb"
        Me.審核人_tb.Size = New System.Drawing.Size(120, 23)
        Me.審核人_tb.Location = New System.Drawing.Point(520, 293)
        Me.Controls.Add(Me.審核人_tb)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(120, 23)
        Me.申請人_tb.Location = New System.Drawing.Point(648, 293)
        Me.Controls.Add(Me.申請人_tb)
        Me.收支單號_tb.Name = "收支單號_tb"
        Me.收支單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.收支單號_tb.Location = New System.Drawing.Point(776, 293)
        Me.Controls.Add(Me.收支單號_tb)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(904, 293)
        Me.Controls.Add(Me.Label1)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1020, 293)
        Me.Controls.Add(Me.Label3)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1136, 293)
        Me.Controls.Add(Me.Label4)
        Me.一般月_ch.Name = "一般月_ch"
        Me.一般月_ch.Text = "一般月"
        Me.一般月_ch.AutoSize = True
        Me.一般月_ch.Location = New System.Drawing.Point(12, 322)
        Me.Controls.Add(Me.一般月_ch)
        Me.會計月_ch.Name = "會計月_ch"
        Me.會計月_ch.Text = "會計月"
        Me.會計月_ch.AutoSize = True
        Me.會計月_ch.Location = New System.Drawing.Point(86, 322)
        Me.Controls.Add(Me.會計月_ch)
        Me.彙總_rb.Name = "彙總_rb"
        Me.彙總_rb.Text = "彙總"
        Me.彙總_rb.AutoSize = True
        Me.彙總_rb.Location = New System.Drawing.Point(160, 322)
        Me.Controls.Add(Me.彙總_rb)
        Me.收支單_dgv.Name = "收支單_dgv"
        Me.收支單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.收支單_dgv.Location = New System.Drawing.Point(228, 322)
        Me.Controls.Add(Me.收支單_dgv)
        Me.彙總_dgv.Name = "彙總_dgv"
        Me.彙總_dgv.Size = New System.Drawing.Size(560, 220)
        Me.彙總_dgv.Location = New System.Drawing.Point(12, 548)
        Me.Controls.Add(Me.彙總_dgv)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(560, 220)
        Me.明細_dgv.Location = New System.Drawing.Point(580, 548)
        Me.Controls.Add(Me.明細_dgv)
        Me.重新讀取ToolStripMenuItem.Name = "重新讀取ToolStripMenuItem"
        Me.重新讀取ToolStripMenuItem.Text = "重新讀取ToolStripMenuItem"
        Me.ContextMenuStrip1.Items.Add(Me.重新讀取ToolStripMenuItem)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.Panel1.Location = New System.Drawing.Point(12, 774)
        Me.Controls.Add(Me.Panel1)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 854)
        Me.Name = "財務_收支單一覽表_LANTAVIA"
        Me.Text = "財務_收支單一覽表_LANTAVIA"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
