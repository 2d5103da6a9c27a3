Imports System.Reflection
Imports seldavik

''' <summary>
''' The materials, warehouse, cost and BOM jobs, each driven through its screen's own handlers on the
''' SQL Server stand-in.
''' </summary>
Public Class 倉儲測試

    ''' <summary>Runs a screen's private event handler as its control would.</summary>
    Private Shared Sub 觸發(畫面 As Form, 方法 As String, Optional e As EventArgs = Nothing)
        畫面.GetType().GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(畫面, {畫面, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function 查(sql As String) As Object
        ConnOpen_ERP()
        cmd.Parameters.Clear()
        cmd.CommandText = sql
        Dim v = cmd.ExecuteScalar()
        conn.Close()
        Return v
    End Function

    Private Shared Sub 等(條件 As Func(Of Boolean))
        Dim t = Now.AddSeconds(10)
        Do Until 條件() OrElse Now > t
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Function 列(g As DataGridView, 欄 As Object, 值 As String) As Integer
        For i = 0 To g.Rows.Count - 1
            If g(欄, i).Value.ToString = 值 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' A group, two rules with names translated into three languages, their spec header, two part
    ''' numbers with specs, a picture from the FTP folder; then edits and deletes.
    ''' </summary>
    <Fact>
    Public Sub 物料資料庫_群組料號規格圖片()
        登入()
        FTP物理位置 = IO.Path.GetTempPath()
        IO.Directory.CreateDirectory(IO.Path.Combine(FTP物理位置, AA(1)))
        Dim 圖 As Byte()
        Using b As New Bitmap(8, 6), m As New IO.MemoryStream()
            b.Save(m, Imaging.ImageFormat.Png)
            圖 = m.ToArray()
        End Using
        IO.File.WriteAllBytes(IO.Path.Combine(FTP物理位置, AA(1), "w6圖.png"), 圖)
        Using 攔截 As New 訊息攔截()
            攔截.回答 = DialogResult.OK
            Dim f = 畫面.物料資料庫
            f.Show()
            ' a button's Click with the button as sender (the screen stays hidden without its main window)
            Dim 按 = Sub(b As Button) GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
            ' every control within a control, nested ones too
            Dim 各件 As Func(Of Control, IEnumerable(Of Control)) = Nothing
            各件 = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(x) 各件(x).Prepend(x))
            ' every tab opens: each grid starts within its tab's view, is large enough to show rows and paints,
            ' no label reads its own control name, and the screen is still open afterwards
            Dim 各頁可見 =
                Sub()
                    For Each 頁 As TabPage In f.TabControl1.TabPages
                        f.TabControl1.SelectedTab = 頁
                        For Each 表 In 頁.Controls.OfType(Of DataGridView)()
                            Assert.True(表.Width >= 100 AndAlso 表.Height >= 100 AndAlso 表.Top < 頁.ClientSize.Height, 表.Name & " " & 表.Bounds.ToString())
                            Using 畫 As New Bitmap(表.Width, 表.Height)
                                表.DrawToBitmap(畫, New Rectangle(Point.Empty, 表.Size))
                            End Using
                        Next
                        Assert.Empty(各件(頁).OfType(Of Label)().Where(Function(l) l.Text = l.Name).Select(Function(l) l.Name))
                    Next
                    f.TabControl1.SelectedIndex = 0
                    Assert.False(f.IsDisposed)
                End Sub
            各頁可見()
            ' group: an empty code is refused, then W6 with three language names
            f.群組碼_tb.Text = ""
            觸發(f, "群組新增_bt_Click")
            Assert.Contains("請輸入新的群組碼", 攔截.全部)
            f.群組碼_tb.Text = "W6" : f.類別1_tb.Text = "六號五金" : f.類別2_tb.Text = "Hw6" : f.類別3_tb.Text = "Pk6"
            觸發(f, "群組新增_bt_Click")
            Assert.Equal(3, CInt(查("SELECT COUNT(*) FROM 物料群組轉語言 WHERE 群組碼 = N'W6'")))
            ' V6 comes before W6 by code but after it by name: the visible list keeps the code order
            f.群組碼_tb.Text = "V6" : f.類別1_tb.Text = "六號雜項" : f.類別2_tb.Text = "Misc6" : f.類別3_tb.Text = "Lain6"
            觸發(f, "群組新增_bt_Click")
            Assert.Equal("一般物料,六號雜項,六號五金", String.Join(",", f.物料群組_語言_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value)))
            ' the group is chosen by its visible entry (the seeded group A is listed before it)
            觸發(f, "物料群組_語言_dgv_CellClick", New DataGridViewCellEventArgs(1, 列(f.物料群組_語言_dgv, 1, "六號五金")))
            Assert.Equal("W6", f.群組碼1_tb.Text)
            Assert.Equal("六號五金", f.類別1_tb.Text)
            ' the names are drawn in their cells (rows too low for the font drew them blank)
            Dim 有字 = Function(表 As DataGridView, 行 As Integer, 欄 As Integer)
                         Using 畫 As New Bitmap(表.Width, 表.Height)
                             表.DrawToBitmap(畫, New Rectangle(Point.Empty, 表.Size))
                             Dim r = 表.GetCellDisplayRectangle(欄, 行, True)
                             Return Enumerable.Range(r.Left + 2, r.Width - 4).Count(Function(x) Enumerable.Range(r.Top + 2, r.Height - 4).Any(Function(y) 畫.GetPixel(x, y).GetBrightness() < 0.3))
                         End Using
                     End Function
            Assert.True(有字(f.物料群組_語言_dgv, 列(f.物料群組_語言_dgv, 1, "六號雜項"), 1) > 5)
            ' two rules, names translated
            For Each 原則 In {"W6B", "W6N"}
                f.物料原則_tb.Text = 原則 : f.物料品名_tb.Text = 原則 & "螺" : f.品名2_tb.Text = ""
                觸發(f, "翻譯_bt_Click")
                等(Function() f.品名2_tb.Text = 原則 & "螺")
                Assert.Equal(原則 & "螺", f.品名3_tb.Text)
                觸發(f, "物料原則新增_tb_Click")
            Next
            Assert.Equal(6, CInt(查("SELECT COUNT(*) FROM 物料編碼庫轉語言 WHERE 群組碼 = N'W6'")))
            Assert.Equal(2, f.物料編碼_dgv.Rows.Count)
            ' rules without a picture yet still paint; 全部選擇 and 全部取消 tick and clear Pick on the list
            各頁可見()
            按(f.全部選擇_bt)
            Assert.True(f.物料編碼_dgv.Rows.Cast(Of DataGridViewRow).All(Function(r) CBool(r.Cells(4).Value)))
            按(f.全部取消_bt)
            Assert.True(f.物料編碼_dgv.Rows.Cast(Of DataGridViewRow).All(Function(r) Not CBool(r.Cells(4).Value)))
            ' a picture for each rule from the FTP folder (rules without one stay out of the spec list)
            For Each 原則 In {"W6B", "W6N"}
                f.物料原則_tb.Text = 原則 : f.檔案名稱_tb.Text = "w6圖.png"
                觸發(f, "圖檔入系統_bt_Click")
            Next
            Assert.Equal(圖.Length, CType(查("SELECT 圖檔 FROM 物料圖庫 WHERE 料號原則 = N'W6B'"), Byte()).Length)
            ' edit the name of W6N
            觸發(f, "物料編碼_dgv_CellClick", New DataGridViewCellEventArgs(0, 列(f.物料編碼_dgv, 1, "W6N")))
            f.物料品名_tb.Text = "W6N螺帽" : f.品名2_tb.Text = "Nut6"
            觸發(f, "修改品名後存檔_bt_Click")
            Assert.Equal("W6N螺帽", 查("SELECT 原則說明 FROM 物料編碼庫 WHERE 料號原則 = N'W6N'"))
            Assert.Equal("Nut6", 查("SELECT 品名 FROM 物料編碼庫轉語言 WHERE 料號原則 = N'W6N' AND 語言 = N'English'"))
            ' spec header K6 and each rule given it, then part numbers with specs
            f.規格庫抬頭指定_tb.Text = "K6" : f.系統語言_cb.Text = "繁體中文" : f.A1_tb.Text = "尺寸" : f.A2_tb.Text = "材質"
            觸發(f, "規格表頭新增_tb_Click")
            For Each 原則 In {"W6B", "W6N"}
                觸發(f, "未指定表頭_dgv_CellClick", New DataGridViewCellEventArgs(0, 列(f.未指定表頭_dgv, 1, 原則)))
                f.規格庫抬頭指定_cb.Text = "K6" : f.規格庫編號_cb.Text = "SQLB03"
                觸發(f, "新增物料資訊_bt_Click")
                觸發(f, "物料資訊_dgv_CellClick", New DataGridViewCellEventArgs(0, 列(f.物料資訊_dgv, 1, 原則)))
                f.AA1_tb.Text = "M6" : f.AA2_tb.Text = "SUS"
                觸發(f, "新增物料料號_bt_Click")
                Assert.Equal(原則 & "-0001", String.Join(",", f.物料明細1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Nomor_Bagian").Value)))
            Next
            Assert.Equal("M6", 查("SELECT A1 FROM 物料規格表 WHERE 料號 = N'W6N-0001'"))
            ' edit a spec, then delete the part number, the picture, the rule and the group
            f.物料明細1_dgv.CurrentCell = f.物料明細1_dgv(2, 0)
            觸發(f, "物料明細1_dgv_CellClick", New DataGridViewCellEventArgs(0, 0))
            f.AA1_tb.Text = "M8"
            觸發(f, "修改物料規格_存量存檔_bt_Click")
            Assert.Equal("M8", 查("SELECT A1 FROM 物料規格表 WHERE 料號 = N'W6N-0001'"))
            觸發(f, "刪除料號_bt_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 物料規格表 WHERE 料號 = N'W6N-0001'")))
            ' batch copy tab: pick a group and rule in each half, then 全部選擇1/2 and 全部取消1/2 beside its list
            f.TabControl1.SelectedTab = f.物料規格批量複製_tp
            For Each 組 In {({"物料群組_語言2_dgv", "物料資訊1_dgv", "物料明細2_dgv", "全部選擇1_bt", "全部取消1_bt"}),
                           ({"物料群組_語言3_dgv", "物料資訊2_dgv", "物料明細3_dgv", "全部選擇2_bt", "全部取消2_bt"})}
                Dim 件 = Function(i As Integer) f.Controls.Find(組(i), True)(0)
                Dim 表 = Function(i As Integer) CType(件(i), DataGridView)
                觸發(f, 組(0) & "_CellClick", New DataGridViewCellEventArgs(1, 列(表(0), 1, "六號五金")))
                觸發(f, 組(1) & "_CellClick", New DataGridViewCellEventArgs(1, 列(表(1), 1, "W6B")))
                Assert.Equal("W6B-0001", 表(2)("Nomor_Bagian", 0).Value)
                Assert.Same(f.物料規格批量複製_tp, 件(3).Parent)
                Assert.Same(f.物料規格批量複製_tp, 件(4).Parent)
                按(CType(件(3), Button))
                Assert.True(表(2).Rows.Cast(Of DataGridViewRow).All(Function(r) CBool(r.Cells("Pick").Value)), 組(3))
                按(CType(件(4), Button))
                Assert.True(表(2).Rows.Cast(Of DataGridViewRow).All(Function(r) Not CBool(r.Cells("Pick").Value)), 組(4))
            Next
            各頁可見()
            觸發(f, "物料編碼_dgv_CellClick", New DataGridViewCellEventArgs(0, 列(f.物料編碼_dgv, 1, "W6B")))
            觸發(f, "刪除圖檔_bt_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 物料圖庫 WHERE 料號原則 = N'W6B'")))
            觸發(f, "物料原則刪除_tb_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 物料編碼庫 WHERE 料號原則 = N'W6B'")))
            觸發(f, "群組刪除_bt_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 物料群組 WHERE 群組碼 = N'W6'")))
            觸發(f, "物料群組_語言_dgv_CellClick", New DataGridViewCellEventArgs(1, 列(f.物料群組_語言_dgv, 1, "六號雜項")))
            觸發(f, "群組刪除_bt_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 物料群組 WHERE 群組碼 = N'V6'")))
            f.Hide()
        End Using
    End Sub

    ''' <summary>Two parts in stock are listed with their totals, then printed through 列印清單.</summary>
    <Fact>
    Public Sub 庫存管理_庫存顯示與列印()
        登入()
        查("INSERT INTO 零件成本紀錄表 (流水碼, 品牌, 供應商, 品名, 型號及備註, 進貨單價, 安全庫存) VALUES (N'W6P1', N'六牌', N'六商', N'六號軸承', N'6201', 12.5, 1), (N'W6P2', N'六牌', N'六商', N'六號齒輪', N'G6', 40, 1)")
        查("INSERT INTO 零件進銷存報表 (零件編號, 進貨日期, 進貨數量, 出貨數量, 匯率, 進貨確認) VALUES (N'W6P1', N'2026/12/01', 10, 4, 30, 1), (N'W6P2', N'2026/12/02', 3, 0, 1, 1)")
        Dim 出處 = IO.Path.Combine(IO.Path.GetTempPath(), "w6庫存" & Now.Ticks)
        IO.Directory.CreateDirectory(出處)
        Environment.SetEnvironmentVariable("SELDAVIK_EXCEL_OUT", 出處)
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.庫存管理
            f.Show()
            Assert.Equal(6.0, CDbl(f.DataGridView2("庫存數量", 列(f.DataGridView2, 0, "W6P1")).Value))
            Assert.Equal(3.0, CDbl(f.DataGridView2("庫存數量", 列(f.DataGridView2, 0, "W6P2")).Value))
            觸發(f, "Button1_Click")
            Dim p = 畫面.列印清單
            Assert.Equal(f.DataGridView2.Rows.Count, p.清單_dgv.Rows.Count)
            觸發(p, "列印_bt_Click")
            Dim 表 = String.Join("", IO.Directory.GetFiles(出處).Select(Function(x) IO.File.ReadAllText(x)))
            Assert.Contains("六號軸承", 表)
            Assert.Contains("六號齒輪", 表)
            p.Hide()
            f.Hide()
        End Using
    End Sub

    ''' <summary>A zone without a name is refused; two zones get numbers after the last one.</summary>
    <Fact>
    Public Sub 倉儲分區控制表_新增倉區()
        登入()
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.倉儲分區控制表
            f.Show()
            f.倉級_tb.Text = "6" : f.倉名_tb.Text = "" : f.倉名編號_tb.Text = ""
            觸發(f, "新增_bt_Click")
            Assert.Contains("倉級及倉名不可空白", 攔截.全部)
            查("INSERT INTO 倉儲分區控制表 (倉名編號, 倉名, 倉級, CXL) VALUES (N'Z6007', N'六號舊倉', N'6', 0)")
            For Each 名 In {"六號甲倉", "六號乙倉", "O'Neil六號倉"}
                f.倉名編號_tb.Text = "" : f.倉名_tb.Text = 名
                觸發(f, "新增_bt_Click")
            Next
            Assert.Equal("六號乙倉", 查("SELECT 倉名 FROM 倉儲分區控制表 WHERE 倉名編號 = N'Z6009'"))
            Assert.Equal("O'Neil六號倉", 查("SELECT 倉名 FROM 倉儲分區控制表 WHERE 倉名編號 = N'Z6010'"))
            Assert.Equal(f.清單_dgv.Rows.Count, CInt(查("SELECT COUNT(*) FROM 倉儲分區控制表")))
            f.Hide()
        End Using
    End Sub

    ''' <summary>Adds an entry through a list form opened by the cost screen's button.</summary>
    Private Shared Sub 清單新增(成本 As Form, 按鈕 As String, 清單 As Form, ParamArray 值 As String())
        觸發(成本, 按鈕)
        Dim 欄 = 清單.Controls.OfType(Of Control).Where(Function(c) TypeOf c Is TextBox OrElse TypeOf c Is ComboBox).ToList()
        For i = 0 To 值.Length - 1
            欄(i).Text = 值(i)
        Next
        觸發(清單, "新增_bt_Click")
        清單.Close()
    End Sub

    ''' <summary>Enters one cost on a cost screen with a supplier, brand and type added through the list forms.</summary>
    Private Shared Sub 建立成本(f As Form, 表 As String, 品名 As String, 攔截 As 訊息攔截)
        f.Show()
        Dim 值 = Function(n As String) f.Controls.Find(n, True)(0)
        清單新增(f, "Button8_Click", 畫面.供應商資料, 品名 & "商")
        清單新增(f, "Button4_Click", 畫面.品牌清單, 品名 & "牌")
        清單新增(f, "Button6_Click", 畫面.機構科目清單, "D-週邊設備", 品名 & "類")
        值("ComboBox3").Text = "D-週邊設備"
        觸發(f, "Button5_Click")
        ' an empty brand is refused
        CType(值("CheckBox2"), CheckBox).Checked = True
        值("TextBox2").Text = 品名 : 值("TextBox4").Text = "10" : 值("TextBox5").Text = "12"
        CType(值("ComboBox5"), ComboBox).SelectedIndex = 0
        值("ComboBox1").Text = ""
        觸發(f, "Button1_Click")
        Assert.Contains("科目或類型欄位不可空白", 攔截.全部)
        For Each 組 In {({"ComboBox1", 品名 & "牌"}), ({"ComboBox2", 品名 & "商"}), ({"ComboBox4", 品名 & "類"})}
            Dim 清單 = CType(值(組(0)), ComboBox)
            清單.SelectedIndex = 清單.Items.IndexOf(組(1))
        Next
        CType(值("CheckBox2"), CheckBox).Checked = True
        觸發(f, "Button1_Click")
        Assert.Equal(品名 & "商", 查("SELECT 供應商 FROM " & 表 & " WHERE 品名 = N'" & 品名 & "' AND 品牌 = N'" & 品名 & "牌' AND 類型 = N'" & 品名 & "類'"))
    End Sub

    <Fact>
    Public Sub 成本建檔_機台與機構件零件成本()
        登入()
        Using 攔截 As New 訊息攔截()
            建立成本(畫面.機台零件成本建檔, "機台成本紀錄表", "六號機台", 攔截)
            建立成本(畫面.機構件零件成本建檔, "機構件成本紀錄表", "六號夾爪", 攔截)
            ' a row's cost is shown as stored, so saving it unchanged keeps 12.34
            Dim c = 畫面.機台零件成本建檔
            查("UPDATE 機台成本紀錄表 SET 進貨單價 = 12.34 WHERE 類型 = N'六號機台類'")
            c.CheckBox7.Checked = True
            觸發(c, "Button7_Click")
            觸發(c, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 列(c.DataGridView1, 4, "六號機台類")))
            c.CheckBox2.Checked = True
            觸發(c, "Button2_Click")
            Assert.Equal(12.34, CDbl(查("SELECT 進貨單價 FROM 機台成本紀錄表 WHERE 類型 = N'六號機台類'")))
            ' a key typed into a box of the screen resets the idle count
            timeNow = 50
            GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.TextBox2, {Message.Create(c.TextBox2.Handle, &H102, New IntPtr(AscW("a")), IntPtr.Zero)})
            Assert.Equal(0, timeNow)
            ' a supplier of 供應商管理 (its category code in 供應商) is neither listed nor deleted here
            查("INSERT INTO 供應商資料表 (流水碼, 供應商, 公司名) VALUES (N'S0601', N'N0601', N'六號公司')")
            Dim 供應商 = 畫面.供應商資料
            觸發(畫面.機台零件成本建檔, "Button8_Click")
            Dim 名單 = 供應商.清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToList()
            Assert.Contains("六號機台商", 名單)
            Assert.DoesNotContain("N0601", 名單)
            供應商.供應商_tb.Text = "N0601"
            觸發(供應商, "刪除_bt_Click")
            Assert.Equal("六號公司", 查("SELECT 公司名 FROM 供應商資料表 WHERE 流水碼 = N'S0601'"))
            供應商.供應商_tb.Text = "六號機台商"
            觸發(供應商, "刪除_bt_Click")
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 供應商資料表 WHERE 供應商 = N'六號機台商'")))
            供應商.Close()
        End Using
    End Sub

    ''' <summary>Answers every InputBox shown while it lives with 答案, as a user typing it and pressing OK.</summary>
    Private Class 輸入攔截
        Implements IDisposable
        Public 答案 As String = ""
        Private WithEvents 計時 As New Timer With {.Interval = 200}

        Public Sub New()
            計時.Start()
        End Sub

        Private Sub 計時_Tick(sender As Object, e As EventArgs) Handles 計時.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If f.GetType().Namespace = "seldavik" OrElse f.GetType().Name.Contains("MessageBox") Then Continue For
                Dim 框 = f.Controls.OfType(Of TextBox).FirstOrDefault()
                If 框 Is Nothing Then Continue For
                框.Text = 答案
                Dim 鈕 = TryCast(f.AcceptButton, Button)
                If 鈕 IsNot Nothing Then 鈕.PerformClick() Else f.DialogResult = DialogResult.OK
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            計時.Dispose()
        End Sub
    End Class

    Private Shared ReadOnly BOM資料 As String() = {
        "INSERT INTO 零件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 品名, 型號及備註, 進貨單價, 幣別) VALUES (N'W6Q1', N'六牌', N'六商', N'D-週邊設備', N'六號螺桿', N'Q1', 20, N'NTD')",
        "INSERT INTO 機構件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 進貨單價, 幣別) VALUES (N'W6MP1', N'六牌', N'六商', N'D-週邊設備', N'六號類', N'六號夾爪', N'MP1', 100, N'NTD')",
        "INSERT INTO 機構件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 進貨單價, 幣別) VALUES (N'W6MP2', N'六牌', N'六商', N'D-週邊設備', N'六號類', N'六號舊爪', N'MP2', 50, N'NTD')",
        "INSERT INTO 機構件零件BOM表 (機構碼, 零件流水碼, 數量) VALUES (N'W6MP2', N'W6Q1', 1)",
        "INSERT INTO 零組件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 進貨單價, 幣別) VALUES (N'W6Z1', N'六牌', N'六商', N'E-六號電控', N'六號類', N'六號模組', N'Z1', 40, N'NTD')",
        "INSERT INTO 機構件零件BOM表 (機構碼, 零件流水碼, 數量) VALUES (N'W6MP1', N'W6Z1', 1)",
        "INSERT INTO 機構成本科目類型表 (科目, 類型) VALUES (N'D-週邊設備', N'六號類')",
        "INSERT INTO 機台成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 進貨單價, 幣別) VALUES (N'W6CM1', N'六牌', N'六商', N'D-週邊設備', N'六號類', N'六號機台', N'CM1', 900, N'NTD')"}

    ''' <summary>Picks subject, type and code in that order, as the screen's labels 1 to 3 ask.</summary>
    Private Shared Sub 選擇(f As Form, 代碼 As String)
        For Each 組 In {({"ComboBox3", "D-週邊設備"}), ({"ComboBox4", "六號類"}), ({"ComboBox1", 代碼})}
            Dim 清單 = CType(f.Controls.Find(組(0), True)(0), ComboBox)
            清單.SelectedIndex = 清單.Items.IndexOf(組(1))
        Next
    End Sub

    ''' <summary>Excel sheets written under a fresh folder by 動作.</summary>
    Private Shared Function 列印內容(動作 As Action) As String
        Dim 出處 = IO.Path.Combine(IO.Path.GetTempPath(), "w6表" & Now.Ticks)
        IO.Directory.CreateDirectory(出處)
        Environment.SetEnvironmentVariable("SELDAVIK_EXCEL_OUT", 出處)
        動作()
        Return String.Join("", IO.Directory.GetFiles(出處).Select(Function(x) IO.File.ReadAllText(x)))
    End Function

    ''' <summary>
    ''' A mechanism BOM (機構件 W6MP1 from part W6Q1) and a machine BOM (機台 W6CM1 from that
    ''' mechanism part) are built, each line asked a quantity, and both are printed; the machine keeps
    ''' its BOM total as 進貨單價 and a second mechanism is deleted with its lines. The mechanism BOM
    ''' screen is opened by its cost screen's Button14, and the machine BOM screen's Button14 opens its
    ''' cost screen, each beside the open caller in the shown main window.
    ''' </summary>
    <Fact>
    Public Sub BOM表_機構件與機台BOM建立並列印()
        登入()
        For Each 行 In BOM資料
            查(行)
        Next
        Using 攔截 As New 訊息攔截(), 輸入 As New 輸入攔截()
            ' the calling cost screen joins the main window before it shows, as the opened screens now do
            畫面.TORRIDOR_ERP_SYS.Show()
            畫面.機構件零件成本建檔.MdiParent = 畫面.TORRIDOR_ERP_SYS
            畫面.機構件零件成本建檔.Show()
            觸發(畫面.機構件零件成本建檔, "Button14_Click")
            Dim m = 畫面.機構件零件BOM表
            Assert.True(m.Visible)
            Assert.Same(畫面.TORRIDOR_ERP_SYS, m.MdiParent)
            畫面.TORRIDOR_ERP_SYS.Hide()
            選擇(m, "W6MP1")
            觸發(m, "Button8_Click")
            ' searches for a name with an apostrophe, in parts, sub-assemblies and the 零組件 list, find nothing
            輸入.答案 = "King's"
            For Each 零組件 In {True, False}
                m.CheckBox1.Checked = Not 零組件 : m.CheckBox2.Checked = 零組件
                觸發(m, "Button1_Click")
                Assert.Equal(0, m.DataGridView2.Rows.Count)
            Next
            觸發(m, "Button15_Click")
            Assert.Equal(0, m.DataGridView6.Rows.Count)
            輸入.答案 = ""
            m.CheckBox1.Checked = True : m.CheckBox2.Checked = False
            觸發(m, "Button1_Click")
            觸發(m, "DataGridView2_CellClick", New DataGridViewCellEventArgs(0, 列(m.DataGridView2, 0, "W6Q1")))
            Assert.Equal("W6Q1", m.TextBox1.Text)
            輸入.答案 = "3"
            觸發(m, "Button2_Click")
            Assert.Equal(3.0, CDbl(查("SELECT 數量 FROM 機構件零件BOM表 WHERE 機構碼 = N'W6MP1' AND 零件流水碼 = N'W6Q1'")))
            ' each subject's share is of the whole cost: parts 3 x 20 and the sub-assembly 40
            Dim 比例 = m.DataGridView3.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("百分比").Value)).ToList()
            Assert.Equal(100.0, 比例.Sum(), 6)
            Assert.Equal(60.0, 比例(0), 6)
            Dim 表 = 列印內容(Sub() 觸發(m, "Button6_Click"))
            Assert.Contains("六號螺桿", 表)
            m.TextBox2.Text = "King's 六號夾爪"
            觸發(m, "Button9_Click")
            Assert.Equal("King's 六號夾爪", 查("SELECT 品名 FROM 機構件成本紀錄表 WHERE 流水碼 = N'W6MP1'"))
            選擇(m, "W6MP2")
            觸發(m, "Button10_Click")
            攔截.回答 = DialogResult.OK
            觸發(m, "Button11_Click")
            攔截.回答 = DialogResult.Yes
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 機構件成本紀錄表 WHERE 流水碼 = N'W6MP2'")))
            Assert.Equal(0, CInt(查("SELECT COUNT(*) FROM 機構件零件BOM表 WHERE 機構碼 = N'W6MP2'")))
            Assert.Equal(2, CInt(查("SELECT COUNT(*) FROM 機構件零件BOM表 WHERE 機構碼 = N'W6MP1'")))
            畫面.機構件零件成本建檔.Hide()
            m.Hide()

            Dim f = 畫面.機台零件BOM表
            f.Show()
            選擇(f, "W6CM1")
            Assert.Equal("六號機台", f.TextBox2.Text)
            觸發(f, "Button8_Click")
            f.CheckBox1.Checked = False : f.CheckBox3.Checked = True
            輸入.答案 = ""
            觸發(f, "Button1_Click")
            觸發(f, "DataGridView2_CellClick", New DataGridViewCellEventArgs(0, 列(f.DataGridView2, 0, "W6MP1")))
            f.TextBox1.Text = ""
            觸發(f, "Button2_Click")
            Assert.Contains("請選擇零件", 攔截.全部)
            觸發(f, "DataGridView2_CellClick", New DataGridViewCellEventArgs(0, 列(f.DataGridView2, 0, "W6MP1")))
            輸入.答案 = "2"
            觸發(f, "Button2_Click")
            Assert.Equal("W6MP1", f.DataGridView1(1, 0).Value.ToString)
            Assert.Equal(200.0, CDbl(f.DataGridView1("成本", 0).Value))
            表 = 列印內容(Sub() 觸發(f, "Button6_Click"))
            Assert.Contains("六號夾爪", 表)
            Assert.Contains("六號機台", 表)
            觸發(f, "Button9_Click")
            Assert.Equal(CDbl(f.TextBox6.Text), CDbl(查("SELECT 進貨單價 FROM 機台成本紀錄表 WHERE 流水碼 = N'W6CM1'")))
            Assert.Equal(200.0, CDbl(f.TextBox6.Text))
            畫面.TORRIDOR_ERP_SYS.Show()
            觸發(f, "Button14_Click")
            Assert.True(畫面.機台零件成本建檔.Visible)
            Assert.Same(畫面.TORRIDOR_ERP_SYS, 畫面.機台零件成本建檔.MdiParent)
            ' the shown main window goes now with its screens; Mono's finalizers at exit would fail on it
            畫面.TORRIDOR_ERP_SYS.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' A project BOM is created under a name asked for, two blank lines are added and filled, and
    ''' the whole is saved; adding lines with no project picked is refused.
    ''' </summary>
    <Fact>
    Public Sub 工程項目BOM表_建立並存檔()
        登入()
        ' the screen opens on the first material group, so one is there
        查("INSERT INTO 物料群組轉語言 (群組碼, 語言, 群組) VALUES (N'W6G', N'繁體中文', N'六號群組')")
        Using 攔截 As New 訊息攔截(), 輸入 As New 輸入攔截()
            Dim f = 畫面.工程項目BOM表
            f.Show()
            ' the labels of both tabs and the tabs themselves show captions, not their names
            Assert.DoesNotContain(f.工程項目BOM表_tp.Controls.OfType(Of Label)().Concat(f.報價單資料轉BOM表_tp.Controls.OfType(Of Label)()), Function(l) l.Text = l.Name)
            Assert.DoesNotContain(f.TabControl1.TabPages.Cast(Of TabPage)(), Function(t) t.Text = t.Name)
            f.項目流水_tb.Text = ""
            觸發(f, "新增資料2_bt_Click")
            Assert.Contains("沒有選擇項目", 攔截.全部)
            輸入.答案 = "六號工程"
            觸發(f, "新建_bt_Click")
            Dim 流水號 = 查("SELECT 流水號 FROM BOM表控制 WHERE 項目 = N'六號工程'").ToString
            觸發(f, "BOM表控制_dgv_CellClick", New DataGridViewCellEventArgs(0, 列(f.BOM表控制_dgv, "流水號", 流水號)))
            Assert.Equal(流水號, f.項目流水_tb.Text)
            輸入.答案 = "2"
            觸發(f, "新增資料2_bt_Click")
            Assert.Equal(2, f.BOM表明細_dgv.Rows.Count)
            For i = 0 To 1
                f.BOM表明細_dgv("項目", i).Value = "六號管路" & i
                f.BOM表明細_dgv("數量", i).Value = 5 + i
            Next
            f.主項目_tb.Text = "六號工程甲"
            ' leaving the grid ends any edit, and the first line keeps its new key B00
            f.BOM表明細_dgv.EndEdit()
            觸發(f, "存檔_bt_Click")
            Assert.Contains("存檔完成", 攔截.全部)
            Assert.Equal("六號工程甲", 查("SELECT 項目 FROM BOM表控制 WHERE 流水號 = N'" & 流水號 & "'"))
            Assert.Equal(6.0, CDbl(查("SELECT 數量 FROM BOM表明細 WHERE 流水號 = N'" & 流水號 & "' AND 項目 = N'六號管路1'")))
            Assert.Equal("B00", 查("SELECT 排序 FROM BOM表明細 WHERE 流水號 = N'" & 流水號 & "' AND 項目 = N'六號管路0'"))
            ' a contract's quote line with no part number and no quantity becomes the main item
            查("INSERT INTO 合約報價明細表 (合約編號, 排序, 項目) VALUES (N'W6K', N'001', N'六號主項')")
            f.合約編號_tb.Text = "W6K"
            f.GetType().GetMethod("Set_合約報價明細表", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            觸發(f, "取消選取_bt_Click")
            觸發(f, "準備讀取_bt_Click")
            觸發(f, "報價明細表_dgv_CellClick", New DataGridViewCellEventArgs(2, 0))
            Assert.Equal("六號主項", f.選取主項_tb.Text)
            查("DELETE FROM 合約報價明細表 WHERE 合約編號 = N'W6K'")
            f.Hide()
        End Using
    End Sub
End Class
