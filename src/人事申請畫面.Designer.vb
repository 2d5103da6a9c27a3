<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 人事申請畫面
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
        Me.員工編號_lb = New System.Windows.Forms.Label()
        Me.員工編號_tb = New System.Windows.Forms.TextBox()
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.特假日期_lb = New System.Windows.Forms.Label()
        Me.特假日期_tb = New System.Windows.Forms.TextBox()
        Me.請假類別_lb = New System.Windows.Forms.Label()
        Me.請假類別_cb = New System.Windows.Forms.ComboBox()
        Me.事由_lb = New System.Windows.Forms.Label()
        Me.事由_tb = New System.Windows.Forms.TextBox()
        Me.申請_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.月清單_DGV = New System.Windows.Forms.DataGridView()
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.月清單_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '員工編號_lb
        '
        Me.員工編號_lb.AutoSize = True
        Me.員工編號_lb.Text = "編號"
        Me.員工編號_lb.Location = New System.Drawing.Point(330, 15)
        Me.員工編號_lb.Name = "員工編號_lb"
        Me.員工編號_lb.TabIndex = 5
        '
        '員工編號_tb
        '
        Me.員工編號_tb.ReadOnly = True
        Me.員工編號_tb.Location = New System.Drawing.Point(366, 12)
        Me.員工編號_tb.Name = "員工編號_tb"
        Me.員工編號_tb.Size = New System.Drawing.Size(60, 24)
        Me.員工編號_tb.TabIndex = 6
        '
        '姓名_lb
        '
        Me.姓名_lb.AutoSize = True
        Me.姓名_lb.Text = "姓名"
        Me.姓名_lb.Location = New System.Drawing.Point(438, 15)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.TabIndex = 7
        '
        '姓名_tb
        '
        Me.姓名_tb.ReadOnly = True
        Me.姓名_tb.Location = New System.Drawing.Point(474, 12)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(100, 24)
        Me.姓名_tb.TabIndex = 8
        '
        '特假日期_lb
        '
        Me.特假日期_lb.AutoSize = True
        Me.特假日期_lb.Text = "日期"
        Me.特假日期_lb.Location = New System.Drawing.Point(586, 15)
        Me.特假日期_lb.Name = "特假日期_lb"
        Me.特假日期_lb.TabIndex = 9
        '
        '特假日期_tb
        '
        Me.特假日期_tb.Location = New System.Drawing.Point(622, 12)
        Me.特假日期_tb.Name = "特假日期_tb"
        Me.特假日期_tb.Size = New System.Drawing.Size(100, 24)
        Me.特假日期_tb.TabIndex = 10
        '
        '請假類別_lb
        '
        Me.請假類別_lb.AutoSize = True
        Me.請假類別_lb.Text = "類別"
        Me.請假類別_lb.Location = New System.Drawing.Point(734, 15)
        Me.請假類別_lb.Name = "請假類別_lb"
        Me.請假類別_lb.TabIndex = 11
        '
        '請假類別_cb
        '
        Me.請假類別_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.請假類別_cb.Location = New System.Drawing.Point(770, 12)
        Me.請假類別_cb.Name = "請假類別_cb"
        Me.請假類別_cb.Size = New System.Drawing.Size(120, 24)
        Me.請假類別_cb.TabIndex = 12
        '
        '事由_lb
        '
        Me.事由_lb.AutoSize = True
        Me.事由_lb.Text = "事由"
        Me.事由_lb.Location = New System.Drawing.Point(902, 15)
        Me.事由_lb.Name = "事由_lb"
        Me.事由_lb.TabIndex = 13
        '
        '事由_tb
        '
        Me.事由_tb.Location = New System.Drawing.Point(938, 12)
        Me.事由_tb.Name = "事由_tb"
        Me.事由_tb.Size = New System.Drawing.Size(240, 24)
        Me.事由_tb.TabIndex = 14
        '
        '申請_bt
        '
        Me.申請_bt.UseVisualStyleBackColor = True
        Me.申請_bt.Text = "申請"
        Me.申請_bt.Location = New System.Drawing.Point(1190, 8)
        Me.申請_bt.Name = "申請_bt"
        Me.申請_bt.Size = New System.Drawing.Size(100, 32)
        Me.申請_bt.TabIndex = 15
        '
        '刪除_bt
        '
        Me.刪除_bt.UseVisualStyleBackColor = True
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.Location = New System.Drawing.Point(1298, 8)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(100, 32)
        Me.刪除_bt.TabIndex = 16
        '
        '月清單_DGV
        '
        Me.月清單_DGV.AllowUserToAddRows = False
        Me.月清單_DGV.ReadOnly = True
        Me.月清單_DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.月清單_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.月清單_DGV.RowHeadersWidth = 20
        Me.月清單_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.月清單_DGV.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.月清單_DGV.Location = New System.Drawing.Point(330, 45)
        Me.月清單_DGV.Name = "月清單_DGV"
        Me.月清單_DGV.Size = New System.Drawing.Size(1220, 790)
        Me.月清單_DGV.TabIndex = 17
        '
        '人事申請畫面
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
        Me.Controls.Add(Me.員工編號_lb)
        Me.Controls.Add(Me.員工編號_tb)
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.特假日期_lb)
        Me.Controls.Add(Me.特假日期_tb)
        Me.Controls.Add(Me.請假類別_lb)
        Me.Controls.Add(Me.請假類別_cb)
        Me.Controls.Add(Me.事由_lb)
        Me.Controls.Add(Me.事由_tb)
        Me.Controls.Add(Me.申請_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.月清單_DGV)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.月清單_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents 人員_dgv As DataGridView
    Friend WithEvents 員工編號_lb As Label
    Friend WithEvents 員工編號_tb As TextBox
    Friend WithEvents 姓名_lb As Label
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 特假日期_lb As Label
    Friend WithEvents 特假日期_tb As TextBox
    Friend WithEvents 請假類別_lb As Label
    Friend WithEvents 請假類別_cb As ComboBox
    Friend WithEvents 事由_lb As Label
    Friend WithEvents 事由_tb As TextBox
    Friend WithEvents 申請_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 月清單_DGV As DataGridView
End Class
