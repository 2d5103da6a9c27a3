Partial Class 月份查詢
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label59 = New Label() With {.Name = "Label59", .Location = New Point(12, 15), .AutoSize = True, .Text = "期間"}
        Me.DateTimePicker1 = New DateTimePicker() With {.Name = "DateTimePicker1", .Location = New Point(60, 12), .Size = New Size(140, 23), .Format = DateTimePickerFormat.Short}
        Me.DateTimePicker2 = New DateTimePicker() With {.Name = "DateTimePicker2", .Location = New Point(210, 12), .Size = New Size(140, 23), .Format = DateTimePickerFormat.Short}
        Me.Button1 = New Button() With {.Name = "Button1", .Location = New Point(360, 10), .Size = New Size(90, 28), .Text = "查詢"}
        Me.Label60 = New Label() With {.Name = "Label60", .Location = New Point(480, 15), .AutoSize = True, .Text = "人民幣兌台幣匯率"}
        Me.TextBox59 = New TextBox() With {.Name = "TextBox59", .Location = New Point(600, 12), .Size = New Size(80, 23)}
        Me.GroupBox3 = New GroupBox() With {.Name = "GroupBox3", .Location = New Point(12, 50), .Size = New Size(320, 466), .Text = "台幣帳戶"}
        Me.Label1 = New Label() With {.Name = "Label1", .Location = New Point(10, 27), .AutoSize = True, .Text = "薪資收入"}
        Me.TextBox26 = New TextBox() With {.Name = "TextBox26", .Location = New Point(100, 24), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox42 = New TextBox() With {.Name = "TextBox42", .Location = New Point(226, 24), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label2 = New Label() With {.Name = "Label2", .Location = New Point(10, 54), .AutoSize = True, .Text = "其他收入"}
        Me.TextBox27 = New TextBox() With {.Name = "TextBox27", .Location = New Point(100, 51), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox43 = New TextBox() With {.Name = "TextBox43", .Location = New Point(226, 51), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label3 = New Label() With {.Name = "Label3", .Location = New Point(10, 81), .AutoSize = True, .Text = "利息"}
        Me.TextBox28 = New TextBox() With {.Name = "TextBox28", .Location = New Point(100, 78), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox44 = New TextBox() With {.Name = "TextBox44", .Location = New Point(226, 78), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label4 = New Label() With {.Name = "Label4", .Location = New Point(10, 108), .AutoSize = True, .Text = "收入小計"}
        Me.TextBox40 = New TextBox() With {.Name = "TextBox40", .Location = New Point(100, 105), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label5 = New Label() With {.Name = "Label5", .Location = New Point(10, 135), .AutoSize = True, .Text = "交通費"}
        Me.TextBox29 = New TextBox() With {.Name = "TextBox29", .Location = New Point(100, 132), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox45 = New TextBox() With {.Name = "TextBox45", .Location = New Point(226, 132), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label6 = New Label() With {.Name = "Label6", .Location = New Point(10, 162), .AutoSize = True, .Text = "住宿費"}
        Me.TextBox30 = New TextBox() With {.Name = "TextBox30", .Location = New Point(100, 159), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox46 = New TextBox() With {.Name = "TextBox46", .Location = New Point(226, 159), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label7 = New Label() With {.Name = "Label7", .Location = New Point(10, 189), .AutoSize = True, .Text = "伙食費"}
        Me.TextBox31 = New TextBox() With {.Name = "TextBox31", .Location = New Point(100, 186), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox47 = New TextBox() With {.Name = "TextBox47", .Location = New Point(226, 186), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label8 = New Label() With {.Name = "Label8", .Location = New Point(10, 216), .AutoSize = True, .Text = "娛樂費"}
        Me.TextBox32 = New TextBox() With {.Name = "TextBox32", .Location = New Point(100, 213), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox48 = New TextBox() With {.Name = "TextBox48", .Location = New Point(226, 213), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label9 = New Label() With {.Name = "Label9", .Location = New Point(10, 243), .AutoSize = True, .Text = "家用費"}
        Me.TextBox33 = New TextBox() With {.Name = "TextBox33", .Location = New Point(100, 240), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox49 = New TextBox() With {.Name = "TextBox49", .Location = New Point(226, 240), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label10 = New Label() With {.Name = "Label10", .Location = New Point(10, 270), .AutoSize = True, .Text = "醫療費"}
        Me.TextBox34 = New TextBox() With {.Name = "TextBox34", .Location = New Point(100, 267), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox50 = New TextBox() With {.Name = "TextBox50", .Location = New Point(226, 267), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label11 = New Label() With {.Name = "Label11", .Location = New Point(10, 297), .AutoSize = True, .Text = "務公費"}
        Me.TextBox35 = New TextBox() With {.Name = "TextBox35", .Location = New Point(100, 294), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox51 = New TextBox() With {.Name = "TextBox51", .Location = New Point(226, 294), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label12 = New Label() With {.Name = "Label12", .Location = New Point(10, 324), .AutoSize = True, .Text = "交際費"}
        Me.TextBox36 = New TextBox() With {.Name = "TextBox36", .Location = New Point(100, 321), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox52 = New TextBox() With {.Name = "TextBox52", .Location = New Point(226, 321), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label13 = New Label() With {.Name = "Label13", .Location = New Point(10, 351), .AutoSize = True, .Text = "其他支出"}
        Me.TextBox37 = New TextBox() With {.Name = "TextBox37", .Location = New Point(100, 348), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox53 = New TextBox() With {.Name = "TextBox53", .Location = New Point(226, 348), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label14 = New Label() With {.Name = "Label14", .Location = New Point(10, 378), .AutoSize = True, .Text = "手續費"}
        Me.TextBox39 = New TextBox() With {.Name = "TextBox39", .Location = New Point(100, 375), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox54 = New TextBox() With {.Name = "TextBox54", .Location = New Point(226, 375), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label15 = New Label() With {.Name = "Label15", .Location = New Point(10, 405), .AutoSize = True, .Text = "支出小計"}
        Me.TextBox41 = New TextBox() With {.Name = "TextBox41", .Location = New Point(100, 402), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label16 = New Label() With {.Name = "Label16", .Location = New Point(10, 432), .AutoSize = True, .Text = "淨額"}
        Me.TextBox38 = New TextBox() With {.Name = "TextBox38", .Location = New Point(100, 429), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.GroupBox1 = New GroupBox() With {.Name = "GroupBox1", .Location = New Point(347, 50), .Size = New Size(320, 466), .Text = "人民幣帳戶"}
        Me.Label17 = New Label() With {.Name = "Label17", .Location = New Point(10, 27), .AutoSize = True, .Text = "薪資收入"}
        Me.TextBox56 = New TextBox() With {.Name = "TextBox56", .Location = New Point(100, 24), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox25 = New TextBox() With {.Name = "TextBox25", .Location = New Point(226, 24), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label18 = New Label() With {.Name = "Label18", .Location = New Point(10, 54), .AutoSize = True, .Text = "其他收入"}
        Me.TextBox57 = New TextBox() With {.Name = "TextBox57", .Location = New Point(100, 51), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox24 = New TextBox() With {.Name = "TextBox24", .Location = New Point(226, 51), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label19 = New Label() With {.Name = "Label19", .Location = New Point(10, 81), .AutoSize = True, .Text = "利息"}
        Me.TextBox58 = New TextBox() With {.Name = "TextBox58", .Location = New Point(100, 78), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox23 = New TextBox() With {.Name = "TextBox23", .Location = New Point(226, 78), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label20 = New Label() With {.Name = "Label20", .Location = New Point(10, 108), .AutoSize = True, .Text = "收入小計"}
        Me.TextBox55 = New TextBox() With {.Name = "TextBox55", .Location = New Point(100, 105), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label21 = New Label() With {.Name = "Label21", .Location = New Point(10, 135), .AutoSize = True, .Text = "交通費"}
        Me.TextBox14 = New TextBox() With {.Name = "TextBox14", .Location = New Point(100, 132), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox11 = New TextBox() With {.Name = "TextBox11", .Location = New Point(226, 132), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label22 = New Label() With {.Name = "Label22", .Location = New Point(10, 162), .AutoSize = True, .Text = "住宿費"}
        Me.TextBox22 = New TextBox() With {.Name = "TextBox22", .Location = New Point(100, 159), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox10 = New TextBox() With {.Name = "TextBox10", .Location = New Point(226, 159), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label23 = New Label() With {.Name = "Label23", .Location = New Point(10, 189), .AutoSize = True, .Text = "伙食費"}
        Me.TextBox21 = New TextBox() With {.Name = "TextBox21", .Location = New Point(100, 186), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox9 = New TextBox() With {.Name = "TextBox9", .Location = New Point(226, 186), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label24 = New Label() With {.Name = "Label24", .Location = New Point(10, 216), .AutoSize = True, .Text = "娛樂費"}
        Me.TextBox20 = New TextBox() With {.Name = "TextBox20", .Location = New Point(100, 213), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox8 = New TextBox() With {.Name = "TextBox8", .Location = New Point(226, 213), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label25 = New Label() With {.Name = "Label25", .Location = New Point(10, 243), .AutoSize = True, .Text = "家用費"}
        Me.TextBox19 = New TextBox() With {.Name = "TextBox19", .Location = New Point(100, 240), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox7 = New TextBox() With {.Name = "TextBox7", .Location = New Point(226, 240), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label26 = New Label() With {.Name = "Label26", .Location = New Point(10, 270), .AutoSize = True, .Text = "醫療費"}
        Me.TextBox18 = New TextBox() With {.Name = "TextBox18", .Location = New Point(100, 267), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox6 = New TextBox() With {.Name = "TextBox6", .Location = New Point(226, 267), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label27 = New Label() With {.Name = "Label27", .Location = New Point(10, 297), .AutoSize = True, .Text = "務公費"}
        Me.TextBox17 = New TextBox() With {.Name = "TextBox17", .Location = New Point(100, 294), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox5 = New TextBox() With {.Name = "TextBox5", .Location = New Point(226, 294), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label28 = New Label() With {.Name = "Label28", .Location = New Point(10, 324), .AutoSize = True, .Text = "交際費"}
        Me.TextBox16 = New TextBox() With {.Name = "TextBox16", .Location = New Point(100, 321), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox4 = New TextBox() With {.Name = "TextBox4", .Location = New Point(226, 321), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label29 = New Label() With {.Name = "Label29", .Location = New Point(10, 351), .AutoSize = True, .Text = "其他支出"}
        Me.TextBox15 = New TextBox() With {.Name = "TextBox15", .Location = New Point(100, 348), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox3 = New TextBox() With {.Name = "TextBox3", .Location = New Point(226, 348), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label30 = New Label() With {.Name = "Label30", .Location = New Point(10, 378), .AutoSize = True, .Text = "手續費"}
        Me.TextBox12 = New TextBox() With {.Name = "TextBox12", .Location = New Point(100, 375), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox2 = New TextBox() With {.Name = "TextBox2", .Location = New Point(226, 375), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label31 = New Label() With {.Name = "Label31", .Location = New Point(10, 405), .AutoSize = True, .Text = "支出小計"}
        Me.TextBox13 = New TextBox() With {.Name = "TextBox13", .Location = New Point(100, 402), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label32 = New Label() With {.Name = "Label32", .Location = New Point(10, 432), .AutoSize = True, .Text = "淨額"}
        Me.TextBox1 = New TextBox() With {.Name = "TextBox1", .Location = New Point(100, 429), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.GroupBox11 = New GroupBox() With {.Name = "GroupBox11", .Location = New Point(682, 50), .Size = New Size(320, 466), .Text = "合計(依匯率換算台幣)"}
        Me.Label33 = New Label() With {.Name = "Label33", .Location = New Point(10, 27), .AutoSize = True, .Text = "薪資收入"}
        Me.TextBox86 = New TextBox() With {.Name = "TextBox86", .Location = New Point(100, 24), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox84 = New TextBox() With {.Name = "TextBox84", .Location = New Point(226, 24), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label34 = New Label() With {.Name = "Label34", .Location = New Point(10, 54), .AutoSize = True, .Text = "其他收入"}
        Me.TextBox87 = New TextBox() With {.Name = "TextBox87", .Location = New Point(100, 51), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox83 = New TextBox() With {.Name = "TextBox83", .Location = New Point(226, 51), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label35 = New Label() With {.Name = "Label35", .Location = New Point(10, 81), .AutoSize = True, .Text = "利息"}
        Me.TextBox88 = New TextBox() With {.Name = "TextBox88", .Location = New Point(100, 78), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox82 = New TextBox() With {.Name = "TextBox82", .Location = New Point(226, 78), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label36 = New Label() With {.Name = "Label36", .Location = New Point(10, 108), .AutoSize = True, .Text = "收入小計"}
        Me.TextBox85 = New TextBox() With {.Name = "TextBox85", .Location = New Point(100, 105), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label37 = New Label() With {.Name = "Label37", .Location = New Point(10, 135), .AutoSize = True, .Text = "交通費"}
        Me.TextBox73 = New TextBox() With {.Name = "TextBox73", .Location = New Point(100, 132), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox70 = New TextBox() With {.Name = "TextBox70", .Location = New Point(226, 132), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label38 = New Label() With {.Name = "Label38", .Location = New Point(10, 162), .AutoSize = True, .Text = "住宿費"}
        Me.TextBox81 = New TextBox() With {.Name = "TextBox81", .Location = New Point(100, 159), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox69 = New TextBox() With {.Name = "TextBox69", .Location = New Point(226, 159), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label39 = New Label() With {.Name = "Label39", .Location = New Point(10, 189), .AutoSize = True, .Text = "伙食費"}
        Me.TextBox80 = New TextBox() With {.Name = "TextBox80", .Location = New Point(100, 186), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox68 = New TextBox() With {.Name = "TextBox68", .Location = New Point(226, 186), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label40 = New Label() With {.Name = "Label40", .Location = New Point(10, 216), .AutoSize = True, .Text = "娛樂費"}
        Me.TextBox79 = New TextBox() With {.Name = "TextBox79", .Location = New Point(100, 213), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox67 = New TextBox() With {.Name = "TextBox67", .Location = New Point(226, 213), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label41 = New Label() With {.Name = "Label41", .Location = New Point(10, 243), .AutoSize = True, .Text = "家用費"}
        Me.TextBox78 = New TextBox() With {.Name = "TextBox78", .Location = New Point(100, 240), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox66 = New TextBox() With {.Name = "TextBox66", .Location = New Point(226, 240), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label42 = New Label() With {.Name = "Label42", .Location = New Point(10, 270), .AutoSize = True, .Text = "醫療費"}
        Me.TextBox77 = New TextBox() With {.Name = "TextBox77", .Location = New Point(100, 267), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox65 = New TextBox() With {.Name = "TextBox65", .Location = New Point(226, 267), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label43 = New Label() With {.Name = "Label43", .Location = New Point(10, 297), .AutoSize = True, .Text = "務公費"}
        Me.TextBox76 = New TextBox() With {.Name = "TextBox76", .Location = New Point(100, 294), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox64 = New TextBox() With {.Name = "TextBox64", .Location = New Point(226, 294), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label44 = New Label() With {.Name = "Label44", .Location = New Point(10, 324), .AutoSize = True, .Text = "交際費"}
        Me.TextBox75 = New TextBox() With {.Name = "TextBox75", .Location = New Point(100, 321), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox63 = New TextBox() With {.Name = "TextBox63", .Location = New Point(226, 321), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label45 = New Label() With {.Name = "Label45", .Location = New Point(10, 351), .AutoSize = True, .Text = "其他支出"}
        Me.TextBox74 = New TextBox() With {.Name = "TextBox74", .Location = New Point(100, 348), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox62 = New TextBox() With {.Name = "TextBox62", .Location = New Point(226, 348), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label46 = New Label() With {.Name = "Label46", .Location = New Point(10, 378), .AutoSize = True, .Text = "手續費"}
        Me.TextBox71 = New TextBox() With {.Name = "TextBox71", .Location = New Point(100, 375), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox61 = New TextBox() With {.Name = "TextBox61", .Location = New Point(226, 375), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label47 = New Label() With {.Name = "Label47", .Location = New Point(10, 405), .AutoSize = True, .Text = "支出小計"}
        Me.TextBox72 = New TextBox() With {.Name = "TextBox72", .Location = New Point(100, 402), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label48 = New Label() With {.Name = "Label48", .Location = New Point(10, 432), .AutoSize = True, .Text = "淨額"}
        Me.TextBox60 = New TextBox() With {.Name = "TextBox60", .Location = New Point(100, 429), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.GroupBox11.Controls.AddRange(New Control() {Me.Label33, Me.TextBox86, Me.TextBox84, Me.Label34, Me.TextBox87, Me.TextBox83, Me.Label35, Me.TextBox88})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.TextBox82, Me.Label36, Me.TextBox85, Me.Label37, Me.TextBox73, Me.TextBox70, Me.Label38, Me.TextBox81})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.TextBox69, Me.Label39, Me.TextBox80, Me.TextBox68, Me.Label40, Me.TextBox79, Me.TextBox67, Me.Label41})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.TextBox78, Me.TextBox66, Me.Label42, Me.TextBox77, Me.TextBox65, Me.Label43, Me.TextBox76, Me.TextBox64})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.Label44, Me.TextBox75, Me.TextBox63, Me.Label45, Me.TextBox74, Me.TextBox62, Me.Label46, Me.TextBox71})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.TextBox61, Me.Label47, Me.TextBox72, Me.Label48, Me.TextBox60})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label17, Me.TextBox56, Me.TextBox25, Me.Label18, Me.TextBox57, Me.TextBox24, Me.Label19, Me.TextBox58})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.TextBox23, Me.Label20, Me.TextBox55, Me.Label21, Me.TextBox14, Me.TextBox11, Me.Label22, Me.TextBox22})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.TextBox10, Me.Label23, Me.TextBox21, Me.TextBox9, Me.Label24, Me.TextBox20, Me.TextBox8, Me.Label25})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.TextBox19, Me.TextBox7, Me.Label26, Me.TextBox18, Me.TextBox6, Me.Label27, Me.TextBox17, Me.TextBox5})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label28, Me.TextBox16, Me.TextBox4, Me.Label29, Me.TextBox15, Me.TextBox3, Me.Label30, Me.TextBox12})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.TextBox2, Me.Label31, Me.TextBox13, Me.Label32, Me.TextBox1})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label1, Me.TextBox26, Me.TextBox42, Me.Label2, Me.TextBox27, Me.TextBox43, Me.Label3, Me.TextBox28})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.TextBox44, Me.Label4, Me.TextBox40, Me.Label5, Me.TextBox29, Me.TextBox45, Me.Label6, Me.TextBox30})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.TextBox46, Me.Label7, Me.TextBox31, Me.TextBox47, Me.Label8, Me.TextBox32, Me.TextBox48, Me.Label9})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.TextBox33, Me.TextBox49, Me.Label10, Me.TextBox34, Me.TextBox50, Me.Label11, Me.TextBox35, Me.TextBox51})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label12, Me.TextBox36, Me.TextBox52, Me.Label13, Me.TextBox37, Me.TextBox53, Me.Label14, Me.TextBox39})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.TextBox54, Me.Label15, Me.TextBox41, Me.Label16, Me.TextBox38})
        Me.Controls.AddRange(New Control() {Me.Label59, Me.DateTimePicker1, Me.DateTimePicker2, Me.Button1, Me.Label60, Me.TextBox59, Me.GroupBox3, Me.GroupBox1})
        Me.Controls.AddRange(New Control() {Me.GroupBox11})
        Me.AutoScroll = False
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1100, 560)
        Me.Name = "月份查詢"
        Me.Text = "月份查詢"
    End Sub
End Class
