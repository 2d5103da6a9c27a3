<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 合約驗收單
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Label
    Friend WithEvents 關鍵字搜尋_tb As TextBox
    Friend WithEvents 查詢_bt As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents 合約編號_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 驗收開始_dtp As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents 備註_tb As TextBox
    Friend WithEvents 開始驗收_bt As Button
    Friend WithEvents 驗收單_dgv As DataGridView

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label() With {.Text = "關鍵字", .AutoSize = True, .Location = New Point(10, 12)}
        Me.關鍵字搜尋_tb = New TextBox() With {.Name = "關鍵字搜尋_tb", .Location = New Point(65, 8), .Size = New Size(200, 23)}
        Me.查詢_bt = New Button() With {.Name = "查詢_bt", .Location = New Point(270, 3), .Size = New Size(70, 34)}
        Me.查詢_bt.Text = "查詢"
        Me.Label2 = New Label() With {.Text = "合約編號", .AutoSize = True, .Location = New Point(355, 12)}
        Me.合約編號_tb = New TextBox() With {.Name = "合約編號_tb", .Location = New Point(419, 8), .Size = New Size(180, 23), .ReadOnly = True}
        Me.Label3 = New Label() With {.Text = "驗收開始日期", .AutoSize = True, .Location = New Point(609, 12)}
        Me.驗收開始_dtp = New DateTimePicker() With {.Name = "驗收開始_dtp", .Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy/MM/dd", .Location = New Point(701, 8), .Size = New Size(130, 23)}
        Me.Label4 = New Label() With {.Text = "驗收備註", .AutoSize = True, .Location = New Point(841, 12)}
        Me.備註_tb = New TextBox() With {.Name = "備註_tb", .Location = New Point(905, 8), .Size = New Size(300, 23)}
        Me.開始驗收_bt = New Button() With {.Name = "開始驗收_bt", .Location = New Point(1215, 3), .Size = New Size(90, 34)}
        Me.開始驗收_bt.Text = "開始驗收"
        Me.驗收單_dgv = New DataGridView() With {.Name = "驗收單_dgv", .Location = New Point(5, 40), .Size = New Size(1340, 636), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White, .RowHeadersWidth = 5, .AllowUserToAddRows = False, .ReadOnly = True}
        Me.SuspendLayout()
        Me.Controls.AddRange(New Control() {Me.Label1, Me.關鍵字搜尋_tb, Me.查詢_bt, Me.Label2, Me.合約編號_tb, Me.Label3, Me.驗收開始_dtp, Me.Label4, Me.備註_tb, Me.開始驗收_bt, Me.驗收單_dgv})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Font = New Font("微軟正黑體", 9.0!)
        Me.Name = "合約驗收單"
        Me.Text = "合約驗收單"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
