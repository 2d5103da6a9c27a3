Partial Class 財務_收支單一覽表_TORRIDOR
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為 Windows Form Designer 所需的程序
    '可以使用 Windows Form Designer 進行修改。
    '請勿利用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Label10 = New Label()
        列印_bt = New Button()
        Label7 = New Label()
        申請日期_dtp = New DateTimePicker()
        Label5 = New Label()
        審核人_tb = New TextBox()
        明細_dgv = New DataGridView()
        Label3 = New Label()
        申請人_tb = New TextBox()
        Label1 = New Label()
        收支單號_tb = New TextBox()
        收支單_dgv = New DataGridView()
        審核日期_dtp = New DateTimePicker()
        Label8 = New Label()
        彙總_dgv = New DataGridView()
        現1_tb = New TextBox()
        當月_tb = New Button()
        當日_tb = New Button()
        Label4 = New Label()
        結束日期_dtp = New DateTimePicker()
        開始日期_dtp = New DateTimePicker()
        合1_tb = New TextBox()
        Label9 = New Label()
        出1_tb = New TextBox()
        Label11 = New Label()
        Label14 = New Label()
        零1_tb = New TextBox()
        Label15 = New Label()
        支1_tb = New TextBox()
        明細_rb = New RadioButton()
        彙總_rb = New RadioButton()
        ContextMenuStrip1 = New ContextMenuStrip(components)
        重新讀取ToolStripMenuItem = New ToolStripMenuItem()
        TextBox14 = New TextBox()
        TextBox13 = New TextBox()
        Label20 = New Label()
        Label19 = New Label()
        PictureBox1 = New PictureBox()
        Label2 = New Label()
        零2_tb = New TextBox()
        Label12 = New Label()
        支2_tb = New TextBox()
        合2_tb = New TextBox()
        Label13 = New Label()
        出2_tb = New TextBox()
        Label16 = New Label()
        現2_tb = New TextBox()
        Label17 = New Label()
        中間日期_dtp = New DateTimePicker()
        下個月_bt = New Button()
        上個月_bt = New Button()
        一般月_ch = New CheckBox()
        會計月_ch = New CheckBox()
        Label18 = New Label()
        零3_tb = New TextBox()
        Label21 = New Label()
        支3_tb = New TextBox()
        合3_tb = New TextBox()
        Label22 = New Label()
        出3_tb = New TextBox()
        Label23 = New Label()
        現3_tb = New TextBox()
        Label24 = New Label()
        全部_ch = New CheckBox()
        含稅_ch = New CheckBox()
        非稅_ch = New CheckBox()
        印尼匯率_tb = New TextBox()
        美金匯率_tb = New TextBox()
        人民幣匯率_tb = New TextBox()
        Label6 = New Label()
        零4_tb = New TextBox()
        Label25 = New Label()
        支4_tb = New TextBox()
        合4_tb = New TextBox()
        Label26 = New Label()
        出4_tb = New TextBox()
        Label27 = New Label()
        現4_tb = New TextBox()
        Label28 = New Label()
        Panel1 = New Panel()
        CType(明細_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(收支單_dgv, ComponentModel.ISupportInitialize).BeginInit()
        CType(彙總_dgv, ComponentModel.ISupportInitialize).BeginInit()
        ContextMenuStrip1.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.ForeColor = Color.Green
        Label10.Location = New Point(843, 3)
        Label10.Name = "Label10"
        Label10.Size = New Size(31, 16)
        Label10.TabIndex = 881
        Label10.Text = "收入"
        ' 
        ' 列印_bt
        ' 
        列印_bt.Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        列印_bt.ForeColor = Color.Blue
        列印_bt.Location = New Point(492, 3)
        列印_bt.Name = "列印_bt"
        列印_bt.Size = New Size(57, 30)
        列印_bt.TabIndex = 879
        列印_bt.Text = "列印"
        列印_bt.UseVisualStyleBackColor = True
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.ForeColor = Color.Blue
        Label7.Location = New Point(430, 32)
        Label7.Name = "Label7"
        Label7.Size = New Size(31, 16)
        Label7.TabIndex = 876
        Label7.Text = "日期"
        ' 
        ' 申請日期_dtp
        ' 
        申請日期_dtp.Format = DateTimePickerFormat.[Short]
        申請日期_dtp.Location = New Point(462, 29)
        申請日期_dtp.Name = "申請日期_dtp"
        申請日期_dtp.Size = New Size(86, 23)
        申請日期_dtp.TabIndex = 872
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.ForeColor = Color.Blue
        Label5.Location = New Point(323, 57)
        Label5.Name = "Label5"
        Label5.Size = New Size(43, 16)
        Label5.TabIndex = 871
        Label5.Text = "審核人"
        ' 
        ' 審核人_tb
        ' 
        審核人_tb.ForeColor = Color.Blue
        審核人_tb.Location = New Point(368, 54)
        審核人_tb.Name = "審核人_tb"
        審核人_tb.Size = New Size(61, 23)
        審核人_tb.TabIndex = 866
        ' 
        ' 明細_dgv
        ' 
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(255), CByte(192), CByte(192))
        明細_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        明細_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        明細_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        明細_dgv.BackgroundColor = Color.White
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        明細_dgv.Location = New Point(317, 82)
        明細_dgv.Name = "明細_dgv"
        明細_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.[True]
        明細_dgv.RowsDefaultCellStyle = DataGridViewCellStyle2
        明細_dgv.RowTemplate.Height = 24
        明細_dgv.Size = New Size(1010, 524)
        明細_dgv.TabIndex = 865
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.ForeColor = Color.Blue
        Label3.Location = New Point(323, 32)
        Label3.Name = "Label3"
        Label3.Size = New Size(43, 16)
        Label3.TabIndex = 864
        Label3.Text = "申請人"
        ' 
        ' 申請人_tb
        ' 
        申請人_tb.ForeColor = Color.Blue
        申請人_tb.Location = New Point(368, 29)
        申請人_tb.Name = "申請人_tb"
        申請人_tb.Size = New Size(61, 23)
        申請人_tb.TabIndex = 863
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = Color.Blue
        Label1.Location = New Point(321, 7)
        Label1.Name = "Label1"
        Label1.Size = New Size(43, 16)
        Label1.TabIndex = 860
        Label1.Text = "支單號"
        ' 
        ' 收支單號_tb
        ' 
        收支單號_tb.ForeColor = Color.Blue
        收支單號_tb.Location = New Point(368, 4)
        收支單號_tb.Name = "收支單號_tb"
        收支單號_tb.Size = New Size(123, 23)
        收支單號_tb.TabIndex = 859
        ' 
        ' 收支單_dgv
        ' 
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(192))
        收支單_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        收支單_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        收支單_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        收支單_dgv.BackgroundColor = Color.White
        收支單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        收支單_dgv.Location = New Point(3, 54)
        收支單_dgv.Name = "收支單_dgv"
        收支單_dgv.RowHeadersWidth = 5
        收支單_dgv.RowTemplate.Height = 24
        收支單_dgv.Size = New Size(315, 502)
        收支單_dgv.TabIndex = 857
        ' 
        ' 審核日期_dtp
        ' 
        審核日期_dtp.Format = DateTimePickerFormat.[Short]
        審核日期_dtp.Location = New Point(462, 54)
        審核日期_dtp.Name = "審核日期_dtp"
        審核日期_dtp.Size = New Size(86, 23)
        審核日期_dtp.TabIndex = 873
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.ForeColor = Color.Blue
        Label8.Location = New Point(430, 57)
        Label8.Name = "Label8"
        Label8.Size = New Size(31, 16)
        Label8.TabIndex = 877
        Label8.Text = "日期"
        ' 
        ' 彙總_dgv
        ' 
        彙總_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        彙總_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        彙總_dgv.BackgroundColor = Color.White
        彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        彙總_dgv.Location = New Point(317, 82)
        彙總_dgv.Name = "彙總_dgv"
        彙總_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle4.WrapMode = DataGridViewTriState.[True]
        彙總_dgv.RowsDefaultCellStyle = DataGridViewCellStyle4
        彙總_dgv.RowTemplate.Height = 24
        彙總_dgv.Size = New Size(1010, 524)
        彙總_dgv.TabIndex = 883
        彙總_dgv.Visible = False
        ' 
        ' 現1_tb
        ' 
        現1_tb.BorderStyle = BorderStyle.None
        現1_tb.ForeColor = Color.Black
        現1_tb.Location = New Point(874, 3)
        現1_tb.Name = "現1_tb"
        現1_tb.Size = New Size(85, 16)
        現1_tb.TabIndex = 885
        現1_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' 當月_tb
        ' 
        當月_tb.Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        當月_tb.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        當月_tb.Location = New Point(266, 33)
        當月_tb.Name = "當月_tb"
        當月_tb.Size = New Size(52, 30)
        當月_tb.TabIndex = 890
        當月_tb.Text = "當月"
        當月_tb.UseVisualStyleBackColor = True
        ' 
        ' 當日_tb
        ' 
        當日_tb.Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        當日_tb.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        當日_tb.Location = New Point(213, 33)
        當日_tb.Name = "當日_tb"
        當日_tb.Size = New Size(52, 30)
        當日_tb.TabIndex = 889
        當日_tb.Text = "當日"
        當日_tb.UseVisualStyleBackColor = True
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(96, 9)
        Label4.Name = "Label4"
        Label4.Size = New Size(19, 16)
        Label4.TabIndex = 888
        Label4.Text = "到"
        ' 
        ' 結束日期_dtp
        ' 
        結束日期_dtp.Format = DateTimePickerFormat.[Short]
        結束日期_dtp.Location = New Point(119, 5)
        結束日期_dtp.Name = "結束日期_dtp"
        結束日期_dtp.Size = New Size(91, 23)
        結束日期_dtp.TabIndex = 887
        ' 
        ' 開始日期_dtp
        ' 
        開始日期_dtp.Format = DateTimePickerFormat.[Short]
        開始日期_dtp.Location = New Point(0, 5)
        開始日期_dtp.Name = "開始日期_dtp"
        開始日期_dtp.Size = New Size(91, 23)
        開始日期_dtp.TabIndex = 886
        ' 
        ' 合1_tb
        ' 
        合1_tb.BorderStyle = BorderStyle.None
        合1_tb.ForeColor = Color.Black
        合1_tb.Location = New Point(1112, 3)
        合1_tb.Margin = New Padding(3, 4, 3, 4)
        合1_tb.Name = "合1_tb"
        合1_tb.Size = New Size(113, 16)
        合1_tb.TabIndex = 896
        合1_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.ForeColor = Color.Green
        Label9.Location = New Point(1081, 4)
        Label9.Name = "Label9"
        Label9.Size = New Size(31, 16)
        Label9.TabIndex = 895
        Label9.Text = "總和"
        ' 
        ' 出1_tb
        ' 
        出1_tb.BorderStyle = BorderStyle.None
        出1_tb.ForeColor = Color.Black
        出1_tb.Location = New Point(993, 3)
        出1_tb.Margin = New Padding(3, 4, 3, 4)
        出1_tb.Name = "出1_tb"
        出1_tb.Size = New Size(85, 16)
        出1_tb.TabIndex = 894
        出1_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.ForeColor = Color.Green
        Label11.Location = New Point(962, 3)
        Label11.Name = "Label11"
        Label11.Size = New Size(31, 16)
        Label11.TabIndex = 893
        Label11.Text = "支出"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.ForeColor = Color.Green
        Label14.Location = New Point(91, 97)
        Label14.Name = "Label14"
        Label14.Size = New Size(31, 16)
        Label14.TabIndex = 903
        Label14.Text = "支票"
        ' 
        ' 零1_tb
        ' 
        零1_tb.BorderStyle = BorderStyle.None
        零1_tb.ForeColor = Color.Black
        零1_tb.Location = New Point(3, 97)
        零1_tb.Margin = New Padding(3, 4, 3, 4)
        零1_tb.Name = "零1_tb"
        零1_tb.Size = New Size(85, 16)
        零1_tb.TabIndex = 902
        零1_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.ForeColor = Color.Green
        Label15.Location = New Point(791, 4)
        Label15.Name = "Label15"
        Label15.Size = New Size(31, 16)
        Label15.TabIndex = 901
        Label15.Text = "台幣"
        ' 
        ' 支1_tb
        ' 
        支1_tb.BorderStyle = BorderStyle.None
        支1_tb.ForeColor = Color.Black
        支1_tb.Location = New Point(123, 97)
        支1_tb.Margin = New Padding(3, 4, 3, 4)
        支1_tb.Name = "支1_tb"
        支1_tb.Size = New Size(85, 16)
        支1_tb.TabIndex = 904
        支1_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' 明細_rb
        ' 
        明細_rb.AutoSize = True
        明細_rb.Location = New Point(3, 32)
        明細_rb.Name = "明細_rb"
        明細_rb.Size = New Size(49, 20)
        明細_rb.TabIndex = 905
        明細_rb.TabStop = True
        明細_rb.Text = "明細"
        明細_rb.UseVisualStyleBackColor = True
        ' 
        ' 彙總_rb
        ' 
        彙總_rb.AutoSize = True
        彙總_rb.Location = New Point(55, 32)
        彙總_rb.Name = "彙總_rb"
        彙總_rb.Size = New Size(49, 20)
        彙總_rb.TabIndex = 906
        彙總_rb.TabStop = True
        彙總_rb.Text = "彙總"
        彙總_rb.UseVisualStyleBackColor = True
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {重新讀取ToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(123, 26)
        ' 
        ' 重新讀取ToolStripMenuItem
        ' 
        重新讀取ToolStripMenuItem.Name = "重新讀取ToolStripMenuItem"
        重新讀取ToolStripMenuItem.Size = New Size(122, 22)
        重新讀取ToolStripMenuItem.Text = "重新讀取"
        ' 
        ' TextBox14
        ' 
        TextBox14.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBox14.ForeColor = Color.Blue
        TextBox14.Location = New Point(187, 583)
        TextBox14.Name = "TextBox14"
        TextBox14.Size = New Size(128, 23)
        TextBox14.TabIndex = 969
        TextBox14.TextAlign = HorizontalAlignment.Center
        ' 
        ' TextBox13
        ' 
        TextBox13.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBox13.ForeColor = Color.Blue
        TextBox13.Location = New Point(188, 559)
        TextBox13.Name = "TextBox13"
        TextBox13.Size = New Size(127, 23)
        TextBox13.TabIndex = 968
        TextBox13.TextAlign = HorizontalAlignment.Center
        ' 
        ' Label20
        ' 
        Label20.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label20.AutoSize = True
        Label20.ForeColor = Color.Blue
        Label20.Location = New Point(132, 586)
        Label20.Name = "Label20"
        Label20.Size = New Size(55, 16)
        Label20.TabIndex = 967
        Label20.Text = "圖片編碼"
        ' 
        ' Label19
        ' 
        Label19.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label19.AutoSize = True
        Label19.ForeColor = Color.Blue
        Label19.Location = New Point(132, 562)
        Label19.Name = "Label19"
        Label19.Size = New Size(43, 16)
        Label19.TabIndex = 966
        Label19.Text = "驗證碼"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        PictureBox1.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox1.BorderStyle = BorderStyle.Fixed3D
        PictureBox1.Location = New Point(2, 559)
        PictureBox1.Margin = New Padding(3, 4, 3, 4)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(129, 47)
        PictureBox1.TabIndex = 965
        PictureBox1.TabStop = False
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.Red
        Label2.Location = New Point(91, 117)
        Label2.Name = "Label2"
        Label2.Size = New Size(31, 16)
        Label2.TabIndex = 978
        Label2.Text = "支票"
        ' 
        ' 零2_tb
        ' 
        零2_tb.BorderStyle = BorderStyle.None
        零2_tb.ForeColor = Color.Black
        零2_tb.Location = New Point(3, 117)
        零2_tb.Margin = New Padding(3, 4, 3, 4)
        零2_tb.Name = "零2_tb"
        零2_tb.Size = New Size(85, 16)
        零2_tb.TabIndex = 977
        零2_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.ForeColor = Color.Red
        Label12.Location = New Point(780, 24)
        Label12.Name = "Label12"
        Label12.Size = New Size(43, 16)
        Label12.TabIndex = 976
        Label12.Text = "人民幣"
        ' 
        ' 支2_tb
        ' 
        支2_tb.BorderStyle = BorderStyle.None
        支2_tb.ForeColor = Color.Black
        支2_tb.Location = New Point(123, 117)
        支2_tb.Margin = New Padding(3, 4, 3, 4)
        支2_tb.Name = "支2_tb"
        支2_tb.Size = New Size(85, 16)
        支2_tb.TabIndex = 979
        支2_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' 合2_tb
        ' 
        合2_tb.BorderStyle = BorderStyle.None
        合2_tb.ForeColor = Color.Black
        合2_tb.Location = New Point(1112, 23)
        合2_tb.Margin = New Padding(3, 4, 3, 4)
        合2_tb.Name = "合2_tb"
        合2_tb.Size = New Size(113, 16)
        合2_tb.TabIndex = 975
        合2_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.ForeColor = Color.Red
        Label13.Location = New Point(1081, 24)
        Label13.Name = "Label13"
        Label13.Size = New Size(31, 16)
        Label13.TabIndex = 974
        Label13.Text = "總和"
        ' 
        ' 出2_tb
        ' 
        出2_tb.BorderStyle = BorderStyle.None
        出2_tb.ForeColor = Color.Black
        出2_tb.Location = New Point(993, 23)
        出2_tb.Margin = New Padding(3, 4, 3, 4)
        出2_tb.Name = "出2_tb"
        出2_tb.Size = New Size(85, 16)
        出2_tb.TabIndex = 973
        出2_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.ForeColor = Color.Red
        Label16.Location = New Point(962, 23)
        Label16.Name = "Label16"
        Label16.Size = New Size(31, 16)
        Label16.TabIndex = 972
        Label16.Text = "支出"
        ' 
        ' 現2_tb
        ' 
        現2_tb.BorderStyle = BorderStyle.None
        現2_tb.ForeColor = Color.Black
        現2_tb.Location = New Point(874, 23)
        現2_tb.Name = "現2_tb"
        現2_tb.Size = New Size(85, 16)
        現2_tb.TabIndex = 971
        現2_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.ForeColor = Color.Red
        Label17.Location = New Point(843, 23)
        Label17.Name = "Label17"
        Label17.Size = New Size(31, 16)
        Label17.TabIndex = 970
        Label17.Text = "收入"
        ' 
        ' 中間日期_dtp
        ' 
        中間日期_dtp.DropDownAlign = LeftRightAlignment.Right
        中間日期_dtp.Format = DateTimePickerFormat.[Short]
        中間日期_dtp.Location = New Point(180, 4)
        中間日期_dtp.Name = "中間日期_dtp"
        中間日期_dtp.Size = New Size(43, 23)
        中間日期_dtp.TabIndex = 1168
        中間日期_dtp.Visible = False
        ' 
        ' 下個月_bt
        ' 
        下個月_bt.Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        下個月_bt.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        下個月_bt.Location = New Point(266, 3)
        下個月_bt.Name = "下個月_bt"
        下個月_bt.Size = New Size(52, 30)
        下個月_bt.TabIndex = 1170
        下個月_bt.Text = "下個月"
        下個月_bt.UseVisualStyleBackColor = True
        ' 
        ' 上個月_bt
        ' 
        上個月_bt.Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        上個月_bt.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        上個月_bt.Location = New Point(213, 3)
        上個月_bt.Name = "上個月_bt"
        上個月_bt.Size = New Size(52, 30)
        上個月_bt.TabIndex = 1169
        上個月_bt.Text = "上個月"
        上個月_bt.UseVisualStyleBackColor = True
        ' 
        ' 一般月_ch
        ' 
        一般月_ch.AutoSize = True
        一般月_ch.Checked = True
        一般月_ch.CheckState = CheckState.Checked
        一般月_ch.Location = New Point(166, 32)
        一般月_ch.Name = "一般月_ch"
        一般月_ch.Size = New Size(50, 20)
        一般月_ch.TabIndex = 1172
        一般月_ch.Text = "一般"
        一般月_ch.UseVisualStyleBackColor = True
        ' 
        ' 會計月_ch
        ' 
        會計月_ch.AutoSize = True
        會計月_ch.Location = New Point(112, 32)
        會計月_ch.Name = "會計月_ch"
        會計月_ch.Size = New Size(50, 20)
        會計月_ch.TabIndex = 1171
        會計月_ch.Text = "會計"
        會計月_ch.UseVisualStyleBackColor = True
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Label18.Location = New Point(91, 138)
        Label18.Name = "Label18"
        Label18.Size = New Size(31, 16)
        Label18.TabIndex = 1181
        Label18.Text = "支票"
        ' 
        ' 零3_tb
        ' 
        零3_tb.BorderStyle = BorderStyle.None
        零3_tb.ForeColor = Color.Black
        零3_tb.Location = New Point(3, 138)
        零3_tb.Margin = New Padding(3, 4, 3, 4)
        零3_tb.Name = "零3_tb"
        零3_tb.Size = New Size(85, 16)
        零3_tb.TabIndex = 1180
        零3_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Label21.Location = New Point(792, 45)
        Label21.Name = "Label21"
        Label21.Size = New Size(31, 16)
        Label21.TabIndex = 1179
        Label21.Text = "美金"
        ' 
        ' 支3_tb
        ' 
        支3_tb.BorderStyle = BorderStyle.None
        支3_tb.ForeColor = Color.Black
        支3_tb.Location = New Point(123, 138)
        支3_tb.Margin = New Padding(3, 4, 3, 4)
        支3_tb.Name = "支3_tb"
        支3_tb.Size = New Size(85, 16)
        支3_tb.TabIndex = 1182
        支3_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' 合3_tb
        ' 
        合3_tb.BorderStyle = BorderStyle.None
        合3_tb.ForeColor = Color.Black
        合3_tb.Location = New Point(1112, 44)
        合3_tb.Margin = New Padding(3, 4, 3, 4)
        合3_tb.Name = "合3_tb"
        合3_tb.Size = New Size(113, 16)
        合3_tb.TabIndex = 1178
        合3_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Label22.Location = New Point(1081, 45)
        Label22.Name = "Label22"
        Label22.Size = New Size(31, 16)
        Label22.TabIndex = 1177
        Label22.Text = "總和"
        ' 
        ' 出3_tb
        ' 
        出3_tb.BorderStyle = BorderStyle.None
        出3_tb.ForeColor = Color.Black
        出3_tb.Location = New Point(993, 44)
        出3_tb.Margin = New Padding(3, 4, 3, 4)
        出3_tb.Name = "出3_tb"
        出3_tb.Size = New Size(85, 16)
        出3_tb.TabIndex = 1176
        出3_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Label23.Location = New Point(962, 44)
        Label23.Name = "Label23"
        Label23.Size = New Size(31, 16)
        Label23.TabIndex = 1175
        Label23.Text = "支出"
        ' 
        ' 現3_tb
        ' 
        現3_tb.BorderStyle = BorderStyle.None
        現3_tb.ForeColor = Color.Black
        現3_tb.Location = New Point(874, 44)
        現3_tb.Name = "現3_tb"
        現3_tb.Size = New Size(85, 16)
        現3_tb.TabIndex = 1174
        現3_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(192))
        Label24.Location = New Point(843, 44)
        Label24.Name = "Label24"
        Label24.Size = New Size(31, 16)
        Label24.TabIndex = 1173
        Label24.Text = "收入"
        ' 
        ' 全部_ch
        ' 
        全部_ch.AutoSize = True
        全部_ch.Checked = True
        全部_ch.CheckState = CheckState.Checked
        全部_ch.Location = New Point(1231, 7)
        全部_ch.Name = "全部_ch"
        全部_ch.Size = New Size(50, 20)
        全部_ch.TabIndex = 1183
        全部_ch.Text = "全部"
        全部_ch.UseVisualStyleBackColor = True
        ' 
        ' 含稅_ch
        ' 
        含稅_ch.AutoSize = True
        含稅_ch.Location = New Point(1231, 32)
        含稅_ch.Name = "含稅_ch"
        含稅_ch.Size = New Size(50, 20)
        含稅_ch.TabIndex = 1184
        含稅_ch.Text = "含稅"
        含稅_ch.UseVisualStyleBackColor = True
        ' 
        ' 非稅_ch
        ' 
        非稅_ch.AutoSize = True
        非稅_ch.Location = New Point(1231, 56)
        非稅_ch.Name = "非稅_ch"
        非稅_ch.Size = New Size(50, 20)
        非稅_ch.TabIndex = 1185
        非稅_ch.Text = "非稅"
        非稅_ch.UseVisualStyleBackColor = True
        ' 
        ' 印尼匯率_tb
        ' 
        印尼匯率_tb.Location = New Point(3, 66)
        印尼匯率_tb.Margin = New Padding(3, 4, 3, 4)
        印尼匯率_tb.Name = "印尼匯率_tb"
        印尼匯率_tb.Size = New Size(175, 23)
        印尼匯率_tb.TabIndex = 1188
        印尼匯率_tb.TextAlign = HorizontalAlignment.Center
        印尼匯率_tb.Visible = False
        ' 
        ' 美金匯率_tb
        ' 
        美金匯率_tb.Location = New Point(3, 35)
        美金匯率_tb.Margin = New Padding(3, 4, 3, 4)
        美金匯率_tb.Name = "美金匯率_tb"
        美金匯率_tb.Size = New Size(175, 23)
        美金匯率_tb.TabIndex = 1187
        美金匯率_tb.TextAlign = HorizontalAlignment.Center
        美金匯率_tb.Visible = False
        ' 
        ' 人民幣匯率_tb
        ' 
        人民幣匯率_tb.Location = New Point(3, 4)
        人民幣匯率_tb.Margin = New Padding(3, 4, 3, 4)
        人民幣匯率_tb.Name = "人民幣匯率_tb"
        人民幣匯率_tb.Size = New Size(175, 23)
        人民幣匯率_tb.TabIndex = 1186
        人民幣匯率_tb.TextAlign = HorizontalAlignment.Center
        人民幣匯率_tb.Visible = False
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.ForeColor = Color.Purple
        Label6.Location = New Point(91, 158)
        Label6.Name = "Label6"
        Label6.Size = New Size(31, 16)
        Label6.TabIndex = 1197
        Label6.Text = "支票"
        ' 
        ' 零4_tb
        ' 
        零4_tb.BorderStyle = BorderStyle.None
        零4_tb.ForeColor = Color.Black
        零4_tb.Location = New Point(3, 158)
        零4_tb.Margin = New Padding(3, 4, 3, 4)
        零4_tb.Name = "零4_tb"
        零4_tb.Size = New Size(85, 16)
        零4_tb.TabIndex = 1196
        零4_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.ForeColor = Color.Purple
        Label25.Location = New Point(780, 65)
        Label25.Name = "Label25"
        Label25.Size = New Size(43, 16)
        Label25.TabIndex = 1195
        Label25.Text = "印尼盾"
        ' 
        ' 支4_tb
        ' 
        支4_tb.BorderStyle = BorderStyle.None
        支4_tb.ForeColor = Color.Black
        支4_tb.Location = New Point(123, 158)
        支4_tb.Margin = New Padding(3, 4, 3, 4)
        支4_tb.Name = "支4_tb"
        支4_tb.Size = New Size(85, 16)
        支4_tb.TabIndex = 1198
        支4_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' 合4_tb
        ' 
        合4_tb.BorderStyle = BorderStyle.None
        合4_tb.ForeColor = Color.Black
        合4_tb.Location = New Point(1112, 64)
        合4_tb.Margin = New Padding(3, 4, 3, 4)
        合4_tb.Name = "合4_tb"
        合4_tb.Size = New Size(113, 16)
        合4_tb.TabIndex = 1194
        合4_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.ForeColor = Color.Purple
        Label26.Location = New Point(1081, 65)
        Label26.Name = "Label26"
        Label26.Size = New Size(31, 16)
        Label26.TabIndex = 1193
        Label26.Text = "總和"
        ' 
        ' 出4_tb
        ' 
        出4_tb.BorderStyle = BorderStyle.None
        出4_tb.ForeColor = Color.Black
        出4_tb.Location = New Point(993, 64)
        出4_tb.Margin = New Padding(3, 4, 3, 4)
        出4_tb.Name = "出4_tb"
        出4_tb.Size = New Size(85, 16)
        出4_tb.TabIndex = 1192
        出4_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.ForeColor = Color.Purple
        Label27.Location = New Point(962, 64)
        Label27.Name = "Label27"
        Label27.Size = New Size(31, 16)
        Label27.TabIndex = 1191
        Label27.Text = "支出"
        ' 
        ' 現4_tb
        ' 
        現4_tb.BorderStyle = BorderStyle.None
        現4_tb.ForeColor = Color.Black
        現4_tb.Location = New Point(874, 64)
        現4_tb.Name = "現4_tb"
        現4_tb.Size = New Size(85, 16)
        現4_tb.TabIndex = 1190
        現4_tb.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.ForeColor = Color.Purple
        Label28.Location = New Point(843, 64)
        Label28.Name = "Label28"
        Label28.Size = New Size(31, 16)
        Label28.TabIndex = 1189
        Label28.Text = "收入"
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(人民幣匯率_tb)
        Panel1.Controls.Add(美金匯率_tb)
        Panel1.Controls.Add(Label6)
        Panel1.Controls.Add(印尼匯率_tb)
        Panel1.Controls.Add(零4_tb)
        Panel1.Controls.Add(零1_tb)
        Panel1.Controls.Add(支1_tb)
        Panel1.Controls.Add(支4_tb)
        Panel1.Controls.Add(Label14)
        Panel1.Controls.Add(支2_tb)
        Panel1.Controls.Add(零2_tb)
        Panel1.Controls.Add(Label2)
        Panel1.Controls.Add(支3_tb)
        Panel1.Controls.Add(零3_tb)
        Panel1.Controls.Add(Label18)
        Panel1.Controls.Add(中間日期_dtp)
        Panel1.Location = New Point(352, 118)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(223, 187)
        Panel1.TabIndex = 1199
        ' 
        ' 財務_收支單一覽表_TORRIDOR
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1331, 611)
        ContextMenuStrip = ContextMenuStrip1
        Controls.Add(Panel1)
        Controls.Add(Label25)
        Controls.Add(合4_tb)
        Controls.Add(Label26)
        Controls.Add(出4_tb)
        Controls.Add(Label27)
        Controls.Add(現4_tb)
        Controls.Add(Label28)
        Controls.Add(非稅_ch)
        Controls.Add(含稅_ch)
        Controls.Add(全部_ch)
        Controls.Add(Label21)
        Controls.Add(合3_tb)
        Controls.Add(Label22)
        Controls.Add(出3_tb)
        Controls.Add(Label23)
        Controls.Add(現3_tb)
        Controls.Add(Label24)
        Controls.Add(下個月_bt)
        Controls.Add(上個月_bt)
        Controls.Add(Label12)
        Controls.Add(合2_tb)
        Controls.Add(Label13)
        Controls.Add(出2_tb)
        Controls.Add(Label16)
        Controls.Add(現2_tb)
        Controls.Add(Label17)
        Controls.Add(TextBox14)
        Controls.Add(TextBox13)
        Controls.Add(Label20)
        Controls.Add(Label19)
        Controls.Add(PictureBox1)
        Controls.Add(明細_rb)
        Controls.Add(Label15)
        Controls.Add(合1_tb)
        Controls.Add(Label9)
        Controls.Add(出1_tb)
        Controls.Add(Label11)
        Controls.Add(當月_tb)
        Controls.Add(當日_tb)
        Controls.Add(結束日期_dtp)
        Controls.Add(開始日期_dtp)
        Controls.Add(現1_tb)
        Controls.Add(Label10)
        Controls.Add(列印_bt)
        Controls.Add(Label8)
        Controls.Add(Label7)
        Controls.Add(審核日期_dtp)
        Controls.Add(申請日期_dtp)
        Controls.Add(Label5)
        Controls.Add(審核人_tb)
        Controls.Add(申請人_tb)
        Controls.Add(收支單號_tb)
        Controls.Add(Label1)
        Controls.Add(Label3)
        Controls.Add(Label4)
        Controls.Add(一般月_ch)
        Controls.Add(會計月_ch)
        Controls.Add(彙總_rb)
        Controls.Add(收支單_dgv)
        Controls.Add(彙總_dgv)
        Controls.Add(明細_dgv)
        Font = New Font("微軟正黑體", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(136))
        Margin = New Padding(3, 4, 3, 4)
        Name = "財務_收支單一覽表_TORRIDOR"
        Text = "財務_收支單一覽表_TORRIDOR"
        CType(明細_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(收支單_dgv, ComponentModel.ISupportInitialize).EndInit()
        CType(彙總_dgv, ComponentModel.ISupportInitialize).EndInit()
        ContextMenuStrip1.ResumeLayout(False)
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
