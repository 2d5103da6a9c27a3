<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 合約執行進度
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.修改合約編號_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.甲方2_dgv = New System.Windows.Forms.DataGridView()
        Me.甲方1_dgv = New System.Windows.Forms.DataGridView()
        Me.甲方_cb = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.合約清單_dgv = New System.Windows.Forms.DataGridView()
        Me.合約號_tb = New System.Windows.Forms.TextBox()
        Me.合約號_lb = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SOP1_P = New System.Windows.Forms.PictureBox()
        Me.SOP2_P = New System.Windows.Forms.PictureBox()
        Me.SOP8_P = New System.Windows.Forms.PictureBox()
        Me.SOP3_P = New System.Windows.Forms.PictureBox()
        Me.SOP4_P = New System.Windows.Forms.PictureBox()
        Me.SOP7_P = New System.Windows.Forms.PictureBox()
        Me.SOP5_P = New System.Windows.Forms.PictureBox()
        Me.SOP6_P = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.甲方_lb = New System.Windows.Forms.Label()
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.甲方2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.甲方1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.合約清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP1_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP2_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP8_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP3_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP4_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP7_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP5_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SOP6_P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '修改合約編號_bt
        '
        Me.修改合約編號_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.修改合約編號_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.修改合約編號_bt.ForeColor = System.Drawing.Color.Black
        Me.修改合約編號_bt.Location = New System.Drawing.Point(503, 2)
        Me.修改合約編號_bt.Name = "修改合約編號_bt"
        Me.修改合約編號_bt.Size = New System.Drawing.Size(249, 30)
        Me.修改合約編號_bt.TabIndex = 1748
        Me.修改合約編號_bt.Text = "修改合約編號 / Ubah nomor kontrak"
        Me.修改合約編號_bt.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(994, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(347, 16)
        Me.Label1.TabIndex = 1747
        Me.Label1.Text = "出現藍燈為邏輯異常 / Cahaya Biru Adalah Pengecualian Logis"
        '
        '語轉扭_bt
        '
        Me.語轉扭_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.語轉扭_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.語轉扭_bt.ForeColor = System.Drawing.Color.Black
        Me.語轉扭_bt.Location = New System.Drawing.Point(477, 2)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Size = New System.Drawing.Size(23, 30)
        Me.語轉扭_bt.TabIndex = 1746
        Me.語轉扭_bt.Text = "L"
        Me.語轉扭_bt.UseVisualStyleBackColor = True
        '
        '語言_dgv
        '
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.Location = New System.Drawing.Point(310, 32)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.RowHeadersWidth = 5
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Size = New System.Drawing.Size(81, 49)
        Me.語言_dgv.TabIndex = 1669
        '
        'DTP1
        '
        Me.DTP1.CustomFormat = "yyyy/MM/dd"
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.Location = New System.Drawing.Point(310, 3)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(87, 23)
        Me.DTP1.TabIndex = 1668
        '
        '甲方2_dgv
        '
        Me.甲方2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.甲方2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.甲方2_dgv.Location = New System.Drawing.Point(156, 2)
        Me.甲方2_dgv.Name = "甲方2_dgv"
        Me.甲方2_dgv.ReadOnly = True
        Me.甲方2_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle5.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.甲方2_dgv.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.甲方2_dgv.RowTemplate.Height = 24
        Me.甲方2_dgv.Size = New System.Drawing.Size(148, 219)
        Me.甲方2_dgv.TabIndex = 840
        '
        '甲方1_dgv
        '
        Me.甲方1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.甲方1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.甲方1_dgv.Location = New System.Drawing.Point(3, 2)
        Me.甲方1_dgv.Name = "甲方1_dgv"
        Me.甲方1_dgv.ReadOnly = True
        Me.甲方1_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle6.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.甲方1_dgv.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.甲方1_dgv.RowTemplate.Height = 24
        Me.甲方1_dgv.Size = New System.Drawing.Size(148, 219)
        Me.甲方1_dgv.TabIndex = 839
        '
        '甲方_cb
        '
        Me.甲方_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.甲方_cb.ForeColor = System.Drawing.Color.Blue
        Me.甲方_cb.FormattingEnabled = True
        Me.甲方_cb.Items.AddRange(New Object() {"", "第一期", "第二期", "第三期", "第四期", "第五期", "第六期", "第七期", "第八期", "第九期", "第十期"})
        Me.甲方_cb.Location = New System.Drawing.Point(67, 2)
        Me.甲方_cb.Name = "甲方_cb"
        Me.甲方_cb.Size = New System.Drawing.Size(183, 24)
        Me.甲方_cb.TabIndex = 1743
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.語言_dgv)
        Me.Panel1.Controls.Add(Me.DTP1)
        Me.Panel1.Controls.Add(Me.甲方2_dgv)
        Me.Panel1.Controls.Add(Me.甲方1_dgv)
        Me.Panel1.Location = New System.Drawing.Point(12, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 226)
        Me.Panel1.TabIndex = 1745
        Me.Panel1.Visible = False
        '
        '合約清單_dgv
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.合約清單_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.合約清單_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.合約清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約清單_dgv.BackgroundColor = System.Drawing.Color.White
        Me.合約清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.合約清單_dgv.Location = New System.Drawing.Point(6, 62)
        Me.合約清單_dgv.Name = "合約清單_dgv"
        Me.合約清單_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle8.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約清單_dgv.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.合約清單_dgv.RowTemplate.Height = 24
        Me.合約清單_dgv.Size = New System.Drawing.Size(1338, 617)
        Me.合約清單_dgv.TabIndex = 1716
        '
        '合約號_tb
        '
        Me.合約號_tb.Enabled = False
        Me.合約號_tb.Location = New System.Drawing.Point(317, 2)
        Me.合約號_tb.Name = "合約號_tb"
        Me.合約號_tb.Size = New System.Drawing.Size(159, 23)
        Me.合約號_tb.TabIndex = 1742
        '
        '合約號_lb
        '
        Me.合約號_lb.AutoSize = True
        Me.合約號_lb.Location = New System.Drawing.Point(256, 5)
        Me.合約號_lb.Name = "合約號_lb"
        Me.合約號_lb.Size = New System.Drawing.Size(52, 16)
        Me.合約號_lb.TabIndex = 1741
        Me.合約號_lb.Text = "合約號 : "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(37, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 16)
        Me.Label17.TabIndex = 1740
        Me.Label17.Text = "SOP1 - 報價"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1220, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 16)
        Me.Label18.TabIndex = 1739
        Me.Label18.Text = "SOP8 - 結案"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1048, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 16)
        Me.Label19.TabIndex = 1738
        Me.Label19.Text = "SOP7 - 保固"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(886, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 16)
        Me.Label20.TabIndex = 1737
        Me.Label20.Text = "SOP6 - 驗收"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(713, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 16)
        Me.Label21.TabIndex = 1736
        Me.Label21.Text = "SOP5 - 施工"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(200, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 16)
        Me.Label22.TabIndex = 1733
        Me.Label22.Text = "SOP2 - 立約"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(555, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 16)
        Me.Label23.TabIndex = 1735
        Me.Label23.Text = "SOP4 - 到料"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(399, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 16)
        Me.Label24.TabIndex = 1734
        Me.Label24.Text = "SOP3 - 收訂"
        '
        'SOP1_P
        '
        Me.SOP1_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP1_P.Location = New System.Drawing.Point(5, 29)
        Me.SOP1_P.Name = "SOP1_P"
        Me.SOP1_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP1_P.TabIndex = 1724
        Me.SOP1_P.TabStop = False
        '
        'SOP2_P
        '
        Me.SOP2_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP2_P.Location = New System.Drawing.Point(168, 29)
        Me.SOP2_P.Name = "SOP2_P"
        Me.SOP2_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP2_P.TabIndex = 1717
        Me.SOP2_P.TabStop = False
        '
        'SOP8_P
        '
        Me.SOP8_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP8_P.Location = New System.Drawing.Point(1188, 29)
        Me.SOP8_P.Name = "SOP8_P"
        Me.SOP8_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP8_P.TabIndex = 1723
        Me.SOP8_P.TabStop = False
        '
        'SOP3_P
        '
        Me.SOP3_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP3_P.Location = New System.Drawing.Point(367, 29)
        Me.SOP3_P.Name = "SOP3_P"
        Me.SOP3_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP3_P.TabIndex = 1718
        Me.SOP3_P.TabStop = False
        '
        'SOP4_P
        '
        Me.SOP4_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP4_P.Location = New System.Drawing.Point(523, 29)
        Me.SOP4_P.Name = "SOP4_P"
        Me.SOP4_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP4_P.TabIndex = 1719
        Me.SOP4_P.TabStop = False
        '
        'SOP7_P
        '
        Me.SOP7_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP7_P.Location = New System.Drawing.Point(1016, 29)
        Me.SOP7_P.Name = "SOP7_P"
        Me.SOP7_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP7_P.TabIndex = 1722
        Me.SOP7_P.TabStop = False
        '
        'SOP5_P
        '
        Me.SOP5_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP5_P.Location = New System.Drawing.Point(681, 29)
        Me.SOP5_P.Name = "SOP5_P"
        Me.SOP5_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP5_P.TabIndex = 1720
        Me.SOP5_P.TabStop = False
        '
        'SOP6_P
        '
        Me.SOP6_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SOP6_P.Location = New System.Drawing.Point(854, 29)
        Me.SOP6_P.Name = "SOP6_P"
        Me.SOP6_P.Size = New System.Drawing.Size(30, 30)
        Me.SOP6_P.TabIndex = 1721
        Me.SOP6_P.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1218, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 16)
        Me.Label16.TabIndex = 1732
        Me.Label16.Text = "Kasus Ditutup"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1048, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 16)
        Me.Label15.TabIndex = 1731
        Me.Label15.Text = "Jaminan"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(886, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 1730
        Me.Label14.Text = "Inspeksi"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(713, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 16)
        Me.Label13.TabIndex = 1729
        Me.Label13.Text = "Konstruksi Dimulai"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(555, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 16)
        Me.Label12.TabIndex = 1728
        Me.Label12.Text = "Bahan Tiba"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(399, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 16)
        Me.Label11.TabIndex = 1727
        Me.Label11.Text = "Ambil Setoran"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(200, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(157, 16)
        Me.Label10.TabIndex = 1726
        Me.Label10.Text = "Penandatanganan Kontrak"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(37, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 1725
        Me.Label9.Text = "Harga Yang Dikutip"
        '
        '甲方_lb
        '
        Me.甲方_lb.AutoSize = True
        Me.甲方_lb.BackColor = System.Drawing.SystemColors.Control
        Me.甲方_lb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.甲方_lb.Location = New System.Drawing.Point(6, 6)
        Me.甲方_lb.Name = "甲方_lb"
        Me.甲方_lb.Size = New System.Drawing.Size(61, 16)
        Me.甲方_lb.TabIndex = 1744
        Me.甲方_lb.Text = "甲方簡稱 :"
        Me.甲方_lb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '合約執行進度
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Controls.Add(Me.修改合約編號_bt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.語轉扭_bt)
        Me.Controls.Add(Me.甲方_cb)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.合約清單_dgv)
        Me.Controls.Add(Me.合約號_tb)
        Me.Controls.Add(Me.合約號_lb)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.SOP1_P)
        Me.Controls.Add(Me.SOP2_P)
        Me.Controls.Add(Me.SOP8_P)
        Me.Controls.Add(Me.SOP3_P)
        Me.Controls.Add(Me.SOP4_P)
        Me.Controls.Add(Me.SOP7_P)
        Me.Controls.Add(Me.SOP5_P)
        Me.Controls.Add(Me.SOP6_P)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.甲方_lb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.KeyPreview = True
        Me.Name = "合約執行進度"
        Me.Text = "合約執行進度"
        CType(Me.語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.甲方2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.甲方1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.合約清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP1_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP2_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP8_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP3_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP4_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP7_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP5_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SOP6_P, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 修改合約編號_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents 語轉扭_bt As Button
    Friend WithEvents 語言_dgv As DataGridView
    Friend WithEvents DTP1 As DateTimePicker
    Friend WithEvents 甲方2_dgv As DataGridView
    Friend WithEvents 甲方1_dgv As DataGridView
    Friend WithEvents 甲方_cb As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents 合約清單_dgv As DataGridView
    Friend WithEvents 合約號_tb As TextBox
    Friend WithEvents 合約號_lb As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents SOP1_P As PictureBox
    Friend WithEvents SOP2_P As PictureBox
    Friend WithEvents SOP8_P As PictureBox
    Friend WithEvents SOP3_P As PictureBox
    Friend WithEvents SOP4_P As PictureBox
    Friend WithEvents SOP7_P As PictureBox
    Friend WithEvents SOP5_P As PictureBox
    Friend WithEvents SOP6_P As PictureBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 甲方_lb As Label
End Class
