''' <summary>
''' Inventory screen that sums each part's confirmed stock movements and lists those with a non-zero
''' balance in DataGridView2. The shared filter PA picks the query: empty loads every row, otherwise
''' one LIKE search runs over several columns. Each load runs in a fixed order: detach the grid,
''' clear ds1 and open the connection, set SQL1, then fill and close. After that, the three totals
''' are summed and the columns are sized. The last query is also copied to 列印用SQL1 before the print
''' button opens 列印清單.
''' </summary>
Public Class 庫存管理
    ''' <summary>
    ''' ds1 is reused on every load; clearing it first keeps Tables(0) holding only the newest
    ''' result.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    Private Sub DGV2讀取前設定()
        DataGridView2.DataSource = Nothing   'DataGridView2來源清空
        ds1.Clear() '清空DataSet內的資料表
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 25
        DataGridView2.AllowUserToAddRows = False
        ConnOpen()
    End Sub
    ''' <summary>
    ''' Fill runs on whatever SQL1 the caller has just set; the Finally closes the connection opened
    ''' by ConnOpen even when Fill throws.
    ''' </summary>
    Private Sub DGV2讀取後設定()
        Try
            CmdSet_For_DGV()
            da.Fill(ds1)
            DataGridView2.DataSource = ds1.Tables(0)
        Finally
            conn.Close()
        End Try
    End Sub
    Private Sub 讀取庫存資料表()
        If PA = "" Then
            DGV2讀取前設定()
            ' Net quantity is total in minus total out as FLOAT; for example, receipts of 10 and 5
            ' with 3 shipped give 12. Cost is unit price times 12, and the NT$ cost multiplies
            ' that by 匯率. Grouping on 進貨日期 and 匯率 splits one part into separate rows per date and
            ' rate. HAVING drops rows whose net is 0.
            SQL1 = "SELECT 零件進銷存報表.零件編號, 零件進銷存報表.進貨日期, 零件成本紀錄表.品牌, 零件成本紀錄表.品名, 零件成本紀錄表.型號及備註, 零件成本紀錄表.進貨單價, SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量)) AS 庫存數量, 零件成本紀錄表.安全庫存, CONVERT(FLOAT, 零件成本紀錄表.進貨單價) * (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量))) AS 庫存成本, CONVERT(FLOAT, 零件成本紀錄表.進貨單價) * (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量))) * 零件進銷存報表.匯率 AS 台幣庫存成本, 零件進銷存報表.匯率, 零件成本紀錄表.供應商 FROM 零件進銷存報表 INNER JOIN 零件成本紀錄表 ON 零件進銷存報表.零件編號 = 零件成本紀錄表.流水碼 WHERE (零件進銷存報表.進貨確認 = '1') GROUP BY 零件進銷存報表.零件編號, 零件進銷存報表.進貨日期, 零件成本紀錄表.品牌, 零件成本紀錄表.品名, 零件成本紀錄表.型號及備註, 零件成本紀錄表.進貨單價, 零件成本紀錄表.安全庫存, 零件進銷存報表.匯率, 零件成本紀錄表.供應商 HAVING (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量)) <> 0) ORDER BY 零件進銷存報表.進貨日期 DESC"
            列印用SQL1 = SQL1
            DGV2讀取後設定()
            Set_自動彙總1()
        Else
            DGV2讀取前設定()
            ' Doubling single quotes keeps input such as O'Ring inside the string literal as
            ' O''Ring.
            Dim 查詢字 As String = PA.Replace("'", "''")
            ' AND binds tighter than OR, so each LIKE branch repeats 進貨確認 = '1' to keep
            ' unconfirmed rows out.
            SQL1 = "SELECT 零件進銷存報表.零件編號, 零件進銷存報表.進貨日期, 零件成本紀錄表.品牌, 零件成本紀錄表.品名, 零件成本紀錄表.型號及備註, 零件成本紀錄表.進貨單價, SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量)) AS 庫存數量, 零件成本紀錄表.安全庫存, CONVERT(FLOAT, 零件成本紀錄表.進貨單價) * (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量))) AS 庫存成本, CONVERT(FLOAT, 零件成本紀錄表.進貨單價) * (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量))) * 零件進銷存報表.匯率 AS 台幣庫存成本, 零件進銷存報表.匯率, 零件成本紀錄表.供應商 FROM 零件進銷存報表 INNER JOIN 零件成本紀錄表 ON 零件進銷存報表.零件編號 = 零件成本紀錄表.流水碼 WHERE (零件進銷存報表.進貨確認 = '1') AND (零件進銷存報表.零件編號 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件進銷存報表.進貨日期 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.品牌 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.品名 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.型號及備註 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.進貨單價 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.供應商 LIKE '%" & 查詢字 & "%') OR (零件進銷存報表.進貨確認 = '1') AND (零件成本紀錄表.型號及備註 LIKE '%" & 查詢字 & "%') GROUP BY 零件進銷存報表.零件編號, 零件進銷存報表.進貨日期, 零件成本紀錄表.品牌, 零件成本紀錄表.品名, 零件成本紀錄表.型號及備註, 零件成本紀錄表.進貨單價, 零件成本紀錄表.安全庫存, 零件進銷存報表.匯率, 零件成本紀錄表.供應商 HAVING (SUM(CONVERT(FLOAT, 零件進銷存報表.進貨數量)) - SUM(CONVERT(FLOAT, 零件進銷存報表.出貨數量)) <> 0) ORDER BY 零件進銷存報表.進貨日期 DESC"
            列印用SQL1 = SQL1
            DGV2讀取後設定()
            Set_自動彙總1()
        End If
    End Sub

    ''' <summary>
    ''' The indexes follow the SELECT column order, so this must run after the grid is bound.
    ''' </summary>
    Private Sub Set_grid2()
        DataGridView2.Columns(0).Width = 80
        DataGridView2.Columns(1).Width = 90
        DataGridView2.Columns(2).Width = 100
        DataGridView2.Columns(3).Width = 215
        DataGridView2.Columns(4).Width = 245
        DataGridView2.Columns(5).Width = 80
        DataGridView2.Columns(6).Width = 85   '數量
        DataGridView2.Columns(7).Width = 85   '數量
        DataGridView2.Columns(8).Width = 85   '成本
        DataGridView2.Columns(9).Width = 85   '成本
        DataGridView2.Columns(10).Width = 60  '匯率
        DataGridView2.Columns(11).Width = 80  '供應商
        DataGridView2.Columns(6).DefaultCellStyle.Format = "#,##0"
        DataGridView2.Columns(7).DefaultCellStyle.Format = "#,##0"
        DataGridView2.Columns(8).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns(9).DefaultCellStyle.Format = "#,##0.00"
    End Sub
    ''' <summary>
    ''' The totals read cells by column alias. With zero rows the loops never run and every total
    ''' shows 0.
    ''' </summary>
    Private Sub Set_自動彙總1()
        Dim 庫存數量 As Double = 0
        Dim 庫存成本 As Double = 0
        Dim 台幣庫存成本 As Double = 0
        For J = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.RowCount = 0 Then
                TextBox13.Text = "0"
            Else
                庫存數量 += DataGridView2.Rows(J).Cells("庫存數量").Value
            End If
        Next
        For J = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.RowCount = 0 Then
                TextBox16.Text = "0"
            Else
                庫存成本 += DataGridView2.Rows(J).Cells("庫存成本").Value
            End If
        Next
        For J = 0 To DataGridView2.Rows.Count - 1
            If DataGridView2.RowCount = 0 Then
                TextBox17.Text = "0"
            Else
                台幣庫存成本 += DataGridView2.Rows(J).Cells("台幣庫存成本").Value
            End If
        Next
        TextBox13.Text = Format(Val(庫存數量), "#,##0")
        TextBox16.Text = Format(Val(庫存成本), "#,##0.00")
        TextBox17.Text = Format(Val(台幣庫存成本), "#,##0.00")
    End Sub

    ''' <summary>
    ''' The form is placed inside the MDI parent and maximized before loading.
    ''' </summary>
    Private Sub 庫存管理_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' PA is shared with every other screen; the list opens unfiltered.
        PA = ""
        讀取庫存資料表()
        Set_grid2()
    End Sub

    ''' <summary>
    ''' Any mouse movement resets the idle counter timeNow and restarts the parent's Timer1 by
    ''' switching it off and on.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles MyBase.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False '重置Timer
        TORRIDOR_ERP_SYS.Timer1.Enabled = True '重置Timer
    End Sub

    ''' <summary>
    ''' Key presses reset the idle timer the same way as mouse movement.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles MyBase.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False '重置Timer
        TORRIDOR_ERP_SYS.Timer1.Enabled = True '重置Timer
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' InputBox returns an empty string on Cancel, which loads the unfiltered list.
        PA = InputBox("請輸入要查詢零件的資料")
        讀取庫存資料表()
        Set_grid2()
        ' PA is cleared afterwards so other screens do not pick up this search.
        PA = ""
    End Sub

    ''' <summary>
    ''' 列印用SQL1 holds the query shown here when 列印清單 opens.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        列印(0) = True
        列印清單.Show()
    End Sub
End Class
