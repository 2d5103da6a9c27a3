' Handles the contract quotation form's buttons for adding and deleting payment-detail rows in
' five installment grids, switching the display currency, and adding rows to the quotation summary
' grid. Values pass to the SQL_ and Set_ helpers only through shared fields: PA holds the contract
' key, PA1 to PA10 (plus NU1 and NU2) hold row values, and each field is set before its helper is
' called. The grids are saved back first (合約明細存檔 or 報價總表存檔), then one row is inserted or deleted,
' and then the affected grids are reloaded, so that unsaved edits survive the reload. Summary rows
' get a serial made of "GT" and nine digits, and a three-digit 排序 number.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each of the five installment grids, every row is written back through one SQL_合約明細修改
    ''' call, with the installment number "1" to "5" in PA1 and the row's 細項, 內容, 比例 and 金額 cells in
    ''' PA2, PA3, NU1 and NU2. An empty grid makes its loop run zero times, because For 0 To -1 does
    ''' not execute. The add and delete handlers call this before they reload the grids, so that
    ''' edits typed into the grids are kept.
    ''' </summary>
    Private Sub 合約明細存檔()
        For i = 0 To 第1期_dgv.Rows.Count - 1
            PA1 = "1"
            PA2 = 第1期_dgv.Rows(i).Cells("細項").Value
            PA3 = 第1期_dgv.Rows(i).Cells("內容").Value
            NU1 = 第1期_dgv.Rows(i).Cells("比例").Value
            NU2 = 第1期_dgv.Rows(i).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For i = 0 To 第2期_dgv.Rows.Count - 1
            PA1 = "2"
            PA2 = 第2期_dgv.Rows(i).Cells("細項").Value
            PA3 = 第2期_dgv.Rows(i).Cells("內容").Value
            NU1 = 第2期_dgv.Rows(i).Cells("比例").Value
            NU2 = 第2期_dgv.Rows(i).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For i = 0 To 第3期_dgv.Rows.Count - 1
            PA1 = "3"
            PA2 = 第3期_dgv.Rows(i).Cells("細項").Value
            PA3 = 第3期_dgv.Rows(i).Cells("內容").Value
            NU1 = 第3期_dgv.Rows(i).Cells("比例").Value
            NU2 = 第3期_dgv.Rows(i).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For i = 0 To 第4期_dgv.Rows.Count - 1
            PA1 = "4"
            PA2 = 第4期_dgv.Rows(i).Cells("細項").Value
            PA3 = 第4期_dgv.Rows(i).Cells("內容").Value
            NU1 = 第4期_dgv.Rows(i).Cells("比例").Value
            NU2 = 第4期_dgv.Rows(i).Cells("金額").Value
            SQL_合約明細修改()
        Next
        For i = 0 To 第5期_dgv.Rows.Count - 1
            PA1 = "5"
            PA2 = 第5期_dgv.Rows(i).Cells("細項").Value
            PA3 = 第5期_dgv.Rows(i).Cells("內容").Value
            NU1 = 第5期_dgv.Rows(i).Cells("比例").Value
            NU2 = 第5期_dgv.Rows(i).Cells("金額").Value
            SQL_合約明細修改()
        Next
    End Sub

    ''' <summary>
    ''' Nothing is saved or added unless both contract fields are filled and 工程款6_nud is exactly
    ''' 100. After that, all grids are saved, one row is appended to the installment on the selected
    ''' tab, and all five grids are reloaded.
    ''' </summary>
    Private Sub 新增資料_bt_Click(sender As Object, e As EventArgs) Handles 新增資料_bt.Click
        If 合約編號_cb.Text = "" Or 合約編號1_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成明細!!!")
            Else
                MsgBox("Not enough information to generate details!!!")
            End If
        Else
            If 工程款6_nud.Value <> 100 Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("工程款估驗 不等於 100%!!")
                Else
                    MsgBox("Project appraisal is not equal to 100%!!")
                End If
            Else
                ' The add path uses 合約編號_tb.Text as PA for both saving and inserting, while the
                ' delete handler builds PA from the four key parts.
                PA = 合約編號_tb.Text
                合約明細存檔()
                Dim MS1 As String
                If 系統語言 = "繁體中文" Then
                    MS1 = "合約工期款項細分不可大於10筆!!!"
                Else
                    MS1 = "The subdivision of the contract duration payment cannot be more than 10!!!"
                End If
                ' Tab index 0 to 4 maps to installment "1" to "5". Any other index inserts
                ' nothing, but the grids are still reloaded and the completion message still
                ' appears.
                If TabControl2.SelectedIndex = 0 Then
                    ' A grid that already holds 10 rows blocks the insert. Exit Sub skips the
                    ' reload and the message, but 合約明細存檔 has already run.
                    If 第1期_dgv.Rows.Count = 10 Then
                        MsgBox(MS1)
                        Exit Sub
                    Else
                        PA1 = "1"
                        ' The new row's 細項 is the next position. For example, a grid with 3 rows
                        ' gives PA2 = 4.
                        PA2 = 第1期_dgv.Rows.Count + 1
                        SQL_合約明細新增()
                    End If
                ElseIf TabControl2.SelectedIndex = 1 Then
                    If 第2期_dgv.Rows.Count = 10 Then
                        MsgBox(MS1)
                        Exit Sub
                    Else
                        PA1 = "2"
                        PA2 = 第2期_dgv.Rows.Count + 1
                        SQL_合約明細新增()
                    End If
                ElseIf TabControl2.SelectedIndex = 2 Then
                    If 第3期_dgv.Rows.Count = 10 Then
                        MsgBox(MS1)
                        Exit Sub
                    Else
                        PA1 = "3"
                        PA2 = 第3期_dgv.Rows.Count + 1
                        SQL_合約明細新增()
                    End If
                ElseIf TabControl2.SelectedIndex = 3 Then
                    If 第4期_dgv.Rows.Count = 10 Then
                        MsgBox(MS1)
                        Exit Sub
                    Else
                        PA1 = "4"
                        PA2 = 第4期_dgv.Rows.Count + 1
                        SQL_合約明細新增()
                    End If
                ElseIf TabControl2.SelectedIndex = 4 Then
                    If 第5期_dgv.Rows.Count = 10 Then
                        MsgBox(MS1)
                        Exit Sub
                    Else
                        PA1 = "5"
                        PA2 = 第5期_dgv.Rows.Count + 1
                        SQL_合約明細新增()
                    End If
                End If
                ' Each Set_合約明細n call is preceded by its own installment number in PA1, so PA1 has
                ' to be reassigned before every call.
                PA = 合約編號_tb.Text
                PA1 = "1"
                Set_合約明細1()
                PA1 = "2"
                Set_合約明細2()
                PA1 = "3"
                Set_合約明細3()
                PA1 = "4"
                Set_合約明細4()
                PA1 = "5"
                Set_合約明細5()
                If 系統語言 = "繁體中文" Then
                    MsgBox("新增完成!!")
                Else
                    MsgBox("Added complete!!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleting also needs 明細選項_bt.Text, which is used as the 細項 of the row to remove from the
    ''' installment on the selected tab.
    ''' </summary>
    Private Sub 刪除資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除資料_bt.Click
        If 合約編號_cb.Text = "" Or 合約編號1_tb.Text = "" Or 明細選項_bt.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法刪除明細!!")
            Else
                MsgBox("Not enough information to delete details!!")
            End If
        Else
            If 工程款6_nud.Value <> 100 Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("工程款估驗 不等於 100%!!")
                Else
                    MsgBox("Project appraisal is not equal to 100%!!")
                End If
            Else
                ' The key is composed as cb-1tb, a space, then 2tb-3tb. For example, parts "A",
                ' "01", "B" and "02" give "A-01 B-02".
                PA = 合約編號_cb.Text + "-" + 合約編號1_tb.Text + " " + 合約編號2_tb.Text + "-" + 合約編號3_tb.Text
                合約明細存檔()
                If TabControl2.SelectedIndex = 0 Then
                    PA1 = "1"
                    PA2 = 明細選項_bt.Text
                    SQL_合約明細刪除()
                ElseIf TabControl2.SelectedIndex = 1 Then
                    PA1 = "2"
                    PA2 = 明細選項_bt.Text
                    SQL_合約明細刪除()
                ElseIf TabControl2.SelectedIndex = 2 Then
                    PA1 = "3"
                    PA2 = 明細選項_bt.Text
                    SQL_合約明細刪除()
                ElseIf TabControl2.SelectedIndex = 3 Then
                    PA1 = "4"
                    PA2 = 明細選項_bt.Text
                    SQL_合約明細刪除()
                ElseIf TabControl2.SelectedIndex = 4 Then
                    PA1 = "5"
                    PA2 = 明細選項_bt.Text
                    SQL_合約明細刪除()
                End If
                ' PA is built the same way again before the five grids are reloaded.
                PA = 合約編號_cb.Text + "-" + 合約編號1_tb.Text + " " + 合約編號2_tb.Text + "-" + 合約編號3_tb.Text
                PA1 = "1"
                Set_合約明細1()
                PA1 = "2"
                Set_合約明細2()
                PA1 = "3"
                Set_合約明細3()
                PA1 = "4"
                Set_合約明細4()
                PA1 = "5"
                Set_合約明細5()
                If 系統語言 = "繁體中文" Then
                    MsgBox("刪除完成!!")
                Else
                    MsgBox("Delete complete!!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs on every text change. The text goes into PA30 and SQL_客戶資料讀取 is called. If dr
    ''' returns a row, the customer name, 負責人 and address fields are filled in. conn is closed
    ''' whether or not a row was found.
    ''' </summary>
    Private Sub 合約編號1_tb_TextChanged(sender As Object, e As EventArgs) Handles 合約編號1_tb.TextChanged
        PA30 = 合約編號1_tb.Text
        SQL_客戶資料讀取()
        If dr.Read Then
            客戶名稱_tb.Text = dr("客戶名稱")
            負責人_A_cb.Text = dr("負責人")
            客戶地址_tb.Text = dr("地址")
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' The four currency checkboxes act as one radio group. Each click handler checks only its own
    ''' box, so the If chain that follows always picks the clicked currency. 幣別 is a suffix for
    ''' column names such as "UNIT PRICE" + 幣別, giving "UNIT PRICE (USD)". Both tables are then
    ''' rebuilt so that their columns carry the new suffix.
    ''' </summary>
    Private Sub 美金_ch_Click(sender As Object, e As EventArgs) Handles 美金_ch.Click
        美金_ch.Checked = True
        台幣_ch.Checked = False
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = False
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
        Set_合約報價明細表()
        Set_合約報價總表()
    End Sub

    ''' <summary>
    ''' Works the same way as the USD handler, leaving 幣別 as " (TWD)" before the two tables are
    ''' rebuilt.
    ''' </summary>
    Private Sub 台幣_ch_Click(sender As Object, e As EventArgs) Handles 台幣_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = True
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = False
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
        Set_合約報價明細表()
        Set_合約報價總表()
    End Sub

    ''' <summary>
    ''' Works the same way, leaving 幣別 as " (RMB)".
    ''' </summary>
    Private Sub 人民幣_ch_Click(sender As Object, e As EventArgs) Handles 人民幣_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = False
        人民幣_ch.Checked = True
        印尼盾_ch.Checked = False
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
        Set_合約報價明細表()
        Set_合約報價總表()
    End Sub

    ''' <summary>
    ''' Works the same way, leaving 幣別 as " (RP)".
    ''' </summary>
    Private Sub 印尼盾_ch_Click(sender As Object, e As EventArgs) Handles 印尼盾_ch.Click
        美金_ch.Checked = False
        台幣_ch.Checked = False
        人民幣_ch.Checked = False
        印尼盾_ch.Checked = True
        If 美金_ch.Checked = True Then
            幣別 = " (USD)"
        ElseIf 台幣_ch.Checked = True Then
            幣別 = " (TWD)"
        ElseIf 人民幣_ch.Checked = True Then
            幣別 = " (RMB)"
        ElseIf 印尼盾_ch.Checked = True Then
            幣別 = " (RP)"
        End If
        Set_合約報價明細表()
        Set_合約報價總表()
    End Sub

    ''' <summary>
    ''' Builds the next summary serial into PA9. The last 9 characters of the returned 流水號 are read
    ''' as a number, 1 is added, and the result is zero-padded after "GT". For example,
    ''' "GT000000041" gives 41, then 42, then "GT000000042". With no row, EDR starts at 0 and the
    ''' result is "GT000000001".
    ''' </summary>
    Private Sub 合約報價總表_最後一筆資料()
        SQL_合約報價總表_最後一筆資料()
        If dr.Read Then
            EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("流水號").ToString, 9))
        Else
            EDR = 0
        End If
        ' The connection is closed before the padding, because the steps that follow use only EDR.
        conn.Close()
        EDR += 1
        ' Each range adds just enough zeros to keep nine digits. For example, 42 falls in 10 to 99
        ' and gets seven zeros. From 100000000 on, the digits are appended with no padding.
        If EDR < 10 Then
            ESTR = "GT00000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "GT0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "GT000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "GT00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "GT0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "GT000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "GT00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "GT0" & EDR
        ElseIf EDR > 99999999 Then
            ESTR = "GT" & EDR
        End If
        PA9 = ESTR
    End Sub

    ''' <summary>
    ''' Inserts one summary row using PA and PA2 to PA8 as the caller set them. The serial goes into
    ''' PA9, PA10 is cleared, and 排序 is the last one plus 1, padded to three digits. For example,
    ''' "007" becomes "008", "099" becomes "100", and with no rows, "00" becomes "001".
    ''' </summary>
    Private Sub 總表範例新增()
        合約報價總表_最後一筆資料()
        PA10 = ""
        SQL_合約報價總表_最後一筆排序()
        If dr.Read Then
            PA1 = dr("排序")
        Else
            PA1 = "00"
        End If
        conn.Close()
        NUM1 = Double.Parse(PA1) + 1
        If NUM1 < 10 Then
            PA1 = "00" & NUM1
        ElseIf NUM1 > 9 And NUM1 < 100 Then
            PA1 = "0" & NUM1
        ElseIf NUM1 > 99 Then
            PA1 = NUM1
        End If
        SQL_合約報價總表_新增資料()
    End Sub

    ''' <summary>
    ''' With an empty summary grid, five rows are inserted in this order: a blank row, management
    ''' fee "^", discount "#" with QTY "1", tax "*", and grand total "@". Otherwise, only the marker
    ''' rows that are missing are added, in the same order, each appended with the next 排序.
    ''' </summary>
    Private Sub 總表範例_bt_Click(sender As Object, e As EventArgs) Handles 總表範例_bt.Click
        If 報價總表_dgv.Rows.Count = 0 Then
            For i = 1 To 5
                PA = 合約編號_tb.Text
                If i = 1 Then
                    PA2 = ""
                    PA3 = ""
                    PA4 = ""
                    PA5 = "0"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                ElseIf i = 2 Then
                    PA2 = "^"
                    PA3 = "管理費 7%"
                    PA4 = ""
                    PA5 = "0"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                ElseIf i = 3 Then
                    PA2 = "#"
                    PA3 = "折讓 Discount"
                    PA4 = ""
                    PA5 = "1"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                ElseIf i = 4 Then
                    PA2 = "*"
                    PA3 = "稅金 11% Tax"
                    PA4 = ""
                    PA5 = "0"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                ElseIf i = 5 Then
                    PA2 = "@"
                    PA3 = "總計 Grand Total"
                    PA4 = ""
                    PA5 = "0"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                End If
                總表範例新增()
            Next
            Set_合約報價總表()
        Else
            Dim GGG As Boolean = True
            Dim FFF As Boolean = True
            Dim DDD As Boolean = True
            Dim SSS As Boolean = True
            For i = 0 To 報價總表_dgv.Rows.Count - 1
                ' A row counts as present only when its ITEM symbol and the first two characters
                ' of its DESCRIPTION both match. A "^" row whose description was retyped is
                ' treated as missing, so another one is added.
                If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "^" And Microsoft.VisualBasic.Left(報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString, 2) = "管理" Then
                    GGG = False
                    Exit For
                End If
            Next
            For i = 0 To 報價總表_dgv.Rows.Count - 1
                If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" And Microsoft.VisualBasic.Left(報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString, 2) = "稅金" Then
                    FFF = False
                    Exit For
                End If
            Next
            For i = 0 To 報價總表_dgv.Rows.Count - 1
                If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" And Microsoft.VisualBasic.Left(報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString, 2) = "總計" Then
                    DDD = False
                    Exit For
                End If
            Next
            For i = 0 To 報價總表_dgv.Rows.Count - 1
                If 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "#" And Microsoft.VisualBasic.Left(報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString, 2) = "折讓" Then
                    SSS = False
                    Exit For
                End If
            Next
            ' The blank separator row is added when the management, tax or total row is missing. A
            ' missing discount row alone does not add it.
            If GGG = True Or FFF = True Or DDD = True Then
                PA = 合約編號_tb.Text
                PA2 = ""
                PA3 = ""
                PA4 = ""
                PA5 = "0"
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                總表範例新增()
            End If
            If GGG = True Then
                PA = 合約編號_tb.Text
                PA2 = "^"
                PA3 = "管理費 7%"
                PA4 = ""
                PA5 = "0"
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                總表範例新增()
            End If
            If SSS = True Then
                PA = 合約編號_tb.Text
                PA2 = "#"
                PA3 = "折讓 Discount"
                PA4 = ""
                PA5 = "1"
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                總表範例新增()
            End If
            If FFF = True Then
                PA = 合約編號_tb.Text
                PA2 = "*"
                PA3 = "稅金 11% Tax"
                PA4 = ""
                PA5 = "0"
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                總表範例新增()
            End If
            If DDD = True Then
                PA = 合約編號_tb.Text
                PA2 = "@"
                PA3 = "總計 Grand Total"
                PA4 = ""
                PA5 = "0"
                PA6 = "0"
                PA7 = "0"
                PA8 = ""
                總表範例新增()
            End If
            Set_合約報價總表()
        End If
    End Sub

    ''' <summary>
    ''' Each summary row is written through SQL_合約報價總表_存檔, with its cells in PA1 to PA10, and
    ''' SQL_合約修改_報價說明 follows. The price and amount columns are found by name with 幣別 appended, so
    ''' 幣別 must match the columns the grid was built with. For example, " (USD)" reads "AMOUNT
    ''' (USD)".
    ''' </summary>
    Private Sub 報價總表存檔()
        For i = 0 To 報價總表_dgv.Rows.Count - 1
            PA1 = 報價總表_dgv.Rows(i).Cells("排序").Value.ToString
            PA2 = 報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString
            PA3 = 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString
            PA4 = 報價總表_dgv.Rows(i).Cells("UNIT").Value.ToString
            PA5 = 報價總表_dgv.Rows(i).Cells("QTY").Value.ToString
            PA6 = 報價總表_dgv.Rows(i).Cells("UNIT PRICE" + 幣別).Value.ToString
            PA7 = 報價總表_dgv.Rows(i).Cells("AMOUNT" + 幣別).Value.ToString
            PA8 = 報價總表_dgv.Rows(i).Cells("REMARKS").Value.ToString
            PA9 = 報價總表_dgv.Rows(i).Cells("流水號").Value.ToString
            PA10 = 報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString
            SQL_合約報價總表_存檔()
        Next
        SQL_合約修改_報價說明()

    End Sub

    ''' <summary>
    ''' Asks how many blank summary rows to add and rejects non-numeric input. The grid is saved
    ''' first so that edits survive the reload. Each row gets a fresh serial. Afterwards the grid is
    ''' reloaded, 排序 is renumbered by position, and the grid is saved again.
    ''' </summary>
    Private Sub 新增資料1_bt_Click(sender As Object, e As EventArgs) Handles 新增資料1_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            Dim ML2 As String
            If 系統語言 = "繁體中文" Then
                ML2 = "請輸入要新增幾行空白欄位!! (請輸入數字)"
            Else
                ML2 = "Please enter a few blank fields to add!! (Please enter a number)"
            End If
            PA20 = InputBox(ML2, "")
            If Not IsNumeric(PA20) Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("你輸入的不是數字!!")
                Else
                    MsgBox("You are not entering numbers!!")
                End If
            Else
                報價總表存檔()
                ' IsNumeric accepts decimals, and CInt rounds them to even, so "2.5" gives 2 rows.
                ' An input of 0 or less adds nothing but still reloads and saves.
                For i = 1 To CInt(PA20)
                    PA = 合約編號_tb.Text
                    PA2 = ""
                    PA3 = ""
                    PA4 = ""
                    PA5 = "0"
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                    合約報價總表_最後一筆資料()
                    PA10 = ""
                    ' With 選擇項_tb empty, rows are appended with the next three-digit 排序, in the
                    ' same way as 總表範例新增.
                    If 選擇項_tb.Text = "" Then
                        SQL_合約報價總表_最後一筆排序()
                        If dr.Read Then
                            PA1 = dr("排序")
                        Else
                            PA1 = "00"
                        End If
                        conn.Close()
                        NUM1 = Double.Parse(PA1) + 1
                        If NUM1 < 10 Then
                            PA1 = "00" & NUM1
                        ElseIf NUM1 > 9 And NUM1 < 100 Then
                            PA1 = "0" & NUM1
                        ElseIf NUM1 > 99 Then
                            PA1 = NUM1
                        End If
                    Else
                        ' Every row added in this loop gets the same 排序, for example "005-1". The
                        ' renumbering below replaces these with distinct positional numbers.
                        PA1 = 選擇項3_tb.Text + "-1"
                    End If
                    SQL_合約報價總表_新增資料()
                Next
                Set_合約報價總表()
                ' The 排序 cells are rewritten from grid positions as three digits: row 0 becomes
                ' "000", row 12 becomes "012", and row 150 becomes "150". The second save then
                ' stores them.
                For i = 0 To 報價總表_dgv.Rows.Count - 1
                    If i < 10 Then
                        報價總表_dgv.Rows(i).Cells("排序").Value = "00" & i
                    ElseIf i > 9 And i < 100 Then
                        報價總表_dgv.Rows(i).Cells("排序").Value = "0" & i
                    ElseIf i > 99 Then
                        報價總表_dgv.Rows(i).Cells("排序").Value = i
                    End If
                Next
                報價總表存檔()
            End If

        End If
    End Sub
End Class
