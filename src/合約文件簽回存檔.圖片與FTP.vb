' Shows signed-back contract documents stored as images in a picture database, in six stage lists
' keyed by the stage strings "報價", "合約", "請款", "驗收", "保固" and "其他", and imports new images that
' were first uploaded to an FTP folder. Clicking a contract in 合約_dgv fills the header text boxes
' and rebuilds every stage list; each Set_工程日報圖片N binds list grid N and shows its first image
' through 圖片清單讀取N, and clicking a row in list N reloads that row's image. Every query takes its
' parameters from the shared fields PA1 (contract number), PA2 (stage), PA3 (item) and 圖片庫, and
' reads results from the shared dr or da. Because that state is shared, each helper sets its
' parameters, queries and closes conn before the next one starts. The import button checks that
' the file is in the FTP listing and has an image extension. It then assigns the next IM number,
' inserts the image, deletes the FTP copy and refreshes the affected list.
Imports System.IO                      'FtpResponse指令用到
Imports System.Net                     'FtpResponse指令用到
Imports System.Text                    'FtpResponse指令用到
Imports System.Drawing.Printing 'PrintDocument components
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class 合約文件簽回存檔
    Inherits Form

    ''' <summary>
    ''' Shows the image for the row at DGVX in 圖片清单2_dgv under stage "合約". The PictureBox is cleared
    ''' first, so it stays blank when the query returns no row. DGVX must already point at a valid
    ''' row: Set_工程日報圖片2 sets it to 0, and the cell-click handler sets it to the clicked row.
    ''' </summary>
    Private Sub 圖片清單讀取2()


        圖片2_pb.Image = Nothing

        ' PA1 and PA2 are shared query parameters. They must be assigned before the query helper
        ' runs, because any other list may have changed them since.
        PA1 = 合約編號_tb.Text
        PA2 = "合約"

        ' A contract whose 簽回檔圖庫 is empty falls back to the default library that the Shown handler
        ' read into 圖片資料庫指定.
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        ' The item key comes from the Item column of row DGVX. An index past the last row throws
        ' before any query is made.
        PA3 = 圖片清單2_dgv.Item("Item", DGVX).Value.ToString

        ' The helper leaves its rows in the shared reader dr, which the loop below consumes.
        SQL_合約清單_簽回存檔_圖片讀取()

        '從資料集合中處理每一筆資料
        Do While dr.Read()

            Dim image_info As Byte() = New [Byte](-1) {}
            ' The cast fails if the 圖片 column holds DBNull. When several rows match, each one
            ' replaces the previous image, so the last row's picture is the one shown.
            image_info = DirectCast(dr("圖片"), Byte())

            '讀出圖片
            Dim stream As New MemoryStream(image_info)
            '顯示圖片
            圖片2_pb.Image = Image.FromStream(stream)

        Loop


        ' The connection is closed only after the reader has been fully read, because dr depends
        ' on it until then.
        conn.Close()

        圖片2_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Rebuilds list grid 3 for stage "請款". It unbinds the grid, resets its layout, fills a new
    ''' DataSet from the list query and binds it. It then either shows the first row's image or
    ''' clears 圖片3_pb when the contract has no documents in this stage.
    ''' </summary>
    Private Sub Set_工程日報圖片3()


        ' A new DataSet on each call keeps rows from the previously selected contract from mixing
        ' into this list.
        Dim d As New System.Data.DataSet()

        圖片清單3_dgv.DataSource = Nothing

        d.Clear()

        圖片清單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單3_dgv.ColumnHeadersHeight = 25
        圖片清單3_dgv.AllowUserToAddRows = False
        '調整清單列高
        圖片清單3_dgv.RowTemplate.Height = 列高
        ' The library must be chosen before the connection-string helper runs, because that helper
        ' is called right after it.
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "請款"

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        ' Fill creates d.Tables(0) even when nothing matches, so an empty result reaches the
        ' zero-row branch instead of failing on the table index.
        da.Fill(d)

        圖片清單綁定(圖片清單3_dgv, d.Tables(0))
        '關閉連線
        conn.Close()
        '設定不能改變欄位內容
        圖片清單3_dgv.Columns(0).ReadOnly = True
        '如果有資料時，載入圖片
        If 圖片清單3_dgv.Rows.Count > 0 Then
            ' DGVX is shared by all six lists, so it is set to the first row just before the read
            ' that depends on it.
            DGVX = 0
            圖片清單讀取3()

        Else
            圖片3_pb.Image = Nothing
        End If
        '設定圖片的格式
        Dim c_col1 As DataGridViewImageColumn = CType(圖片清單3_dgv.Columns("IMG"), DataGridViewImageColumn)
        ' The IMG column must be an image column in the bound data. Otherwise the CType above
        ' fails, or c_col1 is Nothing and this line throws.
        c_col1.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Same image read as 圖片清單讀取2, but for grid 3, 圖片3_pb and stage "請款".
    ''' </summary>
    Private Sub 圖片清單讀取3()


        圖片3_pb.Image = Nothing

        PA1 = 合約編號_tb.Text
        PA2 = "請款"

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        ' The item key for grid 3 is read at the current DGVX, which the caller must have set for
        ' this grid.
        PA3 = 圖片清單3_dgv.Item("Item", DGVX).Value.ToString

        SQL_合約清單_簽回存檔_圖片讀取()

        '從資料集合中處理每一筆資料
        Do While dr.Read()

            Dim image_info As Byte() = New [Byte](-1) {}
            image_info = DirectCast(dr("圖片"), Byte())

            '讀出圖片
            Dim stream As New MemoryStream(image_info)
            '顯示圖片
            圖片3_pb.Image = Image.FromStream(stream)

        Loop


        conn.Close()

        圖片3_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same rebuild as Set_工程日報圖片3, applied to grid 4 and stage "驗收".
    ''' </summary>
    Private Sub Set_工程日報圖片4()


        Dim d As New System.Data.DataSet()

        圖片清單4_dgv.DataSource = Nothing

        d.Clear()

        圖片清單4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單4_dgv.ColumnHeadersHeight = 25
        圖片清單4_dgv.AllowUserToAddRows = False
        '調整清單列高
        圖片清單4_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        ' The stage string must match the one used by 圖片清單讀取4, or the list and the image would
        ' come from different stages.
        PA2 = "驗收"

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(d)

        圖片清單綁定(圖片清單4_dgv, d.Tables(0))
        '關閉連線
        conn.Close()
        '設定不能改變欄位內容
        圖片清單4_dgv.Columns(0).ReadOnly = True
        '如果有資料時，載入圖片
        If 圖片清單4_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取4()

        Else
            圖片4_pb.Image = Nothing
        End If
        '設定圖片的格式
        Dim c_col1 As DataGridViewImageColumn = CType(圖片清單4_dgv.Columns("IMG"), DataGridViewImageColumn)
        c_col1.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Image read for grid 4, 圖片4_pb and stage "驗收".
    ''' </summary>
    Private Sub 圖片清單讀取4()


        圖片4_pb.Image = Nothing

        PA1 = 合約編號_tb.Text
        PA2 = "驗收"

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        PA3 = 圖片清單4_dgv.Item("Item", DGVX).Value.ToString

        SQL_合約清單_簽回存檔_圖片讀取()

        '從資料集合中處理每一筆資料
        Do While dr.Read()

            Dim image_info As Byte() = New [Byte](-1) {}
            image_info = DirectCast(dr("圖片"), Byte())

            '讀出圖片
            Dim stream As New MemoryStream(image_info)
            '顯示圖片
            圖片4_pb.Image = Image.FromStream(stream)

        Loop


        conn.Close()

        圖片4_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same rebuild as Set_工程日報圖片3, applied to grid 5 and stage "保固".
    ''' </summary>
    Private Sub Set_工程日報圖片5()


        Dim d As New System.Data.DataSet()

        圖片清單5_dgv.DataSource = Nothing

        d.Clear()

        圖片清單5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單5_dgv.ColumnHeadersHeight = 25
        圖片清單5_dgv.AllowUserToAddRows = False
        '調整清單列高
        圖片清單5_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "保固"

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(d)

        圖片清單綁定(圖片清單5_dgv, d.Tables(0))
        '關閉連線
        conn.Close()
        '設定不能改變欄位內容
        圖片清單5_dgv.Columns(0).ReadOnly = True
        '如果有資料時，載入圖片
        If 圖片清單5_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取5()

        Else
            圖片5_pb.Image = Nothing
        End If
        '設定圖片的格式
        Dim c_col1 As DataGridViewImageColumn = CType(圖片清單5_dgv.Columns("IMG"), DataGridViewImageColumn)
        c_col1.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Image read for grid 5, 圖片5_pb and stage "保固".
    ''' </summary>
    Private Sub 圖片清單讀取5()


        圖片5_pb.Image = Nothing

        PA1 = 合約編號_tb.Text
        PA2 = "保固"

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        PA3 = 圖片清單5_dgv.Item("Item", DGVX).Value.ToString

        SQL_合約清單_簽回存檔_圖片讀取()

        '從資料集合中處理每一筆資料
        Do While dr.Read()

            Dim image_info As Byte() = New [Byte](-1) {}
            image_info = DirectCast(dr("圖片"), Byte())

            '讀出圖片
            Dim stream As New MemoryStream(image_info)
            '顯示圖片
            圖片5_pb.Image = Image.FromStream(stream)

        Loop


        conn.Close()

        圖片5_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Same rebuild as Set_工程日報圖片3, applied to grid 6 and stage "其他". This is also the list the
    ''' import button refreshes for 其他文件_ch.
    ''' </summary>
    Private Sub Set_工程日報圖片6()


        Dim d As New System.Data.DataSet()

        圖片清單6_dgv.DataSource = Nothing

        d.Clear()

        圖片清單6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單6_dgv.ColumnHeadersHeight = 25
        圖片清單6_dgv.AllowUserToAddRows = False
        '調整清單列高
        圖片清單6_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        PA1 = 合約編號_tb.Text
        PA2 = "其他"

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(d)

        圖片清單綁定(圖片清單6_dgv, d.Tables(0))
        '關閉連線
        conn.Close()
        '設定不能改變欄位內容
        圖片清單6_dgv.Columns(0).ReadOnly = True
        '如果有資料時，載入圖片
        If 圖片清單6_dgv.Rows.Count > 0 Then
            DGVX = 0
            圖片清單讀取6()

        Else
            圖片6_pb.Image = Nothing
        End If
        '設定圖片的格式
        Dim c_col1 As DataGridViewImageColumn = CType(圖片清單6_dgv.Columns("IMG"), DataGridViewImageColumn)
        c_col1.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub
    ''' <summary>
    ''' Image read for grid 6, 圖片6_pb and stage "其他".
    ''' </summary>
    Private Sub 圖片清單讀取6()


        圖片6_pb.Image = Nothing

        PA1 = 合約編號_tb.Text
        PA2 = "其他"

        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If

        '開啟連線
        Call SQL_連線字串_圖片資料庫()

        PA3 = 圖片清單6_dgv.Item("Item", DGVX).Value.ToString

        SQL_合約清單_簽回存檔_圖片讀取()

        '從資料集合中處理每一筆資料
        Do While dr.Read()

            Dim image_info As Byte() = New [Byte](-1) {}
            image_info = DirectCast(dr("圖片"), Byte())

            '讀出圖片
            Dim stream As New MemoryStream(image_info)
            '顯示圖片
            圖片6_pb.Image = Image.FromStream(stream)

        Loop


        conn.Close()

        圖片6_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Fills the 約號甲方 filter combo. A blank first entry lets the user choose no filter, and values
    ''' are added in reader order with duplicates kept as returned.
    ''' </summary>
    Private Sub 甲方條件下拉清單讀取()
        SQL合約條件讀取()
        合約編號1_cb.Items.Clear()
        合約編號1_cb.Items.Add("")
        Do While dr.Read()
            合約編號1_cb.Items.Add(dr("約號甲方"))
        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' Makes the form a maximized MDI child of the main form. 列高 must be set here, before Shown
    ''' runs, because every Set_工程日報圖片N uses it for the row template height.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.MdiParent = TORRIDOR_ERP_SYS '將表單設為MDI子表單
        Me.WindowState = FormWindowState.Maximized     '令子表單最大化
        Me.AutoScroll = True   '當主視窗縮小時，子視窗也可以捲軸


        視窗2_pl.Visible = False
        視窗2_pl.BringToFront()
        ' Sending Panel2 to the back and bringing 合約_dgv forward fixes their z-order, so the grid
        ' is not hidden behind the panel.
        Panel2.SendToBack()
        合約_dgv.BringToFront()

        合約文件簽回存檔_Size()

        列高 = 40

    End Sub
    ''' <summary>
    ''' Reads the designated document database. If none is returned, it warns and closes the form
    ''' only after the filter and contract lists have loaded, so the message appears before the form
    ''' disappears.
    ''' </summary>
    Private Sub 合約文件簽回存檔_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        SQL_文件資料庫查詢()
        Dim compress As Boolean
        If dr.Read() Then
            圖片資料庫指定 = dr("工程文件資料庫")
            compress = False
        Else

            If 系統語言 = "繁體中文" Then
                MsgBox("文件伺服器已滿，請聯繫系統管理員!!")
            Else
                MsgBox("The file server is full, please contact the system administrator!!")
            End If
            compress = True
        End If

        甲方條件下拉清單讀取()
        Set_合約清單()

        本機_wb.Navigate(My.Computer.FileSystem.SpecialDirectories.Desktop)              '設定為「桌面」
        ' Target1 is the FTP folder URL ending in "/". File names are appended to it directly for
        ' the existence check and the delete, and 伺服器_wb browses it.
        Target1 = Target & AA(1) & "/"
        伺服器_wb.Url = New Uri(Target1)

        If compress = True Then
            Me.Close()
        End If

    End Sub
    Private Sub 合約文件簽回存檔_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        合約文件簽回存檔_Size()
    End Sub
    Private Sub 合約文件簽回存檔_Size()

        ' Each grid takes its row font size from the main form's 字體_NUD, so changing that value
        ' and resizing reapplies it here.
        MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        圖片清單6_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub
    Private Sub 合約文件簽回存檔_Closed(sender As Object, e As EventArgs) Handles Me.Closed


    End Sub

    ''' <summary>
    ''' Any mouse movement resets timeNow to 0, and switching Timer1 off and on restarts its
    ''' interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same idle reset as the mouse handler, triggered by key presses.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Header clicks (row -1) load nothing, but the 放大 check below still runs. 簽回檔圖庫_tb must be
    ''' filled before the six Set calls, because each one picks its library from that box.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        If e.RowIndex = -1 Then

        Else
            合約編號_tb.Text = 合約_dgv.Item("合約編號", e.RowIndex).Value.ToString
            客戶名稱_tb.Text = 合約_dgv.Item("客戶名稱", e.RowIndex).Value.ToString
            工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", e.RowIndex).Value.ToString
            工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", e.RowIndex).Value.ToString
            簽回檔圖庫_tb.Text = 合約_dgv.Item("簽回檔圖庫", e.RowIndex).Value.ToString
            Set_工程日報圖片1()
            Set_工程日報圖片2()
            Set_工程日報圖片3()
            Set_工程日報圖片4()
            Set_工程日報圖片5()
            Set_工程日報圖片6()
        End If

        ' When zoom mode is on, clicking 縮放2_bt again applies it to the newly loaded images.
        If 放大 = True Then
            縮放2_bt.PerformClick()
        Else

        End If


    End Sub

    ''' <summary>
    ''' Sets the stage and document number boxes for the clicked row. DGVX is assigned before the
    ''' read, because the read looks up its item key through DGVX.
    ''' </summary>
    Private Sub 圖片清單1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單1_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "報價"
        文件號_tb.Text = 圖片清單1_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取1()

    End Sub
    Private Sub 圖片清單2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單2_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "合約"
        文件號_tb.Text = 圖片清單2_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取2()


    End Sub
    Private Sub 圖片清單3_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單3_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "請款"
        文件號_tb.Text = 圖片清單3_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取3()


    End Sub
    Private Sub 圖片清單4_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單4_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "驗收"
        文件號_tb.Text = 圖片清單4_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取4()


    End Sub
    Private Sub 圖片清單5_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單5_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "保固"
        文件號_tb.Text = 圖片清單5_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取5()


    End Sub
    Private Sub 圖片清單6_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片清單6_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        階段_tb.Text = "其他"
        文件號_tb.Text = 圖片清單6_dgv.Item("Item", e.RowIndex).Value.ToString
        DGVX = e.RowIndex
        圖片清單讀取6()


    End Sub

    ''' <summary>
    ''' Every filter change reloads the contract list through Set_合約清單.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        Set_合約清單()
    End Sub

    Private Sub 圖檔入系統_bt_Click(sender As Object, e As EventArgs) Handles 圖檔入系統_bt.Click
        ' At least one stage checkbox is required. If several are checked, the first in the order
        ' 報價, 合約, 請款, 驗收, 保固, 其他 decides the stage further down.
        If 報價簽回_ch.Checked = False And 合約簽回_ch.Checked = False And 請款簽回_ch.Checked = False And 驗收簽回_ch.Checked = False And 保固簽回_ch.Checked = False And 其他文件_ch.Checked = False Then

            If 系統語言 = "繁體中文" Then
                MsgBox("請選擇簽回文件是哪個階段!!")
            Else
                MsgBox("Please choose which stage the check-in file is!!")
            End If
        Else
            ' An empty file name or extension makes the button do nothing, with no message.
            If 檔案名稱_tb.Text = "" Or 副檔名_tb.Text = "" Then

            Else
                'FTP確認型檔案是否確實已存在(Nothing則是不存在)
                Dim reqFTP As FtpWebRequest = FtpWebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text))
                reqFTP.UseBinary = True
                reqFTP.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
                ' The file's own URI is listed, and the returned text is then searched for the
                ' file name to confirm it exists on the server.
                reqFTP.Method = WebRequestMethods.Ftp.ListDirectoryDetails
                reqFTP.KeepAlive = False
                Try
                    Dim response As FtpWebResponse = reqFTP.GetResponse
                    Console.WriteLine(response.StatusCode.ToString & " " & response.StatusDescription)
                    ' New Byte(1024) holds 1025 bytes, since VB arrays take an upper bound.
                    ' Reading repeats until Read returns 0 at the end of the stream.
                    Dim oByte As Byte() = New Byte(1024) {}
                    Dim oRead As Integer = 0
                    oRead = response.GetResponseStream.Read(oByte, 0, oByte.Length)
                    Dim str As String = String.Empty
                    Do Until oRead = 0
                        str &= Encoding.UTF8.GetString(oByte, 0, oRead)
                        oRead = response.GetResponseStream.Read(oByte, 0, oByte.Length)
                    Loop
                    response.Close()
                    ' The name counts as present only when it is found past position 0 of the
                    ' listing text.
                    If str.LastIndexOf(檔案名稱_tb.Text & 副檔名_tb.Text) > 0 Then
                        Dim SSSTR As String = ""
                        Dim RE_TEXT As String = StrReverse(檔案名稱_tb.Text & 副檔名_tb.Text)


                        ' Takes the extension by scanning the reversed name up to the first "."
                        ' within 10 characters, then reversing back. For "scan.jpeg", the reversed
                        ' text is "gepj.nacs": characters 1 to 4 give "gepj", "." is at 5, and
                        ' reversing yields "jpeg". With no dot in range, the text stays reversed
                        ' and fails the format check.
                        For I As Integer = 1 To 10
                            If I = 1 Then
                                SSSTR = Strings.Left(RE_TEXT, I)
                            Else
                                If Mid(RE_TEXT, I, 1) = "." Then
                                    SSSTR = StrReverse(SSSTR)
                                    Exit For
                                Else
                                    SSSTR = SSSTR & Mid(RE_TEXT, I, 1)
                                End If
                            End If
                        Next
                        ' The match is case-exact in all-upper or all-lower form only, so a name
                        ' ending in "Jpg" goes to the delete branch.
                        If SSSTR = "PNG" Or SSSTR = "png" Or SSSTR = "GIF" Or SSSTR = "gif" Or SSSTR = "BMP" Or SSSTR = "bmp" Or SSSTR = "JPG" Or _
                            SSSTR = "jpg" Or SSSTR = "JPEG" Or SSSTR = "jpeg" Then
                            PA1 = 合約編號_tb.Text
                            圖片庫 = 圖片資料庫指定
                            BL1 = True
                            簽回檔圖庫_tb.Text = 圖片庫
                            If 報價簽回_ch.Checked = True Then
                                PA2 = "報價"
                                SQL2 = "報價簽回"

                            ElseIf 合約簽回_ch.Checked = True Then
                                PA2 = "合約"
                                SQL2 = "合約簽回"
                            ElseIf 請款簽回_ch.Checked = True Then
                                PA2 = "請款"
                                SQL2 = "請款簽回"
                            ElseIf 驗收簽回_ch.Checked = True Then
                                PA2 = "驗收"
                                SQL2 = "驗收簽回"
                            ElseIf 保固簽回_ch.Checked = True Then
                                PA2 = "保固"
                                SQL2 = "保固簽回"
                            ElseIf 其他文件_ch.Checked = True Then
                                PA2 = "其他"
                                ' The "其他" stage pairs with "其他文件" rather than a "簽回" label.
                                SQL2 = "其他文件"
                            End If

                            SQL_連線字串_圖片資料庫()
                            Dim s1 As String = ""
                            SQL_合約清單_簽回存檔_最後一筆編號查詢()
                            Dim i1 As Integer
                            If dr.Read() Then
                                ' The last two characters of the newest 文件號 give the sequence
                                ' number. For example, "IM07" gives 7; the next number is 8, so
                                ' PA3 becomes "IM08". A non-numeric suffix throws, and the Catch
                                ' below reports it.
                                i1 = Double.Parse(Microsoft.VisualBasic.Right(dr("文件號").ToString, 2))
                            Else
                                i1 = 0
                            End If
                            conn.Close()
                            i1 = i1 + 1
                            ' Numbers 1 to 9 are padded to "IM0n" and 10 to 99 become "IMnn". From
                            ' 100 on, s1 has three digits, yet only the last two are read back.
                            If i1 < 10 Then
                                s1 = "IM0" & i1
                            ElseIf i1 > 9 Then
                                s1 = "IM" & i1
                            End If
                            PA3 = s1
                            ' The insert comes before the FTP delete because the delete clears
                            ' 檔案名稱_tb and 副檔名_tb. If the delete throws, the record is already
                            ' inserted and the contract is not yet marked.
                            SQL_合約清單_簽回存檔_圖片入系統()
                            FTP方式刪除檔案()
                            SQL_合約控制表簽回檔注記()

                            If 系統語言 = "繁體中文" Then
                                MsgBox("上傳完畢!!")
                            Else
                                MsgBox("Upload complete!!!!")
                            End If

                            ' Only the list for the imported stage is rebuilt, then the contract
                            ' list is reloaded to show the sign-back mark.
                            If PA2 = "報價" Then
                                Set_工程日報圖片1()
                            ElseIf PA2 = "合約" Then
                                Set_工程日報圖片2()
                            ElseIf PA2 = "請款" Then
                                Set_工程日報圖片3()
                            ElseIf PA2 = "驗收" Then
                                Set_工程日報圖片4()
                            ElseIf PA2 = "保固" Then
                                Set_工程日報圖片5()
                            ElseIf PA2 = "其他" Then
                                Set_工程日報圖片6()
                            End If
                            Set_合約清單()

                        Else
                            ' A file with a non-image extension is removed from the FTP folder, so
                            ' the user must upload a converted file again.
                            FTP方式刪除檔案()

                            If 系統語言 = "繁體中文" Then
                                MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作!!")
                            Else
                                MsgBox("The uploaded file is not in a common image format, and the file has been automatically deleted, Please replace it with a commonly used picture file and operate again!!")
                            End If


                        End If
                    Else
                        If 系統語言 = "繁體中文" Then
                            MsgBox("請先確定檔案資料已上傳到FTP!!")
                        Else
                            MsgBox("Please make sure the file has been uploaded to FTP first!!")
                        End If


                    End If
                Catch ex As Exception
                    ' Failures from the FTP calls, parsing or the query helpers all land here and
                    ' are shown as the exception message.
                    MsgBox(ex.Message)
                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' Deletes the file named by the two text boxes from the FTP folder, so it must run before they
    ''' are cleared. A failed delete throws a WebException from GetResponse to the caller. After
    ''' deleting, it refreshes the server browser and clears the boxes.
    ''' </summary>
    Private Sub FTP方式刪除檔案()
        '第一段
        Dim ftpRequest As FtpWebRequest = FtpWebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text & 副檔名_tb.Text))
        Dim ftpResponse As FtpWebResponse
        'Credentials 資格
        Dim myFTPcer As New NetworkCredential(FTP帳號, FTP密碼)
        '刪除檔案，必須輸入對方帳密
        ftpRequest.Credentials = myFTPcer
        '命令
        ftpRequest.Method = WebRequestMethods.Ftp.DeleteFile
        ftpRequest.UseBinary = True
        '執行刪除動作
        ftpResponse = ftpRequest.GetResponse
        ftpResponse.Close()
        '更新來源FTP檔案列表內容
        伺服器_wb.Refresh()
        檔案名稱_tb.Text = ""
        副檔名_tb.Text = ""
    End Sub

End Class
