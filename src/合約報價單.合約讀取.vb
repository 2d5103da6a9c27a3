' Loads a selected record into the quotation form and reacts to clicks in its grids. Clicking a
' contract row copies the row's stored fields into the form's controls and composes the contract
' number into PA. It then runs the five stage loaders, lists the contract's trial-calculation
' sheets (adding a first sheet when there are none), and loads the quotation summary, coefficients
' and detail. The other click handlers fill edit boxes from the clicked row, show material
' pictures, open a material's specification library or look up its last purchase price. Query
' helpers get their parameters through shared fields such as PA, PA1 and PA2, and this code then
' reads the shared reader dr and closes conn itself.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every value is read from row 選取位置 of 合約_dgv, so that field must already point at a valid
    ''' row. The trial-sheet box is reset to sheet "試算表1" / table "B01" first, so that a contract
    ''' without sheets still has defaults to insert. The currency block checks exactly one of four
    ''' boxes; a stored currency matching none of the four leaves the boxes as they were.
    ''' </summary>
    Private Sub 合約讀取()

        '選擇合約後 先把試算表1設計出來


        試算表_cb.Items.Clear()
        試算表_cb.Text = "試算表1"
        表號_tb.Text = "B01"

        合約種類下拉清單讀取()
        客戶名稱下拉清單讀取()
        我司負責人下拉清單讀取()

        ' Only the first eight characters are compared, and any number that does not start with
        ' the first prefix gets the second one.
        If Microsoft.VisualBasic.Left(合約_dgv.Item("合約編號", 選取位置).Value.ToString, 8) = "TORRIDOR" Then
            合約編號_cb.Text = "TORRIDOR"
        Else
            合約編號_cb.Text = "LANTAVIA"
        End If

        合約編號1_tb.Text = 合約_dgv.Item("約號甲方", 選取位置).Value.ToString
        合約編號2_tb.Text = 合約_dgv.Item("約號排序", 選取位置).Value.ToString
        合約編號3_tb.Text = 合約_dgv.Item("約號尾序", 選取位置).Value.ToString
        報價說明_tb.Text = 合約_dgv.Item("報價說明", 選取位置).Value.ToString
        客戶名稱_tb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        負責人_A_cb.Text = 合約_dgv.Item("負責人A", 選取位置).Value.ToString
        工程地點_tb.Text = 合約_dgv.Item("工程地點", 選取位置).Value.ToString
        客戶地址_tb.Text = 合約_dgv.Item("客戶地址", 選取位置).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString
        工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        負責人_B_cb.Text = 合約_dgv.Item("負責人B", 選取位置).Value.ToString
        我司地址_tb.Text = 合約_dgv.Item("我司地址", 選取位置).Value.ToString
        CH2.Checked = True
        ' These cell values are implicitly converted to Decimal, so a DBNull, or a number outside
        ' the control's Minimum/Maximum, raises an exception and stops the load partway.
        NUD3.Value = 合約_dgv.Item("工程總價", 選取位置).Value
        工程款1_nud.Value = 合約_dgv.Item("第一期比例", 選取位置).Value
        工程款2_nud.Value = 合約_dgv.Item("第二期比例", 選取位置).Value
        工程款3_nud.Value = 合約_dgv.Item("第三期比例", 選取位置).Value
        工程款4_nud.Value = 合約_dgv.Item("第四期比例", 選取位置).Value
        工程款5_nud.Value = 合約_dgv.Item("第五期比例", 選取位置).Value
        工期_nud.Value = 合約_dgv.Item("工期", 選取位置).Value
        逾期_bt.Text = 合約_dgv.Item("逾期_中", 選取位置).Value.ToString
        最高扣款_bt.Text = 合約_dgv.Item("最高扣罰_中", 選取位置).Value.ToString
        逾期_英_bt.Text = 合約_dgv.Item("逾期_英", 選取位置).Value.ToString
        最高扣款_英_bt.Text = 合約_dgv.Item("最高扣罰_英", 選取位置).Value.ToString
        減價_bt.Text = 合約_dgv.Item("減價", 選取位置).Value.ToString

        廠區_中文_tb.Text = 合約_dgv.Item("工程廠區", 選取位置).Value.ToString

        最末頁_cb.Text = 合約_dgv.Item("頁數", 選取位置).Value.ToString
        立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value
        合約種類_cb.Text = 合約_dgv.Item("合約種類", 選取位置).Value.ToString
        合約停止_ch.Checked = 合約_dgv.Item("停止", 選取位置).Value


        '幣別讀取
        If 合約_dgv.Item("幣別", 選取位置).Value.ToString = "美金" Then
            美金_ch.Checked = True
            台幣_ch.Checked = False
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "台幣" Then
            美金_ch.Checked = False
            台幣_ch.Checked = True
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "人民幣" Then
            美金_ch.Checked = False
            台幣_ch.Checked = False
            人民幣_ch.Checked = True
            印尼盾_ch.Checked = False
        ElseIf 合約_dgv.Item("幣別", 選取位置).Value.ToString = "印尼盾" Then
            美金_ch.Checked = False
            台幣_ch.Checked = False
            人民幣_ch.Checked = False
            印尼盾_ch.Checked = True
        End If

        折讓比例_nud.Value = 合約_dgv.Item("折讓比例", 選取位置).Value
        歸零位數_nud.Value = 合約_dgv.Item("歸零位數", 選取位置).Value
        稅前歸零_ch.Checked = 合約_dgv.Item("稅前歸零", 選取位置).Value
        稅後歸零_ch.Checked = 合約_dgv.Item("稅後歸零", 選取位置).Value

        圖片庫 = 合約_dgv.Item("簽回檔圖庫", 選取位置).Value.ToString
        簽回檔 = 合約_dgv.Item("簽回", 選取位置).Value

        '以下開始讀取合約試算資料

        PA = 合約編號_cb.Text & "-" & 合約編號1_tb.Text & " " & 合約編號2_tb.Text & "-" & 合約編號3_tb.Text

        ' PA holds the composed number, e.g. "LANTAVIA", "A", "01", "2" give "LANTAVIA-A 01-2". PA1 is set
        ' to stage 1–5 before each Set_合約明細 call.
        PA1 = "1"
        ' Each stage loader runs right after PA1 is set to its stage digit, so this set-then-call
        ' order has to be kept in pairs.
        Call Set_合約明細1()
        PA1 = "2"
        Call Set_合約明細2()
        PA1 = "3"
        Call Set_合約明細3()
        PA1 = "4"
        Call Set_合約明細4()
        PA1 = "5"
        Call Set_合約明細5()


        合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString
        ' PA is replaced by the number stored in the row, so the sheet queries below use it rather
        ' than the composed string.
        PA = 合約_dgv.Item("合約編號", 選取位置).Value.ToString

        Call SQL_合約試算分表查詢()

        ' The first Read only tests whether any sheet exists. Because it consumes a row, the
        ' connection is closed and the query is run again so the loop lists every sheet from the
        ' start.
        If dr.Read Then
            試算表_cb.Items.Clear()
            conn.Close()
            Call SQL_合約試算分表查詢()
            Do While dr.Read
                試算表_cb.Items.Add(dr("試算表"))

            Loop
            conn.Close()

            試算表_cb.SelectedIndex = 0
            表號_tb.Text = "B01"
            ' The control-table query uses the table number B01 in PA2 together with the contract
            ' number still held in PA.
            PA2 = 表號_tb.Text
            Call SQL_合約試算控制表查詢()
            ' The same test-then-requery pattern is used here. Both branches end by loading the
            ' control table, but with no floors the list is emptied and the header code is blank
            ' instead of "A01".
            If dr.Read Then
                樓層_迴路_cb.Items.Clear()
                conn.Close()
                Call SQL_合約試算控制表查詢()
                Do While dr.Read
                    樓層_迴路_cb.Items.Add(dr("樓層/迴路"))
                Loop
                conn.Close()
                樓層_迴路_cb.SelectedIndex = 0
                表頭_tb.Text = "A01"

                Call Set_合約試算控制表_查詢()
            Else

                樓層_迴路_cb.Items.Clear()
                表頭_tb.Text = ""

                Call Set_合約試算控制表_查詢()

            End If

            ' Closing a connection that is already closed does nothing, so these repeated Close
            ' calls only make sure nothing is left open.
            conn.Close()

        Else
            conn.Close()
            ' This is a new contract with no sheets. The defaults set at the top ("試算表1", "B01")
            ' are passed to the insert helper.
            PA1 = 試算表_cb.Text
            PA2 = 表號_tb.Text
            Call SQL_合約試算分表_新增()
        End If

        conn.Close()


        報價單合約編號_tb.Text = 合約_dgv.Item("合約編號", 選取位置).Value.ToString
        報價單客戶名稱_cb.Text = 合約_dgv.Item("客戶名稱", 選取位置).Value.ToString
        報價工程名稱_中_tb.Text = 合約_dgv.Item("工程名稱_中", 選取位置).Value.ToString
        報價工程名稱_英_tb.Text = 合約_dgv.Item("工程名稱_英", 選取位置).Value.ToString
        報價單立約日期_dtp.Value = 合約_dgv.Item("立約日期", 選取位置).Value.ToString

        ' PA is set again to the stored contract number, because the stage loaders above left it
        ' holding the composed form.
        PA = 合約編號_tb.Text
        合約_lb.Text = "合約"

        Call Set_合約報價總表()

        Call Set_合約報價係數()

        Call Set_合約報價明細表()

        ' The summary grid is recalculated only after the summary, coefficient and detail loads
        ' have all run.
        Call 報價總表_dgv_自動計算()

        '若為新案件  報價明細表 是空白的   就要新增三筆出來
        If 報價明細表_dgv.Rows.Count = 0 Then
            ' New rows are added by clicking the add button, so each one goes through the same
            ' logic as a manual add.
            For i = 1 To 3
                新增資料2_bt.PerformClick()
            Next
        End If

    End Sub


    ''' <summary>
    ''' Header clicks skip the load, but the two zoom buttons are clicked in either case, in the
    ''' order 2 then 1.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick

        If e.RowIndex <> -1 Then
            選取位置 = e.RowIndex

            Call 合約讀取()
        End If

        縮放2_bt.PerformClick()
        縮放1_bt.PerformClick()


    End Sub

    Private Sub 試算表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 試算表_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' The calculator opens only for columns 2 through 39, and only when direct input is off
        ' and calculator use is on. Its result is read back from PA30 and written only when it is
        ' numeric, and it then triggers a full sheet recalculation.
        If 直接輸入_ch.Checked = False And 使用計算機_ch.Checked = True Then
            If e.ColumnIndex > 1 And e.ColumnIndex < 40 Then
                計算機.ShowDialog()

                If IsNumeric(PA30) Then
                    試算表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = PA30
                    Call 試算表計算()

                End If
            End If
        End If

        料號1_tb.Text = 試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString

        ' The last five characters of the part number are dropped. For example, "PIPE-00123"
        ' becomes "PIPE-". A number shorter than six characters gives "". Only 50 characters of
        ' the reversed remainder are kept, so leading characters past the 55th would also be lost.
        PA2 = StrReverse(Mid(StrReverse(試算表_dgv.Rows(e.RowIndex).Cells("料號").Value.ToString), 6, 50))

        Call SQL_物料圖庫_圖檔讀取一()

        ' Each returned row replaces the picture and disposes the previous one, so the last row is
        ' the one that shows.
        Do While dr.Read

            Dim data() As Byte = New Byte() {}
            data = dr("圖檔")
            ' The stream stays open, because an Image created by Image.FromStream needs its stream
            ' for the image's whole lifetime.
            Dim MS As New MemoryStream(data)
            If 物料圖_pb.Image IsNot Nothing Then 物料圖_pb.Image.Dispose()
            物料圖_pb.Image = Image.FromStream(MS)

        Loop

        conn.Close()

        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    Private Sub 物料清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料清單_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' The material code is taken from column index 1 by position, while the group code and the
        ' part-number rule are looked up by column name.
        PA = 物料清單_dgv.Item(1, e.RowIndex).Value.ToString
        PA1 = 物料清單_dgv.Rows(e.RowIndex).Cells("群組碼").Value
        PA2 = 物料清單_dgv.Rows(e.RowIndex).Cells("料號原則").Value

        Call SQL_物料圖庫_圖檔讀取()

        Do While dr.Read

            Dim data() As Byte = New Byte() {}
            data = dr("圖檔")
            Dim MS As New MemoryStream(data)
            If 物料圖_pb.Image IsNot Nothing Then 物料圖_pb.Image.Dispose()
            物料圖_pb.Image = Image.FromStream(MS)
            ' The second picture box gets its own MemoryStream over the same bytes, so each Image
            ' owns a separate stream.
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Image.FromStream(New MemoryStream(data))


        Loop

        conn.Close()

        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
        物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom


        ' 這裡順便把 規格庫 打開
        ' SQL_建築物料請購單申請_物料規格讀取 來讀取哪一個規格庫

        Call SQL_建築物料請購單申請_物料規格讀取()

        ' If no specification row is found, KKK2, PA3 and PA4 keep whatever they held from an
        ' earlier click.
        If dr.Read Then
            KKK2 = dr("規格庫編號")
            PA3 = dr("規格庫抬頭指定")
            PA4 = dr("群組碼")
        End If

        conn.Close()

        Call SQL_規格庫抬頭讀取()

        If dr.Read Then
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


        Dim dst3 As New DataSet()
        物料規格_dgv.DataSource = Nothing
        dst3.Clear()
        '裝載資料
        物料規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        物料規格_dgv.ColumnHeadersHeight = 25
        物料規格_dgv.AllowUserToAddRows = False
        物料規格_dgv.RowTemplate.Height = 20

        ' KKK2 picks one of six specification queries. When it matches none of them, no helper
        ' runs and da.Fill uses whatever adapter da last held.
        If KKK2 = "SQLB03" Then
            Call SQL_物料規格_SQLB03()
        ElseIf KKK2 = "SQLB04" Then
            Call SQL_物料規格_SQLB04()
        ElseIf KKK2 = "SQLB05" Then
            Call SQL_物料規格_SQLB05()
        ElseIf KKK2 = "SQLB06" Then
            Call SQL_物料規格_SQLB06()
        ElseIf KKK2 = "SQLB07" Then
            Call SQL_物料規格_SQLB07()
        ElseIf KKK2 = "SQLB08" Then
            Call SQL_物料規格_SQLB08()
        End If

        da.Fill(dst3)
        物料規格_dgv.DataSource = dst3.Tables(0)

        conn.Close()

        料號1_tb.Text = ""

        物料規格_dgv.Columns(0).Visible = False
        物料規格_dgv.Columns(1).Visible = False
        物料規格_dgv.Columns(3).Visible = False
        物料規格_dgv.Columns(2).Width = 17
        物料規格_dgv.Columns(12).Visible = False
        物料規格_dgv.Columns(13).Visible = False
        物料規格_dgv.Columns(14).Visible = False
        物料規格_dgv.Columns(15).Visible = False

        ' The digit in the library code equals the number of visible specification columns: SQLB03
        ' shows columns 4–6 and SQLB08 shows 4–11. Every layout's fill weights add up to 640
        ' (213+213+214, 4×160, 5×128, … 8×80), so the total width share stays the same. Columns
        ' 0–3 and 12–15 are hidden or fixed, so the table must have at least 16 columns.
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

        Dim i As Integer

        ' Columns 0–11 are locked. Later columns, such as the request quantity, stay editable, and
        ' EditOnEnter starts editing them on the first click.
        For i = 0 To 11

            物料規格_dgv.Columns(i).ReadOnly = True

        Next

        ' Rows are numbered from 1. Because the request count is set to 0 just before it is
        ' tested, every row ends with Pilih unchecked and the count as "0".
        For i = 0 To 物料規格_dgv.Rows.Count - 1  '總共有幾行

            物料規格_dgv.Rows(i).Cells("No").Value = i + 1

            物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = 0


            ' 第一次載入規格庫  申請數全部都設定為0


            If IsNumeric(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) = False Then

                MessageBox.Show("欄位輸入必須為數值")

            Else

                If Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) > 0 Then

                    物料規格_dgv.Rows(i).Cells("Pilih").Value = True

                ElseIf Val(物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value) <= 0 Then
                    物料規格_dgv.Rows(i).Cells("申請數 Terapkan").Value = "0"
                    物料規格_dgv.Rows(i).Cells("Pilih").Value = False
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Copies the clicked coefficient row into the edit controls. The 係數 value goes into a
    ''' NumericUpDown, so a DBNull or out-of-range value throws.
    ''' </summary>
    Private Sub 報價係數_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價係數_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        係數項目_cb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("項目").Value.ToString
        係數單位_cb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("單位").Value.ToString
        係數_nup.Value = 報價係數_dgv.Rows(e.RowIndex).Cells("係數").Value
        係數流水號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        係數合約號_tb.Text = 報價係數_dgv.Rows(e.RowIndex).Cells("合約號碼").Value.ToString


    End Sub


    Private Sub 物料規格_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 物料規格_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        料號1_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString
        料號_tb.Text = 物料規格_dgv.Rows(e.RowIndex).Cells("Nomor_Bagian").Value.ToString


        PA47 = 料號_tb.Text

        Call SQL_採購單價查詢()

        ' The purchase date is rebuilt from characters 1–4, 5–6 and the last two, so "ABCDEFGH"
        ' becomes "ABCD/EF/GH". The price passes through CInt, which rounds half to even, before
        ' grouping, so 1234.5 becomes "1,234". With no purchase history the date is blank and the
        ' price is "0".
        If dr.Read Then
            最後採購日_tb.Text = Microsoft.VisualBasic.Left(dr("採購日"), 4) & "/" & Mid(dr("採購日"), 5, 2) & "/" & Microsoft.VisualBasic.Right(dr("採購日"), 2)
            歷史單價_tb.Text = Format(CInt(dr("單價").ToString), "#,##0")
        Else
            最後採購日_tb.Text = ""
            歷史單價_tb.Text = "0"
        End If


    End Sub

    Private Sub 報價總表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價總表_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' The clicked row is recorded in DGV位置1, and DGV_X/DGV_Y below record the exact cell.
        DGV位置1.Value = e.RowIndex
        總表流水_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("流水號").Value.ToString
        ITEM1_cb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("ITEM").Value.ToString
        單位_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("UNIT").Value.ToString
        備註_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("REMARKS").Value.ToString
        內容_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString


        選擇項_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString

        合計項_cb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("DESCRIPTION").Value.ToString
        選擇項3_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells("排序").Value.ToString

        ' Both controls were given the same DESCRIPTION text. If the combo box ends up showing
        ' anything else, it is blanked so it never shows a total item different from this row's
        ' description.
        If 合計項_cb.Text = 內容_tb.Text Then
        Else
            合計項_cb.Text = ""
        End If

        DGV_X = e.ColumnIndex
        ' 選擇項_tb is overwritten with the row index, replacing the 排序 value written into it a few
        ' lines above.
        DGV_Y = e.RowIndex
        選擇項_tb.Text = e.RowIndex

        ' Only columns 4, 5 and 6 are handled. In "寫入資料" mode the clicked cell's coordinates go to
        ' X_3/Y_3. Otherwise an empty cell is first set to 0 in the grid, and its value is then
        ' copied to 數值2_tb.
        If DGV_X = 4 Or DGV_X = 5 Or DGV_X = 6 Then


            If 目前選擇 = "寫入資料" Then

                X_3_tb.Text = e.ColumnIndex
                Y_3_tb.Text = e.RowIndex

            Else

                If IsDBNull(報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                End If

                數值2_tb.Text = 報價總表_dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            End If

        End If
    End Sub

End Class
