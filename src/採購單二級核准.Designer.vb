<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 採購單二級核准
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 圖片編碼_tb As TextBox
    Friend WithEvents 驗證碼_tb As TextBox
    Friend WithEvents 採購單號_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.採購單號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.圖片編碼_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Size = New System.Drawing.Size(120, 23)
        Me.驗證碼_tb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.驗證碼_tb)
        Me.採購單號_tb.Name = "採購單號_tb"
        Me.採購單號_tb.Size = New System.Drawing.Size(120, 23)
        Me.採購單號_tb.Location = New System.Drawing.Point(268, 12)
        Me.Controls.Add(Me.採購單號_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "採購單二級核准"
        Me.Text = "採購單二級核准"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
