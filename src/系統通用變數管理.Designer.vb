<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 圖片資料庫名稱_tb As TextBox
    Friend WithEvents 文件資料庫名稱_tb As TextBox
    Friend WithEvents 是否可用_ch As CheckBox
    Friend WithEvents 是否可用1_ch As CheckBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.圖片資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.文件資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用_ch = New System.Windows.Forms.CheckBox()
        Me.是否可用1_ch = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.圖片資料庫名稱_tb.Name = "圖片資料庫名稱_tb"
        Me.圖片資料庫名稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.圖片資料庫名稱_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.圖片資料庫名稱_tb)
        Me.文件資料庫名稱_tb.Name = "文件資料庫名稱_tb"
        Me.文件資料庫名稱_tb.Size = New System.Drawing.Size(120, 23)
        Me.文件資料庫名稱_tb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.文件資料庫名稱_tb)
        Me.是否可用_ch.Name = "是否可用_ch"
        Me.是否可用_ch.Text = "是否可用"
        Me.是否可用_ch.AutoSize = True
        Me.是否可用_ch.Location = New System.Drawing.Point(268, 12)
        Me.Controls.Add(Me.是否可用_ch)
        Me.是否可用1_ch.Name = "是否可用1_ch"
        Me.是否可用1_ch.Text = "是否可用1"
        Me.是否可用1_ch.AutoSize = True
        Me.是否可用1_ch.Location = New System.Drawing.Point(356, 12)
        Me.Controls.Add(Me.是否可用1_ch)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "系統通用變數管理"
        Me.Text = "系統通用變數管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
