' Loads the grids on the contract sign-back form: picture libraries with their status, contracts
' filtered by keyword and contract number, and the "報價" and "合約" picture lists of the current
' contract. Each loader follows the same order: put the query inputs in shared fields (PA, PA1,
' PA2, PA46, 圖片庫), call a SQL helper, fill a new DataSet through the shared da, bind its first
' table, then close the shared conn. The picture loaders then set DGVX to 0 and show that row's
' image in a PictureBox, read through the shared dr.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class 合約文件簽回存檔
    Inherits Form

    ''' <summary>
    ''' Sets header texts 165 and 166 in the shared 表头 array before querying, then gives the first
    ''' column five times the fill share of the second (100 against 20).
    ''' </summary>
    Private Sub Set_合約文件圖庫資料庫狀態()
        Dim mySet As New DataSet
        圖庫清單_dgv.DataSource = Nothing
        mySet.Clear()
        圖庫清單_dgv.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖庫清單_dgv.ColumnHeadersHeight = 25
        圖庫清單_dgv.AllowUserToAddRows = False
        表頭(165) = "資料庫"
        表頭(166) = "狀態"
        SQL_系統設定.SQL_工程文件資料庫管理查詢()
        ' Fill runs on the shared da, so the helper call just above must come first.
        da.Fill(mySet)
        圖庫清單_dgv.DataSource = mySet.Tables(0)
        conn.Close()
        圖庫清單_dgv.Columns(0).FillWeight = 100
        圖庫清單_dgv.Columns(1).FillWeight = 20
    End Sub
    Private Sub Set_合約清單()
        Dim mySet As New DataSet
        合約_dgv.DataSource = Nothing
        mySet.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 40
        合約_dgv.AllowUserToAddRows = False
        ' The filter values go into shared fields before the query helper is called.
        PA = 關鍵字搜尋_tb.Text
        PA46 = 合約編號1_cb.Text
        SQL_業務系統管理.SQL_合約清單_簽回存檔()
        da.Fill(mySet)
        合約_dgv.DataSource = mySet.Tables(0)
        conn.Close()
        合約_dgv.Columns(0).FillWeight = 100
        合約_dgv.Columns("工程名稱_中").FillWeight = 250
        合約_dgv.Columns("報價簽回").FillWeight = 40
        合約_dgv.Columns("合約簽回").FillWeight = 40
        合約_dgv.Columns("請款簽回").FillWeight = 40
        合約_dgv.Columns("執行驗收").FillWeight = 40
        合約_dgv.Columns("驗收簽回").FillWeight = 40
        合約_dgv.Columns("開始保固").FillWeight = 40
        合約_dgv.Columns("其他文件").FillWeight = 40
        合約_dgv.Columns("保固簽回").FillWeight = 40
        合約_dgv.Columns(0).ReadOnly = True

        ' 放大 switches the same twelve columns between shown and hidden, and column 0 is not
        ' touched.
        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
            合約_dgv.Columns("客戶名稱").Visible = True
            合約_dgv.Columns("工程名稱_英").Visible = True
            合約_dgv.Columns("報價簽回").Visible = True
            合約_dgv.Columns("合約簽回").Visible = True
            合約_dgv.Columns("請款簽回").Visible = True
            合約_dgv.Columns("執行驗收").Visible = True
            合約_dgv.Columns("驗收簽回").Visible = True
            合約_dgv.Columns("開始保固").Visible = True
            合約_dgv.Columns("保固簽回").Visible = True
            合約_dgv.Columns("其他文件").Visible = True
            合約_dgv.Columns("簽回檔圖庫").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
            合約_dgv.Columns("客戶名稱").Visible = False
            合約_dgv.Columns("工程名稱_英").Visible = False
            合約_dgv.Columns("報價簽回").Visible = False
            合約_dgv.Columns("合約簽回").Visible = False
            合約_dgv.Columns("請款簽回").Visible = False
            合約_dgv.Columns("執行驗收").Visible = False
            合約_dgv.Columns("驗收簽回").Visible = False
            合約_dgv.Columns("開始保固").Visible = False
            合約_dgv.Columns("保固簽回").Visible = False
            合約_dgv.Columns("其他文件").Visible = False
            合約_dgv.Columns("簽回檔圖庫").Visible = False
        End If
    End Sub

    Private Sub Set_工程日報圖片1()
        Dim mySet As New DataSet
        圖片清單1_dgv.DataSource = Nothing
        mySet.Clear()
        圖片清單1_dgv.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單1_dgv.ColumnHeadersHeight = 25
        圖片清單1_dgv.AllowUserToAddRows = False
        圖片清單1_dgv.RowTemplate.Height = 列高
        ' An empty library box falls back to 圖片資料庫指定. 圖片庫 must be set before the picture-database
        ' connection helper runs.
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        ' PA2 picks the document kind. This loader uses "報價" and Set_工程日報圖片2 uses "合約", and the
        ' two are otherwise the same.
        PA2 = "報價"
        SQL_連線字串.SQL_連線字串_圖片資料庫()
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(mySet)
        圖片清單綁定(圖片清單1_dgv, mySet.Tables(0))
        conn.Close()
        圖片清單1_dgv.Columns(0).ReadOnly = True

        ' With at least one row, DGVX = 0 makes 圖片清單讀取1 show the first listed picture. With none,
        ' the preview is cleared.
        If 圖片清單1_dgv.Rows.Count > 0 Then
            DGVX = 0
            Call 圖片清單讀取1()
        Else
            圖片1_pb.Image = Nothing
        End If

        ' If "IMG" is missing or not an image column, this cast or the next line throws. Zoom fits
        ' each image into the row height 列高.
        Dim imgColumn As DataGridViewImageColumn = CType(圖片清單1_dgv.Columns("IMG"), DataGridViewImageColumn)
        imgColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub

    ''' <summary>
    ''' Shows the picture for row DGVX of 圖片清單1_dgv. It sets PA1, PA2 and 圖片庫 itself rather than
    ''' relying on its caller.
    ''' </summary>
    Private Sub 圖片清單讀取1()
        圖片1_pb.Image = Nothing
        PA1 = 合約編號_tb.Text
        PA2 = "報價"
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        SQL_連線字串.SQL_連線字串_圖片資料庫()
        ' DGVX must be a valid row index here. The row's "Item" value becomes PA3 for the read
        ' helper.
        PA3 = 圖片清單1_dgv.Item("Item", DGVX).Value.ToString
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片讀取()
        ' Each row read replaces the image, so the last row wins. With no rows the box stays empty
        ' from the clear above. The MemoryStream stays open because Image.FromStream needs it for
        ' the image's lifetime.
        Do While dr.Read
            Dim data As Byte() = {}
            data = dr("圖片")
            Dim ms As New IO.MemoryStream(data)
            圖片1_pb.Image = Image.FromStream(ms)
        Loop
        conn.Close()
        圖片1_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Same steps as Set_工程日報圖片1, but for "合約" into 圖片清單2_dgv and 圖片2_pb.
    ''' </summary>
    Private Sub Set_工程日報圖片2()
        Dim mySet As New DataSet
        圖片清單2_dgv.DataSource = Nothing
        mySet.Clear()
        圖片清單2_dgv.ColumnHeadersHeightSizeMode = Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片清單2_dgv.ColumnHeadersHeight = 25
        圖片清單2_dgv.AllowUserToAddRows = False
        圖片清單2_dgv.RowTemplate.Height = 列高
        If 簽回檔圖庫_tb.Text = "" Then
            圖片庫 = 圖片資料庫指定
        Else
            圖片庫 = 簽回檔圖庫_tb.Text
        End If
        PA1 = 合約編號_tb.Text
        PA2 = "合約"
        SQL_連線字串.SQL_連線字串_圖片資料庫()
        SQL_業務系統管理.SQL_合約清單_簽回存檔_圖片清單()
        da.Fill(mySet)
        圖片清單綁定(圖片清單2_dgv, mySet.Tables(0))
        conn.Close()
        圖片清單2_dgv.Columns(0).ReadOnly = True

        If 圖片清單2_dgv.Rows.Count > 0 Then
            DGVX = 0
            Call 圖片清單讀取2()
        Else
            圖片2_pb.Image = Nothing
        End If
        Dim imgColumn As DataGridViewImageColumn = CType(圖片清單2_dgv.Columns("IMG"), DataGridViewImageColumn)
        imgColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
    End Sub

End Class
