' Runs the contract quote form's small calculator and the editing of its quote detail grid. The
' calculator uses two operand boxes and an operator box, and the equals button writes its result
' back into the first operand box. That box's change handler then copies the result into the
' result box and the numeric spinners. Each detail edit first writes the whole grid back through
' 報價明細表存檔, then inserts or deletes rows and reloads the grid with Set_合約報價明細表. The blank-row and
' BOM paths also renumber 排序 by row position and save again. Values reach the SQL_ routines
' through the shared fields PA, PA1–PA16, PA37 and BL–BL9, and query rows come back through dr, so
' each field must be set before the SQL call that uses it.
Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties all four calculator boxes. The change handlers then set NUD_01 and NUD_02 to 0 and
    ''' clear 結果, while NUD_03 keeps its last value because an empty string is not numeric.
    ''' </summary>
    Private Sub 清除_bt_Click(sender As Object, e As EventArgs) Handles 清除_bt.Click
        數值2_tb.Text = ""
        數值1_tb.Text = ""
        計算式_tb.Text = ""
        結果_tb.Text = ""
    End Sub

    Private Sub 數值1_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值1_tb.TextChanged
        結果_tb.Text = 數值1_tb.Text
        If IsNumeric(數值1_tb.Text) Then
            ' Numeric text is assigned to NUD_01 directly, and other text maps to 0.
            NUD_01.Value = 數值1_tb.Text
        Else
            NUD_01.Value = 0
        End If
        ' Val reads only the leading number of the text. Past the fixed limit only a message is
        ' shown, and the values assigned above stay in place.
        If Val(數值1_tb.Text) > 9.99973000350998E+85 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("EFFORT錯誤!結果過大， 請重新點擊AC來重新啟動!!")
            Else
                MsgBox("EFFORT error! The result is too large, please re-click AC to restart!!")
            End If
        End If
    End Sub

    Private Sub 計算式_tb_TextChanged(sender As Object, e As EventArgs) Handles 計算式_tb.TextChanged
        計算1_ch.Text = 計算式_tb.Text
    End Sub

    Private Sub 數值2_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值2_tb.TextChanged
        ' Follows the same numeric rule as 數值1, but leaves 結果 alone and has no size check.
        If IsNumeric(數值2_tb.Text) Then
            NUD_02.Value = 數值2_tb.Text
        Else
            NUD_02.Value = 0
        End If
    End Sub

    Private Sub 結果_tb_TextChanged(sender As Object, e As EventArgs) Handles 結果_tb.TextChanged
        ' Non-numeric text, including an empty box, leaves NUD_03 unchanged.
        If IsNumeric(結果_tb.Text) Then
            If 結果_tb.Text <> "" Then
                NUD_03.Value = 結果_tb.Text
            Else
                NUD_03.Value = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs a calculation only when both operands have text, and 數值1 is the left operand: 6 "/" 3
    ''' gives 2, and 6 "-" 3 gives 3. The result replaces 數值1 and 數值2 is cleared for the next
    ''' operand. Division by zero leaves both boxes as they are, and any operator other than X, /, +
    ''' or - changes nothing. When only 數值2 has text, that text goes straight to 結果.
    ''' </summary>
    Private Sub 等於_bt_Click(sender As Object, e As EventArgs) Handles 等於_bt.Click
        '第一步判斷[數值2]是否為空
        If 數值2_tb.Text <> "" And 數值1_tb.Text <> "" Then
            '開始進行乘計
            If 計算式_tb.Text = "X" Then
                數值1_tb.Text = Val(數值2_tb.Text) * Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            '開始進行除計
            If 計算式_tb.Text = "/" And Val(數值2_tb.Text) <> 0 Then
                數值1_tb.Text = Val(數值1_tb.Text) / Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If
            '開始進行加計
            If 計算式_tb.Text = "+" Then
                數值1_tb.Text = Val(數值2_tb.Text) + Val(數值1_tb.Text)
                數值2_tb.Text = ""
            End If
            '開始進行減計
            If 計算式_tb.Text = "-" Then
                數值1_tb.Text = Val(數值1_tb.Text) - Val(數值2_tb.Text)
                數值2_tb.Text = ""
            End If
        ElseIf 數值2_tb.Text <> "" And 數值1_tb.Text = "" Then
            結果_tb.Text = 數值2_tb.Text
        End If
    End Sub
    ''' <summary>
    ''' Builds the next serial into PA9. It takes the last nine characters of the 流水號 row that dr
    ''' returns, adds 1, and pads the number to nine digits behind GT. For example, GT000000041
    ''' gives 41, then 42, then GT000000042. With no row EDR starts at 0, so the first serial is
    ''' GT000000001.
    ''' </summary>
    Private Sub 合約報價明細表_最後一筆資料()
        SQL_合約報價明細表_最後一筆資料()
        If dr.Read Then
            ' Double.Parse raises an error when those nine characters are not a number.
            EDR = Double.Parse(Strings.Right(dr.Item("流水號").ToString, 9))
        Else
            EDR = 0
        End If
        ' conn is closed once dr has been read, before any numbering is done.
        conn.Close()
        EDR += 1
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
    ''' Copies each grid row's cells into the shared fields and makes one SQL_合約報價明細表_存檔 call per
    ''' row. The unit-price and amount columns are chosen by the current 幣別 suffix. Text cells go
    ''' through Value.ToString, while the check columns 不計 and D1–D8 are passed as raw values.
    ''' </summary>
    Private Sub 報價明細表存檔()
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()
            PA1 = 報價明細表_dgv.Rows(i).Cells("排序").Value.ToString
            PA2 = 報價明細表_dgv.Rows(i).Cells("ITEM").Value.ToString
            PA3 = 報價明細表_dgv.Rows(i).Cells("DESCRIPTION").Value.ToString
            PA4 = 報價明細表_dgv.Rows(i).Cells("UNIT").Value.ToString
            PA5 = 報價明細表_dgv.Rows(i).Cells("QTY").Value.ToString
            PA6 = 報價明細表_dgv.Rows(i).Cells("UNIT PRICE" & 幣別).Value.ToString
            PA7 = 報價明細表_dgv.Rows(i).Cells("AMOUNT" & 幣別).Value.ToString
            PA8 = 報價明細表_dgv.Rows(i).Cells("REMARKS").Value.ToString
            PA9 = 報價明細表_dgv.Rows(i).Cells("流水號").Value.ToString
            PA10 = 報價明細表_dgv.Rows(i).Cells("實際數量").Value.ToString
            PA11 = 報價明細表_dgv.Rows(i).Cells("工資成本單價").Value.ToString
            PA12 = 報價明細表_dgv.Rows(i).Cells("工資報價單價").Value.ToString
            PA13 = 報價明細表_dgv.Rows(i).Cells("材料成本單價").Value.ToString
            PA14 = 報價明細表_dgv.Rows(i).Cells("材料報價單價").Value.ToString
            PA15 = 報價明細表_dgv.Rows(i).Cells("料號").Value.ToString
            BL = 報價明細表_dgv.Rows(i).Cells("不計").Value
            PA16 = 報價明細表_dgv.Rows(i).Cells("材料係數").Value.ToString
            BL1 = 報價明細表_dgv.Rows(i).Cells("D1").Value
            BL2 = 報價明細表_dgv.Rows(i).Cells("D2").Value
            BL3 = 報價明細表_dgv.Rows(i).Cells("D3").Value
            BL4 = 報價明細表_dgv.Rows(i).Cells("D4").Value
            BL5 = 報價明細表_dgv.Rows(i).Cells("D5").Value
            BL6 = 報價明細表_dgv.Rows(i).Cells("D6").Value
            BL7 = 報價明細表_dgv.Rows(i).Cells("D7").Value
            BL8 = 報價明細表_dgv.Rows(i).Cells("D8").Value
            SQL_合約報價明細表_存檔()

        Next
        ' An empty labour-cost total is stored as 0 in PA37 before 預估利潤存檔 runs.
        If 預估工資總成本_tb.Text = "" Then
            預估工資總成本_tb.Text = "0"
        End If
        PA37 = 預估工資總成本_tb.Text
        預估利潤存檔()
    End Sub

    ''' <summary>
    ''' Inserts a number of blank rows chosen by the user. The grid is saved before the prompt, so a
    ''' non-numeric answer still leaves that save in place. An answer of 0 or less inserts nothing
    ''' but still reloads, renumbers and saves.
    ''' </summary>
    Private Sub 新增資料2_bt_Click(sender As Object, e As EventArgs) Handles 新增資料2_bt.Click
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
        Dim V5 As String
        If 系統語言 = "繁體中文" Then
            V5 = "請輸入要新增幾行空白欄未!! (請輸入數字)!!"
        Else
            V5 = "PHarap masukkan beberapa bidang kosong untuk ditambahkan!! (Silakan masukkan nomor)"
        End If
        PA20 = InputBox(V5)
        If Not IsNumeric(PA20) Then
            If 系統語言 = "繁體中文" Then
                MsgBox("你輸入的不是數字!!")
            Else
                MsgBox("You are not entering numbers!!")
            End If
            Exit Sub
        Else
            For i As Integer = 1 To CInt(PA20)
                ' Each blank row gets a new serial in PA9 from 合約報價明細表_最後一筆資料 and a sort key
                ' before it is inserted.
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
                合約報價明細表_最後一筆資料()
                ' With 選擇項1 empty, the key is the last stored 排序 plus one, padded to three digits:
                ' 007 gives 8 and then 008, and no row gives 00 and then 001. Otherwise the row is
                ' keyed under 選擇項2 with the suffix -1.
                If 選擇項1_tb.Text = "" Then
                    SQL_合約報價明細表_最後一筆排序()
                    If dr.Read Then
                        PA1 = dr.Item("排序")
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
                    PA1 = 選擇項2_tb.Text & "-1"
                End If
                SQL_合約報價明細表_新增資料()
            Next
            Set_合約報價明細表()
            ' After the reload, 排序 is rewritten from row position and saved again. Row 0 becomes
            ' 000, row 12 becomes 012 and row 100 stays 100, so the keys form a plain sequence.
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                MyModule1.計算顯示2()
                MyModule1.進度條1()
                If i < 10 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
                ElseIf i > 9 And i < 100 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
                ElseIf i > 99 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = i
                End If
            Next
            報價明細表存檔()
            MyModule1.計算顯示3()
        End If
    End Sub

    ''' <summary>
    ''' Saves the summary, then every detail row, then reloads and recalculates. An empty grid stops
    ''' before anything is saved.
    ''' </summary>
    Private Sub 報價明細表存檔_bt_Click(sender As Object, e As EventArgs) Handles 報價明細表存檔_bt.Click
        If 報價明細表_dgv.Rows.Count = 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有可以存檔的資料!!")
            Else
                MsgBox("No data to archive!!")
            End If
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count
        進度條視窗.Show()
        報價總表存檔按鈕()
        報價明細表存檔()
        Set_合約報價明細表()
        預估利潤存檔()
        MyModule1.計算顯示3()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Archive complete!!")
        End If

    End Sub

    ''' <summary>
    ''' Single mode deletes the row whose serial is in 明細表流水, and batch mode deletes every row with
    ''' S ticked. Both modes save the grid first, so edits to the other rows are kept.
    ''' </summary>
    Private Sub 總表選擇刪除1_bt_Click(sender As Object, e As EventArgs) Handles 總表選擇刪除1_bt.Click
        If Not 啟用批量選擇_ch.Checked Then
            If 明細表流水_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("請先選擇要刪除的資料是哪一筆!!")
                Else
                    MsgBox("Please select which data to delete first!!")
                End If
                Exit Sub
            End If
            資料數 = 報價明細表_dgv.Rows.Count
            進度條視窗.Show()
            報價明細表存檔()
            PA9 = 明細表流水_tb.Text
            SQL_合約報價明細表_刪除資料()
            Set_合約報價明細表()
            MyModule1.計算顯示3()
        Else
            資料數 = 報價明細表_dgv.Rows.Count * 2
            進度條視窗.Show()
            報價明細表存檔()
            ' The grid is reloaded only after this loop, so the row indexes stay valid while the
            ' database rows are deleted.
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
                MyModule1.計算顯示2()
                MyModule1.進度條1()
                If 報價明細表_dgv.Item("S", i).Value = True Then
                    PA9 = 報價明細表_dgv.Rows(i).Cells("流水號").Value.ToString
                    SQL_合約報價明細表_刪除資料()
                End If
            Next
            MyModule1.計算顯示3()
            Set_合約報價明細表()
            啟用批量選擇_ch.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Requires a contract and a material number. After the grid is saved, it fills the shared
    ''' fields for one new row that carries the material number and 實際數量 0. When 帶上歷史單價 is ticked,
    ''' the historical price goes into the material cost field. It then passes the row to 明細表新增資料.
    ''' </summary>
    Private Sub 選擇材料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選擇材料新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
            Exit Sub
        End If
        If 料號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇物料!!")
            Else
                MsgBox("No material selected!!")
            End If
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count * 2
        進度條視窗.Show()
        報價明細表存檔()
        PA = 合約編號_tb.Text
        PA2 = ""
        PA3 = ""
        PA4 = ""
        PA5 = "0"
        PA6 = "0"
        PA7 = "0"
        PA8 = ""
        PA10 = "0"
        PA11 = ""
        PA12 = ""
        PA14 = ""
        PA15 = 料號_tb.Text
        PA16 = ""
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
        If 帶上歷史單價_ch.Checked Then
            PA13 = 歷史單價_tb.Text
        Else
            PA13 = ""
        End If
        明細表新增資料()
        MyModule1.計算顯示3()
    End Sub

    ''' <summary>
    ''' Inserts a header row made from ITEM4 and 主項目, then one row per BOM line, each with its own
    ''' fresh serial. The progress total also counts the BOM lines.
    ''' </summary>
    Private Sub BOM新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles BOM新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
            Exit Sub
        End If
        If ITEM4_cb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇ITEM!!")
            Else
                MsgBox("Please select ITEM first!!")
            End If
            Exit Sub
        End If
        If 主項目_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇主項目!!")
            Else
                MsgBox("Please select the main item first!!")
            End If
            Exit Sub
        End If
        資料數 = 報價明細表_dgv.Rows.Count * 2 + BOM表明細_dgv.Rows.Count
        進度條視窗.Show()
        報價明細表存檔()
        PA = 合約編號_tb.Text
        PA2 = ITEM4_cb.Text
        PA3 = 主項目_tb.Text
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
        合約報價明細表_最後一筆資料()
        ' The header key is either the next sequential 排序 or 選擇項2 followed by -00.
        If 選擇項1_tb.Text = "" Then
            SQL_合約報價明細表_最後一筆排序()
            If dr.Read Then
                PA1 = dr.Item("排序")
            Else
                PA1 = "000"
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
            PA1 = 選擇項2_tb.Text & "-00"
        End If
        SQL_合約報價明細表_新增資料()
        For i As Integer = 0 To BOM表明細_dgv.Rows.Count - 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()
            ' PA13, PA16 and the BL flags are not reset inside the loop, so each BOM row keeps the
            ' header's empty costs and false flags. The BOM quantity fills both QTY and 實際數量.
            PA2 = BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
            PA3 = BOM表明細_dgv.Rows(i).Cells("項目").Value.ToString
            PA4 = BOM表明細_dgv.Rows(i).Cells("單位").Value.ToString
            PA5 = BOM表明細_dgv.Rows(i).Cells("數量").Value.ToString
            PA6 = "0"
            PA7 = "0"
            PA8 = ""
            PA10 = BOM表明細_dgv.Rows(i).Cells("數量").Value.ToString
            PA11 = ""
            PA12 = ""
            PA14 = ""
            PA15 = BOM表明細_dgv.Rows(i).Cells("料號").Value.ToString
            合約報價明細表_最後一筆資料()
            If 選擇項1_tb.Text = "" Then
                SQL_合約報價明細表_最後一筆排序()
                If dr.Read Then
                    PA1 = dr.Item("排序")
                Else
                    PA1 = "000"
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
                ' Pads the BOM 項次 to two digits under 選擇項2: 項次 3 gives -03, and 項次 12 gives -12.
                If CInt(BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString) < 10 Then
                    PA1 = 選擇項2_tb.Text & "-0" & BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
                ElseIf CInt(BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString) > 9 Then
                    PA1 = 選擇項2_tb.Text & "-" & BOM表明細_dgv.Rows(i).Cells("項次").Value.ToString
                End If

            End If
            SQL_合約報價明細表_新增資料()
        Next
        Set_合約報價明細表()
        ' Renumbers 排序 by row position and saves again, as the blank-row path does.
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            MyModule1.計算顯示2()
            MyModule1.進度條1()
            If i < 10 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
            ElseIf i > 9 And i < 100 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
            ElseIf i > 99 Then
                報價明細表_dgv.Rows(i).Cells("排序").Value = i
            End If
        Next
        報價明細表存檔()
        MyModule1.計算顯示3()
    End Sub
End Class
