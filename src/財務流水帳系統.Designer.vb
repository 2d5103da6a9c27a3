Partial Class 財務流水帳系統
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New Label() With {.Name = "Label1", .Location = New Point(12, 15), .AutoSize = True, .Text = "匯率月份"}
        Me.DateTimePicker3 = New DateTimePicker() With {.Name = "DateTimePicker3", .Location = New Point(80, 12), .Size = New Size(140, 23), .Format = DateTimePickerFormat.Short}
        Me.Label3 = New Label() With {.Name = "Label3", .Location = New Point(235, 15), .AutoSize = True, .Text = "人民幣兌台幣"}
        Me.Label2 = New Label() With {.Name = "Label2", .Location = New Point(330, 13), .Size = New Size(80, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Button9 = New Button() With {.Name = "Button9", .Location = New Point(425, 10), .Size = New Size(90, 28), .Text = "匯總"}
        Me.Label8 = New Label() With {.Name = "Label8", .Location = New Point(540, 15), .AutoSize = True, .Text = "查詢年月"}
        Me.TextBox14 = New TextBox() With {.Name = "TextBox14", .Location = New Point(610, 12), .Size = New Size(50, 23)}
        Me.TextBox15 = New TextBox() With {.Name = "TextBox15", .Location = New Point(665, 12), .Size = New Size(35, 23)}
        Me.Label14 = New Label() With {.Name = "Label14", .Location = New Point(715, 15), .AutoSize = True, .Text = "本月"}
        Me.DateTimePicker4 = New DateTimePicker() With {.Name = "DateTimePicker4", .Location = New Point(755, 12), .Size = New Size(130, 23), .Format = DateTimePickerFormat.Short}
        Me.TextBox17 = New TextBox() With {.Name = "TextBox17", .Location = New Point(890, 12), .Size = New Size(50, 23)}
        Me.TextBox18 = New TextBox() With {.Name = "TextBox18", .Location = New Point(945, 12), .Size = New Size(35, 23)}
        Me.GroupBox1 = New GroupBox() With {.Name = "GroupBox1", .Location = New Point(12, 50), .Size = New Size(420, 150), .Text = "現金總資產"}
        Me.Label15 = New Label() With {.Name = "Label15", .Location = New Point(150, 22), .AutoSize = True, .Text = "台幣"}
        Me.Label16 = New Label() With {.Name = "Label16", .Location = New Point(285, 22), .AutoSize = True, .Text = "人民幣"}
        Me.Label17 = New Label() With {.Name = "Label17", .Location = New Point(10, 50), .AutoSize = True, .Text = "台幣現金"}
        Me.Label150 = New Label() With {.Name = "Label150", .Location = New Point(110, 48), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label148 = New Label() With {.Name = "Label148", .Location = New Point(250, 48), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label18 = New Label() With {.Name = "Label18", .Location = New Point(10, 80), .AutoSize = True, .Text = "人民幣現金"}
        Me.Label149 = New Label() With {.Name = "Label149", .Location = New Point(110, 78), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label147 = New Label() With {.Name = "Label147", .Location = New Point(250, 78), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label19 = New Label() With {.Name = "Label19", .Location = New Point(10, 113), .AutoSize = True, .Text = "公司借款剩餘"}
        Me.TextBox9 = New TextBox() With {.Name = "TextBox9", .Location = New Point(110, 110), .Size = New Size(130, 23), .TextAlign = HorizontalAlignment.Right}
        Me.GroupBox2 = New GroupBox() With {.Name = "GroupBox2", .Location = New Point(450, 50), .Size = New Size(520, 180), .Text = "股東資金"}
        Me.Label20 = New Label() With {.Name = "Label20", .Location = New Point(150, 22), .AutoSize = True, .Text = "台幣"}
        Me.Label21 = New Label() With {.Name = "Label21", .Location = New Point(285, 22), .AutoSize = True, .Text = "人民幣"}
        Me.Label22 = New Label() With {.Name = "Label22", .Location = New Point(410, 22), .AutoSize = True, .Text = "佔比"}
        Me.Label23 = New Label() With {.Name = "Label23", .Location = New Point(10, 50), .AutoSize = True, .Text = "王大明"}
        Me.Label12 = New Label() With {.Name = "Label12", .Location = New Point(110, 48), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label10 = New Label() With {.Name = "Label10", .Location = New Point(250, 48), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label7 = New Label() With {.Name = "Label7", .Location = New Point(390, 48), .Size = New Size(100, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label26 = New Label() With {.Name = "Label26", .Location = New Point(10, 80), .AutoSize = True, .Text = "陳志強"}
        Me.Label11 = New Label() With {.Name = "Label11", .Location = New Point(110, 78), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label9 = New Label() With {.Name = "Label9", .Location = New Point(250, 78), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label6 = New Label() With {.Name = "Label6", .Location = New Point(390, 78), .Size = New Size(100, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label27 = New Label() With {.Name = "Label27", .Location = New Point(10, 110), .AutoSize = True, .Text = "林美華"}
        Me.Label13 = New Label() With {.Name = "Label13", .Location = New Point(110, 108), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label5 = New Label() With {.Name = "Label5", .Location = New Point(250, 108), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label4 = New Label() With {.Name = "Label4", .Location = New Point(390, 108), .Size = New Size(100, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label28 = New Label() With {.Name = "Label28", .Location = New Point(10, 143), .AutoSize = True, .Text = "合計"}
        Me.Label25 = New Label() With {.Name = "Label25", .Location = New Point(110, 140), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label24 = New Label() With {.Name = "Label24", .Location = New Point(250, 140), .Size = New Size(130, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label12, Me.Label10, Me.Label7, Me.Label26})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label11, Me.Label9, Me.Label6, Me.Label27, Me.Label13, Me.Label5, Me.Label4, Me.Label28})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label25, Me.Label24})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label15, Me.Label16, Me.Label17, Me.Label150, Me.Label148, Me.Label18, Me.Label149, Me.Label147})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label19, Me.TextBox9})
        Me.Controls.AddRange(New Control() {Me.Label1, Me.DateTimePicker3, Me.Label3, Me.Label2, Me.Button9, Me.Label8, Me.TextBox14, Me.TextBox15})
        Me.Controls.AddRange(New Control() {Me.Label14, Me.DateTimePicker4, Me.TextBox17, Me.TextBox18, Me.GroupBox1, Me.GroupBox2})
        Me.AutoScroll = True
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1000, 260)
        Me.Name = "財務流水帳系統"
        Me.Text = "財務流水帳系統"
    End Sub
End Class
