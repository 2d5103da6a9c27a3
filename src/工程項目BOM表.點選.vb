' Handles the clicks and selections on the BOM form's grids, combo boxes and buttons, and creates
' new BOM main items with generated serial numbers. Every data step follows one pattern: copy
' values from the clicked row into shared fields such as PA, PA1, PA2 or KKK2, call an SQL_ or
' Set_ helper, read the shared reader dr, then close conn. Clicking a material row loads its
' picture, its spec key KKK2 and the header fields, then fills 物料規格_dgv and lays out its columns
' by KKK2. On the quote-detail grid, 開始選擇_ch, 選取主項_tb and the 選擇 column record the chosen main
' item and its marked rows.
Partial Public Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the picture, spec key, header fields and spec grid for the clicked material row, in
    ''' that order. The order matters because the spec-grid query and the column layout both depend
    ''' on KKK2, read in the second step.
    ''' </summary>
    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick
        ' Row index -1 is the header row, which has no data to read.
        If e.RowIndex = -1 Then Exit Sub
        PA = 物料清單_dgv.Item(1, e.RowIndex).Value.ToString
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value

        ' Each row in dr replaces the picture and disposes the previous image, so only the image
        ' from the last row read stays in 物料圖1_pb.
        SQL_物料圖庫_圖檔讀取()
        Dim data As Byte()
        Dim ms As IO.MemoryStream
        Dim imageBytes As Byte()
        While dr.Read()
            data = New Byte() {}
            imageBytes = CType(dr("圖檔"), Byte())
            ms = New IO.MemoryStream(imageBytes)
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Image.FromStream(ms)
        End While
        conn.Close()
        物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        '規格資料帶入
        SQL_建築物料請購單申請_物料規格讀取()
        If dr.Read() Then
            KKK2 = dr("規格庫編號")
            PA3 = dr("規格庫抬頭指定")
            PA4 = dr("群組碼")
        End If
        conn.Close()
        '抬頭讀取
        SQL_規格庫抬頭讀取()
        If dr.Read() Then
            AAA1 = dr("A1")
            AAA2 = dr("A2")
            AAA3 = dr("A3")
            AAA4 = dr("A4")
            AAA5 = dr("A5")
            AAA6 = dr("A6")
            AAA7 = dr("A7")
            AAA8 = dr("A8")
        End If
        conn.Close()
        Dim ds As New DataSet
        物料規格_dgv.DataSource = Nothing
        ds.Clear()
        物料規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料規格_dgv.ColumnHeadersHeight = 25
        物料規格_dgv.AllowUserToAddRows = False
        物料規格_dgv.RowTemplate.Height = 20 ' 每個資料列的高度設定

        ' KKK2 picks one of six SQLB03 to SQLB08 queries. If KKK2 matches none of them, no
        ' SQL_物料規格_ helper is called before da.Fill.
        If KKK2 = "SQLB03" Then
            SQL_物料規格_SQLB03()
        ElseIf KKK2 = "SQLB04" Then
            SQL_物料規格_SQLB04()
        ElseIf KKK2 = "SQLB05" Then
            SQL_物料規格_SQLB05()
        ElseIf KKK2 = "SQLB06" Then
            SQL_物料規格_SQLB06()
        ElseIf KKK2 = "SQLB07" Then
            SQL_物料規格_SQLB07()
        ElseIf KKK2 = "SQLB08" Then
            SQL_物料規格_SQLB08()
        End If
        da.Fill(ds)
        物料規格_dgv.DataSource = ds.Tables(0)
        conn.Close()
        料號1_tb.Text = ""
        '藏欄位
        物料規格_dgv.Columns(0).Visible = False
        物料規格_dgv.Columns(1).Visible = False
        物料規格_dgv.Columns(3).Visible = False
        物料規格_dgv.Columns(2).Width = 17
        物料規格_dgv.Columns(12).Visible = False
        物料規格_dgv.Columns(13).Visible = False
        物料規格_dgv.Columns(14).Visible = False
        物料規格_dgv.Columns(15).Visible = False
        ' Each step from SQLB03 to SQLB08 shows one more column: SQLB03 shows columns 4 to 6, and
        ' SQLB08 shows 4 to 11. The fill weights keep a total of 640, for example 213+213+214 for
        ' three columns, 160×4 for four and 80×8 for eight, so the visible columns always take up
        ' the same overall width.
        If KKK2 = "SQLB03" Then
            物料規格_dgv.Columns(7).Visible = False
            物料規格_dgv.Columns(8).Visible = False
            物料規格_dgv.Columns(9).Visible = False
            物料規格_dgv.Columns(10).Visible = False
            物料規格_dgv.Columns(11).Visible = False
            物料規格_dgv.Columns(4).FillWeight = 213
            物料規格_dgv.Columns(5).FillWeight = 213
            物料規格_dgv.Columns(6).FillWeight = 214
        ElseIf KKK2 = "SQLB04" Then
            物料規格_dgv.Columns(7).Visible = True
            物料規格_dgv.Columns(8).Visible = False
            物料規格_dgv.Columns(9).Visible = False
            物料規格_dgv.Columns(10).Visible = False
            物料規格_dgv.Columns(11).Visible = False
            物料規格_dgv.Columns(4).FillWeight = 160
            物料規格_dgv.Columns(5).FillWeight = 160
            物料規格_dgv.Columns(6).FillWeight = 160
            物料規格_dgv.Columns(7).FillWeight = 160
        ElseIf KKK2 = "SQLB05" Then
            物料規格_dgv.Columns(7).Visible = True
            物料規格_dgv.Columns(8).Visible = True
            物料規格_dgv.Columns(9).Visible = False
            物料規格_dgv.Columns(10).Visible = False
            物料規格_dgv.Columns(11).Visible = False
            物料規格_dgv.Columns(4).FillWeight = 128
            物料規格_dgv.Columns(5).FillWeight = 128
            物料規格_dgv.Columns(6).FillWeight = 128
            物料規格_dgv.Columns(7).FillWeight = 128
            物料規格_dgv.Columns(8).FillWeight = 128
        ElseIf KKK2 = "SQLB06" Then
            物料規格_dgv.Columns(7).Visible = True
            物料規格_dgv.Columns(8).Visible = True
            物料規格_dgv.Columns(9).Visible = True
            物料規格_dgv.Columns(10).Visible = False
            物料規格_dgv.Columns(11).Visible = False
            物料規格_dgv.Columns(4).FillWeight = 106
            物料規格_dgv.Columns(5).FillWeight = 107
            物料規格_dgv.Columns(6).FillWeight = 106
            物料規格_dgv.Columns(7).FillWeight = 107
            物料規格_dgv.Columns(8).FillWeight = 106
            物料規格_dgv.Columns(9).FillWeight = 108
        ElseIf KKK2 = "SQLB07" Then
            物料規格_dgv.Columns(7).Visible = True
            物料規格_dgv.Columns(8).Visible = True
            物料規格_dgv.Columns(9).Visible = True
            物料規格_dgv.Columns(10).Visible = True
            物料規格_dgv.Columns(11).Visible = False
            物料規格_dgv.Columns(4).FillWeight = 91
            物料規格_dgv.Columns(5).FillWeight = 92
            物料規格_dgv.Columns(6).FillWeight = 91
            物料規格_dgv.Columns(7).FillWeight = 92
            物料規格_dgv.Columns(8).FillWeight = 91
            物料規格_dgv.Columns(9).FillWeight = 92
            物料規格_dgv.Columns(10).FillWeight = 91
        ElseIf KKK2 = "SQLB08" Then
            物料規格_dgv.Columns(7).Visible = True
            物料規格_dgv.Columns(8).Visible = True
            物料規格_dgv.Columns(9).Visible = True
            物料規格_dgv.Columns(10).Visible = True
            物料規格_dgv.Columns(11).Visible = True
            物料規格_dgv.Columns(4).FillWeight = 80
            物料規格_dgv.Columns(5).FillWeight = 80
            物料規格_dgv.Columns(6).FillWeight = 80
            物料規格_dgv.Columns(7).FillWeight = 80
            物料規格_dgv.Columns(8).FillWeight = 80
            物料規格_dgv.Columns(9).FillWeight = 80
            物料規格_dgv.Columns(10).FillWeight = 80
            物料規格_dgv.Columns(11).FillWeight = 80
        End If
        物料規格_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Columns 0 to 11 are locked. With EditOnEnter, a column from index 12 on stays editable
        ' as soon as a cell is entered.
        For ii = 0 To 11
            物料規格_dgv.Columns(ii).ReadOnly = True
        Next
        '序號
        For ii = 0 To 物料規格_dgv.Rows.Count - 1
            物料規格_dgv.Rows(ii).Cells("No").Value = ii + 1
            物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value = 0  '清空數字
            ' The cell has just been set to 0, so each row passes the numeric check and takes the
            ' <= 0 branch. The value becomes the string "0" and Pilih is cleared, which leaves
            ' every newly loaded row unselected.
            If IsNumeric(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")
                Else
                    MsgBox("Input bidang harus numerik!!")
                End If
            Else
                If Val(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) > 0 Then
                    物料規格_dgv.Rows(ii).Cells("Pilih").Value = True
                ElseIf Val(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value = "0"  '將值設為0
                    物料規格_dgv.Rows(ii).Cells("Pilih").Value = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the clicked contract's number and reloads its quote details. If the contract grid is
    ''' currently widened (放大), it is shrunk back through the 縮放2 button.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        合約編號_tb.Text = 合約_dgv.Rows(e.RowIndex).Cells("合約編號").Value
        Set_合約報價明細表()
        If 放大 = True Then
            縮放2_bt.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The clicked index is kept in DGV位置2 before anything else runs. When selection mode is on,
    ''' the click also sets the main item or marks the row. Then the part picture is shown and the
    ''' QTY colours are refreshed.
    ''' </summary>
    Private Sub 報價明細表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價明細表_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        DGV位置2.Value = e.RowIndex
        If 開始選擇_ch.Checked = True Then
            ' The first click after selection starts sets the main item. Only a row with an empty
            ' 料號 and a QTY of 0 or none qualifies. Once a main item is set, later clicks mark rows in 選擇
            ' instead.
            If 選取主項_tb.Text = "" Then
                ' Val("") is 0, so an empty QTY counts as zero here. For example, a heading row
                ' with an empty 料號 and an empty QTY qualifies, but a row with 料號 filled in and QTY
                ' 5 gets the message.
                If 報價明細表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString = "" And Val(報價明細表_dgv.Rows(e.RowIndex).Cells("QTY").Value.ToString) = 0 Then
                    選取主項_tb.Text = 報價明細表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
                Else
                    If 系統語言 = "繁體中文" Then
                        MsgBox("物料無法變成BOM表項目!!")
                    Else
                        MsgBox("Materi tidak dapat diubah menjadi item BOM!!")
                    End If
                End If
            Else
                報價明細表_dgv.Rows(e.RowIndex).Cells("選擇").Value = True
            End If
        End If
        ' The previous picture is cleared first, so a row whose 料號原則 is empty shows no picture
        ' instead of the last material's one.
        If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
        物料圖1_pb.Image = Nothing
        If 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString <> "" Then
            PA2 = 報價明細表_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
            SQL_物料圖庫_圖檔讀取一()
            Dim data As Byte()
            Dim ms As IO.MemoryStream
            Dim imageBytes As Byte()
            While dr.Read()
                data = New Byte() {}
                imageBytes = CType(dr("圖檔"), Byte())
                ms = New IO.MemoryStream(imageBytes)
                If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
                物料圖1_pb.Image = Image.FromStream(ms)
            End While
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
        End If
        ' QTY is drawn in white when it is DBNull or 0 and in black otherwise. On the white row
        ' background, empty and zero quantities do not show.
        For ii = 0 To 報價明細表_dgv.Rows.Count - 1
            If IsDBNull(報價明細表_dgv.Rows(ii).Cells("QTY").Value) = True Then
                報價明細表_dgv.Rows(ii).Cells("QTY").Style.ForeColor = Color.White
            Else
                If 報價明細表_dgv.Rows(ii).Cells("QTY").Value = 0 Then
                    報價明細表_dgv.Rows(ii).Cells("QTY").Style.ForeColor = Color.White
                Else
                    報價明細表_dgv.Rows(ii).Cells("QTY").Style.ForeColor = Color.Black
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every row paint and recolours all rows each time: rows marked 選擇 get light green and
    ''' the rest get white. As a result, the Wheat colour set by 取消選取_bt_Click is replaced by white
    ''' at the next repaint.
    ''' </summary>
    Private Sub 報價明細表_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 報價明細表_dgv.RowPostPaint
        For i As Integer = 0 To 報價明細表_dgv.Rows.Count - 1
            Dim dgvr As DataGridViewRow = 報價明細表_dgv.Rows(i)
            If dgvr.Cells("選擇").Value = True Then
                報價明細表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                報價明細表_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the clicked spec row's Nomor_Bagian into 料號1_tb.
    ''' </summary>
    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        料號1_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        料號1_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
    End Sub

    ''' <summary>
    ''' Runs on CellEnter and checks every row's 申請數 Terapkan. For example, "3" sets Pilih to True,
    ''' "-2" is reset to "0" and clears Pilih, and "abc" shows the message once for that row, then
    ''' is reset to "0" with Pilih cleared.
    ''' </summary>
    Private Sub 物料規格_dgv_CellContentCl(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellEnter
        For ii = 0 To 物料規格_dgv.Rows.Count - 1
            If IsNumeric(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("欄位輸入必須為數值!!")
                Else
                    MsgBox("Input bidang harus numerik!!")
                End If
                物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value = "0"  '將值設為0
                物料規格_dgv.Rows(ii).Cells("Pilih").Value = False
            Else
                If Val(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) > 0 Then
                    物料規格_dgv.Rows(ii).Cells("Pilih").Value = True
                ElseIf Val(物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(ii).Cells("申請數 Terapkan").Value = "0"  '將值設為0
                    物料規格_dgv.Rows(ii).Cells("Pilih").Value = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The item's serial goes into both 項目流水_tb and PA before Set_BOM表明細 reloads the detail grid
    ''' for that item.
    ''' </summary>
    Private Sub BOM表控制_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表控制_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        主項目_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        項目流水_tb.Text = BOM表控制_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        PA = 項目流水_tb.Text
        Set_BOM表明細()
    End Sub

    ''' <summary>
    ''' Copies the clicked detail row into the edit boxes. 申請數_nud is shown only when CBool of 數量 is
    ''' True, so "0" hides it and any nonzero number shows it. After that, the part picture is
    ''' loaded.
    ''' </summary>
    Private Sub BOM表明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles BOM表明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub

        項目_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        料號_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString
        申請數_nud.Visible = CBool(BOM表明細_dgv.Rows(e.RowIndex).Cells("數量").Value.ToString)
        選擇項1_tb.Text = CStr(e.RowIndex)
        選擇項2_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString
        明細流水_tb.Text = BOM表明細_dgv.Rows(e.RowIndex).Cells("明細流水").Value.ToString
        If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
        物料圖1_pb.Image = Nothing
        ' With no 料號原則 there is no picture to look up, so the cleared picture box stays empty.
        If BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString = "" Then Exit Sub
        PA2 = BOM表明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value.ToString
        SQL_物料圖庫_圖檔讀取一()
        Dim data As Byte()
        Dim ms As IO.MemoryStream
        Dim imageBytes As Byte()
        Do While dr.Read()
            data = New Byte() {}
            imageBytes = CType(dr("圖檔"), Byte())
            ms = New IO.MemoryStream(imageBytes)
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Stores the selected contract number in 條件選擇 before Set_合約清單 reloads the contract list.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        條件選擇 = 合約編號1_cb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Looks up the group code for the selected group name through PA, puts it into 群組編碼_cb, and
    ''' then clears PA.
    ''' </summary>
    Private Sub 新群組1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新群組1_cb.SelectedIndexChanged
        PA = 新群組1_cb.Text
        SQL_群組碼_語轉_選擇()
        If dr.Read() Then
            群組編碼_cb.Text = dr("群組碼").ToString
        End If
        PA = ""
    End Sub

    ''' <summary>
    ''' The group code is copied into 群組碼_tb before Set_清單1 reloads the list.
    ''' </summary>
    Private Sub 群組編碼_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 群組編碼_cb.SelectedIndexChanged
        群組碼_tb.Text = 群組編碼_cb.Text
        Set_清單1()
    End Sub

    ''' <summary>
    ''' Reloads the BOM control grid each time the first tab becomes the selected one.
    ''' </summary>
    Private Sub TabControl1_ChangeUICues(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            Call Set_BOM表控制()
        End If
    End Sub

    Private Sub 準備讀取_bt_Click(sender As Object, e As EventArgs) Handles 準備讀取_bt.Click
        開始選擇_ch.Checked = True
    End Sub

    ''' <summary>
    ''' Turns off selection mode, forgets the main item and unmarks every row, so the next selection
    ''' starts over by picking a main item.
    ''' </summary>
    Private Sub 取消選取_bt_Click(sender As Object, e As EventArgs) Handles 取消選取_bt.Click

        開始選擇_ch.Checked = False
        選取主項_tb.Text = ""
        For ii = 0 To 報價明細表_dgv.Rows.Count - 1
            報價明細表_dgv.Rows(ii).Cells("選擇").Value = False
            報價明細表_dgv.Rows(ii).DefaultCellStyle.BackColor = Color.Wheat
        Next
    End Sub

    ''' <summary>
    ''' Asks for a keyword in the current language. InputBox returns "" on Cancel, so an empty or
    ''' cancelled entry stops before the grid is reset.
    ''' </summary>
    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        If 系統語言 = "繁體中文" Then
            PA = InputBox("請輸入關鍵字!!!")
        Else
            PA = InputBox("Silakan masukkan kata kunci!!!")
        End If

        If PA = "" Then Exit Sub
        Set_DGV1載入前設定()
        SQL_建築物料請購單申請_物料清單三()
        Set_DG1載入後設定()
        料號1_tb.Text = ""
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one exclusive choice: each click checks its own box, clears
    ''' the other two, and then reloads the list.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False
        Set_清單1()
    End Sub

    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False
        Set_清單1()
    End Sub

    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True
        Set_清單1()
    End Sub

    ''' <summary>
    ''' Toggles the contract grid between a normal width and one 400 pixels wider. The wide mode
    ''' also shows 工程名稱_中, and 放大 records which mode is active for 合約_dgv_CellClick.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim wid As Integer = 合約_dgv.Size.Width
        Dim hig As Integer = 合約_dgv.Size.Height
        If 放大 = True Then
            合約_dgv.Size = New Point(wid - 400, hig)
            放大 = False
            合約_dgv.Columns("工程名稱_中").Visible = False
        Else
            合約_dgv.Size = New Point(wid + 400, hig)
            放大 = True
            合約_dgv.Columns("工程名稱_中").Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the visibility of column 0 of the detail grid, but only when the grid has rows.
    ''' </summary>
    Private Sub 排序2_bt_Click(sender As Object, e As EventArgs) Handles 排序2_bt.Click
        If BOM表明細_dgv.Rows.Count > 0 Then
            If BOM表明細_dgv.Columns(0).Visible = False Then
                BOM表明細_dgv.Columns(0).Visible = True
            Else
                BOM表明細_dgv.Columns(0).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks that the name is not already used, then builds the next BOM serial and inserts the
    ''' new item. On a duplicate, 不再動作1 is set to True and nothing is inserted.
    ''' </summary>
    Private Sub 新建主項()
        SQL_BOM表控制_項目查詢()
        If dr.Read() Then
            If 系統語言 = "繁體中文" Then
                MsgBox("主項目名稱重複，無法存檔!!")
            Else
                MsgBox("Nama proyek utama diduplikasi dan tidak dapat diarsipkan!!")
            End If
            不再動作1 = True : Exit Sub
        Else
            不再動作1 = False
        End If
        SQL_BOM表控制流水號查詢()
        If dr.Read() Then
            ' The last 8 characters of the returned serial give the counter. For example,
            ' "BOM00000042" gives "00000042", which becomes 42; that is incremented to 43 and
            ' rebuilt as "BOM00000043".
            EDR = CInt(Double.Parse(Strings.Right(dr("流水號").ToString, 8)))
        Else
            EDR = 0
        End If
        conn.Close()
        EDR += 1
        ' The branches pad the counter to 8 digits after the prefix. For example, 7 becomes
        ' BOM00000007 and 12345 becomes BOM00012345. A value from 10000000 on gets no padding.
        If EDR < 10 Then
            ESTR = "BOM0000000" & CStr(EDR)
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "BOM000000" & CStr(EDR)
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "BOM00000" & CStr(EDR)
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "BOM0000" & CStr(EDR)
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "BOM000" & CStr(EDR)
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "BOM00" & CStr(EDR)
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "BOM0" & CStr(EDR)
        ElseIf EDR > 9999999 Then
            ESTR = "BOM" & CStr(EDR)
        End If
        ' PA carries the new serial to SQL_BOM表控制_新增 and also back to 新建_bt_Click, which shows it
        ' in 項目流水_tb.
        PA = ESTR
        SQL_BOM表控制_新增()
    End Sub

    ''' <summary>
    ''' Builds the next detail serial in the same way as 新建主項, but with the BOW prefix and the last
    ''' 明細流水 value. The result is left in PA7 for the caller.
    ''' </summary>
    Private Sub 明細流水()
        SQL_BOM表明細流水號查詢1()
        If dr.Read() Then
            EDR = CInt(Double.Parse(Strings.Right(dr("明細流水").ToString, 8)))
        Else
            EDR = 0
        End If
        conn.Close()
        EDR += 1
        If EDR < 10 Then
            ESTR = "BOW0000000" & CStr(EDR)
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "BOW000000" & CStr(EDR)
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "BOW00000" & CStr(EDR)
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "BOW0000" & CStr(EDR)
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "BOW000" & CStr(EDR)
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "BOW00" & CStr(EDR)
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "BOW0" & CStr(EDR)
        ElseIf EDR > 9999999 Then
            ESTR = "BOW" & CStr(EDR)
        End If
        PA7 = ESTR
    End Sub

    ''' <summary>
    ''' The name typed in is put into PA1 and 主項目_tb before 新建主項 runs its checks. After that, the
    ''' control grid is reloaded.
    ''' </summary>
    Private Sub 新建_bt_Click(sender As Object, e As EventArgs) Handles 新建_bt.Click
        PA1 = InputBox("請輸入BOM表主項目名稱!!", "", "", -1, -1)
        主項目_tb.Text = PA1
        新建主項()
        項目流水_tb.Text = PA
        Set_BOM表控制()
    End Sub

End Class
