<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 合約結案控制表
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請勿使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.客戶名稱_tb = New System.Windows.Forms.ComboBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.完工結案單_bt = New System.Windows.Forms.Button()
        Me.請款未結束_ch = New System.Windows.Forms.CheckBox()
        Me.備註存檔_bt = New System.Windows.Forms.Button()
        Me.請款已結束_ch = New System.Windows.Forms.CheckBox()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.保固期限_tb = New System.Windows.Forms.TextBox()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.工程期1_ch = New System.Windows.Forms.ComboBox()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.全部資料_ch = New System.Windows.Forms.CheckBox()
        Me.合約控制表_dgv = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.驗收日_tb = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.合約控制表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label372.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label372.Location = New System.Drawing.Point(191, 32)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(55, 16)
        Me.Label372.TabIndex = 1701
        Me.Label372.Text = "客戶名稱"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '客戶名稱_tb
        '
        Me.客戶名稱_tb.FormattingEnabled = True
        Me.客戶名稱_tb.Location = New System.Drawing.Point(250, 28)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.Size = New System.Drawing.Size(418, 24)
        Me.客戶名稱_tb.TabIndex = 1702
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label375.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label375.Location = New System.Drawing.Point(672, 7)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(87, 16)
        Me.Label375.TabIndex = 1699
        Me.Label375.Text = "工程名稱(中文)"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '工程名稱_中_tb
        '
        Me.工程名稱_中_tb.Location = New System.Drawing.Point(766, 4)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.Size = New System.Drawing.Size(400, 23)
        Me.工程名稱_中_tb.TabIndex = 1700
        '
        '完工結案單_bt
        '
        Me.完工結案單_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.完工結案單_bt.Location = New System.Drawing.Point(1248, 28)
        Me.完工結案單_bt.Name = "完工結案單_bt"
        Me.完工結案單_bt.Size = New System.Drawing.Size(78, 30)
        Me.完工結案單_bt.TabIndex = 1698
        Me.完工結案單_bt.Text = "完工結案單"
        Me.完工結案單_bt.UseVisualStyleBackColor = True
        '
        '請款未結束_ch
        '
        Me.請款未結束_ch.AutoSize = True
        Me.請款未結束_ch.ForeColor = System.Drawing.Color.Green
        Me.請款未結束_ch.Location = New System.Drawing.Point(5, 30)
        Me.請款未結束_ch.Name = "請款未結束_ch"
        Me.請款未結束_ch.Size = New System.Drawing.Size(86, 20)
        Me.請款未結束_ch.TabIndex = 1682
        Me.請款未結束_ch.Text = "請款未結束"
        Me.請款未結束_ch.UseVisualStyleBackColor = True
        '
        '備註存檔_bt
        '
        Me.備註存檔_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.備註存檔_bt.Location = New System.Drawing.Point(1169, 28)
        Me.備註存檔_bt.Name = "備註存檔_bt"
        Me.備註存檔_bt.Size = New System.Drawing.Size(78, 30)
        Me.備註存檔_bt.TabIndex = 1697
        Me.備註存檔_bt.Text = "備註存檔"
        Me.備註存檔_bt.UseVisualStyleBackColor = True
        '
        '請款已結束_ch
        '
        Me.請款已結束_ch.AutoSize = True
        Me.請款已結束_ch.ForeColor = System.Drawing.Color.Green
        Me.請款已結束_ch.Location = New System.Drawing.Point(98, 30)
        Me.請款已結束_ch.Name = "請款已結束_ch"
        Me.請款已結束_ch.Size = New System.Drawing.Size(86, 20)
        Me.請款已結束_ch.TabIndex = 1683
        Me.請款已結束_ch.Text = "請款已結束"
        Me.請款已結束_ch.UseVisualStyleBackColor = True
        '
        '備註_tb
        '
        Me.備註_tb.Location = New System.Drawing.Point(704, 29)
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(462, 23)
        Me.備註_tb.TabIndex = 1695
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(672, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 16)
        Me.Label5.TabIndex = 1696
        Me.Label5.Text = "備註"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(487, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 1694
        Me.Label2.Text = "合約編號"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '合約編號_tb
        '
        Me.合約編號_tb.Enabled = False
        Me.合約編號_tb.Location = New System.Drawing.Point(543, 3)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(125, 23)
        Me.合約編號_tb.TabIndex = 1693
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.保固期限_tb)
        Me.Panel1.Controls.Add(Me.DTP1)
        Me.Panel1.Location = New System.Drawing.Point(625, 217)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(481, 163)
        Me.Panel1.TabIndex = 1692
        Me.Panel1.Visible = False
        '
        '保固期限_tb
        '
        Me.保固期限_tb.Enabled = False
        Me.保固期限_tb.Location = New System.Drawing.Point(94, 3)
        Me.保固期限_tb.Name = "保固期限_tb"
        Me.保固期限_tb.Size = New System.Drawing.Size(55, 23)
        Me.保固期限_tb.TabIndex = 1680
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "yyyy/MM/dd"
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.Location = New System.Drawing.Point(3, 3)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(87, 23)
        Me.DTP1.TabIndex = 1667
        '
        '工程期1_ch
        '
        Me.工程期1_ch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.工程期1_ch.ForeColor = System.Drawing.Color.Blue
        Me.工程期1_ch.FormattingEnabled = True
        Me.工程期1_ch.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.工程期1_ch.Location = New System.Drawing.Point(408, 3)
        Me.工程期1_ch.Name = "工程期1_ch"
        Me.工程期1_ch.Size = New System.Drawing.Size(74, 24)
        Me.工程期1_ch.TabIndex = 1690
        '
        '合約編號1_cb
        '
        Me.合約編號1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.合約編號1_cb.ForeColor = System.Drawing.Color.Blue
        Me.合約編號1_cb.FormattingEnabled = True
        Me.合約編號1_cb.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.合約編號1_cb.Location = New System.Drawing.Point(282, 3)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(65, 24)
        Me.合約編號1_cb.TabIndex = 1688
        '
        '查詢_bt
        '
        Me.查詢_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.查詢_bt.Location = New System.Drawing.Point(207, 2)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(40, 30)
        Me.查詢_bt.TabIndex = 1687
        Me.查詢_bt.Text = "◄"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '關鍵字搜尋_tb
        '
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(108, 3)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(99, 23)
        Me.關鍵字搜尋_tb.TabIndex = 1685
        '
        '全部資料_ch
        '
        Me.全部資料_ch.AutoSize = True
        Me.全部資料_ch.Checked = True
        Me.全部資料_ch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.全部資料_ch.ForeColor = System.Drawing.Color.Green
        Me.全部資料_ch.Location = New System.Drawing.Point(5, 6)
        Me.全部資料_ch.Name = "全部資料_ch"
        Me.全部資料_ch.Size = New System.Drawing.Size(74, 20)
        Me.全部資料_ch.TabIndex = 1684
        Me.全部資料_ch.Text = "全部資料"
        Me.全部資料_ch.UseVisualStyleBackColor = True
        '
        '合約控制表_dgv
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.合約控制表_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.合約控制表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.合約控制表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約控制表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約控制表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約控制表_dgv.Location = New System.Drawing.Point(2, 54)
        Me.合約控制表_dgv.Name = "合約控制表_dgv"
        Me.合約控制表_dgv.RowHeadersWidth = 5
        Me.合約控制表_dgv.RowTemplate.Height = 24
        Me.合約控制表_dgv.Size = New System.Drawing.Size(1345, 625)
        Me.合約控制表_dgv.TabIndex = 1681
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(352, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 16)
        Me.Label10.TabIndex = 1691
        Me.Label10.Text = "工程期數"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(251, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 16)
        Me.Label11.TabIndex = 1689
        Me.Label11.Text = "甲方"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(77, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 16)
        Me.Label7.TabIndex = 1686
        Me.Label7.Text = "搜尋"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(1176, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 16)
        Me.Label1.TabIndex = 1704
        Me.Label1.Text = "驗收日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '驗收日_tb
        '
        Me.驗收日_tb.Enabled = False
        Me.驗收日_tb.Location = New System.Drawing.Point(1217, 3)
        Me.驗收日_tb.Name = "驗收日_tb"
        Me.驗收日_tb.Size = New System.Drawing.Size(109, 23)
        Me.驗收日_tb.TabIndex = 1703
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.HXLOGO01
        Me.PictureBox2.Location = New System.Drawing.Point(3, 95)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(473, 61)
        Me.PictureBox2.TabIndex = 1682
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.PGSLOGO01
        Me.PictureBox1.Location = New System.Drawing.Point(3, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(473, 61)
        Me.PictureBox1.TabIndex = 1681
        Me.PictureBox1.TabStop = False
        '
        '合約結案控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Controls.Add(Me.Label372)
        Me.Controls.Add(Me.客戶名稱_tb)
        Me.Controls.Add(Me.Label375)
        Me.Controls.Add(Me.工程名稱_中_tb)
        Me.Controls.Add(Me.完工結案單_bt)
        Me.Controls.Add(Me.請款未結束_ch)
        Me.Controls.Add(Me.備註存檔_bt)
        Me.Controls.Add(Me.請款已結束_ch)
        Me.Controls.Add(Me.備註_tb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.合約編號_tb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.工程期1_ch)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Controls.Add(Me.全部資料_ch)
        Me.Controls.Add(Me.合約控制表_dgv)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.驗收日_tb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "合約結案控制表"
        Me.Text = "合約結案控制表"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.合約控制表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label372 As Label
    Friend WithEvents 客戶名稱_tb As ComboBox
    Friend WithEvents Label375 As Label
    Friend WithEvents 工程名稱_中_tb As TextBox
    Friend WithEvents 完工結案單_bt As Button
    Friend WithEvents 請款未結束_ch As CheckBox
    Friend WithEvents 備註存檔_bt As Button
    Friend WithEvents 請款已結束_ch As CheckBox
    Friend WithEvents 備註_tb As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 合約編號_tb As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 保固期限_tb As TextBox
    Friend WithEvents DTP1 As DateTimePicker
    Friend WithEvents 工程期1_ch As ComboBox
    Friend WithEvents 合約編號1_cb As ComboBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents 全部資料_ch As CheckBox
    Friend WithEvents 合約控制表_dgv As DataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents 驗收日_tb As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
