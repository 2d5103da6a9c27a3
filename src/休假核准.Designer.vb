<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 休假核准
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
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.員工編號_lb = New System.Windows.Forms.Label()
        Me.員工編號_tb = New System.Windows.Forms.TextBox()
        Me.請假日期_lb = New System.Windows.Forms.Label()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.請假類別_lb = New System.Windows.Forms.Label()
        Me.請假類別_tb = New System.Windows.Forms.TextBox()
        Me.事由_lb = New System.Windows.Forms.Label()
        Me.事由_tb = New System.Windows.Forms.TextBox()
        Me.核准_bt = New System.Windows.Forms.Button()
        Me.未准_bt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.清單_DGV = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.已核准_DGV = New System.Windows.Forms.DataGridView()
        CType(Me.清單_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.已核准_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '姓名_lb
        '
        Me.姓名_lb.AutoSize = True
        Me.姓名_lb.Text = "姓名"
        Me.姓名_lb.Location = New System.Drawing.Point(12, 15)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.TabIndex = 0
        '
        '姓名_tb
        '
        Me.姓名_tb.ReadOnly = True
        Me.姓名_tb.Location = New System.Drawing.Point(48, 12)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(100, 24)
        Me.姓名_tb.TabIndex = 1
        '
        '員工編號_lb
        '
        Me.員工編號_lb.AutoSize = True
        Me.員工編號_lb.Text = "編號"
        Me.員工編號_lb.Location = New System.Drawing.Point(160, 15)
        Me.員工編號_lb.Name = "員工編號_lb"
        Me.員工編號_lb.TabIndex = 2
        '
        '員工編號_tb
        '
        Me.員工編號_tb.ReadOnly = True
        Me.員工編號_tb.Location = New System.Drawing.Point(196, 12)
        Me.員工編號_tb.Name = "員工編號_tb"
        Me.員工編號_tb.Size = New System.Drawing.Size(60, 24)
        Me.員工編號_tb.TabIndex = 3
        '
        '請假日期_lb
        '
        Me.請假日期_lb.AutoSize = True
        Me.請假日期_lb.Text = "請假日期"
        Me.請假日期_lb.Location = New System.Drawing.Point(268, 15)
        Me.請假日期_lb.Name = "請假日期_lb"
        Me.請假日期_lb.TabIndex = 4
        '
        '請假日期_tb
        '
        Me.請假日期_tb.ReadOnly = True
        Me.請假日期_tb.Location = New System.Drawing.Point(332, 12)
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(100, 24)
        Me.請假日期_tb.TabIndex = 5
        '
        '請假類別_lb
        '
        Me.請假類別_lb.AutoSize = True
        Me.請假類別_lb.Text = "類別"
        Me.請假類別_lb.Location = New System.Drawing.Point(444, 15)
        Me.請假類別_lb.Name = "請假類別_lb"
        Me.請假類別_lb.TabIndex = 6
        '
        '請假類別_tb
        '
        Me.請假類別_tb.ReadOnly = True
        Me.請假類別_tb.Location = New System.Drawing.Point(480, 12)
        Me.請假類別_tb.Name = "請假類別_tb"
        Me.請假類別_tb.Size = New System.Drawing.Size(100, 24)
        Me.請假類別_tb.TabIndex = 7
        '
        '事由_lb
        '
        Me.事由_lb.AutoSize = True
        Me.事由_lb.Text = "事由"
        Me.事由_lb.Location = New System.Drawing.Point(592, 15)
        Me.事由_lb.Name = "事由_lb"
        Me.事由_lb.TabIndex = 8
        '
        '事由_tb
        '
        Me.事由_tb.ReadOnly = True
        Me.事由_tb.Location = New System.Drawing.Point(628, 12)
        Me.事由_tb.Name = "事由_tb"
        Me.事由_tb.Size = New System.Drawing.Size(240, 24)
        Me.事由_tb.TabIndex = 9
        '
        '核准_bt
        '
        Me.核准_bt.UseVisualStyleBackColor = True
        Me.核准_bt.Text = "核准"
        Me.核准_bt.Location = New System.Drawing.Point(880, 8)
        Me.核准_bt.Name = "核准_bt"
        Me.核准_bt.Size = New System.Drawing.Size(100, 32)
        Me.核准_bt.TabIndex = 10
        '
        '未准_bt
        '
        Me.未准_bt.UseVisualStyleBackColor = True
        Me.未准_bt.Text = "未准"
        Me.未准_bt.Location = New System.Drawing.Point(988, 8)
        Me.未准_bt.Name = "未准_bt"
        Me.未准_bt.Size = New System.Drawing.Size(100, 32)
        Me.未准_bt.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "申請中"
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 12
        '
        '清單_DGV
        '
        Me.清單_DGV.AllowUserToAddRows = False
        Me.清單_DGV.ReadOnly = True
        Me.清單_DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.清單_DGV.RowHeadersWidth = 20
        Me.清單_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.清單_DGV.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.清單_DGV.Location = New System.Drawing.Point(12, 70)
        Me.清單_DGV.Name = "清單_DGV"
        Me.清單_DGV.Size = New System.Drawing.Size(1536, 400)
        Me.清單_DGV.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "已核准"
        Me.Label2.Location = New System.Drawing.Point(12, 480)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 14
        '
        '已核准_DGV
        '
        Me.已核准_DGV.AllowUserToAddRows = False
        Me.已核准_DGV.ReadOnly = True
        Me.已核准_DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已核准_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.已核准_DGV.RowHeadersWidth = 20
        Me.已核准_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.已核准_DGV.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.已核准_DGV.Location = New System.Drawing.Point(12, 500)
        Me.已核准_DGV.Name = "已核准_DGV"
        Me.已核准_DGV.Size = New System.Drawing.Size(1536, 340)
        Me.已核准_DGV.TabIndex = 15
        '
        '休假核准
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1560, 850)
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.員工編號_lb)
        Me.Controls.Add(Me.員工編號_tb)
        Me.Controls.Add(Me.請假日期_lb)
        Me.Controls.Add(Me.請假日期_tb)
        Me.Controls.Add(Me.請假類別_lb)
        Me.Controls.Add(Me.請假類別_tb)
        Me.Controls.Add(Me.事由_lb)
        Me.Controls.Add(Me.事由_tb)
        Me.Controls.Add(Me.核准_bt)
        Me.Controls.Add(Me.未准_bt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.清單_DGV)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.已核准_DGV)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "休假核准"
        Me.Text = "休假核准"
        CType(Me.清單_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.已核准_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 姓名_lb As Label
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 員工編號_lb As Label
    Friend WithEvents 員工編號_tb As TextBox
    Friend WithEvents 請假日期_lb As Label
    Friend WithEvents 請假日期_tb As TextBox
    Friend WithEvents 請假類別_lb As Label
    Friend WithEvents 請假類別_tb As TextBox
    Friend WithEvents 事由_lb As Label
    Friend WithEvents 事由_tb As TextBox
    Friend WithEvents 核准_bt As Button
    Friend WithEvents 未准_bt As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents 清單_DGV As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents 已核准_DGV As DataGridView
End Class
