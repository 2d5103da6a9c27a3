' Builds a ledger view for one bank pattern: Set_明細 loads matching 流水帳 rows into DataGridView1,
' then runs one SUM query per income or expense category and writes each total to its own TextBox.
' After the totals it fills subtotals, percentage shares and the 互沖帳 and 定存 sums in both
' directions. TextBox38 gets a net figure: the income subtotal plus incoming 互沖帳 and 定存, minus the
' expense subtotal plus outgoing 互沖帳 and 定存. Every query text goes through the shared SQL1 field
' and is run by CmdSet_For_DGV or CmdSet_For_dr, each between ConnOpen and conn.Close, so the
' queries run one after another on a reopened connection. Set_grid sizes the grid columns by
' position and needs the grid already bound, while 設定格式 resets a group of checkbox and combo box
' controls to a disabled, empty state.
Imports System.Drawing.Text
Imports CefSharp.DevTools.Browser
Imports DotNetBarcode
Imports System.Management
Imports CefSharp
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 私有財務
    Inherits Form

    ''' <summary>
    ''' Reads TextBox2 as a LIKE pattern for 銀行, and an empty box falls back to '%人民幣現金%'. Each
    ''' query below repeats that same two-way choice. The typed text is used as the whole pattern,
    ''' so a value without % matches only a 銀行 equal to it, while % or _ typed by the user act as
    ''' wildcards.
    ''' </summary>
    Private Sub Set_明細()

        ' Apostrophes are doubled so the typed text stays inside the single-quoted SQL literal;
        ' for example a'b becomes a''b. The branches below still test the original TextBox2.Text
        ' for emptiness.
        Dim 銀行條件 As String = TextBox2.Text.Replace("'", "''")

        ' The grid is detached before ds is emptied, and ds.Clear removes the previous rows so the
        ' next Fill does not add to them. The grid is rebound to ds.Tables(0) once the new rows
        ' are in.
        DataGridView1.DataSource = Nothing
        ds.Clear()

        ' ColumnHeadersHeight only takes effect when the header size mode is not an AutoSize mode,
        ' so the mode is set before the height.
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        DataGridView1.ColumnHeadersHeight = 25
        ' Hides the blank new-row line at the bottom, so the grid shows only the rows the query
        ' returned.
        DataGridView1.AllowUserToAddRows = False
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT 流水號, 銀行, 日期, 類別, 明細, 收入, 支出 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') ORDER BY CONVERT(date, 日期) DESC"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT 流水號, 銀行, 日期, 類別, 明細, 收入, 支出 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') ORDER BY CONVERT(date, 日期) DESC"
        End If

        ' Runs the listing query held in SQL1. Rows are ordered newest first by converting 日期 to a
        ' date on the server, so a 日期 value that cannot convert makes the whole query fail.
        CmdSet_For_DGV()
        da.Fill(ds)

        DataGridView1.DataSource = ds.Tables(0)
        conn.Close()


        '30. 國內薪資收入統計 xxx
        '31. 國內其他收入統計 xxx
        '32. 國內利息統計 xxx
        '33. 國內收入小計 xxx
        '34. 國內薪資收入佔比     %(國內薪資收入 / 國內收入小計)
        '35. 國內其他收入佔比      %(國內其他收入統計 / 國內收入小計)
        '36. 國內利息佔比 %(國內利息統計 / 國內收入小計)

        Dim 薪資收入 As Double
        ' Each category total below follows the same steps: reopen the connection, set SQL1, run
        ' it through CmdSet_For_dr, read one row, show it, then close. A SUM without GROUP BY
        ' returns exactly one row, holding NULL when no row matches.
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 薪資收入 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%薪資收入%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 薪資收入 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%薪資收入%')"
        End If

        CmdSet_For_dr()

        ' A NULL sum gives an empty string from ToString, and Val of an empty string is 0, so a
        ' category with no matching rows shows 0.00.
        If dr.Read Then
            薪資收入 = Format(Val(dr("薪資收入").ToString), "#,##0.00")
        End If

        TextBox26.Text = Format(Val(薪資收入), "#,##0.00")
        conn.Close()
        dr.Close()


        Dim 其他收入 As Double
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 其他收入 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%其他收入%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 其他收入 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%其他收入%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            其他收入 = Format(Val(dr("其他收入").ToString), "#,##0.00")
        End If

        TextBox27.Text = Format(Val(其他收入), "#,##0.00")
        conn.Close()
        dr.Close()


        Dim 利息 As Double
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 利息 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%利息%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 利息 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%利息%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            利息 = Format(Val(dr("利息").ToString), "#,##0.00")
        End If

        TextBox28.Text = Format(Val(利息), "#,##0.00")
        conn.Close()
        dr.Close()

        ' The income subtotal is the three income sums added and rounded to two decimals. Each
        ' share is one sum divided by that subtotal times 100; for example 8000, 1500 and 500 give
        ' a subtotal of 10000 and shares of 80, 15 and 5.
        Dim 收入小計 As Double = CStr(Math.Round(CDbl(薪資收入) + CDbl(其他收入) + CDbl(利息), 2))
        TextBox40.Text = Format(Val(收入小計), "#,##0.00")
        TextBox42.Text = Math.Round(CDbl(薪資收入) / CDbl(收入小計) * 100, 2)  '薪資收入佔比
        TextBox43.Text = Math.Round(CDbl(其他收入) / CDbl(收入小計) * 100, 2)  '其他收入佔比
        TextBox44.Text = Math.Round(CDbl(利息) / CDbl(收入小計) * 100, 2)      '利息佔比

        '37. 國內交通費統計  xxx
        '38. 國內住宿費統計  xxx
        '39. 國內伙食費統計  xxx
        '40. 國內娛樂費統計  xxx
        '41. 國內家用費統計  xxx
        '42. 國內醫療費統計  xxx
        '43. 國內務公費統計  xxx
        '44. 國內交際費統計  xxx
        '45. 國內其他支出統計  xxx
        '46. 國內手續費統計  xxx
        '47. 國內支出小計 xxx
        '48. 國內交通費佔比    %(國內交通費統計 / 國內支出小計)
        '49. 國內住宿費佔比    %(國內住宿費統計 / 國內支出小計)
        '50. 國內伙食費佔比    %(國內伙食費統計 / 國內支出小計)
        '51. 國內娛樂費佔比    %(國內娛樂費統計 / 國內支出小計)
        '52. 國內家用費佔比    %(國內家用費統計 / 國內支出小計)
        '53. 國內醫療費佔比    %(國內醫療費統計 / 國內支出小計)
        '54. 國內務公費佔比    %(國內務公費統計 / 國內支出小計) 
        '55. 國內交際費佔比    %(國內交際費統計 / 國內支出小計) 
        '56. 國內其他支出佔比 %(國內其他支出統計 / 國內支出小計) 
        '57. 國內手續費佔比   %(國內手續費統計 / 國內支出小計) 

        Dim 交通費 As Double
        Dim 住宿費 As Double
        Dim 伙食費 As Double
        Dim 娛樂費 As Double
        Dim 家用費 As Double
        Dim 醫療費 As Double
        Dim 務公費 As Double
        Dim 交際費 As Double
        Dim 其他支出 As Double
        Dim 手續費 As Double

        ' Ten expense categories are summed from the 支出 column, each with its own query, into
        ' TextBox29 through TextBox39, skipping TextBox38, which holds the net figure. Categories
        ' match by substring, so a 類別 containing two of these names is counted under both.
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交通費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%交通費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交通費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%交通費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            交通費 = Format(Val(dr("交通費").ToString), "#,##0.00")
        End If

        TextBox29.Text = Format(Val(交通費), "#,##0.00")
        conn.Close()
        dr.Close()


        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 住宿費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%住宿費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 住宿費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%住宿費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            住宿費 = Format(Val(dr("住宿費").ToString), "#,##0.00")
        End If

        TextBox30.Text = Format(Val(住宿費), "#,##0.00")
        conn.Close()
        dr.Close()


        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 伙食費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%伙食費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 伙食費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%伙食費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            伙食費 = Format(Val(dr("伙食費").ToString), "#,##0.00")
        End If

        TextBox31.Text = Format(Val(伙食費), "#,##0.00")
        conn.Close()
        dr.Close()


        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 娛樂費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%娛樂費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 娛樂費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%娛樂費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            娛樂費 = Format(Val(dr("娛樂費").ToString), "#,##0.00")
        End If

        TextBox32.Text = Format(Val(娛樂費), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 家用費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%家用費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 家用費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%家用費%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            家用費 = Format(Val(dr("家用費").ToString), "#,##0.00")
        End If

        TextBox33.Text = Format(Val(家用費), "#,##0.00")
        conn.Close()
        dr.Close()


        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 醫療費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%醫療費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 醫療費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%醫療費%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            醫療費 = Format(Val(dr("醫療費").ToString), "#,##0.00")
        End If

        TextBox34.Text = Format(Val(醫療費), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 務公費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%務公費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 務公費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%務公費%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            務公費 = Format(Val(dr("務公費").ToString), "#,##0.00")
        End If

        TextBox35.Text = Format(Val(務公費), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交際費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%交際費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 交際費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%交際費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            交際費 = Format(Val(dr("交際費").ToString), "#,##0.00")
        End If

        TextBox36.Text = Format(Val(交際費), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 其他支出 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%其他支出%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 其他支出 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%其他支出%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            其他支出 = Format(Val(dr("其他支出").ToString), "#,##0.00")
        End If

        TextBox37.Text = Format(Val(其他支出), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 手續費 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%手續費%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 手續費 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%手續費%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            手續費 = Format(Val(dr("手續費").ToString), "#,##0.00")
        End If

        TextBox39.Text = Format(Val(手續費), "#,##0.00")
        conn.Close()
        dr.Close()

        ' The expense subtotal is the sum of all ten category totals. The shares in TextBox45 to
        ' TextBox54 are each total over that subtotal times 100; for example 交通費 300 within a
        ' subtotal of 1200 shows 25.
        Dim 支出小計 As Double = CStr(Math.Round(CDbl(交通費) + CDbl(住宿費) + CDbl(伙食費) + CDbl(娛樂費) + CDbl(家用費) + CDbl(醫療費) + CDbl(務公費) + CDbl(交際費) + CDbl(其他支出) + CDbl(手續費), 2))
        TextBox41.Text = Format(Val(支出小計), "#,##0.00")
        TextBox45.Text = Math.Round(CDbl(交通費) / CDbl(支出小計) * 100, 2)
        TextBox46.Text = Math.Round(CDbl(住宿費) / CDbl(支出小計) * 100, 2)
        TextBox47.Text = Math.Round(CDbl(伙食費) / CDbl(支出小計) * 100, 2)
        TextBox48.Text = Math.Round(CDbl(娛樂費) / CDbl(支出小計) * 100, 2)
        TextBox49.Text = Math.Round(CDbl(家用費) / CDbl(支出小計) * 100, 2)
        TextBox50.Text = Math.Round(CDbl(醫療費) / CDbl(支出小計) * 100, 2)
        TextBox51.Text = Math.Round(CDbl(務公費) / CDbl(支出小計) * 100, 2)
        TextBox52.Text = Math.Round(CDbl(交際費) / CDbl(支出小計) * 100, 2)
        TextBox53.Text = Math.Round(CDbl(其他支出) / CDbl(支出小計) * 100, 2)
        TextBox54.Text = Math.Round(CDbl(手續費) / CDbl(支出小計) * 100, 2)

        ' 互沖帳 and 定存 are each summed twice, once over 收入 and once over 支出. They stay out of the
        ' income and expense subtotals and enter only the net figure in TextBox38.
        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 互沖帳 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%互沖帳%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 互沖帳 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%互沖帳%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            ' The raw sum text is shown unformatted here. A NULL sum yields an empty string, which
            ' the following check turns into "0.00" so that Double.Parse in the net figure has a
            ' number to read.
            TextBox55.Text = dr("互沖帳").ToString
        End If

        If TextBox55.Text = "" Then
            TextBox55.Text = "0.00"
        End If

        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 互沖帳 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%互沖帳%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 互沖帳 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%互沖帳%')"
        End If
        CmdSet_For_dr()

        If dr.Read Then
            TextBox56.Text = dr("互沖帳").ToString
        End If

        If TextBox56.Text = "" Then
            TextBox56.Text = "0.00"
        End If

        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 定存 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%定存%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 收入)) AS 定存 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%定存%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            TextBox58.Text = dr("定存").ToString
        End If

        If TextBox58.Text = "" Then
            TextBox58.Text = "0.00"
        End If
        conn.Close()
        dr.Close()

        ConnOpen()

        If TextBox2.Text = "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 定存 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%') AND (類別 LIKE '%定存%')"
        ElseIf TextBox2.Text <> "" Then
            SQL1 = "SELECT SUM(CONVERT(FLOAT, 支出)) AS 定存 FROM 流水帳 WHERE (銀行 LIKE '" & 銀行條件 & "') AND (類別 LIKE '%定存%')"
        End If

        CmdSet_For_dr()

        If dr.Read Then
            TextBox59.Text = dr("定存").ToString
        End If

        If TextBox59.Text = "" Then
            TextBox59.Text = "0.00"
        End If
        conn.Close()
        dr.Close()


        ''收入。小计+互勾+定存  - (支出小计+互勾+定存）
        TextBox38.Text = Format(Val(CStr(Math.Round(CDbl(收入小計) + Double.Parse(TextBox55.Text) + Double.Parse(TextBox58.Text) - (CDbl(支出小計) + Double.Parse(TextBox56.Text) + Double.Parse(TextBox59.Text)), 2))), "#,##0.00")

        ' The group box title follows ComboBox2 rather than TextBox2. When the box is empty it
        ' uses 人民幣現金, the same default the queries use.
        If ComboBox2.Text = "" Then
            GroupBox5.Text = "人民幣現金-帳本清單"
        Else
            GroupBox5.Text = ComboBox2.Text & "-帳本清單"
        End If

    End Sub

    ''' <summary>
    ''' Disables and unticks CheckBox1 and CheckBox2, clears and disables ComboBox3 and ComboBox4,
    ''' and disables Label260 and Label261. Both combo boxes are moved to the same point (343, 22),
    ''' so they share one spot on the form.
    ''' </summary>
    Private Sub 設定格式()

        CheckBox1.Enabled = False
        CheckBox2.Enabled = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        ComboBox3.Location = New Point(343, 22)
        ComboBox4.Location = New Point(343, 22)

        ComboBox3.Text = ""
        ComboBox4.Text = ""
        ComboBox3.Enabled = False
        ComboBox4.Enabled = False
        Label260.Enabled = False
        Label261.Enabled = False

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, matching the SELECT order of the listing query: 0 流水號, 1
    ''' 銀行, 2 日期, 3 類別, 4 明細, 5 收入, 6 支出. This must run after Set_明細 has bound the grid, because the
    ''' columns come from that binding, and changing the SELECT list shifts these indexes.
    ''' </summary>
    Private Sub Set_grid()

        DataGridView1.Columns(0).Width = 75
        ' 銀行 is hidden because every listed row already matches the chosen bank pattern.
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Width = 75
        DataGridView1.Columns(3).Width = 60
        DataGridView1.Columns(4).Width = 180
        DataGridView1.Columns(5).Width = 60
        DataGridView1.Columns(6).Width = 60

    End Sub


End Class
