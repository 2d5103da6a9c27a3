<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 休假申請
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 員工編號_tb As TextBox
    Friend WithEvents 特假日期_tb As TextBox
    Friend WithEvents 請假類別_cb As ComboBox
    Friend WithEvents 事由_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.員工編號_tb = New System.Windows.Forms.TextBox()
        Me.特假日期_tb = New System.Windows.Forms.TextBox()
        Me.請假類別_cb = New System.Windows.Forms.ComboBox()
        Me.事由_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.員工編號_tb.Name = "員工編號_tb"
        Me.員工編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.員工編號_tb.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.員工編號_tb)
        Me.特假日期_tb.Name = "特假日期_tb"
        Me.特假日期_tb.Size = New System.Drawing.Size(120, 23)
        Me.特假日期_tb.Location = New System.Drawing.Point(140, 12)
        Me.Controls.Add(Me.特假日期_tb)
        Me.請假類別_cb.Name = "請假類別_cb"
        Me.請假類別_cb.Size = New System.Drawing.Size(140, 23)
        Me.請假類別_cb.Location = New System.Drawing.Point(268, 12)
        Me.Controls.Add(Me.請假類別_cb)
        Me.事由_tb.Name = "事由_tb"
        Me.事由_tb.Size = New System.Drawing.Size(120, 23)
        Me.事由_tb.Location = New System.Drawing.Point(416, 12)
        Me.Controls.Add(Me.事由_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 55)
        Me.Name = "休假申請"
        Me.Text = "休假申請"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
