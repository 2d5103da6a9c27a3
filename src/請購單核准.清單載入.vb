' Loads the grids and the warehouse combo box of the requisition approval form from the database,
' and rewrites the detail rows for display. Each loader first calls a SQL_ helper that leaves the
' shared da, dr and conn ready, then fills a DataSet or reads dr, and closes conn. The helper must
' therefore run before Fill or Read, and conn is closed before the next query opens it. Set_請購單清單1
' joins each detail row's spec columns into one text, using labels fetched once per header group,
' and 作業選擇 copies PA, PA1 and PA2 into the header fields before reloading the list.
Imports System.Data.SqlClient
Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the detail grid, then rewrites the 表頭(13) cell of each row into one spec text built
    ''' from that cell and then cells A2 to A8, in that order, joined by "、". With 詳細資料2_ch checked
    ''' each part carries its label from AAA1 to AAA8, so labels 長, 寬 with values 100, 50 give
    ''' 長=100、寬=50. Unchecked, the same row gives 100、50. Empty cells are skipped and leave no extra
    ''' separator.
    ''' </summary>
    Private Sub Set_請購單清單1()

        Dim ds1 As New DataSet

        請購明細1_dgv.DataSource = Nothing
        ds1.Clear()

        請購明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請購明細1_dgv.ColumnHeadersHeight = 25

        請購明細1_dgv.AllowUserToAddRows = False
        請購明細1_dgv.RowTemplate.Height = 35
        ' The helper prepares da for the detail query, so it has to run before the Fill below.
        SQL_請採購系統管理.SQL_建築物料請購單核准_請購單清單()
        da.Fill(ds1)
        請購明細1_dgv.DataSource = ds1.Tables(0)
        ' The grid keeps the filled table after conn is closed, so later edits to its cells need
        ' no open connection.
        conn.Close()

        ' Column 20 is shown and the 圖檔 column is set to zoom its images. The assignment to a
        ' DataGridViewImageColumn requires 圖檔 to be bound as an image column.
        If 低網速模式 = False Then
            請購明細1_dgv.Columns(20).FillWeight = 80
            請購明細1_dgv.Columns(20).Visible = True
            Dim im As DataGridViewImageColumn = 請購明細1_dgv.Columns("圖檔")
            im.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            ' In low bandwidth mode column 20 is hidden only when the grid has exactly 21 columns.
            ' Any other count leaves every column as bound.
            If 請購明細1_dgv.Columns.Count = 21 Then
                請購明細1_dgv.Columns(20).Visible = False
            End If

        End If
        ' Labels start empty, so the first group's labels come only from its own lookup.
        AAA1 = ""
        AAA2 = ""
        AAA3 = ""
        AAA4 = ""
        AAA5 = ""
        AAA6 = ""
        AAA7 = ""
        AAA8 = ""
        ' An empty grid skips the loop. Row i of 請購明細1_dgv is read and overwritten for every
        ' row here.
        For i = 0 To 請購明細1_dgv.Rows.Count - 1 '建立表頭

            ' Labels are fetched for row 0, and again only where 規格庫抬頭指定 differs from the row just
            ' before. A run of equal headers costs one query, and a header that reappears after a
            ' different one is queried again.
            If i = 0 Then '建立表頭
                ' The lookup is keyed on 規格庫抬頭指定, plus the selected system language.
                PA3 = 請購明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                PA20 = 系統語言_cb.Text
                SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
                ' If no header row comes back, AAA1 to AAA8 are left empty, not kept from the
                ' previous group.
                If dr.Read Then
                    AAA1 = dr.Item("A1")
                    AAA2 = dr.Item("A2")
                    AAA3 = dr.Item("A3")
                    AAA4 = dr.Item("A4")
                    AAA5 = dr.Item("A5")
                    AAA6 = dr.Item("A6")
                    AAA7 = dr.Item("A7")
                    AAA8 = dr.Item("A8")
                End If
                ' conn is closed once the single label row is read, before the loop can issue the
                ' next lookup.
                conn.Close()
            Else
                '先判斷不同抬頭
                If 請購明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value.ToString <> 請購明細1_dgv.Rows(i - 1).Cells("規格庫抬頭指定").Value.ToString Then
                    PA3 = 請購明細1_dgv.Rows(i).Cells("規格庫抬頭指定").Value
                    PA20 = 系統語言_cb.Text
                    SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    If dr.Read Then
                        AAA1 = dr.Item("A1")
                        AAA2 = dr.Item("A2")
                        AAA3 = dr.Item("A3")
                        AAA4 = dr.Item("A4")
                        AAA5 = dr.Item("A5")
                        AAA6 = dr.Item("A6")
                        AAA7 = dr.Item("A7")
                        AAA8 = dr.Item("A8")
                    End If
                    conn.Close()
                End If
            End If
            '讀取表單內容資料

            物料規格 = ""
            ' Both branches read the same eight cells. They differ only in the label and "=" put
            ' in front of each value.
            If 詳細資料2_ch.Checked = True Then
                ' This cell is both the first source and the destination. A DBNull cell reads
                ' as "", but a cell holding Nothing throws here.
                If 請購明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then
                    ' No separator is needed here, because 物料規格 was just reset and this is always
                    ' the first part.
                    Dim FFF1 As String = AAA1 & "=" & 請購明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = FFF1
                End If

                If 請購明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA2 & "=" & 請購明細1_dgv.Rows(i).Cells("A2").Value
                    ' A separator is added only when an earlier part exists, so a row whose first
                    ' cell is empty still starts without "、".
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA3 & "=" & 請購明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA4 & "=" & 請購明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA5 & "=" & 請購明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA6 & "=" & 請購明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA7 & "=" & 請購明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim FFF2 As String = AAA8 & "=" & 請購明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
            Else
                ' Without detail mode only the raw values are joined, so 100 and 50 become 100、50.
                If 請購明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString <> "" Then

                    Dim FFF1 As String = 請購明細1_dgv.Rows(i).Cells(表頭(13)).Value.ToString
                    物料規格 = FFF1
                End If
                If 請購明細1_dgv.Rows(i).Cells("A2").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A3").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A4").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A5").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A6").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A7").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If
                If 請購明細1_dgv.Rows(i).Cells("A8").Value.ToString <> "" Then
                    Dim FFF2 As String = 請購明細1_dgv.Rows(i).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = FFF2
                    Else
                        物料規格 = 物料規格 & "、" & FFF2
                    End If
                End If

            End If


            請購明細1_dgv.Rows(i).Cells(表頭(13)).Value = 物料規格

        Next
    End Sub
    ''' <summary>
    ''' Holds one row's spec text. It is reset at the start of each row and written back to that
    ''' row's 表頭(13) cell at the end, so between calls it keeps the last row's text.
    ''' </summary>
    Private 物料規格 As String

    ''' <summary>
    ''' Loads requests not yet approved into 未核准_dgv. Columns 0, 1, 2 and 6 stay visible with fixed
    ''' fill weights, and 3 to 5 and 7 to 11 are hidden. The query must return at least 12 columns,
    ''' or the column indexing throws.
    ''' </summary>
    Private Sub Set_清單1()

        Dim ds1 As New DataSet

        未核准_dgv.DataSource = Nothing
        ds1.Clear()

        未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未核准_dgv.ColumnHeadersHeight = 40

        未核准_dgv.AllowUserToAddRows = False
        ' The helper prepares da for the unapproved query before the Fill.
        SQL_跨介面共用.SQL_建築物料請購單申請_未核准()
        da.Fill(ds1)
        未核准_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        未核准_dgv.Columns(0).FillWeight = 120
        未核准_dgv.Columns(1).FillWeight = 160
        未核准_dgv.Columns(2).FillWeight = 90

        未核准_dgv.Columns(3).Visible = False
        未核准_dgv.Columns(4).Visible = False
        未核准_dgv.Columns(5).Visible = False
        未核准_dgv.Columns(7).Visible = False
        未核准_dgv.Columns(8).Visible = False
        未核准_dgv.Columns(9).Visible = False
        未核准_dgv.Columns(10).Visible = False
        未核准_dgv.Columns(11).Visible = False
        未核准_dgv.Columns(6).FillWeight = 120
    End Sub
    ''' <summary>
    ''' Loads approved requests into 已核准_dgv with the same column layout as Set_清單1. Its query comes
    ''' from SQL_請採購系統管理 rather than SQL_跨介面共用.
    ''' </summary>
    Private Sub Set_清單2()

        Dim ds2 As New DataSet

        已核准_dgv.DataSource = Nothing
        ds2.Clear()

        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已核准_dgv.ColumnHeadersHeight = 40

        已核准_dgv.AllowUserToAddRows = False
        SQL_請採購系統管理.SQL_建築物料請購單申請_已核准()
        da.Fill(ds2)
        已核准_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        已核准_dgv.Columns(0).FillWeight = 120
        已核准_dgv.Columns(1).FillWeight = 160
        已核准_dgv.Columns(2).FillWeight = 90

        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(6).FillWeight = 120
    End Sub

    ''' <summary>
    ''' Loads voided requests into 作廢清單_dgv with the same 12-column layout as the two lists above.
    ''' </summary>
    Private Sub Set_清單3()

        Dim ds3 As New DataSet

        作廢清單_dgv.DataSource = Nothing
        ds3.Clear()


        作廢清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        作廢清單_dgv.ColumnHeadersHeight = 40

        作廢清單_dgv.AllowUserToAddRows = False
        SQL_跨介面共用.SQL_建築物料請購單申請_作廢清單()
        da.Fill(ds3)
        作廢清單_dgv.DataSource = ds3.Tables(0)
        conn.Close()

        作廢清單_dgv.Columns(0).FillWeight = 120
        作廢清單_dgv.Columns(1).FillWeight = 160
        作廢清單_dgv.Columns(2).FillWeight = 90

        作廢清單_dgv.Columns(3).Visible = False
        作廢清單_dgv.Columns(4).Visible = False
        作廢清單_dgv.Columns(5).Visible = False
        作廢清單_dgv.Columns(7).Visible = False
        作廢清單_dgv.Columns(8).Visible = False
        作廢清單_dgv.Columns(9).Visible = False
        作廢清單_dgv.Columns(10).Visible = False
        作廢清單_dgv.Columns(11).Visible = False
        作廢清單_dgv.Columns(6).FillWeight = 120
    End Sub
    ''' <summary>
    ''' Approve and void are enabled only while 零用金選擇 is True. The request number, date and
    ''' applicant are then taken from PA, PA2 and PA1, and the detail list is reloaded.
    ''' </summary>
    Private Sub 作業選擇()
        If 零用金選擇 = True Then
            請購單核准_bt.Enabled = True
            請購單作廢_bt.Enabled = True
        Else
            請購單核准_bt.Enabled = False
            請購單作廢_bt.Enabled = False
        End If

        請購單號_tb.Text = PA
        申請日期_dtp.Value = PA2
        申請人_tb.Text = PA1
        Set_請購單清單()

    End Sub
    ''' <summary>
    ''' DTP gets a date and time joined by a hyphen in the pattern yyyy/MM/dd-HH:mm:ss, and DTP1
    ''' gets the compact date yyyyMMdd. Today and TimeOfDay are read separately.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub


    ''' <summary>
    ''' The combo items are cleared before the read, so calling this again replaces the warehouse
    ''' names instead of adding duplicates.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_跨介面共用.SQL_倉名_下拉清單()
        指定倉庫_cb.Items.Clear()
        Do While dr.Read
            指定倉庫_cb.Items.Add(dr.GetValue(dr.GetOrdinal("倉名")))
        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' ds8 is shared rather than local, so it is cleared before each Fill. A reload then replaces
    ''' the language rows instead of appending to them.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ds8.Clear()

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25

        語言_dgv.AllowUserToAddRows = False

        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)

        語言_dgv.DataSource = ds8.Tables(0)


        conn.Close()


    End Sub

End Class
