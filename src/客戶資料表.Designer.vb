<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 客戶資料表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents 客戶_dgv As DataGridView
    Friend WithEvents 簡稱_tb As TextBox
    Friend WithEvents 客戶名稱_tb As TextBox
    Friend WithEvents 負責人_tb As TextBox
    Friend WithEvents 地址_tb As TextBox
    Friend WithEvents 新增_bt As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.客戶_dgv = New System.Windows.Forms.DataGridView()
        Me.簡稱_tb = New System.Windows.Forms.TextBox()
        Me.客戶名稱_tb = New System.Windows.Forms.TextBox()
        Me.負責人_tb = New System.Windows.Forms.TextBox()
        Me.地址_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Dim 標題 = {"簡稱", "客戶名稱", "負責人", "地址"}
        Dim 框 = {Me.簡稱_tb, Me.客戶名稱_tb, Me.負責人_tb, Me.地址_tb}
        Dim 寬 = {120, 260, 140, 420}
        Dim X = 12
        For i = 0 To 3
            Me.Controls.Add(New Label With {.Text = 標題(i), .AutoSize = True, .Location = New System.Drawing.Point(X, 12)})
            框(i).Name = 標題(i) & "_tb"
            框(i).Location = New System.Drawing.Point(X, 32)
            框(i).Size = New System.Drawing.Size(寬(i), 23)
            Me.Controls.Add(框(i))
            X += 寬(i) + 10
        Next
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Text = "新增"
        Me.新增_bt.Location = New System.Drawing.Point(X, 30)
        Me.新增_bt.Size = New System.Drawing.Size(90, 27)
        Me.Controls.Add(Me.新增_bt)
        Me.客戶_dgv.Name = "客戶_dgv"
        Me.客戶_dgv.Location = New System.Drawing.Point(12, 70)
        Me.客戶_dgv.Size = New System.Drawing.Size(1100, 560)
        Me.客戶_dgv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.客戶_dgv.AllowUserToAddRows = False
        Me.客戶_dgv.ReadOnly = True
        Me.客戶_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.Controls.Add(Me.客戶_dgv)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 642)
        Me.Name = "客戶資料表"
        Me.Text = "客戶資料表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
