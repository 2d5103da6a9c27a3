' Lays out a divination reading on a Windows Forms screen from a chosen date and a set of lines.
' Set_萬年曆 reads the year, month, 旬 and day pillars and the two 旬空 values for DateTimePicker1's
' date from the 萬年曆 table into TextBox1 to TextBox4, TextBox97 and TextBox98. Later steps read
' those boxes back: Set_萬年曆五行 and Set_相氣休囚 look up a pillar's last character in 地支五行, and Set_六獸
' and Set_日長生 work from the day stem and the day element. Each query puts its text in SQL1, calls
' CmdSet_For_dr, reads dr and then closes conn and dr, so queries run one at a time. Button1_Click
' runs the chain in an order where no step runs before the text boxes it reads have been filled.
Partial Public Class 卜卦2
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Loop counter for Set_萬年曆五行, kept as a field rather than a local; it holds 5 when that loop
    ''' ends, and any other code that reads it between calls sees that value.
    ''' </summary>
    Private NUM1 As Integer
    ''' <summary>
    ''' Its date, formatted as yyyy/MM/dd, selects the 萬年曆 row in Set_萬年曆, so this value decides
    ''' every pillar shown on the form.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' TextBox1 to TextBox4 hold the year, month, 旬 and day pillars in that order; the lookups read
    ''' the last character of each and the first character of TextBox4.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox5 to TextBox8 receive the elements of the four pillars from Set_萬年曆五行; TextBox8, the
    ''' day's element, drives Set_日長生.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox97 and TextBox98 receive 旬空1 and 旬空2 from the same 萬年曆 row as the pillars.
    ''' </summary>
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox131 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox129 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox124 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox121 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox120 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox138 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox137 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox136 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox135 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox133 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox145 to TextBox156 form a run of twelve branch cells that Set_日長生 fills in order, one
    ''' consecutive branch per box.
    ''' </summary>
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox153 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox152 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox151 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox150 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox148 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox147 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox146 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox145 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox227 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox226 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Columns 0 to 14 are indexed directly by Set_grid, so the grid needs at least fifteen columns
    ''' before that method runs.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox188 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox187 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Leaves only columns 0, 1, 10 and 11 visible, at widths 53, 87, 90 and 285, or 515 pixels in
    ''' all; the other indexes are hidden rather than removed, so their values stay in the grid's
    ''' rows.
    ''' </summary>
    Private Sub Set_grid()
        ' Item(n) throws if the grid has fewer than n+1 columns, so this must run after the grid's
        ' columns exist.
        DataGridView1.Columns.Item(0).Width = 53
        DataGridView1.Columns.Item(1).Width = 87
        DataGridView1.Columns.Item(2).Visible = False
        DataGridView1.Columns.Item(3).Visible = False
        DataGridView1.Columns.Item(4).Visible = False
        DataGridView1.Columns.Item(5).Visible = False
        DataGridView1.Columns.Item(6).Visible = False
        DataGridView1.Columns.Item(7).Visible = False
        DataGridView1.Columns.Item(8).Visible = False
        DataGridView1.Columns.Item(9).Visible = False
        DataGridView1.Columns.Item(10).Width = 90
        DataGridView1.Columns.Item(11).Width = 285
        DataGridView1.Columns.Item(12).Visible = False
        DataGridView1.Columns.Item(13).Visible = False
        DataGridView1.Columns.Item(14).Visible = False
    End Sub
    ''' <summary>
    ''' Hides the marker boxes and labels that later steps show; it runs at load and again at the
    ''' start of Button1_Click, so marks from the last reading do not carry over into a new one.
    ''' </summary>
    Private Sub Set_格式設定()
        TextBox25.Visible = False : TextBox26.Visible = False
        TextBox27.Visible = False : TextBox28.Visible = False
        TextBox29.Visible = False : TextBox30.Visible = False
        TextBox31.Visible = False : TextBox32.Visible = False
        TextBox33.Visible = False : TextBox34.Visible = False
        TextBox35.Visible = False : TextBox36.Visible = False
        TextBox37.Visible = False : TextBox38.Visible = False
        TextBox39.Visible = False : TextBox40.Visible = False
        TextBox41.Visible = False : TextBox42.Visible = False
        TextBox43.Visible = False : TextBox44.Visible = False
        TextBox45.Visible = False : TextBox46.Visible = False
        TextBox47.Visible = False : TextBox48.Visible = False
        TextBox49.Visible = False : TextBox50.Visible = False
        TextBox51.Visible = False : TextBox52.Visible = False
        TextBox53.Visible = False : TextBox54.Visible = False
        Label34.Visible = False : Label35.Visible = False
        Label36.Visible = False : Label37.Visible = False
        Label38.Visible = False : Label39.Visible = False

        TextBox55.Visible = False : TextBox56.Visible = False
        TextBox57.Visible = False : TextBox58.Visible = False
        TextBox59.Visible = False : TextBox60.Visible = False
        TextBox61.Visible = False : TextBox62.Visible = False
        TextBox63.Visible = False : TextBox64.Visible = False
        TextBox65.Visible = False : TextBox66.Visible = False
        TextBox67.Visible = False : TextBox68.Visible = False
        TextBox69.Visible = False : TextBox70.Visible = False
        TextBox71.Visible = False : TextBox72.Visible = False
        TextBox73.Visible = False : TextBox74.Visible = False
        TextBox75.Visible = False : TextBox76.Visible = False
        TextBox77.Visible = False : TextBox78.Visible = False
        TextBox79.Visible = False : TextBox80.Visible = False
        TextBox81.Visible = False : TextBox82.Visible = False
        TextBox83.Visible = False : TextBox84.Visible = False
        TextBox85.Visible = False : TextBox86.Visible = False
        TextBox87.Visible = False : TextBox88.Visible = False
        TextBox89.Visible = False : TextBox90.Visible = False
        TextBox91.Visible = False : TextBox92.Visible = False
        TextBox93.Visible = False : TextBox94.Visible = False
        TextBox95.Visible = False : TextBox96.Visible = False

        TextBox102.Visible = False : TextBox103.Visible = False
        TextBox104.Visible = False : TextBox105.Visible = False
        TextBox106.Visible = False : TextBox107.Visible = False
        TextBox108.Visible = False : TextBox109.Visible = False
        TextBox110.Visible = False : TextBox111.Visible = False
        TextBox112.Visible = False : TextBox113.Visible = False
        TextBox114.Visible = False : TextBox115.Visible = False
        TextBox116.Visible = False : TextBox117.Visible = False
        TextBox118.Visible = False : TextBox119.Visible = False
        TextBox120.Visible = False : TextBox121.Visible = False
        TextBox122.Visible = False : TextBox123.Visible = False
        TextBox124.Visible = False : TextBox125.Visible = False
        TextBox126.Visible = False : TextBox127.Visible = False
        TextBox128.Visible = False : TextBox129.Visible = False
        TextBox130.Visible = False : TextBox131.Visible = False
        Label40.Visible = False : Label41.Visible = False
        Label42.Visible = False : Label43.Visible = False
        Label44.Visible = False : Label45.Visible = False

        ' Only visibility changes here; the Text of every hidden box is left as it was.
        TextBox133.Visible = False : TextBox134.Visible = False : TextBox135.Visible = False
        TextBox136.Visible = False : TextBox137.Visible = False : TextBox138.Visible = False

        TextBox226.Visible = False : TextBox227.Visible = False
        TextBox193.Visible = False : TextBox194.Visible = False : TextBox195.Visible = False
        TextBox196.Visible = False : TextBox197.Visible = False : TextBox198.Visible = False
    End Sub
    ''' <summary>
    ''' Fills the four pillars and the two 旬空 values for the picked date; if no row matches, the
    ''' boxes keep their earlier text and the later steps work from stale values.
    ''' </summary>
    Private Sub Set_萬年曆()
        ConnOpen()
        ' The date is put into the SQL text as yyyy/MM/dd, so it must match the 西元 column's stored
        ' text exactly; for example, the first of March 2024 is sent as 2024/03/01.
        SQL1 = "SELECT 年, 月, 旬, 日, 旬空1, 旬空2 FROM 萬年曆 " & _
                "WHERE (西元 = '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "')"

        CmdSet_For_dr()

        ' Only the first matching row is read, so if a date appears twice, later rows are ignored.
        If dr.Read Then
            TextBox1.Text = dr.Item("年").ToString
            TextBox2.Text = dr.Item("月").ToString
            TextBox3.Text = dr.Item("旬").ToString
            TextBox4.Text = dr.Item("日").ToString
            TextBox97.Text = dr.Item("旬空1").ToString
            TextBox98.Text = dr.Item("旬空2").ToString
        End If

        ' Both the connection and the reader are closed before the method returns, so the next
        ' query can open them again.
        conn.Close()
        dr.Close()
    End Sub
    ''' <summary>
    ''' For each of the four pillars, looks up the element of its last character in 地支五行 and writes
    ''' it to the matching box: pillar 1 to TextBox5, 2 to TextBox6, 3 to TextBox7 and 4 to
    ''' TextBox8.
    ''' </summary>
    Private Sub Set_萬年曆五行()
        For NUM1 = 1 To 4

            ' RIGHT(...,1) takes the branch from a stem-branch pair, so a pillar of 甲子 is matched
            ' on 子; single quotes are doubled so the pillar text stays inside the SQL string
            ' literal.
            Dim S1 As String = "(地支 = RIGHT('" & Replace(TextBox1.Text, "'", "''") & "', 1))"
            Dim S2 As String = "(地支 = RIGHT('" & Replace(TextBox2.Text, "'", "''") & "', 1))"
            Dim S3 As String = "(地支 = RIGHT('" & Replace(TextBox3.Text, "'", "''") & "', 1))"
            Dim S4 As String = "(地支 = RIGHT('" & Replace(TextBox4.Text, "'", "''") & "', 1))"

            ConnOpen()
            ' Only the WHERE clause for the current NUM1 is used; all four are built on each pass,
            ' but just one reaches SQL1.
            If NUM1 = 1 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & S1
            If NUM1 = 2 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & S2
            If NUM1 = 3 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & S3
            If NUM1 = 4 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & S4
            CmdSet_For_dr()
            ' With no matching row, that pillar's element box keeps its earlier text.
            If dr.Read Then
                If NUM1 = 1 Then TextBox5.Text = dr.Item("五行").ToString
                If NUM1 = 2 Then TextBox6.Text = dr.Item("五行").ToString
                If NUM1 = 3 Then TextBox7.Text = dr.Item("五行").ToString
                If NUM1 = 4 Then TextBox8.Text = dr.Item("五行").ToString
            End If

            conn.Close()
            dr.Close()
        Next
        ' TextBox9 repeats the month pillar's element from TextBox6, so it is only correct after
        ' the loop has filled TextBox6.
        TextBox9.Text = TextBox6.Text
    End Sub
    ''' <summary>
    ''' Reads the 相, 氣, 休 and 囚 entries for the month pillar's branch into TextBox10, TextBox11,
    ''' TextBox187 and TextBox188; it depends on TextBox2 already holding the month pillar from
    ''' Set_萬年曆.
    ''' </summary>
    Private Sub Set_相氣休囚()
        ConnOpen()
        SQL1 = "SELECT 相, 氣, 休, 囚 FROM 地支五行 " & _
               "WHERE     (地支 = RIGHT('" & Replace(TextBox2.Text, "'", "''") & "', 1))"
        CmdSet_For_dr()
        ' No row leaves all four boxes unchanged.
        If dr.Read Then
            TextBox10.Text = dr.Item("相").ToString
            TextBox11.Text = dr.Item("氣").ToString
            TextBox187.Text = dr.Item("休").ToString
            TextBox188.Text = dr.Item("囚").ToString
        End If
        conn.Close()
        dr.Close()
    End Sub
    ''' <summary>
    ''' Picks the order of the six beasts in Label9 to Label14 from the first character of the day
    ''' pillar (its stem). Each stem group moves the same six-name cycle one place: 甲/乙 start at 青龍,
    ''' 丙/丁 at 朱雀, 戊 at 勾陳, 己 at 騰蛇, 庚/辛 at 白虎 and 壬/癸 at 玄武.
    ''' </summary>
    Private Sub Set_六獸()
        ' An empty day pillar or a character outside the ten stems matches no branch, and the
        ' labels keep their last text.
        If Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "甲" Or Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "乙" Then
            Label9.Text = "青龍" : Label10.Text = "朱雀" : Label11.Text = "勾陳"
            Label12.Text = "騰蛇" : Label13.Text = "白虎" : Label14.Text = "玄武"
        ElseIf Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "丙" Or Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "丁" Then
            Label9.Text = "朱雀" : Label10.Text = "勾陳" : Label11.Text = "騰蛇"
            Label12.Text = "白虎" : Label13.Text = "玄武" : Label14.Text = "青龍"
        ElseIf Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "戊" Then
            Label9.Text = "勾陳" : Label10.Text = "騰蛇" : Label11.Text = "白虎"
            Label12.Text = "玄武" : Label13.Text = "青龍" : Label14.Text = "朱雀"
        ElseIf Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "己" Then
            Label9.Text = "騰蛇" : Label10.Text = "白虎" : Label11.Text = "玄武"
            Label12.Text = "青龍" : Label13.Text = "朱雀" : Label14.Text = "勾陳"
        ElseIf Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "庚" Or Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "辛" Then
            Label9.Text = "白虎" : Label10.Text = "玄武" : Label11.Text = "青龍"
            Label12.Text = "朱雀" : Label13.Text = "勾陳" : Label14.Text = "騰蛇"
        ElseIf Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "壬" Or Microsoft.VisualBasic.Left(TextBox4.Text, 1) = "癸" Then
            Label9.Text = "玄武" : Label10.Text = "青龍" : Label11.Text = "朱雀"
            Label12.Text = "勾陳" : Label13.Text = "騰蛇" : Label14.Text = "白虎"
        End If
    End Sub
    ''' <summary>
    ''' Writes twelve consecutive branches into TextBox145 to TextBox156, starting from a branch
    ''' chosen by the day element in TextBox8: 火 starts at 寅, 金 at 巳, 水 and 土 at 申, and 木 at 亥. For
    ''' example, 木 gives 亥 in TextBox145, 子 in TextBox146 and so on, ending with 戌 in TextBox156.
    ''' </summary>
    Private Sub Set_日長生()
        If TextBox8.Text = "火" Then
            TextBox145.Text = "寅" : TextBox146.Text = "卯" : TextBox147.Text = "辰"
            TextBox148.Text = "巳" : TextBox149.Text = "午" : TextBox150.Text = "未"
            TextBox151.Text = "申" : TextBox152.Text = "酉" : TextBox153.Text = "戌"
            TextBox154.Text = "亥" : TextBox155.Text = "子" : TextBox156.Text = "丑"
        ElseIf TextBox8.Text = "金" Then
            TextBox145.Text = "巳" : TextBox146.Text = "午" : TextBox147.Text = "未"
            TextBox148.Text = "申" : TextBox149.Text = "酉" : TextBox150.Text = "戌"
            TextBox151.Text = "亥" : TextBox152.Text = "子" : TextBox153.Text = "丑"
            TextBox154.Text = "寅" : TextBox155.Text = "卯" : TextBox156.Text = "辰"
        ElseIf TextBox8.Text = "水" Then
            TextBox145.Text = "申" : TextBox146.Text = "酉" : TextBox147.Text = "戌"
            TextBox148.Text = "亥" : TextBox149.Text = "子" : TextBox150.Text = "丑"
            TextBox151.Text = "寅" : TextBox152.Text = "卯" : TextBox153.Text = "辰"
            TextBox154.Text = "巳" : TextBox155.Text = "午" : TextBox156.Text = "未"
        ElseIf TextBox8.Text = "木" Then
            TextBox145.Text = "亥" : TextBox146.Text = "子" : TextBox147.Text = "丑"
            TextBox148.Text = "寅" : TextBox149.Text = "卯" : TextBox150.Text = "辰"
            TextBox151.Text = "巳" : TextBox152.Text = "午" : TextBox153.Text = "未"
            TextBox154.Text = "申" : TextBox155.Text = "酉" : TextBox156.Text = "戌"
        ElseIf TextBox8.Text = "土" Then
            TextBox145.Text = "申" : TextBox146.Text = "酉" : TextBox147.Text = "戌"
            TextBox148.Text = "亥" : TextBox149.Text = "子" : TextBox150.Text = "丑"
            TextBox151.Text = "寅" : TextBox152.Text = "卯" : TextBox153.Text = "辰"
            TextBox154.Text = "巳" : TextBox155.Text = "午" : TextBox156.Text = "未"
        End If
    End Sub

    Private Sub 卜卦2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hides the markers before the form is first shown, so they appear only once a reading
        ' sets them.
        Set_格式設定()
    End Sub
    ''' <summary>
    ''' 取卦 reads the six line ComboBoxes into both hexagrams and their trigram numbers.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The lines are taken without reading the date, so this does not refresh the pillars or
        ' the other readings.
        Set_取卦()
    End Sub
    ''' <summary>
    ''' 排卦 hides the marks of the last reading, takes the lines again, reads the date's pillars
    ''' from 萬年曆 and then every reading in the order the Set_ methods depend on each other.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Runs first, so every marker a later step might show starts out hidden.
        Set_格式設定()
        Set_取卦()
        ' Set_萬年曆 must run before Set_萬年曆五行, Set_相氣休囚 and Set_六獸, because those three read
        ' TextBox1 to TextBox4.
        Set_萬年曆()
        ' This fills TextBox8, which Set_日長生 reads two calls later.
        Set_萬年曆五行()
        Set_相氣休囚()
        ' Set_六獸 uses only the day stem from TextBox4, so its place after Set_萬年曆 is what matters.
        Set_六獸()
        Set_日長生()
        ' The hexagram steps run after the date steps, so the pillars and 旬空 in TextBox1 to
        ' TextBox4, TextBox97 and TextBox98 are already current when they start.
        Set_排卦()
        Set_掛名()
        Set_掛地支五行()
        Set_世應伏身()
        Set_伏掛五行()
        Set_月建月破()
        Set_旬空()
        Set_日建日沖()
        ' The 伏卦 checks come after Set_世應伏身 and Set_伏掛五行 in this order, matching the 月建月破, 旬空 and
        ' 日建日沖 checks above them.
        Set_伏卦月建月破()
        Set_伏卦旬空()
        Set_伏卦日建日沖()
    End Sub
    ''' <summary>
    ''' 金絕于寅, 木絕于申, 火絕于亥 and 水絕于巳 fill the 用 column (TextBox157 to TextBox168) with that
    ''' element's twelve stages, from its 長生 branch on, as Set_日長生 does for the day.
    ''' </summary>
    Private Sub Label80_Click(sender As Object, e As EventArgs) Handles Label80.Click, Label81.Click, Label82.Click, Label84.Click
        ' A branch string with 子 at index 0, so a branch's position is its index and twelve
        ' positions wrap back to 子.
        Dim 地支 As String = "子丑寅卯辰巳午未申酉戌亥"
        ' Label80 starts at 巳 (index 5), Label81 at 亥 (11) and Label82 at 寅 (2); any other sender,
        ' here Label84, falls through to 申 (8).
        Dim 起 As Integer = 地支.IndexOf(If(sender Is Label80, "巳", If(sender Is Label81, "亥", If(sender Is Label82, "寅", "申"))))
        ' The twelve boxes are taken in array order, so 用(0) gets the starting branch and 用(11)
        ' the one before it.
        Dim 用() As TextBox = {TextBox157, TextBox158, TextBox159, TextBox160, TextBox161, TextBox162,
                               TextBox163, TextBox164, TextBox165, TextBox166, TextBox167, TextBox168}
        ' Mod 12 wraps the index around; with Label80, i=0 gives index 5 (巳) and i=11 gives (5+11)
        ' Mod 12 = 4 (辰).
        For i As Integer = 0 To 11
            用(i).Text = 地支.Chars((起 + i) Mod 12)
        Next
    End Sub
    ''' <summary>
    ''' 三合成局 lists in TextBox200 each 三合 set whose three branches all stand among the six line
    ''' branches (Label27 to Label32).
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' The six branch labels are joined into one string, and each 局 is tested with Contains, so
        ' a branch counts wherever it stands and however often it appears.
        Dim 卦支 As String = Label27.Text & Label28.Text & Label29.Text & Label30.Text & Label31.Text & Label32.Text
        ' The box is cleared first, so it stays empty when no set matches and never keeps results
        ' from an earlier click.
        TextBox200.Text = ""
        ' Each entry holds its three branches in positions 0 to 2, followed by the name of its 局;
        ' only those first three characters are tested.
        For Each 局 As String In {"申子辰水局", "亥卯未木局", "寅午戌火局", "巳酉丑金局"}
            ' Every matching set is added with a trailing space, so lines holding 申, 子 and 辰 give
            ' 申子辰水局 followed by a space, and two matches are both listed.
            If 卦支.Contains(局(0)) And 卦支.Contains(局(1)) And 卦支.Contains(局(2)) Then TextBox200.Text &= 局 & " "
        Next
    End Sub
    ''' <summary>
    ''' 貴人歌訣 puts the 貴人 branches of the day stem (first character of TextBox4) in TextBox199.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        ' Only the stem, the first character of the day pillar, is matched; an empty day pillar or
        ' any other character matches no case and leaves TextBox199 unchanged.
        Select Case Microsoft.VisualBasic.Left(TextBox4.Text, 1)
            ' 甲, 戊 and 庚 share one pair of branches, so a day pillar starting with 戊 also shows 丑
            ' 未.
            Case "甲", "戊", "庚" : TextBox199.Text = "丑 未"
            Case "乙", "己" : TextBox199.Text = "子 申"
            Case "丙", "丁" : TextBox199.Text = "亥 酉"
            Case "壬", "癸" : TextBox199.Text = "卯 巳"
            ' 辛 is a case of its own and is not grouped with 庚.
            Case "辛" : TextBox199.Text = "午 寅"
        End Select
    End Sub

End Class
