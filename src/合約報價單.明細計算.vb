' Recomputes the quote detail grid 報價明細表_dgv in place, row by row. 報價明細表_dgv_物料顯示 builds each
' row's DESCRIPTION from its 品名 and whichever of the eight spec slots are ticked, using the shared
' 物料規格 variable as a scratch buffer. 報價明細表_dgv_自動計算 prices each row from its cost unit prices and
' percentage coefficients looked up by name in 報價係數_dgv. It writes group subtotals into rows whose
' ITEM is "*", then sums only those rows into the summary text boxes and margin percentages. Price
' and amount columns are addressed by appending 幣別 to "UNIT PRICE" and "AMOUNT", so 幣別 must match
' an existing column suffix.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row. A row with an empty 料號 has all eight D flags cleared and gets no
    ''' description. A row with a part number first has D1–D8 overwritten from S1–S8 when 預設 is
    ''' ticked, then has its description rebuilt. 預設 is cleared on every row at the end of each
    ''' pass, so ticking it restores the S defaults only once.
    ''' </summary>
    Private Sub 報價明細表_dgv_物料顯示()

        ' Each 料號 cell must hold a value: a DBNull converts to an empty string, but a Nothing
        ' value makes ToString throw.
        For I As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step +1
            ' An empty part number leaves the row with no ticked specs, and the check below skips
            ' it, so its DESCRIPTION keeps whatever it held before.
            If 報價明細表_dgv.Rows(I).Cells("料號").Value.ToString = "" Then
                報價明細表_dgv.Rows(I).Cells("D1").Value = False
                報價明細表_dgv.Rows(I).Cells("D2").Value = False
                報價明細表_dgv.Rows(I).Cells("D3").Value = False
                報價明細表_dgv.Rows(I).Cells("D4").Value = False
                報價明細表_dgv.Rows(I).Cells("D5").Value = False
                報價明細表_dgv.Rows(I).Cells("D6").Value = False
                報價明細表_dgv.Rows(I).Cells("D7").Value = False
                報價明細表_dgv.Rows(I).Cells("D8").Value = False
            End If
            ' Every spec slot n (1 to 8) joins the text only when both An is non-empty and Dn is
            ' ticked. Slots are checked in order, so the text lists them in slot order.
            If 報價明細表_dgv.Rows(I).Cells("料號").Value.ToString <> "" Then
                ' Copying the S columns happens before the text is built, so a row with 預設 ticked
                ' is described by its default selection, not by the D flags shown before the call.
                If 報價明細表_dgv.Rows(I).Cells("預設").Value = True Then
                    報價明細表_dgv.Rows(I).Cells("D1").Value = 報價明細表_dgv.Rows(I).Cells("S1").Value
                    報價明細表_dgv.Rows(I).Cells("D2").Value = 報價明細表_dgv.Rows(I).Cells("S2").Value
                    報價明細表_dgv.Rows(I).Cells("D3").Value = 報價明細表_dgv.Rows(I).Cells("S3").Value
                    報價明細表_dgv.Rows(I).Cells("D4").Value = 報價明細表_dgv.Rows(I).Cells("S4").Value
                    報價明細表_dgv.Rows(I).Cells("D5").Value = 報價明細表_dgv.Rows(I).Cells("S5").Value
                    報價明細表_dgv.Rows(I).Cells("D6").Value = 報價明細表_dgv.Rows(I).Cells("S6").Value
                    報價明細表_dgv.Rows(I).Cells("D7").Value = 報價明細表_dgv.Rows(I).Cells("S7").Value
                    報價明細表_dgv.Rows(I).Cells("D8").Value = 報價明細表_dgv.Rows(I).Cells("S8").Value
                End If

                物料規格 = ""
                ' Detailed mode writes each slot as "AAn=An"; plain mode writes only An. Pieces
                ' are joined with "、". Example: AA1="W", A1="10mm", D1 ticked; A2 empty; AA3="色",
                ' A3="紅", D3 ticked gives "W=10mm、色=紅", or "10mm、紅" in plain mode.
                If 詳細資料2_ch.Checked = True Then
                    If 報價明細表_dgv.Rows(I).Cells("A1").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D1").Value = True Then
                            ' Slot 1 can assign directly because 物料規格 was just reset to an empty
                            ' string.
                            Dim A1 As String = 報價明細表_dgv.Rows(I).Cells("AA1").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A1").Value.ToString
                            物料規格 = A1
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D2").Value = True Then
                            Dim A2 As String = 報價明細表_dgv.Rows(I).Cells("AA2").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A2").Value
                            ' The separator goes in only once a piece is already present, so the
                            ' text never starts with "、" even when earlier slots were skipped.
                            If 物料規格 = "" Then
                                物料規格 = A2
                            Else
                                物料規格 = 物料規格 & "、" & A2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D3").Value = True Then
                            Dim A3 As String = 報價明細表_dgv.Rows(I).Cells("AA3").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = A3
                            Else
                                物料規格 = 物料規格 & "、" & A3
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D4").Value = True Then
                            Dim A4 As String = 報價明細表_dgv.Rows(I).Cells("AA4").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = A4
                            Else
                                物料規格 = 物料規格 & "、" & A4
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D5").Value = True Then
                            Dim A5 As String = 報價明細表_dgv.Rows(I).Cells("AA5").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = A5
                            Else
                                物料規格 = 物料規格 & "、" & A5
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D6").Value = True Then
                            Dim A6 As String = 報價明細表_dgv.Rows(I).Cells("AA6").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = A6
                            Else
                                物料規格 = 物料規格 & "、" & A6
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D7").Value = True Then
                            Dim A7 As String = 報價明細表_dgv.Rows(I).Cells("AA7").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = A7
                            Else
                                物料規格 = 物料規格 & "、" & A7
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D8").Value = True Then
                            Dim A8 As String = 報價明細表_dgv.Rows(I).Cells("AA8").Value.ToString & "=" & 報價明細表_dgv.Rows(I).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = A8
                            Else
                                物料規格 = 物料規格 & "、" & A8
                            End If
                        End If
                    End If

                Else
                    ' Plain mode applies the same slot and flag rules as the detailed branch,
                    ' without the AAn label.
                    If 報價明細表_dgv.Rows(I).Cells("A1").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D1").Value = True Then
                            Dim A1 As String = (報價明細表_dgv.Rows(I).Cells("A1").Value.ToString)
                            物料規格 = A1
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A2").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D2").Value = True Then
                            Dim A2 As String = 報價明細表_dgv.Rows(I).Cells("A2").Value
                            If 物料規格 = "" Then
                                物料規格 = A2
                            Else
                                物料規格 = 物料規格 & "、" & A2
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A3").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D3").Value = True Then
                            Dim A3 As String = 報價明細表_dgv.Rows(I).Cells("A3").Value
                            If 物料規格 = "" Then
                                物料規格 = A3
                            Else
                                物料規格 = 物料規格 & "、" & A3
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A4").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D4").Value = True Then
                            Dim A4 As String = 報價明細表_dgv.Rows(I).Cells("A4").Value
                            If 物料規格 = "" Then
                                物料規格 = A4
                            Else
                                物料規格 = 物料規格 & "、" & A4
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A5").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D5").Value = True Then
                            Dim A5 As String = 報價明細表_dgv.Rows(I).Cells("A5").Value
                            If 物料規格 = "" Then
                                物料規格 = A5
                            Else
                                物料規格 = 物料規格 & "、" & A5
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A6").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D6").Value = True Then
                            Dim A6 As String = 報價明細表_dgv.Rows(I).Cells("A6").Value
                            If 物料規格 = "" Then
                                物料規格 = A6
                            Else
                                物料規格 = 物料規格 & "、" & A6
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A7").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D7").Value = True Then
                            Dim A7 As String = 報價明細表_dgv.Rows(I).Cells("A7").Value
                            If 物料規格 = "" Then
                                物料規格 = A7
                            Else
                                物料規格 = 物料規格 & "、" & A7
                            End If
                        End If
                    End If
                    If 報價明細表_dgv.Rows(I).Cells("A8").Value.ToString <> "" Then
                        If 報價明細表_dgv.Rows(I).Cells("D8").Value = True Then
                            Dim A8 As String = 報價明細表_dgv.Rows(I).Cells("A8").Value
                            If 物料規格 = "" Then
                                物料規格 = A8
                            Else
                                物料規格 = 物料規格 & "、" & A8
                            End If
                        End If
                    End If
                End If

                ' DESCRIPTION is 品名, a space, then the spec text. With no slots ticked, 品名 "Pipe"
                ' becomes "Pipe " with a trailing space.
                If 報價明細表_dgv.Rows(I).Cells("料號").Value.ToString <> "" Then
                    報價明細表_dgv.Rows(I).Cells("DESCRIPTION").Value = 報價明細表_dgv.Rows(I).Cells("品名").Value.ToString & " " & 物料規格
                End If
            End If
            報價明細表_dgv.Rows(I).Cells("預設").Value = False
        Next
    End Sub
    ''' <summary>
    ''' Three passes of work. First, it looks up the labour coefficient. Second, it prices each
    ''' detail row and rolls non-"*" rows into running group sums that are written onto the next "*"
    ''' row. Third, it totals the "*" rows into the summary boxes and margin ratios.
    ''' </summary>
    Private Sub 報價明細表_dgv_自動計算()
        Dim UNITAMOUNT As Double = 0  '單價
        ' These running sums start at 0 by VB's default for Double, and each is reset to 0 after
        ' being written onto a "*" row.
        Dim PROFIT As Double   '利潤預估
        Dim 工資成本 As Double   '工資成本
        Dim 工資報價 As Double   '工資報價
        Dim 材料成本 As Double   '材料成本
        Dim 材料報價 As Double   '材料報價
        Dim TEMP As Double   '材料係數
        '報價係數
        Dim NEW1 As Double = 0    '工資係數
        ' The first 報價係數_dgv row whose 項目 is "工資利潤" supplies the labour percentage. If no row
        ' matches, NEW1 stays 0, which makes every labour quote price 0.
        For J As Integer = 0 To 報價係數_dgv.Rows.Count - 1 Step +1
            If 報價係數_dgv.Rows(J).Cells("項目").Value.ToString = "工資利潤" Then
                ' The 係數 text is converted implicitly to Double, so it must be numeric or the
                ' assignment throws.
                NEW1 = 報價係數_dgv.Rows(J).Cells("係數").Value.ToString
                Exit For
            End If
        Next
        '報價明細表
        For J As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step +1
            報價明細表_dgv.Rows(J).Cells("QTY").Value = 報價明細表_dgv.Rows(J).Cells("實際數量").Value.ToString
            報價明細表_dgv.Rows(J).Cells("工資成本後價").Value = 報價明細表_dgv.Rows(J).Cells("實際數量").Value * 報價明細表_dgv.Rows(J).Cells("工資成本單價").Value
            '--------------------------------
            If 報價明細表_dgv.Rows(J).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(J).Cells("工資報價單價").Value = (報價明細表_dgv.Rows(J).Cells("工資成本單價").Value * NEW1) / 100
            Else
                報價明細表_dgv.Rows(J).Cells("工資報價單價").Value = 0
            End If
            報價明細表_dgv.Rows(J).Cells("工資報價後價").Value = 報價明細表_dgv.Rows(J).Cells("工資報價單價").Value * 報價明細表_dgv.Rows(J).Cells("QTY").Value
            '--------------------------------
            報價明細表_dgv.Rows(J).Cells("材料成本後價").Value = 報價明細表_dgv.Rows(J).Cells("實際數量").Value * 報價明細表_dgv.Rows(J).Cells("材料成本單價").Value
            '--------------------------------
            If 報價明細表_dgv.Rows(J).Cells("材料係數").Value.ToString = "" Then
                ' A blank 材料係數 means 100 percent, so the material quote equals the material cost.
                TEMP = 100
            Else
                ' 100 is also the fallback when the named coefficient is not found among the 項目
                ' values.
                TEMP = 100
                ' Only the first row with a matching 項目 is used.
                For K As Integer = 0 To 報價係數_dgv.Rows.Count - 1 Step +1
                    If 報價係數_dgv.Rows(K).Cells("項目").Value.ToString = 報價明細表_dgv.Rows(J).Cells("材料係數").Value.ToString Then
                        TEMP = 報價係數_dgv.Rows(K).Cells("係數").Value.ToString
                        Exit For
                    End If
                Next
            End If
            ' Quote totals multiply by QTY, which was just copied from 實際數量, so cost and quote use
            ' the same quantity. Example: labour cost 200 with NEW1 120 gives 240, and material
            ' cost 100 with TEMP 150 gives 150. At quantity 3 that is UNIT PRICE 390, AMOUNT 1170,
            ' and 利潤 (450+720)-(300+600)=270. A 不計 row keeps its costs but quotes 0, so its 利潤 is
            ' minus its cost.
            If 報價明細表_dgv.Rows(J).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(J).Cells("材料報價單價").Value = (報價明細表_dgv.Rows(J).Cells("材料成本單價").Value * TEMP) / 100
            Else
                報價明細表_dgv.Rows(J).Cells("材料報價單價").Value = 0
            End If
            報價明細表_dgv.Rows(J).Cells("材料報價後價").Value = 報價明細表_dgv.Rows(J).Cells("材料報價單價").Value * 報價明細表_dgv.Rows(J).Cells("QTY").Value

            報價明細表_dgv.Rows(J).Cells("利潤").Value = (報價明細表_dgv.Rows(J).Cells("材料報價後價").Value + 報價明細表_dgv.Rows(J).Cells("工資報價後價").Value) - 報價明細表_dgv.Rows(J).Cells("材料成本後價").Value - 報價明細表_dgv.Rows(J).Cells("工資成本後價").Value    '獲利計算
            '----------------
            If 報價明細表_dgv.Rows(J).Cells("不計").Value = False Then
                報價明細表_dgv.Rows(J).Cells("UNIT PRICE" & 幣別).Value = 報價明細表_dgv.Rows(J).Cells("工資報價單價").Value + 報價明細表_dgv.Rows(J).Cells("材料報價單價").Value
                報價明細表_dgv.Rows(J).Cells("AMOUNT" & 幣別).Value = 報價明細表_dgv.Rows(J).Cells("UNIT PRICE" & 幣別).Value * 報價明細表_dgv.Rows(J).Cells("QTY").Value
            Else
                報價明細表_dgv.Rows(J).Cells("UNIT PRICE" & 幣別).Value = 0
                報價明細表_dgv.Rows(J).Cells("AMOUNT" & 幣別).Value = 0
            End If
            '-----------------------------------------------------------------
            If 報價明細表_dgv.Rows(J).Cells("ITEM").Value.ToString <> "*" Then
                ' Only ordinary rows feed the running group sums. Rows after the last "*" row are
                ' summed but never written anywhere, so they reach no total.
                UNITAMOUNT = UNITAMOUNT + 報價明細表_dgv.Rows(J).Cells("AMOUNT" & 幣別).Value '單價
                PROFIT = PROFIT + 報價明細表_dgv.Rows(J).Cells("利潤").Value   '利潤
                工資成本 = 工資成本 + 報價明細表_dgv.Rows(J).Cells("工資成本後價").Value
                工資報價 = 工資報價 + 報價明細表_dgv.Rows(J).Cells("工資報價後價").Value
                材料成本 = 材料成本 + 報價明細表_dgv.Rows(J).Cells("材料成本後價").Value
                材料報價 = 材料報價 + 報價明細表_dgv.Rows(J).Cells("材料報價後價").Value
            End If

            ' A "*" row first gets its own price calculated like any other row. Then its AMOUNT,
            ' 利潤 and four 後價 cells are overwritten with the sums of the rows since the previous
            ' "*" row, or since the top of the grid. Its UNIT PRICE keeps the calculated value.
            If 報價明細表_dgv.Rows(J).Cells("ITEM").Value.ToString = "*" Then
                報價明細表_dgv.Rows(J).Cells("AMOUNT" & 幣別).Value = UNITAMOUNT
                ' Resetting each sum right after writing it starts the next group from zero.
                UNITAMOUNT = 0
                報價明細表_dgv.Rows(J).Cells("利潤").Value = PROFIT
                PROFIT = 0
                報價明細表_dgv.Rows(J).Cells("工資成本後價").Value = 工資成本
                工資成本 = 0
                報價明細表_dgv.Rows(J).Cells("工資報價後價").Value = 工資報價
                工資報價 = 0
                報價明細表_dgv.Rows(J).Cells("材料成本後價").Value = 材料成本
                材料成本 = 0
                報價明細表_dgv.Rows(J).Cells("材料報價後價").Value = 材料報價
                材料報價 = 0
            End If

            ' Columns 4, 5 and 6 are addressed by position. A DBNull or numeric zero value is
            ' drawn in white and any other number in black. An empty-string value leaves the
            ' existing colour unchanged.
            If IsDBNull(報價明細表_dgv.Rows(J).Cells(4).Value) Then
                報價明細表_dgv.Rows(J).Cells(4).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(J).Cells(4).Value.ToString = "" Then
                Else
                    ' The cell value is compared numerically with 0 through implicit conversion,
                    ' so non-numeric text here would throw.
                    If 報價明細表_dgv.Rows(J).Cells(4).Value = 0 Then
                        報價明細表_dgv.Rows(J).Cells(4).Style.ForeColor = Color.White
                    Else
                        報價明細表_dgv.Rows(J).Cells(4).Style.ForeColor = Color.Black
                    End If
                End If
            End If

            ' Column 5 follows the same white, black or unchanged rule as column 4.
            If IsDBNull(報價明細表_dgv.Rows(J).Cells(5).Value) Then
                報價明細表_dgv.Rows(J).Cells(5).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(J).Cells(5).Value.ToString = "" Then
                Else
                    If 報價明細表_dgv.Rows(J).Cells(5).Value = 0 Then
                        報價明細表_dgv.Rows(J).Cells(5).Style.ForeColor = Color.White
                    Else
                        報價明細表_dgv.Rows(J).Cells(5).Style.ForeColor = Color.Black
                    End If
                End If

            End If
            ' Column 6 follows the same white, black or unchanged rule.
            If IsDBNull(報價明細表_dgv.Rows(J).Cells(6).Value) Then
                報價明細表_dgv.Rows(J).Cells(6).Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(J).Cells(6).Value.ToString = "" Then
                Else
                    If 報價明細表_dgv.Rows(J).Cells(6).Value = 0 Then
                        報價明細表_dgv.Rows(J).Cells(6).Style.ForeColor = Color.White
                    Else
                        報價明細表_dgv.Rows(J).Cells(6).Style.ForeColor = Color.Black
                    End If
                End If
            End If

        Next
        工資成本 = 0
        材料成本 = 0
        工資報價 = 0
        材料報價 = 0

        ' Grand totals come only from "*" rows, so they equal the sum of the group subtotals. CLng
        ' rounds each subtotal to a whole number with round-half-to-even, so 1234.5 becomes 1234
        ' and 1235.5 becomes 1236.
        For J As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step +1
            If 報價明細表_dgv.Rows(J).Cells("ITEM").Value.ToString = "*" Then
                工資成本 += CLng(報價明細表_dgv.Rows(J).Cells("工資成本後價").Value)
                材料成本 += CLng(報價明細表_dgv.Rows(J).Cells("材料成本後價").Value)
                工資報價 += CLng(報價明細表_dgv.Rows(J).Cells("工資報價後價").Value)
                材料報價 += CLng(報價明細表_dgv.Rows(J).Cells("材料報價後價").Value)
            End If

        Next
        預估工資總成本_tb.Text = Format(工資成本, "#,##0")
        預估材料總成本_tb.Text = Format(材料成本, "#,##0")
        預估工資總報價_tb.Text = Format(工資報價, "#,##0")
        預估材料總報價_tb.Text = Format(材料報價, "#,##0")
        '--------------------------------------------
        總成本_tb.Text = Format(工資成本 + 材料成本, "#,##0")
        總報價_tb.Text = Format(工資報價 + 材料報價, "#,##0")

        ' The labour margin is (1 - cost/quote) × 100, shown as a whole number. Cost 900 and quote
        ' 1170 give 23.08, displayed "23 %". A zero quote shows "0 %" instead of dividing by zero.
        If 工資報價 = 0 Then
            利潤比1_tb.Text = "0 %"
        Else
            利潤比1_tb.Text = Format((1 - 工資成本 / 工資報價) * 100, "#,##0") & " %"
        End If
        ' The material margin uses the same formula and the same zero-quote guard as the labour
        ' margin.
        If 材料報價 = 0 Then
            利潤比2_tb.Text = "0 %"
        Else
            利潤比2_tb.Text = Format((1 - 材料成本 / 材料報價) * 100, "#,##0") & " %"
        End If
        ' The overall margin combines labour and material. It can go negative when 不計 rows carry
        ' cost but no quote, for example cost 100 against quote 80 gives "-25 %".
        If 材料報價 + 工資報價 = 0 Then
            利潤比3_tb.Text = "0 %"
        Else
            利潤比3_tb.Text = Format((1 - (材料成本 + 工資成本) / (材料報價 + 工資報價)) * 100, "#,##0") & " %"
        End If

    End Sub
End Class
