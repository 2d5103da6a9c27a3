<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 計算機
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 算式_tb As TextBox
    Friend WithEvents 結果_lb As Label
    Friend WithEvents 確定_bt As Button
    Friend WithEvents 取消_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.算式_tb = New System.Windows.Forms.TextBox()
        Me.結果_lb = New System.Windows.Forms.Label()
        Me.確定_bt = New System.Windows.Forms.Button()
        Me.取消_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.算式_tb.Name = "算式_tb"
        Me.算式_tb.Location = New System.Drawing.Point(12, 12)
        Me.算式_tb.Size = New System.Drawing.Size(236, 23)
        Me.結果_lb.Name = "結果_lb"
        Me.結果_lb.Location = New System.Drawing.Point(12, 40)
        Me.結果_lb.Size = New System.Drawing.Size(236, 20)
        Me.結果_lb.TextAlign = ContentAlignment.MiddleRight
        Me.Controls.AddRange({Me.算式_tb, Me.結果_lb})
        '按鍵：數字與運算子寫進算式
        Dim 鍵 = {"7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", ".", "C", "+"}
        For i = 0 To 鍵.Length - 1
            Dim b As New Button With {.Text = 鍵(i), .Name = "鍵" & i & "_bt", .Size = New System.Drawing.Size(53, 36),
                                      .Location = New System.Drawing.Point(12 + (i Mod 4) * 61, 66 + (i \ 4) * 42)}
            AddHandler b.Click, AddressOf 按鍵_Click
            Me.Controls.Add(b)
        Next
        Me.確定_bt.Name = "確定_bt"
        Me.確定_bt.Text = "確定"
        Me.確定_bt.Location = New System.Drawing.Point(12, 238)
        Me.確定_bt.Size = New System.Drawing.Size(114, 32)
        Me.取消_bt.Name = "取消_bt"
        Me.取消_bt.Text = "取消"
        Me.取消_bt.Location = New System.Drawing.Point(134, 238)
        Me.取消_bt.Size = New System.Drawing.Size(114, 32)
        Me.Controls.AddRange({Me.確定_bt, Me.取消_bt})
        Me.AcceptButton = Me.確定_bt
        Me.CancelButton = Me.取消_bt
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 282)
        Me.Name = "計算機"
        Me.Text = "計算機"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
