<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 合約編號修改器
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 舊合約編號_lb As Label
    Friend WithEvents 舊合約編號_tb As TextBox
    Friend WithEvents 乙方_lb As Label
    Friend WithEvents 乙方_cb As ComboBox
    Friend WithEvents 甲方_lb As Label
    Friend WithEvents 甲方_tb As TextBox
    Friend WithEvents 日期_lb As Label
    Friend WithEvents 日期_tb As TextBox
    Friend WithEvents 序號_lb As Label
    Friend WithEvents 序號_tb As TextBox
    Friend WithEvents 新合約編號_lb As Label
    Friend WithEvents 新合約編號_tb As TextBox
    Friend WithEvents 確定_bt As Button
    Friend WithEvents 取消_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.舊合約編號_lb = New Label() With {.Text = "原合約編號", .AutoSize = True, .Location = New Point(15, 18)}
        Me.舊合約編號_tb = New TextBox() With {.Name = "舊合約編號_tb", .ReadOnly = True, .Location = New Point(110, 15), .Size = New Size(260, 23)}
        Me.乙方_lb = New Label() With {.Text = "乙方", .AutoSize = True, .Location = New Point(15, 53)}
        Me.乙方_cb = New ComboBox() With {.Name = "乙方_cb", .Location = New Point(110, 50), .Size = New Size(80, 23)}
        Me.甲方_lb = New Label() With {.Text = "甲方", .AutoSize = True, .Location = New Point(200, 53)}
        Me.甲方_tb = New TextBox() With {.Name = "甲方_tb", .Location = New Point(240, 50), .Size = New Size(80, 23)}
        Me.日期_lb = New Label() With {.Text = "日期", .AutoSize = True, .Location = New Point(330, 53)}
        Me.日期_tb = New TextBox() With {.Name = "日期_tb", .Location = New Point(370, 50), .Size = New Size(80, 23)}
        Me.序號_lb = New Label() With {.Text = "序號", .AutoSize = True, .Location = New Point(460, 53)}
        Me.序號_tb = New TextBox() With {.Name = "序號_tb", .Location = New Point(500, 50), .Size = New Size(50, 23)}
        Me.新合約編號_lb = New Label() With {.Text = "新合約編號", .AutoSize = True, .Location = New Point(15, 88)}
        Me.新合約編號_tb = New TextBox() With {.Name = "新合約編號_tb", .ReadOnly = True, .Location = New Point(110, 85), .Size = New Size(260, 23)}
        Me.確定_bt = New Button() With {.Name = "確定_bt", .Location = New Point(380, 83), .Size = New Size(85, 34)}
        Me.確定_bt.Text = "修改存檔"
        Me.取消_bt = New Button() With {.Name = "取消_bt", .Location = New Point(470, 83), .Size = New Size(80, 34)}
        Me.取消_bt.Text = "取消"
        Me.SuspendLayout()
        Me.Controls.AddRange(New Control() {Me.舊合約編號_lb, Me.舊合約編號_tb, Me.乙方_lb, Me.乙方_cb, Me.甲方_lb, Me.甲方_tb,
            Me.日期_lb, Me.日期_tb, Me.序號_lb, Me.序號_tb, Me.新合約編號_lb, Me.新合約編號_tb, Me.確定_bt, Me.取消_bt})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 125)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "合約編號修改器"
        Me.Text = "合約編號修改器"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
