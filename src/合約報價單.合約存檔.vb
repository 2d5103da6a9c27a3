' Handles the edit, delete and save actions of the contract quotation form, and keeps the stage
' totals in step when the fifth payment percentage changes. 自動讀取_bt_Click and 手動輸入_bt_Click enter
' edit mode by disabling 合約_dgv. 存檔_tb_Click validates the contract number parts and the payment
' stages, then calls 合約存檔, which writes the customer, contract type and contract and re-enables
' the grid. Values reach the SQL_ helpers only through form-level fields such as PA, PA30 and BL1
' that are assigned just before each call, and conn is closed after each query.
Partial Public Class 合約報價單
    Inherits Form

    ''' <summary>
    ''' Recomputes both total boxes: 工程款6 is the sum of the five stage percentages, and 金額5 is NUD3
    ''' taken as a percent of this stage, so with NUD3 = 50 and 工程款5 = 20, 金額5 = 0.5 × 20 = 10; 金額6
    ''' then adds the five amounts.
    ''' </summary>
    Private Sub 工程款5_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款5_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    ''' <summary>
    ''' Fills in the contract number automatically: a customer name is required first, 合約編號1_tb may
    ''' be replaced by the 簡稱 column of the looked-up customer, and both the company and the
    ''' abbreviation must then be non-empty before the date part and serial are generated.
    ''' </summary>
    Private Sub 自動讀取_bt_Click(sender As Object, e As EventArgs) Handles 自動讀取_bt.Click
        If 客戶名稱_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇客戶名稱!!!")
            Else
                MsgBox("Please select the customer name first!!!")
            End If
            Exit Sub
        End If
        If 系統語言 = "繁體中文" Then
            MsgBox("進入編輯狀態，合約清單已鎖定不可選擇，鎖定狀態在合約存檔後解除!!")
        Else
            MsgBox("Enter the editing state, the contract list has been locked and cannot be selected, the locked state will be released after the contract is archived!!")
        End If
        合約_dgv.Enabled = False
        ' PA30 is given the current abbreviation text before SQL_客戶資料讀取 is called; when a row
        ' comes back, the box is overwritten with that row's 簡稱 value.
        PA30 = 合約編號1_tb.Text
        SQL_客戶資料讀取()
        If dr.Read Then
            合約編號1_tb.Text = dr("簡稱")
        End If
        conn.Close()
        If 合約編號_cb.Text = "" Or 合約編號1_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成合約編號!!!")
            Else
                MsgBox("Insufficient information to generate contract number!!")
            End If
            Exit Sub
        End If
        合約編號2_tb.Enabled = False
        合約編號3_tb.Enabled = False
        ' Slices the yyyy/MM/dd text into six digits: characters 3–4 are the last two digits of
        ' the year, characters 6–7 the month and the final two the day, giving a YYMMDD string.
        PA = Mid(Format(Today, "yyyy/MM/dd"), 3, 2) + Mid(Format(Today, "yyyy/MM/dd"), 6, 2) + Microsoft.VisualBasic.Right(Format(Today, "yyyy/MM/dd"), 2)
        SQL_合約流水號_最後一筆資料()
        If dr.Read Then
            ' Only the last two characters of the previous 合約編號 are inspected: a number ending
            ' "-12" gives Val("12") = 12 > 9, so EDR becomes "12"; one ending "-7" gives Val("-7")
            ' = -7, so the single character "7" is taken instead.
            If Val(Microsoft.VisualBasic.Right(dr("合約編號").ToString, 2)) > 9 Then
                EDR = Microsoft.VisualBasic.Right(dr("合約編號").ToString, 2)
            Else
                EDR = Microsoft.VisualBasic.Right(dr("合約編號").ToString, 1)
            End If
        Else
            EDR = 0
        End If
        conn.Close()
        ' The next serial is one above the last one read. When no earlier contract is found, EDR
        ' starts from 0 before the increment.
        EDR += 1
        合約編號2_tb.Text = PA
        合約編號3_tb.Text = EDR
        預設資料1()
    End Sub
    ''' <summary>
    ''' Enters edit mode like automatic generation but without the customer check, and leaves the
    ''' date and serial boxes editable so the user types them.
    ''' </summary>
    Private Sub 手動輸入_bt_Click(sender As Object, e As EventArgs) Handles 手動輸入_bt.Click
        If 系統語言 = "繁體中文" Then
            MsgBox("進入編輯狀態，合約清單已鎖定不可選擇，鎖定狀態在合約存檔後解除!!")
        Else
            MsgBox("Enter the editing state, the contract list has been locked and cannot be selected, the locked state will be released after the contract is archived!!")
        End If
        合約_dgv.Enabled = False
        合約編號2_tb.Enabled = True
        合約編號3_tb.Enabled = True
        預設資料1()
    End Sub
    ''' <summary>
    ''' Deletion needs two confirmations: OK in the first dialog, then input that equals "YES"
    ''' exactly; any other reply leaves the data untouched.
    ''' </summary>
    Private Sub 刪除合約_bt_Click(sender As Object, e As EventArgs) Handles 刪除合約_bt.Click
        Dim Str As String
        If 系統語言 = "繁體中文" Then
            Str = "是否要刪除這筆資料?"
        Else
            Str = "Do you want to delete this data?"
        End If

        Dim A = MsgBox(Str, MsgBoxStyle.OkCancel)
        If A = MsgBoxResult.Ok Then
            Dim Str1 As String
            If 系統語言 = "繁體中文" Then
                Str1 = "確定刪除資料請輸入 [YES] !"
            Else
                Str1 = "Confirm to delete data, please enter[YES] !"
            End If

            Dim B = InputBox(Str1)
            If B = "YES" Then
                ' The contract number goes into PA before the eleven delete calls that clear the
                ' contract and its text, details, appendices, totals, quote rows, coefficients,
                ' trial sheets and billing.
                PA = 合約編號_tb.Text
                SQL_合約刪除()
                SQL_合約本文刪除_依合約()
                SQL_合約明細刪除_全部()
                SQL_合約附錄刪除_全部()
                SQL_合約總表刪除_全部()
                SQL_合約報價明細刪除_全部()
                SQL_合約報價係數刪除_全部()
                SQL_合約試算分表刪除()
                SQL_合約試算控制表刪除()
                SQL_合約試算明細表刪除()
                SQL_合約請款刪除_全部()
                If 系統語言 = "繁體中文" Then
                    MsgBox("刪除完成!!")
                Else
                    MsgBox("Delete complete!!")
                End If

                ' Reloads the quote tables and the contract list so the removed contract no longer
                ' appears.
                Set_合約報價總表()
                Set_合約報價係數()
                Set_合約報價明細表()
                Set_合約清單()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every field check below sets Str1 to False instead of returning, so the user sees each
    ''' problem's message before the single exit; the percentage and stage checks that follow exit
    ''' at once.
    ''' </summary>
    Private Sub 存檔_tb_Click(sender As Object, e As EventArgs) Handles 存檔_tb.Click
        Dim CN As String
        Dim CN1 As Boolean
        Dim CN2 As Integer
        Dim CN3 As Integer
        Dim CN4 As Integer
        Dim CN5 As Integer
        Dim Str1 As Boolean
        Str1 = True
        If 合約編號_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇我方公司!!")
            Else
                MsgBox("Did not choose our company!!")
            End If
            Str1 = False
        End If

        If 合約編號1_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有甲方公司英文縮寫!!")
            Else
                MsgBox("There is no English abbreviation of Party A company!!")
            End If
            Str1 = False
        Else
            ' Each character of the abbreviation must fall in A–Z (65–90), a–z (97–122) or 0–9
            ' (48–57); "AB1" passes, while "A-B" stops at '-' (45) with one message and leaves the
            ' loop.
            CN3 = Len(合約編號1_tb.Text) - 1
            For CN5 = 0 To CN3
                CN2 = Asc(合約編號1_tb.Text.Chars(CN5))
                CN1 = False
                If CN2 < 65 Or CN2 > 90 Then
                    CN1 = True
                End If
                If CN1 = True Then
                    If (CN2 < 97) Or (CN2 > 122) Then
                        CN1 = True
                    Else
                        CN1 = False
                    End If
                    If CN1 = True Then
                        If (CN2 < 48) Or (CN2 > 57) Then
                            If 系統語言 = "繁體中文" Then
                                MsgBox("甲方公司簡稱需要英文或是數字，不可以是中文或其他符號!!")
                            Else
                                MsgBox("Party A's company abbreviation needs to be in English or numbers, not Chinese or other symbols!!")
                            End If
                            Str1 = False
                            Exit For
                        End If
                    End If
                End If
            Next
        End If

        If 合約編號2_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有立約日期!!")
            Else
                MsgBox("There is no covenant date!!")
            End If
            Str1 = False
        End If
        ' The length test sits inside the digit branch, so a non-digit is reported first and the
        ' length message appears at most once; empty text skips the loop because it was already
        ' reported above.
        For CN4 = 0 To Len(合約編號2_tb.Text) - 1
            CN2 = Asc(合約編號2_tb.Text.Chars(CN4))
            If (CN2 < 48) Or (CN2 > 57) Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("立約日期只能是數字!!")
                Else
                    MsgBox("Covenant date can only be a number!!")
                End If
                Str1 = False
                Exit For
            Else
                If Len(合約編號2_tb.Text) <> 6 Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("立約日期的格式為YYMMDD (年兩位，月兩位，日兩位)，數字規格不符!!")
                    Else
                        MsgBox("The format of the contract date is YYMMDD (two digits for the year, two digits for the month, and two digits for the day), and the numerical specifications do not match!!")
                    End If
                    Str1 = False
                    Exit For
                End If
            End If
        Next

        If 合約編號3_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有合約序號!!")
            Else
                MsgBox("No contract number!!")
            End If
            Str1 = False
        Else
            ' IsNumeric is looser than the date check: text such as "1.5" is accepted as a serial.
            If Not IsNumeric(合約編號3_tb.Text) Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("序號只能是數字!!")
                Else
                    MsgBox("Serial numbers can only be numbers!!")
                End If
                Str1 = False
            End If
        End If
        If Str1 = False Then
            Exit Sub
        End If
        ' The five stage percentages must add up to exactly 100 before any saving happens.
        If 工程款6_nud.Value <> 100 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("工程款估驗 不等於 100%!!")
            Else
                MsgBox("Project appraisal is not equal to 100%!!")
            End If
            Exit Sub
        End If

        Dim L1% = 0
        Dim L2% = 0
        Dim L3% = 0
        Dim L4% = 0
        Dim L5% = 0
        Dim TX1$ = ""
        Dim TX2$ = ""
        Dim TX3$ = ""
        Dim TX4$ = ""
        Dim TX5$ = ""
        Dim ER1$
        Dim ER2$
        Dim ER3$
        Dim ER4$
        Dim ER5$
        If 系統語言 = "繁體中文" Then
            ER1 = "第一期工程款細項不吻合"
            ER2 = "第二期工程款細項不吻合"
            ER3 = "第三期工程款細項不吻合"
            ER4 = "第四期工程款細項不吻合"
            ER5 = "第五期工程款細項不吻合"
        Else
            ER1 = "The details of the first phase of the project do not match"
            ER2 = "The details of the second phase of the project do not match"
            ER3 = "The details of the third phase of the project do not match"
            ER4 = "The details of the fourth phase of the project do not match"
            ER5 = "The details of the fifth phase of the project do not match"
        End If
        ' Each stage grid's 比例 cells are summed into an Integer, so fractional cell values are
        ' converted to whole numbers as they are added.
        For RX As Integer = 0 To 第1期_dgv.Rows.Count - 1
            L1 += 第1期_dgv.Rows(RX).Cells("比例").Value
        Next
        For RX As Integer = 0 To 第2期_dgv.Rows.Count - 1
            L2 += 第2期_dgv.Rows(RX).Cells("比例").Value
        Next
        For RX As Integer = 0 To 第3期_dgv.Rows.Count - 1
            L3 += 第3期_dgv.Rows(RX).Cells("比例").Value
        Next
        For RX As Integer = 0 To 第4期_dgv.Rows.Count - 1
            L4 += 第4期_dgv.Rows(RX).Cells("比例").Value
        Next
        For RX As Integer = 0 To 第5期_dgv.Rows.Count - 1
            L5 += 第5期_dgv.Rows(RX).Cells("比例").Value
        Next

        ' A stage only fails when its grid has rows and their sum differs from that stage's
        ' percentage; an empty grid passes whatever the percentage is.
        If L1 <> 工程款1_nud.Value And 第1期_dgv.Rows.Count > 0 Then
            TX1 = ER1
        End If
        If L2 <> 工程款2_nud.Value And 第2期_dgv.Rows.Count > 0 Then
            TX2 = ER2
        End If
        If L3 <> 工程款3_nud.Value And 第3期_dgv.Rows.Count > 0 Then
            TX3 = ER3
        End If
        If L4 <> 工程款4_nud.Value And 第4期_dgv.Rows.Count > 0 Then
            TX4 = ER4
        End If
        If L5 <> 工程款5_nud.Value And 第5期_dgv.Rows.Count > 0 Then
            TX5 = ER5
        End If

        ' All failing stages are listed in one box separated by CR LF, with blank lines standing
        ' in for stages that matched.
        If TX1 <> "" Or TX2 <> "" Or TX3 <> "" Or TX4 <> "" Or TX5 <> "" Then
            MsgBox(TX1 & Chr(13) + Chr(10) & TX2 & Chr(13) + Chr(10) & TX3 & Chr(13) + Chr(10) & TX4 & Chr(13) + Chr(10) & TX5)
            Exit Sub
        End If

        ' The number is composed as company, "-", abbreviation, a space, date, "-", serial; for
        ' example "X", "AB", "123456" and "3" give "X-AB 123456-3".
        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
        合約編號_tb.Text = PA
        SQL_合約查詢()
        ' An existing number asks before overwriting, and Cancel skips only 合約存檔; a new number
        ' first copies the number, customer, date and both project names into the quotation
        ' controls before saving.
        If dr.Read Then
            If 系統語言 = "繁體中文" Then
                CN = "系統內已有相同單號，請問是否存檔(會覆蓋舊資料)?"
            Else
                CN = "The same tracking number already exists in the system, do you want to archive it (the old data will be overwritten)?"
            End If

            Dim A1 = MsgBox(CN, MsgBoxStyle.OkCancel)
            If A1 = MsgBoxResult.Ok Then
                合約存檔()
            End If
        Else
            合約編號_tb.Text = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
            報價單合約編號_tb.Text = 合約編號_tb.Text
            報價單客戶名稱_cb.Text = 客戶名稱_tb.Text
            報價單立約日期_dtp.Value = 立約日期_dtp.Value
            報價工程名稱_中_tb.Text = 工程名稱_中_tb.Text
            報價工程名稱_英_tb.Text = 工程名稱_英_tb.Text
            合約存檔()
        End If

        ' Unless 複製報價 is set, the quote tables are reloaded for the saved contract, and an empty
        ' detail grid is seeded with three rows through 新增資料2 and then reloaded.
        If 複製報價 = False Then
            PA = 合約編號_tb.Text
            合約_lb.Text = "合約"
            Set_合約報價總表()
            Set_合約報價係數()
            Set_合約報價明細表()
            PA = 合約編號_tb.Text
            If 報價明細表_dgv.Rows.Count = 0 Then
                For V As Integer = 1 To 3
                    新增資料2()
                Next
            End If
            Set_合約報價明細表()
            總表範例_bt.PerformClick()
            甲方條件下拉清單讀取()
            合約編號1_cb.Text = 條件選擇
        End If
    End Sub
    ''' <summary>
    ''' Adds one blank detail row: it needs a contract number, sets 資料數 to twice the current row
    ''' count before showing the progress window, and saves the existing rows before adding the new
    ''' one.
    ''' </summary>
    Private Sub 新增資料2()
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If

            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count * 2
        進度條視窗.Show()
        報價明細表存檔()
        ' These fields are cleared to empty text, or to "0" for PA5 to PA7, so that 明細表新增資料
        ' receives a blank row for this contract.
        PA = 合約編號_tb.Text
        PA2 = ""
        PA3 = ""
        PA4 = ""
        PA5 = "0"
        PA6 = "0"
        PA7 = "0"
        PA8 = ""


        PA10 = ""
        PA11 = ""
        PA12 = ""
        PA13 = ""
        PA14 = ""
        PA15 = ""
        PA16 = ""

        ' Of the flags BL to BL9, only BL9 is set True for the new row; the totals are then
        ' recomputed by MyModule1.計算顯示3.
        BL = False
        BL1 = False
        BL2 = False
        BL3 = False
        BL4 = False
        BL5 = False
        BL6 = False
        BL7 = False
        BL8 = False
        BL9 = True
        明細表新增資料()
        MyModule1.計算顯示3()
    End Sub
    ''' <summary>
    ''' Writes the customer record first, then ensures the contract type exists, then inserts or
    ''' updates the contract itself, saves its details and finally unlocks the contract list.
    ''' </summary>
    Private Sub 合約存檔()
        Dim TX As String
        PA30 = 合約編號1_tb.Text
        SQL_客戶資料讀取()
        If dr.Read Then
            ' Three cases: both names are present but differ, so the user is asked; the stored
            ' name is empty, so it is filled in without asking; otherwise nothing changes. conn is
            ' closed before each update.
            If 負責人_A_cb.Text <> dr("負責人").ToString And 負責人_A_cb.Text <> "" And dr("負責人").ToString <> "" Then
                If 系統語言 = "繁體中文" Then
                    TX = "合約上的負責人與系統中的資料不吻合，是否要更新系統中的負責人資料?"
                Else
                    TX = "The person in charge on the contract does not match the data in the system. Do you want to update the data of the person in charge in the system?"
                End If

                Dim A = MsgBox(TX, MsgBoxStyle.OkCancel)
                If A = MsgBoxResult.Ok Then
                    PA43 = 負責人_A_cb.Text
                    PA42 = 客戶名稱_tb.Text
                    conn.Close()
                    SQL_客戶資料表_修改負責人()
                End If
            Else
                If 負責人_A_cb.Text <> "" And dr("負責人").ToString = "" Then
                    PA43 = 負責人_A_cb.Text
                    PA42 = 客戶名稱_tb.Text
                    conn.Close()
                    SQL_客戶資料表_修改負責人()
                End If
            End If

        Else
            ' An unknown customer gets the next CL serial: the last three characters of the newest
            ' 流水號, or of "CL000" when there is none, are incremented and padded to three digits,
            ' so "CL041" becomes "CL042" and "CL999" becomes "CL1000".
            conn.Close()
            Dim WT As String
            SQL_客戶資料表_最後一筆資料()
            If dr.Read Then
                WT = dr("流水號").ToString
            Else
                WT = "CL000"
            End If
            conn.Close()
            Dim LN As Integer
            LN = Double.Parse(Microsoft.VisualBasic.Right(WT, 3)) + 1
            If LN < 10 Then
                WT = "CL00" & LN
            Else
                If LN > 9 And LN < 100 Then
                    WT = "CL0" & LN
                Else
                    If LN > 99 Then
                        WT = "CL" & LN
                    End If
                End If
            End If
            PA29 = WT
            PA41 = 合約編號1_tb.Text
            PA40 = 客戶名稱_tb.Text
            PA39 = 客戶地址_tb.Text
            PA38 = 負責人_A_cb.Text
            SQL_合約系統中新增客戶資料()
            conn.Close()
        End If
        conn.Close()
        PA37 = 合約種類_cb.Text
        PA36 = 合約種類_tb.Text
        ' The contract type is inserted only when the lookup returns no row.
        SQL_合約種類查詢()
        If dr.Read Then

        Else
            SQL_合約種類新增()
            conn.Close()
        End If
        conn.Close()
        ' PA is rebuilt in the same format used for the number, and each form value is copied into
        ' its own numbered PA field before the contract is written.
        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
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
        ' The first checked currency is taken, in the order US dollar, NT dollar, RMB, rupiah; if
        ' none is checked, PA11 keeps its earlier value.
        If 美金_ch.Checked Then
            PA11 = "美金"
        Else
            If 台幣_ch.Checked Then
                PA11 = "台幣"
            Else
                If 人民幣_ch.Checked Then
                    PA11 = "人民幣"
                Else
                    If 印尼盾_ch.Checked Then
                        PA11 = "印尼盾"
                    End If
                End If
            End If
        End If
        匯率()
        ' PA48 takes 匯率1 only after 匯率() has run, so that call has to stay in front of this
        ' assignment.
        PA48 = 匯率1
        ' An existing number updates the contract row, a new one inserts it; 合約明細存檔 then runs
        ' either way.
        SQL_合約查詢()
        If dr.Read Then
            SQL_合約修改1()
            conn.Close()
        Else
            SQL_合約新增()
            conn.Close()
        End If
        合約明細存檔()
        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成，合約清單鎖定解除!!")
        Else
            MsgBox("The archive is complete, the contract list lock is released!!")
        End If

        ' Refreshing the list and re-enabling 合約_dgv releases the lock set by the two edit-mode
        ' buttons.
        Set_合約清單()
        合約_dgv.Enabled = True
    End Sub
End Class
