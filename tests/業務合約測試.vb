''' <summary>Contracts part one: quotation (合約報價單), addendum (附錄合約) and billing (合約請款單).</summary>
Public Class 業務合約測試
    Implements IClassFixture(Of 業務合約測試.收尾)

    ' After the last test the screens are closed on their own thread, before the runner unloads.
    Public Class 收尾
        Implements IDisposable
        ''' <summary>
        ''' Runs on the screen thread: every open or default form and those they own are disposed
        ''' there, finalizers are run, and CompleteAdding then ends that thread's loop.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            執行(Sub(攔截)
                     ' Message boxes closed by 訊息攔截 stay owned by their screen; they go first.
                     Dim 畫面們 = Application.OpenForms.Cast(Of Form).Concat({畫面.Login, 畫面.網段, 畫面.附錄合約}).ToList()
                     ' Both lists are copied with ToList before any Dispose, since disposing
                     ' changes OpenForms and OwnedForms; a form in both lists is disposed twice,
                     ' which a Form allows.
                     For Each f In 畫面們.SelectMany(Function(x) x.OwnedForms).Concat(畫面們).ToList()
                         f.Dispose()
                     Next
                     ' Two collect-and-wait rounds, since objects freed by the first round's
                     ' finalizers can be collected in the second.
                     For i = 1 To 2
                         GC.Collect()
                         GC.WaitForPendingFinalizers()
                     Next
                 End Sub)
            工作.CompleteAdding()
        End Sub
    End Class

    ' My.Forms keeps one set of default forms per thread and the main window may be made once a
    ' process (Cef.Initialize), so every test here runs on this one thread.
    Private Shared ReadOnly 工作 As New Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Initialised after 工作, in declaration order, so the thread's loop always has the queue to
    ''' read.
    ''' </summary>
    Private Shared ReadOnly 畫面執行緒 As Threading.Thread = 啟動畫面執行緒()

    ''' <summary>
    ''' STA is set before Start, as WinForms windows and COM need; a background thread does not hold
    ''' the process open.
    ''' </summary>
    Private Shared Function 啟動畫面執行緒() As Threading.Thread
        ' Everything the thread does is take actions from 工作 and run them one at a time.
        Dim t As New Threading.Thread(Sub()
                                          ' An error inside a window event would otherwise end the application (and its main window).
                                          AddHandler Application.ThreadException, Sub(o, e) 事件錯誤 = e.Exception
                                          ' Blocks while the queue is empty and ends only after
                                          ' CompleteAdding.
                                          For Each a In 工作.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub) With {.IsBackground = True}
        ' The apartment state can only be set before the thread starts.
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Written by the ThreadException handler and cleared at the start of every step, so it holds
    ''' only the current step's event error.
    ''' </summary>
    Private Shared 事件錯誤 As Exception

    ''' <summary>
    ''' Queues 動作 for the screen thread with a fresh 訊息攔截, waits for it and rethrows its failure on
    ''' the test thread with the original stack.
    ''' </summary>
    Private Shared Sub 執行(動作 As Action(Of 訊息攔截))
        Dim 錯 As Exception = Nothing
        ' The event is set in Finally, so Wait returns even when the step throws.
        Using 完成 As New Threading.ManualResetEventSlim()
            工作.Add(Sub()
                       Try
                           Using 攔截 As New 訊息攔截()
                               事件錯誤 = Nothing
                               動作(攔截)
                               ' An error caught inside a window event during the step becomes
                               ' this step's failure, with that error as inner exception.
                               If 事件錯誤 IsNot Nothing Then Throw New Exception("事件錯誤 " & 事件錯誤.ToString().Replace("  at ", "@@ "), 事件錯誤)
                           End Using
                       Catch ex As Exception
                           錯 = ex
                       Finally
                           完成.Set()
                       End Try
                   End Sub)
            完成.Wait()
        End Using
        ' Capture keeps the stack trace from the screen thread rather than restarting it here.
        If 錯 IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(錯).Throw()
    End Sub

    ' Signs in through Login, shows the main window and clicks one of its menu items.
    Private Shared 已登入 As Boolean

    ''' <summary>
    ''' Signs in and shows the main window once per process; every call then clicks the chosen menu
    ''' item and pumps messages so its screen is up.
    ''' </summary>
    Friend Shared Sub 開選單(項目 As Func(Of TORRIDOR_ERP_SYS, ToolStripMenuItem))
        Dim 主 = 畫面.TORRIDOR_ERP_SYS
        ' 已登入 is set before 登入 runs, so a sign-in that throws is not tried again.
        If Not 已登入 Then
            已登入 = True
            登入()
            主.Show()
        End If
        項目(主).PerformClick()
        ' Lets the screen the click opens load and paint before the caller uses it.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The contract number is built from 我方, 甲方, the fixed middle part and 序號, e.g. T, QTA and 71
    ''' give T-QTA 261215-71.
    ''' </summary>
    Private Shared Sub 開報價單(甲方 As String, 序號 As String, Optional 我方 As String = "T")
        開選單(Function(m) m.合約報價單_tsm)
        Dim f = 畫面.合約報價單
        ' 我方 goes in as text, not as a list choice.
        f.合約編號_cb.Text = 我方
        f.合約編號1_tb.Text = 甲方
        f.合約編號2_tb.Text = "261215"
        f.合約編號3_tb.Text = 序號
        f.客戶名稱_tb.Text = "客戶" & 甲方
        f.客戶地址_tb.Text = "測試路" & 序號 & "號"
        f.負責人_A_cb.Text = "王" & 甲方
        f.工程名稱_中_tb.Text = "工程" & 甲方
        ' The contract amount of 100,000, which the addendum screen shows again for this contract.
        f.NUD3.Value = 100000
    End Sub

    ''' <summary>
    ''' Searches every level below f and takes the first match; Find gives an empty array when
    ''' nothing matches, so indexing it throws.
    ''' </summary>
    Private Shared Function 控件(f As Form, 名稱 As String) As Control
        Return f.Controls.Find(名稱, True)(0)
    End Function

    ''' <summary>
    ''' Fills a table through the shared SQL1, command and adapter; the INSERT and UPDATE calls
    ''' simply get an empty table back.
    ''' </summary>
    Private Shared Function 讀(sql As String) As DataTable
        ConnOpen_ERP()
        SQL1 = sql
        CmdSet_For_DGV()
        Dim t As New DataTable
        ' Fill opens no connection of its own here, as ConnOpen_ERP already opened it, and the
        ' table holds every row of the first result.
        da.Fill(t)
        conn.Close()
        Return t
    End Function

    ' Saves a contract, adds the coefficient 材料A (125 %) and prices two detail lines with it.
    Private Shared Sub 建立報價(甲方 As String, 序號 As String, Optional 我方 As String = "T")
        開報價單(甲方, 序號, 我方)
        ' The contract is saved before its coefficient is added and its lines priced.
        Dim f = 畫面.合約報價單
        ' 存檔_tb is clicked through PerformClick, so the saving handler reads the header fields
        ' just set.
        f.存檔_tb.PerformClick()
        控件(f, "係數項目_cb").Text = "材料A"
        ' 125 with unit % makes 材料A multiply a material cost by 1.25.
        f.係數_nup.Value = 125
        f.係數單位_cb.Text = "%"
        ' The coefficient editor opens on the second tab; the item is added, then Cancel1 closes
        ' the editor.
        f.TabControl1.SelectedIndex = 1
        f.編輯係數_bt.PerformClick()
        f.係數項目新增_bt.PerformClick()
        f.Cancel1_bt.PerformClick()
        ' Two lines: quantities 2 and 3 at cost 100 with 材料A price at 125 each, so 250 + 375 =
        ' 625.
        For i = 0 To 1
            Dim r = f.報價明細表_dgv.Rows(i)
            r.Cells("ITEM").Value = CStr(i + 1)
            r.Cells("DESCRIPTION").Value = "項目" & (i + 1)
            ' i + 2 gives 2 for the first line and 3 for the second.
            r.Cells("實際數量").Value = i + 2
            ' The 100 stands for the material cost before the coefficient.
            r.Cells("材料成本單價").Value = 100
            r.Cells("材料係數").Value = "材料A"
        Next
        f.報價明細表_dgv.Rows(2).Cells("ITEM").Value = "*"   ' the subtotal line
        ' Leaving an edited cell recalculates the grid (CellEndEdit), as typing in it does.
        f.TabControl1.SelectedIndex = 1
        f.報價明細表_dgv.CurrentCell = f.報價明細表_dgv.Rows(0).Cells("ITEM")
        f.報價明細表_dgv.CurrentCell = f.報價明細表_dgv.Rows(1).Cells("ITEM")
        f.報價明細表_dgv.CurrentCell = Nothing
        f.報價明細表存檔_bt.PerformClick()
        ' The first summary line takes its price from the detail subtotal line (明細連動).
        f.TabControl1.SelectedIndex = 0
        ' 明細連動 set to the subtotal line's 流水號 links the summary line's price to it.
        Dim 總 = f.報價總表_dgv.Rows(0)
        總.Cells("ITEM").Value = "1"
        總.Cells("DESCRIPTION").Value = "工程" & 甲方
        總.Cells("QTY").Value = 1
        總.Cells("明細連動").Value = f.報價明細表_dgv.Rows(2).Cells("流水號").Value
        ' The same current-cell moves as on the detail grid recalculate the summary before it is
        ' saved.
        f.報價總表_dgv.CurrentCell = 總.Cells("ITEM")
        f.報價總表_dgv.CurrentCell = f.報價總表_dgv.Rows(1).Cells("ITEM")
        f.報價總表_dgv.CurrentCell = Nothing
        f.報價總表存檔_bt.PerformClick()
        ' Lets the save finish before the caller reads the screen.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Depth-first: each child, then all its descendants; c itself is not included.
    ''' </summary>
    Private Shared Function 全部控件(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(全部控件(x)))
    End Function

    ''' <summary>
    ''' Checks the saved client, coefficient and lines, the totals, the layout of every tab and the
    ''' edit windows on one quotation.
    ''' </summary>
    <Fact>
    Public Sub 報價單新增客戶與兩筆明細及係數後讀回合計()
        執行(Sub(攔截)
            建立報價("QTA", "71")
            Dim f = 畫面.合約報價單
            ' Prints every message the step answered to the test output.
            Console.WriteLine(攔截.全部)
            ' A complete save must not stop for the exchange-rate prompt.
            Assert.DoesNotContain("新增匯率資料", 攔截.全部)
            Assert.Equal("T-QTA 261215-71", f.合約編號_tb.Text)
            Assert.Equal(1, 讀("SELECT * FROM 客戶資料表 WHERE 簡稱 = N'QTA' AND 客戶名稱 = N'客戶QTA'").Rows.Count)
            Assert.Equal(1, 讀("SELECT * FROM 合約報價係數 WHERE 合約編號 = N'T-QTA 261215-71' AND 項目 = N'材料A'").Rows.Count)
            Dim 明細 = 讀("SELECT 數量, 單價, 合價 FROM 合約報價明細表 WHERE 合約編號 = N'T-QTA 261215-71' AND 項目 <> N'' ORDER BY 排序")
            Assert.Equal(2, 明細.Rows.Count)
            ' Cost 100 × 125 % = 125 per unit.
            Assert.Equal(125.0, CDbl(明細.Rows(0)("單價")))
            ' 2 × 125 + 3 × 125 = 625.
            Assert.Equal(250.0 + 375.0, CDbl(明細.Compute("SUM(合價)", "")))
            ' Thousands separators are dropped before comparing with the plain number.
            Assert.Equal("625", f.預估材料總報價_tb.Text.Replace(",", ""))
            ' 625 × 1.07 = 668.75 and × 1.11 ≈ 742.3; the grand total line stores 742.
            Assert.Equal(742.0, CDbl(讀("SELECT 合價 FROM 合約報價總表 WHERE 項目 = N'總計 Grand Total' AND 合約編號 = N'T-QTA 261215-71'").Rows(0)(0)))
            ' Every label has a caption, and no two shown controls of the header, stages and summary overlap.
            Assert.Empty(全部控件(f).OfType(Of Label).Where(Function(l) l.Text = l.Name).Select(Function(l) l.Name))
            ' Each tab is selected and painted in turn, since its controls only lay out when
            ' shown.
            For Each 頁 In f.TabControl1.TabPages.Cast(Of TabPage)()
                f.TabControl1.SelectedTab = 頁
                Application.DoEvents()
                ' Only direct visible children of each container are compared pairwise, so nested
                ' controls are checked inside their own container.
                For Each 區 As Control In {f, 頁, f.空間1, f.空間3, f.Panel2, f.TabPage1}
                    Dim 子 = 區.Controls.Cast(Of Control).Where(Function(c) c.Visible).ToList()
                    For i = 0 To 子.Count - 1
                        For j = i + 1 To 子.Count - 1
                            ' The failure message names the container and both overlapping
                            ' controls.
                            Assert.False(子(i).Bounds.IntersectsWith(子(j).Bounds), 區.Name & ": " & 子(i).Name & " / " & 子(j).Name)
                        Next
                    Next
                Next
            Next
            ' Back to the first tab before the edit windows open from it.
            f.TabControl1.SelectedIndex = 0
            ' The edit windows are drawn when opened, and the text of a summary or detail line typed in
            ' them is saved.
            f.總表編輯_bt.PerformClick()
            ' Compares what the screen shows with what the control draws, so a window hidden
            ' behind another fails.
            Assert.True(畫在螢幕上(f.CanceL2_bt), "總表編輯 drew nothing")
            Assert.Equal("關閉", f.CanceL2_bt.Text)
            點選(f, "報價總表_dgv_CellClick", f.報價總表_dgv, "ITEM", "1")
            控件(f, "內容_tb").Text = "鋼構工程"
            f.文字資料輸入1_bt.PerformClick()
            f.報價總表存檔_bt.PerformClick()
            f.CanceL2_bt.PerformClick()
            f.TabControl1.SelectedIndex = 1
            f.明細表編輯_bt.PerformClick()
            Assert.True(畫在螢幕上(f.CanceL3_bt), "明細表編輯 drew nothing")
            點選(f, "報價明細表_dgv_CellClick", f.報價明細表_dgv, "ITEM", "2")
            f.內容1_tb.Text = "鋼梁"
            f.文字資料輸入2_bt.PerformClick()
            f.報價明細表存檔_bt.PerformClick()
            f.CanceL3_bt.PerformClick()
            f.編輯係數_bt.PerformClick()
            Assert.True(畫在螢幕上(f.Cancel1_bt), "編輯係數 drew nothing")
            f.Cancel1_bt.PerformClick()
            f.TabControl1.SelectedIndex = 0
            ' The text typed in the summary editor is saved as its own line.
            Assert.Equal(1, 讀("SELECT * FROM 合約報價總表 WHERE 項目 = N'鋼構工程' AND 合約編號 = N'T-QTA 261215-71'").Rows.Count)
            Assert.Equal(1, 讀("SELECT * FROM 合約報價明細表 WHERE 項目 = N'鋼梁' AND 合約編號 = N'T-QTA 261215-71'").Rows.Count)
            ' Half a unit of the 625 line costs 312: the product is rounded, not each factor.
            f.報價總表_dgv.Rows(0).Cells("QTY").Value = 0.5
            f.報價總表_dgv.CurrentCell = f.報價總表_dgv.Rows(0).Cells("ITEM")
            f.報價總表_dgv.CurrentCell = f.報價總表_dgv.Rows(1).Cells("ITEM")
            ' The amount column is found by its name prefix, and 0.5 × 625 = 312.5 comes back as
            ' 312.
            Assert.Equal(312L, CLng(f.報價總表_dgv.Rows(0).Cells(f.報價總表_dgv.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Name.StartsWith("AMOUNT")).Index).Value))
             End Sub)
    End Sub

    ' Choosing a prefix from the list fills the company and our address, and the company is stored;
    ' the edit windows' calculator reads as one.
    <Fact>
    Public Sub 報價單選擇合約編號帶出公司並存檔()
        執行(Sub(攔截)
            開報價單("QTF", "79")
            Dim f = 畫面.合約報價單
            ' Choosing by list index raises the selection handlers, which fill company and
            ' address; setting Text alone is not used for this.
            f.合約編號_cb.SelectedIndex = f.合約編號_cb.FindStringExact("TORRIDOR")
            Assert.Equal("Contoso Trading Co., Ltd.", f.選擇公司_cb.Text)
            Assert.Equal("範例縣示範鄉測試路1號", f.我司地址_tb.Text)
            ' The save stores the company the prefix brought in.
            f.存檔_tb.PerformClick()
            Assert.Equal("Contoso Trading Co., Ltd.", 讀("SELECT 選擇公司 FROM 合約控制表 WHERE 合約編號 = N'TORRIDOR-QTF 261215-79'").Rows(0)(0))
            ' Picking a company works the other way and changes the prefix.
            f.選擇公司_cb.SelectedIndex = f.選擇公司_cb.FindStringExact("PT. Fabrikam Asia")
            Assert.Equal("LANTAVIA", f.合約編號_cb.Text)
            ' Captions in a fixed control order, joined by spaces.
            Assert.Equal("= C . ← ÷ × − + 選擇 數字", String.Join(" ", {f.等於1_bt, f.清除1_bt, f.小數點1_bt, f.倒退1_bt, f.除1_bt, f.乘1_bt, f.減1_bt, f.加1_bt, f.選擇1_lb, f.數字2_ch}.Select(Function(c) c.Text)))
             End Sub)
    End Sub

    ' The control as it draws itself is what the screen shows where it stands.
    Private Shared Function 畫在螢幕上(c As Control) As Boolean
        ' Three 100 ms pauses with message pumping let the window finish painting before the
        ' screen is copied.
        For i = 1 To 3
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        ' Screen coordinates of the client area, so the copy covers exactly the control.
        Dim r = c.RectangleToScreen(c.ClientRectangle)
        Using 螢幕 As New Bitmap(r.Width, r.Height), 自身 As New Bitmap(r.Width, r.Height), g = Graphics.FromImage(螢幕)
            g.CopyFromScreen(r.Location, Point.Empty, r.Size)
            c.DrawToBitmap(自身, New Rectangle(Point.Empty, r.Size))
            ' Only the middle pixel row is compared; r.Height \ 2 is integer division, e.g. 23
            ' gives row 11.
            Return Enumerable.Range(0, r.Width).All(Function(x) 螢幕.GetPixel(x, r.Height \ 2) = 自身.GetPixel(x, r.Height \ 2))
        End Using
    End Function
    ' Whether the screen shows a NumericUpDown's whole text left of its buttons: it has dark (text)
    ' pixels there, and they end before the buttons, not cut off by them.
    Friend Shared Function 數字可見(n As NumericUpDown) As Boolean
        ' Pumps and waits as 畫在螢幕上 does, so the copied screen is up to date.
        For i = 1 To 3
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        ' The up/down button part is taken as the first child that is not the text box.
        Dim 鈕 = n.Controls.Cast(Of Control).First(Function(c) TypeOf c IsNot TextBox)
        ' Area inset 2 px on each side, ending 4 px before the buttons' left edge.
        Dim r = n.RectangleToScreen(New Rectangle(2, 2, 鈕.Left - 4, n.ClientSize.Height - 4))
        Using 螢幕 As New Bitmap(r.Width, r.Height), g = Graphics.FromImage(螢幕)
            g.CopyFromScreen(r.Location, Point.Empty, r.Size)
            ' Columns with any pixel darker than brightness 0.7 count as text.
            Dim 字 = Enumerable.Range(0, r.Width).Where(Function(x) Enumerable.Range(0, r.Height).Any(Function(y) 螢幕.GetPixel(x, y).GetBrightness() < 0.7)).ToList()
            ' Fails on no dark column or on text running to within 2 px of the buttons, e.g. width
            ' 60 allows a last dark column of at most 57.
            Return 字.Count > 0 AndAlso 字.Last() < r.Width - 2
        End Using
    End Function
    ' 合約改版_bt opens the copy panel; 改版_ch or 新建_ch picks the case, 複製轉移_bt copies to a new serial.
    Private Shared Sub 複製(攔截 As 訊息攔截, f As 合約報價單, 勾選 As CheckBox, 新序號 As String)
        攔截.回答 = DialogResult.OK
        ' OK answers the prompts the copy raises.
        f.合約改版_bt.PerformClick()
        勾選.Checked = True
        ' The new serial replaces only the last part of the contract number.
        f.合約編號3_n_tb.Text = 新序號
        f.複製轉移_bt.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A revision and a new copy both carry the coefficient and the two priced lines; the revision
    ''' stops the original.
    ''' </summary>
    <Fact>
    Public Sub 報價單改版與複製帶出係數與明細()
        執行(Sub(攔截)
            建立報價("QTB", "72")
            Dim f = 畫面.合約報價單
            複製(攔截, f, f.改版_ch, "73")
            Console.WriteLine(攔截.全部)
            ' The screen moves on to the revised contract.
            Assert.Equal("T-QTB 261215-73", f.合約編號_tb.Text)
            ' Revising marks the old contract 合約停止 = 1.
            Assert.Equal(1, 讀("SELECT * FROM 合約控制表 WHERE 合約編號 = N'T-QTB 261215-72' AND 合約停止 = 1").Rows.Count)
            複製(攔截, f, f.新建_ch, "74")
            ' Both copies must have their own coefficient row and lines, not share the original's.
            For Each 號 In {"73", "74"}
                Dim 約 = "T-QTB 261215-" & 號
                Assert.Equal(1, 讀("SELECT * FROM 合約報價係數 WHERE 項目 = N'材料A' AND 合約編號 = N'" & 約 & "'").Rows.Count)
                Dim 明細 = 讀("SELECT 合價 FROM 合約報價明細表 WHERE 項目 <> N'' AND 合約編號 = N'" & 約 & "'")
                Assert.Equal(2, 明細.Rows.Count)
                ' The copies keep the 625 total of 250 + 375.
                Assert.Equal(625.0, CDbl(明細.Compute("SUM(合價)", "")))
            Next
             End Sub)
    End Sub

    <Fact>
    Public Sub 報價單列印成Excel()
        執行(Sub(攔截)
            建立報價("QTC", "75")
            ' Output folder and start time are taken before printing so only this print's files
            ' are read.
            Dim 輸出 = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
            Dim 開始 = DateTime.Now.AddSeconds(-1)
            畫面.合約報價單.列印成EXCEL_bt.PerformClick()
            Dim 內容 = String.Join(vbLf, IO.Directory.GetFiles(輸出).Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始).Select(Function(x) IO.File.ReadAllText(x)))
            ' The sheet carries the full contract number after NO :.
            Assert.Contains("NO : T-QTC 261215-75", 內容)
            Assert.Contains("項目2", 內容)
             End Sub)
    End Sub
    ' Runs 步驟 once the modal screen the menu opens is up, then closes it; its failure is raised here.
    Private Shared Sub 開對話選單(項目 As Func(Of TORRIDOR_ERP_SYS, ToolStripMenuItem), 畫面表單 As Func(Of Form), 步驟 As Action)
        ' The menu opens a modal screen, so 開選單 returns only when it closes; a timer tick inside
        ' that modal loop runs 步驟 and closes the screen.
        Dim 錯 As Exception = Nothing
        ' A WinForms Timer ticks on the screen thread, inside the modal screen's own message loop.
        Dim 一次 As New Timer With {.Interval = 300}
        AddHandler 一次.Tick, Sub()
                                一次.Stop()
                                Try
                                    步驟()
                                Catch ex As Exception
                                    錯 = ex
                                End Try
                                畫面表單().Close()
                            End Sub
        一次.Start()
        開選單(項目)
        ' Rethrown here, after the modal screen has closed, so the step's failure fails the test.
        If 錯 IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(錯).Throw()
    End Sub

    ''' <summary>
    ''' The grid itself is passed as sender; First throws if no row has 值 in 欄.
    ''' </summary>
    Private Shared Sub 點選(f As Form, 方法 As String, 表 As DataGridView, 欄 As String, 值 As String)
        ' Cell values are compared as text, so a number stored as a number still matches.
        Dim 列 = 表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(欄).Value.ToString() = 值).Index
        f.GetType().GetMethod(方法, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {表, New DataGridViewCellEventArgs(0, 列)})
    End Sub

    ''' <summary>
    ''' Joins the text of every output file written since 開始.
    ''' </summary>
    Private Shared Function 新檔內容(開始 As DateTime) As String
        Dim 輸出 = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
        Return String.Join(vbLf, IO.Directory.GetFiles(輸出).Where(Function(x) IO.File.GetLastWriteTime(x) >= 開始).Select(Function(x) IO.File.ReadAllText(x)))
    End Function

    ''' <summary>
    ''' Adds an addendum of +5000, resaves it at -2000, prints it and deletes it, all inside the
    ''' modal screen.
    ''' </summary>
    <Fact>
    Public Sub 附錄合約新增修改列印刪除()
        執行(Sub(攔截)
                 開報價單("QTD", "76")
                 畫面.合約報價單.存檔_tb.PerformClick()
                 ' The number 開報價單 builds with its default prefix T.
                 Const 約 = "T-QTD 261215-76"
                 ' Set inside the modal step and checked after it returns.
                 Dim 附錄號 = ""
                 Dim 開始 = DateTime.Now.AddSeconds(-1)
                 開對話選單(Function(m) m.附錄合約_tsm, Function() 畫面.附錄合約,
                           Sub()
                               Dim f = 畫面.附錄合約
                               f.關鍵字搜尋_tb.Text = "QTD"
                               f.查詢_bt.PerformClick()
                               點選(f, "合約_dgv_CellClick", f.合約_dgv, 表頭(134), 約)
                               ' The addendum screen shows the contract's 100,000.
                               Assert.Equal(100000D, f.NUD3.Value)
                               ' Contract numbers and, with the list widened, project names show whole.
                               Assert.True(看得全(f.合約_dgv, 表頭(134)))
                               ' Pressed twice: once to widen the list for the project names, once
                               ' to restore it.
                               f.縮放2_bt.PerformClick()
                               Assert.True(看得全(f.合約_dgv, "工程"))
                               f.縮放2_bt.PerformClick()
                               f.新增資料_bt.PerformClick()
                               附錄號 = f.附錄編號_tb.Text
                               ' Base 100,000 + 5,000 = 105,000.
                               f.NUD2.Value = 5000
                               f.其他內容_tb.Text = "追加照明"
                               f.存檔_bt.PerformClick()
                               Assert.All({f.NUD1, f.NUD2, f.NUD3}, Sub(n) Assert.True(數字可見(n), n.Name))
                               Assert.Equal(105000.0, CDbl(讀("SELECT 總金額 FROM 附錄合約 WHERE 附錄編號 = N'" & 附錄號 & "'").Rows(0)(0)))
                               ' The same addendum is saved again: 100,000 − 2,000 = 98,000 in one
                               ' row, not a second one.
                               f.NUD2.Value = -2000
                               f.存檔_bt.PerformClick()
                               Dim 列 = 讀("SELECT 追加減, 總金額 FROM 附錄合約 WHERE 合約編號 = N'" & 約 & "'")
                               Assert.Equal(1, 列.Rows.Count)
                               Assert.Equal(98000.0, CDbl(列.Rows(0)("總金額")))
                               Assert.Equal(1, f.合約附錄_dgv.Rows.Count)
                               Assert.True(看得全(f.合約附錄_dgv, 1))
                               ' The eighth column is headed 停用.
                               Assert.Equal("停用", f.合約附錄_dgv.Columns(7).HeaderText)
                               f.列印_bt.PerformClick()
                               Assert.Contains("追加照明", 新檔內容(開始))
                               ' Deleting leaves no addendum for the contract.
                               f.刪除_bt.PerformClick()
                               Assert.Equal(0, 讀("SELECT * FROM 附錄合約 WHERE 合約編號 = N'" & 約 & "'").Rows.Count)
                           End Sub)
                 ' The number read inside the step begins with HP.
                 Assert.StartsWith("HP", 附錄號)
             End Sub)
    End Sub
    ''' <summary>
    ''' A billing of period 1 is saved at 30 %, printed into its sheets, and the page total is
    ''' checked again with a 5 % tax line.
    ''' </summary>
    <Fact>
    Public Sub 請款單第一期新增存檔列印()
        執行(Sub(攔截)
                 開報價單("QTF", "78", "TORRIDOR")
                 畫面.合約報價單.存檔_tb.PerformClick()
                 建立報價("QTE", "77", "TORRIDOR")
                 ' The contract 建立報價 makes with the list prefix.
                 Const 約 = "TORRIDOR-QTE 261215-77"
                 ' A stage line of period 1; chosen again from the list, the contract keeps its
                 ' TORRIDOR prefix and its stage lines load.
                 Dim q = 畫面.合約報價單
                 ' Adds the contract's stage lines; the SQL below changes period 1's text and adds
                 ' a period 2 line of 40 %, 0.4 × 742 = 296.8.
                 q.新增資料_bt.PerformClick()
                 讀("UPDATE 合約明細 SET 內容 = N'訂金 Down payment for lighting fixtures' WHERE 合約編號 = N'" & 約 & "' AND 期數 = '1'")
                 讀("INSERT INTO 合約明細 (合約編號, 期數, 細項, 內容, 比例, 金額) VALUES (N'" & 約 & "', '2', 1, N'TORRIDOR材料款 Materials for lighting fixtures', 40, 296.8)")
                 點選(q, "合約_dgv_CellClick", q.合約_dgv, "合約編號", 約)
                 ' Chosen again from the list, the contract keeps its prefix rather than falling
                 ' back to T.
                 Assert.Equal("TORRIDOR", q.合約編號_cb.Text)
                 Assert.Equal(1, q.第1期_dgv.Rows.Count)
                 Assert.True(看得全(q.合約_dgv, "合約編號") AndAlso 看得全(q.第1期_dgv, "內容"))
                 ' A stage tab shown for the first time shows its whole line as 第一期 does.
                 Dim 第二期 = Sub(頁 As TabControl, 格 As DataGridView)
                                 頁.SelectedIndex = 1
                                 Application.DoEvents()
                                 ' Visible columns in this order and no others.
                                 Assert.Equal("細項 內容 比例 金額", String.Join(" ", 格.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name)))
                                 ' 比例 shows two decimals.
                                 Assert.Equal("40.00", 格.Rows(0).Cells("比例").FormattedValue)
                                 Assert.True(看得全(格, "內容"))
                                 頁.SelectedIndex = 0
                             End Sub
                 第二期(q.TabControl2, q.第2期_dgv)
                 ' A search left in 合約報價單 does not filter the list 合約請款單 opens with.
                 q.關鍵字搜尋_tb.Text = "QTE"
                 ' The search text is left in the quotation screen on purpose.
                 q.查詢_bt.PerformClick()
                 開選單(Function(m) m.合約請款單_tsm)
                 Dim f = 畫面.合約請款單
                 ' The billing list still holds the other contract, so the quotation search did
                 ' not filter it.
                 Assert.Contains("TORRIDOR-QTF 261215-78", f.合約_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("合約編號").Value)))
                 f.關鍵字搜尋_tb.Text = "QTE"
                 ' The addendum below, 742 + 10 = 752, is inserted before the contract is chosen
                 ' so its list shows it.
                 f.查詢_bt.PerformClick()
                 讀("INSERT INTO 附錄合約 (附錄編號, 合約編號, 立約日期, 原金額, 追加減, 總金額, 停用) VALUES ('HP000000077', N'" & 約 & "', '2026/12/16', 742, 10, 752, 0)")
                 點選(f, "合約_dgv_CellClick", f.合約_dgv, "合約編號", 約)
                 第二期(f.TabControl2, f.第2期_dgv)
                 ' The lists' columns hold whole contract numbers, dates, addendum numbers and stage lines.
                 For Each 欄 In {"合約編號", "立約日期"}
                     Assert.True(看得全(f.合約_dgv, 欄), 欄)
                 Next
                 Assert.True(看得全(f.合約附錄_dgv, 1) AndAlso 看得全(f.第1期_dgv, "內容"))
                 ' Opening a new billing fills in its number.
                 f.開新的請款單_bt.PerformClick()
                 Dim 單號 = f.請款單號_tb.Text
                 ' 一 selects the first stage.
                 f.請款期數_cb.Text = "一"
                 ' Every amount and percentage is drawn whole left of its up/down buttons (the stages'
                 ' total 工程款6_nud is narrower than its 100).
                 For Each n In 全部控件(f).OfType(Of NumericUpDown)().Where(Function(x) x.Visible AndAlso x IsNot f.工程款6_nud)
                     Assert.True(數字可見(n), n.Name)
                 Next
                 f.付款期限_cb.Text = "7 DAY (天)"
                 ' Saving puts the billing in the list, whose 付款期限 column is then checked.
                 f.存檔_bt.PerformClick()
                 Assert.True(看得全(f.請款單_dgv, "付款期限"))
                 Dim 列 = 讀("SELECT 期數, 比例, 請款金額 FROM 請款單 WHERE 請款編號 = N'" & 單號 & "' AND 合約編號 = N'" & 約 & "'")
                 Assert.Equal(1, 列.Rows.Count)
                 ' The first stage bills 30 %.
                 Assert.Equal(30.0, CDbl(列.Rows(0)("比例")))
                 ' 30 % of the grand total 742 (625 + 7 % fee + 11 % tax) before its tax.
                 Assert.Equal(742D, f.NUD3.Value)
                 ' 742 × 100 / 111 ≈ 668.47 before tax, × 0.3 ≈ 200.54, compared to two decimals.
                 Assert.Equal(742 * 100 / 111 * 0.3, CDbl(列.Rows(0)("請款金額")), 2)
                 Dim 輸出 = Environment.GetEnvironmentVariable("SELDAVIK_EXCEL_OUT")
                 ' Files present before printing, so the new sheets can be told apart.
                 Dim 之前 = IO.Directory.GetFiles(輸出)
                 Dim 開始 = DateTime.Now.AddSeconds(-1)
                 f.列印_bt.PerformClick()
                 Assert.Contains(約, 新檔內容(開始))
                 ' Both ticked sheets stay, and then the one left ticked: only the blank sheet of
                 ' Workbooks.Add goes.
                 Dim 新表 = IO.Directory.GetFiles(輸出).Except(之前).ToList()
                 ' The billing sheet is written to a file ending in _請款單.txt.
                 Assert.Contains(新表, Function(x) x.EndsWith("_請款單.txt") AndAlso IO.File.ReadAllText(x).Contains("請款明細表"))
                 Assert.Contains(新表, Function(x) x.EndsWith("_主頁.txt") AndAlso IO.File.ReadAllText(x).Contains(約) AndAlso IO.File.ReadAllText(x).Contains("G.C.M. Smart Enterprise LTD."))
                 ' With 主頁 unticked only the billing sheet is written.
                 f.主頁_ch.Checked = False
                 之前 = IO.Directory.GetFiles(輸出)
                 f.列印_bt.PerformClick()
                 Assert.Contains(IO.Directory.GetFiles(輸出).Except(之前), Function(x) x.EndsWith("_請款單.txt"))
                 ' With a 5 % quote the 主頁 total before tax (F8) is the settled total over 1.05.
                 讀("UPDATE 合約報價總表 SET 項目 = N'稅金 5% Tax' WHERE 合約編號 = N'" & 約 & "' AND 項目 = N'稅金 11% Tax'")
                 點選(f, "合約_dgv_CellClick", f.合約_dgv, "合約編號", 約)
                 點選(f, "請款單_dgv_CellClick", f.請款單_dgv, "請款編號", 單號)
                 ' The tax label follows the renamed 5 % line once the contract and billing are
                 ' chosen again.
                 Assert.Equal("PPN 5%稅額 = Rp. ", f.稅額顯示_lb.Text)
                 f.主頁_ch.Checked = True
                 之前 = IO.Directory.GetFiles(輸出)
                 f.列印_bt.PerformClick()
                 Dim 主頁 = IO.File.ReadAllLines(IO.Directory.GetFiles(輸出).Except(之前).First(Function(x) x.EndsWith("_主頁.txt")))
                 ' The eighth line of 主頁, sixth tab field, holds ANUD2 / 1.05 formatted #,##0,
                 ' e.g. 1,050 gives 1,000.
                 Assert.Equal(Format(f.ANUD2.Value / 1.05, "#,##0"), 主頁(7).Split(ControlChars.Tab)(5))
             End Sub)
    End Sub
    ''' <summary>
    ''' Missing or non-ASCII client abbreviations and a billing with no contract are refused.
    ''' </summary>
    <Fact>
    Public Sub 必填欄位空白或格式不符時拒絕存檔()
        執行(Sub(攔截)
                 開報價單("", "78")
                 畫面.合約報價單.存檔_tb.PerformClick()
                 ' An empty abbreviation is refused first.
                 Assert.Contains("沒有甲方公司英文縮寫", 攔截.全部)
                 開報價單("甲方", "78")
                 畫面.合約報價單.存檔_tb.PerformClick()
                 ' An abbreviation that is not letters or digits is refused.
                 Assert.Contains("甲方公司簡稱需要英文或是數字", 攔截.全部)
                 ' Neither refused save wrote a contract with serial 78.
                 Assert.Equal(0, 讀("SELECT * FROM 合約控制表 WHERE 約號尾序 = N'78'").Rows.Count)
                 開選單(Function(m) m.合約請款單_tsm)
                 畫面.合約請款單.存檔_bt.PerformClick()
                 Assert.Contains("請先選擇合約", 攔截.全部)
             End Sub)
    End Sub
    ''' <summary>
    ''' Adds a client, checks its number and list row, then refuses the same abbreviation again.
    ''' </summary>
    <Fact>
    Public Sub 客戶資料表新增客戶()
        執行(Sub(攔截)
                 開選單(Function(m) m.客戶資料表_tsm)
                 Dim f = 畫面.客戶資料表
                 f.簡稱_tb.Text = "CUA"
                 f.客戶名稱_tb.Text = "甲乙工業"
                 f.負責人_tb.Text = "林先生"
                 f.新增_bt.PerformClick()
                 Dim 列 = 讀("SELECT 流水號, 客戶名稱 FROM 客戶資料表 WHERE 簡稱 = N'CUA'")
                 Assert.Equal(1, 列.Rows.Count)
                 ' New client numbers start with CL.
                 Assert.StartsWith("CL", 列.Rows(0)("流水號").ToString())
                 Assert.Contains(f.客戶_dgv.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("簡稱").Value.ToString() = "CUA")
                 ' Adding the same abbreviation again is refused with 已有相同簡稱.
                 f.新增_bt.PerformClick()
                 Assert.Contains("已有相同簡稱", 攔截.全部)
             End Sub)
    End Sub
End Class
