''' <summary>
''' Loads a list of stored images into a grid when the form is first shown and displays the first
''' one. Clicking a row loads that row's image. The buttons rotate or mirror the shown image in
''' place. DGVX records which row is displayed. 釋放圖片1 runs before each new image is shown, so at
''' most one image and its stream are held at a time.
''' </summary>
Public Class 文件查閱視窗
    ''' <summary>
    ''' Grid row index whose image is shown: 0 after the list loads, then the row last clicked.
    ''' </summary>
    Dim DGVX As Integer
    ' Stream behind the image shown in 圖片1_pb; kept open for as long as that image is shown.
    Dim 圖片1_ms As System.IO.MemoryStream

    ' Releases the image shown in 圖片1_pb and its stream.
    Private Sub 釋放圖片1()
        ' The picture box is cleared before disposing, so it never repaints an image that has
        ' already been disposed.
        Dim 舊圖片 As System.Drawing.Image = 圖片1_pb.Image
        圖片1_pb.Image = Nothing
        If 舊圖片 IsNot Nothing Then 舊圖片.Dispose()
        If 圖片1_ms IsNot Nothing Then 圖片1_ms.Dispose()
        圖片1_ms = Nothing
    End Sub

    '讀取設定工程日報檔案列表1
    Private Sub Set_工程日報圖片1()

        Dim DS As New DataSet
        圖片清單1_dgv.DataSource = Nothing      '數據源清空
        DS.Clear()

        圖片清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單1_dgv.ColumnHeadersHeight = 25                              '固定欄位高度
        圖片清單1_dgv.AllowUserToAddRows = False                            '關閉最後空白列
        圖片清單1_dgv.RowTemplate.Height = 35                               '設定列高

        SQL_連線字串.SQL_連線字串_圖片資料庫()
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片清單()

        ' The two calls above must run first, because da.Fill reads the list into DS and conn is
        ' closed afterwards.
        da.Fill(DS)
        圖片清單綁定(圖片清單1_dgv, DS.Tables(0))

        conn.Close()
        圖片清單1_dgv.Columns(0).ReadOnly = True
        ' With no rows the Item lookup has nothing to read, so the old image is only released.
        If 圖片清單1_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取1()
        Else
            釋放圖片1()
        End If

        ' DirectCast fails unless the list has an image column named IMG; Zoom fits thumbnails
        ' into the 35-pixel rows.
        Dim C_Image As DataGridViewImageColumn = DirectCast(圖片清單1_dgv.Columns("IMG"), DataGridViewImageColumn)
        C_Image.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub

    '圖片清單讀取1
    Private Sub 圖片清單讀取1()
        釋放圖片1()

        ' PA3 passes the selected row's Item value to the read query, so DGVX must be a valid row.
        PA3 = 圖片清單1_dgv.Item("Item", DGVX).Value.ToString
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片讀取()

        ' If the query returns several rows, each one replaces the last and only the final image
        ' stays shown; with none, the box stays empty.
        While dr.Read()
            Dim bytes() As Byte = {}
            bytes = CType(dr("圖片"), Byte())
            ' The stream is not disposed here, because an image from FromStream needs it open;
            ' 圖片1_ms takes it over.
            Dim ms As New System.IO.MemoryStream(bytes)
            Dim 新圖片 As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
            釋放圖片1()
            圖片1_pb.Image = 新圖片
            圖片1_ms = ms
        End While
        conn.Close()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 文件查閱視窗_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 文件查閱視窗_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Set_工程日報圖片1()
    End Sub

    Private Sub 圖片清單1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單1_dgv.CellClick
        ' A click on the column header reports RowIndex -1.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        DGVX = e.RowIndex
        圖片清單讀取1()
    End Sub

    Private Sub 順時鐘90度旋轉_bt_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉_bt.Click
        ' The box is empty when the list had no rows.
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 逆時鐘90度旋轉_bt_Click(sender As Object, e As EventArgs) Handles 逆時鐘90度旋轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 水平翻轉_bt_Click(sender As Object, e As EventArgs) Handles 水平翻轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' 180 degrees plus a left-right mirror equals a top-to-bottom mirror.
    ''' </summary>
    Private Sub 垂直翻轉_bt_Click(sender As Object, e As EventArgs) Handles 垂直翻轉_bt.Click
        If 圖片1_pb.Image Is Nothing Then Exit Sub
        圖片1_pb.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
        圖片1_pb.Refresh()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
End Class
