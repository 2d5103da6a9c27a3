<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 系統通用變數管理
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.圖片資料庫名稱_lb = New System.Windows.Forms.Label()
        Me.圖片資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用_ch = New System.Windows.Forms.CheckBox()
        Me.圖片存檔_bt = New System.Windows.Forms.Button()
        Me.圖片_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.文件資料庫名稱_lb = New System.Windows.Forms.Label()
        Me.文件資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用1_ch = New System.Windows.Forms.CheckBox()
        Me.文件存檔_bt = New System.Windows.Forms.Button()
        Me.文件_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.圖片_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.文件_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.圖片資料庫名稱_lb)
        Me.GroupBox1.Controls.Add(Me.圖片資料庫名稱_tb)
        Me.GroupBox1.Controls.Add(Me.是否可用_ch)
        Me.GroupBox1.Controls.Add(Me.圖片存檔_bt)
        Me.GroupBox1.Controls.Add(Me.圖片_dgv)
        Me.GroupBox1.Text = "工程圖片資料庫"
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 600)
        Me.GroupBox1.TabIndex = 0
        '
        '圖片資料庫名稱_lb
        '
        Me.圖片資料庫名稱_lb.AutoSize = True
        Me.圖片資料庫名稱_lb.Text = "資料庫名稱"
        Me.圖片資料庫名稱_lb.Location = New System.Drawing.Point(10, 28)
        Me.圖片資料庫名稱_lb.Name = "圖片資料庫名稱_lb"
        Me.圖片資料庫名稱_lb.TabIndex = 1
        '
        '圖片資料庫名稱_tb
        '
        Me.圖片資料庫名稱_tb.Location = New System.Drawing.Point(90, 25)
        Me.圖片資料庫名稱_tb.Name = "圖片資料庫名稱_tb"
        Me.圖片資料庫名稱_tb.Size = New System.Drawing.Size(180, 24)
        Me.圖片資料庫名稱_tb.TabIndex = 2
        '
        '是否可用_ch
        '
        Me.是否可用_ch.AutoSize = True
        Me.是否可用_ch.Text = "是否可用"
        Me.是否可用_ch.Location = New System.Drawing.Point(285, 27)
        Me.是否可用_ch.Name = "是否可用_ch"
        Me.是否可用_ch.TabIndex = 3
        '
        '圖片存檔_bt
        '
        Me.圖片存檔_bt.UseVisualStyleBackColor = True
        Me.圖片存檔_bt.Text = "存檔"
        Me.圖片存檔_bt.Location = New System.Drawing.Point(400, 22)
        Me.圖片存檔_bt.Name = "圖片存檔_bt"
        Me.圖片存檔_bt.Size = New System.Drawing.Size(110, 30)
        Me.圖片存檔_bt.TabIndex = 4
        '
        '圖片_dgv
        '
        Me.圖片_dgv.AllowUserToAddRows = False
        Me.圖片_dgv.ReadOnly = True
        Me.圖片_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.圖片_dgv.RowHeadersWidth = 20
        Me.圖片_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.圖片_dgv.Location = New System.Drawing.Point(10, 65)
        Me.圖片_dgv.Name = "圖片_dgv"
        Me.圖片_dgv.Size = New System.Drawing.Size(510, 520)
        Me.圖片_dgv.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.文件資料庫名稱_lb)
        Me.GroupBox2.Controls.Add(Me.文件資料庫名稱_tb)
        Me.GroupBox2.Controls.Add(Me.是否可用1_ch)
        Me.GroupBox2.Controls.Add(Me.文件存檔_bt)
        Me.GroupBox2.Controls.Add(Me.文件_dgv)
        Me.GroupBox2.Text = "工程文件資料庫"
        Me.GroupBox2.Location = New System.Drawing.Point(560, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(530, 600)
        Me.GroupBox2.TabIndex = 6
        '
        '文件資料庫名稱_lb
        '
        Me.文件資料庫名稱_lb.AutoSize = True
        Me.文件資料庫名稱_lb.Text = "資料庫名稱"
        Me.文件資料庫名稱_lb.Location = New System.Drawing.Point(10, 28)
        Me.文件資料庫名稱_lb.Name = "文件資料庫名稱_lb"
        Me.文件資料庫名稱_lb.TabIndex = 7
        '
        '文件資料庫名稱_tb
        '
        Me.文件資料庫名稱_tb.Location = New System.Drawing.Point(90, 25)
        Me.文件資料庫名稱_tb.Name = "文件資料庫名稱_tb"
        Me.文件資料庫名稱_tb.Size = New System.Drawing.Size(180, 24)
        Me.文件資料庫名稱_tb.TabIndex = 8
        '
        '是否可用1_ch
        '
        Me.是否可用1_ch.AutoSize = True
        Me.是否可用1_ch.Text = "是否可用"
        Me.是否可用1_ch.Location = New System.Drawing.Point(285, 27)
        Me.是否可用1_ch.Name = "是否可用1_ch"
        Me.是否可用1_ch.TabIndex = 9
        '
        '文件存檔_bt
        '
        Me.文件存檔_bt.UseVisualStyleBackColor = True
        Me.文件存檔_bt.Text = "存檔"
        Me.文件存檔_bt.Location = New System.Drawing.Point(400, 22)
        Me.文件存檔_bt.Name = "文件存檔_bt"
        Me.文件存檔_bt.Size = New System.Drawing.Size(110, 30)
        Me.文件存檔_bt.TabIndex = 10
        '
        '文件_dgv
        '
        Me.文件_dgv.AllowUserToAddRows = False
        Me.文件_dgv.ReadOnly = True
        Me.文件_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.文件_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.文件_dgv.RowHeadersWidth = 20
        Me.文件_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.文件_dgv.Location = New System.Drawing.Point(10, 65)
        Me.文件_dgv.Name = "文件_dgv"
        Me.文件_dgv.Size = New System.Drawing.Size(510, 520)
        Me.文件_dgv.TabIndex = 11
        '
        '系統通用變數管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1560, 850)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "系統通用變數管理"
        Me.Text = "系統通用變數管理"
        CType(Me.圖片_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.文件_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents 圖片資料庫名稱_lb As Label
    Friend WithEvents 圖片資料庫名稱_tb As TextBox
    Friend WithEvents 是否可用_ch As CheckBox
    Friend WithEvents 圖片存檔_bt As Button
    Friend WithEvents 圖片_dgv As DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents 文件資料庫名稱_lb As Label
    Friend WithEvents 文件資料庫名稱_tb As TextBox
    Friend WithEvents 是否可用1_ch As CheckBox
    Friend WithEvents 文件存檔_bt As Button
    Friend WithEvents 文件_dgv As DataGridView
End Class
