<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 機構科目清單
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
        Me.Name = "機構科目清單"
        Me.Text = "機構科目清單"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
