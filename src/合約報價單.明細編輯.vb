' Edits the detail table of a contract quotation form. It copies checked rows from a second grid
' into the detail table through database inserts, changes the material on one detail row, toggles
' a column, and runs an editing panel with item-label lists and an on-screen calculator. Each
' database step puts its values in shared fields (PA to PA16, BL to BL9, SQL2) and then calls an
' SQL_ helper that takes no arguments, while dr and conn are read and closed between steps. After
' inserts the detail grid is reloaded, each row's 排序 cell is renumbered in grid order, and the
' grid is saved again. The calculator keeps the running value in 數值3_tb, the operand being typed
' in 數值4_tb and the pending operator in 計算式1_tb, and copies them into NUD_04, NUD_05 and NUD_06.
Imports CefSharp
Imports DotNetBarcode
Imports CefSharp.WinForms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Management

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts every checked row of 報價明細表2_dgv into the detail table of the contract in 合約編號_tb.
    ''' The progress total is twice the detail rows plus the source rows. The detail grid is saved
    ''' first so that edits already on screen are stored before the new rows are added.
    ''' </summary>
    Private Sub 選取資料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選取資料新增到明細表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            資料數 = 報價明細表_dgv.Rows.Count * 2 + 報價明細表2_dgv.Rows.Count
            進度條視窗.Show()
            報價明細表存檔()
            ' Progress advances once for every source row, checked or not, so the tick count
            ' matches the source-row part of 資料數.
            For i2 As Integer = 0 To 報價明細表2_dgv.Rows.Count - 1 Step 1
                SQL_Module.MyModule1.計算顯示2()
                SQL_Module.MyModule1.進度條1()
                If 報價明細表2_dgv.Rows(i2).Cells("選擇").Value = True Then
                    PA = 合約編號_tb.Text
                    ' ToString is called directly on these cell values, so ITEM, DESCRIPTION,
                    ' UNIT, QTY, 料號 and 材料係數 must hold a value on each checked row.
                    PA2 = 報價明細表2_dgv.Rows(i2).Cells("ITEM").Value.ToString
                    PA3 = 報價明細表2_dgv.Rows(i2).Cells("DESCRIPTION").Value.ToString
                    PA4 = 報價明細表2_dgv.Rows(i2).Cells("UNIT").Value.ToString
                    PA5 = 報價明細表2_dgv.Rows(i2).Cells("QTY").Value.ToString
                    ' Only the fields taken from the grid carry row data. PA6 and PA7 start as
                    ' "0", the other PA fields as empty text, and PA10 repeats the QTY value
                    ' already in PA5.
                    PA6 = "0"
                    PA7 = "0"
                    PA8 = ""
                    PA10 = 報價明細表2_dgv.Rows(i2).Cells("QTY").Value.ToString
                    PA11 = ""
                    PA12 = ""
                    PA14 = ""
                    PA15 = 報價明細表2_dgv.Rows(i2).Cells("料號").Value.ToString
                    PA16 = 報價明細表2_dgv.Rows(i2).Cells("材料係數").Value.ToString
                    ' The flag columns are copied as raw cell values, without ToString, into the
                    ' BL fields.
                    BL = 報價明細表2_dgv.Rows(i2).Cells("不計").Value
                    BL1 = 報價明細表2_dgv.Rows(i2).Cells("D1").Value
                    BL2 = 報價明細表2_dgv.Rows(i2).Cells("D2").Value
                    BL3 = 報價明細表2_dgv.Rows(i2).Cells("D3").Value
                    BL4 = 報價明細表2_dgv.Rows(i2).Cells("D4").Value
                    BL5 = 報價明細表2_dgv.Rows(i2).Cells("D5").Value
                    BL6 = 報價明細表2_dgv.Rows(i2).Cells("D6").Value
                    BL7 = 報價明細表2_dgv.Rows(i2).Cells("D7").Value
                    BL8 = 報價明細表2_dgv.Rows(i2).Cells("D8").Value
                    BL9 = 報價明細表2_dgv.Rows(i2).Cells("預設").Value
                    合約報價明細表_最後一筆資料()
                    ' With no target row chosen, the new row goes after the last stored row. A
                    ' last 排序 of "007" becomes 8 and then "008", "099" becomes "100", and with no
                    ' row at all "00" becomes "001".
                    If 選擇項1_tb.Text = "" Then
                        SQL_合約報價明細表_最後一筆排序()
                        If dr.Read Then
                            PA1 = dr("排序")
                        Else
                            PA1 = "00"
                        End If
                        ' The connection is closed as soon as the single 排序 value has been read,
                        ' before the insert opens its own.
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
                        ' With a target row chosen, the key is the target's key plus the source
                        ' grid index plus one. For example, "005" and the third source row (i2 =
                        ' 2) give "005-3". Unchecked rows still count toward the index.
                        PA1 = 選擇項2_tb.Text & "-" & i2 + 1
                    End If
                    SQL_合約報價明細表_新增資料()
                End If
            Next
            ' The detail grid is reloaded so the new rows appear before renumbering. Numbering is
            ' zero-based: 5 gives "005", 42 gives "042", 150 gives "150".
            Set_合約報價明細表()
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
                SQL_Module.MyModule1.計算顯示2()
                SQL_Module.MyModule1.進度條1()
                If i < 10 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
                ElseIf i > 9 And i < 100 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
                ElseIf i > 99 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = i
                End If
            Next
            報價明細表存檔()
            ' Runs after the final save so that it follows every progress tick of both loops.
            SQL_Module.MyModule1.計算顯示3()
            全部取消_bt.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Inserts one detail row from whatever is already staged in the PA and BL fields, using the
    ''' same 排序 rule as the bulk copy. When a target row is chosen the suffix is always "-1".
    ''' </summary>
    Private Sub 明細表新增資料()
        合約報價明細表_最後一筆資料()
        If 選擇項1_tb.Text = "" Then
            SQL_合約報價明細表_最後一筆排序()
            If dr.Read Then
                PA1 = dr("排序")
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
        ' When 複製報價 is True the reload, renumber and save are skipped, so each insert only writes
        ' to the database.
        If 複製報價 = False Then
            Set_合約報價明細表()
            資料數 = 報價明細表_dgv.Rows.Count
            For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
                SQL_Module.MyModule1.計算顯示2()
                SQL_Module.MyModule1.進度條1()
                If i < 10 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "00" & i
                ElseIf i > 9 And i < 100 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = "0" & i
                ElseIf i > 99 Then
                    報價明細表_dgv.Rows(i).Cells("排序").Value = i
                End If
            Next
            報價明細表存檔()
        End If
    End Sub
    ''' <summary>
    ''' Changes the material, ITEM text, quantity and unit of the detail row whose serial is in
    ''' 明細表流水_tb. Both the serial and 料號_tb must be filled.
    ''' </summary>
    Private Sub 修改明細表上的材料指定_bt_Click(sender As Object, e As EventArgs) Handles 修改明細表上的材料指定_bt.Click
        If 明細表流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要修改的資料是哪一筆!!")
            Else
                MsgBox("Please select which data you want to modify first!!")
            End If
        ElseIf 料號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇物料!!")
            Else
                MsgBox("No material selected!!")
            End If
        Else
            資料數 = 報價明細表_dgv.Rows.Count
            進度條視窗.Show()
            報價明細表存檔()
            PA = 合約編號_tb.Text
            PA9 = 明細表流水_tb.Text
            PA15 = 料號_tb.Text
            PA2 = ITEM3_cb.Text
            ' PA5 takes the Decimal value of the numeric up-down, not text.
            PA5 = 申請數_nud.Value
            PA4 = 單位2_tb.Text
            If 帶上歷史單價_ch.Checked = True Then
                ' SQL2 is an extra assignment clause for the update. Single quotes are doubled so
                ' that a price such as 12'5 is sent as 12''5 inside the N'...' literal. When the
                ' box is unchecked SQL2 is empty and the stored unit cost is left as it is.
                SQL2 = ", 材料成本單價 = N '" & Replace(歷史單價_tb.Text, "'", "''") & "' "
            Else
                SQL2 = ""
            End If
            SQL_合約報價明細表_存檔_料號()
            Set_合約報價明細表()
            SQL_Module.MyModule1.計算顯示3()
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the first column, but only when the grid has rows. The format is applied
    ''' again in either case.
    ''' </summary>
    Private Sub 排序2_bt_Click(sender As Object, e As EventArgs) Handles 排序2_bt.Click
        If 報價明細表_dgv.Rows.Count > 0 Then
            If 報價明細表_dgv.Columns(0).Visible = False Then
                報價明細表_dgv.Columns(0).Visible = True
            Else
                報價明細表_dgv.Columns(0).Visible = False
            End If
        End If
        Set_合約報價明細表格式()
    End Sub
    ''' <summary>
    ''' Opens or closes editing panel 視窗3_pl. Opening puts it at a fixed position, resets the
    ''' calculator displays to zero, switches the mode label to "讀取資料" and loads the uppercase
    ''' numeral list.
    ''' </summary>
    Private Sub 明細表編輯()

        If 視窗3_pl.Visible = False Then
            視窗3_pl.Location = New Point(123, 58)
            視窗3_pl.Visible = True
            目前選擇 = "讀取資料"
            座標1_lb.Text = 目前選擇
            X_2_tb.Text = ""
            Y_2_tb.Text = ""
            NUD_04.Value = 0
            NUD_05.Value = 0
            NUD_06.Value = 0
            中文大寫2_ch.Checked = True
            中文小寫2_ch.Checked = False
            數字2_ch.Checked = False
            ' This list must stay identical to the one built in 中文大寫2_ch_CheckedChanged, which
            ' rebuilds it when that option is clicked again.
            ITEM2_cb.Items.Clear()
            ITEM2_cb.Items.Add("")
            ITEM2_cb.Items.Add("壹")
            ITEM2_cb.Items.Add("貳")
            ITEM2_cb.Items.Add("參")
            ITEM2_cb.Items.Add("肆")
            ITEM2_cb.Items.Add("伍")
            ITEM2_cb.Items.Add("陸")
            ITEM2_cb.Items.Add("柒")
            ITEM2_cb.Items.Add("捌")
            ITEM2_cb.Items.Add("玖")
            ITEM2_cb.Items.Add("拾")
            ITEM2_cb.Items.Add("拾壹")
            ITEM2_cb.Items.Add("拾貳")
            ITEM2_cb.Items.Add("拾參")
            ITEM2_cb.Items.Add("拾肆")
            ITEM2_cb.Items.Add("拾伍")
            ITEM2_cb.Items.Add("拾陸")
            ITEM2_cb.Items.Add("拾柒")
            ITEM2_cb.Items.Add("拾捌")
            ITEM2_cb.Items.Add("拾玖")
            ITEM2_cb.Items.Add("貳拾")
            Set_報價明細表_dgv_利潤表開啟()
            視窗3_pl.BringToFront()
        Else
            視窗3_pl.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Handles Click, not CheckedChanged. Each of the three option handlers forces its own box on
    ''' and the other two off, so they act as radio buttons. The list begins with an empty entry,
    ''' followed by the labels for one to twenty.
    ''' </summary>
    Private Sub 中文大寫2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文大寫2_ch.Click
        中文大寫2_ch.Checked = True
        中文小寫2_ch.Checked = False
        數字2_ch.Checked = False
        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        ITEM2_cb.Items.Add("壹")
        ITEM2_cb.Items.Add("貳")
        ITEM2_cb.Items.Add("參")
        ITEM2_cb.Items.Add("肆")
        ITEM2_cb.Items.Add("伍")
        ITEM2_cb.Items.Add("陸")
        ITEM2_cb.Items.Add("柒")
        ITEM2_cb.Items.Add("捌")
        ITEM2_cb.Items.Add("玖")
        ITEM2_cb.Items.Add("拾")
        ITEM2_cb.Items.Add("拾壹")
        ITEM2_cb.Items.Add("拾貳")
        ITEM2_cb.Items.Add("拾參")
        ITEM2_cb.Items.Add("拾肆")
        ITEM2_cb.Items.Add("拾伍")
        ITEM2_cb.Items.Add("拾陸")
        ITEM2_cb.Items.Add("拾柒")
        ITEM2_cb.Items.Add("拾捌")
        ITEM2_cb.Items.Add("拾玖")
        ITEM2_cb.Items.Add("貳拾")
    End Sub
    ''' <summary>
    ''' Same pattern as the uppercase handler, but with lowercase numerals for one to twenty.
    ''' </summary>
    Private Sub 中文小寫2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文小寫2_ch.Click
        中文大寫2_ch.Checked = False
        中文小寫2_ch.Checked = True
        數字2_ch.Checked = False
        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        ITEM2_cb.Items.Add("一")
        ITEM2_cb.Items.Add("二")
        ITEM2_cb.Items.Add("三")
        ITEM2_cb.Items.Add("四")
        ITEM2_cb.Items.Add("五")
        ITEM2_cb.Items.Add("六")
        ITEM2_cb.Items.Add("七")
        ITEM2_cb.Items.Add("八")
        ITEM2_cb.Items.Add("九")
        ITEM2_cb.Items.Add("十")
        ITEM2_cb.Items.Add("十一")
        ITEM2_cb.Items.Add("十二")
        ITEM2_cb.Items.Add("十三")
        ITEM2_cb.Items.Add("十四")
        ITEM2_cb.Items.Add("十五")
        ITEM2_cb.Items.Add("十六")
        ITEM2_cb.Items.Add("十七")
        ITEM2_cb.Items.Add("十八")
        ITEM2_cb.Items.Add("十九")
        ITEM2_cb.Items.Add("二十")
    End Sub
    ''' <summary>
    ''' Numeric labels run from 1 to 30 and are added as Integer items, not strings.
    ''' </summary>
    Private Sub 數字2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 數字2_ch.Click
        中文大寫2_ch.Checked = False
        中文小寫2_ch.Checked = False
        數字2_ch.Checked = True
        ITEM2_cb.Items.Clear()
        ITEM2_cb.Items.Add("")
        For i As Integer = 1 To 30 Step 1
            ITEM2_cb.Items.Add(i)
        Next
    End Sub
    ''' <summary>
    ''' Choosing a total item copies its text into the description and clears ITEM and unit. ITEM
    ''' becomes "*" whenever the chosen text is not empty.
    ''' </summary>
    Private Sub 合計項1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合計項1_cb.SelectedIndexChanged
        內容1_tb.Text = 合計項1_cb.Text
        ITEM2_cb.Text = ""
        單位1_tb.Text = ""
        If 合計項1_cb.Text <> "" Then
            ITEM2_cb.Text = "*"
        End If
    End Sub
    ''' <summary>
    ''' Toggles panel 3 and always hides panel 2.
    ''' </summary>
    Private Sub 明細表編輯_bt_Click(sender As Object, e As EventArgs) Handles 明細表編輯_bt.Click
        明細表編輯()
        視窗2_pl.Visible = False
    End Sub
    ''' <summary>
    ''' Clicking NUD_04 or NUD_05 sets the mode to "讀取資料", while NUD_06 and 選擇1_lb set "寫入資料". In
    ''' this file the mode is only shown on 座標1_lb.
    ''' </summary>
    Private Sub NUD_04_Click(sender As Object, e As EventArgs) Handles NUD_04.Click
        目前選擇 = "讀取資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_05_Click(sender As Object, e As EventArgs) Handles NUD_05.Click
        目前選擇 = "讀取資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub NUD_06_Click(sender As Object, e As EventArgs) Handles NUD_06.Click
        目前選擇 = "寫入資料"
        座標1_lb.Text = 目前選擇
    End Sub

    Private Sub 選擇1_lb_Click(sender As Object, e As EventArgs) Handles 選擇1_lb.Click
        目前選擇 = "寫入資料"
        座標1_lb.Text = 目前選擇
    End Sub
    ''' <summary>
    ''' Writes the panel's ITEM, remarks, description and unit into one row of the detail grid and
    ''' then runs the automatic calculation.
    ''' </summary>
    Private Sub 文字資料輸入2_bt_Click(sender As Object, e As EventArgs) Handles 文字資料輸入2_bt.Click
        If 選擇項1_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先點選要輸入在明細表的哪一行!!")
            Else
                MsgBox("Please click on which row you want to enter in the detail table first!!")
            End If
        Else
            ' The text is converted to Integer and used as a zero-based row index, so "2" targets
            ' the third row. Text that is not a number fails the conversion.
            Dim 選取行數1 As Integer = 選擇項1_tb.Text
            報價明細表_dgv.Rows(選取行數1).Cells("ITEM").Value = ITEM2_cb.Text
            報價明細表_dgv.Rows(選取行數1).Cells("REMARKS").Value = 備註1_tb.Text
            報價明細表_dgv.Rows(選取行數1).Cells("DESCRIPTION").Value = 內容1_tb.Text
            報價明細表_dgv.Rows(選取行數1).Cells("UNIT").Value = 單位1_tb.Text
            報價明細表_dgv_自動計算()
        End If
    End Sub

    ''' <summary>
    ''' Each digit key appends to the operand, so "12" followed by 3 gives "123". An empty operand
    ''' takes the digit alone, and a leading "0" is kept, so "0" followed by 5 gives "05".
    ''' </summary>
    Private Sub A1_bt_Click(sender As Object, e As EventArgs) Handles A1_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 1
        Else
            數值4_tb.Text = 1
        End If
    End Sub

    Private Sub A2_bt_Click(sender As Object, e As EventArgs) Handles A2_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 2
        Else
            數值4_tb.Text = 2
        End If
    End Sub

    Private Sub A3_bt_Click(sender As Object, e As EventArgs) Handles A3_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 3
        Else
            數值4_tb.Text = 3
        End If
    End Sub

    Private Sub A4_bt_Click(sender As Object, e As EventArgs) Handles A4_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 4
        Else
            數值4_tb.Text = 4
        End If
    End Sub

    Private Sub A5_bt_Click(sender As Object, e As EventArgs) Handles A5_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 5
        Else
            數值4_tb.Text = 5
        End If
    End Sub

    Private Sub A6_bt_Click(sender As Object, e As EventArgs) Handles A6_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 6
        Else
            數值4_tb.Text = 6
        End If
    End Sub

    Private Sub A7_bt_Click(sender As Object, e As EventArgs) Handles A7_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 7
        Else
            數值4_tb.Text = 7
        End If
    End Sub

    Private Sub A8_bt_Click(sender As Object, e As EventArgs) Handles A8_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 8
        Else
            數值4_tb.Text = 8
        End If
    End Sub

    Private Sub A9_bt_Click(sender As Object, e As EventArgs) Handles A9_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 9
        Else
            數值4_tb.Text = 9
        End If
    End Sub

    Private Sub A0_bt_Click(sender As Object, e As EventArgs) Handles A0_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text & 0
        Else
            數值4_tb.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' On an empty operand the decimal point gives "0." so that the text begins with a digit.
    ''' </summary>
    Private Sub 小數點1_bt_Click(sender As Object, e As EventArgs) Handles 小數點1_bt.Click
        If 數值4_tb.Text <> "" Then
            數值4_tb.Text = 數值4_tb.Text + "."
        Else
            數值4_tb.Text = "0."
        End If
    End Sub

    Private Sub 倒退1_bt_Click(sender As Object, e As EventArgs) Handles 倒退1_bt.Click
        ' Backspace drops the last character. "123" gives "12" and "5" gives "0".
        ' "12.5" gives "12.", so only the last digit of the fraction is dropped.
        If 數值4_tb.Text <> "" Then
            ' Left with length minus one removes exactly one character.
            Dim 剩下 As String = Microsoft.VisualBasic.Left(數值4_tb.Text, Len(數值4_tb.Text) - 1)
            數值4_tb.Text = If(IsNumeric(剩下), 剩下, "0")
        ElseIf 數值4_tb.Text = "" And 數值3_tb.Text <> "" Then
            Dim 計數 As Integer = Strings.Len(數值3_tb.Text)
            數值3_tb.Text = Microsoft.VisualBasic.Left(數值3_tb.Text, 計數 - 1)
        Else
            數值4_tb.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Every operator key first clicks the equals button, so any pending operation is handled
    ''' before this one. A lone operand then becomes the running value. If both are present, this
    ''' key's own operation is applied at once, e.g. 10 / 4 gives 2.5. A zero divisor (Val of 0)
    ''' leaves both values as they are.
    ''' </summary>
    Private Sub 除1_bt_Click(sender As Object, e As EventArgs) Handles 除1_bt.Click
        等於1_bt.PerformClick()
        If 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            數值3_tb.Text = 數值4_tb.Text
            數值4_tb.Text = ""
        End If
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" And Val(數值4_tb.Text) <> 0 Then
            數值3_tb.Text = Val(數值3_tb.Text) / Val(數值4_tb.Text)
            數值4_tb.Text = ""
        End If
        計算式1_tb.Text = "/"
    End Sub

    ''' <summary>
    ''' Multiplication applies at once when both values are present. Val reads only the leading
    ''' numeric part and gives 0 for empty text.
    ''' </summary>
    Private Sub 乘1_bt_Click(sender As Object, e As EventArgs) Handles 乘1_bt.Click
        等於1_bt.PerformClick()
        If 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            數值3_tb.Text = 數值4_tb.Text
            數值4_tb.Text = ""
        End If
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then
            數值3_tb.Text = Val(數值4_tb.Text) * Val(數值3_tb.Text)
            數值4_tb.Text = ""
        End If
        計算式1_tb.Text = "X"
    End Sub

    ''' <summary>
    ''' Addition is applied the same way, e.g. a running value of 8 and an operand of 5 give 13.
    ''' </summary>
    Private Sub 加1_bt_Click(sender As Object, e As EventArgs) Handles 加1_bt.Click
        等於1_bt.PerformClick()
        If 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            數值3_tb.Text = 數值4_tb.Text
            數值4_tb.Text = ""
        End If
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then
            數值3_tb.Text = Val(數值4_tb.Text) + Val(數值3_tb.Text)
            數值4_tb.Text = ""
        End If
        計算式1_tb.Text = "+"
    End Sub

    ''' <summary>
    ''' Subtraction takes the operand from the running value: 10 and 4 give 6, not -6.
    ''' </summary>
    Private Sub 減1_bt_Click(sender As Object, e As EventArgs) Handles 減1_bt.Click
        等於1_bt.PerformClick()
        If 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            數值3_tb.Text = 數值4_tb.Text
            數值4_tb.Text = ""
        End If
        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then
            數值3_tb.Text = Val(數值3_tb.Text) - Val(數值4_tb.Text)
            數值4_tb.Text = ""
        End If
        計算式1_tb.Text = "-"
    End Sub
    ''' <summary>
    ''' AC clears the operand, running value, operator and result all together.
    ''' </summary>
    Private Sub 清除1_bt_Click(sender As Object, e As EventArgs) Handles 清除1_bt.Click
        數值4_tb.Text = ""
        數值3_tb.Text = ""
        計算式1_tb.Text = ""
        結果1_tb.Text = ""
    End Sub
    ''' <summary>
    ''' The running value is copied to the result box and to NUD_04. Non-numeric text sets 0.
    ''' NumericUpDown throws if the value lies outside its Minimum and Maximum.
    ''' </summary>
    Private Sub 數值3_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值3_tb.TextChanged
        結果1_tb.Text = 數值3_tb.Text
        If IsNumeric(數值3_tb.Text) Then
            NUD_04.Value = 數值3_tb.Text
        Else
            NUD_04.Value = 0
        End If
        ' Above this threshold only a message is shown, and the running value is kept as it is.
        If Val(數值3_tb.Text) > 9.99973000350998E+85 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("EFFORT錯誤!結果過大， 請重新點擊AC來重新啟動!!")
            Else
                MsgBox("EFFORT error! The result is too large, please re-click AC to restart!!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The pending operator is shown as the text of 計算2_ch.
    ''' </summary>
    Private Sub 計算式1_tb_TextChanged(sender As Object, e As EventArgs) Handles 計算式1_tb.TextChanged
        計算2_ch.Text = 計算式1_tb.Text
    End Sub

    ''' <summary>
    ''' The operand is copied into NUD_05, or 0 when the text is not numeric.
    ''' </summary>
    Private Sub 數值4_tb_TextChanged(sender As Object, e As EventArgs) Handles 數值4_tb.TextChanged
        If IsNumeric(數值4_tb.Text) Then
            NUD_05.Value = 數值4_tb.Text
        Else
            NUD_05.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Unlike NUD_04 and NUD_05, NUD_06 keeps its previous value when the result text is not
    ''' numeric.
    ''' </summary>
    Private Sub 結果1_tb_TextChanged(sender As Object, e As EventArgs) Handles 結果1_tb.TextChanged
        If IsNumeric(結果1_tb.Text) Then
            If 結果1_tb.Text <> "" Then
                NUD_06.Value = 結果1_tb.Text
            Else
                NUD_06.Value = 0
            End If
        End If
    End Sub
End Class
