' Sets up a form that loads translated captions, fills a warehouse dropdown and several grids from
' queries, and keeps the detail grid's amounts, tick boxes and price colours up to date. 語言轉換讀取
' writes translated text into control captions and into the 表頭 and 對話框 arrays. Because 表頭 entries
' are also the column names that 金額計算 and 價格 use to find cells, translation has to run before
' those routines. Entering a detail cell recomputes amounts and recolours rows, and every row
' repaint recolours them again. Mouse and key activity restarts the main form's idle timer, and
' selecting cells in column 8 of the detail grid shows their sum on the main form's status bar.
Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each detail row, sets amount = unit price (表頭(26)) × quantity (表頭(15)) and ticks the
    ''' selection column 表頭(44) only when that amount is nonzero; for example, 12.5 × 4 gives 50 and
    ''' the row is ticked, while a quantity of 0 gives 0 and the row is unticked. Any manual tick is
    ''' overwritten each time this runs.
    ''' </summary>
    Private Sub 金額計算()
        For i = 0 To 明細_dgv.Rows.Count - 1 '步驟2
            明細_dgv.Rows(i).Cells(表頭(27)).Value = 明細_dgv.Rows(i).Cells(表頭(26)).Value * 明細_dgv.Rows(i).Cells(表頭(15)).Value '計算數量與金額

            ' The numeric amount is compared with the string "0" through late binding, so an
            ' amount of 0 or 0.0 takes this branch.
            If 明細_dgv.Rows(i).Cells(表頭(27)).Value = "0" Then '成本與實際單價需重新確認
                明細_dgv.Rows(i).Cells(表頭(44)).Value = False '選擇取消預設_更改主要表頭
            Else
                明細_dgv.Rows(i).Cells(表頭(44)).Value = True '選擇取消預設_更改主要表頭
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the price-comparison rows for the part number typed in 料號1_tb into 料號_dgv, then
    ''' formats the fourth column as money at half the usual fill weight.
    ''' </summary>
    Private Sub Set_料號比價()
        ' A new local DataSet on every call, so the table bound here is separate from the ds8 that
        ' Set_語言 refills.
        Dim ds8 As DataSet = New DataSet
        料號_dgv.DataSource = Nothing
        ds8.Clear()
        料號_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        料號_dgv.ColumnHeadersHeight = 25
        料號_dgv.AllowUserToAddRows = False
        ' PA is set before SQL_料號比對價格 runs, and da is filled right after, so the query must take
        ' its part number from PA and leave da ready.
        PA = 料號1_tb.Text
        SQL_料號比對價格()
        da.Fill(ds8)
        料號_dgv.DataSource = ds8.Tables(0)
        conn.Close()
        料號_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        料號_dgv.Columns(3).FillWeight = 50
    End Sub
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' Clearing before Fill stops rows from an earlier call from piling up in Tables(0),
        ' because Fill appends into the existing table.
        ds8.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False
        SQL_系統語言導入()
        da.Fill(ds8)
        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Matches each language row's 控件 key against a fixed list of names and copies its 內容 text to a
    ''' control caption, a 表頭 slot or a 對話框 slot. Keys missing from the table keep their old values,
    ''' and for a repeated key the later row wins.
    ''' </summary>
    Private Sub 語言轉換讀取()

        Set_語言()

        conn.Close()

        For i = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv("控件", i).Value.ToString = "採購單詢價" Then Me.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "指定倉庫_lb" Then 指定倉庫_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "倉庫級別_lb" Then 倉庫級別_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "倉庫編號_lb" Then 倉庫編號_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "全部取消_bt" Then 全部取消_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "全部選擇_bt" Then 全部選擇_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "依據入庫單號全部選擇_bt" Then 依據入庫單號全部選擇_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "刪除請購單上點選資料_bt" Then 刪除請購單上點選資料_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "生成採購單_bt" Then 生成採購單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "列印成詢價單_bt" Then 列印成詢價單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "未受理請購單_bt" Then 未受理請購單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "詢價中的採購單_bt" Then 詢價中的採購單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "選擇公司_lb" Then 選擇公司_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "選擇_lb" Then 選擇_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "項次_lb" Then 項次_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "刪除_bt" Then 刪除_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "存檔_bt" Then 存檔_bt.Text = 語言_dgv("內容", i).Value.ToString
            ' These 表頭 slots become column headers and lookup names, so cells in 明細_dgv are found
            ' by translated text, such as 表頭(26) for unit price and 表頭(27) for amount.
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_項次" Then 表頭(11) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_品名" Then 表頭(12) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_規格" Then 表頭(13) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_備註" Then 表頭(14) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_數量" Then 表頭(15) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_單位" Then 表頭(16) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_用途" Then 表頭(17) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單號" Then 表頭(18) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_請購單號" Then 表頭(88) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_申請人" Then 表頭(19) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_核准人" Then 表頭(21) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_單價" Then 表頭(26) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_金額" Then 表頭(27) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_需求日期" Then 表頭(30) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_選擇" Then 表頭(44) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_群組碼" Then 表頭(62) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_料號" Then 表頭(77) = 語言_dgv("內容", i).Value.ToString
            ' The number in a key is one higher than its array index: 對話框1 fills 對話框(0), and so on
            ' up to 對話框23, which fills 對話框(22).
            If 語言_dgv("控件", i).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框2" Then 對話框(1) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框3" Then 對話框(2) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框4" Then 對話框(3) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框5" Then 對話框(4) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框6" Then 對話框(5) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框7" Then 對話框(6) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框8" Then 對話框(7) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "文字_lb" Then 文字_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "文字2_lb" Then 文字2_lb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框9" Then 對話框(8) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框10" Then 對話框(9) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框11" Then 對話框(10) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框12" Then 對話框(11) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框13" Then 對話框(12) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框14" Then 對話框(13) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框15" Then 對話框(14) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框16" Then 對話框(15) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框17" Then 對話框(16) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框18" Then 對話框(17) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "退回請購單_bt" Then 退回請購單_bt.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "單價_rb" Then 單價_rb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "日期_rb" Then 日期_rb.Text = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框19" Then 對話框(18) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框20" Then 對話框(19) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框21" Then 對話框(20) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框22" Then 對話框(21) = 語言_dgv("內容", i).Value.ToString
            ' Both keys write 表頭(134), so whichever of the two appears later in the language grid
            ' decides its text.
            If 語言_dgv("控件", i).Value.ToString = "請購明細_dgv_合約號" Then 表頭(134) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_合約號" Then 表頭(134) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "清單_dgv_採購單號" Then 表頭(24) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "對話框23" Then 對話框(22) = 語言_dgv("內容", i).Value.ToString
            If 語言_dgv("控件", i).Value.ToString = "料號_bt" Then 料號_bt.Text = 語言_dgv("內容", i).Value.ToString
        Next

    End Sub
    ''' <summary>
    ''' Colours each detail row by how far the unit price (表頭(26)) is from the OUP column. A price
    ''' of 0 with OUP nonzero gives lavender, and if both are 0, or the price is nonzero while OUP
    ''' is 0, the colour is left unchanged. Colours are only ever set here and never reset, so a row
    ''' keeps an earlier colour when no band applies.
    ''' </summary>
    Private Sub 價格()
        For x = 0 To 明細_dgv.Rows.Count - 1
            If 明細_dgv.Rows(x).Cells("OUP").Value = 0 And 明細_dgv.Rows(x).Cells(表頭(26)).Value = 0 Then
            ElseIf 明細_dgv.Rows(x).Cells(表頭(26)).Value = 0 And 明細_dgv.Rows(x).Cells("OUP").Value <> 0 Then
                明細_dgv.Rows(x).DefaultCellStyle.BackColor = Color.Lavender
            ElseIf 明細_dgv.Rows(x).Cells("OUP").Value <> 0 And 明細_dgv.Rows(x).Cells(表頭(26)).Value <> 0 Then
                Dim t1 As Double
                Dim t2 As Double
                ' The deviation is taken as a percentage of the unit price: a price of 110 with
                ' OUP 100 gives t1 = 10 and t2 ≈ 9.09.
                t1 = 明細_dgv.Rows(x).Cells(表頭(26)).Value - 明細_dgv.Rows(x).Cells("OUP").Value '計算兩個數的差
                t2 = ((t1 / 明細_dgv.Rows(x).Cells(表頭(26)).Value) * 100)
                ' Turns t2 into its absolute value, so prices above and below OUP fall into the
                ' same bands.
                If t2 > 0 Then
                    t2 = t2 * 1
                ElseIf t2 < 0 Then
                    t2 = t2 * -1
                End If
                ' The bands are below 比例1 (no colour), strictly between 比例1 and 比例2 (green),
                ' strictly between 比例2 and 比例3 (blue), and 比例3 or more (pink). A t2 exactly equal
                ' to 比例1 or 比例2 matches no branch.
                If t2 < 比例1 Then
                ElseIf t2 > 比例1 And t2 < 比例2 Then
                    明細_dgv.Rows(x).DefaultCellStyle.BackColor = Color.LightGreen
                ElseIf t2 > 比例2 And t2 < 比例3 Then
                    明細_dgv.Rows(x).DefaultCellStyle.BackColor = Color.LightBlue
                ElseIf t2 >= 比例3 Then
                    明細_dgv.Rows(x).DefaultCellStyle.BackColor = Color.LightPink
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refills the warehouse dropdown from the 倉名 field of the rows read through dr; the list is
    ''' cleared first, so calling this again does not duplicate entries.
    ''' </summary>
    Private Sub 指定倉庫_cb_下拉表單資料載入()
        SQL_倉名_下拉清單()
        指定倉庫_cb.Items.Clear()
        Do While dr.Read
            指定倉庫_cb.Items.Add(dr("倉名"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' The order matters here: captions and 表頭 are loaded first, then Label1 is built from 對話框, and
    ''' only then are the grids filled, so their columns pick up the translated names.
    ''' </summary>
    Private Sub 採購單詢價_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' H(204) stays True while this form is open and is set back to False in the Closed
        ' handler.
        H(204) = True
        介面 = "H204"
        語言轉換讀取()

        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False

        未受理請購單_bt.Enabled = False
        生成採購單_bt.Enabled = False
        列印成詢價單_bt.Enabled = False
        文字2_lb.Visible = False
        採購單_dgv.Visible = False

        明細_dgv.Visible = False

        刪除請購單上點選資料_bt.Enabled = False
        存檔_bt.Enabled = False '存檔.enable
        刪除_bt.Enabled = False

        需求日期_dtp.Format = DateTimePickerFormat.Custom
        需求日期_dtp.CustomFormat = " "
        系統語言_cb.Text = "Indonesian"
        退回請購單_bt.Enabled = False
        單價_rb.Checked = True
        If 文字_lb.Visible = True Then
            文字2_lb.Visible = False
        End If
        料號_bt.Visible = False
        料號_dgv.Visible = False
        料號1_tb.Visible = False
        ' Builds the band legend by alternating translated text with the 比例 thresholds, so 對話框(18)
        ' to 對話框(21) must already be loaded.
        Label1.Text = 對話框(18) & 比例1 & 對話框(19) & 比例2 & 對話框(20) & 比例2 & 對話框(19) & 比例3 & 對話框(21) & 比例3


        指定倉庫_cb_下拉表單資料載入()
        ' yy is True only while these three lists load and is set back to False before Set_單價.
        yy = True
        Set_請購單清單()
        Set_清單2()
        Set_採購單清單()
        yy = False
        Set_單價()
        ' Row fonts use the main form's 字體_NUD size, and the same steps repeat whenever the form
        ' is resized.
        MyModule1.清單字體大小調整()
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        請購_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
    End Sub

    Private Sub 採購單詢價_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        請購_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
    End Sub

    Private Sub 採購單詢價_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(204) = False
    End Sub

    ''' <summary>
    ''' Reloads the translations, rebuilds the lists so the grid headers take the new 表頭 names, and
    ''' rebuilds the legend. Unlike Load, it also refreshes the part-number price comparison.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H204"
        語言轉換讀取()
        Set_清單2()
        Set_單價()


        Set_請購單清單()
        Set_採購單清單()
        Set_料號比價()

        Label1.Text = 對話框(18) & 比例1 & 對話框(19) & 比例2 & 對話框(20) & 比例2 & 對話框(19) & 比例3 & 對話框(21) & 比例3
    End Sub
    ''' <summary>
    ''' Any mouse movement sets timeNow to 0, and turning Timer1 off and back on restarts its
    ''' interval, which delays the idle check.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the sum of the selected column-8 cells on the main form's status bar. A single-cell
    ''' selection clears 已超出. If the first selected cell is in another column, 已超出 is set and the
    ''' total shows 0 until a single cell is selected again.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        If 明細_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then  '計算數量合計
            ' The sum applies only when the first selected cell is in column 8. Selected cells
            ' from other columns are skipped when adding.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 8 Then
                If 已超出 = False Then
                    Dim total As Double = 0
                    Dim Value As String = ""
                    For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim Contents As String = ""
                        Value = Convert.ToString(明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value)
                        ' Removes thousands separators so Val can read the text, for example
                        ' "1,250" becomes "1250", which adds 1250. The first character is always
                        ' kept, even a comma.
                        For j As Integer = 1 To Len(Value)
                            If j = 1 Then
                                Contents = Strings.Left(Value, j)
                            Else
                                If Mid(Value, j, 1) <> "," Then
                                    Contents = Contents & Mid(Value, j, 1)
                                End If
                            End If
                        Next
                        ' Cells outside column 8 are skipped, even when the first selected cell is
                        ' in column 8.
                        If 明細_dgv.SelectedCells(i).ColumnIndex = 8 Then total += Val(Contents)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(total, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Entering any cell recomputes amounts and ticks for all rows before the colours are applied.
    ''' </summary>
    Private Sub 明細_dgv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellEnter
        金額計算()
        價格()
    End Sub
    ''' <summary>
    ''' Recolours after each row is painted, so the colours follow the current price and OUP values.
    ''' </summary>
    Private Sub 明細_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 明細_dgv.RowPostPaint
        價格()
    End Sub
End Class
