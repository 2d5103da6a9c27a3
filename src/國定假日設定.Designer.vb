<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 國定假日設定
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.人員_dgv = New System.Windows.Forms.DataGridView()
        Me.請假日期_lb = New System.Windows.Forms.Label()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.請假類別_lb = New System.Windows.Forms.Label()
        Me.請假類別_cb = New System.Windows.Forms.ComboBox()
        Me.TextBox5_lb = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.設定_bt = New System.Windows.Forms.Button()
        Me.明細_DGV = New System.Windows.Forms.DataGridView()
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "年份"
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(50, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 24)
        Me.ComboBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "月份"
        Me.Label2.Location = New System.Drawing.Point(140, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.ComboBox2.Location = New System.Drawing.Point(178, 12)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 24)
        Me.ComboBox2.TabIndex = 3
        '
        '人員_dgv
        '
        Me.人員_dgv.AllowUserToAddRows = False
        Me.人員_dgv.ReadOnly = True
        Me.人員_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.人員_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.人員_dgv.RowHeadersWidth = 20
        Me.人員_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.人員_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.人員_dgv.Location = New System.Drawing.Point(12, 45)
        Me.人員_dgv.Name = "人員_dgv"
        Me.人員_dgv.Size = New System.Drawing.Size(300, 790)
        Me.人員_dgv.TabIndex = 4
        '
        '請假日期_lb
        '
        Me.請假日期_lb.AutoSize = True
        Me.請假日期_lb.Text = "日期"
        Me.請假日期_lb.Location = New System.Drawing.Point(330, 15)
        Me.請假日期_lb.Name = "請假日期_lb"
        Me.請假日期_lb.TabIndex = 5
        '
        '請假日期_tb
        '
        Me.請假日期_tb.Location = New System.Drawing.Point(366, 12)
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(100, 24)
        Me.請假日期_tb.TabIndex = 6
        '
        '請假類別_lb
        '
        Me.請假類別_lb.AutoSize = True
        Me.請假類別_lb.Text = "類別"
        Me.請假類別_lb.Location = New System.Drawing.Point(478, 15)
        Me.請假類別_lb.Name = "請假類別_lb"
        Me.請假類別_lb.TabIndex = 7
        '
        '請假類別_cb
        '
        Me.請假類別_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.請假類別_cb.Items.AddRange(New Object() {"國定假日"})
        Me.請假類別_cb.Location = New System.Drawing.Point(514, 12)
        Me.請假類別_cb.Name = "請假類別_cb"
        Me.請假類別_cb.Size = New System.Drawing.Size(120, 24)
        Me.請假類別_cb.TabIndex = 8
        '
        'TextBox5_lb
        '
        Me.TextBox5_lb.AutoSize = True
        Me.TextBox5_lb.Text = "假日名稱"
        Me.TextBox5_lb.Location = New System.Drawing.Point(646, 15)
        Me.TextBox5_lb.Name = "TextBox5_lb"
        Me.TextBox5_lb.TabIndex = 9
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(710, 12)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(300, 24)
        Me.TextBox5.TabIndex = 10
        '
        '設定_bt
        '
        Me.設定_bt.UseVisualStyleBackColor = True
        Me.設定_bt.Text = "全員設定"
        Me.設定_bt.Location = New System.Drawing.Point(1022, 8)
        Me.設定_bt.Name = "設定_bt"
        Me.設定_bt.Size = New System.Drawing.Size(100, 32)
        Me.設定_bt.TabIndex = 11
        '
        '明細_DGV
        '
        Me.明細_DGV.AllowUserToAddRows = False
        Me.明細_DGV.ReadOnly = True
        Me.明細_DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_DGV.RowHeadersWidth = 20
        Me.明細_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.明細_DGV.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.明細_DGV.Location = New System.Drawing.Point(330, 45)
        Me.明細_DGV.Name = "明細_DGV"
        Me.明細_DGV.Size = New System.Drawing.Size(1220, 790)
        Me.明細_DGV.TabIndex = 12
        '
        '國定假日設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1560, 850)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.人員_dgv)
        Me.Controls.Add(Me.請假日期_lb)
        Me.Controls.Add(Me.請假日期_tb)
        Me.Controls.Add(Me.請假類別_lb)
        Me.Controls.Add(Me.請假類別_cb)
        Me.Controls.Add(Me.TextBox5_lb)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.設定_bt)
        Me.Controls.Add(Me.明細_DGV)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "國定假日設定"
        Me.Text = "國定假日設定"
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents 人員_dgv As DataGridView
    Friend WithEvents 請假日期_lb As Label
    Friend WithEvents 請假日期_tb As TextBox
    Friend WithEvents 請假類別_lb As Label
    Friend WithEvents 請假類別_cb As ComboBox
    Friend WithEvents TextBox5_lb As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents 設定_bt As Button
    Friend WithEvents 明細_DGV As DataGridView
End Class
