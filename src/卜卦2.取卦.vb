' Turns six line marks picked in ComboBox1, 2, 3, 6, 7 and 8 into two six-row columns of text
' boxes, then labels each three-row half with stem and branch characters and a number from 1 to 8.
' Set_取卦 first fills TextBox202–207 and TextBox208–213 from the combo boxes, and every later block
' in it reads only those text boxes. Set_排卦 then joins the half numbers in TextBox215 and
' TextBox214 into a key. It fills TextBox12–17 from the 八卦六親 table through the connection and
' reader held in SQL_Module, so it depends on Set_取卦 having run first.
Partial Public Class 卜卦2
    Inherits System.Windows.Forms.Form

    Private Sub Set_取卦()
        ' Each combo box drives one row in both columns: "一" and "- -" are copied unchanged, "O"
        ' gives "一" in the first column (202–207) and "- -" in the second (208–213), and "X" does
        ' the reverse. Any other text leaves both boxes of that row with whatever they held
        ' before, so the blocks below can act on earlier rows.
        If ComboBox1.Text = "一" Then : TextBox202.Text = "一" : TextBox208.Text = "一"
        ElseIf ComboBox1.Text = "- -" Then : TextBox202.Text = "- -" : TextBox208.Text = "- -"
        ElseIf ComboBox1.Text = "O" Then : TextBox202.Text = "一" : TextBox208.Text = "- -"
        ElseIf ComboBox1.Text = "X" Then : TextBox202.Text = "- -" : TextBox208.Text = "一"
        End If
        If ComboBox2.Text = "一" Then : TextBox203.Text = "一" : TextBox209.Text = "一"
        ElseIf ComboBox2.Text = "- -" Then : TextBox203.Text = "- -" : TextBox209.Text = "- -"
        ElseIf ComboBox2.Text = "O" Then : TextBox203.Text = "一" : TextBox209.Text = "- -"
        ElseIf ComboBox2.Text = "X" Then : TextBox203.Text = "- -" : TextBox209.Text = "一"
        End If
        If ComboBox3.Text = "一" Then : TextBox204.Text = "一" : TextBox210.Text = "一"
        ElseIf ComboBox3.Text = "- -" Then : TextBox204.Text = "- -" : TextBox210.Text = "- -"
        ElseIf ComboBox3.Text = "O" Then : TextBox204.Text = "一" : TextBox210.Text = "- -"
        ElseIf ComboBox3.Text = "X" Then : TextBox204.Text = "- -" : TextBox210.Text = "一"
        End If
        ' The fourth to sixth rows come from ComboBox6, 7 and 8, not from ComboBox4 and 5. Rows
        ' 202–204 form the lower half and rows 205–207 the upper half that the blocks below read.
        If ComboBox6.Text = "一" Then : TextBox205.Text = "一" : TextBox211.Text = "一"
        ElseIf ComboBox6.Text = "- -" Then : TextBox205.Text = "- -" : TextBox211.Text = "- -"
        ElseIf ComboBox6.Text = "O" Then : TextBox205.Text = "一" : TextBox211.Text = "- -"
        ElseIf ComboBox6.Text = "X" Then : TextBox205.Text = "- -" : TextBox211.Text = "一"
        End If
        If ComboBox7.Text = "一" Then : TextBox206.Text = "一" : TextBox212.Text = "一"
        ElseIf ComboBox7.Text = "- -" Then : TextBox206.Text = "- -" : TextBox212.Text = "- -"
        ElseIf ComboBox7.Text = "O" Then : TextBox206.Text = "一" : TextBox212.Text = "- -"
        ElseIf ComboBox7.Text = "X" Then : TextBox206.Text = "- -" : TextBox212.Text = "一"
        End If
        If ComboBox8.Text = "一" Then : TextBox207.Text = "一" : TextBox213.Text = "一"
        ElseIf ComboBox8.Text = "- -" Then : TextBox207.Text = "- -" : TextBox213.Text = "- -"
        ElseIf ComboBox8.Text = "O" Then : TextBox207.Text = "一" : TextBox213.Text = "- -"
        ElseIf ComboBox8.Text = "X" Then : TextBox207.Text = "- -" : TextBox213.Text = "一"
        End If

        ' Reads the lower half of the first column as a three-bit pattern, counting "一" as 0 and
        ' "- -" as 1 with TextBox202 as the high bit, so the number is 1 + 4a + 2b + c. For
        ' example, 一, - -, - - gives 1 + 0 + 2 + 1 = 4 and sets 庚 and 子, 寅, 辰. If any of the three
        ' boxes holds other text, no branch matches and the labels and TextBox214 keep their
        ' earlier values.
        If TextBox202.Text = "一" And TextBox203.Text = "一" And TextBox204.Text = "一" Then : Label21.Text = "甲" : Label22.Text = "甲" : Label23.Text = "甲" : Label27.Text = "子" : Label28.Text = "寅" : Label29.Text = "辰" : TextBox214.Text = "1"
        ElseIf TextBox202.Text = "一" And TextBox203.Text = "一" And TextBox204.Text = "- -" Then : Label21.Text = "丁" : Label22.Text = "丁" : Label23.Text = "丁" : Label27.Text = "巳" : Label28.Text = "卯" : Label29.Text = "丑" : TextBox214.Text = "2"
        ElseIf TextBox202.Text = "一" And TextBox203.Text = "- -" And TextBox204.Text = "一" Then : Label21.Text = "己" : Label22.Text = "己" : Label23.Text = "己" : Label27.Text = "卯" : Label28.Text = "丑" : Label29.Text = "亥" : TextBox214.Text = "3"
        ElseIf TextBox202.Text = "一" And TextBox203.Text = "- -" And TextBox204.Text = "- -" Then : Label21.Text = "庚" : Label22.Text = "庚" : Label23.Text = "庚" : Label27.Text = "子" : Label28.Text = "寅" : Label29.Text = "辰" : TextBox214.Text = "4"
        ElseIf TextBox202.Text = "- -" And TextBox203.Text = "一" And TextBox204.Text = "一" Then : Label21.Text = "辛" : Label22.Text = "辛" : Label23.Text = "辛" : Label27.Text = "丑" : Label28.Text = "亥" : Label29.Text = "酉" : TextBox214.Text = "5"
        ElseIf TextBox202.Text = "- -" And TextBox203.Text = "一" And TextBox204.Text = "- -" Then : Label21.Text = "戊" : Label22.Text = "戊" : Label23.Text = "戊" : Label27.Text = "寅" : Label28.Text = "辰" : Label29.Text = "午" : TextBox214.Text = "6"
        ElseIf TextBox202.Text = "- -" And TextBox203.Text = "- -" And TextBox204.Text = "一" Then : Label21.Text = "丙" : Label22.Text = "丙" : Label23.Text = "丙" : Label27.Text = "辰" : Label28.Text = "午" : Label29.Text = "申" : TextBox214.Text = "7"
        ElseIf TextBox202.Text = "- -" And TextBox203.Text = "- -" And TextBox204.Text = "- -" Then : Label21.Text = "乙" : Label22.Text = "乙" : Label23.Text = "乙" : Label27.Text = "未" : Label28.Text = "巳" : Label29.Text = "卯" : TextBox214.Text = "8"
        End If
        ' Numbers the upper half the same way, with TextBox205 as the high bit, but uses its own
        ' table. Patterns 1 and 8 give 壬 and 癸 here instead of 甲 and 乙, and the branch triples
        ' differ from the lower table. TextBox215 receives the number.
        If TextBox205.Text = "一" And TextBox206.Text = "一" And TextBox207.Text = "一" Then : Label24.Text = "壬" : Label25.Text = "壬" : Label26.Text = "壬" : Label30.Text = "午" : Label31.Text = "申" : Label32.Text = "戌" : TextBox215.Text = "1"
        ElseIf TextBox205.Text = "一" And TextBox206.Text = "一" And TextBox207.Text = "- -" Then : Label24.Text = "丁" : Label25.Text = "丁" : Label26.Text = "丁" : Label30.Text = "亥" : Label31.Text = "酉" : Label32.Text = "未" : TextBox215.Text = "2"
        ElseIf TextBox205.Text = "一" And TextBox206.Text = "- -" And TextBox207.Text = "一" Then : Label24.Text = "己" : Label25.Text = "己" : Label26.Text = "己" : Label30.Text = "酉" : Label31.Text = "未" : Label32.Text = "巳" : TextBox215.Text = "3"
        ElseIf TextBox205.Text = "一" And TextBox206.Text = "- -" And TextBox207.Text = "- -" Then : Label24.Text = "庚" : Label25.Text = "庚" : Label26.Text = "庚" : Label30.Text = "午" : Label31.Text = "申" : Label32.Text = "戌" : TextBox215.Text = "4"
        ElseIf TextBox205.Text = "- -" And TextBox206.Text = "一" And TextBox207.Text = "一" Then : Label24.Text = "辛" : Label25.Text = "辛" : Label26.Text = "辛" : Label30.Text = "未" : Label31.Text = "巳" : Label32.Text = "卯" : TextBox215.Text = "5"
        ElseIf TextBox205.Text = "- -" And TextBox206.Text = "一" And TextBox207.Text = "- -" Then : Label24.Text = "戊" : Label25.Text = "戊" : Label26.Text = "戊" : Label30.Text = "申" : Label31.Text = "戌" : Label32.Text = "子" : TextBox215.Text = "6"
        ElseIf TextBox205.Text = "- -" And TextBox206.Text = "- -" And TextBox207.Text = "一" Then : Label24.Text = "丙" : Label25.Text = "丙" : Label26.Text = "丙" : Label30.Text = "戌" : Label31.Text = "子" : Label32.Text = "寅" : TextBox215.Text = "7"
        ElseIf TextBox205.Text = "- -" And TextBox206.Text = "- -" And TextBox207.Text = "- -" Then : Label24.Text = "癸" : Label25.Text = "癸" : Label26.Text = "癸" : Label30.Text = "丑" : Label31.Text = "亥" : Label32.Text = "酉" : TextBox215.Text = "8"
        End If
        ' Numbers the second column's halves the same way but writes only the number, with no
        ' labels: TextBox216 is the lower half and TextBox217 the upper. Set_排卦 reads neither,
        ' since its key comes only from the first column.
        If TextBox208.Text = "一" And TextBox209.Text = "一" And TextBox210.Text = "一" Then : TextBox216.Text = "1"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "一" And TextBox210.Text = "- -" Then : TextBox216.Text = "2"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "- -" And TextBox210.Text = "一" Then : TextBox216.Text = "3"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "- -" And TextBox210.Text = "- -" Then : TextBox216.Text = "4"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "一" And TextBox210.Text = "一" Then : TextBox216.Text = "5"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "一" And TextBox210.Text = "- -" Then : TextBox216.Text = "6"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "- -" And TextBox210.Text = "一" Then : TextBox216.Text = "7"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "- -" And TextBox210.Text = "- -" Then : TextBox216.Text = "8"
        End If
        If TextBox211.Text = "一" And TextBox212.Text = "一" And TextBox213.Text = "一" Then : TextBox217.Text = "1"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "一" And TextBox213.Text = "- -" Then : TextBox217.Text = "2"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "- -" And TextBox213.Text = "一" Then : TextBox217.Text = "3"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "- -" And TextBox213.Text = "- -" Then : TextBox217.Text = "4"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "一" And TextBox213.Text = "一" Then : TextBox217.Text = "5"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "一" And TextBox213.Text = "- -" Then : TextBox217.Text = "6"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "- -" And TextBox213.Text = "一" Then : TextBox217.Text = "7"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "- -" And TextBox213.Text = "- -" Then : TextBox217.Text = "8"
        End If

        ' Fills TextBox102–104 for the second column's lower half with the same branch triples
        ' that Label27–29 get for the first column. The two tables therefore have to be edited
        ' together for the columns to agree.
        If TextBox208.Text = "一" And TextBox209.Text = "一" And TextBox210.Text = "一" Then
            TextBox102.Text = "子" : TextBox103.Text = "寅" : TextBox104.Text = "辰"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "一" And TextBox210.Text = "- -" Then
            TextBox102.Text = "巳" : TextBox103.Text = "卯" : TextBox104.Text = "丑"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "- -" And TextBox210.Text = "一" Then
            TextBox102.Text = "卯" : TextBox103.Text = "丑" : TextBox104.Text = "亥"
        ElseIf TextBox208.Text = "一" And TextBox209.Text = "- -" And TextBox210.Text = "- -" Then
            TextBox102.Text = "子" : TextBox103.Text = "寅" : TextBox104.Text = "辰"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "一" And TextBox210.Text = "一" Then
            TextBox102.Text = "丑" : TextBox103.Text = "亥" : TextBox104.Text = "酉"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "一" And TextBox210.Text = "- -" Then
            TextBox102.Text = "寅" : TextBox103.Text = "辰" : TextBox104.Text = "午"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "- -" And TextBox210.Text = "一" Then
            TextBox102.Text = "辰" : TextBox103.Text = "午" : TextBox104.Text = "申"
        ElseIf TextBox208.Text = "- -" And TextBox209.Text = "- -" And TextBox210.Text = "- -" Then
            TextBox102.Text = "未" : TextBox103.Text = "巳" : TextBox104.Text = "卯"
        End If
        ' Upper-half counterpart, repeating the Label30–32 table. For example, pattern - -, 一, - -
        ' (number 6) gives 申, 戌, 子 in both places.
        If TextBox211.Text = "一" And TextBox212.Text = "一" And TextBox213.Text = "一" Then
            TextBox105.Text = "午" : TextBox106.Text = "申" : TextBox107.Text = "戌"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "一" And TextBox213.Text = "- -" Then
            TextBox105.Text = "亥" : TextBox106.Text = "酉" : TextBox107.Text = "未"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "- -" And TextBox213.Text = "一" Then
            TextBox105.Text = "酉" : TextBox106.Text = "未" : TextBox107.Text = "巳"
        ElseIf TextBox211.Text = "一" And TextBox212.Text = "- -" And TextBox213.Text = "- -" Then
            TextBox105.Text = "午" : TextBox106.Text = "申" : TextBox107.Text = "戌"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "一" And TextBox213.Text = "一" Then
            TextBox105.Text = "未" : TextBox106.Text = "巳" : TextBox107.Text = "卯"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "一" And TextBox213.Text = "- -" Then
            TextBox105.Text = "申" : TextBox106.Text = "戌" : TextBox107.Text = "子"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "- -" And TextBox213.Text = "一" Then
            TextBox105.Text = "戌" : TextBox106.Text = "子" : TextBox107.Text = "寅"
        ElseIf TextBox211.Text = "- -" And TextBox212.Text = "- -" And TextBox213.Text = "- -" Then
            TextBox105.Text = "丑" : TextBox106.Text = "亥" : TextBox107.Text = "酉"
        End If

    End Sub

    ''' <summary>
    ''' Looks up six values for the first column's pair of halves and shows them from TextBox12, for
    ''' the first row, up to TextBox17, for the top row. It relies on TextBox214 and TextBox215
    ''' having been set by Set_取卦.
    ''' </summary>
    Private Sub Set_排卦()
        SQL_Module.ConnOpen()
        ' The key puts the upper number first, so upper 2 and lower 5 give '25'. Single quotes are
        ' doubled before the text goes inside the literal, and the six selected columns are read
        ' back in the same order into the text boxes below.
        SQL_Module.SQL1 = "SELECT 初爻, 二爻, 三爻, 四爻, 五爻, 上爻 FROM 八卦六親 WHERE (卦數 = '" & (TextBox215.Text & TextBox214.Text).Replace("'", "''") & "')"
        ' CmdSet_For_dr runs SQL1 and leaves its reader in SQL_Module.dr, which the following
        ' lines read.
        SQL_Module.CmdSet_For_dr()
        ' Only the first matching row is used. With no match, the six boxes keep their previous
        ' contents rather than being cleared.
        If SQL_Module.dr.Read() Then
            TextBox12.Text = SQL_Module.dr.Item("初爻").ToString
            TextBox13.Text = SQL_Module.dr.Item("二爻").ToString
            TextBox14.Text = SQL_Module.dr.Item("三爻").ToString
            TextBox15.Text = SQL_Module.dr.Item("四爻").ToString
            TextBox16.Text = SQL_Module.dr.Item("五爻").ToString
            TextBox17.Text = SQL_Module.dr.Item("上爻").ToString
        End If
        ' The connection and the reader both live in SQL_Module, so they are closed here before
        ' another lookup reuses them.
        SQL_Module.conn.Close()
        SQL_Module.dr.Close()
    End Sub


End Class
