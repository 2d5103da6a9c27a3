''' <summary>
''' The buttons of 物料資料庫: groups, part-number rules with their names in three languages,
''' pictures, spec headers, the rule-to-header table and the part numbers with their specs. Each runs
''' the SQL_倉儲系統管理 routines its name matches and reloads the lists through 式共用1.
''' </summary>
Partial Public Class 物料資料庫

#Region "群組"
    ''' <summary>
    ''' An empty code is rejected before any query runs. The duplicate check then opens its own
    ''' reader through ConnOpen_ERP and CmdSet_For_dr before dr.Read.
    ''' </summary>
    Private Sub 群組新增_bt_Click(sender As Object, e As EventArgs) Handles 群組新增_bt.Click
        If 群組碼_tb.Text = "" Then
            MsgBox(對話框(17))
            Exit Sub
        End If
        SQL_倉儲系統管理.SQL_物料資料庫_群組碼重複查詢()
        ConnOpen_ERP()
        CmdSet_For_dr()
        ' A returned row means the code already exists. The connection is closed before the
        ' message so nothing is left open on the early exit.
        If dr.Read Then
            conn.Close()
            MsgBox(對話框(18))
            Exit Sub
        End If
        ' Four inserts run in a fixed order: the group first, then the three language rows. Each
        ' reopens the connection with ConnOpen_ERP. Only the last ends with SET_新增按鈕程式共用2 rather
        ' than 共用3, so a change to either helper affects different steps.
        ConnOpen_ERP()
        SQL_倉儲系統管理.SQL_物料資料庫_新增群組碼()
        SET_新增按鈕程式共用3()
        ConnOpen_ERP()
        SQL_倉儲系統管理.SQL_物料資料庫_新增群組碼_語轉1()
        SET_新增按鈕程式共用3()
        ConnOpen_ERP()
        SQL_倉儲系統管理.SQL_物料資料庫_新增群組碼_語轉2()
        SET_新增按鈕程式共用3()
        ConnOpen_ERP()
        SQL_倉儲系統管理.SQL_物料資料庫_新增群組碼_語轉3()
        SET_新增按鈕程式共用2()
        式共用1()
    End Sub

    ''' <summary>
    ''' 群組碼_tb holds the new code (editable with 新增群組_ch) and 群組碼1_tb the code of the row
    ''' picked; the routines name the old code through 群組碼_tb, so it is set back for them.
    ''' </summary>
    Private Sub 群組修改_bt_Click(sender As Object, e As EventArgs) Handles 群組修改_bt.Click
        If 群組碼1_tb.Text = "" Then
            MsgBox(對話框(2))
            Exit Sub
        End If
        ' PA keeps the code to end up with: the typed code if any, else the old one. Example:
        ' picked A01, typed B01 gives PA = B01. 群組碼_tb is set back to A01 while the ten steps run,
        ' then both boxes become B01.
        PA = If(群組碼_tb.Text = "", 群組碼1_tb.Text, 群組碼_tb.Text)
        群組碼_tb.Text = 群組碼1_tb.Text
        ' The ten steps run in array order, 修改1 to 修改7 and then 修改0_1 to 修改0_3. Each gets its own
        ' ConnOpen_ERP and SET_新增按鈕程式共用3, so a new step only needs adding to this array.
        For Each 步驟 As Action In New Action() {AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改1, AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改2,
                                  AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改3, AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改4,
                                  AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改5, AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改6,
                                  AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改7, AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改0_1,
                                  AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改0_2, AddressOf SQL_倉儲系統管理.SQL_物料資料庫_群組碼修改0_3}
            ConnOpen_ERP()
            步驟()
            SET_新增按鈕程式共用3()
        Next
        群組碼_tb.Text = PA
        群組碼1_tb.Text = PA
        MsgBox(對話框(0))
        式共用1()
    End Sub

    ''' <summary>
    ''' The check uses 群組碼_tb, not 群組碼1_tb as in modify. Cancelling the confirmation at 148 leaves
    ''' everything untouched.
    ''' </summary>
    Private Sub 群組刪除_bt_Click(sender As Object, e As EventArgs) Handles 群組刪除_bt.Click
        If 群組碼_tb.Text = "" Then
            MsgBox(對話框(2))
            Exit Sub
        End If
        If MsgBox(對話框(12), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The group delete is finished with SET_刪除按鈕程式共用2. The language delete is called before
        ' ConnOpen_ERP and closed through SET_新增按鈕程式共用3.
        SQL_倉儲系統管理.SQL_物料資料庫_群組碼刪除()
        SET_刪除按鈕程式共用2()
        SQL_倉儲系統管理.SQL_物料資料庫_群組碼刪除_語轉()
        ConnOpen_ERP()
        SET_新增按鈕程式共用3()
        群組碼_tb.Text = ""
        群組碼1_tb.Text = ""
        式共用1()
    End Sub

    ''' <summary>Moves the rules picked (Pick, column 4) in 物料編碼_dgv from 舊群組_cb to 新群組_cb.</summary>
    Private Sub 群組轉換_bt_Click(sender As Object, e As EventArgs) Handles 群組轉換_bt.Click
        If 新群組_cb.Text = "" Then
            MsgBox(對話框(17))
            Exit Sub
        End If
        ' PA1 and PA2 stay fixed for the whole loop, and only PA3 changes per row. Example: three
        ' picked rows make 21 routine calls, and the connection is closed once, after the loop.
        PA1 = 新群組_cb.Text
        PA2 = 舊群組_cb.Text
        For i = 0 To 物料編碼_dgv.Rows.Count - 1
            ' AndAlso skips the = True test when the Pick cell still holds DBNull, so unpicked
            ' rows that were never ticked are passed over.
            If 物料編碼_dgv(4, i).Value IsNot DBNull.Value AndAlso 物料編碼_dgv(4, i).Value = True Then
                PA3 = 物料編碼_dgv(1, i).Value.ToString
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改1()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改2()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改3()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改4()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改5()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改6()
                SQL_倉儲系統管理.SQL_物料資料庫_群組碼批量修改_語轉1()
            End If
        Next
        conn.Close()
        MsgBox(對話框(8))
        式共用1()
    End Sub

    ''' <summary>
    ''' One handler serves both buttons: the select button sets every Pick cell to True and the
    ''' cancel button to False.
    ''' </summary>
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click, 全部取消_bt.Click
        For i = 0 To 物料編碼_dgv.Rows.Count - 1
            物料編碼_dgv(4, i).Value = (sender Is 全部選擇_bt)
        Next
    End Sub

    Private Sub 全部選擇1_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇1_bt.Click, 全部取消1_bt.Click, 全部選擇2_bt.Click, 全部取消2_bt.Click
        ' The 1 buttons work on 物料明細2_dgv and the 2 buttons on 物料明細3_dgv.
        Dim 清單 = If(sender Is 全部選擇1_bt OrElse sender Is 全部取消1_bt, 物料明細2_dgv, 物料明細3_dgv)
        ' Columns("Pick") returns Nothing when the grid has no such column, for example before it
        ' is loaded. Indexing by that name would then throw, so the handler leaves early.
        If 清單.Columns("Pick") Is Nothing Then Exit Sub
        For i = 0 To 清單.Rows.Count - 1
            清單("Pick", i).Value = (sender Is 全部選擇1_bt OrElse sender Is 全部選擇2_bt)
        Next
    End Sub
#End Region

#Region "料號原則"
    Private Sub 物料原則新增_tb_Click(sender As Object, e As EventArgs) Handles 物料原則新增_tb.Click
        If 群組碼1_tb.Text = "" Then
            MsgBox(對話框(2))
            Exit Sub
        End If
        ' Or evaluates both sides, which is harmless here since each is a plain Text comparison.
        If 物料原則_tb.Text = "" Or 物料品名_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        PA = 物料原則_tb.Text
        ' Unlike the group check, this routine is followed directly by dr.Read, with no
        ' ConnOpen_ERP or CmdSet_For_dr here.
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫重複確認()
        If dr.Read Then
            conn.Close()
            MsgBox(對話框(13))
            Exit Sub
        End If
        PA1 = 群組碼1_tb.Text
        PA2 = 物料原則_tb.Text
        PA3 = 物料品名_tb.Text
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫新增()
        ' When no first-language name is typed, the base name is copied in before the three
        ' language inserts run.
        If 品名1_tb.Text = "" Then 品名1_tb.Text = 物料品名_tb.Text
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫新增_語轉1()
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫新增_語轉2()
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫新增_語轉3()
        conn.Close()
        料號原則_tb.Text = 物料原則_tb.Text
        原則說明異動 = 物料品名_tb.Text
        MsgBox(對話框(0))
        式共用1()
    End Sub

    Private Sub 物料原則刪除_tb_Click(sender As Object, e As EventArgs) Handles 物料原則刪除_tb.Click
        If 料號原則_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        If MsgBox(對話框(12), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        PA1 = 群組碼1_tb.Text
        PA2 = 料號原則_tb.Text
        ' The rule is removed in this order: rule, language specs, control table, spec table,
        ' picture library. The connection is closed once at the end.
        SQL_倉儲系統管理.SQL_物料資料庫_物料編碼庫刪除()
        SQL_倉儲系統管理.SQL_物料資料庫_物料規格表刪除_語轉()
        SQL_倉儲系統管理.SQL_物料資料庫_物料資訊控制表刪除3()
        SQL_倉儲系統管理.SQL_物料資料庫_物料規格表刪除()
        SQL_倉儲系統管理.SQL_物料資料庫_物料圖庫刪除()
        conn.Close()
        物料原則_tb.Text = ""
        料號原則_tb.Text = ""
        物料品名_tb.Text = ""
        MsgBox(對話框(11))
        式共用1()
    End Sub

    ''' <summary>
    ''' Saves the name (and, with 改料號原則_ch, the new rule in 物料原則_tb) of the rule picked in
    ''' 料號原則_tb, through every table that carries it, and the three language names.
    ''' </summary>
    Private Sub 修改品名後存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改品名後存檔_bt.Click
        If 料號原則_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        If 物料原則_tb.Text = "" Or 物料品名_tb.Text = "" Then
            MsgBox(對話框(1))
            Exit Sub
        End If
        PA1 = 物料原則_tb.Text
        PA2 = 物料品名_tb.Text
        PA3 = 群組碼1_tb.Text
        PA4 = 料號原則_tb.Text
        ' The six save routines run with PA1 to PA4 holding the new rule, the name, the group and
        ' the old rule.
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔1()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔2()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔3()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔4()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔5()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔6()
        ' PA2 is switched from the name to the new rule before the three language routines are
        ' called.
        PA2 = 物料原則_tb.Text
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔_語轉1()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔_語轉2()
        SQL_倉儲系統管理.SQL_物料資料庫_修改品名後存檔_語轉3()
        conn.Close()
        料號原則_tb.Text = 物料原則_tb.Text
        原則說明異動 = 物料品名_tb.Text
        MsgBox(對話框(0))
        式共用1()
    End Sub

    ''' <summary>Saves the units typed into column 3 of 物料編碼_dgv.</summary>
    Private Sub 修改清單資料後存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改清單資料後存檔_bt.Click
        物料編碼_dgv.EndEdit()
        ' Every row is written, changed or not, with one update call per row. A DBNull cell
        ' becomes "" through ToString.
        For i = 0 To 物料編碼_dgv.Rows.Count - 1
            PA1 = 物料編碼_dgv(3, i).Value.ToString
            PA2 = 物料編碼_dgv(7, i).Value.ToString
            PA3 = 物料編碼_dgv(1, i).Value.ToString
            SQL_倉儲系統管理.SQL_物料編碼庫_單位修改()
        Next
        conn.Close()
        MsgBox(對話框(0))
        式共用1()
    End Sub

    Private Sub 讀取無圖片資料_bt_Click(sender As Object, e As EventArgs) Handles 讀取無圖片資料_bt.Click
        BL1 = True
        Set_清單1()
    End Sub
#End Region

#Region "圖片"
    ''' <summary>
    ''' Files the picture named in 檔案名稱_tb (dropped into the FTP folder AA(1)) for the rule picked,
    ''' under the next picture number after the last one in 物料圖庫.
    ''' </summary>
    Private Sub 圖檔入系統_bt_Click(sender As Object, e As EventArgs) Handles 圖檔入系統_bt.Click
        If 物料原則_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        If 檔案名稱_tb.Text = "" Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        Dim 號 As Integer = 0
        SQL_倉儲系統管理.SQL_物料資料庫_物料圖片流水號最後一筆()
        ' Mid from position 2 drops the letter. Example: last number P00012 gives Val("00012") =
        ' 12, so the new number is P00013. With no pictures, 號 stays 0 and the first is P00001.
        If dr.Read Then 號 = Val(Mid(dr("圖片流水號").ToString, 2))
        conn.Close()
        圖檔編號_tb.Text = "P" & Format(號 + 1, "00000")
        ' 圖檔編號_tb already holds the new number when the routine is called.
        SQL_倉儲系統管理.SQL_物料資料庫_圖檔入系統()
        conn.Close()
        MsgBox(對話框(4))
        式共用1()
    End Sub

    Private Sub 圖片修改_bt_Click(sender As Object, e As EventArgs) Handles 圖片修改_bt.Click
        If 圖檔編號_tb.Text = "" Or 檔案名稱_tb.Text = "" Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        SQL_倉儲系統管理.SQL_物料圖庫_圖片修改()
        conn.Close()
        MsgBox(對話框(4))
        式共用1()
    End Sub

    Private Sub 刪除圖檔_bt_Click(sender As Object, e As EventArgs) Handles 刪除圖檔_bt.Click
        If 圖檔編號_tb.Text = "" Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        If MsgBox(對話框(12), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_倉儲系統管理.SQL_物料資料庫_物料圖庫()
        conn.Close()
        圖檔編號_tb.Text = ""
        MsgBox(對話框(5))
        式共用1()
    End Sub

    ''' <summary>Saves the picture of the row picked in 物料編碼_dgv to a file the user names.</summary>
    Private Sub 下載圖片_bt_Click(sender As Object, e As EventArgs) Handles 下載圖片_bt.Click
        ' TypeOf … Is Byte() fails for DBNull or empty cells, so rows without a stored picture get
        ' the message instead of a save.
        If 物料編碼_dgv.CurrentRow Is Nothing OrElse Not TypeOf 物料編碼_dgv.CurrentRow.Cells("Image").Value Is Byte() Then
            MsgBox(對話框(3))
            Exit Sub
        End If
        ' The default file name is the picture number with a .jpg ending, whatever format the
        ' bytes hold. WriteAllBytes replaces an existing file of that name.
        SaveFileDialog1.FileName = 物料編碼_dgv.CurrentRow.Cells("Image No").Value.ToString & ".jpg"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            IO.File.WriteAllBytes(SaveFileDialog1.FileName, 物料編碼_dgv.CurrentRow.Cells("Image").Value)
        End If
    End Sub
#End Region

#Region "規格庫表頭"
    Private Sub 規格表頭新增_tb_Click(sender As Object, e As EventArgs) Handles 規格表頭新增_tb.Click
        If 規格庫抬頭指定_tb.Text = "" Then
            MsgBox(對話框(14))
            Exit Sub
        End If
        SQL_倉儲系統管理.SQL_物料資料庫_規格庫抬頭指定重複查詢()
        If dr.Read Then
            conn.Close()
            MsgBox(對話框(13))
            Exit Sub
        End If
        ' PA carries the language: the combo's text, or 系統語言 when none is picked.
        PA = If(系統語言_cb.Text = "", 系統語言, 系統語言_cb.Text)
        SQL_倉儲系統管理.SQL_物料資料庫_規格庫抬頭指定新增()
        conn.Close()
        MsgBox(對話框(0))
        ' Both lists are reloaded so the new header also shows in the 規格庫抬頭指定_cb drop-down. Modify
        ' at 397 reloads only Set_物料規格庫.
        Set_物料規格庫()
        規格庫抬頭指定_cb_下拉表單資料載入()
    End Sub

    Private Sub 規格表頭修改_tb_Click(sender As Object, e As EventArgs) Handles 規格表頭修改_tb.Click
        If 規格庫抬頭指定_tb.Text = "" Then
            MsgBox(對話框(14))
            Exit Sub
        End If
        ' Here the default language is written into the combo itself rather than into PA.
        If 系統語言_cb.Text = "" Then 系統語言_cb.Text = 系統語言
        SQL_倉儲系統管理.SQL_物料資料庫_規格庫抬頭指定修改()
        conn.Close()
        MsgBox(對話框(15))
        Set_物料規格庫()
    End Sub

    Private Sub 規格表頭刪除_tb_Click(sender As Object, e As EventArgs) Handles 規格表頭刪除_tb.Click
        If 規格庫抬頭指定_tb.Text = "" Then
            MsgBox(對話框(14))
            Exit Sub
        End If
        If MsgBox(對話框(12), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_倉儲系統管理.SQL_物料資料庫_規格庫抬頭指定刪除()
        conn.Close()
        MsgBox(對話框(11))
        Set_物料規格庫()
        規格庫抬頭指定_cb_下拉表單資料載入()
    End Sub
#End Region

#Region "物料資訊控制表"
    ''' <summary>Gives the rule picked in 未指定表頭_dgv its spec library and header.</summary>
    Private Sub 新增物料資訊_bt_Click(sender As Object, e As EventArgs) Handles 新增物料資訊_bt.Click
        If 物料原則2_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        If 規格庫抬頭指定_cb.Text = "" Then
            MsgBox(對話框(14))
            Exit Sub
        End If
        ' The duplicate check follows the same reader pattern as the group add: a row found means
        ' this rule already has a header.
        SQL_倉儲系統管理.SQL_物料資料庫_物料資訊控制表重複查詢()
        ConnOpen_ERP()
        CmdSet_For_dr()
        If dr.Read Then
            conn.Close()
            MsgBox(對話框(13))
            Exit Sub
        End If
        PA6 = 原則說明_tb.Text
        PA7 = 群組碼2_tb.Text
        PA8 = 物料原則2_tb.Text
        ' An empty library combo falls back to "SQLB03".
        PA9 = If(規格庫編號_cb.Text = "", "SQLB03", 規格庫編號_cb.Text)
        PA10 = 規格庫抬頭指定_cb.Text
        ConnOpen_ERP()
        SQL_倉儲系統管理.SQL_物料資料庫_物料資訊控制表新增()
        SET_新增按鈕程式共用2()
        式共用1()
    End Sub

    Private Sub 修改物料資訊_bt_Click(sender As Object, e As EventArgs) Handles 修改物料資訊_bt.Click
        If 物料原則2_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        ' Empty new-value combos are filled from the current values, so an untouched field is
        ' saved unchanged.
        If 規格庫編號1_cb.Text = "" Then 規格庫編號1_cb.Text = 規格庫編號_cb.Text
        If 規格庫抬頭指定1_cb.Text = "" Then 規格庫抬頭指定1_cb.Text = 規格庫抬頭指定_cb.Text
        SQL_倉儲系統管理.SQL_物料資訊控制表_資訊修改()
        conn.Close()
        MsgBox(對話框(0))
        式共用1()
    End Sub

    Private Sub 刪除物料資訊_bt_Click(sender As Object, e As EventArgs) Handles 刪除物料資訊_bt.Click
        If 物料原則2_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        SQL_倉儲系統管理.SQL_物料資料庫_物料資訊控制表刪除()
        SET_刪除按鈕程式共用1()
        式共用1()
    End Sub
#End Region

#Region "料號與規格"
    ''' <summary>
    ''' Adds a part number to the rule picked in 物料資訊_dgv: the rule, "-" and the next four digits
    ''' (or 編碼_tb for a user allowed to set them), with the specs in AA1_tb to AA8_tb.
    ''' </summary>
    Private Sub 新增物料料號_bt_Click(sender As Object, e As EventArgs) Handles 新增物料料號_bt.Click
        If 料號原則2_tb.Text = "" Then
            MsgBox(對話框(9))
            Exit Sub
        End If
        ' A typed code in 編碼_tb skips automatic numbering. Example: last 後四碼 0041 gives 0042, no
        ' rows gives 0001, and after 9999 Format yields five digits, 10000.
        Dim 碼 As String = 編碼_tb.Text
        If 碼 = "" Then
            PA = 料號原則2_tb.Text
            SQL_倉儲系統管理.SQL_物料規格表_後四碼()
            碼 = Format(If(dr.Read, Val(dr("後四碼").ToString), 0) + 1, "0000")
            conn.Close()
        End If
        PA1 = 料號原則2_tb.Text
        PA2 = 碼
        ' The rule plus code is checked before insert. An existing part number shows message 21
        ' and adds nothing.
        SQL_倉儲系統管理.SQL_物料規格表_料號查詢()
        If dr.Read Then
            conn.Close()
            MsgBox(對話框(21))
            Exit Sub
        End If
        PA3 = 群組碼4_tb.Text
        PA4 = 料號原則2_tb.Text
        ' Specs AA1_tb to AA8_tb go into PA5 to PA12 here, whereas the spec save at 538 puts them
        ' into PA1 to PA8.
        PA5 = AA1_tb.Text : PA6 = AA2_tb.Text : PA7 = AA3_tb.Text : PA8 = AA4_tb.Text
        PA9 = AA5_tb.Text : PA10 = AA6_tb.Text : PA11 = AA7_tb.Text : PA12 = AA8_tb.Text
        SQL_倉儲系統管理.SQL_物料規格表_新增()
        conn.Close()
        MsgBox(對話框(0))
        重讀料號規格()
    End Sub

    ''' <summary>
    ''' This only unlocks 料號tb for typing. The rename is written by 料號修改存檔_bt.
    ''' </summary>
    Private Sub 料號修改_bt_Click(sender As Object, e As EventArgs) Handles 料號修改_bt.Click
        If 原始料號_tb.Text = "" Then
            MsgBox(對話框(6))
            Exit Sub
        End If
        料號tb.Enabled = True
        料號tb.Focus()
    End Sub

    ''' <summary>Renames the part number picked (原始料號 column) to 料號tb wherever it is used.</summary>
    Private Sub 料號修改存檔_bt_Click(sender As Object, e As EventArgs) Handles 料號修改存檔_bt.Click
        If 物料明細1_dgv.CurrentRow Is Nothing Or 料號tb.Text = "" Then
            MsgBox(對話框(6))
            Exit Sub
        End If
        PA10 = 料號tb.Text
        ' PA11 is the old number from the grid and PA10 the new one. The five routines below all
        ' run with this same pair, and the spec table comes first.
        PA11 = 物料明細1_dgv.CurrentRow.Cells("原始料號").Value.ToString
        SQL_倉儲系統管理.SQL_物料規格表_料號修改()
        SQL_倉儲系統管理.SQL_倉儲明細表_料號修改()
        SQL_倉儲系統管理.SQL_請購單明細表_料號修改()
        SQL_倉儲系統管理.SQL_採購單明細表_料號修改()
        SQL_倉儲系統管理.SQL_合約試算明細表_料號修改()
        conn.Close()
        MsgBox(對話框(7))
        重讀料號規格()
    End Sub

    ''' <summary>Saves AA1_tb to AA8_tb and the stock limits of the row picked in 物料明細1_dgv.</summary>
    Private Sub 修改物料規格_存量存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改物料規格_存量存檔_bt.Click
        If 物料明細1_dgv.CurrentRow Is Nothing Then
            MsgBox(對話框(6))
            Exit Sub
        End If
        物料明細1_dgv.EndEdit()
        Dim 列 = 物料明細1_dgv.CurrentRow
        PA1 = AA1_tb.Text : PA2 = AA2_tb.Text : PA3 = AA3_tb.Text : PA4 = AA4_tb.Text
        PA5 = AA5_tb.Text : PA6 = AA6_tb.Text : PA7 = AA7_tb.Text : PA8 = AA8_tb.Text
        ' The stock limits are read by column index 12 and 14. Reordering the grid's columns
        ' changes which values are saved.
        PA9 = 列.Cells(12).Value.ToString
        PA10 = 列.Cells(14).Value.ToString
        PA11 = 列.Cells("原始料號").Value.ToString
        SQL_倉儲系統管理.SQL_物料規格表_修改()
        conn.Close()
        MsgBox(對話框(0))
        重讀料號規格()
    End Sub

    Private Sub 刪除料號_bt_Click(sender As Object, e As EventArgs) Handles 刪除料號_bt.Click
        If 物料明細1_dgv.CurrentRow Is Nothing Then
            MsgBox(對話框(6))
            Exit Sub
        End If
        If MsgBox(對話框(12), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        PA1 = 物料明細1_dgv.CurrentRow.Cells("原始料號").Value.ToString
        SQL_倉儲系統管理.SQL_物料規格表_刪除()
        conn.Close()
        MsgBox(對話框(11))
        重讀料號規格()
    End Sub

    ''' <summary>Reloads the spec list of the rule picked, as a click on 物料資訊_dgv does.</summary>
    Private Sub 重讀料號規格()
        ' PA2 must hold the rule before both readers run, since they are called with no other
        ' input.
        PA2 = 料號原則2_tb.Text
        讀取料號規格_01()
        讀取料號規格_02()
    End Sub
#End Region
End Class
