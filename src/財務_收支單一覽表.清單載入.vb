' Loads approved receipt/payment slips for a date range into DataGridView4. It also loads a
' summary grouped by month, account, currency and rate into 彙總_dgv, and the line items of the slip
' numbered in TextBox1 into 明細_dgv, with per-currency totals. Every loader follows the same order:
' clear the grid and its DataSet, call ConnOpen, write the query into the shared SQL1 field
' (adding the tax filter in SQL2), call CmdSet_For_DGV, fill through the shared adapter da, bind,
' close conn, then style columns by index. 日期格式 rewrites the two date pickers that every query
' reads, and 匯率 fills the rate text boxes. Selecting amount cells in 明細_dgv shows their sum on the
' parent form's status label.
Partial Public Class 財務_收支單一覽表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rate text boxes filled by 匯率 from the 歷史匯率表 row for DateTimePicker1's month.
    ''' </summary>
    Friend WithEvents 美金匯率_tb As TextBox
    Friend WithEvents 人民幣匯率_tb As TextBox

    ''' <summary>
    ''' Scratch text for building "yyyy/MM/dd" strings, shared by 日期格式 and the Load handler. Both
    ''' assign it straight to DateTimePicker.Value and rely on implicit string-to-Date conversion.
    ''' </summary>
    Dim DTP As String
    ''' <summary>
    ''' Fills DataGridView4 with slips that have an approver (not blank, not starting with 作廢) and
    ''' whose 審核日期 lies inside the picker range.
    ''' </summary>
    Private Sub Set_清單1()
        DataGridView4.DataSource = Nothing
        ds1.Clear()
        DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView4.ColumnHeadersHeight = 25
        DataGridView4.AllowUserToAddRows = False
        ConnOpen()
        ' Dates are compared as "yyyy/MM/dd" text, so BETWEEN selects the intended range only
        ' while 審核日期 is stored in that same format. Both ends of the range are inclusive.
        SQL1 = "SELECT 支付單號 AS 收支單號, 申請人, 申請日期, 審核人, 審核日期, 核准圖檔,  簽名編碼 FROM 財務控制表 
                WHERE (審核人 NOT LIKE '') AND (審核人 NOT LIKE '作廢%') AND 
                審核日期 BETWEEN '" & Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束日期_dtp.Value, "yyyy/MM/dd") & "'
                ORDER BY 審核日期 DESC"
        CmdSet_For_DGV()
        da.Fill(ds1)
        DataGridView4.DataSource = ds1.Tables(0)
        conn.Close()
        ' Indexes follow the SELECT list. Only 收支單號, 申請日期 and 審核日期 stay visible; the applicant,
        ' approver, image and signature columns stay in the table but are hidden.
        DataGridView4.Columns(0).FillWeight = 160
        DataGridView4.Columns(1).Visible = False
        DataGridView4.Columns(2).FillWeight = 100
        DataGridView4.Columns(3).Visible = False
        DataGridView4.Columns(4).FillWeight = 100
        DataGridView4.Columns(5).Visible = False
        DataGridView4.Columns(6).Visible = False
    End Sub

    ''' <summary>
    ''' Fills 彙總_dgv with sums of the ledger amounts, grouped by approval month, the three account
    ''' levels, currency (銀行) and rate. The result is limited by the picker range and the tax check
    ''' boxes.
    ''' </summary>
    Private Sub Set_清單2()
        彙總_dgv.DataSource = Nothing
        ds2.Clear()
        彙總_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        彙總_dgv.ColumnHeadersHeight = 25
        彙總_dgv.AllowUserToAddRows = False
        ConnOpen()
        ' Exactly one of the three boxes must be checked to pick a filter; any other combination
        ' leaves SQL2 holding whatever it was last set to. The IS NULL test makes rows with no 含稅
        ' value count as untaxed.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳.含稅 = 0 OR 財務流水帳.含稅 IS NULL)"

        End If
        ' LEFT(審核日期, 7) turns "yyyy/MM/dd" into a "yyyy/MM" month key. Ledger rows without a
        ' matching control record get a NULL 審核日期 and drop out at the BETWEEN test despite the
        ' outer joins. LEFT(編號, 7) is in GROUP BY so that ORDER BY can use it even though it is
        ' not selected.
        SQL1 = "SELECT      LEFT(財務控制表.審核日期, 7) AS 日期, 會計科目.第一階 AS 主項, 會計科目.第二階 AS 子項, 
                            會計科目.會計科目 AS 子細項, SUM(財務流水帳.零用金) AS 零用金, SUM(財務流水帳.支票數) 
                            AS 支票, SUM(Cast(財務流水帳.收入 AS money)) AS 現金, SUM(Cast(財務流水帳.支出 AS money)) AS 支出, 財務流水帳.銀行 AS 幣別, 財務流水帳.匯率
                FROM        財務控制表 RIGHT OUTER JOIN
                            財務流水帳 ON 財務控制表.支付單號 = 財務流水帳.支付單號 RIGHT OUTER JOIN
                            會計科目 ON 財務流水帳.類別 = 會計科目.編號
                WHERE      (財務控制表.審核日期 BETWEEN '" &
                Format(開始日期_dtp.Value, "yyyy/MM/dd") & "' AND '" &
                Format(結束日期_dtp.Value, "yyyy/MM/dd") & "') " & SQL2 & "
                GROUP BY    會計科目.第一階, 會計科目.第二階, 會計科目.會計科目, LEFT(會計科目.編號, 7), 
                            LEFT(財務控制表.審核日期, 7), 財務流水帳.銀行, 財務流水帳.匯率
                ORDER BY    幣別, LEFT(財務控制表.審核日期, 7), LEFT(會計科目.編號, 7)"

        CmdSet_For_DGV()

        ' After the fill, columns 4 to 7 hold the four money sums, formatted "#,##0.00" and
        ' right-aligned. Column 8 is 幣別 and column 9 is 匯率, both centered. Only columns 0 to 7 are
        ' made read-only.
        da.Fill(ds2)
        彙總_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        彙總_dgv.Columns(0).FillWeight = 100
        彙總_dgv.Columns(1).FillWeight = 140
        彙總_dgv.Columns(2).FillWeight = 140
        彙總_dgv.Columns(3).FillWeight = 140
        彙總_dgv.Columns(4).FillWeight = 100
        彙總_dgv.Columns(5).FillWeight = 100
        彙總_dgv.Columns(6).FillWeight = 100
        彙總_dgv.Columns(7).FillWeight = 100
        彙總_dgv.Columns(8).FillWeight = 100
        彙總_dgv.Columns(9).FillWeight = 100
        彙總_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        彙總_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        彙總_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        彙總_dgv.Columns(0).ReadOnly = True
        彙總_dgv.Columns(1).ReadOnly = True
        彙總_dgv.Columns(2).ReadOnly = True
        彙總_dgv.Columns(3).ReadOnly = True
        彙總_dgv.Columns(4).ReadOnly = True
        彙總_dgv.Columns(5).ReadOnly = True
        彙總_dgv.Columns(6).ReadOnly = True
        彙總_dgv.Columns(7).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Lists the ledger lines whose 支付單號 matches TextBox1, then totals them per currency into three
    ''' rows of text boxes. Row 1 holds converted amounts; rows 2 and 3 stay in their own currency.
    ''' </summary>
    Private Sub Set_費用清單()
        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35
        ConnOpen()
        ' Same tax filter as in Set_清單2, with the same rule that only a single checked box changes
        ' SQL2.
        If 全部_ch.Checked = True And 含稅_ch.Checked = False And 非稅_ch.Checked = False Then
            SQL2 = ""
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = True And 非稅_ch.Checked = False Then
            SQL2 = " AND (財務流水帳.含稅 = 1)"
        ElseIf 全部_ch.Checked = False And 含稅_ch.Checked = False And 非稅_ch.Checked = True Then
            SQL2 = " AND (財務流水帳.含稅 = 0 OR 財務流水帳.含稅 IS NULL)"

        End If

        ' Quotes in TextBox1 are doubled so the text stays inside the literal. Because the match
        ' uses LIKE, a % or _ typed there acts as a wildcard and can pull in several slips.
        SQL1 = "SELECT      財務流水帳.支付單號, 財務流水帳.項次, 會計科目.會計科目, 財務流水帳.明細 AS 用途, 
                            Cast(財務流水帳.零用金 AS money) AS 零用金, Cast(財務流水帳.支票數 AS money) AS 支票, Cast(財務流水帳.收入 AS money) AS 現金, 
                            Cast(財務流水帳.支出 AS money) AS 支出, 財務流水帳.備註 AS 票期, 財務流水帳.匯率, 財務流水帳.銀行 AS 幣別, 財務流水帳.類別, 
                            財務流水帳.流水號, 財務流水帳.含稅
                FROM        財務流水帳 INNER JOIN
                            會計科目 ON 財務流水帳.類別 = 會計科目.編號
                WHERE      (財務流水帳.支付單號 LIKE '" & TextBox1.Text.Replace("'", "''") & "') " & SQL2 & "
                ORDER BY    財務流水帳.項次"
        CmdSet_For_DGV()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        ' Column indexes below follow the SELECT order. Columns 0 支付單號, 4 零用金, 11 類別 and 12 流水號
        ' are hidden, and 1 項次, 2 會計科目, 9 匯率 and 10 幣別 are read-only. 用途, the visible amounts, 票期
        ' and 含稅 stay editable.
        conn.Close()
        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 250
        明細_dgv.Columns(3).FillWeight = 400
        明細_dgv.Columns(4).Visible = False
        明細_dgv.Columns(5).FillWeight = 120
        明細_dgv.Columns(6).FillWeight = 165
        明細_dgv.Columns(7).FillWeight = 165
        明細_dgv.Columns(8).FillWeight = 150
        明細_dgv.Columns(9).FillWeight = 130
        明細_dgv.Columns(10).FillWeight = 140
        明細_dgv.Columns(11).Visible = False
        明細_dgv.Columns(12).Visible = False
        明細_dgv.Columns(13).FillWeight = 80
        明細_dgv.Columns(1).ReadOnly = True
        明細_dgv.Columns(2).ReadOnly = True
        明細_dgv.Columns(9).ReadOnly = True
        明細_dgv.Columns(10).ReadOnly = True

        明細_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"

        明細_dgv.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        明細_dgv.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        現1_tb.Text = "0.00"
        出1_tb.Text = "0.00"
        合1_tb.Text = "0.00"
        零1_tb.Text = "0.00"
        支1_tb.Text = "0.00"
        零2_tb.Text = "0.00"
        支2_tb.Text = "0.00"
        現2_tb.Text = "0.00"
        出2_tb.Text = "0.00"
        合2_tb.Text = "0.00"
        零3_tb.Text = "0.00"
        支3_tb.Text = "0.00"
        現3_tb.Text = "0.00"
        出3_tb.Text = "0.00"
        合3_tb.Text = "0.00"

        ' The text boxes act as accumulators: they start at "0.00" and hold plain numbers until
        ' the loop ends. Val stops at the first comma, so it would misread text already formatted
        ' "#,##0.00"; that is why the formatting comes last.
        For I = 0 To 明細_dgv.Rows.Count - 1
            ' Row 1 converts each amount by the row's 匯率; for example, 現金 50000 at rate 0.002 adds
            ' 100 to 現1_tb. 人民幣現金 and 美金 rows are summed unconverted. Rows in any other currency
            ' are left out of every total.
            If 明細_dgv.Rows(I).Cells("幣別").Value = "台幣現金" Or 明細_dgv.Rows(I).Cells("幣別").Value = "印尼盾" Then
                現1_tb.Text = Val(現1_tb.Text) + 明細_dgv.Rows(I).Cells("現金").Value * 明細_dgv.Rows(I).Cells("匯率").Value
                出1_tb.Text = Val(出1_tb.Text) + 明細_dgv.Rows(I).Cells("支出").Value * 明細_dgv.Rows(I).Cells("匯率").Value
                零1_tb.Text = Val(零1_tb.Text) + 明細_dgv.Rows(I).Cells("零用金").Value * 明細_dgv.Rows(I).Cells("匯率").Value
                支1_tb.Text = Val(支1_tb.Text) + 明細_dgv.Rows(I).Cells("支票").Value * 明細_dgv.Rows(I).Cells("匯率").Value
            End If
            If 明細_dgv.Rows(I).Cells("幣別").Value = "人民幣現金" Then
                現2_tb.Text = Val(現2_tb.Text) + 明細_dgv.Rows(I).Cells("現金").Value
                出2_tb.Text = Val(出2_tb.Text) + 明細_dgv.Rows(I).Cells("支出").Value
                零2_tb.Text = Val(零2_tb.Text) + 明細_dgv.Rows(I).Cells("零用金").Value
                支2_tb.Text = Val(支2_tb.Text) + 明細_dgv.Rows(I).Cells("支票").Value
            End If
            If 明細_dgv.Rows(I).Cells("幣別").Value = "美金" Then
                現3_tb.Text = Val(現3_tb.Text) + 明細_dgv.Rows(I).Cells("現金").Value
                出3_tb.Text = Val(出3_tb.Text) + 明細_dgv.Rows(I).Cells("支出").Value
                零3_tb.Text = Val(零3_tb.Text) + 明細_dgv.Rows(I).Cells("零用金").Value
                支3_tb.Text = Val(支3_tb.Text) + 明細_dgv.Rows(I).Cells("支票").Value
            End If
        Next
        合1_tb.Text = Val(零1_tb.Text) + Val(現1_tb.Text) - Val(出1_tb.Text)
        合2_tb.Text = Val(零2_tb.Text) + Val(現2_tb.Text) - Val(出2_tb.Text)
        合3_tb.Text = Val(零3_tb.Text) + Val(現3_tb.Text) - Val(出3_tb.Text)

        ' Each net figure 合 is 零用金 + 現金 − 支出 and leaves out 支票. For example, 200 + 1100 − 500 =
        ' 800 shows in blue, while a zero or negative net shows in red.
        If Val(合1_tb.Text) > 0 Then
            合1_tb.ForeColor = Color.Blue
        Else
            合1_tb.ForeColor = Color.Red
        End If
        If Val(合2_tb.Text) > 0 Then
            合2_tb.ForeColor = Color.Blue
        Else
            合2_tb.ForeColor = Color.Red
        End If
        If Val(合3_tb.Text) > 0 Then
            合3_tb.ForeColor = Color.Blue
        Else
            合3_tb.ForeColor = Color.Red
        End If

        現1_tb.Text = Format(Val(現1_tb.Text), "#,##0.00")
        出1_tb.Text = Format(Val(出1_tb.Text), "#,##0.00")
        合1_tb.Text = Format(Val(合1_tb.Text), "#,##0.00")
        零1_tb.Text = Format(Val(零1_tb.Text), "#,##0.00")
        支1_tb.Text = Format(Val(支1_tb.Text), "#,##0.00")
        零2_tb.Text = Format(Val(零2_tb.Text), "#,##0.00")
        支2_tb.Text = Format(Val(支2_tb.Text), "#,##0.00")
        現2_tb.Text = Format(Val(現2_tb.Text), "#,##0.00")
        出2_tb.Text = Format(Val(出2_tb.Text), "#,##0.00")
        合2_tb.Text = Format(Val(合2_tb.Text), "#,##0.00")
        零3_tb.Text = Format(Val(零3_tb.Text), "#,##0.00")
        支3_tb.Text = Format(Val(支3_tb.Text), "#,##0.00")
        現3_tb.Text = Format(Val(現3_tb.Text), "#,##0.00")
        出3_tb.Text = Format(Val(出3_tb.Text), "#,##0.00")
        合3_tb.Text = Format(Val(合3_tb.Text), "#,##0.00")

    End Sub

    ''' <summary>
    ''' Records that the current selection reached outside columns 4 to 7. The flag persists between
    ''' mouse-ups and is cleared only when exactly one cell is selected.
    ''' </summary>
    Dim 已超出 As Boolean
    ''' <summary>
    ''' Sums the selected amount cells in columns 4 to 7 and shows the result, rounded to whole
    ''' units, on the 合計_TSSL label of TORRIDOR_ERP_SYS. When the selection is out of range, the
    ''' label shows 0.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        If 明細_dgv.SelectedCells.Count = 1 Then 已超出 = False
        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only columns 4 to 7 are summed. A selection that reaches any other column sets the flag.
            If 明細_dgv.SelectedCells(0).ColumnIndex >= 4 And 明細_dgv.SelectedCells(0).ColumnIndex <= 7 Then
                ' Passing the first cell's test is not enough; every selected cell is checked.
                For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                    If (明細_dgv.SelectedCells(i).ColumnIndex < 4) Or (明細_dgv.SelectedCells(i).ColumnIndex > 7) Then 已超出 = True
                Next

                If 已超出 = False Then
                    ' Each cell is read through its row and column indexes and passed to Val. For
                    ' example, cells of 1234.4 and 100 give 1334.4, shown as "合計 : 1,334".
                    Dim 合計 As Double = 0
                    For X = 0 To 明細_dgv.SelectedCells.Count - 1
                        合計 += Val(明細_dgv.Rows(明細_dgv.SelectedCells(X).RowIndex).Cells(明細_dgv.SelectedCells(X).ColumnIndex).Value)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' With 會計月 checked, the range becomes an accounting month: the start moves to day 26 of the
    ''' month before its own, and the end moves to day 25 of its own month. Otherwise the start
    ''' moves to day 1 of the month after its own, and the end moves to the last day of its own
    ''' month.
    ''' </summary>
    Private Sub 日期格式()
        If 會計月_ch.Checked = True Then
            ' Left(..., 8) keeps "yyyy/MM/", so appending a day number builds a date string in
            ' that month. Moving to day 01 before AddMonths(-1) keeps a day such as 31 from being
            ' clamped.
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "26"
            開始日期_dtp.Value = DTP
            DTP = Microsoft.VisualBasic.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "25"
            結束日期_dtp.Value = DTP
        Else
            開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(1)
            DTP = Microsoft.VisualBasic.Left(Format(開始日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            開始日期_dtp.Value = DTP
            ' Day 1, plus one month, minus one day gives the last day of the end month, whether
            ' that is 28, 30 or 31.
            DTP = Microsoft.VisualBasic.Left(Format(結束日期_dtp.Value, "yyyy/MM/dd"), 8) & "01"
            結束日期_dtp.Value = DTP
            結束日期_dtp.Value = 結束日期_dtp.Value.AddMonths(1)
            結束日期_dtp.Value = 結束日期_dtp.Value.AddDays(-1)
        End If
    End Sub

    ''' <summary>
    ''' Looks up the 歷史匯率表 row whose 年 and 月 start with DateTimePicker1's four-digit year and
    ''' two-digit month. It copies 中心匯率, 美金匯率 and 印尼匯率 into the rate boxes. If no row matches, 匯率修改
    ''' is closed, reopened and brought to the front.
    ''' </summary>
    Private Sub 匯率()
        ConnOpen()
        SQL1 = "SELECT 中心匯率, 美金匯率, 印尼匯率 FROM 歷史匯率表 
                WHERE (年 LIKE '" & Microsoft.VisualBasic.Left(Format(DateTimePicker1.Value, "yyyyMMdd"), 4) & "%') AND 
                      (月 LIKE '" & Mid(Format(DateTimePicker1.Value, "yyyyMMdd"), 5, 2) & "%')"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        ' The reader runs on the shared cmd and conn directly rather than through CmdSet_For_DGV.
        ' Only the first matching row is read.
        dr = cmd.ExecuteReader
        If dr.Read Then
            人民幣匯率_tb.Text = dr("中心匯率").ToString
            美金匯率_tb.Text = dr("美金匯率").ToString
            印尼匯率_tb.Text = dr("印尼匯率").ToString
            conn.Close()
            dr.Close()
        Else
            conn.Close()
            dr.Close()
            匯率修改.Close()
            匯率修改.Show()
            匯率修改.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Sets the form up as a maximized, scrolling MDI child of TORRIDOR_ERP_SYS. It then loads
    ''' rates, sets the default range and hides the summary grid.
    ''' </summary>
    Private Sub 營運費用支付單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' The start picker first gets day 1 of the current month and the end picker gets today.
        ' With 會計月 unchecked, 日期格式 moves the start to the next month's first day and the later
        ' AddMonths(-1) brings it back, giving the whole current month. With 會計月 checked, the
        ' start ends on day 26 two months before the current one, and the end on day 25 of the
        ' current month.
        DTP = Microsoft.VisualBasic.Left(Format(Today, "yyyy/MM/dd"), 8) & "01"
        匯率()
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today

        日期格式()
        開始日期_dtp.Value = 開始日期_dtp.Value.AddMonths(-1)

        彙總_dgv.Visible = False
        ' RadioButton1 is checked last, after the pickers hold their final range and 彙總_dgv is
        ' hidden.
        RadioButton1.Checked = True
    End Sub
End Class
