Partial Class 合約文件簽回存檔
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.驗收簽回_ch = New System.Windows.Forms.CheckBox()
        Me.請款簽回_ch = New System.Windows.Forms.CheckBox()
        Me.合約簽回_ch = New System.Windows.Forms.CheckBox()
        Me.報價簽回_ch = New System.Windows.Forms.CheckBox()
        Me.圖檔入系統_bt = New System.Windows.Forms.Button()
        Me.伺服器FTP文件夾_lb = New System.Windows.Forms.Label()
        Me.檔案路徑_tb = New System.Windows.Forms.TextBox()
        Me.副檔名_tb = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.伺服器_wb = New System.Windows.Forms.WebBrowser()
        Me.電腦_lb = New System.Windows.Forms.Label()
        Me.本機_wb = New System.Windows.Forms.WebBrowser()
        Me.讀取資料夾路徑_bt = New System.Windows.Forms.Button()
        Me.其他文件_ch = New System.Windows.Forms.CheckBox()
        Me.保固簽回_ch = New System.Windows.Forms.CheckBox()
        Me.圖庫清單_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.合約_dgv = New System.Windows.Forms.DataGridView()
        Me.簽回檔圖庫_tb = New System.Windows.Forms.TextBox()
        Me.刪除圖片_bt = New System.Windows.Forms.Button()
        Me.文件號_tb = New System.Windows.Forms.TextBox()
        Me.導成圖片_bt = New System.Windows.Forms.Button()
        Me.總表編輯_bt = New System.Windows.Forms.Button()
        Me.客戶名稱_tb = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.工程名稱_中_tb = New System.Windows.Forms.TextBox()
        Me.工程名稱_英_tb = New System.Windows.Forms.TextBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.關鍵字搜尋_tb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.合約編號_tb = New System.Windows.Forms.TextBox()
        Me.合約編號1_cb = New System.Windows.Forms.ComboBox()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.縮放2_bt = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.階段_tb = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.視窗2_pl = New System.Windows.Forms.Panel()
        Me.日報表編輯_lb = New System.Windows.Forms.Label()
        Me.CanceL2_bt = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.逆時鐘90度旋轉3_bt = New System.Windows.Forms.Button()
        Me.水平翻轉3_bt = New System.Windows.Forms.Button()
        Me.順時鐘90度旋轉3_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉3_bt = New System.Windows.Forms.Button()
        Me.圖片清單3_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片3_pb = New System.Windows.Forms.PictureBox()
        Me.垂直翻轉2_bt = New System.Windows.Forms.Button()
        Me.水平翻轉2_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉2_bt = New System.Windows.Forms.Button()
        Me.順時鐘90度旋轉2_bt = New System.Windows.Forms.Button()
        Me.圖片清單2_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片2_pb = New System.Windows.Forms.PictureBox()
        Me.垂直翻轉1_bt = New System.Windows.Forms.Button()
        Me.水平翻轉1_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉1_bt = New System.Windows.Forms.Button()
        Me.順時鐘90度旋轉1_bt = New System.Windows.Forms.Button()
        Me.圖片清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片1_pb = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.圖片6_pb = New System.Windows.Forms.PictureBox()
        Me.圖片清單6_dgv = New System.Windows.Forms.DataGridView()
        Me.順時鐘90度旋轉6_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉6_bt = New System.Windows.Forms.Button()
        Me.水平翻轉6_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉6_bt = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.圖片4_pb = New System.Windows.Forms.PictureBox()
        Me.圖片清單4_dgv = New System.Windows.Forms.DataGridView()
        Me.順時鐘90度旋轉4_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉4_bt = New System.Windows.Forms.Button()
        Me.水平翻轉4_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉4_bt = New System.Windows.Forms.Button()
        Me.圖片5_pb = New System.Windows.Forms.PictureBox()
        Me.圖片清單5_dgv = New System.Windows.Forms.DataGridView()
        Me.順時鐘90度旋轉5_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉5_bt = New System.Windows.Forms.Button()
        Me.水平翻轉5_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉5_bt = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        Me.驗收簽回_ch.Name = "驗收簽回_ch"
        Me.驗收簽回_ch.Text = "驗收簽回"
        Me.驗收簽回_ch.AutoSize = True
        Me.驗收簽回_ch.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.驗收簽回_ch)
        Me.請款簽回_ch.Name = "請款簽回_ch"
        Me.請款簽回_ch.Text = "請款簽回"
        Me.請款簽回_ch.AutoSize = True
        Me.請款簽回_ch.Location = New System.Drawing.Point(100, 12)
        Me.Controls.Add(Me.請款簽回_ch)
        Me.合約簽回_ch.Name = "合約簽回_ch"
        Me.合約簽回_ch.Text = "合約簽回"
        Me.合約簽回_ch.AutoSize = True
        Me.合約簽回_ch.Location = New System.Drawing.Point(188, 12)
        Me.Controls.Add(Me.合約簽回_ch)
        Me.報價簽回_ch.Name = "報價簽回_ch"
        Me.報價簽回_ch.Text = "報價簽回"
        Me.報價簽回_ch.AutoSize = True
        Me.報價簽回_ch.Location = New System.Drawing.Point(276, 12)
        Me.Controls.Add(Me.報價簽回_ch)
        Me.圖檔入系統_bt.Name = "圖檔入系統_bt"
        Me.圖檔入系統_bt.Text = "圖檔入系統"
        Me.圖檔入系統_bt.Size = New System.Drawing.Size(110, 28)
        Me.圖檔入系統_bt.Location = New System.Drawing.Point(364, 12)
        Me.Controls.Add(Me.圖檔入系統_bt)
        Me.伺服器FTP文件夾_lb.Name = "伺服器FTP文件夾_lb"
        Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾"
        Me.伺服器FTP文件夾_lb.AutoSize = True
        Me.伺服器FTP文件夾_lb.Location = New System.Drawing.Point(482, 12)
        Me.Controls.Add(Me.伺服器FTP文件夾_lb)
        Me.檔案路徑_tb.Name = "檔案路徑_tb"
        Me.檔案路徑_tb.Size = New System.Drawing.Size(120, 23)
        Me.檔案路徑_tb.Location = New System.Drawing.Point(640, 12)
        Me.Controls.Add(Me.檔案路徑_tb)
        Me.副檔名_tb.Name = "副檔名_tb"
        Me.副檔名_tb.Size = New System.Drawing.Size(120, 23)
        Me.副檔名_tb.Location = New System.Drawing.Point(768, 12)
        Me.Controls.Add(Me.副檔名_tb)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 60)
        Me.Panel3.Location = New System.Drawing.Point(896, 12)
        Me.Controls.Add(Me.Panel3)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.檔案名稱_tb.Location = New System.Drawing.Point(1104, 12)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.伺服器_wb.Name = "伺服器_wb"
        Me.伺服器_wb.Size = New System.Drawing.Size(300, 200)
        Me.伺服器_wb.Location = New System.Drawing.Point(12, 78)
        Me.Controls.Add(Me.伺服器_wb)
        Me.電腦_lb.Name = "電腦_lb"
        Me.電腦_lb.Text = "電腦"
        Me.電腦_lb.AutoSize = True
        Me.電腦_lb.Location = New System.Drawing.Point(320, 78)
        Me.Controls.Add(Me.電腦_lb)
        Me.本機_wb.Name = "本機_wb"
        Me.本機_wb.Size = New System.Drawing.Size(300, 200)
        Me.本機_wb.Location = New System.Drawing.Point(388, 78)
        Me.Controls.Add(Me.本機_wb)
        Me.讀取資料夾路徑_bt.Name = "讀取資料夾路徑_bt"
        Me.讀取資料夾路徑_bt.Text = "讀取資料夾路徑"
        Me.讀取資料夾路徑_bt.Size = New System.Drawing.Size(110, 28)
        Me.讀取資料夾路徑_bt.Location = New System.Drawing.Point(696, 78)
        Me.Controls.Add(Me.讀取資料夾路徑_bt)
        Me.其他文件_ch.Name = "其他文件_ch"
        Me.其他文件_ch.Text = "其他文件"
        Me.其他文件_ch.AutoSize = True
        Me.其他文件_ch.Location = New System.Drawing.Point(814, 78)
        Me.Controls.Add(Me.其他文件_ch)
        Me.保固簽回_ch.Name = "保固簽回_ch"
        Me.保固簽回_ch.Text = "保固簽回"
        Me.保固簽回_ch.AutoSize = True
        Me.保固簽回_ch.Location = New System.Drawing.Point(902, 78)
        Me.Controls.Add(Me.保固簽回_ch)
        Me.圖庫清單_dgv.Name = "圖庫清單_dgv"
        Me.圖庫清單_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖庫清單_dgv.Location = New System.Drawing.Point(12, 284)
        Me.Controls.Add(Me.圖庫清單_dgv)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.Panel1.Location = New System.Drawing.Point(580, 284)
        Me.Controls.Add(Me.Panel1)
        Me.合約_dgv.Name = "合約_dgv"
        Me.合約_dgv.Size = New System.Drawing.Size(560, 220)
        Me.合約_dgv.Location = New System.Drawing.Point(12, 510)
        Me.Controls.Add(Me.合約_dgv)
        Me.簽回檔圖庫_tb.Name = "簽回檔圖庫_tb"
        Me.簽回檔圖庫_tb.Size = New System.Drawing.Size(120, 23)
        Me.簽回檔圖庫_tb.Location = New System.Drawing.Point(580, 510)
        Me.Controls.Add(Me.簽回檔圖庫_tb)
        Me.刪除圖片_bt.Name = "刪除圖片_bt"
        Me.刪除圖片_bt.Text = "刪除圖片"
        Me.刪除圖片_bt.Size = New System.Drawing.Size(110, 28)
        Me.刪除圖片_bt.Location = New System.Drawing.Point(708, 510)
        Me.Controls.Add(Me.刪除圖片_bt)
        Me.文件號_tb.Name = "文件號_tb"
        Me.文件號_tb.Size = New System.Drawing.Size(120, 23)
        Me.文件號_tb.Location = New System.Drawing.Point(826, 510)
        Me.Controls.Add(Me.文件號_tb)
        Me.導成圖片_bt.Name = "導成圖片_bt"
        Me.導成圖片_bt.Text = "導成圖片"
        Me.導成圖片_bt.Size = New System.Drawing.Size(110, 28)
        Me.導成圖片_bt.Location = New System.Drawing.Point(954, 510)
        Me.Controls.Add(Me.導成圖片_bt)
        Me.總表編輯_bt.Name = "總表編輯_bt"
        Me.總表編輯_bt.Text = "總表編輯"
        Me.總表編輯_bt.Size = New System.Drawing.Size(110, 28)
        Me.總表編輯_bt.Location = New System.Drawing.Point(1072, 510)
        Me.Controls.Add(Me.總表編輯_bt)
        Me.客戶名稱_tb.Name = "客戶名稱_tb"
        Me.客戶名稱_tb.Size = New System.Drawing.Size(140, 23)
        Me.客戶名稱_tb.Location = New System.Drawing.Point(12, 736)
        Me.Controls.Add(Me.客戶名稱_tb)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(160, 736)
        Me.Controls.Add(Me.Label7)
        Me.Label375.Name = "Label375"
        Me.Label375.Text = "Label375"
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(276, 736)
        Me.Controls.Add(Me.Label375)
        Me.工程名稱_中_tb.Name = "工程名稱_中_tb"
        Me.工程名稱_中_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程名稱_中_tb.Location = New System.Drawing.Point(420, 736)
        Me.Controls.Add(Me.工程名稱_中_tb)
        Me.工程名稱_英_tb.Name = "工程名稱_英_tb"
        Me.工程名稱_英_tb.Size = New System.Drawing.Size(120, 23)
        Me.工程名稱_英_tb.Location = New System.Drawing.Point(548, 736)
        Me.Controls.Add(Me.工程名稱_英_tb)
        Me.Label378.Name = "Label378"
        Me.Label378.Text = "Label378"
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(676, 736)
        Me.Controls.Add(Me.Label378)
        Me.關鍵字搜尋_tb.Name = "關鍵字搜尋_tb"
        Me.關鍵字搜尋_tb.Size = New System.Drawing.Size(120, 23)
        Me.關鍵字搜尋_tb.Location = New System.Drawing.Point(820, 736)
        Me.Controls.Add(Me.關鍵字搜尋_tb)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(948, 736)
        Me.Controls.Add(Me.Label6)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.Size = New System.Drawing.Size(110, 28)
        Me.查詢_bt.Location = New System.Drawing.Point(1064, 736)
        Me.Controls.Add(Me.查詢_bt)
        Me.合約編號_tb.Name = "合約編號_tb"
        Me.合約編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.合約編號_tb.Location = New System.Drawing.Point(12, 770)
        Me.Controls.Add(Me.合約編號_tb)
        Me.合約編號1_cb.Name = "合約編號1_cb"
        Me.合約編號1_cb.Size = New System.Drawing.Size(140, 23)
        Me.合約編號1_cb.Location = New System.Drawing.Point(140, 770)
        Me.Controls.Add(Me.合約編號1_cb)
        Me.Label372.Name = "Label372"
        Me.Label372.Text = "Label372"
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(288, 770)
        Me.Controls.Add(Me.Label372)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(432, 770)
        Me.Controls.Add(Me.Label11)
        Me.縮放2_bt.Name = "縮放2_bt"
        Me.縮放2_bt.Text = "縮放2"
        Me.縮放2_bt.Size = New System.Drawing.Size(110, 28)
        Me.縮放2_bt.Location = New System.Drawing.Point(562, 770)
        Me.Controls.Add(Me.縮放2_bt)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(680, 770)
        Me.Controls.Add(Me.Label9)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(796, 770)
        Me.Controls.Add(Me.Label8)
        Me.階段_tb.Name = "階段_tb"
        Me.階段_tb.Size = New System.Drawing.Size(120, 23)
        Me.階段_tb.Location = New System.Drawing.Point(912, 770)
        Me.Controls.Add(Me.階段_tb)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 60)
        Me.Panel2.Location = New System.Drawing.Point(1040, 770)
        Me.Controls.Add(Me.Panel2)
        Me.視窗2_pl.Name = "視窗2_pl"
        Me.視窗2_pl.Size = New System.Drawing.Size(200, 60)
        Me.視窗2_pl.Location = New System.Drawing.Point(12, 836)
        Me.Controls.Add(Me.視窗2_pl)
        Me.日報表編輯_lb.Name = "日報表編輯_lb"
        Me.日報表編輯_lb.Text = "日報表編輯"
        Me.日報表編輯_lb.AutoSize = True
        Me.日報表編輯_lb.Location = New System.Drawing.Point(220, 836)
        Me.Controls.Add(Me.日報表編輯_lb)
        Me.CanceL2_bt.Name = "CanceL2_bt"
        Me.CanceL2_bt.Text = "CanceL2"
        Me.CanceL2_bt.Size = New System.Drawing.Size(110, 28)
        Me.CanceL2_bt.Location = New System.Drawing.Point(322, 836)
        Me.Controls.Add(Me.CanceL2_bt)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(560, 260)
        Me.TabControl1.Location = New System.Drawing.Point(440, 836)
        Me.Controls.Add(Me.TabControl1)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1008, 836)
        Me.Controls.Add(Me.Label1)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1124, 836)
        Me.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 1102)
        Me.Controls.Add(Me.Label3)
        Me.逆時鐘90度旋轉3_bt.Name = "逆時鐘90度旋轉3_bt"
        Me.逆時鐘90度旋轉3_bt.Text = "逆時鐘90度旋轉3"
        Me.逆時鐘90度旋轉3_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉3_bt.Location = New System.Drawing.Point(128, 1102)
        Me.Controls.Add(Me.逆時鐘90度旋轉3_bt)
        Me.水平翻轉3_bt.Name = "水平翻轉3_bt"
        Me.水平翻轉3_bt.Text = "水平翻轉3"
        Me.水平翻轉3_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉3_bt.Location = New System.Drawing.Point(246, 1102)
        Me.Controls.Add(Me.水平翻轉3_bt)
        Me.順時鐘90度旋轉3_bt.Name = "順時鐘90度旋轉3_bt"
        Me.順時鐘90度旋轉3_bt.Text = "順時鐘90度旋轉3"
        Me.順時鐘90度旋轉3_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉3_bt.Location = New System.Drawing.Point(364, 1102)
        Me.Controls.Add(Me.順時鐘90度旋轉3_bt)
        Me.垂直翻轉3_bt.Name = "垂直翻轉3_bt"
        Me.垂直翻轉3_bt.Text = "垂直翻轉3"
        Me.垂直翻轉3_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉3_bt.Location = New System.Drawing.Point(482, 1102)
        Me.Controls.Add(Me.垂直翻轉3_bt)
        Me.圖片清單3_dgv.Name = "圖片清單3_dgv"
        Me.圖片清單3_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單3_dgv.Location = New System.Drawing.Point(600, 1102)
        Me.Controls.Add(Me.圖片清單3_dgv)
        Me.圖片3_pb.Name = "圖片3_pb"
        Me.圖片3_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片3_pb.Location = New System.Drawing.Point(12, 1328)
        Me.Controls.Add(Me.圖片3_pb)
        Me.垂直翻轉2_bt.Name = "垂直翻轉2_bt"
        Me.垂直翻轉2_bt.Text = "垂直翻轉2"
        Me.垂直翻轉2_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉2_bt.Location = New System.Drawing.Point(180, 1328)
        Me.Controls.Add(Me.垂直翻轉2_bt)
        Me.水平翻轉2_bt.Name = "水平翻轉2_bt"
        Me.水平翻轉2_bt.Text = "水平翻轉2"
        Me.水平翻轉2_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉2_bt.Location = New System.Drawing.Point(298, 1328)
        Me.Controls.Add(Me.水平翻轉2_bt)
        Me.逆時鐘90度旋轉2_bt.Name = "逆時鐘90度旋轉2_bt"
        Me.逆時鐘90度旋轉2_bt.Text = "逆時鐘90度旋轉2"
        Me.逆時鐘90度旋轉2_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉2_bt.Location = New System.Drawing.Point(416, 1328)
        Me.Controls.Add(Me.逆時鐘90度旋轉2_bt)
        Me.順時鐘90度旋轉2_bt.Name = "順時鐘90度旋轉2_bt"
        Me.順時鐘90度旋轉2_bt.Text = "順時鐘90度旋轉2"
        Me.順時鐘90度旋轉2_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉2_bt.Location = New System.Drawing.Point(534, 1328)
        Me.Controls.Add(Me.順時鐘90度旋轉2_bt)
        Me.圖片清單2_dgv.Name = "圖片清單2_dgv"
        Me.圖片清單2_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單2_dgv.Location = New System.Drawing.Point(652, 1328)
        Me.Controls.Add(Me.圖片清單2_dgv)
        Me.圖片2_pb.Name = "圖片2_pb"
        Me.圖片2_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片2_pb.Location = New System.Drawing.Point(12, 1554)
        Me.Controls.Add(Me.圖片2_pb)
        Me.垂直翻轉1_bt.Name = "垂直翻轉1_bt"
        Me.垂直翻轉1_bt.Text = "垂直翻轉1"
        Me.垂直翻轉1_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉1_bt.Location = New System.Drawing.Point(180, 1554)
        Me.Controls.Add(Me.垂直翻轉1_bt)
        Me.水平翻轉1_bt.Name = "水平翻轉1_bt"
        Me.水平翻轉1_bt.Text = "水平翻轉1"
        Me.水平翻轉1_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉1_bt.Location = New System.Drawing.Point(298, 1554)
        Me.Controls.Add(Me.水平翻轉1_bt)
        Me.逆時鐘90度旋轉1_bt.Name = "逆時鐘90度旋轉1_bt"
        Me.逆時鐘90度旋轉1_bt.Text = "逆時鐘90度旋轉1"
        Me.逆時鐘90度旋轉1_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉1_bt.Location = New System.Drawing.Point(416, 1554)
        Me.Controls.Add(Me.逆時鐘90度旋轉1_bt)
        Me.順時鐘90度旋轉1_bt.Name = "順時鐘90度旋轉1_bt"
        Me.順時鐘90度旋轉1_bt.Text = "順時鐘90度旋轉1"
        Me.順時鐘90度旋轉1_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉1_bt.Location = New System.Drawing.Point(534, 1554)
        Me.Controls.Add(Me.順時鐘90度旋轉1_bt)
        Me.圖片清單1_dgv.Name = "圖片清單1_dgv"
        Me.圖片清單1_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單1_dgv.Location = New System.Drawing.Point(652, 1554)
        Me.Controls.Add(Me.圖片清單1_dgv)
        Me.圖片1_pb.Name = "圖片1_pb"
        Me.圖片1_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片1_pb.Location = New System.Drawing.Point(12, 1780)
        Me.Controls.Add(Me.圖片1_pb)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(180, 1780)
        Me.Controls.Add(Me.Label10)
        Me.圖片6_pb.Name = "圖片6_pb"
        Me.圖片6_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片6_pb.Location = New System.Drawing.Point(310, 1780)
        Me.Controls.Add(Me.圖片6_pb)
        Me.圖片清單6_dgv.Name = "圖片清單6_dgv"
        Me.圖片清單6_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單6_dgv.Location = New System.Drawing.Point(478, 1780)
        Me.Controls.Add(Me.圖片清單6_dgv)
        Me.順時鐘90度旋轉6_bt.Name = "順時鐘90度旋轉6_bt"
        Me.順時鐘90度旋轉6_bt.Text = "順時鐘90度旋轉6"
        Me.順時鐘90度旋轉6_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉6_bt.Location = New System.Drawing.Point(1046, 1780)
        Me.Controls.Add(Me.順時鐘90度旋轉6_bt)
        Me.逆時鐘90度旋轉6_bt.Name = "逆時鐘90度旋轉6_bt"
        Me.逆時鐘90度旋轉6_bt.Text = "逆時鐘90度旋轉6"
        Me.逆時鐘90度旋轉6_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉6_bt.Location = New System.Drawing.Point(1164, 1780)
        Me.Controls.Add(Me.逆時鐘90度旋轉6_bt)
        Me.水平翻轉6_bt.Name = "水平翻轉6_bt"
        Me.水平翻轉6_bt.Text = "水平翻轉6"
        Me.水平翻轉6_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉6_bt.Location = New System.Drawing.Point(12, 2006)
        Me.Controls.Add(Me.水平翻轉6_bt)
        Me.垂直翻轉6_bt.Name = "垂直翻轉6_bt"
        Me.垂直翻轉6_bt.Text = "垂直翻轉6"
        Me.垂直翻轉6_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉6_bt.Location = New System.Drawing.Point(130, 2006)
        Me.Controls.Add(Me.垂直翻轉6_bt)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(248, 2006)
        Me.Controls.Add(Me.Label4)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(364, 2006)
        Me.Controls.Add(Me.Label5)
        Me.圖片4_pb.Name = "圖片4_pb"
        Me.圖片4_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片4_pb.Location = New System.Drawing.Point(480, 2006)
        Me.Controls.Add(Me.圖片4_pb)
        Me.圖片清單4_dgv.Name = "圖片清單4_dgv"
        Me.圖片清單4_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單4_dgv.Location = New System.Drawing.Point(648, 2006)
        Me.Controls.Add(Me.圖片清單4_dgv)
        Me.順時鐘90度旋轉4_bt.Name = "順時鐘90度旋轉4_bt"
        Me.順時鐘90度旋轉4_bt.Text = "順時鐘90度旋轉4"
        Me.順時鐘90度旋轉4_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉4_bt.Location = New System.Drawing.Point(12, 2232)
        Me.Controls.Add(Me.順時鐘90度旋轉4_bt)
        Me.逆時鐘90度旋轉4_bt.Name = "逆時鐘90度旋轉4_bt"
        Me.逆時鐘90度旋轉4_bt.Text = "逆時鐘90度旋轉4"
        Me.逆時鐘90度旋轉4_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉4_bt.Location = New System.Drawing.Point(130, 2232)
        Me.Controls.Add(Me.逆時鐘90度旋轉4_bt)
        Me.水平翻轉4_bt.Name = "水平翻轉4_bt"
        Me.水平翻轉4_bt.Text = "水平翻轉4"
        Me.水平翻轉4_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉4_bt.Location = New System.Drawing.Point(248, 2232)
        Me.Controls.Add(Me.水平翻轉4_bt)
        Me.垂直翻轉4_bt.Name = "垂直翻轉4_bt"
        Me.垂直翻轉4_bt.Text = "垂直翻轉4"
        Me.垂直翻轉4_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉4_bt.Location = New System.Drawing.Point(366, 2232)
        Me.Controls.Add(Me.垂直翻轉4_bt)
        Me.圖片5_pb.Name = "圖片5_pb"
        Me.圖片5_pb.Size = New System.Drawing.Size(160, 120)
        Me.圖片5_pb.Location = New System.Drawing.Point(484, 2232)
        Me.Controls.Add(Me.圖片5_pb)
        Me.圖片清單5_dgv.Name = "圖片清單5_dgv"
        Me.圖片清單5_dgv.Size = New System.Drawing.Size(560, 220)
        Me.圖片清單5_dgv.Location = New System.Drawing.Point(652, 2232)
        Me.Controls.Add(Me.圖片清單5_dgv)
        Me.順時鐘90度旋轉5_bt.Name = "順時鐘90度旋轉5_bt"
        Me.順時鐘90度旋轉5_bt.Text = "順時鐘90度旋轉5"
        Me.順時鐘90度旋轉5_bt.Size = New System.Drawing.Size(110, 28)
        Me.順時鐘90度旋轉5_bt.Location = New System.Drawing.Point(12, 2458)
        Me.Controls.Add(Me.順時鐘90度旋轉5_bt)
        Me.逆時鐘90度旋轉5_bt.Name = "逆時鐘90度旋轉5_bt"
        Me.逆時鐘90度旋轉5_bt.Text = "逆時鐘90度旋轉5"
        Me.逆時鐘90度旋轉5_bt.Size = New System.Drawing.Size(110, 28)
        Me.逆時鐘90度旋轉5_bt.Location = New System.Drawing.Point(130, 2458)
        Me.Controls.Add(Me.逆時鐘90度旋轉5_bt)
        Me.水平翻轉5_bt.Name = "水平翻轉5_bt"
        Me.水平翻轉5_bt.Text = "水平翻轉5"
        Me.水平翻轉5_bt.Size = New System.Drawing.Size(110, 28)
        Me.水平翻轉5_bt.Location = New System.Drawing.Point(248, 2458)
        Me.Controls.Add(Me.水平翻轉5_bt)
        Me.垂直翻轉5_bt.Name = "垂直翻轉5_bt"
        Me.垂直翻轉5_bt.Text = "垂直翻轉5"
        Me.垂直翻轉5_bt.Size = New System.Drawing.Size(110, 28)
        Me.垂直翻轉5_bt.Location = New System.Drawing.Point(366, 2458)
        Me.Controls.Add(Me.垂直翻轉5_bt)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "合約文件簽回存檔"
        Me.Text = "合約文件簽回存檔"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
