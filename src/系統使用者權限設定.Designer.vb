<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 系統使用者權限設定
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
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
    Friend WithEvents 編號_tb As TextBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents 姓名_tb As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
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
        Me.編號_tb = New System.Windows.Forms.TextBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Text = "CheckBox24"
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.CheckBox24)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Text = "CheckBox25"
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(184, 12)
        Me.Controls.Add(Me.CheckBox25)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Text = "CheckBox26"
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(356, 12)
        Me.Controls.Add(Me.CheckBox26)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Text = "CheckBox27"
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(528, 12)
        Me.Controls.Add(Me.CheckBox27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 41)
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(170, 41)
        Me.Controls.Add(Me.CheckBox2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(328, 41)
        Me.Controls.Add(Me.CheckBox3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(486, 41)
        Me.Controls.Add(Me.CheckBox4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 70)
        Me.Controls.Add(Me.CheckBox5)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(170, 70)
        Me.Controls.Add(Me.CheckBox6)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(328, 70)
        Me.Controls.Add(Me.CheckBox7)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(486, 70)
        Me.Controls.Add(Me.CheckBox8)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(12, 99)
        Me.Controls.Add(Me.CheckBox9)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(170, 99)
        Me.Controls.Add(Me.CheckBox10)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(342, 99)
        Me.Controls.Add(Me.CheckBox11)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Text = "CheckBox12"
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(514, 99)
        Me.Controls.Add(Me.CheckBox12)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Text = "CheckBox13"
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(12, 128)
        Me.Controls.Add(Me.CheckBox13)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Text = "CheckBox14"
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(184, 128)
        Me.Controls.Add(Me.CheckBox14)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Text = "CheckBox15"
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(356, 128)
        Me.Controls.Add(Me.CheckBox15)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Text = "CheckBox16"
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(528, 128)
        Me.Controls.Add(Me.CheckBox16)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Text = "CheckBox17"
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(12, 157)
        Me.Controls.Add(Me.CheckBox17)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Text = "CheckBox18"
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(184, 157)
        Me.Controls.Add(Me.CheckBox18)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Text = "CheckBox19"
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(356, 157)
        Me.Controls.Add(Me.CheckBox19)
        Me.編號_tb.Name = "編號_tb"
        Me.編號_tb.Size = New System.Drawing.Size(120, 23)
        Me.編號_tb.Location = New System.Drawing.Point(528, 157)
        Me.Controls.Add(Me.編號_tb)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Text = "CheckBox20"
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(12, 186)
        Me.Controls.Add(Me.CheckBox20)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Text = "CheckBox21"
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(184, 186)
        Me.Controls.Add(Me.CheckBox21)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Text = "CheckBox22"
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(356, 186)
        Me.Controls.Add(Me.CheckBox22)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Text = "CheckBox23"
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(528, 186)
        Me.Controls.Add(Me.CheckBox23)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(120, 23)
        Me.姓名_tb.Location = New System.Drawing.Point(12, 215)
        Me.Controls.Add(Me.姓名_tb)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 258)
        Me.Name = "系統使用者權限設定"
        Me.Text = "系統使用者權限設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
