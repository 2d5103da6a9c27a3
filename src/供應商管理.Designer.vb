<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 供應商管理
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 供應商編號_tb As TextBox
    Friend WithEvents 供應商簡稱_tb As TextBox
    Friend WithEvents 公司名_tb As TextBox
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents 電話1_tb As TextBox
    Friend WithEvents 電話2_tb As TextBox
    Friend WithEvents 電話3_tb As TextBox
    Friend WithEvents 傳真1_tb As TextBox
    Friend WithEvents 傳真2_tb As TextBox
    Friend WithEvents 傳真3_tb As TextBox
    Friend WithEvents 聯繫人1_tb As TextBox
    Friend WithEvents 聯繫人2_tb As TextBox
    Friend WithEvents 聯繫人3_tb As TextBox
    Friend WithEvents 職稱1_tb As TextBox
    Friend WithEvents 職稱2_tb As TextBox
    Friend WithEvents 職稱3_tb As TextBox
    Friend WithEvents 聯繫電話1_tb As TextBox
    Friend WithEvents 聯繫電話2_tb As TextBox
    Friend WithEvents 聯繫電話3_tb As TextBox
    Friend WithEvents 信箱1_tb As TextBox
    Friend WithEvents 信箱2_tb As TextBox
    Friend WithEvents 信箱3_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.供應商編號_tb = New System.Windows.Forms.TextBox()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.電話1_tb = New System.Windows.Forms.TextBox()
        Me.電話2_tb = New System.Windows.Forms.TextBox()
        Me.電話3_tb = New System.Windows.Forms.TextBox()
        Me.傳真1_tb = New System.Windows.Forms.TextBox()
        Me.傳真2_tb = New System.Windows.Forms.TextBox()
        Me.傳真3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3_tb = New System.Windows.Forms.TextBox()
        Me.職稱1_tb = New System.Windows.Forms.TextBox()
        Me.職稱2_tb = New System.Windows.Forms.TextBox()
        Me.職稱3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫電話3_tb = New System.Windows.Forms.TextBox()
        Me.信箱1_tb = New System.Windows.Forms.TextBox()
        Me.信箱2_tb = New System.Windows.Forms.TextBox()
        Me.信箱3_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.供應商編號_tb.Name = "供應商編號_tb"
        Me.供應商編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.供應商編號_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.供應商編號_tb)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Size = New System.Drawing.Size(120, 23)
        Me.公司名_tb.Location = New System.Drawing.Point(268, 12)
        Me.Controls.Add(Me.公司名_tb)
        Me.地址_tb.Name = "地址_tb"
        Me.地址_tb.Size = New System.Drawing.Size(120, 23)
        Me.地址_tb.Location = New System.Drawing.Point(396, 12)
        Me.Controls.Add(Me.地址_tb)
        Me.電話1_tb.Name = "電話1_tb"
        Me.電話1_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話1_tb.Location = New System.Drawing.Point(524, 12)
        Me.Controls.Add(Me.電話1_tb)
        Me.電話2_tb.Name = "電話2_tb"
        Me.電話2_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話2_tb.Location = New System.Drawing.Point(12, 41)
        Me.Controls.Add(Me.電話2_tb)
        Me.電話3_tb.Name = "電話3_tb"
        Me.電話3_tb.Size = New System.Drawing.Size(120, 23)
        Me.電話3_tb.Location = New System.Drawing.Point(140, 41)
        Me.Controls.Add(Me.電話3_tb)
        Me.傳真1_tb.Name = "傳真1_tb"
        Me.傳真1_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真1_tb.Location = New System.Drawing.Point(268, 41)
        Me.Controls.Add(Me.傳真1_tb)
        Me.傳真2_tb.Name = "傳真2_tb"
        Me.傳真2_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真2_tb.Location = New System.Drawing.Point(396, 41)
        Me.Controls.Add(Me.傳真2_tb)
        Me.傳真3_tb.Name = "傳真3_tb"
        Me.傳真3_tb.Size = New System.Drawing.Size(120, 23)
        Me.傳真3_tb.Location = New System.Drawing.Point(524, 41)
        Me.Controls.Add(Me.傳真3_tb)
        Me.聯繫人1_tb.Name = "聯繫人1_tb"
        Me.聯繫人1_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫人1_tb.Location = New System.Drawing.Point(12, 70)
        Me.Controls.Add(Me.聯繫人1_tb)
        Me.聯繫人2_tb.Name = "聯繫人2_tb"
        Me.聯繫人2_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫人2_tb.Location = New System.Drawing.Point(140, 70)
        Me.Controls.Add(Me.聯繫人2_tb)
        Me.聯繫人3_tb.Name = "聯繫人3_tb"
        Me.聯繫人3_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫人3_tb.Location = New System.Drawing.Point(268, 70)
        Me.Controls.Add(Me.聯繫人3_tb)
        Me.職稱1_tb.Name = "職稱1_tb"
        Me.職稱1_tb.Size = New System.Drawing.Size(120, 23)
        Me.職稱1_tb.Location = New System.Drawing.Point(396, 70)
        Me.Controls.Add(Me.職稱1_tb)
        Me.職稱2_tb.Name = "職稱2_tb"
        Me.職稱2_tb.Size = New System.Drawing.Size(120, 23)
        Me.職稱2_tb.Location = New System.Drawing.Point(524, 70)
        Me.Controls.Add(Me.職稱2_tb)
        Me.職稱3_tb.Name = "職稱3_tb"
        Me.職稱3_tb.Size = New System.Drawing.Size(120, 23)
        Me.職稱3_tb.Location = New System.Drawing.Point(12, 99)
        Me.Controls.Add(Me.職稱3_tb)
        Me.聯繫電話1_tb.Name = "聯繫電話1_tb"
        Me.聯繫電話1_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫電話1_tb.Location = New System.Drawing.Point(140, 99)
        Me.Controls.Add(Me.聯繫電話1_tb)
        Me.聯繫電話2_tb.Name = "聯繫電話2_tb"
        Me.聯繫電話2_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫電話2_tb.Location = New System.Drawing.Point(268, 99)
        Me.Controls.Add(Me.聯繫電話2_tb)
        Me.聯繫電話3_tb.Name = "聯繫電話3_tb"
        Me.聯繫電話3_tb.Size = New System.Drawing.Size(120, 23)
        Me.聯繫電話3_tb.Location = New System.Drawing.Point(396, 99)
        Me.Controls.Add(Me.聯繫電話3_tb)
        Me.信箱1_tb.Name = "信箱1_tb"
        Me.信箱1_tb.Size = New System.Drawing.Size(120, 23)
        Me.信箱1_tb.Location = New System.Drawing.Point(524, 99)
        Me.Controls.Add(Me.信箱1_tb)
        Me.信箱2_tb.Name = "信箱2_tb"
        Me.信箱2_tb.Size = New System.Drawing.Size(120, 23)
        Me.信箱2_tb.Location = New System.Drawing.Point(12, 128)
        Me.Controls.Add(Me.信箱2_tb)
        Me.信箱3_tb.Name = "信箱3_tb"
        Me.信箱3_tb.Size = New System.Drawing.Size(120, 23)
        Me.信箱3_tb.Location = New System.Drawing.Point(140, 128)
        Me.Controls.Add(Me.信箱3_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 171)
        Me.Name = "供應商管理"
        Me.Text = "供應商管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
