Imports System.Reflection

''' <summary>Finance: voucher lists, exchange rates, annual statements, private ledger.</summary>
Public Class 財務測試

    ''' <summary>
    ''' Runs once, before the first test of the class, so every test works with a signed-in session.
    ''' </summary>
    Shared Sub New()
        登入()
        ' The screens join the main window as MDI children; its handle must exist for them to load.
        Dim 主畫面 = 畫面.TORRIDOR_ERP_SYS.Handle
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as text, or "" when the query yields no row.
    ''' Statements that return no rows also pass through here.
    ''' </summary>
    Private Shared Function 讀值(sql As String) As String
        ' Goes through the program's own shared connection state, so SQL1 must be set before
        ' CmdSet_For_dr. The reader and the connection are closed again so the next screen can
        ' open them.
        ConnOpen()
        SQL1 = sql
        CmdSet_For_dr()
        Dim 值 = If(dr.Read(), dr(0).ToString, "")
        dr.Close()
        conn.Close()
        Return 值
    End Function

    ''' <summary>
    ''' Runs each statement in turn through 讀值 and discards its result.
    ''' </summary>
    Private Shared Sub 執行(ParamArray sqls As String())
        For Each s In sqls
            讀值(s)
        Next
    End Sub

    Private Shared Sub 按(c As Control)
        ' OnClick is virtual, so the reflected call runs the control's own override and raises
        ' Click on any Control. For check and radio boxes this also flips their state.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The folder is only named here, not created. The program under test must write its sheets
    ''' there, and their text is joined for Contains checks.
    ''' </summary>
    Private Shared Function 輸出Excel(動作 As Action) As String
        ' A new GUID per call keeps one export from reading files left by another.
        Dim 資料夾 = IO.Path.Combine(IO.Path.GetTempPath(), "w9xl" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SELDAVIK_EXCEL_OUT", 資料夾)
        動作()
        Return String.Join(vbLf, IO.Directory.GetFiles(資料夾).Select(Function(f) IO.File.ReadAllText(f)))
    End Function

    ''' <summary>Vouchers of March (taxed income, untaxed expense) and April (RMB income, expense) 2031.</summary>
    Private Shared Sub 收支資料(後綴 As String, 編 As String)
        ' 後綴 picks the company's table pair: "" for the main tables, "_LANTAVIA" for the other
        ' company's.
        Dim 控 = "財務控制表" & 後綴, 帳 = "財務流水帳" & 後綴
        ' Seeding happens once per prefix. Only control rows are counted, so deleting them, as
        ' 財務流水帳系統_匯總 does, makes the next call seed again.
        If 讀值("SELECT COUNT(*) FROM " & 控 & " WHERE 支付單號 LIKE '" & 編 & "%'") <> "0" Then Return
        ' The 98xx test accounts are shared by both companies and added only when none exist.
        If 讀值("SELECT COUNT(*) FROM 會計科目 WHERE 編號 LIKE '98%'") = "0" Then
            執行("INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9801', 1, N'歲入合計', N'T9收入', N'T9收入', 1, 1)",
                 "INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9801-01', 2, N'歲入合計', N'T9收入', N'T9工程款', 1, 1)",
                 "INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9801-01-001', 3, N'歲入合計', N'T9收入', N'T9工程款', 1, 1)",
                 "INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9802', 1, N'歲出合計', N'T9費用', N'T9費用', 1, 1)",
                 "INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9802-01', 2, N'歲出合計', N'T9費用', N'T9交通費', 1, 1)",
                 "INSERT INTO 會計科目 (編號, 層級, 第一階, 第二階, 會計科目, 顯示, 顯示_ISC) VALUES ('9802-01-001', 3, N'歲出合計', N'T9費用', N'T9交通費', 1, 1)")
        End If
        Dim 控制 = "INSERT INTO " & 控 & " (支付單號, 申請人, 申請日期, 審核人, 審核日期, 核准圖檔, 簽名編碼) VALUES "
        ' The seeded amounts drive the worked numbers in the tests. March has taxed income 10000
        ' and untaxed expense 2500 in TWD. April has RMB income 3000 at rate 4.5 and an 800
        ' expense whose 含稅 is NULL.
        Dim 流水 = "INSERT INTO " & 帳 & " (流水號, 支付單號, 項次, 類別, 明細, 人員, 銀行, 匯率, 含稅, 零用金, 支票數, 收入, 支出) VALUES "
        執行(控制 & "('" & 編 & "03', N'王大明', '2031/03/05', N'主管', '2031/03/10', '', '')",
             控制 & "('" & 編 & "04', N'王大明', '2031/04/05', N'主管', '2031/04/12', '', '')",
             流水 & "('" & 編 & "03-1', '" & 編 & "03', 1, '9801-01-001', N'工程款', N'王大明', N'台幣現金', 1, 1, 0, 0, 10000, 0)",
             流水 & "('" & 編 & "03-2', '" & 編 & "03', 2, '9802-01-001', N'計程車', N'王大明', N'台幣現金', 1, 0, 0, 0, 0, 2500)",
             流水 & "('" & 編 & "04-1', '" & 編 & "04', 1, '9801-01-001', N'轉入款-王大明', N'王大明', N'人民幣現金', 4.5, 1, 0, 0, 3000, 0)",
             流水 & "('" & 編 & "04-2', '" & 編 & "04', 2, '9802-01-001', N'高鐵', N'王大明', N'台幣現金', 1, NULL, 0, 0, 0, 800)")
    End Sub

    Private Shared Function 本月() As String
        ' Filters 年 and 月 by prefix from today's year and two-digit month, giving the current
        ' month's rate rows.
        Return "(年 LIKE '" & Format(Today, "yyyy") & "%') AND (月 LIKE '" & Format(Today, "MM") & "%')"
    End Function

    <Fact>
    Public Sub 無匯率月份開啟匯率修改_編輯存檔後帶入收支單()
        執行("DELETE FROM 歷史匯率表 WHERE " & 本月())
        畫面.匯率修改.Close()
        ' Deleting the month's history row first is what makes opening the list pop up 匯率修改 on its
        ' own.
        Using 攔截 As New 訊息攔截()
            Dim 表 = 畫面.財務_收支單一覽表
            表.Show()
            Assert.True(畫面.匯率修改.Visible)
            表.Close()
            Dim 匯 = 畫面.匯率修改
            按(匯.Button2)
            匯.人民幣買_tb.Text = "4.4"
            匯.人民幣賣_tb.Text = "4.6"
            匯.美金中心_tb.Text = "31.5"
            匯.印尼中心_tb.Text = "0.002"
            按(匯.Button4)
            ' The save is taken as successful only if a captured message box says 完成.
            Assert.Contains("完成", 攔截.全部)
            匯.Close()
        End Using
        ' The expected centre rate 4.5 lies midway between the entered buy 4.4 and sell 4.6. It
        ' must reach both the monthly history and the current rate table.
        Assert.Equal("4.5", 讀值("SELECT 中心匯率 FROM 歷史匯率表 WHERE " & 本月()))
        Assert.Equal("4.5", 讀值("SELECT 匯率 FROM 匯率表 WHERE 對應 = N'人民幣兌台幣'"))
        ' Once this month has a rate, reopening the list must not prompt again and must show the
        ' saved rates.
        Dim 表2 = 畫面.財務_收支單一覽表
        表2.Show()
        Assert.False(畫面.匯率修改.Visible)
        Assert.Equal("4.5", 表2.人民幣匯率_tb.Text)
        Assert.Equal("31.5", 表2.美金匯率_tb.Text)
        表2.Close()
    End Sub

    <Fact>
    Public Sub 匯率修改_空白欄位被拒()
        Dim 匯 = 畫面.匯率修改
        匯.Show()
        ' Button2 precedes the edits and Button4 submits them, with the buy rate left blank.
        Using New 訊息攔截()
            按(匯.Button2)
            匯.人民幣買_tb.Text = ""
            匯.人民幣賣_tb.Text = "9.9"
            按(匯.Button4)
        End Using
        ' After the rejected save Button4 stays disabled, and the month's sell rate must not have
        ' become 9.9.
        Assert.False(匯.Button4.Enabled)
        Assert.NotEqual("9.9", 讀值("SELECT 賣出匯率 FROM 歷史匯率表 WHERE " & 本月()))
        匯.Close()
    End Sub

    <Fact>
    Public Sub 收支單一覽表_兩個月列出_依稅別篩選並列印()
        收支資料("", "T9G")
        Using New 訊息攔截()
            Dim 表 = 畫面.財務_收支單一覽表
            表.Show()
            表.開始日期_dtp.Value = #2031/03/01#
            表.結束日期_dtp.Value = #2031/04/30#
            ' The newest voucher comes first: April before March.
            Dim 單號 = 表.DataGridView4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).Where(Function(s) s.StartsWith("T9G")).ToList()
            Assert.Equal({"T9G04", "T9G03"}, 單號)
            按(表.RadioButton2)
            ' 6,700 = 10000 − 2500 − 800, the TWD cash rows only; the 3000 RMB row stays out.
            Assert.Equal("6,700.00", 表.合1_tb.Text)
            按(表.含稅_ch)
            ' With only taxed rows there is TWD income 10000 and no TWD expense. The untaxed 2500
            ' and the NULL-taxed 800 both drop out. The RMB 3000 is taxed and stays.
            Assert.Equal("10,000.00", 表.現1_tb.Text)
            Assert.Equal("0.00", 表.出1_tb.Text)
            Assert.Equal("3,000.00", 表.現2_tb.Text)
            ' With only taxed rows left, the summary sheet must hold the income account and not
            ' the expense account.
            Dim 表格 = 輸出Excel(Sub() 按(表.Button2))
            Assert.Contains("營運費用收支彙總簡表", 表格)
            Assert.Contains("T9工程款", 表格)
            Assert.DoesNotContain("T9交通費", 表格)
            表.Close()
        End Using
    End Sub

    <Fact>
    Public Sub 收支單一覽表_TORRIDOR_明細與列印()
        收支資料("", "T9G")
        Using New 訊息攔截()
            Dim 表 = 畫面.財務_收支單一覽表_TORRIDOR
            表.Show()
            表.開始日期_dtp.Value = #2031/03/01#
            表.結束日期_dtp.Value = #2031/03/31#
            ' Setting CurrentCell raises no click, so the protected OnCellClick is invoked to load
            ' the voucher's lines.
            Dim 列 = 表.收支單_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "T9G03")
            表.收支單_dgv.CurrentCell = 列.Cells(0)
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(表.收支單_dgv, {New DataGridViewCellEventArgs(0, 列.Index)})
            Assert.Equal(2, 表.明細_dgv.Rows.Count)
            按(表.非稅_ch)
            ' The non-tax filter keeps only the 計程車 line (含稅 0) of the two March lines.
            Assert.Equal(1, 表.明細_dgv.Rows.Count)
            Dim 表格 = 輸出Excel(Sub() 按(表.列印_bt))
            Assert.Contains("營運費用收支明細表", 表格)
            Assert.Contains("計程車", 表格)
            Assert.DoesNotContain("工程款", 表格)
            表.Close()
        End Using
    End Sub

    <Fact>
    Public Sub 收支單一覽表_LANTAVIA_彙總與列印()
        收支資料("_LANTAVIA", "T9L")
        Using New 訊息攔截()
            Dim 表 = 畫面.財務_收支單一覽表_LANTAVIA
            表.Show()
            表.開始日期_dtp.Value = #2031/03/01#
            表.結束日期_dtp.Value = #2031/04/30#
            ' Both seeded vouchers fall in the March–April range.
            Assert.Equal(2, 表.收支單_dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(0).Value.ToString.StartsWith("T9L")))
            Dim 列 = 表.收支單_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "T9L04")
            表.收支單_dgv.CurrentCell = 列.Cells(0)
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(表.收支單_dgv, {New DataGridViewCellEventArgs(0, 列.Index)})
            Assert.Equal(2, 表.明細_dgv.Rows.Count)
            ' The April voucher has TWD expense 800 and no TWD income, giving −800, and RMB income
            ' 3000.
            Assert.Equal("800.00", 表.出1_tb.Text)
            Assert.Equal("-800.00", 表.合1_tb.Text)
            Assert.Equal("3,000.00", 表.現2_tb.Text)
            Assert.Equal("3,000.00", 表.合2_tb.Text)
            Assert.Equal("0.00", 表.合3_tb.Text)
            按(表.彙總_rb)
            按(表.非稅_ch)
            ' In the non-tax summary T9交通費 appears and T9工程款, whose rows are all taxed, does not.
            Dim 子細項 = 表.彙總_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("子細項").Value.ToString).ToList()
            Assert.Contains("T9交通費", 子細項)
            Assert.DoesNotContain("T9工程款", 子細項)
            Dim 表格 = 輸出Excel(Sub() 按(表.列印_bt))
            Assert.Contains("T9交通費", 表格)
            表.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Shared by both companies' annual statement forms. The form arrives typed as Form, so its
    ''' controls are found by name, recursively.
    ''' </summary>
    Private Shared Sub 決算表(表 As Form, 後綴 As String, 編 As String)
        收支資料(後綴, 編)
        If 讀值("SELECT COUNT(*) FROM 年份清單 WHERE 年份 = '2031'") = "0" Then 執行("INSERT INTO 年份清單 (年份) VALUES ('2031')")
        Using New 訊息攔截()
            表.Show()
            Dim 年份 As ComboBox = 表.Controls.Find("年份_cb", True)(0)
            年份.SelectedItem = "2031"
            Dim 值 = Function(n As String) 表.Controls.Find(n, True)(0).Text
            ' March shows TWD income 10,000 and expense 2,500. April income is 3000 × 4.5 = 13,500
            ' converted to TWD, and its result is 13,500 − 800 = 12,700.
            Assert.Equal("10,000", 值("收入3_tb"))
            Assert.Equal("2,500", 值("支出3_tb"))
            Assert.Equal("13,500", 值("收入4_tb"))
            Assert.Equal("12,700", 值("損益_tb4"))
            ' The amounts of each month's list show whole.
            Assert.All(Enumerable.Range(1, 12), Sub(m) Assert.True(看得全(表.Controls.Find("月" & m & "_dgv", True)(0), "金額"), "月" & m))
            按(表.Controls.Find("彙總資料存檔_bt", True)(0))
            表.Close()
        End Using
        Dim 紀錄 = "財務彙總紀錄" & 後綴
        ' After saving, the records keep income positive and expenses negative. The April RMB
        ' income is stored converted (13500), and the March expense as −2500.
        Assert.Equal(13500.0, Val(讀值("SELECT SUM(金額) FROM " & 紀錄 & " WHERE 日期 LIKE '2031/04%' AND 子細項 = N'T9工程款'")))
        Assert.Equal(-2500.0, Val(讀值("SELECT SUM(金額) FROM " & 紀錄 & " WHERE 日期 LIKE '2031/03%' AND 子細項 = N'T9交通費'")))
    End Sub

    <Fact>
    Public Sub 決算表_TORRIDOR_建立存檔讀回()
        決算表(畫面.財務_決算表_TORRIDOR, "", "T9G")
    End Sub

    <Fact>
    Public Sub 決算表_LANTAVIA_建立存檔讀回()
        決算表(畫面.財務_決算表_LANTAVIA, "_LANTAVIA", "T9L")
    End Sub

    <Fact>
    Public Sub 私有財務_帳本列出並依月份加總()
        ' Private ledger rows are seeded once. Three are in the T9郵局 account and one in another
        ' account.
        If 讀值("SELECT COUNT(*) FROM 流水帳 WHERE 流水號 LIKE 'T9P%'") = "0" Then
            Dim 加 = "INSERT INTO 流水帳 (流水號, 銀行, 日期, 類別, 明細, 收入, 支出) VALUES "
            執行(加 & "('T9P1', N'T9郵局', '2031/05/02', N'薪資收入', N'五月薪資', 50000, 0)",
                 加 & "('T9P2', N'T9郵局', '2031/05/09', N'伙食費', N'午餐', 0, 300)",
                 加 & "('T9P3', N'T9郵局', '2031/06/01', N'交通費', N'加油', 0, 1200)",
                 加 & "('T9P4', N'中國工商銀行', '2031/05/03', N'其他收入', N'轉入', 1000, 0)")
        End If
        執行("UPDATE 匯率表 SET 匯率 = 4.5 WHERE 對應 = N'人民幣兌台幣'")
        Using New 訊息攔截()
            Dim 表 = 畫面.私有財務
            表.Show()
            表.ComboBox2.SelectedItem = "T9郵局"
            ' The three T9郵局 rows give income 50,000 and a balance of 50,000 − 300 − 1,200 =
            ' 48,500.
            Assert.Equal(3, 表.DataGridView1.Rows.Count)
            Assert.Equal("50,000.00", 表.TextBox26.Text)
            Assert.Equal("48,500.00", 表.TextBox38.Text)
            ' 帳戶總資產: the rate, an account with entries converted by it, and an account with none.
            Assert.Equal("4.5", 表.Label2.Text)
            ' The 中國工商銀行 account holds ¥1,000, shown as $4,500 at rate 4.5.
            Assert.Equal("￥1,000.00", 表.Label99.Text)
            Assert.Equal("$4,500.00", 表.Label134.Text)
            Assert.Equal("￥0.00", 表.Label147.Text)
            Dim 月 = 畫面.月份查詢
            月.Show()
            月.DateTimePicker1.Value = #2031/05/01#
            月.DateTimePicker2.Value = #2031/05/31#
            按(月.Button1)
            ' Over May only the 300 lunch counts as an expense. The 1,200 fuel entry is dated
            ' June.
            Assert.Equal("300.00", Format(Val(月.TextBox31.Text), "0.00"))
            Assert.Equal("0.00", Format(Val(月.TextBox29.Text), "0.00"))
            月.Close()
            表.Close()
        End Using
    End Sub

    <Fact>
    Public Sub 財務流水帳系統_匯總()
        ' First on an empty ledger, as a new database starts: the cash totals are 0.
        執行("DELETE FROM 財務流水帳 WHERE 銀行 LIKE N'%現金%'", "DELETE FROM 財務控制表 WHERE 支付單號 LIKE 'T9G%'")
        執行("UPDATE 匯率表 SET 匯率 = 4.5 WHERE 對應 = N'人民幣兌台幣'")
        Using New 訊息攔截()
            Dim 表 = 畫面.財務流水帳系統
            表.Show()
            表.DateTimePicker3.Value = Today
            按(表.Button9)
            Assert.Equal({"$0.00", "￥0.00", "￥0.00", "$0.00"}, {表.Label150.Text, 表.Label148.Text, 表.Label147.Text, 表.Label149.Text})
            收支資料("", "T9G")
            執行("INSERT INTO 財務流水帳 (流水號, 類別, 明細, 人員, 銀行, 匯率, 收入, 支出) VALUES ('T9F1', N'互沖帳', N'轉入款-王大明', N'王大明', N'台幣現金', 1, 20000, 0)")
            ' The bank balances 私有財務 leaves in the shared N/R count for no partner without rows.
            N2 = 30000 : R3 = 1000
            按(表.Button9)
            Assert.Equal("4.5", 表.Label2.Text)
            ' 26,700 = 6,700 of seeded TWD cash plus the 20,000 of T9F1. The RMB cash is the 3,000
            ' April income.
            Assert.Equal("$26,700.00", 表.Label150.Text)
            Assert.Equal("￥3,000.00", 表.Label147.Text)
            Assert.Equal("$20,000.00", 表.Label12.Text)
            ' T9F1 is the only 互沖帳 row, so its person's share is expected as 100% of 20,000.
            Assert.Equal({"100%", "$20,000.00"}, {表.Label7.Text, 表.Label25.Text})
            表.Close()
        End Using
    End Sub
End Class
