' Loads material-spec rows into the detail grids of this form, and reacts to clicks on the info
' grids by copying the clicked row into text boxes and combo boxes. Each info-grid click handler
' stores the value from column 表頭(63) in both KKK1 and PA2 before it calls 讀取料號規格_01 and a
' grid-specific loader. The loaders shown all follow one pattern: unbind the grid, call
' SQL_倉儲系統管理.SQL_物料規格表_物料清單, run da.Fill(ds), bind ds.Tables(0), call conn.Close, then hide and
' weight columns by position. The shared value KKK2 picks how many of columns 4 to 11 are shown,
' from three for "SQLB03" up to eight for "SQLB08", and in every branch the shown weights add up
' to 640.
Partial Public Class 物料資料庫
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds 物料明細4_dgv on each call. The last eight columns are addressed from the end (Count -
    ''' 8 to Count - 1) and the rest by fixed index, so the layout assumes the bound table keeps the
    ''' same column order every time. Columns 16 to 23 and four of the last eight are hidden, and
    ''' the very last column is then overwritten with a 1-based row number.
    ''' </summary>
    Private Sub 讀取料號規格_04()
        ' A new DataSet on each call, so rows from an earlier load never mix into this one.
        Dim ds As New DataSet
        '取消資料繫結
        物料明細4_dgv.DataSource = Nothing
        ds.Clear()
        '調整表頭置中
        物料明細4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料明細4_dgv.ColumnHeadersHeight = 25
        '取消自動新增空白行
        物料明細4_dgv.AllowUserToAddRows = False
        '----------------------------------------------------------------------------------
        SQL_倉儲系統管理.SQL_物料規格表_物料清單()
        da.Fill(ds)
        物料明細4_dgv.DataSource = ds.Tables(0)
        ' Every layout step below needs the columns created by the binding, so it has to stay
        ' after the DataSource assignment. For example, with a 32-column table Count - 8 is column
        ' 24 and Count - 1 is column 31. Column 2 is the only column made read-only, so with
        ' EditOnEnter every other visible cell opens for editing as soon as it gets focus.
        conn.Close()

        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 8).Visible = False '關閉OID
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 7).Visible = False '關閉Nomor_Bagian
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 6).Visible = False '關閉原始料號
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 5).Visible = False '關閉Case_Item_OID

        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 4).FillWeight = 70 '設定Row欄寬
        物料明細4_dgv.Columns(2).FillWeight = 135 '設定SO欄寬
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 3).Visible = False '關閉Status
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 2).FillWeight = 70 '設定SO欄寬為70
        物料明細4_dgv.Columns(物料明細4_dgv.Columns.Count - 1).FillWeight = 40 '設定ZONE欄寬
        物料明細4_dgv.Columns(16).Visible = False '關閉料號類別
        物料明細4_dgv.Columns(17).Visible = False '關閉群組碼
        物料明細4_dgv.Columns(18).Visible = False '關閉料號原則
        物料明細4_dgv.Columns(19).Visible = False '關閉原則說明
        物料明細4_dgv.Columns(20).Visible = False '關閉規格庫編號
        物料明細4_dgv.Columns(21).Visible = False '關閉規格庫抬頭指定
        物料明細4_dgv.Columns(22).Visible = False '關閉圖檔編號
        物料明細4_dgv.Columns(23).Visible = False '關閉單位
        物料明細4_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        物料明細4_dgv.Columns(2).ReadOnly = True '將SO欄設定成唯讀
        '設定明細庫存跟累積庫存千位符號(準留用)
        '---------------------------------------------------------------
        '設定欄位顯示方式
        物料明細4_dgv.Columns(12).DefaultCellStyle.Format = "#,##0"  '庫存數量
        物料明細4_dgv.Columns(14).DefaultCellStyle.Format = "#,##0"  '安全水位
        '設定欄位數字對齊
        物料明細4_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細4_dgv.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '標頭文字置中
        物料明細4_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細4_dgv.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' KKK2 decides how many of columns 4 to 11 show: SQLB03 shows 4 to 6, and each later code
        ' shows one more, up to SQLB08 showing 4 to 11. The weights are split so their sum stays
        ' 640 in every branch: 213+213+214, 4 × 160, 5 × 128, 106+107+106+107+106+108,
        ' 91+92+91+92+91+92+91, and 8 × 80. Columns 4 to 6 are never hidden here, and any other
        ' KKK2 value leaves 7 to 11 as the binding created them.
        If KKK2 = "SQLB03" Then
            物料明細4_dgv.Columns(7).Visible = False  '關閉AA5
            物料明細4_dgv.Columns(8).Visible = False  '關閉AA6
            物料明細4_dgv.Columns(9).Visible = False  '關閉AA7
            物料明細4_dgv.Columns(10).Visible = False  '關閉AA8
            物料明細4_dgv.Columns(11).Visible = False  '關閉OOOO

            物料明細4_dgv.Columns(4).FillWeight = 213 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 213 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 214 '設定AA3欄寬
        ElseIf KKK2 = "SQLB04" Then
            '開啟1個ZZ
            物料明細4_dgv.Columns(7).Visible = True '開啟AA5
            物料明細4_dgv.Columns(8).Visible = False '關閉AA6
            物料明細4_dgv.Columns(9).Visible = False '關閉AA7
            物料明細4_dgv.Columns(10).Visible = False '關閉AA8
            物料明細4_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細4_dgv.Columns(4).FillWeight = 160 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 160 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 160 '設定AA3欄寬
            物料明細4_dgv.Columns(7).FillWeight = 160 '設定AA5欄寬
        ElseIf KKK2 = "SQLB05" Then
            '開啟2個ZZ
            物料明細4_dgv.Columns(7).Visible = True '開啟AA5
            物料明細4_dgv.Columns(8).Visible = True '開啟AA6
            物料明細4_dgv.Columns(9).Visible = False '關閉AA7
            物料明細4_dgv.Columns(10).Visible = False '關閉AA8
            物料明細4_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細4_dgv.Columns(4).FillWeight = 128 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 128 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 128 '設定AA3欄寬
            物料明細4_dgv.Columns(7).FillWeight = 128 '設定AA5欄寬
            物料明細4_dgv.Columns(8).FillWeight = 128 '設定AA6欄寬
        ElseIf KKK2 = "SQLB06" Then
            '開啟3個ZZ
            物料明細4_dgv.Columns(7).Visible = True '開啟AA5
            物料明細4_dgv.Columns(8).Visible = True '開啟AA6
            物料明細4_dgv.Columns(9).Visible = True '開啟AA7
            物料明細4_dgv.Columns(10).Visible = False '關閉AA8
            物料明細4_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細4_dgv.Columns(4).FillWeight = 106 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 107 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 106 '設定AA3欄寬
            物料明細4_dgv.Columns(7).FillWeight = 107 '設定AA5欄寬
            物料明細4_dgv.Columns(8).FillWeight = 106 '設定AA6欄寬
            物料明細4_dgv.Columns(9).FillWeight = 108 '設定AA7欄寬
        ElseIf KKK2 = "SQLB07" Then
            '開啟4個ZZ
            物料明細4_dgv.Columns(7).Visible = True '開啟AA5
            物料明細4_dgv.Columns(8).Visible = True '開啟AA6
            物料明細4_dgv.Columns(9).Visible = True '開啟AA7
            物料明細4_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細4_dgv.Columns(11).Visible = False   '關閉OOOO

            物料明細4_dgv.Columns(4).FillWeight = 91 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 92 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 91 '設定AA3欄寬
            物料明細4_dgv.Columns(7).FillWeight = 92 '設定AA5欄寬
            物料明細4_dgv.Columns(8).FillWeight = 91 '設定AA6欄寬
            物料明細4_dgv.Columns(9).FillWeight = 92 '設定AA7欄寬
            物料明細4_dgv.Columns(10).FillWeight = 91 '設定AA8欄寬
        ElseIf KKK2 = "SQLB08" Then
            '開啟5個ZZ
            物料明細4_dgv.Columns(7).Visible = True '開啟AA5
            物料明細4_dgv.Columns(8).Visible = True '開啟AA6
            物料明細4_dgv.Columns(9).Visible = True '開啟AA7
            物料明細4_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細4_dgv.Columns(11).Visible = True   '開啟OOOO

            物料明細4_dgv.Columns(4).FillWeight = 80 '設定AA1欄寬
            物料明細4_dgv.Columns(5).FillWeight = 80 '設定AA2欄寬
            物料明細4_dgv.Columns(6).FillWeight = 80 '設定AA3欄寬
            物料明細4_dgv.Columns(7).FillWeight = 80 '設定AA5欄寬
            物料明細4_dgv.Columns(8).FillWeight = 80 '設定AA6欄寬
            物料明細4_dgv.Columns(9).FillWeight = 80 '設定AA7欄寬
            物料明細4_dgv.Columns(10).FillWeight = 80 '設定AA8欄寬
            物料明細4_dgv.Columns(11).FillWeight = 80 '設定OOOO欄寬

        End If

        ' Writes i + 1 into the last column of each row, so the first row shows 1.
        ' AllowUserToAddRows is False, so there is no placeholder row to number. These values
        ' replace whatever the fill loaded into that column of the bound table.
        For i As Integer = 0 To 物料明細4_dgv.Rows.Count - 1
            物料明細4_dgv(物料明細4_dgv.Columns.Count - 1, i).Value = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Same load and KKK2-driven layout as 讀取料號規格_04, but for 物料明細5_dgv and with a different fixed
    ''' part. All of the last four columns end up hidden. Columns 16 to 23 stay visible at weight 25
    ''' each, and no row numbers are written.
    ''' </summary>
    Private Sub 讀取料號規格_05()

        Dim ds As New DataSet
        '取消資料繫結
        物料明細5_dgv.DataSource = Nothing
        ds.Clear()
        '調整表頭置中
        物料明細5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料明細5_dgv.ColumnHeadersHeight = 25
        '取消自動新增空白行
        物料明細5_dgv.AllowUserToAddRows = False
        '----------------------------------------------------------------------------------
        SQL_倉儲系統管理.SQL_物料規格表_物料清單()
        ' As in 讀取料號規格_04, every positional index below assumes the same column order in
        ' ds.Tables(0), and Tables(0) throws if ds holds no table after the fill.
        da.Fill(ds)
        物料明細5_dgv.DataSource = ds.Tables(0)
        ' The "#,##0" format set below shows 1234567 as 1,234,567, with the separator taken from
        ' the current culture. It rounds fractions (12.6 shows as 13) and only affects cells that
        ' hold numbers, not text.
        conn.Close()

        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 8).Visible = False '關閉OID
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 7).Visible = False '關閉Nomor_Bagian
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 6).Visible = False '關閉原始料號
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 5).Visible = False '關閉Case_Item_OID

        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 4).FillWeight = 70 '設定Row欄寬
        物料明細5_dgv.Columns(2).FillWeight = 135 '設定SO欄寬
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 3).Visible = False '關閉Status
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 2).Visible = False '關閉SO欄
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 1).Visible = False '關閉ZONE欄
        物料明細5_dgv.Columns(物料明細5_dgv.Columns.Count - 4).Visible = False '關閉Row欄
        物料明細5_dgv.Columns(16).FillWeight = 25 '設定類別欄寬
        物料明細5_dgv.Columns(17).FillWeight = 25 '設定群組碼欄寬
        物料明細5_dgv.Columns(19).FillWeight = 25 '設定原則說明欄寬
        物料明細5_dgv.Columns(20).FillWeight = 25 '設定規格庫編號欄寬
        物料明細5_dgv.Columns(21).FillWeight = 25 '設定規格庫抬頭指定欄寬
        物料明細5_dgv.Columns(22).FillWeight = 25 '設定圖檔編號欄寬
        物料明細5_dgv.Columns(23).FillWeight = 25 '設定單位欄寬
        物料明細5_dgv.Columns(18).FillWeight = 25 '設定料號原則欄寬

        物料明細5_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        物料明細5_dgv.Columns(2).ReadOnly = True '將SO欄設定成唯讀
        '設定明細庫存跟累積庫存千位符號(準留用)
        '---------------------------------------------------------------
        '設定欄位顯示方式
        物料明細5_dgv.Columns(12).DefaultCellStyle.Format = "#,##0" '庫存數量
        物料明細5_dgv.Columns(14).DefaultCellStyle.Format = "#,##0" '安全水位
        '設定欄位數字對齊
        物料明細5_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細5_dgv.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '標頭文字置中
        物料明細5_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細5_dgv.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Same branch table as 讀取料號規格_04: whichever of SQLB03 to SQLB08 KKK2 holds, the visible
        ' weights among columns 4 to 11 sum to 640. Against the weight of 25 given to columns 16
        ' to 23, those columns take most of the width.
        If KKK2 = "SQLB03" Then
            物料明細5_dgv.Columns(7).Visible = False '關閉AA5
            物料明細5_dgv.Columns(8).Visible = False '關閉AA6
            物料明細5_dgv.Columns(9).Visible = False '關閉AA7
            物料明細5_dgv.Columns(10).Visible = False '關閉AA8
            物料明細5_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細5_dgv.Columns(4).FillWeight = 213 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 213 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 214 '設定AA3欄寬
        ElseIf KKK2 = "SQLB04" Then
            '開啟1個ZZ
            物料明細5_dgv.Columns(7).Visible = True '開啟AA5
            物料明細5_dgv.Columns(8).Visible = False '關閉AA6
            物料明細5_dgv.Columns(9).Visible = False '關閉AA7
            物料明細5_dgv.Columns(10).Visible = False '關閉AA8
            物料明細5_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細5_dgv.Columns(4).FillWeight = 160 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 160 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 160 '設定AA3欄寬
            物料明細5_dgv.Columns(7).FillWeight = 160 '設定AA5欄寬
        ElseIf KKK2 = "SQLB05" Then
            '開啟2個ZZ
            物料明細5_dgv.Columns(7).Visible = True '開啟AA5
            物料明細5_dgv.Columns(8).Visible = True '開啟AA6
            物料明細5_dgv.Columns(9).Visible = False '關閉AA7
            物料明細5_dgv.Columns(10).Visible = False '關閉AA8
            物料明細5_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細5_dgv.Columns(4).FillWeight = 128 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 128 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 128 '設定AA3欄寬
            物料明細5_dgv.Columns(7).FillWeight = 128 '設定AA5欄寬
            物料明細5_dgv.Columns(8).FillWeight = 128 '設定AA6欄寬
        ElseIf KKK2 = "SQLB06" Then
            '開啟3個ZZ
            物料明細5_dgv.Columns(7).Visible = True '開啟AA5
            物料明細5_dgv.Columns(8).Visible = True '開啟AA6
            物料明細5_dgv.Columns(9).Visible = True '開啟AA7
            物料明細5_dgv.Columns(10).Visible = False '關閉AA8
            物料明細5_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細5_dgv.Columns(4).FillWeight = 106 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 107 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 106 '設定AA3欄寬
            物料明細5_dgv.Columns(7).FillWeight = 107 '設定AA5欄寬
            物料明細5_dgv.Columns(8).FillWeight = 106 '設定AA6欄寬
            物料明細5_dgv.Columns(9).FillWeight = 108 '設定AA7欄寬
        ElseIf KKK2 = "SQLB07" Then
            '開啟4個ZZ
            物料明細5_dgv.Columns(7).Visible = True '開啟AA5
            物料明細5_dgv.Columns(8).Visible = True '開啟AA6
            物料明細5_dgv.Columns(9).Visible = True '開啟AA7
            物料明細5_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細5_dgv.Columns(11).Visible = False   '關閉OOOO

            物料明細5_dgv.Columns(4).FillWeight = 91 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 92 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 91 '設定AA3欄寬
            物料明細5_dgv.Columns(7).FillWeight = 92 '設定AA5欄寬
            物料明細5_dgv.Columns(8).FillWeight = 91 '設定AA6欄寬
            物料明細5_dgv.Columns(9).FillWeight = 92 '設定AA7欄寬
            物料明細5_dgv.Columns(10).FillWeight = 91 '設定AA8欄寬
        ElseIf KKK2 = "SQLB08" Then
            '開啟5個ZZ
            物料明細5_dgv.Columns(7).Visible = True '開啟AA5
            物料明細5_dgv.Columns(8).Visible = True '開啟AA6
            物料明細5_dgv.Columns(9).Visible = True '開啟AA7
            物料明細5_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細5_dgv.Columns(11).Visible = True   '開啟OOOO

            物料明細5_dgv.Columns(4).FillWeight = 80 '設定AA1欄寬
            物料明細5_dgv.Columns(5).FillWeight = 80 '設定AA2欄寬
            物料明細5_dgv.Columns(6).FillWeight = 80 '設定AA3欄寬
            物料明細5_dgv.Columns(7).FillWeight = 80 '設定AA5欄寬
            物料明細5_dgv.Columns(8).FillWeight = 80 '設定AA6欄寬
            物料明細5_dgv.Columns(9).FillWeight = 80 '設定AA7欄寬
            物料明細5_dgv.Columns(10).FillWeight = 80 '設定AA8欄寬
            物料明細5_dgv.Columns(11).FillWeight = 80 '設定OOOO欄寬
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked row of 物料明細1_dgv into the edit boxes: the last four characters of 原始料號,
    ''' the full Nomor_Bagian, and cells 4 to 11 in order into AA1_tb to AA8_tb. Right returns the
    ''' whole string when it is shorter than four characters, so "A12" stays "A12" while "X-00123"
    ''' becomes "0123".
    ''' </summary>
    Private Sub 物料明細1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料明細1_dgv.CellClick
        ' RowIndex is -1 when the header row is clicked, and Rows.Item(-1) would throw.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        原始料號_tb.Text = Microsoft.VisualBasic.Right(物料明細1_dgv.Rows.Item(e.RowIndex).Cells("原始料號").Value.ToString, 4)
        料號tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        ' Cells are read by position, not by name, so the bound column order decides what lands in
        ' each box. Value.ToString turns a DBNull cell into an empty string, but a cell whose
        ' Value is Nothing throws here.
        AA1_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(4).Value.ToString
        AA2_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(5).Value.ToString
        AA3_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(6).Value.ToString
        ' Cell 7 goes to AA4_tb, and each later cell goes one box higher, up to cell 11 into
        ' AA8_tb.
        AA4_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(7).Value.ToString
        AA5_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(8).Value.ToString
        AA6_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(9).Value.ToString
        AA7_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(10).Value.ToString
        AA8_tb.Text = 物料明細1_dgv.Rows.Item(e.RowIndex).Cells(11).Value.ToString
    End Sub

    ''' <summary>
    ''' Copies columns 0 to 4 of the clicked 物料資訊_dgv row into two controls each, so each pair
    ''' always shows the same value. It then sets KKK1 and PA2 and calls 讀取料號規格_01 followed by
    ''' 讀取料號規格_02.
    ''' </summary>
    Private Sub 物料資訊_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料資訊_dgv.CellClick
        ' Header clicks have RowIndex -1, and Item(column, -1) would throw.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        群組碼2_tb.Text = 物料資訊_dgv.Item(0, e.RowIndex).Value.ToString
        群組碼4_tb.Text = 物料資訊_dgv.Item(0, e.RowIndex).Value.ToString
        物料原則2_tb.Text = 物料資訊_dgv.Item(1, e.RowIndex).Value.ToString
        料號原則2_tb.Text = 物料資訊_dgv.Item(1, e.RowIndex).Value.ToString
        原則說明_tb.Text = 物料資訊_dgv.Item(2, e.RowIndex).Value.ToString
        品名_tb.Text = 物料資訊_dgv.Item(2, e.RowIndex).Value.ToString
        規格庫編號_cb.Text = 物料資訊_dgv.Item(3, e.RowIndex).Value.ToString
        規格庫編號2_ch.Text = 物料資訊_dgv.Item(3, e.RowIndex).Value.ToString
        規格庫抬頭指定_cb.Text = 物料資訊_dgv.Item(4, e.RowIndex).Value.ToString
        規格庫抬頭指定2_cb.Text = 物料資訊_dgv.Item(4, e.RowIndex).Value.ToString


        ' 表頭(63) supplies the column key for this cell read. KKK1 and PA2 both receive the value
        ' before either loader below is entered.
        KKK1 = 物料資訊_dgv.Item(表頭(63), e.RowIndex).Value.ToString '函數
        PA2 = KKK1

        讀取料號規格_01() '抓取料號庫的資料
        讀取料號規格_02()

    End Sub

    ''' <summary>
    ''' Loads 物料明細2_dgv inline with the same pattern as 讀取料號規格_04. It adds a check-box column named
    ''' Pick at index 24 and clears it on every load. 讀取料號規格_01 runs first, after KKK1 and PA2 have
    ''' been set from the clicked row.
    ''' </summary>
    Private Sub 物料資訊1_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料資訊1_dgv.CellClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        '隱藏PICK行
        If 物料明細2_dgv.Columns.Count.ToString > 16 Then
            物料明細2_dgv.Columns.Remove("Pick")
        End If

        料號原則2_tb.Text = 物料資訊1_dgv.Item(1, e.RowIndex).Value.ToString
        規格庫編號3_cb.Text = 物料資訊1_dgv.Item(3, e.RowIndex).Value.ToString
        規格庫抬頭指定3_cb.Text = 物料資訊1_dgv.Item(4, e.RowIndex).Value.ToString
        KKK1 = 物料資訊1_dgv.Item(表頭(63), e.RowIndex).Value.ToString '函數
        PA2 = KKK1
        讀取料號規格_01() '抓取料號庫的資料
        '------------------------------------------------------------------------------
        Dim ds As New DataSet
        '取消資料繫結
        物料明細2_dgv.DataSource = Nothing
        ds.Clear()
        '調整表頭置中
        物料明細2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料明細2_dgv.ColumnHeadersHeight = 25
        物料明細2_dgv.RowTemplate.Height = 25
        '取消自動新增空白行
        物料明細2_dgv.AllowUserToAddRows = False
        '----------------------------------------------------------------------------------
        SQL_倉儲系統管理.SQL_物料規格表_物料清單()
        ' A Pick column added by an earlier click is not part of the bound table, so unbinding
        ' does not remove it. It is removed at the top of this handler whenever more than 16
        ' columns are present, so that clicks do not pile up extra Pick columns. That removal
        ' expects Pick to be among those columns.
        da.Fill(ds)
        物料明細2_dgv.DataSource = ds.Tables(0)
        conn.Close()

        'PICK行設定--------------------
        Dim ayColumn As New DataGridViewCheckBoxColumn
        ' Pick goes in at index 24, ahead of the last eight bound columns, so the Count - 8 to
        ' Count - 1 references below still reach those columns. With 32 bound columns, Count
        ' becomes 33 and Count - 8 is 25, which was bound column 24. Indexes 2 to 23 lie below 24
        ' and do not shift.
        ayColumn.FillWeight = 50
        ayColumn.HeaderText = "Pick"
        ' The removal at the top of the handler and the reset loop below both look the column up
        ' by this name, so all three must match.
        ayColumn.Name = "Pick"
        物料明細2_dgv.Columns.Insert(24, ayColumn)
        '------------------------------

        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 8).Visible = False '關閉OID
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 7).Visible = False '關閉Nomor_Bagian
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 6).Visible = False '關閉原始料號
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 5).Visible = False '關閉Case_Item_OID

        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 4).FillWeight = 70 '設定Row欄寬
        物料明細2_dgv.Columns(2).FillWeight = 135 '設定SO欄寬
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 3).Visible = False '關閉Status
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 2).FillWeight = 70 '設定SO欄寬為70
        物料明細2_dgv.Columns(物料明細2_dgv.Columns.Count - 1).FillWeight = 40 '設定ZONE欄寬
        物料明細2_dgv.Columns(16).Visible = False '關閉料號類別
        物料明細2_dgv.Columns(17).Visible = False '關閉群組碼
        物料明細2_dgv.Columns(18).Visible = False '關閉料號原則
        物料明細2_dgv.Columns(19).Visible = False '關閉原則說明
        物料明細2_dgv.Columns(20).Visible = False '關閉規格庫編號
        物料明細2_dgv.Columns(21).Visible = False '關閉規格庫抬頭指定
        物料明細2_dgv.Columns(22).Visible = False '關閉圖檔編號
        物料明細2_dgv.Columns(23).Visible = False '關閉單位
        物料明細2_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        物料明細2_dgv.Columns(2).ReadOnly = True '將SO欄設定成唯讀
        '設定明細庫存跟累積庫存千位符號(準留用)
        '---------------------------------------------------------------
        '設定欄位顯示方式
        物料明細2_dgv.Columns(12).DefaultCellStyle.Format = "#,##0"  '庫存數量
        物料明細2_dgv.Columns(14).DefaultCellStyle.Format = "#,##0"  '安全水位
        '設定欄位數字對齊
        物料明細2_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細2_dgv.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '標頭文字置中
        物料明細2_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        物料明細2_dgv.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Same KKK2 branch table as the loaders, with the visible weights of columns 4 to 11
        ' totalling 640 in each branch. Those columns sit below index 24, so the Pick insert
        ' leaves them in place.
        If KKK2 = "SQLB03" Then

            物料明細2_dgv.Columns(7).Visible = False '關閉AA5
            物料明細2_dgv.Columns(8).Visible = False '關閉AA6
            物料明細2_dgv.Columns(9).Visible = False '關閉AA7
            物料明細2_dgv.Columns(10).Visible = False '關閉AA8
            物料明細2_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細2_dgv.Columns(4).FillWeight = 213 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 213 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 214 '設定AA3欄寬
        ElseIf KKK2 = "SQLB04" Then
            '開啟1個ZZ
            物料明細2_dgv.Columns(7).Visible = True '開啟AA5
            物料明細2_dgv.Columns(8).Visible = False '關閉AA6
            物料明細2_dgv.Columns(9).Visible = False '關閉AA7
            物料明細2_dgv.Columns(10).Visible = False '關閉AA8
            物料明細2_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細2_dgv.Columns(4).FillWeight = 160 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 160 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 160 '設定AA3欄寬
            物料明細2_dgv.Columns(7).FillWeight = 160 '設定AA5欄寬
        ElseIf KKK2 = "SQLB05" Then
            '開啟2個ZZ
            物料明細2_dgv.Columns(7).Visible = True '開啟AA5
            物料明細2_dgv.Columns(8).Visible = True '開啟AA6
            物料明細2_dgv.Columns(9).Visible = False '關閉AA7
            物料明細2_dgv.Columns(10).Visible = False '關閉AA8
            物料明細2_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細2_dgv.Columns(4).FillWeight = 128 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 128 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 128 '設定AA3欄寬
            物料明細2_dgv.Columns(7).FillWeight = 128 '設定AA5欄寬
            物料明細2_dgv.Columns(8).FillWeight = 128 '設定AA6欄寬
        ElseIf KKK2 = "SQLB06" Then
            '開啟3個ZZ
            物料明細2_dgv.Columns(7).Visible = True '開啟AA5
            物料明細2_dgv.Columns(8).Visible = True '開啟AA6
            物料明細2_dgv.Columns(9).Visible = True '開啟AA7
            物料明細2_dgv.Columns(10).Visible = False '關閉AA8
            物料明細2_dgv.Columns(11).Visible = False '關閉OOOO

            物料明細2_dgv.Columns(4).FillWeight = 106 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 107 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 106 '設定AA3欄寬
            物料明細2_dgv.Columns(7).FillWeight = 107 '設定AA5欄寬
            物料明細2_dgv.Columns(8).FillWeight = 106 '設定AA6欄寬
            物料明細2_dgv.Columns(9).FillWeight = 108 '設定AA7欄寬
        ElseIf KKK2 = "SQLB07" Then
            '開啟4個ZZ
            物料明細2_dgv.Columns(7).Visible = True '開啟AA5
            物料明細2_dgv.Columns(8).Visible = True '開啟AA6
            物料明細2_dgv.Columns(9).Visible = True '開啟AA7
            物料明細2_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細2_dgv.Columns(11).Visible = False   '關閉OOOO

            物料明細2_dgv.Columns(4).FillWeight = 91 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 92 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 91 '設定AA3欄寬
            物料明細2_dgv.Columns(7).FillWeight = 92 '設定AA5欄寬
            物料明細2_dgv.Columns(8).FillWeight = 91 '設定AA6欄寬
            物料明細2_dgv.Columns(9).FillWeight = 92 '設定AA7欄寬
            物料明細2_dgv.Columns(10).FillWeight = 91 '設定AA8欄寬
        ElseIf KKK2 = "SQLB08" Then
            '開啟5個ZZ
            物料明細2_dgv.Columns(7).Visible = True '開啟AA5
            物料明細2_dgv.Columns(8).Visible = True '開啟AA6
            物料明細2_dgv.Columns(9).Visible = True '開啟AA7
            物料明細2_dgv.Columns(10).Visible = True   '開啟AA8
            物料明細2_dgv.Columns(11).Visible = True   '開啟OOOO

            物料明細2_dgv.Columns(4).FillWeight = 80 '設定AA1欄寬
            物料明細2_dgv.Columns(5).FillWeight = 80 '設定AA2欄寬
            物料明細2_dgv.Columns(6).FillWeight = 80 '設定AA3欄寬
            物料明細2_dgv.Columns(7).FillWeight = 80 '設定AA5欄寬
            物料明細2_dgv.Columns(8).FillWeight = 80 '設定AA6欄寬
            物料明細2_dgv.Columns(9).FillWeight = 80 '設定AA7欄寬
            物料明細2_dgv.Columns(10).FillWeight = 80 '設定AA8欄寬
            物料明細2_dgv.Columns(11).FillWeight = 80 '設定OOOO欄寬
        End If

        ' Unchecks every Pick box and writes 1-based row numbers into the last column. With Pick
        ' at index 24, that is the last bound column whenever the table has more than 24 columns.
        ' No placeholder row exists because AllowUserToAddRows was set to False.
        For i As Integer = 0 To 物料明細2_dgv.Rows.Count - 1
            物料明細2_dgv.Item("Pick", i).Value = False
            物料明細2_dgv(物料明細2_dgv.Columns.Count - 1, i).Value = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Fills 群組碼5_tb, 料號原則3_tb and two combo boxes from columns 0, 1, 3 and 4 of the clicked row;
    ''' column 2 is not read. It then sets KKK1 and PA2 and runs 讀取料號規格_01 followed by 讀取料號規格_03.
    ''' </summary>
    Private Sub 物料資訊2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料資訊2_dgv.CellClick
        ' RowIndex -1 marks a header click, which has no data row to read.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        群組碼5_tb.Text = 物料資訊2_dgv.Item(0, e.RowIndex).Value.ToString
        料號原則3_tb.Text = 物料資訊2_dgv.Item(1, e.RowIndex).Value.ToString
        規格庫編號4_cb.Text = 物料資訊2_dgv.Item(3, e.RowIndex).Value.ToString
        規格庫抬頭指定4_cb.Text = 物料資訊2_dgv.Item(4, e.RowIndex).Value.ToString
        ' Same hand-off as the other info-grid handlers: KKK1 and PA2 get the same value before
        ' any loader is called.
        KKK1 = 物料資訊2_dgv.Item(表頭(63), e.RowIndex).Value.ToString '函數
        PA2 = KKK1
        讀取料號規格_01()
        讀取料號規格_03()
    End Sub

    ''' <summary>
    ''' Copies more of the clicked row than the other handlers: positional columns 0, 1, 3, 4 and 6,
    ''' plus the columns found through 表頭(64) and 表頭(16). Column 1 and column 表頭(64) each feed two
    ''' boxes. It then runs 讀取料號規格_01 and 讀取料號規格_04 and enables 資料複製1_bt according to what the
    ''' second one loaded.
    ''' </summary>
    Private Sub 物料資訊3_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料資訊3_dgv.CellClick
        ' A header click gives RowIndex -1, so nothing is copied or reloaded.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        群組碼6_tb.Text = 物料資訊3_dgv.Item(0, e.RowIndex).Value.ToString
        料號原則4_tb.Text = 物料資訊3_dgv.Item(1, e.RowIndex).Value.ToString
        規格庫編號5_cb.Text = 物料資訊3_dgv.Item(3, e.RowIndex).Value.ToString
        料號原則5_tb.Text = 物料資訊3_dgv.Item(1, e.RowIndex).Value.ToString
        規格庫抬頭指定5_cb.Text = 物料資訊3_dgv.Item(4, e.RowIndex).Value.ToString
        物料品名2_tb.Text = 物料資訊3_dgv.Item(表頭(64), e.RowIndex).Value.ToString
        物料品名1_tb.Text = 物料資訊3_dgv.Item(表頭(64), e.RowIndex).Value.ToString
        圖檔編號1_tb.Text = 物料資訊3_dgv.Item(6, e.RowIndex).Value.ToString
        單位_tb.Text = 物料資訊3_dgv.Item(表頭(16), e.RowIndex).Value.ToString

        ' KKK1 and PA2 are set before 讀取料號規格_04 rebuilds 物料明細4_dgv. That loader's column layout
        ' reads KKK2, not KKK1.
        KKK1 = 物料資訊3_dgv.Item(表頭(63), e.RowIndex).Value.ToString '函數
        PA2 = KKK1
        讀取料號規格_01()
        讀取料號規格_04()
        ' Rows.Count counts only loaded rows, because 讀取料號規格_04 turned AllowUserToAddRows off. An
        ' empty result therefore leaves 資料複製1_bt disabled, and any returned row enables it.
        If 物料明細4_dgv.Rows.Count = 0 Then
            資料複製1_bt.Enabled = False
        Else
            資料複製1_bt.Enabled = True
        End If

    End Sub
End Class
