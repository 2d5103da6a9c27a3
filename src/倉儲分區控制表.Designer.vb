<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 倉儲分區控制表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents CXL_ch As CheckBox
    Friend WithEvents 倉名_tb As TextBox
    Friend WithEvents 倉級_tb As TextBox
    Friend WithEvents 倉名編號_tb As TextBox
    Friend WithEvents 倉級_lb As Label
    Friend WithEvents 倉名編號_lb As Label
    Friend WithEvents 倉名_lb As Label
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 清單_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CXL_ch = New System.Windows.Forms.CheckBox()
        Me.倉名_tb = New System.Windows.Forms.TextBox()
        Me.倉級_tb = New System.Windows.Forms.TextBox()
        Me.倉名編號_tb = New System.Windows.Forms.TextBox()
        Me.倉級_lb = New System.Windows.Forms.Label()
        Me.倉名編號_lb = New System.Windows.Forms.Label()
        Me.倉名_lb = New System.Windows.Forms.Label()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        Dim x = 12
        Me.倉級_lb.Text = "倉級" : Me.倉名編號_lb.Text = "倉名編號" : Me.倉名_lb.Text = "倉名"
        Me.新增_bt.Text = "新增" : Me.修改_bt.Text = "修改" : Me.刪除_bt.Text = "刪除"
        For Each 組 In {New Control() {Me.倉級_lb, Me.倉級_tb}, New Control() {Me.倉名編號_lb, Me.倉名編號_tb}, New Control() {Me.倉名_lb, Me.倉名_tb}}
            組(0).Location = New System.Drawing.Point(x, 15)
            組(0).Size = New System.Drawing.Size(70, 23)
            組(1).Location = New System.Drawing.Point(x + 72, 12)
            組(1).Size = New System.Drawing.Size(140, 23)
            Me.Controls.AddRange(組)
            x += 230
        Next
        Me.CXL_ch.Text = "CXL"
        Me.CXL_ch.Location = New System.Drawing.Point(x, 12)
        Me.CXL_ch.Size = New System.Drawing.Size(60, 24)
        Me.Controls.Add(Me.CXL_ch)
        x += 70
        For Each 鈕 In {Me.新增_bt, Me.修改_bt, Me.刪除_bt}
            鈕.Location = New System.Drawing.Point(x, 10)
            鈕.Size = New System.Drawing.Size(80, 28)
            Me.Controls.Add(鈕)
            x += 86
        Next
        Me.清單_dgv.Location = New System.Drawing.Point(12, 48)
        Me.清單_dgv.Size = New System.Drawing.Size(1000, 600)
        Me.清單_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.ReadOnly = True
        Me.Controls.Add(Me.清單_dgv)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 660)
        Me.Name = "倉儲分區控制表"
        Me.Text = "倉儲分區控制表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
