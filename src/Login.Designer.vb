<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Login
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents UsernameLabel As Label
    Friend WithEvents PasswordLabel As Label
    Friend WithEvents 語言_lb As Label
    Friend WithEvents UsernameTextBox As TextBox
    Friend WithEvents PasswordTextBox As TextBox
    Friend WithEvents 語言_cb As ComboBox
    Friend WithEvents OK As Button
    Friend WithEvents Cancel As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.UsernameLabel = New Label()
        Me.PasswordLabel = New Label()
        Me.語言_lb = New Label()
        Me.UsernameTextBox = New TextBox()
        Me.PasswordTextBox = New TextBox()
        Me.語言_cb = New ComboBox()
        Me.OK = New Button()
        Me.Cancel = New Button()
        Me.SuspendLayout()
        Me.UsernameLabel.Location = New Point(20, 22)
        Me.UsernameLabel.Size = New Size(80, 23)
        Me.UsernameLabel.Text = "帳號(&U)"
        Me.PasswordLabel.Location = New Point(20, 62)
        Me.PasswordLabel.Size = New Size(80, 23)
        Me.PasswordLabel.Text = "密碼(&P)"
        Me.語言_lb.Location = New Point(20, 102)
        Me.語言_lb.Size = New Size(80, 23)
        Me.語言_lb.Text = "語言"
        Me.UsernameTextBox.Location = New Point(105, 19)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New Size(200, 23)
        Me.PasswordTextBox.Location = New Point(105, 59)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = "*"c
        Me.PasswordTextBox.Size = New Size(200, 23)
        Me.語言_cb.DropDownStyle = ComboBoxStyle.DropDownList
        Me.語言_cb.Location = New Point(105, 99)
        Me.語言_cb.Name = "語言_cb"
        Me.語言_cb.Size = New Size(200, 23)
        Me.OK.Location = New Point(105, 140)
        Me.OK.Name = "OK"
        Me.OK.Size = New Size(95, 28)
        Me.OK.Text = "確定(&O)"
        Me.Cancel.DialogResult = DialogResult.Cancel
        Me.Cancel.Location = New Point(210, 140)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New Size(95, 28)
        Me.Cancel.Text = "取消(&C)"
        Me.AcceptButton = Me.OK
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New Size(330, 190)
        Me.Controls.AddRange(New Control() {Me.UsernameLabel, Me.PasswordLabel, Me.語言_lb, Me.UsernameTextBox, Me.PasswordTextBox, Me.語言_cb, Me.OK, Me.Cancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "登入"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
