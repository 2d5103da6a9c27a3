Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' The handlers of 機台零件BOM表, written the way its sibling 機構件零件BOM表 runs them: a machine
''' (機台成本紀錄表, code in ComboBox1) gets lines in 機台零件BOM表 from the part list that CheckBox1 to
''' CheckBox4 choose (零件, 零組件, 機構件, 機構組件). Typed values go in as parameters.
''' </summary>
Partial Public Class 機台零件BOM表

    ''' <summary>
    ''' The calls run in the same order the combo handlers below chain them: ComboBox3 drives the
    ''' ComboBox4 reload, and ComboBox4 drives the ComboBox1 reload. 讀取勾選清單 fills DataGridView2 from
    ''' whichever box is ticked when the form opens.
    ''' </summary>
    Private Sub 機台零件BOM表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        Me.ComboBox3.Items.AddRange(科目清單)
        讀取勾選清單()
        Call ComboBox4下拉表單資料載入()
        Call ComboBox1下拉表單資料載入()
        Call 格式設定()
        Call 機構科目清單()
        Call 機構名稱清單()
        Call 零組件清單()
    End Sub

    ''' <summary>
    ''' Moving the mouse sets timeNow back to 0. Turning Timer1 off and on again makes it start
    ''' counting its interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Does the same reset as MouseMove, for key presses that reach the form itself.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>Reads into DataGridView2 the part list the ticked box names.</summary>
    Private Sub 讀取勾選清單()
        ' The boxes are tested in order 1 to 4, and the first ticked one wins. If none is ticked,
        ' nothing is read and DataGridView2 keeps its current rows.
        If CheckBox1.Checked Then
            讀取零件清單()
        ElseIf CheckBox2.Checked Then
            讀取零組件清單()
        ElseIf CheckBox3.Checked Then
            讀取機構件清單()
        ElseIf CheckBox4.Checked Then
            讀取機構組件清單()
        End If
    End Sub

    ''' <summary>
    ''' RowIndex is -1 on the header row, which has no cells to read. Writing TextBox1 fires
    ''' TextBox1_TextChanged, so DataGridView7 refills with the sub-parts of the picked code.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex = -1 Then Exit Sub
        TextBox1.Text = DataGridView2.Item(0, e.RowIndex).Value.ToString
        TextBox4.Text = DataGridView2.Item(4, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' On a BOM line the part code is in column 1. Putting it in TextBox1 lets Button4 and Button5
    ''' act on that line.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then Exit Sub
        TextBox1.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
        TextBox4.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ComboBox4.Text = DataGridView4.Item(3, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' The handler is called directly after ComboBox1.Text is set, so the clicked machine's details
    ''' and BOM lines load straight away.
    ''' </summary>
    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView5.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ComboBox1.Text = DataGridView5.Item(0, e.RowIndex).Value.ToString
        ComboBox1_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the clicked row's subject (column 1) and type (column 2) into ComboBox3 and
    ''' ComboBox4.
    ''' </summary>
    Private Sub DataGridView6_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView6.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ComboBox3.Text = DataGridView6.Item(1, e.RowIndex).Value.ToString
        ComboBox4.Text = DataGridView6.Item(2, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>A line of a sub-part list opens that part's own lines in the next list.</summary>
    Private Sub DataGridView7_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView7.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Column 1 is 零件流水碼. Writing it to TextBox7 fires TextBox7_TextChanged, which fills
        ' DataGridView8 with that part's lines.
        TextBox7.Text = DataGridView7.Item(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView8_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView8.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Works one level further down: TextBox8 fires TextBox8_TextChanged, which fills
        ' DataGridView9.
        TextBox8.Text = DataGridView8.Item(1, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' A new subject reloads the type list, and this cascades down to the machine codes.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Call ComboBox4下拉表單資料載入()
        Call 機構科目清單()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        Call ComboBox1下拉表單資料載入()
        Call 機構名稱清單()
    End Sub

    ''' <summary>Shows the machine picked: its name, note, currency, subject and type, and its BOM lines.</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ConnOpen()
        ' cmd is shared across the form's queries. Its parameters are cleared before @PA is added
        ' and again after the read, so no later command picks up @PA.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@PA", ComboBox1.Text)
        SQL1 = "SELECT 品名, 型號及備註, 幣別, 科目, 類型, 進貨單價 FROM 機台成本紀錄表 WHERE 流水碼 = @PA"
        CmdSet_For_dr()
        ' 值(4) has five slots, indexes 0 to 4. They are filled from the first five SELECT columns
        ' in order.
        Dim 值(4) As String
        If dr.Read Then
            For i = 0 To 4
                值(i) = dr(i).ToString
            Next
        End If
        dr.Close()
        cmd.Parameters.Clear()
        conn.Close()
        ' A matched row always sets 值(0), because a null field's ToString gives "". When no row
        ' matches, the fields keep their old values, but the BOM list still reloads for the typed
        ' code.
        If 值(0) IsNot Nothing Then
            TextBox2.Text = 值(0)
            TextBox5.Text = 值(1)
            ComboBox2.Text = 值(2)
            ComboBox3.Text = 值(3)
            ComboBox4.Text = 值(4)
        End If
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' PA holds the typed text while 讀取勾選清單 runs. It is emptied straight after, so the text is
        ' not carried into any later call.
        PA = InputBox("請輸入要查詢零件的資料")
        讀取勾選清單()
        PA = ""
    End Sub

    ''' <summary>Adds the part in TextBox1 to the machine with the quantity asked for.</summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The COUNT check allows only one line per machine and part pair. A second add of the same
        ' part is refused, and the user is told to change the quantity instead.
        If TextBox1.Text = "" Then
            MsgBox("請選擇零件")
        ElseIf 清單執行("SELECT COUNT(*) FROM 機台零件BOM表 WHERE 機構碼 = @P0 AND 零件流水碼 = @P1", ComboBox1.Text, TextBox1.Text) > 0 Then
            MsgBox("零件已有選擇,如需增加請修改數量")
        Else
            ' Val reads leading digits, so "3pcs" becomes 3. Text that is not a number, or a
            ' cancelled box, gives 0, and a line is then inserted with 數量 0.
            Dim KA As String = InputBox("請輸入數量")
            清單執行("INSERT INTO 機台零件BOM表 (機構碼, 零件流水碼, 數量) VALUES (@P0, @P1, @P2)", ComboBox1.Text, TextBox1.Text, Val(KA).ToString)
        End If
        ' Every branch ends by clearing the selection and reloading the BOM, so each action needs
        ' a fresh pick.
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If TextBox1.Text = "" Then
            MsgBox("請選擇零件")
        ElseIf 清單執行("SELECT COUNT(*) FROM 機台零件BOM表 WHERE 機構碼 = @P0 AND 零件流水碼 = @P1", ComboBox1.Text, TextBox1.Text) = 0 Then
            MsgBox("請正確選擇")
        Else
            Dim KA As String = InputBox("請輸入修改數量")
            ' Only empty input is refused here. Other text still passes through Val, so "abc" sets
            ' 數量 to 0.
            If KA = "" Then
                MsgBox("沒有輸入修改數量")
            Else
                清單執行("UPDATE 機台零件BOM表 SET 數量 = @P2 WHERE 機構碼 = @P0 AND 零件流水碼 = @P1", ComboBox1.Text, TextBox1.Text, Val(KA).ToString)
            End If
        End If
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If TextBox1.Text = "" Then
            MsgBox("請選擇零件")
        Else
            清單執行("DELETE FROM 機台零件BOM表 WHERE 機構碼 = @P0 AND 零件流水碼 = @P1", ComboBox1.Text, TextBox1.Text)
            MsgBox("刪除完成")
        End If
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        Call 讀取機構組件零件BOM表()
    End Sub

    ''' <summary>Takes the first free machine code CM00000, CM00001... for a new machine.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Or ComboBox3.Text = "" Or ComboBox4.Text = "" Then
            MsgBox("科目或類型欄位不可空白")
            Exit Sub
        End If
        Dim 碼 As String = ""
        ' Runs one COUNT query per code, starting at CM00000. If CM00000 to CM00002 are taken,
        ' four queries run and 碼 becomes CM00003. If no code is free, the loop ends with 碼 at
        ' CM99999.
        For ZZ As Integer = 0 To 99999
            碼 = "CM" & Format(ZZ, "00000")
            If 清單執行("SELECT COUNT(*) FROM 機台成本紀錄表 WHERE 流水碼 = @P0", 碼) = 0 Then Exit For
        Next
        ComboBox1.Text = 碼
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox5.Text = ""
        ComboBox2.Text = ""
        ' Locking ComboBox1 keeps the new code fixed. Button7 and Button9 refuse to run while
        ' ComboBox1 is enabled.
        ComboBox1.Enabled = False
        Button3.Enabled = False
        Button7.Enabled = True
        Button12.Enabled = True
        Button2.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' TextBox6 is not checked here. An empty price goes through Val and is stored as 0. 品牌,
        ' 供應商 and 供應商成本 are inserted as empty literals.
        If ComboBox1.Enabled = True Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Or TextBox2.Text = "" Or ComboBox2.Text = "" Then
            MsgBox("資料不足請檢查後重新確認")
            Exit Sub
        End If
        清單執行("INSERT INTO 機台成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 型號及備註, 品名, 供應商成本, 進貨單價, 幣別) VALUES (@P0, '', '', @P1, @P2, @P3, @P4, '', @P5, @P6)",
                 ComboBox1.Text, ComboBox3.Text, ComboBox4.Text, TextBox5.Text, TextBox2.Text, Val(TextBox6.Text).ToString, ComboBox2.Text)
        MsgBox("新增完成")
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構組件零件BOM表()
        Call 機構科目清單()
        Call 機構名稱清單()
        Call 零組件清單()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        清單執行("DELETE FROM 機台零件BOM表 WHERE 機構碼 = @P0 AND 機構碼 NOT IN (SELECT 流水碼 FROM 機台成本紀錄表)", ComboBox1.Text)
        ComboBox1.Text = ""
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Button2.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        ' Edit mode: the BOM buttons unlock and ComboBox1 locks, which lets Button9 pass its
        ' check.
        Button8.Enabled = False
        Button9.Enabled = True
        ComboBox1.Enabled = False
        Button13.Enabled = True
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Unlike Button7, this also requires TextBox6. The price still goes through Val, so "12a"
        ' is stored as 12.
        If ComboBox1.Enabled = True Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "-請選擇-" Or TextBox2.Text = "" Or TextBox6.Text = "" Or ComboBox2.Text = "" Then
            MsgBox("資料不足請檢查後重新確認")
            Exit Sub
        End If
        清單執行("UPDATE 機台成本紀錄表 SET 科目 = @P1, 類型 = @P2, 型號及備註 = @P3, 品名 = @P4, 進貨單價 = @P5, 幣別 = @P6 WHERE 流水碼 = @P0",
                 ComboBox1.Text, ComboBox3.Text, ComboBox4.Text, TextBox5.Text, TextBox2.Text, Val(TextBox6.Text).ToString, ComboBox2.Text)
        MsgBox("修改完成")
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構組件零件BOM表()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Delete takes two steps: Button10 only enables Button11.
        Button10.Enabled = False
        Button11.Enabled = True
    End Sub

    ''' <summary>Deletes the machine picked and its BOM lines, after OK.</summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' The head row and the BOM lines are deleted by two separate calls. On Cancel nothing is
        ' deleted, but the lists still refresh.
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            清單執行("DELETE FROM 機台成本紀錄表 WHERE 流水碼 = @P0", ComboBox1.Text)
            清單執行("DELETE FROM 機台零件BOM表 WHERE 機構碼 = @P0", ComboBox1.Text)
            MsgBox("刪除完成")
        End If
        Call 格式設定()
        Call ComboBox1下拉表單資料載入()
        Call 讀取機構組件零件BOM表()
    End Sub

    ''' <summary>Puts the machine's head data and its BOM lines (DataGridView1) on an Excel sheet.</summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Worksheets.Add with no arguments inserts a new sheet before the active one in the new
        ' workbook.
        Dim xlApp As Excel.Application = CreateObject("Excel.Application")
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSheet As Excel.Worksheet = xlBook.Worksheets.Add
        xlSheet.Cells(2, 2) = "機台-零件BOM表"
        xlSheet.Cells(3, 2) = "機台編號:" : xlSheet.Cells(3, 3) = ComboBox1.Text
        xlSheet.Cells(4, 2) = "機台名稱:" : xlSheet.Cells(4, 3) = TextBox2.Text
        xlSheet.Cells(5, 2) = "型號及備註:" : xlSheet.Cells(5, 3) = TextBox5.Text
        xlSheet.Cells(3, 6) = "機構科目:" : xlSheet.Cells(3, 7) = ComboBox3.Text
        xlSheet.Cells(4, 6) = "機構類型:" : xlSheet.Cells(4, 7) = ComboBox4.Text
        xlSheet.Cells(5, 6) = "修改日期:" : xlSheet.Cells(5, 7) = String.Format("{0:d}", Now)
        ' The loop starts at column 1, so column 0 of DataGridView1 is not exported. Grid column c
        ' goes to sheet column c+1, with headers on row 7 and data from row 8.
        For c = 1 To DataGridView1.Columns.Count - 1
            xlSheet.Cells(7, c + 1) = DataGridView1.Columns(c).HeaderText
            For r = 0 To DataGridView1.Rows.Count - 1
                xlSheet.Cells(r + 8, c + 1) = DataGridView1(c, r).Value.ToString
            Next
        Next
        ' With 3 rows, the data fills sheet rows 8 to 10 and the total goes on row 12, leaving row
        ' 11 blank. The total is TextBox9 as shown; the sheet does not add it up.
        xlSheet.Cells(DataGridView1.Rows.Count + 9, 6) = "合計:"
        xlSheet.Cells(DataGridView1.Rows.Count + 9, 7) = TextBox9.Text
        ' Excel is shown only after the sheet is filled, and saving the workbook is left to the
        ' user.
        xlApp.Visible = True
    End Sub
End Class
