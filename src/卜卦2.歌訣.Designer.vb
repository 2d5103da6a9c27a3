Partial Class 卜卦2
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為設計工具所需的程序
    '可以使用設計工具修改此程序。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label74.Size = New System.Drawing.Size(24, 19)
        Me.Label74.TabIndex = 236
        Me.Label74.Text = "戌"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(6, 258)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(24, 19)
        Me.Label75.TabIndex = 235
        Me.Label75.Text = "酉"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(6, 235)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(24, 19)
        Me.Label76.TabIndex = 234
        Me.Label76.Text = "申"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(6, 212)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(24, 19)
        Me.Label85.TabIndex = 233
        Me.Label85.Text = "未"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(6, 189)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(24, 19)
        Me.Label86.TabIndex = 232
        Me.Label86.Text = "午"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(6, 166)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(24, 19)
        Me.Label87.TabIndex = 231
        Me.Label87.Text = "巳"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(6, 143)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(24, 19)
        Me.Label88.TabIndex = 230
        Me.Label88.Text = "辰"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(6, 51)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(24, 19)
        Me.Label89.TabIndex = 226
        Me.Label89.Text = "子"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(6, 74)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(24, 19)
        Me.Label90.TabIndex = 227
        Me.Label90.Text = "丑"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(6, 97)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(24, 19)
        Me.Label91.TabIndex = 228
        Me.Label91.Text = "寅"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(6, 120)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(24, 19)
        Me.Label92.TabIndex = 229
        Me.Label92.Text = "卯"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DataGridView1)
        Me.GroupBox8.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(1324, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(574, 465)
        Me.GroupBox8.TabIndex = 208
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "歷史資料"
        '
        'DataGridView1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Location = New System.Drawing.Point(6, 23)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowHeadersWidth = 5
        DataGridViewCellStyle5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(560, 432)
        Me.DataGridView1.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button11)
        Me.GroupBox9.Controls.Add(Me.Label93)
        Me.GroupBox9.Controls.Add(Me.TextBox183)
        Me.GroupBox9.Controls.Add(Me.Button9)
        Me.GroupBox9.Controls.Add(Me.TextBox179)
        Me.GroupBox9.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(1556, 481)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(342, 207)
        Me.GroupBox9.TabIndex = 209
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "占事"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label93.Location = New System.Drawing.Point(6, 29)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(47, 17)
        Me.Label93.TabIndex = 91
        Me.Label93.Text = "占事者"
        '
        'TextBox183
        '
        Me.TextBox183.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox183.ForeColor = System.Drawing.Color.Black
        Me.TextBox183.Location = New System.Drawing.Point(59, 23)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(105, 25)
        Me.TextBox183.TabIndex = 90
        '
        'TextBox179
        '
        Me.TextBox179.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox179.ForeColor = System.Drawing.Color.Black
        Me.TextBox179.Location = New System.Drawing.Point(6, 57)
        Me.TextBox179.Multiline = True
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(327, 140)
        Me.TextBox179.TabIndex = 89
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button12.Location = New System.Drawing.Point(1170, 745)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(130, 25)
        Me.Button12.TabIndex = 210
        Me.Button12.Text = "旺相休囚論"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button13.Location = New System.Drawing.Point(1171, 932)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(130, 25)
        Me.Button13.TabIndex = 211
        Me.Button13.Text = "間爻阻隔"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button14.Location = New System.Drawing.Point(1170, 683)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(130, 25)
        Me.Button14.TabIndex = 212
        Me.Button14.Text = "月破論"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button15.Location = New System.Drawing.Point(1170, 714)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(130, 25)
        Me.Button15.TabIndex = 213
        Me.Button15.Text = "旬空論"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.Label71)
        Me.GroupBox6.Controls.Add(Me.Label148)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.Label147)
        Me.GroupBox6.Controls.Add(Me.TextBox200)
        Me.GroupBox6.Controls.Add(Me.Label123)
        Me.GroupBox6.Controls.Add(Me.Label77)
        Me.GroupBox6.Controls.Add(Me.Label83)
        Me.GroupBox6.Controls.Add(Me.Label120)
        Me.GroupBox6.Controls.Add(Me.Button16)
        Me.GroupBox6.Controls.Add(Me.Label122)
        Me.GroupBox6.Controls.Add(Me.Label125)
        Me.GroupBox6.Controls.Add(Me.Label128)
        Me.GroupBox6.Controls.Add(Me.Label131)
        Me.GroupBox6.Controls.Add(Me.Label132)
        Me.GroupBox6.Controls.Add(Me.Label134)
        Me.GroupBox6.Controls.Add(Me.Label135)
        Me.GroupBox6.Controls.Add(Me.Label138)
        Me.GroupBox6.Controls.Add(Me.Label141)
        Me.GroupBox6.Controls.Add(Me.Label145)
        Me.GroupBox6.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 415)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(265, 170)
        Me.GroupBox6.TabIndex = 214
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "三合"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(167, 84)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(86, 17)
        Me.Label79.TabIndex = 271
        Me.Label79.Text = "亥卯未馬在巳"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(36, 84)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(86, 17)
        Me.Label78.TabIndex = 270
        Me.Label78.Text = "寅午戌馬居申"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(168, 45)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(86, 17)
        Me.Label72.TabIndex = 269
        Me.Label72.Text = "巳酉丑馬在亥"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(36, 45)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(86, 17)
        Me.Label71.TabIndex = 268
        Me.Label71.Text = "申子辰馬居寅"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(138, 62)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(34, 17)
        Me.Label148.TabIndex = 267
        Me.Label148.Text = "木局"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(5, 62)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(34, 17)
        Me.Label70.TabIndex = 266
        Me.Label70.Text = "火局"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(138, 25)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(34, 17)
        Me.Label147.TabIndex = 265
        Me.Label147.Text = "金局"
        '
        'TextBox200
        '
        Me.TextBox200.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox200.ForeColor = System.Drawing.Color.Black
        Me.TextBox200.Location = New System.Drawing.Point(47, 139)
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New System.Drawing.Size(208, 25)
        Me.TextBox200.TabIndex = 226
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label123.Location = New System.Drawing.Point(7, 143)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(34, 17)
        Me.Label123.TabIndex = 227
        Me.Label123.Text = "三合"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(93, 25)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(21, 17)
        Me.Label77.TabIndex = 260
        Me.Label77.Text = "辰"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label83.Location = New System.Drawing.Point(232, 25)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(21, 17)
        Me.Label83.TabIndex = 251
        Me.Label83.Text = "丑"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(92, 64)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(21, 17)
        Me.Label120.TabIndex = 253
        Me.Label120.Text = "戌"
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button16.Location = New System.Drawing.Point(69, 106)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(130, 28)
        Me.Button16.TabIndex = 215
        Me.Button16.Text = "三合成局"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(6, 25)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(34, 17)
        Me.Label122.TabIndex = 250
        Me.Label122.Text = "水局"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(205, 64)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(21, 17)
        Me.Label125.TabIndex = 247
        Me.Label125.Text = "卯"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Blue
        Me.Label128.Location = New System.Drawing.Point(68, 25)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(21, 17)
        Me.Label128.TabIndex = 244
        Me.Label128.Text = "子"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Red
        Me.Label131.Location = New System.Drawing.Point(67, 64)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(21, 17)
        Me.Label131.TabIndex = 238
        Me.Label131.Text = "午"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(232, 64)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(21, 17)
        Me.Label132.TabIndex = 239
        Me.Label132.Text = "未"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label134.Location = New System.Drawing.Point(205, 25)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(21, 17)
        Me.Label134.TabIndex = 241
        Me.Label134.Text = "酉"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(178, 62)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(21, 17)
        Me.Label135.TabIndex = 237
        Me.Label135.Text = "亥"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Blue
        Me.Label138.Location = New System.Drawing.Point(43, 25)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(21, 17)
        Me.Label138.TabIndex = 234
        Me.Label138.Text = "申"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label141.Location = New System.Drawing.Point(178, 25)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(21, 17)
        Me.Label141.TabIndex = 231
        Me.Label141.Text = "巳"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Red
        Me.Label145.Location = New System.Drawing.Point(42, 64)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(21, 17)
        Me.Label145.TabIndex = 228
        Me.Label145.Text = "寅"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.Button33)
        Me.GroupBox10.Controls.Add(Me.GroupBox4)
        Me.GroupBox10.Controls.Add(Me.GroupBox6)
        Me.GroupBox10.Controls.Add(Me.GroupBox7)
        Me.GroupBox10.Controls.Add(Me.Button32)
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.Button17)
        Me.GroupBox10.Controls.Add(Me.RadioButton10)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Controls.Add(Me.Button18)
        Me.GroupBox10.Controls.Add(Me.Label81)
        Me.GroupBox10.Controls.Add(Me.RadioButton3)
        Me.GroupBox10.Controls.Add(Me.RadioButton4)
        Me.GroupBox10.Controls.Add(Me.Label80)
        Me.GroupBox10.Controls.Add(Me.Button23)
        Me.GroupBox10.Controls.Add(Me.RadioButton9)
        Me.GroupBox10.Controls.Add(Me.Button24)
        Me.GroupBox10.Controls.Add(Me.Button20)
        Me.GroupBox10.Controls.Add(Me.Label121)
        Me.GroupBox10.Controls.Add(Me.RadioButton5)
        Me.GroupBox10.Controls.Add(Me.RadioButton6)
        Me.GroupBox10.Controls.Add(Me.RadioButton1)
        Me.GroupBox10.Controls.Add(Me.Button19)
        Me.GroupBox10.Controls.Add(Me.TextBox199)
        Me.GroupBox10.Controls.Add(Me.RadioButton7)
        Me.GroupBox10.Controls.Add(Me.CheckBox1)
        Me.GroupBox10.Controls.Add(Me.RadioButton2)
        Me.GroupBox10.Controls.Add(Me.Button21)
        Me.GroupBox10.Controls.Add(Me.Button22)
        Me.GroupBox10.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(278, 980)
        Me.GroupBox10.TabIndex = 216
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "啟蒙節要"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label129)
        Me.GroupBox12.Controls.Add(Me.Label124)
        Me.GroupBox12.Controls.Add(Me.Label130)
        Me.GroupBox12.Controls.Add(Me.Label133)
        Me.GroupBox12.Controls.Add(Me.Label137)
        Me.GroupBox12.Controls.Add(Me.Label139)
        Me.GroupBox12.Controls.Add(Me.Button34)
        Me.GroupBox12.Controls.Add(Me.Label140)
        Me.GroupBox12.Controls.Add(Me.TextBox201)
        Me.GroupBox12.Controls.Add(Me.Label136)
        Me.GroupBox12.Controls.Add(Me.Label142)
        Me.GroupBox12.Controls.Add(Me.Label151)
        Me.GroupBox12.Controls.Add(Me.Label146)
        Me.GroupBox12.Controls.Add(Me.Label144)
        Me.GroupBox12.Controls.Add(Me.Label143)
        Me.GroupBox12.Controls.Add(Me.Label149)
        Me.GroupBox12.Controls.Add(Me.Label150)
        Me.GroupBox12.Controls.Add(Me.Label152)
        Me.GroupBox12.Controls.Add(Me.Label153)
        Me.GroupBox12.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(5, 632)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(265, 136)
        Me.GroupBox12.TabIndex = 225
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "三刑"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(119, 45)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(34, 17)
        Me.Label129.TabIndex = 267
        Me.Label129.Text = "自刑"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label124.Location = New System.Drawing.Point(9, 106)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(34, 17)
        Me.Label124.TabIndex = 229
        Me.Label124.Text = "三刑"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(6, 44)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(34, 17)
        Me.Label130.TabIndex = 266
        Me.Label130.Text = "三刑"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(119, 25)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(34, 17)
        Me.Label133.TabIndex = 265
        Me.Label133.Text = "二刑"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label137.Location = New System.Drawing.Point(46, 44)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(21, 17)
        Me.Label137.TabIndex = 251
        Me.Label137.Text = "丑"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Red
        Me.Label139.Location = New System.Drawing.Point(92, 44)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(21, 17)
        Me.Label139.TabIndex = 253
        Me.Label139.Text = "戌"
        '
        'Button34
        '
        Me.Button34.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button34.Location = New System.Drawing.Point(69, 69)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(130, 28)
        Me.Button34.TabIndex = 215
        Me.Button34.Text = "三刑"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(6, 25)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(34, 17)
        Me.Label140.TabIndex = 250
        Me.Label140.Text = "三刑"
        '
        'TextBox201
        '
        Me.TextBox201.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox201.ForeColor = System.Drawing.Color.Black
        Me.TextBox201.Location = New System.Drawing.Point(49, 102)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(207, 25)
        Me.TextBox201.TabIndex = 228
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Blue
        Me.Label136.Location = New System.Drawing.Point(159, 45)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(21, 17)
        Me.Label136.TabIndex = 260
        Me.Label136.Text = "辰"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(178, 25)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(21, 17)
        Me.Label142.TabIndex = 247
        Me.Label142.Text = "卯"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Blue
        Me.Label151.Location = New System.Drawing.Point(92, 25)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(21, 17)
        Me.Label151.TabIndex = 234
        Me.Label151.Text = "申"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label146.Location = New System.Drawing.Point(69, 44)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(21, 17)
        Me.Label146.TabIndex = 239
        Me.Label146.Text = "未"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Red
        Me.Label144.Location = New System.Drawing.Point(178, 45)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(21, 17)
        Me.Label144.TabIndex = 238
        Me.Label144.Text = "午"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Blue
        Me.Label143.Location = New System.Drawing.Point(159, 25)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(21, 17)
        Me.Label143.TabIndex = 244
        Me.Label143.Text = "子"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label149.Location = New System.Drawing.Point(205, 45)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(21, 17)
        Me.Label149.TabIndex = 241
        Me.Label149.Text = "酉"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label150.Location = New System.Drawing.Point(232, 45)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(21, 17)
        Me.Label150.TabIndex = 237
        Me.Label150.Text = "亥"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label152.Location = New System.Drawing.Point(69, 25)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(21, 17)
        Me.Label152.TabIndex = 231
        Me.Label152.Text = "巳"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Red
        Me.Label153.Location = New System.Drawing.Point(46, 25)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(21, 17)
        Me.Label153.TabIndex = 228
        Me.Label153.Text = "寅"
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button33.Location = New System.Drawing.Point(6, 359)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(130, 25)
        Me.Button33.TabIndex = 224
        Me.Button33.Text = "地支所屬"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button32.Location = New System.Drawing.Point(142, 359)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(130, 25)
        Me.Button32.TabIndex = 221
        Me.Button32.Text = "貴人歌訣"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Blue
        Me.Label82.Location = New System.Drawing.Point(209, 597)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(60, 17)
        Me.Label82.TabIndex = 272
        Me.Label82.Text = "火絕于亥"
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button17.Location = New System.Drawing.Point(6, 774)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(130, 25)
        Me.Button17.TabIndex = 215
        Me.Button17.Text = "玄通賦"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton10.ForeColor = System.Drawing.Color.Red
        Me.RadioButton10.Location = New System.Drawing.Point(14, 905)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton10.TabIndex = 6
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "父母發動"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(143, 597)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(60, 17)
        Me.Label84.TabIndex = 271
        Me.Label84.Text = "水絕于巳"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton8.ForeColor = System.Drawing.Color.Red
        Me.RadioButton8.Location = New System.Drawing.Point(183, 905)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton8.TabIndex = 8
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "官鬼發動"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button18.Location = New System.Drawing.Point(142, 774)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(130, 25)
        Me.Button18.TabIndex = 216
        Me.Button18.Text = "諸爻持世訣"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label81.Location = New System.Drawing.Point(77, 597)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(60, 17)
        Me.Label81.TabIndex = 270
        Me.Label81.Text = "木絕于申"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton3.Location = New System.Drawing.Point(14, 821)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "官鬼持世"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton4.Location = New System.Drawing.Point(99, 821)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "妻財持世"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(11, 597)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(60, 17)
        Me.Label80.TabIndex = 269
        Me.Label80.Text = "金絕于寅"
        '
        'Button23
        '
        Me.Button23.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button23.Location = New System.Drawing.Point(142, 949)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(130, 25)
        Me.Button23.TabIndex = 222
        Me.Button23.Text = "六親變化歌"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton9.ForeColor = System.Drawing.Color.Red
        Me.RadioButton9.Location = New System.Drawing.Point(99, 905)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton9.TabIndex = 7
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "子孫發動"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button24.Location = New System.Drawing.Point(6, 949)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(130, 25)
        Me.Button24.TabIndex = 221
        Me.Button24.Text = "六親發動訣"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button20.Location = New System.Drawing.Point(142, 879)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(130, 25)
        Me.Button20.TabIndex = 220
        Me.Button20.Text = "用神發動訣"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label121.Location = New System.Drawing.Point(14, 392)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(34, 17)
        Me.Label121.TabIndex = 223
        Me.Label121.Text = "貴人"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton5.Location = New System.Drawing.Point(183, 821)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "兄弟持世"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton6.ForeColor = System.Drawing.Color.Red
        Me.RadioButton6.Location = New System.Drawing.Point(99, 924)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton6.TabIndex = 10
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "兄弟發動"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton1.Location = New System.Drawing.Point(99, 801)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "父母持世"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button19.Location = New System.Drawing.Point(6, 848)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(130, 25)
        Me.Button19.TabIndex = 217
        Me.Button19.Text = "卦身喜忌訣"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox199
        '
        Me.TextBox199.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox199.ForeColor = System.Drawing.Color.Black
        Me.TextBox199.Location = New System.Drawing.Point(54, 388)
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New System.Drawing.Size(217, 25)
        Me.TextBox199.TabIndex = 222
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton7.ForeColor = System.Drawing.Color.Red
        Me.RadioButton7.Location = New System.Drawing.Point(14, 924)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton7.TabIndex = 9
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "妻財發動"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(14, 802)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 21)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "世爻旺相"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(183, 801)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(78, 21)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "子孫持世"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button21.Location = New System.Drawing.Point(6, 879)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(130, 25)
        Me.Button21.TabIndex = 219
        Me.Button21.Text = "用神空亡訣"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button22.Location = New System.Drawing.Point(142, 848)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(130, 25)
        Me.Button22.TabIndex = 218
        Me.Button22.Text = "用神不上卦"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button28.Location = New System.Drawing.Point(1170, 838)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(130, 25)
        Me.Button28.TabIndex = 220
        Me.Button28.Text = "絕、剋處逢生"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button27.Location = New System.Drawing.Point(1170, 807)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(130, 25)
        Me.Button27.TabIndex = 219
        Me.Button27.Text = "合處逢沖、沖中逢合"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button30.Location = New System.Drawing.Point(1170, 900)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(130, 25)
        Me.Button30.TabIndex = 221
        Me.Button30.Text = "退神"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button31.Location = New System.Drawing.Point(1170, 652)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(130, 25)
        Me.Button31.TabIndex = 222
        Me.Button31.Text = "六獸評論"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button29.Location = New System.Drawing.Point(1170, 869)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(130, 25)
        Me.Button29.TabIndex = 220
        Me.Button29.Text = "進神"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button26.Location = New System.Drawing.Point(1170, 776)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(130, 25)
        Me.Button26.TabIndex = 218
        Me.Button26.Text = "合中帶剋論"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button25.Location = New System.Drawing.Point(1171, 963)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(130, 25)
        Me.Button25.TabIndex = 223
        Me.Button25.Text = "回頭之剋"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'TextBox220
        '
        Me.TextBox220.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox220.ForeColor = System.Drawing.Color.Black
        Me.TextBox220.Location = New System.Drawing.Point(903, 830)
        Me.TextBox220.Multiline = True
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(259, 51)
        Me.TextBox220.TabIndex = 237
        '
        'TextBox221
        '
        Me.TextBox221.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox221.ForeColor = System.Drawing.Color.Black
        Me.TextBox221.Location = New System.Drawing.Point(903, 667)
        Me.TextBox221.Multiline = True
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New System.Drawing.Size(259, 51)
        Me.TextBox221.TabIndex = 238
        '
        'TextBox222
        '
        Me.TextBox222.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox222.ForeColor = System.Drawing.Color.Black
        Me.TextBox222.Location = New System.Drawing.Point(903, 504)
        Me.TextBox222.Multiline = True
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(259, 51)
        Me.TextBox222.TabIndex = 239
        '
        'TextBox223
        '
        Me.TextBox223.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox223.ForeColor = System.Drawing.Color.Black
        Me.TextBox223.Location = New System.Drawing.Point(904, 341)
        Me.TextBox223.Multiline = True
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(259, 51)
        Me.TextBox223.TabIndex = 240
        '
        'TextBox224
        '
        Me.TextBox224.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox224.ForeColor = System.Drawing.Color.Black
        Me.TextBox224.Location = New System.Drawing.Point(904, 178)
        Me.TextBox224.Multiline = True
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(259, 51)
        Me.TextBox224.TabIndex = 241
        '
        'TextBox225
        '
        Me.TextBox225.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox225.ForeColor = System.Drawing.Color.Black
        Me.TextBox225.Location = New System.Drawing.Point(903, 15)
        Me.TextBox225.Multiline = True
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Size = New System.Drawing.Size(259, 51)
        Me.TextBox225.TabIndex = 242
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(300, 155)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(863, 20)
        Me.Label15.TabIndex = 243
        Me.Label15.Text = "__________________________________________________________________________________________________________________________"
        '
        'TextBox228
        '
        Me.TextBox228.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox228.ForeColor = System.Drawing.Color.Black
        Me.TextBox228.Location = New System.Drawing.Point(307, 830)
        Me.TextBox228.Multiline = True
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.Size = New System.Drawing.Size(259, 51)
        Me.TextBox228.TabIndex = 273
        '
        'TextBox229
        '
        Me.TextBox229.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox229.ForeColor = System.Drawing.Color.Black
        Me.TextBox229.Location = New System.Drawing.Point(306, 667)
        Me.TextBox229.Multiline = True
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.Size = New System.Drawing.Size(259, 51)
        Me.TextBox229.TabIndex = 274
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.Location = New System.Drawing.Point(300, 318)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(863, 20)
        Me.Label16.TabIndex = 275
        Me.Label16.Text = "__________________________________________________________________________________________________________________________"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label17.Location = New System.Drawing.Point(300, 481)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(863, 20)
        Me.Label17.TabIndex = 276
        Me.Label17.Text = "__________________________________________________________________________________________________________________________"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.Location = New System.Drawing.Point(300, 644)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(863, 20)
        Me.Label18.TabIndex = 277
        Me.Label18.Text = "__________________________________________________________________________________________________________________________"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label19.Location = New System.Drawing.Point(300, 807)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(863, 20)
        Me.Label19.TabIndex = 278
        Me.Label19.Text = "__________________________________________________________________________________________________________________________"
        '
        'TextBox230
        '
        Me.TextBox230.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox230.ForeColor = System.Drawing.Color.Black
        Me.TextBox230.Location = New System.Drawing.Point(306, 504)
        Me.TextBox230.Multiline = True
        Me.TextBox230.Name = "TextBox230"
        Me.TextBox230.Size = New System.Drawing.Size(259, 51)
        Me.TextBox230.TabIndex = 279
        '
        'TextBox231
        '
        Me.TextBox231.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox231.ForeColor = System.Drawing.Color.Black
        Me.TextBox231.Location = New System.Drawing.Point(307, 341)
        Me.TextBox231.Multiline = True
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New System.Drawing.Size(259, 51)
    End Sub

End Class
