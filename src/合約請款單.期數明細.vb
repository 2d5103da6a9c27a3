' Keeps the numbers on a contract billing form consistent as the user types, and adds or deletes
' payment-stage detail rows. It ties together the net, tax and gross amounts, the five stage
' percentages and their amounts, and the billing amount, percentage and taxed total. For the
' third, fourth and fifth stages it also checks detail percentages against the stage percentage
' and turns them into amounts. Adding and deleting pass their inputs through the form-level fields
' PA, PA1 and PA2, which are assigned immediately before each SQL_ or Set_ routine is called, so
' assignment must precede the call. After an add or delete all five detail grids are reloaded.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.EventArgs
Imports System.Object

Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tests every row's 比例 for a number before a stage is summed. The first row that is not a
    ''' number is reset to 0 and False is returned, so the stage handler stops there.
    ''' </summary>
    Private Function 比例皆為數值(ByVal 表 As DataGridView) As Boolean
        ' Rows are checked top to bottom, so with two bad rows only the upper one is zeroed on
        ' this pass; the lower one is caught the next time the check runs.
        For I = 0 To 表.Rows.Count - 1
            If IsNumeric(表.Rows(I).Cells("比例").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")
                Else
                    MsgBox("Field input must be numeric!!")
                End If
                表.Rows(I).Cells("比例").Value = "0"
                表.Rows(I).Cells("金額").Value = "0"
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Runs on CellEnter, so the check happens whenever a cell in this grid gets focus. Every
    ''' row's 比例 is tested for a number before all rows are summed and recalculated.
    ''' </summary>
    Private Sub 第3期_dgv_CellContentCl(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellEnter
        '檢查欄位數值運算
        Dim T As Decimal
        ' The row that just received focus is tested on its own first, so a bad value there is
        ' zeroed and reported before the whole-grid check runs.
        If IsNumeric(第3期_dgv.Rows(e.RowIndex).Cells("比例").Value) = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Field input must be numeric!!")
            End If
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '比例總和數據統計
        If Not 比例皆為數值(第3期_dgv) Then Exit Sub
        ' Once the sum passes the check below, each row's 金額 becomes 比例 × 金額3_und / 工程款3_nud, so
        ' detail percentages are parts of the whole contract: with 工程款3 = 30, 金額3 = 300,000 and a
        ' row at 10, the row gets 10 × 300,000 / 30 = 100,000. A zero stage percentage gives every
        ' row 0 instead of dividing by zero.
        For I = 0 To 第3期_dgv.Rows.Count - 1
            ' T is a Decimal, so the sum of detail percentages keeps its fractions before
            ' it is compared with the stage percentage.
            T += 第3期_dgv.Rows(I).Cells("比例").Value
        Next

        '比例總和大於第三期比例時顯示錯誤
        If T > 工程款3_nud.Value Then
            ' Only the row whose cell received focus is zeroed, not necessarily the one that
            ' pushed the sum over; the other rows keep their values and no 金額 is recomputed on
            ' this pass.
            If 系統語言 = "繁體中文" Then
                MsgBox("第三期的細項比例不可大於 " & Format(工程款3_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("The proportion of the details of the third period cannot be greater than " & Format(工程款3_nud.Value, "#,##0.00") & " % !!")
            End If
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '第三期比例換算成金額
        For I = 0 To 第3期_dgv.Rows.Count - 1
            第3期_dgv.Rows(I).Cells("金額").Value = If(工程款3_nud.Value = 0, 0, 第3期_dgv.Rows(I).Cells("比例").Value * 金額3_und.Value / 工程款3_nud.Value)
        Next
    End Sub
    ''' <summary>
    ''' Same steps as the third-stage handler, against 工程款4_nud and 金額4_und: detail percentages 5
    ''' and 6 in a stage set to 10 sum to 11 and are rejected.
    ''' </summary>
    Private Sub 第4期_dgv_CellContentCl(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellEnter
        '檢查欄位數值運算
        Dim T As Decimal
        If IsNumeric(第4期_dgv.Rows(e.RowIndex).Cells("比例").Value) = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Field input must be numeric!!")
            End If
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '比例總和數據統計
        If Not 比例皆為數值(第4期_dgv) Then Exit Sub
        ' The sum adds cell objects through late-bound conversion, which also accepts the string
        ' "0" written when a row is reset.
        For I = 0 To 第4期_dgv.Rows.Count - 1
            T += 第4期_dgv.Rows(I).Cells("比例").Value
        Next

        '比例總和大於第四期比例時顯示錯誤
        If T > 工程款4_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第四期的細項比例不可大於 " & Format(工程款4_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("The proportion of the details of the fourth phase cannot be greater than " & Format(工程款4_nud.Value, "#,##0.00") & " % !!")
            End If
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '第四期比例換算成金額
        For I = 0 To 第4期_dgv.Rows.Count - 1
            第4期_dgv.Rows(I).Cells("金額").Value = If(工程款4_nud.Value = 0, 0, 第4期_dgv.Rows(I).Cells("比例").Value * 金額4_und.Value / 工程款4_nud.Value)
        Next
    End Sub
    ''' <summary>
    ''' Same steps for the fifth stage with 工程款5_nud and 金額5_und; when 工程款5 is 0 only all-zero
    ''' detail percentages pass, and their amounts all come out 0.
    ''' </summary>
    Private Sub 第5期_dgv_CellContentCl(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellEnter
        '檢查欄位數值運算
        Dim T As Decimal
        If IsNumeric(第5期_dgv.Rows(e.RowIndex).Cells("比例").Value) = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("欄位輸入必須為數值!!")
            Else
                MsgBox("Field input must be numeric!!")
            End If
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '比例總和數據統計
        If Not 比例皆為數值(第5期_dgv) Then Exit Sub
        For I = 0 To 第5期_dgv.Rows.Count - 1
            T += 第5期_dgv.Rows(I).Cells("比例").Value
        Next

        '比例總和大於第五期比例時顯示錯誤
        If T > 工程款5_nud.Value Then
            If 系統語言 = "繁體中文" Then
                MsgBox("第五期的細項比例不可大於 " & Format(工程款5_nud.Value, "#,##0.00") & " % !!")
            Else
                MsgBox("The proportion of the details of the fifth period cannot be greater than " & Format(工程款5_nud.Value, "#,##0.00") & " % !!")
            End If
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        '第五期比例換算成金額
        For I = 0 To 第5期_dgv.Rows.Count - 1
            第5期_dgv.Rows(I).Cells("金額").Value = If(工程款5_nud.Value = 0, 0, 第5期_dgv.Rows(I).Cells("比例").Value * 金額5_und.Value / 工程款5_nud.Value)
        Next
    End Sub
    ''' <summary>
    ''' RowIndex -1 is the column header, which holds no detail. The clicked row's 細項 goes through
    ''' Val and "#,##0", so "3" stays "3" and non-numeric text becomes "0"; a cell whose value is
    ''' Nothing raises at ToString. The delete handler uses this button text as the detail number.
    ''' </summary>
    Private Sub 第1期_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 第1期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = 第1期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' All five grids write the same button, so the last click in any grid decides which detail
    ''' number is held.
    ''' </summary>
    Private Sub 第2期_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 第2期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = 第2期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    Private Sub 第3期_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 第3期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = 第3期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    Private Sub 第4期_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 第4期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = 第4期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    Private Sub 第5期_dgv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 第5期_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        明細選項_bt.Text = 第5期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' A change in either selection reloads the contract list through Set_合約清單.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        '主題
        Call Set_合約清單()
    End Sub
    Private Sub 工程期1_ch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工程期1_ch.SelectedIndexChanged
        '主題
        Call Set_合約清單()
    End Sub
    ''' <summary>
    ''' Gross-entry mode takes the tax out of the gross, e.g. 110,000 at 10% gives 110,000 / 110 ×
    ''' 10 = 10,000 tax and 100,000 net. The rate comes from an exact match on 稅額顯示_lb text; text
    ''' matching none of the four leaves NUD2 at its earlier value.
    ''' </summary>
    Private Sub NUD3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD3.ValueChanged
        If CH2.Checked = True Then
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = NUD3.Value / 110 * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                NUD2.Value = NUD3.Value / 111 * 11
            ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                NUD2.Value = NUD3.Value / 105 * 5
            ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                NUD2.Value = 0
            End If
            ' Setting NUD1 raises its ValueChanged, but that handler acts only when CH1 is
            ' checked, and clicking CH2 clears CH1, so the two handlers do not feed each other.
            NUD1.Value = NUD3.Value - NUD2.Value

            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub
    ''' <summary>
    ''' Net-entry mode mirrors NUD3_ValueChanged; the stage amounts are likewise based on the gross,
    ''' so they are computed only after NUD3 has been set.
    ''' </summary>
    Private Sub NUD1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD1.ValueChanged
        If CH1.Checked = True Then
            ' The rate follows 稅額顯示_lb, e.g. 100,000 net at 10% gives 10,000 tax and
            ' 110,000 gross.
            If 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 11
            ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 5
            ElseIf 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                NUD2.Value = 0
            End If
            ' Setting NUD3 raises its handler, which does nothing because clicking CH1 clears CH2.
            NUD3.Value = NUD1.Value + NUD2.Value
            '其他項目
            金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
            金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
            金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
            金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
            金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub
    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so the two boxes act as a pair: exactly one is
    ''' checked after either is clicked, and only the matching field, NUD1 for net or NUD3 for
    ''' gross, accepts input.
    ''' </summary>
    Private Sub CH1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CH1.Click
        CH1.Checked = True
        CH2.Checked = False
        NUD1.Enabled = True
        NUD3.Enabled = False
    End Sub
    Private Sub CH2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CH2.Click
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = True
    End Sub
    ''' <summary>
    ''' A stage-percentage change updates the total in 工程款6_nud, which the add and delete buttons
    ''' require to be exactly 100. It recomputes only this stage's amount as gross × percent / 100,
    ''' e.g. 110,000 × 30 / 100 = 33,000, then re-sums 金額6. The next four handlers do the same for
    ''' their own stage.
    ''' </summary>
    Private Sub 工程款1_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 工程款1_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額1_und.Value = (NUD3.Value / 100) * 工程款1_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    Private Sub 工程款2_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 工程款2_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額2_und.Value = (NUD3.Value / 100) * 工程款2_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    Private Sub 工程款3_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 工程款3_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額3_und.Value = (NUD3.Value / 100) * 工程款3_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    Private Sub 工程款4_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 工程款4_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額4_und.Value = (NUD3.Value / 100) * 工程款4_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    Private Sub 工程款5_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 工程款5_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額5_und.Value = (NUD3.Value / 100) * 工程款5_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    ''' <summary>
    ''' NUD6 is kept equal to NUD4 + NUD5, whichever of the two changes.
    ''' </summary>
    Private Sub NUD4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD4.ValueChanged
        NUD6.Value = NUD4.Value + NUD5.Value
    End Sub
    Private Sub NUD5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD5.ValueChanged
        NUD6.Value = NUD4.Value + NUD5.Value
    End Sub
    ''' <summary>
    ''' A net of 100,000 at 30 gives a billing amount of 30,000. Setting 請款金額 raises its handler,
    ''' which derives the same 30 back; NumericUpDown raises ValueChanged only on an actual change,
    ''' so the chain stops there.
    ''' </summary>
    Private Sub 比例_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 比例_nud.ValueChanged
        請款金額_nud.Value = (NUD1.Value / 100) * 比例_nud.Value
    End Sub
    ''' <summary>
    ''' Tax is added on top of the billing amount: 30,000 at 10 gives 33,000, and the 請款總額 handler
    ''' then works back to the same 30,000.
    ''' </summary>
    Private Sub 稅金_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 稅金_nud.ValueChanged
        請款總額_nud.Value = (請款金額_nud.Value / 100) * 稅金_nud.Value + 請款金額_nud.Value
    End Sub
    ''' <summary>
    ''' The percentage is derived from the net in NUD1 and capped: 45,000 of 100,000 gives 45, while
    ''' 150,000 gives 100 and the amount itself stays 150,000. A zero net skips the percentage so
    ''' nothing is divided by zero, and the taxed total is recomputed in every case.
    ''' </summary>
    Private Sub 請款金額_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 請款金額_nud.ValueChanged
        '請款金額不得超過請款款項中的價金%
        If NUD1.Value = 0 Then
            '淨價為零時不換算比例
        ElseIf (請款金額_nud.Value / NUD1.Value * 100) > 100 Then
            比例_nud.Value = 100
        Else
            比例_nud.Value = 請款金額_nud.Value / NUD1.Value * 100
        End If

        請款總額_nud.Value = (請款金額_nud.Value / 100) * 稅金_nud.Value + 請款金額_nud.Value
    End Sub
    ''' <summary>
    ''' Removes the tax from the total: 33,000 with 稅金 10 gives 33,000 / 110 × 100 = 30,000.
    ''' </summary>
    Private Sub 請款總額_nud_ValueChanged(sender As System.Object, e As System.EventArgs) Handles 請款總額_nud.ValueChanged
        請款金額_nud.Value = (請款總額_nud.Value / (100 + 稅金_nud.Value)) * 100
    End Sub
    ''' <summary>
    ''' The stage is chosen by its Chinese numeral, one to five. Each case copies that stage's
    ''' percentage into 比例_nud, which recomputes the billing amount, and fills in the description.
    ''' Stage four checks both 主頁明細_ch and 報告移交單_ch, stage five checks only 報告移交單_ch, and the others
    ''' clear both. An empty selection only zeroes the percentage, and any other text changes
    ''' nothing.
    ''' </summary>
    Private Sub 請款期數_cb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 請款期數_cb.SelectedIndexChanged
        If 請款期數_cb.Text = "" Then
            比例_nud.Value = 0
        ElseIf 請款期數_cb.Text = "一" Then
            比例_nud.Value = 工程款1_nud.Value
            請款內容_tb.Text = "Prepayments  預付款"
            主頁明細_ch.Checked = False        '勾選主頁資料
            報告移交單_ch.Checked = False        '勾選報告移交單
        ElseIf 請款期數_cb.Text = "二" Then
            比例_nud.Value = 工程款2_nud.Value
            請款內容_tb.Text = "Material Cost Application  材料到貨款"
            主頁明細_ch.Checked = False        '勾選主頁資料
            報告移交單_ch.Checked = False        '勾選報告移交單
        ElseIf 請款期數_cb.Text = "三" Then
            比例_nud.Value = 工程款3_nud.Value
            請款內容_tb.Text = "Installation Fee Application  施工請款 "
            主頁明細_ch.Checked = False        '勾選主頁資料
            報告移交單_ch.Checked = False        '勾選報告移交單
        ElseIf 請款期數_cb.Text = "四" Then
            比例_nud.Value = 工程款4_nud.Value
            請款內容_tb.Text = "Final Acceptance  驗收款 "
            主頁明細_ch.Checked = True        '勾選主頁資料
            報告移交單_ch.Checked = True        '勾選報告移交單
        ElseIf 請款期數_cb.Text = "五" Then
            比例_nud.Value = 工程款5_nud.Value
            請款內容_tb.Text = "Assure  保留款 "
            主頁明細_ch.Checked = False        '勾選主頁資料
            報告移交單_ch.Checked = True        '勾選報告移交單
        End If
    End Sub

    ''' <summary>
    ''' The stage follows TabControl2's tab index 0 to 4, so the tab order must match stages one to
    ''' five. Current data is saved through 合約明細存檔 before the new row is added, and a stage that
    ''' already holds 10 rows refuses another. PA2 is the next detail number, the row count plus
    ''' one, so a stage with 3 rows gets detail 4. For a tab index outside 0–4 nothing is added, yet
    ''' the grids are still reloaded and completion is reported.
    ''' </summary>
    Private Sub 新增資料_bt_Click(sender As System.Object, e As System.EventArgs) Handles 新增資料_bt.Click
        ' Two checks must pass before anything is saved: a contract number is present and the
        ' stage percentages total exactly 100.
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成明細!!")
            Else
                MsgBox("Not enough information to generate details!!")
            End If
            Exit Sub
        End If
        '檢查工程款是否達到100%
        If 工程款6_nud.Value <> 100 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("工程款估驗 不等於 100%!!")
            Else
                MsgBox("Project appraisal is not equal to 100%!!!")
            End If
            Exit Sub
        End If

        '抓取存入編號
        PA = 合約編號_tb.Text

        '執行存檔
        Call 合約明細存檔()

        '開始新增合約明細
        Dim T As String
        If 系統語言 = "繁體中文" Then
            T = "合約工期款項細分不可大於10筆!!"
        Else
            T = "The subdivision of the contract duration payment cannot be greater than 10!!"
        End If

        If TabControl2.SelectedIndex = 0 Then
            If 第1期_dgv.Rows.Count = 10 Then
                MsgBox(T)
                Exit Sub
            Else
                PA1 = "1"
                PA2 = 第1期_dgv.Rows.Count + 1
                Call SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 1 Then
            If 第2期_dgv.Rows.Count = 10 Then
                MsgBox(T)
                Exit Sub
            Else
                PA1 = "2"
                PA2 = 第2期_dgv.Rows.Count + 1
                Call SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 2 Then
            If 第3期_dgv.Rows.Count = 10 Then
                MsgBox(T)
                Exit Sub
            Else
                PA1 = "3"
                PA2 = 第3期_dgv.Rows.Count + 1
                Call SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 3 Then
            If 第4期_dgv.Rows.Count = 10 Then
                MsgBox(T)
                Exit Sub
            Else
                PA1 = "4"
                PA2 = 第4期_dgv.Rows.Count + 1
                Call SQL_合約明細新增()
            End If
        ElseIf TabControl2.SelectedIndex = 4 Then
            If 第5期_dgv.Rows.Count = 10 Then
                MsgBox(T)
                Exit Sub
            Else
                PA1 = "5"
                PA2 = 第5期_dgv.Rows.Count + 1
                Call SQL_合約明細新增()
            End If
        End If

        ' PA is set again and PA1 is reassigned before each reload, so every Set_合約明細 routine runs
        ' with its own stage number.
        PA = 合約編號_tb.Text
        PA1 = "1"
        Call Set_合約明細1()
        PA1 = "2"
        Call Set_合約明細2()
        PA1 = "3"
        Call Set_合約明細3()
        PA1 = "4"
        Call Set_合約明細4()
        PA1 = "5"
        Call Set_合約明細5()
        MsgBox("新增完成!!")
    End Sub
    ''' <summary>
    ''' The stage comes from the selected tab, while the detail number comes from 明細選項_bt, which a
    ''' click in any grid may have set. The deletion therefore targets that number within the
    ''' current tab's stage, even if the number was picked in another grid.
    ''' </summary>
    Private Sub 刪除資料_bt_Click(sender As System.Object, e As System.EventArgs) Handles 刪除資料_bt.Click
        If 合約編號_tb.Text = "" Or 明細選項_bt.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("資訊不夠，無法生成明細!!")
            Else
                MsgBox("Not enough information to generate details!!")
            End If
            Exit Sub
        End If
        '檢查工程款是否達到100%
        If 工程款6_nud.Value <> 100 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("工程款估驗 不等於 100%!!")
            Else
                MsgBox("Project appraisal is not equal to 100%!!!")
            End If
            Exit Sub
        End If

        PA = 合約編號_tb.Text

        If TabControl2.SelectedIndex = 0 Then
            PA1 = "1"
            ' The button text holds 細項 after "#,##0" formatting, so detail 5 is passed as "5"; a
            ' value of 1000 or more would carry a thousands separator.
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 1 Then
            PA1 = "2"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 2 Then
            PA1 = "3"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 3 Then
            PA1 = "4"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        ElseIf TabControl2.SelectedIndex = 4 Then
            PA1 = "5"
            PA2 = 明細選項_bt.Text
            Call SQL_合約明細刪除()
        End If

        PA = 合約編號_tb.Text
        PA1 = "1"
        Call Set_合約明細1()
        PA1 = "2"
        Call Set_合約明細2()
        PA1 = "3"
        Call Set_合約明細3()
        PA1 = "4"
        Call Set_合約明細4()
        PA1 = "5"
        Call Set_合約明細5()
        If 系統語言 = "繁體中文" Then
            MsgBox("刪除完成!!")
        Else
            MsgBox("Delete complete!!")
        End If


    End Sub
    ''' <summary>
    ''' Saves through 合約明細存檔 without the contract-number and 100% checks that the add and delete
    ''' buttons make.
    ''' </summary>
    Private Sub 存檔_tb_Click(sender As System.Object, e As System.EventArgs) Handles 存檔_tb.Click
        Call 合約明細存檔()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Arsip selesai!!")
        End If
    End Sub
End Class
