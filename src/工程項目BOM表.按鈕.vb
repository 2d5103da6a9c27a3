' Button, checkbox and timer handlers for a BOM form. They copy a project's ticked quotation lines
' into a new BOM header and detail rows, add blank or material-bound detail rows, save or delete
' entries, and retranslate names. Values reach the SQL_業務系統管理 routines through the shared PA and
' PA1–PA7 fields, so each handler fills those fields just before the call that reads them. A
' detail sort code is made by reading the last stored code through dr and conn, adding one, and
' formatting the result as B plus two digits. Translation runs asynchronously: a button starts it,
' and a timer polls for its result files.
Partial Public Class 工程項目BOM表
    Inherits System.Windows.Forms.Form

    Private Sub 選擇存檔_bt_Click(sender As Object, e As EventArgs) Handles 選擇存檔_bt.Click
        ' Saving needs the selection checkbox ticked and a main item chosen. Otherwise the outer
        ' else branch asks the user to confirm which item the BOM is for.
        If 開始選擇_ch.Checked = True And 選取主項_tb.Text <> "" Then
            Dim CHK1 As Boolean = False
            ' This loop only checks whether any quotation row has its 選擇 cell ticked, and it stops
            ' at the first one it finds.
            For WR = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
                If 報價明細表_dgv.Rows(WR).Cells("選擇").Value = True Then CHK1 = True : Exit For
            Next
            If CHK1 = False Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("最少要再報價單中選擇一項物料，不然無法存檔!!")
                Else
                    MsgBox("Setidaknya satu materi harus dipilih dalam kutipan, jika tidak maka tidak dapat diarsipkan!!")
                End If
            Else
                Dim KKB As String
                If 系統語言 = "繁體中文" Then
                    KKB = "確定細項物料選擇完畢了嗎? (存檔後無法用報價單做更動，只能回BOM表中修改)"
                Else
                    KKB = "Apakah Anda yakin telah menyelesaikan pemilihan materi terperinci? (Setelah pengarsipan, Anda tidak dapat menggunakan kutipan untuk membuat perubahan, Anda hanya dapat memodifikasinya di tabel BOM)"
                End If
                ' The confirmation warns that after saving, changes can only be made in the BOM
                ' table and no longer from the quotation.
                Dim CHK As MsgBoxResult = MsgBox(KKB, vbOKCancel)
                If CHK = vbOK Then
                    PA1 = 選取主項_tb.Text
                    新建主項()
                    If 不再動作1 = False Then
                        For ER As Integer = 0 To 報價明細表_dgv.Rows.Count - 1 Step 1
                            If 報價明細表_dgv.Rows(ER).Cells("選擇").Value = True Then
                                ' Each ticked quotation row maps its description, part number,
                                ' quantity and unit onto PA2–PA5 for the detail insert.
                                PA2 = 報價明細表_dgv.Rows(ER).Cells("DESCRIPTION").Value.ToString
                                PA3 = 報價明細表_dgv.Rows(ER).Cells("料號").Value.ToString
                                PA4 = 報價明細表_dgv.Rows(ER).Cells("QTY").Value.ToString
                                PA5 = 報價明細表_dgv.Rows(ER).Cells("UNIT").Value.ToString
                                明細流水()
                                ' The lookup exposes the current last sort code through the shared
                                ' reader dr. conn is closed once that value is read, before the
                                ' insert call.
                                SQL_業務系統管理.SQL_BOM表明細流水號查詢()
                                If dr.Read Then
                                    ' Only the last two characters are parsed. A stored B07 gives
                                    ' 7, which becomes 8 and is written as B08; a stored B09
                                    ' becomes 10 and is written as B10. With no stored row,
                                    ' numbering starts at B01.
                                    EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("排序").ToString, 2))
                                Else
                                    EDR = 0
                                End If
                                conn.Close()
                                EDR += 1
                                ' The number after B is always two digits, zero-padded below 10.
                                If EDR < 10 Then
                                    ESTR = "B0" & EDR
                                ElseIf EDR > 9 And EDR < 100 Then
                                    ESTR = "B" & EDR
                                End If
                                PA6 = ESTR
                                SQL_業務系統管理.SQL_BOM表明細_新增()
                            End If
                        Next
                        If 系統語言 = "繁體中文" Then
                            MsgBox("BOM表新增完成!!")
                        Else
                            MsgBox("Tabel BOM baru selesai!!")
                        End If
                    End If
                End If
            End If
        Else
            If 系統語言 = "繁體中文" Then
                MsgBox("請先確認要新增BOM表的項目!!")
            Else
                MsgBox("Mohon konfirmasi item yang akan ditambahkan BOM terlebih dahulu!!")
            End If
        End If
    End Sub

    Private Sub 刪除專案_bt_Click(sender As Object, e As EventArgs) Handles 刪除專案_bt.Click
        If 項目流水_tb.Text <> "" Then
            Dim KKB As String
            If 系統語言 = "繁體中文" Then
                KKB = "是否要刪除這筆資料?"
            Else
                KKB = "Apakah Anda ingin menghapus data ini?"
            End If
            Dim CHK As MsgBoxResult = MsgBox(KKB, vbOKCancel)
            If CHK = vbOK Then
                Dim DINPUT As String
                If 系統語言 = "繁體中文" Then
                    DINPUT = "確定刪除資料請輸入 [YES] !!"
                Else
                    DINPUT = "Silakan masukkan [YES] untuk mengonfirmasi penghapusan data!!"
                End If
                ' A second confirmation needs YES typed exactly, in capitals.
                Dim DK As String = InputBox(DINPUT)
                If DK = "YES" Then
                    ' PA carries the project serial to both delete calls: the header first, then
                    ' all of its detail rows.
                    PA = 項目流水_tb.Text
                    SQL_業務系統管理.SQL_BOM表控制_刪除()
                    SQL_業務系統管理.SQL_BOM表明細_刪除_全部()
                    主項目_tb.Text = ""
                    項目流水_tb.Text = ""
                    ' The detail grid is cleared and the project list reloaded, so the deleted
                    ' project no longer shows.
                    BOM表明細_dgv.DataSource = Nothing
                    Call Set_BOM表控制()
                End If
            End If
        Else
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要刪除的專案!!")
            Else
                MsgBox("Silakan pilih proyek yang akan dihapus terlebih dahulu!!")
            End If
        End If
    End Sub

    Private Sub 總表選擇刪除1_bt_Click(sender As Object, e As EventArgs) Handles 總表選擇刪除1_bt.Click
        If 明細流水_tb.Text <> "" Then
            Dim KKB As String
            If 系統語言 = "繁體中文" Then
                KKB = "是否要刪除這筆資料?"
            Else
                KKB = "Apakah Anda ingin menghapus data ini?"
            End If
            Dim CHK As MsgBoxResult = MsgBox(KKB, vbOKCancel)
            If CHK = vbOK Then
                ' A single detail row is deleted by its serial in PA7, then the project's details
                ' are reloaded using the serial in PA.
                PA7 = 明細流水_tb.Text
                SQL_業務系統管理.SQL_BOM表明細_刪除()
                PA = 項目流水_tb.Text
                Set_BOM表明細()
            End If
        Else
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要刪除的物料/資料!!")
            Else
                MsgBox("Silahkan pilih materi/data yang akan dihapus terlebih dahulu!!")
            End If
        End If
    End Sub

    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' When either the item name or the project serial is blank, nothing happens and no message
        ' is shown.
        If 主項目_tb.Text <> "" And 項目流水_tb.Text <> "" Then
            PA1 = 主項目_tb.Text
            PA = 項目流水_tb.Text
            ' The header name is saved first, then every row of the detail grid.
            SQL_業務系統管理.SQL_BOM表控制_存檔()
            明細表存檔()
            If 系統語言 = "繁體中文" Then
                MsgBox("存檔完成!!")
            Else
                MsgBox("Arsip selesai!!")
            End If
        End If
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        If 系統語言 = "繁體中文" Then
            MsgBox("功能製作中!!")
        Else
            MsgBox("Sistem dalam pengembangan!!")
        End If
    End Sub

    ''' <summary>
    ''' Writes every detail grid row back, keyed by its 明細流水 serial in PA7 within project PA. The
    ''' insert handlers call it first so that pending grid edits survive the reload that follows an
    ''' insert.
    ''' </summary>
    Private Sub 明細表存檔()
        PA = 項目流水_tb.Text
        For WR = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
            PA1 = BOM表明細_dgv.Rows(WR).Cells("排序").Value.ToString
            PA2 = BOM表明細_dgv.Rows(WR).Cells("項目").Value.ToString
            PA3 = BOM表明細_dgv.Rows(WR).Cells("料號").Value.ToString
            PA4 = BOM表明細_dgv.Rows(WR).Cells("數量").Value.ToString
            PA5 = BOM表明細_dgv.Rows(WR).Cells("單位").Value.ToString
            PA7 = BOM表明細_dgv.Rows(WR).Cells("明細流水").Value.ToString
            SQL_業務系統管理.SQL_BOM表明細_存檔()
        Next
    End Sub
    Private Sub 新增資料2_bt_Click(sender As Object, e As EventArgs) Handles 新增資料2_bt.Click
        If 項目流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇項目!!")
            Else
                MsgBox("Tidak ada item yang dipilih!!")
            End If
        Else
            明細表存檔()
            Dim KKB, KKC As String
            If 系統語言 = "繁體中文" Then
                KKB = "請輸入要新增幾行空白欄未!! (請輸入數字)?"
                KKC = "你輸入的不是數字"
            Else
                KKB = "Silakan tulis kolom kosong yang ingin Anda tambahkan!! (Silakan masukkan angka)?"
                KKC = "yang kamu masukkan bukan angka"
            End If
            PA20 = InputBox(KKB)
            ' IsNumeric also accepts decimals, which CInt then rounds. An entry of 2.6 adds three
            ' rows, and 0 or a negative number adds none.
            If IsNumeric(PA20) = False Then
                MsgBox(KKC)
            Else
                For ER As Integer = 1 To CInt(PA20)
                    PA = 項目流水_tb.Text
                    PA2 = ""
                    PA3 = ""
                    PA4 = "0"
                    PA5 = ""
                    明細流水()
                    ' With no entry selected in 選擇項1_tb, the row gets the next top-level code.
                    ' Otherwise its code is the 選擇項2_tb value with -1 appended.
                    If 選擇項1_tb.Text = "" Then
                        SQL_業務系統管理.SQL_BOM表明細流水號查詢()
                        If dr.Read Then
                            EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("排序").ToString, 2))
                        Else
                            EDR = 0
                        End If
                        conn.Close()
                        EDR += 1
                        If EDR < 10 Then
                            ESTR = "B0" & EDR
                        ElseIf EDR > 9 And EDR < 100 Then
                            ESTR = "B" & EDR
                        End If
                        PA6 = ESTR
                    Else
                        PA6 = 選擇項2_tb.Text & "-1"
                    End If
                    SQL_業務系統管理.SQL_BOM表明細_新增()
                Next
                PA = 項目流水_tb.Text
                Set_BOM表明細()
                ' After the reload, every row is renumbered by its grid position, so the first row
                ' becomes B00 and the twelfth B11. 明細表存檔 then saves these codes.
                For WR = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
                    If WR < 10 Then
                        BOM表明細_dgv.Rows(WR).Cells("排序").Value = "B0" & WR
                    ElseIf WR > 9 And WR < 100 Then
                        BOM表明細_dgv.Rows(WR).Cells("排序").Value = "B" & WR
                    End If
                Next
                明細表存檔()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one detail row bound to the material in 料號1_tb, using the same sort-code and
    ''' renumbering steps as the blank-row handler.
    ''' </summary>
    Private Sub 選擇材料新增到明細表_bt_Click(sender As Object, e As EventArgs) Handles 選擇材料新增到明細表_bt.Click
        If 項目流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("Silakan pilih kontrak!!")
            End If
        Else
            If 料號1_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有選擇物料!!")
                Else
                    MsgBox("Tidak ada bahan yang dipilih!!")
                End If
            Else
                明細表存檔()
                PA = 項目流水_tb.Text
                PA2 = ""
                PA3 = 料號1_tb.Text
                PA4 = "0"
                PA5 = ""
                明細流水()
                If 選擇項1_tb.Text = "" Then
                    SQL_業務系統管理.SQL_BOM表明細流水號查詢()
                    If dr.Read Then
                        EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("排序").ToString, 2))
                    Else
                        EDR = 0
                    End If
                    conn.Close()
                    EDR += 1
                    If EDR < 10 Then
                        ESTR = "B0" & EDR
                    ElseIf EDR > 9 And EDR < 100 Then
                        ESTR = "B" & EDR
                    End If
                    PA6 = ESTR
                Else
                    PA6 = 選擇項2_tb.Text & "-1"
                End If
                SQL_業務系統管理.SQL_BOM表明細_新增()
                PA = 項目流水_tb.Text
                Set_BOM表明細()
                For WR = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
                    If WR < 10 Then
                        BOM表明細_dgv.Rows(WR).Cells("排序").Value = "B0" & WR
                    ElseIf WR > 9 And WR < 100 Then
                        BOM表明細_dgv.Rows(WR).Cells("排序").Value = "B" & WR
                    End If
                Next
                明細表存檔()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces only the part number of the detail row named in 明細流水_tb, after first saving any
    ''' pending grid edits.
    ''' </summary>
    Private Sub 修改明細表上的材料指定_bt_Click(sender As Object, e As EventArgs) Handles 修改明細表上的材料指定_bt.Click
        If 項目流水_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("請先選擇要修改的資料是哪一筆!!")
            Else
                MsgBox("Silakan pilih data mana yang akan dimodifikasi terlebih dahulu!!")
            End If
        Else
            If 料號1_tb.Text = "" Then
                If 系統語言 = "繁體中文" Then
                    MsgBox("沒有選擇物料!!")
                Else
                    MsgBox("Tidak ada bahan yang dipilih!!")
                End If
            Else
                明細表存檔()
                PA7 = 明細流水_tb.Text
                PA3 = 料號1_tb.Text
                SQL_業務系統管理.SQL_BOM表明細_存檔_料號()
                Set_BOM表明細()
            End If
        End If
    End Sub

    Private Sub 翻譯1_bt_Click(sender As Object, e As EventArgs) Handles 翻譯1_bt.Click
        If 主項目_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有資料!!")
            Else
                MsgBox("Tidak ada Informasi!!")
            End If
        Else
            ' Line breaks become spaces before the text is passed through Module1.翻譯 to 執行翻譯. The
            ' result is picked up later by 等待翻譯1_tim.
            Module1.翻譯 = Replace(主項目_tb.Text, vbNewLine, " ")
            GOOGLE翻譯.MyModule2.執行翻譯()
            等待翻譯1_tim.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Polls for ch.txt, first relative to the current directory and then under the startup path.
    ''' The timer is disabled before the files are read, so each result is applied once.
    ''' </summary>
    Private Sub 等待翻譯1_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯1_tim.Tick
        Dim path As String
        path = Application.StartupPath
        Dim reader As System.IO.StreamReader
        Dim ReadString As String
        If System.IO.File.Exists("ch.txt") Then
            等待翻譯1_tim.Enabled = False
            reader = My.Computer.FileSystem.OpenTextFileReader("ch.txt")
            ' Only the first line of each file is used: the ch.txt line, then " - ", then the
            ' en.txt line, so both languages end up on one line.
            ReadString = reader.ReadLine
            主項目_tb.Text = ReadString
            reader.Close()
            reader = My.Computer.FileSystem.OpenTextFileReader("en.txt")
            ReadString = reader.ReadLine
            主項目_tb.Text = 主項目_tb.Text & " - " & ReadString
            reader.Close()
            ' The new name is copied into the project list row whose 流水號 matches. Nothing is
            ' written to the database here; 存檔_bt does that.
            For WR = 0 To BOM表控制_dgv.Rows.Count - 1 Step 1
                If BOM表控制_dgv.Rows(WR).Cells("流水號").Value.ToString = 項目流水_tb.Text Then
                    BOM表控制_dgv.Rows(WR).Cells("項目").Value = 主項目_tb.Text
                End If
            Next
            If 系統語言 = "繁體中文" Then
                MsgBox("翻譯完成!!")
            Else
                MsgBox("Terjemahan Selesai!!")
            End If
        Else
            If System.IO.File.Exists(path & "\ch.txt") Then
                等待翻譯1_tim.Enabled = False
                reader = My.Computer.FileSystem.OpenTextFileReader(path & "\ch.txt")
                ReadString = reader.ReadLine
                主項目_tb.Text = ReadString
                reader.Close()
                reader = My.Computer.FileSystem.OpenTextFileReader(path & "\en.txt")
                ReadString = reader.ReadLine
                主項目_tb.Text = 主項目_tb.Text & " - " & ReadString
                reader.Close()
                For WR = 0 To BOM表控制_dgv.Rows.Count - 1 Step 1
                    If BOM表控制_dgv.Rows(WR).Cells("流水號").Value.ToString = 項目流水_tb.Text Then
                        BOM表控制_dgv.Rows(WR).Cells("項目").Value = 主項目_tb.Text
                    End If
                Next
                If 系統語言 = "繁體中文" Then
                    MsgBox("翻譯完成!!")
                Else
                    MsgBox("Terjemahan Selesai!!")
                End If
            End If
        End If
    End Sub

    Private Sub 翻譯_bt_Click(sender As Object, e As EventArgs) Handles 翻譯_bt.Click
        If 項目_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有資料!!")
            Else
                MsgBox("Tidak ada Informasi!!")
            End If
        Else
            Module1.翻譯 = Replace(項目_tb.Text, vbNewLine, " ")
            GOOGLE翻譯.MyModule2.執行翻譯()
            等待翻譯_tim.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same polling as 等待翻譯1_tim. Here the two lines are joined with a line break, and the
    ''' detail row matching 明細流水_tb is updated.
    ''' </summary>
    Private Sub 等待翻譯_tim_Tick(sender As Object, e As EventArgs) Handles 等待翻譯_tim.Tick
        Dim path As String
        path = Application.StartupPath
        Dim reader As System.IO.StreamReader
        Dim ReadString As String
        If System.IO.File.Exists("ch.txt") Then
            等待翻譯_tim.Enabled = False
            reader = My.Computer.FileSystem.OpenTextFileReader("ch.txt")
            ReadString = reader.ReadLine
            項目_tb.Text = ReadString
            reader.Close()
            reader = My.Computer.FileSystem.OpenTextFileReader("en.txt")
            ReadString = reader.ReadLine
            項目_tb.Text = 項目_tb.Text & vbNewLine & ReadString
            reader.Close()
            For WR = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
                If BOM表明細_dgv.Rows(WR).Cells("明細流水").Value.ToString = 明細流水_tb.Text Then
                    BOM表明細_dgv.Rows(WR).Cells("項目").Value = 項目_tb.Text
                End If
            Next
            If 系統語言 = "繁體中文" Then
                MsgBox("翻譯完成!!")
            Else
                MsgBox("Terjemahan Selesai!!")
            End If
        Else
            If System.IO.File.Exists(path & "\ch.txt") Then
                等待翻譯_tim.Enabled = False
                reader = My.Computer.FileSystem.OpenTextFileReader(path & "\ch.txt")
                ReadString = reader.ReadLine
                項目_tb.Text = ReadString
                reader.Close()
                reader = My.Computer.FileSystem.OpenTextFileReader(path & "\en.txt")
                ReadString = reader.ReadLine
                項目_tb.Text = 項目_tb.Text & vbNewLine & ReadString
                reader.Close()
                For WR = 0 To BOM表明細_dgv.Rows.Count - 1 Step 1
                    If BOM表明細_dgv.Rows(WR).Cells("明細流水").Value.ToString = 明細流水_tb.Text Then
                        BOM表明細_dgv.Rows(WR).Cells("項目").Value = 項目_tb.Text
                    End If
                Next
                If 系統語言 = "繁體中文" Then
                    MsgBox("翻譯完成!!")
                Else
                    MsgBox("Terjemahan Selesai!!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs on Click, not on CheckedChanged, and forces the two boxes to exclude each other.
    ''' TW and EN take the boxes' Checked values.
    ''' </summary>
    Private Sub TW_ch_CheckedChanged(sender As Object, e As EventArgs) Handles TW_ch.Click
        TW_ch.Checked = True
        IN_ch.Checked = False
        TW = TW_ch.Checked
        EN = IN_ch.Checked
    End Sub

    Private Sub IN_ch_CheckedChanged(sender As Object, e As EventArgs) Handles IN_ch.Click
        TW_ch.Checked = False
        IN_ch.Checked = True
        TW = TW_ch.Checked
        EN = IN_ch.Checked
    End Sub
    ''' <summary>
    ''' Reloads the grid on the active tab: BOM details when the first tab is selected, contract
    ''' quotation lines otherwise.
    ''' </summary>
    Private Sub 詳細資料2_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 詳細資料2_ch.Click
        If TabControl1.SelectedIndex = 0 Then
            If 詳細資料2_ch.Checked = True Then
                詳細資料2_ch.Checked = True
            Else
                詳細資料2_ch.Checked = False
            End If
            Set_BOM表明細()
        Else
            If 詳細資料2_ch.Checked = True Then
                詳細資料2_ch.Checked = True
            Else
                詳細資料2_ch.Checked = False
            End If
            Set_合約報價明細表()
        End If
    End Sub
End Class
