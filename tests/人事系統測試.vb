Imports System.Reflection

''' <summary>Personnel, attendance and system administration screens, driven through their own code.</summary>
Public Class 人事系統測試

    ''' <summary>
    ''' Goes through ConnOpen, SQL1 and CmdSet_For_dr, the same path the screens use, and closes
    ''' conn afterwards so the next caller finds it closed.
    ''' </summary>
    Private Shared Sub 執行(sql As String)
        ConnOpen()
        SQL1 = sql
        CmdSet_For_dr()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Gives the first column of the first row as text, or an empty string when no row comes back;
    ''' a NULL also reads as empty, because DBNull converts to an empty string, so the asserts
    ''' cannot tell the two apart.
    ''' </summary>
    Private Shared Function 讀(sql As String) As String
        ConnOpen()
        SQL1 = sql
        CmdSet_For_dr()
        Dim 值 = If(dr.Read, dr(0).ToString, "")
        conn.Close()
        Return 值
    End Function

    ''' <summary>One person in the attendance users, the accounts and the personnel table.</summary>
    Private Shared Sub 加人員(編號 As Integer, 姓名 As String, Optional 帳號 As String = "")
        執行($"INSERT INTO ras_Users (UID, DIN, UserName, Password, IsApproved, IsLockedOut) VALUES ({編號}, {編號}, N'{姓名}', N'{編號}', 1, 0)")
        執行($"INSERT INTO ras_Enroll (DIN, BackupNumber, Password) VALUES ({編號}, 10, N'p{編號}')")
        執行($"INSERT INTO 使用者權限管理表 (員工編號, 姓名, 帳號, 密碼, CC00, CC01, CC02, CC05, CC24, CC27, DIN) VALUES (N'{編號}', N'{姓名}', N'{帳號}', N'pw', 1, 1, 1, 1, 0, 0, {編號})")
        執行($"INSERT INTO 人事資料表 (員工編號, 姓名, 系統登入姓名, 入職日期, 離職日期) VALUES (N'{編號}', N'{姓名}', N'{姓名}', N'2024/01/02', N'在職')")
    End Sub

    ''' <summary>Closes a screen and lets Mono finish its pending window messages, so none reach the next message box.</summary>
    Private Shared Sub 關閉(表單 As Form)
        表單.Close()
        ' Pumps messages five times with a 20 ms pause each, about 100 ms in all.
        For i = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>Clicks a button as the user would; PerformClick needs a selectable (shown) button.</summary>
    Private Shared Sub 按(鈕 As Button)
        ' The method is looked up on Control but invoked on the button, so the call dispatches to
        ' any Button override of OnClick and then raises Click, skipping PerformClick's checks.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(鈕, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the grid row whose column 欄 holds 值, raising the grid's CellClick.</summary>
    Private Shared Sub 點選(表 As DataGridView, 欄 As String, 值 As String)
        ' Rows are searched in order and First throws when no row holds 值; a row before the match
        ' whose cell is Nothing throws on ToString.
        Dim 列 = 表.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(欄).Value.ToString = 值).Index
        ' Only the row index comes from the search; the column index is always 0, whatever 欄
        ' names, so a handler that reads e.ColumnIndex sees the first column.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(表, {New DataGridViewCellEventArgs(0, 列)})
    End Sub

    ''' <summary>
    ''' Applies for leave on the same day for two new people, then approves one and rejects the
    ''' other, checking the grids, the collected messages and the stored rows in 人事請假單.
    ''' </summary>
    <Fact>
    Public Sub 休假申請兩人_一人核准一人未准()
        登入()
        加人員(9101, "測休甲") : 加人員(9102, "測休乙")
        Using 攔截 As New 訊息攔截()
            Dim 申請 = 畫面.休假申請
            申請.Show()
            For Each 編號 In {"9101", "9102"}
                點選(申請.人員_dgv, "編號", 編號)
                申請.ComboBox1.SelectedItem = "2027"
                申請.ComboBox2.SelectedItem = "03"
                點選(申請.月清單_DGV, "日期", "2027/03/08")
                申請.請假類別_cb.Text = "事假"
                申請.事由_tb.Text = "家事" & 編號
                按(申請.申請_bt)
            Next
            ' Rows(7) is taken as the eighth day, 2027/03/08, which holds only while the month
            ' list has one row per day, with the 1st at index 0.
            Assert.Equal("申請中", 申請.月清單_DGV.Rows(7).Cells("是否生效").Value.ToString)
            關閉(申請)
            Dim 核准 = 畫面.休假核准
            核准.Show()
            點選(核准.清單_DGV, "事由", "家事9101")
            按(核准.核准_bt)
            點選(核准.清單_DGV, "事由", "家事9102")
            按(核准.未准_bt)
            Assert.Contains(核准.已核准_DGV.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells("編號").Value.ToString = "9101")
            關閉(核准)
            Assert.Contains("核准完成", 攔截.全部)
        End Using
        ' These reads run after the screens are closed, so the statuses must have reached the
        ' database and not only the grids.
        Assert.Equal("已核准", 讀("SELECT 是否生效 FROM 人事請假單 WHERE 員工編號 = '9101' AND 日期 = '2027/03/08'"))
        Assert.Equal("未核准", 讀("SELECT 是否生效 FROM 人事請假單 WHERE 員工編號 = '9102' AND 日期 = '2027/03/08'"))
    End Sub

    Private Shared Function 有列(表 As DataGridView, 欄 As String, 值 As String) As Boolean
        Return 表.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(欄).Value.ToString = 值)
    End Function

    ''' <summary>
    ''' Runs a two-stage approval: the default login approves 9111 and rejects 9112, then tjb, the
    ''' account given to 9113, gives 9111 the second approval.
    ''' </summary>
    <Fact>
    Public Sub 加班申請兩人_兩段核准與未准()
        登入()
        加人員(9111, "測加甲") : 加人員(9112, "測加乙") : 加人員(9113, "測加丙", "tjb")
        ' Each person gets a distinct reason, so rows can be picked by the 事由紀錄 column; for
        ' example 事由("9111") gives 趕工9111 followed by the fixed text.
        Dim 事由 = Function(編號 As String) "趕工" & 編號 & "，配合客戶臨時追加訂單出貨"
        Using 攔截 As New 訊息攔截()
            Dim 申請 = 畫面.加班申請
            申請.Show()
            For Each 編號 In {"9111", "9112"}
                點選(申請.人員_dgv, "編號", 編號)
                申請.ComboBox1.SelectedItem = "2027"
                申請.ComboBox2.SelectedItem = "04"
                點選(申請.月清單_DGV, "日期", "2027/04/12")
                申請.事由_tb.Text = 事由(編號)
                按(申請.申請_bt)
            Next
            ' Rows(11) stands for 2027/04/12, counting from the 1st at index 0.
            Assert.Equal("加班(未超關門)", 申請.月清單_DGV.Rows(11).Cells("加班狀態").Value.ToString)
            關閉(申請)
            Dim 核准 = 畫面.加班核准
            核准.Show()
            Assert.True(看得全(核准.月清單_DGV, "事由紀錄"))
            點選(核准.月清單_DGV, "事由紀錄", 事由("9111"))
            按(核准.加班核准_bt)
            ' After the first approval, 9111's row is expected to leave this login's list.
            Assert.False(有列(核准.月清單_DGV, "事由紀錄", 事由("9111")))
            點選(核准.月清單_DGV, "事由紀錄", 事由("9112"))
            按(核准.加班未准_bt)
            關閉(核准)
            登入("tjb", "pw")
            核准 = 畫面.加班核准
            核准.Show()
            點選(核准.月清單_DGV, "事由紀錄", 事由("9111"))
            ' Picking the row as tjb fills the second-approver box with 測加丙, the name that 加人員
            ' stored for that account.
            Assert.Equal("測加丙", 核准.審核人2_tb.Text)
            按(核准.加班核准_bt)
            關閉(核准)
            Dim 資料 = 畫面.加班申請資料
            資料.Show()
            Assert.True(有列(資料.月清單_DGV, "事由紀錄", 事由("9111")) AndAlso 看得全(資料.月清單_DGV, "事由紀錄"))
            關閉(資料)
        End Using
        ' Both approvals are needed for 已核准, with 核准人2 set to 測加丙. The rejection at the first
        ' stage leaves 9112 at 未核准.
        Assert.Equal("已核准", 讀("SELECT 是否生效 FROM 加班申請單 WHERE 員工編號 = '9111'"))
        Assert.Equal("測加丙", 讀("SELECT 核准人2 FROM 加班申請單 WHERE 員工編號 = '9111'"))
        Assert.Equal("未核准", 讀("SELECT 是否生效 FROM 加班申請單 WHERE 員工編號 = '9112'"))
    End Sub

    ''' <summary>
    ''' The leave row is inserted directly with status 申請中, so only the approval screen is
    ''' exercised; after logging in as wdm, the account of 王大明, DataGridView2 is expected to be
    ''' enabled, unlike with the default login in the next test.
    ''' </summary>
    <Fact>
    Public Sub 人事請假核准由主管選人核准()
        登入()
        加人員(9131, "王大明", "wdm") : 加人員(9132, "測請甲")
        執行("INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) VALUES (N'9132', N'2027/06/09', N'事假', N'看診後配合家人出國旅遊行程安排', N'申請中')")
        登入("wdm", "pw")
        Using 攔截 As New 訊息攔截()
            Dim 核准 = 畫面.人事請假核准
            核准.Show()
            Assert.True(核准.DataGridView2.Enabled)
            核准.ComboBox1.SelectedItem = "2027"
            核准.ComboBox2.SelectedItem = "06"
            點選(核准.DataGridView2, "員工編號", "9132")
            點選(核准.明細_DGV, "日期", "2027/06/09")
            Assert.True(看得全(核准.明細_DGV, "事由"))
            按(核准.Button1)
            Assert.Contains("核准完成", 攔截.全部)
            關閉(核准)
        End Using
        ' The approver is recorded as the logged-in person's name, and the approval also copies
        ' the leave type into 人事考勤明細表 for that date.
        Assert.Equal("王大明", 讀("SELECT 核准人 FROM 人事請假單 WHERE 員工編號 = '9132'"))
        Assert.Equal("事假", 讀("SELECT 請假類別 FROM 人事考勤明細表 WHERE 員工編號 = '9132' AND 日期 = '2027/06/09'"))
    End Sub

    <Fact>
    Public Sub 人事請假核准非主管只看自己()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim 核准 = 畫面.人事請假核准
            核准.Show()
            Assert.False(核准.DataGridView2.Enabled)
            ' With the default login the person list is disabled and TextBox2 is expected to hold
            ' A0001, so the screen stays on that one person.
            Assert.Equal("A0001", 核准.TextBox2.Text)
            關閉(核准)
        End Using
    End Sub

    <Fact>
    Public Sub 補登漏打卡()
        登入()
        加人員(9121, "測補甲")
        Using 攔截 As New 訊息攔截()
            Dim 補登 = 畫面.考勤打卡資料補登
            補登.Show()
            ' The seeded staff member (CC27 = 0, 在職) is listed on a new database.
            Assert.True(有列(補登.DataGridView2, "員工編號", "A0002"))
            補登.ComboBox1.SelectedItem = "2027"
            補登.ComboBox2.SelectedItem = "05"
            點選(補登.DataGridView2, "員工編號", "9121")
            點選(補登.明細_DGV, "日期", "2027/05/10")
            按(補登.補登上午_bt)
            補登.ComboBox3.SelectedItem = "08"
            補登.ComboBox4.SelectedItem = "3"
            按(補登.漏打卡_bt)
            按(補登.Button6)
            ' The expected result treats ComboBox3 as the hour and ComboBox4 as tens of minutes:
            ' 08 and 3 come back as 08:30:00.
            Assert.Contains("補打卡成功", 攔截.全部)
            ' Rows(9) is 2027/05/10, the row clicked above.
            Dim 列 = 補登.明細_DGV.Rows(9)
            Assert.Equal("08:30:00", 列.Cells("上午上班").Value.ToString)
            ' 3時30分0秒 is the span from 08:30:00 to 12:00:00.
            Assert.Equal("3時30分0秒", 列.Cells("上午工時").Value.ToString)
            Assert.True(CBool(列.Cells("上午補登").Value))
            關閉(補登)
        End Using
    End Sub

    ''' <summary>
    ''' Adds a year, a role and a time slot (ID 91, morning start 08:00), and expects each in its
    ''' grid while the screen is still open.
    ''' </summary>
    <Fact>
    Public Sub 設定年份職務與時段()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim 變數 = 畫面.人事系統變數設定
            變數.Show()
            變數.年份_tb.Text = "2041"
            按(變數.年份_新增_bt)
            變數.職務_tb.Text = "測試技師"
            按(變數.職務新增_bt)
            變數.ID_tb.Text = "91"
            變數.時段_tb.Text = "測試早班"
            變數.上午上班_tb.Text = "08:00"
            按(變數.時段新增_bt)
            Assert.True(有列(變數.年份_dgv, "年份", "2041"))
            Assert.True(有列(變數.職務_dgv, "職務", "測試技師"))
            Assert.True(有列(變數.時段_dgv, "時段", "測試早班"))
            關閉(變數)
        End Using
    End Sub

    <Fact>
    Public Sub 必填欄位空白被拒()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim 變數 = 畫面.人事系統變數設定
            變數.Show()
            ' The count is taken first, so the later assert can show that the rejected empty year
            ' added no row.
            Dim 筆數 = 變數.年份_dgv.Rows.Count
            變數.年份_tb.Text = ""
            按(變數.年份_新增_bt)
            Assert.Contains("資料有缺或有誤", 攔截.全部)
            Assert.Equal(筆數, 變數.年份_dgv.Rows.Count)
            關閉(變數)
            ' 休假申請 and 加班核准 are opened with nothing selected, so each button meets empty input.
            Dim 申請 = 畫面.休假申請
            申請.Show()
            按(申請.申請_bt)
            Assert.Contains("請檢查資料是否有填選完畢", 攔截.全部)
            關閉(申請)
            Dim 核准 = 畫面.加班核准
            核准.Show()
            按(核准.加班核准_bt)
            Assert.Contains("日期不能為空白", 攔截.全部)
            關閉(核准)
        End Using
    End Sub

    ''' <summary>
    ''' Only 9141 is clicked, yet the check at the end is on 9142, because the holiday is expected
    ''' to reach every person, as the test name says.
    ''' </summary>
    <Fact>
    Public Sub 國定假日全員設定()
        登入()
        加人員(9141, "測假甲") : 加人員(9142, "測假乙")
        Using 攔截 As New 訊息攔截()
            Dim 假日 = 畫面.國定假日設定
            假日.Show()
            假日.ComboBox1.SelectedItem = "2027"
            假日.ComboBox2.SelectedItem = "10"
            點選(假日.人員_dgv, "編號", "9141")
            點選(假日.明細_DGV, "日期", "2027/10/11")
            假日.TextBox5.Text = "國慶補假"
            按(假日.設定_bt)
            ' Rows(10) is 2027/10/11.
            Assert.Equal("已核准", 假日.明細_DGV.Rows(10).Cells("是否生效").Value.ToString)
            關閉(假日)
        End Using
        Assert.Equal("國定假日", 讀("SELECT 請假類別 FROM 人事請假單 WHERE 員工編號 = '9142' AND 日期 = '2027/10/11'"))
    End Sub

    <Fact>
    Public Sub 舊國定假日設定寫入考勤()
        登入()
        加人員(9143, "測舊假甲")
        Using 攔截 As New 訊息攔截()
            Dim 假日 = 畫面.國定假日設定_舊
            假日.Show()
            Assert.True(有列(假日.人員_dgv, "員工編號", "A0002"))
            假日.ComboBox1.SelectedItem = "2027"
            假日.ComboBox2.SelectedItem = "09"
            點選(假日.人員_dgv, "員工編號", "9143")
            點選(假日.明細_DGV, "日期", "2027/09/28")
            假日.請假類別_cb.SelectedIndex = 0
            假日.TextBox5.Text = "教師節"
            按(假日.Button1)
            ' SelectedIndex 0 is expected to be 國定假日, the value asserted here on Rows(27), which
            ' is 2027/09/28.
            Assert.Equal("國定假日", 假日.明細_DGV.Rows(27).Cells("請假類別").Value.ToString)
            關閉(假日)
        End Using
        ' The older screen is expected to write the day into 人事請假單 as approved, not only into its
        ' grid.
        Assert.Equal("已核准", 讀("SELECT 是否生效 FROM 人事請假單 WHERE 員工編號 = '9143' AND 日期 = '2027/09/28'"))
    End Sub

    <Fact>
    Public Sub 人員到職()
        登入()
        加人員(9151, "測到甲")
        Using 攔截 As New 訊息攔截()
            Dim 到離職 = 畫面.到離職管理
            到離職.Show()
            點選(到離職.人員_dgv, "編號", "9151")
            到離職.ComboBox1.SelectedItem = "2027"
            到離職.ComboBox2.SelectedItem = "07"
            點選(到離職.月清單_DGV, "日期", "2027/07/01")
            到離職.請假類別_cb.SelectedItem = "到職"
            到離職.事由_tb.Text = "新進工程師"
            按(到離職.申請_bt)
            ' Rows(0) is 2027/07/01, the first day of the month.
            Assert.Equal("到職", 到離職.月清單_DGV.Rows(0).Cells("請假類別").Value.ToString)
            關閉(到離職)
        End Using
    End Sub

    <Fact>
    Public Sub ID卡配對()
        登入()
        加人員(9161, "測卡甲", "tka")
        Using 攔截 As New 訊息攔截()
            Dim 卡 = 畫面.人員ID卡系統配置設定
            卡.Show()
            點選(卡.主系統_dgv, 卡.主系統_dgv.Columns(0).Name, "測卡甲")
            ' Clicking the row found by name in the first column fills 編號_tb with 9161, the number
            ' 加人員 gave 測卡甲.
            Assert.Equal("9161", 卡.編號_tb.Text)
            卡.ID卡號_tb.Text = "0012345678"
            按(卡.卡片配對_bT)
            Assert.Contains("配對完成", 攔截.全部)
            ' The card number is expected in the grid right after pairing, without reopening the
            ' screen.
            Assert.True(有列(卡.主系統_dgv, "ID卡號", "0012345678"))
            關閉(卡)
        End Using
    End Sub

    <Fact>
    Public Sub 權限修改於下次登入生效()
        登入()
        加人員(9171, "測權甲", "tqj")
        Using 攔截 As New 訊息攔截()
            Dim 權限 = 畫面.系統使用者權限設定
            權限.Show()
            點選(權限.使用者_dgv, "DIN_O", "9171")
            ' CheckBox5 starts checked, matching the CC05 = 1 that 加人員 writes.
            Assert.True(權限.CheckBox5.Checked)
            權限.CheckBox5.Checked = False
            權限.CheckBox3.Checked = True
            按(權限.存檔_bt)
            關閉(權限)
        End Using
        ' The changes are checked only after a fresh login as tqj, the account of 9171, and the
        ' asserts read CC(3) and CC(5), matching the two boxes changed above.
        Assert.Equal(DialogResult.OK, 登入("tqj", "pw"))
        Assert.True(CC(3))
        Assert.False(CC(5))
    End Sub

    <Fact>
    Public Sub 圖片資料庫新增()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim 變數 = 畫面.系統通用變數管理
            變數.Show()
            變數.圖片資料庫名稱_tb.Text = "IMG_LIB_T9"
            按(變數.圖片存檔_bt)
            Assert.True(有列(變數.圖片_dgv, "工程圖片資料庫", "IMG_LIB_T9"))
            關閉(變數)
        End Using
    End Sub

    <Fact>
    Public Sub 單次授權碼只能用一次()
        登入()
        ' PA, PA1 and PA2 are set just before SQL_授權碼新增 is called, with PA1 taken from gUserName.
        PA = "T9-0001" : PA1 = gUserName : PA2 = "A01"
        SQL_章程管理系統.SQL_授權碼新增()
        ' conn is closed before the prompt screen runs, as 執行 and 讀 do after each statement.
        conn.Close()
        Dim 提示 = 畫面.輸入密碼
        提示.Show()
        提示.密碼_tb.Text = "T9-0001"
        按(提示.確認_bt)
        ' PA20 is given PA before the verification calls.
        PA20 = PA
        SQL_章程管理系統.SQL_請購功能單次授權碼使用驗證()
        ' The first verification yields a row, and after SQL_授權使用 the same verification yields
        ' none, which is the single-use rule in the test name.
        Assert.True(dr.Read)
        SQL_章程管理系統.SQL_授權使用()
        SQL_章程管理系統.SQL_請購功能單次授權碼使用驗證()
        Assert.False(dr.Read)
        conn.Close()
    End Sub
End Class
