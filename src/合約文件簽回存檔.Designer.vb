Partial Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Left: the contract list. Right: the contract fields and two tabs holding the six stage lists
    ''' (報價, 合約, 請款 on the first tab; 驗收, 保固, 其他 on the second), each with its rotate and flip
    ''' buttons and picture. 視窗2_pl is the floating upload window (local and FTP folders, stage choice,
    ''' file name) that 總表編輯_bt opens.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.驗收簽回_ch = New CheckBox() : Me.請款簽回_ch = New CheckBox() : Me.合約簽回_ch = New CheckBox()
        Me.報價簽回_ch = New CheckBox() : Me.保固簽回_ch = New CheckBox() : Me.其他文件_ch = New CheckBox()
        Me.圖檔入系統_bt = New Button() : Me.伺服器FTP文件夾_lb = New Label() : Me.檔案路徑_tb = New TextBox()
        Me.副檔名_tb = New TextBox() : Me.Panel3 = New Panel() : Me.檔案名稱_tb = New TextBox()
        Me.伺服器_wb = New WebBrowser() : Me.電腦_lb = New Label() : Me.本機_wb = New WebBrowser()
        Me.讀取資料夾路徑_bt = New Button() : Me.圖庫清單_dgv = New DataGridView() : Me.Panel1 = New Panel()
        Me.合約_dgv = New DataGridView() : Me.簽回檔圖庫_tb = New TextBox() : Me.刪除圖片_bt = New Button()
        Me.文件號_tb = New TextBox() : Me.導成圖片_bt = New Button() : Me.總表編輯_bt = New Button()
        Me.客戶名稱_tb = New ComboBox() : Me.Label7 = New Label() : Me.Label375 = New Label()
        Me.工程名稱_中_tb = New TextBox() : Me.工程名稱_英_tb = New TextBox() : Me.Label378 = New Label()
        Me.關鍵字搜尋_tb = New TextBox() : Me.Label6 = New Label() : Me.查詢_bt = New Button()
        Me.合約編號_tb = New TextBox() : Me.合約編號1_cb = New ComboBox() : Me.Label372 = New Label()
        Me.Label11 = New Label() : Me.縮放2_bt = New Button() : Me.Label9 = New Label() : Me.Label8 = New Label()
        Me.階段_tb = New TextBox() : Me.Panel2 = New Panel() : Me.視窗2_pl = New Panel()
        Me.日報表編輯_lb = New Label() : Me.CanceL2_bt = New Button() : Me.TabControl1 = New TabControl()
        Me.TabPage1 = New TabPage() : Me.TabPage2 = New TabPage()
        Me.Label1 = New Label() : Me.Label2 = New Label() : Me.Label3 = New Label()
        Me.Label4 = New Label() : Me.Label5 = New Label() : Me.Label10 = New Label()
        Me.圖片1_pb = New PictureBox() : Me.圖片2_pb = New PictureBox() : Me.圖片3_pb = New PictureBox()
        Me.圖片4_pb = New PictureBox() : Me.圖片5_pb = New PictureBox() : Me.圖片6_pb = New PictureBox()
        Me.圖片清單1_dgv = New DataGridView() : Me.圖片清單2_dgv = New DataGridView() : Me.圖片清單3_dgv = New DataGridView()
        Me.圖片清單4_dgv = New DataGridView() : Me.圖片清單5_dgv = New DataGridView() : Me.圖片清單6_dgv = New DataGridView()
        Me.順時鐘90度旋轉1_bt = New Button() : Me.逆時鐘90度旋轉1_bt = New Button() : Me.水平翻轉1_bt = New Button() : Me.垂直翻轉1_bt = New Button()
        Me.順時鐘90度旋轉2_bt = New Button() : Me.逆時鐘90度旋轉2_bt = New Button() : Me.水平翻轉2_bt = New Button() : Me.垂直翻轉2_bt = New Button()
        Me.順時鐘90度旋轉3_bt = New Button() : Me.逆時鐘90度旋轉3_bt = New Button() : Me.水平翻轉3_bt = New Button() : Me.垂直翻轉3_bt = New Button()
        Me.順時鐘90度旋轉4_bt = New Button() : Me.逆時鐘90度旋轉4_bt = New Button() : Me.水平翻轉4_bt = New Button() : Me.垂直翻轉4_bt = New Button()
        Me.順時鐘90度旋轉5_bt = New Button() : Me.逆時鐘90度旋轉5_bt = New Button() : Me.水平翻轉5_bt = New Button() : Me.垂直翻轉5_bt = New Button()
        Me.順時鐘90度旋轉6_bt = New Button() : Me.逆時鐘90度旋轉6_bt = New Button() : Me.水平翻轉6_bt = New Button() : Me.垂直翻轉6_bt = New Button()
        Me.FolderBrowserDialog1 = New FolderBrowserDialog()
        Me.SaveFileDialog1 = New SaveFileDialog()
        Me.SuspendLayout()

        '上方：甲方、關鍵字、查詢、上傳視窗、放大
        Me.Panel2.SetBounds(0, 0, 1349, 36)
        Me.Label372.Text = "甲方" : Me.Label372.AutoSize = True : Me.Label372.Location = New Point(8, 10)
        Me.合約編號1_cb.Name = "合約編號1_cb" : Me.合約編號1_cb.SetBounds(45, 6, 110, 23)
        Me.Label6.Text = "關鍵字" : Me.Label6.AutoSize = True : Me.Label6.Location = New Point(165, 10)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb" : Me.關鍵字搜尋_tb.SetBounds(215, 6, 160, 23)
        Me.查詢_bt.Name = "查詢_bt" : Me.查詢_bt.Text = "查詢" : Me.查詢_bt.SetBounds(380, 1, 60, 34)
        Me.縮放2_bt.Name = "縮放2_bt" : Me.縮放2_bt.Text = "放大/縮小" : Me.縮放2_bt.SetBounds(445, 1, 90, 34)
        Me.總表編輯_bt.Name = "總表編輯_bt" : Me.總表編輯_bt.Text = "簽回文件上傳" : Me.總表編輯_bt.SetBounds(540, 1, 120, 34)
        Me.Panel2.Controls.AddRange(New Control() {Me.Label372, Me.合約編號1_cb, Me.Label6, Me.關鍵字搜尋_tb, Me.查詢_bt, Me.縮放2_bt, Me.總表編輯_bt})

        '左：合約清單
        Me.合約_dgv.Name = "合約_dgv" : Me.合約_dgv.SetBounds(5, 40, 300, 630)
        Me.合約_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.合約_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.合約_dgv.BackgroundColor = Color.White : Me.合約_dgv.RowHeadersWidth = 5

        '右上：所選合約與圖片
        Dim 欄位 As Object()() = {
            New Object() {Me.Label7, "合約編號", Me.合約編號_tb, 315, 42, 160}, New Object() {Me.Label375, "客戶", Me.客戶名稱_tb, 535, 42, 170},
            New Object() {Me.Label378, "工程", Me.工程名稱_中_tb, 765, 42, 280}, New Object() {Me.Label11, "圖庫", Me.簽回檔圖庫_tb, 1105, 42, 100},
            New Object() {Me.Label8, "階段", Me.階段_tb, 315, 72, 70}, New Object() {Me.Label9, "文件號", Me.文件號_tb, 445, 72, 70}}
        For Each f As Object() In 欄位
            Dim 標 As Label = f(0), 框 As Control = f(2)
            標.Text = f(1) : 標.AutoSize = True : 標.Location = New Point(f(3), f(4) + 4)
            框.SetBounds(f(3) + 55, f(4), f(5), 23)
            Me.Controls.Add(標) : Me.Controls.Add(框)
        Next
        Me.合約編號_tb.Name = "合約編號_tb" : Me.合約編號_tb.ReadOnly = True
        Me.客戶名稱_tb.Name = "客戶名稱_tb" : Me.工程名稱_中_tb.Name = "工程名稱_中_tb" : Me.工程名稱_中_tb.ReadOnly = True
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb" : Me.工程名稱_英_tb.ReadOnly = True : Me.工程名稱_英_tb.SetBounds(820, 72, 280, 23)
        Me.簽回檔圖庫_tb.Name = "簽回檔圖庫_tb" : Me.簽回檔圖庫_tb.ReadOnly = True
        Me.階段_tb.Name = "階段_tb" : Me.階段_tb.ReadOnly = True : Me.文件號_tb.Name = "文件號_tb" : Me.文件號_tb.ReadOnly = True
        Me.刪除圖片_bt.Name = "刪除圖片_bt" : Me.刪除圖片_bt.Text = "刪除圖片" : Me.刪除圖片_bt.SetBounds(580, 67, 90, 34)
        Me.導成圖片_bt.Name = "導成圖片_bt" : Me.導成圖片_bt.Text = "導成圖片" : Me.導成圖片_bt.SetBounds(675, 67, 90, 34)

        '兩頁各三個階段：標籤、旋轉翻轉鈕、圖片清單、圖片
        Me.TabControl1.SetBounds(310, 105, 1035, 570)
        Me.TabControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Me.TabPage1.Text = "報價 / 合約 / 請款" : Me.TabPage2.Text = "驗收 / 保固 / 其他"
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2})
        Dim 階段 As Object()() = {
            New Object() {Me.TabPage1, 0, Me.Label1, "報價簽回", Me.順時鐘90度旋轉1_bt, Me.逆時鐘90度旋轉1_bt, Me.水平翻轉1_bt, Me.垂直翻轉1_bt, Me.圖片清單1_dgv, Me.圖片1_pb},
            New Object() {Me.TabPage1, 1, Me.Label2, "合約簽回", Me.順時鐘90度旋轉2_bt, Me.逆時鐘90度旋轉2_bt, Me.水平翻轉2_bt, Me.垂直翻轉2_bt, Me.圖片清單2_dgv, Me.圖片2_pb},
            New Object() {Me.TabPage1, 2, Me.Label3, "請款簽回", Me.順時鐘90度旋轉3_bt, Me.逆時鐘90度旋轉3_bt, Me.水平翻轉3_bt, Me.垂直翻轉3_bt, Me.圖片清單3_dgv, Me.圖片3_pb},
            New Object() {Me.TabPage2, 0, Me.Label4, "驗收簽回", Me.順時鐘90度旋轉4_bt, Me.逆時鐘90度旋轉4_bt, Me.水平翻轉4_bt, Me.垂直翻轉4_bt, Me.圖片清單4_dgv, Me.圖片4_pb},
            New Object() {Me.TabPage2, 1, Me.Label5, "保固簽回", Me.順時鐘90度旋轉5_bt, Me.逆時鐘90度旋轉5_bt, Me.水平翻轉5_bt, Me.垂直翻轉5_bt, Me.圖片清單5_dgv, Me.圖片5_pb},
            New Object() {Me.TabPage2, 2, Me.Label10, "其他文件", Me.順時鐘90度旋轉6_bt, Me.逆時鐘90度旋轉6_bt, Me.水平翻轉6_bt, Me.垂直翻轉6_bt, Me.圖片清單6_dgv, Me.圖片6_pb}}
        Dim 圖示 As Image() = {My.Resources.L90, My.Resources.R90, My.Resources.R180, My.Resources.L180}
        For Each s As Object() In 階段
            Dim 頁 As TabPage = s(0), x As Integer = 5 + s(1) * 340
            Dim 標 As Label = s(2)
            標.Text = s(3) : 標.AutoSize = True : 標.Location = New Point(x, 8)
            頁.Controls.Add(標)
            For k As Integer = 0 To 3
                Dim 鈕 As Button = s(4 + k)
                鈕.Image = 圖示(k) : 鈕.SetBounds(x + 70 + k * 36, 2, 34, 30)
                頁.Controls.Add(鈕)
            Next
            Dim 清單 As DataGridView = s(8), 圖 As PictureBox = s(9)
            清單.SetBounds(x, 38, 110, 500) : 清單.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            清單.BackgroundColor = Color.White : 清單.RowHeadersWidth = 5
            圖.SetBounds(x + 113, 38, 215, 500) : 圖.BorderStyle = BorderStyle.FixedSingle : 圖.SizeMode = PictureBoxSizeMode.Zoom
            頁.Controls.Add(清單) : 頁.Controls.Add(圖)
        Next

        '上傳視窗：本機與 FTP 資料夾、簽回階段、檔名 (可拖放)、圖檔入系統
        Me.視窗2_pl.SetBounds(320, 110, 1000, 520) : Me.視窗2_pl.BorderStyle = BorderStyle.FixedSingle
        Me.視窗2_pl.BackColor = Color.FromArgb(230, 240, 255) : Me.視窗2_pl.Visible = False
        Me.日報表編輯_lb.Text = "簽回文件上傳" : Me.日報表編輯_lb.AutoSize = True : Me.日報表編輯_lb.Location = New Point(8, 8)
        Me.CanceL2_bt.Name = "CanceL2_bt" : Me.CanceL2_bt.Text = "X" : Me.CanceL2_bt.SetBounds(960, 0, 32, 34)
        Me.電腦_lb.Text = "電腦" : Me.電腦_lb.AutoSize = True : Me.電腦_lb.Location = New Point(8, 40)
        Me.讀取資料夾路徑_bt.Name = "讀取資料夾路徑_bt" : Me.讀取資料夾路徑_bt.Text = "讀取資料夾路徑" : Me.讀取資料夾路徑_bt.SetBounds(60, 32, 130, 34)
        Me.本機_wb.SetBounds(8, 68, 480, 330)
        Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾" : Me.伺服器FTP文件夾_lb.AutoSize = True : Me.伺服器FTP文件夾_lb.Location = New Point(500, 40)
        Me.伺服器_wb.SetBounds(500, 68, 490, 330)
        Me.Panel3.SetBounds(8, 410, 980, 100)
        Dim 勾選 As CheckBox() = {Me.報價簽回_ch, Me.合約簽回_ch, Me.請款簽回_ch, Me.驗收簽回_ch, Me.保固簽回_ch, Me.其他文件_ch}
        Dim 勾名 As String() = {"報價簽回", "合約簽回", "請款簽回", "驗收簽回", "保固簽回", "其他文件"}
        For k As Integer = 0 To 5
            勾選(k).Name = 勾名(k) & "_ch" : 勾選(k).Text = 勾名(k) : 勾選(k).AutoSize = True
            勾選(k).Location = New Point(5 + k * 100, 5)
        Next
        Me.檔案名稱_tb.Name = "檔案名稱_tb" : Me.檔案名稱_tb.AllowDrop = True : Me.檔案名稱_tb.SetBounds(5, 40, 300, 23)
        Me.副檔名_tb.Name = "副檔名_tb" : Me.副檔名_tb.SetBounds(310, 40, 70, 23)
        Me.檔案路徑_tb.Name = "檔案路徑_tb" : Me.檔案路徑_tb.SetBounds(385, 40, 400, 23) : Me.檔案路徑_tb.ReadOnly = True
        Me.圖檔入系統_bt.Name = "圖檔入系統_bt" : Me.圖檔入系統_bt.Text = "圖檔入系統" : Me.圖檔入系統_bt.SetBounds(795, 34, 120, 34)
        Me.Panel3.Controls.AddRange(勾選)
        Me.Panel3.Controls.AddRange(New Control() {Me.檔案名稱_tb, Me.副檔名_tb, Me.檔案路徑_tb, Me.圖檔入系統_bt})
        Me.視窗2_pl.Controls.AddRange(New Control() {Me.日報表編輯_lb, Me.CanceL2_bt, Me.電腦_lb, Me.讀取資料夾路徑_bt, Me.本機_wb, Me.伺服器FTP文件夾_lb, Me.伺服器_wb, Me.Panel3})

        '文件資料庫狀態 (隱藏)
        Me.Panel1.SetBounds(1100, 70, 240, 30) : Me.Panel1.Visible = False
        Me.圖庫清單_dgv.Dock = DockStyle.Fill : Me.Panel1.Controls.Add(Me.圖庫清單_dgv)

        Me.Controls.AddRange(New Control() {Me.視窗2_pl, Me.Panel2, Me.合約_dgv, Me.刪除圖片_bt, Me.導成圖片_bt, Me.工程名稱_英_tb, Me.TabControl1, Me.Panel1})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Font = New Font("微軟正黑體", 9.0!)
        Me.KeyPreview = True
        Me.Name = "合約文件簽回存檔"
        Me.Text = "合約文件簽回存檔"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
