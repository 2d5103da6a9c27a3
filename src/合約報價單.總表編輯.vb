' Handles the contract quotation form's summary-table editing: saving and deleting summary rows,
' applying a percentage discount and rounding the total down to whole digits, filling the summary
' row editor, and a small four-function calculator. Saving copies form fields into shared PA and
' BL fields just before the SQL_業務系統管理 calls, which take no arguments, and then reloads the grids.
' The discount logic finds rows by marker text: DESCRIPTION "折讓 Discount" for the discount row and
' ITEM "@" for the grand-total row. 合計項_cb sets those markers when rows are entered.
Imports System.Net.NetworkInformation
Imports CefSharp
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With an empty summary grid this does nothing and shows no message; the click handler at 58
    ''' checks the same condition and reports it. Otherwise it saves the summary, fills the shared
    ''' fields, writes the contract, then reloads the summary grid and the contract list.
    ''' </summary>
    Private Sub 報價總表存檔按鈕()
        If 報價總表_dgv.Rows.Count = 0 Then

        Else
            報價總表存檔()
            PA37 = 合約種類_cb.Text
            PA36 = 合約種類_tb.Text
            PA = 合約編號_tb.Text
            PA36 = 客戶名稱_tb.Text
            PA35 = 負責人_A_cb.Text
            PA34 = 工程地點_tb.Text
            PA33 = 客戶地址_tb.Text
            PA32 = 工程名稱_中_tb.Text
            PA31 = 工程名稱_英_tb.Text
            PA30 = 選擇公司_cb.Text
            PA29 = 負責人_B_cb.Text
            PA28 = 我司地址_tb.Text
            PA27 = NUD3.Value
            PA26 = 工程款1_nud.Value
            PA25 = 工程款2_nud.Value
            PA24 = 工程款3_nud.Value
            PA23 = 工程款4_nud.Value
            PA22 = 工程款5_nud.Value
            PA21 = 工期_nud.Value
            PA20 = 逾期_bt.Text
            PA19 = 最高扣款_bt.Text
            PA18 = 逾期_英_bt.Text
            PA17 = 最高扣款_英_bt.Text
            PA16 = 減價_bt.Text
            PA15 = 廠區_中文_tb.Text
            PA14 = 頁數_bt.Text
            PA12 = 合約種類_cb.Text
            PA13 = Format(立約日期_dtp.Value, "yyyy/MM/dd")
            PA44 = 合約編號2_tb.Text
            PA45 = 合約編號3_tb.Text
            PA46 = 合約編號1_tb.Text
            PA47 = 工程期_ch.Text
            BL1 = 合約停止_ch.Checked
            PA10 = 折讓比例_nud.Value
            PA9 = 歸零位數_nud.Value
            BL2 = 稅前歸零_ch.Checked
            BL3 = 稅後歸零_ch.Checked
            ' The first checked box wins, in the order 美金, 台幣, 人民幣, 印尼盾. If none is checked, PA11
            ' keeps whatever value it already held.
            If 美金_ch.Checked = True Then PA11 = "美金" Else If 台幣_ch.Checked = True Then PA11 = "台幣" Else If 人民幣_ch.Checked = True Then PA11 = "人民幣" Else If 印尼盾_ch.Checked = True Then PA11 = "印尼盾"
            匯率()
            ' 匯率1 is read only after 匯率() has run, so these two steps must stay in this order.
            PA48 = 匯率1

            ' The call takes no arguments. Every PA and BL field above is assigned first, so any
            ' new field this save needs must be set before this line.
            SQL_業務系統管理.SQL_合約修改1()
            Set_合約報價總表()
            Set_合約清單()
        End If
    End Sub
    ''' <summary>
    ''' Full save sequence: the summary and contract header, then the detail rows, then a reload of
    ''' the detail grid, the estimated profit, and 計算顯示3. 資料數 is set to the detail row count before
    ''' the progress window opens. Messages follow 系統語言; any value other than "繁體中文" gets English.
    ''' </summary>
    Sub 報價總表存檔_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 報價總表存檔_bt.Click
        If 報價總表_dgv.Rows.Count = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有可以存檔的資料!!")
            Else
                MsgBox("No data to archive!!")
            End If
        Else
            資料數 = 報價明細表_dgv.Rows.Count
            進度條視窗.Show()
            報價總表存檔按鈕()
            報價明細表存檔()
            Set_合約報價明細表()
            預估利潤存檔()
            SQL_Module.MyModule1.計算顯示3()
            If 系統語言 = "繁體中文" Then
                MsgBox("存檔完成!!")
            Else
                MsgBox("Archive complete!!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty 總表流水_tb means no row is selected. Otherwise the current summary is saved first,
    ''' then the row is deleted by its serial and the grid is reloaded.
    ''' </summary>
    Sub 總表選擇刪除_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 總表選擇刪除_bt.Click
        If 總表流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                    MsgBox("請先選擇要刪除的資料是哪一筆!!")
            Else
                    MsgBox("Please select which data to delete first!!")
            End If

        Else
            報價總表存檔()
            ' PA9 is reused here for the serial number; the save path at 46 uses the same field
            ' for 歸零位數_nud.
            PA9 = 總表流水_tb.Text
            SQL_業務系統管理.SQL_合約報價總表_刪除資料()
            Set_合約報價總表()
        End If
    End Sub

    ''' <summary>
    ''' Each click flips the first column between shown and hidden; nothing happens when the grid
    ''' has no rows.
    ''' </summary>
    Sub 排序1_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 排序1_bt.Click
        If 報價總表_dgv.Rows.Count > 0 Then
            If 報價總表_dgv.Columns(0).Visible = False Then
                報價總表_dgv.Columns(0).Visible = True
            Else
                報價總表_dgv.Columns(0).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Click handler for 稅前歸零_ch. When both boxes end up checked it leaves both checked. The
    ''' state with only 稅後歸零 checked is not matched, so that state is left as it is.
    ''' </summary>
    Sub 稅前歸零_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅前歸零_ch.Click
        If 稅前歸零_ch.Checked = False And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = True
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = True Then
            稅前歸零_ch.Checked = True
            稅後歸零_ch.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' The Click handler for 稅後歸零_ch. Whenever 稅前歸零 is checked, this forces 稅後 only, so clicking
    ''' here clears 稅前. 折價計算 checks 稅前 first, so the 稅前 setting takes precedence whenever both are
    ''' checked.
    ''' </summary>
    Sub 稅後歸零_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 稅後歸零_ch.Click
        If 稅前歸零_ch.Checked = False And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = False
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = False Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = True
        ElseIf 稅前歸零_ch.Checked = True And 稅後歸零_ch.Checked = True Then
            稅前歸零_ch.Checked = False
            稅後歸零_ch.Checked = True
        End If
    End Sub

    Private Sub 折價計算_bt_Click(sender As Object, e As EventArgs) Handles 折價計算_bt.Click
        ' The digits to zero must be at most the digit count of the undiscounted amount minus 2.
        ' For example, 123456 has 6 digits, so 5 or more is rejected and 4 is the largest accepted
        ' value.
        If 歸零位數_nud.Value >= Len(CStr(CLng(未折價前_tb.Text))) - 1 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("歸零位數太大，報價會出錯!!")
            Else
                MsgBox("The number of zeroing digits is too large, and the quotation will be wrong!!")
            End If
        Else
            Dim 折讓後金額 As Long
            ' The discount is stored as a negative Long. For example, 123456 at 5% gives 1234.56 ×
            ' 5 × -1 = -6172.8, which rounds to -6173. When the ratio is 0 this step is skipped
            ' and 折讓後金額 stays 0.
            If 折讓比例_nud.Value > 0 Then
                折讓後金額 = CLng(未折價前_tb.Text) / 100 * 折讓比例_nud.Value * -1
                For ig = 0 To 報價總表_dgv.Rows.Count - 1
                    If Me.報價總表_dgv.Rows(ig).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                        報價總表_dgv.Rows(ig).Cells("UNIT PRICE" & 幣別).Value = 折讓後金額
                        Exit For
                    End If
                Next
            End If
            '處理折讓
            報價總表_dgv_自動計算()
            ' Rounding runs only after the grid has been recalculated with the discount, so
            ' 報價小計_tb and the "@" row already include it.
            If 歸零位數_nud.Value > 0 Then
                If 稅前歸零_ch.Checked = True Then '處理歸零
                    歸零數_tb.Text = Microsoft.VisualBasic.Strings.Right(CLng(報價小計_tb.Text), 歸零位數_nud.Value)
                    For ig = 0 To 報價總表_dgv.Rows.Count - 1
                        If Me.報價總表_dgv.Rows(ig).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                            報價總表_dgv.Rows(ig).Cells("UNIT PRICE" & 幣別).Value = 折讓後金額 - CLng(歸零數_tb.Text)
                            Exit For
                        End If
                    Next
                ElseIf 稅後歸零_ch.Checked = True Then
                    ' Post-tax rounding takes the grand total from the AMOUNT column of the row
                    ' whose ITEM is "@". If there is no such row, 全店金額 stays 0.
                    Dim 全店金額 As Long
                    For ig = 0 To 報價總表_dgv.Rows.Count - 1
                        If Me.報價總表_dgv.Rows(ig).Cells("ITEM").Value.ToString = "@" Then
                            全店金額 = 報價總表_dgv.Rows(ig).Cells("AMOUNT" & 幣別).Value.ToString
                            Exit For
                        End If
                    Next

                    歸零數_tb.Text = Microsoft.VisualBasic.Strings.Right(全店金額, 歸零位數_nud.Value)
                    Dim 稅後金額 As Long
                    稅後金額 = 全店金額 - CLng(歸零數_tb.Text)


                    ' The pre-tax discount is worked back from the rounded total by the PPN rate
                    ' in the label. For example, at 11% with subtotal 1000111 and total 1110123
                    ' rounded by 3 digits to 1110000: 1110000 / 111 × 100 = 1000000, so 折讓後金額 =
                    ' 111. If no label matches, the previous 折讓後金額 is used.
                    If 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                        折讓後金額 = CLng(報價小計_tb.Text) - 稅後金額
                    ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                        折讓後金額 = CLng(報價小計_tb.Text) - 稅後金額 / 105 * 100
                    ElseIf 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                        折讓後金額 = CLng(報價小計_tb.Text) - 稅後金額 / 110 * 100
                    ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                        折讓後金額 = CLng(報價小計_tb.Text) - 稅後金額 / 111 * 100
                    End If

                    ' Unlike the pre-tax branch, this subtracts 折讓後金額 from the discount cell's
                    ' current value instead of overwriting it.
                    For ig = 0 To 報價總表_dgv.Rows.Count - 1
                        If Me.報價總表_dgv.Rows(ig).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                            報價總表_dgv.Rows(ig).Cells("UNIT PRICE" & 幣別).Value = CLng(報價總表_dgv.Rows(ig).Cells("UNIT PRICE" & 幣別).Value.ToString) - 折讓後金額
                            Exit For
                        End If
                    Next
                End If

            End If
            報價總表_dgv_自動計算()
        End If
    End Sub


    ''' <summary>
    ''' Toggles the row editor panel 視窗2_pl. On opening, it resets the coordinate boxes and the
    ''' three NUD values and selects uppercase numerals. ITEM1_cb then holds a blank followed by 壹
    ''' through 貳拾.
    ''' </summary>
    Private Sub 總表編輯()


        If 視窗2_pl.Visible = False Then
            視窗2_pl.Location = New Point(123, 58) '这里只能设置打开时的位置，不能设置控件本身的位置
            視窗2_pl.Visible = True
            視窗2_pl.Top = -1
            視窗2_pl.BringToFront()
            目前選擇 = "讀取資料"
            座標_lb.Text = 目前選擇
            ' These resets happen only when the panel is being opened; closing leaves the editor's
            ' values as they are.
            X_3_tb.Text = ""
            Y_3_tb.Text = ""
            NUD_01.Value = 0
            NUD_02.Value = 0
            NUD_03.Value = 0
            中文大寫1_ch.Checked = True
            中文小寫1_ch.Checked = False
            數字1_ch.Checked = False
            ITEM1_cb.Items.Clear()
            ITEM1_cb.Items.Add("")
            ITEM1_cb.Items.Add("壹")
            ITEM1_cb.Items.Add("貳")
            ITEM1_cb.Items.Add("參")
            ITEM1_cb.Items.Add("肆")
            ITEM1_cb.Items.Add("伍")
            ITEM1_cb.Items.Add("陸")
            ITEM1_cb.Items.Add("柒")
            ITEM1_cb.Items.Add("捌")
            ITEM1_cb.Items.Add("玖")
            ITEM1_cb.Items.Add("拾")
            ITEM1_cb.Items.Add("拾壹")
            ITEM1_cb.Items.Add("拾貳")
            ITEM1_cb.Items.Add("拾參")
            ITEM1_cb.Items.Add("拾肆")
            ITEM1_cb.Items.Add("拾伍")
            ITEM1_cb.Items.Add("拾陸")
            ITEM1_cb.Items.Add("拾柒")
            ITEM1_cb.Items.Add("拾捌")
            ITEM1_cb.Items.Add("拾玖")
            ITEM1_cb.Items.Add("貳拾")
            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Together with 273 and 300, these three checkboxes act as a single choice. Each one clears
    ''' the other two and rebuilds ITEM1_cb. The two Chinese styles list 1 to 20, and the digit
    ''' style lists 1 to 30, each after a leading blank entry.
    ''' </summary>
    Private Sub 中文大寫1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文大寫1_ch.Click
        中文大寫1_ch.Checked = True
        中文小寫1_ch.Checked = False
        數字1_ch.Checked = False
        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        ITEM1_cb.Items.Add("壹")
        ITEM1_cb.Items.Add("貳")
        ITEM1_cb.Items.Add("參")
        ITEM1_cb.Items.Add("肆")
        ITEM1_cb.Items.Add("伍")
        ITEM1_cb.Items.Add("陸")
        ITEM1_cb.Items.Add("柒")
        ITEM1_cb.Items.Add("捌")
        ITEM1_cb.Items.Add("玖")
        ITEM1_cb.Items.Add("拾")
        ITEM1_cb.Items.Add("拾壹")
        ITEM1_cb.Items.Add("拾貳")
        ITEM1_cb.Items.Add("拾參")
        ITEM1_cb.Items.Add("拾肆")
        ITEM1_cb.Items.Add("拾伍")
        ITEM1_cb.Items.Add("拾陸")
        ITEM1_cb.Items.Add("拾柒")
        ITEM1_cb.Items.Add("拾捌")
        ITEM1_cb.Items.Add("拾玖")
        ITEM1_cb.Items.Add("貳拾")
    End Sub
    Private Sub 中文小寫1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文小寫1_ch.Click
        中文大寫1_ch.Checked = False
        中文小寫1_ch.Checked = True
        數字1_ch.Checked = False
        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        ITEM1_cb.Items.Add("一")
        ITEM1_cb.Items.Add("二")
        ITEM1_cb.Items.Add("三")
        ITEM1_cb.Items.Add("四")
        ITEM1_cb.Items.Add("五")
        ITEM1_cb.Items.Add("六")
        ITEM1_cb.Items.Add("七")
        ITEM1_cb.Items.Add("八")
        ITEM1_cb.Items.Add("九")
        ITEM1_cb.Items.Add("十")
        ITEM1_cb.Items.Add("十一")
        ITEM1_cb.Items.Add("十二")
        ITEM1_cb.Items.Add("十三")
        ITEM1_cb.Items.Add("十四")
        ITEM1_cb.Items.Add("十五")
        ITEM1_cb.Items.Add("十六")
        ITEM1_cb.Items.Add("十七")
        ITEM1_cb.Items.Add("十八")
        ITEM1_cb.Items.Add("十九")
        ITEM1_cb.Items.Add("二十")
    End Sub
    Private Sub 數字1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 數字1_ch.Click
        中文大寫1_ch.Checked = False
        中文小寫1_ch.Checked = False
        數字1_ch.Checked = True
        ITEM1_cb.Items.Clear()
        ITEM1_cb.Items.Add("")
        For ic = 1 To 30
            ITEM1_cb.Items.Add(ic)
        Next
    End Sub
    ''' <summary>
    ''' Picking a summary item copies its text into the description. It also sets an ITEM marker:
    ''' "*" for total or tax, "^" for management fee, "#" for discount, "@" for grand total. 折價計算
    ''' depends on the "@" marker to find the grand total.
    ''' </summary>
    Private Sub 合計項_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合計項_cb.SelectedIndexChanged
        內容_tb.Text = 合計項_cb.Text
        ITEM1_cb.Text = ""
        單位_tb.Text = ""
        If 合計項_cb.Text = "合 計 Total" Or Microsoft.VisualBasic.Left(合計項_cb.Text, 2) = "稅金" Then
            ITEM1_cb.Text = "*"
        ElseIf Microsoft.VisualBasic.Left(合計項_cb.Text, 3) = "管理費" Then
            ITEM1_cb.Text = "^"
        ElseIf Microsoft.VisualBasic.Left(合計項_cb.Text, 2) = "折讓" Then
            ITEM1_cb.Text = "#"
        ElseIf 合計項_cb.Text = "總計 Grand Total" Then
            ITEM1_cb.Text = "@"
        End If
    End Sub
    ''' <summary>
    ''' Toggles the summary editor, hides panel 視窗3_pl and closes the profit view of the detail
    ''' grid.
    ''' </summary>
    Private Sub 總表編輯_bt_Click(sender As Object, e As EventArgs) Handles 總表編輯_bt.Click
        總表編輯()
        視窗3_pl.Visible = False
        Set_報價明細表_dgv_利潤表關閉()
    End Sub

    ''' <summary>
    ''' NUD_01 and NUD_02 switch 目前選擇 to "讀取資料", while NUD_03 and 選擇_lb switch it to "寫入資料". The
    ''' mode is mirrored in 座標_lb.
    ''' </summary>
    Private Sub NUD_01_Click(sender As Object, e As EventArgs) Handles NUD_01.Click
        目前選擇 = "讀取資料"
        座標_lb.Text = 目前選擇
    End Sub
    Private Sub NUD_02_Click(sender As Object, e As EventArgs) Handles NUD_02.Click
        目前選擇 = "讀取資料"
        座標_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_03_Click(sender As Object, e As EventArgs) Handles NUD_03.Click
        目前選擇 = "寫入資料"
        座標_lb.Text = 目前選擇
    End Sub
    Private Sub 選擇_lb_Click(sender As Object, e As EventArgs) Handles 選擇_lb.Click
        目前選擇 = "寫入資料"
        座標_lb.Text = 目前選擇
    End Sub
    ''' <summary>
    ''' Writes the editor fields into the summary row whose index is typed in 選擇項_tb. A non-numeric
    ''' quantity is stored as 0. After recalculating, the quantity box is reset to "1" for the next
    ''' entry.
    ''' </summary>
    Private Sub 文字資料輸入1_bt_Click(sender As Object, e As EventArgs) Handles 文字資料輸入1_bt.Click
        If 選擇項_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先點選要輸入在總表的哪一行!!")
            Else
                MsgBox("Please click on which row you want to enter in the summary table first!!")
            End If
        Else
            Dim 排序 As Integer
            排序 = 選擇項_tb.Text
            報價總表_dgv.Rows(排序).Cells("ITEM").Value = ITEM1_cb.Text
            報價總表_dgv.Rows(排序).Cells("UNIT").Value = 單位_tb.Text
            報價總表_dgv.Rows(排序).Cells("REMARKS").Value = 備註_tb.Text
            報價總表_dgv.Rows(排序).Cells("DESCRIPTION").Value = 內容_tb.Text
            If IsNumeric(數量_tb.Text) = False Then
                報價總表_dgv.Rows(排序).Cells("QTY").Value = 0
            Else
                報價總表_dgv.Rows(排序).Cells("QTY").Value = 數量_tb.Text
            End If

            報價總表_dgv_自動計算()
            數量_tb.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Each digit button from here through B0 appends its digit to 數值2_tb, or starts it with that
    ''' digit when it is empty.
    ''' </summary>
    Private Sub B1_bt_Click(sender As Object, e As EventArgs) Handles b1_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 1
        Else
            數值2_tb.Text = 1
        End If
    End Sub
    Private Sub B2_bt_Click(sender As Object, e As EventArgs) Handles b2_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 2
        Else
            數值2_tb.Text = 2
        End If
    End Sub

    Private Sub B3_bt_Click(sender As Object, e As EventArgs) Handles b3_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 3
        Else
            數值2_tb.Text = 3
        End If
    End Sub

    Private Sub B4_bt_Click(sender As Object, e As EventArgs) Handles b4_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 4
        Else
            數值2_tb.Text = 4
        End If
    End Sub

    Private Sub B5_bt_Click(sender As Object, e As EventArgs) Handles b5_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 5
        Else
            數值2_tb.Text = 5
        End If
    End Sub

    Private Sub B6_bt_Click(sender As Object, e As EventArgs) Handles b6_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 6
        Else
            數值2_tb.Text = 6
        End If
    End Sub

    Private Sub B7_bt_Click(sender As Object, e As EventArgs) Handles b7_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 7
        Else
            數值2_tb.Text = 7
        End If
    End Sub

    Private Sub B8_bt_Click(sender As Object, e As EventArgs) Handles b8_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 8
        Else
            數值2_tb.Text = 8
        End If
    End Sub

    Private Sub B9_bt_Click(sender As Object, e As EventArgs) Handles b9_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 9
        Else
            數值2_tb.Text = 9
        End If
    End Sub

    Private Sub B0_bt_Click(sender As Object, e As EventArgs) Handles b0_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & 0
        Else
            數值2_tb.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' An empty entry becomes "0." so the number never begins with a bare point.
    ''' </summary>
    Private Sub 小數點_bt_Click(sender As Object, e As EventArgs) Handles 小數點_bt.Click
        If 數值2_tb.Text <> "" Then
            數值2_tb.Text = 數值2_tb.Text & "."
        Else
            數值2_tb.Text = "0."
        End If
    End Sub

    ''' <summary>
    ''' The last character is dropped, e.g. 1234 becomes 123 and 1.25 becomes 1.2. A single character
    ''' leaves "0", not an empty box. When 數值2 is empty, the last character of 數值1 is trimmed instead.
    ''' </summary>
    Private Sub 倒退_bt_Click(sender As Object, e As EventArgs) Handles 倒退_bt.Click
        If 數值2_tb.Text <> "" Then
            '字串從右邊清除1個字，只剩1個字時變成0
            Dim 剩下 As String = Microsoft.VisualBasic.Left(數值2_tb.Text, Len(數值2_tb.Text) - 1)
            數值2_tb.Text = If(IsNumeric(剩下), 剩下, "0")
        ElseIf 數值2_tb.Text = "" And 數值1_tb.Text <> "" Then
            Dim 清除數 As Integer
            清除數 = Len(數值1_tb.Text)
            數值1_tb.Text = Microsoft.VisualBasic.Left(數值1_tb.Text, 清除數 - 1) '字串從左邊開始清除1個字
        Else
            數值2_tb.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Before applying its own operator, each operator button first triggers the equals button's
    ''' Click handler. If only 數值2 holds a value, it moves into 數值1. With both present, 12 / 4
    ''' leaves "3" in 數值1. A zero divisor skips the division and leaves 數值2 in place.
    ''' </summary>
    Private Sub 除_bt_Click(sender As Object, e As EventArgs) Handles 除_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then '判斷是否沒有數值1，有就將數值2搬到數值1
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" And Val(數值2_tb.Text) <> 0 Then
            數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)
            數值2_tb.Text = ""
        End If
        計算式_tb.Text = "/"
    End Sub

    ''' <summary>
    ''' This gives 3 and 4 → "12" in 數值1 and clears 數值2; the operands are multiplied in reverse
    ''' order, which gives the same product.
    ''' </summary>
    Private Sub 乘_bt_Click(sender As Object, e As EventArgs) Handles 乘_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then '判斷是否沒有數值1，有就將數值2搬到數值1
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
            數值2_tb.Text = "" '運算後清空數值二
        End If
        計算式_tb.Text = "X" '運算符號放運算後面，下面的數值與符號才會格子緊貼著。是"X" "*"在vb不是運算，而且數字格子會有空格
    End Sub
    ''' <summary>
    ''' Addition follows the same steps; 5 and 7 give "12".
    ''' </summary>
    Private Sub 加_bt_Click(sender As Object, e As EventArgs) Handles 加_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then '判斷是否沒有數值1，有就將數值2搬到數值1
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)
            數值2_tb.Text = "" '運算後清空數值二
        End If
        計算式_tb.Text = "+"
    End Sub

    ''' <summary>
    ''' Order matters here: 數值1 minus 數值2, so 10 then 3 gives "7".
    ''' </summary>
    Private Sub 減_bt_Click(sender As Object, e As EventArgs) Handles 減_bt.Click
        等於_bt.PerformClick()
        If 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then '判斷是否沒有數值1，有就將數值2搬到數值1
            數值1_tb.Text = 數值2_tb.Text
            數值2_tb.Text = ""
        End If
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
            數值2_tb.Text = "" '運算後清空數值二
        End If
        計算式_tb.Text = "-"
    End Sub
End Class
