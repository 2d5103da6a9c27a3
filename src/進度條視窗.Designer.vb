<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 進度條視窗
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label1 As Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(360, 24)
        Me.ProgressBar1.Maximum = 10000
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = ""
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ShowInTaskbar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 72)
        Me.Name = "進度條視窗"
        Me.Text = "進度條視窗"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
