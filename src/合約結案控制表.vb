' Lists contracts for closing in a grid and lets the user save a closing note or build a
' completion form in Excel. Each filter handler copies the keyword box into PA before calling
' Set_合約清單. Set_合約清單 then builds a WHERE clause in SQL2, binds the query result, and works out per
' row the balance, warranty expiry, days left, stage icons and a hidden sort key. Clicking a row
' copies its values into the text boxes that the save and print buttons read. Printing drives
' Excel through COM: fill the cells, then AA formats, CC or DD pastes a header image, and FF sets
' up the page.
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Public Class 合約結案控制表
    ''' <summary>
    ''' These hold the Excel objects of the latest print. They are assigned in 完工結案單_bt_Click and
    ''' left open for the user.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet

    ''' <summary>
    ''' Rebuilds the grid from scratch. The keyword comes from PA, so callers must set PA before
    ''' calling; the party and period come straight from the two combo boxes.
    ''' </summary>
    Private Sub Set_合約清單()
        Dim dst As New DataSet

        合約控制表_dgv.DataSource = Nothing
        dst.Clear()
        合約控制表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約控制表_dgv.ColumnHeadersHeight = 40
        合約控制表_dgv.AllowUserToAddRows = False
        ' A blank combo selection gives LIKE N'%%', which matches every non-null value, so blank
        ' works as "no filter".
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        ' Doubling single quotes keeps the text inside its SQL string literal, e.g. A'B becomes
        ' A''B.
        Dim 甲方_sql As String = Replace(PA46, "'", "''")
        Dim 期數_sql As String = Replace(PA47, "'", "''")
        Dim 關鍵字_sql As String = Replace(PA, "'", "''")

        ' The three branches differ only in the balance test: none, 剩餘款 > 0, or 剩餘款 = 0. All three
        ' need a non-empty Chinese project name, a contract that is not stopped (0 or NULL) and
        ' 報價放行 = 1. The keyword may match any of seven columns. If no combination holds, SQL2
        ' keeps its earlier value.
        If 全部資料_ch.Checked = True And 請款未結束_ch.Checked = False And 請款已結束_ch.Checked = False Then
            SQL2 = "WHERE   合約控制表.工程名稱_中 NOT LIKE '' AND 合約控制表.約號甲方 Like N'%" & 甲方_sql & "%' AND 合約控制表.合約期數 LIKE N'%" & 期數_sql & "%' AND 
                           (合約控制表.合約編號 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.客戶名稱 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.負責人A LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.工程地點 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.客戶地址 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.工程名稱_中 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.工程名稱_英 LIKE N'%" & 關鍵字_sql & "%') AND (合約控制表.合約停止 = 0 OR 合約控制表.合約停止 IS NULL) AND (報價放行 = 1) "

        ElseIf 全部資料_ch.Checked = False And 請款未結束_ch.Checked = True And 請款已結束_ch.Checked = False Then
            SQL2 = "WHERE   合約控制表.工程名稱_中 NOT LIKE '' AND 合約控制表.剩餘款 > 0 AND 合約控制表.約號甲方 Like N'%" & 甲方_sql & "%' AND 
                            合約控制表.合約期數 LIKE N'%" & 期數_sql & "%' AND (合約控制表.合約編號 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.客戶名稱 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.負責人A LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.工程地點 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.客戶地址 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.工程名稱_中 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.工程名稱_英 LIKE N'%" & 關鍵字_sql & "%') AND 
                           (合約控制表.合約停止 = 0 OR 合約控制表.合約停止 IS NULL) AND (報價放行 = 1) "

        ElseIf 全部資料_ch.Checked = False And 請款未結束_ch.Checked = False And 請款已結束_ch.Checked = True Then
            SQL2 = "WHERE   合約控制表.工程名稱_中 NOT LIKE '' AND 合約控制表.剩餘款 = 0 AND 合約控制表.約號甲方 Like N'%" & 甲方_sql & "%' AND 合約控制表.合約期數 LIKE N'%" & 期數_sql & "%' AND 
                           (合約控制表.合約編號 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.客戶名稱 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.負責人A LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.工程地點 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.客戶地址 LIKE N'%" & 關鍵字_sql & "%' OR 
                            合約控制表.工程名稱_中 LIKE N'%" & 關鍵字_sql & "%' OR 合約控制表.工程名稱_英 LIKE N'%" & 關鍵字_sql & "%') AND 
                           (合約控制表.合約停止 = 0 OR 合約控制表.合約停止 IS NULL)  AND (報價放行 = 1)"
        End If
        ' The query setup runs only after SQL2 is built for the current filters. The filled first
        ' table is then bound through 圖片清單綁定.
        SQL_合約清單_結案用()
        da.Fill(dst)
        圖片清單綁定(合約控制表_dgv, dst.Tables(0))
        conn.Close()
        合約控制表_dgv.Columns(0).FillWeight = 120
        合約控制表_dgv.Columns(1).FillWeight = 250

        合約控制表_dgv.Columns("排序").Visible = False
        ' 剩餘款 is shown only when 系統分區控制 is True, but its value is still computed for every row
        ' below.
        If 系統分區控制 = True Then
            合約控制表_dgv.Columns("剩餘款").Visible = True
        Else
            合約控制表_dgv.Columns("剩餘款").Visible = False
        End If

        合約控制表_dgv.Columns("工程總價").Visible = False
        合約控制表_dgv.Columns("追加減").Visible = False
        合約控制表_dgv.Columns("結算金額").Visible = False
        合約控制表_dgv.Columns("已請款").Visible = False

        合約控制表_dgv.Columns("訂金").FillWeight = 30
        合約控制表_dgv.Columns("到料").FillWeight = 30
        合約控制表_dgv.Columns("施工").FillWeight = 30
        合約控制表_dgv.Columns("驗收").FillWeight = 30
        合約控制表_dgv.Columns("保固").FillWeight = 30
        合約控制表_dgv.Columns("工期").FillWeight = 30

        合約控制表_dgv.Columns("保固期限(月)").FillWeight = 50
        合約控制表_dgv.Columns("工期").FillWeight = 50
        合約控制表_dgv.Columns("剩餘款").FillWeight = 100
        合約控制表_dgv.Columns("保固剩餘(天)").FillWeight = 50
        合約控制表_dgv.Columns("立約日期").FillWeight = 80
        合約控制表_dgv.Columns("驗收完成日期").FillWeight = 80
        合約控制表_dgv.Columns("保固到期日").FillWeight = 80
        合約控制表_dgv.Columns("結案備註").FillWeight = 200

        合約控制表_dgv.Columns("工期").DefaultCellStyle.Format = "#,##0"
        合約控制表_dgv.Columns("剩餘款").DefaultCellStyle.Format = "#,##0"
        合約控制表_dgv.Columns("工期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("立約日期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("驗收完成日期").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("保固到期日").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("保固剩餘(天)").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("保固期限(月)").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        合約控制表_dgv.Columns("剩餘款").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' These image columns are cast after the row loop to set Zoom, so each icon scales into
        ' its cell. The cast fails if a column bound under that name is not an image column.
        Dim 訂金欄 As DataGridViewImageColumn
        Dim 到料欄 As DataGridViewImageColumn
        Dim 施工欄 As DataGridViewImageColumn
        Dim 驗收欄 As DataGridViewImageColumn
        Dim 保固欄 As DataGridViewImageColumn

        ' Hides ten columns by position, not by name, so changing the query's column order changes
        ' which columns vanish.
        For I As Integer = 4 To 13
            合約控制表_dgv.Columns(I).Visible = False
        Next
        合約控制表_dgv.Columns("客戶名稱").Visible = False
        合約控制表_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
        ' For each row, blank 追加減 and 已請款 become 0 before the arithmetic. Example: 工程總價 100000
        ' plus 追加減 5000 gives 結算金額 105000; with 已請款 120000, 剩餘款 is -15000 and is clamped to 0.
        For i As Integer = 0 To 合約控制表_dgv.Rows.Count - 1
            ' A DBNull cell's ToString is "", so this test catches database nulls as well as empty
            ' text.
            If 合約控制表_dgv.Rows(i).Cells("追加減").Value.ToString = "" Then
                合約控制表_dgv.Rows(i).Cells("追加減").Value = 0
            End If
            If 合約控制表_dgv.Rows(i).Cells("已請款").Value.ToString = "" Then
                合約控制表_dgv.Rows(i).Cells("已請款").Value = 0
            End If
            合約控制表_dgv.Rows(i).Cells("結算金額").Value = 合約控制表_dgv.Rows(i).Cells("工程總價").Value + 合約控制表_dgv.Rows(i).Cells("追加減").Value
            合約控制表_dgv.Rows(i).Cells("剩餘款").Value = 合約控制表_dgv.Rows(i).Cells("結算金額").Value - 合約控制表_dgv.Rows(i).Cells("已請款").Value
            ' The balance filter in SQL tests the stored 剩餘款 column. This displayed value is
            ' recomputed from the other columns, so the two can differ.
            If 合約控制表_dgv.Rows(i).Cells("剩餘款").Value < 0 Then
                合約控制表_dgv.Rows(i).Cells("剩餘款").Value = 0
            End If
            ' The expiry is filled only when both the acceptance date and the warranty months are
            ' present; otherwise both warranty cells keep their bound values.
            If 合約控制表_dgv.Rows(i).Cells("驗收完成日期").Value.ToString = "" Or 合約控制表_dgv.Rows(i).Cells("保固期限(月)").Value.ToString = "" Then
            Else
                ' DTP1 serves as a date parser for the cell text. AddMonths keeps the day of month
                ' but clamps it, so a 31st plus one month lands on the last day of a shorter
                ' month.
                DTP1.Value = 合約控制表_dgv.Rows(i).Cells("驗收完成日期").Value.ToString
                合約控制表_dgv.Rows(i).Cells("保固到期日").Value = Format(DTP1.Value.AddMonths(合約控制表_dgv.Rows(i).Cells("保固期限(月)").Value.ToString), "yyyy/MM/dd")
                合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value = DateDiff("d", Today, 合約控制表_dgv.Rows(i).Cells("保固到期日").Value.ToString)
            End If

            ' Builds the hidden sort key. Remaining days sort ascending, so the soonest expiry
            ' comes first; expired rows show "0" with key 999998, and rows without data sort last
            ' with 999999. Example: 30 days left gives key 30, and -5 gives "0" with 999998.
            If 合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value.ToString = "" Then
                合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value = "無資料"
                合約控制表_dgv.Rows(i).Cells("排序").Value = 999999
            Else
                ' CInt parses the day count as text, since the cell may hold a number from
                ' DateDiff or a value bound from the query.
                If CInt(合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value.ToString) < 0 Then
                    合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value = "0"
                    合約控制表_dgv.Rows(i).Cells("排序").Value = 999998
                Else
                    合約控制表_dgv.Rows(i).Cells("排序").Value = CInt(合約控制表_dgv.Rows(i).Cells("保固剩餘(天)").Value.ToString)
                End If
            End If
            ' This must come after the expiry block, which tests the same cell for blank; "未驗收"
            ' would otherwise be parsed as a date.
            If 合約控制表_dgv.Rows(i).Cells("驗收完成日期").Value.ToString = "" Then
                合約控制表_dgv.Rows(i).Cells("驗收完成日期").Value = "未驗收"
            End If
            ' Blanks become the text "0.0000" because the icon tests below compare text with
            ' "0.0000". A zero stored in another format, such as "0", counts as non-zero there.
            If 合約控制表_dgv.Rows(i).Cells("第一期比例").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("第一期比例").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("第二期比例").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("第二期比例").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("第三期比例").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("第三期比例").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("第四期比例").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("第四期比例").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("第五期比例").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("第五期比例").Value = "0.0000"

            If 合約控制表_dgv.Rows(i).Cells("預付款").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("預付款").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("到貨款").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("到貨款").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("施工款").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("施工款").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("驗收款").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("驗收款").Value = "0.0000"
            If 合約控制表_dgv.Rows(i).Cells("保留款").Value.ToString = "" Then 合約控制表_dgv.Rows(i).Cells("保留款").Value = "0.0000"

            ' Each of the five stages picks an icon from its ratio and its payment: both non-zero
            ' gives _1_125, ratio non-zero with zero payment gives _1_123, and both zero gives
            ' _1_124. A row with an empty 工程, or a zero ratio with a non-zero payment, gets no
            ' icon from these branches.
            If 合約控制表_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("預付款").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("訂金").Value = My.Resources._1_125
            ElseIf 合約控制表_dgv.Rows(i).Cells("第一期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("訂金").Value = My.Resources._1_123
            ElseIf 合約控制表_dgv.Rows(i).Cells("第一期比例").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("預付款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("訂金").Value = My.Resources._1_124
            End If
            ' Same rule for the second stage, using 第二期比例 and 到貨款.
            If 合約控制表_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("到貨款").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("到料").Value = My.Resources._1_125
            ElseIf 合約控制表_dgv.Rows(i).Cells("第二期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("到料").Value = My.Resources._1_123
            ElseIf 合約控制表_dgv.Rows(i).Cells("第二期比例").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("到貨款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("到料").Value = My.Resources._1_124
            End If
            ' Same rule for the third stage, using 第三期比例 and 施工款.
            If 合約控制表_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("施工款").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("施工").Value = My.Resources._1_125
            ElseIf 合約控制表_dgv.Rows(i).Cells("第三期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("施工").Value = My.Resources._1_123
            ElseIf 合約控制表_dgv.Rows(i).Cells("第三期比例").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("施工款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("施工").Value = My.Resources._1_124
            End If
            ' Same rule for the fourth stage, using 第四期比例 and 驗收款.
            If 合約控制表_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("驗收款").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("驗收").Value = My.Resources._1_125
            ElseIf 合約控制表_dgv.Rows(i).Cells("第四期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("驗收").Value = My.Resources._1_123
            ElseIf 合約控制表_dgv.Rows(i).Cells("第四期比例").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("驗收款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("驗收").Value = My.Resources._1_124
            End If
            ' Unlike the other stages, this test has an Else. Whenever the fifth stage falls
            ' through, e.g. on an empty 工程, all five icons are overwritten with _1_124, replacing
            ' any set above.
            If 合約控制表_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("保留款").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("保固").Value = My.Resources._1_125
            ElseIf 合約控制表_dgv.Rows(i).Cells("第五期比例").Value.ToString <> "0.0000" And 合約控制表_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("保固").Value = My.Resources._1_123
            ElseIf 合約控制表_dgv.Rows(i).Cells("第五期比例").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("保留款").Value.ToString = "0.0000" And 合約控制表_dgv.Rows(i).Cells("工程").Value.ToString <> "" Then
                合約控制表_dgv.Rows(i).Cells("保固").Value = My.Resources._1_124
            Else
                合約控制表_dgv.Rows(i).Cells("訂金").Value = My.Resources._1_124
                合約控制表_dgv.Rows(i).Cells("到料").Value = My.Resources._1_124
                合約控制表_dgv.Rows(i).Cells("施工").Value = My.Resources._1_124
                合約控制表_dgv.Rows(i).Cells("驗收").Value = My.Resources._1_124
                合約控制表_dgv.Rows(i).Cells("保固").Value = My.Resources._1_124
            End If
        Next
        訂金欄 = CType(合約控制表_dgv.Columns("訂金"), DataGridViewImageColumn)
        到料欄 = CType(合約控制表_dgv.Columns("到料"), DataGridViewImageColumn)
        施工欄 = CType(合約控制表_dgv.Columns("施工"), DataGridViewImageColumn)
        驗收欄 = CType(合約控制表_dgv.Columns("驗收"), DataGridViewImageColumn)
        保固欄 = CType(合約控制表_dgv.Columns("保固"), DataGridViewImageColumn)
        訂金欄.ImageLayout = DataGridViewImageCellLayout.Zoom
        到料欄.ImageLayout = DataGridViewImageCellLayout.Zoom
        施工欄.ImageLayout = DataGridViewImageCellLayout.Zoom
        驗收欄.ImageLayout = DataGridViewImageCellLayout.Zoom
        保固欄.ImageLayout = DataGridViewImageCellLayout.Zoom

        ' The values set above are accepted first: Mono's sorted view of rows still marked modified
        ' maps some rows wrongly, and selecting one of them throws.
        dst.Tables(0).AcceptChanges()
        合約控制表_dgv.Sort(合約控制表_dgv.Columns("排序"), ListSortDirection.Ascending)

    End Sub
    ''' <summary>
    ''' Refills the party filter. The blank first item stands for no filter, followed by each 約號甲方
    ''' value read from dr after SQL合約條件讀取 runs.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")

        Do While dr.Read
            合約編號1_cb.Items.Add(dr("約號甲方"))
        Loop
        ' The connection is closed only after every row has been read.
        conn.Close()
    End Sub
    ''' <summary>
    ''' Opens the form maximized as a child of the main MDI form. It fills the party list before
    ''' building the grid, then applies the font settings.
    ''' </summary>
    Private Sub 合約結案控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True

        甲方條件下拉清單讀取()
        ' On load no handler has copied the keyword box yet, so the first query uses whatever PA
        ' already holds.
        Set_合約清單()
        合約報價單_Siz()
    End Sub
    ''' <summary>
    ''' Applies the shared list font sizing first, then overrides the grid rows with a 7.6-point
    ''' font.
    ''' </summary>
    Private Sub 合約報價單_Siz()
        MyModule1.清單字體大小調整()
        合約控制表_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6!)
    End Sub
    ''' <summary>
    ''' A RowIndex of -1 is the header row and is ignored. 驗收日_tb receives the warranty expiry
    ''' column; the print button tests it and writes it into the form's explanation line.
    ''' </summary>
    Private Sub 合約控制表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約控制表_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            合約編號_tb.Text = 合約控制表_dgv.Item("合約編號", e.RowIndex).Value.ToString
            備註_tb.Text = 合約控制表_dgv.Item("結案備註", e.RowIndex).Value.ToString
            客戶名稱_tb.Text = 合約控制表_dgv.Item("客戶名稱", e.RowIndex).Value.ToString
            工程名稱_中_tb.Text = 合約控制表_dgv.Item("工程", e.RowIndex).Value.ToString
            驗收日_tb.Text = 合約控制表_dgv.Item("保固到期日", e.RowIndex).Value.ToString
            保固期限_tb.Text = 合約控制表_dgv.Item("保固期限(月)", e.RowIndex).Value.ToString

        End If
    End Sub

    ''' <summary>
    ''' Selecting a party re-queries with the current keyword box, which is copied into PA first.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Same as the party selector, for the period selector.
    ''' </summary>
    Private Sub 工程期1_ch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工程期1_ch.SelectedIndexChanged
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Handles Click, not CheckedChanged, and forces the three boxes to act as exclusive options.
    ''' Clicking an already checked box leaves it checked, so exactly one combination from Set_合約清單
    ''' always applies.
    ''' </summary>
    Private Sub 全部資料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部資料_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = True
        請款未結束_ch.Checked = False
        請款已結束_ch.Checked = False

        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Selects the unfinished-payment filter, i.e. the 剩餘款 &gt; 0 branch.
    ''' </summary>
    Private Sub 請款未結束_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款未結束_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = False
        請款未結束_ch.Checked = True
        請款已結束_ch.Checked = False
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Selects the finished-payment filter, i.e. the 剩餘款 = 0 branch.
    ''' </summary>
    Private Sub 請款已結束_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 請款已結束_ch.Click
        PA = 關鍵字搜尋_tb.Text
        全部資料_ch.Checked = False
        請款未結束_ch.Checked = False
        請款已結束_ch.Checked = True
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Applies the typed keyword only when pressed; typing alone does not re-query.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click

        PA = 關鍵字搜尋_tb.Text

        Set_合約清單()

    End Sub

    ''' <summary>
    ''' The contract number and note are passed in PA and PA3 to the update routine. PA is then
    ''' cleared, so the reload runs without a keyword filter even though the keyword box still shows
    ''' text.
    ''' </summary>
    Private Sub 備註存檔_bt_Click(sender As Object, e As EventArgs) Handles 備註存檔_bt.Click
        If 合約編號_tb.Text = "" Then
            ' Only the exact value "繁體中文" gives Chinese messages; any other language setting gets
            ' the Indonesian text.
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要完成驗收的合約!!")
            Else
                MsgBox("Silakan pilih kontrak terlebih dahulu!!")

            End If
        Else
            PA = 合約編號_tb.Text
            PA3 = 備註_tb.Text
            SQL_控制表_結案修改()
            PA = ""
            Set_合約清單()
            If 系統語言 = "繁體中文" Then
                MsgBox("備註存檔完成!!")
            Else
                MsgBox("Arsip selesai!!")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs a selected contract with a warranty expiry date, and both checks finish before Excel
    ''' is started. It then builds a one-sheet completion form in a visible Excel window.
    ''' </summary>
    Private Sub 完工結案單_bt_Click(sender As Object, e As EventArgs) Handles 完工結案單_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要列印完工結案單的合約!!")
            Else
                MsgBox("Silakan pilih kontrak terlebih dahulu!!")
            End If
        Else
            ' The expiry cell is blank when the acceptance date or warranty months are missing, so
            ' the form's date sentence could not be filled.
            If 驗收日_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("該合約沒有設定保固期限，無法列印完工結案單!!")
                Else
                    MsgBox("Kontrak tidak memiliki masa garansi yang ditetapkan dan tidak dapat mencetak pernyataan penyelesaian!!")
                End If
                Exit Sub
            End If


            ' CreateObject starts a new Excel instance through late binding. The fields keep
            ' references to it after this method returns.
            xlApp = CreateObject("Excel.Application")
            xlApp.Visible = True
            xlApp.DisplayAlerts = True
            xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
            xlBook = xlApp.Workbooks.Add()

            ' Worksheets.Add with no arguments inserts before the active sheet, so the new sheet
            ' becomes Sheets(1). That is why Sheets(1) is renamed here and Sheets(2) is deleted
            ' later.
            xlSheet = NewMethod(xlBook)

            xlApp.Sheets(1).Select()
            xlApp.Sheets(1).Name = "完工結案單"
            xlBook.Activate()
            xlSheet.Activate()
            ' Row 1 is left empty for the header image; labels go in column A and values in column
            ' B.
            xlSheet.Cells(2, 1) = "工程完工結案單"

            xlSheet.Cells(4, 1) = "業    主 : "
            xlSheet.Cells(4, 2) = 客戶名稱_tb.Text
            xlSheet.Cells(6, 1) = "工程名稱 : "
            xlSheet.Cells(6, 2) = 工程名稱_中_tb.Text
            xlSheet.Cells(8, 1) = "合約編號 : "
            xlSheet.Cells(8, 2) = 合約編號_tb.Text

            xlSheet.Cells(10, 1) = "估驗期別 : "


            xlSheet.Cells(12, 1) = "估驗項目 : "
            xlSheet.Cells(12, 2) = "保固款"

            xlSheet.Cells(15, 1) = "說明 : "
            ' Joins project name, expiry date text and warranty months into one sentence in A16.
            xlSheet.Cells(16, 1) = 工程名稱_中_tb.Text + " 以於 " + 驗收日_tb.Text + " 完成 " + 保固期限_tb.Text + " 個月保固。"
            xlSheet.Cells(17, 1) = "依合約第三項估驗款項"
            xlSheet.Cells(20, 1) = "惠請 尊上同意施款"
            xlSheet.Cells(23, 1) = "甲方簽章"
            xlSheet.Cells(23, 3) = "乙方簽章"

            ' Formatting runs before the paste, so row 1 is already 95 points tall when the
            ' 93-point image is placed there.
            AA(xlApp, xlSheet)

            ' Left compares case-sensitively under the default binary comparison, so only an
            ' uppercase "HX" prefix selects PictureBox1.
            If Microsoft.VisualBasic.Left(合約編號_tb.Text, 2) = "HX" Then
                CC(xlApp, xlSheet)
            Else
                DD(xlApp, xlSheet)
            End If

            FF(xlApp, xlSheet)
            ' Only the second sheet is removed; any further default sheets in the new workbook
            ' stay.
            xlApp.Sheets(2).Delete()
            ' An empty print area makes Excel print the sheet's used range.
            xlSheet.PageSetup.PrintArea = ""
            xlApp.Cells.Select()
            ' The workbook stays open and unsaved in the minimized Excel window.
            xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
            If 系統語言 = "繁體中文" Then
                MsgBox("列印完成!!")
            Else
                MsgBox("cetak selesai!!")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared because it uses no form state; it returns the sheet that Worksheets.Add creates.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function

    ''' <summary>
    ''' Every step selects a range and formats myExcel.Selection, so xlSheet must be the active
    ''' sheet before the call. It sets the font on all cells, rows 1 and 24 to 95 points, column A
    ''' to width 10 and columns B:C to width 40.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 12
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
        '高
        xlSheet.Rows("1:1").Select()
        ' Row 1 holds the pasted header image; row 24 leaves space below the signature labels in
        ' row 23.
        myExcel.Selection.RowHeight = 95
        xlSheet.Rows("24:24").Select()
        myExcel.Selection.RowHeight = 95
        '寬
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("B:C").Select()
        myExcel.Selection.ColumnWidth = 40

        xlSheet.Range("C12").Select()

        ' This affects only the on-screen window; printed gridlines are controlled by
        ' PrintGridlines in FF.
        myExcel.ActiveWindow.DisplayGridlines = False
        xlSheet.Range("A2:C2").Select()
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
        ' Alignment is set before merging, so the title in A2 ends up centered across A through C
        ' and underlined.
        myExcel.Selection.Merge
        myExcel.Selection.Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle

        xlSheet.Range("C7").Select()


    End Sub
    ''' <summary>
    ''' Places PictureBox1's image on the clipboard, replacing what was there, and pastes it at A1.
    ''' It then sizes the image to 93 by 550 points so it fits the 95-point row 1.
    ''' </summary>
    Private Sub CC(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        Clipboard.SetDataObject(PictureBox1.Image)
        xlSheet.Range("A1").Select()

        myExcel.ActiveSheet.Pictures.Paste.Select()

        myExcel.Selection.ShapeRange.Height = 93
        myExcel.Selection.ShapeRange.Width = 550

        ' IncrementLeft and IncrementTop by 0 leave the image where it was pasted.
        myExcel.Selection.ShapeRange.IncrementLeft(0)
        myExcel.Selection.ShapeRange.IncrementTop(0)
    End Sub
    ''' <summary>
    ''' Same steps as CC, using PictureBox2's image for contracts without the HX prefix.
    ''' </summary>
    Private Sub DD(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        Clipboard.SetDataObject(PictureBox2.Image)
        xlSheet.Range("A1").Select()

        myExcel.ActiveSheet.Pictures.Paste.Select()

        myExcel.Selection.ShapeRange.Height = 93
        myExcel.Selection.ShapeRange.Width = 550

        myExcel.Selection.ShapeRange.IncrementLeft(0)
        myExcel.Selection.ShapeRange.IncrementTop(0)
    End Sub

    ''' <summary>
    ''' Setting PrintCommunication to False batches page-setup changes, and setting it to True sends
    ''' them to the printer driver at once. Title rows, margins, footer and scaling are set this
    ''' way.
    ''' </summary>
    Private Sub FF(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True
        myExcel.ActiveSheet.PageSetup.PrintArea = ""
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            ' &P is the current page and &N the total page count.
            .CenterFooter = "第 &P 頁，共 &N 頁"
            .RightFooter = ""
            ' The inch values convert to 6 mm side margins, 19 mm top and bottom margins and 8 mm
            ' header and footer margins.
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .FooterMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = True
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            ' With Zoom off, the sheet is scaled to one page wide; FitToPagesTall False lets it
            ' run to any number of pages tall.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
            .OddAndEvenPagesHeaderFooter = False
            .DifferentFirstPageHeaderFooter = False
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True
            ' The even-page and first-page texts apply only when their flags are set, and both
            ' flags are False here.
            .EvenPage.LeftHeader.Text = ""
            .EvenPage.CenterHeader.Text = ""
            .EvenPage.RightHeader.Text = ""
            .EvenPage.LeftFooter.Text = ""
            .EvenPage.CenterFooter.Text = ""
            .EvenPage.RightFooter.Text = ""
            .FirstPage.LeftHeader.Text = ""
            .FirstPage.CenterHeader.Text = ""
            .FirstPage.RightHeader.Text = ""
            .FirstPage.LeftFooter.Text = ""
            .FirstPage.CenterFooter.Text = ""
            .FirstPage.RightFooter.Text = ""
        End With
        myExcel.Application.PrintCommunication = True

    End Sub

End Class
