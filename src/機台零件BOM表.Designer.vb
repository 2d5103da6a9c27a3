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
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "1.選擇機構科目"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label2)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "機構科目"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(128, 6)
        Me.Label4.Size = New System.Drawing.Size(62, 22)
        Me.Controls.Add(Me.Label4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Location = New System.Drawing.Point(194, 6)
        Me.ComboBox3.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.ComboBox3)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "2.選擇機構類型"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(358, 6)
        Me.Label3.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label3)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "機構類型"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(480, 6)
        Me.Label5.Size = New System.Drawing.Size(62, 22)
        Me.Controls.Add(Me.Label5)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Location = New System.Drawing.Point(546, 6)
        Me.ComboBox4.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.ComboBox4)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "3.選擇機構代碼"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(710, 6)
        Me.Label8.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label8)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "機構碼"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(832, 6)
        Me.Label1.Size = New System.Drawing.Size(48, 22)
        Me.Controls.Add(Me.Label1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Location = New System.Drawing.Point(884, 6)
        Me.ComboBox1.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.ComboBox1)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "機台名稱"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(1048, 6)
        Me.Label6.Size = New System.Drawing.Size(62, 22)
        Me.Controls.Add(Me.Label6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Location = New System.Drawing.Point(1114, 6)
        Me.TextBox2.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox2)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "型號、備註"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(1278, 6)
        Me.Label7.Size = New System.Drawing.Size(76, 22)
        Me.Controls.Add(Me.Label7)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Location = New System.Drawing.Point(1358, 6)
        Me.TextBox5.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox5)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "幣別"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(1522, 6)
        Me.Label10.Size = New System.Drawing.Size(40, 22)
        Me.Controls.Add(Me.Label10)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Location = New System.Drawing.Point(6, 33)
        Me.ComboBox2.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.ComboBox2)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "機台成本"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(170, 33)
        Me.Label9.Size = New System.Drawing.Size(62, 22)
        Me.Controls.Add(Me.Label9)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Location = New System.Drawing.Point(236, 33)
        Me.TextBox6.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox6)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Location = New System.Drawing.Point(400, 33)
        Me.TextBox9.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox9)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "新建機台BOM表"
        Me.Button3.Location = New System.Drawing.Point(564, 33)
        Me.Button3.Size = New System.Drawing.Size(128, 28)
        Me.Controls.Add(Me.Button3)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "確定新增"
        Me.Button7.Location = New System.Drawing.Point(696, 33)
        Me.Button7.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button7)
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "取消新增"
        Me.Button12.Location = New System.Drawing.Point(790, 33)
        Me.Button12.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button12)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "修改機台BOM表"
        Me.Button8.Location = New System.Drawing.Point(884, 33)
        Me.Button8.Size = New System.Drawing.Size(128, 28)
        Me.Controls.Add(Me.Button8)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "確定修改"
        Me.Button9.Location = New System.Drawing.Point(1016, 33)
        Me.Button9.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button9)
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "取消修改"
        Me.Button13.Location = New System.Drawing.Point(1110, 33)
        Me.Button13.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button13)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "刪除機台BOM表"
        Me.Button10.Location = New System.Drawing.Point(1204, 33)
        Me.Button10.Size = New System.Drawing.Size(128, 28)
        Me.Controls.Add(Me.Button10)
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "確定刪除"
        Me.Button11.Location = New System.Drawing.Point(1336, 33)
        Me.Button11.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button11)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "列印"
        Me.Button6.Location = New System.Drawing.Point(1430, 33)
        Me.Button6.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button6)
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "開啟機台成本頁面"
        Me.Button14.Location = New System.Drawing.Point(6, 65)
        Me.Button14.Size = New System.Drawing.Size(128, 28)
        Me.Controls.Add(Me.Button14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "零件庫資料"
        Me.CheckBox1.Location = New System.Drawing.Point(138, 65)
        Me.CheckBox1.Size = New System.Drawing.Size(94, 24)
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "零組件庫資料"
        Me.CheckBox2.Location = New System.Drawing.Point(236, 65)
        Me.CheckBox2.Size = New System.Drawing.Size(108, 24)
        Me.Controls.Add(Me.CheckBox2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "機構件庫資料"
        Me.CheckBox3.Location = New System.Drawing.Point(348, 65)
        Me.CheckBox3.Size = New System.Drawing.Size(108, 24)
        Me.Controls.Add(Me.CheckBox3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "機構組件庫資料"
        Me.CheckBox4.Location = New System.Drawing.Point(460, 65)
        Me.CheckBox4.Size = New System.Drawing.Size(122, 24)
        Me.Controls.Add(Me.CheckBox4)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "查詢"
        Me.Button1.Location = New System.Drawing.Point(586, 65)
        Me.Button1.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button1)
        Me.Button15.Name = "Button15"
        Me.Button15.Text = "查詢"
        Me.Button15.Location = New System.Drawing.Point(680, 65)
        Me.Button15.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(774, 65)
        Me.TextBox1.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox1)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Location = New System.Drawing.Point(938, 65)
        Me.TextBox4.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Location = New System.Drawing.Point(1102, 65)
        Me.TextBox3.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox3)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "新增"
        Me.Button2.Location = New System.Drawing.Point(1266, 65)
        Me.Button2.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button2)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "修改"
        Me.Button4.Location = New System.Drawing.Point(1360, 65)
        Me.Button4.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button4)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "刪除"
        Me.Button5.Location = New System.Drawing.Point(1454, 65)
        Me.Button5.Size = New System.Drawing.Size(90, 28)
        Me.Controls.Add(Me.Button5)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "子零件清單-PA"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(6, 97)
        Me.Label11.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label11)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Location = New System.Drawing.Point(128, 97)
        Me.TextBox7.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox7)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "子零件清單-PB"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(292, 97)
        Me.Label12.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label12)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Location = New System.Drawing.Point(414, 97)
        Me.TextBox8.Size = New System.Drawing.Size(160, 23)
        Me.Controls.Add(Me.TextBox8)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "子零件清單-PC"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(578, 97)
        Me.Label13.Size = New System.Drawing.Size(118, 22)
        Me.Controls.Add(Me.Label13)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Location = New System.Drawing.Point(6, 128)
        Me.DataGridView6.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView6)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Location = New System.Drawing.Point(398, 128)
        Me.DataGridView4.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView4)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Location = New System.Drawing.Point(790, 128)
        Me.DataGridView5.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView5)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Location = New System.Drawing.Point(1182, 128)
        Me.DataGridView2.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Location = New System.Drawing.Point(6, 400)
        Me.DataGridView1.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView1)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Location = New System.Drawing.Point(398, 400)
        Me.DataGridView3.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView3)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Location = New System.Drawing.Point(790, 400)
        Me.DataGridView7.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView7)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.Location = New System.Drawing.Point(1182, 400)
        Me.DataGridView8.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView8)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.Location = New System.Drawing.Point(6, 672)
        Me.DataGridView9.Size = New System.Drawing.Size(386, 266)
        Me.Controls.Add(Me.DataGridView9)
        Me.ComboBox2.Items.AddRange(New Object() {"NTD", "RMB"})
        Me.CheckBox1.Checked = True
        補影像欄(Me.DataGridView8, Me.DataGridView7, Me.DataGridView6, Me.DataGridView5, Me.DataGridView4, Me.DataGridView3, Me.DataGridView1, Me.DataGridView2, Me.DataGridView9)
        Me.ClientSize = New System.Drawing.Size(1580, 950)
        Me.KeyPreview = True
        Me.Name = "機台零件BOM表"
        Me.Text = "機台零件BOM表"
    End Sub
End Class
