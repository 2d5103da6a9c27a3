' Keeps a contract billing form in step with its contract, addendum and invoice grids. Clicking a
' contract row loads the header, quote, period details, addenda and invoices. 請款計算 then totals the
' invoices and deducts that total from the five period balances in order. It also sets a status
' image for each period and places the results in the shared PA fields before SQL_控制表_請款修改 is
' called. Clicking an addendum row swaps the amounts that feed the calculation and reruns it. The
' period-detail grids check the entered 比例 values against the period percentage and derive each
' row's 金額 from them.
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads 金額1 to 5_und, NUD3, NUD5 and the 請款總額 column, so callers must load those first, as
    ''' both CellClick handlers below do before calling it.
    ''' </summary>
    Private Sub 請款計算()


        ' BNUD1 to BNUD5 start at the full amount of each period and hold the unbilled balance
        ' once the deduction loop below has run.
        BNUD1.Value = 金額1_und.Value
        BNUD2.Value = 金額2_und.Value
        BNUD3.Value = 金額3_und.Value
        BNUD4.Value = 金額4_und.Value
        BNUD5.Value = 金額5_und.Value


        ' ANUD4 is reset before summing so that repeated calls don't pile up. Each 請款總額 is added
        ' through its text form, so a cell must hold numeric text to convert.
        ANUD4.Value = 0

        For i = 0 To 請款單_dgv.Rows.Count - 1
            ANUD4.Value += 請款單_dgv("請款總額", i).Value.ToString

        Next

        ' NUD5 holds the selected addendum's 追加減, so ANUD2 is the contract total plus that change.
        ' With no addendum NUD5 is 0 and ANUD2 equals NUD3.
        ANUD1.Value = NUD3.Value
        ANUD3.Value = NUD5.Value
        ANUD2.Value = ANUD1.Value + ANUD3.Value


        ' ANUD5 is the adjusted total less everything invoiced. For example, a total of 1,000 with
        ' 700 invoiced leaves 300.
        ANUD5.Value = ANUD2.Value - ANUD4.Value
        ' Ne is an Int64, so each 請款總額 is rounded to a whole number as it is added, and the period
        ' comparisons below work on whole units.
        Dim Ne As Int64 = 0

        ' Periods are deducted in order 1 to 5. A period whose balance covers what is left of Ne
        ' is reduced by it, and Exit For leaves the j loop. A smaller balance is zeroed and
        ' subtracted from Ne. For example, balances 100 and 200 with Ne 250 give BNUD1 0 and Ne
        ' 150, then BNUD2 50, and the loop stops.
        For j = 0 To 1

            ' Ne is not reset between passes of j, so a second pass adds the invoice totals on top
            ' of whatever was left over from the first.
            For i = 0 To 請款單_dgv.Rows.Count - 1

                Ne += 請款單_dgv("請款總額", i).Value


            Next
            ' No invoices, or totals that sum to zero, leave every balance at its full period
            ' amount.
            If Ne = 0 Then

            Else
                If Ne = BNUD1.Value Then
                    BNUD1.Value = 0
                    Exit For

                ElseIf Ne < BNUD1.Value Then
                    BNUD1.Value = BNUD1.Value - Ne

                    Exit For
                ElseIf Ne > BNUD1.Value Then
                    Ne = Ne - BNUD1.Value
                    BNUD1.Value = 0

                End If


                If Ne = BNUD2.Value Then
                    BNUD2.Value = 0
                    Exit For

                ElseIf Ne < BNUD2.Value Then
                    BNUD2.Value = BNUD2.Value - Ne

                    Exit For
                ElseIf Ne > BNUD2.Value Then
                    Ne = Ne - BNUD2.Value
                    BNUD2.Value = 0

                End If

                If Ne = BNUD3.Value Then
                    BNUD3.Value = 0
                    Exit For

                ElseIf Ne < BNUD3.Value Then
                    BNUD3.Value = BNUD3.Value - Ne

                    Exit For
                ElseIf Ne > BNUD3.Value Then
                    Ne = Ne - BNUD3.Value
                    BNUD3.Value = 0

                End If
                If Ne = BNUD4.Value Then
                    BNUD4.Value = 0
                    Exit For

                ElseIf Ne < BNUD4.Value Then
                    BNUD4.Value = BNUD4.Value - Ne

                    Exit For
                ElseIf Ne > BNUD4.Value Then
                    Ne = Ne - BNUD4.Value
                    BNUD4.Value = 0

                End If
                If Ne = BNUD5.Value Then
                    BNUD5.Value = 0
                    Exit For

                ElseIf Ne < BNUD5.Value Then
                    BNUD5.Value = BNUD5.Value - Ne

                    Exit For
                ElseIf Ne > BNUD5.Value Then

                    ' In the last period an excess is not subtracted from Ne; the balance is only
                    ' zeroed.
                    BNUD5.Value = 0


                End If
            End If

        Next


        ' The icon depends on the period percentage and the remaining balance. _1_125 is shown
        ' when both are positive, _1_123 when there is a share but no balance left, and _1_124
        ' when both are zero. A zero percentage with a positive balance matches no branch and
        ' keeps the previous image.
        If 工程款1_nud.Value > 0 And BNUD1.Value > 0 Then
            SOP3_P.Image = My.Resources._1_125

        ElseIf 工程款1_nud.Value > 0 And BNUD1.Value = 0 Then
            SOP3_P.Image = My.Resources._1_123

        ElseIf 工程款1_nud.Value = 0 And BNUD1.Value = 0 Then
            SOP3_P.Image = My.Resources._1_124

        End If
        SOP3_P.SizeMode = PictureBoxSizeMode.Zoom
        ' Periods 2 to 5 use the same three-way choice, each pairing 工程款n_nud with BNUDn.
        If 工程款2_nud.Value > 0 And BNUD2.Value > 0 Then
            SOP4_P.Image = My.Resources._1_125

        ElseIf 工程款2_nud.Value > 0 And BNUD2.Value = 0 Then
            SOP4_P.Image = My.Resources._1_123

        ElseIf 工程款2_nud.Value = 0 And BNUD2.Value = 0 Then
            SOP4_P.Image = My.Resources._1_124

        End If
        SOP4_P.SizeMode = PictureBoxSizeMode.Zoom

        If 工程款3_nud.Value > 0 And BNUD3.Value > 0 Then
            SOP5_P.Image = My.Resources._1_125

        ElseIf 工程款3_nud.Value > 0 And BNUD3.Value = 0 Then
            SOP5_P.Image = My.Resources._1_123

        ElseIf 工程款3_nud.Value = 0 And BNUD3.Value = 0 Then
            SOP5_P.Image = My.Resources._1_124

        End If
        SOP5_P.SizeMode = PictureBoxSizeMode.Zoom

        If 工程款4_nud.Value > 0 And BNUD4.Value > 0 Then
            SOP6_P.Image = My.Resources._1_125

        ElseIf 工程款4_nud.Value > 0 And BNUD4.Value = 0 Then
            SOP6_P.Image = My.Resources._1_123

        ElseIf 工程款4_nud.Value = 0 And BNUD4.Value = 0 Then
            SOP6_P.Image = My.Resources._1_124

        End If
        SOP6_P.SizeMode = PictureBoxSizeMode.Zoom

        If 工程款5_nud.Value > 0 And BNUD5.Value > 0 Then
            SOP7_P.Image = My.Resources._1_125

        ElseIf 工程款5_nud.Value > 0 And BNUD5.Value = 0 Then
            SOP7_P.Image = My.Resources._1_123

        ElseIf 工程款5_nud.Value = 0 And BNUD5.Value = 0 Then
            SOP7_P.Image = My.Resources._1_124

        End If
        SOP7_P.SizeMode = PictureBoxSizeMode.Zoom

        ' The results are placed in shared form fields just before SQL_控制表_請款修改 is called. PA1
        ' here overwrites the period number that 合約_dgv_CellClick stored in it earlier.
        PA = 合約編號_tb.Text

        PA1 = ANUD3.Value

        PA2 = ANUD2.Value

        PA3 = ANUD4.Value

        PA4 = ANUD5.Value

        PA5 = BNUD1.Value

        PA6 = BNUD2.Value

        PA7 = BNUD3.Value

        PA8 = BNUD4.Value

        PA9 = BNUD5.Value

        SQL_控制表_請款修改()

    End Sub
    ''' <summary>
    ''' Loads a contract in stages: it clears the invoice edit fields, fills the header from the
    ''' clicked row, then loads the quote, period details, addenda and invoices. Recalculation comes
    ''' last because 請款計算 reads values that each of these steps sets.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        With 合約_dgv
            If e.RowIndex = -1 Then Return
            請款單號_tb.Text = ""
            請款期數_cb.Text = ""
            比例_nud.Value = 0
            稅金_nud.Value = 0
            請款金額_nud.Value = 0
            請款總額_nud.Value = 0
            付款期限_cb.Text = ""
            報告移交計算()

            ' When 放大 is True, the 縮放2_bt click handler runs before the new contract is loaded.
            If 放大 = True Then
                縮放2_bt.PerformClick()
            End If

            合約編號_tb.Text = 合約_dgv("合約編號", e.RowIndex).Value.ToString

            ' PA is set to the contract number just before Set_合約報價總表 is called; 報價總表_dgv is read
            ' right after.
            PA = 合約編號_tb.Text
            Set_合約報價總表()

            ' Every row is checked, so when several tax lines match, the last one sets the label.
            ' An empty quote table falls back to the 5% text.
            If 報價總表_dgv.Rows.Count > 0 Then
                For i = 0 To 報價總表_dgv.Rows.Count - 1
                    If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 10% Tax" Then
                        稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "
                    ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 11% Tax" Then
                        稅額顯示_lb.Text = "PPN 11%稅額 = Rp. "
                    ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 5% Tax" Then
                        稅額顯示_lb.Text = "PPN 5%稅額 = Rp. "
                    ElseIf 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 0% Tax" Then
                        稅額顯示_lb.Text = "PPN 0%稅額 = Rp. "
                    End If
                    ' The Grand Total placed in NUD3 here is replaced further down by the row's
                    ' 工程總價 before 請款計算 runs.
                    If 報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "總計 Grand Total" Then
                        NUD3.Value = 報價總表_dgv.Rows(i).Cells("AMOUNT (RP)").Value

                    End If
                Next
            Else
                稅額顯示_lb.Text = "PPN 5%稅額 = Rp. "

            End If

            ' B24 to B26 receive the acceptance day, month name and year, and B27 to B29 the same
            ' parts of the warranty end. All are cleared first so nothing from the previously
            ' clicked contract remains.
            B09_tb.Text = 合約_dgv("客戶地址", e.RowIndex).Value.ToString
            B24_tb.Text = ""
            B25_tb.Text = ""
            B26_tb.Text = ""
            B44_tb.Text = ""
            B27_tb.Text = ""
            B28_tb.Text = ""
            B29_tb.Text = ""
            Dim C5445 As String

            If 合約_dgv("驗收完成日期", e.RowIndex).Value.ToString <> "" Then
                ' The date text goes into DTP1 through implicit conversion, so it must parse as a
                ' date. The warranty AddMonths works from this value.
                DTP1.Value = 合約_dgv("驗收完成日期", e.RowIndex).Value.ToString

                ' B44 and B27 to B29 are only written inside this branch; for a contract without an
                ' acceptance date they stay cleared from above.
                B44_tb.Text = 合約_dgv.Rows(e.RowIndex).Cells("保固期限").Value.ToString
                ' C5445 is the warranty end: the acceptance date moved forward by the 保固期限 month
                ' count, then sliced the same way as the acceptance date. With an empty 保固期限 it
                ' stays empty and B27 to B29 stay cleared.
                If 合約_dgv.Rows(e.RowIndex).Cells("保固期限").Value.ToString <> "" Then C5445 = Format(DTP1.Value.AddMonths(合約_dgv.Rows(e.RowIndex).Cells("保固期限").Value.ToString), "yyyy/MM/dd")

                ' The slicing expects yyyy/MM/dd-shaped text: the first four characters are the
                ' year, characters 6 and 7 the month, and the last two the day.
                B24_tb.Text = Microsoft.VisualBasic.Right(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 2)
                B26_tb.Text = Microsoft.VisualBasic.Left(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 4)

                ' Month numbers become Indonesian short names, so Mei, Agu, Okt and Des differ
                ' from English. A month outside 01 to 12 leaves B25 empty.
                If Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "01" Then

                    B25_tb.Text = "Jan"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "02" Then

                    B25_tb.Text = "Feb"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "03" Then

                    B25_tb.Text = "Mar"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "04" Then

                    B25_tb.Text = "Apr"


                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "05" Then

                    B25_tb.Text = "Mei"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "06" Then

                    B25_tb.Text = "Jun"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "07" Then

                    B25_tb.Text = "Jul"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "08" Then

                    B25_tb.Text = "Agu"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "09" Then

                    B25_tb.Text = "Sep"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "10" Then

                    B25_tb.Text = "Okt"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "11" Then

                    B25_tb.Text = "Nov"

                ElseIf Microsoft.VisualBasic.Mid(Format(合約_dgv("驗收完成日期", e.RowIndex).Value.ToString, ""), 6, 2) = "12" Then

                    B25_tb.Text = "Des"

                End If

                B27_tb.Text = Microsoft.VisualBasic.Right(C5445, 2)
                B29_tb.Text = Microsoft.VisualBasic.Left(C5445, 4)

                ' Uses the same Indonesian month names as B25.
                If Microsoft.VisualBasic.Mid(C5445, 6, 2) = "01" Then

                    B28_tb.Text = "Jan"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "02" Then

                    B28_tb.Text = "Feb"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "03" Then

                    B28_tb.Text = "Mar"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "04" Then

                    B28_tb.Text = "Apr"


                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "05" Then

                    B28_tb.Text = "Mei"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "06" Then

                    B28_tb.Text = "Jun"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "07" Then

                    B28_tb.Text = "Jul"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "08" Then

                    B28_tb.Text = "Agu"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "09" Then

                    B28_tb.Text = "Sep"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "10" Then

                    B28_tb.Text = "Okt"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "11" Then

                    B28_tb.Text = "Nov"

                ElseIf Microsoft.VisualBasic.Mid(C5445, 6, 2) = "12" Then

                    B28_tb.Text = "Des"

                End If

            End If

            甲方_tb.Text = 合約_dgv("約號甲方", e.RowIndex).Value.ToString
            客戶名稱_tb.Text = 合約_dgv("客戶名稱", e.RowIndex).Value.ToString
            工程名稱_英_tb.Text = 合約_dgv("工程名稱_英", e.RowIndex).Value.ToString
            工程名稱_中_tb.Text = 合約_dgv("工程名稱_中", e.RowIndex).Value.ToString
            工程款1_nud.Value = 合約_dgv("第一期比例", e.RowIndex).Value
            工程款2_nud.Value = 合約_dgv("第二期比例", e.RowIndex).Value
            工程款3_nud.Value = 合約_dgv("第三期比例", e.RowIndex).Value
            工程款4_nud.Value = 合約_dgv("第四期比例", e.RowIndex).Value
            工程款5_nud.Value = 合約_dgv("第五期比例", e.RowIndex).Value
            CH2.Checked = True
            ' 工程總價 is the value 請款計算 takes from NUD3 as the contract total.
            NUD3.Value = 合約_dgv("工程總價", e.RowIndex).Value
            NUD3.Value = 合約_dgv("工程總價", e.RowIndex).Value
            NUD6.Value = 0

            ' PA1 is set to each period number just before the matching Set_合約明細n call.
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
            Set_附錄清單()
            ' The first addendum row supplies NUD4 and NUD5 by default. Without addenda both are
            ' 0, so 請款計算 works from the bare contract total.
            If 合約附錄_dgv.Rows.Count > 0 Then

                NUD4.Value = 合約附錄_dgv("原金額", 0).Value
                NUD5.Value = 合約附錄_dgv("追加減", 0).Value
                附錄編號_tb.Text = 合約附錄_dgv("附錄編號", 0).Value.ToString

            Else
                NUD4.Value = 0
                NUD5.Value = 0
                附錄編號_tb.Text = ""

            End If
            ' Invoices must be loaded before 請款計算, because it sums 請款單_dgv.
            Set_請款清單()


            請款計算()

            ' The net value is unchanged, but each step changes NUD3.Value, so any ValueChanged
            ' handling on NUD3 runs after the recalculation.
            With NUD3
                .Value += 1
                .Value -= 1
            End With


        End With


    End Sub
    ''' <summary>
    ''' Choosing another addendum changes only NUD4, NUD5 and the addendum number. It then reruns
    ''' 請款計算 so that ANUD2 and the period balances reflect that addendum's 追加減.
    ''' </summary>
    Private Sub 合約附錄_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約附錄_dgv.CellClick


        With 合約附錄_dgv
            If e.RowIndex = -1 Then Return
            NUD4.Value = 合約附錄_dgv("原金額", e.RowIndex).Value
            NUD5.Value = 合約附錄_dgv("追加減", e.RowIndex).Value
            附錄編號_tb.Text = 合約附錄_dgv("附錄編號", e.RowIndex).Value.ToString

            請款計算()

        End With

    End Sub

    ''' <summary>
    ''' Copies the clicked invoice into the edit fields. Nothing is recalculated here; only 報告移交計算
    ''' runs.
    ''' </summary>
    Private Sub 請款單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請款單_dgv.CellClick

        With 請款單_dgv
            If e.RowIndex = -1 Then Return
            請款單號_tb.Text = 請款單_dgv("請款編號", e.RowIndex).Value.ToString
            請款期數_cb.Text = 請款單_dgv("期數", e.RowIndex).Value.ToString
            請款內容_tb.Text = 請款單_dgv("請款內容", e.RowIndex).Value.ToString
            比例_nud.Value = 請款單_dgv("比例", e.RowIndex).Value
            請款金額_nud.Value = 請款單_dgv("請款金額", e.RowIndex).Value
            稅金_nud.Value = 請款單_dgv("稅金", e.RowIndex).Value
            付款期限_cb.Text = 請款單_dgv("付款期限", e.RowIndex).Value.ToString
            申請日期_dtp.Value = 請款單_dgv("申請時間", e.RowIndex).Value
            其他意見_tb.Text = 請款單_dgv("審批意見", e.RowIndex).Value.ToString
            請款總額_nud.Value = 請款單_dgv("請款總額", e.RowIndex).Value
            報告移交計算()
        End With

    End Sub


    ''' <summary>
    ''' Keeps the detail rows of period 1 within 工程款1_nud and derives each row's 金額 from its 比例.
    ''' </summary>
    Private Sub 第1期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellEnter
        With 第1期_dgv

            ' This runs on CellEnter, so it checks the row being entered and then every row before
            ' summing. A non-numeric 比例 resets that row and skips the amount recalculation.
            If IsNumeric(.Rows(e.RowIndex).Cells("比例").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")

                Else
                    MsgBox("Field input must be numeric!!")
                End If
                ' Both cells are zeroed as text; the later sums convert them back to numbers.
                .Rows(e.RowIndex).Cells("比例").Value = "0"
                .Rows(e.RowIndex).Cells("金額").Value = "0"

                Exit Sub
            End If


            Dim G11 As Decimal

            ' Exits without summing or recalculating when 比例皆為數值 returns False for this grid.
            If Not 比例皆為數值(第1期_dgv) Then Exit Sub
            For i = 0 To 第1期_dgv.Rows.Count - 1
                ' G11 is a Decimal, so fractional percentages add exactly: 2.5 then 2.5 gives 5.
                G11 += .Rows(i).Cells("比例").Value

            Next


            ' For example, with 工程款1 at 30 and rows of 10, 15 and 10, the total is 35. The entered
            ' row is zeroed, and the other rows keep their previous 金額.
            If G11 > 工程款1_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第一期的細項比例不可大於 " & Format(工程款1_nud.Value, "#,##0.00") & " % !!")

                Else
                    MsgBox("The proportion of the details of the first phase cannot be greater than " & Format(工程款1_nud.Value, "#,##0.00") & " % !!")
                End If

                .Rows(e.RowIndex).Cells("比例").Value = "0"
                .Rows(e.RowIndex).Cells("金額").Value = "0"
                Exit Sub
            End If
            For i = 0 To 第1期_dgv.Rows.Count - 1
                ' Each row gets its share of the period amount. For example, 比例 10 of 工程款1 30 with
                ' 金額1 3,000,000 gives 1,000,000. A zero period percentage gives 0 instead of a
                ' division by zero.
                .Rows(i).Cells("金額").Value = If(工程款1_nud.Value = 0, 0, .Rows(i).Cells("比例").Value * 金額1_und.Value / 工程款1_nud.Value)

            Next

        End With


    End Sub

    ''' <summary>
    ''' Applies the same checks as period 1, against 工程款2_nud and 金額2_und.
    ''' </summary>
    Private Sub 第2期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellEnter
        With 第2期_dgv

            If IsNumeric(.Rows(e.RowIndex).Cells("比例").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")

                Else
                    MsgBox("Field input must be numeric!!")
                End If
                .Rows(e.RowIndex).Cells("比例").Value = "0"
                .Rows(e.RowIndex).Cells("金額").Value = "0"

                Exit Sub
            End If


            Dim G11 As Decimal
            If Not 比例皆為數值(第2期_dgv) Then Exit Sub
            For i = 0 To 第2期_dgv.Rows.Count - 1
                G11 += .Rows(i).Cells("比例").Value

            Next


            ' A sum above the period 2 percentage zeroes only the entered row and leaves the
            ' existing amounts as they were.
            If G11 > 工程款2_nud.Value Then

                If 系統語言 = "繁體中文" Then
                    MsgBox("第二期的細項比例不可大於 " & Format(工程款2_nud.Value, "#,##0.00") & " % !!")

                Else
                    MsgBox("The proportion of the details of the second phase cannot be greater than " & Format(工程款2_nud.Value, "#,##0.00") & " % !!")
                End If

                .Rows(e.RowIndex).Cells("比例").Value = "0"
                .Rows(e.RowIndex).Cells("金額").Value = "0"
                Exit Sub
            End If
            For i = 0 To 第2期_dgv.Rows.Count - 1
                ' Uses the same proportional split as period 1, for example 比例 5 of 工程款2 20 with
                ' 金額2 800 gives 200.
                .Rows(i).Cells("金額").Value = If(工程款2_nud.Value = 0, 0, .Rows(i).Cells("比例").Value * 金額2_und.Value / 工程款2_nud.Value)

            Next

        End With

    End Sub

End Class
