' Button, checkbox and combo-box handlers for the contract quotation form. Saving and deleting
' work the same way: form text and grid cells are copied into PA…, PA1…PA47 and BL1, and then a
' routine such as SQL_合約試算明細表_修改 is called to act on them, so the assignments must all finish
' before that call. Several groups of checkboxes are made to act like radio buttons by Click
' handlers that check one box and clear the others. The zoom buttons move and resize layout
' containers, using sizes they store on collapse and reuse on expand.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation

Partial Public Class 合約報價單
    Inherits Form

    '***************************************按鈕***************************************
    Private Sub 存檔()
        ' Both the contract number and the sheet number must be filled. VB's Or evaluates both
        ' sides, which does no harm here because each side only reads Text.
        If 合約編號_tb.Text = "" Or 表號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
            Exit Sub
        End If
        ' The contract and sheet numbers are set once, before the loop, and every row's update
        ' call reuses them.
        PA = 合約編號_tb.Text
        PA1 = 表號_tb.Text
        ' Makes one update call per grid row, in row order. An empty grid makes no call, and the
        ' method returns without a message.
        For i As Integer = 0 To 試算表_dgv.Rows.Count - 1 Step 1
            ' Column 0 goes to PA43. Columns 3 to 42 are shifted down by one: column n goes to
            ' PA(n-1), so column 10 lands in PA9. Columns 1 and 2 are never read.
            PA43 = 試算表_dgv.Rows(i).Cells(0).Value
            PA2 = 試算表_dgv.Rows(i).Cells(3).Value
            PA3 = 試算表_dgv.Rows(i).Cells(4).Value
            PA4 = 試算表_dgv.Rows(i).Cells(5).Value
            PA5 = 試算表_dgv.Rows(i).Cells(6).Value
            PA6 = 試算表_dgv.Rows(i).Cells(7).Value
            PA7 = 試算表_dgv.Rows(i).Cells(8).Value
            PA8 = 試算表_dgv.Rows(i).Cells(9).Value
            PA9 = 試算表_dgv.Rows(i).Cells(10).Value
            PA10 = 試算表_dgv.Rows(i).Cells(11).Value
            PA11 = 試算表_dgv.Rows(i).Cells(12).Value
            PA12 = 試算表_dgv.Rows(i).Cells(13).Value
            PA13 = 試算表_dgv.Rows(i).Cells(14).Value
            PA14 = 試算表_dgv.Rows(i).Cells(15).Value
            PA15 = 試算表_dgv.Rows(i).Cells(16).Value
            PA16 = 試算表_dgv.Rows(i).Cells(17).Value
            PA17 = 試算表_dgv.Rows(i).Cells(18).Value
            PA18 = 試算表_dgv.Rows(i).Cells(19).Value
            PA19 = 試算表_dgv.Rows(i).Cells(20).Value
            PA20 = 試算表_dgv.Rows(i).Cells(21).Value
            PA21 = 試算表_dgv.Rows(i).Cells(22).Value
            PA22 = 試算表_dgv.Rows(i).Cells(23).Value
            PA23 = 試算表_dgv.Rows(i).Cells(24).Value
            PA24 = 試算表_dgv.Rows(i).Cells(25).Value
            PA25 = 試算表_dgv.Rows(i).Cells(26).Value
            PA26 = 試算表_dgv.Rows(i).Cells(27).Value
            PA27 = 試算表_dgv.Rows(i).Cells(28).Value
            PA28 = 試算表_dgv.Rows(i).Cells(29).Value
            PA29 = 試算表_dgv.Rows(i).Cells(30).Value
            PA30 = 試算表_dgv.Rows(i).Cells(31).Value
            PA31 = 試算表_dgv.Rows(i).Cells(32).Value
            PA32 = 試算表_dgv.Rows(i).Cells(33).Value
            PA33 = 試算表_dgv.Rows(i).Cells(34).Value
            PA34 = 試算表_dgv.Rows(i).Cells(35).Value
            PA35 = 試算表_dgv.Rows(i).Cells(36).Value
            PA36 = 試算表_dgv.Rows(i).Cells(37).Value
            PA37 = 試算表_dgv.Rows(i).Cells(38).Value
            PA38 = 試算表_dgv.Rows(i).Cells(39).Value
            PA39 = 試算表_dgv.Rows(i).Cells(40).Value
            PA40 = 試算表_dgv.Rows(i).Cells(41).Value
            PA41 = 試算表_dgv.Rows(i).Cells(42).Value
            ' Column 43 breaks the sequence and goes to BL1, so column 44 fills PA42.
            BL1 = 試算表_dgv.Rows(i).Cells(43).Value
            PA42 = 試算表_dgv.Rows(i).Cells(44).Value

            ' Runs only after every value for this row is assigned, so the call sees this row's
            ' data and not the previous row's.
            SQL_合約試算明細表_修改()
        Next
    End Sub
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        存檔()
        ' Repeats the guard in 存檔 so that "complete" appears only when a save was attempted. In
        ' the empty case 存檔 has already shown its own warning.
        If 合約編號_tb.Text = "" Or 表號_tb.Text = "" Then Exit Sub
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Archive complete!!")
        End If

    End Sub


    ''' <summary>
    ''' Asks for a keyword in the current UI language and then reloads the material list with it.
    ''' </summary>
    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        If 系統語言 = "繁體中文" Then
            PA = InputBox("請輸入關鍵字!!")
        Else
            PA = InputBox("Please enter key words!!")
        End If

        ' InputBox returns an empty string on Cancel as well as on blank input, so both cases end
        ' here without a query.
        If PA = "" Then Exit Sub


        ' The order is fixed: pre-load grid setup, then the query, then post-load setup. The
        ' part-number box is cleared afterwards.
        Set_DGV1載入前設定()
        SQL_建築物料請購單申請_物料清單三()
        Set_DG1載入後設定()
        料號1_tb.Text = ""
    End Sub

    Private Sub 刪除1_bt_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        Dim YY As String
        If 系統語言 = "繁體中文" Then
            YY = "是否要刪除這筆資料?"
        Else
            YY = "Do you want to delete this data?"
        End If
        ' Only OK continues; Cancel leaves everything untouched.
        Dim Result As MsgBoxResult = MsgBox(YY, MsgBoxStyle.OkCancel)

        If Result = MsgBoxResult.Ok Then
            PA = 合約編號_tb.Text
            PA1 = 表號_tb.Text
            PA43 = 料號1_tb.Text
            ' PA2 gets the sheet number as well, the same value as PA1.
            PA2 = 表號_tb.Text
            SQL_合約試算明細表_刪除()
            If 系統語言 = "繁體中文" Then
                MsgBox("刪除完成!!")
            Else
                MsgBox("Delete complete!!")
            End If
            ' Reloads the trial-calculation detail sheet so the deleted row no longer shows.
            Set_試算明細表()

        End If
    End Sub

    Private Sub 預估利潤存檔()
        ' Saving is skipped when the estimated profit is blank or "0", or when the third ratio
        ' reads "0 %". The lines that follow fill any other blank box with "0" or "0 %", so no
        ' empty text is stored.
        If 預估利潤_tb.Text = "" Or 預估利潤_tb.Text = "0" Or 利潤比3_tb.Text = "0 %" Then Exit Sub
        If 預估工資總成本_tb.Text = "" Then 預估工資總成本_tb.Text = "0"
        If 預估工資總報價_tb.Text = "" Then 預估工資總報價_tb.Text = "0"
        If 利潤比1_tb.Text = "" Then 利潤比1_tb.Text = "0 %"
        If 預估材料總成本_tb.Text = "" Then 預估材料總成本_tb.Text = "0"
        If 預估材料總報價_tb.Text = "" Then 預估材料總報價_tb.Text = "0"
        If 利潤比2_tb.Text = "" Then 利潤比2_tb.Text = "0 %"
        If 總成本_tb.Text = "" Then 總成本_tb.Text = "0"
        If 總報價_tb.Text = "" Then 總報價_tb.Text = "0"
        If 利潤比3_tb.Text = "" Then 利潤比3_tb.Text = "0 %"
        If 利潤比4_tb.Text = "" Then 利潤比4_tb.Text = "0 %"
        If 預估利潤_tb.Text = "" Then 預估利潤_tb.Text = "0"
        PA37 = 預估工資總成本_tb.Text
        PA38 = 預估工資總報價_tb.Text
        ' Ratio boxes hold text like "12.5 %". Removing spaces and then "%" leaves "12.5" for
        ' storage.
        PA39 = Replace(Replace(利潤比1_tb.Text, " ", ""), "%", "")
        PA40 = 預估材料總成本_tb.Text
        PA41 = 預估材料總報價_tb.Text
        PA42 = Replace(Replace(利潤比2_tb.Text, " ", ""), "%", "")
        PA47 = 預估利潤_tb.Text

        ' Here PA43 holds the total cost, whereas in 存檔 it holds grid column 0, so its meaning
        ' depends on which routine set it last.
        PA43 = 總成本_tb.Text
        PA44 = 總報價_tb.Text
        PA45 = Replace(Replace(利潤比3_tb.Text, " ", ""), "%", "")
        PA46 = Replace(Replace(利潤比4_tb.Text, " ", ""), "%", "")

        SQL_合約控制表預估利潤存檔()
    End Sub

    ''' <summary>
    ''' The contract number is set before the save. The completion message appears whether or not
    ''' 預估利潤存檔 passed its own check.
    ''' </summary>
    Private Sub 彙總存檔_bt_Click(sender As Object, e As EventArgs) Handles 彙總存檔_bt.Click
        PA = 合約編號_tb.Text
        預估利潤存檔()
        If 系統語言 = "繁體中文" Then
            MsgBox("存檔完成!!")
        Else
            MsgBox("Archive complete!!")
        End If
    End Sub

    ''' <summary>
    ''' Handles Click, not CheckedChanged. It forces this box on and the lowercase box off, then
    ''' refills ITEM4_cb with a blank entry followed by the formal numerals for one to twenty: 21
    ''' items, index 0 blank.
    ''' </summary>
    Private Sub 中文大寫3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文大寫3_ch.Click
        中文大寫3_ch.Checked = True
        中文小寫3_ch.Checked = False
        ' Clearing first prevents the list from growing on repeated clicks.
        ITEM4_cb.Items.Clear()
        ITEM4_cb.Items.Add("")
        ITEM4_cb.Items.Add("壹")
        ITEM4_cb.Items.Add("貳")
        ITEM4_cb.Items.Add("參")
        ITEM4_cb.Items.Add("肆")
        ITEM4_cb.Items.Add("伍")
        ITEM4_cb.Items.Add("陸")
        ITEM4_cb.Items.Add("柒")
        ITEM4_cb.Items.Add("捌")
        ITEM4_cb.Items.Add("玖")
        ITEM4_cb.Items.Add("拾")
        ITEM4_cb.Items.Add("拾壹")
        ITEM4_cb.Items.Add("拾貳")
        ITEM4_cb.Items.Add("拾參")
        ITEM4_cb.Items.Add("拾肆")
        ITEM4_cb.Items.Add("拾伍")
        ITEM4_cb.Items.Add("拾陸")
        ITEM4_cb.Items.Add("拾柒")
        ITEM4_cb.Items.Add("拾捌")
        ITEM4_cb.Items.Add("拾玖")
        ITEM4_cb.Items.Add("貳拾")
    End Sub


    ''' <summary>
    ''' Mirror of the uppercase handler, filling ITEM4_cb with the ordinary numerals one to twenty
    ''' after a leading blank.
    ''' </summary>
    Private Sub 中文小寫3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中文小寫3_ch.Click
        中文大寫3_ch.Checked = False
        中文小寫3_ch.Checked = True
        ITEM4_cb.Items.Clear()
        ITEM4_cb.Items.Add("")
        ITEM4_cb.Items.Add("一")
        ITEM4_cb.Items.Add("二")
        ITEM4_cb.Items.Add("三")
        ITEM4_cb.Items.Add("四")
        ITEM4_cb.Items.Add("五")
        ITEM4_cb.Items.Add("六")
        ITEM4_cb.Items.Add("七")
        ITEM4_cb.Items.Add("八")
        ITEM4_cb.Items.Add("九")
        ITEM4_cb.Items.Add("十")
        ITEM4_cb.Items.Add("十一")
        ITEM4_cb.Items.Add("十二")
        ITEM4_cb.Items.Add("十三")
        ITEM4_cb.Items.Add("十四")
        ITEM4_cb.Items.Add("十五")
        ITEM4_cb.Items.Add("十六")
        ITEM4_cb.Items.Add("十七")
        ITEM4_cb.Items.Add("十八")
        ITEM4_cb.Items.Add("十九")
        ITEM4_cb.Items.Add("二十")
    End Sub

    ''' <summary>
    ''' 物料_ch, BOM_ch and 合約_ch form a radio-style group: each shows its own panel and hides the
    ''' other two. 縮放_bt relies on exactly one of them being checked to restore the right panel.
    ''' </summary>
    Private Sub 物料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 物料_ch.Click
        物料_ch.Checked = True
        BOM_ch.Checked = False
        合約_ch.Checked = False
        物料_p.Visible = True
        BOM_p.Visible = False
        合約_p.Visible = False
    End Sub

    Private Sub BOM_ch_CheckedChanged(sender As Object, e As EventArgs) Handles BOM_ch.Click
        物料_ch.Checked = False
        BOM_ch.Checked = True
        合約_ch.Checked = False
        物料_p.Visible = False
        BOM_p.Visible = True
        合約_p.Visible = False
    End Sub

    Private Sub 合約_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 合約_ch.Click
        物料_ch.Checked = False
        BOM_ch.Checked = False
        合約_ch.Checked = True
        物料_p.Visible = False
        BOM_p.Visible = False
        合約_p.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the chosen contract number into 條件選擇 and then rebuilds the contract list from it.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        條件選擇 = 合約編號1_cb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Also takes the filter value from 合約編號1_cb's text before rebuilding the list.
    ''' </summary>
    Private Sub 工程期1_ch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工程期1_ch.SelectedIndexChanged
        條件選擇 = 合約編號1_cb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' The profit view is switched off first. Columns 43 to 50 are then shown or hidden together,
    ''' based on column 43's current state, so the grid needs at least 51 columns.
    ''' </summary>
    Private Sub 規格顯示修改_bt_Click(sender As Object, e As EventArgs) Handles 規格顯示修改_bt.Click
        利潤表_ch.Checked = False
        Set_報價明細表_dgv_利潤表關閉()

        If 報價明細表_dgv.Columns(43).Visible = False Then
            For i As Integer = 43 To 50 Step 1
                報價明細表_dgv.Columns(i).Visible = True
            Next
        ElseIf 報價明細表_dgv.Columns(43).Visible = True Then
            For i As Integer = 43 To 50 Step 1
                報價明細表_dgv.Columns(i).Visible = False
            Next
        End If

        Set_合約報價明細表格式()
    End Sub

    Private Sub 合約編號清單_bt_Click(sender As Object, e As EventArgs) Handles 合約編號清單_bt.Click
        ' PPBB is cleared for indexes 0 to 3000. The 2999-row limit keeps every grid index inside
        ' that range.
        If 合約_dgv.Rows.Count > 2999 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("清單數量超過3000個，清通知系統管理員修改程式!!")
            Else
                MsgBox("The number of lists exceeds 3000, please notify the system administrator to modify the program!!")
            End If
            Exit Sub
        End If
        For i As Integer = 0 To 3000 Step 1
            PPBB(i) = ""
        Next
        ' Copies each contract number into PPBB at the row's index. NN1 ends at the last row
        ' index; an empty grid leaves it unchanged.
        For i As Integer = 0 To 合約_dgv.Rows.Count - 1 Step 1
            PPBB(i) = 合約_dgv.Item("合約編號", i).Value.ToString()
            NN1 = i
        Next

        下拉清單_1.ShowDialog()
        ' Finds the row whose contract number matches PPAA, which is read after the dialog closes.
        ' If nothing matches, 選取位置 keeps its earlier value and 合約讀取 still runs.
        For i As Integer = 0 To 合約_dgv.Rows.Count - 1 Step 1
            If PPAA = 合約_dgv.Item("合約編號", i).Value.ToString() Then
                選取位置 = i
                Exit For
            End If
        Next
        合約讀取()
    End Sub

    ''' <summary>
    ''' Collapse: stores 空間2's size in A3 and B3, hides 空間1, moves 空間2 to x = A1 and widens it by A2
    ''' - A1. For example, with A1 = 10, A2 = 300 and A3 = 500 the width becomes 790.
    ''' </summary>
    Private Sub 縮放_bt_Click_1(sender As Object, e As EventArgs) Handles 縮放_bt.Click
        If 空間1.Visible = True Then
            A3 = 空間2.Size.Width
            B3 = 空間2.Size.Height

            空間1.Visible = False
            空間2.Location = New Drawing.Point(A1, B2)
            空間2.Size = New Point(A2 - A1 + A3, B3)
        Else
            ' Expand: maximizes the main window and puts 空間2 back at A2 with the stored size, so a
            ' collapse must have run first to set A3 and B3.
            TORRIDOR_ERP_SYS.WindowState = FormWindowState.Maximized
            空間1.Visible = True
            空間2.Location = New Drawing.Point(A2, B2)
            空間2.Size = New Point(A3, B3)
            ' The expanded layout reshows only the panel whose checkbox is checked.
            If 物料_ch.Checked = True Then
                物料_p.Visible = True
                BOM_p.Visible = False
                合約_p.Visible = False
            ElseIf BOM_ch.Checked = True Then
                物料_p.Visible = False
                BOM_p.Visible = True
                合約_p.Visible = False
            ElseIf 合約_ch.Checked = True Then
                物料_p.Visible = False
                BOM_p.Visible = False
                合約_p.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' New mode clears the new contract-number parts and enables the first three for entry. Red
    ''' marks the active mode.
    ''' </summary>
    Private Sub 新建_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 新建_ch.Click
        新建_ch.Checked = True
        改版_ch.Checked = False
        轉移_ch.Checked = False
        合約編號_n_cb.Text = ""
        合約編號1_n_tb.Text = ""
        合約編號2_n_tb.Text = ""
        合約編號3_n_tb.Text = ""
        合約編號_n_cb.Enabled = True
        合約編號1_n_tb.Enabled = True
        合約編號2_n_tb.Enabled = True
        新建_ch.ForeColor = Color.Red
        改版_ch.ForeColor = Color.Black
        轉移_ch.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Revision mode copies the current contract-number parts into both the old and new fields but
    ''' blanks new part 3. It locks the first two new parts and leaves part 2 editable.
    ''' </summary>
    Private Sub 改版_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 改版_ch.Click
        新建_ch.Checked = False
        改版_ch.Checked = True
        轉移_ch.Checked = False
        合約編號_o_cb.Text = 合約編號_cb.Text
        合約編號_n_cb.Text = 合約編號_cb.Text
        合約編號1_o_tb.Text = 合約編號1_tb.Text
        合約編號1_n_tb.Text = 合約編號1_tb.Text
        合約編號2_o_tb.Text = 合約編號2_tb.Text
        合約編號2_n_tb.Text = 合約編號2_tb.Text
        合約編號3_o_tb.Text = 合約編號3_tb.Text
        合約編號3_n_tb.Text = ""
        合約編號_n_cb.Enabled = False
        合約編號1_n_tb.Enabled = False
        合約編號2_n_tb.Enabled = True
        新建_ch.ForeColor = Color.Black
        改版_ch.ForeColor = Color.Red
        轉移_ch.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Transfer mode sets the same fields as revision mode; it differs only in which box is checked
    ''' and shown in red.
    ''' </summary>
    Private Sub 轉移_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 轉移_ch.Click
        新建_ch.Checked = False
        改版_ch.Checked = False
        轉移_ch.Checked = True
        合約編號_o_cb.Text = 合約編號_cb.Text
        合約編號_n_cb.Text = 合約編號_cb.Text
        合約編號1_o_tb.Text = 合約編號1_tb.Text
        合約編號1_n_tb.Text = 合約編號1_tb.Text
        合約編號2_o_tb.Text = 合約編號2_tb.Text
        合約編號2_n_tb.Text = 合約編號2_tb.Text
        合約編號3_o_tb.Text = 合約編號3_tb.Text
        合約編號3_n_tb.Text = ""
        合約編號_n_cb.Enabled = False
        合約編號1_n_tb.Enabled = False
        合約編號2_n_tb.Enabled = True
        新建_ch.ForeColor = Color.Black
        改版_ch.ForeColor = Color.Black
        轉移_ch.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Each click, whether it checks or unchecks the box, resets every row's S cell to False and
    ''' its text to black.
    ''' </summary>
    Private Sub 啟用批量選擇_ch_Click(sender As Object, e As EventArgs) Handles 啟用批量選擇_ch.Click
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
            報價明細表_dgv.Rows(i).Cells("S").Value = False
            報價明細表_dgv.Rows(i).DefaultCellStyle.ForeColor = Color.Black
        Next
    End Sub

    ''' <summary>
    ''' A contract must be selected and 簽回檔 must be True. PA1 and PA2 are set before the viewer
    ''' opens modally.
    ''' </summary>
    Private Sub 查閱文件_bt_Click(sender As Object, e As EventArgs) Handles 查閱文件_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
            Exit Sub
        End If
        ' 簽回檔 is read here but not set in this file; it must reflect the loaded contract before
        ' the click.
        If 簽回檔 = False Then
            If 系統語言 = "繁體中文" Then
                MsgBox("該合約還沒有建立報價簽回文件!!")
            Else
                MsgBox("The contract has not created the quotation sign-back document!!")
            End If
            Exit Sub
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "報價"
        文件查閱視窗.ShowDialog()
    End Sub

    ''' <summary>
    ''' The If/Else assigns each state its own value, so the check stays as the click left it; the
    ''' BOM detail then reloads.
    ''' </summary>
    Private Sub 詳細資料1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料1_ch.Click
        If 詳細資料1_ch.Checked = True Then
            詳細資料1_ch.Checked = True
        Else
            詳細資料1_ch.Checked = False
        End If
        Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Same pattern as above; reloads the quotation detail in its alternate view.
    ''' </summary>
    Private Sub 詳細資料_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料_ch.Click
        If 詳細資料_ch.Checked = True Then
            詳細資料_ch.Checked = True
        Else
            詳細資料_ch.Checked = False
        End If
        Set_合約報價明細表1()
    End Sub

    ''' <summary>
    ''' Same pattern; reloads the quotation detail sheet.
    ''' </summary>
    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If 詳細資料2_ch.Checked = True Then
            詳細資料2_ch.Checked = True
        Else
            詳細資料2_ch.Checked = False
        End If
        Set_合約報價明細表()
    End Sub

    ''' <summary>
    ''' Same pattern; reloads the trial-calculation detail sheet.
    ''' </summary>
    Private Sub 詳細資料3_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料3_ch.Click
        If 詳細資料3_ch.Checked = True Then
            詳細資料3_ch.Checked = True
        Else
            詳細資料3_ch.Checked = False
        End If
        Set_試算明細表()
    End Sub

    ''' <summary>
    ''' Hiding the contract grid stores 空間3's size and stretches it left to AA1. Showing the grid
    ''' restores AA2 and the stored size. When 不再動作1 is True, only the grid's visibility changes.
    ''' </summary>
    Private Sub 縮放1_bt_Click(sender As Object, e As EventArgs) Handles 縮放1_bt.Click
        If 合約_dgv.Visible = True Then
            AA3 = 空間3.Size.Width
            BB3 = 空間3.Size.Height

            合約_dgv.Visible = False
            If 不再動作1 = False Then
                空間3.Location = New Drawing.Point(AA1, BB2)
                空間3.Size = New Point(AA2 - AA1 + AA3, BB3)
            End If

        Else

            合約_dgv.Visible = True
            If 不再動作1 = False Then
                空間3.Location = New Drawing.Point(AA2, BB2)
                空間3.Size = New Point(AA3, BB3)
            End If
        End If

    End Sub

    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        ' The size is read before any forced expand, so the ±400 below is applied to the width as
        ' it was at the click.
        Dim AAR As Integer = 合約_dgv.Size.Width
        Dim BBR As Integer = 合約_dgv.Size.Height

        ' A hidden grid is first shown by simulating a click on 縮放1_bt.
        If 合約_dgv.Visible = False Then
            縮放1_bt.PerformClick()
        End If

        ' Toggles 放大. Expanding adds 400 px and shows three columns; collapsing removes 400 px and
        ' hides them. A width of 600 becomes 1000 and then 600 again.
        If 放大 = True Then
            合約_dgv.Size = New Point(AAR - 400, BBR)
            放大 = False
            合約_dgv.Columns("工程名稱_中").Visible = False
            合約_dgv.Columns("審核通過").Visible = False
            合約_dgv.Columns("停止").Visible = False
        Else
            合約_dgv.Size = New Point(AAR + 400, BBR)
            放大 = True
            合約_dgv.Columns("工程名稱_中").Visible = True
            合約_dgv.Columns("審核通過").Visible = True
            合約_dgv.Columns("停止").Visible = True
        End If

    End Sub

End Class
