Partial Public Class 物料資料庫
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.批量刪除_bt = New System.Windows.Forms.Button()
        Me.群組碼5_tb = New System.Windows.Forms.TextBox()
        Me.群組碼5_lb = New System.Windows.Forms.Label()
        Me.資料複製_bt = New System.Windows.Forms.Button()
        Me.原始料號1_tb = New System.Windows.Forms.TextBox()
        Me.流水號1_lb = New System.Windows.Forms.Label()
        Me.料號原則3_tb = New System.Windows.Forms.TextBox()
        Me.物料原則3_lb = New System.Windows.Forms.Label()
        Me.全部取消1_bt = New System.Windows.Forms.Button()
        Me.全部選擇1_bt = New System.Windows.Forms.Button()
        Me.規格庫編號5_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定5_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定4_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號4_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號4_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定4_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定3_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號3_cb = New System.Windows.Forms.ComboBox()
        Me.群組碼4_lb = New System.Windows.Forms.Label()
        Me.物料資訊控制表2_lb = New System.Windows.Forms.Label()
        Me.PartNo_ch = New System.Windows.Forms.CheckBox()
        Me.大間距1_ch = New System.Windows.Forms.CheckBox()
        Me.中間距1_ch = New System.Windows.Forms.CheckBox()
        Me.小間距1_ch = New System.Windows.Forms.CheckBox()
        Me.系統語言_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號3_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定1_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號1_cb = New System.Windows.Forms.ComboBox()
        Me.新的表頭_lb = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.舊的表頭_lb = New System.Windows.Forms.Label()
        Me.刪除料號_bt = New System.Windows.Forms.Button()
        Me.新增物料料號_bt = New System.Windows.Forms.Button()
        Me.編碼_tb = New System.Windows.Forms.TextBox()
        Me.料號修改_bt = New System.Windows.Forms.Button()
        Me.料號修改存檔_bt = New System.Windows.Forms.Button()
        Me.品名_tb = New System.Windows.Forms.TextBox()
        Me.品名2_lb = New System.Windows.Forms.Label()
        Me.規格_lb = New System.Windows.Forms.Label()
        Me.AA8_tb = New System.Windows.Forms.TextBox()
        Me.AA7_tb = New System.Windows.Forms.TextBox()
        Me.AA6_tb = New System.Windows.Forms.TextBox()
        Me.AA5_tb = New System.Windows.Forms.TextBox()
        Me.AA4_tb = New System.Windows.Forms.TextBox()
        Me.AA3_tb = New System.Windows.Forms.TextBox()
        Me.AA2_tb = New System.Windows.Forms.TextBox()
        Me.AA1_tb = New System.Windows.Forms.TextBox()
        Me.規格庫編號2_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定1_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定2_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號2_ch = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.修改物料規格_存量存檔_bt = New System.Windows.Forms.Button()
        Me.群組碼2_lb = New System.Windows.Forms.Label()
        Me.物料資訊控制表_lb = New System.Windows.Forms.Label()
        Me.刪除物料資訊_bt = New System.Windows.Forms.Button()
        Me.物料明細3_dgv = New System.Windows.Forms.DataGridView()
        Me.物料原則2_lb = New System.Windows.Forms.Label()
        Me.料號原則2_tb = New System.Windows.Forms.TextBox()
        Me.流水號_lb = New System.Windows.Forms.Label()
        Me.原始料號_tb = New System.Windows.Forms.TextBox()
        Me.群組碼4_tb = New System.Windows.Forms.TextBox()
        Me.群組碼3_lb = New System.Windows.Forms.Label()
        Me.自動取得流水號_bt = New System.Windows.Forms.Button()
        Me.料號tb = New System.Windows.Forms.TextBox()
        Me.物料規格批量複製_tp = New System.Windows.Forms.TabPage()
        Me.物料群組_語言2_dgv = New System.Windows.Forms.DataGridView()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.大間距3_ch = New System.Windows.Forms.CheckBox()
        Me.中間距3_ch = New System.Windows.Forms.CheckBox()
        Me.小間距3_ch = New System.Windows.Forms.CheckBox()
        Me.大間距2_ch = New System.Windows.Forms.CheckBox()
        Me.中間距2_ch = New System.Windows.Forms.CheckBox()
        Me.小間距2_ch = New System.Windows.Forms.CheckBox()
        Me.全部取消2_bt = New System.Windows.Forms.Button()
        Me.全部選擇2_bt = New System.Windows.Forms.Button()
        Me.物料資訊2_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼1_lb = New System.Windows.Forms.Label()
        Me.群組碼2_dgv = New System.Windows.Forms.DataGridView()
        Me.物料資訊控制表1_lb = New System.Windows.Forms.Label()
        Me.物料明細2_dgv = New System.Windows.Forms.DataGridView()
        Me.物料資訊1_dgv = New System.Windows.Forms.DataGridView()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.物料群組_語言3_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼3_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.比對5_dgv = New System.Windows.Forms.DataGridView()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.SYSTEM_tp = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.比對4_dgv = New System.Windows.Forms.DataGridView()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.比對3_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.比對2_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.比對1_dgv = New System.Windows.Forms.DataGridView()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Reset_bt = New System.Windows.Forms.Button()
        Me.新的資料_gb = New System.Windows.Forms.GroupBox()
        Me.物料品名2_tb = New System.Windows.Forms.TextBox()
        Me.品名5_lb = New System.Windows.Forms.Label()
        Me.物料原則5_lb = New System.Windows.Forms.Label()
        Me.料號原則5_tb = New System.Windows.Forms.TextBox()
        Me.舊的資料_gb = New System.Windows.Forms.GroupBox()
        Me.物料品名1_tb = New System.Windows.Forms.TextBox()
        Me.品名4_lb = New System.Windows.Forms.Label()
        Me.物料原則4_lb = New System.Windows.Forms.Label()
        Me.料號原則4_tb = New System.Windows.Forms.TextBox()
        Me.物料明細4_dgv = New System.Windows.Forms.DataGridView()
        Me.S6_ch = New System.Windows.Forms.CheckBox()
        Me.群組碼4_dgv = New System.Windows.Forms.DataGridView()
        Me.S4_ch = New System.Windows.Forms.CheckBox()
        Me.S3_ch = New System.Windows.Forms.CheckBox()
        Me.S2_ch = New System.Windows.Forms.CheckBox()
        Me.S1_ch = New System.Windows.Forms.CheckBox()
        Me.物料明細5_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距5_ch = New System.Windows.Forms.CheckBox()
        Me.中間距5_ch = New System.Windows.Forms.CheckBox()
        Me.群組碼9_lb = New System.Windows.Forms.Label()
        Me.物料資訊控制表4_lb = New System.Windows.Forms.Label()
        Me.物料資訊4_dgv = New System.Windows.Forms.DataGridView()
        Me.物料群組_語言5_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼5_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼7_lb = New System.Windows.Forms.Label()
        Me.小間距5_ch = New System.Windows.Forms.CheckBox()
        Me.等待翻譯_tim = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.物料群組_語言4_dgv = New System.Windows.Forms.DataGridView()
        Me.大間距4_ch = New System.Windows.Forms.CheckBox()
        Me.中間距4_ch = New System.Windows.Forms.CheckBox()
        Me.小間距4_ch = New System.Windows.Forms.CheckBox()
        Me.物料規格表1_lb = New System.Windows.Forms.Label()
        Me.原始料號2_tb = New System.Windows.Forms.TextBox()
        Me.資料複製1_bt = New System.Windows.Forms.Button()
        Me.不變的資料_gb = New System.Windows.Forms.GroupBox()
        Me.單位_tb = New System.Windows.Forms.TextBox()
        Me.單位_lb = New System.Windows.Forms.Label()
        Me.圖檔編號1_lb = New System.Windows.Forms.Label()
        Me.圖檔編號1_tb = New System.Windows.Forms.TextBox()
        Me.規格庫編號6_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定6_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定5_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號5_cb = New System.Windows.Forms.ComboBox()
        Me.群組碼6_tb = New System.Windows.Forms.TextBox()
        Me.群組碼8_lb = New System.Windows.Forms.Label()
        Me.S5_ch = New System.Windows.Forms.CheckBox()
        Me.物料資訊控制表3_lb = New System.Windows.Forms.Label()
        Me.S7_ch = New System.Windows.Forms.CheckBox()
        Me.物料檔案快速拷貝_tp = New System.Windows.Forms.TabPage()
        Me.物料資訊3_dgv = New System.Windows.Forms.DataGridView()
        Me.設定_bt = New System.Windows.Forms.Button()
        Me.SAVE_bt = New System.Windows.Forms.Button()
        Me.S8_ch = New System.Windows.Forms.CheckBox()
        Me.報價用規格呈現控制_tp = New System.Windows.Forms.TabPage()
        Me.新增物料資訊_bt = New System.Windows.Forms.Button()
        Me.Cancel_bt = New System.Windows.Forms.Button()
        Me.群組修改_bt = New System.Windows.Forms.Button()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.群組新增_bt = New System.Windows.Forms.Button()
        Me.群組碼_tb = New System.Windows.Forms.TextBox()
        Me.群組刪除_bt = New System.Windows.Forms.Button()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.類別1_tb = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.類別2_tb = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.A1_lb = New System.Windows.Forms.Label()
        Me.修改群組_bt = New System.Windows.Forms.Button()
        Me.大間距_ch = New System.Windows.Forms.CheckBox()
        Me.小間距_ch = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.中間距_ch = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.類別3_tb = New System.Windows.Forms.TextBox()
        Me.A2_lb = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.群組轉換_bt = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.A3_lb = New System.Windows.Forms.Label()
        Me.修改清單資料後存檔_bt = New System.Windows.Forms.Button()
        Me.說明1_ld = New System.Windows.Forms.Label()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.物料檔案說明_tp = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.物料群組_物料編碼_物料圖片_控制_tp = New System.Windows.Forms.TabPage()
        Me.翻譯_bt = New System.Windows.Forms.Button()
        Me.群組碼10_tb = New System.Windows.Forms.TextBox()
        Me.轉換_bt = New System.Windows.Forms.Button()
        Me.品名3_tb = New System.Windows.Forms.TextBox()
        Me.品名2_tb = New System.Windows.Forms.TextBox()
        Me.品名1_tb = New System.Windows.Forms.TextBox()
        Me.新群組1_cb = New System.Windows.Forms.ComboBox()
        Me.舊群組1_cb = New System.Windows.Forms.ComboBox()
        Me.物料群組1_Panel = New System.Windows.Forms.Panel()
        Me.物料群組_Panel = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.新增群組_ch = New System.Windows.Forms.CheckBox()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.物料原則刪除_tb = New System.Windows.Forms.Button()
        Me.物料原則新增_tb = New System.Windows.Forms.Button()
        Me.修改品名後存檔_bt = New System.Windows.Forms.Button()
        Me.物料品名_tb = New System.Windows.Forms.TextBox()
        Me.物料原則_tb = New System.Windows.Forms.TextBox()
        Me.改料號原則_ch = New System.Windows.Forms.CheckBox()
        Me.批量選擇_ch = New System.Windows.Forms.CheckBox()
        Me.圖片修改_bt = New System.Windows.Forms.Button()
        Me.下載圖片_bt = New System.Windows.Forms.Button()
        Me.刪除圖檔_bt = New System.Windows.Forms.Button()
        Me.圖檔編號_lb = New System.Windows.Forms.Label()
        Me.圖檔編號_tb = New System.Windows.Forms.TextBox()
        Me.圖檔入系統_bt = New System.Windows.Forms.Button()
        Me.檔案名稱_lb = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.說明2_lb = New System.Windows.Forms.Label()
        Me.伺服器FTP文件夾_lb = New System.Windows.Forms.Label()
        Me.PC_lb = New System.Windows.Forms.Label()
        Me.讀取無圖片資料_bt = New System.Windows.Forms.Button()
        Me.讀取料夾路徑_bt = New System.Windows.Forms.Button()
        Me.本機_wb = New System.Windows.Forms.WebBrowser()
        Me.伺服器_wb = New System.Windows.Forms.WebBrowser()
        Me.舊群組_lb = New System.Windows.Forms.Label()
        Me.新群組_lb = New System.Windows.Forms.Label()
        Me.物料群組_語言_dgv = New System.Windows.Forms.DataGridView()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.物料原則_lb = New System.Windows.Forms.Label()
        Me.群組碼_lb = New System.Windows.Forms.Label()
        Me.品名1_lb = New System.Windows.Forms.Label()
        Me.物料編碼_dgv = New System.Windows.Forms.DataGridView()
        Me.物料品名_語轉_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.物料群組_dgv = New System.Windows.Forms.DataGridView()
        Me.語言_dgv = New System.Windows.Forms.DataGridView()
        Me.料號原則_tb = New System.Windows.Forms.TextBox()
        Me.舊群組_cb = New System.Windows.Forms.ComboBox()
        Me.新群組_cb = New System.Windows.Forms.ComboBox()
        Me.群組碼1_tb = New System.Windows.Forms.TextBox()
        Me.檔案路徑_tb = New System.Windows.Forms.TextBox()
        Me.規格庫表頭_物料規格_資訊_控制_tp = New System.Windows.Forms.TabPage()
        Me.A8_tb = New System.Windows.Forms.TextBox()
        Me.修改物料資訊_bt = New System.Windows.Forms.Button()
        Me.原則說明_tb = New System.Windows.Forms.TextBox()
        Me.物料原則2_tb = New System.Windows.Forms.TextBox()
        Me.規格庫抬頭指定_tb = New System.Windows.Forms.TextBox()
        Me.群組碼2_tb = New System.Windows.Forms.TextBox()
        Me.品名3_lb = New System.Windows.Forms.Label()
        Me.A1_tb = New System.Windows.Forms.TextBox()
        Me.物料原則1_lb = New System.Windows.Forms.Label()
        Me.群組碼6_lb = New System.Windows.Forms.Label()
        Me.A2_tb = New System.Windows.Forms.TextBox()
        Me.規格庫編號1_lb = New System.Windows.Forms.Label()
        Me.規格庫抬頭指定2_lb = New System.Windows.Forms.Label()
        Me.A3_tb = New System.Windows.Forms.TextBox()
        Me.規格庫抬頭指定_cb = New System.Windows.Forms.ComboBox()
        Me.規格庫編號_cb = New System.Windows.Forms.ComboBox()
        Me.規格表頭修改_tb = New System.Windows.Forms.Button()
        Me.說明3_lb = New System.Windows.Forms.Label()
        Me.A4_tb = New System.Windows.Forms.TextBox()
        Me.未指定表頭_dgv = New System.Windows.Forms.DataGridView()
        Me.規格表頭刪除_tb = New System.Windows.Forms.Button()
        Me.物料明細1_dgv = New System.Windows.Forms.DataGridView()
        Me.規格表頭新增_tb = New System.Windows.Forms.Button()
        Me.物料資訊_dgv = New System.Windows.Forms.DataGridView()
        Me.A5_tb = New System.Windows.Forms.TextBox()
        Me.A7_tb = New System.Windows.Forms.TextBox()
        Me.A6_tb = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.規格表頭_dgv = New System.Windows.Forms.DataGridView()
        Me.規格庫表頭_lb = New System.Windows.Forms.Label()
        Me.修改料號權限_ch = New System.Windows.Forms.CheckBox()
        Me.規格庫抬頭指定3_lb = New System.Windows.Forms.Label()
        Me.物料群組_語言1_dgv = New System.Windows.Forms.DataGridView()
        Me.群組碼1_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.語轉扭_bt = New System.Windows.Forms.Button()
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.TabControl1)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Name = "物料群組_物料編碼_物料圖片_控制_tp"
        Me.物料群組_物料編碼_物料圖片_控制_tp.Text = "物料群組_物料編碼_物料圖片_控制_tp"
        Me.物料群組_物料編碼_物料圖片_控制_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.物料群組_物料編碼_物料圖片_控制_tp)
        Me.群組碼_lb.Name = "群組碼_lb"
        Me.群組碼_lb.Text = "群組碼"
        Me.群組碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼_lb.Location = New System.Drawing.Point(6, 6)
        Me.群組碼_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組碼_lb)
        Me.群組碼_tb.Name = "群組碼_tb"
        Me.群組碼_tb.Location = New System.Drawing.Point(58, 6)
        Me.群組碼_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組碼_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "類別1", .Location = New System.Drawing.Point(222, 9), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.類別1_tb.Name = "類別1_tb"
        Me.類別1_tb.Location = New System.Drawing.Point(264, 6)
        Me.類別1_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.類別1_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "類別2", .Location = New System.Drawing.Point(6, 40), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.類別2_tb.Name = "類別2_tb"
        Me.類別2_tb.Location = New System.Drawing.Point(48, 37)
        Me.類別2_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.類別2_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "類別3", .Location = New System.Drawing.Point(6, 71), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.類別3_tb.Name = "類別3_tb"
        Me.類別3_tb.Location = New System.Drawing.Point(48, 68)
        Me.類別3_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.類別3_tb)
        Me.群組新增_bt.Name = "群組新增_bt"
        Me.群組新增_bt.Text = "群組新增"
        Me.群組新增_bt.Location = New System.Drawing.Point(6, 95)
        Me.群組新增_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組新增_bt)
        Me.群組修改_bt.Name = "群組修改_bt"
        Me.群組修改_bt.Text = "群組修改"
        Me.群組修改_bt.Location = New System.Drawing.Point(6, 127)
        Me.群組修改_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組修改_bt)
        Me.群組刪除_bt.Name = "群組刪除_bt"
        Me.群組刪除_bt.Text = "群組刪除"
        Me.群組刪除_bt.Location = New System.Drawing.Point(6, 159)
        Me.群組刪除_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組刪除_bt)
        Me.群組轉換_bt.Name = "群組轉換_bt"
        Me.群組轉換_bt.Text = "群組轉換"
        Me.群組轉換_bt.Location = New System.Drawing.Point(6, 191)
        Me.群組轉換_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組轉換_bt)
        Me.新增群組_ch.Name = "新增群組_ch"
        Me.新增群組_ch.Text = "新增群組"
        Me.新增群組_ch.Location = New System.Drawing.Point(6, 223)
        Me.新增群組_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.新增群組_ch)
        Me.修改群組_bt.Name = "修改群組_bt"
        Me.修改群組_bt.Text = "修改群組"
        Me.修改群組_bt.Location = New System.Drawing.Point(6, 251)
        Me.修改群組_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.修改群組_bt)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "群組碼10", .Location = New System.Drawing.Point(6, 290), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.群組碼10_tb.Name = "群組碼10_tb"
        Me.群組碼10_tb.Location = New System.Drawing.Point(73, 287)
        Me.群組碼10_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組碼10_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "群組碼1", .Location = New System.Drawing.Point(6, 321), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.群組碼1_tb.Name = "群組碼1_tb"
        Me.群組碼1_tb.Location = New System.Drawing.Point(60, 318)
        Me.群組碼1_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.群組碼1_tb)
        Me.物料原則_lb.Name = "物料原則_lb"
        Me.物料原則_lb.Text = "物料原則"
        Me.物料原則_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則_lb.Location = New System.Drawing.Point(6, 345)
        Me.物料原則_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料原則_lb)
        Me.物料原則_tb.Name = "物料原則_tb"
        Me.物料原則_tb.Location = New System.Drawing.Point(6, 371)
        Me.物料原則_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料原則_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號原則", .Location = New System.Drawing.Point(6, 405), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號原則_tb.Name = "料號原則_tb"
        Me.料號原則_tb.Location = New System.Drawing.Point(60, 402)
        Me.料號原則_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.料號原則_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "物料品名", .Location = New System.Drawing.Point(6, 436), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.物料品名_tb.Name = "物料品名_tb"
        Me.物料品名_tb.Location = New System.Drawing.Point(60, 433)
        Me.物料品名_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料品名_tb)
        Me.品名1_lb.Name = "品名1_lb"
        Me.品名1_lb.Text = "品名1"
        Me.品名1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.品名1_lb.Location = New System.Drawing.Point(6, 460)
        Me.品名1_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.品名1_lb)
        Me.品名1_tb.Name = "品名1_tb"
        Me.品名1_tb.Location = New System.Drawing.Point(6, 486)
        Me.品名1_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.品名1_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "品名2", .Location = New System.Drawing.Point(6, 520), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.品名2_tb.Name = "品名2_tb"
        Me.品名2_tb.Location = New System.Drawing.Point(48, 517)
        Me.品名2_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.品名2_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "品名3", .Location = New System.Drawing.Point(6, 551), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.品名3_tb.Name = "品名3_tb"
        Me.品名3_tb.Location = New System.Drawing.Point(48, 548)
        Me.品名3_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.品名3_tb)
        Me.物料原則新增_tb.Name = "物料原則新增_tb"
        Me.物料原則新增_tb.Text = "物料原則新增"
        Me.物料原則新增_tb.Location = New System.Drawing.Point(6, 575)
        Me.物料原則新增_tb.Size = New System.Drawing.Size(100, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料原則新增_tb)
        Me.物料原則刪除_tb.Name = "物料原則刪除_tb"
        Me.物料原則刪除_tb.Text = "物料原則刪除"
        Me.物料原則刪除_tb.Location = New System.Drawing.Point(6, 607)
        Me.物料原則刪除_tb.Size = New System.Drawing.Size(100, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料原則刪除_tb)
        Me.修改品名後存檔_bt.Name = "修改品名後存檔_bt"
        Me.修改品名後存檔_bt.Text = "修改品名後存檔"
        Me.修改品名後存檔_bt.Location = New System.Drawing.Point(6, 639)
        Me.修改品名後存檔_bt.Size = New System.Drawing.Size(114, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.修改品名後存檔_bt)
        Me.改料號原則_ch.Name = "改料號原則_ch"
        Me.改料號原則_ch.Text = "改料號原則"
        Me.改料號原則_ch.Location = New System.Drawing.Point(6, 671)
        Me.改料號原則_ch.Size = New System.Drawing.Size(94, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.改料號原則_ch)
        Me.翻譯_bt.Name = "翻譯_bt"
        Me.翻譯_bt.Text = "翻譯"
        Me.翻譯_bt.Location = New System.Drawing.Point(6, 699)
        Me.翻譯_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.翻譯_bt)
        Me.語轉扭_bt.Name = "語轉扭_bt"
        Me.語轉扭_bt.Text = "語轉扭"
        Me.語轉扭_bt.Location = New System.Drawing.Point(6, 731)
        Me.語轉扭_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.語轉扭_bt)
        Me.轉換_bt.Name = "轉換_bt"
        Me.轉換_bt.Text = "轉換"
        Me.轉換_bt.Location = New System.Drawing.Point(6, 763)
        Me.轉換_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.轉換_bt)
        Me.批量選擇_ch.Name = "批量選擇_ch"
        Me.批量選擇_ch.Text = "批量選擇"
        Me.批量選擇_ch.Location = New System.Drawing.Point(6, 795)
        Me.批量選擇_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.批量選擇_ch)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.Location = New System.Drawing.Point(6, 823)
        Me.全部選擇_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.全部選擇_bt)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.Location = New System.Drawing.Point(6, 855)
        Me.全部取消_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.全部取消_bt)
        Me.修改清單資料後存檔_bt.Name = "修改清單資料後存檔_bt"
        Me.修改清單資料後存檔_bt.Text = "修改清單資料後存檔"
        Me.修改清單資料後存檔_bt.Location = New System.Drawing.Point(6, 887)
        Me.修改清單資料後存檔_bt.Size = New System.Drawing.Size(142, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.修改清單資料後存檔_bt)
        Me.舊群組_lb.Name = "舊群組_lb"
        Me.舊群組_lb.Text = "舊群組"
        Me.舊群組_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.舊群組_lb.Location = New System.Drawing.Point(6, 919)
        Me.舊群組_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.舊群組_lb)
        Me.舊群組_cb.Name = "舊群組_cb"
        Me.舊群組_cb.Location = New System.Drawing.Point(6, 945)
        Me.舊群組_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.舊群組_cb)
        Me.新群組_lb.Name = "新群組_lb"
        Me.新群組_lb.Text = "新群組"
        Me.新群組_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.新群組_lb.Location = New System.Drawing.Point(6, 972)
        Me.新群組_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.新群組_lb)
        Me.新群組_cb.Name = "新群組_cb"
        Me.新群組_cb.Location = New System.Drawing.Point(6, 998)
        Me.新群組_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.新群組_cb)
        Me.小間距_ch.Name = "小間距_ch"
        Me.小間距_ch.Text = "小間距"
        Me.小間距_ch.Location = New System.Drawing.Point(6, 1025)
        Me.小間距_ch.Size = New System.Drawing.Size(70, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.小間距_ch)
        Me.中間距_ch.Name = "中間距_ch"
        Me.中間距_ch.Text = "中間距"
        Me.中間距_ch.Location = New System.Drawing.Point(6, 1053)
        Me.中間距_ch.Size = New System.Drawing.Size(70, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.中間距_ch)
        Me.大間距_ch.Name = "大間距_ch"
        Me.大間距_ch.Text = "大間距"
        Me.大間距_ch.Location = New System.Drawing.Point(6, 1081)
        Me.大間距_ch.Size = New System.Drawing.Size(70, 24)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.大間距_ch)
        Me.圖檔編號_lb.Name = "圖檔編號_lb"
        Me.圖檔編號_lb.Text = "圖檔編號"
        Me.圖檔編號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.圖檔編號_lb.Location = New System.Drawing.Point(6, 1109)
        Me.圖檔編號_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.圖檔編號_lb)
        Me.圖檔編號_tb.Name = "圖檔編號_tb"
        Me.圖檔編號_tb.Location = New System.Drawing.Point(6, 1135)
        Me.圖檔編號_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.圖檔編號_tb)
        Me.圖檔入系統_bt.Name = "圖檔入系統_bt"
        Me.圖檔入系統_bt.Text = "圖檔入系統"
        Me.圖檔入系統_bt.Location = New System.Drawing.Point(6, 1162)
        Me.圖檔入系統_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.圖檔入系統_bt)
        Me.下載圖片_bt.Name = "下載圖片_bt"
        Me.下載圖片_bt.Text = "下載圖片"
        Me.下載圖片_bt.Location = New System.Drawing.Point(6, 1194)
        Me.下載圖片_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.下載圖片_bt)
        Me.刪除圖檔_bt.Name = "刪除圖檔_bt"
        Me.刪除圖檔_bt.Text = "刪除圖檔"
        Me.刪除圖檔_bt.Location = New System.Drawing.Point(6, 1226)
        Me.刪除圖檔_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.刪除圖檔_bt)
        Me.圖片修改_bt.Name = "圖片修改_bt"
        Me.圖片修改_bt.Text = "圖片修改"
        Me.圖片修改_bt.Location = New System.Drawing.Point(6, 1258)
        Me.圖片修改_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.圖片修改_bt)
        Me.讀取無圖片資料_bt.Name = "讀取無圖片資料_bt"
        Me.讀取無圖片資料_bt.Text = "讀取無圖片資料"
        Me.讀取無圖片資料_bt.Location = New System.Drawing.Point(6, 1290)
        Me.讀取無圖片資料_bt.Size = New System.Drawing.Size(114, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.讀取無圖片資料_bt)
        Me.檔案名稱_lb.Name = "檔案名稱_lb"
        Me.檔案名稱_lb.Text = "檔案名稱"
        Me.檔案名稱_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.檔案名稱_lb.Location = New System.Drawing.Point(6, 1322)
        Me.檔案名稱_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.檔案名稱_lb)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Location = New System.Drawing.Point(6, 1348)
        Me.檔案名稱_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.檔案名稱_tb)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "檔案路徑", .Location = New System.Drawing.Point(6, 1382), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.檔案路徑_tb.Name = "檔案路徑_tb"
        Me.檔案路徑_tb.Location = New System.Drawing.Point(60, 1379)
        Me.檔案路徑_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.檔案路徑_tb)
        Me.讀取料夾路徑_bt.Name = "讀取料夾路徑_bt"
        Me.讀取料夾路徑_bt.Text = "讀取料夾路徑"
        Me.讀取料夾路徑_bt.Location = New System.Drawing.Point(6, 1406)
        Me.讀取料夾路徑_bt.Size = New System.Drawing.Size(100, 28)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.讀取料夾路徑_bt)
        Me.說明2_lb.Name = "說明2_lb"
        Me.說明2_lb.Text = "說明2"
        Me.說明2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.說明2_lb.Location = New System.Drawing.Point(6, 1438)
        Me.說明2_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.說明2_lb)
        Me.PC_lb.Name = "PC_lb"
        Me.PC_lb.Text = "PC"
        Me.PC_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PC_lb.Location = New System.Drawing.Point(6, 1464)
        Me.PC_lb.Size = New System.Drawing.Size(40, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.PC_lb)
        Me.伺服器FTP文件夾_lb.Name = "伺服器FTP文件夾_lb"
        Me.伺服器FTP文件夾_lb.Text = "伺服器FTP文件夾"
        Me.伺服器FTP文件夾_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.伺服器FTP文件夾_lb.Location = New System.Drawing.Point(6, 1490)
        Me.伺服器FTP文件夾_lb.Size = New System.Drawing.Size(132, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.伺服器FTP文件夾_lb)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = ""
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Location = New System.Drawing.Point(6, 1516)
        Me.Label38.Size = New System.Drawing.Size(104, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.Label38)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = ""
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Location = New System.Drawing.Point(6, 1542)
        Me.Label39.Size = New System.Drawing.Size(104, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.Label39)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = ""
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Location = New System.Drawing.Point(6, 1568)
        Me.Label40.Size = New System.Drawing.Size(104, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.Label40)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = ""
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(6, 1594)
        Me.Label20.Size = New System.Drawing.Size(104, 22)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.Label20)
        Me.物料群組_dgv.Name = "物料群組_dgv"
        Me.物料群組_dgv.Location = New System.Drawing.Point(476, 36)
        Me.物料群組_dgv.Size = New System.Drawing.Size(130, 400)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料群組_dgv)
        Me.物料群組_語言_dgv.Name = "物料群組_語言_dgv"
        Me.物料群組_語言_dgv.Location = New System.Drawing.Point(250, 36)
        Me.物料群組_語言_dgv.Size = New System.Drawing.Size(220, 400)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料群組_語言_dgv)
        Me.物料編碼_dgv.Name = "物料編碼_dgv"
        Me.物料編碼_dgv.Location = New System.Drawing.Point(612, 36)
        Me.物料編碼_dgv.Size = New System.Drawing.Size(938, 400)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料編碼_dgv)
        Me.物料品名_語轉_dgv.Name = "物料品名_語轉_dgv"
        Me.物料品名_語轉_dgv.Location = New System.Drawing.Point(250, 442)
        Me.物料品名_語轉_dgv.Size = New System.Drawing.Size(600, 320)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料品名_語轉_dgv)
        Me.本機_wb.Name = "本機_wb"
        Me.本機_wb.Location = New System.Drawing.Point(250, 768)
        Me.本機_wb.Size = New System.Drawing.Size(647, 300)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.本機_wb)
        Me.伺服器_wb.Name = "伺服器_wb"
        Me.伺服器_wb.Location = New System.Drawing.Point(903, 768)
        Me.伺服器_wb.Size = New System.Drawing.Size(647, 300)
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.伺服器_wb)
        Me.物料群組1_Panel.Name = "物料群組1_Panel"
        Me.物料群組1_Panel.Location = New System.Drawing.Point(856, 442)
        Me.物料群組1_Panel.Size = New System.Drawing.Size(236, 140)
        Me.物料群組1_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料群組1_Panel)
        Me.物料群組1_Panel.Controls.Add(New System.Windows.Forms.Label With {.Text = "新群組1", .Location = New System.Drawing.Point(6, 17), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.新群組1_cb.Name = "新群組1_cb"
        Me.新群組1_cb.Location = New System.Drawing.Point(60, 14)
        Me.新群組1_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組1_Panel.Controls.Add(Me.新群組1_cb)
        Me.物料群組1_Panel.Controls.Add(New System.Windows.Forms.Label With {.Text = "舊群組1", .Location = New System.Drawing.Point(6, 48), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.舊群組1_cb.Name = "舊群組1_cb"
        Me.舊群組1_cb.Location = New System.Drawing.Point(60, 45)
        Me.舊群組1_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料群組1_Panel.Controls.Add(Me.舊群組1_cb)
        Me.Cancel_bt.Name = "Cancel_bt"
        Me.Cancel_bt.Text = "Cancel"
        Me.Cancel_bt.Location = New System.Drawing.Point(6, 72)
        Me.Cancel_bt.Size = New System.Drawing.Size(100, 28)
        Me.物料群組1_Panel.Controls.Add(Me.Cancel_bt)
        Me.Reset_bt.Name = "Reset_bt"
        Me.Reset_bt.Text = "Reset"
        Me.Reset_bt.Location = New System.Drawing.Point(6, 104)
        Me.Reset_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料群組1_Panel.Controls.Add(Me.Reset_bt)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(26, 2104)
        Me.Panel1.Size = New System.Drawing.Size(14, 154)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.Panel1)
        Me.物料群組_Panel.Name = "物料群組_Panel"
        Me.物料群組_Panel.Location = New System.Drawing.Point(6, 2264)
        Me.物料群組_Panel.Size = New System.Drawing.Size(14, 154)
        Me.物料群組_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.物料群組_Panel)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(1098, 442)
        Me.PictureBox1.Size = New System.Drawing.Size(452, 320)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.物料群組_物料編碼_物料圖片_控制_tp.Controls.Add(Me.PictureBox1)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Name = "規格庫表頭_物料規格_資訊_控制_tp"
        Me.規格庫表頭_物料規格_資訊_控制_tp.Text = "規格庫表頭_物料規格_資訊_控制_tp"
        Me.規格庫表頭_物料規格_資訊_控制_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.規格庫表頭_物料規格_資訊_控制_tp)
        Me.規格表頭新增_tb.Name = "規格表頭新增_tb"
        Me.規格表頭新增_tb.Text = "規格表頭新增"
        Me.規格表頭新增_tb.Location = New System.Drawing.Point(6, 6)
        Me.規格表頭新增_tb.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格表頭新增_tb)
        Me.規格表頭修改_tb.Name = "規格表頭修改_tb"
        Me.規格表頭修改_tb.Text = "規格表頭修改"
        Me.規格表頭修改_tb.Location = New System.Drawing.Point(110, 6)
        Me.規格表頭修改_tb.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格表頭修改_tb)
        Me.規格表頭刪除_tb.Name = "規格表頭刪除_tb"
        Me.規格表頭刪除_tb.Text = "規格表頭刪除"
        Me.規格表頭刪除_tb.Location = New System.Drawing.Point(214, 6)
        Me.規格表頭刪除_tb.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格表頭刪除_tb)
        Me.規格庫表頭_lb.Name = "規格庫表頭_lb"
        Me.規格庫表頭_lb.Text = "規格庫表頭"
        Me.規格庫表頭_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫表頭_lb.Location = New System.Drawing.Point(318, 6)
        Me.規格庫表頭_lb.Size = New System.Drawing.Size(76, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫表頭_lb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "規格庫抬頭指定", .Location = New System.Drawing.Point(398, 9), .Size = New System.Drawing.Size(91, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.規格庫抬頭指定_tb.Name = "規格庫抬頭指定_tb"
        Me.規格庫抬頭指定_tb.Location = New System.Drawing.Point(491, 6)
        Me.規格庫抬頭指定_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫抬頭指定_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "規格庫抬頭指定", .Location = New System.Drawing.Point(6, 45), .Size = New System.Drawing.Size(91, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.規格庫抬頭指定_cb.Name = "規格庫抬頭指定_cb"
        Me.規格庫抬頭指定_cb.Location = New System.Drawing.Point(99, 42)
        Me.規格庫抬頭指定_cb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫抬頭指定_cb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "系統語言", .Location = New System.Drawing.Point(6, 76), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.系統語言_cb.Name = "系統語言_cb"
        Me.系統語言_cb.Location = New System.Drawing.Point(60, 73)
        Me.系統語言_cb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.系統語言_cb)
        Me.A1_lb.Name = "A1_lb"
        Me.A1_lb.Text = "A1"
        Me.A1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.A1_lb.Location = New System.Drawing.Point(6, 100)
        Me.A1_lb.Size = New System.Drawing.Size(40, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A1_lb)
        Me.A1_tb.Name = "A1_tb"
        Me.A1_tb.Location = New System.Drawing.Point(6, 126)
        Me.A1_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A1_tb)
        Me.A2_lb.Name = "A2_lb"
        Me.A2_lb.Text = "A2"
        Me.A2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.A2_lb.Location = New System.Drawing.Point(6, 153)
        Me.A2_lb.Size = New System.Drawing.Size(40, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A2_lb)
        Me.A2_tb.Name = "A2_tb"
        Me.A2_tb.Location = New System.Drawing.Point(6, 179)
        Me.A2_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A2_tb)
        Me.A3_lb.Name = "A3_lb"
        Me.A3_lb.Text = "A3"
        Me.A3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.A3_lb.Location = New System.Drawing.Point(6, 206)
        Me.A3_lb.Size = New System.Drawing.Size(40, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A3_lb)
        Me.A3_tb.Name = "A3_tb"
        Me.A3_tb.Location = New System.Drawing.Point(6, 232)
        Me.A3_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A3_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "A4", .Location = New System.Drawing.Point(6, 266), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.A4_tb.Name = "A4_tb"
        Me.A4_tb.Location = New System.Drawing.Point(48, 263)
        Me.A4_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A4_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "A5", .Location = New System.Drawing.Point(6, 297), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.A5_tb.Name = "A5_tb"
        Me.A5_tb.Location = New System.Drawing.Point(48, 294)
        Me.A5_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A5_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "A6", .Location = New System.Drawing.Point(6, 328), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.A6_tb.Name = "A6_tb"
        Me.A6_tb.Location = New System.Drawing.Point(48, 325)
        Me.A6_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A6_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "A7", .Location = New System.Drawing.Point(6, 359), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.A7_tb.Name = "A7_tb"
        Me.A7_tb.Location = New System.Drawing.Point(48, 356)
        Me.A7_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A7_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "A8", .Location = New System.Drawing.Point(6, 390), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.A8_tb.Name = "A8_tb"
        Me.A8_tb.Location = New System.Drawing.Point(48, 387)
        Me.A8_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.A8_tb)
        Me.物料資訊控制表_lb.Name = "物料資訊控制表_lb"
        Me.物料資訊控制表_lb.Text = "物料資訊控制表"
        Me.物料資訊控制表_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料資訊控制表_lb.Location = New System.Drawing.Point(6, 414)
        Me.物料資訊控制表_lb.Size = New System.Drawing.Size(104, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料資訊控制表_lb)
        Me.小間距1_ch.Name = "小間距1_ch"
        Me.小間距1_ch.Text = "小間距1"
        Me.小間距1_ch.Location = New System.Drawing.Point(6, 440)
        Me.小間距1_ch.Size = New System.Drawing.Size(80, 24)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.小間距1_ch)
        Me.中間距1_ch.Name = "中間距1_ch"
        Me.中間距1_ch.Text = "中間距1"
        Me.中間距1_ch.Location = New System.Drawing.Point(6, 468)
        Me.中間距1_ch.Size = New System.Drawing.Size(80, 24)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.中間距1_ch)
        Me.大間距1_ch.Name = "大間距1_ch"
        Me.大間距1_ch.Text = "大間距1"
        Me.大間距1_ch.Location = New System.Drawing.Point(6, 496)
        Me.大間距1_ch.Size = New System.Drawing.Size(80, 24)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.大間距1_ch)
        Me.PartNo_ch.Name = "PartNo_ch"
        Me.PartNo_ch.Text = "PartNo"
        Me.PartNo_ch.Location = New System.Drawing.Point(6, 524)
        Me.PartNo_ch.Size = New System.Drawing.Size(108, 24)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.PartNo_ch)
        Me.說明3_lb.Name = "說明3_lb"
        Me.說明3_lb.Text = "說明3"
        Me.說明3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.說明3_lb.Location = New System.Drawing.Point(6, 552)
        Me.說明3_lb.Size = New System.Drawing.Size(48, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.說明3_lb)
        Me.群組碼2_lb.Name = "群組碼2_lb"
        Me.群組碼2_lb.Text = "群組碼2"
        Me.群組碼2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼2_lb.Location = New System.Drawing.Point(6, 578)
        Me.群組碼2_lb.Size = New System.Drawing.Size(62, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.群組碼2_lb)
        Me.群組碼2_tb.Name = "群組碼2_tb"
        Me.群組碼2_tb.Location = New System.Drawing.Point(6, 604)
        Me.群組碼2_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.群組碼2_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "群組碼4", .Location = New System.Drawing.Point(6, 638), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.群組碼4_tb.Name = "群組碼4_tb"
        Me.群組碼4_tb.Location = New System.Drawing.Point(60, 635)
        Me.群組碼4_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.群組碼4_tb)
        Me.群組碼3_lb.Name = "群組碼3_lb"
        Me.群組碼3_lb.Text = "群組碼3"
        Me.群組碼3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼3_lb.Location = New System.Drawing.Point(6, 662)
        Me.群組碼3_lb.Size = New System.Drawing.Size(62, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.群組碼3_lb)
        Me.物料原則2_lb.Name = "物料原則2_lb"
        Me.物料原則2_lb.Text = "物料原則2"
        Me.物料原則2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則2_lb.Location = New System.Drawing.Point(6, 688)
        Me.物料原則2_lb.Size = New System.Drawing.Size(76, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料原則2_lb)
        Me.物料原則2_tb.Name = "物料原則2_tb"
        Me.物料原則2_tb.Location = New System.Drawing.Point(6, 714)
        Me.物料原則2_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料原則2_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "原則說明", .Location = New System.Drawing.Point(6, 748), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.原則說明_tb.Name = "原則說明_tb"
        Me.原則說明_tb.Location = New System.Drawing.Point(60, 745)
        Me.原則說明_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.原則說明_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "品名", .Location = New System.Drawing.Point(6, 779), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.品名_tb.Name = "品名_tb"
        Me.品名_tb.Location = New System.Drawing.Point(48, 776)
        Me.品名_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.品名_tb)
        Me.品名2_lb.Name = "品名2_lb"
        Me.品名2_lb.Text = "品名2"
        Me.品名2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.品名2_lb.Location = New System.Drawing.Point(6, 803)
        Me.品名2_lb.Size = New System.Drawing.Size(48, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.品名2_lb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "規格庫編號", .Location = New System.Drawing.Point(6, 836), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.規格庫編號_cb.Name = "規格庫編號_cb"
        Me.規格庫編號_cb.Location = New System.Drawing.Point(73, 833)
        Me.規格庫編號_cb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫編號_cb)
        Me.規格庫抬頭指定2_lb.Name = "規格庫抬頭指定2_lb"
        Me.規格庫抬頭指定2_lb.Text = "規格庫抬頭指定2"
        Me.規格庫抬頭指定2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定2_lb.Location = New System.Drawing.Point(6, 860)
        Me.規格庫抬頭指定2_lb.Size = New System.Drawing.Size(118, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫抬頭指定2_lb)
        Me.規格庫抬頭指定2_cb.Name = "規格庫抬頭指定2_cb"
        Me.規格庫抬頭指定2_cb.Location = New System.Drawing.Point(6, 886)
        Me.規格庫抬頭指定2_cb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫抬頭指定2_cb)
        Me.規格庫編號2_lb.Name = "規格庫編號2_lb"
        Me.規格庫編號2_lb.Text = "規格庫編號2"
        Me.規格庫編號2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號2_lb.Location = New System.Drawing.Point(6, 913)
        Me.規格庫編號2_lb.Size = New System.Drawing.Size(90, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫編號2_lb)
        Me.規格庫編號2_ch.Name = "規格庫編號2_ch"
        Me.規格庫編號2_ch.Location = New System.Drawing.Point(6, 939)
        Me.規格庫編號2_ch.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫編號2_ch)
        Me.規格庫抬頭指定1_lb.Name = "規格庫抬頭指定1_lb"
        Me.規格庫抬頭指定1_lb.Text = "規格庫抬頭指定1"
        Me.規格庫抬頭指定1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定1_lb.Location = New System.Drawing.Point(6, 966)
        Me.規格庫抬頭指定1_lb.Size = New System.Drawing.Size(118, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫抬頭指定1_lb)
        Me.規格庫編號1_lb.Name = "規格庫編號1_lb"
        Me.規格庫編號1_lb.Text = "規格庫編號1"
        Me.規格庫編號1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號1_lb.Location = New System.Drawing.Point(6, 992)
        Me.規格庫編號1_lb.Size = New System.Drawing.Size(90, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格庫編號1_lb)
        Me.新增物料資訊_bt.Name = "新增物料資訊_bt"
        Me.新增物料資訊_bt.Text = "新增物料資訊"
        Me.新增物料資訊_bt.Location = New System.Drawing.Point(6, 1018)
        Me.新增物料資訊_bt.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.新增物料資訊_bt)
        Me.修改物料資訊_bt.Name = "修改物料資訊_bt"
        Me.修改物料資訊_bt.Text = "修改物料資訊"
        Me.修改物料資訊_bt.Location = New System.Drawing.Point(6, 1050)
        Me.修改物料資訊_bt.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.修改物料資訊_bt)
        Me.刪除物料資訊_bt.Name = "刪除物料資訊_bt"
        Me.刪除物料資訊_bt.Text = "刪除物料資訊"
        Me.刪除物料資訊_bt.Location = New System.Drawing.Point(6, 1082)
        Me.刪除物料資訊_bt.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.刪除物料資訊_bt)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號tb", .Location = New System.Drawing.Point(6, 1121), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號tb.Name = "料號tb"
        Me.料號tb.Location = New System.Drawing.Point(60, 1118)
        Me.料號tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.料號tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "原始料號", .Location = New System.Drawing.Point(6, 1152), .Size = New System.Drawing.Size(52, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.原始料號_tb.Name = "原始料號_tb"
        Me.原始料號_tb.Location = New System.Drawing.Point(60, 1149)
        Me.原始料號_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.原始料號_tb)
        Me.流水號_lb.Name = "流水號_lb"
        Me.流水號_lb.Text = "流水號"
        Me.流水號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.流水號_lb.Location = New System.Drawing.Point(6, 1176)
        Me.流水號_lb.Size = New System.Drawing.Size(48, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.流水號_lb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "編碼", .Location = New System.Drawing.Point(6, 1209), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.編碼_tb.Name = "編碼_tb"
        Me.編碼_tb.Location = New System.Drawing.Point(48, 1206)
        Me.編碼_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.編碼_tb)
        Me.規格_lb.Name = "規格_lb"
        Me.規格_lb.Text = "規格"
        Me.規格_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格_lb.Location = New System.Drawing.Point(6, 1233)
        Me.規格_lb.Size = New System.Drawing.Size(40, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格_lb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA1", .Location = New System.Drawing.Point(6, 1266), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA1_tb.Name = "AA1_tb"
        Me.AA1_tb.Location = New System.Drawing.Point(48, 1263)
        Me.AA1_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA1_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA2", .Location = New System.Drawing.Point(6, 1297), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA2_tb.Name = "AA2_tb"
        Me.AA2_tb.Location = New System.Drawing.Point(48, 1294)
        Me.AA2_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA2_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA3", .Location = New System.Drawing.Point(6, 1328), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA3_tb.Name = "AA3_tb"
        Me.AA3_tb.Location = New System.Drawing.Point(48, 1325)
        Me.AA3_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA3_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA4", .Location = New System.Drawing.Point(6, 1359), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA4_tb.Name = "AA4_tb"
        Me.AA4_tb.Location = New System.Drawing.Point(48, 1356)
        Me.AA4_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA4_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA5", .Location = New System.Drawing.Point(6, 1390), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA5_tb.Name = "AA5_tb"
        Me.AA5_tb.Location = New System.Drawing.Point(48, 1387)
        Me.AA5_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA5_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA6", .Location = New System.Drawing.Point(6, 1421), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA6_tb.Name = "AA6_tb"
        Me.AA6_tb.Location = New System.Drawing.Point(48, 1418)
        Me.AA6_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA6_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA7", .Location = New System.Drawing.Point(6, 1452), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA7_tb.Name = "AA7_tb"
        Me.AA7_tb.Location = New System.Drawing.Point(48, 1449)
        Me.AA7_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA7_tb)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "AA8", .Location = New System.Drawing.Point(6, 1483), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.AA8_tb.Name = "AA8_tb"
        Me.AA8_tb.Location = New System.Drawing.Point(48, 1480)
        Me.AA8_tb.Size = New System.Drawing.Size(160, 23)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.AA8_tb)
        Me.新增物料料號_bt.Name = "新增物料料號_bt"
        Me.新增物料料號_bt.Text = "新增物料料號"
        Me.新增物料料號_bt.Location = New System.Drawing.Point(6, 1507)
        Me.新增物料料號_bt.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.新增物料料號_bt)
        Me.料號修改_bt.Name = "料號修改_bt"
        Me.料號修改_bt.Text = "料號修改"
        Me.料號修改_bt.Location = New System.Drawing.Point(6, 1539)
        Me.料號修改_bt.Size = New System.Drawing.Size(90, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.料號修改_bt)
        Me.料號修改存檔_bt.Name = "料號修改存檔_bt"
        Me.料號修改存檔_bt.Text = "料號修改存檔"
        Me.料號修改存檔_bt.Location = New System.Drawing.Point(6, 1571)
        Me.料號修改存檔_bt.Size = New System.Drawing.Size(100, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.料號修改存檔_bt)
        Me.刪除料號_bt.Name = "刪除料號_bt"
        Me.刪除料號_bt.Text = "刪除料號"
        Me.刪除料號_bt.Location = New System.Drawing.Point(6, 1603)
        Me.刪除料號_bt.Size = New System.Drawing.Size(90, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.刪除料號_bt)
        Me.修改物料規格_存量存檔_bt.Name = "修改物料規格_存量存檔_bt"
        Me.修改物料規格_存量存檔_bt.Text = "修改物料規格_存量存檔"
        Me.修改物料規格_存量存檔_bt.Location = New System.Drawing.Point(6, 1635)
        Me.修改物料規格_存量存檔_bt.Size = New System.Drawing.Size(170, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.修改物料規格_存量存檔_bt)
        Me.自動取得流水號_bt.Name = "自動取得流水號_bt"
        Me.自動取得流水號_bt.Text = "自動取得流水號"
        Me.自動取得流水號_bt.Location = New System.Drawing.Point(6, 1667)
        Me.自動取得流水號_bt.Size = New System.Drawing.Size(114, 28)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.自動取得流水號_bt)
        Me.修改料號權限_ch.Name = "修改料號權限_ch"
        Me.修改料號權限_ch.Text = "修改料號權限"
        Me.修改料號權限_ch.Location = New System.Drawing.Point(6, 1699)
        Me.修改料號權限_ch.Size = New System.Drawing.Size(108, 24)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.修改料號權限_ch)
        Me.單位_lb.Name = "單位_lb"
        Me.單位_lb.Text = "單位"
        Me.單位_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.單位_lb.Location = New System.Drawing.Point(6, 1791)
        Me.單位_lb.Size = New System.Drawing.Size(40, 22)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.單位_lb)
        Me.規格表頭_dgv.Name = "規格表頭_dgv"
        Me.規格表頭_dgv.Location = New System.Drawing.Point(266, 36)
        Me.規格表頭_dgv.Size = New System.Drawing.Size(750, 240)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.規格表頭_dgv)
        Me.未指定表頭_dgv.Name = "未指定表頭_dgv"
        Me.未指定表頭_dgv.Location = New System.Drawing.Point(1022, 36)
        Me.未指定表頭_dgv.Size = New System.Drawing.Size(528, 240)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.未指定表頭_dgv)
        Me.物料資訊_dgv.Name = "物料資訊_dgv"
        Me.物料資訊_dgv.Location = New System.Drawing.Point(608, 282)
        Me.物料資訊_dgv.Size = New System.Drawing.Size(942, 240)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料資訊_dgv)
        Me.群組碼1_dgv.Name = "群組碼1_dgv"
        Me.群組碼1_dgv.Location = New System.Drawing.Point(472, 282)
        Me.群組碼1_dgv.Size = New System.Drawing.Size(130, 240)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.群組碼1_dgv)
        Me.物料群組_語言1_dgv.Name = "物料群組_語言1_dgv"
        Me.物料群組_語言1_dgv.Location = New System.Drawing.Point(266, 282)
        Me.物料群組_語言1_dgv.Size = New System.Drawing.Size(200, 240)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料群組_語言1_dgv)
        Me.物料明細1_dgv.Name = "物料明細1_dgv"
        Me.物料明細1_dgv.Location = New System.Drawing.Point(266, 528)
        Me.物料明細1_dgv.Size = New System.Drawing.Size(1284, 250)
        Me.規格庫表頭_物料規格_資訊_控制_tp.Controls.Add(Me.物料明細1_dgv)
        Me.物料規格批量複製_tp.Name = "物料規格批量複製_tp"
        Me.物料規格批量複製_tp.Text = "物料規格批量複製_tp"
        Me.物料規格批量複製_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.物料規格批量複製_tp)
        Me.物料資訊控制表1_lb.Name = "物料資訊控制表1_lb"
        Me.物料資訊控制表1_lb.Text = "物料資訊控制表1"
        Me.物料資訊控制表1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料資訊控制表1_lb.Location = New System.Drawing.Point(6, 6)
        Me.物料資訊控制表1_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料資訊控制表1_lb)
        Me.小間距2_ch.Name = "小間距2_ch"
        Me.小間距2_ch.Text = "小間距2"
        Me.小間距2_ch.Location = New System.Drawing.Point(128, 6)
        Me.小間距2_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.小間距2_ch)
        Me.中間距2_ch.Name = "中間距2_ch"
        Me.中間距2_ch.Text = "中間距2"
        Me.中間距2_ch.Location = New System.Drawing.Point(212, 6)
        Me.中間距2_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.中間距2_ch)
        Me.大間距2_ch.Name = "大間距2_ch"
        Me.大間距2_ch.Text = "大間距2"
        Me.大間距2_ch.Location = New System.Drawing.Point(296, 6)
        Me.大間距2_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.大間距2_ch)
        Me.規格庫抬頭指定3_lb.Name = "規格庫抬頭指定3_lb"
        Me.規格庫抬頭指定3_lb.Text = "規格庫抬頭指定3"
        Me.規格庫抬頭指定3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定3_lb.Location = New System.Drawing.Point(380, 6)
        Me.規格庫抬頭指定3_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫抬頭指定3_lb)
        Me.規格庫抬頭指定3_cb.Name = "規格庫抬頭指定3_cb"
        Me.規格庫抬頭指定3_cb.Location = New System.Drawing.Point(502, 6)
        Me.規格庫抬頭指定3_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫抬頭指定3_cb)
        Me.規格庫編號3_lb.Name = "規格庫編號3_lb"
        Me.規格庫編號3_lb.Text = "規格庫編號3"
        Me.規格庫編號3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號3_lb.Location = New System.Drawing.Point(666, 6)
        Me.規格庫編號3_lb.Size = New System.Drawing.Size(90, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫編號3_lb)
        Me.規格庫編號3_cb.Name = "規格庫編號3_cb"
        Me.規格庫編號3_cb.Location = New System.Drawing.Point(760, 6)
        Me.規格庫編號3_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫編號3_cb)
        Me.物料規格批量複製_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號原則2", .Location = New System.Drawing.Point(924, 9), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號原則2_tb.Name = "料號原則2_tb"
        Me.料號原則2_tb.Location = New System.Drawing.Point(991, 6)
        Me.料號原則2_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.料號原則2_tb)
        Me.群組碼1_lb.Name = "群組碼1_lb"
        Me.群組碼1_lb.Text = "群組碼1"
        Me.群組碼1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼1_lb.Location = New System.Drawing.Point(6, 34)
        Me.群組碼1_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼1_lb)
        Me.資料複製_bt.Name = "資料複製_bt"
        Me.資料複製_bt.Text = "資料複製"
        Me.資料複製_bt.Location = New System.Drawing.Point(6, 60)
        Me.資料複製_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.資料複製_bt)
        Me.全部選擇1_bt.Name = "全部選擇1_bt"
        Me.全部選擇1_bt.Text = "全部選擇1"
        Me.全部選擇1_bt.Location = New System.Drawing.Point(100, 60)
        Me.全部選擇1_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.全部選擇1_bt)
        Me.全部取消1_bt.Name = "全部取消1_bt"
        Me.全部取消1_bt.Text = "全部取消1"
        Me.全部取消1_bt.Location = New System.Drawing.Point(194, 60)
        Me.全部取消1_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.全部取消1_bt)
        Me.物料規格批量複製_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "原始料號1", .Location = New System.Drawing.Point(6, 99), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.原始料號1_tb.Name = "原始料號1_tb"
        Me.原始料號1_tb.Location = New System.Drawing.Point(73, 96)
        Me.原始料號1_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.原始料號1_tb)
        Me.流水號1_lb.Name = "流水號1_lb"
        Me.流水號1_lb.Text = "流水號1"
        Me.流水號1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.流水號1_lb.Location = New System.Drawing.Point(6, 123)
        Me.流水號1_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.流水號1_lb)
        Me.物料資訊控制表2_lb.Name = "物料資訊控制表2_lb"
        Me.物料資訊控制表2_lb.Text = "物料資訊控制表2"
        Me.物料資訊控制表2_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料資訊控制表2_lb.Location = New System.Drawing.Point(6, 149)
        Me.物料資訊控制表2_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料資訊控制表2_lb)
        Me.小間距3_ch.Name = "小間距3_ch"
        Me.小間距3_ch.Text = "小間距3"
        Me.小間距3_ch.Location = New System.Drawing.Point(6, 175)
        Me.小間距3_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.小間距3_ch)
        Me.中間距3_ch.Name = "中間距3_ch"
        Me.中間距3_ch.Text = "中間距3"
        Me.中間距3_ch.Location = New System.Drawing.Point(6, 203)
        Me.中間距3_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.中間距3_ch)
        Me.大間距3_ch.Name = "大間距3_ch"
        Me.大間距3_ch.Text = "大間距3"
        Me.大間距3_ch.Location = New System.Drawing.Point(6, 231)
        Me.大間距3_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料規格批量複製_tp.Controls.Add(Me.大間距3_ch)
        Me.規格庫抬頭指定4_lb.Name = "規格庫抬頭指定4_lb"
        Me.規格庫抬頭指定4_lb.Text = "規格庫抬頭指定4"
        Me.規格庫抬頭指定4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定4_lb.Location = New System.Drawing.Point(6, 259)
        Me.規格庫抬頭指定4_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫抬頭指定4_lb)
        Me.規格庫抬頭指定4_cb.Name = "規格庫抬頭指定4_cb"
        Me.規格庫抬頭指定4_cb.Location = New System.Drawing.Point(6, 285)
        Me.規格庫抬頭指定4_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫抬頭指定4_cb)
        Me.規格庫編號4_lb.Name = "規格庫編號4_lb"
        Me.規格庫編號4_lb.Text = "規格庫編號4"
        Me.規格庫編號4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號4_lb.Location = New System.Drawing.Point(6, 312)
        Me.規格庫編號4_lb.Size = New System.Drawing.Size(90, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫編號4_lb)
        Me.規格庫編號4_cb.Name = "規格庫編號4_cb"
        Me.規格庫編號4_cb.Location = New System.Drawing.Point(6, 338)
        Me.規格庫編號4_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.規格庫編號4_cb)
        Me.物料規格批量複製_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號原則3", .Location = New System.Drawing.Point(6, 372), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號原則3_tb.Name = "料號原則3_tb"
        Me.料號原則3_tb.Location = New System.Drawing.Point(73, 369)
        Me.料號原則3_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.料號原則3_tb)
        Me.物料原則3_lb.Name = "物料原則3_lb"
        Me.物料原則3_lb.Text = "物料原則3"
        Me.物料原則3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則3_lb.Location = New System.Drawing.Point(6, 396)
        Me.物料原則3_lb.Size = New System.Drawing.Size(76, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料原則3_lb)
        Me.群組碼5_lb.Name = "群組碼5_lb"
        Me.群組碼5_lb.Text = "群組碼5"
        Me.群組碼5_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼5_lb.Location = New System.Drawing.Point(6, 422)
        Me.群組碼5_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼5_lb)
        Me.群組碼5_tb.Name = "群組碼5_tb"
        Me.群組碼5_tb.Location = New System.Drawing.Point(6, 448)
        Me.群組碼5_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼5_tb)
        Me.群組碼4_lb.Name = "群組碼4_lb"
        Me.群組碼4_lb.Text = "群組碼4"
        Me.群組碼4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼4_lb.Location = New System.Drawing.Point(6, 475)
        Me.群組碼4_lb.Size = New System.Drawing.Size(62, 22)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼4_lb)
        Me.批量刪除_bt.Name = "批量刪除_bt"
        Me.批量刪除_bt.Text = "批量刪除"
        Me.批量刪除_bt.Location = New System.Drawing.Point(6, 501)
        Me.批量刪除_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.批量刪除_bt)
        Me.全部選擇2_bt.Name = "全部選擇2_bt"
        Me.全部選擇2_bt.Text = "全部選擇2"
        Me.全部選擇2_bt.Location = New System.Drawing.Point(6, 533)
        Me.全部選擇2_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.全部選擇2_bt)
        Me.全部取消2_bt.Name = "全部取消2_bt"
        Me.全部取消2_bt.Text = "全部取消2"
        Me.全部取消2_bt.Location = New System.Drawing.Point(6, 565)
        Me.全部取消2_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料規格批量複製_tp.Controls.Add(Me.全部取消2_bt)
        Me.物料資訊1_dgv.Name = "物料資訊1_dgv"
        Me.物料資訊1_dgv.Location = New System.Drawing.Point(602, 36)
        Me.物料資訊1_dgv.Size = New System.Drawing.Size(400, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料資訊1_dgv)
        Me.群組碼2_dgv.Name = "群組碼2_dgv"
        Me.群組碼2_dgv.Location = New System.Drawing.Point(486, 36)
        Me.群組碼2_dgv.Size = New System.Drawing.Size(110, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼2_dgv)
        Me.物料群組_語言2_dgv.Name = "物料群組_語言2_dgv"
        Me.物料群組_語言2_dgv.Location = New System.Drawing.Point(290, 36)
        Me.物料群組_語言2_dgv.Size = New System.Drawing.Size(190, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料群組_語言2_dgv)
        Me.物料明細2_dgv.Name = "物料明細2_dgv"
        Me.物料明細2_dgv.Location = New System.Drawing.Point(1008, 36)
        Me.物料明細2_dgv.Size = New System.Drawing.Size(542, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料明細2_dgv)
        Me.物料資訊2_dgv.Name = "物料資訊2_dgv"
        Me.物料資訊2_dgv.Location = New System.Drawing.Point(602, 407)
        Me.物料資訊2_dgv.Size = New System.Drawing.Size(400, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料資訊2_dgv)
        Me.群組碼3_dgv.Name = "群組碼3_dgv"
        Me.群組碼3_dgv.Location = New System.Drawing.Point(486, 407)
        Me.群組碼3_dgv.Size = New System.Drawing.Size(110, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.群組碼3_dgv)
        Me.物料群組_語言3_dgv.Name = "物料群組_語言3_dgv"
        Me.物料群組_語言3_dgv.Location = New System.Drawing.Point(290, 407)
        Me.物料群組_語言3_dgv.Size = New System.Drawing.Size(190, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料群組_語言3_dgv)
        Me.物料明細3_dgv.Name = "物料明細3_dgv"
        Me.物料明細3_dgv.Location = New System.Drawing.Point(1008, 407)
        Me.物料明細3_dgv.Size = New System.Drawing.Size(542, 365)
        Me.物料規格批量複製_tp.Controls.Add(Me.物料明細3_dgv)
        Me.物料檔案快速拷貝_tp.Name = "物料檔案快速拷貝_tp"
        Me.物料檔案快速拷貝_tp.Text = "物料檔案快速拷貝_tp"
        Me.物料檔案快速拷貝_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.物料檔案快速拷貝_tp)
        Me.物料資訊控制表3_lb.Name = "物料資訊控制表3_lb"
        Me.物料資訊控制表3_lb.Text = "物料資訊控制表3"
        Me.物料資訊控制表3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料資訊控制表3_lb.Location = New System.Drawing.Point(6, 6)
        Me.物料資訊控制表3_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.物料資訊控制表3_lb)
        Me.小間距4_ch.Name = "小間距4_ch"
        Me.小間距4_ch.Text = "小間距4"
        Me.小間距4_ch.Location = New System.Drawing.Point(128, 6)
        Me.小間距4_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.小間距4_ch)
        Me.中間距4_ch.Name = "中間距4_ch"
        Me.中間距4_ch.Text = "中間距4"
        Me.中間距4_ch.Location = New System.Drawing.Point(212, 6)
        Me.中間距4_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.中間距4_ch)
        Me.大間距4_ch.Name = "大間距4_ch"
        Me.大間距4_ch.Text = "大間距4"
        Me.大間距4_ch.Location = New System.Drawing.Point(296, 6)
        Me.大間距4_ch.Size = New System.Drawing.Size(80, 24)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.大間距4_ch)
        Me.規格庫抬頭指定5_lb.Name = "規格庫抬頭指定5_lb"
        Me.規格庫抬頭指定5_lb.Text = "規格庫抬頭指定5"
        Me.規格庫抬頭指定5_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定5_lb.Location = New System.Drawing.Point(380, 6)
        Me.規格庫抬頭指定5_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫抬頭指定5_lb)
        Me.規格庫抬頭指定5_cb.Name = "規格庫抬頭指定5_cb"
        Me.規格庫抬頭指定5_cb.Location = New System.Drawing.Point(502, 6)
        Me.規格庫抬頭指定5_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫抬頭指定5_cb)
        Me.規格庫編號5_lb.Name = "規格庫編號5_lb"
        Me.規格庫編號5_lb.Text = "規格庫編號5"
        Me.規格庫編號5_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號5_lb.Location = New System.Drawing.Point(666, 6)
        Me.規格庫編號5_lb.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫編號5_lb)
        Me.規格庫編號5_cb.Name = "規格庫編號5_cb"
        Me.規格庫編號5_cb.Location = New System.Drawing.Point(760, 6)
        Me.規格庫編號5_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫編號5_cb)
        Me.規格庫抬頭指定6_lb.Name = "規格庫抬頭指定6_lb"
        Me.規格庫抬頭指定6_lb.Text = "規格庫抬頭指定6"
        Me.規格庫抬頭指定6_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫抬頭指定6_lb.Location = New System.Drawing.Point(924, 6)
        Me.規格庫抬頭指定6_lb.Size = New System.Drawing.Size(118, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫抬頭指定6_lb)
        Me.規格庫編號6_lb.Name = "規格庫編號6_lb"
        Me.規格庫編號6_lb.Text = "規格庫編號6"
        Me.規格庫編號6_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.規格庫編號6_lb.Location = New System.Drawing.Point(1046, 6)
        Me.規格庫編號6_lb.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.規格庫編號6_lb)
        Me.資料複製1_bt.Name = "資料複製1_bt"
        Me.資料複製1_bt.Text = "資料複製1"
        Me.資料複製1_bt.Location = New System.Drawing.Point(1140, 6)
        Me.資料複製1_bt.Size = New System.Drawing.Size(90, 28)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.資料複製1_bt)
        Me.物料檔案快速拷貝_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "原始料號2", .Location = New System.Drawing.Point(1234, 9), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.原始料號2_tb.Name = "原始料號2_tb"
        Me.原始料號2_tb.Location = New System.Drawing.Point(1301, 6)
        Me.原始料號2_tb.Size = New System.Drawing.Size(160, 23)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.原始料號2_tb)
        Me.物料規格表1_lb.Name = "物料規格表1_lb"
        Me.物料規格表1_lb.Text = "物料規格表1"
        Me.物料規格表1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料規格表1_lb.Location = New System.Drawing.Point(6, 38)
        Me.物料規格表1_lb.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.物料規格表1_lb)
        Me.物料資訊3_dgv.Name = "物料資訊3_dgv"
        Me.物料資訊3_dgv.Location = New System.Drawing.Point(338, 68)
        Me.物料資訊3_dgv.Size = New System.Drawing.Size(600, 400)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.物料資訊3_dgv)
        Me.群組碼4_dgv.Name = "群組碼4_dgv"
        Me.群組碼4_dgv.Location = New System.Drawing.Point(212, 68)
        Me.群組碼4_dgv.Size = New System.Drawing.Size(120, 400)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.群組碼4_dgv)
        Me.物料群組_語言4_dgv.Name = "物料群組_語言4_dgv"
        Me.物料群組_語言4_dgv.Location = New System.Drawing.Point(6, 68)
        Me.物料群組_語言4_dgv.Size = New System.Drawing.Size(200, 400)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.物料群組_語言4_dgv)
        Me.物料明細4_dgv.Name = "物料明細4_dgv"
        Me.物料明細4_dgv.Location = New System.Drawing.Point(944, 68)
        Me.物料明細4_dgv.Size = New System.Drawing.Size(606, 400)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.物料明細4_dgv)
        Me.舊的資料_gb.Name = "舊的資料_gb"
        Me.舊的資料_gb.Text = "舊的資料_gb"
        Me.舊的資料_gb.Location = New System.Drawing.Point(6, 474)
        Me.舊的資料_gb.Size = New System.Drawing.Size(245, 145)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.舊的資料_gb)
        Me.舊的資料_gb.Controls.Add(New System.Windows.Forms.Label With {.Text = "物料品名1", .Location = New System.Drawing.Point(6, 31), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.物料品名1_tb.Name = "物料品名1_tb"
        Me.物料品名1_tb.Location = New System.Drawing.Point(73, 28)
        Me.物料品名1_tb.Size = New System.Drawing.Size(160, 23)
        Me.舊的資料_gb.Controls.Add(Me.物料品名1_tb)
        Me.品名4_lb.Name = "品名4_lb"
        Me.品名4_lb.Text = "品名4"
        Me.品名4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.品名4_lb.Location = New System.Drawing.Point(6, 55)
        Me.品名4_lb.Size = New System.Drawing.Size(48, 22)
        Me.舊的資料_gb.Controls.Add(Me.品名4_lb)
        Me.物料原則4_lb.Name = "物料原則4_lb"
        Me.物料原則4_lb.Text = "物料原則4"
        Me.物料原則4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則4_lb.Location = New System.Drawing.Point(6, 81)
        Me.物料原則4_lb.Size = New System.Drawing.Size(76, 22)
        Me.舊的資料_gb.Controls.Add(Me.物料原則4_lb)
        Me.舊的資料_gb.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號原則4", .Location = New System.Drawing.Point(6, 114), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號原則4_tb.Name = "料號原則4_tb"
        Me.料號原則4_tb.Location = New System.Drawing.Point(73, 111)
        Me.料號原則4_tb.Size = New System.Drawing.Size(160, 23)
        Me.舊的資料_gb.Controls.Add(Me.料號原則4_tb)
        Me.新的資料_gb.Name = "新的資料_gb"
        Me.新的資料_gb.Text = "新的資料_gb"
        Me.新的資料_gb.Location = New System.Drawing.Point(257, 474)
        Me.新的資料_gb.Size = New System.Drawing.Size(245, 145)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.新的資料_gb)
        Me.新的資料_gb.Controls.Add(New System.Windows.Forms.Label With {.Text = "物料品名2", .Location = New System.Drawing.Point(6, 31), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.物料品名2_tb.Name = "物料品名2_tb"
        Me.物料品名2_tb.Location = New System.Drawing.Point(73, 28)
        Me.物料品名2_tb.Size = New System.Drawing.Size(160, 23)
        Me.新的資料_gb.Controls.Add(Me.物料品名2_tb)
        Me.品名5_lb.Name = "品名5_lb"
        Me.品名5_lb.Text = "品名5"
        Me.品名5_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.品名5_lb.Location = New System.Drawing.Point(6, 55)
        Me.品名5_lb.Size = New System.Drawing.Size(48, 22)
        Me.新的資料_gb.Controls.Add(Me.品名5_lb)
        Me.物料原則5_lb.Name = "物料原則5_lb"
        Me.物料原則5_lb.Text = "物料原則5"
        Me.物料原則5_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則5_lb.Location = New System.Drawing.Point(6, 81)
        Me.物料原則5_lb.Size = New System.Drawing.Size(76, 22)
        Me.新的資料_gb.Controls.Add(Me.物料原則5_lb)
        Me.新的資料_gb.Controls.Add(New System.Windows.Forms.Label With {.Text = "料號原則5", .Location = New System.Drawing.Point(6, 114), .Size = New System.Drawing.Size(65, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.料號原則5_tb.Name = "料號原則5_tb"
        Me.料號原則5_tb.Location = New System.Drawing.Point(73, 111)
        Me.料號原則5_tb.Size = New System.Drawing.Size(160, 23)
        Me.新的資料_gb.Controls.Add(Me.料號原則5_tb)
        Me.不變的資料_gb.Name = "不變的資料_gb"
        Me.不變的資料_gb.Text = "不變的資料_gb"
        Me.不變的資料_gb.Location = New System.Drawing.Point(508, 474)
        Me.不變的資料_gb.Size = New System.Drawing.Size(245, 195)
        Me.物料檔案快速拷貝_tp.Controls.Add(Me.不變的資料_gb)
        Me.不變的資料_gb.Controls.Add(New System.Windows.Forms.Label With {.Text = "單位", .Location = New System.Drawing.Point(6, 31), .Size = New System.Drawing.Size(40, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.單位_tb.Name = "單位_tb"
        Me.單位_tb.Location = New System.Drawing.Point(48, 28)
        Me.單位_tb.Size = New System.Drawing.Size(160, 23)
        Me.不變的資料_gb.Controls.Add(Me.單位_tb)
        Me.圖檔編號1_lb.Name = "圖檔編號1_lb"
        Me.圖檔編號1_lb.Text = "圖檔編號1"
        Me.圖檔編號1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.圖檔編號1_lb.Location = New System.Drawing.Point(6, 55)
        Me.圖檔編號1_lb.Size = New System.Drawing.Size(76, 22)
        Me.不變的資料_gb.Controls.Add(Me.圖檔編號1_lb)
        Me.圖檔編號1_tb.Name = "圖檔編號1_tb"
        Me.圖檔編號1_tb.Location = New System.Drawing.Point(6, 81)
        Me.圖檔編號1_tb.Size = New System.Drawing.Size(160, 23)
        Me.不變的資料_gb.Controls.Add(Me.圖檔編號1_tb)
        Me.群組碼6_lb.Name = "群組碼6_lb"
        Me.群組碼6_lb.Text = "群組碼6"
        Me.群組碼6_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼6_lb.Location = New System.Drawing.Point(6, 108)
        Me.群組碼6_lb.Size = New System.Drawing.Size(62, 22)
        Me.不變的資料_gb.Controls.Add(Me.群組碼6_lb)
        Me.群組碼6_tb.Name = "群組碼6_tb"
        Me.群組碼6_tb.Location = New System.Drawing.Point(6, 134)
        Me.群組碼6_tb.Size = New System.Drawing.Size(160, 23)
        Me.不變的資料_gb.Controls.Add(Me.群組碼6_tb)
        Me.群組碼8_lb.Name = "群組碼8_lb"
        Me.群組碼8_lb.Text = "群組碼8"
        Me.群組碼8_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼8_lb.Location = New System.Drawing.Point(6, 161)
        Me.群組碼8_lb.Size = New System.Drawing.Size(62, 22)
        Me.不變的資料_gb.Controls.Add(Me.群組碼8_lb)
        Me.報價用規格呈現控制_tp.Name = "報價用規格呈現控制_tp"
        Me.報價用規格呈現控制_tp.Text = "報價用規格呈現控制_tp"
        Me.報價用規格呈現控制_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.報價用規格呈現控制_tp)
        Me.物料資訊控制表4_lb.Name = "物料資訊控制表4_lb"
        Me.物料資訊控制表4_lb.Text = "物料資訊控制表4"
        Me.物料資訊控制表4_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料資訊控制表4_lb.Location = New System.Drawing.Point(6, 6)
        Me.物料資訊控制表4_lb.Size = New System.Drawing.Size(118, 22)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.物料資訊控制表4_lb)
        Me.小間距5_ch.Name = "小間距5_ch"
        Me.小間距5_ch.Text = "小間距5"
        Me.小間距5_ch.Location = New System.Drawing.Point(128, 6)
        Me.小間距5_ch.Size = New System.Drawing.Size(80, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.小間距5_ch)
        Me.中間距5_ch.Name = "中間距5_ch"
        Me.中間距5_ch.Text = "中間距5"
        Me.中間距5_ch.Location = New System.Drawing.Point(212, 6)
        Me.中間距5_ch.Size = New System.Drawing.Size(80, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.中間距5_ch)
        Me.大間距5_ch.Name = "大間距5_ch"
        Me.大間距5_ch.Text = "大間距5"
        Me.大間距5_ch.Location = New System.Drawing.Point(296, 6)
        Me.大間距5_ch.Size = New System.Drawing.Size(80, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.大間距5_ch)
        Me.S1_ch.Name = "S1_ch"
        Me.S1_ch.Text = "S1"
        Me.S1_ch.Location = New System.Drawing.Point(380, 6)
        Me.S1_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S1_ch)
        Me.S2_ch.Name = "S2_ch"
        Me.S2_ch.Text = "S2"
        Me.S2_ch.Location = New System.Drawing.Point(454, 6)
        Me.S2_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S2_ch)
        Me.S3_ch.Name = "S3_ch"
        Me.S3_ch.Text = "S3"
        Me.S3_ch.Location = New System.Drawing.Point(528, 6)
        Me.S3_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S3_ch)
        Me.S4_ch.Name = "S4_ch"
        Me.S4_ch.Text = "S4"
        Me.S4_ch.Location = New System.Drawing.Point(602, 6)
        Me.S4_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S4_ch)
        Me.S5_ch.Name = "S5_ch"
        Me.S5_ch.Text = "S5"
        Me.S5_ch.Location = New System.Drawing.Point(676, 6)
        Me.S5_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S5_ch)
        Me.S6_ch.Name = "S6_ch"
        Me.S6_ch.Text = "S6"
        Me.S6_ch.Location = New System.Drawing.Point(750, 6)
        Me.S6_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S6_ch)
        Me.S7_ch.Name = "S7_ch"
        Me.S7_ch.Text = "S7"
        Me.S7_ch.Location = New System.Drawing.Point(824, 6)
        Me.S7_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S7_ch)
        Me.S8_ch.Name = "S8_ch"
        Me.S8_ch.Text = "S8"
        Me.S8_ch.Location = New System.Drawing.Point(898, 6)
        Me.S8_ch.Size = New System.Drawing.Size(70, 24)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.S8_ch)
        Me.設定_bt.Name = "設定_bt"
        Me.設定_bt.Text = "設定"
        Me.設定_bt.Location = New System.Drawing.Point(972, 6)
        Me.設定_bt.Size = New System.Drawing.Size(90, 28)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.設定_bt)
        Me.SAVE_bt.Name = "SAVE_bt"
        Me.SAVE_bt.Text = "SAVE"
        Me.SAVE_bt.Location = New System.Drawing.Point(1066, 6)
        Me.SAVE_bt.Size = New System.Drawing.Size(90, 28)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.SAVE_bt)
        Me.群組碼7_lb.Name = "群組碼7_lb"
        Me.群組碼7_lb.Text = "群組碼7"
        Me.群組碼7_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼7_lb.Location = New System.Drawing.Point(1160, 6)
        Me.群組碼7_lb.Size = New System.Drawing.Size(62, 22)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.群組碼7_lb)
        Me.群組碼9_lb.Name = "群組碼9_lb"
        Me.群組碼9_lb.Text = "群組碼9"
        Me.群組碼9_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.群組碼9_lb.Location = New System.Drawing.Point(1226, 6)
        Me.群組碼9_lb.Size = New System.Drawing.Size(62, 22)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.群組碼9_lb)
        Me.物料資訊4_dgv.Name = "物料資訊4_dgv"
        Me.物料資訊4_dgv.Location = New System.Drawing.Point(6, 42)
        Me.物料資訊4_dgv.Size = New System.Drawing.Size(386, 816)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.物料資訊4_dgv)
        Me.群組碼5_dgv.Name = "群組碼5_dgv"
        Me.群組碼5_dgv.Location = New System.Drawing.Point(398, 42)
        Me.群組碼5_dgv.Size = New System.Drawing.Size(386, 816)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.群組碼5_dgv)
        Me.物料群組_語言5_dgv.Name = "物料群組_語言5_dgv"
        Me.物料群組_語言5_dgv.Location = New System.Drawing.Point(790, 42)
        Me.物料群組_語言5_dgv.Size = New System.Drawing.Size(386, 816)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.物料群組_語言5_dgv)
        Me.物料明細5_dgv.Name = "物料明細5_dgv"
        Me.物料明細5_dgv.Location = New System.Drawing.Point(1182, 42)
        Me.物料明細5_dgv.Size = New System.Drawing.Size(386, 816)
        Me.報價用規格呈現控制_tp.Controls.Add(Me.物料明細5_dgv)
        Me.物料檔案說明_tp.Name = "物料檔案說明_tp"
        Me.物料檔案說明_tp.Text = "物料檔案說明_tp"
        Me.物料檔案說明_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.物料檔案說明_tp)
        Me.物料檔案說明_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "規格庫抬頭指定1", .Location = New System.Drawing.Point(6, 9), .Size = New System.Drawing.Size(104, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.規格庫抬頭指定1_cb.Name = "規格庫抬頭指定1_cb"
        Me.規格庫抬頭指定1_cb.Location = New System.Drawing.Point(112, 6)
        Me.規格庫抬頭指定1_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料檔案說明_tp.Controls.Add(Me.規格庫抬頭指定1_cb)
        Me.物料檔案說明_tp.Controls.Add(New System.Windows.Forms.Label With {.Text = "規格庫編號1", .Location = New System.Drawing.Point(6, 40), .Size = New System.Drawing.Size(78, 20), .TextAlign = System.Drawing.ContentAlignment.MiddleRight})
        Me.規格庫編號1_cb.Name = "規格庫編號1_cb"
        Me.規格庫編號1_cb.Location = New System.Drawing.Point(86, 37)
        Me.規格庫編號1_cb.Size = New System.Drawing.Size(160, 23)
        Me.物料檔案說明_tp.Controls.Add(Me.規格庫編號1_cb)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "A8"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label63.Location = New System.Drawing.Point(6, 64)
        Me.Label63.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label63)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "A7"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label64.Location = New System.Drawing.Point(6, 90)
        Me.Label64.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label64)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "A6"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label65.Location = New System.Drawing.Point(6, 116)
        Me.Label65.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label65)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "A5"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label66.Location = New System.Drawing.Point(6, 142)
        Me.Label66.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label66)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "A4"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label67.Location = New System.Drawing.Point(6, 168)
        Me.Label67.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label67)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "A3"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label68.Location = New System.Drawing.Point(6, 194)
        Me.Label68.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label68)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "A2"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label69.Location = New System.Drawing.Point(6, 220)
        Me.Label69.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label69)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "A1"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label70.Location = New System.Drawing.Point(6, 246)
        Me.Label70.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label70)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = ""
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Location = New System.Drawing.Point(6, 272)
        Me.Label35.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label35)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = ""
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Location = New System.Drawing.Point(6, 298)
        Me.Label34.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label34)
        Me.Label81.Name = "Label81"
        Me.Label81.Text = ""
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label81.Location = New System.Drawing.Point(6, 324)
        Me.Label81.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label81)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = ""
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Location = New System.Drawing.Point(6, 350)
        Me.Label26.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label26)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = ""
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Location = New System.Drawing.Point(6, 376)
        Me.Label27.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label27)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = ""
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label44.Location = New System.Drawing.Point(6, 402)
        Me.Label44.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label44)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = ""
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label43.Location = New System.Drawing.Point(6, 428)
        Me.Label43.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label43)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = ""
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(6, 454)
        Me.Label19.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label19)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = ""
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(6, 480)
        Me.Label18.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label18)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = ""
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(6, 506)
        Me.Label17.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label17)
        Me.Label96.Name = "Label96"
        Me.Label96.Text = ""
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label96.Location = New System.Drawing.Point(6, 532)
        Me.Label96.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label96)
        Me.Label95.Name = "Label95"
        Me.Label95.Text = ""
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label95.Location = New System.Drawing.Point(6, 558)
        Me.Label95.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label95)
        Me.Label94.Name = "Label94"
        Me.Label94.Text = ""
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label94.Location = New System.Drawing.Point(6, 584)
        Me.Label94.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label94)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = ""
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(6, 610)
        Me.Label12.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label12)
        Me.Label93.Name = "Label93"
        Me.Label93.Text = ""
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label93.Location = New System.Drawing.Point(6, 636)
        Me.Label93.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label93)
        Me.Label92.Name = "Label92"
        Me.Label92.Text = ""
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label92.Location = New System.Drawing.Point(6, 662)
        Me.Label92.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label92)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = ""
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label91.Location = New System.Drawing.Point(6, 688)
        Me.Label91.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label91)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = ""
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label90.Location = New System.Drawing.Point(6, 714)
        Me.Label90.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label90)
        Me.Label89.Name = "Label89"
        Me.Label89.Text = ""
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label89.Location = New System.Drawing.Point(6, 740)
        Me.Label89.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label89)
        Me.Label88.Name = "Label88"
        Me.Label88.Text = ""
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label88.Location = New System.Drawing.Point(6, 766)
        Me.Label88.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label88)
        Me.Label87.Name = "Label87"
        Me.Label87.Text = ""
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label87.Location = New System.Drawing.Point(6, 792)
        Me.Label87.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label87)
        Me.Label85.Name = "Label85"
        Me.Label85.Text = ""
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label85.Location = New System.Drawing.Point(6, 818)
        Me.Label85.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label85)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = ""
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Location = New System.Drawing.Point(6, 844)
        Me.Label37.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label37)
        Me.Label86.Name = "Label86"
        Me.Label86.Text = ""
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label86.Location = New System.Drawing.Point(6, 870)
        Me.Label86.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label86)
        Me.Label84.Name = "Label84"
        Me.Label84.Text = ""
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label84.Location = New System.Drawing.Point(6, 896)
        Me.Label84.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label84)
        Me.Label83.Name = "Label83"
        Me.Label83.Text = ""
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label83.Location = New System.Drawing.Point(6, 922)
        Me.Label83.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label83)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = ""
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label82.Location = New System.Drawing.Point(6, 948)
        Me.Label82.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label82)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = ""
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label58.Location = New System.Drawing.Point(6, 974)
        Me.Label58.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label58)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = ""
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label57.Location = New System.Drawing.Point(6, 1000)
        Me.Label57.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label57)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = ""
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label56.Location = New System.Drawing.Point(6, 1026)
        Me.Label56.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label56)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = ""
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.Location = New System.Drawing.Point(6, 1052)
        Me.Label55.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label55)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = ""
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label54.Location = New System.Drawing.Point(6, 1078)
        Me.Label54.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label54)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = ""
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label53.Location = New System.Drawing.Point(6, 1104)
        Me.Label53.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label53)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = ""
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label52.Location = New System.Drawing.Point(6, 1130)
        Me.Label52.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label52)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = ""
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label51.Location = New System.Drawing.Point(6, 1156)
        Me.Label51.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label51)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = ""
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.Location = New System.Drawing.Point(6, 1182)
        Me.Label50.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label50)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = ""
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label49.Location = New System.Drawing.Point(6, 1208)
        Me.Label49.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label49)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = ""
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.Location = New System.Drawing.Point(6, 1234)
        Me.Label48.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label48)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = ""
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label47.Location = New System.Drawing.Point(6, 1260)
        Me.Label47.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label47)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = ""
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Location = New System.Drawing.Point(6, 1286)
        Me.Label36.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label36)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = ""
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Location = New System.Drawing.Point(6, 1312)
        Me.Label42.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label42)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = ""
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label45.Location = New System.Drawing.Point(6, 1338)
        Me.Label45.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label45)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = ""
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Location = New System.Drawing.Point(6, 1364)
        Me.Label41.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label41)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = ""
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(6, 1390)
        Me.Label16.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label16)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = ""
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(6, 1416)
        Me.Label15.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label15)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = ""
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(6, 1442)
        Me.Label14.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label14)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = ""
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(6, 1468)
        Me.Label11.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label11)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = ""
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(6, 1494)
        Me.Label10.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label10)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = ""
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(6, 1520)
        Me.Label9.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label9)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = ""
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(6, 1546)
        Me.Label8.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = ""
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(6, 1572)
        Me.Label7.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label7)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(6, 1598)
        Me.Label6.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label6)
        Me.說明1_ld.Name = "說明1_ld"
        Me.說明1_ld.Text = "說明1"
        Me.說明1_ld.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.說明1_ld.Location = New System.Drawing.Point(6, 1624)
        Me.說明1_ld.Size = New System.Drawing.Size(48, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.說明1_ld)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = ""
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(6, 1650)
        Me.Label5.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label5)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = ""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(6, 1676)
        Me.Label4.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label4)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(6, 1702)
        Me.Label2.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label2)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = ""
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(6, 1728)
        Me.Label3.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label3)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = ""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(6, 1754)
        Me.Label1.Size = New System.Drawing.Size(90, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label1)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = ""
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(6, 1780)
        Me.Label13.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label13)
        Me.品名3_lb.Name = "品名3_lb"
        Me.品名3_lb.Text = "品名3"
        Me.品名3_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.品名3_lb.Location = New System.Drawing.Point(6, 1806)
        Me.品名3_lb.Size = New System.Drawing.Size(48, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.品名3_lb)
        Me.物料原則1_lb.Name = "物料原則1_lb"
        Me.物料原則1_lb.Text = "物料原則1"
        Me.物料原則1_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.物料原則1_lb.Location = New System.Drawing.Point(6, 1832)
        Me.物料原則1_lb.Size = New System.Drawing.Size(76, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.物料原則1_lb)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = ""
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label33.Location = New System.Drawing.Point(6, 1858)
        Me.Label33.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label33)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = ""
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(6, 1884)
        Me.Label32.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label32)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = ""
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Location = New System.Drawing.Point(6, 1910)
        Me.Label31.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label31)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = ""
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(6, 1936)
        Me.Label30.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label30)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = ""
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(6, 1962)
        Me.Label29.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label29)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = ""
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(6, 1988)
        Me.Label21.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label21)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = ""
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Location = New System.Drawing.Point(6, 2014)
        Me.Label28.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label28)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = ""
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(6, 2040)
        Me.Label22.Size = New System.Drawing.Size(104, 22)
        Me.物料檔案說明_tp.Controls.Add(Me.Label22)
        Me.SYSTEM_tp.Name = "SYSTEM_tp"
        Me.SYSTEM_tp.Text = "SYSTEM_tp"
        Me.SYSTEM_tp.AutoScroll = True
        Me.TabControl1.Controls.Add(Me.SYSTEM_tp)
        Me.新的表頭_lb.Name = "新的表頭_lb"
        Me.新的表頭_lb.Text = "新的表頭"
        Me.新的表頭_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.新的表頭_lb.Location = New System.Drawing.Point(6, 6)
        Me.新的表頭_lb.Size = New System.Drawing.Size(62, 22)
        Me.SYSTEM_tp.Controls.Add(Me.新的表頭_lb)
        Me.舊的表頭_lb.Name = "舊的表頭_lb"
        Me.舊的表頭_lb.Text = "舊的表頭"
        Me.舊的表頭_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.舊的表頭_lb.Location = New System.Drawing.Point(72, 6)
        Me.舊的表頭_lb.Size = New System.Drawing.Size(62, 22)
        Me.SYSTEM_tp.Controls.Add(Me.舊的表頭_lb)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = ""
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label71.Location = New System.Drawing.Point(138, 6)
        Me.Label71.Size = New System.Drawing.Size(104, 22)
        Me.SYSTEM_tp.Controls.Add(Me.Label71)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.Location = New System.Drawing.Point(6, 36)
        Me.語言_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.語言_dgv)
        Me.比對1_dgv.Name = "比對1_dgv"
        Me.比對1_dgv.Location = New System.Drawing.Point(398, 36)
        Me.比對1_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.比對1_dgv)
        Me.比對2_dgv.Name = "比對2_dgv"
        Me.比對2_dgv.Location = New System.Drawing.Point(790, 36)
        Me.比對2_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.比對2_dgv)
        Me.比對3_dgv.Name = "比對3_dgv"
        Me.比對3_dgv.Location = New System.Drawing.Point(1182, 36)
        Me.比對3_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.比對3_dgv)
        Me.比對4_dgv.Name = "比對4_dgv"
        Me.比對4_dgv.Location = New System.Drawing.Point(6, 243)
        Me.比對4_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.比對4_dgv)
        Me.比對5_dgv.Name = "比對5_dgv"
        Me.比對5_dgv.Location = New System.Drawing.Point(398, 243)
        Me.比對5_dgv.Size = New System.Drawing.Size(386, 201)
        Me.SYSTEM_tp.Controls.Add(Me.比對5_dgv)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Location = New System.Drawing.Point(790, 243)
        Me.Panel2.Size = New System.Drawing.Size(386, 201)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(1182, 243)
        Me.Panel3.Size = New System.Drawing.Size(386, 201)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Location = New System.Drawing.Point(6, 450)
        Me.Panel4.Size = New System.Drawing.Size(386, 201)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Location = New System.Drawing.Point(398, 450)
        Me.Panel5.Size = New System.Drawing.Size(386, 201)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Location = New System.Drawing.Point(790, 450)
        Me.Panel6.Size = New System.Drawing.Size(386, 201)
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Location = New System.Drawing.Point(1182, 450)
        Me.Panel7.Size = New System.Drawing.Size(386, 201)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel7)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Location = New System.Drawing.Point(6, 657)
        Me.Panel8.Size = New System.Drawing.Size(386, 201)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SYSTEM_tp.Controls.Add(Me.Panel8)
        補影像欄(Me.物料明細3_dgv, Me.物料群組_語言2_dgv, Me.物料資訊2_dgv, Me.群組碼2_dgv, Me.物料明細2_dgv, Me.物料資訊1_dgv, Me.物料群組_語言3_dgv, Me.群組碼3_dgv, Me.比對5_dgv, Me.比對4_dgv, Me.比對3_dgv, Me.比對2_dgv, Me.比對1_dgv, Me.物料明細4_dgv, Me.群組碼4_dgv, Me.物料明細5_dgv, Me.物料資訊4_dgv, Me.物料群組_語言5_dgv, Me.群組碼5_dgv, Me.物料群組_語言4_dgv, Me.物料資訊3_dgv, Me.物料群組_語言_dgv, Me.物料編碼_dgv, Me.物料品名_語轉_dgv, Me.物料群組_dgv, Me.語言_dgv, Me.未指定表頭_dgv, Me.物料明細1_dgv, Me.物料資訊_dgv, Me.規格表頭_dgv, Me.物料群組_語言1_dgv, Me.群組碼1_dgv)
        Me.ClientSize = New System.Drawing.Size(1580, 900)
        Me.KeyPreview = True
        Me.Name = "物料資料庫"
        Me.Text = "物料資料庫"
    End Sub
End Class
