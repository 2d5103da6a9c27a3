Imports System.Reflection
Imports seldavik

''' <summary>
''' The purchasing jobs, each driven through its screen's own handlers on the SQL Server stand-in:
''' requisition, approval and voiding, quotation request and order, both approvals, goods receipt,
''' order history with QR code and Excel sheet, suppliers and their categories.
''' </summary>
Public Class 採購測試

    ''' <summary>Runs a screen's private event handler as its control would.</summary>
    Private Shared Sub 觸發(畫面 As Form, 方法 As String, Optional e As EventArgs = Nothing, Optional 來源 As Object = Nothing)
        畫面.GetType().GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(畫面, {If(來源, 畫面), If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Closes a screen and lets Mono deliver the closed MDI child's leftover paint messages now (they
    ''' fail on the disposed window), so they cannot cut short the next MsgBox's message loop.
    ''' </summary>
    Private Shared Sub 關閉(f As Form)
        ' Closing alone is not enough: the DoEvents passes that follow are what deliver the closed
        ' window's pending messages before the caller's next prompt.
        f.Close()
        ' Five pumping passes, each catching only ObjectDisposedException, so an exception of any
        ' other kind from a leftover message still fails the test.
        For i As Integer = 1 To 5
            Try
                Application.DoEvents()
            Catch ex As ObjectDisposedException
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Column is fixed at 0 and only the row varies, e.g. 格(1) is passed to a CellClick handler as
    ''' a click on the second row.
    ''' </summary>
    Private Shared Function 格(列 As Integer) As DataGridViewCellEventArgs
        Return New DataGridViewCellEventArgs(0, 列)
    End Function

    ''' <summary>
    ''' Opens the shared ERP connection, runs one statement on the shared cmd and closes it again,
    ''' so each call stands alone; the seed INSERTs and the UPDATE/DELETE lines use it too and
    ''' ignore what it returns.
    ''' </summary>
    Private Shared Function 查(sql As String) As Object
        ConnOpen_ERP()
        cmd.CommandText = sql
        ' ExecuteScalar gives the first column of the first row, Nothing when the statement
        ' returns no rows (as an INSERT does) and DBNull for a NULL value, which is why callers
        ' use ToString or CDbl on it.
        Dim v = cmd.ExecuteScalar()
        conn.Close()
        Return v
    End Function

    ''' <summary>
    ''' Seed for group T5: two part rules, each with its language row, info row pointing at spec
    ''' header K1, one -01 spec row and a picture, plus K1's header names and warehouse W51 named
    ''' 五號倉; the later asserts on 尺寸/長度/材質, M8, 6mm, SUS304 and 五號倉 come from these rows.
    ''' </summary>
    Private Shared ReadOnly 物料資料 As String() = {
        "INSERT INTO [dbo].[物料群組] ([群組碼]) VALUES (N'T5');",
        "INSERT INTO [dbo].[物料群組轉語言] ([群組碼], [語言], [群組]) VALUES (N'T5', N'繁體中文', N'五金');",
        "INSERT INTO [dbo].[物料編碼庫] ([群組碼], [料號原則], [原則說明], [單位]) VALUES (N'T5', N'TA-BOLT-0001', N'螺栓', N'支');",
        "INSERT INTO [dbo].[物料編碼庫] ([群組碼], [料號原則], [原則說明], [單位]) VALUES (N'T5', N'TA-NUTS-0001', N'螺帽', N'個');",
        "INSERT INTO [dbo].[物料編碼庫轉語言] ([群組碼], [料號原則], [語言], [品名]) VALUES (N'T5', N'TA-BOLT-0001', N'繁體中文', N'螺栓');",
        "INSERT INTO [dbo].[物料編碼庫轉語言] ([群組碼], [料號原則], [語言], [品名]) VALUES (N'T5', N'TA-NUTS-0001', N'繁體中文', N'螺帽');",
        "INSERT INTO [dbo].[物料資訊控制表] ([群組碼], [料號原則], [品名], [規格庫編號], [規格庫抬頭指定]) VALUES (N'T5', N'TA-BOLT-0001', N'螺栓', N'SQLB03', N'K1');",
        "INSERT INTO [dbo].[物料資訊控制表] ([群組碼], [料號原則], [品名], [規格庫編號], [規格庫抬頭指定]) VALUES (N'T5', N'TA-NUTS-0001', N'螺帽', N'SQLB03', N'K1');",
        "INSERT INTO [dbo].[物料規格表] ([群組碼], [料號原則], [料號], [圖檔編號], [A1], [A2], [A3], [A4], [A5], [A6], [A7], [A8], [最低庫存量], [最高庫存量]) VALUES (N'T5', N'TA-BOLT-0001', N'TA-BOLT-0001-01', N'', N'M8', N'20mm', N'SUS304', N'', N'', N'', N'', N'', 0, 500);",
        "INSERT INTO [dbo].[物料規格表] ([群組碼], [料號原則], [料號], [圖檔編號], [A1], [A2], [A3], [A4], [A5], [A6], [A7], [A8], [最低庫存量], [最高庫存量]) VALUES (N'T5', N'TA-NUTS-0001', N'TA-NUTS-0001-01', N'', N'M8', N'6mm', N'SUS304', N'', N'', N'', N'', N'', 0, 500);",
        "INSERT INTO [dbo].[物料圖庫] ([圖片流水號], [群組碼], [料號原則], [圖檔]) VALUES (N'P501', N'T5', N'TA-BOLT-0001', 0x89504E470D0A1A0A0000000D4948445200000002000000020802000000FDD49A730000001049444154789C633851A101440C100A0029EE05A18C09CE880000000049454E44AE426082);",
        "INSERT INTO [dbo].[物料圖庫] ([圖片流水號], [群組碼], [料號原則], [圖檔]) VALUES (N'P502', N'T5', N'TA-NUTS-0001', 0x89504E470D0A1A0A0000000D4948445200000002000000020802000000FDD49A730000001049444154789C633851A101440C100A0029EE05A18C09CE880000000049454E44AE426082);",
        "INSERT INTO [dbo].[規格庫抬頭] ([規格庫抬頭指定], [語言], [A1], [A2], [A3], [A4], [A5], [A6], [A7], [A8]) VALUES (N'K1', N'繁體中文', N'尺寸', N'長度', N'材質', N'規4', N'規5', N'規6', N'規7', N'規8');",
        "INSERT INTO [dbo].[倉儲分區控制表] ([倉名編號], [倉名], [倉級], [CXL]) VALUES (N'W51', N'五號倉', N'1', 0);"}

    ''' <summary>Two materials with specs, their header names and a warehouse, made once.</summary>
    Private Shared Sub 準備物料()
        ' Only the group row is checked, so once T5 exists every insert is skipped and the seed is
        ' made once per database, not topped up if partly present.
        If Val(查("SELECT COUNT(*) FROM 物料群組 WHERE 群組碼 = N'T5'").ToString) > 0 Then Exit Sub
        ' Statements run one by one in list order, parents such as the group before the rows that
        ' name it.
        For Each 行 In 物料資料
            查(行)
        Next
    End Sub

    ''' <summary>Raises a requisition with the two test materials through 請購單申請 and returns its number.</summary>
    Private Shared Function 開立請購單(數量 As Integer) As String
        ' Adds the two materials in turn: row i of the material list, its only spec row, then
        ' quantity 數量 + i, so 開立請購單(150) gives lines of 150 and 151.
        Dim f = 畫面.請購單申請
        f.Show()
        ' The warehouse is the seeded W51, which later steps and asserts look for by this name.
        f.指定倉庫_cb.Text = "五號倉"
        觸發(f, "開立建築物料請購單_bt_Click")
        f.群組編碼_cb.Text = "T5"
        ' i picks the material row, 0 then 1, and also raises the quantity by one for the second
        ' line.
        For i As Integer = 0 To 1
            觸發(f, "物料清單_dgv_CellClick", 格(i))
            觸發(f, "物料規格_dgv_CellClick", 格(0))
            ' Quantity written straight into the NumericUpDown before 新增 reads it.
            f.申請數_nud.Value = 數量 + i
            觸發(f, "新增_bt_Click")
        Next
        ' The number the open handler put in the text box; callers use it to find the requisition
        ' in other screens and in SQL.
        Return f.請購單號_tb.Text
    End Function

    ''' <summary>
    ''' Two lines, a chosen date and the completion message; the stored quantities must add up to
    ''' 150 + 151.
    ''' </summary>
    <Fact>
    Public Sub 請購單申請兩項並完成()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 單號 = 開立請購單(150)
            Dim f = 畫面.請購單申請
            ' One grid row per 新增 click, with no empty new-row line counted.
            Assert.Equal(2, f.請購明細_dgv.Rows.Count)
            ' Short format stands for a chosen date; the empty-field test sets Custom and gets
            ' 請選擇需求日期, so the screen judges by the format.
            f.需求日期_dtp.Format = DateTimePickerFormat.Short
            f.需求日期_dtp.Value = New Date(2027, 1, 15)
            觸發(f, "申請完成_bt_Click")
            Assert.Contains("請購單申請完成", 攔截.全部)
            ' The date comes back as slash-separated text, so the column holds a string rather
            ' than a date value.
            Assert.Equal("2027/01/15", 查("SELECT 需求日期 FROM 請購單控制表 WHERE 請購單號 = N'" & 單號 & "'"))
            ' 150 + 151 = 301, summed over the detail table for this requisition only.
            Assert.Equal(301.0, CDbl(查("SELECT SUM(數量) FROM 請購單明細表 WHERE 請購單號 = N'" & 單號 & "'")))
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' Each missing input is refused with its own message and writes nothing.
    ''' </summary>
    <Fact>
    Public Sub 請購單空白欄位被拒()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.請購單申請
            f.Show()
            ' No requisition number yet, so adding a line is refused with 請先開立請購單.
            f.請購單號_tb.Text = ""
            觸發(f, "新增_bt_Click")
            Assert.Contains("請先開立請購單", 攔截.全部)
            Dim 單號 = 開立請購單(1)
            ' Custom format means no date picked: completion is refused and the stored date stays
            ' empty.
            f.需求日期_dtp.Format = DateTimePickerFormat.Custom
            觸發(f, "申請完成_bt_Click")
            Assert.Contains("請選擇需求日期", 攔截.全部)
            ' ToString turns a DBNull date into "", so this also holds when the column is NULL.
            Assert.Equal("", 查("SELECT 需求日期 FROM 請購單控制表 WHERE 請購單號 = N'" & 單號 & "'").ToString)
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' Linear search of column 0; -1 means the number is not listed, which the tests use to check a
    ''' row has left a list.
    ''' </summary>
    Private Shared Function 列號(清單 As DataGridView, 單號 As String) As Integer
        For i As Integer = 0 To 清單.Rows.Count - 1
            If 清單.Item(0, i).Value.ToString = 單號 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Approves 甲 and voids 乙 in 請購單核准, checking the spec display, the cancelled delete and the
    ''' Excel output on the way.
    ''' </summary>
    <Fact>
    Public Sub 請購單核准與作廢()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            ' Quantities 2 and 3 for 甲, 4 and 5 for 乙.
            Dim 甲 = 開立請購單(2)
            Dim 乙 = 開立請購單(4)
            關閉(畫面.請購單申請)
            Dim f = 畫面.請購單核准
            f.Show()
            觸發(f, "存檔_bt_Click")
            Assert.Contains("請先選擇請購單", 攔截.全部)
            觸發(f, "未核准_dgv_CellClick", 格(列號(f.未核准_dgv, 甲)))
            Assert.Equal(甲, f.請購單號_tb.Text)
            Assert.Equal(2, f.請購明細_dgv.Rows.Count)
            ' The first row is the 6mm item; one grid joins header=value pairs with " - ", the
            ' other lists the bare values with "、".
            Assert.Equal("尺寸=M8 - 長度=6mm - 材質=SUS304", f.請購明細_dgv.Rows(0).Cells(表頭(13)).Value)
            Assert.Equal("M8、6mm、SUS304", f.請購明細1_dgv.Rows(0).Cells(表頭(13)).Value)
            觸發(f, "請購明細_dgv_CellClick", 格(0))
            攔截.回答 = DialogResult.Cancel
            觸發(f, "刪除請購單上點選資料_bt_Click")
            攔截.回答 = DialogResult.Yes
            ' The delete confirmation was answered Cancel (before 回答 went back to Yes), so both
            ' lines are still there.
            Assert.Contains("確定要刪除嗎", 攔截.全部)
            Assert.Equal(2, f.請購明細_dgv.Rows.Count)
            ' With 詳細資料2 ticked the requisition is chosen again, and the Excel sheet then carries
            ' header=value specs joined with "、".
            f.詳細資料2_ch.Checked = True
            觸發(f, "未核准_dgv_CellClick", 格(列號(f.未核准_dgv, 甲)))
            ' The Excel export lands as text files in the folder this variable names; files
            ' written from one second before the click on are taken as this run's output.
            Dim 輸出 = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
            Dim 開始 = Now.AddSeconds(-1)
            觸發(f, "確認列印_bt_Click")
            Assert.Contains("請購單已輸出至Excel", 攔截.全部)
            ' Every file in the folder written since 開始 is read and joined, so output of earlier
            ' runs is left out.
            Dim 內容 = String.Join(vbLf, From p In IO.Directory.GetFiles(輸出) Where IO.File.GetLastWriteTime(p) >= 開始 Select IO.File.ReadAllText(p))
            Assert.Contains("尺寸=M8、長度=6mm、材質=SUS304", 內容)
            觸發(f, "請購單核准_bt_Click")
            觸發(f, "未核准_dgv_CellClick", 格(列號(f.未核准_dgv, 乙)))
            觸發(f, "請購單作廢_bt_Click")
            ' Approval writes the user's name to 核准人; voiding writes the same name prefixed with
            ' 作廢-.
            Assert.Equal("系統管理員", 查("SELECT 核准人 FROM 請購單控制表 WHERE 請購單號 = N'" & 甲 & "'"))
            Assert.Equal("作廢-系統管理員", 查("SELECT 核准人 FROM 請購單控制表 WHERE 請購單號 = N'" & 乙 & "'"))
            ' Approved 甲 leaves the unapproved list and voided 乙 shows in the void list.
            Assert.Equal(-1, 列號(f.未核准_dgv, 甲))
            Assert.NotEqual(-1, 列號(f.作廢清單_dgv, 乙))
            關閉(f)
        End Using
    End Sub

    ''' <summary>Raises and approves a requisition of two items, as the two screens do.</summary>
    Private Shared Function 已核准請購單(數量 As Integer) As String
        ' The request screen is closed before 請購單核准 opens so the approval list loads with the new
        ' requisition.
        Dim 單號 = 開立請購單(數量)
        關閉(畫面.請購單申請)
        Dim f = 畫面.請購單核准
        f.Show()
        觸發(f, "未核准_dgv_CellClick", 格(列號(f.未核准_dgv, 單號)))
        觸發(f, "請購單核准_bt_Click")
        關閉(f)
        ' Returns the requisition number; its two lines carry 數量 and 數量 + 1.
        Return 單號
    End Function

    ''' <summary>Turns the ticked lines of an approved requisition into a new purchase order in 採購單詢價.</summary>
    Private Shared Function 詢價成採購單(請購單號 As String) As String
        ' A fresh number field, company and warehouse are set before ticking lines, since the
        ' handler builds the order from what the screen shows.
        Dim f = 畫面.採購單詢價
        f.Show()
        f.選擇公司_cb.Text = "PT MIVENO INDUSTRIAL"
        f.指定倉庫_cb.Text = "五號倉"
        f.採購單號_tb.Text = ""
        ' Rows of other requisitions, left over from other tests, keep their tick state; only this
        ' requisition's rows are set.
        For Each 列 As DataGridViewRow In f.請購_dgv.Rows
            ' Column 表頭(88) holds the requisition number and 表頭(44) is the tick cell.
            If 列.Cells(表頭(88)).Value.ToString = 請購單號 Then 列.Cells(表頭(44)).Value = True
        Next
        觸發(f, "生成採購單_bt_Click")
        ' The generate handler puts the new order number in the text box; it is read before the
        ' screen closes.
        Dim 單號 = f.採購單號_tb.Text
        關閉(f)
        Return 單號
    End Function

    ''' <summary>
    ''' The order gets both lines of the requisition and the warehouse name as 使用地點.
    ''' </summary>
    <Fact>
    Public Sub 請購單詢價轉成採購單()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 請購 = 已核准請購單(5)
            Dim 採購 = 詢價成採購單(請購)
            ' The order number starts with the prefix of the company chosen in 詢價成採購單.
            Assert.StartsWith("VELVANOR-C-", 採購)
            ' Both requisition lines become order lines still linked to their requisition number.
            Assert.Equal(2, CInt(查("SELECT COUNT(*) FROM 採購單明細表 WHERE 採購單號 = N'" & 採購 & "' AND 請購單號 = N'" & 請購 & "'")))
            ' The warehouse chosen on the screen is stored by its name, not by its 倉名編號.
            Assert.Equal("五號倉", 查("SELECT 使用地點 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'"))
            ' A line whose 料號 has no spec, answered Cancel, is deleted alone: not the same 料號 in another requisition.
            Dim 甲 = 已核准請購單(7), 乙 = 已核准請購單(8)
            查("UPDATE 請購單明細表 SET 料號 = N'TA-GONE-0001-01' WHERE 項次 = 1 AND 請購單號 IN (N'" & 甲 & "', N'" & 乙 & "')")
            查("UPDATE 請購單控制表 SET 需求日期 = N'2027/01/15' WHERE 請購單號 = N'" & 甲 & "'")
            ' 甲 and 乙 were changed in SQL before this screen is shown, so its list loads the
            ' spec-less 料號 and 甲's date.
            Dim f = 畫面.採購單詢價
            f.Show()
            f.指定倉庫_cb.Text = "五號倉"
            攔截.回答 = DialogResult.Cancel
            觸發(f, "請購_dgv_CellClick", 格(f.請購_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = 甲 AndAlso r.Cells(表頭(77)).Value.ToString = "TA-GONE-0001-01").Index))
            攔截.回答 = DialogResult.Yes
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 請購單明細表 WHERE 料號 = N'TA-GONE-0001-01' AND 請購單號 = N'" & 甲 & "'")))
            Assert.Equal(1, CInt(查("SELECT COUNT(*) FROM 請購單明細表 WHERE 料號 = N'TA-GONE-0001-01' AND 請購單號 = N'" & 乙 & "'")))
            查("DELETE FROM 請購單明細表 WHERE 料號 = N'TA-GONE-0001-01'")
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' Adds a category in three languages, renames it and checks that editing with no code chosen
    ''' is refused.
    ''' </summary>
    <Fact>
    Public Sub 供應商類別新增與修改()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.供應商類別管理
            f.Show()
            ' The three texts are the category in its three languages; the 繁體中文 one is checked in
            ' SQL.
            f.類別1_tb.Text = "測試五金行" : f.類別2_tb.Text = "Hardware5" : f.類別3_tb.Text = "Toko5"
            觸發(f, "新增_bt_Click")
            ' The add handler fills in the new code; later SQL looks the category up by it.
            Dim 編碼 = f.類別編號_tb.Text
            Assert.Equal("測試五金行", 查("SELECT 類別 FROM 供應商類別 WHERE 編碼 = N'" & 編碼 & "' AND 語言 = N'繁體中文'"))
            f.類別1_tb.Text = "測試五金商"
            觸發(f, "修改_bt_Click")
            Assert.Equal("測試五金商", 查("SELECT 類別 FROM 供應商類別 WHERE 編碼 = N'" & 編碼 & "' AND 語言 = N'繁體中文'"))
            ' With no code the edit is refused with No Data Selected.
            f.類別編號_tb.Text = ""
            觸發(f, "修改_bt_Click")
            Assert.Contains("No Data Selected", 攔截.全部)
            關閉(f)
        End Using
    End Sub

    ''' <summary>Adds a supplier in a category through 供應商管理 and returns its 流水碼.</summary>
    Private Shared Function 新增供應商(公司名 As String) As String
        ' The supplier screen finds the category by text, so one named 類別 & 公司名 is made first; its
        ' SelectedIndexChanged handler is then raised by hand after the text is set.
        Dim 類 = 畫面.供應商類別管理
        類.Show()
        類.類別1_tb.Text = "類別" & 公司名 : 類.類別2_tb.Text = "C" : 類.類別3_tb.Text = "K"
        觸發(類, "新增_bt_Click")
        關閉(類)
        Dim f = 畫面.供應商管理
        f.Show()
        ' Must match the text given to the new category exactly, or the supplier is saved under
        ' another one.
        f.類別_cb.Text = "類別" & 公司名
        觸發(f, "類別_cb_SelectedIndexChanged")
        f.公司名_tb.Text = 公司名
        f.地址_tb.Text = "一號路"
        f.電話1_tb.Text = "02-1234"
        觸發(f, "新增_bt_Click")
        ' The 流水碼 the add handler wrote back, used to find the supplier in 供應商資料表.
        Return f.供應商編號_tb.Text
    End Function

    ''' <summary>
    ''' Adds a supplier, reloads it from the list, then edits its address twice.
    ''' </summary>
    <Fact>
    Public Sub 供應商新增與修改()
        登入()
        Using 攔截 As New 訊息攔截()
            ' Mod binds tighter than &, so the name is 甲五金 followed by at most six digits of the
            ' clock, different on each run.
            Dim 名稱 = "甲五金" & Now.Ticks Mod 1000000
            Dim 編號 = 新增供應商(名稱)
            Dim f = 畫面.供應商管理
            ' The list row whose first cell is the new 流水碼; First throws if the add did not list
            ' it.
            Dim 列 = f.清單_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = 編號).Index
            ' Cleared so only the cell click can put the name back.
            f.公司名_tb.Text = ""
            觸發(f, "清單_dgv_CellClick", 格(列))
            Assert.Equal(名稱, f.公司名_tb.Text)
            Assert.Equal("類別" & 名稱, f.清單_dgv.Rows(列).Cells(1).Value)
            f.地址_tb.Text = "二號路"
            觸發(f, "修改_bt_Click")
            ' The supplier table is addressed with its database name, not through the default
            ' database.
            Assert.Equal("二號路", 查("SELECT 公司地址 FROM 我的資料庫.dbo.供應商資料表 WHERE 流水碼 = N'" & 編號 & "'"))
            ' A text with an apostrophe must be saved and read back unchanged.
            f.地址_tb.Text = "King's Road 2"
            觸發(f, "修改_bt_Click")
            Assert.Equal("King's Road 2", 查("SELECT 公司地址 FROM 我的資料庫.dbo.供應商資料表 WHERE 流水碼 = N'" & 編號 & "'"))
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' Gives an order its supplier and unit prices in 採購單編輯 and saves it; with 清單 "請購單" a new
    ''' order is made straight from the requisition 採購單號 names.
    ''' </summary>
    Private Shared Sub 編輯採購單(採購單號 As String, 公司名 As String, 單價 As Decimal, Optional 清單 As String = "採購單")
        ' The row handler's name is built from 清單, so 清單 must be 採購單 or 請購單; both choose the row
        ' in the matching grid by its number in column 0, then category, supplier and prices
        ' follow and every detail line is ticked before generating.
        Dim f = 畫面.採購單編輯
        f.Show()
        f.選擇公司_cb.Text = "NORTHWIND MANUFACTURING"
        觸發(f, 清單 & "_dgv_CellContentClick", 格(列號(If(清單 = "採購單", f.採購單_dgv, f.請購單_dgv), 採購單號)))
        f.類別管理_cb.Text = "類別" & 公司名
        觸發(f, "類別管理_cb_SelectedIndexChanged")
        f.廠商_cb.Text = 公司名
        觸發(f, "廠商_cb_SelectedIndexChanged")
        ' Every detail line gets the same unit price in column 表頭(26).
        For Each 列 As DataGridViewRow In f.明細_dgv.Rows
            列.Cells(表頭(26)).Value = 單價
        Next
        觸發(f, "全部選擇_bt_Click")
        觸發(f, "生成採購單_bt_Click")
    End Sub

    ''' <summary>
    ''' Covers a direct order from a requisition, a priced order from a quotation, list column
    ''' widths, the refresh menu and the price chart.
    ''' </summary>
    <Fact>
    Public Sub 採購單編輯供應商單價與價格圖()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            ' A new supplier name per run, built as in 供應商新增與修改.
            Dim 名稱 = "乙五金" & Now.Ticks Mod 1000000
            Dim 供應商 = 新增供應商(名稱)
            關閉(畫面.供應商管理)
            Dim 請購 = 已核准請購單(2)
            ' An order made straight from another approved requisition: both lines with spec, price and 申請人.
            Dim 直接 = 已核准請購單(30)
            編輯採購單(直接, 名稱, 150D, "請購單")
            ' 編輯採購單 leaves the edit screen open, so the new number is read from it here.
            Dim 直購 = 畫面.採購單編輯.採購單號_tb.Text
            關閉(畫面.採購單編輯)
            ' A direct order starts with its prefix, -C- and today's date in yyyyMMdd.
            Assert.StartsWith("HXI-C-" & Format(Today, "yyyyMMdd"), 直購)
            ' Both lines of the direct order carry requisition, spec as values joined by "、",
            ' price 150, applicant and an empty 合約號.
            Assert.Equal(2, CInt(查("SELECT COUNT(*) FROM 採購單明細表 WHERE 採購單號 = N'" & 直購 & "' AND 請購單號 = N'" & 直接 & "' AND 規格 LIKE N'M8、%、SUS304' AND 單價 = 150 AND 申請人 = N'系統管理員' AND 合約號 = N''")))
            ' The requisition is marked 已採購 and points back at the direct order.
            Assert.Equal(直購, 查("SELECT 採購單號 FROM 請購單控制表 WHERE 請購單號 = N'" & 直接 & "' AND 已採購 = 1"))
            Assert.Equal(2, CInt(查("SELECT COUNT(*) FROM 請購單明細表 WHERE 請購單號 = N'" & 直接 & "' AND 已採購 = 1")))
            ' The direct order already waits in the first approval list.
            Dim 一 = 畫面.採購單一級核准
            一.Show()
            Assert.NotEqual(-1, 列號(一.清單_dgv, 直購))
            關閉(一)
            ' Quantities here are 2 and 3 from 已核准請購單(2).
            Dim 採購 = 詢價成採購單(請購)
            編輯採購單(採購, 名稱, 12.5D)
            Assert.Equal(供應商, 查("SELECT 供應商編號 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'"))
            ' 12.5 × 2 + 12.5 × 3 = 62.5.
            Assert.Equal(12.5 * (2 + 3), CDbl(查("SELECT SUM(數量 * 單價) FROM 採購單明細表 WHERE 採購單號 = N'" & 採購 & "'")))
            Dim f = 畫面.採購單編輯
            ' Both lists show a whole order or requisition number.
            For Each 清單 In {f.請購單_dgv, f.採購單_dgv}
                ' Each list's first column is wider than the order number drawn in its own font,
                ' so the number is not cut off.
                Assert.True(清單.Columns(0).Width > TextRenderer.MeasureText(直購, 清單.Font).Width)
            Next
            ' The refresh item must sit in the grid's context menu, not only elsewhere on the
            ' screen.
            Assert.Contains(f.重新整理_tsm, f.採購單_dgv.ContextMenuStrip.Items.Cast(Of ToolStripItem))
            觸發(f, "明細_dgv_CellClick", 格(0))
            觸發(f, "料號_bt_Click")
            ' 料號 on the first detail line plots at least one price point for it.
            Assert.True(f.Chart1.Series.Count > 0)
            Assert.True(f.Chart1.Series(0).Points.Count >= 1)
            關閉(f)
        End Using
    End Sub

    ''' <summary>A priced order with a supplier, ready for approval.</summary>
    Private Shared Function 待核准採購單(Optional 單價 As Decimal = 20D) As String
        ' The requisition of 1 gives lines of 1 and 2, so the default price makes an order of 20 ×
        ' 3 = 60.
        Dim 名稱 = "丙五金" & Now.Ticks Mod 1000000
        新增供應商(名稱)
        關閉(畫面.供應商管理)
        ' Requisition, approval and quotation run in this order because each step reads what the
        ' one before wrote.
        Dim 採購 = 詢價成採購單(已核准請購單(1))
        編輯採購單(採購, 名稱, 單價)
        關閉(畫面.採購單編輯)
        Return 採購
    End Function

    ''' <summary>First approval sends the order on, second approval approves it with a verification code.</summary>
    Private Shared Sub 兩級核准(採購 As String)
        ' 送二級_bt as sender sends the order on to the second level even when its amount is small;
        ' the test itself passes 核准_bt to reach the other path.
        Dim 一 = 畫面.採購單一級核准
        一.Show()
        觸發(一, "清單_dgv_CellClick", 格(列號(一.清單_dgv, 採購)))
        觸發(一, "核准_bt_Click", , 一.送二級_bt)
        關閉(一)
        ' The second level sees the order only after the first has sent it on.
        Dim 二 = 畫面.採購單二級核准
        二.Show()
        觸發(二, "清單_dgv_CellClick", 格(列號(二.清單_dgv, 採購)))
        觸發(二, "核准_bt_Click")
        關閉(二)
    End Sub

    ''' <summary>
    ''' Both levels approve a small order; a large one stops after the first approval and is sent
    ''' on.
    ''' </summary>
    <Fact>
    Public Sub 採購單一級與二級核准()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 採購 = 待核准採購單()
            Dim 一 = 畫面.採購單一級核准
            一.Show()
            觸發(一, "核准_bt_Click", , 一.核准_bt)
            ' 核准 with no order chosen is refused with 採購單號 ?.
            Assert.Contains("採購單號 ?", 攔截.全部)
            關閉(一)
            兩級核准(採購)
            Assert.Equal("系統管理員", 查("SELECT 一級核准 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'"))
            Assert.Equal("系統管理員", 查("SELECT 核准 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'"))
            ' Final approval stores an eight-character verification code.
            Assert.Equal(8, 查("SELECT 驗證碼 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'").ToString.Length)
            ' 3 x 5,000,000 is above 建築採購二級 (10,000,000): 核准 gives the first approval only and sends it on.
            Dim 大額 = 待核准採購單(5000000D)
            一 = 畫面.採購單一級核准
            一.Show()
            觸發(一, "清單_dgv_CellClick", 格(列號(一.清單_dgv, 大額)))
            觸發(一, "核准_bt_Click", , 一.核准_bt)
            ' 3 × 5,000,000 = 15,000,000, so 核准 only records the first approval and sends the
            ' order on.
            Assert.Contains("轉送採購單二級核准", 攔截.全部)
            Assert.Equal("系統管理員", 查("SELECT 一級核准 FROM 採購單控制表 WHERE 採購單號 = N'" & 大額 & "'"))
            Assert.Equal("", 查("SELECT 核准 FROM 採購單控制表 WHERE 採購單號 = N'" & 大額 & "'"))
            關閉(一)
            Dim 二 = 畫面.採購單二級核准
            二.Show()
            ' The large order now waits in the second-level list.
            Assert.NotEqual(-1, 列號(二.清單_dgv, 大額))
            關閉(二)
        End Using
    End Sub

    ''' <summary>Receives every line of an approved order in 採購單驗收 and files them into 五號倉.</summary>
    Private Shared Function 驗收入庫(採購 As String) As String
        ' Chooses the order, clicks each detail line, confirms receipt, picks 五號倉, then builds and
        ' completes an inbound note from this order's unfiled lines only.
        Dim f = 畫面.採購單驗收
        f.Show()
        觸發(f, "已核准_dgv_CellContentClick", 格(列號(f.已核准_dgv, 採購)))
        ' Each line is clicked once; 確定收貨 then takes every line.
        For i As Integer = 0 To f.明細_dgv.Rows.Count - 1
            觸發(f, "明細_dgv_CellClick", 格(i))
        Next
        觸發(f, "確定收貨_bt_Click")
        f.倉名_cb.Text = "五號倉"
        觸發(f, "倉名_cb_SelectedIndexChanged")
        觸發(f, "開立指定入庫單_bt_Click")
        ' Each row is set True or False, so leftover rows of other orders are unticked and only
        ' this order's lines go on the note.
        For Each 列 As DataGridViewRow In f.未入庫_dgv.Rows
            列.Cells(表頭(44)).Value = (列.Cells(表頭(18)).Value.ToString = 採購)
        Next
        觸發(f, "選定內容加入指定入庫申請單_bt_Click")
        觸發(f, "指定入庫申請單建立完成_bt_Click")
        ' Returns the inbound note number from the completed screen.
        Return f.指定入庫單號1_tb.Text
    End Function

    ''' <summary>
    ''' Receipt of both lines and an inbound note of their full quantity into W51.
    ''' </summary>
    <Fact>
    Public Sub 採購單驗收收貨並指定入庫()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 採購 = 待核准採購單()
            兩級核准(採購)
            Dim f = 畫面.採購單驗收
            f.Show()
            觸發(f, "確定收貨_bt_Click")
            ' Confirming with nothing ticked is refused with 請勾選.
            Assert.Contains("請勾選", 攔截.全部)
            Dim 入庫單 = 驗收入庫(採購)
            ' Both lines are marked received and filed for inbound.
            Assert.Equal(2, CInt(查("SELECT COUNT(*) FROM 採購單明細表 WHERE 採購單號 = N'" & 採購 & "' AND 已收貨 = 1 AND 已申請入庫 = 1")))
            Assert.StartsWith("WH-", 入庫單)
            ' 1 + 2 = 3 units under this order and note in W51.
            Assert.Equal(3.0, CDbl(查("SELECT SUM(入庫) FROM 倉儲明細表 WHERE 採購單號 = N'" & 採購 & "' AND 執行單號 = N'" & 入庫單 & "' AND 倉名編號 = N'W51'")))
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' The history screen shows the order's code as a QR image, lists its two lines and prints it
    ''' to Excel.
    ''' </summary>
    <Fact>
    Public Sub 採購單歷史檔案顯示QR碼並列印()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 採購 = 待核准採購單()
            兩級核准(採購)
            ' Read before the screen opens so the text box and the decoded image can be compared
            ' with it.
            Dim 驗證碼 = 查("SELECT 驗證碼 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'").ToString
            ' Output folder and start time taken before printing, as in 請購單核准與作廢.
            Dim 輸出 = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
            Dim 開始 = Now.AddSeconds(-1)
            Dim f = 畫面.採購單歷史檔案
            f.Show()
            Assert.Contains(f.重新整理_tsm, f.已核准_dgv.ContextMenuStrip.Items.Cast(Of ToolStripItem))
            觸發(f, "重新整理_tsm_Click")
            觸發(f, "已核准_dgv_CellContentClick", 格(列號(f.已核准_dgv, 採購)))
            ' The code box shows the stored verification code of the clicked order.
            Assert.Equal(驗證碼, f.驗證碼1_tb.Text)
            Assert.NotNull(f.QRCode_pb.Image)
            ' The picture box image is read as a Bitmap to be copied and decoded.
            Dim 圖 = CType(f.QRCode_pb.Image, Bitmap)
            ' The code is drawn with no quiet zone, so it is read from a copy with a white margin.
            Dim 邊框 As New Bitmap(圖.Width + 80, 圖.Height + 80)
            Using g = Graphics.FromImage(邊框)
                g.Clear(Color.White)
                g.DrawImage(圖, 40, 40, 圖.Width, 圖.Height)
            End Using
            ' ?. makes a failed decode compare Nothing with the code instead of throwing.
            Assert.Equal(驗證碼, New ZXing.BarcodeReader().Decode(邊框)?.Text)
            Assert.Equal(2, f.明細1_dgv.Rows.Count)
            觸發(f, "確認列印_bt_Click_1")
            ' After printing the order names the current user as 採購員.
            Assert.Equal("系統管理員", 查("SELECT 採購員 FROM 採購單控制表 WHERE 採購單號 = N'" & 採購 & "'"))
            ' The order number, the heading and a material name must be in the newly written
            ' files.
            Dim 內容 = String.Join(vbLf, From p In IO.Directory.GetFiles(輸出) Where IO.File.GetLastWriteTime(p) >= 開始 Select IO.File.ReadAllText(p))
            Assert.Contains(採購, 內容)
            Assert.Contains("PURCHASE ORDER", 內容)
            Assert.Contains("螺栓", 內容)
            關閉(f)
        End Using
    End Sub

    ''' <summary>
    ''' The requisition row shows its approver and an image for an empty SOP1, and clicking it lists
    ''' its order's lines.
    ''' </summary>
    <Fact>
    Public Sub 請購單歷史檔案顯示請購與採購()
        登入()
        準備物料()
        Using 攔截 As New 訊息攔截()
            Dim 請購 = 已核准請購單(6)
            Dim 採購 = 詢價成採購單(請購)
            Dim f = 畫面.請購單歷史檔案
            f.Show()
            觸發(f, "重新整理_bt_Click")
            ' The row is looked up after the refresh, so the new requisition is listed.
            Dim 列 = 列號(f.清單_dgv, 請購)
            Assert.Equal("系統管理員", f.清單_dgv.Item(3, 列).Value)
            ' The cell value is DBNull yet the column still draws an image for it.
            Assert.IsType(Of DBNull)(f.清單_dgv.Rows(列).Cells("SOP1").Value)
            Assert.IsAssignableFrom(Of Image)(f.清單_dgv.Rows(列).Cells("SOP1").FormattedValue)
            觸發(f, "清單_dgv_CellClick", 格(列))
            ' Clicking the requisition shows the order made from it.
            Assert.Equal(採購, f.採購單號_tb.Text)
            Assert.Equal(2, f.明細_dgv.Rows.Count)
            ' Each line of the detail grid names the same order in column 表頭(24).
            Assert.All(f.明細_dgv.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(採購, r.Cells(表頭(24)).Value))
            關閉(f)
        End Using
    End Sub
End Class
