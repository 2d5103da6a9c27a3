Partial Class 財務_收支單一覽表
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.彙總_dgv = New System.Windows.Forms.DataGridView()
        Me.現1_tb = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.結束日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.開始日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.合1_tb = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.出1_tb = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.零1_tb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.支1_tb = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.重新讀取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.中間日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.下個月_bt = New System.Windows.Forms.Button()
        Me.上個月_bt = New System.Windows.Forms.Button()
        Me.一般月_ch = New System.Windows.Forms.CheckBox()
        Me.會計月_ch = New System.Windows.Forms.CheckBox()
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
        Me.全部_ch = New System.Windows.Forms.CheckBox()
        Me.含稅_ch = New System.Windows.Forms.CheckBox()
        Me.非稅_ch = New System.Windows.Forms.CheckBox()
        Me.印尼匯率_tb = New System.Windows.Forms.TextBox()
        Me.美金匯率_tb = New System.Windows.Forms.TextBox()
        Me.人民幣匯率_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.Label10)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.Location = New System.Drawing.Point(142, 12)
        Me.Controls.Add(Me.Button2)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 12)
        Me.Controls.Add(Me.Label7)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(130, 23)
        Me.DateTimePicker1.Location = New System.Drawing.Point(376, 12)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(514, 12)
        Me.Controls.Add(Me.Label5)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(120, 23)
        Me.TextBox4.Location = New System.Drawing.Point(630, 12)
        Me.Controls.Add(Me.TextBox4)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(560, 220)
        Me.明細_dgv.Location = New System.Drawing.Point(12, 46)
        Me.Controls.Add(Me.明細_dgv)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(580, 46)
        Me.Controls.Add(Me.Label3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 23)
        Me.TextBox3.Location = New System.Drawing.Point(696, 46)
        Me.Controls.Add(Me.TextBox3)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(824, 46)
        Me.Controls.Add(Me.Label1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 23)
        Me.TextBox1.Location = New System.Drawing.Point(940, 46)
        Me.Controls.Add(Me.TextBox1)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView4.Location = New System.Drawing.Point(12, 272)
        Me.Controls.Add(Me.DataGridView4)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(130, 23)
        Me.DateTimePicker2.Location = New System.Drawing.Point(580, 272)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(718, 272)
        Me.Controls.Add(Me.Label8)
        Me.彙總_dgv.Name = "彙總_dgv"
        Me.彙總_dgv.Size = New System.Drawing.Size(560, 220)
        Me.彙總_dgv.Location = New System.Drawing.Point(12, 498)
        Me.Controls.Add(Me.彙總_dgv)
        Me.現1_tb.Name = "現1_tb"
        Me.現1_tb.Size = New System.Drawing.Size(120, 23)
        Me.現1_tb.Location = New System.Drawing.Point(580, 498)
        Me.Controls.Add(Me.現1_tb)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.Location = New System.Drawing.Point(708, 498)
        Me.Controls.Add(Me.Button1)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 28)
        Me.Button3.Location = New System.Drawing.Point(826, 498)
        Me.Controls.Add(Me.Button3)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(944, 498)
        Me.Controls.Add(Me.Label4)
        Me.結束日期_dtp.Name = "結束日期_dtp"
        Me.結束日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.結束日期_dtp.Location = New System.Drawing.Point(1060, 498)
        Me.Controls.Add(Me.結束日期_dtp)
        Me.開始日期_dtp.Name = "開始日期_dtp"
        Me.開始日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.開始日期_dtp.Location = New System.Drawing.Point(12, 724)
        Me.Controls.Add(Me.開始日期_dtp)
        Me.合1_tb.Name = "合1_tb"
        Me.合1_tb.Size = New System.Drawing.Size(120, 23)
        Me.合1_tb.Location = New System.Drawing.Point(150, 724)
        Me.Controls.Add(Me.合1_tb)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(278, 724)
        Me.Controls.Add(Me.Label9)
        Me.出1_tb.Name = "出1_tb"
        Me.出1_tb.Size = New System.Drawing.Size(120, 23)
        Me.出1_tb.Location = New System.Drawing.Point(394, 724)
        Me.Controls.Add(Me.出1_tb)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(522, 724)
        Me.Controls.Add(Me.Label11)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(652, 724)
        Me.Controls.Add(Me.Label14)
        Me.零1_tb.Name = "零1_tb"
        Me.零1_tb.Size = New System.Drawing.Size(120, 23)
        Me.零1_tb.Location = New System.Drawing.Point(782, 724)
        Me.Controls.Add(Me.零1_tb)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(910, 724)
        Me.Controls.Add(Me.Label15)
        Me.支1_tb.Name = "支1_tb"
        Me.支1_tb.Size = New System.Drawing.Size(120, 23)
        Me.支1_tb.Location = New System.Drawing.Point(1040, 724)
        Me.Controls.Add(Me.支1_tb)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 753)
        Me.Controls.Add(Me.RadioButton1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(212, 753)
        Me.Controls.Add(Me.RadioButton2)
        Me.重新讀取ToolStripMenuItem.Name = "重新讀取ToolStripMenuItem"
        Me.重新讀取ToolStripMenuItem.Text = "重新讀取ToolStripMenuItem"
        Me.ContextMenuStrip1.Items.Add(Me.重新讀取ToolStripMenuItem)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 23)
        Me.TextBox14.Location = New System.Drawing.Point(412, 753)
        Me.Controls.Add(Me.TextBox14)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 23)
        Me.TextBox13.Location = New System.Drawing.Point(540, 753)
        Me.Controls.Add(Me.TextBox13)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(668, 753)
        Me.Controls.Add(Me.Label20)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(798, 753)
        Me.Controls.Add(Me.Label19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 120)
        Me.PictureBox1.Location = New System.Drawing.Point(928, 753)
        Me.Controls.Add(Me.PictureBox1)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1096, 753)
        Me.Controls.Add(Me.Label2)
        Me.零2_tb.Name = "零2_tb"
        Me.零2_tb.Size = New System.Drawing.Size(120, 23)
        Me.零2_tb.Location = New System.Drawing.Point(12, 879)
        Me.Controls.Add(Me.零2_tb)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(140, 879)
        Me.Controls.Add(Me.Label12)
        Me.支2_tb.Name = "支2_tb"
        Me.支2_tb.Size = New System.Drawing.Size(120, 23)
        Me.支2_tb.Location = New System.Drawing.Point(270, 879)
        Me.Controls.Add(Me.支2_tb)
        Me.合2_tb.Name = "合2_tb"
        Me.合2_tb.Size = New System.Drawing.Size(120, 23)
        Me.合2_tb.Location = New System.Drawing.Point(398, 879)
        Me.Controls.Add(Me.合2_tb)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(526, 879)
        Me.Controls.Add(Me.Label13)
        Me.出2_tb.Name = "出2_tb"
        Me.出2_tb.Size = New System.Drawing.Size(120, 23)
        Me.出2_tb.Location = New System.Drawing.Point(656, 879)
        Me.Controls.Add(Me.出2_tb)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(784, 879)
        Me.Controls.Add(Me.Label16)
        Me.現2_tb.Name = "現2_tb"
        Me.現2_tb.Size = New System.Drawing.Size(120, 23)
        Me.現2_tb.Location = New System.Drawing.Point(914, 879)
        Me.Controls.Add(Me.現2_tb)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1042, 879)
        Me.Controls.Add(Me.Label17)
        Me.中間日期_dtp.Name = "中間日期_dtp"
        Me.中間日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.中間日期_dtp.Location = New System.Drawing.Point(12, 908)
        Me.Controls.Add(Me.中間日期_dtp)
        Me.下個月_bt.Name = "下個月_bt"
        Me.下個月_bt.Text = "下個月"
        Me.下個月_bt.Size = New System.Drawing.Size(110, 28)
        Me.下個月_bt.Location = New System.Drawing.Point(150, 908)
        Me.Controls.Add(Me.下個月_bt)
        Me.上個月_bt.Name = "上個月_bt"
        Me.上個月_bt.Text = "上個月"
        Me.上個月_bt.Size = New System.Drawing.Size(110, 28)
        Me.上個月_bt.Location = New System.Drawing.Point(268, 908)
        Me.Controls.Add(Me.上個月_bt)
        Me.一般月_ch.Name = "一般月_ch"
        Me.一般月_ch.Text = "一般月"
        Me.一般月_ch.AutoSize = True
        Me.一般月_ch.Location = New System.Drawing.Point(386, 908)
        Me.Controls.Add(Me.一般月_ch)
        Me.會計月_ch.Name = "會計月_ch"
        Me.會計月_ch.Text = "會計月"
        Me.會計月_ch.AutoSize = True
        Me.會計月_ch.Location = New System.Drawing.Point(460, 908)
        Me.Controls.Add(Me.會計月_ch)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(534, 908)
        Me.Controls.Add(Me.Label18)
        Me.零3_tb.Name = "零3_tb"
        Me.零3_tb.Size = New System.Drawing.Size(120, 23)
        Me.零3_tb.Location = New System.Drawing.Point(664, 908)
        Me.Controls.Add(Me.零3_tb)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(792, 908)
        Me.Controls.Add(Me.Label21)
        Me.支3_tb.Name = "支3_tb"
        Me.支3_tb.Size = New System.Drawing.Size(120, 23)
        Me.支3_tb.Location = New System.Drawing.Point(922, 908)
        Me.Controls.Add(Me.支3_tb)
        Me.合3_tb.Name = "合3_tb"
        Me.合3_tb.Size = New System.Drawing.Size(120, 23)
        Me.合3_tb.Location = New System.Drawing.Point(1050, 908)
        Me.Controls.Add(Me.合3_tb)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(1178, 908)
        Me.Controls.Add(Me.Label22)
        Me.出3_tb.Name = "出3_tb"
        Me.出3_tb.Size = New System.Drawing.Size(120, 23)
        Me.出3_tb.Location = New System.Drawing.Point(12, 942)
        Me.Controls.Add(Me.出3_tb)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(140, 942)
        Me.Controls.Add(Me.Label23)
        Me.現3_tb.Name = "現3_tb"
        Me.現3_tb.Size = New System.Drawing.Size(120, 23)
        Me.現3_tb.Location = New System.Drawing.Point(270, 942)
        Me.Controls.Add(Me.現3_tb)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(398, 942)
        Me.Controls.Add(Me.Label24)
        Me.全部_ch.Name = "全部_ch"
        Me.全部_ch.Text = "全部"
        Me.全部_ch.AutoSize = True
        Me.全部_ch.Location = New System.Drawing.Point(528, 942)
        Me.Controls.Add(Me.全部_ch)
        Me.含稅_ch.Name = "含稅_ch"
        Me.含稅_ch.Text = "含稅"
        Me.含稅_ch.AutoSize = True
        Me.含稅_ch.Location = New System.Drawing.Point(596, 942)
        Me.Controls.Add(Me.含稅_ch)
        Me.非稅_ch.Name = "非稅_ch"
        Me.非稅_ch.Text = "非稅"
        Me.非稅_ch.AutoSize = True
        Me.非稅_ch.Location = New System.Drawing.Point(664, 942)
        Me.Controls.Add(Me.非稅_ch)
        Me.印尼匯率_tb.Name = "印尼匯率_tb"
        Me.印尼匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.印尼匯率_tb.Location = New System.Drawing.Point(732, 942)
        Me.Controls.Add(Me.印尼匯率_tb)
        Me.美金匯率_tb.Name = "美金匯率_tb"
        Me.美金匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.美金匯率_tb.Location = New System.Drawing.Point(860, 942)
        Me.Controls.Add(Me.美金匯率_tb)
        Me.人民幣匯率_tb.Name = "人民幣匯率_tb"
        Me.人民幣匯率_tb.Size = New System.Drawing.Size(120, 23)
        Me.人民幣匯率_tb.Location = New System.Drawing.Point(988, 942)
        Me.Controls.Add(Me.人民幣匯率_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "財務_收支單一覽表"
        Me.Text = "財務_收支單一覽表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
