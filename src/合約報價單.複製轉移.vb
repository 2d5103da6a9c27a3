' Validates a new contract number typed in four parts. Then, depending on which mode box is
' ticked, it either renames the open contract to that number or copies its quotation data under
' it. Data moves through shared fields: PA, PA1 to PA39, BL to BL9 and the reader dr are set here,
' and the SQL_業務系統管理 routines and local helpers are called with no arguments, so each field must
' be assigned before the call that follows it. The copy path writes coefficient rows, then detail
' rows, reloads the detail grid, and only then writes summary rows, because the summary rows'
' detail links need the serials of the freshly written detail rows. It ends by pressing the save
' button and, for 改版, carrying the old contract's control-table values over to the new number.
Imports System.Data.SqlClient
Imports DotNetBarcode
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.OleDb
Imports System.IO.Directory
Imports CefSharp
Imports CefSharp.WinForms

Partial Public Class 合約報價單
    Inherits Form

    ''' <summary>
    ''' Runs the whole renumber or copy job. When 轉移 is ticked its branch returns before the copy
    ''' code, so it wins over the other boxes, while 改版 and 新建 each add their own steps to the
    ''' shared copy path.
    ''' </summary>
    Private Sub 複製轉移_bt_Click(sender As Object, e As EventArgs) Handles 複製轉移_bt.Click
        ' With no mode chosen nothing is written; the three boxes are turned red to show where the
        ' choice is needed.
        If 新建_ch.Checked = False And 改版_ch.Checked = False And 轉移_ch.Checked = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇報價單複製的情況，才能往下運行!!")
            Else
                MsgBox("Please select the case of copying the quotation first, and then you can run down!!")
            End If
            新建_ch.ForeColor = Color.Red
            改版_ch.ForeColor = Color.Red
            轉移_ch.ForeColor = Color.Red
        Else
            ' An empty serial gets its own message here, and none of the other checks run on this
            ' click.
            If 合約編號3_n_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("請先填寫新合約的序號，才能往下運行!!")
                Else
                    MsgBox("Please fill in the serial number of the new contract before you can proceed!!")
                End If
            Else
                ' The new number is built from all four parts, so a blank part stops the handler
                ' here before any check or write.
                If 合約編號_n_cb.Text = "" Or 合約編號1_n_tb.Text = "" Or 合約編號2_n_tb.Text = "" Or 合約編號3_n_tb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("合約號不完整!!")
                    Else
                        MsgBox("Did not choose our company!!")
                    End If
                    Exit Sub

                End If
                ' The checks below each show their own message and clear 檢查OK instead of
                ' returning, so one click can report several problems; the handler leaves only
                ' after all of them have run.
                Dim 檢查OK As Boolean = True
                Dim X, Y As Integer

                If 合約編號_n_cb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("沒有選擇我方公司!!")
                    Else
                        MsgBox("沒有選擇我方公司!!")
                    End If
                    檢查OK = False
                End If

                If 合約編號1_n_tb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("沒有甲方公司英文縮寫!!")
                    Else
                        MsgBox("There is no English abbreviation of Party A company!!")
                    End If
                    檢查OK = False
                Else
                    Dim 非字母 As Boolean
                    ' A character is accepted when its code falls in A-Z (65-90), a-z (97-122) or
                    ' 0-9 (48-57), and the loop stops at the first one outside all three. For
                    ' example "AB1" passes while "A-B" fails at "-" (45); Chinese characters fail
                    ' the same test.
                    For X = 0 To 合約編號1_n_tb.Text.Length - 1
                        Y = Asc(合約編號1_n_tb.Text(X))

                        非字母 = False
                        If Y < 65 Or Y > 90 Then
                            非字母 = True
                        End If
                        If 非字母 Then
                            If Y < 97 Or Y > 122 Then
                                非字母 = True
                            Else
                                非字母 = False
                            End If
                            If 非字母 Then
                                If Y < 48 Or Y > 57 Then
                                    If 系統語言 = "繁體中文" Then
                                        MsgBox("甲方公司簡稱需要英文或是數字，不可以是中文或其他符號!!")
                                    Else
                                        MsgBox("Party A's company abbreviation needs to be in English or numbers, not Chinese or other symbols!!")
                                    End If
                                    檢查OK = False
                                    Exit For
                                End If
                            End If

                        End If
                    Next
                End If
                If 合約編號2_n_tb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("沒有立約日期!!")
                    Else
                        MsgBox("There is no covenant date!!")
                    End If
                    檢查OK = False

                Else
                    ' Every character must be a digit, and once a digit is seen the length must be
                    ' exactly 6. For example "1234" fails at its first character with the length
                    ' message, while "12A456" passes the length test and then fails on "A". Only
                    ' digits and length are tested, not whether the month or day exist.
                    For X = 0 To 合約編號2_n_tb.Text.Length - 1
                        Y = Asc(合約編號2_n_tb.Text(X))
                        If Y < 48 Or Y > 57 Then
                            If 系統語言 = "繁體中文" Then
                                MsgBox("立約日期只能是數字!!")
                            Else
                                MsgBox("Covenant date can only be a number!!")
                            End If
                            檢查OK = False
                            Exit For

                        Else
                            If Len(合約編號2_n_tb.Text) <> 6 Then
                                If 系統語言 = "繁體中文" Then
                                    MsgBox("立約日期的格式為YYMMDD (年兩位，月兩位，日兩位)，數字規格不符!!")
                                Else
                                    MsgBox("The format of the contract date is YYMMDD (two digits for the year, two digits for the month, and two digits for the day), and the numerical specifications do not match!!")
                                End If

                                檢查OK = False
                                Exit For
                            End If


                        End If

                    Next
                End If
                If 合約編號3_n_tb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("沒有合約序號!!")
                    Else
                        MsgBox("No contract number!!")
                    End If
                    檢查OK = False
                Else
                    ' IsNumeric accepts any text VB can read as a number, so "003" passes and so
                    ' does "3.5". The serial is used exactly as typed, so "003" and "3" give
                    ' different contract numbers.
                    If IsNumeric(合約編號3_n_tb.Text) Then

                    Else
                        If 系統語言 = "繁體中文" Then
                            MsgBox("序號只能是數字!!")
                        Else
                            MsgBox("Serial numbers can only be numbers!!")
                        End If
                        檢查OK = False

                    End If
                End If
                ' A failed check ends the handler here, before any database call.
                If 檢查OK = False Then
                    Exit Sub
                End If

                ' Transfer mode renumbers the existing contract in place: none of the grid copying
                ' below runs, and the handler returns after refreshing the list.
                If 轉移_ch.Checked Then
                    PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                    ' The lookup result for the number in PA is read through dr; any row means the
                    ' number is taken, so the transfer is refused rather than merged.
                    Call SQL_業務系統管理.SQL_合約查詢()
                    If dr.Read Then
                        If 系統語言 = "繁體中文" Then
                            MsgBox("系統內已有相同單號，無法直接進行合約號轉移!!")
                        Else
                            MsgBox("The same order number already exists in the system, and the contract number cannot be transferred directly!!")
                        End If
                        Exit Sub
                    End If
                    ' PA17 carries the current number from 合約編號_tb and PA18 the new full number,
                    ' with PA19 to PA22 holding its parts, all set before SQL_合約編號修改 is called.
                    PA17 = 合約編號_tb.Text
                    PA18 = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                    PA19 = 合約編號1_n_tb.Text
                    PA20 = 合約編號2_n_tb.Text
                    PA21 = 合約編號3_n_tb.Text
                    PA22 = 合約編號_n_cb.Text
                    Call SQL_業務系統管理.SQL_合約編號修改()
                    視窗4_pl.Visible = False
                    If 系統語言 = "繁體中文" Then
                        MsgBox("合約複製與資料轉移完成!!")
                    Else
                        MsgBox("Contract copy and data transfer completed!!")
                    End If

                    ' Reloads the contract list so it shows the renamed number.
                    Call Set_合約清單()

                    Exit Sub
                End If
                ' Copy and revision modes share this check: a new contract cannot reuse a number
                ' already in the system.
                PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                Call SQL_業務系統管理.SQL_合約查詢()
                If dr.Read Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("系統內已有相同單號，無法用這個號碼生成新的合約!!")
                    Else
                        MsgBox("The same order number already exists in the system, and this number cannot be used to generate a new contract!!")
                    End If


                    Exit Sub
                End If

                資料數 = 報價總表_dgv.Rows.Count + 報價係數_dgv.Rows.Count + 報價明細表_dgv.Rows.Count * 2 + 報價總表_dgv.Rows.Count

                進度條視窗.Show()
                ' PA1 gets the new full number and PA keeps the old one from 合約編號_tb while the
                ' revision calls below run. 資料數, set just above, counts summary rows twice, detail
                ' rows twice and coefficient rows once; for example 5 summary, 3 coefficient and
                ' 10 detail rows give 5 + 3 + 20 + 5 = 33.
                PA1 = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                PA = 合約編號_tb.Text
                PA2 = 合約編號_n_cb.Text
                PA3 = 合約編號1_n_tb.Text
                PA4 = 合約編號2_n_tb.Text
                PA5 = 合約編號3_n_tb.Text
                ' Revision mode works on the old contract before copying. With BL1 set True, it
                ' stops that contract, then moves purchase requests, engineering records and each
                ' image library listed in 圖庫清單_dgv to the new number.
                If 改版_ch.Checked Then
                    BL1 = True
                    Call SQL_業務系統管理.SQL_合約停用()

                    Call SQL_業務系統管理.SQL_請購單改合約號()
                    Call SQL_業務系統管理.SQL_工程系統改合約號()
                    '圖片改合約號
                    For X = 0 To 圖庫清單_dgv.Rows.Count - 1
                        ' Column 0 is 工程文件資料庫; the list query gives no column named 資料庫.
                        圖片庫 = 圖庫清單_dgv.Rows(X).Cells(0).Value.ToString
                        ' 圖片庫 is a shared field, so it is set from the current row before each
                        ' call.
                        Call SQL_業務系統管理.SQL_圖庫系統改合約號()
                    Next

                ElseIf 新建_ch.Checked Then

                End If
                ' One slot per summary row, enough for every row that carries a detail link.
                Dim T3(報價總表_dgv.Rows.Count), T4(報價總表_dgv.Rows.Count) As Integer
                ' T3 holds summary-row indexes, T4 the index of the matching detail row (-1 when
                ' none) and T5 the serial that detail row gets after copying; AA counts the filled
                ' slots.
                Dim T5(報價總表_dgv.Rows.Count) As String
                Dim AA As Integer = 0
                Dim PAA, PAB As String
                ' PAA keeps the new number so 合約編號_tb can be set to it later, and PA is switched
                ' to the new number before the inserts below run.
                PAA = PA1
                PAB = PA
                PA = PAA
                選擇項1_tb.Text = ""
                複製報價 = True
                ' This first pass over the summary rows only records links; nothing is written.
                ' For example, if summary row 2 has 明細連動 "57" and detail row 4 has 流水號 "57", slot
                ' 0 gets T3 = 2 and T4 = 4.
                For X = 0 To 報價總表_dgv.Rows.Count - 1
                    Call MyModule1.計算顯示2()
                    MyModule1.進度條1()


                    ' Only rows with a detail link take a slot, so AA can end up smaller than the
                    ' row count.
                    If 報價總表_dgv.Rows(X).Cells("明細連動").Value.ToString <> "" Then
                        T3(AA) = X
                        T4(AA) = -1
                        ' The search stops at the first detail row with that serial; if none
                        ' matches, T4 stays -1 and the link later ends up blank.
                        For Y = 0 To 報價明細表_dgv.Rows.Count - 1
                            If 報價總表_dgv.Rows(X).Cells("明細連動").Value.ToString = 報價明細表_dgv.Rows(Y).Cells("流水號").Value.ToString Then
                                T4(AA) = Y
                                Exit For
                            End If

                        Next
                        AA = AA + 1
                    End If
                Next



                ' A coefficient is added to the new contract only when SQL_合約報價係數資料不重複 returns no
                ' row for the item, coefficient and unit in PA2 to PA4, so repeats are skipped
                ' rather than doubled.
                For X = 0 To 報價係數_dgv.Rows.Count - 1
                    Call MyModule1.計算顯示2()
                    MyModule1.進度條1()
                    PA2 = 報價係數_dgv.Item("項目", X).Value.ToString
                    PA3 = 報價係數_dgv.Item("係數", X).Value.ToString
                    PA4 = 報價係數_dgv.Item("單位", X).Value.ToString


                    Call SQL_業務系統管理.SQL_合約報價係數資料不重複()
                    If dr.Read Then
                    Else
                        ' 係數流水號 runs before the insert so the new row gets its own serial.
                        Call 係數流水號()
                        Call SQL_業務系統管理.SQL_合約報價係數_新增()

                    End If
                Next
                ' Reloads the coefficient grid after the inserts.
                Call Set_合約報價係數()
                合約_lb.Text = "合約"
                ' Copies each detail row field by field into PA2 to PA16 and the flags BL to BL9,
                ' then 明細表新增資料 writes it.
                For X = 0 To 報價明細表_dgv.Rows.Count - 1
                    Call MyModule1.計算顯示2()
                    MyModule1.進度條1()
                    PA2 = 報價明細表_dgv.Rows(X).Cells("ITEM").Value.ToString
                    PA3 = 報價明細表_dgv.Rows(X).Cells("DESCRIPTION").Value.ToString
                    PA4 = 報價明細表_dgv.Rows(X).Cells("UNIT").Value.ToString
                    PA5 = 報價明細表_dgv.Rows(X).Cells("QTY").Value.ToString
                    ' Price and amount column names carry the 幣別 suffix, so the columns read
                    ' follow the current currency.
                    PA6 = 報價明細表_dgv.Rows(X).Cells("UNIT PRICE" & 幣別).Value.ToString
                    PA7 = 報價明細表_dgv.Rows(X).Cells("AMOUNT" & 幣別).Value.ToString
                    PA8 = 報價明細表_dgv.Rows(X).Cells("REMARKS").Value.ToString

                    PA10 = 報價明細表_dgv.Rows(X).Cells("實際數量").Value.ToString
                    PA11 = 報價明細表_dgv.Rows(X).Cells("工資成本單價").Value.ToString
                    PA12 = 報價明細表_dgv.Rows(X).Cells("工資報價單價").Value.ToString
                    PA13 = 報價明細表_dgv.Rows(X).Cells("材料成本單價").Value.ToString
                    PA14 = 報價明細表_dgv.Rows(X).Cells("材料報價單價").Value.ToString
                    PA15 = 報價明細表_dgv.Rows(X).Cells("料號").Value.ToString
                    PA16 = 報價明細表_dgv.Rows(X).Cells("材料係數").Value.ToString
                    BL = 報價明細表_dgv.Rows(X).Cells("不計").Value
                    ' BL1 is reused here for the D1 flag, replacing the True set for revision
                    ' mode.
                    BL1 = 報價明細表_dgv.Rows(X).Cells("D1").Value
                    BL2 = 報價明細表_dgv.Rows(X).Cells("D2").Value
                    BL3 = 報價明細表_dgv.Rows(X).Cells("D3").Value
                    BL4 = 報價明細表_dgv.Rows(X).Cells("D4").Value
                    BL5 = 報價明細表_dgv.Rows(X).Cells("D5").Value
                    BL6 = 報價明細表_dgv.Rows(X).Cells("D6").Value
                    BL7 = 報價明細表_dgv.Rows(X).Cells("D7").Value
                    BL8 = 報價明細表_dgv.Rows(X).Cells("D8").Value
                    BL9 = 報價明細表_dgv.Rows(X).Cells("預設").Value

                    Call 明細表新增資料()
                Next
                合約編號_tb.Text = PAA

                ' 合約編號_tb now holds the new number, so this reload shows the copied detail rows
                ' with their new serials.
                Call Set_合約報價明細表()


                ' Each saved detail index is mapped to the serial at the same row position in the
                ' reloaded grid. This relies on the copies being listed in the same order as the
                ' source rows; a T4 of -1 matches no row and leaves T5 blank.
                For X = 0 To AA - 1
                    T5(X) = ""
                    For Y = 0 To 報價明細表_dgv.Rows.Count - 1
                        If Y = T4(X) Then
                            T5(X) = 報價明細表_dgv.Rows(Y).Cells("流水號").Value.ToString
                            Exit For
                        End If

                    Next

                Next
                ' The second pass writes each summary row, with its link rewritten from the old
                ' detail serial to the new one found through T3 and T5; the grid cell is updated
                ' too.
                For X = 0 To 報價總表_dgv.Rows.Count - 1
                    Call MyModule1.計算顯示2()
                    MyModule1.進度條1()
                    PA = 合約編號_tb.Text
                    PA2 = 報價總表_dgv.Rows(X).Cells("ITEM").Value.ToString
                    PA3 = 報價總表_dgv.Rows(X).Cells("DESCRIPTION").Value.ToString
                    PA4 = 報價總表_dgv.Rows(X).Cells("UNIT").Value.ToString
                    PA5 = 報價總表_dgv.Rows(X).Cells("QTY").Value.ToString
                    PA6 = 報價總表_dgv.Rows(X).Cells("UNIT PRICE" & 幣別).Value.ToString
                    PA7 = 報價總表_dgv.Rows(X).Cells("AMOUNT" & 幣別).Value.ToString
                    PA8 = 報價總表_dgv.Rows(X).Cells("REMARKS").Value.ToString
                    PA10 = ""
                    ' Searches the recorded links for this row. When one is found, the new serial
                    ' goes into both the grid and PA10 and the loop stops; otherwise PA10 stays
                    ' blank.
                    For Y = 0 To AA - 1
                        If T3(Y) = X Then
                            報價總表_dgv.Rows(X).Cells("明細連動").Value = T5(Y)

                            PA10 = T5(Y)


                            Exit For


                        Else
                            PA10 = ""

                        End If


                    Next

                    ' The last existing 排序 value for the contract decides where this row goes;
                    ' when no row comes back the count starts from "000".
                    Call 合約報價總表_最後一筆資料()
                    Call SQL_業務系統管理.SQL_合約報價總表_最後一筆排序()
                    If dr.Read Then

                        PA1 = dr("排序")
                    Else
                        PA1 = "000"
                    End If
                    ' The connection is closed once dr has been read and before the insert runs.
                    conn.Close()

                    ' The next order value is the last plus one, padded to three digits. For
                    ' example 7 becomes "007" and 42 becomes "042", while 150 stays "150" since
                    ' values above 99 are not padded. Each row is thus appended after the previous
                    ' one, keeping the grid order.
                    NUM1 = Double.Parse(PA1) + 1

                    If NUM1 < 10 Then
                        PA1 = "00" & NUM1
                    ElseIf NUM1 > 9 And NUM1 < 100 Then
                        PA1 = "0" & NUM1
                    ElseIf NUM1 > 99 Then
                        PA1 = NUM1
                    End If


                    Call SQL_業務系統管理.SQL_合約報價總表_新增資料()


                Next
                ' Reloads the summary grid and recalculates its totals from the copied rows.
                Call Set_合約報價總表()
                Call 報價總表_dgv_自動計算()
                合約_dgv.Enabled = False
                合約編號2_tb.Enabled = True
                合約編號3_tb.Enabled = True
                ' Only a fresh copy gets default data from 預設資料1; a revision keeps what was
                ' copied.
                If 新建_ch.Checked Then
                    Call 預設資料1()
                End If

                合約編號_cb.Text = 合約編號_n_cb.Text
                合約編號1_tb.Text = 合約編號1_n_tb.Text
                合約編號2_tb.Text = 合約編號2_n_tb.Text
                合約編號3_tb.Text = 合約編號3_n_tb.Text

                存檔_tb.PerformClick()
                複製報價 = False
                '----
                If 改版_ch.Checked Then
                    ' By this point the main number fields hold the new parts and the save button
                    ' has been clicked, with 複製報價 cleared only after that click. PA is built from
                    ' the _o_ fields because 合約編號_tb already holds the new number.
                    PA = 合約編號_o_cb.Text & "-" & 合約編號1_o_tb.Text & " " & 合約編號2_o_tb.Text & "-" & 合約編號3_o_tb.Text
                    Call SQL_業務系統管理.SQL_合約控制表讀取()
                    If dr.Read Then
                        PA1 = dr("報價說明").ToString
                        PA11 = dr("驗收開始日期").ToString
                        PA12 = dr("驗收完成日期").ToString
                        PA14 = dr("驗收備註").ToString
                        PA16 = dr("保固地址").ToString
                        PA18 = dr("結案備註").ToString
                        PA19 = dr("工程主管").ToString
                        PA20 = dr("工地驗收備註").ToString
                        PA32 = dr("簽回檔圖庫").ToString
                        ' Blank money, cost and ratio columns are passed on as "0" rather than as
                        ' empty text.
                        If dr("追加減").ToString = "" Then
                            PA2 = "0"
                        Else
                            PA2 = dr("追加減").ToString
                        End If
                        If dr("結算金額").ToString = "" Then
                            PA3 = "0"
                        Else
                            PA3 = dr("結算金額").ToString
                        End If
                        If dr("已請款").ToString = "" Then
                            PA4 = "0"
                        Else
                            PA4 = dr("已請款").ToString
                        End If
                        If dr("剩餘款").ToString = "" Then
                            PA5 = "0"
                        Else
                            PA5 = dr("剩餘款").ToString
                        End If
                        If dr("預付款").ToString = "" Then
                            PA6 = "0"
                        Else
                            PA6 = dr("預付款").ToString
                        End If
                        If dr("到貨款").ToString = "" Then
                            PA7 = "0"
                        Else
                            PA7 = dr("到貨款").ToString
                        End If
                        If dr("施工款").ToString = "" Then
                            PA8 = "0"
                        Else
                            PA8 = dr("施工款").ToString
                        End If
                        If dr("驗收款").ToString = "" Then
                            PA9 = "0"
                        Else
                            PA9 = dr("驗收款").ToString
                        End If
                        If dr("保留款").ToString = "" Then
                            PA10 = "0"
                        Else
                            PA10 = dr("保留款").ToString
                        End If
                        If dr("保固期限").ToString = "" Then
                            PA15 = "0"
                        Else
                            PA15 = dr("保固期限").ToString
                        End If
                        If dr("預估工資成本").ToString = "" Then
                            PA21 = "0"
                        Else
                            PA21 = dr("預估工資成本").ToString
                        End If
                        If dr("預估工資報價").ToString = "" Then
                            PA22 = "0"
                        Else
                            PA22 = dr("預估工資報價").ToString
                        End If
                        If dr("工資利潤比").ToString = "" Then
                            PA23 = "0"
                        Else
                            PA23 = dr("工資利潤比").ToString
                        End If
                        If dr("預估材料成本").ToString = "" Then
                            PA24 = "0"
                        Else
                            PA24 = dr("預估材料成本").ToString
                        End If
                        If dr("預估材料報價").ToString = "" Then
                            PA25 = "0"
                        Else
                            PA25 = dr("預估材料報價").ToString
                        End If
                        If dr("材料利潤比").ToString = "" Then
                            PA26 = "0"
                        Else
                            PA26 = dr("材料利潤比").ToString
                        End If
                        If dr("總成本").ToString = "" Then
                            PA27 = "0"
                        Else
                            PA27 = dr("總成本").ToString
                        End If
                        If dr("總報價").ToString = "" Then
                            PA28 = "0"
                        Else
                            PA28 = dr("總報價").ToString
                        End If
                        If dr("利潤比1").ToString = "" Then
                            PA29 = "0"
                        Else
                            PA29 = dr("利潤比1").ToString
                        End If
                        If dr("利潤比2").ToString = "" Then
                            PA30 = "0"
                        Else
                            PA30 = dr("利潤比2").ToString
                        End If
                        If dr("預估利潤").ToString = "" Then
                            PA31 = "0"
                        Else
                            PA31 = dr("預估利潤").ToString
                        End If
                        ' Database nulls in the yes/no columns are passed on as "False".
                        If IsDBNull(dr("驗收結果")) Then
                            PA13 = "False"
                        Else
                            PA13 = dr("驗收結果")
                        End If
                        If IsDBNull(dr("合約停止")) Then
                            PA17 = "False"
                        Else
                            PA17 = dr("合約停止")
                        End If
                        If IsDBNull(dr("報價簽回")) Then
                            PA33 = "False"
                        Else
                            PA33 = dr("報價簽回")
                        End If
                        If IsDBNull(dr("合約簽回")) Then
                            PA34 = "False"
                        Else
                            PA34 = dr("合約簽回")
                        End If
                        If IsDBNull(dr("請款簽回")) Then
                            PA35 = "False"
                        Else
                            PA35 = dr("請款簽回")
                        End If
                        If IsDBNull(dr("驗收簽回")) Then
                            PA36 = "False"
                        Else
                            PA36 = dr("驗收簽回")
                        End If
                        If IsDBNull(dr("保固簽回")) Then
                            PA37 = "False"
                        Else
                            PA37 = dr("保固簽回")
                        End If
                        If IsDBNull(dr("報價放行")) Then
                            PA38 = "False"
                        Else
                            PA38 = dr("報價放行")
                        End If
                        If IsDBNull(dr("其他文件")) Then
                            PA39 = "False"
                        Else
                            PA39 = dr("其他文件")
                        End If
                    End If

                    ' The values read from the old contract are written against the new number by
                    ' SQL_合約控制表_改版修正.
                    PA = 合約編號_n_cb.Text & "-" & 合約編號1_n_tb.Text & " " & 合約編號2_n_tb.Text & "-" & 合約編號3_n_tb.Text
                    Call SQL_業務系統管理.SQL_合約控制表_改版修正()


                End If
                '---
                PA = ""
                視窗4_pl.Visible = False
                ' PA is cleared and the panel hidden before the final message, and the list reload
                ' then shows the new contract.
                Call MyModule1.計算顯示3()
                If 系統語言 = "繁體中文" Then
                    MsgBox("合約複製與資料轉移完成!!")
                Else
                    MsgBox("Duplikasi kontrak dan transfer data selesai!!")
                End If
                Call Set_合約清單()
            End If
        End If
    End Sub


End Class
