''' <summary>
''' Maintains the mechanical part cost table: it lists records in DataGridView1, copies a clicked
''' row into the edit controls, and inserts, updates or deletes records with SQL built from those
''' controls. Queries pass through shared state (SQL1, SQL, cmd, conn, da, dr). DGV1讀取前設定 clears ds
''' and opens the connection, the caller then puts a SELECT into SQL1, and DGV1讀取後設定 fills, binds
''' and closes. CheckBox8 decides whether rows of brand '統旺' are shown, and CheckBox3 to CheckBox7
''' choose the filter columns for the query button. After each write the grid is reloaded and
''' Set_grid1 reapplies the column widths.
''' </summary>
Public Class 機構件零件成本建檔
    ''' <summary>
    ''' Holds the table bound to DataGridView1. It is cleared before each Fill so that reloads
    ''' replace rows instead of appending to them.
    ''' </summary>
    Private ReadOnly ds As DataSet = New DataSet
    Private ReadOnly ds1 As DataSet = New DataSet
    Private ReadOnly ds2 As DataSet = New DataSet
    '將字串中的單引號轉成兩個單引號，避免破壞SQL字串
    Private Function SQL字串(ByVal 值 As String) As String
        ' For example, the value A'B becomes A''B, so the quote stays inside the SQL literal
        ' instead of ending it.
        Return Replace(值, "'", "''")
    End Function
    ''' <summary>
    ''' First half of every grid reload. It unbinds the grid before clearing ds so the grid never
    ''' shows a half-emptied table. It opens the connection that DGV1讀取後設定 later closes, so the two
    ''' must be called as a pair with SQL1 set between them.
    ''' </summary>
    Private Sub DGV1讀取前設定()
        '---------DataGridView在讀取資料前的設定--------
        DataGridView1.DataSource = Nothing
        '清空ds資料集內容
        ds.Clear()
        '允許自行設定欄位寬模式
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        '設定欄位高度為25
        DataGridView1.ColumnHeadersHeight = 25
        '資料行不允許允許自行新增(防止最後一筆出現空白)
        DataGridView1.AllowUserToAddRows = False
        '-----------資料庫連線-------------
        ConnOpen()
    End Sub
    ''' <summary>
    ''' Second half of every grid reload. CmdSet_For_DGV takes the query from SQL1, so SQL1 must
    ''' already hold a SELECT. The Finally block closes the connection even when Fill throws.
    ''' </summary>
    Private Sub DGV1讀取後設定()
        Try
            '-----------設定SQL1字串給Da與Cmd------------
            CmdSet_For_DGV()
            '---------將ds資料填入資料表---------
            da.Fill(ds)
            '-------填入資料指定資料表到dataview-------
            DataGridView1.DataSource = ds.Tables(0)
        Finally
            '------資料庫關閉------
            conn.Close()
        End Try
    End Sub
    '讀取成本資料
    Private Sub 讀取成本資料表()
        ' With CheckBox8 checked, every brand is listed. Unchecked, NOT LIKE '統旺' (no wildcards)
        ' drops the rows whose brand is exactly that value.
        If CheckBox8.Checked = True Then
            ' An empty subject or the placeholder '-請選擇-' means no subject filter, so every
            ' subject is loaded.
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 ORDER BY 科目, 類型"
            Else
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "') ORDER BY 科目, 類型"
            End If
        Else
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
            Else
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
            End If
        End If

        ' Runs for all four branches, each of which has already called DGV1讀取前設定 and set SQL1.
        DGV1讀取後設定()
    End Sub
    ''' <summary>
    ''' Refills the brand, supplier and type lists. Each reader gets its own open and close of the
    ''' shared connection, and the type list depends on the subject currently in ComboBox3.
    ''' </summary>
    Private Sub 下拉表單資料載入()
        '----------------載入品牌欄位下拉表單----------------
        ConnOpen()
        SQL1 = "SELECT 品牌 FROM 品牌資料"
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader()
        ' Clearing before adding keeps repeated calls, such as from ComboBox3_SelectedIndexChanged
        ' or Button5, from duplicating entries.
        ComboBox1.Items.Clear()
        Do While dr.Read
            ComboBox1.Items.Add(dr("品牌"))
        Loop
        conn.Close()
        '----------------載入供應商欄位下拉表單----------------
        ConnOpen()
        SQL1 = "SELECT  供應商 FROM 供應商資料表"
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader()
        ComboBox2.Items.Clear()
        Do While dr.Read
            ComboBox2.Items.Add(dr("供應商"))
        Loop
        conn.Close()
        '----------------載入科目類型欄位下拉表單----------------
        If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ' An empty subject is reset to the placeholder so that later checks treat it as
            ' unselected, and the type list then holds types of every subject.
            ComboBox3.Text = "-請選擇-"
            ConnOpen()
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表"
        Else
            ConnOpen()
            ' With a subject chosen, only types recorded under that subject are offered in
            ' ComboBox4.
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "')"
        End If

        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader()
        ComboBox4.Items.Clear()
        Do While dr.Read
            ComboBox4.Items.Add(dr("類型"))
        Loop
        conn.Close()
    End Sub
    '關閉新增、修改、刪除按鈕
    Private Sub 格式設定()
        ' Button1 (insert), Button2 (update) and Button3 (delete) stay disabled until CheckBox2 is
        ' checked.
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
    End Sub
    '設定grid1的欄位寬度
    Private Sub Set_grid1()
        ' Widths are set by position, so they depend on the SELECT column order 流水碼 through 幣別
        ' (ten columns). They must be applied after binding, because binding creates the columns.
        DataGridView1.Columns(0).Width = 75
        DataGridView1.Columns(1).Width = 65
        DataGridView1.Columns(2).Width = 75
        DataGridView1.Columns(3).Width = 130
        DataGridView1.Columns(4).Width = 180
        DataGridView1.Columns(5).Width = 240
        DataGridView1.Columns(6).Width = 300
        DataGridView1.Columns(7).Width = 85
        DataGridView1.Columns(8).Width = 80
        DataGridView1.Columns(9).Width = 65
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        '判斷點選的Cell是否為欄位名，而不是紀錄資料
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Grid columns 0 to 6 go to code, brand, supplier, subject, type, part name and
        ' model/remarks, and column 9 holds the currency. These positions match the SELECT order
        ' and the INSERT/UPDATE mapping.
        TextBox1.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString
        ComboBox1.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
        ComboBox2.Text = DataGridView1.Item(2, e.RowIndex).Value.ToString
        ComboBox3.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString
        ComboBox4.Text = DataGridView1.Item(4, e.RowIndex).Value.ToString
        TextBox2.Text = DataGridView1.Item(5, e.RowIndex).Value.ToString
        TextBox3.Text = DataGridView1.Item(6, e.RowIndex).Value.ToString
        ComboBox5.Text = DataGridView1.Item(9, e.RowIndex).Value.ToString
        ' TEXT1 is reused, first for supplier cost (column 7) and then for purchase price (column
        ' 8).
        TEXT1 = DataGridView1.Item(7, e.RowIndex).Value.ToString
        ' Val then CStr normalises the number text, e.g. "12.50" becomes "12.5".
        TextBox4.Text = CStr(Val(TEXT1))
        TEXT1 = DataGridView1.Item(8, e.RowIndex).Value.ToString
        TextBox5.Text = CStr(Val(TEXT1))
        ' RMB prices are converted with the rate ER loaded at form load. For example, price
        ' 1234.567 at rate 1 rounds to 1234.57 and displays as "1,234.6". Double.Parse throws on
        ' text that is not a number, unlike Val in the other branch.
        If ComboBox5.Text = "RMB" Then
            TextBox10.Text = Format(Val(CStr(Math.Round(Double.Parse(TEXT1) * CDbl(ER), 2))), "#,##0.0")
        Else
            TextBox10.Text = Format(Val(TEXT1), "#,##0.0")
        End If
    End Sub
    Private Sub 機構件零件成本建檔_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens inside the main ERP window as an MDI child.
        Me.MdiParent = TORRIDOR_ERP_SYS
        Me.WindowState = FormWindowState.Maximized
        ' Subject choices come from 科目清單 rather than from the database.
        ComboBox3.Items.AddRange(科目清單)
        讀取成本資料表()
        格式設定()
        ' Must follow 讀取成本資料表, because the grid has no columns until it is bound.
        Set_grid1()
        下拉表單資料載入()
        '匯率資訊
        ConnOpen()
        SQL1 = "SELECT 匯率 FROM 匯率表 WHERE (對應 = '人民幣兌台幣')"
        CmdSet_For_dr()
        ' ER is set only when a rate row exists; otherwise it keeps whatever value it already had.
        If dr.Read Then
            TextBox9.Text = dr("匯率").ToString
            ER = Double.Parse(dr("匯率").ToString())
        End If
        conn.Close()
        dr.Close()
    End Sub

    ''' <summary>
    ''' Any mouse movement resets the idle counter timeNow. Disabling then re-enabling Timer1
    ''' restarts its interval from zero.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        '-----------------計時控制----------------
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
        '----------------------------------------
    End Sub

    ''' <summary>
    ''' Same idle reset as MouseMove, triggered by key presses on the form.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        '-----------------計時控制----------------
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
        '----------------------------------------
    End Sub

    ''' <summary>
    ''' Picking a subject narrows the type list to that subject.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' CheckBox2 unlocks the write buttons. Every write handler unchecks it afterwards, which fires
    ''' this handler again and relocks them.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            格式設定()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both cost fields must be numeric before anything is inserted.
        If IsNumeric(TextBox4.Text) And IsNumeric(TextBox5.Text) Then
            ' IsNumeric accepts thousands separators, so "1,200" passes the check above but is
            ' rejected here.
            If InStr(TextBox4.Text, ",") = 0 And InStr(TextBox5.Text, ",") = 0 Then
                '空白欄位排除
                If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Or ComboBox5.Text = "" Or TextBox2.Text = "" Or TextBox5.Text = "" Then
                    MsgBox("科目或類型欄位不可空白")
                Else
                    Dim 序號 As Integer
                    ' Scans for the lowest unused code. Each branch pads the number to five
                    ' digits, e.g. 42 becomes MP00042 and 12345 becomes MP12345, giving at most
                    ' 100000 candidates, one database query each.
                    For 序號 = 0 To 99999
                        If 序號 < 10 Then
                            TextBox8.Text = "MP0000" & 序號
                        ElseIf 序號 > 9 And 序號 < 100 Then
                            TextBox8.Text = "MP000" & 序號
                        ElseIf 序號 > 99 And 序號 < 1000 Then
                            TextBox8.Text = "MP00" & 序號
                        ElseIf 序號 > 999 And 序號 < 10000 Then
                            TextBox8.Text = "MP0" & 序號
                        ElseIf 序號 > 9999 Then
                            TextBox8.Text = "MP" & 序號
                        End If
                        '比對資料庫裡面是否已有此流水碼
                        ConnOpen()
                        ' The candidate code is built from the digits above, so it needs no quote
                        ' escaping.
                        SQL1 = "SELECT 流水碼 FROM 機構件成本紀錄表 WHERE (流水碼 ='" & TextBox8.Text & "')"
                        CmdSet_For_dr()
                        ' A hit copies the existing code into TextBox1, which marks the candidate
                        ' as taken for the check below.
                        If dr.Read Then
                            TextBox1.Text = dr("流水碼").ToString
                        Else
                            TextBox1.Text = ""
                        End If
                        conn.Close()

                        '已經取得可用流水碼
                        If TextBox1.Text = "" Then
                            ' The free code moves to TextBox1 and TextBox8 becomes the flag "可用".
                            ' Setting 序號 to 99999 makes Next step past the bound and end the loop.
                            TextBox1.Text = TextBox8.Text
                            TextBox8.Text = "可用"
                            序號 = 99999
                        End If
                    Next
                    ' If all 100000 codes are taken, TextBox8 still holds the last candidate and
                    ' no row is inserted.
                    If TextBox8.Text = "可用" Then
                        ConnOpen()
                        ' TextBox3 feeds 型號及備註 and TextBox2 feeds 品名, matching how CellClick
                        ' filled them. The costs are inserted as quoted text.
                        SQL1 = "INSERT INTO 機構件成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 型號及備註, 品名, 供應商成本, 進貨單價, 幣別) VALUES ('" & SQL字串(TextBox1.Text) & "','" & SQL字串(ComboBox1.Text) & "','" & SQL字串(ComboBox2.Text) & "','" & SQL字串(ComboBox3.Text) & "','" & SQL字串(ComboBox4.Text) & "','" & SQL字串(TextBox3.Text) & "','" & SQL字串(TextBox2.Text) & "','" & SQL字串(TextBox4.Text) & "','" & SQL字串(TextBox5.Text) & "','" & SQL字串(ComboBox5.Text) & "')"
                        cmd.Connection = conn
                        cmd.CommandText = SQL1
                        cmd.ExecuteNonQuery()
                        MsgBox("新增完成")
                        conn.Close()
                    End If
                End If
            Else
                MsgBox("供應商成本或進貨成本資料非數字")
            End If
        Else
            MsgBox("供應商成本或進貨成本資料非數字")
        End If
        ' Unchecking CheckBox2 relocks the write buttons before the grid reloads, whether or not
        ' the insert happened.
        CheckBox2.Checked = False
        讀取成本資料表()
        Set_grid1()
    End Sub

    ''' <summary>
    ''' Update keyed by the code in TextBox1, normally filled by clicking a grid row. It applies the
    ''' same numeric and comma checks as insert, but no blank-field check.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If IsNumeric(TextBox4.Text) And IsNumeric(TextBox5.Text) Then
            If InStr(TextBox4.Text, ",") = 0 And InStr(TextBox5.Text, ",") = 0 Then
                ConnOpen()
                SQL1 = "UPDATE 機構件成本紀錄表 SET 品牌 = '" &
                    SQL字串(ComboBox1.Text) & "', 供應商 = '" &
                    SQL字串(ComboBox2.Text) & "', 科目 = '" &
                    SQL字串(ComboBox3.Text) & "', 類型 = '" &
                    SQL字串(ComboBox4.Text) & "', 型號及備註 = '" &
                    SQL字串(TextBox3.Text) & "', 品名 = '" &
                    SQL字串(TextBox2.Text) & "', 供應商成本 = '" &
                    SQL字串(TextBox4.Text) & "', 進貨單價 = '" &
                    SQL字串(TextBox5.Text) & "', 幣別 = '" &
                    SQL字串(ComboBox5.Text) & "' WHERE (流水碼 = '" &
                    SQL字串(TextBox1.Text) & "')"
                cmd.CommandText = SQL1
                cmd.ExecuteNonQuery()
                MsgBox("修改完成")
                conn.Close()
            Else
                MsgBox("供應商成本或進貨成本資料非數字")
            End If
        Else
            MsgBox("供應商成本或進貨成本資料非數字")
        End If
        CheckBox2.Checked = False
        讀取成本資料表()
        Set_grid1()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Deleting a cost record also removes BOM rows whose 機構碼 equals its code. SQL holds the
        ' first statement and SQL1 the second.
        SQL = "DELETE FROM 機構件成本紀錄表 WHERE (流水碼 = '" & SQL字串(TextBox1.Text) & "')"
        SQL1 = "DELETE FROM 機構件零件BOM表 WHERE (機構碼 = '" & SQL字串(TextBox1.Text) & "')"
        cmd.Connection = conn
        cmd.Connection = conn
        ConnOpen()
        ConnOpen()
        Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        ' Both statements run only after OK; Cancel still closes the connection and reloads the
        ' grid.
        If result = MsgBoxResult.Ok Then
            cmd.CommandText = SQL
            cmd.ExecuteNonQuery()
            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery()
            MsgBox("刪除完成")
        End If
        conn.Close()
        conn.Close()
        CheckBox2.Checked = False
        ' The subject is reset to the placeholder so the reload lists every subject.
        ComboBox3.Text = "-請選擇-"
        讀取成本資料表()
        Set_grid1()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' CheckBox7 means show all and reload the dropdowns. Otherwise CheckBox6 (brand),
        ' CheckBox5 (supplier), CheckBox3 (subject) and CheckBox4 (type) pick the filters.
        If CheckBox7.Checked Then
            讀取成本資料表()
            下拉表單資料載入()
        ElseIf CheckBox6.Checked And CheckBox5.Checked And CheckBox3.Checked And CheckBox4.Checked Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If


                DGV1讀取後設定()
            End If
        ElseIf CheckBox5.Checked And CheckBox3.Checked And CheckBox4.Checked Then
            If ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If

                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox3.Checked And CheckBox4.Checked Then
            If ComboBox1.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox5.Checked And CheckBox4.Checked Then
            ' Subject is not part of this filter, so the placeholder in ComboBox3 is allowed here.
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If

                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox5.Checked And CheckBox3.Checked Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox3.Checked And CheckBox4.Checked Then
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox5.Checked And CheckBox4.Checked Then
            If ComboBox2.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If

                DGV1讀取後設定()
            End If
        ElseIf CheckBox5.Checked And CheckBox3.Checked Then
            If ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox4.Checked Then
            If ComboBox1.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox3.Checked Then
            If ComboBox1.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 科目 ='" & SQL字串(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked And CheckBox5.Checked Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "' AND 供應商 ='" & SQL字串(ComboBox2.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked Then
            If ComboBox1.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (品牌 ='" & SQL字串(ComboBox1.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox5.Checked Then
            If ComboBox2.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (供應商 ='" & SQL字串(ComboBox2.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox3.Checked Then
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (科目 ='" & SQL字串(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox4.Checked Then
            If ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (類型 ='" & SQL字串(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機構件成本紀錄表 WHERE (類型 ='" & SQL字串(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        End If

        ' Runs even when no box is checked or validation failed, reapplying widths to the grid as
        ' it stands.
        Set_grid1()
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        ' Show-all and the column filters exclude each other. Unchecking the filters here fires
        ' their handlers, but those act only when a box becomes checked.
        If CheckBox7.Checked Then
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            ' Resetting the subject makes the show-all reload in Button7 use no subject filter.
            ComboBox3.Text = "-請選擇-"
        End If
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        ' Checking any single filter clears show-all. The same rule holds for CheckBox3, CheckBox4
        ' and CheckBox5.
        If CheckBox6.Checked Then
            CheckBox7.Checked = False
        End If
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            CheckBox7.Checked = False
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox7.Checked = False
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox7.Checked = False
        End If
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Looks the form up by name among open forms, so repeated clicks bring the existing BOM
        ' window forward instead of opening another.
        If My.Application.OpenForms.Item("機構件零件BOM表") IsNot Nothing Then
            機構件零件BOM表.BringToFront()
        Else
            機構件零件BOM表.MdiParent = TORRIDOR_ERP_SYS
            機構件零件BOM表.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the dropdowns, e.g. after brands, suppliers or subject types were edited in the
    ''' forms opened by Button4, Button6 and Button8.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        下拉表單資料載入()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        供應商資料.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        品牌清單.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        機構科目清單.Show()
    End Sub
End Class
