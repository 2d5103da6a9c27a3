' Loads the rows shown by this BOM form's grids and combo boxes from SQL Server cost and BOM
' tables. Each loader builds its query text in the shared SQL1 field, opens the shared connection
' with ConnOpen, and then fills a shared DataSet through da or reads rows through dr. The form
' fields 條件, PA and the combo box texts act as filters. Any quote in a filter is doubled before
' being put into the SQL text. Each grid-width helper indexes columns by position, so it has to
' run after its grid is bound and must match that grid's select list.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.Sql
Partial Public Class 機台零件BOM表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the machine codes used in 機台零件BOM表, joined to 機台成本紀錄表 for 科目, 類型 and 品名, and binds
    ''' them to DataGridView6. GROUP BY gives one row for each distinct code and text combination,
    ''' even when a code has many BOM lines.
    ''' </summary>
    Private Sub 零組件清單()
        Me.DataGridView6.DataSource = Nothing
        ds5.Clear() '資料庫指定表清單欄位名稱與資料內容全部清除
        Me.DataGridView6.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DataGridView6.ColumnHeadersHeight = 25 '設定欄位名稱的高度
        Me.DataGridView6.AllowUserToAddRows = False

        ConnOpen()
        ' An empty 條件 lists every machine code. Otherwise the text is matched as a substring
        ' against six columns, so "AB" matches any row where 流水碼, 品牌, 供應商, 科目, 類型 or 品名 contains
        ' "AB".
        If 條件 = "" Then
            SQL1 = "SELECT 機台零件BOM表.機構碼, 機台成本紀錄表.科目, 機台成本紀錄表.類型, 機台成本紀錄表.品名 FROM 機台零件BOM表 INNER JOIN 機台成本紀錄表 ON 機台零件BOM表.機構碼 = 機台成本紀錄表.流水碼 GROUP BY 機台零件BOM表.機構碼, 機台成本紀錄表.科目, 機台成本紀錄表.類型, 機台成本紀錄表.品名 ORDER BY 機台成本紀錄表.科目"
        Else
            SQL1 = "SELECT 機台零件BOM表.機構碼, 機台成本紀錄表.科目, 機台成本紀錄表.類型, 機台成本紀錄表.品名 FROM 機台零件BOM表 INNER JOIN 機台成本紀錄表 ON 機台零件BOM表.機構碼 = 機台成本紀錄表.流水碼 WHERE (機台成本紀錄表.流水碼 LIKE N'%" & Replace(條件, "'", "''") & "%') OR (機台成本紀錄表.品牌 LIKE N'%" & Replace(條件, "'", "''") & "%') OR (機台成本紀錄表.供應商 LIKE N'%" & Replace(條件, "'", "''") & "%') OR (機台成本紀錄表.科目 LIKE N'%" & Replace(條件, "'", "''") & "%') OR (機台成本紀錄表.類型 LIKE N'%" & Replace(條件, "'", "''") & "%') OR (機台成本紀錄表.品名 LIKE N'%" & Replace(條件, "'", "''") & "%') GROUP BY 機台零件BOM表.機構碼, 機台成本紀錄表.科目, 機台成本紀錄表.類型, 機台成本紀錄表.品名 ORDER BY 機台成本紀錄表.科目"
        End If

        CmdSet_For_DGV()
        da.Fill(ds5)
        Me.DataGridView6.DataSource = ds5.Tables(0)
        conn.Close()

        ' Set_grid6 sets widths for columns 0 to 3, which are the four columns selected above. 條件
        ' is then cleared, so a later call lists everything unless a caller sets the filter again
        ' first.
        Set_grid6()
        條件 = ""
    End Sub
    ''' <summary>
    ''' First half of the DataGridView2 load. It unbinds the grid, empties ds and opens the
    ''' connection. The caller must set SQL1 after this and before DGV2寫入後設定.
    ''' </summary>
    Private Sub DGV2寫入前設定()
        Me.DataGridView2.DataSource = Nothing
        ds.Clear() '資料庫指定表清單欄位名稱與資料內容全部清除
        Me.DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DataGridView2.ColumnHeadersHeight = 25 '設定欄位名稱的高度
        Me.DataGridView2.AllowUserToAddRows = False
        ConnOpen()
    End Sub
    ''' <summary>
    ''' Second half of the DataGridView2 load. It runs the SQL1 query into ds, binds the first
    ''' table, closes the connection and applies the column layout in Set_grid1.
    ''' </summary>
    Private Sub DGV2寫入後設定()
        CmdSet_For_DGV()
        da.Fill(ds)
        Me.DataGridView2.DataSource = ds.Tables(0)
        conn.Close()
        Set_grid1()
    End Sub
    ''' <summary>
    ''' Fills DataGridView2 from 零件成本紀錄表. The next three loaders do the same for 零組件成本紀錄表, 機構件成本紀錄表
    ''' and 機構組件成本紀錄表. The filter PA is matched as a substring against 品牌, 供應商, 科目, 品名, 型號及備註 and
    ''' 幣別; 流水碼 and 進貨單價 are not searched.
    ''' </summary>
    Private Sub 讀取零件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零件成本紀錄表 WHERE 品牌 like N'%" & Replace(PA, "'", "''") & "%' OR 供應商 like N'%" & Replace(PA, "'", "''") & "%' OR 科目 like N'%" & Replace(PA, "'", "''") & "%' OR 品名 like N'%" & Replace(PA, "'", "''") & "%' OR 型號及備註 like N'%" & Replace(PA, "'", "''") & "%' OR 幣別 like N'%" & Replace(PA, "'", "''") & "%' ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Same select list and PA filter as 讀取零件清單, applied to 零組件成本紀錄表.
    ''' </summary>
    Private Sub 讀取零組件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零組件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 零組件成本紀錄表 WHERE 品牌 like N'%" & Replace(PA, "'", "''") & "%' OR 供應商 like N'%" & Replace(PA, "'", "''") & "%' OR 科目 like N'%" & Replace(PA, "'", "''") & "%' OR 品名 like N'%" & Replace(PA, "'", "''") & "%' OR 型號及備註 like N'%" & Replace(PA, "'", "''") & "%' OR 幣別 like N'%" & Replace(PA, "'", "''") & "%' ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Same select list and PA filter as 讀取零件清單, applied to 機構件成本紀錄表.
    ''' </summary>
    Private Sub 讀取機構件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 機構件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE 品牌 like N'%" & Replace(PA, "'", "''") & "%' OR 供應商 like N'%" & Replace(PA, "'", "''") & "%' OR 科目 like N'%" & Replace(PA, "'", "''") & "%' OR 品名 like N'%" & Replace(PA, "'", "''") & "%' OR 型號及備註 like N'%" & Replace(PA, "'", "''") & "%' OR 幣別 like N'%" & Replace(PA, "'", "''") & "%' ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Same select list and PA filter as 讀取零件清單, applied to 機構組件成本紀錄表.
    ''' </summary>
    Private Sub 讀取機構組件清單()
        If PA = "" Then
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 機構組件成本紀錄表 ORDER BY 科目"
        Else
            Call DGV2寫入前設定()
            SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別 FROM 機構組件成本紀錄表 WHERE 品牌 like N'%" & Replace(PA, "'", "''") & "%' OR 供應商 like N'%" & Replace(PA, "'", "''") & "%' OR 科目 like N'%" & Replace(PA, "'", "''") & "%' OR 品名 like N'%" & Replace(PA, "'", "''") & "%' OR 型號及備註 like N'%" & Replace(PA, "'", "''") & "%' OR 幣別 like N'%" & Replace(PA, "'", "''") & "%' ORDER BY 科目"
        End If
        Call DGV2寫入後設定()
    End Sub
    ''' <summary>
    ''' Builds the cost view for the machine code in ComboBox1.Text. It runs four kinds of query,
    ''' one of each per cost table. The line detail goes into DataGridView1, the per-科目 summary into
    ''' DataGridView3, and the grand total into TextBox6 and TextBox9. A BOM line appears only when
    ''' its 零件流水碼 exists in one of the four cost tables.
    ''' </summary>
    Private Sub 讀取機構組件零件BOM表()
        Me.DataGridView1.DataSource = Nothing
        ds1.Clear() '資料庫指定表清單欄位名稱與資料內容全部清除
        Me.DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DataGridView1.ColumnHeadersHeight = 25 '設定欄位名稱的高度
        Me.DataGridView1.AllowUserToAddRows = False

        ConnOpen()
        ' Each line's 成本 is 數量 times 進貨單價, both converted to float and rounded to two places. For
        ' example, 3 × 12.5 gives 37.5.
        SQL1 = "SELECT 機台零件BOM表.機構碼, 機台零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 機台零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 機台零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 機台零件BOM表 INNER JOIN 零件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"

        CmdSet_For_DGV()
        da.Fill(ds1)
        Me.DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        ' ds1 is not cleared between the four fills. Each result has the same column names, so
        ' da.Fill adds its rows to the same default table, and DataGridView1 ends up showing lines
        ' from all four cost tables.
        SQL1 = "SELECT 機台零件BOM表.機構碼, 機台零件BOM表.零件流水碼, 零組件成本紀錄表.科目, 零組件成本紀錄表.品名, 機台零件BOM表.數量, 零組件成本紀錄表.型號及備註,ROUND(Convert(float, 機台零件BOM表.數量) * Convert(float, 零組件成本紀錄表.進貨單價),2) AS 成本, 零組件成本紀錄表.幣別, 零組件成本紀錄表.品牌 FROM 機台零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE 機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "' ORDER BY 零組件成本紀錄表.科目"

        CmdSet_For_DGV()
        da.Fill(ds1)
        Me.DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 機台零件BOM表.機構碼, 機台零件BOM表.零件流水碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.品名, 機台零件BOM表.數量, 機構件成本紀錄表.型號及備註,ROUND(Convert(float, 機台零件BOM表.數量) * Convert(float, 機構件成本紀錄表.進貨單價),2) AS 成本, 機構件成本紀錄表.幣別, 機構件成本紀錄表.品牌 FROM 機台零件BOM表 INNER JOIN 機構件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構件成本紀錄表.流水碼 WHERE 機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "' ORDER BY 機構件成本紀錄表.科目"

        CmdSet_For_DGV()
        da.Fill(ds1)
        Me.DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 機台零件BOM表.機構碼, 機台零件BOM表.零件流水碼, 機構組件成本紀錄表.科目, 機構組件成本紀錄表.品名, 機台零件BOM表.數量, 機構組件成本紀錄表.型號及備註,ROUND(Convert(float, 機台零件BOM表.數量) * Convert(float, 機構組件成本紀錄表.進貨單價),2) AS 成本, 機構組件成本紀錄表.幣別, 機構組件成本紀錄表.品牌 FROM 機台零件BOM表 INNER JOIN 機構組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構組件成本紀錄表.流水碼 WHERE 機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "' ORDER BY 機構組件成本紀錄表.科目"

        CmdSet_For_DGV()
        da.Fill(ds1)
        Me.DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
        dr.Close()

        ' The summary grid is reset once, before the four fills that follow. Each of those fills
        ' appends its 科目 rows to ds2's first table.
        Me.DataGridView3.DataSource = Nothing
        ds2.Clear() '資料庫指定表清單欄位名稱與資料內容全部清除
        Me.DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.DataGridView3.ColumnHeadersHeight = 25 '設定欄位名稱的高度
        Me.DataGridView3.AllowUserToAddRows = False

        ConnOpen()
        ' 百分比 divides a 科目's cost by the total of the same cost table for this machine code,
        ' rounds to four places and multiplies by 100. For example, 250 out of 1000 gives 0.25,
        ' which shows as 25. The percentages add up to 100 within each table, not across all four.
        SQL1 = "SELECT 零件成本紀錄表_1.科目, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 零件成本紀錄表_1.進貨單價)), 2) AS 成本, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 零件成本紀錄表_1.進貨單價)) / (SELECT SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 零件成本紀錄表.進貨單價)) AS 成本 FROM 機台零件BOM表 INNER JOIN 零件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')), 4) * 100 AS 百分比 FROM 機台零件BOM表 AS 機台零件BOM表_1 INNER JOIN 零件成本紀錄表 AS 零件成本紀錄表_1 ON 機台零件BOM表_1.零件流水碼 = 零件成本紀錄表_1.流水碼 WHERE (機台零件BOM表_1.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "') GROUP BY   零件成本紀錄表_1.科目 ORDER BY   零件成本紀錄表_1.科目"
        CmdSet_For_DGV()
        da.Fill(ds2)
        Me.DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 零組件成本紀錄表_1.科目, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 零組件成本紀錄表_1.進貨單價)), 2) AS 成本, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 零組件成本紀錄表_1.進貨單價)) / (SELECT SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 零組件成本紀錄表.進貨單價)) AS 成本 FROM 機台零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')), 4) * 100 AS 百分比 FROM 機台零件BOM表 AS 機台零件BOM表_1 INNER JOIN 零組件成本紀錄表 AS 零組件成本紀錄表_1 ON 機台零件BOM表_1.零件流水碼 = 零組件成本紀錄表_1.流水碼 WHERE (機台零件BOM表_1.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "') GROUP BY   零組件成本紀錄表_1.科目 ORDER BY   零組件成本紀錄表_1.科目"
        CmdSet_For_DGV()
        da.Fill(ds2)
        Me.DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 機構件成本紀錄表_1.科目, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 機構件成本紀錄表_1.進貨單價)), 2) AS 成本, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 機構件成本紀錄表_1.進貨單價)) / (SELECT SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 機構件成本紀錄表.進貨單價)) AS 成本 FROM 機台零件BOM表 INNER JOIN 機構件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')), 4) * 100 AS 百分比 FROM 機台零件BOM表 AS 機台零件BOM表_1 INNER JOIN 機構件成本紀錄表 AS 機構件成本紀錄表_1 ON 機台零件BOM表_1.零件流水碼 = 機構件成本紀錄表_1.流水碼 WHERE (機台零件BOM表_1.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "') GROUP BY   機構件成本紀錄表_1.科目 ORDER BY   機構件成本紀錄表_1.科目"
        CmdSet_For_DGV()
        da.Fill(ds2)
        Me.DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 機構組件成本紀錄表_1.科目, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 機構組件成本紀錄表_1.進貨單價)), 2) AS 成本, ROUND(SUM(CONVERT(float, 機台零件BOM表_1.數量) * CONVERT(float, 機構組件成本紀錄表_1.進貨單價)) / (SELECT SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 機構組件成本紀錄表.進貨單價)) AS 成本 FROM 機台零件BOM表 INNER JOIN 機構組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構組件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')), 4) * 100 AS 百分比 FROM 機台零件BOM表 AS 機台零件BOM表_1 INNER JOIN 機構組件成本紀錄表 AS 機構組件成本紀錄表_1 ON 機台零件BOM表_1.零件流水碼 = 機構組件成本紀錄表_1.流水碼 WHERE (機台零件BOM表_1.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "') GROUP BY   機構組件成本紀錄表_1.科目 ORDER BY   機構組件成本紀錄表_1.科目"
        CmdSet_For_DGV()
        da.Fill(ds2)
        Me.DataGridView3.DataSource = ds2.Tables(0)
        conn.Close()
        dr.Close()

        ConnOpen()
        ' Each of the four totals is read through dr into 加總1 to 加總4. SUM without GROUP BY returns
        ' one row, but its value is NULL when the table has no matching lines.
        SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 零件成本紀錄表.進貨單價)), 2) AS 成本 FROM 機台零件BOM表 INNER JOIN 零件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')"
        CmdSet_For_dr()
        If dr.Read Then
            加總1 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 零組件成本紀錄表.進貨單價)), 2) AS 成本 FROM 機台零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')"
        CmdSet_For_dr()
        If dr.Read Then
            加總2 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 機構件成本紀錄表.進貨單價)), 2) AS 成本 FROM 機台零件BOM表 INNER JOIN 機構件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')"
        CmdSet_For_dr()
        If dr.Read Then
            加總3 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT ROUND(SUM(CONVERT(float, 機台零件BOM表.數量) * CONVERT(float, 機構組件成本紀錄表.進貨單價)), 2) AS 成本 FROM 機台零件BOM表 INNER JOIN 機構組件成本紀錄表 ON 機台零件BOM表.零件流水碼 = 機構組件成本紀錄表.流水碼 WHERE (機台零件BOM表.機構碼 = '" & Replace(ComboBox1.Text, "'", "''") & "')"
        CmdSet_For_dr()
        If dr.Read Then
            加總4 = dr.Item("成本").ToString
        End If
        conn.Close()
        dr.Close()

        ' A NULL total converts to an empty string through ToString, so each empty total is set to
        ' "0" before Double.Parse runs on it.
        If 加總1 = "" Then
            加總1 = "0"
        End If
        If 加總2 = "" Then
            加總2 = "0"
        End If
        If 加總3 = "" Then
            加總3 = "0"
        End If
        If 加總4 = "" Then
            加總4 = "0"
        End If
        ' The four table totals are added and rounded to two places. The Double result is then
        ' converted to text for TextBox6, and TextBox9 gets a comma-grouped copy of that text.
        TextBox6.Text = Math.Round(Double.Parse(加總1) + Double.Parse(加總2) + Double.Parse(加總3) + Double.Parse(加總4), 2)
        If TextBox6.Text <> "" Or TextBox6.Text <> "0" Or TextBox6.Text <> "0.0" Or TextBox6.Text <> "0.00" Then
            ' With no decimal point, the integer digits get commas and ".00" is added. For
            ' example, "12345" becomes "12,345.00" and "1234567" becomes "1,234,567.00". Longer
            ' text is formatted the same way with a "#,##0.00" pattern.
            If InStr(TextBox6.Text, ".") = 0 Then
                If Len(TextBox6.Text) <= 3 Then
                    TextBox9.Text = TextBox6.Text & ".00"
                ElseIf Len(TextBox6.Text) <= 4 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 2, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 5 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 2) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 3, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 6 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 3) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 4, 10) & ".00"
                ElseIf Len(TextBox6.Text) <= 7 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 2, 3) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 5, 10) & ".00"
                Else
                    TextBox9.Text = Double.Parse(TextBox6.Text).ToString("#,##0.00")
                End If
            Else
                ' Here InStr gives the position of the point, so it is one more than the number of
                ' integer digits. "1234.5" has the point at 5 and becomes "1,234.5". "1234567.89"
                ' has it at 8 and becomes "1,234,567.89". The decimals are kept as they are, not
                ' padded.
                If InStr(TextBox6.Text, ".") <= 4 Then
                    TextBox9.Text = TextBox6.Text
                ElseIf InStr(TextBox6.Text, ".") = 5 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 2, 10)
                ElseIf InStr(TextBox6.Text, ".") = 6 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 2) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 3, 10)
                ElseIf InStr(TextBox6.Text, ".") = 7 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 3) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 4, 10)
                ElseIf InStr(TextBox6.Text, ".") = 8 Then
                    TextBox9.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 1) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 2, 3) & "," & Microsoft.VisualBasic.Mid(TextBox6.Text, 5, 10)
                Else
                    ' With eight or more integer digits, the value is reparsed and formatted with
                    ' "#,##0.##". This drops trailing zero decimals.
                    TextBox9.Text = Double.Parse(TextBox6.Text).ToString("#,##0.##")
                End If
            End If
        End If

        ' Set_grid2 hides 機構碼 and 品牌 and sizes the other DataGridView1 columns. This relies on the
        ' nine columns produced by the line queries above.
        Call Set_grid2()
        If TextBox6.Text = "" Then
            TextBox9.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Fills ComboBox4 with 類型 values from 機構成本科目類型表. Here 科目 is compared with ComboBox3.Text using
    ''' exact equality, not LIKE.
    ''' </summary>
    Private Sub ComboBox4下拉表單資料載入()
        conn.Close()
        ' A blank ComboBox3 counts the same as the "-請選擇-" placeholder. The box is reset to the
        ' placeholder and every 類型 is listed.
        If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ComboBox3.Text = "-請選擇-"
            ConnOpen()
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表 ORDER BY 類型"
        Else
            ConnOpen()
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表 WHERE (科目 ='" & Replace(ComboBox3.Text, "'", "''") & "') ORDER BY 類型"
        End If
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader

        ComboBox4.Items.Clear()
        Do While dr.Read()
            ComboBox4.Items.Add(dr("類型"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Fills ComboBox1 with 流水碼 values from 機台成本紀錄表 in descending order. The connection is closed
    ''' first so that ConnOpen starts from a closed state.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        conn.Close()
        ' The 科目 and 類型 filter is applied only when both combo boxes hold real selections. If
        ' either is blank or the placeholder, ComboBox4 is reset to "-請選擇-" and all codes are
        ' listed.
        If ComboBox4.Text = "" Or ComboBox4.Text = "-請選擇-" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ComboBox4.Text = "-請選擇-"
            ConnOpen()
            SQL1 = "SELECT  流水碼 FROM 機台成本紀錄表 ORDER BY 流水碼 DESC"
        Else
            ConnOpen()
            ' Both filters use LIKE with wildcards, so a 科目 of "AB" also matches "XABY". This
            ' differs from the exact match used in ComboBox4下拉表單資料載入.
            SQL1 = "SELECT  流水碼 FROM 機台成本紀錄表 WHERE 科目 like N'%" & Replace(ComboBox3.Text, "'", "''") & "%' AND 類型 like N'%" & Replace(ComboBox4.Text, "'", "''") & "%' ORDER BY 流水碼 DESC"
        End If
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader

        ComboBox1.Items.Clear()
        Do While dr.Read()
            ComboBox1.Items.Add(dr("流水碼"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears the 品名, 金額 and 數量 inputs and re-enables ComboBox1. It enables Button3, Button8 and
    ''' Button10 and disables the other buttons listed here.
    ''' </summary>
    Private Sub 格式設定()
        TextBox1.Text = "" '品名
        TextBox2.Text = "" '金額
        TextBox4.Text = "" '數量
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
    ''' Column positions follow the eight-column select list of the four DataGridView2 loaders. 流水碼
    ''' (0), 進貨單價 (6) and 幣別 (7) are hidden.
    ''' </summary>
    Private Sub Set_grid1() '寬度設定
        Me.DataGridView2.Columns(0).Visible = False
        Me.DataGridView2.Columns(1).Width = 55
        Me.DataGridView2.Columns(2).Width = 80
        Me.DataGridView2.Columns(3).Width = 110
        Me.DataGridView2.Columns(4).Width = 230
        Me.DataGridView2.Columns(5).Width = 120
        Me.DataGridView2.Columns(6).Visible = False
        Me.DataGridView2.Columns(7).Visible = False
    End Sub
    ''' <summary>
    ''' Positions follow the line-detail select list: 機構碼 (0) is hidden, 成本 is column 6 and 幣別 is
    ''' column 7, and 品牌 (8) is hidden.
    ''' </summary>
    Private Sub Set_grid2()
        Me.DataGridView1.Columns(0).Visible = False
        Me.DataGridView1.Columns(1).Width = 80
        Me.DataGridView1.Columns(2).Width = 80
        Me.DataGridView1.Columns(3).Width = 250
        Me.DataGridView1.Columns(4).Width = 70
        Me.DataGridView1.Columns(5).Width = 120
        Me.DataGridView1.Columns(6).Width = 60
        Me.DataGridView1.Columns(7).Width = 50
        Me.DataGridView1.Columns(8).Visible = False
    End Sub
    ''' <summary>
    ''' Sets widths on DataGridView4 columns 0 to 3, so that grid must be bound with at least four
    ''' columns before this runs.
    ''' </summary>
    Private Sub Set_grid4()
        Me.DataGridView4.Columns(0).Width = 60
        Me.DataGridView4.Columns(1).Width = 60
        Me.DataGridView4.Columns(2).Width = 70
        Me.DataGridView4.Columns(3).Width = 115
    End Sub
    ''' <summary>
    ''' Sets widths on DataGridView5 columns 0 to 2, so that grid must be bound with at least three
    ''' columns before this runs.
    ''' </summary>
    Private Sub Set_grid5()
        Me.DataGridView5.Columns(0).Width = 80
        Me.DataGridView5.Columns(1).Width = 60
        Me.DataGridView5.Columns(2).Width = 170
    End Sub
    ''' <summary>
    ''' Widths for the four columns that 零組件清單 selects: 機構碼, 科目, 類型 and 品名.
    ''' </summary>
    Private Sub Set_grid6()
        Me.DataGridView6.Columns(0).Width = 65
        Me.DataGridView6.Columns(1).Width = 70
        Me.DataGridView6.Columns(2).Width = 70
        Me.DataGridView6.Columns(3).Width = 100
    End Sub

End Class
