' Six line branches, held in TextBox43 to TextBox48, are checked against the month branch, the day
' branch and two void branches, and each result is written into that line's label boxes and made
' visible. In the month and day methods, an exact match is first marked 月建 or 日建. Then a loop from
' 1 to 6 looks up every other line in the 日月衝破 table, using a key built from the line branch
' followed by the month or day branch, and shows the 月破 or 日衝 column. For line n, the labels are
' TextBox(64+6(n−1)) for the month, TextBox(65+6(n−1)) for the void and TextBox(66+6(n−1)) for the
' day. These methods share the class fields NUM1, SQL1, conn and dr and the helpers ConnOpen and
' CmdSet_For_dr. They only set label text and visibility and never clear either.
Imports CefSharp.WinForms
Partial Public Class 卜卦2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The month branch is the last character of TextBox2. Lines equal to it get the fixed 月建 mark.
    ''' Every other line is looked up one pass at a time, and its label shows the 月破 value returned
    ''' for the pair.
    ''' </summary>
    Private Sub Set_伏卦月建月破()
        '伏卦
        '<月建＞地支對衝+月月支＞
        '<月破＞地支對衝+年月支＞
        If TextBox43.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox64.Text = "月建"
            TextBox64.Visible = True
        End If
        If TextBox44.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox70.Text = "月建"
            TextBox70.Visible = True
        End If
        If TextBox45.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox76.Text = "月建"
            TextBox76.Visible = True
        End If
        If TextBox46.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox82.Text = "月建"
            TextBox82.Visible = True
        End If
        If TextBox47.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox88.Text = "月建"
            TextBox88.Visible = True
        End If
        If TextBox48.Text = Strings.Right(TextBox2.Text, 1) Then
            TextBox94.Text = "月建"
            TextBox94.Visible = True
        End If
        NUM1 = 1
        Do
            ' The key is the line branch followed by the month branch. A line text of 子 and a
            ' month text ending in 午 give 地支對衝 = '子午'. Doubling any single quote keeps it inside
            ' the SQL string literal.
            Dim STR1 As String = "(地支對衝 = '" & Replace(Me.TextBox43.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim STR2 As String = "(地支對衝 = '" & Replace(Me.TextBox44.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim STR3 As String = "(地支對衝 = '" & Replace(Me.TextBox45.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim STR4 As String = "(地支對衝 = '" & Replace(Me.TextBox46.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim STR5 As String = "(地支對衝 = '" & Replace(Me.TextBox47.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"
            Dim STR6 As String = "(地支對衝 = '" & Replace(Me.TextBox48.Text & Strings.Right(TextBox2.Text, 1), "'", "''") & "')"

            ConnOpen()
            '關於月建
            If NUM1 = 1 And TextBox43.Text <> Strings.Right(TextBox2.Text, 1) Then
                ' Each pass builds all six filters, but only the one whose number equals NUM1 is
                ' placed into SQL1.
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR1
            End If
            If NUM1 = 2 And TextBox44.Text <> Strings.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR2
            End If
            If NUM1 = 3 And TextBox45.Text <> Strings.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR3
            End If
            If NUM1 = 4 And TextBox46.Text <> Strings.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR4
            End If
            If NUM1 = 5 And TextBox47.Text <> Strings.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR5
            End If
            If NUM1 = 6 And TextBox48.Text <> Strings.Right(TextBox2.Text, 1) Then
                SQL1 = "SELECT 月破 FROM 日月衝破 WHERE " & STR6
            End If

            ' When the line is the month branch, SQL1 still holds the previous query, which runs
            ' anyway; the repeated comparisons below keep its result out of the 月建 mark.
            CmdSet_For_dr()
            ' Only the first returned row is used. If no row matches, the label keeps whatever it
            ' already showed and its visibility is left as it was.
            If dr.Read Then
                '關於月建
                If NUM1 = 1 And TextBox43.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox64.Text = dr("月破").ToString
                    TextBox64.Visible = True
                End If
                If NUM1 = 2 And TextBox44.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox70.Text = dr("月破").ToString
                    TextBox70.Visible = True
                End If
                If NUM1 = 3 And TextBox45.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox76.Text = dr("月破").ToString
                    TextBox76.Visible = True
                End If
                If NUM1 = 4 And TextBox46.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox82.Text = dr("月破").ToString
                    TextBox82.Visible = True
                End If
                If NUM1 = 5 And TextBox47.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox88.Text = dr("月破").ToString
                    TextBox88.Visible = True
                End If
                If NUM1 = 6 And TextBox48.Text <> Strings.Right(TextBox2.Text, 1) Then
                    TextBox94.Text = dr("月破").ToString
                    TextBox94.Visible = True
                End If
            End If
            ' The connection and reader are closed at the end of every pass, so each line's lookup
            ' runs as a separate open, query and close before NUM1 moves on.
            conn.Close()
            dr.Close()
            NUM1 = NUM1 + 1
        Loop Until NUM1 > 6
    End Sub
    ''' <summary>
    ''' A line is void when its branch equals either of the two void branches in TextBox97 and
    ''' TextBox98. Both arms write the same 旬空 text, so matching either one gives the same result.
    ''' No database lookup is involved, and a line that matches neither keeps its label unchanged.
    ''' </summary>
    Private Sub Set_伏卦旬空()
        If TextBox43.Text = TextBox97.Text Then
            TextBox65.Text = "旬空"
            TextBox65.Visible = True
        ElseIf TextBox43.Text = TextBox98.Text Then
            TextBox65.Text = "旬空"
            TextBox65.Visible = True
        End If
        If TextBox44.Text = TextBox97.Text Then
            TextBox71.Text = "旬空"
            TextBox71.Visible = True
        ElseIf TextBox44.Text = TextBox98.Text Then
            TextBox71.Text = "旬空"
            TextBox71.Visible = True
        End If
        If TextBox45.Text = TextBox97.Text Then
            TextBox77.Text = "旬空"
            TextBox77.Visible = True
        ElseIf TextBox45.Text = TextBox98.Text Then
            TextBox77.Text = "旬空"
            TextBox77.Visible = True
        End If
        If TextBox46.Text = TextBox97.Text Then
            TextBox83.Text = "旬空"
            TextBox83.Visible = True
        ElseIf TextBox46.Text = TextBox98.Text Then
            TextBox83.Text = "旬空"
            TextBox83.Visible = True
        End If
        If TextBox47.Text = TextBox97.Text Then
            TextBox89.Text = "旬空"
            TextBox89.Visible = True
        ElseIf TextBox47.Text = TextBox98.Text Then
            TextBox89.Text = "旬空"
            TextBox89.Visible = True
        End If
        If TextBox48.Text = TextBox97.Text Then
            TextBox95.Text = "旬空"
            TextBox95.Visible = True
        ElseIf TextBox48.Text = TextBox98.Text Then
            TextBox95.Text = "旬空"
            TextBox95.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' This method mirrors the month method. It uses the last character of TextBox4 as the day
    ''' branch, marks exact matches 日建, and fills the remaining lines from the 日衝 column into
    ''' TextBox66, 72, 78, 84, 90 and 96.
    ''' </summary>
    Private Sub Set_伏卦日建日沖()
        '伏卦
        '<日建＞地支對衝+日日支＞
        '<日沖＞地支對衝+日日支＞
        If TextBox43.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox66.Text = "日建"
            TextBox66.Visible = True
        End If
        If TextBox44.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox72.Text = "日建"
            TextBox72.Visible = True
        End If
        If TextBox45.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox78.Text = "日建"
            TextBox78.Visible = True
        End If
        If TextBox46.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox84.Text = "日建"
            TextBox84.Visible = True
        End If
        If TextBox47.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox90.Text = "日建"
            TextBox90.Visible = True
        End If
        If TextBox48.Text = Strings.Right(TextBox4.Text, 1) Then
            TextBox96.Text = "日建"
            TextBox96.Visible = True
        End If
        NUM1 = 1
        Do
            ' The key is the line branch followed by the day branch, built in the same order as in
            ' the month lookup. With a line text of 子 and a day text ending in 午, the filter is
            ' 地支對衝 = '子午'.
            Dim STR1 As String = "(地支對衝 = '" & Replace(Me.TextBox43.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim STR2 As String = "(地支對衝 = '" & Replace(Me.TextBox44.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim STR3 As String = "(地支對衝 = '" & Replace(Me.TextBox45.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim STR4 As String = "(地支對衝 = '" & Replace(Me.TextBox46.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim STR5 As String = "(地支對衝 = '" & Replace(Me.TextBox47.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"
            Dim STR6 As String = "(地支對衝 = '" & Replace(Me.TextBox48.Text & Strings.Right(TextBox4.Text, 1), "'", "''") & "')"

            ConnOpen()
            '關於日建
            If NUM1 = 1 And TextBox43.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR1
            End If
            If NUM1 = 2 And TextBox44.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR2
            End If
            If NUM1 = 3 And TextBox45.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR3
            End If
            If NUM1 = 4 And TextBox46.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR4
            End If
            If NUM1 = 5 And TextBox47.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR5
            End If
            If NUM1 = 6 And TextBox48.Text <> Strings.Right(TextBox4.Text, 1) Then
                SQL1 = "SELECT 日衝 FROM 日月衝破 WHERE " & STR6
            End If

            ' Only the first row is read. If nothing matches, the line's day label keeps its
            ' earlier text. When the line is the day branch, SQL1 still holds the previous query;
            ' the repeated comparisons below keep its result out of the 日建 mark.
            CmdSet_For_dr()
            If dr.Read Then
                '關於日建
                If NUM1 = 1 And TextBox43.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox66.Text = dr("日衝").ToString
                    TextBox66.Visible = True
                End If
                If NUM1 = 2 And TextBox44.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox72.Text = dr("日衝").ToString
                    TextBox72.Visible = True
                End If
                If NUM1 = 3 And TextBox45.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox78.Text = dr("日衝").ToString
                    TextBox78.Visible = True
                End If
                If NUM1 = 4 And TextBox46.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox84.Text = dr("日衝").ToString
                    TextBox84.Visible = True
                End If
                If NUM1 = 5 And TextBox47.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox90.Text = dr("日衝").ToString
                    TextBox90.Visible = True
                End If
                If NUM1 = 6 And TextBox48.Text <> Strings.Right(TextBox4.Text, 1) Then
                    TextBox96.Text = dr("日衝").ToString
                    TextBox96.Visible = True
                End If
            End If
            conn.Close()
            dr.Close()
            ' After the sixth pass NUM1 becomes 7, so the loop condition ends the loop and every
            ' line has been handled once.
            NUM1 = NUM1 + 1
        Loop Until NUM1 > 6
    End Sub
End Class
