Partial Class 卜卦2
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為設計工具所需的程序
    '可以使用設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label22.Size = New System.Drawing.Size(22, 19)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "    "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = False
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.Label21.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.Location = New System.Drawing.Point(722, 835)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 19)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "    "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"一", "- -", "O", "X"})
        Me.ComboBox3.Location = New System.Drawing.Point(674, 528)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox3.TabIndex = 28
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"一", "- -", "O", "X"})
        Me.ComboBox2.Location = New System.Drawing.Point(674, 688)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox2.TabIndex = 27
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"一", "- -", "O", "X"})
        Me.ComboBox1.Location = New System.Drawing.Point(675, 853)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(40, 25)
        Me.ComboBox1.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(641, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "青龍"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(640, 211)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "青龍"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(642, 373)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "青龍"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(642, 538)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "青龍"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(642, 698)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "青龍"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(643, 863)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "青龍"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox11.Location = New System.Drawing.Point(1296, 459)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(20, 20)
        Me.TextBox11.TabIndex = 19
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox10.Location = New System.Drawing.Point(1296, 412)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(20, 20)
        Me.TextBox10.TabIndex = 18
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox9.Location = New System.Drawing.Point(1296, 365)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(20, 20)
        Me.TextBox9.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(1293, 482)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 21)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "氣"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(1293, 435)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 21)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "相"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(1293, 388)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 21)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "旺"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox8.Location = New System.Drawing.Point(1267, 270)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(20, 20)
        Me.TextBox8.TabIndex = 13
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(1267, 194)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(20, 20)
        Me.TextBox7.TabIndex = 12
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(1267, 118)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(20, 20)
        Me.TextBox6.TabIndex = 11
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(1267, 42)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(20, 20)
        Me.TextBox5.TabIndex = 10
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(1293, 240)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(25, 50)
        Me.TextBox4.TabIndex = 9
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(1293, 164)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(25, 50)
        Me.TextBox3.TabIndex = 8
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(1293, 88)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(25, 50)
        Me.TextBox2.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(1293, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(25, 50)
        Me.TextBox1.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(1293, 293)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 21)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(1293, 217)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 21)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "旬"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label126)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.RadioButton16)
        Me.GroupBox2.Controls.Add(Me.RadioButton15)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.RadioButton14)
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.RadioButton13)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.RadioButton12)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.RadioButton11)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(1325, 482)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 207)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "控制項"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(208, 21)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(18, 19)
        Me.Label126.TabIndex = 292
        Me.Label126.Text = "0"
        Me.Label126.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button2.Location = New System.Drawing.Point(157, 175)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(62, 25)
        Me.Button2.TabIndex = 293
        Me.Button2.Text = "取卦"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton16.Location = New System.Drawing.Point(163, 23)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton16.TabIndex = 299
        Me.RadioButton16.Text = "上爻"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton15.Location = New System.Drawing.Point(163, 48)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton15.TabIndex = 298
        Me.RadioButton15.Text = "四爻"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button10.Location = New System.Drawing.Point(11, 82)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(140, 25)
        Me.Button10.TabIndex = 208
        Me.Button10.Text = "還            原"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton14.Location = New System.Drawing.Point(163, 73)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton14.TabIndex = 297
        Me.RadioButton14.Text = "三爻"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Red
        Me.Button6.Location = New System.Drawing.Point(11, 175)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(140, 25)
        Me.Button6.TabIndex = 206
        Me.Button6.Text = "刪 除確認"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton13.Location = New System.Drawing.Point(163, 98)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton13.TabIndex = 296
        Me.RadioButton13.Text = "二爻"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Green
        Me.Button7.Location = New System.Drawing.Point(11, 144)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(140, 25)
        Me.Button7.TabIndex = 205
        Me.Button7.Text = "修 改確認"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton12.Location = New System.Drawing.Point(163, 123)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton12.TabIndex = 295
        Me.RadioButton12.Text = "一爻"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(11, 113)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(140, 25)
        Me.Button8.TabIndex = 204
        Me.Button8.Text = "存 檔確認"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton11.Location = New System.Drawing.Point(163, 148)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 19)
        Me.RadioButton11.TabIndex = 294
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "初爻"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button1.Location = New System.Drawing.Point(11, 51)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 25)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "排            卦"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button11.Location = New System.Drawing.Point(206, 23)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 25)
        Me.Button11.TabIndex = 209
        Me.Button11.Text = "重新整理"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button9.Location = New System.Drawing.Point(170, 23)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 25)
        Me.Button9.TabIndex = 207
        Me.Button9.Text = "歷史資料"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.TextBox168)
        Me.GroupBox4.Controls.Add(Me.TextBox167)
        Me.GroupBox4.Controls.Add(Me.TextBox166)
        Me.GroupBox4.Controls.Add(Me.TextBox165)
        Me.GroupBox4.Controls.Add(Me.TextBox164)
        Me.GroupBox4.Controls.Add(Me.TextBox163)
        Me.GroupBox4.Controls.Add(Me.TextBox162)
        Me.GroupBox4.Controls.Add(Me.TextBox161)
        Me.GroupBox4.Controls.Add(Me.TextBox160)
        Me.GroupBox4.Controls.Add(Me.TextBox159)
        Me.GroupBox4.Controls.Add(Me.TextBox158)
        Me.GroupBox4.Controls.Add(Me.TextBox157)
        Me.GroupBox4.Controls.Add(Me.TextBox156)
        Me.GroupBox4.Controls.Add(Me.TextBox155)
        Me.GroupBox4.Controls.Add(Me.TextBox154)
        Me.GroupBox4.Controls.Add(Me.TextBox153)
        Me.GroupBox4.Controls.Add(Me.TextBox152)
        Me.GroupBox4.Controls.Add(Me.TextBox151)
        Me.GroupBox4.Controls.Add(Me.TextBox150)
        Me.GroupBox4.Controls.Add(Me.TextBox149)
        Me.GroupBox4.Controls.Add(Me.TextBox148)
        Me.GroupBox4.Controls.Add(Me.TextBox147)
        Me.GroupBox4.Controls.Add(Me.TextBox146)
        Me.GroupBox4.Controls.Add(Me.TextBox145)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(110, 331)
        Me.GroupBox4.TabIndex = 197
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "五行長生決"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label63.Location = New System.Drawing.Point(6, 305)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(21, 17)
        Me.Label63.TabIndex = 237
        Me.Label63.Text = "養"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 283)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(21, 17)
        Me.Label62.TabIndex = 236
        Me.Label62.Text = "胎"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 118)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 17)
        Me.Label61.TabIndex = 235
        Me.Label61.Text = "臨官"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Red
        Me.Label60.Location = New System.Drawing.Point(6, 260)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(21, 17)
        Me.Label60.TabIndex = 234
        Me.Label60.Text = "絕"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(6, 237)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(21, 17)
        Me.Label59.TabIndex = 233
        Me.Label59.Text = "墓"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label58.Location = New System.Drawing.Point(6, 214)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 17)
        Me.Label58.TabIndex = 232
        Me.Label58.Text = "死"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label57.Location = New System.Drawing.Point(6, 191)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(21, 17)
        Me.Label57.TabIndex = 231
        Me.Label57.Text = "病"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 168)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(21, 17)
        Me.Label56.TabIndex = 230
        Me.Label56.Text = "衰"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 144)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 17)
        Me.Label53.TabIndex = 229
        Me.Label53.Text = "帝旺"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 95)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(34, 17)
        Me.Label52.TabIndex = 228
        Me.Label52.Text = "官帶"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label51.Location = New System.Drawing.Point(6, 76)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(34, 17)
        Me.Label51.TabIndex = 227
        Me.Label51.Text = "沐浴"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Red
        Me.Label50.Location = New System.Drawing.Point(6, 53)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 17)
        Me.Label50.TabIndex = 226
        Me.Label50.Text = "長生"
        '
        'TextBox168
        '
        Me.TextBox168.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox168.ForeColor = System.Drawing.Color.Black
        Me.TextBox168.Location = New System.Drawing.Point(77, 306)
        Me.TextBox168.Multiline = True
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(25, 20)
        Me.TextBox168.TabIndex = 225
        '
        'TextBox167
        '
        Me.TextBox167.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox167.ForeColor = System.Drawing.Color.Black
        Me.TextBox167.Location = New System.Drawing.Point(77, 283)
        Me.TextBox167.Multiline = True
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(25, 20)
        Me.TextBox167.TabIndex = 224
        '
        'TextBox166
        '
        Me.TextBox166.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox166.ForeColor = System.Drawing.Color.Black
        Me.TextBox166.Location = New System.Drawing.Point(77, 260)
        Me.TextBox166.Multiline = True
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(25, 20)
        Me.TextBox166.TabIndex = 223
        '
        'TextBox165
        '
        Me.TextBox165.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox165.ForeColor = System.Drawing.Color.Black
        Me.TextBox165.Location = New System.Drawing.Point(77, 237)
        Me.TextBox165.Multiline = True
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(25, 20)
        Me.TextBox165.TabIndex = 222
        '
        'TextBox164
        '
        Me.TextBox164.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox164.ForeColor = System.Drawing.Color.Black
        Me.TextBox164.Location = New System.Drawing.Point(77, 214)
        Me.TextBox164.Multiline = True
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(25, 20)
        Me.TextBox164.TabIndex = 221
        '
        'TextBox163
        '
        Me.TextBox163.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox163.ForeColor = System.Drawing.Color.Black
        Me.TextBox163.Location = New System.Drawing.Point(77, 191)
        Me.TextBox163.Multiline = True
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(25, 20)
        Me.TextBox163.TabIndex = 220
        '
        'TextBox162
        '
        Me.TextBox162.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox162.ForeColor = System.Drawing.Color.Black
        Me.TextBox162.Location = New System.Drawing.Point(77, 168)
        Me.TextBox162.Multiline = True
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(25, 20)
        Me.TextBox162.TabIndex = 219
        '
        'TextBox161
        '
        Me.TextBox161.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox161.ForeColor = System.Drawing.Color.Black
        Me.TextBox161.Location = New System.Drawing.Point(77, 145)
        Me.TextBox161.Multiline = True
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(25, 20)
        Me.TextBox161.TabIndex = 218
        '
        'TextBox160
        '
        Me.TextBox160.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox160.ForeColor = System.Drawing.Color.Black
        Me.TextBox160.Location = New System.Drawing.Point(77, 122)
        Me.TextBox160.Multiline = True
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(25, 20)
        Me.TextBox160.TabIndex = 217
        '
        'TextBox159
        '
        Me.TextBox159.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox159.ForeColor = System.Drawing.Color.Black
        Me.TextBox159.Location = New System.Drawing.Point(77, 99)
        Me.TextBox159.Multiline = True
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(25, 20)
        Me.TextBox159.TabIndex = 216
        '
        'TextBox158
        '
        Me.TextBox158.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox158.ForeColor = System.Drawing.Color.Black
        Me.TextBox158.Location = New System.Drawing.Point(77, 76)
        Me.TextBox158.Multiline = True
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(25, 20)
        Me.TextBox158.TabIndex = 215
        '
        'TextBox157
        '
        Me.TextBox157.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox157.ForeColor = System.Drawing.Color.Black
        Me.TextBox157.Location = New System.Drawing.Point(77, 53)
        Me.TextBox157.Multiline = True
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(25, 20)
        Me.TextBox157.TabIndex = 214
        '
        'TextBox156
        '
        Me.TextBox156.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox156.ForeColor = System.Drawing.Color.Black
        Me.TextBox156.Location = New System.Drawing.Point(46, 305)
        Me.TextBox156.Multiline = True
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(25, 20)
        Me.TextBox156.TabIndex = 213
        '
        'TextBox155
        '
        Me.TextBox155.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox155.ForeColor = System.Drawing.Color.Black
        Me.TextBox155.Location = New System.Drawing.Point(46, 282)
        Me.TextBox155.Multiline = True
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(25, 20)
        Me.TextBox155.TabIndex = 212
        '
        'TextBox154
        '
        Me.TextBox154.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox154.ForeColor = System.Drawing.Color.Black
        Me.TextBox154.Location = New System.Drawing.Point(46, 259)
        Me.TextBox154.Multiline = True
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(25, 20)
        Me.TextBox154.TabIndex = 211
        '
        'TextBox153
        '
        Me.TextBox153.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox153.ForeColor = System.Drawing.Color.Black
        Me.TextBox153.Location = New System.Drawing.Point(46, 236)
        Me.TextBox153.Multiline = True
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(25, 20)
        Me.TextBox153.TabIndex = 210
        '
        'TextBox152
        '
        Me.TextBox152.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox152.ForeColor = System.Drawing.Color.Black
        Me.TextBox152.Location = New System.Drawing.Point(46, 213)
        Me.TextBox152.Multiline = True
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(25, 20)
        Me.TextBox152.TabIndex = 209
        '
        'TextBox151
        '
        Me.TextBox151.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox151.ForeColor = System.Drawing.Color.Black
        Me.TextBox151.Location = New System.Drawing.Point(46, 190)
        Me.TextBox151.Multiline = True
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(25, 20)
        Me.TextBox151.TabIndex = 208
        '
        'TextBox150
        '
        Me.TextBox150.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox150.ForeColor = System.Drawing.Color.Black
        Me.TextBox150.Location = New System.Drawing.Point(46, 167)
        Me.TextBox150.Multiline = True
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(25, 20)
        Me.TextBox150.TabIndex = 207
        '
        'TextBox149
        '
        Me.TextBox149.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox149.ForeColor = System.Drawing.Color.Black
        Me.TextBox149.Location = New System.Drawing.Point(46, 144)
        Me.TextBox149.Multiline = True
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(25, 20)
        Me.TextBox149.TabIndex = 206
        '
        'TextBox148
        '
        Me.TextBox148.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox148.ForeColor = System.Drawing.Color.Black
        Me.TextBox148.Location = New System.Drawing.Point(46, 121)
        Me.TextBox148.Multiline = True
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(25, 20)
        Me.TextBox148.TabIndex = 205
        '
        'TextBox147
        '
        Me.TextBox147.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox147.ForeColor = System.Drawing.Color.Black
        Me.TextBox147.Location = New System.Drawing.Point(46, 98)
        Me.TextBox147.Multiline = True
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(25, 20)
        Me.TextBox147.TabIndex = 204
        '
        'TextBox146
        '
        Me.TextBox146.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox146.ForeColor = System.Drawing.Color.Black
        Me.TextBox146.Location = New System.Drawing.Point(46, 75)
        Me.TextBox146.Multiline = True
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(25, 20)
        Me.TextBox146.TabIndex = 203
        '
        'TextBox145
        '
        Me.TextBox145.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox145.ForeColor = System.Drawing.Color.Black
        Me.TextBox145.Location = New System.Drawing.Point(46, 53)
        Me.TextBox145.Multiline = True
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(25, 20)
        Me.TextBox145.TabIndex = 202
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label55.Location = New System.Drawing.Point(79, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 19)
        Me.Label55.TabIndex = 193
        Me.Label55.Text = "用"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label54.Location = New System.Drawing.Point(48, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 19)
        Me.Label54.TabIndex = 192
        Me.Label54.Text = "日"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label65.Location = New System.Drawing.Point(1324, 837)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(42, 21)
        Me.Label65.TabIndex = 190
        Me.Label65.Text = "卦辭"
        '
        'TextBox169
        '
        Me.TextBox169.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox169.ForeColor = System.Drawing.Color.Black
        Me.TextBox169.Location = New System.Drawing.Point(1369, 834)
        Me.TextBox169.Multiline = True
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(521, 30)
        Me.TextBox169.TabIndex = 198
        '
        'TextBox170
        '
        Me.TextBox170.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox170.ForeColor = System.Drawing.Color.Black
        Me.TextBox170.Location = New System.Drawing.Point(1369, 870)
        Me.TextBox170.Multiline = True
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(521, 87)
        Me.TextBox170.TabIndex = 201
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label66.Location = New System.Drawing.Point(1324, 873)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 21)
        Me.Label66.TabIndex = 200
        Me.Label66.Text = "篆曰"
        '
        'TextBox171
        '
        Me.TextBox171.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox171.ForeColor = System.Drawing.Color.Black
        Me.TextBox171.Location = New System.Drawing.Point(1369, 963)
        Me.TextBox171.Multiline = True
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(521, 30)
        Me.TextBox171.TabIndex = 204
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label68.Location = New System.Drawing.Point(1324, 966)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(42, 21)
        Me.Label68.TabIndex = 203
        Me.Label68.Text = "象曰"
        '
        'TextBox178
        '
        Me.TextBox178.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox178.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox178.Location = New System.Drawing.Point(96, 280)
        Me.TextBox178.Multiline = True
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(44, 20)
        Me.TextBox178.TabIndex = 199
        Me.TextBox178.Text = "帶剋"
        '
        'TextBox180
        '
        Me.TextBox180.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox180.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox180.Location = New System.Drawing.Point(96, 50)
        Me.TextBox180.Multiline = True
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(44, 20)
        Me.TextBox180.TabIndex = 197
        Me.TextBox180.Text = "帶剋"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox190)
        Me.GroupBox7.Controls.Add(Me.TextBox172)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label108)
        Me.GroupBox7.Controls.Add(Me.Label109)
        Me.GroupBox7.Controls.Add(Me.Label110)
        Me.GroupBox7.Controls.Add(Me.Label111)
        Me.GroupBox7.Controls.Add(Me.Label112)
        Me.GroupBox7.Controls.Add(Me.Label113)
        Me.GroupBox7.Controls.Add(Me.Label114)
        Me.GroupBox7.Controls.Add(Me.Label115)
        Me.GroupBox7.Controls.Add(Me.Label116)
        Me.GroupBox7.Controls.Add(Me.Label117)
        Me.GroupBox7.Controls.Add(Me.Label118)
        Me.GroupBox7.Controls.Add(Me.Label119)
        Me.GroupBox7.Controls.Add(Me.TextBox178)
        Me.GroupBox7.Controls.Add(Me.Label107)
        Me.GroupBox7.Controls.Add(Me.TextBox180)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.Label96)
        Me.GroupBox7.Controls.Add(Me.Label97)
        Me.GroupBox7.Controls.Add(Me.Label98)
        Me.GroupBox7.Controls.Add(Me.Label99)
        Me.GroupBox7.Controls.Add(Me.Label100)
        Me.GroupBox7.Controls.Add(Me.Label101)
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.Label104)
        Me.GroupBox7.Controls.Add(Me.Label105)
        Me.GroupBox7.Controls.Add(Me.Label106)
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.Label74)
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Controls.Add(Me.Label76)
        Me.GroupBox7.Controls.Add(Me.Label85)
        Me.GroupBox7.Controls.Add(Me.Label86)
        Me.GroupBox7.Controls.Add(Me.Label87)
        Me.GroupBox7.Controls.Add(Me.Label88)
        Me.GroupBox7.Controls.Add(Me.Label89)
        Me.GroupBox7.Controls.Add(Me.Label90)
        Me.GroupBox7.Controls.Add(Me.Label91)
        Me.GroupBox7.Controls.Add(Me.Label92)
        Me.GroupBox7.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(122, 22)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(149, 331)
        Me.GroupBox7.TabIndex = 207
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "地支合衝"
        '
        'TextBox190
        '
        Me.TextBox190.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox190.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox190.Location = New System.Drawing.Point(96, 121)
        Me.TextBox190.Multiline = True
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(44, 20)
        Me.TextBox190.TabIndex = 266
        Me.TextBox190.Text = "帶剋"
        '
        'TextBox172
        '
        Me.TextBox172.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox172.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox172.Location = New System.Drawing.Point(96, 73)
        Me.TextBox172.Multiline = True
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(44, 20)
        Me.TextBox172.TabIndex = 264
        Me.TextBox172.Text = "帶剋"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(66, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 19)
        Me.Label69.TabIndex = 263
        Me.Label69.Text = "合"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(66, 212)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(24, 19)
        Me.Label108.TabIndex = 262
        Me.Label108.Text = "午"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(66, 235)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(24, 19)
        Me.Label109.TabIndex = 261
        Me.Label109.Text = "巳"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(66, 258)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(24, 19)
        Me.Label110.TabIndex = 260
        Me.Label110.Text = "辰"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(66, 281)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(24, 19)
        Me.Label111.TabIndex = 259
        Me.Label111.Text = "卯"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(66, 304)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(24, 19)
        Me.Label112.TabIndex = 258
        Me.Label112.Text = "寅"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(66, 74)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(24, 19)
        Me.Label113.TabIndex = 257
        Me.Label113.Text = "子"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(66, 189)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(24, 19)
        Me.Label114.TabIndex = 256
        Me.Label114.Text = "未"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(66, 166)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(24, 19)
        Me.Label115.TabIndex = 255
        Me.Label115.Text = "申"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(66, 51)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(24, 19)
        Me.Label116.TabIndex = 251
        Me.Label116.Text = "丑"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(66, 97)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(24, 19)
        Me.Label117.TabIndex = 252
        Me.Label117.Text = "亥"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(66, 120)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(24, 19)
        Me.Label118.TabIndex = 253
        Me.Label118.Text = "戌"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(66, 143)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(24, 19)
        Me.Label119.TabIndex = 254
        Me.Label119.Text = "酉"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(36, 24)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(24, 19)
        Me.Label107.TabIndex = 250
        Me.Label107.Text = "衝"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(36, 304)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 19)
        Me.Label64.TabIndex = 249
        Me.Label64.Text = "巳"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Red
        Me.Label96.Location = New System.Drawing.Point(36, 281)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(24, 19)
        Me.Label96.TabIndex = 248
        Me.Label96.Text = "辰"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Red
        Me.Label97.Location = New System.Drawing.Point(36, 258)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(24, 19)
        Me.Label97.TabIndex = 247
        Me.Label97.Text = "卯"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Red
        Me.Label98.Location = New System.Drawing.Point(36, 235)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(24, 19)
        Me.Label98.TabIndex = 246
        Me.Label98.Text = "寅"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Red
        Me.Label99.Location = New System.Drawing.Point(36, 212)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(24, 19)
        Me.Label99.TabIndex = 245
        Me.Label99.Text = "丑"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Red
        Me.Label100.Location = New System.Drawing.Point(36, 189)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(24, 19)
        Me.Label100.TabIndex = 244
        Me.Label100.Text = "子"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Red
        Me.Label101.Location = New System.Drawing.Point(36, 166)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(24, 19)
        Me.Label101.TabIndex = 243
        Me.Label101.Text = "亥"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Red
        Me.Label102.Location = New System.Drawing.Point(36, 143)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(24, 19)
        Me.Label102.TabIndex = 242
        Me.Label102.Text = "戌"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Red
        Me.Label103.Location = New System.Drawing.Point(36, 51)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(24, 19)
        Me.Label103.TabIndex = 238
        Me.Label103.Text = "午"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Red
        Me.Label104.Location = New System.Drawing.Point(36, 74)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(24, 19)
        Me.Label104.TabIndex = 239
        Me.Label104.Text = "未"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Red
        Me.Label105.Location = New System.Drawing.Point(36, 97)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(24, 19)
        Me.Label105.TabIndex = 240
        Me.Label105.Text = "申"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Red
        Me.Label106.Location = New System.Drawing.Point(36, 120)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(24, 19)
        Me.Label106.TabIndex = 241
        Me.Label106.Text = "酉"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(6, 304)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(24, 19)
        Me.Label73.TabIndex = 237
        Me.Label73.Text = "亥"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(6, 281)
        Me.Label74.Name = "Label74"
    End Sub

End Class
