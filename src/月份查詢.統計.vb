' Sums income and expense categories from the 流水帳 table over the date range set by DateTimePicker1
' and DateTimePicker2. It builds two groups of rows, each defined by its own list of excluded 銀行
' name patterns, and fills text boxes with each category's sum, the group totals, percentage
' shares and net. Button1_Click runs one query per category through the shared ConnOpen, SQL1,
' CmdSet_For_dr, dr and conn members, opening a connection before each query and closing it after
' reading. Group one fills TextBox26–TextBox54, and group two fills TextBox1–TextBox25 and
' TextBox55–TextBox58. A rate typed in TextBox59 then merges both groups into a third section in
' TextBox60–TextBox88. Every total and share is parsed back from boxes written by earlier steps,
' so the blocks must keep this order.
Partial Public Class 月份查詢
    Inherits System.Windows.Forms.Form

    '月份查詢
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Every category block below repeats one sequence: open the connection, assign SQL1, call
        ' CmdSet_For_dr, read at most one row from dr, default an empty result to 0.00, then close
        ' conn and dr. SQL1 is assigned before CmdSet_For_dr is called, and dr is only read after
        ' that call.
        ConnOpen()
        ' Group one keeps rows whose 銀行 text contains none of the 15 listed patterns, since each
        ' NOT LIKE '%…%' rejects a row when the pattern appears anywhere in the name. Because both
        ' groups are set only by exclusion, a row matching neither list counts in both groups, and
        ' a row matching both lists counts in neither. BETWEEN includes both end dates. 類別 LIKE
        ' with no wildcard matches the whole value, so only 薪資收入 rows are summed.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 薪資收入 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
                "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '薪資收入')"
        ' The query text must already be in SQL1 here; moving this call above the assignment would
        ' read the previous category's query.
        CmdSet_For_dr()
        ' SUM without GROUP BY returns one row even when nothing matches, so Read normally
        ' succeeds; if it returns False, the box keeps whatever text it held from an earlier
        ' click.
        If dr.Read() Then
            TextBox26.Text = dr.Item("薪資收入").ToString
        End If
        ' When no rows match, SUM yields NULL, which arrives as DBNull and whose ToString is an
        ' empty string. This check turns that into 0.00 so the Double.Parse calls in the totals
        ' below always receive a number.
        If TextBox26.Text = "" Then
            TextBox26.Text = "0.00"
        End If
        ' Closing after each category means the next ConnOpen starts from a closed connection;
        ' every block below repeats this pairing.
        conn.Close() : dr.Close()

        ConnOpen()
        ' Same group one filter and date range as the salary query; only the category and the
        ' alias change. The alias in the SELECT must equal the name passed to dr.Item, or the
        ' lookup fails.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 其他收入 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '其他收入')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox27.Text = dr.Item("其他收入").ToString
        End If
        If TextBox27.Text = "" Then
            TextBox27.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Interest uses the same filter and goes into TextBox28, the third summand of the group
        ' one income total.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 利息 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '利息')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox28.Text = dr.Item("利息").ToString
        End If
        If TextBox28.Text = "" Then
            TextBox28.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ' The group one income total is the three income boxes summed and rounded to two decimals.
        ' For example, 3000 + 500 + 250.5 gives 3750.5.
        TextBox40.Text = CStr(Math.Round(Double.Parse(TextBox26.Text) + Double.Parse(TextBox27.Text) + Double.Parse(TextBox28.Text), 2))
        ' Each share is its category divided by the rounded total, times 100, rounded to two
        ' places. For example, 3000 / 3750.5 × 100 = 79.9893…, which shows as 79.99. With Double
        ' arithmetic a zero total gives NaN or infinity instead of an exception, and Math.Round
        ' passes that through to the box.
        TextBox42.Text = CStr(Math.Round(Double.Parse(TextBox26.Text) / Double.Parse(TextBox40.Text) * 100, 2))
        TextBox43.Text = CStr(Math.Round(Double.Parse(TextBox27.Text) / Double.Parse(TextBox40.Text) * 100, 2))
        TextBox44.Text = CStr(Math.Round(Double.Parse(TextBox28.Text) / Double.Parse(TextBox40.Text) * 100, 2))

        ConnOpen()
        ' Expense categories sum the 支出 column instead of 收入, under the same group one filter and
        ' date range. Each result goes into one of TextBox29–TextBox37 or TextBox39.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交通費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '交通費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox29.Text = dr.Item("交通費").ToString
        End If
        If TextBox29.Text = "" Then
            TextBox29.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Lodging goes into TextBox30, the second summand of the expense total.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 住宿費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '住宿費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox30.Text = dr.Item("住宿費").ToString
        End If
        If TextBox30.Text = "" Then
            TextBox30.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Food goes into TextBox31; the pattern is unchanged apart from category and alias.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 伙食費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '伙食費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox31.Text = dr.Item("伙食費").ToString
        End If
        If TextBox31.Text = "" Then
            TextBox31.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Entertainment goes into TextBox32.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 娛樂費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '娛樂費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox32.Text = dr.Item("娛樂費").ToString
        End If
        If TextBox32.Text = "" Then
            TextBox32.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Household goes into TextBox33.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 家用費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '家用費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox33.Text = dr.Item("家用費").ToString
        End If
        If TextBox33.Text = "" Then
            TextBox33.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Medical goes into TextBox34.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 醫療費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '醫療費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox34.Text = dr.Item("醫療費").ToString
        End If
        If TextBox34.Text = "" Then
            TextBox34.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' The category text 務公費 is matched as written, so it must equal the stored 類別 value and
        ' the alias read from dr below.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 務公費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '務公費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox35.Text = dr.Item("務公費").ToString
        End If
        If TextBox35.Text = "" Then
            TextBox35.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Goes into TextBox35's neighbour TextBox36, keeping the box order the same as the
        ' category order.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交際費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '交際費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox36.Text = dr.Item("交際費").ToString
        End If
        If TextBox36.Text = "" Then
            TextBox36.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Other expenses go into TextBox37, the last box before TextBox38, which holds the net.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 其他支出 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '其他支出')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox37.Text = dr.Item("其他支出").ToString
        End If
        If TextBox37.Text = "" Then
            TextBox37.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' The fee sum goes into TextBox39, skipping TextBox38, because that box receives the group
        ' one net further down.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 手續費 FROM 流水帳 WHERE (銀行 NOT LIKE '%人民幣現金%') " &
               "AND (銀行 NOT LIKE '%中國工商銀行%') AND (銀行 NOT LIKE '%中國銀行%') AND " &
                " (銀行 NOT LIKE '%中行定存%') AND (銀行 NOT LIKE '%工行定存%') AND (銀行 NOT LIKE '%農業銀行(志明)%') " &
                "AND (銀行 NOT LIKE '%農業銀行(春嬌)%') AND " &
                " (銀行 NOT LIKE '%農行定存(志明)%') AND (銀行 NOT LIKE '%農業銀行福建明%') AND (銀行 NOT LIKE '%農業銀行肇慶明%') AND (銀行 NOT LIKE '%農業銀行福建嬌%') AND " &
                " (銀行 NOT LIKE '%農行定存福建明%') AND (銀行 NOT LIKE '%農行定存肇慶明%') AND (銀行 NOT LIKE '%農行定存福建嬌%') AND (銀行 NOT LIKE '%農行定存(春嬌)%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '手續費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox39.Text = dr.Item("手續費").ToString
        End If
        If TextBox39.Text = "" Then
            TextBox39.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ' The group one expense total adds all ten expense boxes and rounds to two places. For
        ' example, 300 + 200 + 500 + 0 + 100 + 0 + 0 + 50 + 40 + 10.25 = 1200.25.
        TextBox41.Text = CStr(Math.Round(Double.Parse(TextBox29.Text) + Double.Parse(TextBox30.Text) + Double.Parse(TextBox31.Text) + Double.Parse(TextBox32.Text) + Double.Parse(TextBox33.Text) + Double.Parse(TextBox34.Text) + Double.Parse(TextBox35.Text) + Double.Parse(TextBox36.Text) + Double.Parse(TextBox37.Text) + Double.Parse(TextBox39.Text), 2))
        ' Expense shares divide each category by the rounded total TextBox41. For example, 300 /
        ' 1200.25 × 100 = 24.9948…, which shows as 24.99. Shares land in TextBox45–TextBox54, in
        ' the same order as the categories.
        TextBox45.Text = CStr(Math.Round(Double.Parse(TextBox29.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox46.Text = CStr(Math.Round(Double.Parse(TextBox30.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox47.Text = CStr(Math.Round(Double.Parse(TextBox31.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox48.Text = CStr(Math.Round(Double.Parse(TextBox32.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox49.Text = CStr(Math.Round(Double.Parse(TextBox33.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox50.Text = CStr(Math.Round(Double.Parse(TextBox34.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox51.Text = CStr(Math.Round(Double.Parse(TextBox35.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox52.Text = CStr(Math.Round(Double.Parse(TextBox36.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox53.Text = CStr(Math.Round(Double.Parse(TextBox37.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        TextBox54.Text = CStr(Math.Round(Double.Parse(TextBox39.Text) / Double.Parse(TextBox41.Text) * 100, 2))
        ' The group one net is the income total minus the expense total. For example, 3750.5 −
        ' 1200.25 = 2550.25; the net goes negative when expenses exceed income.
        TextBox38.Text = CStr(Math.Round(Double.Parse(TextBox40.Text) - Double.Parse(TextBox41.Text), 2))

        '------------------------------------------------------------------------------------

        ConnOpen()
        ' Group two keeps rows whose 銀行 text contains none of these 9 patterns, over the same
        ' inclusive date range. Its results fill a separate set of boxes, so the group one values
        ' above are not overwritten.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 薪資收入 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%')  AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '薪資收入')"
        CmdSet_For_dr()
        If dr.Read() Then
            ' Group two salary goes into TextBox56, the value the combined section later
            ' multiplies by the rate.
            TextBox56.Text = dr.Item("薪資收入").ToString
        End If
        If TextBox56.Text = "" Then
            TextBox56.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 其他收入 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '其他收入')"
        CmdSet_For_dr()
        If dr.Read() Then
            ' Group two other income goes into TextBox57.
            TextBox57.Text = dr.Item("其他收入").ToString
        End If
        If TextBox57.Text = "" Then
            TextBox57.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 利息 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '利息')"
        CmdSet_For_dr()
        If dr.Read() Then
            ' Group two interest goes into TextBox58.
            TextBox58.Text = dr.Item("利息").ToString
        End If
        If TextBox58.Text = "" Then
            TextBox58.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ' The group two income total goes into TextBox55. Its shares are written in descending box
        ' order: salary into TextBox25, other income into TextBox24 and interest into TextBox23.
        TextBox55.Text = CStr(Math.Round(Double.Parse(TextBox56.Text) + Double.Parse(TextBox57.Text) + Double.Parse(TextBox58.Text), 2))
        TextBox25.Text = CStr(Math.Round(Double.Parse(TextBox56.Text) / Double.Parse(TextBox55.Text) * 100, 2))
        TextBox24.Text = CStr(Math.Round(Double.Parse(TextBox57.Text) / Double.Parse(TextBox55.Text) * 100, 2))
        TextBox23.Text = CStr(Math.Round(Double.Parse(TextBox58.Text) / Double.Parse(TextBox55.Text) * 100, 2))

        ConnOpen()
        ' Group two expense boxes run downward: transport in TextBox14, then lodging through other
        ' expenses in TextBox22 down to TextBox15. Fees go into TextBox12, leaving TextBox13 for
        ' the total.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交通費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '交通費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox14.Text = dr.Item("交通費").ToString
        End If
        If TextBox14.Text = "" Then
            TextBox14.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Lodging goes into TextBox22, the highest-numbered group two expense box.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 住宿費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '住宿費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox22.Text = dr.Item("住宿費").ToString
        End If
        If TextBox22.Text = "" Then
            TextBox22.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Food goes into TextBox21.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 伙食費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '伙食費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox21.Text = dr.Item("伙食費").ToString
        End If
        If TextBox21.Text = "" Then
            TextBox21.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Entertainment goes into TextBox20.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 娛樂費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '娛樂費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox20.Text = dr.Item("娛樂費").ToString
        End If
        If TextBox20.Text = "" Then
            TextBox20.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Household goes into TextBox19.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 家用費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '家用費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox19.Text = dr.Item("家用費").ToString
        End If
        If TextBox19.Text = "" Then
            TextBox19.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Medical goes into TextBox18.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 醫療費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '醫療費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox18.Text = dr.Item("醫療費").ToString
        End If
        If TextBox18.Text = "" Then
            TextBox18.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' This category goes into TextBox17.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 務公費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '務公費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox17.Text = dr.Item("務公費").ToString
        End If
        If TextBox17.Text = "" Then
            TextBox17.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' This category goes into TextBox16.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交際費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '交際費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox16.Text = dr.Item("交際費").ToString
        End If
        If TextBox16.Text = "" Then
            TextBox16.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Other expenses go into TextBox15.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 其他支出 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '其他支出')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox15.Text = dr.Item("其他支出").ToString
        End If
        If TextBox15.Text = "" Then
            TextBox15.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ConnOpen()
        ' Fees go into TextBox12, after the other expenses in TextBox15.
        SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 手續費 FROM 流水帳 WHERE (銀行 NOT LIKE '%台幣現金%') AND (銀行 NOT LIKE '%新光銀行(志明)%') AND " &
                " (銀行 NOT LIKE '%新光銀行(春嬌)%') AND (銀行 NOT LIKE '%中國信託(志明)%') AND (銀行 NOT LIKE '%中國信託(春嬌)%') AND (銀行 NOT LIKE '%郵局(志明)%') AND " &
                " (銀行 NOT LIKE '%郵局(春嬌)%') AND (銀行 NOT LIKE '%元大銀行%') AND (銀行 NOT LIKE '%元大證卷%') AND " &
                " (日期 BETWEEN '" & Format(DateTimePicker1.Value, "yyyy/MM/dd") & "' AND  '" & Format(DateTimePicker2.Value, "yyyy/MM/dd") & "') AND (類別 LIKE '手續費')"
        CmdSet_For_dr()
        If dr.Read() Then
            TextBox12.Text = dr.Item("手續費").ToString
        End If
        If TextBox12.Text = "" Then
            TextBox12.Text = "0.00"
        End If
        conn.Close() : dr.Close()

        ' The group two expense total lists its summands in category order, not box order. Any new
        ' category box must be added both here and to the share lines below.
        TextBox13.Text = CStr(Math.Round(Double.Parse(TextBox14.Text) + Double.Parse(TextBox22.Text) + Double.Parse(TextBox21.Text) + Double.Parse(TextBox20.Text) + Double.Parse(TextBox19.Text) + Double.Parse(TextBox18.Text) + Double.Parse(TextBox17.Text) + Double.Parse(TextBox16.Text) + Double.Parse(TextBox15.Text) + Double.Parse(TextBox12.Text), 2))
        ' Shares divide each category by TextBox13 and are written from TextBox11 down to
        ' TextBox2. Each share box therefore sits at its category box's number pattern reversed,
        ' not next to it.
        TextBox11.Text = CStr(Math.Round(Double.Parse(TextBox14.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox10.Text = CStr(Math.Round(Double.Parse(TextBox22.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox9.Text = CStr(Math.Round(Double.Parse(TextBox21.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox8.Text = CStr(Math.Round(Double.Parse(TextBox20.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox7.Text = CStr(Math.Round(Double.Parse(TextBox19.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox6.Text = CStr(Math.Round(Double.Parse(TextBox18.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox5.Text = CStr(Math.Round(Double.Parse(TextBox17.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox4.Text = CStr(Math.Round(Double.Parse(TextBox16.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox3.Text = CStr(Math.Round(Double.Parse(TextBox15.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        TextBox2.Text = CStr(Math.Round(Double.Parse(TextBox12.Text) / Double.Parse(TextBox13.Text) * 100, 2))
        ' The group two net is TextBox55 minus TextBox13, shown in TextBox1.
        TextBox1.Text = CStr(Math.Round(Double.Parse(TextBox55.Text) - Double.Parse(TextBox13.Text), 2))

        ' The combined column converts group two with the rate in TextBox59 and adds group one.
        ' For example, 1000 salary in group two at a rate of 4.5, plus 2000 in group one, gives
        ' 1000 × 4.5 + 2000 = 6500. TextBox59 is first checked here, after every query has run. An
        ' empty or non-numeric rate shows a message and stops here, leaving both group
        ' sections filled and the combined boxes untouched.
        Dim rate As Double
        If Not Double.TryParse(TextBox59.Text, rate) Then
            System.Windows.Forms.MessageBox.Show("匯率必須是數字。")
            Exit Sub
        End If
        ' Each combined income value scales the group two category by the rate and adds the same
        ' group one category, both taken from the already rounded or defaulted boxes.
        TextBox86.Text = CStr(Math.Round(Double.Parse(TextBox56.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox26.Text), 2))
        TextBox87.Text = CStr(Math.Round(Double.Parse(TextBox57.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox27.Text), 2))
        ' For example, 10 interest in group two at a rate of 4.5, plus 3 in group one, gives 10 ×
        ' 4.5 + 3 = 48.
        TextBox88.Text = CStr(Math.Round(Double.Parse(TextBox58.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox28.Text), 2))
        ' The combined income total adds the three rounded combined boxes, not the raw sums, so it
        ' can differ in the last digit from summing unrounded values.
        TextBox85.Text = CStr(Math.Round(Double.Parse(TextBox86.Text) + Double.Parse(TextBox87.Text) + Double.Parse(TextBox88.Text), 2))
        ' Combined income shares go into TextBox84, TextBox83 and TextBox82, again in descending
        ' box order.
        TextBox84.Text = CStr(Math.Round(Double.Parse(TextBox86.Text) / Double.Parse(TextBox85.Text) * 100, 2))
        TextBox83.Text = CStr(Math.Round(Double.Parse(TextBox87.Text) / Double.Parse(TextBox85.Text) * 100, 2))
        TextBox82.Text = CStr(Math.Round(Double.Parse(TextBox88.Text) / Double.Parse(TextBox85.Text) * 100, 2))

        ' Combined expenses pair each group two box with its group one box. Transport goes to
        ' TextBox73, lodging through other expenses to TextBox81 down to TextBox74, and fees to
        ' TextBox71.
        TextBox73.Text = CStr(Math.Round(Double.Parse(TextBox14.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox29.Text), 2))
        TextBox81.Text = CStr(Math.Round(Double.Parse(TextBox22.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox30.Text), 2))
        TextBox80.Text = CStr(Math.Round(Double.Parse(TextBox21.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox31.Text), 2))
        TextBox79.Text = CStr(Math.Round(Double.Parse(TextBox20.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox32.Text), 2))
        TextBox78.Text = CStr(Math.Round(Double.Parse(TextBox19.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox33.Text), 2))
        TextBox77.Text = CStr(Math.Round(Double.Parse(TextBox18.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox34.Text), 2))
        TextBox76.Text = CStr(Math.Round(Double.Parse(TextBox17.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox35.Text), 2))
        TextBox75.Text = CStr(Math.Round(Double.Parse(TextBox16.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox36.Text), 2))
        TextBox74.Text = CStr(Math.Round(Double.Parse(TextBox15.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox37.Text), 2))
        TextBox71.Text = CStr(Math.Round(Double.Parse(TextBox12.Text) * Double.Parse(TextBox59.Text) + Double.Parse(TextBox39.Text), 2))
        ' The combined expense total sums the ten combined boxes and is the divisor for the shares
        ' that follow.
        TextBox72.Text = CStr(Math.Round(Double.Parse(TextBox73.Text) + Double.Parse(TextBox81.Text) + Double.Parse(TextBox80.Text) + Double.Parse(TextBox79.Text) + Double.Parse(TextBox78.Text) + Double.Parse(TextBox77.Text) + Double.Parse(TextBox76.Text) + Double.Parse(TextBox75.Text) + Double.Parse(TextBox74.Text) + Double.Parse(TextBox71.Text), 2))
        ' Combined expense shares run from TextBox70 down to TextBox61, in the same category order
        ' as the summands above.
        TextBox70.Text = CStr(Math.Round(Double.Parse(TextBox73.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox69.Text = CStr(Math.Round(Double.Parse(TextBox81.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox68.Text = CStr(Math.Round(Double.Parse(TextBox80.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox67.Text = CStr(Math.Round(Double.Parse(TextBox79.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox66.Text = CStr(Math.Round(Double.Parse(TextBox78.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox65.Text = CStr(Math.Round(Double.Parse(TextBox77.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox64.Text = CStr(Math.Round(Double.Parse(TextBox76.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox63.Text = CStr(Math.Round(Double.Parse(TextBox75.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox62.Text = CStr(Math.Round(Double.Parse(TextBox74.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        TextBox61.Text = CStr(Math.Round(Double.Parse(TextBox71.Text) / Double.Parse(TextBox72.Text) * 100, 2))
        ' The combined net is the combined income total minus the combined expense total. It
        ' equals the rate times the group two net plus the group one net, up to the separate
        ' rounding of each box. For example, 6500 − 2000 = 4500.
        TextBox60.Text = CStr(Math.Round(Double.Parse(TextBox85.Text) - Double.Parse(TextBox72.Text), 2))

    End Sub

End Class
