<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 品牌清單
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 32)
        Me.Name = "品牌清單"
        Me.Text = "品牌清單"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
