Imports System.Net

''' <summary>
''' The handlers of 合約文件簽回存檔 the form's files name but never wrote: the upload window, the
''' stage choice, the six pictures (enlarge, rotate, flip), deleting and exporting a picture.
''' </summary>
Partial Public Class 合約文件簽回存檔

    '第 N 階段 (1 報價 … 6 其他) 的圖片、旋轉翻轉鈕 (順時鐘、逆時鐘、水平、垂直)、資料庫的文件類別與注記欄位
    Private Function 階段圖片() As PictureBox()
        ' The six boxes come in stage order, so index n from Array.IndexOf(階段名, 階段_tb.Text)
        ' selects the matching box. A new array is built on each call.
        Return {圖片1_pb, 圖片2_pb, 圖片3_pb, 圖片4_pb, 圖片5_pb, 圖片6_pb}
    End Function
    ''' <summary>
    ''' 階段名, 注記欄, the picture boxes and the list grids share one index order. For example, "請款" is
    ''' index 2, which pairs with 圖片3_pb, 圖片清單3_dgv and "請款簽回".
    ''' </summary>
    Private ReadOnly 階段名 As String() = {"報價", "合約", "請款", "驗收", "保固", "其他"}
    Private ReadOnly 注記欄 As String() = {"報價簽回", "合約簽回", "請款簽回", "驗收簽回", "保固簽回", "其他文件"}

    ''' <summary>
    ''' Both buttons toggle the same panel. BringToFront keeps the shown panel above the controls it
    ''' overlaps.
    ''' </summary>
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click, 總表編輯_bt.Click
        If 視窗2_pl.Visible = False Then
            視窗2_pl.Visible = True
            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If
    End Sub

    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown
        ' OldX and OldY are panel-relative grab points. Only the left button starts a drag.
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub

    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove
        ' Pressing at (10,10) and moving to (15,12) shifts the panel 5 right and 2 down. The panel
        ' then sits under the cursor at (10,10) again, so OldX and OldY need no update.
        If drag = True Then
            視窗2_pl.Left = 視窗2_pl.Left + (e.X - OldX)
            視窗2_pl.Top = 視窗2_pl.Top + (e.Y - OldY)
        End If
    End Sub

    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp
        ' Releasing any button ends the drag.
        drag = False
    End Sub

    '簽回階段只能選一個
    Private Sub 簽回階段_ch_Click(sender As Object, e As EventArgs) Handles 報價簽回_ch.Click, 合約簽回_ch.Click, 請款簽回_ch.Click, 驗收簽回_ch.Click, 保固簽回_ch.Click, 其他文件_ch.Click
        ' Click fires after the box toggles, so this sets the clicked box back to checked and
        ' clears the others. As a result, clicking a checked box cannot leave every box unchecked.
        For Each ch As CheckBox In {報價簽回_ch, 合約簽回_ch, 請款簽回_ch, 驗收簽回_ch, 保固簽回_ch, 其他文件_ch}
            ch.Checked = ch Is sender
        Next
    End Sub

    Private Sub 讀取資料夾路徑_bt_Click(sender As Object, e As EventArgs) Handles 讀取資料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            本機_wb.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    '拖放一個檔案：檔名與副檔名分開放 (圖檔入系統 以 檔案名稱 & 副檔名 找 FTP 上的檔案)
    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        ' Only file drops get the Copy effect. Any other data keeps the default effect, so no drop
        ' happens.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' When several files are dropped, only the last one is used. For D:\scans\p1.jpg this
        ' gives path D:\scans, name p1 and extension ".jpg" with its dot.
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        If files Is Nothing OrElse files.Length = 0 Then Exit Sub
        檔案路徑_tb.Text = IO.Path.GetDirectoryName(files(files.Length - 1))
        檔案名稱_tb.Text = IO.Path.GetFileNameWithoutExtension(files(files.Length - 1))
        副檔名_tb.Text = IO.Path.GetExtension(files(files.Length - 1))
    End Sub

    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        ' The width and 放大 change together. Set_合約清單 then reads 放大 to show or hide the detail
        ' columns.
        If 放大 = True Then
            合約_dgv.Width = 合約_dgv.Width - 800
            放大 = False
        Else
            合約_dgv.Width = 合約_dgv.Width + 800
            放大 = True
        End If
        合約_dgv.BringToFront()
        Set_合約清單()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' Reloads using the current keyword and 合約編號1_cb.
        Set_合約清單()
    End Sub

    Private Sub 圖片_pb_Click(sender As Object, e As EventArgs) Handles 圖片1_pb.Click, 圖片2_pb.Click, 圖片3_pb.Click, 圖片4_pb.Click, 圖片5_pb.Click, 圖片6_pb.Click
        ' The image is handed over through the shared 圖片傳遞 before the modal window opens.
        If CType(sender, PictureBox).Image Is Nothing Then Exit Sub
        圖片傳遞 = CType(sender, PictureBox).Image
        圖片放大視窗.ShowDialog()
    End Sub

    Private Sub 旋轉翻轉_bt_Click(sender As Object, e As EventArgs) Handles _
            順時鐘90度旋轉1_bt.Click, 順時鐘90度旋轉2_bt.Click, 順時鐘90度旋轉3_bt.Click, 順時鐘90度旋轉4_bt.Click, 順時鐘90度旋轉5_bt.Click, 順時鐘90度旋轉6_bt.Click,
            逆時鐘90度旋轉1_bt.Click, 逆時鐘90度旋轉2_bt.Click, 逆時鐘90度旋轉3_bt.Click, 逆時鐘90度旋轉4_bt.Click, 逆時鐘90度旋轉5_bt.Click, 逆時鐘90度旋轉6_bt.Click,
            水平翻轉1_bt.Click, 水平翻轉2_bt.Click, 水平翻轉3_bt.Click, 水平翻轉4_bt.Click, 水平翻轉5_bt.Click, 水平翻轉6_bt.Click,
            垂直翻轉1_bt.Click, 垂直翻轉2_bt.Click, 垂直翻轉3_bt.Click, 垂直翻轉4_bt.Click, 垂直翻轉5_bt.Click, 垂直翻轉6_bt.Click
        ' Row k of 鈕 pairs with 方式(k). A button's column n is its stage picture.
        Dim 鈕 As Button()() = {
            New Button() {順時鐘90度旋轉1_bt, 順時鐘90度旋轉2_bt, 順時鐘90度旋轉3_bt, 順時鐘90度旋轉4_bt, 順時鐘90度旋轉5_bt, 順時鐘90度旋轉6_bt},
            New Button() {逆時鐘90度旋轉1_bt, 逆時鐘90度旋轉2_bt, 逆時鐘90度旋轉3_bt, 逆時鐘90度旋轉4_bt, 逆時鐘90度旋轉5_bt, 逆時鐘90度旋轉6_bt},
            New Button() {水平翻轉1_bt, 水平翻轉2_bt, 水平翻轉3_bt, 水平翻轉4_bt, 水平翻轉5_bt, 水平翻轉6_bt},
            New Button() {垂直翻轉1_bt, 垂直翻轉2_bt, 垂直翻轉3_bt, 垂直翻轉4_bt, 垂直翻轉5_bt, 垂直翻轉6_bt}}
        ' Rotate180FlipX gives the same result as a vertical flip.
        Dim 方式 As RotateFlipType() = {RotateFlipType.Rotate90FlipNone, RotateFlipType.Rotate270FlipNone, RotateFlipType.RotateNoneFlipX, RotateFlipType.Rotate180FlipX}
        For k As Integer = 0 To 3
            ' For example, 水平翻轉4_bt matches at k=2 and n=3, so 圖片4_pb gets RotateNoneFlipX.
            Dim n As Integer = Array.IndexOf(鈕(k), sender)
            If n >= 0 Then
                Dim 圖 As PictureBox = 階段圖片()(n)
                If 圖.Image Is Nothing Then Exit Sub
                ' Under Mono a flip leaves a bitmap that has been drawn unchanged, so a copy is turned.
                圖.Image = CType(圖.Image.Clone(), Image)
                圖.Image.RotateFlip(方式(k))
                圖.Refresh()
                圖.SizeMode = PictureBoxSizeMode.Zoom
            End If
        Next
    End Sub

    '點選的圖片 (階段_tb、文件號_tb) 自圖庫刪除；該階段沒有圖片時取消合約控制表的簽回注記
    Private Sub 刪除圖片_bt_Click(sender As Object, e As EventArgs) Handles 刪除圖片_bt.Click
        ' n is -1 unless 階段_tb holds one of the six stage names.
        Dim n As Integer = Array.IndexOf(階段名, 階段_tb.Text)
        If 合約編號_tb.Text = "" Or 文件號_tb.Text = "" Or n < 0 Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要刪除的圖片!!")
            Else
                MsgBox("Please select the picture to delete first!!")
            End If
            Exit Sub
        End If
        ' Any answer other than OK cancels the delete.
        If MsgBox(合約編號_tb.Text & " " & 階段_tb.Text & " " & 文件號_tb.Text & If(系統語言 = "繁體中文", " 確定刪除??", " Delete??"), vbOKCancel) <> MsgBoxResult.Ok Then Exit Sub

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        ' PA1 to PA3 are shared parameters read by the delete query. The image database connection
        ' is set up before that query runs.
        PA1 = 合約編號_tb.Text
        PA2 = 階段_tb.Text
        PA3 = 文件號_tb.Text
        SQL_連線字串_圖片資料庫()
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片刪除()
        conn.Close()
        文件號_tb.Text = ""
        ' Reloading the stage's list refreshes its grid and shows its first picture, or clears the
        ' picture when the list is empty.
        Select Case n
            Case 0 : Set_工程日報圖片1()
            Case 1 : Set_工程日報圖片2()
            Case 2 : Set_工程日報圖片3()
            Case 3 : Set_工程日報圖片4()
            Case 4 : Set_工程日報圖片5()
            Case 5 : Set_工程日報圖片6()
        End Select
        Dim 清單 As DataGridView = {圖片清單1_dgv, 圖片清單2_dgv, 圖片清單3_dgv, 圖片清單4_dgv, 圖片清單5_dgv, 圖片清單6_dgv}(n)
        ' Rows.Count is taken after the reload, so zero means the deleted picture was the stage's
        ' last. BL1 False and SQL2 set to the stage's column are the parameters for the flag
        ' update.
        If 清單.Rows.Count = 0 Then
            BL1 = False
            SQL2 = 注記欄(n)
            SQL_業務系統管理.SQL_合約控制表簽回檔注記()
            conn.Close()
            ' Reloads the contract list so that the flag columns show the change.
            Set_合約清單()
        End If
    End Sub

    Private Sub 導成圖片_bt_Click(sender As Object, e As EventArgs) Handles 導成圖片_bt.Click
        Dim n As Integer = Array.IndexOf(階段名, 階段_tb.Text)
        ' Export needs a valid stage and a picture in that stage's box.
        If n < 0 OrElse 階段圖片()(n).Image Is Nothing Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要導出的圖片!!")
            Else
                MsgBox("Please select the picture first!!")
            End If
            Exit Sub
        End If
        SaveFileDialog1.Filter = "JPG|*.jpg"
        ' The default file name is contract_stage_docno. Save writes JPEG data whatever extension
        ' is typed.
        SaveFileDialog1.FileName = 合約編號_tb.Text & "_" & 階段_tb.Text & "_" & 文件號_tb.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            階段圖片()(n).Image.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Jpeg)
        End If
    End Sub

End Class
