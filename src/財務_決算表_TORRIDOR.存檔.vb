' Shows ledger totals per account in a main grid, 主表_dgv, and twelve month grids, keeps those
' thirteen grids scrolled together, and saves the month grids into the 財務彙總紀錄 table. Button2_Click
' places an account-level totals query in the shared SQL1 field between Set_DGV2開始 and Set_DGV2結束.
' It then calls Set_清單1 to Set_清單12 and 格式設定, in that order. The save handler first deletes the
' chosen year's summary rows, then inserts one row for each non-zero month-grid row, using the
' shared PA to PA4 fields and SQL1 with ConnOpen and CmdSet_For_dr. The three scroll handlers each
' copy their own grid's first visible row index to the other twelve grids.
Partial Public Class 財務_決算表_TORRIDOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies 月10_dgv's first visible row index to the other twelve grids, 主表_dgv included, so the
    ''' same row position is in view in all thirteen. This lines up the same account only when every
    ''' grid lists the same rows in the same order. Each target grid must have a row at that index,
    ''' because DataGridView rejects a first-displayed index that is outside its rows.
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
    ''' Does the same synchronisation as the 月10 handler, driven from 月11_dgv. Adding or removing a
    ''' grid means changing the target list in all three scroll handlers.
    ''' </summary>
    Private Sub 月11_dgv_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles 月11_dgv.Scroll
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
    ''' Does the same from 月12_dgv, so scrolling any of the last three month grids moves the other
    ''' twelve grids with it.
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
    ''' Rebuilds the main grid from ledger totals per account, then refills the twelve month grids
    ''' and applies formatting. Totals come at three levels: the full ledger 類別 matched to an
    ''' account's 編號, its first seven characters matched to the code's first seven, and its first
    ''' four matched to the first four. Every account sharing a prefix therefore shows the same 子項金額
    ''' or 主項金額. That prefix total also includes categories that have no account of their own.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Set_DGV2開始 runs before SQL1 is given the query.
        Set_DGV2開始()
        ' Each level adds 零用金, 支票數 and 收入 times 匯率 and subtracts 支出 times 匯率. It counts only
        ' ledger rows whose 支付單號 appears in 財務控制表. Example: one row with 零用金 100 at 匯率 30 and one
        ' with 收入 500 and 支出 200 at 匯率 1 give 3000 + 500 − 200 = 3300. Each of the four SUMs skips
        ' NULLs on its own, but a SUM with no non-NULL value makes the whole level total NULL. Any
        ' 收入 or 支出 value that cannot be cast to money stops the query.
        SQL1 = "SELECT      會計科目.層級, 會計科目.第一階, 會計科目.第二階, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 會計科目.會計科目 AS 子細項, QQWW.主項金額, 
                            WWEE.子項金額, EERR.細項金額
                FROM        會計科目 FULL OUTER JOIN
                               (SELECT 財務流水帳_3.類別 AS 細項, SUM(財務流水帳_3.零用金 * (財務流水帳_3.匯率)) + SUM(財務流水帳_3.支票數 * (財務流水帳_3.匯率)) + 
                                       SUM(Cast(財務流水帳_3.收入 AS money) * (財務流水帳_3.匯率)) - SUM(Cast(財務流水帳_3.支出 AS money) * (財務流水帳_3.匯率)) AS 細項金額
                                FROM   財務流水帳 AS 財務流水帳_3 INNER JOIN 財務控制表 AS 財務控制表_3 ON 財務流水帳_3.支付單號 = 財務控制表_3.支付單號
                                GROUP BY    財務流水帳_3.類別) AS EERR ON 會計科目.編號 = EERR.細項 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_2.類別, 4) AS 主碼, SUM(財務流水帳_2.零用金 * (財務流水帳_2.匯率)) + SUM(財務流水帳_2.支票數 * (財務流水帳_2.匯率)) + 
                                       SUM(Cast(財務流水帳_2.收入 AS money) * (財務流水帳_2.匯率)) - SUM(Cast(財務流水帳_2.支出 AS money) * (財務流水帳_2.匯率)) AS 主項金額
                                FROM   財務流水帳 AS 財務流水帳_2 INNER JOIN 財務控制表 AS 財務控制表_2 ON 財務流水帳_2.支付單號 = 財務控制表_2.支付單號
                                GROUP BY    LEFT(財務流水帳_2.類別, 4)) AS QQWW ON LEFT(會計科目.編號, 4) = QQWW.主碼 
                            FULL OUTER JOIN
                               (SELECT LEFT(財務流水帳_1.類別, 7) AS 子碼, SUM(財務流水帳_1.零用金 * (財務流水帳_1.匯率)) + SUM(財務流水帳_1.支票數 * (財務流水帳_1.匯率)) + 
                                       SUM(Cast(財務流水帳_1.收入 AS money) * (財務流水帳_1.匯率)) - SUM(Cast(財務流水帳_1.支出 AS money) * (財務流水帳_1.匯率)) AS 子項金額
                                FROM   財務流水帳 AS 財務流水帳_1 INNER JOIN 財務控制表 AS 財務控制表_1 ON 財務流水帳_1.支付單號 = 財務控制表_1.支付單號
                                GROUP BY    LEFT(財務流水帳_1.類別, 7)) AS WWEE ON LEFT(會計科目.編號, 7) = WWEE.子碼
                WHERE     (會計科目.顯示 = 1)
                ORDER BY   LEFT(會計科目.編號, 1) DESC, 會計科目.編號"
        ' SQL1 is a shared field, and this call comes after the query has been placed in it. The
        ' WHERE on 會計科目.顯示 also drops rows the FULL OUTER JOINs add for ledger codes with no
        ' account, because their 顯示 is NULL. Only shown accounts remain, sorted by the code's
        ' first character descending and then by the full code.
        Set_DGV2結束()

        ' The month grids are filled after the main grid, in order from month 1 to 12. The save
        ' handler later reads the 主項, 子項, 子細項 and 細項金額 cells of each of them.
        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        Set_清單5()
        Set_清單6()
        Set_清單7()
        Set_清單8()
        Set_清單9()
        Set_清單10()
        Set_清單11()
        ' 格式設定 comes right after this last fill, so it runs once all thirteen grids have been
        ' loaded by this handler.
        Set_清單12()

        '--------------------------------
        格式設定()

    End Sub

    ''' <summary>
    ''' Replaces the chosen year's rows in 財務彙總紀錄 with the non-zero rows of the twelve month grids.
    ''' Each month has its own loop, which differs from the others only in the grid it reads and the
    ''' two-digit month added to 年份_cb.Text. 日期 therefore takes the form year/01 to year/12. A later
    ''' save of the same year matches these values with its DELETE pattern.
    ''' </summary>
    Private Sub 彙總資料存檔_bt_Click(sender As Object, e As EventArgs) Handles 彙總資料存檔_bt.Click
        ' ConnOpen comes before every CmdSet_For_dr call in this handler, the DELETE as well as
        ' each INSERT.
        ConnOpen()
        ' This deletes every record whose 日期 text starts with the chosen year followed by a slash. It runs before any
        ' insert, so saving the same year again replaces its records instead of adding a second
        ' copy. Single quotes are doubled so the year text stays inside its SQL literal.
        SQL1 = "DELETE 財務彙總紀錄 WHERE 日期 LIKE '" & 年份_cb.Text.Replace("'", "''") & "/%'"
        ' Runs the DELETE held in SQL1. SQL1 is overwritten for every insert below, so the DELETE
        ' has to be executed here, before the first loop.
        CmdSet_For_dr()

        資料數 = 主表_dgv.Rows.Count * 12

        ' 資料數, set just above, is 主表_dgv's row count times 12. It equals the number of 進度條 calls
        ' made by the loops only when each month grid has as many rows as 主表_dgv.
        For i As Integer = 0 To 月1_dgv.Rows.Count - 1   ' 跑回圈        
            ' 進度條 is called for every grid row, whether it is saved or skipped, so progress counts
            ' rows read rather than rows inserted.
            MyMoule.進度條()
            ' Only a cell whose text is exactly "0" is skipped. A DBNull cell turns into an empty
            ' string and is inserted with an empty 金額, and a zero written another way, such as
            ' with decimals, is inserted too.
            If 月1_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                ' 日期 is the 年份_cb text followed by "/01"; the later loops use "/02" through "/12".
                PA = 年份_cb.Text & "/" & "01"
                ' 主項, 子項 and 子細項 come from the grid's own cells, so what is saved is whatever the
                ' month grid currently holds, not fresh totals from the database.
                PA1 = 月1_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月1_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月1_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月1_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                ' Every value, the amount included, goes in as an N'' Unicode text literal with
                ' its single quotes doubled. 金額 therefore reaches the table as the cell's text,
                ' and any conversion is left to the column's type.
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                ' Executes the INSERT just built. PA to PA4 and SQL1 are shared fields that are
                ' reassigned for every saved row.
                CmdSet_For_dr()
            End If
        Next

        ' Repeats the same steps for the second month grid; only the grid and the "/02" suffix
        ' differ.
        For i As Integer = 0 To 月2_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月2_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "02"
                PA1 = 月2_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月2_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月2_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月2_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月3_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月3_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "03"
                PA1 = 月3_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月3_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月3_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月3_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月4_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月4_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "04"
                PA1 = 月4_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月4_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月4_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月4_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' Runs the fifth month's loop, which has the same skip rule for an exact "0" text and the
        ' same quoting as the first loop.
        For i As Integer = 0 To 月5_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月5_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "05"
                PA1 = 月5_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月5_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月5_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月5_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月6_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月6_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "06"
                PA1 = 月6_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月6_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月6_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月6_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月7_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月7_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "07"
                PA1 = 月7_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月7_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月7_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月7_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next
        ' The 月8_dgv loop writes "/08" months; a grid with no rows simply adds nothing and makes
        ' no 進度條 calls.
        For i As Integer = 0 To 月8_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月8_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "08"
                PA1 = 月8_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月8_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月8_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月8_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月9_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月9_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "09"
                PA1 = 月9_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月9_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月9_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月9_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        For i As Integer = 0 To 月10_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月10_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "10"
                PA1 = 月10_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月10_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月10_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月10_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' The 月11_dgv loop writes "/11" months with the same rules as the loops above.
        For i As Integer = 0 To 月11_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月11_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "11"
                PA1 = 月11_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月11_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月11_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月11_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next

        ' This is the last loop. After it, every non-skipped row of all twelve grids has been
        ' inserted under year/01 to year/12.
        For i As Integer = 0 To 月12_dgv.Rows.Count - 1   ' 跑回圈        
            MyMoule.進度條()
            If 月12_dgv.Rows(i).Cells("細項金額").Value.ToString <> "0" Then
                PA = 年份_cb.Text & "/" & "12"
                PA1 = 月12_dgv.Rows(i).Cells("主項").Value.ToString
                PA2 = 月12_dgv.Rows(i).Cells("子項").Value.ToString
                PA3 = 月12_dgv.Rows(i).Cells("子細項").Value.ToString
                PA4 = 月12_dgv.Rows(i).Cells("細項金額").Value.ToString
                ConnOpen()
                SQL1 = "INSERT INTO 財務彙總紀錄 (日期, 主項, 子項, 子細項, 金額) VALUES (N'" & PA.Replace("'", "''") & "', N'" & PA1.Replace("'", "''") & "', N'" & PA2.Replace("'", "''") & "', N'" & PA3.Replace("'", "''") & "', N'" & PA4.Replace("'", "''") & "')"
                CmdSet_For_dr()
            End If
        Next


        ' Resets the progress bar on the TORRIDOR_ERP_SYS form to zero once all twelve loops have
        ' finished.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0

        最終數 = 0
        ' The completion message follows the last insert. Nothing here counts or checks how many
        ' rows were actually written.
        MsgBox("存檔完成!!!")
    End Sub
End Class
