' Builds the asset summary shown on the form from the ledger table. It first reads the
' yuan-to-NT-dollar rate, then runs one net-balance query per account and shows each balance in
' its own currency and converted into the other. Every query follows the same order: call
' ConnOpen, put the text in SQL1, call CmdSet_For_dr, read one row from dr, then close conn and dr
' before the next query. Each account leaves its balance in a pair of shared fields, R for yuan
' and N for NT dollars. The rate ER must be loaded first because every conversion uses it, and the
' grand totals, group totals and percentage shares at the end are built from those R/N pairs.
Partial Public Class 私有財務
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of the R/N fields or labels are declared or cleared here. When a query returns no row,
    ''' that account's labels keep their earlier text and its fields keep their earlier values,
    ''' which then flow into the totals at the end.
    ''' </summary>
    Private Sub Set_匯總()
        Call ConnOpen()
        Call ConnOpen()
        ' ER is used as a multiplier from yuan to NT dollars (NT = yuan × ER) and as a divisor the
        ' other way. Later sections depend on it being read before any balance query runs.
        SQL1 = "SELECT 匯率 FROM 匯率表 WHERE (對應 = '人民幣兌台幣')"
        Call CmdSet_For_dr()
        If dr.Read Then
            Label2.Text = dr("匯率").ToString
            ' The rate goes through Double.Parse rather than Val. A NULL rate becomes an empty
            ' string, which Double.Parse rejects with an exception, whereas the Val calls below
            ' turn an empty result into 0.
            ER = Double.Parse(dr("匯率").ToString)
        End If
        ' 類別 has no wildcard, so it must equal the text exactly; 明細 must contain either phrase.
        ' The result is total income minus total expense over those rows, with each column cast to
        ' FLOAT before summing and rounded to two decimals.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 剩餘 From 流水帳 Where (類別 Like '互沖帳') AND (明細 LIKE '%跟公司借款%' OR 明細 Like '%與公司還款%')"

        Call CmdSet_For_dr()
        ' SUM over no matching rows yields NULL, so ToString gives an empty string, Val gives 0,
        ' and the box shows "0.00" instead of failing.
        If dr.Read Then TextBox60.Text = Format(Val(dr("剩餘").ToString), "#,##0.00")
        conn.Close()
        dr.Close()
        conn.Close()
        dr.Close()

        ' Yuan-denominated accounts follow this shape: the queried net goes into R, and N holds R
        ' × ER rounded to two places. For example, with ER = 4.5 and R1 = 1000, N1 becomes "4500"
        ' and the labels read ￥1,000.00 and $4,500.00.
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 中國工商銀行總資產 FROM 流水帳 WHERE (銀行 LIKE '%中國工商銀行%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R1 = Val(dr("中國工商銀行總資產").ToString)
            N1 = CStr(Math.Round(ER * R1, 2))
            Label99.Text = "￥" + Format(Val(dr("中國工商銀行總資產").ToString), "#,##0.00")
            Label134.Text = "$" + Format(Val(N1), "#,##0.00")
        End If
        ' This check covers a label that holds only the symbol and a zero balance. It forces the
        ' yuan label to ￥0.00 and sets the converted label to "$ 0.00", which has a space that the
        ' normal formatted path does not produce.
        If Label99.Text = "￥" Or Label99.Text = "￥0.00" Then
            Label99.Text = "￥0.00"
            Label134.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' LIKE treats parentheses as literal characters, so the bank text must contain the
        ' bracketed suffix exactly as written. The same holds for the other bracketed patterns
        ' below.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農業銀行立偉總資產 FROM 流水帳 WHERE (銀行 LIKE '%農業銀行(立偉)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R2 = Val(dr("農業銀行立偉總資產").ToString)
            N2 = CStr(Math.Round(ER * R2, 2))
            Label100.Text = "￥" + Format(Val(dr("農業銀行立偉總資產").ToString), "#,##0.00")
            Label133.Text = "$" + Format(Val(N2), "#,##0.00")
        End If
        If Label100.Text = "￥" Or Label100.Text = "￥0.00" Then
            Label100.Text = "￥0.00"
            Label133.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' Each alias is read back by the same name through dr, so renaming an alias means changing
        ' both the SQL text and every dr(...) lookup in the block.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農業銀行福建叡 FROM 流水帳 WHERE (銀行 LIKE '%農業銀行福建叡%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R3 = Val(dr("農業銀行福建叡").ToString)
            N3 = CStr(Math.Round(ER * R3, 2))
            Label101.Text = "￥" + Format(Val(dr("農業銀行福建叡").ToString), "#,##0.00")
            Label132.Text = "$" + Format(Val(N3), "#,##0.00")
        End If
        If Label101.Text = "￥" Or Label101.Text = "￥0.00" Then
            Label101.Text = "￥0.00"
            Label132.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農業銀行肇慶叡 FROM 流水帳 WHERE (銀行 LIKE '%農業銀行肇慶叡%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R4 = Val(dr("農業銀行肇慶叡").ToString)
            N4 = CStr(Math.Round(ER * R4, 2))
            Label102.Text = "￥" + Format(Val(dr("農業銀行肇慶叡").ToString), "#,##0.00")
            Label131.Text = "$" + Format(Val(N4), "#,##0.00")
        End If
        If Label102.Text = "￥" Or Label102.Text = "￥0.00" Then
            Label102.Text = "￥0.00"
            Label131.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 中國銀行總資產 FROM 流水帳 WHERE (銀行 LIKE '%中國銀行%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R5 = Val(dr("中國銀行總資產").ToString)
            N5 = CStr(Math.Round(ER * R5, 2))
            Label103.Text = "￥" + Format(Val(dr("中國銀行總資產").ToString), "#,##0.00")
            Label130.Text = "$" + Format(Val(N5), "#,##0.00")
        End If
        If Label103.Text = "￥" Or Label103.Text = "￥0.00" Then
            Label103.Text = "￥0.00"
            Label130.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農業銀行雅婷總資產 FROM 流水帳 WHERE (銀行 LIKE '%農業銀行(雅婷)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R6 = Val(dr("農業銀行雅婷總資產").ToString)
            N6 = CStr(Math.Round(ER * R6, 2))
            Label104.Text = "￥" + Format(Val(dr("農業銀行雅婷總資產").ToString), "#,##0.00")
            Label129.Text = "$" + Format(Val(N6), "#,##0.00")
        End If
        If Label104.Text = "￥" Or Label104.Text = "￥0.00" Then
            Label104.Text = "￥0.00"
            Label129.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' The numbering jumps from 6 to 8 here. R7 and N7 are never assigned or added anywhere in
        ' this routine, and neither is index 14 further down.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 工行定存總資產 FROM 流水帳 WHERE (銀行 LIKE '%工行定存%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R8 = Val(dr("工行定存總資產").ToString)
            N8 = CStr(Math.Round(ER * R8, 2))
            Label106.Text = "￥" + Format(Val(dr("工行定存總資產").ToString), "#,##0.00")
            Label127.Text = "$" + Format(Val(N8), "#,##0.00")
        End If
        If Label106.Text = "￥" Or Label106.Text = "￥0.00" Then
            Label106.Text = "￥0.00"
            Label127.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農行立偉定存總資產 FROM 流水帳 WHERE (銀行 LIKE '%農行定存立偉%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R9 = Val(dr("農行立偉定存總資產").ToString)
            N9 = CStr(Math.Round(ER * R9, 2))
            Label107.Text = "￥" + Format(Val(dr("農行立偉定存總資產").ToString), "#,##0.00")
            Label126.Text = "$" + Format(Val(N9), "#,##0.00")
        End If
        If Label107.Text = "￥" Or Label107.Text = "￥0.00" Then
            Label107.Text = "￥0.00"
            Label126.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農行定存福建叡 FROM 流水帳 WHERE (銀行 LIKE '%農行定存福建叡%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R10 = Val(dr("農行定存福建叡").ToString)
            N10 = CStr(Math.Round(ER * R10, 2))
            Label108.Text = "￥" + Format(Val(dr("農行定存福建叡").ToString), "#,##0.00")
            Label125.Text = "$" + Format(Val(N10), "#,##0.00")
        End If
        If Label108.Text = "￥" Or Label108.Text = "￥0.00" Then
            Label108.Text = "￥0.00"
            Label125.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農行定存肇慶叡 FROM 流水帳 WHERE (銀行 LIKE '%農行定存肇慶叡%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R11 = Val(dr("農行定存肇慶叡").ToString)
            N11 = CStr(Math.Round(ER * R11, 2))
            Label109.Text = "￥" + Format(Val(dr("農行定存肇慶叡").ToString), "#,##0.00")
            Label124.Text = "$" + Format(Val(N11), "#,##0.00")
        End If
        If Label109.Text = "￥" Or Label109.Text = "￥0.00" Then
            Label109.Text = "￥0.00"
            Label124.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' Each balance is matched by substring on 銀行. A ledger row whose bank text contains two of
        ' these patterns would be counted in both accounts, because every query filters
        ' independently.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 中行定存總資產 FROM 流水帳 WHERE (銀行 LIKE '%中行定存%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R12 = Val(dr("中行定存總資產").ToString)
            N12 = CStr(Math.Round(ER * R12, 2))
            Label110.Text = "￥" + Format(Val(dr("中行定存總資產").ToString), "#,##0.00")
            Label123.Text = "$" + Format(Val(N12), "#,##0.00")
        End If
        If Label110.Text = "￥" Or Label110.Text = "￥0.00" Then
            Label110.Text = "￥0.00"
            Label123.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 農行雅婷定存總資產 FROM 流水帳 WHERE (銀行 LIKE '%農行定存雅婷%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R13 = Val(dr("農行雅婷定存總資產").ToString)
            N13 = CStr(Math.Round(ER * R13, 2))
            Label111.Text = "￥" + Format(Val(dr("農行雅婷定存總資產").ToString), "#,##0.00")
            Label122.Text = "$" + Format(Val(N13), "#,##0.00")
        End If
        If Label111.Text = "￥" Or Label111.Text = "￥0.00" Then
            Label111.Text = "￥0.00"
            Label122.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' NT-dollar accounts reverse the direction: the queried net goes into N, and R holds N ÷
        ' ER rounded to two places. For example, with ER = 4.5 and N15 = 9000, R15 becomes "2000",
        ' shown as $9,000.00 and ￥2,000.00.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 郵局立偉總資產 FROM 流水帳 WHERE (銀行 LIKE '%郵局(立偉)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N15 = Val(dr("郵局立偉總資產").ToString)
            R15 = CStr(Math.Round(N15 / ER, 2))
            Label113.Text = "$" + Format(Val(dr("郵局立偉總資產").ToString), "#,##0.00")
            Label142.Text = "￥" + Format(Val(R15), "#,##0.00")
        End If
        ' This mirrors the yuan check with the symbols swapped. It tests the NT label for "$" or
        ' "$0.00" and writes "￥ 0.00" with a space into the converted label.
        If Label113.Text = "$" Or Label113.Text = "$0.00" Then
            Label113.Text = "$0.00"
            Label142.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 新光銀行立偉總資產 FROM 流水帳 WHERE (銀行 LIKE '%新光銀行(立偉)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N16 = Val(dr("新光銀行立偉總資產").ToString)
            R16 = CStr(Math.Round(N16 / ER, 2))
            Label114.Text = "$" + Format(Val(dr("新光銀行立偉總資產").ToString), "#,##0.00")
            Label141.Text = "￥" + Format(Val(R16), "#,##0.00")
        End If
        If Label114.Text = "$" Or Label114.Text = "$0.00" Then
            Label114.Text = "$0.00"
            Label141.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 中國信託立偉總資產 FROM 流水帳 WHERE (銀行 LIKE '%中國信託(立偉)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N17 = Val(dr("中國信託立偉總資產").ToString)
            R17 = CStr(Math.Round(N17 / ER, 2))
            Label115.Text = "$" + Format(Val(dr("中國信託立偉總資產").ToString), "#,##0.00")
            Label140.Text = "￥" + Format(Val(R17), "#,##0.00")
        End If
        If Label115.Text = "$" Or Label115.Text = "$0.00" Then
            Label115.Text = "$0.00"
            Label140.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()

        ' The connection is reopened for every account because each previous block has already
        ' closed conn and dr; CmdSet_For_dr is always called only after SQL1 holds the new text.
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 郵局雅婷總資產 FROM 流水帳 WHERE (銀行 LIKE '%郵局(雅婷)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N18 = Val(dr("郵局雅婷總資產").ToString)
            R18 = CStr(Math.Round(N18 / ER, 2))
            Label116.Text = "$" + Format(Val(dr("郵局雅婷總資產").ToString), "#,##0.00")
            Label139.Text = "￥" + Format(Val(R18), "#,##0.00")
        End If
        If Label116.Text = "$" Or Label116.Text = "$0.00" Then
            Label116.Text = "$0.00"
            Label139.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 新光銀行雅婷總資產 FROM 流水帳 WHERE (銀行 LIKE '%新光銀行(雅婷)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N19 = Val(dr("新光銀行雅婷總資產").ToString)
            R19 = CStr(Math.Round(N19 / ER, 2))
            Label117.Text = "$" + Format(Val(dr("新光銀行雅婷總資產").ToString), "#,##0.00")
            Label138.Text = "￥" + Format(Val(R19), "#,##0.00")
        End If
        If Label117.Text = "$" Or Label117.Text = "$0.00" Then
            Label117.Text = "$0.00"
            Label138.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 中國信託雅婷總資產 FROM 流水帳 WHERE (銀行 LIKE '%中國信託(雅婷)%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N20 = Val(dr("中國信託雅婷總資產").ToString)
            R20 = CStr(Math.Round(N20 / ER, 2))
            Label118.Text = "$" + Format(Val(dr("中國信託雅婷總資產").ToString), "#,##0.00")
            Label137.Text = "￥" + Format(Val(R20), "#,##0.00")
        End If
        If Label118.Text = "$" Or Label118.Text = "$0.00" Then
            Label118.Text = "$0.00"
            Label137.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()

        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 元大銀行 FROM 流水帳 WHERE (銀行 LIKE '%元大銀行%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N21 = Val(dr("元大銀行").ToString)
            R21 = CStr(Math.Round(N21 / ER, 2))
            Label119.Text = "$" + Format(Val(dr("元大銀行").ToString), "#,##0.00")
            Label136.Text = "￥" + Format(Val(R21), "#,##0.00")
        End If
        If Label119.Text = "$" Or Label119.Text = "$0.00" Then
            Label119.Text = "$0.00"
            Label136.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 元大證卷 FROM 流水帳 WHERE (銀行 LIKE '%元大證卷%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N22 = Val(dr("元大證卷").ToString)
            R22 = CStr(Math.Round(N22 / ER, 2))
            Label120.Text = "$" + Format(Val(dr("元大證卷").ToString), "#,##0.00")
            Label135.Text = "￥" + Format(Val(R22), "#,##0.00")
        End If
        If Label120.Text = "$" Or Label120.Text = "$0.00" Then
            Label120.Text = "$0.00"
            Label135.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' Cash on hand in NT dollars is handled like the NT bank accounts, giving N23 and a
        ' derived R23. It is included in the grand totals but left out of the SUM3 percentage base
        ' below.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 台幣現金總資產 FROM 流水帳 WHERE (銀行 LIKE '%台幣現金%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            N23 = Val(dr("台幣現金總資產").ToString)
            R23 = CStr(Math.Round(N23 / ER, 2))
            Label150.Text = "$" + Format(Val(dr("台幣現金總資產").ToString), "#,##0.00")
            Label148.Text = "￥" + Format(Val(R23), "#,##0.00")
        End If
        If Label150.Text = "$" Or Label150.Text = "$0.00" Then
            Label150.Text = "$0.00"
            Label148.Text = "￥ 0.00"
        End If

        conn.Close()
        dr.Close()
        Call ConnOpen()
        ' Yuan cash returns to the yuan direction: R24 comes from the query and N24 = ER × R24. It
        ' is counted through N24 in the NT totals and through R24 in the yuan totals.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 人民幣現金總資產 FROM 流水帳 WHERE (銀行 LIKE '%人民幣現金%')"
        Call CmdSet_For_dr()
        If dr.Read Then
            R24 = Val(dr("人民幣現金總資產").ToString)
            N24 = CStr(Math.Round(ER * R24, 2))
            Label147.Text = "￥" + Format(Val(dr("人民幣現金總資產").ToString), "#,##0.00")
            Label149.Text = "$" + Format(Val(N24), "#,##0.00")
        End If
        If Label147.Text = "￥" Or Label147.Text = "￥0.00" Then
            Label147.Text = "￥0.00"
            Label149.Text = "$ 0.00"
        End If

        conn.Close()
        dr.Close()

        ' The grand total in NT dollars adds the N fields of all 22 accounts populated above, 12
        ' yuan bank accounts, 10 NT-side accounts including both cash entries, and Val wraps the
        ' sum before formatting.
        Label161.Text = "$" + Format(Val(N1 + N2 + N3 + N4 + N5 + N6 + N8 + N9 + N10 + N11 + N12 + N13 + N15 + N16 + N17 + N18 + N19 + N20 + N21 + N22 + N23 + N24), "#,##0.00")
        SUM1 = N1 + N2 + N3 + N4 + N5 + N6 + N8 + N9 + N10 + N11 + N12 + N13 + N15 + N16 + N17 + N18 + N19 + N20 + N21 + N22 + N23 + N24
        ' Each share is N ÷ SUM1 × 100 rounded to two places, with "%" appended. For example, N1 =
        ' 4500 and SUM1 = 18000 give "25%". Because & converts the rounded number directly, whole
        ' values show no ".00".
        Label180.Text = Math.Round(((N1 / SUM1) * 100), 2) & "%"
        Label179.Text = Math.Round(((N2 / SUM1) * 100), 2) & "%"
        Label178.Text = Math.Round(((N3 / SUM1) * 100), 2) & "%"
        Label177.Text = Math.Round(((N4 / SUM1) * 100), 2) & "%"
        Label176.Text = Math.Round(((N5 / SUM1) * 100), 2) & "%"
        Label175.Text = Math.Round(((N6 / SUM1) * 100), 2) & "%"
        Label173.Text = Math.Round(((N8 / SUM1) * 100), 2) & "%"
        Label172.Text = Math.Round(((N9 / SUM1) * 100), 2) & "%"
        Label171.Text = Math.Round(((N10 / SUM1) * 100), 2) & "%"
        Label170.Text = Math.Round(((N11 / SUM1) * 100), 2) & "%"
        Label169.Text = Math.Round(((N12 / SUM1) * 100), 2) & "%"
        Label168.Text = Math.Round(((N13 / SUM1) * 100), 2) & "%"
        Label188.Text = Math.Round(((N15 / SUM1) * 100), 2) & "%"
        Label187.Text = Math.Round(((N16 / SUM1) * 100), 2) & "%"
        Label186.Text = Math.Round(((N17 / SUM1) * 100), 2) & "%"
        Label185.Text = Math.Round(((N18 / SUM1) * 100), 2) & "%"
        Label184.Text = Math.Round(((N19 / SUM1) * 100), 2) & "%"
        Label183.Text = Math.Round(((N20 / SUM1) * 100), 2) & "%"
        Label182.Text = Math.Round(((N21 / SUM1) * 100), 2) & "%"
        Label181.Text = Math.Round(((N22 / SUM1) * 100), 2) & "%"
        Label192.Text = Math.Round(((N23 / SUM1) * 100), 2) & "%"
        Label191.Text = Math.Round(((N24 / SUM1) * 100), 2) & "%"

        ' The yuan grand total uses the R fields. For yuan accounts these are the queried
        ' balances, and for NT-side accounts they are values derived by dividing by ER, so the
        ' figure depends on the same rate.
        Label160.Text = "￥" + Format(Val(R1 + R2 + R3 + R4 + R5 + R6 + R8 + R9 + R10 + R11 + R12 + R13 + R15 + R16 + R17 + R18 + R19 + R20 + R21 + R22 + R23 + R24), "#,##0.00")
        ' These two subtotals cover only the 12 yuan bank and deposit accounts, 1–6 and 8–13. Yuan
        ' cash (24) is left out here even though it is included in the grand totals.
        Label162.Text = "$" + Format(Val(N1 + N2 + N3 + N4 + N5 + N6 + N8 + N9 + N10 + N11 + N12 + N13), "#,##0.00")
        Label163.Text = "￥" + Format(Val(R1 + R2 + R3 + R4 + R5 + R6 + R8 + R9 + R10 + R11 + R12 + R13), "#,##0.00")

        ' SUM2 is the yuan-side base for the 12 accounts in the subtotal above. Each share
        ' compares that account's yuan balance with the group total, so those twelve shares refer
        ' to this subtotal rather than to the grand total.
        SUM2 = R1 + R2 + R3 + R4 + R5 + R6 + R8 + R9 + R10 + R11 + R12 + R13
        Label206.Text = Math.Round(((R1 / SUM2) * 100), 2) & "%"
        Label205.Text = Math.Round(((R2 / SUM2) * 100), 2) & "%"
        Label204.Text = Math.Round(((R3 / SUM2) * 100), 2) & "%"
        Label203.Text = Math.Round(((R4 / SUM2) * 100), 2) & "%"
        Label202.Text = Math.Round(((R5 / SUM2) * 100), 2) & "%"
        Label201.Text = Math.Round(((R6 / SUM2) * 100), 2) & "%"
        Label199.Text = Math.Round(((R8 / SUM2) * 100), 2) & "%"
        Label198.Text = Math.Round(((R9 / SUM2) * 100), 2) & "%"
        Label197.Text = Math.Round(((R10 / SUM2) * 100), 2) & "%"
        Label196.Text = Math.Round(((R11 / SUM2) * 100), 2) & "%"
        Label195.Text = Math.Round(((R12 / SUM2) * 100), 2) & "%"
        Label194.Text = Math.Round(((R13 / SUM2) * 100), 2) & "%"

        ' Label165 adds N15 through N24, which includes both cash entries, and uses CStr without
        ' Format, so it shows no thousands separators or fixed decimals. SUM3 adds only N15
        ' through N22, so the eight shares below are measured against a smaller total than the one
        ' shown in Label165.
        Label165.Text = "$" + CStr(N15 + N16 + N17 + N18 + N19 + N20 + N21 + N22 + N23 + N24)
        SUM3 = N15 + N16 + N17 + N18 + N19 + N20 + N21 + N22
        Label214.Text = Math.Round(((N15 / SUM3) * 100), 2) & "%"
        Label213.Text = Math.Round(((N16 / SUM3) * 100), 2) & "%"
        Label212.Text = Math.Round(((N17 / SUM3) * 100), 2) & "%"
        Label211.Text = Math.Round(((N18 / SUM3) * 100), 2) & "%"
        Label210.Text = Math.Round(((N19 / SUM3) * 100), 2) & "%"
        Label209.Text = Math.Round(((N20 / SUM3) * 100), 2) & "%"
        Label208.Text = Math.Round(((N21 / SUM3) * 100), 2) & "%"
        Label207.Text = Math.Round(((N22 / SUM3) * 100), 2) & "%"

        ' The yuan-side total for the NT group adds R15 through R24, including R23 and R24. It
        ' therefore matches the membership of Label165 rather than that of SUM3.
        Label164.Text = "￥" + Format(Val(R15 + R16 + R17 + R18 + R19 + R20 + R21 + R22 + R23 + R24), "#,##0.00")
    End Sub
End Class
