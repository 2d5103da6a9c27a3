Imports System.Reflection

''' <summary>卜卦2: the date's pillars and the hexagram's readings from its own buttons.</summary>
Public Class 卜卦測試

    ''' <summary>
    ''' Requires a successful sign-in, then closes the form 畫面 holds before reading 畫面.卜卦2 again, so
    ''' a test does not reuse a 卜卦2 that an earlier test left open.
    ''' </summary>
    Private Shared Function 開啟() As seldavik.卜卦2
        Assert.Equal(DialogResult.OK, 登入())
        畫面.卜卦2.Close()
        Dim 卦 = 畫面.卜卦2
        卦.Show()
        Return 卦
    End Function

    ''' <summary>Lines from 初爻 to 上爻, as the six ComboBoxes take them.</summary>
    Private Shared Sub 排卦(卦 As seldavik.卜卦2, 日期 As Date, ParamArray 爻() As String)
        卦.DateTimePicker1.Value = 日期
        ' The six boxes are taken in this order, which skips ComboBox4 and ComboBox5; 爻(i) goes
        ' into 盒(i), so 爻 needs at least six entries or indexing throws.
        Dim 盒() As ComboBox = {卦.ComboBox1, 卦.ComboBox2, 卦.ComboBox3, 卦.ComboBox6, 卦.ComboBox7, 卦.ComboBox8}
        For i As Integer = 0 To 5
            盒(i).Text = 爻(i)
        Next
        卦.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub 兩個日期排出各自的卦與斷語()
        Dim 卦 = 開啟()
        排卦(卦, #3/20/2025#, "- -", "O", "- -", "一", "一", "一")
        ' TextBox1 to TextBox4 hold four stem-branch pairs, the first being the year (乙巳 for
        ' 2025).
        Assert.Equal({"乙巳", "己卯", "甲申", "戊子"}, {卦.TextBox1.Text, 卦.TextBox2.Text, 卦.TextBox3.Text, 卦.TextBox4.Text})
        Assert.Equal("天水訟", 卦.TextBox24.Text)
        Assert.Equal("火", 卦.TextBox99.Text)
        Assert.Equal("天地否", 卦.TextBox100.Text)
        Assert.Equal({"父母", "子孫", "兄弟", "兄弟", "妻財", "子孫"}, {卦.TextBox12.Text, 卦.TextBox13.Text, 卦.TextBox14.Text, 卦.TextBox15.Text, 卦.TextBox16.Text, 卦.TextBox17.Text})
        Assert.Equal("寅木", 卦.Label27.Text & 卦.TextBox18.Text)
        Assert.Equal("世", 卦.TextBox28.Text)
        Assert.Equal("官鬼亥水", 卦.TextBox39.Text & 卦.TextBox45.Text & 卦.TextBox57.Text)
        Assert.Equal("勾陳", 卦.Label9.Text)
        Assert.Equal("火土水金", 卦.TextBox10.Text & 卦.TextBox11.Text & 卦.TextBox187.Text & 卦.TextBox188.Text)
        Assert.True(卦.TextBox80.Visible)
        Assert.Equal("旬空日沖", 卦.TextBox80.Text & 卦.TextBox81.Text)

        排卦(卦, #10/20/2025#, "一", "- -", "- -", "一", "- -", "X")
        Assert.Equal({"乙巳", "丙戌", "甲寅", "壬戌"}, {卦.TextBox1.Text, 卦.TextBox2.Text, 卦.TextBox3.Text, 卦.TextBox4.Text})
        Assert.Equal("震為雷", 卦.TextBox24.Text)
        Assert.Equal("火雷噬嗑", 卦.TextBox100.Text)
        Assert.Equal("玄武", 卦.Label9.Text)
        Assert.Equal("旬空", 卦.TextBox62.Text)
        Assert.Equal("月破日沖", 卦.TextBox73.Text & 卦.TextBox75.Text)
        Assert.Equal("月建日建", 卦.TextBox91.Text & 卦.TextBox93.Text)
        ' Marks that were shown for the first cast must be hidden again after the second one.
        Assert.False(卦.TextBox80.Visible)
        Assert.False(卦.TextBox45.Visible)

        ' The seeded 2026 days: 立春 on 2026/02/04 begins the 丙午 year and its 寅 month.
        排卦(卦, #2/3/2026#, "- -", "O", "- -", "一", "一", "一")
        ' TextBox97 and TextBox98 hold the two 旬空 branches: the day 甲辰 falls in the 甲辰 旬, whose
        ' empty branches are 寅 and 卯.
        Assert.Equal({"乙巳", "己丑", "甲辰", "戊申", "寅", "卯"}, {卦.TextBox1.Text, 卦.TextBox2.Text, 卦.TextBox3.Text, 卦.TextBox4.Text, 卦.TextBox97.Text, 卦.TextBox98.Text})
        Assert.Equal("火土土金土金水火木", 卦.TextBox5.Text & 卦.TextBox6.Text & 卦.TextBox7.Text & 卦.TextBox8.Text & 卦.TextBox9.Text & 卦.TextBox10.Text & 卦.TextBox11.Text & 卦.TextBox187.Text & 卦.TextBox188.Text)
        Assert.Equal("勾陳巳", 卦.Label9.Text & 卦.TextBox145.Text)
        Assert.Equal("62旬空 63日沖 87日建", 標記(卦))
        排卦(卦, #2/4/2026#, "- -", "O", "- -", "一", "一", "一")
        ' One day later, on 立春, the year pillar and the month pillar both change.
        Assert.Equal({"丙午", "庚寅", "甲辰", "己酉"}, {卦.TextBox1.Text, 卦.TextBox2.Text, 卦.TextBox3.Text, 卦.TextBox4.Text})
        Assert.Equal("木木火土水金", 卦.TextBox6.Text & 卦.TextBox9.Text & 卦.TextBox10.Text & 卦.TextBox11.Text & 卦.TextBox187.Text & 卦.TextBox188.Text)
        Assert.Equal("騰蛇", 卦.Label9.Text)
        Assert.Equal("61月建 62旬空 85月破", 標記(卦))
        排卦(卦, #12/15/2026#, "- -", "O", "- -", "一", "一", "一")
        ' The day 甲寅 begins its own 旬, so the empty branches become 子 and 丑.
        Assert.Equal({"丙午", "庚子", "甲寅", "癸亥", "子", "丑"}, {卦.TextBox1.Text, 卦.TextBox2.Text, 卦.TextBox3.Text, 卦.TextBox4.Text, 卦.TextBox97.Text, 卦.TextBox98.Text})
        Assert.Equal("玄武申", 卦.Label9.Text & 卦.TextBox145.Text)
        Assert.Equal("73月破 78日建 79月破", 標記(卦))
    End Sub

    ''' <summary>The shown month, 旬空 and day marks of the lines and hidden lines (TextBox61 to TextBox96).</summary>
    Private Shared Function 標記(卦 As seldavik.卜卦2) As String
        ' Range(61, 36) covers TextBox61 to TextBox96; Find searches nested controls and (0)
        ' throws if a name is missing; Substring(7) drops "TextBox", so a visible TextBox62
        ' holding 旬空 gives "62旬空", joined in ascending number order.
        Return String.Join(" ", Enumerable.Range(61, 36).Select(Function(i) 卦.Controls.Find("TextBox" & i, True)(0)).Where(Function(t) t.Visible).Select(Function(t) t.Name.Substring(7) & t.Text))
    End Function

    <Fact>
    Public Sub 缺一爻時不出卦()
        Dim 卦 = 開啟()
        排卦(卦, #3/20/2025#, "", "一", "一", "一", "一", "一")
        Assert.Equal("戊子", 卦.TextBox4.Text)
        Assert.Equal("", 卦.TextBox214.Text)
        Assert.Equal("", 卦.TextBox24.Text)
        Assert.Equal("", 卦.TextBox12.Text)
    End Sub

    <Fact>
    Public Sub 絕處標籤與三合貴人按鈕()
        Dim 卦 = 開啟()
        排卦(卦, #10/20/2025#, "一", "- -", "- -", "- -", "一", "- -")
        ' Label has no PerformClick, so its protected OnClick is invoked through reflection to
        ' raise Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(卦.Label80, {EventArgs.Empty})
        Assert.Equal("巳寅", 卦.TextBox157.Text & 卦.TextBox166.Text)
        卦.Button16.PerformClick()
        ' Trim keeps padding around the text from affecting the comparison.
        Assert.Equal("申子辰水局", 卦.TextBox200.Text.Trim())
        卦.Button32.PerformClick()
        Assert.Equal("卯 巳", 卦.TextBox199.Text)
    End Sub
    <Fact>
    Public Sub 伏神逢月建時不取前一次查詢()
        ' The 2025/03/31 calendar row is deleted before it is inserted, so rerunning the test does
        ' not leave a duplicate row.
        seldavik.ConnOpen_AM()
        seldavik.SQL1 = "DELETE FROM 萬年曆 WHERE 西元 = '2025/03/31'"
        seldavik.CmdSet_For_dr()
        seldavik.SQL1 = "INSERT INTO 萬年曆 (日期, 西元, 年, 月, 旬, 日, 旬空1, 旬空2) VALUES ('2025/03/31', '2025/03/31', '乙巳', '己卯', '甲午', '己亥', '辰', '巳')"
        seldavik.CmdSet_For_dr()
        seldavik.conn.Close()
        Dim 卦 = 開啟()
        排卦(卦, #3/31/2025#, "- -", "一", "一", "一", "- -", "一")
        Assert.Equal("火風鼎", 卦.TextBox24.Text)
        Assert.Equal("日沖", 卦.TextBox93.Text)
        Assert.Equal("卯月建", 卦.TextBox43.Text & 卦.TextBox64.Text)
    End Sub
End Class
