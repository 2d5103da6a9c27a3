<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 系統使用者權限設定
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
        Me.編號_tb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.使用者_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        CType(Me.使用者_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "編號"
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        '編號_tb
        '
        Me.編號_tb.ReadOnly = True
        Me.編號_tb.Location = New System.Drawing.Point(50, 12)
        Me.編號_tb.Name = "編號_tb"
        Me.編號_tb.Size = New System.Drawing.Size(60, 24)
        Me.編號_tb.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "姓名"
        Me.Label2.Location = New System.Drawing.Point(122, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        '姓名_tb
        '
        Me.姓名_tb.ReadOnly = True
        Me.姓名_tb.Location = New System.Drawing.Point(160, 12)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(120, 24)
        Me.姓名_tb.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "考勤密碼"
        Me.Label3.Location = New System.Drawing.Point(292, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        '密碼_tb
        '
        Me.密碼_tb.ReadOnly = True
        Me.密碼_tb.Location = New System.Drawing.Point(358, 12)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.Size = New System.Drawing.Size(100, 24)
        Me.密碼_tb.TabIndex = 5
        '
        '存檔_bt
        '
        Me.存檔_bt.UseVisualStyleBackColor = True
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.Location = New System.Drawing.Point(470, 8)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(100, 32)
        Me.存檔_bt.TabIndex = 6
        '
        '使用者_dgv
        '
        Me.使用者_dgv.AllowUserToAddRows = False
        Me.使用者_dgv.ReadOnly = True
        Me.使用者_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.使用者_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.使用者_dgv.RowHeadersWidth = 20
        Me.使用者_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.使用者_dgv.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.使用者_dgv.Location = New System.Drawing.Point(12, 45)
        Me.使用者_dgv.Name = "使用者_dgv"
        Me.使用者_dgv.Size = New System.Drawing.Size(700, 790)
        Me.使用者_dgv.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox11)
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox13)
        Me.GroupBox1.Controls.Add(Me.CheckBox14)
        Me.GroupBox1.Controls.Add(Me.CheckBox15)
        Me.GroupBox1.Controls.Add(Me.CheckBox16)
        Me.GroupBox1.Controls.Add(Me.CheckBox17)
        Me.GroupBox1.Controls.Add(Me.CheckBox18)
        Me.GroupBox1.Controls.Add(Me.CheckBox19)
        Me.GroupBox1.Controls.Add(Me.CheckBox20)
        Me.GroupBox1.Controls.Add(Me.CheckBox21)
        Me.GroupBox1.Controls.Add(Me.CheckBox22)
        Me.GroupBox1.Controls.Add(Me.CheckBox23)
        Me.GroupBox1.Controls.Add(Me.CheckBox24)
        Me.GroupBox1.Controls.Add(Me.CheckBox25)
        Me.GroupBox1.Controls.Add(Me.CheckBox26)
        Me.GroupBox1.Controls.Add(Me.CheckBox27)
        Me.GroupBox1.Text = "使用者權限 CC01 ~ CC27"
        Me.GroupBox1.Location = New System.Drawing.Point(730, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 330)
        Me.GroupBox1.TabIndex = 8
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "CC01"
        Me.CheckBox1.Location = New System.Drawing.Point(15, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 9
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "CC02"
        Me.CheckBox2.Location = New System.Drawing.Point(15, 57)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 10
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "CC03"
        Me.CheckBox3.Location = New System.Drawing.Point(15, 89)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 11
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "CC04"
        Me.CheckBox4.Location = New System.Drawing.Point(15, 121)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 12
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "CC05"
        Me.CheckBox5.Location = New System.Drawing.Point(15, 153)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.TabIndex = 13
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Text = "CC06"
        Me.CheckBox6.Location = New System.Drawing.Point(15, 185)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.TabIndex = 14
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Text = "CC07"
        Me.CheckBox7.Location = New System.Drawing.Point(15, 217)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.TabIndex = 15
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Text = "CC08"
        Me.CheckBox8.Location = New System.Drawing.Point(15, 249)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.TabIndex = 16
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Text = "CC09"
        Me.CheckBox9.Location = New System.Drawing.Point(15, 281)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.TabIndex = 17
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Text = "CC10"
        Me.CheckBox10.Location = New System.Drawing.Point(150, 25)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.TabIndex = 18
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Text = "CC11"
        Me.CheckBox11.Location = New System.Drawing.Point(150, 57)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.TabIndex = 19
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Text = "CC12"
        Me.CheckBox12.Location = New System.Drawing.Point(150, 89)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.TabIndex = 20
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Text = "CC13"
        Me.CheckBox13.Location = New System.Drawing.Point(150, 121)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.TabIndex = 21
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Text = "CC14"
        Me.CheckBox14.Location = New System.Drawing.Point(150, 153)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.TabIndex = 22
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Text = "CC15"
        Me.CheckBox15.Location = New System.Drawing.Point(150, 185)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.TabIndex = 23
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Text = "CC16"
        Me.CheckBox16.Location = New System.Drawing.Point(150, 217)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.TabIndex = 24
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Text = "CC17"
        Me.CheckBox17.Location = New System.Drawing.Point(150, 249)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.TabIndex = 25
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Text = "CC18"
        Me.CheckBox18.Location = New System.Drawing.Point(150, 281)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.TabIndex = 26
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Text = "CC19"
        Me.CheckBox19.Location = New System.Drawing.Point(285, 25)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.TabIndex = 27
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Text = "CC20"
        Me.CheckBox20.Location = New System.Drawing.Point(285, 57)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.TabIndex = 28
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Text = "CC21"
        Me.CheckBox21.Location = New System.Drawing.Point(285, 89)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.TabIndex = 29
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Text = "CC22"
        Me.CheckBox22.Location = New System.Drawing.Point(285, 121)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.TabIndex = 30
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Text = "CC23"
        Me.CheckBox23.Location = New System.Drawing.Point(285, 153)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.TabIndex = 31
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Text = "CC24"
        Me.CheckBox24.Location = New System.Drawing.Point(285, 185)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.TabIndex = 32
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Text = "CC25"
        Me.CheckBox25.Location = New System.Drawing.Point(285, 217)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.TabIndex = 33
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Text = "CC26"
        Me.CheckBox26.Location = New System.Drawing.Point(285, 249)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.TabIndex = 34
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Text = "CC27"
        Me.CheckBox27.Location = New System.Drawing.Point(285, 281)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.TabIndex = 35
        '
        '系統使用者權限設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1560, 850)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.編號_tb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.使用者_dgv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "系統使用者權限設定"
        Me.Text = "系統使用者權限設定"
        CType(Me.使用者_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents 編號_tb As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents 密碼_tb As TextBox
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 使用者_dgv As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
End Class
