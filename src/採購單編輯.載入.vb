' Edits a purchase order on an MDI child form. It fills several grids from SQL helper routines
' that share the da adapter, the dr reader and the conn connection, binding each result and then
' closing conn. Rows from a language table are copied into control captions, dialog strings and
' the 表頭 array, whose entries are then used as column names of 明細_dgv, so the language load must
' run before any cell lookup by 表頭. From the detail rows it works out line amounts, discount, tax
' and total, and colors rows by how far the unit price moved from OUP.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.SqlClient '呼叫SQL語法的 
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices '一樣用來釋放掉COM元件用的


Partial Public Class 採購單編輯
    Inherits Form

    ''' <summary>
    ''' Loads the latest unit prices for the current supplier into 最新單價_dgv, then fills in unit
    ''' prices on detail rows that still have none.
    ''' </summary>
    Private Sub Set_清單3()

        Dim ds As New DataSet '資料表

        最新單價_dgv.DataSource = Nothing '只釋放顯示資料但不釋放資料表資料
        ds.Clear() '釋放資料表資料

        最新單價_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '允許有變更標頭
        最新單價_dgv.ColumnHeadersHeight = 25 '設定標頭高度
        最新單價_dgv.AllowUserToAddRows = False '關閉增加行

        ' PA14 takes the supplier code before the query routine is called.
        PA14 = 供應商編碼_tb.Text

        SQL_物料最新單價查詢()
        da.Fill(ds) '又時DataGridView會秀出錯誤，可能是小數點2位不固定的關係

        最新單價_dgv.DataSource = ds.Tables(0) '秀出調整
        conn.Close() '關閉SQL連結

        ' For each detail row, the first price row with the same 料號 supplies the price, but only
        ' when the row's current unit price is 0; rows already priced keep their value. Example: a
        ' row with 料號 A and price 0, and a price row A at 12.5, ends with 12.5.
        For X = 0 To 明細_dgv.Rows.Count - 1
            For XX = 0 To 最新單價_dgv.Rows.Count - 1
                If 明細_dgv.Rows(X).Cells("料號").Value.ToString = 最新單價_dgv.Rows(XX).Cells("料號").Value.ToString And CLng(明細_dgv.Rows(X).Cells(表頭(26)).Value.ToString) = 0 Then
                    明細_dgv.Rows(X).Cells(表頭(26)).Value = 最新單價_dgv.Rows(XX).Cells("單價").Value.ToString
                    ' Exit For stops at the first match, so a later duplicate 料號 in the price grid
                    ' is never used.
                    Exit For
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Recomputes each row's amount and purchased flag, then the discount, tax and grand total
    ''' boxes, which Load leaves disabled because only this method writes them.
    ''' </summary>
    Private Sub 總金額計算()
        ' The accumulator is a Long, so each row amount is converted to a whole number as it is
        ' added; 37.5 becomes 38.
        Dim 計算 As Long = 0

        總金額_tb.Text = "0" '初始值

        ' Amount is 單價 (表頭(26)) times 數量 (表頭(15)), written into 表頭(27).
        For X = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(X).Cells(表頭(27)).Value = 明細_dgv.Rows(X).Cells(表頭(26)).Value * 明細_dgv.Rows(X).Cells(表頭(15)).Value
            ' A zero amount clears the 表頭(28) flag and a nonzero one sets it; the flag then picks
            ' green or white for the row.
            If 明細_dgv.Rows(X).Cells(表頭(27)).Value = "0" Then 'X = 數量,Y = 單價 'AB = 總金額
                明細_dgv.Rows(X).Cells(表頭(28)).Value = False '沒有價金就是 = 已生採購
            Else
                明細_dgv.Rows(X).Cells(表頭(28)).Value = True '有價金就是 = 已生採購
            End If
            計算 += 明細_dgv.Rows(X).Cells(表頭(27)).Value '單品加總
            If 明細_dgv.Item(表頭(28), X).Value = True Then
                明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.LightGreen '變色
            Else
                明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.White '變色
            End If
        Next

        ' An empty discount box is treated as 0 so the CDbl below does not throw on an empty
        ' string.
        If 折扣比_tb.Text = "" Then 折扣比_tb.Text = "0"
        折扣金額_tb.Text = (CDbl(折扣比_tb.Text) * 計算) / 100 '計算比例現金
        ' The discount is 折扣比 percent of the sum. With a sum of 1000, 折扣比 10 and 稅金比 5, the
        ' discount is 100, the tax is (1000 − 100) × 5 / 100 = 45 and the total is 945. When the
        ' checkbox is off, the tax is 0.
        If 稅金計算_ch.Checked = True Then
            ' Only the exact text "0" takes the undiscounted branch; any other value taxes the sum
            ' after the discount.
            If 折扣比_tb.Text = "0" Then '不加總捨棄法
                稅金金額_tb.Text = (計算 * CDbl(稅金比_tb.Text)) / 100
            Else '計算比例現金
                稅金金額_tb.Text = ((計算 - 折扣金額_tb.Text) * CDbl(稅金比_tb.Text)) / 100
            End If
        Else
            稅金金額_tb.Text = "0"
        End If
        總金額_tb.Text = 計算 - CLng(折扣金額_tb.Text) + CLng(稅金金額_tb.Text)

        折扣金額_tb.Text = Format(CLng(折扣金額_tb.Text), "#,##0") '透過format = Format(CLng(文字),"#,##0")
        稅金金額_tb.Text = Format(CLng(稅金金額_tb.Text), "#,##0") '透過format = Format(CLng(文字),"#,##0")
        總金額_tb.Text = Format(CLng(總金額_tb.Text), "#,##0") '透過format = Format(CLng(文字),"#,##0")
    End Sub

    ''' <summary>
    ''' Reloads the language table into 語言_dgv through the form-level ds8.
    ''' </summary>
    Private Sub Set_語言()

        語言_dgv.DataSource = Nothing '只釋放顯示資料但不釋放資料表資料
        ' ds8 outlives this call, so it is cleared first; otherwise Fill would add the new rows
        ' onto those of the previous load.
        ds8.Clear() '釋放資料表資料

        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '允許有變更標頭
        語言_dgv.ColumnHeadersHeight = 25 '設定標頭高度
        語言_dgv.AllowUserToAddRows = False '關閉增加行

        SQL_系統語言導入()

        da.Fill(ds8) '又時DataGridView會秀出錯誤，可能是小數點2位不固定的關係

        語言_dgv.DataSource = ds8.Tables(0) '秀出調整
        conn.Close() '關閉SQL連結
    End Sub

    ''' <summary>
    ''' Fills 價錢_dgv with either weighted-average prices or prices from the most recent date, chosen
    ''' by the two radio buttons.
    ''' </summary>
    Private Sub Set_單價()

        Dim ds As New DataSet '資料表

        價錢_dgv.DataSource = Nothing '只釋放顯示資料但不釋放資料表資料
        ds.Clear() '釋放資料表資料

        價錢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '允許有變更標頭
        價錢_dgv.ColumnHeadersHeight = 25 '設定標頭高度
        價錢_dgv.AllowUserToAddRows = False '關閉增加行

        ' 單價_rb selects the weighted-average query and 日期_rb the latest-date query; the Fill below
        ' runs whatever the chosen routine prepared on da.
        If 日期_rb.Checked = False And 單價_rb.Checked = True Then
            SQL_加權平均()
        ElseIf 日期_rb.Checked = True And 單價_rb.Checked = False Then
            SQL_最近日期()
        End If

        da.Fill(ds) '又時DataGridView會秀出錯誤，可能是小數點2位不固定的關係

        價錢_dgv.DataSource = ds.Tables(0) '秀出調整
        conn.Close() '關閉SQL連結

    End Sub

    ''' <summary>
    ''' Lists prices for the part number in 料號1_tb in 料號_dgv.
    ''' </summary>
    Private Sub Set_料號比價()
        Dim ds As New DataSet '資料表

        料號_dgv.DataSource = Nothing '只釋放顯示資料但不釋放資料表資料
        ds.Clear() '釋放資料表資料

        料號_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '允許有變更標頭
        料號_dgv.ColumnHeadersHeight = 25 '設定標頭高度
        料號_dgv.AllowUserToAddRows = False '關閉增加行

        ' PA takes the part number before the comparison query routine is called.
        PA = 料號1_tb.Text
        SQL_料號比對價格()

        da.Fill(ds) '又時DataGridView會秀出錯誤，可能是小數點2位不固定的關係

        料號_dgv.DataSource = ds.Tables(0) '秀出調整
        ' After binding, column 3 is shown with thousands separators and two decimals and is given
        ' half the default fill weight.
        conn.Close() '關閉SQL連結

        料號_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00" '透過設定將小數點後數字四捨五入，d是只取整數、0.00是幾位數、用0.00是強制顯示為.00，設定另有.0, .000
        料號_dgv.Columns(3).FillWeight = 50
    End Sub

    ''' <summary>
    ''' Each language row's 控件 key is compared with a fixed list, and a match copies 內容 into a
    ''' control caption, a 對話框 message slot or a 表頭 column name. Keys not in the list are ignored,
    ''' and a key missing from the table leaves the earlier value in place.
    ''' </summary>
    Private Sub 語言轉換讀取()

        Set_語言()
        conn.Close() '關閉SQL連結

        For X = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv("控件", X).Value.ToString = "建築物料採購單生成" Then : Me.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "核准請購未生成_lb" Then : 核准請購未生成_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "已生未核准的採購單_lb" Then : 已生未核准的採購單_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "簡稱_lb" Then : 簡稱_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "總金額_lb" Then : 總金額_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "選擇公司_lb" Then : 選擇公司_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "重新整理_tsm" Then : 重新整理_tsm.Text = 語言_dgv("內容", X).Value.ToString : End If
            ' The 全部選擇_tsm and 全部取消_tsm keys set the captions of the 全部選擇_bt and 全部取消_bt buttons.
            If 語言_dgv("控件", X).Value.ToString = "全部選擇_tsm" Then : 全部選擇_bt.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "全部取消_tsm" Then : 全部取消_bt.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_項次" Then : 表頭(11) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_品名" Then : 表頭(12) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_規格" Then : 表頭(13) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_備註" Then : 表頭(14) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_數量" Then : 表頭(15) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_單位" Then : 表頭(16) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            ' 表頭(26), 表頭(27) and 表頭(28) name the unit price, amount and purchased columns that
            ' 總金額計算, 價格 and Set_清單3 read by name.
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_單價" Then : 表頭(26) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_單號" Then : 表頭(18) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_金額" Then : 表頭(27) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_已採購" Then : 表頭(28) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "對話框1" Then : 對話框(0) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框2" Then : 對話框(1) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框3" Then : 對話框(2) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框4" Then : 對話框(3) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框5" Then : 對話框(4) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框6" Then : 對話框(5) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "文字_lb" Then : 文字_lb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "單價_rb" Then : 單價_rb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "日期_rb" Then : 日期_rb.Text = 語言_dgv("內容", X).Value.ToString : End If
            If 語言_dgv("控件", X).Value.ToString = "對話框7" Then : 對話框(6) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框8" Then : 對話框(7) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框9" Then : 對話框(8) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "對話框10" Then : 對話框(9) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_合約號" Then : 表頭(134) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_申請人" Then : 表頭(19) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
            If 語言_dgv("控件", X).Value.ToString = "對話框11" Then : 對話框(10) = 語言_dgv("內容", X).Value.ToString : End If '對話框
            If 語言_dgv("控件", X).Value.ToString = "清單_dgv_採購單號" Then : 表頭(24) = 語言_dgv("內容", X).Value.ToString : End If '欄位中第一層的第一塊項次
        Next

    End Sub

    ''' <summary>
    ''' Refills the category dropdown from the reader, with an empty first entry that stands for no
    ''' selection.
    ''' </summary>
    Private Sub 類別管理_cb_下拉表單資料載入()
        SQL_供應商類別_下拉清單()

        類別管理_cb.Items.Clear()
        類別管理_cb.Items.Add("")
        While dr.Read
            類別管理_cb.Items.Add(dr("類別"))
        End While
        conn.Close() '關閉SQL連結
    End Sub

    ''' <summary>
    ''' Refills the supplier company dropdown the same way, with an empty first entry.
    ''' </summary>
    Private Sub 廠商_cb_下拉表單資料載入()
        SQL_供應商資料表_公司名_下拉用()

        廠商_cb.Items.Clear()
        廠商_cb.Items.Add("")
        While dr.Read
            廠商_cb.Items.Add(dr("公司名"))
        End While
        conn.Close() '關閉SQL連結
    End Sub

    ''' <summary>
    ''' Blanks the supplier detail boxes and reloads both dropdowns.
    ''' </summary>
    Private Sub 廠商清空()
        供應商編碼_tb.Text = ""
        地址_tb.Text = ""
        電話_tb.Text = ""
        郵件_tb.Text = ""
        傳真_tb.Text = ""

        類別管理_cb_下拉表單資料載入()
        廠商_cb_下拉表單資料載入()
    End Sub

    Private Sub 採購單編輯_Load(sender As Object, e As EventArgs) Handles MyBase.Load '載入

        ' Opens as an MDI child of the main window, maximized and with scroll bars.
        MdiParent = TORRIDOR_ERP_SYS '子視窗隸屬於主視窗中
        WindowState = FormWindowState.Maximized '開啟子視窗時最大化
        AutoScroll = True '出現捲軸

        ' H(205) marks this form as open until the Closed handler resets it. 介面 is set before the
        ' language load.
        H(205) = True
        介面 = "H205"

        語言轉換讀取()

        地址_tb.Enabled = False
        電話_tb.Enabled = False
        郵件_tb.Enabled = False
        採購單號_tb.Enabled = False
        傳真_tb.Enabled = False
        折扣金額_tb.Enabled = False
        稅金金額_tb.Enabled = False
        總金額_tb.Enabled = False
        使用地點_tb.Enabled = False

        單價_rb.Checked = True
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False

        ' The legend joins 對話框(6)–(9) with the thresholds 比例1, 比例2 and 比例3 that 價格 uses for row
        ' colors, so it must come after the language load.
        Label4.Text = 對話框(6) & 比例1 & 對話框(7) & 比例2 & 對話框(8) & 比例2 & 對話框(7) & 比例3 & 對話框(9) & 比例3

        類別管理_cb_下拉表單資料載入()

        Set_清單1()
        Set_清單2()

        ' The grid font is set again after the shared resize routine runs.
        MyModule1.清單字體大小調整()

        '清單設定刷新（如果不設定，字體大小調整帶過來後如果使用載入時的顯示會有問題）
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        料號_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)

    End Sub

    ''' <summary>
    ''' Re-applies the font after each resize, in the same way as Load.
    ''' </summary>
    Private Sub 採購單編輯_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        MyModule1.清單字體大小調整()

        '清單設定刷新（如果不設定，字體大小調整帶過來後如果使用載入時的顯示會有問題）
        採購單_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        料號_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
    End Sub

    ''' <summary>
    ''' Clears the open-form flag set in Load.
    ''' </summary>
    Private Sub 採購單編輯_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        H(205) = False

    End Sub

    ''' <summary>
    ''' After a language switch, the grids are rebuilt because the 表頭 column names and captions may
    ''' have changed, and the legend is rebuilt with the new dialog texts.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click

        介面 = "H205"

        語言轉換讀取()
        類別管理_cb_下拉表單資料載入()
        Set_清單1()
        Set_清單2()
        Set_單價()
        Set_明細清單()
        Set_料號比價()

        Label4.Text = 對話框(6) & 比例1 & 對話框(7) & 比例2 & 對話框(8) & 比例2 & 對話框(7) & 比例3 & 對話框(9) & 比例3

    End Sub

    ''' <summary>
    ''' Any mouse movement counts as activity: timeNow resets, and turning Timer1 off and on
    ''' restarts its interval.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove

        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Key presses reset the idle timer in the same way.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress

        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Compares each row's unit price with OUP, writes the percent change with an arrow into SP%,
    ''' and colors the row by the size of that change.
    ''' </summary>
    Private Sub 價格()
        Dim 差異 As Double
        Dim 整體比 As Double

        For X = 0 To 明細_dgv.Rows.Count - 1

            ' A unit price of 0 gives white and "0 % →" whatever OUP holds. A nonzero price with
            ' OUP 0 matches no branch, and that row is left as it was.
            If 明細_dgv.Rows(X).Cells("OUP").Value = 0 And 明細_dgv.Rows(X).Cells(表頭(26)).Value = 0 Then
                明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.White
                明細_dgv.Rows(X).Cells("SP%").Value = "0 % →"
            ElseIf 明細_dgv.Rows(X).Cells(表頭(26)).Value = 0 And 明細_dgv.Rows(X).Cells("OUP").Value <> 0 Then
                明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.White
                明細_dgv.Rows(X).Cells("SP%").Value = "0 % →"
            ElseIf 明細_dgv.Rows(X).Cells("OUP").Value <> 0 And 明細_dgv.Rows(X).Cells(表頭(26)).Value <> 0 Then

                差異 = 明細_dgv.Rows(X).Cells(表頭(26)).Value - 明細_dgv.Rows(X).Cells("OUP").Value
                整體比 = (差異 / 明細_dgv.Rows(X).Cells(表頭(26)).Value) * 100

                ' The change is measured against the current unit price. A price of 100 with OUP
                ' 80 gives 20 % ↗. A price of 80 with OUP 100 gives −25 % ↘, and the sign is then
                ' dropped to 25 for the color bands.
                If 整體比 > 0 Then
                    明細_dgv.Rows(X).Cells("SP%").Value = CInt(整體比) & " % ↗"
                    整體比 *= 1
                ElseIf 整體比 < 0 Then
                    明細_dgv.Rows(X).Cells("SP%").Value = CInt(整體比) & " % ↘"
                    整體比 *= -1
                ElseIf 整體比 = 0 Then
                    明細_dgv.Rows(X).Cells("SP%").Value = CInt(整體比) & " % →"
                End If

                ' The bands are: below 比例1 white, between 比例1 and 比例2 green, between 比例2 and 比例3
                ' blue, and 比例3 or more pink. A value exactly equal to 比例1 or 比例2 matches no
                ' branch and keeps its earlier color.
                If 整體比 < 比例1 Then
                    明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.White
                ElseIf 整體比 > 比例1 And 整體比 < 比例2 Then
                    明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.LightGreen
                ElseIf 整體比 > 比例2 And 整體比 < 比例3 Then
                    明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.LightBlue
                ElseIf 整體比 >= 比例3 Then
                    明細_dgv.Rows(X).DefaultCellStyle.BackColor = Color.LightPink
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Clicking this radio button rebuilds the detail list.
    ''' </summary>
    Private Sub 單價_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 單價_rb.Click
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' Clicking this radio button also rebuilds the detail list.
    ''' </summary>
    Private Sub 日期_rb_CheckedChanged(sender As Object, e As EventArgs) Handles 日期_rb.Click
        Set_明細清單()
    End Sub

    ''' <summary>
    ''' Sums the values of the selected cells in column 9 and shows the total in the main window's
    ''' status bar.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp

        ' A single-cell selection clears 已超出, so summing starts again after a selection that began
        ' outside column 9.
        If 明細_dgv.SelectedCells.Count = 1 Then 已超出 = False

        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked here; selected cells from other
            ' columns are skipped when adding.
            If 明細_dgv.SelectedCells.Item(0).ColumnIndex = 9 Then
                ' Once 已超出 is set, larger selections show 0 until a single cell is selected again.
                If 已超出 = False Then
                    Dim A As Double = 0

                    For X = 0 To 明細_dgv.SelectedCells.Count - 1
                        Dim B As String = ""
                        Dim 數字 As String = Convert.ToString(明細_dgv.Rows(明細_dgv.SelectedCells(X).RowIndex).Cells(明細_dgv.SelectedCells(X).ColumnIndex).Value)
                        ' Copies the text while skipping commas after the first character, so
                        ' "1,234.5" becomes "1234.5" before CDbl.
                        For Z As Integer = 1 To Len(數字)
                            If Z = 1 Then
                                B = Strings.Left(數字, Z)
                            ElseIf Mid(數字, Z, 1) = "," Then
                            Else : B &= Mid(數字, Z, 1)
                            End If
                        Next
                        ' Empty cells are skipped, and only column 9 cells add to the sum.
                        If B <> "" And 明細_dgv.SelectedCells(X).ColumnIndex = 9 Then A += CDbl(B)
                    Next

                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(A, "#,##0")

                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                ' A selection that starts outside column 9 sets 已超出 and shows 0.
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "Total : " & Format(0, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clicking a data row loads the part's picture and name and, when the history panel is open,
    ''' its price comparison and chart. Price marks are recomputed on every click, including header
    ''' clicks.
    ''' </summary>
    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick

        If e.RowIndex <> -1 Then
            物料圖2_pb.Image = Nothing
            ' The old image is disposed before it is replaced, which releases its resources.
            If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
            物料圖1_pb.Image = Nothing

            ' PA2 takes the row's 料號原則 before the picture query runs.
            PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
            SQL_物料圖庫_圖檔讀取一()
            ' Each returned row's bytes become a new image and the previous one is disposed, so
            ' the picture from the last row is the one shown.
            While dr.Read
                Dim PictureBuffer(-1) As Byte : PictureBuffer = dr("圖檔")
                Dim ImageBuffer As New MemoryStream(PictureBuffer) '將資料流放入記憶體流
                If 物料圖1_pb.Image IsNot Nothing Then 物料圖1_pb.Image.Dispose()
                物料圖1_pb.Image = Image.FromStream(ImageBuffer)
            End While
            conn.Close()
            物料圖1_pb.SizeMode = PictureBoxSizeMode.Zoom

            料號1_tb.Text = 明細_dgv("料號", e.RowIndex).Value.ToString
            品名_tb.Text = 明細_dgv(表頭(12), e.RowIndex).Value.ToString

            If 歷史單價_P.Visible = True Then : Set_料號比價() : 繪圖() : End If
        End If

        Call 價格()

    End Sub

    ''' <summary>
    ''' Runs on every cell entry: totals first, then 價格, whose row colors replace the green or white
    ''' set by 總金額計算 for the rows it handles.
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellEnter
        Call 總金額計算()
        Call 價格()
    End Sub

End Class
