' Runs the material database screen as a maximized MDI child: Load maximizes the parent, sets
' H(527) to True, prepares the comparison grids and the part-number edit right, points one browser
' at the server and one at the Desktop, and applies the parent's font size to every grid. Query
' results travel through shared state: each loader calls a query routine, then reads rows from dr
' or fills a DataSet through da, and closes conn before the next query. 讀取料號規格_01 stores the
' spec-library code in KKK2, and 讀取料號規格_02 and 讀取料號規格_03 read KKK2 to choose how many spec columns
' to show and how wide they are, so 01 has to run before either of them. Mouse and key activity
' restart the parent's idle timer. Closing the form clears H(527), runs a correction query and
' restores the parent window.
Imports System.IO.File
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    '單位更新
    Private Sub 群組碼_cb_下拉表單資料載入()
        SQL_跨介面共用.SQL_群組碼_下拉清單()
        舊群組_cb.Items.Clear()
        新群組_cb.Items.Clear()
        ' Each row's 群組碼 is added to both boxes in the same pass, so 舊群組_cb and 新群組_cb list the
        ' same codes in the same order. Both boxes are cleared first, so a reload replaces the
        ' list instead of appending to it. A query with no rows leaves both boxes empty.
        Do While dr.Read()
            Me.舊群組_cb.Items.Add(dr("群組碼"))
            Me.新群組_cb.Items.Add(dr("群組碼"))
        Loop
        conn.Close()

    End Sub

    '單位更新
    Private Sub 群組碼_cb_語轉_下拉表單資料載入()
        SQL_倉儲系統管理.SQL_群組碼_語轉_下拉清單()
        舊群組1_cb.Items.Clear()
        新群組1_cb.Items.Clear()
        ' Works like the loader above, but uses the 群組 column and fills the 舊群組1_cb and 新群組1_cb
        ' pair, which therefore always match each other.
        Do While dr.Read()
            Me.舊群組1_cb.Items.Add(dr("群組"))
            Me.新群組1_cb.Items.Add(dr("群組"))
        Loop
        conn.Close()

    End Sub

    ''' <summary>
    ''' Maximizes the parent before making this form its child and maximizing the form itself. The
    ''' row font of each grid is then set to 微軟正黑體 at the size held in the parent's 字體_NUD at this
    ''' moment.
    ''' </summary>
    Private Sub 物料資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Maximized
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' H(527) stays True while this form is open, and the Closed handler sets it back to False.
        ' 介面 is set to H527 before 語言轉換讀取 runs.
        H(527) = True '開啟視窗
        介面 = "H527"
        語言轉換讀取()
        BL1 = False
        Call 式共用1()

        小間距_ch.Checked = True
        中間距1_ch.Checked = True
        中間距2_ch.Checked = True
        中間距3_ch.Checked = True
        中間距4_ch.Checked = True
        物料群組1_Panel.Visible = False
        物料品名_語轉_dgv.Visible = False
        中間距5_ch.Checked = True
        群組碼_tb.Enabled = False
        ' Set_比對1 to Set_比對5 run here during Load and again, in the same order, from the language
        ' button handler.
        Set_比對1()
        Set_比對2()
        Set_比對3()
        Set_比對4()
        Set_比對5()

        ' Only one hard-coded user name gets the permission box ticked and 編碼_tb enabled. Every
        ' other user gets both turned off.
        If gUserName = "陳大文" Then
            修改料號權限_ch.Checked = True
            編碼_tb.Enabled = True
        Else
            修改料號權限_ch.Checked = False
            編碼_tb.Enabled = False
        End If

        ' Target1 is Target with AA(1) and a trailing slash appended, and it becomes the server
        ' browser's address on the next line.
        Target1 = Target + AA(1) + "/"

        ' New Uri throws UriFormatException when Target1 is not a well-formed absolute URI. That
        ' would end Load here, before the grid fonts below are set.
        Me.伺服器_wb.Url = New Uri(Target1)
        Me.本機_wb.Navigate(My.Computer.FileSystem.SpecialDirectories.Desktop)
        物料群組_語言_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料群組_語言2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料群組_語言3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料群組_語言4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料群組_語言5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料品名_語轉_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料編碼_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        規格表頭_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        未指定表頭_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料明細1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料明細2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料明細3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料資訊3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料明細4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        物料明細5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        比對1_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        比對2_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        比對3_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        比對4_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        比對5_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub

    ''' <summary>
    ''' Runs on every close, whatever the user did while the form was open.
    ''' </summary>
    Private Sub 物料資料庫_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(527) = False
        Call SQL_倉儲系統管理.SQL_物料資料庫_修正1()
        ' Undoes the maximize done in Load. The parent returns to Normal even if it was already
        ' maximized before this form opened.
        TORRIDOR_ERP_SYS.WindowState = FormWindowState.Normal
    End Sub

    '轉換字體
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs)
        介面 = "H527"
        ' Rereads the language data with 介面 set to H527, then rebuilds the group grids, the five
        ' comparison grids, the list, the spec library and the control tables in the order below.
        Call 語言轉換讀取()
        Call Set_物料群組_語轉()
        Call Set_物料群組()
        Call Set_比對1()
        Call Set_比對2()
        Call Set_比對3()
        Call Set_比對4()
        Call Set_比對5()
        Call Set_清單1()

        Call Set_物料規格庫()
        Call 物料資訊控制表()
        Call 物料資訊控制表1()
        Call 物料資訊控制表2()
        Call 物料資訊控制表3()

        Call Set_物料資訊控制表未新增()

        ' The drop-downs are reloaded last. Each loader clears its boxes first, so repeated clicks
        ' do not duplicate entries.
        Call 群組碼_cb_語轉_下拉表單資料載入()
        Call 群組碼_cb_下拉表單資料載入()
    End Sub

#Region "閒置"
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Setting timeNow to 0 and then turning the parent's Timer1 off and on again restarts its
        ' interval from zero. Any mouse movement over the form therefore postpones the timer's
        ' next tick.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' A form gets KeyPress only when it has focus itself or KeyPreview is True, as it is here.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        ' Applies the same reset as the MouseMove handler, so typing also counts as activity.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
#End Region

#Region "系統設定"

    ''' <summary>
    ''' Takes only the first row of each query. If a query returns no rows, KKK2, KKK3, KKK4, AAA1
    ''' to AAA8 and their PA copies keep the values they held before.
    ''' </summary>
    Private Sub 讀取料號規格_01()
        '讀取料號規格
        Call SQL_跨介面共用.SQL_物料資訊控制表_原則查詢()
        If dr.Read Then
            ' KKK2 holds the spec-library code that 讀取料號規格_02 and 讀取料號規格_03 compare against SQLB03
            ' to SQLB08.
            KKK2 = dr("規格庫編號")
            PA = KKK2
            KKK3 = dr("規格庫抬頭指定")
            PA3 = KKK3
            KKK4 = dr("群組碼")
            PA1 = KKK4
        End If
        conn.Close()

        '讀取規格庫
        Call SQL_跨介面共用.SQL_規格庫抬頭讀取()
        ' Each header from A1 to A8 is stored twice, in AAA1 to AAA8 and in PA4 to PA11. The PA
        ' number is therefore three higher than the A number: A1 goes to PA4 and A8 goes to PA11.
        If dr.Read Then
            AAA1 = dr("A1")
            PA4 = dr("A1")
            AAA2 = dr("A2")
            PA5 = dr("A2")
            AAA3 = dr("A3")
            PA6 = dr("A3")
            AAA4 = dr("A4")
            PA7 = dr("A4")
            AAA5 = dr("A5")
            PA8 = dr("A5")
            AAA6 = dr("A6")
            PA9 = dr("A6")
            AAA7 = dr("A7")
            PA10 = dr("A7")
            AAA8 = dr("A8")
            PA11 = dr("A8")
        End If
        conn.Close()

    End Sub

    ''' <summary>
    ''' Rebinds 物料明細1_dgv to the material-list query and then lays out its columns by index. The
    ''' query must return at least 24 columns in the order given by the index comments; with fewer,
    ''' Columns(23) throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub 讀取料號規格_02()
        Dim ds As DataSet = New DataSet
        物料明細1_dgv.DataSource = Nothing
        ds.Clear()
        物料明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料明細1_dgv.ColumnHeadersHeight = 25
        物料明細1_dgv.RowTemplate.Height = 25
        物料明細1_dgv.AllowUserToAddRows = False
        Call SQL_倉儲系統管理.SQL_物料規格表_物料清單()
        da.Fill(ds)
        物料明細1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' Column 2 is shown only when PartNo_ch is ticked, and it is made read-only below either
        ' way.
        If PartNo_ch.Checked = False Then
            物料明細1_dgv.Columns(2).Visible = False
        Else
            物料明細1_dgv.Columns(2).Visible = True
        End If

        物料明細1_dgv.Columns(0).Visible = False '[物料編號]
        物料明細1_dgv.Columns(1).Visible = False '[群組編號]
        物料明細1_dgv.Columns(3).Visible = False '[物料品名]

        '過程抬頭處理已經物料規格庫未指定的名稱
        物料明細1_dgv.Columns(12).FillWeight = 70 '[物料單位]
        物料明細1_dgv.Columns(2).Width = 135
        物料明細1_dgv.Columns(13).Visible = False '[有效日期_起始日]
        物料明細1_dgv.Columns(14).FillWeight = 70 '[物料單價]
        物料明細1_dgv.Columns(15).FillWeight = 40 '[序]
        物料明細1_dgv.Columns(16).Visible = False '[規格庫編號]
        物料明細1_dgv.Columns(17).Visible = False '[規格抬頭1_ch]
        物料明細1_dgv.Columns(18).Visible = False '[規格抬頭2_ch]
        物料明細1_dgv.Columns(19).Visible = False '[規格抬頭3_ch]
        物料明細1_dgv.Columns(20).Visible = False '[規格抬頭4_ch]
        物料明細1_dgv.Columns(21).Visible = False '[規格抬頭5_ch]
        物料明細1_dgv.Columns(22).Visible = False '[規格抬頭6_ch]
        物料明細1_dgv.Columns(23).Visible = False '[規格抬頭7_ch]
        物料明細1_dgv.Columns(23).Visible = False '[規格抬頭8_ch]
        '可修改成可修改
        物料明細1_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        '[物料編號]只能閱讀
        物料明細1_dgv.Columns(2).ReadOnly = True

        物料明細1_dgv.Columns(12).DefaultCellStyle.Format = "#,##0" '列數值的顯示格式  
        物料明細1_dgv.Columns(14).DefaultCellStyle.Format = "#,##0" '列數值的顯示格式  

        物料明細1_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細1_dgv.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        物料明細1_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細1_dgv.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' The digit in the code equals the number of spec columns shown from column 4 onward.
        ' SQLB03 shows columns 4 to 6, SQLB05 shows 4 to 8 and SQLB08 shows 4 to 11. In every case
        ' the weights add up to 640 (213+213+214, 4×160, 5×128, 106+107+106+107+106+108,
        ' 91+92+91+92+91+92+91, 8×80), so the spec area keeps the same share of the width whatever
        ' the count. Any other KKK2 value leaves columns 4 to 11 untouched by this block.
        If KKK2 = "SQLB03" Then
            物料明細1_dgv.Columns(7).Visible = False '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = False '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 213 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 213 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 214 '[規格抬頭3_ch]
            '依序增加
        ElseIf KKK2 = "SQLB04" Then
            物料明細1_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = False '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 160 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 160 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 160 '[規格抬頭3_ch]
            物料明細1_dgv.Columns(7).FillWeight = 160 '[規格抬頭4_ch]
            '依序增加
        ElseIf KKK2 = "SQLB05" Then
            物料明細1_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 128 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 128 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 128 '[規格抬頭3_ch]
            物料明細1_dgv.Columns(7).FillWeight = 128 '[規格抬頭4_ch]
            物料明細1_dgv.Columns(8).FillWeight = 128 '[規格抬頭5_ch]
            '依序增加
        ElseIf KKK2 = "SQLB06" Then
            物料明細1_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 106 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 107 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 106 '[規格抬頭3_ch]
            物料明細1_dgv.Columns(7).FillWeight = 107 '[規格抬頭4_ch]
            物料明細1_dgv.Columns(8).FillWeight = 106 '[規格抬頭5_ch]
            物料明細1_dgv.Columns(9).FillWeight = 108 '[規格抬頭6_ch]
            '依序增加
        ElseIf KKK2 = "SQLB07" Then
            物料明細1_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = True '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 91 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 92 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 91 '[規格抬頭3_ch]
            物料明細1_dgv.Columns(7).FillWeight = 92 '[規格抬頭4_ch]
            物料明細1_dgv.Columns(8).FillWeight = 91 '[規格抬頭5_ch]
            物料明細1_dgv.Columns(9).FillWeight = 92 '[規格抬頭6_ch]
            物料明細1_dgv.Columns(10).FillWeight = 91 '[規格抬頭7_ch]
            '依序增加
        ElseIf KKK2 = "SQLB08" Then
            物料明細1_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細1_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細1_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細1_dgv.Columns(10).Visible = True '[規格抬頭8_ch]
            物料明細1_dgv.Columns(11).Visible = True '[空白欄]
            '依序增加
            物料明細1_dgv.Columns(4).FillWeight = 80 '[規格抬頭1_ch]
            物料明細1_dgv.Columns(5).FillWeight = 80 '[規格抬頭2_ch]
            物料明細1_dgv.Columns(6).FillWeight = 80 '[規格抬頭3_ch]
            物料明細1_dgv.Columns(7).FillWeight = 80 '[規格抬頭4_ch]
            物料明細1_dgv.Columns(8).FillWeight = 80 '[規格抬頭5_ch]
            物料明細1_dgv.Columns(9).FillWeight = 80 '[規格抬頭6_ch]
            物料明細1_dgv.Columns(10).FillWeight = 80 '[規格抬頭7_ch]
            物料明細1_dgv.Columns(11).FillWeight = 80 '[空白欄]

        End If
        '依序增加套料的順序
        Dim i3 As Integer = 物料明細1_dgv.Rows.Count - 1
        ' Numbers the rows 1 to n in column 15 in display order; for example, three rows get 1, 2,
        ' 3. With AllowUserToAddRows off there is no blank new row to number. An empty result
        ' gives i3 = -1, so the loop does not run.
        For x2 As Integer = 0 To i3
            物料明細1_dgv.Item(15, x2).Value = x2 + 1
        Next
    End Sub

    ''' <summary>
    ''' Does the same load and layout as 讀取料號規格_02, but into 物料明細3_dgv. Here column 2 is always
    ''' hidden, and an unbound Pick check-box column is added after the query columns.
    ''' </summary>
    Private Sub 讀取料號規格_03()
        ' Removes the Pick column left by an earlier call before rebinding, so each call ends with
        ' a single Pick column. The test passes only once the grid holds more than 16 columns, as
        ' it does after an earlier load that added Pick.
        If 物料明細3_dgv.Columns.Count.ToString > 16 Then 物料明細3_dgv.Columns.Remove("Pick")
        Dim ds As DataSet = New DataSet
        物料明細3_dgv.DataSource = Nothing
        ds.Clear()
        物料明細3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料明細3_dgv.ColumnHeadersHeight = 25
        物料明細3_dgv.RowTemplate.Height = 25
        物料明細3_dgv.AllowUserToAddRows = False
        Call SQL_倉儲系統管理.SQL_物料規格表_物料清單()
        da.Fill(ds)
        物料明細3_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' Inserting at index 24 places Pick after columns 0 to 23, so the indices used below keep
        ' pointing at the same query columns. The insert needs the bound table to have at least 24
        ' columns.
        Dim codCol As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
        codCol.FillWeight = 50
        codCol.HeaderText = "Pick"
        codCol.Name = "Pick"
        物料明細3_dgv.Columns.Insert(24, codCol)


        物料明細3_dgv.Columns(0).Visible = False '[物料編號]
        物料明細3_dgv.Columns(1).Visible = False '[群組編號]
        物料明細3_dgv.Columns(2).Visible = False '[物料料號]
        物料明細3_dgv.Columns(3).Visible = False '[物料品名]


        '過程抬頭處理已經物料規格庫未指定的名稱
        物料明細3_dgv.Columns(12).FillWeight = 70 '[物料單位]
        物料明細3_dgv.Columns(2).FillWeight = 135
        物料明細3_dgv.Columns(13).Visible = False '[有效日期_起始日]
        物料明細3_dgv.Columns(14).FillWeight = 70 '[物料單價]
        物料明細3_dgv.Columns(15).FillWeight = 40 '[序]
        物料明細3_dgv.Columns(16).Visible = False '[規格庫編號]
        物料明細3_dgv.Columns(17).Visible = False '[規格抬頭1_ch]
        物料明細3_dgv.Columns(18).Visible = False '[規格抬頭2_ch]
        物料明細3_dgv.Columns(19).Visible = False '[規格抬頭3_ch]
        物料明細3_dgv.Columns(20).Visible = False '[規格抬頭4_ch]
        物料明細3_dgv.Columns(21).Visible = False '[規格抬頭5_ch]
        物料明細3_dgv.Columns(22).Visible = False '[規格抬頭6_ch]
        物料明細3_dgv.Columns(23).Visible = False '[規格抬頭7_ch]
        物料明細3_dgv.Columns(23).Visible = False '[規格抬頭8_ch]
        '可修改成可修改
        物料明細3_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        '[物料編號]只能閱讀
        物料明細3_dgv.Columns(2).ReadOnly = True

        物料明細3_dgv.Columns(12).DefaultCellStyle.Format = "#,##0" '列數值的顯示格式  
        物料明細3_dgv.Columns(14).DefaultCellStyle.Format = "#,##0" '列數值的顯示格式  

        物料明細3_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細3_dgv.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        物料明細3_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細3_dgv.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        ' Uses the same SQLB03 to SQLB08 layout as 讀取料號規格_02, with a total spec weight of 640 in
        ' each case. Keep the two blocks in step when changing either one.
        If KKK2 = "SQLB03" Then
            物料明細3_dgv.Columns(7).Visible = False '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = False '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 213 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 213 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 214 '[規格抬頭3_ch]
            '依序增加
        ElseIf KKK2 = "SQLB04" Then
            物料明細3_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = False '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 160 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 160 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 160 '[規格抬頭3_ch]
            物料明細3_dgv.Columns(7).FillWeight = 160 '[規格抬頭4_ch]
            '依序增加
        ElseIf KKK2 = "SQLB05" Then
            物料明細3_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = False '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 128 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 128 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 128 '[規格抬頭3_ch]
            物料明細3_dgv.Columns(7).FillWeight = 128 '[規格抬頭4_ch]
            物料明細3_dgv.Columns(8).FillWeight = 128 '[規格抬頭5_ch]
            '依序增加
        ElseIf KKK2 = "SQLB06" Then
            物料明細3_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = False '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 106 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 107 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 106 '[規格抬頭3_ch]
            物料明細3_dgv.Columns(7).FillWeight = 107 '[規格抬頭4_ch]
            物料明細3_dgv.Columns(8).FillWeight = 106 '[規格抬頭5_ch]
            物料明細3_dgv.Columns(9).FillWeight = 108 '[規格抬頭6_ch]
            '依序增加
        ElseIf KKK2 = "SQLB07" Then
            物料明細3_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = True '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = False '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 91 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 92 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 91 '[規格抬頭3_ch]
            物料明細3_dgv.Columns(7).FillWeight = 92 '[規格抬頭4_ch]
            物料明細3_dgv.Columns(8).FillWeight = 91 '[規格抬頭5_ch]
            物料明細3_dgv.Columns(9).FillWeight = 92 '[規格抬頭6_ch]
            物料明細3_dgv.Columns(10).FillWeight = 91 '[規格抬頭7_ch]
            '依序增加
        ElseIf KKK2 = "SQLB08" Then
            物料明細3_dgv.Columns(7).Visible = True '[規格抬頭5_ch]
            物料明細3_dgv.Columns(8).Visible = True '[規格抬頭6_ch]
            物料明細3_dgv.Columns(9).Visible = True '[規格抬頭7_ch]
            物料明細3_dgv.Columns(10).Visible = True '[規格抬頭8_ch]
            物料明細3_dgv.Columns(11).Visible = True '[空白欄]
            '依序增加
            物料明細3_dgv.Columns(4).FillWeight = 80 '[規格抬頭1_ch]
            物料明細3_dgv.Columns(5).FillWeight = 80 '[規格抬頭2_ch]
            物料明細3_dgv.Columns(6).FillWeight = 80 '[規格抬頭3_ch]
            物料明細3_dgv.Columns(7).FillWeight = 80 '[規格抬頭4_ch]
            物料明細3_dgv.Columns(8).FillWeight = 80 '[規格抬頭5_ch]
            物料明細3_dgv.Columns(9).FillWeight = 80 '[規格抬頭6_ch]
            物料明細3_dgv.Columns(10).FillWeight = 80 '[規格抬頭7_ch]
            物料明細3_dgv.Columns(11).FillWeight = 80 '[空白欄]
        End If
        '依序增加套料的順序
        Dim i3 As Integer = 物料明細3_dgv.Rows.Count - 1
        ' Every row starts unticked and gets its 1-based sequence number in column 15, so a reload
        ' clears any earlier Pick ticks.
        For x2 As Integer = 0 To i3
            物料明細3_dgv.Item("Pick", x2).Value = False
            物料明細3_dgv.Item(15, x2).Value = x2 + 1
        Next
    End Sub

#End Region

End Class
