' Runs the purchase-order history screen: on load it translates captions and grid header names
' from the language table, fills the supplier list and the approved and voided order grids, and
' disables the entry fields so the form only displays data. Each loader calls a query helper, then
' reads through the shared da or dr, then closes conn. The header names that 語言轉換讀取 stores in 表頭
' are later used as column names by the detail and total routines, so translation has to run
' before them. 總金額計算 derives line amounts and the discount, tax and grand totals from the detail
' grid.
Partial Public Class 採購單歷史檔案
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the detail grid and rewrites two columns per row: the item number as at least two digits ("01",
    ''' "02" … "99") and the specification text composed from the A1..A8 values. Cells are addressed
    ''' by the translated names in 表頭, so 語言轉換讀取 must run first.
    ''' </summary>
    Private Sub Set_清單_1()
        ' A new DataSet is made on each call, so every reload starts from an empty table before
        ' da.Fill adds the query result.
        Dim dt As New DataSet
        ' These hold the single spec pieces before they are joined; each one is reassigned only
        ' when its cell is non-empty.
        Dim AA, BB, CC, DD, EE, FF, GG, HH As String
        明細1_dgv.DataSource = Nothing
        dt.Clear()

        明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '固定 標題高度
        明細1_dgv.ColumnHeadersHeight = 40                                                               '標題高度40
        明細1_dgv.AllowUserToAddRows = False                                                            '刪掉最底部空白行
        明細1_dgv.RowTemplate.Height = 35                                                               '35  行距

        ' The helper call has to come right before da.Fill, which fills the new DataSet through
        ' the shared adapter; conn is closed only after the grid is bound.
        SQL_請採購系統管理.SQL_建築物料採購單一覽表_明細()        '請採購系統管理
        da.Fill(dt)

        明細1_dgv.DataSource = dt.Tables(0)
        conn.Close()

        ' In normal mode the Image column is shown and zoomed to fit the 35-pixel rows. In
        ' low-speed mode it is hidden only when the grid has exactly 27 columns, so any other
        ' column count leaves Image as bound.
        If 低網速模式 = False Then
            明細1_dgv.Columns("Image").FillWeight = 80                                          '變更欄寬 圖片大小 80
            明細1_dgv.Columns("Image").Visible = True
            ' This narrowing assignment needs Image to be a DataGridViewImageColumn, which
            ' DataGridView generates for image or binary data in the bound table.
            Dim image001 As DataGridViewImageColumn = 明細1_dgv.Columns("Image")
            image001.ImageLayout = DataGridViewImageCellLayout.Zoom
        Else
            If 明細1_dgv.Columns.Count = 27 Then
                明細1_dgv.Columns("Image").Visible = False
            End If
        End If



        新項次 = "00"
        ' With zero rows the loop is skipped, and the spec label fields keep whatever they held
        ' before.
        For I1 As Integer = 0 To 明細1_dgv.Rows.Count - 1                                                               '項次清單
            ' 新項次 holds the previous number as text, and parsing it and adding one gives the next.
            ' For example "02" gives 3, stored as "03", while "09" gives 10, which takes the
            ' second branch and is stored as "10".
            NUM1 = Double.Parse(新項次) + 1
            If NUM1 < 10 Then
                新項次 = "0" & NUM1
            ElseIf NUM1 > 9 Then
                新項次 = NUM1
            End If

            明細1_dgv.Rows(I1).Cells(表頭(11)).Value = 新項次

            ' The eight spec labels are fetched for the first row. After that they are fetched
            ' only when 規格庫抬頭指定 differs from the previous row, so a run of rows with the same key
            ' reuses one lookup.
            If I1 = 0 Then
                AAA1 = ""
                AAA2 = ""
                AAA3 = ""
                AAA4 = ""
                AAA5 = ""
                AAA6 = ""
                AAA7 = ""
                AAA8 = ""
                ' PA3 carries this row's key and PA20 the selected language into the lookup call
                ' that follows.
                PA3 = 明細1_dgv.Rows(I1).Cells("規格庫抬頭指定").Value
                PA20 = 系統語言_cb.Text
                SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
                ' With no matching row the labels stay empty, so checked detail mode then produces
                ' pieces such as "=10".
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
            Else
                ' Both cells are compared through ToString, so a DBNull key and an empty key count
                ' as equal and trigger no new lookup.
                If 明細1_dgv.Rows(I1).Cells("規格庫抬頭指定").Value.ToString = 明細1_dgv.Rows(I1 - 1).Cells("規格庫抬頭指定").Value.ToString Then
                Else
                    AAA1 = ""
                    AAA2 = ""
                    AAA3 = ""
                    AAA4 = ""
                    AAA5 = ""
                    AAA6 = ""
                    AAA7 = ""
                    AAA8 = ""
                    PA3 = 明細1_dgv.Rows(I1).Cells("規格庫抬頭指定").Value
                    PA20 = 系統語言_cb.Text
                    SQL_跨介面共用.SQL_規格庫抬頭讀取_列印用()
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

            物料規格 = ""
            ' When checked, each non-empty value gets its label and an equals sign in front; when
            ' unchecked, the values stand alone. For example, labels Size and Color with the spec
            ' cell "10", A2 empty and A3 "red" give "Size=10、Color=red", or "10、red" when
            ' unchecked.
            If 詳細資料2_ch.Checked = True Then
                ' The spec column itself supplies the value paired with label A1, and the same
                ' cell is overwritten with the composed text once the row is done.
                If 明細1_dgv.Rows(I1).Cells(表頭(13)).Value.ToString = "" Then
                Else
                    AA = AAA1 & "=" & 明細1_dgv.Rows(I1).Cells(表頭(13)).Value.ToString
                    物料規格 = AA
                End If
                ' A piece is put after 、 only when 物料規格 already has text, so no leading separator
                ' appears when earlier cells were empty.
                If 明細1_dgv.Rows(I1).Cells("A2").Value.ToString = "" Then
                Else
                    BB = AAA2 & "=" & 明細1_dgv.Rows(I1).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = BB
                    Else
                        物料規格 = 物料規格 & "、" & BB
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A3").Value.ToString = "" Then
                Else
                    CC = AAA3 & "=" & 明細1_dgv.Rows(I1).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = CC
                    Else
                        物料規格 = 物料規格 & "、" & CC
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A4").Value.ToString = "" Then
                Else
                    DD = AAA4 & "=" & 明細1_dgv.Rows(I1).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = DD
                    Else
                        物料規格 = 物料規格 & "、" & DD
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A5").Value.ToString = "" Then
                Else
                    EE = AAA5 & "=" & 明細1_dgv.Rows(I1).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = EE
                    Else
                        物料規格 = 物料規格 & "、" & EE
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A6").Value.ToString = "" Then
                Else
                    FF = AAA6 & "=" & 明細1_dgv.Rows(I1).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FF
                    Else
                        物料規格 = 物料規格 & "、" & FF
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A7").Value.ToString = "" Then
                Else
                    GG = AAA7 & "=" & 明細1_dgv.Rows(I1).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = GG
                    Else
                        物料規格 = 物料規格 & "、" & GG
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A8").Value.ToString = "" Then
                Else
                    HH = AAA8 & "=" & 明細1_dgv.Rows(I1).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = HH
                    Else
                        物料規格 = 物料規格 & "、" & HH
                    End If
                End If
            Else
                ' This branch keeps the same piece order, empty-cell skipping and 、 separators as
                ' the checked branch, but leaves out the labels.
                If 明細1_dgv.Rows(I1).Cells(表頭(13)).Value.ToString = "" Then
                Else
                    AA = 明細1_dgv.Rows(I1).Cells(表頭(13)).Value.ToString
                    物料規格 = AA
                End If
                If 明細1_dgv.Rows(I1).Cells("A2").Value.ToString = "" Then
                Else
                    BB = 明細1_dgv.Rows(I1).Cells("A2").Value
                    If 物料規格 = "" Then
                        物料規格 = BB
                    Else
                        物料規格 = 物料規格 & "、" & BB
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A3").Value.ToString = "" Then
                Else
                    CC = 明細1_dgv.Rows(I1).Cells("A3").Value
                    If 物料規格 = "" Then
                        物料規格 = CC
                    Else
                        物料規格 = 物料規格 & "、" & CC
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A4").Value.ToString = "" Then
                Else
                    DD = 明細1_dgv.Rows(I1).Cells("A4").Value
                    If 物料規格 = "" Then
                        物料規格 = DD
                    Else
                        物料規格 = 物料規格 & "、" & DD
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A5").Value.ToString = "" Then
                Else
                    EE = 明細1_dgv.Rows(I1).Cells("A5").Value
                    If 物料規格 = "" Then
                        物料規格 = EE
                    Else
                        物料規格 = 物料規格 & "、" & EE
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A6").Value.ToString = "" Then
                Else
                    FF = 明細1_dgv.Rows(I1).Cells("A6").Value
                    If 物料規格 = "" Then
                        物料規格 = FF
                    Else
                        物料規格 = 物料規格 & "、" & FF
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A7").Value.ToString = "" Then
                Else
                    GG = 明細1_dgv.Rows(I1).Cells("A7").Value
                    If 物料規格 = "" Then
                        物料規格 = GG
                    Else
                        物料規格 = 物料規格 & "、" & GG
                    End If
                End If
                If 明細1_dgv.Rows(I1).Cells("A8").Value.ToString = "" Then
                Else
                    HH = 明細1_dgv.Rows(I1).Cells("A8").Value
                    If 物料規格 = "" Then
                        物料規格 = HH
                    Else
                        物料規格 = 物料規格 & "、" & HH
                    End If
                End If
            End If
            明細1_dgv.Rows(I1).Cells(表頭(13)).Value = 物料規格

        Next
    End Sub

    ''' <summary>
    ''' Fills the approved-orders grid and leaves only its first column visible. The query has to
    ''' return at least 20 columns, since columns 1 to 19 are addressed by index.
    ''' </summary>
    Private Sub Set_清單1()
        Dim dt As New DataSet
        已核准_dgv.DataSource = Nothing
        dt.Clear()

        已核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '固定 標題高度
        已核准_dgv.ColumnHeadersHeight = 25                                                               '標題高度25
        已核准_dgv.AllowUserToAddRows = False                                                            '刪掉最底部空白行

        ' The helper call and da.Fill stay paired in this order, as in the other loaders.
        SQL_請採購系統管理.SQL_建築物料採購單一覽表_已核准()        '請採購系統管理
        da.Fill(dt)

        已核准_dgv.DataSource = dt.Tables(0)
        conn.Close()

        已核准_dgv.Columns(0).FillWeight = 125                                          '變更欄寬
        已核准_dgv.Columns(1).Visible = False
        已核准_dgv.Columns(2).Visible = False
        已核准_dgv.Columns(3).Visible = False
        已核准_dgv.Columns(4).Visible = False
        已核准_dgv.Columns(5).Visible = False
        已核准_dgv.Columns(6).Visible = False
        已核准_dgv.Columns(7).Visible = False
        已核准_dgv.Columns(8).Visible = False
        已核准_dgv.Columns(9).Visible = False
        已核准_dgv.Columns(10).Visible = False
        已核准_dgv.Columns(11).Visible = False
        已核准_dgv.Columns(12).Visible = False
        已核准_dgv.Columns(13).Visible = False
        已核准_dgv.Columns(14).Visible = False
        已核准_dgv.Columns(15).Visible = False
        已核准_dgv.Columns(16).Visible = False
        已核准_dgv.Columns(17).Visible = False
        已核准_dgv.Columns(18).Visible = False
        已核准_dgv.Columns(19).Visible = False
    End Sub

    ''' <summary>
    ''' Does the same as Set_清單1 for voided orders, except that it hides columns 1 to 16, so the
    ''' result needs at least 17 columns.
    ''' </summary>
    Private Sub Set_清單2()
        Dim dt As New DataSet
        已作廢_dgv.DataSource = Nothing
        dt.Clear()

        已作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '固定 標題高度
        已作廢_dgv.ColumnHeadersHeight = 25                                                               '標題高度25
        已作廢_dgv.AllowUserToAddRows = False                                                            '刪掉最底部空白行

        SQL_請採購系統管理.SQL_建築物料採購單一覽表_已作廢()        '請採購系統管理
        da.Fill(dt)

        已作廢_dgv.DataSource = dt.Tables(0)
        conn.Close()

        已作廢_dgv.Columns(0).FillWeight = 125                                          '變更欄寬
        已作廢_dgv.Columns(1).Visible = False
        已作廢_dgv.Columns(2).Visible = False
        已作廢_dgv.Columns(3).Visible = False
        已作廢_dgv.Columns(4).Visible = False
        已作廢_dgv.Columns(5).Visible = False
        已作廢_dgv.Columns(6).Visible = False
        已作廢_dgv.Columns(7).Visible = False
        已作廢_dgv.Columns(8).Visible = False
        已作廢_dgv.Columns(9).Visible = False
        已作廢_dgv.Columns(10).Visible = False
        已作廢_dgv.Columns(11).Visible = False
        已作廢_dgv.Columns(12).Visible = False
        已作廢_dgv.Columns(13).Visible = False
        已作廢_dgv.Columns(14).Visible = False
        已作廢_dgv.Columns(15).Visible = False
        已作廢_dgv.Columns(16).Visible = False
    End Sub



    ''' <summary>
    ''' Rebuilds the supplier drop-down from scratch. The items are cleared before reading, so
    ''' repeated loads do not duplicate names, and each row read from dr adds one 公司名.
    ''' </summary>
    Private Sub ComboBox2下拉表單資料載入()
        'ComboBox公司名下拉表單資料載入

        SQL_跨介面共用.SQL_供應商資料表_公司名_下拉用()


        廠商_cb.Items.Clear()

        Do While dr.Read
            廠商_cb.Items.Add(dr.Item("公司名"))
        Loop
        ' conn is closed only after the last row, because dr reads through it.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Recomputes every line amount as unit price times quantity, then the discount, tax and total
    ''' fields. The column names come from 表頭, so 語言轉換讀取 has to have run first.
    ''' </summary>
    Private Sub 總金額計算()
        ' Because 小計 is an Integer, the running sum is rounded to a whole number each time it is
        ' stored.
        Dim 小計 As Integer = 0
        總金額_tb.Text = "0"

        For yy1 = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(yy1).Cells(表頭(27)).Value = 明細_dgv.Rows(yy1).Cells(表頭(26)).Value * 明細_dgv.Rows(yy1).Cells(表頭(15)).Value
            小計 = Val(小計) + 明細_dgv.Rows(yy1).Cells(表頭(27)).Value
        Next

        折扣金額_tb.Text = Val(折扣比_tb.Text) * 小計 / 100          '折扣

        ' Tax applies to the subtotal after the discount. For example, subtotal 1000, discount
        ' rate 10 and tax rate 11 give a discount of 100, tax of (1000 - 100) * 11 / 100 = 99 and
        ' a total of 1000 - 100 + 99 = 999. When unchecked, the tax is 0.
        If 稅金計算_ch.Checked = True Then
            ' The discount text is still unformatted at this point, so subtracting it works.
            ' Thousands separators are added only at the end because Val stops at a comma, e.g.
            ' Val("1,000") is 1.
            If 折扣比_tb.Text = "0" Then
                稅金金額_tb.Text = (小計) * Val(稅金比_tb.Text) / 100
            Else
                稅金金額_tb.Text = (小計 - 折扣金額_tb.Text) * Val(稅金比_tb.Text) / 100            '稅金計算
            End If
        Else
            稅金金額_tb.Text = "0"
        End If
        總金額_tb.Text = 小計 - Val(折扣金額_tb.Text) + Val(稅金金額_tb.Text)

        折扣金額_tb.Text = Format(Val(折扣金額_tb.Text), "#,##0")
        稅金金額_tb.Text = Format(Val(稅金金額_tb.Text), "#,##0")
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0")
    End Sub

    ''' <summary>
    ''' Loads the translation table into 語言_dgv through the shared ds8.
    ''' </summary>
    Private Sub Set_語言()
        '語言轉換 清單設定載入 語言_dgv
        語言_dgv.DataSource = Nothing
        ' ds8 is emptied first, so da.Fill replaces the previous translation rows instead of
        ' adding to them.
        ds8.Clear()

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing   '固定 標題高度
        語言_dgv.ColumnHeadersHeight = 25                                                               '標題高度25
        語言_dgv.AllowUserToAddRows = False                                                            '刪掉最底部空白行


        SQL_跨介面共用.SQL_系統語言導入()
        da.Fill(ds8)

        語言_dgv.DataSource = ds8.Tables(0)
        conn.Close()
    End Sub


    ''' <summary>
    ''' Each row maps a control key (控件) to display text (內容). A matching key sets the form title, a
    ''' label, the menu text or a column name in 表頭, and rows with no match are ignored. If a key
    ''' occurs twice the later row wins, and a missing key leaves its 表頭 entry unchanged.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()
        For ii As Integer = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Item("控件", ii).Value.ToString = "建築物料採購單一覽表" Then Me.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "已核准_lb" Then 已核准_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "已作廢_lb" Then 已作廢_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "總金額_lb" Then 總金額_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "選擇公司_lb" Then 選擇公司_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "圖片編碼_lb" Then 圖片編碼_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "重新整理_tsm" Then 重新整理_tsm.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "驗證碼_lb" Then 驗證碼_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "一級簽核_lb" Then 一級簽核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "二級簽核_lb" Then 二級簽核_lb.Text = 語言_dgv.Item("內容", ii).Value.ToString

            ' These entries serve as column names in Set_清單_1 and 總金額計算, so they have to equal the
            ' names of the bound grid columns.
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_項次" Then 表頭(11) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_品名" Then 表頭(12) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_規格" Then 表頭(13) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_備註" Then 表頭(14) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_數量" Then 表頭(15) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_單位" Then 表頭(16) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_單價" Then 表頭(26) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_單號" Then 表頭(18) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_金額" Then 表頭(27) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "對話框1" Then 對話框(0) = 語言_dgv.Item("內容", ii).Value.ToString

            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_合約號" Then 表頭(134) = 語言_dgv.Item("內容", ii).Value.ToString
            If 語言_dgv.Item("控件", ii).Value.ToString = "清單_dgv_申請人" Then 表頭(19) = 語言_dgv.Item("內容", ii).Value.ToString

        Next
    End Sub

    ''' <summary>
    ''' Translation runs first, so the captions and 表頭 names are set before the display fields are
    ''' locked and the lists are loaded.
    ''' </summary>
    Private Sub 採購單歷史檔案_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized                 '視窗模式  最大化
        Me.AutoScroll = True                                        '自動捲動屬性                
        H(208) = True

        介面 = "H208"
        語言轉換讀取()          '語言轉換讀取 置換字串

        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False
        傳真_tb.Enabled = False
        供應商編碼_tb.Visible = False
        折扣比_tb.Enabled = False
        稅金比_tb.Enabled = False
        驗證碼_tb.Enabled = False
        圖片編碼_tb.Enabled = False
        選擇公司_cb.Enabled = False
        折扣金額_tb.Enabled = False
        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        核對員_tb.Visible = False
        核對日期_tb.Visible = False
        詢價員_tb.Visible = False
        尋價日期_tb.Visible = False
        驗證碼1_tb.Visible = False
        廠商_cb.Enabled = False
        QRCode_pb.Visible = False
        系統語言_cb.Text = "Indonesian"

        小間距1_ch.Checked = False
        中間距1_ch.Checked = True
        大間距1_ch.Checked = False

        ' This loads the supplier list and the approved and voided grids; the detail grid is not
        ' filled here.
        ComboBox2下拉表單資料載入()
        Set_清單1()
        Set_清單2()

        ' The fonts are assigned after the shared size adjustment, so these two grids end with the
        ' size from 字體_NUD whatever that call set.
        MyModule1.清單字體大小調整()

        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub


    ''' <summary>
    ''' The same font sizing is reapplied on every resize, so both grids follow the current 字體_NUD
    ''' value.
    ''' </summary>
    Private Sub 採購單歷史檔案_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()
        已核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", Convert.ToSingle(TORRIDOR_ERP_SYS.字體_NUD.Value))
    End Sub


End Class
