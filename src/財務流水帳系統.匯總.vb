' Fills the form's summary panel from SQL Server aggregates: the net company borrowing and
' repayment balance, the NT-dollar and RMB cash totals, and the money each of three people
' transferred in, shown in both currencies. Set_匯率 runs first, so ER is set before any conversion.
' NT amounts are divided by ER to give RMB, and RMB amounts are multiplied by ER to give NT. Each
' block sets SQL1, opens the connection with ConnOpen, runs CmdSet_For_dr and then reads dr. The
' three per-person blocks leave N1 to N3 and R1 to R3 set, and the closing total and percentages
' rely on them.
Imports System.Data.SqlClient
Partial Public Class 財務流水帳系統
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no input and returns nothing; every result lands in a text box, in labels, or in the
    ''' shared N, R and SUM1 variables.
    ''' </summary>
    Private Sub Set_匯總()

        Call Set_匯率()

        ConnOpen()
        ' Nets income against expense over inter-account rows in 流水帳 whose detail mentions
        ' borrowing from or repaying the company; both columns are cast to FLOAT before summing.
        ' With no matching rows SUM gives NULL, and that reads back as an empty string.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 剩餘 From 流水帳 Where (類別 Like '互沖帳') AND (明細 LIKE '%跟公司借款%' OR 明細 Like '%與公司還款%')"
        CmdSet_For_dr()
        If dr.Read Then
            TextBox9.Text = dr("剩餘").ToString
            ' An empty result becomes zero, so the Format call below always shows a number.
            If TextBox9.Text = "" Then
                TextBox9.Text = 0
            End If
        End If
        TextBox9.Text = Format(Val(TextBox9.Text), "#,##0.00")
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 台幣現金總資產 FROM 財務流水帳 WHERE (銀行 LIKE '%台幣現金%')"
        CmdSet_For_dr()
        If dr.Read Then
            ' N23 holds the NT cash total and R23 its RMB equivalent; for example, 9,000 with an
            ' ER of 4.5 gives 2,000.00.
            N23 = Val(dr("台幣現金總資產").ToString)
            R23 = CStr(Math.Round(N23 / ER, 2))
            Label150.Text = "$" & Format(Val(dr("台幣現金總資產").ToString), "#,##0.00")
            Label148.Text = "￥" & Format(Val(R23), "#,##0.00")

        End If
        If Label150.Text = "$" Then
            Label150.Text = "$0.00"
            Label148.Text = "￥ 0.00"
        End If
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)) - SUM(CONVERT(FLOAT, 支出)), 2) AS 人民幣現金總資產 FROM 財務流水帳 WHERE (銀行 LIKE '%人民幣現金%')"
        CmdSet_For_dr()
        If dr.Read Then
            ' This is the reverse direction: the RMB total is multiplied by ER to give its NT
            ' value.
            R24 = Val(dr("人民幣現金總資產").ToString)
            N24 = CStr(Math.Round(ER * R24, 2))
            Label147.Text = "￥" & Format(Val(dr("人民幣現金總資產").ToString), "#,##0.00")
            Label149.Text = "$" & Format(Val(N24), "#,##0.00")
        End If
        If Label147.Text = "￥" Then
            Label147.Text = "￥0.00"
            Label149.Text = "$ 0.00"
        End If
        conn.Close()
        dr.Close()

        ConnOpen()
        ' Only incoming transfers are summed for one person, once for each cash account; no
        ' expense is subtracted.
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 台幣資金 From 財務流水帳 Where (銀行 Like '%台幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%王大明%')"
        SQL2 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 人民幣資金 From 財務流水帳 Where (銀行 Like '%人民幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%王大明%')"
        ' Both sums come back as two columns of one row, so one Read serves both labels.
        SQL1 = "SELECT * FROM (" & SQL1 & ") AS T1, (" & SQL2 & ") AS T2"
        CmdSet_For_dr()
        If dr.Read Then
            ' A NULL sum leaves the label holding only its currency symbol, and the branches below
            ' test for that to see which currencies had entries.
            Label12.Text = "$" & dr("台幣資金").ToString
            Label10.Text = "￥" & dr("人民幣資金").ToString
        End If

        ' Four cases cover which sums are present, and each writes the combined amount into both
        ' labels. For example, N1 = 1,000 and R1 = 200 with an ER of 4.5 give $1,900.00 and
        ' ￥422.22.
        If Label12.Text = "$" And Label10.Text <> "￥" Then
            N1 = 0
            R1 = Double.Parse(dr("人民幣資金").ToString)
            Label12.Text = "$" & Format(Val(CStr(Math.Round(R1 * ER, 2))), "#,##0.00")
            Label10.Text = "￥" & Format(Val(R1), "#,##0.00")
        ElseIf Label10.Text = "￥" And Label12.Text <> "$" Then
            N1 = Double.Parse(dr("台幣資金").ToString)
            R1 = 0
            Label12.Text = "$" & Format(Val(N1), "#,##0.00")
            Label10.Text = "￥" & Format(Val(CStr(Math.Round(N1 / ER, 2))), "#,##0.00")

        ElseIf Label10.Text <> "￥" And Label12.Text <> "$" Then
            N1 = Double.Parse(dr("台幣資金").ToString)
            R1 = Double.Parse(dr("人民幣資金").ToString)
            Label12.Text = "$" & Format(Val(CStr(Math.Round(N1 + R1 * ER, 2))), "#,##0.00")
            Label10.Text = "￥" & Format(Val(CStr(Math.Round((N1 / ER) + R1, 2))), "#,##0.00")
        ElseIf Label10.Text = "￥" And Label12.Text = "$" Then
            ' With neither sum present, both values are zero and the labels use a short "0" form.
            N1 = 0
            R1 = 0
            Label12.Text = "$ 0"
            Label10.Text = "￥0"
        End If
        conn.Close()
        dr.Close()
        conn.Close()
        dr.Close()

        ' This block repeats the previous one for the second person and fills N2 and R2, which the
        ' totals below read.
        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 台幣資金 From 財務流水帳 WHERE (銀行 Like '%台幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%陳志強%')"
        SQL2 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 人民幣資金 From 財務流水帳 Where (銀行 Like '%人民幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%陳志強%')"
        ' Both sums come back as two columns of one row, so one Read serves both labels.
        SQL1 = "SELECT * FROM (" & SQL1 & ") AS T1, (" & SQL2 & ") AS T2"
        CmdSet_For_dr()
        If dr.Read Then
            Label11.Text = "$" & dr("台幣資金").ToString
            Label9.Text = "￥" & dr("人民幣資金").ToString
        End If
        If Label11.Text = "$" And Label9.Text <> "￥" Then
            N2 = 0
            R2 = Double.Parse(dr("人民幣資金").ToString)
            Label11.Text = "$" & Format(Val(CStr(Math.Round(R2 * ER, 2))), "#,##0.00")
            Label9.Text = "￥" & Format(Val(R2), "#,##0.00")
        ElseIf Label9.Text = "￥" And Label11.Text <> "$" Then
            N2 = Double.Parse(dr("台幣資金").ToString)
            R2 = 0
            Label11.Text = "$" & Format(Val(N2), "#,##0.00")
            Label9.Text = "￥" & Format(Val(CStr(Math.Round(N2 / ER, 2))), "#,##0.00")

        ElseIf Label9.Text <> "￥" And Label11.Text <> "$" Then
            N2 = Double.Parse(dr("台幣資金").ToString)
            R2 = Double.Parse(dr("人民幣資金").ToString)
            Label11.Text = "$" & Format(Val(CStr(Math.Round(N2 + R2 * ER, 2))), "#,##0.00")
            Label9.Text = "￥" & Format(Val(CStr(Math.Round((N2 / ER) + R2, 2))), "#,##0.00")
        ElseIf Label9.Text = "￥" And Label11.Text = "$" Then
            N2 = 0
            R2 = 0
            Label11.Text = "$ 0"
            Label9.Text = "￥0"
        End If
        conn.Close()
        dr.Close()
        conn.Close()
        dr.Close()

        ' This block repeats the same steps for the third person and fills N3 and R3.
        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 台幣資金 From 財務流水帳 Where (銀行 Like '%台幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%林美華%')"
        SQL2 = "SELECT ROUND(SUM(CONVERT(FLOAT, 收入)), 2) AS 人民幣資金 From 財務流水帳 Where (銀行 Like '%人民幣現金%') AND (類別 LIKE '%互沖帳%') AND (明細 LIKE '%轉入款-%') AND (人員 LIKE '%林美華%')"
        ' Both sums come back as two columns of one row, so one Read serves both labels.
        SQL1 = "SELECT * FROM (" & SQL1 & ") AS T1, (" & SQL2 & ") AS T2"
        CmdSet_For_dr()
        If dr.Read Then
            Label13.Text = "$" & dr("台幣資金").ToString
            Label5.Text = "￥" & dr("人民幣資金").ToString
        End If
        If Label13.Text = "$" And Label5.Text <> "￥" Then
            N3 = 0
            R3 = Double.Parse(dr("人民幣資金").ToString)
            Label13.Text = "$" & Format(Val(CStr(Math.Round(R3 * ER, 2))), "#,##0.00")
            Label5.Text = "￥" & Format(Val(R3), "#,##0.00")
        ElseIf Label5.Text = "￥" And Label13.Text <> "$" Then
            N3 = Double.Parse(dr("台幣資金").ToString)
            R3 = 0
            Label13.Text = "$" & Format(Val(N3), "#,##0.00")
            Label5.Text = "￥" & Format(Val(CStr(Math.Round(N3 / ER, 2))), "#,##0.00")

        ElseIf Label5.Text <> "￥" And Label13.Text <> "$" Then
            N3 = Double.Parse(dr("台幣資金").ToString)
            R3 = Double.Parse(dr("人民幣資金").ToString)
            Label13.Text = "$" & Format(Val(CStr(Math.Round(N3 + R3 * ER, 2))), "#,##0.00")
            Label5.Text = "￥" & Format(Val(CStr(Math.Round((N3 / ER) + R3, 2))), "#,##0.00")
        ElseIf Label5.Text = "￥" And Label13.Text = "$" Then
            N3 = 0
            R3 = 0
            Label13.Text = "$ 0"
            Label5.Text = "￥0"
        End If
        conn.Close()
        dr.Close()
        conn.Close()
        dr.Close()

        ' SUM1 is the group total in NT dollars, and the percentages below divide by it.
        SUM1 = N1 + N2 + N3 + (R1 + R2 + R3) * ER
        Label25.Text = "$" & Format(Val(CStr(Math.Round(N1 + N2 + N3 + (R1 + R2 + R3) * ER, 2))), "#,##0.00")
        Label24.Text = "￥" & Format(Val(CStr(Math.Round((R1 + R2 + R3) + ((N1 + N2 + N3) / ER), 2))), "#,##0.00")

        ' Each person's NT-equivalent amount is shown as a share of SUM1, so the three shares add
        ' up to about 100 apart from rounding. For example, 1,900 out of 3,800 gives 50%. When
        ' every amount is zero, the Double division is 0/0 and yields NaN instead of throwing.
        Label7.Text = Math.Round((N1 + (R1 * ER)) / SUM1 * 100, 2) & "%"
        Label6.Text = Math.Round((N2 + (R2 * ER)) / SUM1 * 100, 2) & "%"
        Label4.Text = Math.Round((N3 + (R3 * ER)) / SUM1 * 100, 2) & "%"

    End Sub


End Class
