' Keeps a contract quotation form's figures in step as the user edits them. Selecting cells in the
' two quotation grids shows the sum of the selected amounts in the main window's status label.
' Five installment grids check each detail ratio and spread the installment's amount across their
' rows in proportion. The net, tax and gross boxes (NUD1, NUD2, NUD3) compute one another from the
' tax rate shown in 稅額顯示_lb, and CH1 or CH2 decides which box drives the others. Each installment
' percentage (工程款N_nud) turns the gross into that installment's amount 金額N_und. Lookups pass their
' parameters through the shared PA and PA10 fields and read results from the shared reader dr.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

#Region "報價總表dgv"
    ''' <summary>
    ''' Sums the selected cells only when the first selected cell is in column 4, 5 or 6; the other
    ''' selected cells are added whatever their column.
    ''' </summary>
    Private Sub 報價總表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價總表_dgv.MouseUp
        ' 已超出 is sticky: once a selection starts outside the summed columns, any later multi-cell
        ' selection shows 0 until a single cell is selected again.
        If 報價總表_dgv.SelectedCells.Count = 1 Then 已超出 = False
        If 報價總表_dgv.SelectedCells.Count > 0 Then
            If 報價總表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價總表_dgv.SelectedCells(0).ColumnIndex = 6 Then

                If 已超出 = False Then
                    Dim sum As Double = 0.0
                    For n As Integer = 0 To 報價總表_dgv.SelectedCells.Count - 1
                        Dim x As String = ""
                        Dim y As String
                        ' The cell value is read as text so that thousands separators can be
                        ' stripped before parsing.
                        y = CType(報價總表_dgv.Rows(報價總表_dgv.SelectedCells(n).RowIndex).Cells(報價總表_dgv.SelectedCells(n).ColumnIndex).Value, String)
                        For I As Integer = 1 To Len(y)
                            ' Keeps the first character as it is and drops every later comma, so
                            ' "1,234,500" becomes "1234500".
                            If I = 1 Then x = Strings.Left(y, I) Else If Mid(y, I, 1) = "," Then Else x = x & Mid(y, I, 1)
                        Next
                        ' Val parses only the leading numeric part, so text that does not start
                        ' with a number adds 0 and does not raise an error.
                        sum += Val(x)
                    Next
                    ' For example, selected cells "1,200" and "300" show "Total : 1,500"; the
                    ' format shows no decimal places.
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(sum, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub
#End Region

#Region "報價明細表_dgv"
    ''' <summary>
    ''' Works the same way as the quotation total grid, but columns 4 to 6 and 8 to 17 can be
    ''' summed; column 7 and the rest cannot.
    ''' </summary>
    Private Sub 報價明細表_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 報價明細表_dgv.MouseUp

        If 報價明細表_dgv.SelectedCells.Count = 1 Then 已超出 = False
        If 報價明細表_dgv.SelectedCells.Count > 0 Then
            If 報價明細表_dgv.SelectedCells(0).ColumnIndex = 4 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 5 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 6 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 8 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 9 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 10 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 11 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 12 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 13 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 14 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 15 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 16 Or 報價明細表_dgv.SelectedCells(0).ColumnIndex = 17 Then
                If 已超出 = False Then
                    Dim sum As Double = 0.0
                    For n As Integer = 0 To 報價明細表_dgv.SelectedCells.Count - 1
                        Dim x As String = ""
                        Dim y As String
                        y = CType(報價明細表_dgv.Rows(報價明細表_dgv.SelectedCells(n).RowIndex).Cells(報價明細表_dgv.SelectedCells(n).ColumnIndex).Value, String)
                        For I As Integer = 1 To Len(y)
                            If I = 1 Then x = Strings.Left(y, I) Else If Mid(y, I, 1) = "," Then Else x = x & Mid(y, I, 1)
                        Next
                        sum += Val(x)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(sum, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If
    End Sub
#End Region

#Region "第1期_dgv"
    ''' <summary>
    ''' This runs on CellEnter and CellEndEdit, so the check fires when a cell gets focus and when
    ''' an edit ends. On failure only the entered or edited row's ratio and amount are reset to 0.
    ''' </summary>
    Private Sub 第1期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellEnter, 第1期_dgv.CellEndEdit

        ' Only the entered or edited row is checked for a numeric ratio; other rows are converted
        ' implicitly in the loop below.
        If Not IsNumeric(第1期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then MsgBox("欄位輸入必須為數值") Else MsgBox("Field input must be numeric!!")
            第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        ' The total is kept as a Decimal, so fractional ratios are added without rounding.
        Dim sum As Decimal
        ' Adds the ratios of every row in this installment grid, including rows the user did not
        ' touch in this event.
        For I As Integer = 0 To 第1期_dgv.Rows.Count - 1
            sum += 第1期_dgv.Rows(I).Cells("比例").Value
        Next

        ' 工程款1_nud holds this installment's percentage of the contract; the detail ratios may add
        ' up to it but not exceed it. For example, with 30 and rows 10, 15 and 10, the sum is 35
        ' and the current row is reset.
        If sum > 工程款1_nud.Value Then
            Dim A0 As String
            If 系統語言 = "繁體中文" Then
                A0 = "第一期的細項比例不可大於"
            Else
                A0 = "The proportion of the details of the first phase cannot be greater than"
            End If
            MsgBox(A0 & Format(工程款1_nud.Value, "#,##0.00") & " % !!")
            第1期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第1期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        ' Each row's amount is ratio × installment amount / installment percentage. For example,
        ' 金額1 = 300,000, 工程款1 = 30 and ratio 10 give 100,000. A zero percentage sets every amount
        ' to 0 and avoids dividing by zero.
        For I As Integer = 0 To 第1期_dgv.Rows.Count - 1
            第1期_dgv.Rows(I).Cells("金額").Value = If(工程款1_nud.Value = 0, 0, 第1期_dgv.Rows(I).Cells("比例").Value * 金額1_und.Value / 工程款1_nud.Value)
        Next

    End Sub
    ''' <summary>
    ''' Same check and spread as the first installment, paired with 工程款2_nud and 金額2_und.
    ''' </summary>
    Private Sub 第2期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellEnter, 第2期_dgv.CellEndEdit

        If Not IsNumeric(第2期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then MsgBox("欄位輸入必須為數值") Else MsgBox("Field input must be numeric!!")
            第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        Dim sum As Decimal
        For I As Integer = 0 To 第2期_dgv.Rows.Count - 1
            sum += 第2期_dgv.Rows(I).Cells("比例").Value
        Next

        If sum > 工程款2_nud.Value Then
            Dim A0 As String
            If 系統語言 = "繁體中文" Then
                A0 = "第二期的細項比例不可大於"
            Else
                A0 = "The proportion of the details of the second  phase cannot be greater than"
            End If
            MsgBox(A0 & Format(工程款2_nud.Value, "#,##0.00") & " % !!")
            第2期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第2期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For I As Integer = 0 To 第2期_dgv.Rows.Count - 1
            第2期_dgv.Rows(I).Cells("金額").Value = If(工程款2_nud.Value = 0, 0, 第2期_dgv.Rows(I).Cells("比例").Value * 金額2_und.Value / 工程款2_nud.Value)
        Next

    End Sub
    ''' <summary>
    ''' Same check and spread as the first installment, paired with 工程款3_nud and 金額3_und.
    ''' </summary>
    Private Sub 第3期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellEnter, 第3期_dgv.CellEndEdit

        If Not IsNumeric(第3期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then MsgBox("欄位輸入必須為數值") Else MsgBox("Field input must be numeric!!")
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        Dim sum As Decimal
        For I As Integer = 0 To 第3期_dgv.Rows.Count - 1
            sum += 第3期_dgv.Rows(I).Cells("比例").Value
        Next

        If sum > 工程款3_nud.Value Then
            Dim A0 As String
            If 系統語言 = "繁體中文" Then
                A0 = "第三期的細項比例不可大於"
            Else
                A0 = "The proportion of the details of the third phase cannot be greater than"
            End If
            MsgBox(A0 & Format(工程款3_nud.Value, "#,##0.00") & " % !!")
            第3期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第3期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For I As Integer = 0 To 第3期_dgv.Rows.Count - 1
            第3期_dgv.Rows(I).Cells("金額").Value = If(工程款3_nud.Value = 0, 0, 第3期_dgv.Rows(I).Cells("比例").Value * 金額3_und.Value / 工程款3_nud.Value)
        Next

    End Sub
    ''' <summary>
    ''' Same check and spread as the first installment, paired with 工程款4_nud and 金額4_und.
    ''' </summary>
    Private Sub 第4期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellEnter, 第4期_dgv.CellEndEdit

        If Not IsNumeric(第4期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then MsgBox("欄位輸入必須為數值") Else MsgBox("Field input must be numeric!!")
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        Dim sum As Decimal
        For I As Integer = 0 To 第4期_dgv.Rows.Count - 1
            sum += 第4期_dgv.Rows(I).Cells("比例").Value
        Next

        If sum > 工程款4_nud.Value Then
            Dim A0 As String
            If 系統語言 = "繁體中文" Then
                A0 = "第四期的細項比例不可大於"
            Else
                A0 = "The proportion of the details of the fourth  phase cannot be greater than"
            End If
            MsgBox(A0 & Format(工程款4_nud.Value, "#,##0.00") & " % !!")
            第4期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第4期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For I As Integer = 0 To 第4期_dgv.Rows.Count - 1
            第4期_dgv.Rows(I).Cells("金額").Value = If(工程款4_nud.Value = 0, 0, 第4期_dgv.Rows(I).Cells("比例").Value * 金額4_und.Value / 工程款4_nud.Value)
        Next

    End Sub
    ''' <summary>
    ''' Same check and spread as the first installment, paired with 工程款5_nud and 金額5_und.
    ''' </summary>
    Private Sub 第5期_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellEnter, 第5期_dgv.CellEndEdit

        If Not IsNumeric(第5期_dgv.Rows(e.RowIndex).Cells("比例").Value) Then
            If 系統語言 = "繁體中文" Then MsgBox("欄位輸入必須為數值") Else MsgBox("Field input must be numeric!!")
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        Dim sum As Decimal
        For I As Integer = 0 To 第5期_dgv.Rows.Count - 1
            sum += 第5期_dgv.Rows(I).Cells("比例").Value
        Next

        If sum > 工程款5_nud.Value Then
            Dim A0 As String
            If 系統語言 = "繁體中文" Then
                A0 = "第五期的細項比例不可大於"
            Else
                A0 = "The proportion of the details of the fifth phase cannot be greater than"
            End If
            MsgBox(A0 & Format(工程款5_nud.Value, "#,##0.00") & " % !!")
            第5期_dgv.Rows(e.RowIndex).Cells("比例").Value = "0"
            第5期_dgv.Rows(e.RowIndex).Cells("金額").Value = "0"
            Exit Sub
        End If

        For I As Integer = 0 To 第5期_dgv.Rows.Count - 1
            第5期_dgv.Rows(I).Cells("金額").Value = If(工程款5_nud.Value = 0, 0, 第5期_dgv.Rows(I).Cells("比例").Value * 金額5_und.Value / 工程款5_nud.Value)
        Next

    End Sub
    ''' <summary>
    ''' Clicks on the header row (RowIndex -1) are ignored. The row's 細項 value is shown on 明細選項_bt,
    ''' reparsed with Val and grouped, so "1234" appears as "1,234".
    ''' </summary>
    Private Sub 第1期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第1期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = 第1期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Same as the first installment's click handler, reading from the second installment grid.
    ''' </summary>
    Private Sub 第2期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第2期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = 第2期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Same as the first installment's click handler, reading from the third installment grid.
    ''' </summary>
    Private Sub 第3期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第3期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = 第3期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Same as the first installment's click handler, reading from the fourth installment grid.
    ''' </summary>
    Private Sub 第4期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第4期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = 第4期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
    ''' <summary>
    ''' Same as the first installment's click handler, reading from the fifth installment grid.
    ''' </summary>
    Private Sub 第5期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 第5期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        明細選項_bt.Text = 第5期_dgv.Item("細項", e.RowIndex).Value.ToString
        明細選項_bt.Text = Format(Val(明細選項_bt.Text), "#,##0")
    End Sub
#End Region

#Region "群組編碼_cb"
    ''' <summary>
    ''' The text box is set before Set_清單1 is called, so the reload sees the newly chosen group
    ''' code.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        Set_清單1()
    End Sub
#End Region

#Region "新群組1_cb"
    ''' <summary>
    ''' PA carries the selected text into SQL_群組碼_語轉_選擇, which leaves its result in dr.
    ''' </summary>
    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        ' When no row comes back, 群組編碼_cb keeps its current text.
        If dr.Read Then 群組編碼_cb.Text = dr("群組碼").ToString
        ' PA is cleared so that the next use of the shared field does not pick up this value.
        PA = ""
    End Sub
#End Region

#Region "合約種類_cb"
    ''' <summary>
    ''' PA10 is the parameter for the English-name lookup; the 英 column of the first row fills
    ''' 合約種類_tb.
    ''' </summary>
    Private Sub 合約種類_cb_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles 合約種類_cb.SelectedIndexChanged
        PA10 = 合約種類_cb.Text
        SQL_合約種類英文讀取()
        If dr.Read Then 合約種類_tb.Text = dr("英")
        ' The connection is closed once the single row has been read.
        conn.Close()
    End Sub
#End Region

#Region "選擇公司_cb"
    Private Sub 選擇公司_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 選擇公司_cb.SelectedIndexChanged
        ' Any company other than the named one gets the LANTAVIA prefix and the second address.
        If 選擇公司_cb.Text = "Contoso Trading Co., Ltd." Then
            合約編號_cb.Text = "TORRIDOR"
        Else
            合約編號_cb.Text = "LANTAVIA"
        End If

        ' The address uses the same company test as the contract prefix above, so the prefix and
        ' the address always change together.
        If 選擇公司_cb.Text = "Contoso Trading Co., Ltd." Then
            我司地址_tb.Text = "範例縣示範鄉測試路1號"
        Else
            我司地址_tb.Text = "Jl. Contoh No. 1, Kawasan Contoh, Example City"
        End If
    End Sub
#End Region

#Region "合約編號_cb"
    ''' <summary>
    ''' This is the reverse of the company mapping. Any prefix other than TORRIDOR selects PT.
    ''' Fabrikam Asia.
    ''' </summary>
    Private Sub 合約編號_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號_cb.SelectedIndexChanged
        If 合約編號_cb.Text = "TORRIDOR" Then
            選擇公司_cb.Text = "Contoso Trading Co., Ltd."
        Else
            選擇公司_cb.Text = "PT. Fabrikam Asia"
        End If
    End Sub
#End Region

#Region "查詢_bt"
    ''' <summary>
    ''' The search keyword goes through the shared PA field before the contract list is rebuilt, and
    ''' the list is then resized by clicking 縮放2_bt in code.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
        縮放2_bt.PerformClick()
    End Sub
#End Region

#Region "NUD3"
    ''' <summary>
    ''' In gross mode (CH2) the tax is taken out of the tax-inclusive total as total / (100 + r) ×
    ''' r. For example, NUD3 = 111,000 at 11% gives NUD2 = 11,000 and NUD1 = 100,000. A label
    ''' matching none of the rates leaves NUD2 unchanged.
    ''' </summary>
    Private Sub NUD3_ValueChanged(sender As Object, e As EventArgs) Handles NUD3.ValueChanged
        If CH2.Checked = True Then
            If 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                NUD2.Value = (NUD3.Value / 100) * 0
            ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                NUD2.Value = (NUD3.Value / 105) * 5
            ElseIf 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = (NUD3.Value / 110) * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                NUD2.Value = (NUD3.Value / 111) * 11
            End If
            ' Setting NUD1 raises its ValueChanged, which recalculates only while CH1 is checked.
            ' Each installment amount is then the gross × its percentage / 100, and 金額6_und is
            ' their sum.
            NUD1.Value = NUD3.Value - NUD2.Value
            金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
            金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
            金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
            金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
            金額5_und.Value = NUD3.Value / 100 * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value

        End If
    End Sub
#End Region

#Region "NUD1"
    ''' <summary>
    ''' In net mode (CH1) the tax is added on top of the net amount as net × r / 100. For example,
    ''' NUD1 = 100,000 at 10% gives NUD2 = 10,000 and NUD3 = 110,000.
    ''' </summary>
    Private Sub NUD1_ValueChanged(sender As Object, e As EventArgs) Handles NUD1.ValueChanged
        If CH1.Checked = True Then
            If 稅額顯示_lb.Text = "PPN 0%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 0
            ElseIf 稅額顯示_lb.Text = "PPN 5%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 5
            ElseIf 稅額顯示_lb.Text = "PPN 10%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 10
            ElseIf 稅額顯示_lb.Text = "PPN 11%稅額 = Rp. " Then
                NUD2.Value = (NUD1.Value / 100) * 11
            End If
            ' Setting NUD3 raises its ValueChanged, which recalculates only while CH2 is checked.
            ' The installment amounts are still based on the gross NUD3.
            NUD3.Value = NUD1.Value + NUD2.Value
            金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
            金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
            金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
            金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
            金額5_und.Value = NUD3.Value / 100 * 工程款5_nud.Value
            金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
        End If
    End Sub
#End Region

#Region "CH"
    ''' <summary>
    ''' Handles Click rather than CheckedChanged and sets both boxes by hand, so CH1 and CH2 act
    ''' like a radio pair. Only the box that drives the calculation (NUD1 here) stays editable.
    ''' </summary>
    Private Sub CH1_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.Click
        CH1.Checked = True
        CH2.Checked = False
        NUD1.Enabled = True
        NUD3.Enabled = False
    End Sub
    ''' <summary>
    ''' The mirror of CH1: gross mode, with NUD3 editable and NUD1 locked.
    ''' </summary>
    Private Sub CH2_CheckedChanged(sender As Object, e As EventArgs) Handles CH2.Click
        CH1.Checked = False
        CH2.Checked = True
        NUD1.Enabled = False
        NUD3.Enabled = True
    End Sub
#End Region

#Region "工程款_nud"
    ''' <summary>
    ''' 工程款6_nud shows the sum of the five percentages. Only this installment's amount is recomputed
    ''' before the total; for example, NUD3 = 200,000 and 30% give 金額1 = 60,000.
    ''' </summary>
    Private Sub 工程款1_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款1_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額1_und.Value = NUD3.Value / 100 * 工程款1_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    ''' <summary>
    ''' Same as the first installment's percentage handler, for 工程款2_nud and 金額2_und.
    ''' </summary>
    Private Sub 工程款2_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款2_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額2_und.Value = NUD3.Value / 100 * 工程款2_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    ''' <summary>
    ''' Same as the first installment's percentage handler, for 工程款3_nud and 金額3_und.
    ''' </summary>
    Private Sub 工程款3_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款3_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額3_und.Value = NUD3.Value / 100 * 工程款3_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub
    ''' <summary>
    ''' Same as the first installment's percentage handler, for 工程款4_nud and 金額4_und.
    ''' </summary>
    Private Sub 工程款4_nud_ValueChanged(sender As Object, e As EventArgs) Handles 工程款4_nud.ValueChanged
        工程款6_nud.Value = 工程款1_nud.Value + 工程款2_nud.Value + 工程款3_nud.Value + 工程款4_nud.Value + 工程款5_nud.Value
        金額4_und.Value = NUD3.Value / 100 * 工程款4_nud.Value
        金額6_und.Value = 金額1_und.Value + 金額2_und.Value + 金額3_und.Value + 金額4_und.Value + 金額5_und.Value
    End Sub

#End Region

End Class
