<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 機構科目清單
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 科目_cb As ComboBox
    Friend WithEvents 類型_tb As TextBox
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 清單_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.科目_cb = New System.Windows.Forms.ComboBox()
        Me.類型_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        清單版面(Me, 清單_dgv, New Control() {Me.科目_cb, Me.類型_tb, Me.新增_bt, Me.刪除_bt}, "科目", "類型")
        Me.Name = "機構科目清單"
        Me.Text = "機構科目清單"
        Me.ResumeLayout(False)
    End Sub
End Class
