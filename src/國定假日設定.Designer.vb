<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 國定假日設定
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 請假日期_tb As TextBox
    Friend WithEvents 請假類別_cb As ComboBox
    Friend WithEvents TextBox5 As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.請假類別_cb = New System.Windows.Forms.ComboBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(120, 23)
        Me.請假日期_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.請假日期_tb)
        Me.請假類別_cb.Name = "請假類別_cb"
        Me.請假類別_cb.Size = New System.Drawing.Size(140, 23)
        Me.請假類別_cb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.請假類別_cb)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(120, 23)
        Me.TextBox5.Location = New System.Drawing.Point(288, 12)
        Me.Controls.Add(Me.TextBox5)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "國定假日設定"
        Me.Text = "國定假日設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
