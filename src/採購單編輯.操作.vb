' Handles the purchase-order editing form in two modes held in 採購選擇. Clicking a requisition row
' sets "A", and the form then creates a new order. Clicking an existing order row sets "B", and
' the form then saves edits to that order. Either click fills the header fields from the row and
' reloads the detail grid through Set_明細清單. Values reach the database helpers through shared
' fields such as the PA fields, BL1 and NU1, and results come back in the shared reader dr. The
' shared connection conn is closed after the helper calls.
Partial Public Class 採購單編輯
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 請購單選擇"請購單_dgv_CellContentClick"，轉到"請購單編輯"中
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub 請購單_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購單_dgv.CellClick
        '選項
        選擇公司_cb.Enabled = True
        採購選擇 = "A"
        '資料流
        If e.RowIndex <> -1 Then '如果不是點到標題列的話
            ' Columns 0, 3 and 4 are kept in QQQ1–QQQ3 until 確定新增 passes them on as PA6, PA4 and
            ' PA5 when the new order is written.
            QQQ1 = 請購單_dgv(0, e.RowIndex).Value.ToString() '請購單流水號
            QQQ2 = 請購單_dgv(3, e.RowIndex).Value.ToString() '請購部門
            QQQ3 = 請購單_dgv(4, e.RowIndex).Value.ToString() '執行單號
            ' The location reads 用途-倉名, so "A" and "B" give "A-B". An empty 用途 blanks the field
            ' whatever 倉名 holds.
            If 請購單_dgv.Rows(e.RowIndex).Cells("用途").Value.ToString = "" Then
                使用地點_tb.Text = ""
            Else
                使用地點_tb.Text = 請購單_dgv.Rows(e.RowIndex).Cells("用途").Value.ToString + "-" & 請購單_dgv.Rows(e.RowIndex).Cells("倉名").Value()
            End If
            '折扣與稅金歸零
            折扣比_tb.Text = "0"
            稅金比_tb.Text = "10"
            稅金計算_ch.Checked = True
            採購單號_tb.Text = ""
        End If
        ' This runs even when the header row is clicked, so the detail grid is always reloaded.
        Set_明細清單()
    End Sub
    ''' <summary>
    ''' 選擇已經流成的採購單
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub 採購單_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 採購單_dgv.CellClick
        ' These resets run before the header-row check, so a header click still clears PA and the
        ' supplier fields and locks the company box.
        PA = ""
        廠商清空()
        '選項
        選擇公司_cb.Enabled = False
        採購選擇 = "B"
        '資料流
        If e.RowIndex = -1 Then Exit Sub '如果點到標題列，跳開結束
        採購單號_tb.Text = 採購單_dgv(0, e.RowIndex).Value.ToString()
        折扣比_tb.Text = 採購單_dgv(13, e.RowIndex).Value.ToString()
        稅金計算_ch.Checked = 採購單_dgv(14, e.RowIndex).Value
        稅金比_tb.Text = 採購單_dgv(15, e.RowIndex).Value.ToString()
        核對員_tb.Text = 採購單_dgv(4, e.RowIndex).Value.ToString()
        核對日期_tb.Text = 採購單_dgv(5, e.RowIndex).Value.ToString()
        詢價員_tb.Text = 採購單_dgv(6, e.RowIndex).Value.ToString()
        尋價日期_tb.Text = 採購單_dgv(7, e.RowIndex).Value.ToString()
        ' The company box follows the order number's prefix, matching the prefixes 生成新的採購訂單 uses
        ' when numbering. Any other prefix leaves the box unchanged.
        If Microsoft.VisualBasic.Strings.Left(採購單號_tb.Text, 3) = "HXI" Then
            選擇公司_cb.Text = "NORTHWIND MANUFACTURING"
        ElseIf Microsoft.VisualBasic.Strings.Left(採購單號_tb.Text, 3) = "PGS" Then
            選擇公司_cb.Text = "CONTOSO BUILDERS"
        End If
        供應商編碼_tb.Text = 採購單_dgv(1, e.RowIndex).Value.ToString() '取得流水碼
        ' The supplier lookup reuses the shared conn and dr and is keyed by the supplier code from
        ' column 1.
        conn.Close()
        PA1 = 供應商編碼_tb.Text '將簡稱拿去SQL_Module找該廠商的資料放到PA1
        SQL_建築物料採購單生成_供應商資料一() '再查一次供應商資料
        ' Only the first record is read. If nothing matches, 廠商_cb keeps its current text.
        If dr.Read Then
            廠商_cb.Text = dr("公司名")
            conn.Close()
        End If
        conn.Close()
        使用地點_tb.Text = 採購單_dgv(3, e.RowIndex).Value.ToString()
        需求日期_dtp.Value = 採購單_dgv(2, e.RowIndex).Value
        Set_明細清單()
        歷史單價_P.Visible = False
    End Sub
    ''' <summary>
    ''' 日期轉換格式
    ''' </summary>
    Private Sub Set_日期格式轉換()
        ' DTP1's eight-digit year-month-day form becomes the middle part of new order numbers.
        DTP = Format(Today, "yyyy/MM/dd") '現在時間日期
        DTP1 = Format(Today, "yyyyMMdd") '現在時間日期
        DTP2 = Format(需求日期_dtp.Value, "yyyy/MM/dd") '時間轉換，有些會轉格式有些不會轉
    End Sub
    ''' <summary>
    ''' 依照廠商類型決定其簡稱編碼
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub 類別管理_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 類別管理_cb.SelectedIndexChanged
        ' The category text reaches the lookup through PA20. A miss blanks the abbreviation, and
        ' that value, possibly empty, becomes PA before the supplier dropdown reloads.
        PA20 = 類別管理_cb.Text '將類別文字傳進去SQL程式PA20
        SQL_供應商類別管理_查詢() '然後跳轉到SQL_Module找出他的廠商簡稱
        If dr.Read Then
            供應商簡稱_tb.Text = dr("編碼").ToString '將找到的點選的廠商簡寫編碼顯示到設定的TextBox
        Else
            供應商簡稱_tb.Text = ""
        End If
        PA = 供應商簡稱_tb.Text
        廠商_cb_下拉表單資料載入()
    End Sub
    Private Sub 廠商_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商_cb.SelectedIndexChanged
        ' Writing the supplier's 流水碼 into 供應商編碼_tb fires that box's TextChanged handler, which
        ' runs Set_清單3.
        PA1 = 廠商_cb.Text
        SQL_建築物料採購單生成_供應商資料二() '跳入SQL_module建築物料採購單生成_供應商資料二進行資料搜尋
        If dr.Read Then
            地址_tb.Text = dr("公司地址") '搜尋後將資料填入TextBox
            電話_tb.Text = dr("公司電話1")
            郵件_tb.Text = dr("聯繫人1郵箱")
            傳真_tb.Text = dr("公司傳真1")
            供應商編碼_tb.Text = dr("流水碼") '這可能會與生成的採購單號分開，或是只生成一般採購時會使用，需要修改
        End If
        conn.Close()
    End Sub
    Private Sub 供應商編碼_tb_TextChanged(sender As Object, e As EventArgs) Handles 供應商編碼_tb.TextChanged
        Set_清單3()
    End Sub

    Private Sub 清空供應商_bt_Click(sender As Object, e As EventArgs) Handles 清空供應商_bt.Click
        ' Without an order number, nothing is cleared and no message shows.
        If 採購單號_tb.Text = "" Then Exit Sub
        SQL_採購單供應商_清空()
        MsgBox(對話框(5))
    End Sub

    ''' <summary>
    ''' The discount, tax switch and tax rate each recalculate the total, including when a grid-row
    ''' click sets them in code.
    ''' </summary>
    Private Sub 折扣比_tb_TextChanged(sender As Object, e As EventArgs) Handles 折扣比_tb.TextChanged
        總金額計算()
    End Sub

    Private Sub 稅金計算_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅金計算_ch.CheckedChanged
        總金額計算()
    End Sub

    Private Sub 稅金比_tb_TextChanged(sender As Object, e As EventArgs) Handles 稅金比_tb.TextChanged
        總金額計算()
    End Sub

    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        ' 確定新增 copies only the rows whose 表頭(28) cell is True.
        For i = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(28)).Value = True
        Next
    End Sub

    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        For i = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(i).Cells(表頭(28)).Value = False
        Next
    End Sub
    ''' <summary>
    ''' 點選生成採購單後，進入判斷是(A)新開單還(B)修改
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub 生成採購單_bt_Click(sender As Object, e As EventArgs) Handles 生成採購單_bt.Click
        ' Any mode other than "A" or "B" makes the button do nothing.
        If 採購選擇 = "A" Then
            生成新的採購訂單()
        ElseIf 採購選擇 = "B" Then
            修改的採購單存檔()
        End If
    End Sub
    Private Sub 生成新的採購訂單()

        '11,生成採購單，採購控制表新增資料----------------------------------------------------------------------------------
        If 選擇公司_cb.Text = "NORTHWIND MANUFACTURING" Then '如果選擇公司是HXI

            ' Numbers take the form prefix-C-date-sequence, with the sequence zero-padded to three
            ' digits: 7 gives -007, 42 gives -042 and 123 gives -123.
            Set_日期格式轉換()
            ' Sequences are tried from 1 upward, and the first one the control-table query finds
            ' no row for is kept. Setting i to 999 makes Next end the loop.
            For i = 1 To 999 '某件最大數量 999
                Dim 數值 As Integer = 0 + i
                If 數值 < 10 Then
                    採購單號_tb.Text = "HXI-C-" + DTP1 + "-00" & 數值
                ElseIf 數值 > 9 And 數值 < 100 Then
                    採購單號_tb.Text = "HXI-C-" + DTP1 + "-0" & 數值
                ElseIf 數值 > 99 Then
                    採購單號_tb.Text = "HXI-C-" + DTP1 + "-" & 數值
                End If
                PA1 = 採購單號_tb.Text
                SQL_採購單控制表_單號最後一筆()
                If dr.Read Then

                Else
                    i = 999
                    conn.Close()
                End If
                conn.Close() '每次寫入後關閉SQL連結'------------------------------------
            Next
            確定新增() '11-1，採購控制表新增資料

        ElseIf 選擇公司_cb.Text = "CONTOSO BUILDERS" Then '如果選擇公司是PGS
            Set_日期格式轉換()
            ' This is the same search with the PGS prefix. Company text that matches neither
            ' branch skips numbering and saving.
            For i = 1 To 999 '某件最大數量 999
                Dim 數值 As Integer = 0 + i
                If 數值 < 10 Then
                    採購單號_tb.Text = "PGS-C-" + DTP1 + "-00" & 數值
                ElseIf 數值 > 9 And 數值 < 100 Then
                    採購單號_tb.Text = "PGS-C-" + DTP1 + "-0" & 數值
                ElseIf 數值 > 99 Then
                    採購單號_tb.Text = "PGS-C-" + DTP1 + "-" & 數值
                End If
                PA1 = 採購單號_tb.Text
                SQL_採購單控制表_單號最後一筆()
                If dr.Read Then

                Else
                    i = 999
                    conn.Close()
                End If
                conn.Close() '每次寫入後關閉SQL連結
            Next
            確定新增() '11-1，採購控制表新增資料
        End If

    End Sub
    Private Sub 修改的採購單存檔()
        ' An empty supplier name stops the save with message 5.
        If 廠商_cb.Text = "" Then
            MsgBox(對話框(5))
            Exit Sub
        End If
        Set_日期格式轉換()
        PA1 = 供應商編碼_tb.Text
        PA2 = 使用地點_tb.Text
        PA3 = 折扣比_tb.Text
        BL1 = 稅金計算_ch.Checked
        PA4 = 稅金比_tb.Text
        ' The header edit is keyed by the order number in PA5. PA4 carries the tax rate here and
        ' is reused below for each row's KEY.
        PA5 = 採購單號_tb.Text
        SQL_採購單控制表_編輯()
        conn.Close()
        ' Every row is written back, ticked or not. 資料數 lets 進度條 advance the progress bar, and
        ' each update uses the row's 項次 and KEY.
        For i = 0 To 明細_dgv.Rows.Count - 1 '最後顯示100%就結束
            資料數 = 明細_dgv.Rows.Count
            MyMoule.進度條()
            PA6 = 明細_dgv.Rows(i).Cells(表頭(14)).Value '單位
            PA7 = 明細_dgv.Rows(i).Cells(表頭(26)).Value '單價
            PA8 = 明細_dgv.Rows(i).Cells(表頭(15)).Value '數量
            PA9 = 明細_dgv.Rows(i).Cells(表頭(16)).Value '折扣價
            PA10 = 明細_dgv.Rows(i).Cells("項次").Value
            PA4 = 明細_dgv.Rows(i).Cells("KEY").Value
            SQL_採購單明細表_修改() '11-3，採購明細表新增資料
            conn.Close()
        Next
        ' Both lists reload, then the progress bar and 最終數 return to zero for the next run.
        Set_清單1() '5-1,2
        Set_清單2() '-----------------------------'生成採購單，採購明細表和隱藏的請購單表新增資料
        MsgBox(對話框(4))
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    Private Sub 確定新增()


        Set_日期格式轉換()
        ' Saving needs an order number, a supplier code and at least one detail row. Otherwise
        ' message 0 shows and nothing is written.
        If 採購單號_tb.Text = "" Or 供應商編碼_tb.Text = "" Or 明細_dgv.Rows.Count = 0 Then
            MsgBox(對話框(0))
            Exit Sub
        End If

        PA1 = 採購單號_tb.Text '將自動生成的單號帶入採購控制表------------------------------
        PA2 = 供應商編碼_tb.Text
        PA3 = 使用地點_tb.Text
        PA4 = QQQ2
        PA5 = QQQ3
        PA6 = QQQ1
        PA7 = 折扣比_tb.Text
        BL1 = 稅金計算_ch.Checked
        PA8 = 稅金比_tb.Text
        ' The header insert and the requisition status update both run on the PA values set above
        ' before the connection is closed.
        SQL_採購單控制表_新增() '11-1，採購控制表新增資料
        SQL_請購單控制表_轉採修改() '2-3，將送出的請購單表的"狀態"和時間更新
        conn.Close()
        For i = 0 To 明細_dgv.Rows.Count - 1 '最後顯示100%就結束
            資料數 = 明細_dgv.Rows.Count
            MyMoule.進度條()
            ' For each ticked row, the requisition detail is updated and a purchase detail
            ' inserted. The PA fields of the header step are reused for the row's values.
            If 明細_dgv.Rows(i).Cells(表頭(28)).Value = True Then
                PA9 = 明細_dgv.Rows(i).Cells(表頭(28)).Value
                PA2 = 明細_dgv.Rows(i).Cells(表頭(18)).Value '序號
                PA3 = 明細_dgv.Rows(i).Cells("項次").Value
                PA4 = 明細_dgv.Rows(i).Cells(表頭(12)).Value
                PA5 = 明細_dgv.Rows(i).Cells(表頭(13)).Value
                PA6 = 明細_dgv.Rows(i).Cells(表頭(14)).Value '單位
                NU1 = 明細_dgv.Rows(i).Cells(表頭(15)).Value '數量
                PA8 = 明細_dgv.Rows(i).Cells(表頭(16)).Value '折扣價
                PA10 = 明細_dgv.Rows(i).Cells(表頭(26)).Value '單價
                PA11 = 明細_dgv.Rows(i).Cells("群組碼").Value '群組碼
                PA12 = 明細_dgv.Rows(i).Cells("料號原則").Value '料號原則
                PA13 = 明細_dgv.Rows(i).Cells("料號").Value '料號
                PA14 = 明細_dgv.Rows(i).Cells(表頭(134)).Value
                PA15 = 明細_dgv.Rows(i).Cells(表頭(19)).Value
                SQL_請購單明細表_轉採修改() '2-3，將送出的請購單明細表的"狀態"和時間更新
                SQL_採購單明細表_新增() '11-3，採購明細表新增資料
                conn.Close()
            End If
        Next
        Set_清單1() '5-1,2
        Set_清單2() '-----------------------------'生成採購單，採購明細表和隱藏的請購單表新增資料
        MsgBox(對話框(1))
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0

    End Sub

    Private Sub 料號_bt_Click(sender As Object, e As EventArgs) Handles 料號_bt.Click
        ' The comparison data loads first. If 料號1_tb is still empty afterwards, message 10 shows
        ' and the panel stays as it was.
        Set_料號比價()
        If 料號1_tb.Text = "" Then
            MsgBox(對話框(10))
            Exit Sub
        End If
        ' The button toggles the history panel, and the chart is redrawn only when the panel
        ' opens.
        If 歷史單價_P.Visible Then
            歷史單價_P.Visible = False
        Else
            歷史單價_P.Visible = True
            繪圖()
        End If
    End Sub
    Private Sub 繪圖()
        ' Clearing the series first avoids adding a series name that already exists, which
        ' Series.Add rejects.
        Chart1.Series.Clear() '把圖表初始化
        Chart1.ChartAreas(0).AxisX.Minimum = 0 '讓x軸可以從0開始
        If 品名_tb.Text <> "" Then
            If 折線圖_ch.Checked Then
                ' The _1 suffix lets the line series sit beside the column series named after the
                ' product.
                Chart1.Series.Add(品名_tb.Text + "_1") '設定顯示新增資料
                Chart1.Series(品名_tb.Text + "_1").ChartType = DataVisualization.Charting.SeriesChartType.Line '設定顯示形式為折線
                Chart1.Series(品名_tb.Text + "_1").IsVisibleInLegend = False '設定讓他不和右側顯示，要和右側合併就叫他string.value
            End If
            If 長條圖_ch.Checked Then
                Chart1.Series.Add(品名_tb.Text) '設定顯示新增資料(出問題時為重複資料)
                Chart1.Series(品名_tb.Text).ChartType = DataVisualization.Charting.SeriesChartType.Column
            End If
            ' Each history row gives one point, with X from the 表頭(134) cell and Y from the unit
            ' price, both passed as strings.
            For i = 0 To 料號_dgv.Rows.Count - 1
                If 長條圖_ch.Checked Then
                    Chart1.Series(品名_tb.Text).Points.AddXY(料號_dgv.Rows(i).Cells(表頭(134)).Value.ToString, 料號_dgv.Rows(i).Cells(表頭(26)).Value.ToString) 'AddXY是X軸對應y軸，把資料一個軸一個軸填入
                End If
                If 折線圖_ch.Checked Then
                    Chart1.Series(品名_tb.Text + "_1").Points.AddXY(料號_dgv.Rows(i).Cells(表頭(134)).Value.ToString, 料號_dgv.Rows(i).Cells(表頭(26)).Value.ToString)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one choice: the clicked box is ticked, the others unticked,
    ''' the setting saved and the grid reloaded.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_1()

        Set_明細清單()
    End Sub

    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Set_明細清單()
    End Sub

    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' The image goes to the zoom window through 圖片傳遞 before the window opens modally.
    ''' </summary>
    Private Sub 物料圖1_pb_Click(sender As Object, e As EventArgs) Handles 物料圖1_pb.Click
        If IsNothing(物料圖1_pb.Image) Then '如果圖1是空的話，就不繼續，不做動作
            Exit Sub
        Else
            圖片傳遞 = 物料圖1_pb.Image()
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        ' The box keeps the state the click gave it, so the click's only effect is reloading the
        ' detail grid.
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If

        Set_明細清單()
    End Sub
End Class
