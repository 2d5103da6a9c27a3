' Handles the buttons and selections on a contract quotation form: a two-operand calculator, the
' per-contract coefficient items (add, edit, delete, copy from the template set), and trial sheets
' with their floor/circuit entries and materials. Handlers pass arguments through the shared
' fields PA to PA6 and then call an SQL_ routine, so those fields must be set before each call.
' Query results are read from the shared dr reader, and conn is closed before the next query runs.
' After each write, the grids and drop-down lists are reloaded. Every message comes in Chinese or
' English depending on 系統語言.
Imports System.Data.SqlClient

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the operator in 計算式1_tb to 數值3_tb and 數值4_tb, writes the result back into 數值3_tb and
    ''' clears 數值4_tb, so another operand can be chained. For example, 6 and 3 with "/" leaves 2 in
    ''' 數值3_tb. If only 數值4_tb is filled, its value is copied to 結果1_tb instead.
    ''' </summary>
    Private Sub 等於1_bt_Click(sender As Object, e As EventArgs) Handles 等於1_bt.Click

        If 數值4_tb.Text <> "" And 數值3_tb.Text <> "" Then

            ' Only one of the four operator tests can match, because each compares against a
            ' different string; "X" is the multiply sign.
            If 計算式1_tb.Text = "X" Then

                數值3_tb.Text = Val(數值4_tb.Text) * Val(數值3_tb.Text)

                數值4_tb.Text = ""

            End If

            ' Val returns 0 for non-numeric text, so a zero or non-numeric divisor skips the
            ' division.
            If 計算式1_tb.Text = "/" And Val(數值4_tb.Text) <> 0 Then

                數值3_tb.Text = Val(數值3_tb.Text) / Val(數值4_tb.Text)

                數值4_tb.Text = ""

            End If

            If 計算式1_tb.Text = "+" Then

                數值3_tb.Text = Val(數值4_tb.Text) + Val(數值3_tb.Text)

                數值4_tb.Text = ""

            End If

            ' Subtraction and division take 數值3_tb as the left operand: 10 and 4 with "-" gives 6,
            ' not -4.
            If 計算式1_tb.Text = "-" Then

                數值3_tb.Text = Val(數值3_tb.Text) - Val(數值4_tb.Text)

                數值4_tb.Text = ""

            End If

        ElseIf 數值4_tb.Text <> "" And 數值3_tb.Text = "" Then
            結果1_tb.Text = 數值4_tb.Text
        Else
        End If

    End Sub

    ''' <summary>
    ''' Toggles the coefficient grid between views. When the label reads 合約, the set is reloaded
    ''' with PA cleared and the label changes to 範本. Otherwise the selected contract's own set is
    ''' loaded, which needs a contract number.
    ''' </summary>
    Private Sub 係數範本_tb_Click(sender As Object, e As EventArgs) Handles 係數範本_tb.Click
        If 合約_lb.Text = "合約" Then
            PA = ""
            Set_合約報價係數()
            合約_lb.Text = "範本"
        Else


            If 合約編號_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有選擇合約!!")
                Else
                    MsgBox("No option contract!!")
                End If
            Else
                PA = 合約編號_tb.Text
                Set_合約報價係數()
                合約_lb.Text = "合約"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the coefficient row keyed by contract number (PA) and serial number (PA1), but only
    ''' after the user confirms with OK. Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub 係數項目刪除_bt_Click(sender As Object, e As EventArgs) Handles 係數項目刪除_bt.Click
        If 係數流水號_tb.Text = "" Or 係數合約號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then

                MsgBox("沒有選擇係數項目!!", , )

            Else

                MsgBox("No coefficient item selected!!", , )


            End If

        Else

            Dim OBJ1, OBJ12, OBJ13 As String
            If 系統語言 = "繁體中文" Then
                OBJ1 = "是否要刪除這筆資料?"

            Else
                OBJ1 = "Do you want to delete this data?"
            End If

            Dim Mmag As MsgBoxResult = MsgBox(OBJ1, vbOKCancel, )

            If Mmag = vbOK Then

                PA = 係數合約號_tb.Text
                PA1 = 係數流水號_tb.Text
                SQL_合約報價係數刪除()

                If 系統語言 = "繁體中文" Then

                    MsgBox("刪除完成!!")

                Else

                    MsgBox("Delete complete!!")

                End If

                ' PA still holds the contract number, so this reloads that contract's
                ' coefficients; the label is set to match, and the edit fields are then reset to
                ' blank and zero.
                Set_合約報價係數()
                合約_lb.Text = "合約"

                係數合約號_tb.Text = ""
                係數流水號_tb.Text = ""
                係數項目_cb.Text = ""
                係數_nup.Value = 0
                係數單位_cb.Text = ""
            End If

        End If
    End Sub

    ''' <summary>
    ''' Updates the coefficient row keyed by the same contract number and serial pair as the delete,
    ''' then reloads the contract view and resets the edit fields in the same way.
    ''' </summary>
    Private Sub 係數項目修改_bt_Click(sender As Object, e As EventArgs) Handles 係數項目修改_bt.Click
        If 係數流水號_tb.Text = "" Or 係數合約號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then

                MsgBox("沒有選擇係數項目!!", , )

            Else

                MsgBox("No coefficient item selected!!", , )

            End If

        Else

            PA = 係數合約號_tb.Text
            PA1 = 係數流水號_tb.Text
            SQL_合約報價係數修改()

            If 系統語言 = "繁體中文" Then

                MsgBox("修改完成!!")

            Else

                MsgBox("Modification complete!!")

            End If

            Set_合約報價係數()
            合約_lb.Text = "合約"

            係數合約號_tb.Text = ""
            係數流水號_tb.Text = ""
            係數項目_cb.Text = ""
            係數_nup.Value = 0
            係數單位_cb.Text = ""

        End If
    End Sub
    ''' <summary>
    ''' Builds the next coefficient serial number in PA1. It takes the rightmost nine characters of
    ''' the last record's 流水號, adds one, and zero-pads to nine digits after "CF". For example,
    ''' CF000000041 becomes CF000000042; when there is no record, EDR starts at 0 and the result is
    ''' CF000000001.
    ''' </summary>
    Private Sub 係數流水號()

        SQL_合約報價係數_最後一筆資料()
        If dr.Read() Then
            EDR = Double.Parse(Strings.Right(dr("流水號").ToString, 9))
        Else
            EDR = 0
        End If
        ' Closing here frees the connection for the insert that callers run right after this
        ' routine.
        conn.Close()

        EDR += 1
        ' Each branch adds just enough zeros to make nine digits; for example, EDR 1234 falls in
        ' the fourth branch and gives CF000001234.
        If EDR < 10 Then
            ESTR = "CF00000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "CF0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "CF000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "CF00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "CF0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "CF000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "CF00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "CF0" & EDR
        ElseIf EDR > 99999999 Then
            ESTR = "CF" & EDR
        End If
        PA1 = ESTR

    End Sub

    ''' <summary>
    ''' Adds a coefficient item to the selected contract after checking that item and unit are
    ''' filled. A row returned by the duplicate query means the item already exists, so nothing is
    ''' inserted. Otherwise a fresh serial number is generated and the row is inserted from PA to
    ''' PA4.
    ''' </summary>
    Private Sub 係數項目新增_bt_Click(sender As Object, e As EventArgs) Handles 係數項目新增_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            If 係數項目_cb.Text = "" Or 係數單位_cb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有填寫新增項目或單位!!", , )
                Else
                    MsgBox("No new items or units are filled in!!", , )
                End If
            Else

                PA = 合約編號_tb.Text
                PA2 = 係數項目_cb.Text
                PA3 = 係數_nup.Value
                PA4 = 係數單位_cb.Text

                SQL_合約報價係數資料不重複()

                If dr.Read() Then

                    If 系統語言 = "繁體中文" Then
                        MsgBox("該係數項目已經存在!!", , )
                    Else
                        MsgBox("The coefficient item already exists!!", , )
                    End If
                Else
                    係數流水號()
                    SQL_合約報價係數_新增()
                    If 系統語言 = "繁體中文" Then
                        MsgBox("新增完成!!", , )
                    Else
                        MsgBox("Added complete!!", , )
                    End If

                    Set_合約報價係數()

                    合約_lb.Text = "合約"

                    係數合約號_tb.Text = ""
                    係數流水號_tb.Text = ""
                    係數項目_cb.Text = ""
                    係數_nup.Value = 0
                    係數單位_cb.Text = ""
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies every template coefficient into the selected contract. First the template set is
    ''' loaded into 報價係數_dgv, then each row is inserted unless the contract already has it. For
    ''' example, a three-row template and a contract that already holds one of those items inserts
    ''' two rows.
    ''' </summary>
    Private Sub 複製係數範本_tb_Click(sender As Object, e As EventArgs) Handles 複製係數範本_tb.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            PA = ""
            Set_合約報價係數()
            ' The template load above left PA empty, so it is set back to the target
            ' contract before any insert.
            PA = 合約編號_tb.Text
            ' A new serial number is generated for each row, because each insert changes the last
            ' record that 係數流水號 reads.
            For R = 0 To 報價係數_dgv.Rows.Count - 1
                PA2 = 報價係數_dgv.Item("項目", R).Value.ToString
                PA3 = 報價係數_dgv.Item("係數", R).Value.ToString
                PA4 = 報價係數_dgv.Item("單位", R).Value.ToString

                SQL_合約報價係數資料不重複()

                ' Duplicates are skipped without a message, so the copy can be repeated and only
                ' adds items that are missing.
                If dr.Read() Then

                Else
                    係數流水號()
                    SQL_合約報價係數_新增()
                End If

            Next
            If 系統語言 = "繁體中文" Then
                MsgBox("新增完成!!", , )
            Else
                MsgBox("Added complete!!", , )
            End If

            Set_合約報價係數()

            合約_lb.Text = "合約"


        End If
    End Sub

    ''' <summary>
    ''' Looks up the chosen sheet by contract and name and fills its coefficient and sheet number.
    ''' Setting 表號_tb.Text fires 表號_tb_TextChanged whenever the text changes, which reloads the
    ''' control table before the floor/circuit list is refreshed.
    ''' </summary>
    Private Sub 試算表_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 試算表_cb.SelectedIndexChanged
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA3 = 試算表_cb.Text
        SQL_合約試算分表重複查詢()
        If dr.Read() Then
            係數_nud.Value = dr("係數")
            表號_tb.Text = dr("表號").ToString
        End If
        合約試算控制下拉清單()
    End Sub

    ''' <summary>
    ''' Shows the header code of the chosen floor/circuit in 表頭_tb; when there is no match, the
    ''' previous value stays.
    ''' </summary>
    Private Sub 樓層_迴路_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 樓層_迴路_cb.SelectedIndexChanged
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        SQL_合約試算控制表重複查詢()
        If dr.Read() Then
            表頭_tb.Text = dr("表頭")
        End If
    End Sub


    ''' <summary>
    ''' Every change to the sheet number, whether typed or set in code, reloads the control table
    ''' for that contract and sheet.
    ''' </summary>
    Private Sub 表號_tb_TextChanged(sender As Object, e As EventArgs) Handles 表號_tb.TextChanged
        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text

        Set_合約試算控制表_查詢()
    End Sub

    ''' <summary>
    ''' Creates a new trial sheet after rejecting a name the contract already uses. The sheet number
    ''' is the last number's final two digits plus one, written as B and two digits: B07 becomes
    ''' B08, and with no sheet yet B00 becomes B01.
    ''' </summary>
    Private Sub 新增試算表_bt_Click(sender As Object, e As EventArgs) Handles 新增試算表_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            PA = 合約編號_tb.Text
            PA3 = 試算表_cb.Text
            SQL_合約試算分表重複查詢()

            If dr.Read() Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("[試算表]名稱重複，請重新輸入!!")
                Else
                    MsgBox("[Spreadsheet] Duplicate name, please re-enter!!")
                End If
            Else

                PA = 合約編號_tb.Text
                ' The duplicate query's reader is still open, so the connection is closed before
                ' the next query.
                conn.Close()
                SQL_合約試算分表_最後一筆資料()
                Dim Q1 As String

                If dr.Read() Then
                    Q1 = dr("表號").ToString
                Else
                    Q1 = "B00"
                End If
                conn.Close()
                Dim i As Integer
                i = Double.Parse(Strings.Right(Q1, 2)) + 1

                ' Assigning the new number to 表號_tb below triggers 表號_tb_TextChanged, which
                ' reloads the control table for the new sheet.
                If i < 10 Then
                    Q1 = "B0" & i
                ElseIf i > 9 And i < 100 Then
                    Q1 = "B" & i
                End If

                表號_tb.Text = Q1

                PA1 = 試算表_cb.Text
                PA2 = 表號_tb.Text
                SQL_合約試算分表_新增()

                合約試算分下拉清單()

                If 系統語言 = "繁體中文" Then
                    MsgBox("新增完成!!")
                Else
                    MsgBox("Added complete!!")
                End If

            End If
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Renames the sheet identified by 表號_tb to the text in 試算表_cb. It first refuses a name that
    ''' already exists in the contract, which also blocks saving an unchanged name.
    ''' </summary>
    Private Sub 修改試算表名稱_bt_Click(sender As Object, e As EventArgs) Handles 修改試算表名稱_bt.Click

        PA = 合約編號_tb.Text
        PA3 = 試算表_cb.Text
        SQL_合約試算分表重複查詢()

        If dr.Read() Then
            If 系統語言 = "繁體中文" Then
                MsgBox("[試算表]名稱重複，請重新輸入!!")
            Else
                MsgBox("[Spreadsheet] Duplicate name, please re-enter!!")
            End If
        Else
            PA = 合約編號_tb.Text
            PA1 = 試算表_cb.Text
            PA2 = 表號_tb.Text
            SQL_合約試算分表_試算表修改()

            合約試算分下拉清單()

            If 系統語言 = "繁體中文" Then
                MsgBox("修改完成!!")
            Else
                MsgBox("Modification complete!!")
            End If
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Adds a floor/circuit to the current sheet, up to 40 rows in 試算控制表_dgv. Header codes follow
    ''' the same pattern as sheet numbers with an A prefix: A05 becomes A06, and the first one is
    ''' A01.
    ''' </summary>
    Private Sub 新增物件_bt_Click(sender As Object, e As EventArgs) Handles 新增物件_bt.Click

        If 試算控制表_dgv.Rows.Count = 40 Then

            If 系統語言 = "繁體中文" Then
                MsgBox("單一試算表內最多只能建立40個[樓層/迴路]!!")
            Else
                MsgBox("Only a maximum of 40 [floors/circuits] can be created in a single spreadsheet!!")
            End If

        Else
            If 合約編號_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有選擇合約!!")
                Else
                    MsgBox("No option contract!!")
                End If
            Else
                PA = 合約編號_tb.Text
                PA2 = 表號_tb.Text
                PA4 = 樓層_迴路_cb.Text
                SQL_合約試算控制表重複查詢()

                If dr.Read() Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("[樓層/迴路]名稱重複，請重新輸入!!")
                    Else
                        MsgBox("[Floor/Circuit] Duplicate name, please re-enter!!")
                    End If
                Else
                    PA = 合約編號_tb.Text
                    PA2 = 表號_tb.Text
                    conn.Close()
                    SQL_合約試算控制表_最後一筆資料()
                    Dim Q1 As String

                    If dr.Read() Then
                        Q1 = dr("表頭").ToString
                    Else
                        Q1 = "A00"
                    End If
                    conn.Close()
                    Dim i As Integer
                    i = Double.Parse(Strings.Right(Q1, 2)) + 1

                    If i < 10 Then
                        Q1 = "A0" & i
                    ElseIf i > 9 And i < 100 Then
                        Q1 = "A" & i
                    End If

                    表頭_tb.Text = Q1

                    PA4 = 樓層_迴路_cb.Text
                    PA2 = 表號_tb.Text
                    PA5 = 表頭_tb.Text
                    SQL_合約試算控制表_新增()
                    合約試算控制下拉清單()
                    Set_合約試算控制表_查詢()
                    If 系統語言 = "繁體中文" Then
                        MsgBox("新增完成!!")
                    Else
                        MsgBox("Added complete!!")
                    End If
                End If
                conn.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Renames the floor/circuit whose header code is in 表頭_tb. As with sheets, a name already used
    ''' in this sheet is rejected, so an unchanged name is also refused.
    ''' </summary>
    Private Sub 修改樓層_迴圈_bt_Click(sender As Object, e As EventArgs) Handles 修改樓層_迴圈_bt.Click

        PA = 合約編號_tb.Text
        PA2 = 表號_tb.Text
        PA4 = 樓層_迴路_cb.Text
        SQL_合約試算控制表重複查詢()

        If dr.Read() Then
            If 系統語言 = "繁體中文" Then
                MsgBox("[樓層/迴路]名稱重複，請重新輸入!!")
            Else
                MsgBox("[Floor/Circuit] Duplicate name, please re-enter!!")
            End If
        Else
            PA = 合約編號_tb.Text
            PA2 = 表號_tb.Text
            PA4 = 樓層_迴路_cb.Text
            PA5 = 表頭_tb.Text
            SQL_合約試算控制表_樓層迴路修改()
            合約試算控制下拉清單()
            Set_合約試算控制表_查詢()
            If 系統語言 = "繁體中文" Then
                MsgBox("修改完成!!")
            Else
                MsgBox("Modification complete!!")
            End If
        End If
        conn.Close()
    End Sub

    ''' <summary>
    ''' Adds the material in 料號1_tb to the current sheet once contract, floor/circuit and material
    ''' are all chosen. 存檔 runs first. The same material cannot be added twice to one sheet.
    ''' </summary>
    Private Sub 材料加入1_bt_Click(sender As Object, e As EventArgs) Handles 材料加入1_bt.Click
        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            If 樓層_迴路_cb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("[樓層/迴路]沒有選擇!!")
                Else
                    MsgBox("[Floor/Circuit] No choice!!")
                End If
            Else
                If 料號1_tb.Text = "" Then
                    If 系統語言 = "繁體中文" Then
                        MsgBox("沒有選擇物料!!")
                    Else
                        MsgBox("No material selected!!")
                    End If
                Else
                    存檔()
                    PA = 合約編號_tb.Text
                    PA2 = 表號_tb.Text
                    PA6 = 料號1_tb.Text
                    SQL_合約試算明細表重複查詢()
                    If dr.Read() Then
                        If 系統語言 = "繁體中文" Then
                            MsgBox("要加入試算表的物料重複，請重新輸入!!")
                        Else
                            MsgBox("To add material duplicates to the trial balance, please re-enter!!")
                        End If

                    Else
                        ' The duplicate query's connection is closed before the insert opens its
                        ' own.
                        conn.Close()
                        SQL_合約試算明細表_新增物料()
                        Set_試算明細表()
                    End If
                    conn.Close()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The two check boxes act as one choice: a click on either one checks it and clears the other.
    ''' Direct input here always ends with EditOnEnter, while the calculator option below always
    ''' ends with EditOnF2, so its cells only start editing on F2.
    ''' </summary>
    Private Sub 直接輸入_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 直接輸入_ch.Click
        直接輸入_ch.Checked = True
        使用計算機_ch.Checked = False
        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnF2
        Else
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        End If
    End Sub
    Private Sub 使用計算機_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 使用計算機_ch.Click
        直接輸入_ch.Checked = False
        使用計算機_ch.Checked = True
        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnF2
        Else
            試算表_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        End If
    End Sub

End Class
