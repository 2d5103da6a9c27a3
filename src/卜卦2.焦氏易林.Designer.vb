Partial Class 卜卦2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(卜卦2))
        Me.TextBox231.TabIndex = 280
        '
        'TextBox232
        '
        Me.TextBox232.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox232.ForeColor = System.Drawing.Color.Black
        Me.TextBox232.Location = New System.Drawing.Point(304, 178)
        Me.TextBox232.Multiline = True
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.Size = New System.Drawing.Size(259, 51)
        Me.TextBox232.TabIndex = 281
        '
        'TextBox233
        '
        Me.TextBox233.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox233.ForeColor = System.Drawing.Color.Black
        Me.TextBox233.Location = New System.Drawing.Point(304, 18)
        Me.TextBox233.Multiline = True
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.Size = New System.Drawing.Size(259, 51)
        Me.TextBox233.TabIndex = 282
        '
        'TextBox234
        '
        Me.TextBox234.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox234.ForeColor = System.Drawing.Color.Black
        Me.TextBox234.Location = New System.Drawing.Point(307, 887)
        Me.TextBox234.Multiline = True
        Me.TextBox234.Name = "TextBox234"
        Me.TextBox234.Size = New System.Drawing.Size(259, 80)
        Me.TextBox234.TabIndex = 283
        '
        'TextBox235
        '
        Me.TextBox235.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox235.ForeColor = System.Drawing.Color.Black
        Me.TextBox235.Location = New System.Drawing.Point(307, 724)
        Me.TextBox235.Multiline = True
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New System.Drawing.Size(259, 80)
        Me.TextBox235.TabIndex = 284
        '
        'TextBox236
        '
        Me.TextBox236.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox236.ForeColor = System.Drawing.Color.Black
        Me.TextBox236.Location = New System.Drawing.Point(307, 561)
        Me.TextBox236.Multiline = True
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.Size = New System.Drawing.Size(259, 80)
        Me.TextBox236.TabIndex = 285
        '
        'TextBox237
        '
        Me.TextBox237.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox237.ForeColor = System.Drawing.Color.Black
        Me.TextBox237.Location = New System.Drawing.Point(307, 398)
        Me.TextBox237.Multiline = True
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.Size = New System.Drawing.Size(259, 80)
        Me.TextBox237.TabIndex = 286
        '
        'TextBox238
        '
        Me.TextBox238.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox238.ForeColor = System.Drawing.Color.Black
        Me.TextBox238.Location = New System.Drawing.Point(304, 235)
        Me.TextBox238.Multiline = True
        Me.TextBox238.Name = "TextBox238"
        Me.TextBox238.Size = New System.Drawing.Size(259, 80)
        Me.TextBox238.TabIndex = 287
        '
        'TextBox239
        '
        Me.TextBox239.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox239.ForeColor = System.Drawing.Color.Black
        Me.TextBox239.Location = New System.Drawing.Point(304, 75)
        Me.TextBox239.Multiline = True
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.Size = New System.Drawing.Size(259, 80)
        Me.TextBox239.TabIndex = 288
        '
        'TextBox240
        '
        Me.TextBox240.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox240.ForeColor = System.Drawing.Color.Black
        Me.TextBox240.Location = New System.Drawing.Point(1369, 695)
        Me.TextBox240.Multiline = True
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.Size = New System.Drawing.Size(522, 132)
        Me.TextBox240.TabIndex = 289
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.Location = New System.Drawing.Point(1324, 698)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 21)
        Me.Label20.TabIndex = 290
        Me.Label20.Text = "焦氏"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label67.Location = New System.Drawing.Point(1324, 718)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(42, 21)
        Me.Label67.TabIndex = 291
        Me.Label67.Text = "易林"
        '
        '卜卦2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1904, 1002)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox240)
        Me.Controls.Add(Me.TextBox239)
        Me.Controls.Add(Me.TextBox238)
        Me.Controls.Add(Me.TextBox237)
        Me.Controls.Add(Me.TextBox236)
        Me.Controls.Add(Me.TextBox235)
        Me.Controls.Add(Me.TextBox234)
        Me.Controls.Add(Me.TextBox233)
        Me.Controls.Add(Me.TextBox232)
        Me.Controls.Add(Me.TextBox231)
        Me.Controls.Add(Me.TextBox230)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox229)
        Me.Controls.Add(Me.TextBox228)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox225)
        Me.Controls.Add(Me.TextBox224)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.TextBox223)
        Me.Controls.Add(Me.TextBox222)
        Me.Controls.Add(Me.TextBox221)
        Me.Controls.Add(Me.TextBox220)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.TextBox171)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.TextBox193)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.TextBox194)
        Me.Controls.Add(Me.TextBox170)
        Me.Controls.Add(Me.TextBox169)
        Me.Controls.Add(Me.TextBox184)
        Me.Controls.Add(Me.TextBox195)
        Me.Controls.Add(Me.TextBox133)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.TextBox126)
        Me.Controls.Add(Me.TextBox185)
        Me.Controls.Add(Me.TextBox120)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.TextBox114)
        Me.Controls.Add(Me.TextBox196)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBox134)
        Me.Controls.Add(Me.TextBox108)
        Me.Controls.Add(Me.TextBox186)
        Me.Controls.Add(Me.TextBox102)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.TextBox66)
        Me.Controls.Add(Me.TextBox65)
        Me.Controls.Add(Me.TextBox127)
        Me.Controls.Add(Me.TextBox64)
        Me.Controls.Add(Me.TextBox219)
        Me.Controls.Add(Me.TextBox63)
        Me.Controls.Add(Me.TextBox197)
        Me.Controls.Add(Me.TextBox62)
        Me.Controls.Add(Me.TextBox121)
        Me.Controls.Add(Me.TextBox61)
        Me.Controls.Add(Me.TextBox135)
        Me.Controls.Add(Me.TextBox55)
        Me.Controls.Add(Me.TextBox218)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBox115)
        Me.Controls.Add(Me.TextBox49)
        Me.Controls.Add(Me.TextBox189)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox128)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox198)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox109)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox177)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox103)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox122)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox136)
        Me.Controls.Add(Me.TextBox72)
        Me.Controls.Add(Me.TextBox71)
        Me.Controls.Add(Me.TextBox191)
        Me.Controls.Add(Me.TextBox70)
        Me.Controls.Add(Me.TextBox176)
        Me.Controls.Add(Me.TextBox69)
        Me.Controls.Add(Me.TextBox116)
        Me.Controls.Add(Me.TextBox68)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.TextBox175)
        Me.Controls.Add(Me.TextBox129)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.TextBox192)
        Me.Controls.Add(Me.TextBox137)
        Me.Controls.Add(Me.TextBox110)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.TextBox174)
        Me.Controls.Add(Me.TextBox123)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox104)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.TextBox217)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.TextBox78)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox77)
        Me.Controls.Add(Me.TextBox117)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox130)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox216)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox138)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox73)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.TextBox215)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox124)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TextBox214)
        Me.Controls.Add(Me.TextBox111)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox213)
        Me.Controls.Add(Me.TextBox131)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox105)
        Me.Controls.Add(Me.TextBox118)
        Me.Controls.Add(Me.TextBox57)
        Me.Controls.Add(Me.TextBox212)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox211)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox84)
        Me.Controls.Add(Me.TextBox83)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.TextBox210)
        Me.Controls.Add(Me.TextBox81)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBox80)
        Me.Controls.Add(Me.TextBox125)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox79)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox209)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox208)
        Me.Controls.Add(Me.TextBox112)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox207)
        Me.Controls.Add(Me.TextBox119)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox206)
        Me.Controls.Add(Me.TextBox106)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox205)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBox204)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TextBox90)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox89)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox58)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.TextBox88)
        Me.Controls.Add(Me.TextBox203)
        Me.Controls.Add(Me.TextBox87)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox86)
        Me.Controls.Add(Me.TextBox202)
        Me.Controls.Add(Me.TextBox85)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox113)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBox97)
        Me.Controls.Add(Me.TextBox98)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.TextBox107)
        Me.Controls.Add(Me.TextBox99)
        Me.Controls.Add(Me.TextBox100)
        Me.Controls.Add(Me.TextBox101)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox132)
        Me.Controls.Add(Me.TextBox173)
        Me.Controls.Add(Me.TextBox226)
        Me.Controls.Add(Me.TextBox96)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox95)
        Me.Controls.Add(Me.TextBox227)
        Me.Controls.Add(Me.TextBox94)
        Me.Controls.Add(Me.TextBox181)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox93)
        Me.Controls.Add(Me.TextBox188)
        Me.Controls.Add(Me.TextBox92)
        Me.Controls.Add(Me.TextBox182)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox59)
        Me.Controls.Add(Me.TextBox91)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TextBox187)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox53)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.TextBox54)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextBox60)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox35)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "卜卦2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "卜卦(進階)"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
