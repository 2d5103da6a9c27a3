<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 列印清單
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 列印_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Text = "列印"
        Me.列印_bt.Dock = System.Windows.Forms.DockStyle.Top
        Me.列印_bt.Height = 32
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.ReadOnly = True
        Me.Controls.Add(Me.清單_dgv)
        Me.Controls.Add(Me.列印_bt)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Name = "列印清單"
        Me.Text = "列印清單"
        Me.ResumeLayout(False)
    End Sub
End Class
