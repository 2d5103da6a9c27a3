' Builds a yearly statement of ledger totals by account and saves its twelve month grids to a
' summary table. Button2's handler places a grouped account query in SQL1 between the Set_DGV2開始
' and Set_DGV2結束 calls, then calls the twelve Set_清單 routines and 格式設定 in order. The save handler
' deletes the chosen year's summary rows, then inserts one row for each month grid row whose 細項金額
' text is not "0", dated as the year text plus a two-digit month. The scroll handlers for the
' tenth to twelfth month grids copy their top visible row to the other month grids and the main
' grid so they all scroll together. The month grids and 年份_cb are the state that both the
' scrolling and the saving paths read.
Partial Public Class 財務_決算表_LANTAVIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scrolling the tenth month grid copies its first visible row index to the other eleven month
    ''' grids and the main grid, so every grid shows the same rows side by side. Each target grid
    ''' must have a row at that index, because FirstDisplayedScrollingRowIndex rejects a value below
    ''' 0 or past a grid's last row.
    ''' </summary>
    Private Sub 月10_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月10_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex

        主表_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex

        月11_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
        月12_dgv.FirstDisplayedScrollingRowIndex = 月10_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    ''' <summary>
    ''' The eleventh month grid leads the same mirroring, and it also sets the tenth grid, so each
    ''' of the three handlers drives all the other grids.
    ''' </summary>
    Private Sub 月11_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月11_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex

        主表_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex

        月12_dgv.FirstDisplayedScrollingRowIndex = 月11_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    ''' <summary>
    ''' When the twelfth month grid leads, the eleven other month grids and the main grid follow its
    ''' top row, under the same row-count rule as the other two handlers.
    ''' </summary>
    Private Sub 月12_dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles 月12_dgv.Scroll
        月1_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月2_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月3_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月4_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月5_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月6_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月7_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月8_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月9_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月10_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
        月11_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex

        主表_dgv.FirstDisplayedScrollingRowIndex = 月12_dgv.FirstDisplayedScrollingRowIndex
    End Sub

    ''' <summary>
    ''' Loading runs in a fixed order: Set_DGV2開始, the account query text in SQL1, Set_DGV2結束, the
    ''' twelve Set_清單 calls from month 1 to 12, and 格式設定 last.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' SQL1 is assigned only after this call, so the query text is in place before Set_DGV2結束
        ' is reached.
        Call Set_DGV2開始()

        ' Each derived table joins ledger rows to the control table on 支付單號 and nets them: petty
        ' cash and cheque amounts plus income minus expense, each multiplied by 匯率. EERR groups by
        ' the full 類別, WWEE by its first 7 characters and QQWW by its first 4, and each is joined
        ' to 會計科目.編號 cut to the same length. Example: a 類別 with 零用金 100 at 匯率 30 and 支出 500 at 匯率
        ' 1 nets 3000 − 500 = 2500. That adds 2500 to the 細項金額 of the account with that 編號, and to
        ' the 子項金額 and 主項金額 of every account sharing its first 7 or 4 characters.
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, 
                            WWEE.子項金額, EERR.細項金額
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_LANTAVIA_3.類別 AS 細項, SUM(財務流水帳_LANTAVIA_3.零用金 * (財務流水帳_LANTAVIA_3.匯率)) + SUM(財務流水帳_LANTAVIA_3.支票數 * (財務流水帳_LANTAVIA_3.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_3.收入 AS money) * (財務流水帳_LANTAVIA_3.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_3.支出 AS money) * (財務流水帳_LANTAVIA_3.匯率)) AS 細項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_3 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_3 ON 財務流水帳_LANTAVIA_3.支付單號 = 財務控制表_LANTAVIA_3.支付單號
                                GROUP BY    財務流水帳_LANTAVIA_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_2.類別, 4) AS 主碼, SUM(財務流水帳_LANTAVIA_2.零用金 * (財務流水帳_LANTAVIA_2.匯率)) + SUM(財務流水帳_LANTAVIA_2.支票數 * (財務流水帳_LANTAVIA_2.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_2.收入 AS money) * (財務流水帳_LANTAVIA_2.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_2.支出 AS money) * (財務流水帳_LANTAVIA_2.匯率)) AS 主項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_2 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_2 ON 財務流水帳_LANTAVIA_2.支付單號 = 財務控制表_LANTAVIA_2.支付單號
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_LANTAVIA_1.類別, 7) AS 子碼, SUM(財務流水帳_LANTAVIA_1.零用金 * (財務流水帳_LANTAVIA_1.匯率)) + SUM(財務流水帳_LANTAVIA_1.支票數 * (財務流水帳_LANTAVIA_1.匯率)) + 
                                       SUM(Cast(財務流水帳_LANTAVIA_1.收入 AS money) * (財務流水帳_LANTAVIA_1.匯率)) - SUM(Cast(財務流水帳_LANTAVIA_1.支出 AS money) * (財務流水帳_LANTAVIA_1.匯率)) AS 子項金額
                                FROM   財務流水帳_LANTAVIA AS 財務流水帳_LANTAVIA_1 INNER JOIN 財務控制表_LANTAVIA AS 財務控制表_LANTAVIA_1 ON 財務流水帳_LANTAVIA_1.支付單號 = 財務控制表_LANTAVIA_1.支付單號
                                GROUP BY    LEFT(財務流水帳_LANTAVIA_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示_ISC = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
        ' At this point SQL1 holds the full query. Its WHERE keeps only rows with a matched
        ' account whose 顯示_ISC is 1. Ledger groups that match no account come through the outer
        ' joins with a NULL 顯示_ISC, so they fail the test. The sort puts the first code character
        ' in descending order, then the full code in ascending order.
        Call Set_DGV2結束()

        ' The query's 主項 and 子項 columns repeat 第一階 and 第二階, and the three amount columns carry the
        ' sums. The save handler later reads 主項, 子項, 子細項 and 細項金額 by column name from the month
        ' grids, so those names must stay in the grids.
        Call Set_清單1()
        Call Set_清單2()
        Call Set_清單3()
        Call Set_清單4()
        Call Set_清單5()
        Call Set_清單6()
        Call Set_清單7()
        Call Set_清單8()
        Call Set_清單9()
        Call Set_清單10()
        Call Set_清單11()
        Call Set_清單12()

        ' 格式設定 is called last, after all twelve month routines.
        Call 格式設定()
    End Sub

    ''' <summary>
    ''' Saving first clears the year, then walks the month grids in order from 1 to 12. For each
    ''' grid row whose amount text is not "0", it inserts one summary row. Before each insert,
    ''' ConnOpen is called and the statement is placed in SQL1 ahead of the CmdSet_For_dr call.
    ''' </summary>
    Private Sub 彙總資料存檔_bt_Click(sender As Object, e As EventArgs) Handles 彙總資料存檔_bt.Click
        ConnOpen()
        ' The year's records are matched by text prefix and deleted before the months are written
        ' again. Running the save twice therefore replaces the year rather than duplicating it. Only
        ' 日期 values of exactly the year text, a slash and two characters are matched.
        SQL1 = "DELETE 財務彙總紀錄_LANTAVIA WHERE 日期 LIKE '" & Replace(Replace(Replace(Replace(年份_cb.Text, "'", "''"), "[", "[[]"), "%", "[%]"), "_", "[_]") & "/__'"
        CmdSet_For_dr()

        資料數 = 主表_dgv.Rows.Count * 12

        ' Month 1 pass. MyMoule.進度條 is called for every row, whether the row is skipped or
        ' inserted.
        For i = 0 To 月1_dgv.Rows.Count - 1
            MyMoule.進度條()

            ' A row is skipped only when the cell text is exactly "0". Any other text is inserted,
            ' including the empty text a DBNull value gives. A cell whose Value is Nothing makes
            ' ToString throw.
            If 月1_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                ' The date is the year text plus a fixed two-digit month, for example "2024/01".
                ' The delete pattern on a later save matches exactly this shape.
                PA = 年份_cb.Text & "/01"
                PA1 = 月1_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月1_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月1_dgv.Rows(i).Cells("子細項").Value.ToString
                ' The amount is stored as the cell's display text rather than as a number, so the
                ' text's format is carried into 金額 unchanged.
                PA4 = 月1_dgv.Rows(i).Cells("細項金額").Value.ToString

                ' ConnOpen is called again before every insert, in addition to the call at the top
                ' of the handler.
                ConnOpen()
                ' Each value is sent as an N'' Unicode literal with its single quotes doubled, so
                ' a value such as A'B becomes N'A''B' and stays a single literal.
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 2 pass, with the same skip rule and the same columns, dated with the suffix "/02".
        For i = 0 To 月2_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月2_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/02"
                PA1 = 月2_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月2_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月2_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月2_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 3 pass. Only the grid and the "/03" suffix differ from the month 1 pass.
        For i = 0 To 月3_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月3_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/03"
                PA1 = 月3_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月3_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月3_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月3_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 4 pass, reading 月4_dgv and dating rows "/04".
        For i = 0 To 月4_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月4_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/04"
                PA1 = 月4_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月4_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月4_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月4_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 5 pass, reading 月5_dgv and dating rows "/05".
        For i = 0 To 月5_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月5_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/05"
                PA1 = 月5_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月5_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月5_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月5_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 6 pass, reading 月6_dgv and dating rows "/06".
        For i = 0 To 月6_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月6_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/06"
                PA1 = 月6_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月6_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月6_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月6_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 7 pass, reading 月7_dgv and dating rows "/07".
        For i = 0 To 月7_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月7_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/07"
                PA1 = 月7_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月7_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月7_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月7_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 8 pass, reading 月8_dgv and dating rows "/08".
        For i = 0 To 月8_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月8_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/08"
                PA1 = 月8_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月8_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月8_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月8_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 9 pass, reading 月9_dgv and dating rows "/09".
        For i = 0 To 月9_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月9_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/09"
                PA1 = 月9_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月9_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月9_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月9_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 10 pass, reading 月10_dgv and dating rows "/10". This grid is also one of the three
        ' scroll leaders.
        For i = 0 To 月10_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月10_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/10"
                PA1 = 月10_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月10_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月10_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月10_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 11 pass, reading 月11_dgv and dating rows "/11".
        For i = 0 To 月11_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月11_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/11"
                PA1 = 月11_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月11_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月11_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月11_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Month 12 pass, reading 月12_dgv and dating rows "/12". After it, all twelve months are
        ' written.
        For i = 0 To 月12_dgv.Rows.Count - 1
            MyMoule.進度條()

            If 月12_dgv.Rows(i).Cells("細項金額").Value.ToString = "0" Then
            Else
                PA = 年份_cb.Text & "/12"
                PA1 = 月12_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月12_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月12_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月12_dgv.Rows(i).Cells("細項金額").Value.ToString

                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄_LANTAVIA (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & Replace(PA, "'", "''") & "', N'" & Replace(PA1, "'", "''") & "', N'" & Replace(PA2, "'", "''") & "', N'" & Replace(PA3, "'", "''") & "', N'" & Replace(PA4, "'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' After all twelve passes, the progress bar on TORRIDOR_ERP_SYS and 最終數 are both reset to
        ' 0, ready for the next run.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

        ' The completion message is reached only after all twelve loops have finished without an
        ' exception.
        MsgBox("存檔完成!!!")
    End Sub

End Class
