<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 採購單一級核准
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 採購單號_lb As Label
    Friend WithEvents 採購單號_tb As TextBox
    Friend WithEvents 圖片編碼_lb As Label
    Friend WithEvents 圖片編碼_tb As TextBox
    Friend WithEvents 驗證碼_lb As Label
    Friend WithEvents 驗證碼_tb As TextBox
    Friend WithEvents 簽名檔_pb As PictureBox
    Friend WithEvents 核准_bt As Button
    Friend WithEvents 送二級_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.清單_dgv = New 影像表格()
        Me.採購單號_lb = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.簽名檔_pb = New System.Windows.Forms.PictureBox()
        Me.核准_bt = New System.Windows.Forms.Button()
        Me.送二級_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.採購單號_lb.Name = "採購單號_lb"
        Me.採購單號_lb.Text = "採購單號"
        Me.採購單號_lb.Location = New System.Drawing.Point(12, 15)
        Me.採購單號_lb.Size = New System.Drawing.Size(80, 20)
        Me.Controls.Add(Me.採購單號_lb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Location = New System.Drawing.Point(95, 12)
        Me.採購單號_tb.Size = New System.Drawing.Size(220, 23)
        Me.Controls.Add(Me.採購單號_tb)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.Text = "簽名檔編號"
        Me.圖片編碼_lb.Location = New System.Drawing.Point(330, 15)
        Me.圖片編碼_lb.Size = New System.Drawing.Size(80, 20)
        Me.Controls.Add(Me.圖片編碼_lb)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Location = New System.Drawing.Point(415, 12)
        Me.圖片編碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.Text = "驗證碼"
        Me.驗證碼_lb.Location = New System.Drawing.Point(550, 15)
        Me.驗證碼_lb.Size = New System.Drawing.Size(60, 20)
        Me.Controls.Add(Me.驗證碼_lb)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Location = New System.Drawing.Point(615, 12)
        Me.驗證碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.Controls.Add(Me.驗證碼_tb)
        Me.核准_bt.Name = "核准_bt"
        Me.核准_bt.Text = "核准 (不需二級)"
        Me.核准_bt.Location = New System.Drawing.Point(750, 10)
        Me.核准_bt.Size = New System.Drawing.Size(150, 28)
        Me.Controls.Add(Me.核准_bt)
        Me.送二級_bt.Name = "送二級_bt"
        Me.送二級_bt.Text = "核准並送二級"
        Me.送二級_bt.Location = New System.Drawing.Point(910, 10)
        Me.送二級_bt.Size = New System.Drawing.Size(150, 28)
        Me.Controls.Add(Me.送二級_bt)
        Me.簽名檔_pb.Name = "簽名檔_pb"
        Me.簽名檔_pb.Location = New System.Drawing.Point(1100, 4)
        Me.簽名檔_pb.Size = New System.Drawing.Size(200, 60)
        Me.Controls.Add(Me.簽名檔_pb)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Location = New System.Drawing.Point(12, 72)
        Me.清單_dgv.Size = New System.Drawing.Size(1560, 780)
        Me.Controls.Add(Me.清單_dgv)
        Me.簽名檔_pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.清單_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.AllowUserToAddRows = False
        Me.採購單號_tb.ReadOnly = True
        Me.驗證碼_tb.ReadOnly = True
        Me.AutoScroll = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 870)
        Me.Name = "採購單一級核准"
        Me.Text = "採購單一級核准"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
