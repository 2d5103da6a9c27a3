Imports System.Reflection

''' <summary>Contracts, part two: progress, acceptance, close-out, signed documents and the menu screens.</summary>
Public Class 合約控制測試

    ''' <summary>Makes a contract through SQL_合約新增 as the quotation screen does, and releases it when asked.</summary>
    Private Shared Sub 建合約(甲方 As String, 日期 As String, 序號 As String, Optional 放行 As Boolean = True)
        ' Contract numbers take the form "PGS-" & party & " " & date & "-" & serial, for example
        ' "PGS-PGA 261201-1"; any earlier contract with that number is deleted first, so a rerun
        ' starts from a fresh row.
        PA = "PGS-" & 甲方 & " " & 日期 & "-" & 序號
        SQL_業務系統管理.SQL_合約刪除()
        PA36 = "客戶" & 甲方 : PA35 = "" : PA34 = "" : PA33 = "" : PA32 = "工程" & 甲方 & 序號 : PA31 = "Project " & 序號
        PA30 = "PGS" : PA29 = "" : PA28 = "" : PA27 = "1,000,000"
        PA26 = "0.3" : PA25 = "0.3" : PA24 = "0.2" : PA23 = "0.1" : PA22 = "0.1" : PA21 = "90"
        ' PA13 turns the yymmdd 日期 into a full date: "261201" gives "20" & "26" & "/" & "12" & "/"
        ' & "01", which is "2026/12/01".
        PA20 = "" : PA19 = "" : PA18 = "" : PA17 = "" : PA16 = "" : PA15 = "" : PA14 = "" : PA12 = "工程合約" : PA13 = "20" & Left(日期, 2) & "/" & Mid(日期, 3, 2) & "/" & Right(日期, 2)
        PA44 = 日期 : PA45 = 序號 : PA46 = 甲方 : PA47 = "" : BL1 = False : PA10 = "" : PA9 = "" : BL2 = False : BL3 = False : PA11 = "NTD" : PA48 = "1"
        SQL_業務系統管理.SQL_合約新增()
        Dim 編號 = PA
        ' Passing False leaves the quotation unreleased, which the menu-screen test needs so that
        ' its contracts show up for 審核.
        If 放行 Then
            BL1 = True
            SQL_業務系統管理.SQL_合約報價放行()
        End If
        conn.Close()
        ' PA, PA46 and PA47 are cleared so that later SQL calls do not pick up this contract.
        PA = "" : PA46 = "" : PA47 = ""
    End Sub

    ''' <summary>Runs 動作 on the form of type T as soon as it is shown (for screens opened with ShowDialog).</summary>
    Private Shared Function 出現時(Of T As Form)(動作 As Action(Of T)) As Timer
        ' The timer ticks on the UI thread while ShowDialog runs its modal loop; it polls every
        ' 300 ms for the first visible form of type T and stops before running 動作, so the action
        ' runs once. The caller disposes the timer with Using, which also ends polling if the form
        ' never appears.
        Dim 計時 As New Timer With {.Interval = 300}
        AddHandler 計時.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f IsNot Nothing Then
                                    計時.Stop()
                                    動作(f)
                                End If
                            End Sub
        計時.Start()
        Return 計時
    End Function

    ''' <summary>
    ''' Finds a private instance method by name; if no such method exists, GetMethod returns Nothing
    ''' and the call throws.
    ''' </summary>
    Private Shared Sub 呼叫(表單 As Object, 名稱 As String, ParamArray 參數() As Object)
        表單.GetType().GetMethod(名稱, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(表單, 參數)
    End Sub

    ''' <summary>The main window is not shown in tests, so MDI children stay hidden and PerformClick does nothing: the handler is called.</summary>
    Private Shared Sub 按(表單 As Form, 按鈕 As Control)
        呼叫(表單, 按鈕.Name & "_Click", 按鈕, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Returns the first row whose cell in 欄 reads exactly 值, or -1 when none does; a cell whose
    ''' Value is Nothing throws at ToString.
    ''' </summary>
    Private Shared Function 列(格 As DataGridView, 欄 As String, 值 As String) As Integer
        For i = 0 To 格.Rows.Count - 1
            If 格(欄, i).Value.ToString = 值 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Reads one column of the contract-control row for 編號 through the shared PA and dr, returns
    ''' Nothing when no row comes back, and resets PA afterwards.
    ''' </summary>
    Private Shared Function 讀欄(編號 As String, 欄 As String) As String
        PA = 編號
        SQL_業務系統管理.SQL_合約控制表讀取()
        Dim 值 = If(dr.Read(), dr(欄).ToString, Nothing)
        conn.Close()
        PA = ""
        Return 值
    End Function

    <Fact>
    Public Sub 執行進度列出合約並修改合約編號()
        登入()
        ' The rename target "-5" from an earlier run is removed so the rename does not collide
        ' with it.
        PA = "PGS-PGA 261201-5" : SQL_業務系統管理.SQL_合約刪除()
        建合約("PGA", "261201", "1")
        建合約("PGA", "261202", "2")
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.合約執行進度
            f.Show()
            Application.DoEvents()
            ' Choosing the party filters the list down to the two contracts made above.
            f.甲方_cb.SelectedItem = "PGA"
            Assert.Equal(2, f.合約清單_dgv.Rows.Count)
            Assert.True(看得全(f.合約清單_dgv, 表頭(134)) AndAlso 看得全(f.合約清單_dgv, 表頭(116)))
            Dim i = 列(f.合約清單_dgv, 表頭(134), "PGS-PGA 261201-1")
            Assert.True(i >= 0)
            呼叫(f, "合約清單_dgv_CellClick", f.合約清單_dgv, New DataGridViewCellEventArgs(0, i))
            ' 修改合約編號 opens 合約編號修改器 modally, so the timer fills in serial 5 and confirms from
            ' inside that dialog.
            Using 出現時(Of 合約編號修改器)(Sub(d)
                                           d.序號_tb.Text = "5"
                                           d.確定_bt.PerformClick()
                                       End Sub)
                按(f, f.修改合約編號_bt)
            End Using
            畫面.合約編號修改器.Dispose()
            Assert.Contains("合約編號修改完成", 攔截.全部)
            ' After the rename, "-1" is gone from the list and "-5" is there instead.
            Assert.True(列(f.合約清單_dgv, 表頭(134), "PGS-PGA 261201-5") >= 0)
            Assert.Equal(-1, 列(f.合約清單_dgv, 表頭(134), "PGS-PGA 261201-1"))
            f.Close()
            Application.DoEvents()
        End Using
    End Sub

    <Fact>
    Public Sub 驗收控制表完成驗收並存備註()
        登入()
        For Each 序 In {"1", "2"}
            建合約("PGB", "261101", 序)
            ' Both contracts are put into acceptance with start date 2026/12/01 before the screen
            ' opens.
            PA = "PGS-PGB 261101-" & 序 : PA1 = "2026/12/01" : PA3 = ""
            SQL_業務系統管理.SQL_控制表_驗收開始()
            conn.Close()
        Next
        PA = ""
        ' Prompts raised during this block are answered with OK.
        Using 攔截 As New 訊息攔截() With {.回答 = DialogResult.OK}
            系統分區控制 = True
            Dim f = 畫面.合約驗收控制表
            ' The main window is shown here so that the day counts can be read off the screen; those
            ' cut off by their buttons, and a contract number cut off in the list, are checked once it
            ' is gone again.
            Dim 看不全 As New List(Of String)
            畫面.TORRIDOR_ERP_SYS.Show()
            f.Show()
            f.合約編號1_cb.SelectedItem = "PGB"
            Assert.Equal(2, f.驗收單_dgv.Rows.Count)
            ' Names that cannot be fully seen are collected rather than asserted straight away, so
            ' that the main window can be disposed before Assert.Empty runs.
            If Not 看得全(f.驗收單_dgv, "合約編號") Then 看不全.Add("合約編號")
            按(f, f.驗收完成_bt)
            ' Pressing the button with no contract selected only gives the prompt.
            Assert.Contains("請先選擇要完成驗收的合約", 攔截.全部)
            For Each 序 In {"1", "2"}
                呼叫(f, "驗收單_dgv_CellClick", f.驗收單_dgv, New DataGridViewCellEventArgs(0, 列(f.驗收單_dgv, "合約編號", "PGS-PGB 261101-" & 序)))
                看不全.AddRange({f.合約工期_nud, f.工程天數_nud, f.日期差異_nud}.Where(Function(n) Not 業務合約測試.數字可見(n)).Select(Function(n) n.Name))
                f.保固_cb.Text = "12"
                f.驗收完成_dtp.Value = New Date(2026, 12, 10)
                f.備註_tb.Text = "驗收備註" & 序
                按(f, f.驗收完成_bt)
            Next
            Assert.Contains("驗收回報完成", 攔截.全部)
            ' However often the list is refreshed it keeps one 工程主管 drop-down column, hides the
            ' bound one and shows the others.
            呼叫(f, "請款未結束_ch_CheckedChanged", f.請款未結束_ch, EventArgs.Empty)
            呼叫(f, "全部資料_ch_CheckedChanged", f.全部資料_ch, EventArgs.Empty)
            按(f, f.查詢_bt)
            ' After three refreshes there are still 14 columns, so the drop-down column has not
            ' been added a second time.
            Assert.Equal(14, f.驗收單_dgv.Columns.Count)
            Assert.True(f.驗收單_dgv.Columns.OfType(Of DataGridViewComboBoxColumn)().Single().Visible)
            ' These three columns, in this order, must be the only hidden ones.
            Assert.Equal({"工地驗收備註", "工程主管", "簽回檔圖庫"}, f.驗收單_dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) Not c.Visible).Select(Function(c) c.Name))
            f.Close()
            ' the shown main window goes now; Mono's finalizers at exit would fail on it
            畫面.TORRIDOR_ERP_SYS.Dispose()
            Application.DoEvents()
            Assert.Empty(看不全)
        End Using
        ' The saved results are read back from the database: 驗收完成_dtp is stored as yyyy/MM/dd, and
        ' each contract keeps its own note.
        Assert.Equal("True", 讀欄("PGS-PGB 261101-2", "驗收結果"))
        Assert.Equal("2026/12/10", 讀欄("PGS-PGB 261101-1", "驗收完成日期"))
        Assert.Equal("驗收備註2", 讀欄("PGS-PGB 261101-2", "驗收備註"))
    End Sub

    <Fact>
    Public Sub 結案控制表存備註並列印完工結案單()
        登入()
        建合約("PGC", "261001", "1")
        建合約("PGC", "261002", "2")
        ' PA4 = "12" sets a 12-month warranty, so the completion date 2026/10/20 gives a 保固到期日 of
        ' 2027/10/20, as the list check below expects.
        PA = "PGS-PGC 261001-1" : PA1 = "2026/10/20" : PA2 = "1" : PA3 = "" : PA4 = "12" : PA5 = "90"
        SQL_業務系統管理.SQL_控制表_驗收修改2()
        conn.Close()
        PA = ""
        ' A unique directory per run, named in SELDAVIK_EXCEL_OUT; the printed sheet is looked for
        ' there afterwards.
        Dim 輸出 = IO.Path.Combine(IO.Path.GetTempPath(), "w8結案" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SELDAVIK_EXCEL_OUT", 輸出)
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.合約結案控制表
            f.Show()
            f.合約編號1_cb.SelectedItem = "PGC"
            Assert.Equal(2, f.合約控制表_dgv.Rows.Count)
            Dim i = 列(f.合約控制表_dgv, "合約編號", "PGS-PGC 261001-1")
            Assert.Equal("2027/10/20", f.合約控制表_dgv("保固到期日", i).Value.ToString)
            Assert.True({"合約編號", "立約日期", "保固到期日"}.All(Function(欄) 看得全(f.合約控制表_dgv, 欄)))
            呼叫(f, "合約控制表_dgv_CellClick", f.合約控制表_dgv, New DataGridViewCellEventArgs(0, i))
            f.備註_tb.Text = "保固款已請"
            按(f, f.備註存檔_bt)
            Assert.Contains("備註存檔完成", 攔截.全部)
            呼叫(f, "合約控制表_dgv_CellClick", f.合約控制表_dgv, New DataGridViewCellEventArgs(0, 列(f.合約控制表_dgv, "合約編號", "PGS-PGC 261002-2")))
            按(f, f.完工結案單_bt)
            Assert.Contains("無法列印完工結案單", 攔截.全部)
            呼叫(f, "合約控制表_dgv_CellClick", f.合約控制表_dgv, New DataGridViewCellEventArgs(0, 列(f.合約控制表_dgv, "合約編號", "PGS-PGC 261001-1")))
            按(f, f.完工結案單_bt)
            Assert.Contains("列印完成", 攔截.全部)
            f.Close()
            Application.DoEvents()
        End Using
        Assert.Equal("保固款已請", 讀欄("PGS-PGC 261001-1", "結案備註"))
        ' Single throws unless exactly one file in the output directory has 完工結案單 in its name.
        Dim 表 = IO.File.ReadAllText(IO.Directory.GetFiles(輸出).Single(Function(x) x.Contains("完工結案單")))
        Assert.Contains("PGS-PGC 261001-1", 表)
        Assert.Contains("以於 2027/10/20 完成 12 個月保固", 表)
    End Sub

    ''' <summary>The FTP server the program lists and deletes through (the values sign-in reads from the program's app.config).</summary>
    Private Shared Function 啟動FTP() As Process
        ' Points the program's FTP settings at a local pyftpdlib server on port 2121 with write
        ' access, rooted at /tmp/seldavik-ftp; the 1500 ms sleep gives the server time to start
        ' listening before it is used.
        Target = "ftp://127.0.0.1:2121/" : FTP帳號 = "seldavik" : FTP密碼 = "seldavik" : FTP物理位置 = "/tmp/seldavik-ftp/"
        IO.Directory.CreateDirectory("/tmp/seldavik-ftp/images")
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 2121 -u seldavik -P seldavik -d /tmp/seldavik-ftp -w") With {.UseShellExecute = False, .RedirectStandardError = True})
        Threading.Thread.Sleep(1500)
        Return p
    End Function

    <Fact>
    Public Sub 簽回報價圖片入庫顯示旋轉翻轉並刪除()
        登入()
        建合約("PGD", "260901", "1")
        建合約("PGD", "260902", "2")
        Dim ftp = 啟動FTP()
        ' The Finally kills the server even when an assertion fails.
        Try
            Dim 檔名 = "w8簽回" & Guid.NewGuid().ToString("N").Substring(0, 8)
            ' The 40×20 image is red on the left half (x 0–19), blue on the right half (x 20–39),
            ' with a lime band over rows 0–4 of the left half, so (0,0) is lime, (39,0) blue and
            ' (0,19) red.
            Using 圖 As New Bitmap(40, 20), g = Graphics.FromImage(圖)
                g.Clear(Color.Red)
                g.FillRectangle(Brushes.Blue, 20, 0, 20, 20)
                g.FillRectangle(Brushes.Lime, 0, 0, 20, 5)
                圖.Save("/tmp/seldavik-ftp/images/" & 檔名 & ".png", Imaging.ImageFormat.Png)
            End Using
            Using 攔截 As New 訊息攔截() With {.回答 = DialogResult.OK}
                Dim f = 畫面.合約文件簽回存檔
                f.Show()
                f.合約編號1_cb.SelectedItem = "PGD"
                Assert.Equal(2, f.合約_dgv.Rows.Count)
                呼叫(f, "合約_dgv_CellClick", f.合約_dgv, New DataGridViewCellEventArgs(0, 列(f.合約_dgv, "合約編號", "PGS-PGD 260901-1")))
                f.檔案名稱_tb.Text = 檔名 : f.副檔名_tb.Text = ".png"
                按(f, f.圖檔入系統_bt)
                Assert.Contains("請選擇簽回文件是哪個階段", 攔截.全部)
                呼叫(f, "簽回階段_ch_Click", f.報價簽回_ch, EventArgs.Empty)
                按(f, f.圖檔入系統_bt)
                Assert.Contains("上傳完畢", 攔截.全部)
                ' After upload the picture is no longer in the images folder.
                Assert.False(IO.File.Exists("/tmp/seldavik-ftp/images/" & 檔名 & ".png"))
                Assert.Equal("True", 讀欄("PGS-PGD 260901-1", "報價簽回"))
                Assert.Equal(1, f.圖片清單1_dgv.Rows.Count)
                Assert.Equal(New Size(40, 20), f.圖片1_pb.Image.Size)
                ' The picture box paints its picture, as on screen, before it is turned.
                Using 畫 As New Bitmap(f.圖片1_pb.Width, f.圖片1_pb.Height)
                    f.圖片1_pb.DrawToBitmap(畫, New Rectangle(Point.Empty, 畫.Size))
                End Using
                呼叫(f, "旋轉翻轉_bt_Click", f.順時鐘90度旋轉1_bt, EventArgs.Empty)
                ' A clockwise turn swaps width and height, and the counter-clockwise turn below
                ' brings the picture back to 40×20.
                Assert.Equal(New Size(20, 40), f.圖片1_pb.Image.Size)
                呼叫(f, "旋轉翻轉_bt_Click", f.逆時鐘90度旋轉1_bt, EventArgs.Empty)
                呼叫(f, "旋轉翻轉_bt_Click", f.水平翻轉1_bt, EventArgs.Empty)
                ' A horizontal flip moves original (39,0), which is blue, to (0,0), and original
                ' lime (0,0) to (39,0).
                Assert.Equal(Color.Blue.ToArgb(), CType(f.圖片1_pb.Image, Bitmap).GetPixel(0, 0).ToArgb())
                Assert.Equal(Color.Lime.ToArgb(), CType(f.圖片1_pb.Image, Bitmap).GetPixel(39, 0).ToArgb())
                呼叫(f, "旋轉翻轉_bt_Click", f.垂直翻轉1_bt, EventArgs.Empty)
                ' The vertical flip then brings that lime pixel down to (39,19), and original
                ' (0,19), which is red, up to (39,0).
                Assert.Equal(Color.Lime.ToArgb(), CType(f.圖片1_pb.Image, Bitmap).GetPixel(39, 19).ToArgb())
                Assert.Equal(Color.Red.ToArgb(), CType(f.圖片1_pb.Image, Bitmap).GetPixel(39, 0).ToArgb())
                ' 查閱文件 on 合約文件簽核控制表 lists the stage's pictures, the next time too.
                Dim 簽核 = 畫面.合約文件簽核控制表
                簽核.Show()
                簽核.關鍵字搜尋_tb.Text = "PGD"
                按(簽核, 簽核.查詢_bt)
                呼叫(簽核, "簽核_dgv_CellClick", 簽核.簽核_dgv, New DataGridViewCellEventArgs(簽核.簽核_dgv.Columns("報價簽回").Index, 列(簽核.簽核_dgv, "合約編號", "PGS-PGD 260901-1")))
                ' 查閱文件 is opened twice, and both times it must list the one picture.
                For 次 = 1 To 2
                    Dim 查閱 As String = Nothing
                    Using 出現時(Of 文件查閱視窗)(Sub(d)
                                                查閱 = d.圖片清單1_dgv.Rows.Count & " " & TypeOf d.圖片清單1_dgv.Columns("IMG") Is DataGridViewImageColumn & " " & d.圖片1_pb.Image.Size.ToString
                                                d.Close()
                                            End Sub)
                        按(簽核, 簽核.查閱文件_bt)
                    End Using
                    Assert.Equal("1 True " & New Size(40, 20).ToString, 查閱)
                Next
                畫面.文件查閱視窗.Dispose()
                簽核.Close()
                Application.DoEvents()
                呼叫(f, "圖片清單1_dgv_CellClick", f.圖片清單1_dgv, New DataGridViewCellEventArgs(0, 0))
                按(f, f.刪除圖片_bt)
                Assert.Equal(0, f.圖片清單1_dgv.Rows.Count)
                Assert.Equal("False", 讀欄("PGS-PGD 260901-1", "報價簽回"))
                f.Close()
                Application.DoEvents()
            End Using
        Finally
            If Not ftp.HasExited Then ftp.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub 選單合約畫面列出合約並存檔()
        登入()
        建合約("PGE", "260801", "1", False)
        建合約("PGE", "260802", "2", False)
        Using 攔截 As New 訊息攔截()
            Dim 審核 = 畫面.合約報價單審核
            審核.Show()
            審核.關鍵字搜尋_tb.Text = "PGE"
            按(審核, 審核.查詢_bt)
            Assert.Equal(2, 審核.審核_dgv.Rows.Count)
            呼叫(審核, "審核_bt_Click", 審核.審核通過_bt, EventArgs.Empty)
            Assert.Contains("請先選擇合約", 攔截.全部)
            ' Each approval removes the approved row from the list, so row 0 is clicked each time.
            For i = 1 To 2
                呼叫(審核, "審核_dgv_CellClick", 審核.審核_dgv, New DataGridViewCellEventArgs(0, 0))
                呼叫(審核, "審核_bt_Click", 審核.審核通過_bt, EventArgs.Empty)
            Next
            Assert.Equal(0, 審核.審核_dgv.Rows.Count)
            Assert.Equal("True", 讀欄("PGS-PGE 260801-1", "報價放行"))
            審核.Close()
            Application.DoEvents()

            Dim 利潤 = 畫面.合約利潤預估表
            利潤.Show()
            利潤.關鍵字搜尋_tb.Text = "PGE"
            按(利潤, 利潤.查詢_bt)
            Assert.Equal(2, 利潤.利潤_dgv.Rows.Count)
            利潤.Close()
            Application.DoEvents()
            Dim 請款 = 畫面.合約請款控制表
            請款.Show()
            請款.關鍵字搜尋_tb.Text = "PGE"
            按(請款, 請款.查詢_bt)
            Assert.Equal(2, 請款.請款控制_dgv.Rows.Count)
            請款.Close()
            Application.DoEvents()
            Dim 簽核 = 畫面.合約文件簽核控制表
            簽核.Show()
            簽核.關鍵字搜尋_tb.Text = "PGE"
            按(簽核, 簽核.查詢_bt)
            Assert.Equal(2, 簽核.簽核_dgv.Rows.Count)
            簽核.Close()
            Application.DoEvents()

            Dim 驗收 = 畫面.合約驗收單
            驗收.Show()
            驗收.關鍵字搜尋_tb.Text = "PGE"
            按(驗收, 驗收.查詢_bt)
            Assert.Equal(2, 驗收.驗收單_dgv.Rows.Count)
            呼叫(驗收, "驗收單_dgv_CellClick", 驗收.驗收單_dgv, New DataGridViewCellEventArgs(0, 列(驗收.驗收單_dgv, "合約編號", "PGS-PGE 260802-2")))
            驗收.驗收開始_dtp.Value = New Date(2026, 11, 3)
            按(驗收, 驗收.開始驗收_bt)
            Assert.Equal("2026/11/03", 讀欄("PGS-PGE 260802-2", "驗收開始日期"))
            驗收.Close()
            Application.DoEvents()

            ' Only "-2" receives acceptance data with a 24-month warranty, which is why the
            ' warranty search below expects one row.
            PA = "PGS-PGE 260802-2" : PA1 = "2026/11/20" : PA2 = "1" : PA3 = "" : PA4 = "24" : PA5 = "90"
            SQL_業務系統管理.SQL_控制表_驗收修改2()
            conn.Close()
            Dim 保固列數 = -1
            Dim 保固欄位在內 = False
            ' Checks inside the modal 合約保固書 that the save button and the address box both lie
            ' within the client area and do not overlap, then saves an address; the results are
            ' kept in locals and asserted once ShowDialog returns.
            Using 出現時(Of 合約保固書)(Sub(保固)
                                        保固欄位在內 = 保固.ClientRectangle.Contains(保固.存檔_bt.Bounds) AndAlso 保固.ClientRectangle.Contains(保固.保固地址_tb.Bounds) AndAlso Not 保固.保固地址_tb.Bounds.IntersectsWith(保固.存檔_bt.Bounds)
                                        保固.關鍵字搜尋_tb.Text = "PGE"
                                        按(保固, 保固.查詢_bt)
                                        保固列數 = 保固.保固_dgv.Rows.Count
                                        呼叫(保固, "保固_dgv_CellClick", 保固.保固_dgv, New DataGridViewCellEventArgs(0, 0))
                                        保固.保固地址_tb.Text = "台北市保固路1號"
                                        按(保固, 保固.存檔_bt)
                                        保固.Close()
                                    End Sub)
                畫面.合約保固書.ShowDialog()
            End Using
            畫面.合約保固書.Dispose()
            Assert.Equal(1, 保固列數)
            Assert.True(保固欄位在內)
            Assert.Equal("台北市保固路1號", 讀欄("PGS-PGE 260802-2", "保固地址"))

        End Using
    End Sub

    <Fact>
    Public Sub 文件圖庫管理上傳文件與新版本()
        登入()
        FTP物理位置 = "/tmp/seldavik-ftp/"
        IO.Directory.CreateDirectory("/tmp/seldavik-ftp/documents")
        ' The contract number contains "_" and a random suffix, so each run starts with no
        ' documents.
        Dim 合約 = "PGS-PGF_" & Guid.NewGuid().ToString("N").Substring(0, 6)
        IO.File.WriteAllText("/tmp/seldavik-ftp/documents/w8圖說.pdf", "%PDF-1.4 w8")
        Using 攔截 As New 訊息攔截()
            Dim f = 畫面.合約文件圖庫管理
            f.Show()
            f.合約號_tb.Text = 合約
            按(f, f.查詢_bt)
            Assert.Equal(0, f.文檔_dgv.Rows.Count)
            呼叫(f, "新增_bt_Click", f.新增文件_bt, EventArgs.Empty)
            Assert.Contains("都要填", 攔截.全部)
            f.文檔類型_cb.Text = "圖說" : f.檔案名稱_tb.Text = "w8圖說" : f.副檔名_tb.Text = ".pdf"
            f.文檔說明1_tb.Text = "一樓平面圖"
            呼叫(f, "新增_bt_Click", f.新增文件_bt, EventArgs.Empty)
            呼叫(f, "新增_bt_Click", f.新增版本_bt, EventArgs.Empty)
            Assert.Contains("上傳完畢", 攔截.全部)
            Assert.Equal(2, f.文檔_dgv.Rows.Count)
            Assert.Equal("2", f.文檔_dgv("版次", 0).Value.ToString)
            呼叫(f, "文檔_dgv_CellClick", f.文檔_dgv, New DataGridViewCellEventArgs(0, 1))
            Assert.Equal("一樓平面圖", f.文檔說明1_tb.Text)
            Assert.Equal(2, f.紀錄_dgv.Rows.Count)
            ' Deleting version 1 leaves the same document of a contract the "_" would match as a wildcard.
            Dim 他約 = Replace(合約, "_", "A"), 鍵 = "N'" & 他約 & "', N'" & f.文件號_tb.Text & "', N'"
            ConnOpen_工程SQL() : SQL1 = "INSERT INTO 合約文檔控制表 (合約號, 文件號, 版次) VALUES (" & 鍵 & "1')" : CmdSet_For_dr() : conn.Close()
            ConnOpen_工程SQL() : SQL1 = "INSERT INTO 合約文檔說明 (合約號, 文件號, 語言, 文檔說明) VALUES (" & 鍵 & "繁體中文', N'他約說明')" : CmdSet_For_dr() : conn.Close()
            ConnOpen_ERP() : SQL1 = "INSERT INTO 合約文檔 (合約號, 文件號, 版次) VALUES (" & 鍵 & "1')" : CmdSet_For_dr() : conn.Close()
            ' The three deletes run for version 1 of the test's own contract, after which every 他約
            ' row must still be present.
            SQL_工程系統管理.SQL_合約工程文檔控制表_刪除() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔_刪除() : conn.Close()
            SQL_工程系統管理.SQL_合約工程文檔說明_刪除() : conn.Close()
            f.合約號_tb.Text = 他約 : 按(f, f.查詢_bt)
            Assert.Equal(1, f.文檔_dgv.Rows.Count)
            呼叫(f, "文檔_dgv_CellClick", f.文檔_dgv, New DataGridViewCellEventArgs(0, 0))
            Assert.Equal("他約說明", f.文檔說明1_tb.Text)
            ConnOpen_ERP() : SQL1 = "SELECT 版次 FROM 合約文檔 WHERE 合約號 = N'" & 他約 & "'" : CmdSet_For_dr()
            Assert.True(dr.Read()) : conn.Close()
            f.Close()
            Application.DoEvents()
        End Using
    End Sub

End Class

