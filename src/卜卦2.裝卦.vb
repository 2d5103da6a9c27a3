Partial Public Class 卜卦2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills four boxes from the 八卦六親 table, one per pass of a single loop. The first two passes
    ''' use the key from TextBox215 and TextBox214 to get the main hexagram's name and element. The
    ''' last two get the changed hexagram's name from TextBox217 and TextBox216, then look up that
    ''' name's element. Each pass puts its query into SQL1, calls CmdSet_For_dr and reads at most
    ''' one row from dr.
    ''' </summary>
    Private Sub Set_掛名()
        '設定其掛名
        NUM1 = 1
        ' NUM1 is not declared in this method and serves as the loop counter in the other methods
        ' here as well, so it is reset to 1 just above; the loop makes exactly four passes, NUM1 =
        ' 1 to 4.
        Do While NUM1 <= 4
            ' The 卦數 key is TextBox215's text followed by TextBox214's, so swapping the order
            ' gives a different key. Single quotes are doubled so the value stays inside the SQL
            ' string literal.
            Dim SELECT_掛名A$ = "SELECT 卦名 FROM 八卦六親 " &
                                   "WHERE (卦數 = '" & Replace(TextBox215.Text & TextBox214.Text, "'", "''") & "')"
            ' Same key as the name query above, but this one selects the 五行 column, which pass 2
            ' writes to TextBox99.
            Dim SELECT_掛五行A$ = "SELECT 五行 FROM 八卦六親 " &
                                     "WHERE (卦數 = '" & Replace(TextBox215.Text & TextBox214.Text, "'", "''") & "')"
            ' The changed hexagram's key is built the same way, from TextBox217 followed by
            ' TextBox216.
            Dim SELECT_掛名B$ = "SELECT 卦名 FROM 八卦六親 " &
                                  "WHERE (卦數 = '" & Replace(TextBox217.Text & TextBox216.Text, "'", "''") & "')"
            ' This string is rebuilt at the top of every pass, so on pass 4 it reads the name that
            ' pass 3 has just put into TextBox100. Step 3 must therefore run before step 4. If
            ' step 3 finds no row, step 4 looks up whatever name TextBox100 held before.
            Dim SELECT_掛五行B$ = "SELECT 五行 FROM 八卦六親 " &
                                    "WHERE (卦名 = '" & Replace(TextBox100.Text, "'", "''") & "')"
            ConnOpen()
            ' Pass 1 fills the main name, pass 2 its element, pass 3 the changed name, and pass 4
            ' that name's element.
            If NUM1 = 1 Then SQL1 = SELECT_掛名A '設定掛名
            If NUM1 = 2 Then SQL1 = SELECT_掛五行A '設定掛五行'
            If NUM1 = 3 Then SQL1 = SELECT_掛名B '設定之卦名(變爻掛名)
            If NUM1 = 4 Then SQL1 = SELECT_掛五行B '設定之五行(變爻五行)
            ' SQL1 must already hold this pass's query when CmdSet_For_dr is called, and dr is
            ' read straight after it, so the order set SQL1, call, read cannot be changed.
            CmdSet_For_dr()
            ' When no row matches, the target box keeps its previous value; nothing is cleared.
            If dr.Read() Then
                ' Only the first returned row is read, so if several rows share a key the later
                ' ones are ignored.
                If NUM1 = 1 Then
                    TextBox24.Text = dr("卦名").ToString() '設定其掛名
                End If
                If NUM1 = 2 Then
                    TextBox99.Text = dr("五行").ToString() '設定其掛五行
                End If
                If NUM1 = 3 Then
                    TextBox100.Text = dr("卦名").ToString() '設定之卦名
                End If
                If NUM1 = 4 Then
                    TextBox101.Text = dr("五行").ToString() '設定之五行
                End If
            End If
            ' The connection is opened and closed on every pass, so each lookup stands on its own
            ' connection.
            conn.Close()
            dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
            NUM1 = NUM1 + 1
        Loop
    End Sub

    ''' <summary>
    ''' Looks up the element of each line branch in the 地支五行 table. The branches are in Label27 to
    ''' Label32, first line to top line, and each element goes to the box in the same position,
    ''' TextBox18 to TextBox23. For example, pass 3 queries with Label29's text and fills TextBox20.
    ''' </summary>
    Private Sub Set_掛地支五行()
        '設定卦地支與五行
        NUM1 = 1
        ' NUM1 was just reset to 1, so this makes six passes, one per line.
        Do While NUM1 <= 6
            ' All six conditions are rebuilt on every pass, but only the one for the current NUM1
            ' is used.
            Dim SELECT_WHERE_地支1$ = "(地支 = '" & Replace(Label27.Text, "'", "''") & "')"
            Dim SELECT_WHERE_地支2$ = "(地支 = '" & Replace(Label28.Text, "'", "''") & "')"
            Dim SELECT_WHERE_地支3$ = "(地支 = '" & Replace(Label29.Text, "'", "''") & "')"
            Dim SELECT_WHERE_地支4$ = "(地支 = '" & Replace(Label30.Text, "'", "''") & "')"
            Dim SELECT_WHERE_地支5$ = "(地支 = '" & Replace(Label31.Text, "'", "''") & "')"
            Dim SELECT_WHERE_地支6$ = "(地支 = '" & Replace(Label32.Text, "'", "''") & "')"
            ' The connection is opened on each pass and closed at the end of that pass.
            ConnOpen()
            If NUM1 = 1 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支1
            If NUM1 = 2 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支2
            If NUM1 = 3 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支3
            If NUM1 = 4 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支4
            If NUM1 = 5 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支5
            If NUM1 = 6 Then SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_地支6
            CmdSet_For_dr()
            ' When a branch has no row in 地支五行, for example because its label is empty, that
            ' line's box keeps its earlier text.
            If dr.Read() Then
                If NUM1 = 1 Then TextBox18.Text = dr("五行").ToString() '卦地支初爻五行
                If NUM1 = 2 Then TextBox19.Text = dr("五行").ToString() '卦地支二爻五行
                If NUM1 = 3 Then TextBox20.Text = dr("五行").ToString() '卦地支三爻五行
                If NUM1 = 4 Then TextBox21.Text = dr("五行").ToString() '卦地支四爻五行
                If NUM1 = 5 Then TextBox22.Text = dr("五行").ToString() '卦地支五爻五行
                If NUM1 = 6 Then TextBox23.Text = dr("五行").ToString() '卦地支上爻五行
            End If
            conn.Close()
            dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
            NUM1 = NUM1 + 1
        Loop
    End Sub

    ''' <summary>
    ''' Reads one row of 八卦六親 using the same TextBox215 and TextBox214 key as Set_掛名. Its thirty
    ''' columns go to TextBox25 to TextBox54 in five groups of six: 世應, 卦身, 伏一, 伏二 and 伏三. Within
    ''' each group the boxes run from the first line to the top line. Any box whose text is not "0"
    ''' is then shown.
    ''' </summary>
    Private Sub Set_世應伏身()
        '設定世應與六親卦身伏神一般均不顯示
        ConnOpen()
        ' The assignments below read each column by name, so the column order in this SELECT may
        ' change without affecting which box gets which value.
        SQL1 = "SELECT 世應初爻, 世應二爻, 世應三爻, 世應四爻,世應五爻,世應上爻, " &
                "初爻卦身, 二爻卦身, 三爻卦身, 四爻卦身, 五爻卦身, 上爻卦身, " &
                "初爻伏一, 二爻伏一, 三爻伏一, 四爻伏一, 五爻伏一, 上爻伏一, " &
                "初爻伏二, 二爻伏二, 三爻伏二, 四爻伏二, 五爻伏二, 上爻伏二, " &
                "初爻伏三, 二爻伏三, 三爻伏三, 四爻伏三, 五爻伏三, 上爻伏三 " &
                "FROM 八卦六親 " &
                "WHERE (卦數 = '" & Replace(TextBox215.Text & TextBox214.Text, "'", "''") & "')"
        CmdSet_For_dr()
        ' If no row matches, all thirty boxes keep their previous text, and the visibility checks
        ' below act on that old text.
        If dr.Read() Then
            ' A NULL column becomes an empty string through ToString. An empty string is not "0",
            ' so such a box is shown empty by the checks below.
            TextBox25.Text = dr("世應初爻").ToString()
            TextBox26.Text = dr("世應二爻").ToString()
            TextBox27.Text = dr("世應三爻").ToString()
            TextBox28.Text = dr("世應四爻").ToString()
            TextBox29.Text = dr("世應五爻").ToString()
            TextBox30.Text = dr("世應上爻").ToString()
            TextBox31.Text = dr("初爻卦身").ToString()
            TextBox32.Text = dr("二爻卦身").ToString()
            TextBox33.Text = dr("三爻卦身").ToString()
            TextBox34.Text = dr("四爻卦身").ToString()
            TextBox35.Text = dr("五爻卦身").ToString()
            TextBox36.Text = dr("上爻卦身").ToString()
            TextBox37.Text = dr("初爻伏一").ToString()
            TextBox38.Text = dr("二爻伏一").ToString()
            TextBox39.Text = dr("三爻伏一").ToString()
            TextBox40.Text = dr("四爻伏一").ToString()
            TextBox41.Text = dr("五爻伏一").ToString()
            TextBox42.Text = dr("上爻伏一").ToString()
            TextBox43.Text = dr("初爻伏二").ToString()
            TextBox44.Text = dr("二爻伏二").ToString()
            TextBox45.Text = dr("三爻伏二").ToString()
            TextBox46.Text = dr("四爻伏二").ToString()
            TextBox47.Text = dr("五爻伏二").ToString()
            TextBox48.Text = dr("上爻伏二").ToString()
            TextBox49.Text = dr("初爻伏三").ToString()
            TextBox50.Text = dr("二爻伏三").ToString()
            TextBox51.Text = dr("三爻伏三").ToString()
            TextBox52.Text = dr("四爻伏三").ToString()
            TextBox53.Text = dr("五爻伏三").ToString()
            TextBox54.Text = dr("上爻伏三").ToString()
        End If
        conn.Close()
        dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
        '確認顯示與否
        If TextBox25.Text <> "0" Then TextBox25.Visible = True
        If TextBox26.Text <> "0" Then TextBox26.Visible = True
        If TextBox27.Text <> "0" Then TextBox27.Visible = True
        If TextBox28.Text <> "0" Then TextBox28.Visible = True
        If TextBox29.Text <> "0" Then TextBox29.Visible = True
        If TextBox30.Text <> "0" Then TextBox30.Visible = True
        If TextBox31.Text <> "0" Then TextBox31.Visible = True
        If TextBox32.Text <> "0" Then TextBox32.Visible = True
        If TextBox33.Text <> "0" Then TextBox33.Visible = True
        If TextBox34.Text <> "0" Then TextBox34.Visible = True
        If TextBox35.Text <> "0" Then TextBox35.Visible = True
        If TextBox36.Text <> "0" Then TextBox36.Visible = True
        If TextBox37.Text <> "0" Then TextBox37.Visible = True
        If TextBox38.Text <> "0" Then TextBox38.Visible = True
        If TextBox39.Text <> "0" Then TextBox39.Visible = True
        If TextBox40.Text <> "0" Then TextBox40.Visible = True
        If TextBox41.Text <> "0" Then TextBox41.Visible = True
        If TextBox42.Text <> "0" Then TextBox42.Visible = True
        ' Only the 伏二 group (TextBox43–48) also shows a label, Label34–39. These same six boxes
        ' feed Set_伏掛五行.
        If TextBox43.Text <> "0" Then
            TextBox43.Visible = True
            Label34.Visible = True
        End If
        If TextBox44.Text <> "0" Then
            TextBox44.Visible = True
            Label35.Visible = True
        End If
        If TextBox45.Text <> "0" Then
            TextBox45.Visible = True
            Label36.Visible = True
        End If
        If TextBox46.Text <> "0" Then
            TextBox46.Visible = True
            Label37.Visible = True
        End If
        If TextBox47.Text <> "0" Then
            TextBox47.Visible = True
            Label38.Visible = True
        End If
        If TextBox48.Text <> "0" Then
            TextBox48.Visible = True
            Label39.Visible = True
        End If
        If TextBox49.Text <> "0" Then TextBox49.Visible = True
        If TextBox50.Text <> "0" Then TextBox50.Visible = True
        If TextBox51.Text <> "0" Then TextBox51.Visible = True
        If TextBox52.Text <> "0" Then TextBox52.Visible = True
        If TextBox53.Text <> "0" Then TextBox53.Visible = True
        If TextBox54.Text <> "0" Then TextBox54.Visible = True

    End Sub

    ''' <summary>
    ''' Handles each line whose 伏二 box, TextBox43 to TextBox48, is not "0". It looks up the element
    ''' of the last character of that box's text in 地支五行 and writes it to TextBox55 to TextBox60. It
    ''' also records in NUM2(1) to NUM2(6) which lines had a value. Because it reads the boxes that
    ''' Set_世應伏身 fills, that method must run first for the flags to match the current hexagram.
    ''' </summary>
    Private Sub Set_伏掛五行()
        '為NULL設定0，有值設定1，以作為灰色遮罩
        NUM2(1) = 0
        NUM2(2) = 0
        NUM2(3) = 0
        NUM2(4) = 0
        NUM2(5) = 0
        NUM2(6) = 0
        NUM1 = 1
        Do While NUM1 <= 6
            ' RIGHT(..., 1) makes the database compare only the last character of the box's text
            ' against 地支.
            Dim SELECT_WHERE_掛一地$ = "(地支 = RIGHT('" & Replace(TextBox43.Text, "'", "''") & "', 1))"
            Dim SELECT_WHERE_掛二地$ = "(地支 = RIGHT('" & Replace(TextBox44.Text, "'", "''") & "', 1))"
            Dim SELECT_WHERE_掛三地$ = "(地支 = RIGHT('" & Replace(TextBox45.Text, "'", "''") & "', 1))"
            Dim SELECT_WHERE_掛四地$ = "(地支 = RIGHT('" & Replace(TextBox46.Text, "'", "''") & "', 1))"
            Dim SELECT_WHERE_掛五地$ = "(地支 = RIGHT('" & Replace(TextBox47.Text, "'", "''") & "', 1))"
            Dim SELECT_WHERE_掛上地$ = "(地支 = RIGHT('" & Replace(TextBox48.Text, "'", "''") & "', 1))"
            ' The connection is opened on every pass, including passes that have no new query of
            ' their own.
            ConnOpen()
            ' Pass n sets both the query and the flag only when line n's 伏二 box is not "0".
            If NUM1 = 1 And TextBox43.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛一地
                NUM2(1) = 1
            End If
            If NUM1 = 2 And TextBox44.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛二地
                NUM2(2) = 1
            End If
            If NUM1 = 3 And TextBox45.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛三地
                NUM2(3) = 1
            End If
            If NUM1 = 4 And TextBox46.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛四地
                NUM2(4) = 1
            End If
            If NUM1 = 5 And TextBox47.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛五地
                NUM2(5) = 1
            End If
            If NUM1 = 6 And TextBox48.Text <> "0" Then
                SQL1 = "SELECT 五行 FROM 地支五行 WHERE " & SELECT_WHERE_掛上地
                NUM2(6) = 1
            End If
            ' When this line's box holds "0", SQL1 is not reassigned on this pass and still holds
            ' the previous query, which runs anyway. The NUM2 checks below are what keep that
            ' result out of TextBox55–60.
            CmdSet_For_dr()
            If dr.Read() Then
                ' A line whose flag stays 0 keeps its earlier text in its box among TextBox55 to
                ' TextBox60; nothing in this method clears those boxes.
                If NUM1 = 1 And NUM2(1) = 1 Then TextBox55.Text = dr("五行").ToString() '卦地支初爻五行
                If NUM1 = 2 And NUM2(2) = 1 Then TextBox56.Text = dr("五行").ToString() '卦地支二爻五行
                If NUM1 = 3 And NUM2(3) = 1 Then TextBox57.Text = dr("五行").ToString() '卦地支三爻五行
                If NUM1 = 4 And NUM2(4) = 1 Then TextBox58.Text = dr("五行").ToString() '卦地支四爻五行
                If NUM1 = 5 And NUM2(5) = 1 Then TextBox59.Text = dr("五行").ToString() '卦地支五爻五行
                If NUM1 = 6 And NUM2(6) = 1 Then TextBox60.Text = dr("五行").ToString() '卦地支上爻五行
            End If
            conn.Close()
            dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
            NUM1 = NUM1 + 1
        Loop

    End Sub

    ''' <summary>
    ''' For each line, marks 月建 when its branch equals the month branch, the last character of
    ''' TextBox2. Otherwise it writes the line's 月破 value from 日月衝破. Both results go to the same box
    ''' for that line: TextBox61, 67, 73, 79, 85 and 91, from the first line to the top line. For
    ''' example, if TextBox2 ends in 寅 and Label29 is 寅, TextBox73 becomes 月建.
    ''' </summary>
    Private Sub Set_月建月破()
        '設定月建破
        If Label27.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox61.Text = "月建"
            TextBox61.Visible = True
        End If
        If Label28.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox67.Text = "月建"
            TextBox67.Visible = True
        End If
        If Label29.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox73.Text = "月建"
            TextBox73.Visible = True
        End If
        If Label30.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox79.Text = "月建"
            TextBox79.Visible = True
        End If
        If Label31.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox85.Text = "月建"
            TextBox85.Visible = True
        End If
        If Label32.Text = Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
            TextBox91.Text = "月建"
            TextBox91.Visible = True
        End If
        '設定月破
        NUM1 = 1
        ' NUM1 was just reset, so the loop runs six passes, one per line, in the same order as the
        ' six checks above.
        Do While NUM1 <= 6
            ' The key is the line's branch followed by the month branch, with the line first. For
            ' example, line 子 with month 午 gives the key '子午'.
            Dim 日月衝破A$ = "(地支對衝 = '" & Replace(Label27.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim 日月衝破B$ = "(地支對衝 = '" & Replace(Label28.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim 日月衝破C$ = "(地支對衝 = '" & Replace(Label29.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim 日月衝破D$ = "(地支對衝 = '" & Replace(Label30.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim 日月衝破E$ = "(地支對衝 = '" & Replace(Label31.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim 日月衝破F$ = "(地支對衝 = '" & Replace(Label32.Text & Microsoft.VisualBasic.Right(TextBox2.Text, 1), "'", "''") & "')"
            ConnOpen()
            ' The lookup runs only when the line is not the month branch, so a 月建 mark set above
            ' is never overwritten by a 月破 value.
            If NUM1 = 1 And Label27.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破A
                CmdSet_For_dr()
                ' When no row matches the key, the box keeps its earlier text and visibility.
                If dr.Read() Then
                    If NUM1 = 1 Then
                        TextBox61.Text = dr("月破").ToString() '卦地支初爻月破
                        TextBox61.Visible = True
                    End If
                End If
            End If
            If NUM1 = 2 And Label28.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破B
                CmdSet_For_dr()
                If dr.Read() Then
                    If NUM1 = 2 Then
                        TextBox67.Text = dr("月破").ToString() '卦地支二爻月破
                        TextBox67.Visible = True
                    End If
                End If
            End If
            If NUM1 = 3 And Label29.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破C
                CmdSet_For_dr()
                If dr.Read() Then
                    If NUM1 = 3 Then
                        TextBox73.Text = dr("月破").ToString() '卦地支三爻月破
                        TextBox73.Visible = True
                    End If
                End If
            End If
            If NUM1 = 4 And Label30.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破D
                CmdSet_For_dr()
                If dr.Read() Then
                    If NUM1 = 4 Then
                        TextBox79.Text = dr("月破").ToString() '卦地支四爻月破
                        TextBox79.Visible = True
                    End If
                End If
            End If
            If NUM1 = 5 And Label31.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破E
                CmdSet_For_dr()
                If dr.Read() Then
                    If NUM1 = 5 Then
                        TextBox85.Text = dr("月破").ToString() '卦地支五爻月破
                        TextBox85.Visible = True
                    End If
                End If
            End If
            If NUM1 = 6 And Label32.Text <> Microsoft.VisualBasic.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & 日月衝破F
                CmdSet_For_dr()
                If dr.Read() Then
                    If NUM1 = 6 Then
                        TextBox91.Text = dr("月破").ToString() '卦地支上爻月破
                        TextBox91.Visible = True
                    End If
                End If
            End If
            ' On a pass whose block was skipped, the connection is still opened above and closed
            ' here.
            conn.Close()
            dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
            NUM1 = NUM1 + 1
        Loop
    End Sub

    ''' <summary>
    ''' Marks a line 旬空 when its branch equals the text of TextBox97 or of TextBox98. The mark goes
    ''' to that line's box: TextBox62, 68, 74, 80, 86 or 92. No database lookup is made. The whole
    ''' texts are compared, not just their last characters, so a box must hold exactly the label's
    ''' text to match. Boxes that do not match are neither changed nor hidden.
    ''' </summary>
    Private Sub Set_旬空()
        '設定旬空'
        If Label27.Text = TextBox97.Text Then
            TextBox62.Text = "旬空"
            TextBox62.Visible = True
        ElseIf Label27.Text = TextBox98.Text Then
            TextBox62.Text = "旬空"
            TextBox62.Visible = True
        End If
        ' Each line is checked on its own, so any number of lines, from none to six, can be
        ' marked.
        If Label28.Text = TextBox97.Text Then
            TextBox68.Text = "旬空"
            TextBox68.Visible = True
        ElseIf Label28.Text = TextBox98.Text Then
            TextBox68.Text = "旬空"
            TextBox68.Visible = True
        End If
        If Label29.Text = TextBox97.Text Then
            TextBox74.Text = "旬空"
            TextBox74.Visible = True
        ElseIf Label29.Text = TextBox98.Text Then
            TextBox74.Text = "旬空"
            TextBox74.Visible = True
        End If
        If Label30.Text = TextBox97.Text Then
            TextBox80.Text = "旬空"
            TextBox80.Visible = True
        ElseIf Label30.Text = TextBox98.Text Then
            TextBox80.Text = "旬空"
            TextBox80.Visible = True
        End If
        If Label31.Text = TextBox97.Text Then
            TextBox86.Text = "旬空"
            TextBox86.Visible = True
        ElseIf Label31.Text = TextBox98.Text Then
            TextBox86.Text = "旬空"
            TextBox86.Visible = True
        End If
        If Label32.Text = TextBox97.Text Then
            TextBox92.Text = "旬空"
            TextBox92.Visible = True
        ElseIf Label32.Text = TextBox98.Text Then
            TextBox92.Text = "旬空"
            TextBox92.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Set_月建月破, but compares against the day branch, the last
    ''' character of TextBox4. It writes 日建 or the line's 日衝 value into TextBox63, 69, 75, 81, 87 or
    ''' 93. For example, if TextBox4 ends in 午 and Label27 is 午, TextBox63 becomes 日建. If Label32 is
    ''' 子, the key 子午 is looked up and its 日衝 value goes to TextBox93.
    ''' </summary>
    Private Sub Set_日建日沖()
        '設定日建
        If Label27.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox63.Text = "日建"
            TextBox63.Visible = True
        End If
        If Label28.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox69.Text = "日建"
            TextBox69.Visible = True
        End If
        If Label29.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox75.Text = "日建"
            TextBox75.Visible = True
        End If
        If Label30.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox81.Text = "日建"
            TextBox81.Visible = True
        End If
        If Label31.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox87.Text = "日建"
            TextBox87.Visible = True
        End If
        If Label32.Text = Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
            TextBox93.Text = "日建"
            TextBox93.Visible = True
        End If
        '設定日沖
        NUM1 = 1
        ' The loop runs six passes with NUM1 reset just above, one per line from Label27 to
        ' Label32.
        Do While NUM1 <= 6
            ' The key is the line's branch followed by the day branch taken from the last
            ' character of TextBox4.
            Dim 日月衝破A$ = "(地支對衝 = '" & Replace(Label27.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim 日月衝破B$ = "(地支對衝 = '" & Replace(Label28.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim 日月衝破C$ = "(地支對衝 = '" & Replace(Label29.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim 日月衝破D$ = "(地支對衝 = '" & Replace(Label30.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim 日月衝破E$ = "(地支對衝 = '" & Replace(Label31.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim 日月衝破F$ = "(地支對衝 = '" & Replace(Label32.Text & Microsoft.VisualBasic.Right(TextBox4.Text, 1), "'", "''") & "')"
            ConnOpen()
            ' Unlike Set_月建月破, these blocks only choose the query. The query runs and is read
            ' once, after all six checks.
            If NUM1 = 1 And Label27.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破A
            End If
            If NUM1 = 2 And Label28.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破B
            End If
            If NUM1 = 3 And Label29.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破C
            End If
            If NUM1 = 4 And Label30.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破D
            End If
            If NUM1 = 5 And Label31.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破E
            End If
            If NUM1 = 6 And Label32.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & 日月衝破F
            End If
            ' When the line equals the day branch, SQL1 is left holding the previous query, which
            ' still runs. The repeated comparisons below stop its result from replacing the 日建
            ' mark set above.
            CmdSet_For_dr()
            ' When no row matches, the box keeps its earlier text and visibility.
            If dr.Read() Then
                If NUM1 = 1 And Label27.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox63.Text = dr("日衝").ToString() '卦地支初爻日衝
                    TextBox63.Visible = True
                End If
                If NUM1 = 2 And Label28.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox69.Text = dr("日衝").ToString() '卦地支二爻日衝
                    TextBox69.Visible = True
                End If
                If NUM1 = 3 And Label29.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox75.Text = dr("日衝").ToString() '卦地支三爻日衝
                    TextBox75.Visible = True
                End If
                If NUM1 = 4 And Label30.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox81.Text = dr("日衝").ToString() '卦地支四爻日衝
                    TextBox81.Visible = True
                End If
                If NUM1 = 5 And Label31.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox87.Text = dr("日衝").ToString() '卦地支五爻日衝
                    TextBox87.Visible = True
                End If
                If NUM1 = 6 And Label32.Text <> Microsoft.VisualBasic.Right(TextBox4.Text, 1) Then
                    TextBox93.Text = dr("日衝").ToString() '卦地支上爻日衝
                    TextBox93.Visible = True
                End If
            End If
            conn.Close()
            dr.Close() 'ConnClose()程式改寫dr未關閉，釋放內存免遞迴遲延
            NUM1 = NUM1 + 1
        Loop
    End Sub
End Class
