<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 休假核准
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 請假日期_tb As TextBox
    Friend WithEvents 員工編號_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.員工編號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(120, 23)
        Me.請假日期_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.請假日期_tb)
        Me.員工編號_tb.Name = "員工編號_tb"
        Me.員工編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.員工編號_tb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.員工編號_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "休假核准"
        Me.Text = "休假核准"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
