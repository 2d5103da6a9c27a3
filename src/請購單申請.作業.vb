Imports System.IO

''' <summary>
''' The requisition screen's buttons, lists and pickers: raise a requisition, add and remove its
''' items, finish it, copy it, and pick materials through group, rule and spec lists.
''' </summary>
Partial Public Class 請購單申請
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raises and edits a requisition. A new number is allocated and its control row inserted. A
    ''' material is then found by narrowing a material list through the rule combos or a keyword;
    ''' clicking a material loads its spec table, and clicking a spec row gives the part number and
    ''' stock figures. Lines are added with duplicate and ceiling checks, deleted and renumbered,
    ''' saved with a due date, or copied onto a fresh requisition. Almost every step puts its inputs
    ''' into shared PA, NU1 or DTP fields, calls an SQL_ routine, reads dr or fills through da, and
    ''' closes conn before the next routine, so the order of assignments and calls matters. The four
    ''' fields below are set when a material row is clicked and are used later when a line is added.
    ''' </summary>
    Dim 品名 As String
    Dim 單位 As String
    Dim 群組原則 As String
    Dim 物料群組碼 As String

    Private Sub Set_日期格式轉換()
        ' Only the date is stored, with no time part; DTP1 is the eight-digit form used inside
        ' requisition numbers.
        DTP = Format(Today, "yyyy/MM/dd")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub

    '新請購單號: PR-yyyyMMdd-001 起，取第一個未用的號碼
    Private Sub 開立請購單()
        Set_日期格式轉換()
        ' If every number up to 999 is already taken, the loop ends with PA still holding the 999
        ' number.
        For i As Integer = 1 To 999
            PA = "PR-" & DTP1 & "-" & Format(i, "000")
            SQL_請採購系統管理.SQL_請購單控制表_流水號查詢()
            ' The read result is kept in a local because the connection is closed before it is
            ' tested.
            Dim 已用 As Boolean = dr.Read
            conn.Close()
            If Not 已用 Then Exit For
        Next
        ' PA still holds the number chosen above; the contract and remark fields are added for the
        ' insert.
        PA1 = 合約號_tb.Text
        PA43 = 備註_tb.Text
        PA44 = 合約編號_cb.Text
        PA45 = 合約編號1_tb.Text
        PA46 = 合約編號2_tb.Text
        PA47 = 合約編號3_tb.Text
        SQL_請採購系統管理.SQL_請購單控制表_新增()
        conn.Close()
        請購單號_tb.Text = PA
        申請人_tb.Text = gUserName
        申請日期_dtp.Value = Today
        ' Reloads list 2 so the new requisition appears.
        Set_清單2()
    End Sub

    Private Sub 開立建築物料請購單_bt_Click(sender As Object, e As EventArgs) Handles 開立建築物料請購單_bt.Click
        開立請購單()
    End Sub

    Private Sub 請購單號_tb_TextChanged(sender As Object, e As EventArgs) Handles 請購單號_tb.TextChanged
        ' Any non-empty number enables the line buttons; clearing it disables them and drops the
        ' selected item number.
        Dim 有單 As Boolean = 請購單號_tb.Text <> ""
        新增_bt.Enabled = 有單
        刪除_bt.Enabled = 有單
        申請完成_bt.Enabled = 有單
        複製_bt.Enabled = 有單
        項次_tb.Text = ""
        用途顯示()
    End Sub

    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text
        SQL_跨介面共用.SQL_指定倉儲_資料讀取()
        ' If no warehouse row comes back, the level and code boxes keep their earlier values.
        If dr.Read Then
            倉庫級別_tb.Text = dr("倉級").ToString
            倉庫編號_tb.Text = dr("倉名編號").ToString
        End If
        conn.Close()
    End Sub

    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_倉儲系統管理.SQL_群組碼_語轉_選擇()
        If dr.Read() Then
            群組編碼_cb.Text = dr("群組碼").ToString
        End If
        conn.Close()
        ' PA is cleared after the lookup so no later routine picks up the group name by accident.
        PA = ""
    End Sub

    ''' <summary>
    ''' Also handles TextChanged, so typing into the combo reloads list 1 on every change.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged, 群組編碼_cb.TextChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        Set_清單1()
    End Sub

    ''' <summary>
    ''' Rule two's choices are reloaded first, then the list is narrowed by rule one alone.
    ''' </summary>
    Private Sub 物料原則一_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 物料原則一_cb.SelectedIndexChanged
        物料原則二_cb_下拉表單資料載入()
        物料清單_篩選(2, 物料原則一_cb.Text)
    End Sub

    ''' <summary>
    ''' Filters by both rules joined with a dash; for example, "A" and "B" give "A-B".
    ''' </summary>
    Private Sub 物料原則二_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 物料原則二_cb.SelectedIndexChanged
        物料清單_篩選(2, 物料原則一_cb.Text & "-" & 物料原則二_cb.Text)
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' Rule two's text is preferred when present; with both empty, a message is shown and
        ' nothing is searched.
        Dim 關鍵字 As String = If(物料原則二_cb.Text <> "", 物料原則二_cb.Text, 物料原則一_cb.Text)
        If 關鍵字 = "" Then
            MsgBox(對話框(23))
            Exit Sub
        End If
        物料清單_篩選(3, 關鍵字)
        If 物料清單_dgv.Rows.Count = 0 Then MsgBox(對話框(14))
    End Sub

    ''' <summary>Fills 物料清單_dgv like Set_清單1, by rule prefix (2) or by keyword (3).</summary>
    Private Sub 物料清單_篩選(方式 As Integer, 條件 As String)
        ' Mode 2 passes the condition in PA1 and every other mode passes it in PA; ConnOpen_ERP
        ' and CmdSet_For_DGV are then called before Fill.
        If 方式 = 2 Then
            PA1 = 條件
            SQL_跨介面共用.SQL_建築物料請購單申請_物料清單二()
        Else
            PA = 條件
            SQL_跨介面共用.SQL_建築物料請購單申請_物料清單三()
        End If
        Dim ds As New DataSet
        物料清單_dgv.DataSource = Nothing
        物料清單_dgv.AllowUserToAddRows = False
        ConnOpen_ERP()
        CmdSet_For_DGV()
        da.Fill(ds)
        物料清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        物料清單_dgv.Columns(0).Visible = False
        物料清單_dgv.Columns(3).Visible = False
        物料清單_dgv.Columns(4).Visible = False
        ' The image column, index 6, is handled only when exactly seven columns come back; in
        ' low-speed mode it is hidden and its layout left alone.
        If 物料清單_dgv.Columns.Count = 7 Then
            物料清單_dgv.Columns(6).Visible = Not 低網速模式
            If Not 低網速模式 Then CType(物料清單_dgv.Columns("圖檔"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Zoom
        End If
    End Sub

    ''' <summary>
    ''' An Image is returned as is and a non-empty byte array is decoded; bytes that raise
    ''' ArgumentException, and any other value such as DBNull, give Nothing, which clears the
    ''' picture box.
    ''' </summary>
    Private Shared Function 圖片(值 As Object) As Image
        If TypeOf 值 Is Image Then Return 值
        If TypeOf 值 Is Byte() AndAlso CType(值, Byte()).Length > 0 Then
            Try
                Return Image.FromStream(New MemoryStream(CType(值, Byte())))
            Catch ex As ArgumentException
            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the material's spec library and header names, then lists its specs in 物料規格_dgv
    ''' through the SQLB03 to SQLB08 query the material names.
    ''' </summary>
    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 As DataGridViewRow = 物料清單_dgv.Rows(e.RowIndex)
        PA = 列.Cells("料號原則").Value.ToString
        物料群組碼 = 列.Cells("群組碼").Value.ToString
        群組原則 = PA
        品名 = 列.Cells("Pernyataan_Prinsip").Value.ToString
        單位 = 列.Cells(5).Value.ToString
        If 物料清單_dgv.Columns.Contains("圖檔") Then 物料圖_pb.Image = 圖片(列.Cells("圖檔").Value)
        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
        ' KKK2 starts empty, so a material with no spec row falls to Case Else and exits, leaving
        ' the spec grid unchanged.
        KKK2 = ""
        SQL_跨介面共用.SQL_建築物料請購單申請_物料規格讀取()
        If dr.Read Then
            KKK2 = dr("規格庫編號").ToString
            PA3 = dr("規格庫抬頭指定").ToString
            PA4 = dr("群組碼").ToString
        End If
        conn.Close()
        SQL_跨介面共用.SQL_規格庫抬頭讀取()
        ' If no header row comes back, AAA1 to AAA8 keep their values from the previous material.
        If dr.Read Then
            AAA1 = dr("A1") : AAA2 = dr("A2") : AAA3 = dr("A3") : AAA4 = dr("A4")
            AAA5 = dr("A5") : AAA6 = dr("A6") : AAA7 = dr("A7") : AAA8 = dr("A8")
        End If
        conn.Close()
        ' The column count is the library's position plus 3: SQLB03 gives 3 and SQLB08 gives 8.
        ' Any other name gives 2, but that case exits at Case Else.
        Dim 欄數 As Integer = Array.IndexOf({"SQLB03", "SQLB04", "SQLB05", "SQLB06", "SQLB07", "SQLB08"}, KKK2) + 3
        Select Case KKK2
            Case "SQLB03" : SQL_跨介面共用.SQL_物料規格_SQLB03()
            Case "SQLB04" : SQL_跨介面共用.SQL_物料規格_SQLB04()
            Case "SQLB05" : SQL_跨介面共用.SQL_物料規格_SQLB05()
            Case "SQLB06" : SQL_跨介面共用.SQL_物料規格_SQLB06()
            Case "SQLB07" : SQL_跨介面共用.SQL_物料規格_SQLB07()
            Case "SQLB08" : SQL_跨介面共用.SQL_物料規格_SQLB08()
            Case Else : Exit Sub
        End Select
        Dim ds As New DataSet
        物料規格_dgv.DataSource = Nothing
        物料規格_dgv.AllowUserToAddRows = False
        da.Fill(ds)
        物料規格_dgv.DataSource = ds.Tables(0)
        conn.Close()
        料號_tb.Text = ""
        ' Every column is read-only; column 2 stays visible, plus 欄數 columns from index 4. For
        ' example, SQLB05 shows column 2 and columns 4 to 8.
        For c As Integer = 0 To 物料規格_dgv.Columns.Count - 1
            物料規格_dgv.Columns(c).ReadOnly = True
            物料規格_dgv.Columns(c).Visible = (c = 2) OrElse (c >= 4 AndAlso c < 4 + 欄數)
        Next
        For i As Integer = 0 To 物料規格_dgv.Rows.Count - 1
            物料規格_dgv.Rows(i).Cells("No").Value = i + 1
        Next
    End Sub

    ''' <summary>Takes the spec row's part number and shows its stock, ceiling and what may still be requested.</summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick, 物料規格_dgv.CellEnter
        If e.RowIndex = -1 Then Exit Sub
        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        PA3 = 料號_tb.Text
        SQL_跨介面共用.SQL_建築物料請購單申請_物料狀況查詢()
        If dr.Read Then
            ' Stock is received minus issued, and Val turns blank text into 0. For example, 50 in,
            ' 20 out and a ceiling of 100 give stock 30 and 70 requestable. A ceiling of 0 leaves
            ' the requestable box blank, which means no limit; with no row, the boxes keep their
            ' old values.
            Dim 庫存 As Double = Val(dr("入庫").ToString) - Val(dr("出庫").ToString)
            庫存量_tb.Text = 庫存
            最大庫存量_tb.Text = Val(dr("最高庫存量").ToString)
            可申請_tb.Text = If(Val(最大庫存量_tb.Text) > 0, Val(最大庫存量_tb.Text) - 庫存, "")
        End If
        conn.Close()
    End Sub

    Private Sub 申請數_nud_ValueChanged(sender As Object, e As EventArgs) Handles 申請數_nud.ValueChanged
        ' A quantity above the limit is cut back to it; a negative limit, when stock exceeds the
        ' ceiling, resets the quantity to 0.
        If 可申請_tb.Text <> "" AndAlso 申請數_nud.Value > Val(可申請_tb.Text) Then
            MsgBox(對話框(4))
            申請數_nud.Value = Math.Max(0, CDec(Val(可申請_tb.Text)))
        End If
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 請購單號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        If 倉庫編號_tb.Text = "" Then MsgBox(對話框(1)) : Exit Sub
        If 料號_tb.Text = "" Then MsgBox(對話框(2)) : Exit Sub
        If 申請數_nud.Value = 0 Then MsgBox(對話框(3)) : Exit Sub
        If 可申請_tb.Text <> "" AndAlso 申請數_nud.Value > Val(可申請_tb.Text) Then MsgBox(對話框(4)) : Exit Sub
        PA1 = 請購單號_tb.Text
        PA2 = 料號_tb.Text
        SQL_請採購系統管理.SQL_建築物料請購單申請_增選取資料驗證()
        ' An existing line with the same requisition and part number blocks the add.
        Dim 重複 As Boolean = dr.Read
        conn.Close()
        If 重複 Then MsgBox(對話框(18)) : Exit Sub
        SQL_請採購系統管理.SQL_請購單明細表_項次最後一筆()
        ' The next item number is the last one plus 1, or 1 when there are none; for example, a
        ' last item of "03" gives "04".
        Dim 項次 As Integer = If(dr.Read, CInt(Val(dr("項次").ToString)), 0) + 1
        conn.Close()
        PA = 請購單號_tb.Text
        PA1 = 品名
        PA2 = ""
        PA3 = ""
        NU1 = 申請數_nud.Value
        PA4 = 單位
        PA5 = 倉庫編號_tb.Text
        PA6 = Format(項次, "00")
        PA7 = 物料群組碼
        PA8 = 群組原則
        PA9 = 料號_tb.Text
        SQL_請採購系統管理.SQL_請購單明細表_新增()
        conn.Close()
        申請數_nud.Value = 0
        用途顯示()
    End Sub

    Private Sub 請購明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        項次_tb.Text = 請購明細_dgv.Rows(e.RowIndex).Cells(表頭(11)).Value.ToString
        If 請購明細_dgv.Columns.Contains("圖檔") Then
            物料圖_pb.Image = 圖片(請購明細_dgv.Rows(e.RowIndex).Cells("圖檔").Value)
            物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub 刪除請購單上點選資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_bt.Click
        If 請購單號_tb.Text = "" Then MsgBox(對話框(15)) : Exit Sub
        If 項次_tb.Text = "" Then MsgBox(對話框(16)) : Exit Sub
        If MsgBox(對話框(6), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        PA1 = 請購單號_tb.Text
        PA2 = 項次_tb.Text
        SQL_跨介面共用.SQL_請購單明細表_指定刪除()
        conn.Close()
        ' The grid is reloaded first so the loop renumbers only the lines left after the delete.
        Set_請購單清單()
        ' The remaining lines are renumbered 01, 02, ... in their present order.
        For f As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            PA = Format(f + 1, "00")
            PA1 = 請購單號_tb.Text
            ' PA2 is the line's current item number, which the update changes to the new number in
            ' PA.
            PA2 = 請購明細_dgv.Rows(f).Cells(表頭(11)).Value
            SQL_跨介面共用.SQL_請購單明細表_項次修改()
            conn.Close()
        Next
        項次_tb.Text = ""
        用途顯示()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 請購單號_tb.Text = "" Then MsgBox(對話框(15)) : Exit Sub
        If MsgBox(對話框(6), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Lines are deleted before the control row.
        PA = 請購單號_tb.Text
        SQL_請採購系統管理.SQL_請購單明細表_刪除()
        conn.Close()
        SQL_請採購系統管理.SQL_請購單控制表_刪除()
        conn.Close()
        MsgBox(對話框(7))
        請購單號_tb.Text = ""
        Set_清單2()
        Set_清單3()
        Set_清單4()
    End Sub

    ''' <summary>Saves each line's remark and quantity and the due date, which must have been chosen.</summary>
    Private Sub 申請完成_bt_Click(sender As Object, e As EventArgs) Handles 申請完成_bt.Click
        If 請購單號_tb.Text = "" Then MsgBox(對話框(15)) : Exit Sub
        If 請購明細_dgv.Rows.Count = 0 Then MsgBox(對話框(19)) : Exit Sub
        ' Custom format marks a due date not yet picked; pressing the mouse on the picker switches
        ' it to Short, and completion sets it back to Custom.
        If 需求日期_dtp.Format = DateTimePickerFormat.Custom Then MsgBox(對話框(9)) : Exit Sub
        For r As Integer = 0 To 請購明細_dgv.Rows.Count - 1
            PA1 = 請購明細_dgv.Rows(r).Cells(表頭(14)).Value.ToString
            NU1 = 請購明細_dgv.Rows(r).Cells(表頭(15)).Value
            PA2 = 請購明細_dgv.Rows(r).Cells(表頭(16)).Value.ToString
            PA3 = 倉庫編號_tb.Text
            PA4 = 請購單號_tb.Text
            PA5 = 請購明細_dgv.Rows(r).Cells(表頭(11)).Value
            SQL_跨介面共用.SQL_建築物料請購單申請_存檔()
            conn.Close()
        Next
        DTP = Format(需求日期_dtp.Value, "yyyy/MM/dd")
        PA1 = 請購單號_tb.Text
        SQL_請採購系統管理.SQL_請購單需求日其修改()
        conn.Close()
        MsgBox(對話框(8))
        請購單號_tb.Text = ""
        需求日期_dtp.Format = DateTimePickerFormat.Custom
        Set_清單2()
    End Sub

    ''' <summary>Raises a new requisition holding the same lines as the one shown.</summary>
    Private Sub 複製_bt_Click(sender As Object, e As EventArgs) Handles 複製_bt.Click
        If 請購單號_tb.Text = "" Then MsgBox(對話框(15)) : Exit Sub
        ' The lines are captured before a new number is allocated, so the copies take the shown
        ' lines' values.
        Dim 列 = (From r As DataGridViewRow In 請購明細_dgv.Rows
                 Select {r.Cells(表頭(11)).Value.ToString, r.Cells(表頭(14)).Value.ToString, r.Cells(表頭(15)).Value.ToString,
                         r.Cells(表頭(16)).Value.ToString, r.Cells("群組碼").Value.ToString, r.Cells("群組原則").Value.ToString,
                         r.Cells("料號").Value.ToString, r.Cells(表頭(12)).Value.ToString}).ToList()
        開立請購單()
        For Each v In 列
            ' Item numbers are copied unchanged, while the warehouse comes from the current box
            ' rather than the original line.
            PA = 請購單號_tb.Text : PA6 = v(0) : PA3 = v(1) : NU1 = Val(v(2)) : PA4 = v(3)
            PA7 = v(4) : PA8 = v(5) : PA9 = v(6) : PA1 = v(7) : PA2 = "" : PA5 = 倉庫編號_tb.Text
            SQL_請採購系統管理.SQL_請購單明細表_新增()
            conn.Close()
        Next
        用途顯示()
        MsgBox(對話框(13))
    End Sub

    Private Sub 需求日期_dtp_MouseDown(sender As Object, e As MouseEventArgs) Handles 需求日期_dtp.MouseDown
        需求日期_dtp.Format = DateTimePickerFormat.Short
    End Sub

    Private Sub 重新整理_bt_Click(sender As Object, e As EventArgs) Handles 重新整理_bt.Click
        Set_清單2()
        Set_清單3()
        Set_清單4()
        指定倉庫_cb_下拉表單資料載入()
        群組編碼_cb_下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Only the checked status's label and grid are shown.
    ''' </summary>
    Private Sub 狀態_rb_Click(sender As Object, e As EventArgs) Handles 未審核_rb.Click, 已審核_rb.Click, 已作廢_rb.Click
        未審核_lb.Visible = 未審核_rb.Checked : 未核准_dgv.Visible = 未審核_rb.Checked
        已審核_lb.Visible = 已審核_rb.Checked : 已核准_dgv.Visible = 已審核_rb.Checked
        已作廢_lb.Visible = 已作廢_rb.Checked : 作廢清單_dgv.Visible = 已作廢_rb.Checked
    End Sub

    Private Sub 詳細資料2_ch_Click(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        Set_請購單清單()
    End Sub

    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        If 物料圖_pb.Image IsNot Nothing Then
            圖片傳遞 = 物料圖_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Ticking one box unticks the other two, so they act as a single choice.
    ''' </summary>
    Private Sub 間距_ch_Click(sender As Object, e As EventArgs) Handles 小間距_ch.Click, 中間距_ch.Click, 大間距_ch.Click
        小間距_ch.Checked = sender Is 小間距_ch : 中間距_ch.Checked = sender Is 中間距_ch : 大間距_ch.Checked = sender Is 大間距_ch
        Set_清單1()
    End Sub

    Private Sub 間距1_ch_Click(sender As Object, e As EventArgs) Handles 小間距1_ch.Click, 中間距1_ch.Click, 大間距1_ch.Click
        小間距1_ch.Checked = sender Is 小間距1_ch : 中間距1_ch.Checked = sender Is 中間距1_ch : 大間距1_ch.Checked = sender Is 大間距1_ch
        ' The chosen spacing is stored through MyModule1 before the list is reloaded.
        If sender Is 小間距1_ch Then MyModule1.間距設定存檔_1()
        If sender Is 中間距1_ch Then MyModule1.間距設定存檔_2()
        If sender Is 大間距1_ch Then MyModule1.間距設定存檔_3()
        Set_請購單清單()
    End Sub
End Class
