' Builds an Excel workbook for the selected contract's payment request. Before it starts, it
' checks that the contract, request number, period, a nonzero amount and the payment deadline are
' all set. It then starts Excel through COM and, depending on three checkboxes, fills up to three
' sheets in a fixed order: a handover form, a billing breakdown that uses live formulas, and a
' bilingual cover page. Every cell value is read straight from the form's controls. The period
' combo text (一 to 五) decides which rows count as billed, and the tax label text decides the
' divisor that removes tax. Helper routines are called after each sheet is filled; afterwards one
' leftover sheet is deleted and Excel is minimized.
Imports System.Data.SqlClient
Imports DotNetBarcode
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each guard below shows its message in the language chosen by 系統語言 and leaves before Excel is
    ''' touched, so a failed check never opens a workbook.
    ''' </summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click

        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇合約!!")
            Else
                MsgBox("Please select a contract first!!")
            End If
            Exit Sub
        End If

        If 請款單號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇請款單!!")
            Else
                MsgBox("Please select the invoice first!!")
            End If
            Exit Sub
        End If

        If 請款期數_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有請款期數，無法列印!!")
            Else
                MsgBox("There is no demand period and cannot be printed!!")
            End If
            Exit Sub
        End If

        ' Only an exact zero is rejected here; any other value of 請款金額_nud passes.
        If 請款金額_nud.Value = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請款金額為零，無法列印!!")
            Else
                MsgBox("The amount requested is zero and cannot be printed!!")
            End If
            Exit Sub
        End If

        If 付款期限_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有指定付款期限，無法列印!!")
            Else
                MsgBox("No payment deadline specified, cannot print!!")
            End If
            Exit Sub
        End If

        Try
            ' Excel is started late-bound and kept visible. The COM objects live in xlApp, xlBook
            ' and xlSheet rather than locals, and each sheet section below reassigns xlSheet.
            xlApp = CreateObject("Excel.Application")
            xlApp.Visible = True
            xlApp.DisplayAlerts = True
            xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
            xlBook = xlApp.Workbooks.Add
            ' The handover sheet is built only when its button is visible and its checkbox is
            ' ticked. The sheet-deletion step at the end depends on exactly this same condition.
            If 報告移交_bt.Visible = True Then
                If 報告移交單_ch.Checked = True Then
                    '選擇excel 那一頁
                    xlSheet = NewMethod(xlBook)
                    ' The sheet renamed is whatever sits at position 1, while values are written
                    ' to xlSheet. Both refer to the same sheet only if NewMethod leaves its
                    ' returned sheet first in the book.
                    xlApp.Sheets(1).Select()
                    xlApp.Sheets(1).Name = "報告移交單"

                    xlBook.Activate()
                    xlSheet.Activate()
                    xlSheet.Cells(2, 1) = A01_lb.Text
                    xlSheet.Cells(4, 1) = B01_tb.Text + " " + B02_tb.Text + " " + B03_tb.Text + " " + B04_tb.Text + " " + B05_tb.Text
                    xlSheet.Cells(6, 1) = B06_tb.Text
                    xlSheet.Cells(6, 3) = B07_tb.Text
                    xlSheet.Cells(7, 1) = B08_tb.Text
                    xlSheet.Cells(7, 3) = B09_tb.Text
                    xlSheet.Cells(9, 1) = B10_tb.Text

                    xlSheet.Cells(11, 1) = B11_tb.Text
                    xlSheet.Cells(11, 3) = B12_tb.Text
                    xlSheet.Cells(12, 1) = B13_tb.Text
                    xlSheet.Cells(12, 3) = B14_tb.Text
                    xlSheet.Cells(14, 1) = B15_tb.Text
                    xlSheet.Cells(16, 2) = B16_tb.Text
                    ' The leading apostrophe makes Excel store the colon as plain text instead of
                    ' trying to interpret it.
                    xlSheet.Cells(16, 3) = "':"
                    xlSheet.Cells(16, 4) = B22_tb.Text
                    xlSheet.Cells(17, 2) = B17_tb.Text
                    xlSheet.Cells(17, 3) = "':"
                    xlSheet.Cells(17, 4) = B23_tb.Text
                    xlSheet.Cells(18, 2) = B18_tb.Text
                    xlSheet.Cells(18, 3) = "':"
                    xlSheet.Cells(18, 4) = B24_tb.Text + " " + B25_tb.Text + " " + B26_tb.Text


                    ' 位置 is a row cursor, so the rows below shift with the period. For period 四 it
                    ' writes B19/B27–B29 at row 19 and ends with B42/B43 at row 31. Any other
                    ' period skips that row and B33/B44–B46, so B20 lands on row 19 and B42/B43 on
                    ' row 29.
                    Dim 位置 As Integer = 19

                    If 請款期數_cb.Text = "四" Then
                        xlSheet.Cells(位置, 2) = B19_tb.Text
                        xlSheet.Cells(位置, 3) = "':"
                        xlSheet.Cells(位置, 4) = B27_tb.Text + " " + B28_tb.Text + " " + B29_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 2) = B20_tb.Text
                        xlSheet.Cells(位置, 3) = "':"
                        xlSheet.Cells(位置, 4) = B30_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 2) = B21_tb.Text
                        xlSheet.Cells(位置, 3) = "':"
                        xlSheet.Cells(位置, 4) = B31_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 1) = B32_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 1) = B33_tb.Text + " " + B44_tb.Text + " " + B45_tb.Text + " " + B46_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 1) = B34_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 4) = B35_tb.Text
                        xlSheet.Cells(位置, 5) = B36_tb.Text + " " + B37_tb.Text + " " + B38_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 5) = B39_tb.Text

                        位置 += 1
                        xlSheet.Cells(位置, 2) = B40_tb.Text
                        xlSheet.Cells(位置, 5) = B41_tb.Text

                        位置 += 1
                        xlSheet.Cells(位置, 2) = B42_tb.Text
                        xlSheet.Cells(位置, 5) = B43_tb.Text
                    Else
                        xlSheet.Cells(位置, 2) = B20_tb.Text
                        xlSheet.Cells(位置, 3) = "':"
                        xlSheet.Cells(位置, 4) = B30_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 2) = B21_tb.Text
                        xlSheet.Cells(位置, 3) = "':"
                        xlSheet.Cells(位置, 4) = B31_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 1) = B32_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 1) = B34_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 4) = B35_tb.Text
                        xlSheet.Cells(位置, 5) = B36_tb.Text + " " + B37_tb.Text + " " + B38_tb.Text
                        位置 += 2
                        xlSheet.Cells(位置, 5) = B39_tb.Text
                        位置 += 1
                        xlSheet.Cells(位置, 2) = B40_tb.Text
                        xlSheet.Cells(位置, 5) = B41_tb.Text

                        位置 += 1
                        xlSheet.Cells(位置, 2) = B42_tb.Text
                        xlSheet.Cells(位置, 5) = B43_tb.Text
                    End If

                    ' The first eight characters of the contract number choose between CC and DD.
                    ' The same test is repeated for the other two sheets, and FF always follows
                    ' it.
                    AB(xlApp, xlSheet)
                    If Strings.Left(合約編號_tb.Text, 8) = "TORRIDOR" Then
                        CC(xlApp, xlSheet)
                    Else
                        DD(xlApp, xlSheet)
                    End If
                    FF(xlApp, xlSheet) '移交單 最後一欄廠商蓋章
                End If
            End If

            ' This billing sheet uses Excel formulas rather than computed values, so edits to rate
            ' cells or E5 inside Excel recalculate the totals.
            If 請款單_ch.Checked = True Then

                '選擇excel 那一頁
                xlSheet = NewMethod(xlBook)
                xlApp.Sheets(1).Select()
                xlApp.Sheets(1).Name = "請款單"

                xlBook.Activate()
                xlSheet.Activate()

                xlSheet.Cells(2, 1) = "請款明細表  Rincian Tagihan"
                xlSheet.Cells(3, 1) = "TO : " + 客戶名稱_tb.Text
                ' The header date is today's date at print time, not the application date that the
                ' cover page uses.
                xlSheet.Cells(3, 9) = "日期 : " + Format(Today, "yyyy/MM/dd")
                xlSheet.Cells(4, 1) = "工程項目 : " + 工程名稱_中_tb.Text + Chr(13) + Chr(10) + 工程名稱_英_tb.Text
                xlSheet.Cells(4, 9) = "期別 : 第" + 請款期數_cb.Text + "期"
                xlSheet.Cells(5, 1) = "(未稅)本合約工程款 Total Kontrak Sebelum Ppn Rp : "

                ' E5 holds the pre-tax contract total, and every amount formula refers to it as
                ' $E$5. The tax rate is read from the label text; for example, 111,000,000 under
                ' the 11% label gives 111,000,000 / 111 × 100 = 100,000,000. If the label matches
                ' none of the four texts, E5 stays empty, and every formula that multiplies by
                ' $E$5 evaluates to 0.
                If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                    xlSheet.Cells(5, 5) = 金額6_und.Value / 110 * 100
                ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                    xlSheet.Cells(5, 5) = 金額6_und.Value / 111 * 100
                ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                    xlSheet.Cells(5, 5) = 金額6_und.Value / 105 * 100
                ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                    xlSheet.Cells(5, 5) = 金額6_und.Value
                End If

                xlSheet.Cells(7, 1) = "No."
                xlSheet.Cells(7, 2) = "Description"
                xlSheet.Cells(7, 3) = "Rate"
                xlSheet.Cells(7, 4) = "Total Amount" + Chr(13) + Chr(10) + "總金額"
                xlSheet.Cells(7, 5) = "This Period" + Chr(13) + Chr(10) + "本期請款"
                xlSheet.Cells(7, 7) = "Accumulation" + Chr(13) + Chr(10) + "累計請款"
                xlSheet.Cells(7, 9) = "Remarks"

                ' The old layout has five installment rows (8–12). The new layout merges
                ' installation and final acceptance into one row, so it has four rows and every
                ' later row moves up by one.
                If 新版_ch.Checked = False Then

                    xlSheet.Cells(8, 1) = "1"
                    xlSheet.Cells(8, 2) = "Prepayments" + Chr(13) + Chr(10) + "(預付款)"
                    ' Rates are entered as percentages and stored as fractions, for example 30
                    ' becomes 0.3.
                    xlSheet.Cells(8, 3) = 工程款1_nud.Value / 100

                    ' Column E marks the billed row. Only the row matching the current period
                    ' copies its rate (=C8); every other row gets 0. Columns F and G depend on
                    ' this.
                    If 請款期數_cb.Text = "一" Then
                        xlSheet.Cells(8, 5) = "=C8"
                    Else
                        xlSheet.Cells(8, 5) = "0"
                    End If

                    xlSheet.Cells(9, 1) = "2"
                    xlSheet.Cells(9, 2) = "Material Cost Application" + Chr(13) + Chr(10) + "(材料到貨款)"
                    xlSheet.Cells(9, 3) = 工程款2_nud.Value / 100

                    If 請款期數_cb.Text = "二" Then
                        xlSheet.Cells(9, 5) = "=C9"
                    Else
                        xlSheet.Cells(9, 5) = "0"
                    End If

                    xlSheet.Cells(10, 1) = "3"
                    xlSheet.Cells(10, 2) = "Installation Fee Application" + Chr(13) + Chr(10) + "(施工請款)"
                    xlSheet.Cells(10, 3) = 工程款3_nud.Value / 100

                    If 請款期數_cb.Text = "三" Then
                        xlSheet.Cells(10, 5) = "=C10"
                    Else
                        xlSheet.Cells(10, 5) = "0"
                    End If

                    xlSheet.Cells(11, 1) = "4"
                    xlSheet.Cells(11, 2) = "Final Acceptance" + Chr(13) + Chr(10) + "(驗收款)"
                    xlSheet.Cells(11, 3) = 工程款4_nud.Value / 100

                    If 請款期數_cb.Text = "四" Then
                        xlSheet.Cells(11, 5) = "=C11"
                    Else
                        xlSheet.Cells(11, 5) = "0"
                    End If

                    xlSheet.Cells(12, 1) = "5"
                    xlSheet.Cells(12, 2) = "Assure" + Chr(13) + Chr(10) + "(保留款)"
                    xlSheet.Cells(12, 3) = 工程款5_nud.Value / 100

                    If 請款期數_cb.Text = "五" Then
                        xlSheet.Cells(12, 5) = "=C12"
                    Else
                        xlSheet.Cells(12, 5) = "0"
                    End If

                    ' D is the row's full amount, rate × E5. F repeats D only on the billed row. G
                    ' carries the rate of each earlier, unbilled row, and H turns it into money.
                    ' For period 三: G8 = C8 and G9 = C9, then E10 is nonzero so G10 = 0. Because
                    ' each later G row checks the row above it, G11 and G12 are also 0.
                    For i = 8 To 12
                        If i = 11 Then
                            ' ANUD3 is added to the final-acceptance row only. Its value is
                            ' spliced into the formula as text.
                            xlSheet.Cells(i, 4) = "=C" & i & "*$E$5 + " & ANUD3.Value
                        Else
                            xlSheet.Cells(i, 4) = "=C" & i & "*$E$5"
                        End If

                        xlSheet.Cells(i, 6) = "=IF(E" & i & "=0,0,D" & i & ")"

                        If i = 8 Then
                            xlSheet.Cells(i, 7) = "=IF(E" & i & "=0,C" & i & ",0)"
                        Else
                            ' Once any G cell is 0, every later G cell is 0, so the running total
                            ' stops at the billed period. A row with a zero rate also ends the
                            ' chain.
                            xlSheet.Cells(i, 7) = "=IF(G" & i - 1 & "=0,0,IF(E" & i & "=0,C" & i & ",0))"
                        End If

                        xlSheet.Cells(i, 8) = "=G" & i & "*$E$5"
                    Next

                    xlSheet.Cells(13, 1) = "Total"
                    ' The totals row sums the five installment rows in each column. F13 becomes
                    ' the pre-tax amount billed this period.
                    xlSheet.Cells(13, 4) = "=D12+D11+D10+D9+D8"
                    xlSheet.Cells(13, 5) = "=E8+E9+E10+E11+E12"
                    xlSheet.Cells(13, 6) = "=F8+F9+F10+F11+F12"
                    xlSheet.Cells(13, 7) = "=G8+G9+G10+G11+G12"
                    xlSheet.Cells(13, 8) = "=H8+H9+H10+H11+H12"

                    xlSheet.Cells(15, 2) = "本期估驗 Nominal Tagihan" + Chr(13) + Chr(10) + "(未稅Belum Termasuk Pajak)"
                    xlSheet.Cells(15, 3) = "' : "
                    xlSheet.Cells(15, 4) = "=F13"

                    xlSheet.Cells(16, 2) = "PPN " & 稅金_nud.Value & "%"
                    xlSheet.Cells(16, 3) = "' : "
                    ' The tax line is a fixed number, not a formula: the gross total minus the
                    ' pre-tax request amount. D17 and D18 then add it to the formula-based F13
                    ' sum.
                    xlSheet.Cells(16, 4) = 請款總額_nud.Value - 請款金額_nud.Value

                    xlSheet.Cells(17, 4) = "=D15+D16"

                    xlSheet.Cells(18, 1) = "本期請款金額  Total Tagihan : Rp"
                    xlSheet.Cells(18, 3) = "' : "
                    xlSheet.Cells(18, 4) = "=D17"
                    xlSheet.Cells(18, 7) = "元整"
                    xlSheet.Cells(18, 8) = "(含稅) Termasuk Ppn"

                    xlSheet.Cells(21, 2) = 客戶名稱_tb.Text
                    xlSheet.Cells(22, 2) = "驗收代表人"

                    ' The old and new layouts end with different routines, BB and BB2, each
                    ' matching its own row count.
                    BB(xlApp, xlSheet)
                Else
                    xlSheet.Cells(8, 1) = "1"
                    xlSheet.Cells(8, 2) = "Prepayments" + Chr(13) + Chr(10) + "(預付款)"
                    xlSheet.Cells(8, 3) = 工程款1_nud.Value / 100

                    If 請款期數_cb.Text = "一" Then
                        xlSheet.Cells(8, 5) = "=C8"
                    Else
                        xlSheet.Cells(8, 5) = "0"
                    End If

                    xlSheet.Cells(9, 1) = "2"
                    xlSheet.Cells(9, 2) = "Material Cost Application" + Chr(13) + Chr(10) + "(材料到貨款)"
                    xlSheet.Cells(9, 3) = 工程款2_nud.Value / 100

                    If 請款期數_cb.Text = "二" Then
                        xlSheet.Cells(9, 5) = "=C9"
                    Else
                        xlSheet.Cells(9, 5) = "0"
                    End If

                    xlSheet.Cells(10, 1) = "3"
                    xlSheet.Cells(10, 2) = "Installation Fee & Final Application" + Chr(13) + Chr(10) + "(施工.驗收款)"
                    ' The merged row's rate is the sum of the installation and acceptance rates.
                    ' It is billed when the period is either 三 or 四.
                    xlSheet.Cells(10, 3) = 工程款4_nud.Value / 100 + 工程款3_nud.Value / 100

                    If 請款期數_cb.Text = "三" Or 請款期數_cb.Text = "四" Then
                        xlSheet.Cells(10, 5) = "=C10"
                    Else
                        xlSheet.Cells(10, 5) = "0"
                    End If

                    xlSheet.Cells(11, 1) = "4"
                    xlSheet.Cells(11, 2) = "Assure" + Chr(13) + Chr(10) + "(保留款)"
                    xlSheet.Cells(11, 3) = 工程款5_nud.Value / 100

                    If 請款期數_cb.Text = "五" Then
                        xlSheet.Cells(11, 5) = "=C11"
                    Else
                        xlSheet.Cells(11, 5) = "0"
                    End If

                    ' Same column formulas as the old layout, one row shorter. The ANUD3 extra now
                    ' goes on row 10, the merged row.
                    For i = 8 To 11
                        If i = 10 Then
                            xlSheet.Cells(i, 4) = "=C" & i & "*$E$5 + " & ANUD3.Value
                        Else
                            xlSheet.Cells(i, 4) = "=C" & i & "*$E$5"
                        End If

                        xlSheet.Cells(i, 6) = "=IF(E" & i & "=0,0,D" & i & ")"

                        If i = 8 Then
                            xlSheet.Cells(i, 7) = "=IF(E" & i & "=0,C" & i & ",0)"
                        Else
                            xlSheet.Cells(i, 7) = "=IF(G" & i - 1 & "=0,0,IF(E" & i & "=0,C" & i & ",0))"
                        End If

                        xlSheet.Cells(i, 8) = "=G" & i & "*$E$5"
                    Next

                    ' Every cell below is the old layout's cell moved up one row, including the
                    ' formulas that point at F12 and D14–D16.
                    xlSheet.Cells(12, 1) = "Total"
                    xlSheet.Cells(12, 4) = "=D11+D10+D9+D8"
                    xlSheet.Cells(12, 5) = "=E8+E9+E10+E11"
                    xlSheet.Cells(12, 6) = "=F8+F9+F10+F11"
                    xlSheet.Cells(12, 7) = "=G8+G9+G10+G11"
                    xlSheet.Cells(12, 8) = "=H8+H9+H10+H11"

                    xlSheet.Cells(14, 2) = "本期估驗 Nominal Tagihan" + Chr(13) + Chr(10) + "(未稅Belum Termasuk Pajak)"
                    xlSheet.Cells(14, 3) = "' : "
                    xlSheet.Cells(14, 4) = "=F12"

                    xlSheet.Cells(15, 2) = "PPN " & 稅金_nud.Value & "%"
                    xlSheet.Cells(15, 3) = "' : "
                    xlSheet.Cells(15, 4) = 請款總額_nud.Value - 請款金額_nud.Value

                    xlSheet.Cells(16, 4) = "=D14+D15"

                    xlSheet.Cells(17, 1) = "本期請款金額  Total Tagihan : Rp"
                    xlSheet.Cells(17, 3) = "' : "
                    xlSheet.Cells(17, 4) = "=D16"
                    xlSheet.Cells(17, 7) = "元整"
                    xlSheet.Cells(17, 8) = "(含稅) Termasuk Ppn"

                    xlSheet.Cells(20, 2) = 客戶名稱_tb.Text
                    xlSheet.Cells(21, 2) = "驗收代表人"

                    BB2(xlApp, xlSheet)
                End If
                If Strings.Left(合約編號_tb.Text, 8) = "TORRIDOR" Then
                    CC(xlApp, xlSheet)
                Else
                    DD(xlApp, xlSheet)
                End If
                FF(xlApp, xlSheet)
            End If

            ' The cover page writes formatted text and fixed values rather than live formulas,
            ' except the detail block at rows 18–21.
            If 主頁_ch.Checked = True Then
                xlSheet = NewMethod(xlBook)
                xlApp.Sheets(1).Select()
                xlApp.Sheets(1).Name = "主頁"

                xlBook.Activate()
                xlSheet.Activate()
                Dim 甲方A As String

                ' The same eight-character contract prefix test picks which of two fixed bilingual
                ' company names fills the applicant cells.
                If Strings.Left(合約編號_tb.Text, 8) = "TORRIDOR" Then
                    甲方A = "G.C.M. Smart Enterprise LTD." + Chr(13) + Chr(10) + "(工巧明智能企業有限公司)"
                Else
                    甲方A = "PT.RenraTec System" + Chr(13) + Chr(10) + "(dalderel)"
                End If

                ' 期數 stays empty unless the period text is one of 一 to 五.
                Dim 期數 As String = ""

                If 請款期數_cb.Text = "一" Then
                    期數 = "第一次請款" + Chr(13) + Chr(10) + "The First Installment of The Project Funds"
                ElseIf 請款期數_cb.Text = "二" Then
                    期數 = "第二次請款" + Chr(13) + Chr(10) + "The Second Installment of The Project Funds"
                ElseIf 請款期數_cb.Text = "三" Then
                    期數 = "第三次請款" + Chr(13) + Chr(10) + "The Third Installment of The Project Funds"
                ElseIf 請款期數_cb.Text = "四" Then
                    期數 = "第四次請款" + Chr(13) + Chr(10) + "The Fourth Installment of The Project Funds"
                ElseIf 請款期數_cb.Text = "五" Then
                    期數 = "第五次請款" + Chr(13) + Chr(10) + "The Fifth Installment of The Project Funds"
                End If

                xlSheet.Cells(2, 1) = "工程款撥付申請表"
                xlSheet.Cells(3, 1) = "Form Request Pembayaran Proyek Pembangunan"

                xlSheet.Cells(4, 1) = "客戶名稱 : " + Chr(13) + Chr(10) + "Client's Name"
                xlSheet.Cells(4, 2) = 客戶名稱_tb.Text

                xlSheet.Cells(5, 1) = "工程名稱：" + Chr(13) + Chr(10) + "Nama Proyek"
                xlSheet.Cells(5, 2) = 工程名稱_中_tb.Text + Chr(13) + Chr(10) + 工程名稱_英_tb.Text

                xlSheet.Cells(6, 1) = "施工合同號：" + Chr(13) + Chr(10) + "No. Kontrak Konstruksi"
                xlSheet.Cells(6, 2) = 合約編號_tb.Text

                xlSheet.Cells(7, 1) = "施工單位：" + Chr(13) + Chr(10) + "Perusahaan Konstruksi"
                xlSheet.Cells(7, 2) = 甲方A
                xlSheet.Cells(8, 1) = "付款專案：" + Chr(13) + Chr(10) + "Proyek Pembayaran"
                xlSheet.Cells(8, 2) = 期數

                xlSheet.Cells(8, 5) = "合同總額 (未稅)：" + Chr(13) + Chr(10) + "Jumlah Total Kontrak"
                ' Unlike the billing sheet, any label other than 10%, 5% or 0% is treated as 11%
                ' here. Format rounds to whole numbers with thousands separators, so the cell
                ' receives text.
                If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                    xlSheet.Cells(8, 6) = Format(ANUD2.Value / 1.1, "#,##0")
                ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                    xlSheet.Cells(8, 6) = Format(ANUD2.Value / 1.05, "#,##0")
                ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                    xlSheet.Cells(8, 6) = Format(ANUD2.Value, "#,##0")
                Else
                    xlSheet.Cells(8, 6) = Format(ANUD2.Value / 1.11, "#,##0")
                End If

                xlSheet.Cells(9, 1) = "請款單位：" + Chr(13) + Chr(10) + "Departemen Pemohon"
                xlSheet.Cells(9, 2) = 甲方A

                xlSheet.Cells(9, 5) = "要求付款日期：" + Chr(13) + Chr(10) + "Permintaan Tanggal Pembayaran"
                xlSheet.Cells(9, 6) = 付款期限_cb.Text

                xlSheet.Cells(10, 1) = "本次請款金額 (未稅)：" + Chr(13) + Chr(10) + "Total Tagihan"
                xlSheet.Cells(10, 2) = Format(請款金額_nud.Value, "#,##0")

                xlSheet.Cells(10, 5) = "累計已收金額 (未稅)：" + Chr(13) + Chr(10) + "Akumulasi Biaya yang Diterima"
                ' The loop adds the request amounts of grid rows whose 期數 is earlier than the
                ' current period. For example, with the current period 三 and grid rows 一 =
                ' 10,000,000, 二 = 20,000,000 and 三 = 5,000,000, the result is 30,000,000. For
                ' period 一 the sum is forced to 0, and for any unrecognised period it stays at its
                ' initial 0.
                Dim 已請款 As Long

                For i = 0 To 請款單_dgv.Rows.Count - 1
                    If 請款期數_cb.Text = "一" Then
                        已請款 = 0
                    ElseIf 請款期數_cb.Text = "二" Then
                        ' Cell values are added through late binding, so a non-numeric 請款金額 raises
                        ' an error that the Catch below reports.
                        If 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "一" Then
                            已請款 += 請款單_dgv.Rows(i).Cells("請款金額").Value
                        End If
                    ElseIf 請款期數_cb.Text = "三" Then
                        If 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "一" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "二" Then
                            已請款 += 請款單_dgv.Rows(i).Cells("請款金額").Value
                        End If
                    ElseIf 請款期數_cb.Text = "四" Then
                        If 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "一" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "二" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "三" Then
                            已請款 += 請款單_dgv.Rows(i).Cells("請款金額").Value
                        End If
                    ElseIf 請款期數_cb.Text = "五" Then
                        If 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "一" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "二" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "三" Or 請款單_dgv.Rows(i).Cells("期數").Value.ToString = "四" Then
                            已請款 += 請款單_dgv.Rows(i).Cells("請款金額").Value
                        End If
                    End If
                Next

                xlSheet.Cells(10, 6) = Format(已請款, "#,##0")

                xlSheet.Cells(11, 1) = "本次請款內容：" + Chr(13) + Chr(10) + "Deskripsi Tagihan"
                xlSheet.Cells(11, 2) = 請款內容_tb.Text

                ' The optional detail block computes its amounts without tax. The contract amount
                ' comes from ANUD1, the settlement amount from ANUD2 and the addition from ANUD3,
                ' using the same divisor rule as row 8.
                If 主頁明細_ch.Checked Then
                    xlSheet.Cells(14, 2) = "合約金額(Contract Amount) : "
                    If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                        xlSheet.Cells(14, 4) = Format((ANUD1.Value / 1.1), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                        xlSheet.Cells(14, 4) = Format((ANUD1.Value / 1.05), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                        xlSheet.Cells(14, 4) = Format(ANUD1.Value, "#,##0")
                    Else
                        xlSheet.Cells(14, 4) = Format((ANUD1.Value / 1.11), "#,##0")
                    End If
                    xlSheet.Cells(14, 5) = " RP (未稅)"
                    xlSheet.Cells(15, 2) = "結算金額(Settlement Amount) : "
                    If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                        xlSheet.Cells(15, 4) = Format((ANUD2.Value / 1.1), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                        xlSheet.Cells(15, 4) = Format((ANUD2.Value / 1.05), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                        xlSheet.Cells(15, 4) = Format(ANUD2.Value, "#,##0")
                    Else
                        xlSheet.Cells(15, 4) = Format((ANUD2.Value / 1.11), "#,##0")
                    End If
                    xlSheet.Cells(15, 5) = " RP (未稅)"
                    xlSheet.Cells(16, 2) = "實際追加減(Add To) : "
                    If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                        xlSheet.Cells(16, 4) = Format((ANUD3.Value / 1.1), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                        xlSheet.Cells(16, 4) = Format((ANUD3.Value / 1.05), "#,##0")
                    ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                        xlSheet.Cells(16, 4) = Format(ANUD3.Value, "#,##0")
                    Else
                        xlSheet.Cells(16, 4) = Format((ANUD3.Value / 1.11), "#,##0")
                    End If
                    xlSheet.Cells(16, 5) = " RP (未稅)"
                    xlSheet.Cells(17, 2) = "已請款(Requested) : "
                    xlSheet.Cells(17, 4) = Format(已請款, "#,##0")
                    xlSheet.Cells(17, 5) = " RP (未稅)"
                    xlSheet.Cells(18, 2) = "剩餘款(Remaining) : "
                    ' Remaining = settlement − already requested. The two rows below split it:
                    ' retention is D15 × the retention rate, and the unpaid or acceptance share is
                    ' the rest. For example, with D15 = 1,000,000,000, D17 = 600,000,000 and a 5%
                    ' rate: D21 = 50,000,000, D18 = 400,000,000 and D20 = 350,000,000.
                    xlSheet.Cells(18, 4) = "=D15-D17"
                    xlSheet.Cells(18, 5) = " RP (未稅)"
                    xlSheet.Cells(19, 2) = "其中："
                    ' Only the label changes with the period; the formula in D20 is the same
                    ' either way.
                    If 請款期數_cb.Text = "四" Then
                        xlSheet.Cells(20, 2) = "驗收款(Final acceptance) : "
                    Else
                        xlSheet.Cells(20, 2) = "未收款(Unpaid) : "
                    End If
                    xlSheet.Cells(20, 4) = "=D15-D17-D21"
                    xlSheet.Cells(20, 5) = " RP (未稅)"
                    xlSheet.Cells(21, 2) = "保留款(Assure) : "
                    ' The retention rate is written into the formula as a literal number, so later
                    ' changes to 工程款5_nud do not update an already printed sheet.
                    xlSheet.Cells(21, 4) = "= D15 * " & 工程款5_nud.Value & "/ 100"
                    xlSheet.Cells(21, 5) = " RP (未稅)"
                End If

                xlSheet.Cells(23, 3) = "申請人 Pemohon："
                xlSheet.Cells(23, 4) = 甲方A
                xlSheet.Cells(25, 3) = "申請時間 Waktu："
                xlSheet.Cells(25, 4) = Format(申請日期_dtp.Value, "yyyy/MM/dd")

                xlSheet.Cells(26, 1) = "籌建辦審批意見：" + Chr(13) + Chr(10) + "Komentar Penyetuju Kantor Konstruksi Umum"
                xlSheet.Cells(26, 2) = 其他意見_tb.Text
                xlSheet.Cells(36, 3) = "審核人 Disetujui oleh："
                xlSheet.Cells(37, 3) = "審核時間 Waktu："
                xlSheet.Cells(39, 1) = "本表一式三份：施工單位、籌建辦、財務單位各一份。"
                xlSheet.Cells(40, 1) = "Form ini dirangkap 3 lembar: Perusahaan konstruksi, kantor konstruksi umum, departemen finance"
                AA(xlApp, xlSheet)

                ' When 甲方_tb is JCS or J2, the routine with that name replaces both the
                ' prefix-based CC/DD choice and FF.
                If 甲方_tb.Text = "JCS" Then
                    JCS(xlApp, xlSheet)
                ElseIf 甲方_tb.Text = "J2" Then
                    J2(xlApp, xlSheet)
                Else
                    If Strings.Left(合約編號_tb.Text, 8) = "TORRIDOR" Then
                        CC(xlApp, xlSheet)
                    Else
                        DD(xlApp, xlSheet)
                    End If
                    FF(xlApp, xlSheet)
                End If
            End If

            ' Exactly one sheet is deleted, and its index is one more than the number of form
            ' sheets built in that run. In this branch: three built deletes sheet 4, two built
            ' delete sheet 3, one built deletes sheet 2.
            If 報告移交_bt.Visible = True Then

                If 報告移交單_ch.Checked = True And 請款單_ch.Checked = True And 主頁_ch.Checked = True Then
                    xlApp.Sheets(4).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = True And 主頁_ch.Checked = False Then
                    xlApp.Sheets(3).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = False And 主頁_ch.Checked = True Then

                    xlApp.Sheets(3).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = True And 主頁_ch.Checked = True Then

                    xlApp.Sheets(3).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = False And 主頁_ch.Checked = False Then

                    xlApp.Sheets(2).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = True And 主頁_ch.Checked = False Then

                    xlApp.Sheets(2).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = False And 主頁_ch.Checked = True Then

                    xlApp.Sheets(2).Delete()
                End If
            Else

                ' With the button hidden no handover sheet is built, so only 請款單 and 主頁 count:
                ' both checked delete sheet 3, one of them sheet 2.
                If 報告移交單_ch.Checked = True And 請款單_ch.Checked = True And 主頁_ch.Checked = True Then

                    ' Here the handover sheet is never built, so the same rule counts only 請款單 and
                    ' 主頁.
                    xlApp.Sheets(3).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = True And 主頁_ch.Checked = False Then

                    xlApp.Sheets(2).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = False And 主頁_ch.Checked = True Then

                    xlApp.Sheets(2).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = True And 主頁_ch.Checked = True Then

                    xlApp.Sheets(3).Delete()

                ElseIf 報告移交單_ch.Checked = True And 請款單_ch.Checked = False And 主頁_ch.Checked = False Then

                    xlApp.Sheets(1).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = True And 主頁_ch.Checked = False Then

                    xlApp.Sheets(2).Delete()

                ElseIf 報告移交單_ch.Checked = False And 請款單_ch.Checked = False And 主頁_ch.Checked = True Then

                    xlApp.Sheets(2).Delete()

                End If

            End If

            ' Only the sheet last assigned to xlSheet is affected, which is the last form built in
            ' this run.
            xlSheet.PageSetup.PrintArea = ""

            xlApp.Cells.Select()

            ' Excel stays open but minimized after the completion message. The user is left with
            ' the unsaved workbook.
            xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized

            If 系統語言 = "繁體中文" Then
                MsgBox("列印完成!!")
            Else
                MsgBox("Printing is complete!!")
            End If

        Catch ex As Exception
            ' Any COM or conversion error lands here. Its message is shown, and Excel stays open
            ' with whatever was already written.
            MsgBox(ex.Message)

        End Try

    End Sub
End Class
