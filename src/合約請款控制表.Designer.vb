<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 合約請款控制表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Label
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents 請款控制_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label() With {.Text = "關鍵字", .AutoSize = True, .Location = New Point(10, 12)}
        Me.關鍵字搜尋_tb = New TextBox() With {.Name = "關鍵字搜尋_tb", .Location = New Point(65, 8), .Size = New Size(200, 23)}
        Me.查詢_bt = New Button() With {.Name = "查詢_bt", .Location = New Point(270, 3), .Size = New Size(70, 34)}
        Me.查詢_bt.Text = "查詢"
        Me.請款控制_dgv = New DataGridView() With {.Name = "請款控制_dgv", .Location = New Point(5, 40), .Size = New Size(1340, 636), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White, .RowHeadersWidth = 5, .AllowUserToAddRows = False, .ReadOnly = True}
        Me.SuspendLayout()
        Me.Controls.AddRange(New Control() {Me.Label1, Me.關鍵字搜尋_tb, Me.查詢_bt, Me.請款控制_dgv})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Font = New Font("微軟正黑體", 9.0!)
        Me.Name = "合約請款控制表"
        Me.Text = "合約請款控制表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
