<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 倉儲分區控制表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents CXL_ch As CheckBox
    Friend WithEvents 倉名_tb As TextBox
    Friend WithEvents 倉級_tb As TextBox
    Friend WithEvents 倉名編號_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CXL_ch = New System.Windows.Forms.CheckBox()
        Me.倉名_tb = New System.Windows.Forms.TextBox()
        Me.倉級_tb = New System.Windows.Forms.TextBox()
        Me.倉名編號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.CXL_ch.Name = "CXL_ch"
        Me.CXL_ch.Text = "CXL"
        Me.CXL_ch.AutoSize = True
        Me.CXL_ch.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.CXL_ch)
        Me.倉名_tb.Name = "倉名_tb"
        Me.倉名_tb.Size = New System.Drawing.Size(120, 23)
        Me.倉名_tb.Location = New System.Drawing.Point(86, 12)
        Me.Controls.Add(Me.倉名_tb)
        Me.倉級_tb.Name = "倉級_tb"
        Me.倉級_tb.Size = New System.Drawing.Size(120, 23)
        Me.倉級_tb.Location = New System.Drawing.Point(214, 12)
        Me.Controls.Add(Me.倉級_tb)
        Me.倉名編號_tb.Name = "倉名編號_tb"
        Me.倉名編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.倉名編號_tb.Location = New System.Drawing.Point(342, 12)
        Me.Controls.Add(Me.倉名編號_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "倉儲分區控制表"
        Me.Text = "倉儲分區控制表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
