Partial Class 機台零件BOM表
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.DataGridView8 = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.DataGridView9 = New System.Windows.Forms.DataGridView()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(120, 23)
        Me.TextBox7.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.TextBox7)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView8.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.DataGridView8)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(708, 12)
        Me.Controls.Add(Me.Label12)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView7.Location = New System.Drawing.Point(12, 238)
        Me.Controls.Add(Me.DataGridView7)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(580, 238)
        Me.Controls.Add(Me.Label11)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(710, 238)
        Me.Controls.Add(Me.CheckBox3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(868, 238)
        Me.Controls.Add(Me.CheckBox2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(1026, 238)
        Me.Controls.Add(Me.CheckBox1)
        Me.Button15.Name = "Button15"
        Me.Button15.Text = "Button15"
        Me.Button15.Size = New System.Drawing.Size(110, 28)
        Me.Button15.Location = New System.Drawing.Point(1184, 238)
        Me.Controls.Add(Me.Button15)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView6.Location = New System.Drawing.Point(12, 464)
        Me.Controls.Add(Me.DataGridView6)
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "Button14"
        Me.Button14.Size = New System.Drawing.Size(110, 28)
        Me.Button14.Location = New System.Drawing.Point(580, 464)
        Me.Controls.Add(Me.Button14)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(120, 23)
        Me.TextBox9.Location = New System.Drawing.Point(698, 464)
        Me.Controls.Add(Me.TextBox9)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(826, 464)
        Me.Controls.Add(Me.Label8)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(942, 464)
        Me.Controls.Add(Me.Label3)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1058, 464)
        Me.Controls.Add(Me.Label2)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView5.Location = New System.Drawing.Point(12, 690)
        Me.Controls.Add(Me.DataGridView5)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView4.Location = New System.Drawing.Point(580, 690)
        Me.Controls.Add(Me.DataGridView4)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView3.Location = New System.Drawing.Point(12, 916)
        Me.Controls.Add(Me.DataGridView3)
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "Button13"
        Me.Button13.Size = New System.Drawing.Size(110, 28)
        Me.Button13.Location = New System.Drawing.Point(580, 916)
        Me.Controls.Add(Me.Button13)
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "Button12"
        Me.Button12.Size = New System.Drawing.Size(110, 28)
        Me.Button12.Location = New System.Drawing.Point(698, 916)
        Me.Controls.Add(Me.Button12)
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 28)
        Me.Button11.Location = New System.Drawing.Point(816, 916)
        Me.Controls.Add(Me.Button11)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 28)
        Me.Button10.Location = New System.Drawing.Point(934, 916)
        Me.Controls.Add(Me.Button10)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "Button9"
        Me.Button9.Size = New System.Drawing.Size(110, 28)
        Me.Button9.Location = New System.Drawing.Point(1052, 916)
        Me.Controls.Add(Me.Button9)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "Button8"
        Me.Button8.Size = New System.Drawing.Size(110, 28)
        Me.Button8.Location = New System.Drawing.Point(1170, 916)
        Me.Controls.Add(Me.Button8)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 1142)
        Me.Controls.Add(Me.Label9)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(120, 23)
        Me.TextBox6.Location = New System.Drawing.Point(128, 1142)
        Me.Controls.Add(Me.TextBox6)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(256, 1142)
        Me.Controls.Add(Me.Label10)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox2.Location = New System.Drawing.Point(386, 1142)
        Me.Controls.Add(Me.ComboBox2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(120, 23)
        Me.TextBox5.Location = New System.Drawing.Point(534, 1142)
        Me.Controls.Add(Me.TextBox5)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(662, 1142)
        Me.Controls.Add(Me.Label7)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Button7"
        Me.Button7.Size = New System.Drawing.Size(110, 28)
        Me.Button7.Location = New System.Drawing.Point(778, 1142)
        Me.Controls.Add(Me.Button7)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 28)
        Me.Button6.Location = New System.Drawing.Point(896, 1142)
        Me.Controls.Add(Me.Button6)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 28)
        Me.Button5.Location = New System.Drawing.Point(1014, 1142)
        Me.Controls.Add(Me.Button5)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 28)
        Me.Button4.Location = New System.Drawing.Point(1132, 1142)
        Me.Controls.Add(Me.Button4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(120, 23)
        Me.TextBox4.Location = New System.Drawing.Point(12, 1176)
        Me.Controls.Add(Me.TextBox4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 23)
        Me.TextBox3.Location = New System.Drawing.Point(140, 1176)
        Me.Controls.Add(Me.TextBox3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 23)
        Me.TextBox1.Location = New System.Drawing.Point(268, 1176)
        Me.Controls.Add(Me.TextBox1)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 28)
        Me.Button3.Location = New System.Drawing.Point(396, 1176)
        Me.Controls.Add(Me.Button3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(120, 23)
        Me.TextBox2.Location = New System.Drawing.Point(514, 1176)
        Me.Controls.Add(Me.TextBox2)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(642, 1176)
        Me.Controls.Add(Me.Label6)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox1.Location = New System.Drawing.Point(758, 1176)
        Me.Controls.Add(Me.ComboBox1)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(906, 1176)
        Me.Controls.Add(Me.Label1)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox4.Location = New System.Drawing.Point(1022, 1176)
        Me.Controls.Add(Me.ComboBox4)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1170, 1176)
        Me.Controls.Add(Me.Label5)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox3.Location = New System.Drawing.Point(12, 1210)
        Me.Controls.Add(Me.ComboBox3)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(160, 1210)
        Me.Controls.Add(Me.Label4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView1.Location = New System.Drawing.Point(276, 1210)
        Me.Controls.Add(Me.DataGridView1)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.Location = New System.Drawing.Point(844, 1210)
        Me.Controls.Add(Me.Button2)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView2.Location = New System.Drawing.Point(12, 1436)
        Me.Controls.Add(Me.DataGridView2)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.Location = New System.Drawing.Point(580, 1436)
        Me.Controls.Add(Me.Button1)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(698, 1436)
        Me.Controls.Add(Me.CheckBox4)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView9.Location = New System.Drawing.Point(12, 1662)
        Me.Controls.Add(Me.DataGridView9)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(580, 1662)
        Me.Controls.Add(Me.Label13)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(120, 23)
        Me.TextBox8.Location = New System.Drawing.Point(710, 1662)
        Me.Controls.Add(Me.TextBox8)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "機台零件BOM表"
        Me.Text = "機台零件BOM表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
