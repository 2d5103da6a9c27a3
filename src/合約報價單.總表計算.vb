' Recalculates the quotation summary grid and the totals shown around it. The first pass copies
' each linked row's unit price from the detail grid by matching serial numbers. The second pass
' walks the summary rows in order, keeping running sums that feed the management-fee, Total, tax
' and Grand Total rows, and it greys out zero cells. The third pass fills the text boxes and
' derives profit and margin. Column names are built from the 幣別 field, so every lookup reads the
' current currency's columns. The passes must run in this order because each depends on values
' written by the one before it.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    Private Sub 報價總表_dgv_自動計算()
        Dim 報價總表_小計 As Double
        Dim 報價總表_稅額 As Double
        Dim 報價總表_管理費 As Double
        報價總表_小計 = 0
        報價總表_稅額 = 0
        報價總表_管理費 = 0

        ' Only rows with a non-empty link value take their unit price from the detail grid. The
        ' first detail row whose serial number matches wins, because Exit For stops the search
        ' there.
        For i As Integer = 0 To Me.報價總表_dgv.Rows.Count - 1
            If Me.報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString <> "" Then
                For j As Integer = 0 To Me.報價明細表_dgv.Rows.Count - 1
                    If Me.報價總表_dgv.Rows(i).Cells("明細連動").Value.ToString = Me.報價明細表_dgv.Rows(j).Cells("流水號").Value.ToString Then
                        ' The detail amount is stored as text, and the CDbl in the next pass
                        ' converts it back to a number.
                        Me.報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value = Me.報價明細表_dgv.Rows(j).Cells("AMOUNT" & 幣別).Value.ToString
                        Exit For
                    End If
                Next
            End If
        Next

        報價總表_小計 = 0
        報價總表_稅額 = 0

        For i As Integer = 0 To Me.報價總表_dgv.Rows.Count - 1 '自動填入標題不用計算
            ' Marker rows ("*", "@", "^" or an empty ITEM) keep whatever amount they already hold.
            ' Only the remaining rows get QTY × UNIT PRICE.
            If Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Or Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "" Or Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" Or Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "^" Then
            Else '不是空值，進行計算
                ' A DBNull QTY or price is written back as 0 so that the CDbl multiplication below
                ' has a number to work with.
                If IsDBNull(Me.報價總表_dgv.Rows(i).Cells("QTY").Value) Then
                    Me.報價總表_dgv.Rows(i).Cells("QTY").Value = 0
                End If
                If IsDBNull(Me.報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value) Then
                    Me.報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value = 0
                End If

                ' CLng rounds the product half-to-even after multiplying, e.g. qty 3 × price
                ' 1,250.6 gives 3,751.8, which becomes 3,752.
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(CDbl(Me.報價總表_dgv.Rows(i).Cells("QTY").Value) * CDbl(Me.報價總表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value))
            End If

            ' The fee base is a running sum of the rows processed so far, so a fee row charges
            ' only on rows above it. Rows marked "*", "@" or "^" and discount rows are left out,
            ' while rows with an empty ITEM are included.
            If Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "*" And Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "@" And Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "^" And Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString <> "折讓 Discount" Then
                報價總表_管理費 += Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value
            End If

            '表格顏色修改------------------------------


            If Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 0%" Then
                ' The rate is picked from the row's description. For example, a base of 200,000 on
                ' the "管理費 3%" row gives CLng(6,000) = 6,000.
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 1%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.01)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 2%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.02)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 3%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.03)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 4%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.04)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 5%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.05)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 6%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.06)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 7%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.07)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 8%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.08)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 9%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.09)
            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "管理費 10%" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_管理費 * 0.1)
            End If

            ' The running subtotal leaves out only "*" and "@" rows, so it includes discount, fee
            ' and "^" rows. The Total row receives this sum as it stands when that row is reached.
            If Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "*" And Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString <> "@" Then
                報價總表_小計 += Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value
            End If

            If Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "合 計 Total" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = 報價總表_小計
            End If

            ' Tax is taken from the running subtotal. The cell gets the rounded value, while
            ' 報價總表_稅額 keeps the exact value for the Grand Total. For example, a subtotal of
            ' 1,000,005 at 5% gives a cell value of 50,000 and a stored tax of 50,000.25.
            If Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 0% Tax" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_小計 * 0)
                報價總表_稅額 = 報價總表_小計 * 0
                稅額顯示_lb.Text = "PPN 0%稅額 = Rp. "

            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 5% Tax" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_小計 * 0.05)
                報價總表_稅額 = 報價總表_小計 * 0.05
                稅額顯示_lb.Text = "PPN 5%稅額 = Rp. "

            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 10% Tax" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_小計 * 0.1)
                報價總表_稅額 = 報價總表_小計 * 0.1
                稅額顯示_lb.Text = "PPN 10%稅額 = Rp. "

            ElseIf Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "稅金 11% Tax" Then
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_小計 * 0.11)
                報價總表_稅額 = 報價總表_小計 * 0.11
                稅額顯示_lb.Text = "PPN 11%稅額 = Rp. "
            End If

            If Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "總計 Grand Total" Then
                ' Fix drops the fractional tax before the addition. Continuing the example:
                ' 1,000,005 + 50,000 = 1,050,005.
                Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(報價總表_小計 + Fix(報價總表_稅額))

                ' The last three digits of the total's text are checked. A total ending in 001 is
                ' lowered by 1, for example 2,345,001 becomes 2,345,000. A total ending in 999 is
                ' raised by 1, for example 1,499,999 becomes 1,500,000.
                If Strings.Right(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value.ToString, 3) = "001" Then
                    Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value) - 1
                ElseIf Strings.Right(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value.ToString, 3) = "999" Then
                    Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value = CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value) + 1
                End If

                ' NUD3 receives the final Grand Total after that adjustment.
                NUD3.Value = CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value)
            End If

            ' The columns at positions 4, 5 and 6 are addressed by index, not by name. DBNull or
            ' zero values are drawn in white so that they do not show, and any other value is
            ' drawn in black.
            If IsDBNull(Me.報價總表_dgv.Rows(i).Cells(4).Value) Then
                Me.報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
            Else
                If Me.報價總表_dgv.Rows(i).Cells(4).Value = 0 Then
                    Me.報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.White
                Else
                    Me.報價總表_dgv.Rows(i).Cells(4).Style.ForeColor = Color.Black
                End If
            End If

            If IsDBNull(Me.報價總表_dgv.Rows(i).Cells(5).Value) Then
                Me.報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
            Else
                If Me.報價總表_dgv.Rows(i).Cells(5).Value = 0 Then
                    Me.報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.White
                Else
                    Me.報價總表_dgv.Rows(i).Cells(5).Style.ForeColor = Color.Black
                End If
            End If

            If IsDBNull(Me.報價總表_dgv.Rows(i).Cells(6).Value) Then
                Me.報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
            Else
                If Me.報價總表_dgv.Rows(i).Cells(6).Value = 0 Then
                    Me.報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.White
                Else
                    Me.報價總表_dgv.Rows(i).Cells(6).Style.ForeColor = Color.Black
                End If
            End If
        Next

        Dim 折讓金額 As Long = 0
        ' The text boxes serve as accumulators. They are reset to "0" so that the first CLng in
        ' the loop can parse them.
        Me.未折價前_tb.Text = "0"
        Me.報價小計_tb.Text = "0"
        For i As Integer = 0 To Me.報價總表_dgv.Rows.Count - 1
            ' The before-discount total leaves out "*" and "@" rows and discount rows, but it
            ' still counts "^" rows and rows with an empty ITEM.
            If Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Or Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" Or Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
            Else
                Me.未折價前_tb.Text = CLng(Me.未折價前_tb.Text) + CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value)
            End If

            If Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "*" Or Me.報價總表_dgv.Rows(i).Cells("ITEM").Value.ToString = "@" Then
            Else
                Me.報價小計_tb.Text = CLng(Me.報價小計_tb.Text) + CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value)
            End If

            ' Discount amounts are summed on their own and are then applied to cost rather than to
            ' the quote.
            If Me.報價總表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString = "折讓 Discount" Then
                折讓金額 = 折讓金額 + CLng(Me.報價總表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value)
            End If
        Next
        預估利潤_tb.Text = Format(CLng(Me.總報價_tb.Text) - (CLng(Me.總成本_tb.Text) - 折讓金額), "#,##0")

        ' This check prevents a division by zero when the quote plus the discount is 0.
        If CLng(Me.總報價_tb.Text) + 折讓金額 = 0 Then
            Me.利潤比4_tb.Text = "0 %"
        Else
            ' With the same figures, 1 - 80,000 / 95,000 = 0.158, which is scaled to 15.8 and
            ' displayed as "16 %".
            Me.利潤比4_tb.Text = Format((1 - (CLng(Me.總成本_tb.Text) / (CLng(Me.總報價_tb.Text) + 折讓金額))) * 100, "#,##0") & " %"
        End If

        未折價前_tb.Text = Format(CLng(未折價前_tb.Text), "#,##0")
        報價小計_tb.Text = Format(CLng(報價小計_tb.Text), "#,##0")
    End Sub
End Class
