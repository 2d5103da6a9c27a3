<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 請購單歷史檔案
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 依請購單_ch As CheckBox
    Friend WithEvents 請購單號_tb As TextBox
    Friend WithEvents 採購單號_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.依請購單_ch = New System.Windows.Forms.CheckBox()
        Me.請購單號_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.依請購單_ch.Name = "依請購單_ch"
        Me.依請購單_ch.Text = "依請購單"
        Me.依請購單_ch.AutoSize = True
        Me.依請購單_ch.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.依請購單_ch)
        Me.請購單號_tb.Name = "請購單號_tb"
        Me.請購單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.請購單號_tb.Location = New System.Drawing.Point(100, 12)
        Me.Controls.Add(Me.請購單號_tb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(228, 12)
        Me.Controls.Add(Me.採購單號_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "請購單歷史檔案"
        Me.Text = "請購單歷史檔案"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
