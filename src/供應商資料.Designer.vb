<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 供應商資料
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 供應商_tb As TextBox
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 清單_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.供應商_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        清單版面(Me, 清單_dgv, New Control() {Me.供應商_tb, Me.新增_bt, Me.刪除_bt}, "供應商")
        Me.Name = "供應商資料"
        Me.Text = "供應商資料"
        Me.ResumeLayout(False)
    End Sub
End Class
