<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 私有財務
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label260 As Label
    Friend WithEvents Label261 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label130 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label169 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents Label188 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents Label183 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label163 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents Label202 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents Label199 As Label
    Friend WithEvents Label198 As Label
    Friend WithEvents Label197 As Label
    Friend WithEvents Label196 As Label
    Friend WithEvents Label195 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Label165 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label164 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label131 As Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox11 = New GroupBox() With {.Name = "GroupBox11", .Location = New Point(12, 8), .Size = New Size(740, 60), .Text = "記帳"}
        Me.DateTimePicker1 = New DateTimePicker() With {.Name = "DateTimePicker1", .Location = New Point(10, 22), .Size = New Size(120, 23), .Format = DateTimePickerFormat.Short}
        Me.CheckBox3 = New CheckBox() With {.Name = "CheckBox3", .Location = New Point(138, 24), .AutoSize = True, .Text = "今日"}
        Me.CheckBox1 = New CheckBox() With {.Name = "CheckBox1", .Location = New Point(200, 24), .AutoSize = True, .Text = "收入"}
        Me.CheckBox2 = New CheckBox() With {.Name = "CheckBox2", .Location = New Point(262, 24), .AutoSize = True, .Text = "支出"}
        Me.ComboBox3 = New ComboBox() With {.Name = "ComboBox3", .Location = New Point(343, 22), .Size = New Size(140, 23)}
        Me.ComboBox4 = New ComboBox() With {.Name = "ComboBox4", .Location = New Point(343, 22), .Size = New Size(140, 23)}
        Me.Label260 = New Label() With {.Name = "Label260", .Location = New Point(490, 25), .AutoSize = True, .Text = "收入類別"}
        Me.Label261 = New Label() With {.Name = "Label261", .Location = New Point(555, 25), .AutoSize = True, .Text = "支出類別"}
        Me.月份查詢_bt = New Button() With {.Name = "月份查詢_bt", .Location = New Point(630, 18), .Size = New Size(100, 30), .Text = "月份查詢"}
        Me.ComboBox2 = New ComboBox() With {.Name = "ComboBox2", .Location = New Point(810, 27), .Size = New Size(180, 23)}
        Me.TextBox2 = New TextBox() With {.Name = "TextBox2", .Location = New Point(1000, 27), .Size = New Size(180, 23)}
        Me.Label2 = New Label() With {.Name = "Label2", .Location = New Point(1290, 28), .Size = New Size(80, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.GroupBox5 = New GroupBox() With {.Name = "GroupBox5", .Location = New Point(12, 80), .Size = New Size(640, 800), .Text = "帳本清單"}
        Me.DataGridView1 = New DataGridView() With {.Name = "DataGridView1", .Location = New Point(10, 22), .Size = New Size(620, 768), .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Me.GroupBox10 = New GroupBox() With {.Name = "GroupBox10", .Location = New Point(665, 80), .Size = New Size(320, 601), .Text = "收支統計"}
        Me.Label222 = New Label() With {.Name = "Label222", .Location = New Point(10, 27), .AutoSize = True, .Text = "薪資收入"}
        Me.TextBox26 = New TextBox() With {.Name = "TextBox26", .Location = New Point(100, 24), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox42 = New TextBox() With {.Name = "TextBox42", .Location = New Point(226, 24), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label223 = New Label() With {.Name = "Label223", .Location = New Point(10, 54), .AutoSize = True, .Text = "其他收入"}
        Me.TextBox27 = New TextBox() With {.Name = "TextBox27", .Location = New Point(100, 51), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox43 = New TextBox() With {.Name = "TextBox43", .Location = New Point(226, 51), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label224 = New Label() With {.Name = "Label224", .Location = New Point(10, 81), .AutoSize = True, .Text = "利息"}
        Me.TextBox28 = New TextBox() With {.Name = "TextBox28", .Location = New Point(100, 78), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox44 = New TextBox() With {.Name = "TextBox44", .Location = New Point(226, 78), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label225 = New Label() With {.Name = "Label225", .Location = New Point(10, 108), .AutoSize = True, .Text = "收入小計"}
        Me.TextBox40 = New TextBox() With {.Name = "TextBox40", .Location = New Point(100, 105), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label226 = New Label() With {.Name = "Label226", .Location = New Point(10, 135), .AutoSize = True, .Text = "交通費"}
        Me.TextBox29 = New TextBox() With {.Name = "TextBox29", .Location = New Point(100, 132), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox45 = New TextBox() With {.Name = "TextBox45", .Location = New Point(226, 132), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label227 = New Label() With {.Name = "Label227", .Location = New Point(10, 162), .AutoSize = True, .Text = "住宿費"}
        Me.TextBox30 = New TextBox() With {.Name = "TextBox30", .Location = New Point(100, 159), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox46 = New TextBox() With {.Name = "TextBox46", .Location = New Point(226, 159), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label228 = New Label() With {.Name = "Label228", .Location = New Point(10, 189), .AutoSize = True, .Text = "伙食費"}
        Me.TextBox31 = New TextBox() With {.Name = "TextBox31", .Location = New Point(100, 186), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox47 = New TextBox() With {.Name = "TextBox47", .Location = New Point(226, 186), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label229 = New Label() With {.Name = "Label229", .Location = New Point(10, 216), .AutoSize = True, .Text = "娛樂費"}
        Me.TextBox32 = New TextBox() With {.Name = "TextBox32", .Location = New Point(100, 213), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox48 = New TextBox() With {.Name = "TextBox48", .Location = New Point(226, 213), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label230 = New Label() With {.Name = "Label230", .Location = New Point(10, 243), .AutoSize = True, .Text = "家用費"}
        Me.TextBox33 = New TextBox() With {.Name = "TextBox33", .Location = New Point(100, 240), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox49 = New TextBox() With {.Name = "TextBox49", .Location = New Point(226, 240), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label231 = New Label() With {.Name = "Label231", .Location = New Point(10, 270), .AutoSize = True, .Text = "醫療費"}
        Me.TextBox34 = New TextBox() With {.Name = "TextBox34", .Location = New Point(100, 267), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox50 = New TextBox() With {.Name = "TextBox50", .Location = New Point(226, 267), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label232 = New Label() With {.Name = "Label232", .Location = New Point(10, 297), .AutoSize = True, .Text = "務公費"}
        Me.TextBox35 = New TextBox() With {.Name = "TextBox35", .Location = New Point(100, 294), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox51 = New TextBox() With {.Name = "TextBox51", .Location = New Point(226, 294), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label233 = New Label() With {.Name = "Label233", .Location = New Point(10, 324), .AutoSize = True, .Text = "交際費"}
        Me.TextBox36 = New TextBox() With {.Name = "TextBox36", .Location = New Point(100, 321), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox52 = New TextBox() With {.Name = "TextBox52", .Location = New Point(226, 321), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label234 = New Label() With {.Name = "Label234", .Location = New Point(10, 351), .AutoSize = True, .Text = "其他支出"}
        Me.TextBox37 = New TextBox() With {.Name = "TextBox37", .Location = New Point(100, 348), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox53 = New TextBox() With {.Name = "TextBox53", .Location = New Point(226, 348), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label235 = New Label() With {.Name = "Label235", .Location = New Point(10, 378), .AutoSize = True, .Text = "手續費"}
        Me.TextBox39 = New TextBox() With {.Name = "TextBox39", .Location = New Point(100, 375), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.TextBox54 = New TextBox() With {.Name = "TextBox54", .Location = New Point(226, 375), .Size = New Size(70, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label236 = New Label() With {.Name = "Label236", .Location = New Point(10, 405), .AutoSize = True, .Text = "支出小計"}
        Me.TextBox41 = New TextBox() With {.Name = "TextBox41", .Location = New Point(100, 402), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label237 = New Label() With {.Name = "Label237", .Location = New Point(10, 432), .AutoSize = True, .Text = "互沖帳收入"}
        Me.TextBox55 = New TextBox() With {.Name = "TextBox55", .Location = New Point(100, 429), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label238 = New Label() With {.Name = "Label238", .Location = New Point(10, 459), .AutoSize = True, .Text = "互沖帳支出"}
        Me.TextBox56 = New TextBox() With {.Name = "TextBox56", .Location = New Point(100, 456), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label239 = New Label() With {.Name = "Label239", .Location = New Point(10, 486), .AutoSize = True, .Text = "定存收入"}
        Me.TextBox58 = New TextBox() With {.Name = "TextBox58", .Location = New Point(100, 483), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label240 = New Label() With {.Name = "Label240", .Location = New Point(10, 513), .AutoSize = True, .Text = "定存支出"}
        Me.TextBox59 = New TextBox() With {.Name = "TextBox59", .Location = New Point(100, 510), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label241 = New Label() With {.Name = "Label241", .Location = New Point(10, 540), .AutoSize = True, .Text = "淨額"}
        Me.TextBox38 = New TextBox() With {.Name = "TextBox38", .Location = New Point(100, 537), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label242 = New Label() With {.Name = "Label242", .Location = New Point(10, 567), .AutoSize = True, .Text = "公司借款剩餘"}
        Me.TextBox60 = New TextBox() With {.Name = "TextBox60", .Location = New Point(100, 564), .Size = New Size(120, 23), .TextAlign = HorizontalAlignment.Right}
        Me.Label99 = New Label() With {.Name = "Label99", .Location = New Point(1110, 108), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label134 = New Label() With {.Name = "Label134", .Location = New Point(1225, 108), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label180 = New Label() With {.Name = "Label180", .Location = New Point(1340, 108), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label206 = New Label() With {.Name = "Label206", .Location = New Point(1415, 108), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label100 = New Label() With {.Name = "Label100", .Location = New Point(1110, 132), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label133 = New Label() With {.Name = "Label133", .Location = New Point(1225, 132), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label179 = New Label() With {.Name = "Label179", .Location = New Point(1340, 132), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label205 = New Label() With {.Name = "Label205", .Location = New Point(1415, 132), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label101 = New Label() With {.Name = "Label101", .Location = New Point(1110, 156), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label132 = New Label() With {.Name = "Label132", .Location = New Point(1225, 156), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label178 = New Label() With {.Name = "Label178", .Location = New Point(1340, 156), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label204 = New Label() With {.Name = "Label204", .Location = New Point(1415, 156), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label102 = New Label() With {.Name = "Label102", .Location = New Point(1110, 180), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label131 = New Label() With {.Name = "Label131", .Location = New Point(1225, 180), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label177 = New Label() With {.Name = "Label177", .Location = New Point(1340, 180), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label203 = New Label() With {.Name = "Label203", .Location = New Point(1415, 180), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label103 = New Label() With {.Name = "Label103", .Location = New Point(1110, 204), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label130 = New Label() With {.Name = "Label130", .Location = New Point(1225, 204), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label176 = New Label() With {.Name = "Label176", .Location = New Point(1340, 204), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label202 = New Label() With {.Name = "Label202", .Location = New Point(1415, 204), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label104 = New Label() With {.Name = "Label104", .Location = New Point(1110, 228), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label129 = New Label() With {.Name = "Label129", .Location = New Point(1225, 228), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label175 = New Label() With {.Name = "Label175", .Location = New Point(1340, 228), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label201 = New Label() With {.Name = "Label201", .Location = New Point(1415, 228), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label106 = New Label() With {.Name = "Label106", .Location = New Point(1110, 252), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label127 = New Label() With {.Name = "Label127", .Location = New Point(1225, 252), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label173 = New Label() With {.Name = "Label173", .Location = New Point(1340, 252), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label199 = New Label() With {.Name = "Label199", .Location = New Point(1415, 252), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label107 = New Label() With {.Name = "Label107", .Location = New Point(1110, 276), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label126 = New Label() With {.Name = "Label126", .Location = New Point(1225, 276), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label172 = New Label() With {.Name = "Label172", .Location = New Point(1340, 276), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label198 = New Label() With {.Name = "Label198", .Location = New Point(1415, 276), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label108 = New Label() With {.Name = "Label108", .Location = New Point(1110, 300), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label125 = New Label() With {.Name = "Label125", .Location = New Point(1225, 300), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label171 = New Label() With {.Name = "Label171", .Location = New Point(1340, 300), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label197 = New Label() With {.Name = "Label197", .Location = New Point(1415, 300), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label109 = New Label() With {.Name = "Label109", .Location = New Point(1110, 324), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label124 = New Label() With {.Name = "Label124", .Location = New Point(1225, 324), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label170 = New Label() With {.Name = "Label170", .Location = New Point(1340, 324), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label196 = New Label() With {.Name = "Label196", .Location = New Point(1415, 324), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label110 = New Label() With {.Name = "Label110", .Location = New Point(1110, 348), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label123 = New Label() With {.Name = "Label123", .Location = New Point(1225, 348), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label169 = New Label() With {.Name = "Label169", .Location = New Point(1340, 348), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label195 = New Label() With {.Name = "Label195", .Location = New Point(1415, 348), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label111 = New Label() With {.Name = "Label111", .Location = New Point(1110, 372), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label122 = New Label() With {.Name = "Label122", .Location = New Point(1225, 372), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label168 = New Label() With {.Name = "Label168", .Location = New Point(1340, 372), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label194 = New Label() With {.Name = "Label194", .Location = New Point(1415, 372), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label142 = New Label() With {.Name = "Label142", .Location = New Point(1110, 396), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label113 = New Label() With {.Name = "Label113", .Location = New Point(1225, 396), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label188 = New Label() With {.Name = "Label188", .Location = New Point(1340, 396), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label214 = New Label() With {.Name = "Label214", .Location = New Point(1415, 396), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label141 = New Label() With {.Name = "Label141", .Location = New Point(1110, 420), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label114 = New Label() With {.Name = "Label114", .Location = New Point(1225, 420), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label187 = New Label() With {.Name = "Label187", .Location = New Point(1340, 420), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label213 = New Label() With {.Name = "Label213", .Location = New Point(1415, 420), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label140 = New Label() With {.Name = "Label140", .Location = New Point(1110, 444), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label115 = New Label() With {.Name = "Label115", .Location = New Point(1225, 444), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label186 = New Label() With {.Name = "Label186", .Location = New Point(1340, 444), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label212 = New Label() With {.Name = "Label212", .Location = New Point(1415, 444), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label139 = New Label() With {.Name = "Label139", .Location = New Point(1110, 468), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label116 = New Label() With {.Name = "Label116", .Location = New Point(1225, 468), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label185 = New Label() With {.Name = "Label185", .Location = New Point(1340, 468), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label211 = New Label() With {.Name = "Label211", .Location = New Point(1415, 468), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label138 = New Label() With {.Name = "Label138", .Location = New Point(1110, 492), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label117 = New Label() With {.Name = "Label117", .Location = New Point(1225, 492), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label184 = New Label() With {.Name = "Label184", .Location = New Point(1340, 492), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label210 = New Label() With {.Name = "Label210", .Location = New Point(1415, 492), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label137 = New Label() With {.Name = "Label137", .Location = New Point(1110, 516), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label118 = New Label() With {.Name = "Label118", .Location = New Point(1225, 516), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label183 = New Label() With {.Name = "Label183", .Location = New Point(1340, 516), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label209 = New Label() With {.Name = "Label209", .Location = New Point(1415, 516), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label136 = New Label() With {.Name = "Label136", .Location = New Point(1110, 540), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label119 = New Label() With {.Name = "Label119", .Location = New Point(1225, 540), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label182 = New Label() With {.Name = "Label182", .Location = New Point(1340, 540), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label208 = New Label() With {.Name = "Label208", .Location = New Point(1415, 540), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label135 = New Label() With {.Name = "Label135", .Location = New Point(1110, 564), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label120 = New Label() With {.Name = "Label120", .Location = New Point(1225, 564), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label181 = New Label() With {.Name = "Label181", .Location = New Point(1340, 564), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label207 = New Label() With {.Name = "Label207", .Location = New Point(1415, 564), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label148 = New Label() With {.Name = "Label148", .Location = New Point(1110, 588), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label150 = New Label() With {.Name = "Label150", .Location = New Point(1225, 588), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label192 = New Label() With {.Name = "Label192", .Location = New Point(1340, 588), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label147 = New Label() With {.Name = "Label147", .Location = New Point(1110, 612), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label149 = New Label() With {.Name = "Label149", .Location = New Point(1225, 612), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label191 = New Label() With {.Name = "Label191", .Location = New Point(1340, 612), .Size = New Size(70, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label163 = New Label() With {.Name = "Label163", .Location = New Point(1110, 636), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label162 = New Label() With {.Name = "Label162", .Location = New Point(1225, 636), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label164 = New Label() With {.Name = "Label164", .Location = New Point(1110, 660), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label165 = New Label() With {.Name = "Label165", .Location = New Point(1225, 660), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label160 = New Label() With {.Name = "Label160", .Location = New Point(1110, 684), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Label161 = New Label() With {.Name = "Label161", .Location = New Point(1225, 684), .Size = New Size(110, 20), .Text = "", .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Me.Controls.Add(New Label() With {.Location = New Point(770, 30), .AutoSize = True, .Text = "帳本"})
        Me.Controls.Add(New Label() With {.Location = New Point(1200, 30), .AutoSize = True, .Text = "人民幣兌台幣"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 84), .AutoSize = True, .Text = "帳戶總資產"})
        Me.Controls.Add(New Label() With {.Location = New Point(1120, 84), .AutoSize = True, .Text = "人民幣"})
        Me.Controls.Add(New Label() With {.Location = New Point(1235, 84), .AutoSize = True, .Text = "台幣"})
        Me.Controls.Add(New Label() With {.Location = New Point(1345, 84), .AutoSize = True, .Text = "台幣佔比"})
        Me.Controls.Add(New Label() With {.Location = New Point(1420, 84), .AutoSize = True, .Text = "分組佔比"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 110), .AutoSize = True, .Text = "中國工商銀行"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 134), .AutoSize = True, .Text = "農業銀行(立偉)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 158), .AutoSize = True, .Text = "農業銀行福建叡"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 182), .AutoSize = True, .Text = "農業銀行肇慶叡"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 206), .AutoSize = True, .Text = "中國銀行"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 230), .AutoSize = True, .Text = "農業銀行(雅婷)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 254), .AutoSize = True, .Text = "工行定存"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 278), .AutoSize = True, .Text = "農行定存立偉"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 302), .AutoSize = True, .Text = "農行定存福建叡"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 326), .AutoSize = True, .Text = "農行定存肇慶叡"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 350), .AutoSize = True, .Text = "中行定存"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 374), .AutoSize = True, .Text = "農行定存雅婷"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 398), .AutoSize = True, .Text = "郵局(立偉)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 422), .AutoSize = True, .Text = "新光銀行(立偉)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 446), .AutoSize = True, .Text = "中國信託(立偉)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 470), .AutoSize = True, .Text = "郵局(雅婷)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 494), .AutoSize = True, .Text = "新光銀行(雅婷)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 518), .AutoSize = True, .Text = "中國信託(雅婷)"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 542), .AutoSize = True, .Text = "元大銀行"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 566), .AutoSize = True, .Text = "元大證卷"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 590), .AutoSize = True, .Text = "台幣現金"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 614), .AutoSize = True, .Text = "人民幣現金"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 638), .AutoSize = True, .Text = "人民幣帳戶小計"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 662), .AutoSize = True, .Text = "台幣帳戶小計"})
        Me.Controls.Add(New Label() With {.Location = New Point(1000, 686), .AutoSize = True, .Text = "總計"})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.Label222, Me.TextBox26, Me.TextBox42, Me.Label223, Me.TextBox27, Me.TextBox43, Me.Label224, Me.TextBox28})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TextBox44, Me.Label225, Me.TextBox40, Me.Label226, Me.TextBox29, Me.TextBox45, Me.Label227, Me.TextBox30})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TextBox46, Me.Label228, Me.TextBox31, Me.TextBox47, Me.Label229, Me.TextBox32, Me.TextBox48, Me.Label230})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TextBox33, Me.TextBox49, Me.Label231, Me.TextBox34, Me.TextBox50, Me.Label232, Me.TextBox35, Me.TextBox51})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.Label233, Me.TextBox36, Me.TextBox52, Me.Label234, Me.TextBox37, Me.TextBox53, Me.Label235, Me.TextBox39})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TextBox54, Me.Label236, Me.TextBox41, Me.Label237, Me.TextBox55, Me.Label238, Me.TextBox56, Me.Label239})
        Me.GroupBox10.Controls.AddRange(New Control() {Me.TextBox58, Me.Label240, Me.TextBox59, Me.Label241, Me.TextBox38, Me.Label242, Me.TextBox60})
        Me.GroupBox5.Controls.AddRange(New Control() {Me.DataGridView1})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.DateTimePicker1, Me.CheckBox3, Me.CheckBox1, Me.CheckBox2, Me.ComboBox3, Me.ComboBox4, Me.Label260, Me.Label261})
        Me.GroupBox11.Controls.AddRange(New Control() {Me.月份查詢_bt})
        Me.Controls.AddRange(New Control() {Me.GroupBox11, Me.ComboBox2, Me.TextBox2, Me.Label2, Me.GroupBox5, Me.GroupBox10, Me.Label99, Me.Label134})
        Me.Controls.AddRange(New Control() {Me.Label180, Me.Label206, Me.Label100, Me.Label133, Me.Label179, Me.Label205, Me.Label101, Me.Label132})
        Me.Controls.AddRange(New Control() {Me.Label178, Me.Label204, Me.Label102, Me.Label131, Me.Label177, Me.Label203, Me.Label103, Me.Label130})
        Me.Controls.AddRange(New Control() {Me.Label176, Me.Label202, Me.Label104, Me.Label129, Me.Label175, Me.Label201, Me.Label106, Me.Label127})
        Me.Controls.AddRange(New Control() {Me.Label173, Me.Label199, Me.Label107, Me.Label126, Me.Label172, Me.Label198, Me.Label108, Me.Label125})
        Me.Controls.AddRange(New Control() {Me.Label171, Me.Label197, Me.Label109, Me.Label124, Me.Label170, Me.Label196, Me.Label110, Me.Label123})
        Me.Controls.AddRange(New Control() {Me.Label169, Me.Label195, Me.Label111, Me.Label122, Me.Label168, Me.Label194, Me.Label142, Me.Label113})
        Me.Controls.AddRange(New Control() {Me.Label188, Me.Label214, Me.Label141, Me.Label114, Me.Label187, Me.Label213, Me.Label140, Me.Label115})
        Me.Controls.AddRange(New Control() {Me.Label186, Me.Label212, Me.Label139, Me.Label116, Me.Label185, Me.Label211, Me.Label138, Me.Label117})
        Me.Controls.AddRange(New Control() {Me.Label184, Me.Label210, Me.Label137, Me.Label118, Me.Label183, Me.Label209, Me.Label136, Me.Label119})
        Me.Controls.AddRange(New Control() {Me.Label182, Me.Label208, Me.Label135, Me.Label120, Me.Label181, Me.Label207, Me.Label148, Me.Label150})
        Me.Controls.AddRange(New Control() {Me.Label192, Me.Label147, Me.Label149, Me.Label191, Me.Label163, Me.Label162, Me.Label164, Me.Label165})
        Me.Controls.AddRange(New Control() {Me.Label160, Me.Label161})
        Me.AutoScroll = True
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1540, 900)
        Me.Name = "私有財務"
        Me.Text = "私有財務"
    End Sub
End Class
