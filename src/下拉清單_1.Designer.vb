<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 下拉清單_1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 清單_lb As ListBox
    Friend WithEvents 確定_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.清單_lb = New System.Windows.Forms.ListBox()
        Me.確定_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.清單_lb.Name = "清單_lb"
        Me.清單_lb.Location = New System.Drawing.Point(12, 12)
        Me.清單_lb.Size = New System.Drawing.Size(300, 420)
        Me.確定_bt.Name = "確定_bt"
        Me.確定_bt.Text = "確定"
        Me.確定_bt.Location = New System.Drawing.Point(12, 440)
        Me.確定_bt.Size = New System.Drawing.Size(300, 32)
        Me.Controls.AddRange({Me.清單_lb, Me.確定_bt})
        Me.AcceptButton = Me.確定_bt
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 484)
        Me.Name = "下拉清單_1"
        Me.Text = "合約編號清單"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
