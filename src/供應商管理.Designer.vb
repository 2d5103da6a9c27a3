<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 供應商管理
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 供應商編號_tb As TextBox
    Friend WithEvents 供應商編號_lb As Label
    Friend WithEvents 供應商簡稱_tb As TextBox
    Friend WithEvents 供應商簡稱_lb As Label
    Friend WithEvents 公司名_tb As TextBox
    Friend WithEvents 公司名_lb As Label
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents 地址_lb As Label
    Friend WithEvents 電話1_tb As TextBox
    Friend WithEvents 電話1_lb As Label
    Friend WithEvents 電話2_tb As TextBox
    Friend WithEvents 電話2_lb As Label
    Friend WithEvents 電話3_tb As TextBox
    Friend WithEvents 電話3_lb As Label
    Friend WithEvents 傳真1_tb As TextBox
    Friend WithEvents 傳真1_lb As Label
    Friend WithEvents 傳真2_tb As TextBox
    Friend WithEvents 傳真2_lb As Label
    Friend WithEvents 傳真3_tb As TextBox
    Friend WithEvents 傳真3_lb As Label
    Friend WithEvents 聯繫人1_tb As TextBox
    Friend WithEvents 聯繫人1_lb As Label
    Friend WithEvents 職稱1_tb As TextBox
    Friend WithEvents 職稱1_lb As Label
    Friend WithEvents 聯繫電話1_tb As TextBox
    Friend WithEvents 聯繫電話1_lb As Label
    Friend WithEvents 信箱1_tb As TextBox
    Friend WithEvents 信箱1_lb As Label
    Friend WithEvents 聯繫人2_tb As TextBox
    Friend WithEvents 聯繫人2_lb As Label
    Friend WithEvents 職稱2_tb As TextBox
    Friend WithEvents 職稱2_lb As Label
    Friend WithEvents 聯繫電話2_tb As TextBox
    Friend WithEvents 聯繫電話2_lb As Label
    Friend WithEvents 信箱2_tb As TextBox
    Friend WithEvents 信箱2_lb As Label
    Friend WithEvents 聯繫人3_tb As TextBox
    Friend WithEvents 聯繫人3_lb As Label
    Friend WithEvents 職稱3_tb As TextBox
    Friend WithEvents 職稱3_lb As Label
    Friend WithEvents 聯繫電話3_tb As TextBox
    Friend WithEvents 聯繫電話3_lb As Label
    Friend WithEvents 信箱3_tb As TextBox
    Friend WithEvents 信箱3_lb As Label
    Friend WithEvents 類別_lb As Label
    Friend WithEvents 類別_cb As ComboBox
    Friend WithEvents 搜尋_tb As TextBox
    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 類別管理_bt As Button
    Friend WithEvents 資料_gb As GroupBox
    Friend WithEvents 清單_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.供應商編號_tb = New System.Windows.Forms.TextBox()
        Me.供應商編號_lb = New System.Windows.Forms.Label()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.供應商簡稱_lb = New System.Windows.Forms.Label()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.公司名_lb = New System.Windows.Forms.Label()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.地址_lb = New System.Windows.Forms.Label()
        Me.電話1_tb = New System.Windows.Forms.TextBox()
        Me.電話1_lb = New System.Windows.Forms.Label()
        Me.電話2_tb = New System.Windows.Forms.TextBox()
        Me.電話2_lb = New System.Windows.Forms.Label()
        Me.電話3_tb = New System.Windows.Forms.TextBox()
        Me.電話3_lb = New System.Windows.Forms.Label()
        Me.傳真1_tb = New System.Windows.Forms.TextBox()
        Me.傳真1_lb = New System.Windows.Forms.Label()
        Me.傳真2_tb = New System.Windows.Forms.TextBox()
        Me.傳真2_lb = New System.Windows.Forms.Label()
        Me.傳真3_tb = New System.Windows.Forms.TextBox()
        Me.傳真3_lb = New System.Windows.Forms.Label()
        Me.聯繫人1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1_lb = New System.Windows.Forms.Label()
        Me.職稱1_tb = New System.Windows.Forms.TextBox()
        Me.職稱1_lb = New System.Windows.Forms.Label()
        Me.聯繫電話1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話1_lb = New System.Windows.Forms.Label()
        Me.信箱1_tb = New System.Windows.Forms.TextBox()
        Me.信箱1_lb = New System.Windows.Forms.Label()
        Me.聯繫人2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2_lb = New System.Windows.Forms.Label()
        Me.職稱2_tb = New System.Windows.Forms.TextBox()
        Me.職稱2_lb = New System.Windows.Forms.Label()
        Me.聯繫電話2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話2_lb = New System.Windows.Forms.Label()
        Me.信箱2_tb = New System.Windows.Forms.TextBox()
        Me.信箱2_lb = New System.Windows.Forms.Label()
        Me.聯繫人3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3_lb = New System.Windows.Forms.Label()
        Me.職稱3_tb = New System.Windows.Forms.TextBox()
        Me.職稱3_lb = New System.Windows.Forms.Label()
        Me.聯繫電話3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話3_lb = New System.Windows.Forms.Label()
        Me.信箱3_tb = New System.Windows.Forms.TextBox()
        Me.信箱3_lb = New System.Windows.Forms.Label()
        Me.類別_lb = New System.Windows.Forms.Label()
        Me.類別_cb = New System.Windows.Forms.ComboBox()
        Me.搜尋_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.類別管理_bt = New System.Windows.Forms.Button()
        Me.資料_gb = New System.Windows.Forms.GroupBox()
        Me.清單_dgv = New 影像表格()
        Me.SuspendLayout()
        Me.資料_gb.Text = "供應商資料"
        Me.資料_gb.Location = New System.Drawing.Point(12, 12)
        Me.資料_gb.Size = New System.Drawing.Size(1560, 330)
        Me.Controls.Add(Me.資料_gb)
        Me.供應商編號_lb.Text = "供應商編號"
        Me.供應商編號_lb.Name = "供應商編號_lb"
        Me.供應商編號_lb.Location = New System.Drawing.Point(12, 31)
        Me.供應商編號_lb.Size = New System.Drawing.Size(90, 20)
        Me.供應商編號_tb.Name = "供應商編號_tb"
        Me.供應商編號_tb.Location = New System.Drawing.Point(107, 28)
        Me.供應商編號_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.供應商編號_lb)
        Me.資料_gb.Controls.Add(Me.供應商編號_tb)
        Me.供應商簡稱_lb.Text = "類別編碼"
        Me.供應商簡稱_lb.Name = "供應商簡稱_lb"
        Me.供應商簡稱_lb.Location = New System.Drawing.Point(12, 60)
        Me.供應商簡稱_lb.Size = New System.Drawing.Size(90, 20)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(107, 57)
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.供應商簡稱_lb)
        Me.資料_gb.Controls.Add(Me.供應商簡稱_tb)
        Me.公司名_lb.Text = "公司名"
        Me.公司名_lb.Name = "公司名_lb"
        Me.公司名_lb.Location = New System.Drawing.Point(12, 89)
        Me.公司名_lb.Size = New System.Drawing.Size(90, 20)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Location = New System.Drawing.Point(107, 86)
        Me.公司名_tb.Size = New System.Drawing.Size(280, 23)
        Me.資料_gb.Controls.Add(Me.公司名_lb)
        Me.資料_gb.Controls.Add(Me.公司名_tb)
        Me.地址_lb.Text = "地址"
        Me.地址_lb.Name = "地址_lb"
        Me.地址_lb.Location = New System.Drawing.Point(12, 118)
        Me.地址_lb.Size = New System.Drawing.Size(90, 20)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Location = New System.Drawing.Point(107, 115)
        Me.地址_tb.Size = New System.Drawing.Size(280, 23)
        Me.資料_gb.Controls.Add(Me.地址_lb)
        Me.資料_gb.Controls.Add(Me.地址_tb)
        Me.電話1_lb.Text = "電話1"
        Me.電話1_lb.Name = "電話1_lb"
        Me.電話1_lb.Location = New System.Drawing.Point(12, 147)
        Me.電話1_lb.Size = New System.Drawing.Size(90, 20)
        Me.電話1_tb.Name = "電話1_tb"
        Me.電話1_tb.Location = New System.Drawing.Point(107, 144)
        Me.電話1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.電話1_lb)
        Me.資料_gb.Controls.Add(Me.電話1_tb)
        Me.電話2_lb.Text = "電話2"
        Me.電話2_lb.Name = "電話2_lb"
        Me.電話2_lb.Location = New System.Drawing.Point(12, 176)
        Me.電話2_lb.Size = New System.Drawing.Size(90, 20)
        Me.電話2_tb.Name = "電話2_tb"
        Me.電話2_tb.Location = New System.Drawing.Point(107, 173)
        Me.電話2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.電話2_lb)
        Me.資料_gb.Controls.Add(Me.電話2_tb)
        Me.電話3_lb.Text = "電話3"
        Me.電話3_lb.Name = "電話3_lb"
        Me.電話3_lb.Location = New System.Drawing.Point(12, 205)
        Me.電話3_lb.Size = New System.Drawing.Size(90, 20)
        Me.電話3_tb.Name = "電話3_tb"
        Me.電話3_tb.Location = New System.Drawing.Point(107, 202)
        Me.電話3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.電話3_lb)
        Me.資料_gb.Controls.Add(Me.電話3_tb)
        Me.傳真1_lb.Text = "傳真1"
        Me.傳真1_lb.Name = "傳真1_lb"
        Me.傳真1_lb.Location = New System.Drawing.Point(12, 234)
        Me.傳真1_lb.Size = New System.Drawing.Size(90, 20)
        Me.傳真1_tb.Name = "傳真1_tb"
        Me.傳真1_tb.Location = New System.Drawing.Point(107, 231)
        Me.傳真1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.傳真1_lb)
        Me.資料_gb.Controls.Add(Me.傳真1_tb)
        Me.傳真2_lb.Text = "傳真2"
        Me.傳真2_lb.Name = "傳真2_lb"
        Me.傳真2_lb.Location = New System.Drawing.Point(12, 263)
        Me.傳真2_lb.Size = New System.Drawing.Size(90, 20)
        Me.傳真2_tb.Name = "傳真2_tb"
        Me.傳真2_tb.Location = New System.Drawing.Point(107, 260)
        Me.傳真2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.傳真2_lb)
        Me.資料_gb.Controls.Add(Me.傳真2_tb)
        Me.傳真3_lb.Text = "傳真3"
        Me.傳真3_lb.Name = "傳真3_lb"
        Me.傳真3_lb.Location = New System.Drawing.Point(12, 292)
        Me.傳真3_lb.Size = New System.Drawing.Size(90, 20)
        Me.傳真3_tb.Name = "傳真3_tb"
        Me.傳真3_tb.Location = New System.Drawing.Point(107, 289)
        Me.傳真3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.傳真3_lb)
        Me.資料_gb.Controls.Add(Me.傳真3_tb)
        Me.聯繫人1_lb.Text = "聯繫人1"
        Me.聯繫人1_lb.Name = "聯繫人1_lb"
        Me.聯繫人1_lb.Location = New System.Drawing.Point(420, 31)
        Me.聯繫人1_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫人1_tb.Name = "聯繫人1_tb"
        Me.聯繫人1_tb.Location = New System.Drawing.Point(515, 28)
        Me.聯繫人1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫人1_lb)
        Me.資料_gb.Controls.Add(Me.聯繫人1_tb)
        Me.職稱1_lb.Text = "職稱1"
        Me.職稱1_lb.Name = "職稱1_lb"
        Me.職稱1_lb.Location = New System.Drawing.Point(420, 60)
        Me.職稱1_lb.Size = New System.Drawing.Size(90, 20)
        Me.職稱1_tb.Name = "職稱1_tb"
        Me.職稱1_tb.Location = New System.Drawing.Point(515, 57)
        Me.職稱1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.職稱1_lb)
        Me.資料_gb.Controls.Add(Me.職稱1_tb)
        Me.聯繫電話1_lb.Text = "聯繫電話1"
        Me.聯繫電話1_lb.Name = "聯繫電話1_lb"
        Me.聯繫電話1_lb.Location = New System.Drawing.Point(420, 89)
        Me.聯繫電話1_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫電話1_tb.Name = "聯繫電話1_tb"
        Me.聯繫電話1_tb.Location = New System.Drawing.Point(515, 86)
        Me.聯繫電話1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫電話1_lb)
        Me.資料_gb.Controls.Add(Me.聯繫電話1_tb)
        Me.信箱1_lb.Text = "信箱1"
        Me.信箱1_lb.Name = "信箱1_lb"
        Me.信箱1_lb.Location = New System.Drawing.Point(420, 118)
        Me.信箱1_lb.Size = New System.Drawing.Size(90, 20)
        Me.信箱1_tb.Name = "信箱1_tb"
        Me.信箱1_tb.Location = New System.Drawing.Point(515, 115)
        Me.信箱1_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.信箱1_lb)
        Me.資料_gb.Controls.Add(Me.信箱1_tb)
        Me.聯繫人2_lb.Text = "聯繫人2"
        Me.聯繫人2_lb.Name = "聯繫人2_lb"
        Me.聯繫人2_lb.Location = New System.Drawing.Point(800, 31)
        Me.聯繫人2_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫人2_tb.Name = "聯繫人2_tb"
        Me.聯繫人2_tb.Location = New System.Drawing.Point(895, 28)
        Me.聯繫人2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫人2_lb)
        Me.資料_gb.Controls.Add(Me.聯繫人2_tb)
        Me.職稱2_lb.Text = "職稱2"
        Me.職稱2_lb.Name = "職稱2_lb"
        Me.職稱2_lb.Location = New System.Drawing.Point(800, 60)
        Me.職稱2_lb.Size = New System.Drawing.Size(90, 20)
        Me.職稱2_tb.Name = "職稱2_tb"
        Me.職稱2_tb.Location = New System.Drawing.Point(895, 57)
        Me.職稱2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.職稱2_lb)
        Me.資料_gb.Controls.Add(Me.職稱2_tb)
        Me.聯繫電話2_lb.Text = "聯繫電話2"
        Me.聯繫電話2_lb.Name = "聯繫電話2_lb"
        Me.聯繫電話2_lb.Location = New System.Drawing.Point(800, 89)
        Me.聯繫電話2_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫電話2_tb.Name = "聯繫電話2_tb"
        Me.聯繫電話2_tb.Location = New System.Drawing.Point(895, 86)
        Me.聯繫電話2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫電話2_lb)
        Me.資料_gb.Controls.Add(Me.聯繫電話2_tb)
        Me.信箱2_lb.Text = "信箱2"
        Me.信箱2_lb.Name = "信箱2_lb"
        Me.信箱2_lb.Location = New System.Drawing.Point(800, 118)
        Me.信箱2_lb.Size = New System.Drawing.Size(90, 20)
        Me.信箱2_tb.Name = "信箱2_tb"
        Me.信箱2_tb.Location = New System.Drawing.Point(895, 115)
        Me.信箱2_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.信箱2_lb)
        Me.資料_gb.Controls.Add(Me.信箱2_tb)
        Me.聯繫人3_lb.Text = "聯繫人3"
        Me.聯繫人3_lb.Name = "聯繫人3_lb"
        Me.聯繫人3_lb.Location = New System.Drawing.Point(1180, 31)
        Me.聯繫人3_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫人3_tb.Name = "聯繫人3_tb"
        Me.聯繫人3_tb.Location = New System.Drawing.Point(1275, 28)
        Me.聯繫人3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫人3_lb)
        Me.資料_gb.Controls.Add(Me.聯繫人3_tb)
        Me.職稱3_lb.Text = "職稱3"
        Me.職稱3_lb.Name = "職稱3_lb"
        Me.職稱3_lb.Location = New System.Drawing.Point(1180, 60)
        Me.職稱3_lb.Size = New System.Drawing.Size(90, 20)
        Me.職稱3_tb.Name = "職稱3_tb"
        Me.職稱3_tb.Location = New System.Drawing.Point(1275, 57)
        Me.職稱3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.職稱3_lb)
        Me.資料_gb.Controls.Add(Me.職稱3_tb)
        Me.聯繫電話3_lb.Text = "聯繫電話3"
        Me.聯繫電話3_lb.Name = "聯繫電話3_lb"
        Me.聯繫電話3_lb.Location = New System.Drawing.Point(1180, 89)
        Me.聯繫電話3_lb.Size = New System.Drawing.Size(90, 20)
        Me.聯繫電話3_tb.Name = "聯繫電話3_tb"
        Me.聯繫電話3_tb.Location = New System.Drawing.Point(1275, 86)
        Me.聯繫電話3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.聯繫電話3_lb)
        Me.資料_gb.Controls.Add(Me.聯繫電話3_tb)
        Me.信箱3_lb.Text = "信箱3"
        Me.信箱3_lb.Name = "信箱3_lb"
        Me.信箱3_lb.Location = New System.Drawing.Point(1180, 118)
        Me.信箱3_lb.Size = New System.Drawing.Size(90, 20)
        Me.信箱3_tb.Name = "信箱3_tb"
        Me.信箱3_tb.Location = New System.Drawing.Point(1275, 115)
        Me.信箱3_tb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.信箱3_lb)
        Me.資料_gb.Controls.Add(Me.信箱3_tb)
        Me.類別_lb.Text = "類別"
        Me.類別_lb.Location = New System.Drawing.Point(420, 153)
        Me.類別_lb.Size = New System.Drawing.Size(90, 20)
        Me.類別_cb.Name = "類別_cb"
        Me.類別_cb.Location = New System.Drawing.Point(515, 150)
        Me.類別_cb.Size = New System.Drawing.Size(250, 23)
        Me.資料_gb.Controls.Add(Me.類別_lb)
        Me.資料_gb.Controls.Add(Me.類別_cb)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Text = "新增"
        Me.新增_bt.Location = New System.Drawing.Point(420, 280)
        Me.新增_bt.Size = New System.Drawing.Size(110, 30)
        Me.資料_gb.Controls.Add(Me.新增_bt)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Text = "修改"
        Me.修改_bt.Location = New System.Drawing.Point(540, 280)
        Me.修改_bt.Size = New System.Drawing.Size(110, 30)
        Me.資料_gb.Controls.Add(Me.修改_bt)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.Location = New System.Drawing.Point(660, 280)
        Me.刪除_bt.Size = New System.Drawing.Size(110, 30)
        Me.資料_gb.Controls.Add(Me.刪除_bt)
        Me.類別管理_bt.Name = "類別管理_bt"
        Me.類別管理_bt.Text = "類別管理"
        Me.類別管理_bt.Location = New System.Drawing.Point(780, 280)
        Me.類別管理_bt.Size = New System.Drawing.Size(110, 30)
        Me.資料_gb.Controls.Add(Me.類別管理_bt)
        Me.搜尋_tb.Name = "搜尋_tb"
        Me.搜尋_tb.Location = New System.Drawing.Point(12, 352)
        Me.搜尋_tb.Size = New System.Drawing.Size(250, 23)
        Me.Controls.Add(Me.搜尋_tb)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.Location = New System.Drawing.Point(270, 350)
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 28)
        Me.Controls.Add(Me.搜尋_bt)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Location = New System.Drawing.Point(12, 386)
        Me.清單_dgv.Size = New System.Drawing.Size(1560, 480)
        Me.清單_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.AllowUserToAddRows = False
        Me.Controls.Add(Me.清單_dgv)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 880)
        Me.Name = "供應商管理"
        Me.Text = "供應商管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
