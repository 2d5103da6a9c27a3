Partial Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.主表_dgv = New System.Windows.Forms.DataGridView()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月1_dgv = New System.Windows.Forms.DataGridView()
        Me.月2_dgv = New System.Windows.Forms.DataGridView()
        Me.月3_dgv = New System.Windows.Forms.DataGridView()
        Me.月4_dgv = New System.Windows.Forms.DataGridView()
        Me.月5_dgv = New System.Windows.Forms.DataGridView()
        Me.月6_dgv = New System.Windows.Forms.DataGridView()
        Me.月7_dgv = New System.Windows.Forms.DataGridView()
        Me.月8_dgv = New System.Windows.Forms.DataGridView()
        Me.月9_dgv = New System.Windows.Forms.DataGridView()
        Me.月10_dgv = New System.Windows.Forms.DataGridView()
        Me.月11_dgv = New System.Windows.Forms.DataGridView()
        Me.月12_dgv = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.重新整理_bt = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.資本1_tb = New System.Windows.Forms.TextBox()
        Me.收入1_tb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.支出1_tb = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.月結1_tb = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.資本2_tb = New System.Windows.Forms.TextBox()
        Me.收入2_tb = New System.Windows.Forms.TextBox()
        Me.支出2_tb = New System.Windows.Forms.TextBox()
        Me.月結2_tb = New System.Windows.Forms.TextBox()
        Me.資本3_tb = New System.Windows.Forms.TextBox()
        Me.收入3_tb = New System.Windows.Forms.TextBox()
        Me.支出3_tb = New System.Windows.Forms.TextBox()
        Me.月結3_tb = New System.Windows.Forms.TextBox()
        Me.資本4_tb = New System.Windows.Forms.TextBox()
        Me.收入4_tb = New System.Windows.Forms.TextBox()
        Me.支出4_tb = New System.Windows.Forms.TextBox()
        Me.月結4_tb = New System.Windows.Forms.TextBox()
        Me.資本5_tb = New System.Windows.Forms.TextBox()
        Me.收入5_tb = New System.Windows.Forms.TextBox()
        Me.支出5_tb = New System.Windows.Forms.TextBox()
        Me.月結5_tb = New System.Windows.Forms.TextBox()
        Me.資本6_tb = New System.Windows.Forms.TextBox()
        Me.收入6_tb = New System.Windows.Forms.TextBox()
        Me.支出6_tb = New System.Windows.Forms.TextBox()
        Me.月結6_tb = New System.Windows.Forms.TextBox()
        Me.結存6_tb = New System.Windows.Forms.TextBox()
        Me.結存5_tb = New System.Windows.Forms.TextBox()
        Me.結存4_tb = New System.Windows.Forms.TextBox()
        Me.結存3_tb = New System.Windows.Forms.TextBox()
        Me.結存2_tb = New System.Windows.Forms.TextBox()
        Me.結存1_tb = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.結存7_tb = New System.Windows.Forms.TextBox()
        Me.月結7_tb = New System.Windows.Forms.TextBox()
        Me.支出7_tb = New System.Windows.Forms.TextBox()
        Me.收入7_tb = New System.Windows.Forms.TextBox()
        Me.資本7_tb = New System.Windows.Forms.TextBox()
        Me.結存8_tb = New System.Windows.Forms.TextBox()
        Me.月結8_tb = New System.Windows.Forms.TextBox()
        Me.支出8_tb = New System.Windows.Forms.TextBox()
        Me.收入8_tb = New System.Windows.Forms.TextBox()
        Me.資本8_tb = New System.Windows.Forms.TextBox()
        Me.結存9_tb = New System.Windows.Forms.TextBox()
        Me.月結9_tb = New System.Windows.Forms.TextBox()
        Me.支出9_tb = New System.Windows.Forms.TextBox()
        Me.收入9_tb = New System.Windows.Forms.TextBox()
        Me.資本9_tb = New System.Windows.Forms.TextBox()
        Me.結存10_tb = New System.Windows.Forms.TextBox()
        Me.月結10_tb = New System.Windows.Forms.TextBox()
        Me.支出10_tb = New System.Windows.Forms.TextBox()
        Me.收入10_tb = New System.Windows.Forms.TextBox()
        Me.資本10_tb = New System.Windows.Forms.TextBox()
        Me.結存11_tb = New System.Windows.Forms.TextBox()
        Me.月結11_tb = New System.Windows.Forms.TextBox()
        Me.支出11_tb = New System.Windows.Forms.TextBox()
        Me.收入11_tb = New System.Windows.Forms.TextBox()
        Me.資本11_tb = New System.Windows.Forms.TextBox()
        Me.結存12_tb = New System.Windows.Forms.TextBox()
        Me.月結12_tb = New System.Windows.Forms.TextBox()
        Me.支出12_tb = New System.Windows.Forms.TextBox()
        Me.收入12_tb = New System.Windows.Forms.TextBox()
        Me.資本12_tb = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.總資本_tb = New System.Windows.Forms.TextBox()
        Me.總收入_tb = New System.Windows.Forms.TextBox()
        Me.總支出_tb = New System.Windows.Forms.TextBox()
        Me.總損益_tb = New System.Windows.Forms.TextBox()
        Me.損益_tb12 = New System.Windows.Forms.TextBox()
        Me.損益_tb11 = New System.Windows.Forms.TextBox()
        Me.損益_tb10 = New System.Windows.Forms.TextBox()
        Me.損益_tb9 = New System.Windows.Forms.TextBox()
        Me.損益_tb8 = New System.Windows.Forms.TextBox()
        Me.損益_tb7 = New System.Windows.Forms.TextBox()
        Me.損益_tb6 = New System.Windows.Forms.TextBox()
        Me.損益_tb5 = New System.Windows.Forms.TextBox()
        Me.損益_tb4 = New System.Windows.Forms.TextBox()
        Me.損益_tb3 = New System.Windows.Forms.TextBox()
        Me.損益_tb2 = New System.Windows.Forms.TextBox()
        Me.損益_tb1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.匯差12_tb = New System.Windows.Forms.TextBox()
        Me.匯差11_tb = New System.Windows.Forms.TextBox()
        Me.匯差10_tb = New System.Windows.Forms.TextBox()
        Me.匯差9_tb = New System.Windows.Forms.TextBox()
        Me.匯差8_tb = New System.Windows.Forms.TextBox()
        Me.匯差7_tb = New System.Windows.Forms.TextBox()
        Me.匯差6_tb = New System.Windows.Forms.TextBox()
        Me.匯差5_tb = New System.Windows.Forms.TextBox()
        Me.匯差4_tb = New System.Windows.Forms.TextBox()
        Me.匯差3_tb = New System.Windows.Forms.TextBox()
        Me.匯差2_tb = New System.Windows.Forms.TextBox()
        Me.匯差1_tb = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.彙總資料存檔_bt = New System.Windows.Forms.Button()
        Me.非稅_ch = New System.Windows.Forms.CheckBox()
        Me.含稅_ch = New System.Windows.Forms.CheckBox()
        Me.全部_ch = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.主表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月4_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月5_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月6_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月7_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月8_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月9_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月10_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月11_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月12_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 24)
        Me.Label1.TabIndex = 1098
        Me.Label1.Text = "財務決算表"
        '
        '主表_dgv
        '
        Me.主表_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.主表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主表_dgv.BackgroundColor = System.Drawing.Color.White
        Me.主表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.主表_dgv.Location = New System.Drawing.Point(6, 28)
        Me.主表_dgv.Name = "主表_dgv"
        Me.主表_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.主表_dgv.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.主表_dgv.RowTemplate.Height = 24
        Me.主表_dgv.Size = New System.Drawing.Size(491, 754)
        Me.主表_dgv.TabIndex = 1097
        '
        '年份_cb
        '
        Me.年份_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.年份_cb.FormattingEnabled = True
        Me.年份_cb.Items.AddRange(New Object() {"2019"})
        Me.年份_cb.Location = New System.Drawing.Point(113, 3)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(70, 23)
        Me.年份_cb.TabIndex = 1099
        '
        '月1_dgv
        '
        Me.月1_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月1_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月1_dgv.Location = New System.Drawing.Point(481, 28)
        Me.月1_dgv.Name = "月1_dgv"
        Me.月1_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月1_dgv.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.月1_dgv.RowTemplate.Height = 24
        Me.月1_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月1_dgv.TabIndex = 1100
        '
        '月2_dgv
        '
        Me.月2_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月2_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月2_dgv.Location = New System.Drawing.Point(599, 28)
        Me.月2_dgv.Name = "月2_dgv"
        Me.月2_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月2_dgv.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.月2_dgv.RowTemplate.Height = 24
        Me.月2_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月2_dgv.TabIndex = 1101
        '
        '月3_dgv
        '
        Me.月3_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月3_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月3_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月3_dgv.Location = New System.Drawing.Point(717, 28)
        Me.月3_dgv.Name = "月3_dgv"
        Me.月3_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月3_dgv.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.月3_dgv.RowTemplate.Height = 24
        Me.月3_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月3_dgv.TabIndex = 1102
        '
        '月4_dgv
        '
        Me.月4_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月4_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月4_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月4_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月4_dgv.Location = New System.Drawing.Point(835, 28)
        Me.月4_dgv.Name = "月4_dgv"
        Me.月4_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月4_dgv.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.月4_dgv.RowTemplate.Height = 24
        Me.月4_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月4_dgv.TabIndex = 1103
        '
        '月5_dgv
        '
        Me.月5_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月5_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月5_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月5_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月5_dgv.Location = New System.Drawing.Point(953, 28)
        Me.月5_dgv.Name = "月5_dgv"
        Me.月5_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月5_dgv.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.月5_dgv.RowTemplate.Height = 24
        Me.月5_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月5_dgv.TabIndex = 1104
        '
        '月6_dgv
        '
        Me.月6_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月6_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月6_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月6_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月6_dgv.Location = New System.Drawing.Point(1071, 28)
        Me.月6_dgv.Name = "月6_dgv"
        Me.月6_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月6_dgv.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.月6_dgv.RowTemplate.Height = 24
        Me.月6_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月6_dgv.TabIndex = 1105
        '
        '月7_dgv
        '
        Me.月7_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月7_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月7_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月7_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月7_dgv.Location = New System.Drawing.Point(1189, 28)
        Me.月7_dgv.Name = "月7_dgv"
        Me.月7_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月7_dgv.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.月7_dgv.RowTemplate.Height = 24
        Me.月7_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月7_dgv.TabIndex = 1106
        '
        '月8_dgv
        '
        Me.月8_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月8_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月8_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月8_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月8_dgv.Location = New System.Drawing.Point(1307, 28)
        Me.月8_dgv.Name = "月8_dgv"
        Me.月8_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月8_dgv.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.月8_dgv.RowTemplate.Height = 24
        Me.月8_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月8_dgv.TabIndex = 1107
        '
        '月9_dgv
        '
        Me.月9_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月9_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月9_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月9_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月9_dgv.Location = New System.Drawing.Point(1425, 28)
        Me.月9_dgv.Name = "月9_dgv"
        Me.月9_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月9_dgv.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.月9_dgv.RowTemplate.Height = 24
        Me.月9_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月9_dgv.TabIndex = 1108
        '
        '月10_dgv
        '
        Me.月10_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月10_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月10_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月10_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月10_dgv.Location = New System.Drawing.Point(1543, 28)
        Me.月10_dgv.Name = "月10_dgv"
        Me.月10_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月10_dgv.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.月10_dgv.RowTemplate.Height = 24
        Me.月10_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月10_dgv.TabIndex = 1109
        '
        '月11_dgv
        '
        Me.月11_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月11_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月11_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月11_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月11_dgv.Location = New System.Drawing.Point(1661, 28)
        Me.月11_dgv.Name = "月11_dgv"
        Me.月11_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月11_dgv.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.月11_dgv.RowTemplate.Height = 24
        Me.月11_dgv.Size = New System.Drawing.Size(135, 754)
        Me.月11_dgv.TabIndex = 1110
        '
        '月12_dgv
        '
        Me.月12_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月12_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月12_dgv.BackgroundColor = System.Drawing.Color.White
        Me.月12_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月12_dgv.Location = New System.Drawing.Point(1779, 28)
        Me.月12_dgv.Name = "月12_dgv"
        Me.月12_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.月12_dgv.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.月12_dgv.RowTemplate.Height = 24
        Me.月12_dgv.Size = New System.Drawing.Size(116, 754)
        Me.月12_dgv.TabIndex = 1111
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(477, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 1112
        Me.Label2.Text = "1月"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(595, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 24)
        Me.Label3.TabIndex = 1113
        Me.Label3.Text = "2月"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(713, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 24)
        Me.Label4.TabIndex = 1114
        Me.Label4.Text = "3月"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(831, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 24)
        Me.Label5.TabIndex = 1115
        Me.Label5.Text = "4月"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(949, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 1116
        Me.Label6.Text = "5月"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(1067, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 24)
        Me.Label7.TabIndex = 1117
        Me.Label7.Text = "6月"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(1185, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 24)
        Me.Label8.TabIndex = 1118
        Me.Label8.Text = "7月"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(1303, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 24)
        Me.Label9.TabIndex = 1119
        Me.Label9.Text = "8月"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(1421, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 24)
        Me.Label10.TabIndex = 1120
        Me.Label10.Text = "9月"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(1539, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 24)
        Me.Label11.TabIndex = 1121
        Me.Label11.Text = "10月"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(1657, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 24)
        Me.Label12.TabIndex = 1122
        Me.Label12.Text = "11月"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(1775, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 24)
        Me.Label13.TabIndex = 1123
        Me.Label13.Text = "12月"
        '
        '重新整理_bt
        '
        Me.重新整理_bt.Location = New System.Drawing.Point(189, 0)
        Me.重新整理_bt.Name = "重新整理_bt"
        Me.重新整理_bt.Size = New System.Drawing.Size(75, 28)
        Me.重新整理_bt.TabIndex = 1124
        Me.重新整理_bt.Text = "重新整理"
        Me.重新整理_bt.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(306, 790)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 15)
        Me.Label14.TabIndex = 1125
        Me.Label14.Text = "新增資本"
        '
        '資本1_tb
        '
        Me.資本1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本1_tb.ForeColor = System.Drawing.Color.Green
        Me.資本1_tb.Location = New System.Drawing.Point(481, 788)
        Me.資本1_tb.Name = "資本1_tb"
        Me.資本1_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本1_tb.TabIndex = 1126
        Me.資本1_tb.Text = "0"
        Me.資本1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入1_tb
        '
        Me.收入1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入1_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入1_tb.Location = New System.Drawing.Point(481, 848)
        Me.收入1_tb.Name = "收入1_tb"
        Me.收入1_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入1_tb.TabIndex = 1128
        Me.收入1_tb.Text = "0"
        Me.收入1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(306, 849)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 15)
        Me.Label15.TabIndex = 1127
        Me.Label15.Text = "收入合計"
        '
        '支出1_tb
        '
        Me.支出1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出1_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出1_tb.Location = New System.Drawing.Point(481, 868)
        Me.支出1_tb.Name = "支出1_tb"
        Me.支出1_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出1_tb.TabIndex = 1130
        Me.支出1_tb.Text = "0"
        Me.支出1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(306, 869)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 15)
        Me.Label16.TabIndex = 1129
        Me.Label16.Text = "支出合計"
        '
        '月結1_tb
        '
        Me.月結1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結1_tb.Location = New System.Drawing.Point(481, 908)
        Me.月結1_tb.Name = "月結1_tb"
        Me.月結1_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結1_tb.TabIndex = 1132
        Me.月結1_tb.Text = "0"
        Me.月結1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(306, 909)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 15)
        Me.Label17.TabIndex = 1131
        Me.Label17.Text = "本月結存"
        '
        '資本2_tb
        '
        Me.資本2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本2_tb.ForeColor = System.Drawing.Color.Green
        Me.資本2_tb.Location = New System.Drawing.Point(599, 788)
        Me.資本2_tb.Name = "資本2_tb"
        Me.資本2_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本2_tb.TabIndex = 1133
        Me.資本2_tb.Text = "0"
        Me.資本2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入2_tb
        '
        Me.收入2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入2_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入2_tb.Location = New System.Drawing.Point(599, 848)
        Me.收入2_tb.Name = "收入2_tb"
        Me.收入2_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入2_tb.TabIndex = 1134
        Me.收入2_tb.Text = "0"
        Me.收入2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出2_tb
        '
        Me.支出2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出2_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出2_tb.Location = New System.Drawing.Point(599, 868)
        Me.支出2_tb.Name = "支出2_tb"
        Me.支出2_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出2_tb.TabIndex = 1135
        Me.支出2_tb.Text = "0"
        Me.支出2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結2_tb
        '
        Me.月結2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結2_tb.Location = New System.Drawing.Point(599, 908)
        Me.月結2_tb.Name = "月結2_tb"
        Me.月結2_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結2_tb.TabIndex = 1136
        Me.月結2_tb.Text = "0"
        Me.月結2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本3_tb
        '
        Me.資本3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本3_tb.ForeColor = System.Drawing.Color.Green
        Me.資本3_tb.Location = New System.Drawing.Point(717, 788)
        Me.資本3_tb.Name = "資本3_tb"
        Me.資本3_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本3_tb.TabIndex = 1137
        Me.資本3_tb.Text = "0"
        Me.資本3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入3_tb
        '
        Me.收入3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入3_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入3_tb.Location = New System.Drawing.Point(717, 848)
        Me.收入3_tb.Name = "收入3_tb"
        Me.收入3_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入3_tb.TabIndex = 1138
        Me.收入3_tb.Text = "0"
        Me.收入3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出3_tb
        '
        Me.支出3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出3_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出3_tb.Location = New System.Drawing.Point(717, 868)
        Me.支出3_tb.Name = "支出3_tb"
        Me.支出3_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出3_tb.TabIndex = 1139
        Me.支出3_tb.Text = "0"
        Me.支出3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結3_tb
        '
        Me.月結3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結3_tb.Location = New System.Drawing.Point(717, 908)
        Me.月結3_tb.Name = "月結3_tb"
        Me.月結3_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結3_tb.TabIndex = 1140
        Me.月結3_tb.Text = "0"
        Me.月結3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本4_tb
        '
        Me.資本4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本4_tb.ForeColor = System.Drawing.Color.Green
        Me.資本4_tb.Location = New System.Drawing.Point(835, 788)
        Me.資本4_tb.Name = "資本4_tb"
        Me.資本4_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本4_tb.TabIndex = 1141
        Me.資本4_tb.Text = "0"
        Me.資本4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入4_tb
        '
        Me.收入4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入4_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入4_tb.Location = New System.Drawing.Point(835, 848)
        Me.收入4_tb.Name = "收入4_tb"
        Me.收入4_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入4_tb.TabIndex = 1142
        Me.收入4_tb.Text = "0"
        Me.收入4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出4_tb
        '
        Me.支出4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出4_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出4_tb.Location = New System.Drawing.Point(835, 868)
        Me.支出4_tb.Name = "支出4_tb"
        Me.支出4_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出4_tb.TabIndex = 1143
        Me.支出4_tb.Text = "0"
        Me.支出4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結4_tb
        '
        Me.月結4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結4_tb.Location = New System.Drawing.Point(835, 908)
        Me.月結4_tb.Name = "月結4_tb"
        Me.月結4_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結4_tb.TabIndex = 1144
        Me.月結4_tb.Text = "0"
        Me.月結4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本5_tb
        '
        Me.資本5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本5_tb.ForeColor = System.Drawing.Color.Green
        Me.資本5_tb.Location = New System.Drawing.Point(953, 788)
        Me.資本5_tb.Name = "資本5_tb"
        Me.資本5_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本5_tb.TabIndex = 1145
        Me.資本5_tb.Text = "0"
        Me.資本5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入5_tb
        '
        Me.收入5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入5_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入5_tb.Location = New System.Drawing.Point(953, 848)
        Me.收入5_tb.Name = "收入5_tb"
        Me.收入5_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入5_tb.TabIndex = 1146
        Me.收入5_tb.Text = "0"
        Me.收入5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出5_tb
        '
        Me.支出5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出5_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出5_tb.Location = New System.Drawing.Point(953, 868)
        Me.支出5_tb.Name = "支出5_tb"
        Me.支出5_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出5_tb.TabIndex = 1147
        Me.支出5_tb.Text = "0"
        Me.支出5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結5_tb
        '
        Me.月結5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結5_tb.Location = New System.Drawing.Point(953, 908)
        Me.月結5_tb.Name = "月結5_tb"
        Me.月結5_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結5_tb.TabIndex = 1148
        Me.月結5_tb.Text = "0"
        Me.月結5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本6_tb
        '
        Me.資本6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本6_tb.ForeColor = System.Drawing.Color.Green
        Me.資本6_tb.Location = New System.Drawing.Point(1071, 788)
        Me.資本6_tb.Name = "資本6_tb"
        Me.資本6_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本6_tb.TabIndex = 1149
        Me.資本6_tb.Text = "0"
        Me.資本6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入6_tb
        '
        Me.收入6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入6_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入6_tb.Location = New System.Drawing.Point(1071, 848)
        Me.收入6_tb.Name = "收入6_tb"
        Me.收入6_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入6_tb.TabIndex = 1150
        Me.收入6_tb.Text = "0"
        Me.收入6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出6_tb
        '
        Me.支出6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出6_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出6_tb.Location = New System.Drawing.Point(1071, 868)
        Me.支出6_tb.Name = "支出6_tb"
        Me.支出6_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出6_tb.TabIndex = 1151
        Me.支出6_tb.Text = "0"
        Me.支出6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結6_tb
        '
        Me.月結6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結6_tb.Location = New System.Drawing.Point(1071, 908)
        Me.月結6_tb.Name = "月結6_tb"
        Me.月結6_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結6_tb.TabIndex = 1152
        Me.月結6_tb.Text = "0"
        Me.月結6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存6_tb
        '
        Me.結存6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存6_tb.Location = New System.Drawing.Point(1071, 828)
        Me.結存6_tb.Name = "結存6_tb"
        Me.結存6_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存6_tb.TabIndex = 1158
        Me.結存6_tb.Text = "0"
        Me.結存6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存5_tb
        '
        Me.結存5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存5_tb.Location = New System.Drawing.Point(953, 828)
        Me.結存5_tb.Name = "結存5_tb"
        Me.結存5_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存5_tb.TabIndex = 1157
        Me.結存5_tb.Text = "0"
        Me.結存5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存4_tb
        '
        Me.結存4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存4_tb.Location = New System.Drawing.Point(835, 828)
        Me.結存4_tb.Name = "結存4_tb"
        Me.結存4_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存4_tb.TabIndex = 1156
        Me.結存4_tb.Text = "0"
        Me.結存4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存3_tb
        '
        Me.結存3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存3_tb.Location = New System.Drawing.Point(717, 828)
        Me.結存3_tb.Name = "結存3_tb"
        Me.結存3_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存3_tb.TabIndex = 1155
        Me.結存3_tb.Text = "0"
        Me.結存3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存2_tb
        '
        Me.結存2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存2_tb.Location = New System.Drawing.Point(599, 828)
        Me.結存2_tb.Name = "結存2_tb"
        Me.結存2_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存2_tb.TabIndex = 1154
        Me.結存2_tb.Text = "0"
        Me.結存2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存1_tb
        '
        Me.結存1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存1_tb.Location = New System.Drawing.Point(481, 828)
        Me.結存1_tb.Name = "結存1_tb"
        Me.結存1_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存1_tb.TabIndex = 1153
        Me.結存1_tb.Text = "0"
        Me.結存1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(306, 831)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 15)
        Me.Label18.TabIndex = 1159
        Me.Label18.Text = "上月結存"
        '
        '結存7_tb
        '
        Me.結存7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存7_tb.Location = New System.Drawing.Point(1189, 828)
        Me.結存7_tb.Name = "結存7_tb"
        Me.結存7_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存7_tb.TabIndex = 1164
        Me.結存7_tb.Text = "0"
        Me.結存7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結7_tb
        '
        Me.月結7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結7_tb.Location = New System.Drawing.Point(1189, 908)
        Me.月結7_tb.Name = "月結7_tb"
        Me.月結7_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結7_tb.TabIndex = 1163
        Me.月結7_tb.Text = "0"
        Me.月結7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出7_tb
        '
        Me.支出7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出7_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出7_tb.Location = New System.Drawing.Point(1189, 868)
        Me.支出7_tb.Name = "支出7_tb"
        Me.支出7_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出7_tb.TabIndex = 1162
        Me.支出7_tb.Text = "0"
        Me.支出7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入7_tb
        '
        Me.收入7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入7_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入7_tb.Location = New System.Drawing.Point(1189, 848)
        Me.收入7_tb.Name = "收入7_tb"
        Me.收入7_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入7_tb.TabIndex = 1161
        Me.收入7_tb.Text = "0"
        Me.收入7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本7_tb
        '
        Me.資本7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本7_tb.ForeColor = System.Drawing.Color.Green
        Me.資本7_tb.Location = New System.Drawing.Point(1189, 788)
        Me.資本7_tb.Name = "資本7_tb"
        Me.資本7_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本7_tb.TabIndex = 1160
        Me.資本7_tb.Text = "0"
        Me.資本7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存8_tb
        '
        Me.結存8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存8_tb.Location = New System.Drawing.Point(1307, 828)
        Me.結存8_tb.Name = "結存8_tb"
        Me.結存8_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存8_tb.TabIndex = 1169
        Me.結存8_tb.Text = "0"
        Me.結存8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結8_tb
        '
        Me.月結8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結8_tb.Location = New System.Drawing.Point(1307, 908)
        Me.月結8_tb.Name = "月結8_tb"
        Me.月結8_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結8_tb.TabIndex = 1168
        Me.月結8_tb.Text = "0"
        Me.月結8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出8_tb
        '
        Me.支出8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出8_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出8_tb.Location = New System.Drawing.Point(1307, 868)
        Me.支出8_tb.Name = "支出8_tb"
        Me.支出8_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出8_tb.TabIndex = 1167
        Me.支出8_tb.Text = "0"
        Me.支出8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入8_tb
        '
        Me.收入8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入8_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入8_tb.Location = New System.Drawing.Point(1307, 848)
        Me.收入8_tb.Name = "收入8_tb"
        Me.收入8_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入8_tb.TabIndex = 1166
        Me.收入8_tb.Text = "0"
        Me.收入8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本8_tb
        '
        Me.資本8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本8_tb.ForeColor = System.Drawing.Color.Green
        Me.資本8_tb.Location = New System.Drawing.Point(1307, 788)
        Me.資本8_tb.Name = "資本8_tb"
        Me.資本8_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本8_tb.TabIndex = 1165
        Me.資本8_tb.Text = "0"
        Me.資本8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存9_tb
        '
        Me.結存9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存9_tb.Location = New System.Drawing.Point(1425, 828)
        Me.結存9_tb.Name = "結存9_tb"
        Me.結存9_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存9_tb.TabIndex = 1174
        Me.結存9_tb.Text = "0"
        Me.結存9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結9_tb
        '
        Me.月結9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結9_tb.Location = New System.Drawing.Point(1425, 908)
        Me.月結9_tb.Name = "月結9_tb"
        Me.月結9_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結9_tb.TabIndex = 1173
        Me.月結9_tb.Text = "0"
        Me.月結9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出9_tb
        '
        Me.支出9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出9_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出9_tb.Location = New System.Drawing.Point(1425, 868)
        Me.支出9_tb.Name = "支出9_tb"
        Me.支出9_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出9_tb.TabIndex = 1172
        Me.支出9_tb.Text = "0"
        Me.支出9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入9_tb
        '
        Me.收入9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入9_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入9_tb.Location = New System.Drawing.Point(1425, 848)
        Me.收入9_tb.Name = "收入9_tb"
        Me.收入9_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入9_tb.TabIndex = 1171
        Me.收入9_tb.Text = "0"
        Me.收入9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本9_tb
        '
        Me.資本9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本9_tb.ForeColor = System.Drawing.Color.Green
        Me.資本9_tb.Location = New System.Drawing.Point(1425, 788)
        Me.資本9_tb.Name = "資本9_tb"
        Me.資本9_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本9_tb.TabIndex = 1170
        Me.資本9_tb.Text = "0"
        Me.資本9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存10_tb
        '
        Me.結存10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存10_tb.Location = New System.Drawing.Point(1543, 828)
        Me.結存10_tb.Name = "結存10_tb"
        Me.結存10_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存10_tb.TabIndex = 1179
        Me.結存10_tb.Text = "0"
        Me.結存10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結10_tb
        '
        Me.月結10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結10_tb.Location = New System.Drawing.Point(1543, 908)
        Me.月結10_tb.Name = "月結10_tb"
        Me.月結10_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結10_tb.TabIndex = 1178
        Me.月結10_tb.Text = "0"
        Me.月結10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出10_tb
        '
        Me.支出10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出10_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出10_tb.Location = New System.Drawing.Point(1543, 868)
        Me.支出10_tb.Name = "支出10_tb"
        Me.支出10_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出10_tb.TabIndex = 1177
        Me.支出10_tb.Text = "0"
        Me.支出10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入10_tb
        '
        Me.收入10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入10_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入10_tb.Location = New System.Drawing.Point(1543, 848)
        Me.收入10_tb.Name = "收入10_tb"
        Me.收入10_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入10_tb.TabIndex = 1176
        Me.收入10_tb.Text = "0"
        Me.收入10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本10_tb
        '
        Me.資本10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本10_tb.ForeColor = System.Drawing.Color.Green
        Me.資本10_tb.Location = New System.Drawing.Point(1543, 788)
        Me.資本10_tb.Name = "資本10_tb"
        Me.資本10_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本10_tb.TabIndex = 1175
        Me.資本10_tb.Text = "0"
        Me.資本10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存11_tb
        '
        Me.結存11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存11_tb.Location = New System.Drawing.Point(1661, 828)
        Me.結存11_tb.Name = "結存11_tb"
        Me.結存11_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存11_tb.TabIndex = 1184
        Me.結存11_tb.Text = "0"
        Me.結存11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結11_tb
        '
        Me.月結11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結11_tb.Location = New System.Drawing.Point(1661, 908)
        Me.月結11_tb.Name = "月結11_tb"
        Me.月結11_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結11_tb.TabIndex = 1183
        Me.月結11_tb.Text = "0"
        Me.月結11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出11_tb
        '
        Me.支出11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出11_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出11_tb.Location = New System.Drawing.Point(1661, 868)
        Me.支出11_tb.Name = "支出11_tb"
        Me.支出11_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出11_tb.TabIndex = 1182
        Me.支出11_tb.Text = "0"
        Me.支出11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入11_tb
        '
        Me.收入11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入11_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入11_tb.Location = New System.Drawing.Point(1661, 848)
        Me.收入11_tb.Name = "收入11_tb"
        Me.收入11_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入11_tb.TabIndex = 1181
        Me.收入11_tb.Text = "0"
        Me.收入11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本11_tb
        '
        Me.資本11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本11_tb.ForeColor = System.Drawing.Color.Green
        Me.資本11_tb.Location = New System.Drawing.Point(1661, 788)
        Me.資本11_tb.Name = "資本11_tb"
        Me.資本11_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本11_tb.TabIndex = 1180
        Me.資本11_tb.Text = "0"
        Me.資本11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '結存12_tb
        '
        Me.結存12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.結存12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.結存12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.結存12_tb.Location = New System.Drawing.Point(1779, 828)
        Me.結存12_tb.Name = "結存12_tb"
        Me.結存12_tb.Size = New System.Drawing.Size(116, 16)
        Me.結存12_tb.TabIndex = 1189
        Me.結存12_tb.Text = "0"
        Me.結存12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '月結12_tb
        '
        Me.月結12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.月結12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.月結12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.月結12_tb.Location = New System.Drawing.Point(1779, 908)
        Me.月結12_tb.Name = "月結12_tb"
        Me.月結12_tb.Size = New System.Drawing.Size(116, 16)
        Me.月結12_tb.TabIndex = 1188
        Me.月結12_tb.Text = "0"
        Me.月結12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '支出12_tb
        '
        Me.支出12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.支出12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.支出12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.支出12_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.支出12_tb.Location = New System.Drawing.Point(1779, 868)
        Me.支出12_tb.Name = "支出12_tb"
        Me.支出12_tb.Size = New System.Drawing.Size(116, 16)
        Me.支出12_tb.TabIndex = 1187
        Me.支出12_tb.Text = "0"
        Me.支出12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '收入12_tb
        '
        Me.收入12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.收入12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.收入12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.收入12_tb.ForeColor = System.Drawing.Color.Blue
        Me.收入12_tb.Location = New System.Drawing.Point(1779, 848)
        Me.收入12_tb.Name = "收入12_tb"
        Me.收入12_tb.Size = New System.Drawing.Size(116, 16)
        Me.收入12_tb.TabIndex = 1186
        Me.收入12_tb.Text = "0"
        Me.收入12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '資本12_tb
        '
        Me.資本12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.資本12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.資本12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資本12_tb.ForeColor = System.Drawing.Color.Green
        Me.資本12_tb.Location = New System.Drawing.Point(1779, 788)
        Me.資本12_tb.Name = "資本12_tb"
        Me.資本12_tb.Size = New System.Drawing.Size(116, 16)
        Me.資本12_tb.TabIndex = 1185
        Me.資本12_tb.Text = "0"
        Me.資本12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(267, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(113, 28)
        Me.Button2.TabIndex = 1190
        Me.Button2.Text = "全部資料合併計算"
        Me.Button2.UseVisualStyleBackColor = True
        '
        '總資本_tb
        '
        Me.總資本_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總資本_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總資本_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.總資本_tb.ForeColor = System.Drawing.Color.Green
        Me.總資本_tb.Location = New System.Drawing.Point(359, 788)
        Me.總資本_tb.Name = "總資本_tb"
        Me.總資本_tb.Size = New System.Drawing.Size(116, 16)
        Me.總資本_tb.TabIndex = 1191
        Me.總資本_tb.Text = "0"
        Me.總資本_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '總收入_tb
        '
        Me.總收入_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總收入_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總收入_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.總收入_tb.ForeColor = System.Drawing.Color.Blue
        Me.總收入_tb.Location = New System.Drawing.Point(359, 848)
        Me.總收入_tb.Name = "總收入_tb"
        Me.總收入_tb.Size = New System.Drawing.Size(116, 16)
        Me.總收入_tb.TabIndex = 1192
        Me.總收入_tb.Text = "0"
        Me.總收入_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '總支出_tb
        '
        Me.總支出_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總支出_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總支出_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.總支出_tb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.總支出_tb.Location = New System.Drawing.Point(359, 868)
        Me.總支出_tb.Name = "總支出_tb"
        Me.總支出_tb.Size = New System.Drawing.Size(116, 16)
        Me.總支出_tb.TabIndex = 1193
        Me.總支出_tb.Text = "0"
        Me.總支出_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '總損益_tb
        '
        Me.總損益_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.總損益_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.總損益_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.總損益_tb.Location = New System.Drawing.Point(359, 888)
        Me.總損益_tb.Name = "總損益_tb"
        Me.總損益_tb.Size = New System.Drawing.Size(116, 16)
        Me.總損益_tb.TabIndex = 1206
        Me.總損益_tb.Text = "0"
        Me.總損益_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb12
        '
        Me.損益_tb12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb12.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb12.Location = New System.Drawing.Point(1779, 888)
        Me.損益_tb12.Name = "損益_tb12"
        Me.損益_tb12.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb12.TabIndex = 1205
        Me.損益_tb12.Text = "0"
        Me.損益_tb12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb11
        '
        Me.損益_tb11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb11.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb11.Location = New System.Drawing.Point(1661, 888)
        Me.損益_tb11.Name = "損益_tb11"
        Me.損益_tb11.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb11.TabIndex = 1204
        Me.損益_tb11.Text = "0"
        Me.損益_tb11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb10
        '
        Me.損益_tb10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb10.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb10.Location = New System.Drawing.Point(1543, 888)
        Me.損益_tb10.Name = "損益_tb10"
        Me.損益_tb10.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb10.TabIndex = 1203
        Me.損益_tb10.Text = "0"
        Me.損益_tb10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb9
        '
        Me.損益_tb9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb9.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb9.Location = New System.Drawing.Point(1425, 888)
        Me.損益_tb9.Name = "損益_tb9"
        Me.損益_tb9.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb9.TabIndex = 1202
        Me.損益_tb9.Text = "0"
        Me.損益_tb9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb8
        '
        Me.損益_tb8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb8.Location = New System.Drawing.Point(1307, 888)
        Me.損益_tb8.Name = "損益_tb8"
        Me.損益_tb8.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb8.TabIndex = 1201
        Me.損益_tb8.Text = "0"
        Me.損益_tb8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb7
        '
        Me.損益_tb7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb7.Location = New System.Drawing.Point(1189, 888)
        Me.損益_tb7.Name = "損益_tb7"
        Me.損益_tb7.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb7.TabIndex = 1200
        Me.損益_tb7.Text = "0"
        Me.損益_tb7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb6
        '
        Me.損益_tb6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb6.Location = New System.Drawing.Point(1071, 888)
        Me.損益_tb6.Name = "損益_tb6"
        Me.損益_tb6.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb6.TabIndex = 1199
        Me.損益_tb6.Text = "0"
        Me.損益_tb6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb5
        '
        Me.損益_tb5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb5.Location = New System.Drawing.Point(953, 888)
        Me.損益_tb5.Name = "損益_tb5"
        Me.損益_tb5.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb5.TabIndex = 1198
        Me.損益_tb5.Text = "0"
        Me.損益_tb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb4
        '
        Me.損益_tb4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb4.Location = New System.Drawing.Point(835, 888)
        Me.損益_tb4.Name = "損益_tb4"
        Me.損益_tb4.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb4.TabIndex = 1197
        Me.損益_tb4.Text = "0"
        Me.損益_tb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb3
        '
        Me.損益_tb3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb3.Location = New System.Drawing.Point(717, 888)
        Me.損益_tb3.Name = "損益_tb3"
        Me.損益_tb3.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb3.TabIndex = 1196
        Me.損益_tb3.Text = "0"
        Me.損益_tb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb2
        '
        Me.損益_tb2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb2.Location = New System.Drawing.Point(599, 888)
        Me.損益_tb2.Name = "損益_tb2"
        Me.損益_tb2.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb2.TabIndex = 1195
        Me.損益_tb2.Text = "0"
        Me.損益_tb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '損益_tb1
        '
        Me.損益_tb1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.損益_tb1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.損益_tb1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.損益_tb1.Location = New System.Drawing.Point(481, 888)
        Me.損益_tb1.Name = "損益_tb1"
        Me.損益_tb1.Size = New System.Drawing.Size(116, 16)
        Me.損益_tb1.TabIndex = 1194
        Me.損益_tb1.Text = "0"
        Me.損益_tb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(306, 889)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 15)
        Me.Label19.TabIndex = 1207
        Me.Label19.Text = "損       益"
        '
        '匯差12_tb
        '
        Me.匯差12_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差12_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差12_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差12_tb.Location = New System.Drawing.Point(1779, 808)
        Me.匯差12_tb.Name = "匯差12_tb"
        Me.匯差12_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差12_tb.TabIndex = 1220
        Me.匯差12_tb.Text = "0"
        Me.匯差12_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差11_tb
        '
        Me.匯差11_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差11_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差11_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差11_tb.Location = New System.Drawing.Point(1661, 808)
        Me.匯差11_tb.Name = "匯差11_tb"
        Me.匯差11_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差11_tb.TabIndex = 1219
        Me.匯差11_tb.Text = "0"
        Me.匯差11_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差10_tb
        '
        Me.匯差10_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差10_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差10_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差10_tb.Location = New System.Drawing.Point(1543, 808)
        Me.匯差10_tb.Name = "匯差10_tb"
        Me.匯差10_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差10_tb.TabIndex = 1218
        Me.匯差10_tb.Text = "0"
        Me.匯差10_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差9_tb
        '
        Me.匯差9_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差9_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差9_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差9_tb.Location = New System.Drawing.Point(1425, 808)
        Me.匯差9_tb.Name = "匯差9_tb"
        Me.匯差9_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差9_tb.TabIndex = 1217
        Me.匯差9_tb.Text = "0"
        Me.匯差9_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差8_tb
        '
        Me.匯差8_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差8_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差8_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差8_tb.Location = New System.Drawing.Point(1307, 808)
        Me.匯差8_tb.Name = "匯差8_tb"
        Me.匯差8_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差8_tb.TabIndex = 1216
        Me.匯差8_tb.Text = "0"
        Me.匯差8_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差7_tb
        '
        Me.匯差7_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差7_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差7_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差7_tb.Location = New System.Drawing.Point(1189, 808)
        Me.匯差7_tb.Name = "匯差7_tb"
        Me.匯差7_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差7_tb.TabIndex = 1215
        Me.匯差7_tb.Text = "0"
        Me.匯差7_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差6_tb
        '
        Me.匯差6_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差6_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差6_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差6_tb.Location = New System.Drawing.Point(1071, 808)
        Me.匯差6_tb.Name = "匯差6_tb"
        Me.匯差6_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差6_tb.TabIndex = 1214
        Me.匯差6_tb.Text = "0"
        Me.匯差6_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差5_tb
        '
        Me.匯差5_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差5_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差5_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差5_tb.Location = New System.Drawing.Point(953, 808)
        Me.匯差5_tb.Name = "匯差5_tb"
        Me.匯差5_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差5_tb.TabIndex = 1213
        Me.匯差5_tb.Text = "0"
        Me.匯差5_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差4_tb
        '
        Me.匯差4_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差4_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差4_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差4_tb.Location = New System.Drawing.Point(835, 808)
        Me.匯差4_tb.Name = "匯差4_tb"
        Me.匯差4_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差4_tb.TabIndex = 1212
        Me.匯差4_tb.Text = "0"
        Me.匯差4_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差3_tb
        '
        Me.匯差3_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差3_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差3_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差3_tb.Location = New System.Drawing.Point(717, 808)
        Me.匯差3_tb.Name = "匯差3_tb"
        Me.匯差3_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差3_tb.TabIndex = 1211
        Me.匯差3_tb.Text = "0"
        Me.匯差3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差2_tb
        '
        Me.匯差2_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差2_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差2_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差2_tb.Location = New System.Drawing.Point(599, 808)
        Me.匯差2_tb.Name = "匯差2_tb"
        Me.匯差2_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差2_tb.TabIndex = 1210
        Me.匯差2_tb.Text = "0"
        Me.匯差2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '匯差1_tb
        '
        Me.匯差1_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.匯差1_tb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.匯差1_tb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯差1_tb.Location = New System.Drawing.Point(481, 808)
        Me.匯差1_tb.Name = "匯差1_tb"
        Me.匯差1_tb.Size = New System.Drawing.Size(116, 16)
        Me.匯差1_tb.TabIndex = 1209
        Me.匯差1_tb.Text = "0"
        Me.匯差1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(306, 809)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 15)
        Me.Label20.TabIndex = 1208
        Me.Label20.Text = "匯差"
        '
        '彙總資料存檔_bt
        '
        Me.彙總資料存檔_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.彙總資料存檔_bt.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.彙總資料存檔_bt.ForeColor = System.Drawing.Color.Blue
        Me.彙總資料存檔_bt.Location = New System.Drawing.Point(233, 869)
        Me.彙總資料存檔_bt.Name = "彙總資料存檔_bt"
        Me.彙總資料存檔_bt.Size = New System.Drawing.Size(66, 51)
        Me.彙總資料存檔_bt.TabIndex = 1221
        Me.彙總資料存檔_bt.Text = "彙總資料存檔" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.彙總資料存檔_bt.UseVisualStyleBackColor = True
        '
        '非稅_ch
        '
        Me.非稅_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.非稅_ch.AutoSize = True
        Me.非稅_ch.Location = New System.Drawing.Point(233, 844)
        Me.非稅_ch.Name = "非稅_ch"
        Me.非稅_ch.Size = New System.Drawing.Size(48, 19)
        Me.非稅_ch.TabIndex = 1505
        Me.非稅_ch.Text = "非稅"
        Me.非稅_ch.UseVisualStyleBackColor = True
        '
        '含稅_ch
        '
        Me.含稅_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.含稅_ch.AutoSize = True
        Me.含稅_ch.Location = New System.Drawing.Point(233, 819)
        Me.含稅_ch.Name = "含稅_ch"
        Me.含稅_ch.Size = New System.Drawing.Size(48, 19)
        Me.含稅_ch.TabIndex = 1504
        Me.含稅_ch.Text = "含稅"
        Me.含稅_ch.UseVisualStyleBackColor = True
        '
        '全部_ch
        '
        Me.全部_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.全部_ch.AutoSize = True
        Me.全部_ch.Checked = True
        Me.全部_ch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.全部_ch.Location = New System.Drawing.Point(233, 794)
        Me.全部_ch.Name = "全部_ch"
        Me.全部_ch.Size = New System.Drawing.Size(48, 19)
        Me.全部_ch.TabIndex = 1503
        Me.全部_ch.Text = "全部"
        Me.全部_ch.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._1980X1010
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(6, 788)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(221, 136)
        Me.PictureBox1.TabIndex = 1502
        Me.PictureBox1.TabStop = False
        '
        '財務_決算表_TORRIDOR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1900, 929)
        Me.Controls.Add(Me.資本1_tb)
        Me.Controls.Add(Me.非稅_ch)
        Me.Controls.Add(Me.含稅_ch)
        Me.Controls.Add(Me.全部_ch)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.彙總資料存檔_bt)
        Me.Controls.Add(Me.匯差12_tb)
        Me.Controls.Add(Me.匯差11_tb)
        Me.Controls.Add(Me.匯差10_tb)
        Me.Controls.Add(Me.匯差9_tb)
        Me.Controls.Add(Me.匯差8_tb)
        Me.Controls.Add(Me.匯差7_tb)
        Me.Controls.Add(Me.匯差6_tb)
        Me.Controls.Add(Me.匯差5_tb)
        Me.Controls.Add(Me.匯差4_tb)
        Me.Controls.Add(Me.匯差3_tb)
        Me.Controls.Add(Me.匯差2_tb)
        Me.Controls.Add(Me.匯差1_tb)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.總損益_tb)
        Me.Controls.Add(Me.損益_tb12)
        Me.Controls.Add(Me.損益_tb11)
        Me.Controls.Add(Me.損益_tb10)
        Me.Controls.Add(Me.損益_tb9)
        Me.Controls.Add(Me.損益_tb8)
        Me.Controls.Add(Me.損益_tb7)
        Me.Controls.Add(Me.損益_tb6)
        Me.Controls.Add(Me.損益_tb5)
        Me.Controls.Add(Me.損益_tb4)
        Me.Controls.Add(Me.損益_tb3)
        Me.Controls.Add(Me.損益_tb2)
        Me.Controls.Add(Me.損益_tb1)
        Me.Controls.Add(Me.總支出_tb)
        Me.Controls.Add(Me.總收入_tb)
        Me.Controls.Add(Me.總資本_tb)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.結存12_tb)
        Me.Controls.Add(Me.月結12_tb)
        Me.Controls.Add(Me.支出12_tb)
        Me.Controls.Add(Me.收入12_tb)
        Me.Controls.Add(Me.資本12_tb)
        Me.Controls.Add(Me.結存11_tb)
        Me.Controls.Add(Me.月結11_tb)
        Me.Controls.Add(Me.支出11_tb)
        Me.Controls.Add(Me.收入11_tb)
        Me.Controls.Add(Me.資本11_tb)
        Me.Controls.Add(Me.結存10_tb)
        Me.Controls.Add(Me.月結10_tb)
        Me.Controls.Add(Me.支出10_tb)
        Me.Controls.Add(Me.收入10_tb)
        Me.Controls.Add(Me.資本10_tb)
        Me.Controls.Add(Me.結存9_tb)
        Me.Controls.Add(Me.月結9_tb)
        Me.Controls.Add(Me.支出9_tb)
        Me.Controls.Add(Me.收入9_tb)
        Me.Controls.Add(Me.資本9_tb)
        Me.Controls.Add(Me.結存8_tb)
        Me.Controls.Add(Me.月結8_tb)
        Me.Controls.Add(Me.支出8_tb)
        Me.Controls.Add(Me.收入8_tb)
        Me.Controls.Add(Me.資本8_tb)
        Me.Controls.Add(Me.結存7_tb)
        Me.Controls.Add(Me.月結7_tb)
        Me.Controls.Add(Me.支出7_tb)
        Me.Controls.Add(Me.收入7_tb)
        Me.Controls.Add(Me.資本7_tb)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.結存6_tb)
        Me.Controls.Add(Me.結存5_tb)
        Me.Controls.Add(Me.結存4_tb)
        Me.Controls.Add(Me.結存3_tb)
        Me.Controls.Add(Me.結存2_tb)
        Me.Controls.Add(Me.結存1_tb)
        Me.Controls.Add(Me.月結6_tb)
        Me.Controls.Add(Me.支出6_tb)
        Me.Controls.Add(Me.收入6_tb)
        Me.Controls.Add(Me.資本6_tb)
        Me.Controls.Add(Me.月結5_tb)
        Me.Controls.Add(Me.支出5_tb)
        Me.Controls.Add(Me.收入5_tb)
        Me.Controls.Add(Me.資本5_tb)
        Me.Controls.Add(Me.月結4_tb)
        Me.Controls.Add(Me.支出4_tb)
        Me.Controls.Add(Me.收入4_tb)
        Me.Controls.Add(Me.資本4_tb)
        Me.Controls.Add(Me.月結3_tb)
        Me.Controls.Add(Me.支出3_tb)
        Me.Controls.Add(Me.收入3_tb)
        Me.Controls.Add(Me.資本3_tb)
        Me.Controls.Add(Me.月結2_tb)
        Me.Controls.Add(Me.支出2_tb)
        Me.Controls.Add(Me.收入2_tb)
        Me.Controls.Add(Me.資本2_tb)
        Me.Controls.Add(Me.月結1_tb)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.支出1_tb)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.收入1_tb)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.重新整理_bt)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.月12_dgv)
        Me.Controls.Add(Me.月11_dgv)
        Me.Controls.Add(Me.月10_dgv)
        Me.Controls.Add(Me.月9_dgv)
        Me.Controls.Add(Me.月8_dgv)
        Me.Controls.Add(Me.月7_dgv)
        Me.Controls.Add(Me.月6_dgv)
        Me.Controls.Add(Me.月5_dgv)
        Me.Controls.Add(Me.月4_dgv)
        Me.Controls.Add(Me.月3_dgv)
        Me.Controls.Add(Me.月2_dgv)
        Me.Controls.Add(Me.月1_dgv)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.主表_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "財務_決算表_TORRIDOR"
        Me.Text = "財務_決算表_TORRIDOR"
        CType(Me.主表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月4_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月5_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月6_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月7_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月8_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月9_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月10_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月11_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月12_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
