<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 請購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 依請購單_ch As CheckBox
    Friend WithEvents 請購單號_lb As Label
    Friend WithEvents 請購單號_tb As TextBox
    Friend WithEvents 採購單號_lb As Label
    Friend WithEvents 採購單號_tb As TextBox
    Friend WithEvents 重新整理_bt As Button
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 明細_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.依請購單_ch = New System.Windows.Forms.CheckBox()
        Me.請購單號_lb = New System.Windows.Forms.Label()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_lb = New System.Windows.Forms.Label()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.重新整理_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New 影像表格()
        Me.明細_dgv = New 影像表格()
        Me.SuspendLayout()
        Me.依請購單_ch.Name = "依請購單_ch"
        Me.依請購單_ch.Text = "依請購單 (全部明細)"
        Me.依請購單_ch.Location = New System.Drawing.Point(12, 12)
        Me.依請購單_ch.Size = New System.Drawing.Size(160, 24)
        Me.Controls.Add(Me.依請購單_ch)
        Me.請購單號_lb.Name = "請購單號_lb"
        Me.請購單號_lb.Text = "請購單號"
        Me.請購單號_lb.Location = New System.Drawing.Point(185, 15)
        Me.請購單號_lb.Size = New System.Drawing.Size(70, 20)
        Me.Controls.Add(Me.請購單號_lb)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Location = New System.Drawing.Point(260, 12)
        Me.請購單號_tb.Size = New System.Drawing.Size(200, 23)
        Me.Controls.Add(Me.請購單號_tb)
        Me.採購單號_lb.Name = "採購單號_lb"
        Me.採購單號_lb.Text = "採購單號"
        Me.採購單號_lb.Location = New System.Drawing.Point(475, 15)
        Me.採購單號_lb.Size = New System.Drawing.Size(70, 20)
        Me.Controls.Add(Me.採購單號_lb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Location = New System.Drawing.Point(550, 12)
        Me.採購單號_tb.Size = New System.Drawing.Size(220, 23)
        Me.Controls.Add(Me.採購單號_tb)
        Me.重新整理_bt.Name = "重新整理_bt"
        Me.重新整理_bt.Text = "重新整理"
        Me.重新整理_bt.Location = New System.Drawing.Point(790, 10)
        Me.重新整理_bt.Size = New System.Drawing.Size(110, 28)
        Me.Controls.Add(Me.重新整理_bt)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Location = New System.Drawing.Point(12, 48)
        Me.清單_dgv.Size = New System.Drawing.Size(1560, 300)
        Me.Controls.Add(Me.清單_dgv)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Location = New System.Drawing.Point(12, 356)
        Me.明細_dgv.Size = New System.Drawing.Size(1560, 500)
        Me.Controls.Add(Me.明細_dgv)
        Me.依請購單_ch.Checked = True
        Me.清單_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.AllowUserToAddRows = False
        Me.明細_dgv.ReadOnly = True
        Me.明細_dgv.AllowUserToAddRows = False
        Me.明細_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AutoScroll = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 870)
        Me.Name = "請購單歷史檔案"
        Me.Text = "請購單歷史檔案"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
