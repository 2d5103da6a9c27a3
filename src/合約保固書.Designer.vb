<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 合約保固書
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Label
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents 合約編號_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 保固地址_tb As TextBox
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 保固_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label() With {.Text = "關鍵字", .AutoSize = True, .Location = New Point(10, 12)}
        Me.關鍵字搜尋_tb = New TextBox() With {.Name = "關鍵字搜尋_tb", .Location = New Point(65, 8), .Size = New Size(200, 23)}
        Me.查詢_bt = New Button() With {.Name = "查詢_bt", .Location = New Point(270, 3), .Size = New Size(70, 34)}
        Me.查詢_bt.Text = "查詢"
        Me.Label2 = New Label() With {.Text = "合約編號", .AutoSize = True, .Location = New Point(355, 12)}
        Me.合約編號_tb = New TextBox() With {.Name = "合約編號_tb", .Location = New Point(419, 8), .Size = New Size(180, 23), .ReadOnly = True}
        Me.Label3 = New Label() With {.Text = "保固地址", .AutoSize = True, .Location = New Point(609, 12)}
        Me.保固地址_tb = New TextBox() With {.Name = "保固地址_tb", .Location = New Point(673, 8), .Size = New Size(200, 23)}
        Me.存檔_bt = New Button() With {.Name = "存檔_bt", .Location = New Point(880, 3), .Size = New Size(110, 34)}
        Me.存檔_bt.Text = "保固地址存檔"
        Me.保固_dgv = New DataGridView() With {.Name = "保固_dgv", .Location = New Point(5, 40), .Size = New Size(990, 555), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White, .RowHeadersWidth = 5, .AllowUserToAddRows = False, .ReadOnly = True}
        Me.SuspendLayout()
        Me.Controls.AddRange(New Control() {Me.Label1, Me.關鍵字搜尋_tb, Me.查詢_bt, Me.Label2, Me.合約編號_tb, Me.Label3, Me.保固地址_tb, Me.存檔_bt, Me.保固_dgv})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Font = New Font("微軟正黑體", 9.0!)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "合約保固書"
        Me.Text = "合約保固書"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
