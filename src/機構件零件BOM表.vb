Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Public Class 機構件零件BOM表
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' Backs DataGridView1 with the BOM lines of the mechanism named in ComboBox1. 讀取機構件零件BOM表
    ''' fills it twice per reload, so part lines and sub-assembly lines end up in the same table.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    ''' <summary>
    ''' Backs DataGridView3, the cost and percentage summary per 科目. It is filled twice per reload,
    ''' like ds1.
    ''' </summary>
    Private ReadOnly ds2 As New DataSet
    ''' <summary>
    ''' Backs DataGridView4, the 科目/類型 lookup grid rebuilt by 機構科目清單.
    ''' </summary>
    Private ReadOnly ds3 As New DataSet
    ''' <summary>
    ''' Backs DataGridView5, the mechanism list for the chosen 類型, rebuilt by 機構名稱清單.
    ''' </summary>
    Private ReadOnly ds4 As New DataSet
    ''' <summary>
    ''' Backs DataGridView6, the list of mechanisms that already have BOM lines, rebuilt by 零組件清單.
    ''' </summary>
    Private ReadOnly ds5 As New DataSet
    ''' <summary>
    ''' Backs DataGridView7, the 零組件零件BOM表 lines for whatever code TextBox1 holds.
    ''' TextBox1_TextChanged rebuilds it on every text change.
    ''' </summary>
    Private ReadOnly ds6 As New DataSet
    ''' <summary>
    ''' Search text typed in Button15's prompt. 零組件清單 reads it once and then resets it to "", so
    ''' each later call lists every mechanism again unless a new search is entered.
    ''' </summary>
    Private 條件 As String
    ''' <summary>
    ''' Summed part cost of the current mechanism, held as text. It is set back to "0" when the
    ''' query yields NULL, so the Double.Parse that combines both sums has a number to work on.
    ''' </summary>
    Private 加總1 As String = "0"
    Private 加總2 As String = "0"
    ''' <summary>
    ''' Row count of the data area written by Button6_Click, blank spacer rows included. AA adds 8
    ''' to it to find the bottom row of the bordered and aligned ranges.
    ''' </summary>
    Private KE As Integer
    '---------------------------副程式-----------------------------------------------------------
    Private Sub 機構科目清單()
        If True Then
            DataGridView4.DataSource = Nothing '關閉Grid控制項與資料來源的連結
            ds3.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
            DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            DataGridView4.ColumnHeadersHeight = 25
            DataGridView4.AllowUserToAddRows = False
            SQL_Module.ConnOpen()
            ' GROUP BY over all four selected columns collapses duplicate rows, in the same way
            ' DISTINCT would. Single quotes are doubled so the text stays one N'' literal: O'Ring
            ' becomes N'%O''Ring%'.
            SQL_Module.SQL1 = "SELECT 品牌, 供應商, 科目, 類型 FROM 機構件成本紀錄表 " &
                              "WHERE (科目 LIKE N'%" & Replace(ComboBox3.Text, "'", "''") & "%') AND (品牌 NOT LIKE '統旺') GROUP BY " &
                              "  品牌, 供應商, 科目, 類型 ORDER BY 類型"
            SQL_Module.CmdSet_For_DGV()
            da.Fill(ds3)
            DataGridView4.DataSource = ds3.Tables(0)
            conn.Close()
            ' Column widths are applied only once a 科目 other than the placeholder is showing.
            If ComboBox3.Text <> "-請選擇-" Then
                Call Set_grid4()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lists the 流水碼, 供應商 and 品名 of mechanisms whose 類型 contains ComboBox4's text, ordered by 流水碼.
    ''' Clicking a row copies its 流水碼 into ComboBox1 through DataGridView5_CellClick.
    ''' </summary>
    Private Sub 機構名稱清單()
        If True Then
            DataGridView5.DataSource = Nothing '關閉Grid控制項與資料來源的連結
            ds4.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
            DataGridView5.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            DataGridView5.ColumnHeadersHeight = 25
            DataGridView5.AllowUserToAddRows = False
            SQL_Module.ConnOpen()
            SQL_Module.SQL1 = "SELECT 流水碼, 供應商, 品名 FROM 機構件成本紀錄表 " &
                              "WHERE (類型 LIKE N'%" & Replace(ComboBox4.Text, "'", "''") & "%') AND (品牌 NOT LIKE '統旺') ORDER BY 流水碼"
            SQL_Module.CmdSet_For_DGV()
            da.Fill(ds4)
            DataGridView5.DataSource = ds4.Tables(0)
            conn.Close()
            Call Set_grid5()
        End If
    End Sub
    ''' <summary>
    ''' Lists mechanisms that have at least one BOM line. The INNER JOIN drops mechanisms with no
    ''' 機構件零件BOM表 row. GROUP BY turns the join, which has one row per BOM line, into one row per
    ''' mechanism.
    ''' </summary>
    Private Sub 零組件清單()
        If True Then
            DataGridView6.DataSource = Nothing '關閉Grid控制項與資料來源的連結
            ds5.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
            DataGridView6.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            DataGridView6.ColumnHeadersHeight = 25
            DataGridView6.AllowUserToAddRows = False
            SQL_Module.ConnOpen()
            ' With no search text every mechanism is listed. Otherwise the same @條件 pattern is
            ' tried against six record columns, and a match in any one of them keeps the row.
            If 條件 = "" Then
                SQL_Module.SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.類型," &
                    " 機構件成本紀錄表.品名 FROM 機構件零件BOM表" &
                    " INNER JOIN 機構件成本紀錄表 ON 機構件零件BOM表.機構碼 = 機構件成本紀錄表.流水碼" &
                    " GROUP BY 機構件零件BOM表.機構碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.類型, 機構件成本紀錄表.品名" &
                    " ORDER BY 機構件成本紀錄表.科目"
            Else
                SQL_Module.SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.類型," &
                    " 機構件成本紀錄表.品名 FROM 機構件零件BOM表" &
                    " INNER JOIN 機構件成本紀錄表 ON 機構件零件BOM表.機構碼 = 機構件成本紀錄表.流水碼" &
                    " WHERE (機構件成本紀錄表.流水碼 LIKE @條件) OR (機構件成本紀錄表.品牌 LIKE @條件)" &
                    " OR (機構件成本紀錄表.供應商 LIKE @條件) OR (機構件成本紀錄表.科目 LIKE @條件)" &
                    " OR (機構件成本紀錄表.類型 LIKE @條件) OR (機構件成本紀錄表.品名 LIKE @條件)" &
                    " GROUP BY 機構件零件BOM表.機構碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.類型, 機構件成本紀錄表.品名" &
                    " ORDER BY 機構件成本紀錄表.科目"
            End If
            SQL_Module.CmdSet_For_DGV()
            ' The parameter is added in both branches; the unfiltered query never references it.
            ' Wrapping it in % gives a contains match, so 條件 "MP01" is sent as "%MP01%".
            da.SelectCommand.Parameters.AddWithValue("@條件", "%" & 條件 & "%")
            da.Fill(ds5)
            DataGridView6.DataSource = ds5.Tables(0)
            conn.Close()
            ' After the widths are set, 條件 is cleared so that the next refresh, for example after
            ' Button7 saves, shows the full list again.
            Call Set_grid6()
            條件 = ""
        End If
    End Sub
    ''' <summary>
    ''' First half of the DataGridView2 reload. It detaches and empties the grid and opens the
    ''' connection. The caller must put its query into SQL1 before calling DGV2寫入後設定, which runs
    ''' that query and closes the connection.
    ''' </summary>
    Private Sub DGV2寫入前設定()
        DataGridView2.DataSource = Nothing '關閉Grid控制項與資料來源的連結
        ds.Clear()                         '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 25
        DataGridView2.AllowUserToAddRows = False
        SQL_Module.ConnOpen()
    End Sub
    Private Sub DGV2寫入後設定()
        SQL_Module.CmdSet_For_DGV()
        da.SelectCommand.Parameters.AddWithValue("@PA", "%" & PA & "%")
        da.Fill(ds)
        DataGridView2.DataSource = ds.Tables(0)
        conn.Close()
        Call Set_grid1()
    End Sub
    ''' <summary>
    ''' Loads 零件成本紀錄表 into DataGridView2, filtered by PA over six text columns when PA is not empty.
    ''' 流水碼 and 進貨單價 are not searched.
    ''' </summary>
    Private Sub 讀取零件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL_Module.SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL_Module.SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零件成本紀錄表 " &
                                  "WHERE 品牌 like @PA OR 供應商 like @PA OR 科目 like @PA OR 品名 like @PA OR 型號及備註 like @PA OR 幣別 like @PA ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Same as 讀取零件清單 but reads 零組件成本紀錄表. It selects the same eight columns in the same order, so
    ''' Set_grid1 and DataGridView2_CellClick (columns 0 and 4) fit either table.
    ''' </summary>
    Private Sub 讀取零組件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL_Module.SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零組件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL_Module.SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零組件成本紀錄表 " &
                                    "WHERE 品牌 like @PA OR 供應商 like @PA OR 科目 like @PA OR 品名 like @PA OR 型號及備註 like @PA OR 幣別 like @PA ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Rebuilds everything shown for the mechanism in ComboBox1: the BOM lines in DataGridView1,
    ''' the per-科目 summary in DataGridView3, and the totals in TextBox6 and TextBox9. 零件流水碼 can
    ''' refer to a part or to a sub-assembly record, so each figure is queried once per source table
    ''' and the two results are combined.
    ''' </summary>
    Private Sub 讀取機構件零件BOM表()
        DataGridView1.DataSource = Nothing '關閉Grid控制項與資料來源的連結
        ds1.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        DataGridView1.AllowUserToAddRows = False
        SQL_Module.ConnOpen()
        ' 成本 is 數量 × 進貨單價, both converted to float and rounded to two decimals. For example, 4 ×
        ' 2.5 gives 10. Lines whose 零件流水碼 has no match in 零件成本紀錄表 are dropped by the INNER JOIN
        ' and picked up by the second query instead.
        SQL_Module.SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名," &
" 機構件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本," &
" 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN" &
" 零件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "' ORDER BY 零件成本紀錄表.科目"
        SQL_Module.CmdSet_For_DGV()
        da.Fill(ds1)
        DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()
        SQL_Module.ConnOpen()
        SQL_Module.SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零組件成本紀錄表.科目, 零組件成本紀錄表.品名," &
        " 機構件零件BOM表.數量, 零組件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零組件成本紀錄表.進貨單價),2) AS 成本," &
        " 零組件成本紀錄表.幣別, 零組件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN" &
        " 零組件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "' ORDER BY 零組件成本紀錄表.科目"
        SQL_Module.CmdSet_For_DGV()
        ' Fill adds rows to the table ds1 already holds rather than replacing it. DataGridView1
        ' therefore lists part lines first and sub-assembly lines after them, each block sorted by
        ' 科目 only within itself.
        da.Fill(ds1)
        DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()

        DataGridView3.DataSource = Nothing '關閉Grid控制項與資料來源的連結
        ds2.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
        DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '允許改變高度
        DataGridView3.ColumnHeadersHeight = 25
        DataGridView3.AllowUserToAddRows = False
        '百分比是各科目占整個機構(零件加零組件)成本的比例
        Dim 總成本 As String = "(ISNULL((SELECT SUM(CONVERT(float, 機構件零件BOM表.數量) * CONVERT(float, 零件成本紀錄表.進貨單價)) " &
                          "FROM 機構件零件BOM表 INNER JOIN 零件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼" &
                          " WHERE (機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "')), 0) + " &
                          "ISNULL((SELECT SUM(CONVERT(float, 機構件零件BOM表.數量) * CONVERT(float, 零組件成本紀錄表.進貨單價)) " &
                          "FROM 機構件零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼" &
                          " WHERE (機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "')), 0))"
        ' 總成本 is a SQL expression, not a value. Both total sums are pasted into each summary
        ' query, and ISNULL turns a side with no lines into 0, so the divisor is the whole
        ' part-plus-sub-assembly cost.
        SQL_Module.ConnOpen()
        ' 百分比 is ROUND(sum for the 科目 / 總成本, 4) × 100, which keeps two decimals of percent. For
        ' example, a 科目 summing 30 out of a total of 120 gives ROUND(0.25, 4) × 100 = 25.
        SQL_Module.SQL1 = "SELECT 零件成本紀錄表_1.科目," &
                          " ROUND(SUM(CONVERT(float, 機構件零件BOM表_1.數量) * CONVERT(float, 零件成本紀錄表_1.進貨單價)), 2) AS 成本," &
                          " ROUND(SUM(CONVERT(float, 機構件零件BOM表_1.數量) * CONVERT(float, 零件成本紀錄表_1.進貨單價)) / " &
                          總成本 & ", 4) * 100 AS 百分比 " &
                          "FROM 機構件零件BOM表 AS 機構件零件BOM表_1 INNER JOIN 零件成本紀錄表 AS 零件成本紀錄表_1" &
                          " ON 機構件零件BOM表_1.零件流水碼 = 零件成本紀錄表_1.流水碼" &
                          " WHERE (機構件零件BOM表_1.機構碼 = '" & ComboBox1.Text & "') GROUP BY " &
                          "  零件成本紀錄表_1.科目 ORDER BY " &
                          "  零件成本紀錄表_1.科目"
        SQL_Module.CmdSet_For_DGV()
        da.Fill(ds2)
        DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()
        SQL_Module.ConnOpen()
        SQL_Module.SQL1 = "SELECT 零組件成本紀錄表_1.科目," &
                          " ROUND(SUM(CONVERT(float, 機構件零件BOM表_1.數量) * CONVERT(float, 零組件成本紀錄表_1.進貨單價)), 2) AS 成本," &
                          " ROUND(SUM(CONVERT(float, 機構件零件BOM表_1.數量) * CONVERT(float, 零組件成本紀錄表_1.進貨單價)) / " &
                          總成本 & ", 4) * 100 AS 百分比 " &
                          "FROM 機構件零件BOM表 AS 機構件零件BOM表_1 INNER JOIN 零組件成本紀錄表 AS 零組件成本紀錄表_1" &
                          " ON 機構件零件BOM表_1.零件流水碼 = 零組件成本紀錄表_1.流水碼" &
                          " WHERE (機構件零件BOM表_1.機構碼 = '" & ComboBox1.Text & "') GROUP BY " &
                          "  零組件成本紀錄表_1.科目 ORDER BY " &
                          "  零組件成本紀錄表_1.科目"
        SQL_Module.CmdSet_For_DGV()
        ' Sub-assembly 科目 groups are appended after the part groups, so the same 科目 can appear
        ' twice, once for each source table.
        da.Fill(ds2)
        DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()

        SQL_Module.ConnOpen()
        ' Totals are read through the data reader one table at a time; each query returns a single
        ' row holding the rounded SUM.
        SQL_Module.SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機構件零件BOM表.數量) * CONVERT(float, 零件成本紀錄表.進貨單價)), 2) AS 成本 " &
                          "FROM 機構件零件BOM表 INNER JOIN 零件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 " &
                          "WHERE (機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "')"
        Call SQL_Module.CmdSet_For_dr()
        If dr.Read Then
            加總1 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()
        SQL_Module.ConnOpen()
        SQL_Module.SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機構件零件BOM表.數量) * CONVERT(float, 零組件成本紀錄表.進貨單價)), 2) AS 成本 " &
"FROM 機構件零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 " &
"WHERE (機構件零件BOM表.機構碼 = '" & ComboBox1.Text & "')"
        Call SQL_Module.CmdSet_For_dr()
        If dr.Read Then
            加總2 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()
        ' SUM over no rows returns NULL, and DBNull's ToString is "". Both sums are therefore
        ' reset to "0" before parsing, so a mechanism with no lines shows a total of 0.
        If 加總1 = "" Then
            加總1 = "0"
        End If
        If 加總2 = "" Then
            加總2 = "0"
        End If
        ' The combined total is rounded to two decimals and stored as text. For example, 1234.5 +
        ' 100 shows as 1334.5. 機構成本參數 later saves this text as the mechanism's 進貨單價.
        TextBox6.Text = Math.Round(Double.Parse(加總1) + Double.Parse(加總2), 2)
        If TextBox6.Text <> "" Or TextBox6.Text <> "0" Or TextBox6.Text <> "0.0" Or TextBox6.Text <> "0.00" Then
            ' TextBox9 receives a thousands-separated copy built by hand from the length of the
            ' integer text. For example, "1334" (length 4) becomes "1" & "," & "334" & ".00" =
            ' "1,334.00", and "1234567" becomes "1,234,567.00". Longer values fall back to the
            ' "#,##0.00" format.
            If InStr(TextBox6.Text, ".") = 0 Then
                If Len(TextBox6.Text) <= 3 Then
                    TextBox9.Text = TextBox6.Text & ".00"
                ElseIf Len(TextBox6.Text) <= 4 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Mid(TextBox6.Text, 2, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 5 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 2) & "," & Mid(TextBox6.Text, 3, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 6 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 3) & "," & Mid(TextBox6.Text, 4, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 7 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Mid(TextBox6.Text, 2, 3) & "," & Mid(TextBox6.Text, 5, 10) & ".00"
                Else
                    TextBox9.Text = Double.Parse(TextBox6.Text).ToString("#,##0.00")
                End If
            Else
                ' With a decimal point, the branch is chosen by the point's position. A point at
                ' position 4 or earlier means at most three integer digits, so the text is copied
                ' as is. "1334.5" has its point at position 5 and becomes "1,334.5". Past position
                ' 8, "#,##0.##" is used, which drops trailing zeros.
                If InStr(TextBox6.Text, ".") <= 4 Then
                    TextBox9.Text = TextBox6.Text
                ElseIf InStr(TextBox6.Text, ".") = 5 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Mid(TextBox6.Text, 2, 10)
                ElseIf InStr(TextBox6.Text, ".") = 6 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 2) & "," & Mid(TextBox6.Text, 3, 10)
                ElseIf InStr(TextBox6.Text, ".") = 7 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 3) & "," & Mid(TextBox6.Text, 4, 10)
                ElseIf InStr(TextBox6.Text, ".") = 8 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Mid(TextBox6.Text, 2, 3) & "," & Mid(TextBox6.Text, 5, 10)
                Else
                    TextBox9.Text = Double.Parse(TextBox6.Text).ToString("#,##0.##")
                End If
            End If
        End If
        ' Set_grid2 indexes columns 0 to 8, matching the nine columns of the BOM queries above.
        Call Set_grid2()
        If TextBox6.Text = "" Then
            TextBox9.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Fills ComboBox4 with 類型 values from 機構成本科目類型表. It filters by an exact match on ComboBox3's
    ''' 科目 unless that combo is empty or shows the placeholder. An empty ComboBox3 is switched to
    ''' the placeholder text first.
    ''' </summary>
    Private Sub ComboBox4下拉表單資料載入()
        conn.Close()        'SQL中斷
        If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ComboBox3.Text = "-請選擇-"
            ConnOpen()
            SQL_Module.SQL1 = "SELECT  類型 FROM 機構成本科目類型表 ORDER BY 類型"
        Else
            ConnOpen()
            SQL_Module.SQL1 = "SELECT  類型 FROM 機構成本科目類型表 WHERE (科目 ='" & ComboBox3.Text & "') ORDER BY 類型"
        End If
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader()
        ComboBox4.Items.Clear()
        Do While (dr.Read())
            ComboBox4.Items.Add(dr.Item("類型"))
        Loop
        conn.Close()      'SQL中斷
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with mechanism 流水碼 values, newest code first because of DESC.
    ''' Contains-filters on 科目 and 類型 apply only when both combos hold a real value. Otherwise every
    ''' code is listed and ComboBox4 is reset to the placeholder.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        conn.Close()        'SQL中斷
        If ComboBox4.Text = "" Or ComboBox4.Text = "-請選擇-" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ComboBox4.Text = "-請選擇-"
            ConnOpen()
            SQL_Module.SQL1 = "SELECT  流水碼 FROM 機構件成本紀錄表 ORDER BY 流水碼 DESC"
        Else
            ConnOpen()
            SQL_Module.SQL1 = "SELECT  流水碼 FROM 機構件成本紀錄表 WHERE 科目 like N'%" & Replace(ComboBox3.Text, "'", "''") & "%' AND 類型 like N'%" & Replace(ComboBox4.Text, "'", "''") & "%' ORDER BY 流水碼 DESC"
        End If
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader()
        ComboBox1.Items.Clear()
        Do While (dr.Read())
            ComboBox1.Items.Add(dr.Item("流水碼"))
        Loop
        conn.Close()       'SQL中斷
    End Sub
    '------------副程式格式設定----------------------------------------------------------------
    Private Sub 格式設定()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox4.Text = ""
        ComboBox1.Enabled = True
        Button3.Enabled = True
        Button7.Enabled = False
        Button2.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button8.Enabled = True
        Button9.Enabled = False
        Button10.Enabled = True
        Button11.Enabled = False
        Button12.Enabled = False
        Button13.Enabled = False
    End Sub
    ''' <summary>
    ''' Hides 流水碼, 進貨單價 and 幣別 from the eight-column list. The hidden column 0 is still read by
    ''' DataGridView2_CellClick.
    ''' </summary>
    Private Sub Set_grid1() '零件清單
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(1).Width = 55
        DataGridView2.Columns(2).Width = 80
        DataGridView2.Columns(3).Width = 110
        DataGridView2.Columns(4).Width = 230
        DataGridView2.Columns(5).Width = 120
        DataGridView2.Columns(6).Visible = False
        DataGridView2.Columns(7).Visible = False
    End Sub
    ''' <summary>
    ''' Hides 機構碼 (column 0) and 品牌 (column 8). Button6_Click still reads 品牌 from this grid by
    ''' column name.
    ''' </summary>
    Private Sub Set_grid2()
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 80
        DataGridView1.Columns(2).Width = 80
        DataGridView1.Columns(3).Width = 250
        DataGridView1.Columns(4).Width = 70
        DataGridView1.Columns(5).Width = 120
        DataGridView1.Columns(6).Width = 60
        DataGridView1.Columns(7).Width = 50
        DataGridView1.Columns(8).Visible = False
    End Sub
    Private Sub Set_grid4()
        DataGridView4.Columns(0).Width = 60
        DataGridView4.Columns(1).Width = 60
        DataGridView4.Columns(2).Width = 70
        DataGridView4.Columns(3).Width = 115
    End Sub
    Private Sub Set_grid5()
        DataGridView5.Columns(0).Width = 80
        DataGridView5.Columns(1).Width = 60
        DataGridView5.Columns(2).Width = 170
    End Sub
    Private Sub Set_grid6()
        DataGridView6.Columns(0).Width = 65
        DataGridView6.Columns(1).Width = 70
        DataGridView6.Columns(2).Width = 70
        DataGridView6.Columns(3).Width = 100
    End Sub
    ''' <summary>
    ''' Uses the same layout as Set_grid2, because the DataGridView7 query returns the same nine
    ''' columns from 零組件零件BOM表.
    ''' </summary>
    Private Sub Set_grid7()
        DataGridView7.Columns(0).Visible = False
        DataGridView7.Columns(1).Width = 80
        DataGridView7.Columns(2).Width = 80
        DataGridView7.Columns(3).Width = 250
        DataGridView7.Columns(4).Width = 70
        DataGridView7.Columns(5).Width = 120
        DataGridView7.Columns(6).Width = 60
        DataGridView7.Columns(7).Width = 50
        DataGridView7.Columns(8).Visible = False
    End Sub
    '----控制項動作---------------------------------------------------------
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' RowIndex is -1 when the column header is clicked, and there is no data row to read then.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Copies the hidden 流水碼 and the 品名 of the chosen part into TextBox1 and TextBox4 for
        ' Button2, Button4 and Button5. Changing TextBox1 also triggers TextBox1_TextChanged,
        ' which reloads DataGridView7.
        TextBox1.Text = DataGridView2.Item(0, e.RowIndex).Value.ToString
        TextBox4.Text = DataGridView2.Item(4, e.RowIndex).Value.ToString
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' In the BOM grid, column 1 is 零件流水碼 and column 3 is 品名. This lets an existing line be
        ' picked for a quantity change or a delete.
        TextBox1.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
        TextBox4.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString
    End Sub
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ComboBox4.Text = DataGridView4.Item(3, e.RowIndex).Value.ToString
    End Sub
    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView5.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ComboBox1.Text = DataGridView5.Item(0, e.RowIndex).Value.ToString
    End Sub
    Private Sub DataGridView6_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView6.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Copies the chosen mechanism's 科目 and 類型 into the filter combos.
        ComboBox3.Text = DataGridView6.Item(1, e.RowIndex).Value.ToString
        ComboBox4.Text = DataGridView6.Item(2, e.RowIndex).Value.ToString
    End Sub
    Private Sub 機構件零件BOM表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters. The part list and both combo lists are loaded, then the button states,
        ' then the three lookup grids. Setting SelectedIndex to 0 picks the newest 流水碼 and fires
        ' ComboBox1_SelectedIndexChanged, which loads its BOM. This step requires ComboBox1 to
        ' hold at least one item.
        MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.ComboBox3.Items.AddRange(科目清單)                      '抓取全域變數的科目清單並填入表單
        If CheckBox1.Checked = True Then                       '判斷零組件有沒有被勾選,確認是零件還是零組件
            讀取零件清單()
        ElseIf CheckBox2.Checked = True Then
            讀取零組件清單()
        End If
        Call ComboBox4下拉表單資料載入()
        Call ComboBox1下拉表單資料載入()
        Call 格式設定()
        Call 機構科目清單()
        Call 機構名稱清單()
        Call 零組件清單()
        ComboBox1.SelectedIndex = 0
    End Sub
    Private Sub 登入閒置控制_MouseMove(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseMove
        ' Any mouse movement clears timeNow and restarts the MDI parent's Timer1. Switching
        ' Enabled off and on again starts its interval over.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    Private Sub 登入閒置控制_KeyPress(ByVal sender As Object, ByVal e As EventArgs) Handles Me.KeyPress
        ' Applies the same idle reset for key presses on the form.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    '---------------------------------------------------------------------------------
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty answer or Cancel returns "", which gives the unfiltered list. Only the list
        ' picked by the checked CheckBox is reloaded.
        PA = InputBox("請輸入要查詢零件的資料")
        If CheckBox1.Checked = True Then                       '判斷零組件有沒有被勾選,確認是零件還是零組件
            讀取零件清單()
        ElseIf CheckBox2.Checked = True Then
            讀取零組件清單()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim KA As String
        ' Adds a BOM line for the part in TextBox1 to the mechanism in ComboBox1, but only if that
        ' pair is not already present.
        If TextBox1.Text = "" Then                '判斷有無選擇項目KEY的資料
            MsgBox("請選擇零件")
        Else
            ConnOpen()
            ' TextBox3 serves as the "already present" flag. It is filled only when the 機構碼/零件流水碼
            ' pair exists, and it is cleared at the end of the handler.
            SQL_Module.SQL1 = "SELECT 零件流水碼 FROM 機構件零件BOM表 " &
                              "WHERE 機構碼 = '" & ComboBox1.Text & "' AND 零件流水碼 = '" & TextBox1.Text & "'"
            Call SQL_Module.CmdSet_For_dr()
            If dr.Read Then
                TextBox3.Text = dr.Item("零件流水碼").ToString
            End If
            conn.Close()
            dr.Close()
            If TextBox3.Text = "" Then
                KA = InputBox("請輸入數量")
                ConnOpen()
                SQL_Module.SQL1 = "INSERT INTO 機構件零件BOM表 (機構碼, 零件流水碼, 數量)" &
                                  " VALUES (@機構碼, @零件流水碼, @數量)"
                cmd.Connection = conn
                cmd.CommandText = SQL1
                ' cmd is shared by the handlers in this form, so its parameters are cleared before
                ' and after use. This stops leftover names such as @數量 from clashing with the next
                ' command.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@機構碼", ComboBox1.Text)
                cmd.Parameters.AddWithValue("@零件流水碼", TextBox1.Text)
                ' The quantity is sent as the text typed in the prompt. Cancel gives "".
                cmd.Parameters.AddWithValue("@數量", KA)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                conn.Close()
            Else
                MsgBox("零件已有選擇,如需增加請修改數量")
            End If
        End If
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        ' The grid and totals are refreshed on every path, including after a message, so they
        ' match the table.
        Call 讀取機構件零件BOM表()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim KA As String
        ' Changes the quantity of an existing line. The WHERE clause uses both keys, so other
        ' mechanisms that use the same part are not touched. SET 機構碼 writes back the same value.
        If TextBox1.Text = "" Then                '判斷有無選擇項目KEY的資料
            MsgBox("請選擇零件")
        Else
            ConnOpen()
            SQL_Module.SQL1 = "SELECT 零件流水碼 FROM 機構件零件BOM表 " &
                              "WHERE 機構碼 = '" & ComboBox1.Text & "' AND 零件流水碼 = '" & TextBox1.Text & "'"
            Call SQL_Module.CmdSet_For_dr()
            If dr.Read Then
                TextBox3.Text = dr.Item("零件流水碼").ToString
            End If
            conn.Close()
            dr.Close()
            If TextBox3.Text <> "" Then
                KA = InputBox("請輸入修改數量")
                ' An empty prompt result, from either an empty entry or Cancel, skips the UPDATE.
                If KA = "" Then
                    MsgBox("沒有輸入修改數量")
                Else
                    ConnOpen()
                    SQL_Module.SQL1 = "UPDATE 機構件零件BOM表" &
                                      " SET 機構碼 = @機構碼, 數量 = @數量 WHERE (零件流水碼 = @零件流水碼) and (機構碼 = @機構碼)"
                    cmd.Connection = conn
                    cmd.CommandText = SQL1
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@機構碼", ComboBox1.Text)
                    cmd.Parameters.AddWithValue("@零件流水碼", TextBox1.Text)
                    cmd.Parameters.AddWithValue("@數量", KA)
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    conn.Close()
                End If
            Else
                MsgBox("請正確選擇")
            End If
        End If
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Call 讀取機構件零件BOM表()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Deletes only the line matching both 零件流水碼 and 機構碼. There is no confirmation step, unlike
        ' Button11.
        If TextBox1.Text = "" Then                '判斷有無選擇項目KEY的資料
            MsgBox("請選擇零件")
        Else
            SQL_Module.SQL1 = "DELETE FROM 機構件零件BOM表 WHERE (零件流水碼 = '" & TextBox1.Text & "') and (機構碼 = '" & ComboBox1.Text & "')"
            cmd.CommandText = SQL1
            cmd.Connection = conn
            SQL_Module.ConnOpen()
            cmd.ExecuteNonQuery()
            MsgBox("刪除完成")
            conn.Close()
        End If

        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Call 讀取機構件零件BOM表()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' A new 科目 narrows the 類型 choices and rebuilds the 科目 lookup grid. Together with the
        ' ComboBox4 handler this forms a cascade: 科目 → 類型 → 流水碼.
        Call ComboBox4下拉表單資料載入()
        Call 機構科目清單()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' A new 類型 narrows the 流水碼 list and rebuilds the mechanism-name grid.
        Call ComboBox1下拉表單資料載入()
        Call 機構名稱清單()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Starts by closing the connection and reader, then reads the chosen 流水碼's record in three
        ' separate queries. The record fills the name, note and currency fields and sets ComboBox3
        ' and ComboBox4, and the BOM is then reloaded.
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL_Module.SQL1 = "SELECT  品名, 型號及備註, 幣別 FROM 機構件成本紀錄表 WHERE 流水碼 = '" & ComboBox1.Text & "'"
        Call SQL_Module.CmdSet_For_dr()
        If dr.Read Then
            TextBox2.Text = dr.Item("品名").ToString
            TextBox5.Text = dr.Item("型號及備註").ToString
            ComboBox2.Text = dr.Item("幣別").ToString
        End If
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL_Module.SQL1 = "SELECT  科目 FROM 機構件成本紀錄表 WHERE 流水碼 = '" & ComboBox1.Text & "'"
        Call SQL_Module.CmdSet_For_dr()
        If dr.Read Then
            ' Setting these combo texts after the lists have loaded shows the record's 科目 and 類型
            ' without filtering the lists here.
            ComboBox3.Text = dr.Item("科目").ToString
        End If
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL_Module.SQL1 = "SELECT 類型 FROM 機構件成本紀錄表 WHERE 流水碼 = '" & ComboBox1.Text & "'"
        Call SQL_Module.CmdSet_For_dr()
        If dr.Read Then
            ComboBox4.Text = dr.Item("類型").ToString
        End If
        conn.Close()
        dr.Close()
        Call 讀取機構件零件BOM表()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim ZZ As Integer
        ' Looks for the lowest unused mechanism code and reserves it in ComboBox1 so a new record
        ' can be entered. This works only when 科目 and 類型 are not the placeholder.
        If ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Then
            MsgBox("科目或類型欄位不可空白")
            '設定新建流水號
        Else
            ' Codes are "MP" followed by five digits padded with zeros: 7 → "MP00007", 42 →
            ' "MP00042", 12345 → "MP12345". Each candidate costs one query, so the search grows
            ' with the number of codes taken from MP00000 upward.
            For ZZ = 0 To 99999
                If ZZ < 10 Then
                    ' Each assignment to TextBox1 also triggers TextBox1_TextChanged, which
                    ' reloads DataGridView7 for the candidate code.
                    TextBox1.Text = "MP0000" & ZZ
                ElseIf ZZ > 9 And ZZ < 100 Then
                    TextBox1.Text = "MP000" & ZZ
                ElseIf ZZ > 99 And ZZ < 1000 Then
                    TextBox1.Text = "MP00" & ZZ
                ElseIf ZZ > 999 And ZZ < 10000 Then
                    TextBox1.Text = "MP0" & ZZ
                ElseIf ZZ > 9999 Then
                    TextBox1.Text = "MP" & ZZ
                End If

                ConnOpen()
                SQL_Module.SQL1 = "SELECT 流水碼 FROM 機構件成本紀錄表 WHERE (流水碼 ='" & TextBox1.Text & "')"
                Call SQL_Module.CmdSet_For_dr()
                If dr.Read() Then
                    ComboBox1.Text = dr("流水碼").ToString
                Else
                    ComboBox1.Text = ""
                End If
                '關閉連線
                conn.Close()
                ' An empty ComboBox1 after the lookup means no record holds the candidate code.
                ' The code is then placed in ComboBox1 and locked, and Button7 (save) and Button12
                ' (cancel) are enabled.
                If ComboBox1.Text = "" Then
                    ComboBox1.Text = TextBox1.Text
                    TextBox1.Text = "可用"
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox5.Text = ""
                    ComboBox2.Text = ""
                    ComboBox1.Enabled = False
                    Button3.Enabled = False
                    Button7.Enabled = True
                    Button12.Enabled = True
                    ' Setting ZZ to its upper bound makes Next leave the loop after this pass, so
                    ' only the first free code is taken.
                    ZZ = 99999
                End If
            Next
            ' Enables the BOM line buttons so lines can be attached to the reserved code right
            ' away.
            Button2.Enabled = True    '選擇完流水碼後方能選擇下層在選擇其他的零件
            Button4.Enabled = True
            Button5.Enabled = True
            Call 讀取機構件零件BOM表()
        End If

    End Sub

    '新增與修改機構件成本共用的欄位參數
    Private Sub 機構成本參數()
        ' Binds the fields shared by Button7's INSERT and Button9's UPDATE. @進貨單價 comes from
        ' TextBox6, which 讀取機構件零件BOM表 fills with the summed BOM cost. The stored price is
        ' therefore the BOM total at save time.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@流水碼", ComboBox1.Text)
        cmd.Parameters.AddWithValue("@科目", ComboBox3.Text)
        cmd.Parameters.AddWithValue("@類型", ComboBox4.Text)
        cmd.Parameters.AddWithValue("@型號及備註", TextBox5.Text)
        cmd.Parameters.AddWithValue("@品名", TextBox2.Text)
        cmd.Parameters.AddWithValue("@進貨單價", TextBox6.Text)
        cmd.Parameters.AddWithValue("@幣別", ComboBox2.Text)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' ComboBox1 is disabled only after Button3 has reserved a code, so the check rejects a
        ' save made without that step. It also rejects a missing 科目, 類型, 品名, price or currency.
        If ComboBox1.Enabled = True Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Or TextBox2.Text = "" Or TextBox6.Text = "" Or ComboBox2.Text = "" Then
            MsgBox("資料不足請檢查後重新確認")
        Else
            ConnOpen()
            ' Brand and supplier are written as a fixed literal, and 供應商成本 as an empty string.
            SQL_Module.SQL1 = "INSERT INTO 機構件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 型號及備註, 品名, 供應商成本, 進貨單價, 幣別)" &
                                " VALUES (@流水碼,'ixmeza','ixmeza',@科目,@類型,@型號及備註,@品名,'',@進貨單價,@幣別)"
            cmd.Connection = conn
            cmd.CommandText = SQL1
            Call 機構成本參數()
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox("新增完成")
            conn.Close()
            ' After a save, every list and grid that can show the new record is rebuilt. ComboBox1
            ' is then unlocked for browsing.
            Call 格式設定()
            Call ComboBox1下拉表單資料載入()
            Call 讀取機構件零件BOM表()
            Call 機構科目清單()
            Call 機構名稱清單()
            Call 零組件清單()
            ComboBox1.Enabled = True
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Cancels a reserved code. It clears ComboBox1, restores browse mode and reloads the list.
        ' Selecting index 0 then fires ComboBox1_SelectedIndexChanged for the newest code.
        ComboBox1.Text = ""
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構件零件BOM表()
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Enters edit mode. Locking ComboBox1 is what lets Button9's check pass. The BOM line
        ' buttons and Button13 (leave edit mode) are enabled.
        Button2.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button8.Enabled = False
        Button9.Enabled = True
        ComboBox1.Enabled = False
        Button13.Enabled = True
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Uses the same checks as Button7. An enabled ComboBox1 means edit mode was never entered
        ' through Button8.
        If ComboBox1.Enabled = True Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Or TextBox2.Text = "" Or TextBox6.Text = "" Or ComboBox2.Text = "" Then
            MsgBox("資料不足請檢查後重新確認")
        Else
            ConnOpen()
            ' Overwrites the record's fields for @流水碼 from ComboBox1. Brand, supplier and 供應商成本
            ' are reset to the same fixed values Button7 writes.
            SQL_Module.SQL1 = "UPDATE    機構件成本紀錄表 SET 品牌 = 'ixmeza', 供應商 = 'ixmeza', 科目 = @科目, " &
                             "類型 = @類型, 型號及備註 = @型號及備註, 品名 = @品名, 供應商成本 = '', 進貨單價 = @進貨單價, 幣別 = @幣別 " &
                             "WHERE (流水碼 = @流水碼)"
            cmd.CommandText = SQL1
            Call 機構成本參數()
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox("修改完成")
            conn.Close()
            Call 格式設定()
            Call ComboBox1下拉表單資料載入()
            Call 讀取機構件零件BOM表()
        End If
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Leaves edit mode without saving and reloads the list and the BOM.
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構件零件BOM表()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' First step of a two-step delete. It only arms Button11.
        Button10.Enabled = False
        Button11.Enabled = True
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Both statements are prepared, and cmd is left holding the BOM delete (SQL1).
        SQL_Module.SQL = "DELETE FROM 機構件成本紀錄表 WHERE (流水碼 = '" & ComboBox1.Text & "')"
        SQL_Module.SQL1 = "DELETE FROM 機構件零件BOM表 WHERE (機構碼 = '" & ComboBox1.Text & "')"
        cmd.CommandText = SQL
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.Connection = conn
        ConnOpen()
        SQL_Module.ConnOpen()
        Dim jin As MsgBoxResult
        jin = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        ' After OK, the BOM lines are deleted first and then the mechanism record. Cancel runs
        ' neither statement, but the form is still reset and reloaded.
        If jin = vbOK Then
            cmd.ExecuteNonQuery()
            cmd.CommandText = SQL
            cmd.ExecuteNonQuery()
            MsgBox("刪除完成")
        End If
        conn.Close()
        conn.Close()
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構件零件BOM表()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Exports the current BOM to a new worksheet in a visible Excel instance. Rows 2 to 6 hold
        ' the heading and the mechanism fields, row 7 the column titles, and data starts at row 8.
        Dim xlApp As Excel.Application = CreateObject("Excel.Application") '定義ex這個變數為Excel應用程式
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add '定義xlBook這個變數為Excel應用程式的活頁簿
        xlApp.DisplayAlerts = True        '顯示另存檔案對話盒
        xlBook.Activate()                   '啟用活頁簿
        Dim xlSheet As Excel.Worksheet = NewMethod(xlBook) '定義xlSheet這個變數為活頁簿裡的工作表
        xlSheet.Activate()                  '啟用工作表
        xlApp.Visible = True                   '打開Excel應用程式
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        xlSheet.Cells(2, 2) = "工巧明智能設備有限公司    機構件-零件BOM表"
        xlSheet.Cells(3, 2) = "客戶名稱:"
        xlSheet.Cells(4, 2) = "機購編號:"
        xlSheet.Cells(5, 2) = "機構名稱:"
        xlSheet.Cells(6, 2) = "型號及備註:"
        xlSheet.Cells(3, 9) = "機構科目:"
        xlSheet.Cells(4, 9) = "機構類型:"
        xlSheet.Cells(5, 9) = "技術開發課確認者:"
        xlSheet.Cells(6, 9) = "修改日期:"
        ' The edit-date cell gets today's date in the short date format.
        xlSheet.Cells(6, 10) = String.Format("{0:d}", Now)
        xlSheet.Cells(7, 2) = "項次"
        xlSheet.Cells(7, 4) = "零件流水碼"
        xlSheet.Cells(7, 5) = "品牌"
        xlSheet.Cells(7, 6) = "科目"
        xlSheet.Cells(7, 7) = "品名"
        xlSheet.Cells(7, 8) = "型號及備註"
        xlSheet.Cells(7, 10) = "數量"
        xlSheet.Cells(7, 12) = "說明"
        xlSheet.Cells(4, 4) = ComboBox1.Text
        xlSheet.Cells(5, 4) = TextBox2.Text
        xlSheet.Cells(6, 4) = TextBox5.Text
        xlSheet.Cells(3, 10) = ComboBox3.Text
        xlSheet.Cells(4, 10) = ComboBox4.Text
        Dim TT As Integer
        Dim O As Integer
        Dim A As Integer = -1
        Dim TA As Integer = 0
        Dim P1 As Integer
        Dim P2 As Integer
        ' With A at -1 the loop starts at row 0 and walks every row of DataGridView1. TT is the
        ' offset of the output row from row 8.
        For P1 = A + 1 To DataGridView1.Rows.Count - 1
            xlSheet.Cells(TT + 8, 2) = TA + 1
            xlSheet.Cells(TT + 8, 4) = DataGridView1.Rows(P1).Cells("零件流水碼").Value
            xlSheet.Cells(TT + 8, 5) = DataGridView1.Rows(P1).Cells("品牌").Value
            xlSheet.Cells(TT + 8, 6) = DataGridView1.Rows(P1).Cells("科目").Value
            xlSheet.Cells(TT + 8, 7) = DataGridView1.Rows(P1).Cells("品名").Value
            xlSheet.Cells(TT + 8, 8) = DataGridView1.Rows(P1).Cells("型號及備註").Value
            xlSheet.Cells(TT + 8, 10) = DataGridView1.Rows(P1).Cells("數量").Value
            xlApp.Selection.Font.Bold = True
            TT = TT + 1
            TA = TA + 1
            ' Setting TextBox1 triggers TextBox1_TextChanged. That reloads DataGridView7 with this
            ' line's own sub-BOM before the nested loop reads it.
            TextBox1.Text = DataGridView1.Rows(P1).Cells("零件流水碼").Value
            ' A 零件流水碼 starting with "MS" gets its sub-lines written under it. They are numbered
            ' "TA_n" in column C, with quantity in column K, and one blank row follows. Example:
            ' if the first line is "MS" with two sub-lines, it goes on row 8, its sub-lines on
            ' rows 9 and 10, row 11 stays blank, and the next line goes on row 12.
            If Microsoft.VisualBasic.Left(TextBox1.Text, 2) = "MS" Then
                O = -1
                Dim UU As Integer = 0
                For P2 = O + 1 To DataGridView7.Rows.Count - 1
                    xlSheet.Cells(TT + 8, 3) = TA & "_" & UU + 1
                    xlSheet.Cells(TT + 8, 4) = DataGridView7.Rows(P2).Cells("零件流水碼").Value
                    xlSheet.Cells(TT + 8, 5) = DataGridView7.Rows(P2).Cells("品牌").Value
                    xlSheet.Cells(TT + 8, 6) = DataGridView7.Rows(P2).Cells("科目").Value
                    xlSheet.Cells(TT + 8, 7) = DataGridView7.Rows(P2).Cells("品名").Value
                    xlSheet.Cells(TT + 8, 8) = DataGridView7.Rows(P2).Cells("型號及備註").Value
                    xlSheet.Cells(TT + 8, 11) = DataGridView7.Rows(P2).Cells("數量").Value
                    xlApp.Selection.Font.Bold = True
                    TT = TT + 1
                    UU = UU + 1
                Next
                TT = TT + 1
            End If
            ' After the loop, KE equals the number of output rows used. For example, three plain
            ' lines give KE = 3.
            KE = TT
        Next
        ' AA applies all layout, using KE for the bottom edge of the data area.
        Call AA(xlApp, xlSheet)
        ' Clears any print area, so the whole used range prints.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
    End Sub

    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        ' Worksheets.Add inserts a new sheet before the active one and returns it.
        Return xlBook.Worksheets.Add
    End Function

    Private Sub AA(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        ' Sets column widths. J and K are narrow quantity columns, one for BOM lines and one for
        ' sub-lines; G and L are wide text columns.
        xlSheet.Columns("A:A").ColumnWidth = 1
        xlSheet.Columns("B:B").Select
        myExcel.Selection.ColumnWidth = 3
        xlSheet.Columns("C:C").Select
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("D:F").Select
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("G:G").Select
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Columns("H:I").Select
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("L:L").Select
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Columns("J:K").Select
        myExcel.Selection.ColumnWidth = 4


        '--------------------------------------------------列高
        xlSheet.Rows("1:1").Select
        myExcel.Selection.RowHeight = 5
        xlSheet.Rows("2:2").Select
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("3:6").Select
        myExcel.Selection.RowHeight = 15
        xlSheet.Rows("7:7").Select
        myExcel.Selection.RowHeight = 25
        '-----------------設定合併儲存格-----------------------------------------
        xlSheet.Range("B2:L2,B3:C3,B4:C4,B5:C5,B6:C6,B7:C7,D3:H3,D4:H4,D5:H5,D6:H6,J3:L3,J4:L4,J5:L5,J6:L6,H7:I7").Select 'HEADER
        xlSheet.Range("H7").Activate
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge
        xlSheet.Cells.Select
        ' Sets a base font of size 10 for the whole sheet; the title row is then raised to 14.
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Excel.XlThemeFont.xlThemeFontNone
        End With
        xlSheet.Range("B2:L2").Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 14
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Excel.XlThemeFont.xlThemeFontNone
        End With
        ' Centres columns B and C (item numbers) and J and K (quantities). J7:K7 is merged below
        ' so the 數量 title covers both quantity columns.
        xlSheet.Range("B:C,J:K").Select
        xlSheet.Range("J1").Activate
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Range("J7:K7").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge
        xlSheet.Range("B7:L7").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlBoth
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        ' These blocks are applied in turn to B7:L7, and the last one sets the final alignment:
        ' centred horizontally and top-aligned.
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        '-----凍結窗格-------------------------------------
        myExcel.Selection.AutoFilter
        ' AutoFilter was applied to the selection B7:L7, so row 7 becomes the filter header.
        ' Selecting row 8 before FreezePanes freezes rows 1 to 7.
        xlSheet.Rows("8:8").Select
        myExcel.ActiveWindow.FreezePanes = True
        '-------------------------------------------------
        xlSheet.Range("B3:L6").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        '------------設定分隔線-------------------------------
        Dim NA As String
        ' Covers the heading and data area. For example, KE = 3 gives "B2:L11", one row past the
        ' last data row 10.
        NA = "B2:L" & KE + 8
        xlSheet.Range(NA).Select
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown)
            .LineStyle = Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp)
            .LineStyle = Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        ' Redraws the heading block with a medium outer border, on top of the thin grid applied
        ' just before.
        xlSheet.Range("B2:L6").Select
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.Constants.xlNone
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With

        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        myExcel.ActiveWindow.DisplayGridlines = False
        ' Left-aligns the code, brand, 科目, 品名 and note columns of the data rows.
        NA = "D8:I" & KE + 8
        xlSheet.Range(NA).Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        NA = "H8:I" & KE + 8
        xlSheet.Range(NA).Select
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.Constants.xlNone
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical).LineStyle = Excel.Constants.xlNone

        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With

        '--------------------開欄位顏色-------------------------------------------
        xlSheet.Range("B7:L7").Select
        ' Shades the title row with a tinted theme colour.
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent4
            .TintAndShade = 0.399975585192419
            .PatternTintAndShade = 0
        End With

        '-------------------------------------------------文字處理-----------------------------------
        xlSheet.Cells.Select
        ' Resets wrapping and indent for the whole sheet, then selects B1 so the sheet opens at
        ' the top.
        With myExcel.Selection
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Range("B1").Select
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Brings the mechanism cost entry form to the front if it is already open, or opens it
        ' inside the MDI parent.
        If My.Application.OpenForms.Item("機構件零件成本建檔") IsNot Nothing Then
            機構件零件成本建檔.BringToFront()
        Else
            機構件零件成本建檔.MdiParent = TORRIDOR_ERP_SYS
            機構件零件成本建檔.Show()
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        條件 = InputBox("請輸入要查詢的零組件編號或類別、科目")
        Call 零組件清單()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.Click
        ' These two handlers keep the checkboxes mutually exclusive. They are attached to Click,
        ' and setting Checked in code does not raise Click, so they do not call each other.
        ' DataGridView2 changes source only on the next Button1 search.
        CheckBox1.Checked = True
        CheckBox2.Checked = False
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.Click
        CheckBox2.Checked = True
        CheckBox1.Checked = False
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Shows the 零組件零件BOM表 lines for the code in TextBox1. It runs on every text change,
        ' including "" and each candidate Button3 tries. A code with no lines still gets the
        ' nine-column schema, so Set_grid7 can index its columns.
        DataGridView7.DataSource = Nothing '關閉Grid控制項與資料來源的連結
        ds6.Clear()                        '清空DataTable Columns與Rows,使下一次使用Grid的Fill不致重複，注意是清空而不是將它釋放。
        DataGridView7.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView7.ColumnHeadersHeight = 25
        DataGridView7.AllowUserToAddRows = False
        SQL_Module.ConnOpen()
        '讀取機構件零件BOM表中的零組件內的資料
        SQL_Module.SQL1 = "SELECT 零組件零件BOM表.機構碼, 零組件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名," &
" 零組件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 零組件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本," &
" 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 零組件零件BOM表 INNER JOIN" &
" 零件成本紀錄表 ON 零組件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 零組件零件BOM表.機構碼 = '" & TextBox1.Text & "' ORDER BY 零件成本紀錄表.科目"
        SQL_Module.CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)
        conn.Close()
        dr.Close()
        Call Set_grid7()
    End Sub
End Class
