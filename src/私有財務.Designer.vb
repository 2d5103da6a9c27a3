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
        Me.Label222 = New System.Windows.Forms.Label()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.Label222.Name = "Label222"
        Me.Label222.Text = "Label222"
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(12, 12)
        Me.Controls.Add(Me.Label222)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(120, 23)
        Me.TextBox54.Location = New System.Drawing.Point(156, 12)
        Me.Controls.Add(Me.TextBox54)
        Me.Label223.Name = "Label223"
        Me.Label223.Text = "Label223"
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(284, 12)
        Me.Controls.Add(Me.Label223)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(120, 23)
        Me.TextBox53.Location = New System.Drawing.Point(428, 12)
        Me.Controls.Add(Me.TextBox53)
        Me.Label224.Name = "Label224"
        Me.Label224.Text = "Label224"
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(556, 12)
        Me.Controls.Add(Me.Label224)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(120, 23)
        Me.TextBox52.Location = New System.Drawing.Point(700, 12)
        Me.Controls.Add(Me.TextBox52)
        Me.Label225.Name = "Label225"
        Me.Label225.Text = "Label225"
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(828, 12)
        Me.Controls.Add(Me.Label225)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(120, 23)
        Me.TextBox51.Location = New System.Drawing.Point(972, 12)
        Me.Controls.Add(Me.TextBox51)
        Me.Label226.Name = "Label226"
        Me.Label226.Text = "Label226"
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(1100, 12)
        Me.Controls.Add(Me.Label226)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(120, 23)
        Me.TextBox50.Location = New System.Drawing.Point(12, 41)
        Me.Controls.Add(Me.TextBox50)
        Me.Label227.Name = "Label227"
        Me.Label227.Text = "Label227"
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(140, 41)
        Me.Controls.Add(Me.Label227)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(120, 23)
        Me.TextBox49.Location = New System.Drawing.Point(284, 41)
        Me.Controls.Add(Me.TextBox49)
        Me.Label228.Name = "Label228"
        Me.Label228.Text = "Label228"
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(412, 41)
        Me.Controls.Add(Me.Label228)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(120, 23)
        Me.TextBox48.Location = New System.Drawing.Point(556, 41)
        Me.Controls.Add(Me.TextBox48)
        Me.Label229.Name = "Label229"
        Me.Label229.Text = "Label229"
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(684, 41)
        Me.Controls.Add(Me.Label229)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(120, 23)
        Me.TextBox47.Location = New System.Drawing.Point(828, 41)
        Me.Controls.Add(Me.TextBox47)
        Me.Label230.Name = "Label230"
        Me.Label230.Text = "Label230"
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(956, 41)
        Me.Controls.Add(Me.Label230)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(120, 23)
        Me.TextBox46.Location = New System.Drawing.Point(1100, 41)
        Me.Controls.Add(Me.TextBox46)
        Me.Label231.Name = "Label231"
        Me.Label231.Text = "Label231"
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(12, 70)
        Me.Controls.Add(Me.Label231)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(120, 23)
        Me.TextBox45.Location = New System.Drawing.Point(156, 70)
        Me.Controls.Add(Me.TextBox45)
        Me.Label232.Name = "Label232"
        Me.Label232.Text = "Label232"
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(284, 70)
        Me.Controls.Add(Me.Label232)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(120, 23)
        Me.TextBox39.Location = New System.Drawing.Point(428, 70)
        Me.Controls.Add(Me.TextBox39)
        Me.Label233.Name = "Label233"
        Me.Label233.Text = "Label233"
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(556, 70)
        Me.Controls.Add(Me.Label233)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(120, 23)
        Me.TextBox41.Location = New System.Drawing.Point(700, 70)
        Me.Controls.Add(Me.TextBox41)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(120, 23)
        Me.TextBox29.Location = New System.Drawing.Point(828, 70)
        Me.Controls.Add(Me.TextBox29)
        Me.Label234.Name = "Label234"
        Me.Label234.Text = "Label234"
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(956, 70)
        Me.Controls.Add(Me.Label234)
        Me.Label235.Name = "Label235"
        Me.Label235.Text = "Label235"
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(1100, 70)
        Me.Controls.Add(Me.Label235)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(120, 23)
        Me.TextBox37.Location = New System.Drawing.Point(12, 99)
        Me.Controls.Add(Me.TextBox37)
        Me.Label236.Name = "Label236"
        Me.Label236.Text = "Label236"
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(140, 99)
        Me.Controls.Add(Me.Label236)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(120, 23)
        Me.TextBox36.Location = New System.Drawing.Point(284, 99)
        Me.Controls.Add(Me.TextBox36)
        Me.Label237.Name = "Label237"
        Me.Label237.Text = "Label237"
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(412, 99)
        Me.Controls.Add(Me.Label237)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(120, 23)
        Me.TextBox35.Location = New System.Drawing.Point(556, 99)
        Me.Controls.Add(Me.TextBox35)
        Me.Label238.Name = "Label238"
        Me.Label238.Text = "Label238"
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(684, 99)
        Me.Controls.Add(Me.Label238)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(120, 23)
        Me.TextBox34.Location = New System.Drawing.Point(828, 99)
        Me.Controls.Add(Me.TextBox34)
        Me.Label239.Name = "Label239"
        Me.Label239.Text = "Label239"
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(956, 99)
        Me.Controls.Add(Me.Label239)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(120, 23)
        Me.TextBox33.Location = New System.Drawing.Point(1100, 99)
        Me.Controls.Add(Me.TextBox33)
        Me.Label240.Name = "Label240"
        Me.Label240.Text = "Label240"
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(12, 128)
        Me.Controls.Add(Me.Label240)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(120, 23)
        Me.TextBox32.Location = New System.Drawing.Point(156, 128)
        Me.Controls.Add(Me.TextBox32)
        Me.Label241.Name = "Label241"
        Me.Label241.Text = "Label241"
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(284, 128)
        Me.Controls.Add(Me.Label241)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(120, 23)
        Me.TextBox31.Location = New System.Drawing.Point(428, 128)
        Me.Controls.Add(Me.TextBox31)
        Me.Label242.Name = "Label242"
        Me.Label242.Text = "Label242"
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(556, 128)
        Me.Controls.Add(Me.Label242)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(120, 23)
        Me.TextBox30.Location = New System.Drawing.Point(700, 128)
        Me.Controls.Add(Me.TextBox30)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Text = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 60)
        Me.GroupBox10.Location = New System.Drawing.Point(828, 128)
        Me.Controls.Add(Me.GroupBox10)
        Me.Label243.Name = "Label243"
        Me.Label243.Text = "Label243"
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(1036, 128)
        Me.Controls.Add(Me.Label243)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(120, 23)
        Me.TextBox44.Location = New System.Drawing.Point(1180, 128)
        Me.Controls.Add(Me.TextBox44)
        Me.Label244.Name = "Label244"
        Me.Label244.Text = "Label244"
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(12, 194)
        Me.Controls.Add(Me.Label244)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(120, 23)
        Me.TextBox43.Location = New System.Drawing.Point(156, 194)
        Me.Controls.Add(Me.TextBox43)
        Me.Label245.Name = "Label245"
        Me.Label245.Text = "Label245"
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(284, 194)
        Me.Controls.Add(Me.Label245)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(120, 23)
        Me.TextBox42.Location = New System.Drawing.Point(428, 194)
        Me.Controls.Add(Me.TextBox42)
        Me.Label246.Name = "Label246"
        Me.Label246.Text = "Label246"
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(556, 194)
        Me.Controls.Add(Me.Label246)
        Me.Label247.Name = "Label247"
        Me.Label247.Text = "Label247"
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(700, 194)
        Me.Controls.Add(Me.Label247)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(120, 23)
        Me.TextBox40.Location = New System.Drawing.Point(844, 194)
        Me.Controls.Add(Me.TextBox40)
        Me.Label248.Name = "Label248"
        Me.Label248.Text = "Label248"
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(972, 194)
        Me.Controls.Add(Me.Label248)
        Me.Label249.Name = "Label249"
        Me.Label249.Text = "Label249"
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(1116, 194)
        Me.Controls.Add(Me.Label249)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(120, 23)
        Me.TextBox26.Location = New System.Drawing.Point(12, 223)
        Me.Controls.Add(Me.TextBox26)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(120, 23)
        Me.TextBox27.Location = New System.Drawing.Point(140, 223)
        Me.Controls.Add(Me.TextBox27)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(120, 23)
        Me.TextBox28.Location = New System.Drawing.Point(268, 223)
        Me.Controls.Add(Me.TextBox28)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox2.Location = New System.Drawing.Point(396, 223)
        Me.Controls.Add(Me.ComboBox2)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(120, 23)
        Me.TextBox56.Location = New System.Drawing.Point(544, 223)
        Me.Controls.Add(Me.TextBox56)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(120, 23)
        Me.TextBox55.Location = New System.Drawing.Point(672, 223)
        Me.Controls.Add(Me.TextBox55)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(120, 23)
        Me.TextBox16.Location = New System.Drawing.Point(800, 223)
        Me.Controls.Add(Me.TextBox16)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(120, 23)
        Me.TextBox17.Location = New System.Drawing.Point(928, 223)
        Me.Controls.Add(Me.TextBox17)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(120, 23)
        Me.TextBox18.Location = New System.Drawing.Point(1056, 223)
        Me.Controls.Add(Me.TextBox18)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(120, 23)
        Me.TextBox19.Location = New System.Drawing.Point(12, 252)
        Me.Controls.Add(Me.TextBox19)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(120, 23)
        Me.TextBox20.Location = New System.Drawing.Point(140, 252)
        Me.Controls.Add(Me.TextBox20)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(120, 23)
        Me.TextBox21.Location = New System.Drawing.Point(268, 252)
        Me.Controls.Add(Me.TextBox21)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(120, 23)
        Me.TextBox22.Location = New System.Drawing.Point(396, 252)
        Me.Controls.Add(Me.TextBox22)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(120, 23)
        Me.TextBox23.Location = New System.Drawing.Point(524, 252)
        Me.Controls.Add(Me.TextBox23)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(120, 23)
        Me.TextBox24.Location = New System.Drawing.Point(652, 252)
        Me.Controls.Add(Me.TextBox24)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(120, 23)
        Me.TextBox25.Location = New System.Drawing.Point(780, 252)
        Me.Controls.Add(Me.TextBox25)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(120, 23)
        Me.TextBox11.Location = New System.Drawing.Point(908, 252)
        Me.Controls.Add(Me.TextBox11)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(120, 23)
        Me.TextBox12.Location = New System.Drawing.Point(1036, 252)
        Me.Controls.Add(Me.TextBox12)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 23)
        Me.TextBox13.Location = New System.Drawing.Point(1164, 252)
        Me.Controls.Add(Me.TextBox13)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 23)
        Me.TextBox14.Location = New System.Drawing.Point(12, 281)
        Me.Controls.Add(Me.TextBox14)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(120, 23)
        Me.TextBox15.Location = New System.Drawing.Point(140, 281)
        Me.Controls.Add(Me.TextBox15)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(120, 23)
        Me.TextBox10.Location = New System.Drawing.Point(268, 281)
        Me.Controls.Add(Me.TextBox10)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(120, 23)
        Me.TextBox9.Location = New System.Drawing.Point(396, 281)
        Me.Controls.Add(Me.TextBox9)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(120, 23)
        Me.TextBox8.Location = New System.Drawing.Point(524, 281)
        Me.Controls.Add(Me.TextBox8)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(120, 23)
        Me.TextBox7.Location = New System.Drawing.Point(652, 281)
        Me.Controls.Add(Me.TextBox7)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(120, 23)
        Me.TextBox6.Location = New System.Drawing.Point(780, 281)
        Me.Controls.Add(Me.TextBox6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Text = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(200, 60)
        Me.GroupBox11.Location = New System.Drawing.Point(908, 281)
        Me.Controls.Add(Me.GroupBox11)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(120, 23)
        Me.TextBox57.Location = New System.Drawing.Point(1116, 281)
        Me.Controls.Add(Me.TextBox57)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(130, 23)
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 347)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(150, 347)
        Me.Controls.Add(Me.CheckBox3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(120, 23)
        Me.TextBox2.Location = New System.Drawing.Point(308, 347)
        Me.Controls.Add(Me.TextBox2)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(120, 23)
        Me.TextBox58.Location = New System.Drawing.Point(436, 347)
        Me.Controls.Add(Me.TextBox58)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(120, 23)
        Me.TextBox59.Location = New System.Drawing.Point(564, 347)
        Me.Controls.Add(Me.TextBox59)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(120, 23)
        Me.TextBox38.Location = New System.Drawing.Point(692, 347)
        Me.Controls.Add(Me.TextBox38)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(120, 23)
        Me.TextBox60.Location = New System.Drawing.Point(820, 347)
        Me.Controls.Add(Me.TextBox60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(560, 220)
        Me.DataGridView1.Location = New System.Drawing.Point(12, 376)
        Me.Controls.Add(Me.DataGridView1)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 60)
        Me.GroupBox5.Location = New System.Drawing.Point(580, 376)
        Me.Controls.Add(Me.GroupBox5)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(788, 376)
        Me.Controls.Add(Me.CheckBox1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(946, 376)
        Me.Controls.Add(Me.CheckBox2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox3.Location = New System.Drawing.Point(1104, 376)
        Me.Controls.Add(Me.ComboBox3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox4.Location = New System.Drawing.Point(12, 602)
        Me.Controls.Add(Me.ComboBox4)
        Me.Label260.Name = "Label260"
        Me.Label260.Text = "Label260"
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(160, 602)
        Me.Controls.Add(Me.Label260)
        Me.Label261.Name = "Label261"
        Me.Label261.Text = "Label261"
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(304, 602)
        Me.Controls.Add(Me.Label261)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "Label103"
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(448, 602)
        Me.Controls.Add(Me.Label103)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "Label130"
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(592, 602)
        Me.Controls.Add(Me.Label130)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "Label104"
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(736, 602)
        Me.Controls.Add(Me.Label104)
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "Label129"
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(880, 602)
        Me.Controls.Add(Me.Label129)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "Label106"
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(1024, 602)
        Me.Controls.Add(Me.Label106)
        Me.Label127.Name = "Label127"
        Me.Label127.Text = "Label127"
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(12, 631)
        Me.Controls.Add(Me.Label127)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "Label107"
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(156, 631)
        Me.Controls.Add(Me.Label107)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "Label126"
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(300, 631)
        Me.Controls.Add(Me.Label126)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "Label108"
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(444, 631)
        Me.Controls.Add(Me.Label108)
        Me.Label125.Name = "Label125"
        Me.Label125.Text = "Label125"
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(588, 631)
        Me.Controls.Add(Me.Label125)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "Label109"
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(732, 631)
        Me.Controls.Add(Me.Label109)
        Me.Label124.Name = "Label124"
        Me.Label124.Text = "Label124"
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(876, 631)
        Me.Controls.Add(Me.Label124)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "Label110"
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(1020, 631)
        Me.Controls.Add(Me.Label110)
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "Label123"
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(1164, 631)
        Me.Controls.Add(Me.Label123)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 660)
        Me.Controls.Add(Me.Label2)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Label111"
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(128, 660)
        Me.Controls.Add(Me.Label111)
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "Label122"
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(272, 660)
        Me.Controls.Add(Me.Label122)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "Label113"
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(416, 660)
        Me.Controls.Add(Me.Label113)
        Me.Label142.Name = "Label142"
        Me.Label142.Text = "Label142"
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(560, 660)
        Me.Controls.Add(Me.Label142)
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "Label114"
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(704, 660)
        Me.Controls.Add(Me.Label114)
        Me.Label141.Name = "Label141"
        Me.Label141.Text = "Label141"
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(848, 660)
        Me.Controls.Add(Me.Label141)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "Label115"
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(992, 660)
        Me.Controls.Add(Me.Label115)
        Me.Label140.Name = "Label140"
        Me.Label140.Text = "Label140"
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(1136, 660)
        Me.Controls.Add(Me.Label140)
        Me.Label116.Name = "Label116"
        Me.Label116.Text = "Label116"
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(12, 689)
        Me.Controls.Add(Me.Label116)
        Me.Label139.Name = "Label139"
        Me.Label139.Text = "Label139"
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(156, 689)
        Me.Controls.Add(Me.Label139)
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "Label117"
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(300, 689)
        Me.Controls.Add(Me.Label117)
        Me.Label138.Name = "Label138"
        Me.Label138.Text = "Label138"
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(444, 689)
        Me.Controls.Add(Me.Label138)
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "Label118"
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(588, 689)
        Me.Controls.Add(Me.Label118)
        Me.Label137.Name = "Label137"
        Me.Label137.Text = "Label137"
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(732, 689)
        Me.Controls.Add(Me.Label137)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "Label119"
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(876, 689)
        Me.Controls.Add(Me.Label119)
        Me.Label136.Name = "Label136"
        Me.Label136.Text = "Label136"
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(1020, 689)
        Me.Controls.Add(Me.Label136)
        Me.Label120.Name = "Label120"
        Me.Label120.Text = "Label120"
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(1164, 689)
        Me.Controls.Add(Me.Label120)
        Me.Label135.Name = "Label135"
        Me.Label135.Text = "Label135"
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(12, 718)
        Me.Controls.Add(Me.Label135)
        Me.Label150.Name = "Label150"
        Me.Label150.Text = "Label150"
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(156, 718)
        Me.Controls.Add(Me.Label150)
        Me.Label148.Name = "Label148"
        Me.Label148.Text = "Label148"
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(300, 718)
        Me.Controls.Add(Me.Label148)
        Me.Label147.Name = "Label147"
        Me.Label147.Text = "Label147"
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(444, 718)
        Me.Controls.Add(Me.Label147)
        Me.Label149.Name = "Label149"
        Me.Label149.Text = "Label149"
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(588, 718)
        Me.Controls.Add(Me.Label149)
        Me.Label161.Name = "Label161"
        Me.Label161.Text = "Label161"
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(732, 718)
        Me.Controls.Add(Me.Label161)
        Me.Label99.Name = "Label99"
        Me.Label99.Text = "Label99"
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(876, 718)
        Me.Controls.Add(Me.Label99)
        Me.Label180.Name = "Label180"
        Me.Label180.Text = "Label180"
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(1006, 718)
        Me.Controls.Add(Me.Label180)
        Me.Label179.Name = "Label179"
        Me.Label179.Text = "Label179"
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(1150, 718)
        Me.Controls.Add(Me.Label179)
        Me.Label178.Name = "Label178"
        Me.Label178.Text = "Label178"
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(12, 747)
        Me.Controls.Add(Me.Label178)
        Me.Label177.Name = "Label177"
        Me.Label177.Text = "Label177"
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(156, 747)
        Me.Controls.Add(Me.Label177)
        Me.Label176.Name = "Label176"
        Me.Label176.Text = "Label176"
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(300, 747)
        Me.Controls.Add(Me.Label176)
        Me.Label175.Name = "Label175"
        Me.Label175.Text = "Label175"
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(444, 747)
        Me.Controls.Add(Me.Label175)
        Me.Label134.Name = "Label134"
        Me.Label134.Text = "Label134"
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(588, 747)
        Me.Controls.Add(Me.Label134)
        Me.Label173.Name = "Label173"
        Me.Label173.Text = "Label173"
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(732, 747)
        Me.Controls.Add(Me.Label173)
        Me.Label172.Name = "Label172"
        Me.Label172.Text = "Label172"
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(876, 747)
        Me.Controls.Add(Me.Label172)
        Me.Label171.Name = "Label171"
        Me.Label171.Text = "Label171"
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(1020, 747)
        Me.Controls.Add(Me.Label171)
        Me.Label170.Name = "Label170"
        Me.Label170.Text = "Label170"
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(1164, 747)
        Me.Controls.Add(Me.Label170)
        Me.Label169.Name = "Label169"
        Me.Label169.Text = "Label169"
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(12, 776)
        Me.Controls.Add(Me.Label169)
        Me.Label168.Name = "Label168"
        Me.Label168.Text = "Label168"
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(156, 776)
        Me.Controls.Add(Me.Label168)
        Me.Label188.Name = "Label188"
        Me.Label188.Text = "Label188"
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(300, 776)
        Me.Controls.Add(Me.Label188)
        Me.Label187.Name = "Label187"
        Me.Label187.Text = "Label187"
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(444, 776)
        Me.Controls.Add(Me.Label187)
        Me.Label186.Name = "Label186"
        Me.Label186.Text = "Label186"
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(588, 776)
        Me.Controls.Add(Me.Label186)
        Me.Label185.Name = "Label185"
        Me.Label185.Text = "Label185"
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(732, 776)
        Me.Controls.Add(Me.Label185)
        Me.Label184.Name = "Label184"
        Me.Label184.Text = "Label184"
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(876, 776)
        Me.Controls.Add(Me.Label184)
        Me.Label183.Name = "Label183"
        Me.Label183.Text = "Label183"
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(1020, 776)
        Me.Controls.Add(Me.Label183)
        Me.Label182.Name = "Label182"
        Me.Label182.Text = "Label182"
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(1164, 776)
        Me.Controls.Add(Me.Label182)
        Me.Label181.Name = "Label181"
        Me.Label181.Text = "Label181"
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(12, 805)
        Me.Controls.Add(Me.Label181)
        Me.Label192.Name = "Label192"
        Me.Label192.Text = "Label192"
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(156, 805)
        Me.Controls.Add(Me.Label192)
        Me.Label191.Name = "Label191"
        Me.Label191.Text = "Label191"
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(300, 805)
        Me.Controls.Add(Me.Label191)
        Me.Label160.Name = "Label160"
        Me.Label160.Text = "Label160"
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(444, 805)
        Me.Controls.Add(Me.Label160)
        Me.Label162.Name = "Label162"
        Me.Label162.Text = "Label162"
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(588, 805)
        Me.Controls.Add(Me.Label162)
        Me.Label163.Name = "Label163"
        Me.Label163.Text = "Label163"
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(732, 805)
        Me.Controls.Add(Me.Label163)
        Me.Label206.Name = "Label206"
        Me.Label206.Text = "Label206"
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(876, 805)
        Me.Controls.Add(Me.Label206)
        Me.Label205.Name = "Label205"
        Me.Label205.Text = "Label205"
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(1020, 805)
        Me.Controls.Add(Me.Label205)
        Me.Label204.Name = "Label204"
        Me.Label204.Text = "Label204"
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(1164, 805)
        Me.Controls.Add(Me.Label204)
        Me.Label203.Name = "Label203"
        Me.Label203.Text = "Label203"
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(12, 834)
        Me.Controls.Add(Me.Label203)
        Me.Label202.Name = "Label202"
        Me.Label202.Text = "Label202"
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(156, 834)
        Me.Controls.Add(Me.Label202)
        Me.Label201.Name = "Label201"
        Me.Label201.Text = "Label201"
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(300, 834)
        Me.Controls.Add(Me.Label201)
        Me.Label199.Name = "Label199"
        Me.Label199.Text = "Label199"
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(444, 834)
        Me.Controls.Add(Me.Label199)
        Me.Label198.Name = "Label198"
        Me.Label198.Text = "Label198"
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(588, 834)
        Me.Controls.Add(Me.Label198)
        Me.Label197.Name = "Label197"
        Me.Label197.Text = "Label197"
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(732, 834)
        Me.Controls.Add(Me.Label197)
        Me.Label196.Name = "Label196"
        Me.Label196.Text = "Label196"
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(876, 834)
        Me.Controls.Add(Me.Label196)
        Me.Label195.Name = "Label195"
        Me.Label195.Text = "Label195"
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(1020, 834)
        Me.Controls.Add(Me.Label195)
        Me.Label194.Name = "Label194"
        Me.Label194.Text = "Label194"
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(1164, 834)
        Me.Controls.Add(Me.Label194)
        Me.Label165.Name = "Label165"
        Me.Label165.Text = "Label165"
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(12, 863)
        Me.Controls.Add(Me.Label165)
        Me.Label214.Name = "Label214"
        Me.Label214.Text = "Label214"
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(156, 863)
        Me.Controls.Add(Me.Label214)
        Me.Label213.Name = "Label213"
        Me.Label213.Text = "Label213"
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(300, 863)
        Me.Controls.Add(Me.Label213)
        Me.Label212.Name = "Label212"
        Me.Label212.Text = "Label212"
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(444, 863)
        Me.Controls.Add(Me.Label212)
        Me.Label211.Name = "Label211"
        Me.Label211.Text = "Label211"
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(588, 863)
        Me.Controls.Add(Me.Label211)
        Me.Label210.Name = "Label210"
        Me.Label210.Text = "Label210"
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(732, 863)
        Me.Controls.Add(Me.Label210)
        Me.Label209.Name = "Label209"
        Me.Label209.Text = "Label209"
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(876, 863)
        Me.Controls.Add(Me.Label209)
        Me.Label208.Name = "Label208"
        Me.Label208.Text = "Label208"
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(1020, 863)
        Me.Controls.Add(Me.Label208)
        Me.Label207.Name = "Label207"
        Me.Label207.Text = "Label207"
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(1164, 863)
        Me.Controls.Add(Me.Label207)
        Me.Label164.Name = "Label164"
        Me.Label164.Text = "Label164"
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(12, 892)
        Me.Controls.Add(Me.Label164)
        Me.Label100.Name = "Label100"
        Me.Label100.Text = "Label100"
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(156, 892)
        Me.Controls.Add(Me.Label100)
        Me.Label133.Name = "Label133"
        Me.Label133.Text = "Label133"
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(300, 892)
        Me.Controls.Add(Me.Label133)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "Label101"
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(444, 892)
        Me.Controls.Add(Me.Label101)
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "Label132"
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(588, 892)
        Me.Controls.Add(Me.Label132)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Label102"
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(732, 892)
        Me.Controls.Add(Me.Label102)
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "Label131"
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(876, 892)
        Me.Controls.Add(Me.Label131)
        Me.AutoScroll = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 900)
        Me.Name = "私有財務"
        Me.Text = "私有財務"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
