' Keeps machine part cost records in one table: a grid lists the rows, the input fields edit one
' row, and the buttons insert, update or delete it. All queries share the connection, command,
' reader and SQL1 string, so each read opens the connection, runs one command and closes it before
' the next read starts. Load fills the subject list, loads the grid, sizes its columns and fills
' the lookup combo boxes. The column widths and CellClick both depend on the fixed column order of
' the SELECT. The editing buttons stay disabled until CheckBox2 is ticked, and each edit unticks
' it again and reloads the grid.
Imports System.Data.SqlClient
Public Class 機台零件成本建檔
    ''' <summary>
    ''' Holds the grid's result table. It is cleared and refilled on each load rather than replaced,
    ''' and the grid binds to its first table.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. User-typed values go through it before they are joined into the
    ''' queries below. The serial-code probe in Button1 does not use it, because that code is built
    ''' only from a fixed prefix and digits.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' First half of a grid load. It unbinds the grid before emptying ds so the grid never shows
    ''' the cleared table, then opens the connection. Callers assign SQL1 next and then call
    ''' DGV1讀取後設定, which must follow because it is the step that closes this connection.
    ''' </summary>
    Private Sub DGV1讀取前設定()
        DataGridView1.DataSource = Nothing
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        ' With no blank new row at the bottom, every row a user can click is a real record that
        ' CellClick can copy.
        DataGridView1.AllowUserToAddRows = False
        ConnOpen()
    End Sub

    ''' <summary>
    ''' Second half of a grid load: it builds the command, fills ds and rebinds the grid to its
    ''' first table.
    ''' </summary>
    Private Sub DGV1讀取後設定()
        Try
            CmdSet_For_DGV()
            da.Fill(ds)
            DataGridView1.DataSource = ds.Tables(0)
        Finally
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the grid with the default view. With CheckBox8 ticked it lists every brand;
    ''' unticked, it adds a filter that drops one fixed brand. An empty subject box or the
    ''' placeholder "-請選擇-" means no subject filter; any other value lists only rows of that
    ''' subject. All four variants sort by subject, then type.
    ''' </summary>
    Private Sub 讀取成本資料表()
        If CheckBox8.Checked Then
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 ORDER BY 科目, 類型"
            Else
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "') ORDER BY 科目, 類型"
            End If
        Else
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                DGV1讀取前設定()
                ' NOT LIKE with no wildcard in the pattern acts as an exact not-equal test on the
                ' brand.
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
            Else
                DGV1讀取前設定()
                SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
            End If
        End If
        DGV1讀取後設定()
    End Sub


    ''' <summary>
    ''' Refills the brand, supplier and type combo boxes from their lookup tables. Each list uses
    ''' its own reader, with the connection opened before and closed after. Items are cleared before
    ''' each refill, so calling this again never duplicates entries.
    ''' </summary>
    Private Sub 下拉表單資料載入()
        ConnOpen()
        SQL1 = "SELECT 品牌 FROM 品牌資料"
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader
        ComboBox1.Items.Clear()
        While dr.Read = True
            ComboBox1.Items.Add(dr("品牌"))
        End While
        conn.Close()

        ConnOpen()
        SQL1 = "SELECT  供應商 FROM 供應商資料表"
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader
        ComboBox2.Items.Clear()
        While dr.Read = True
            ComboBox2.Items.Add(dr("供應商"))
        End While
        conn.Close()

        ' The type list follows the chosen subject. With no subject chosen, it writes the
        ' placeholder into ComboBox3 and lists every type; otherwise it lists only the types of
        ' that subject.
        If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
            ComboBox3.Text = "-請選擇-"
            ConnOpen()
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表"
        Else
            ConnOpen()
            SQL1 = "SELECT  類型 FROM 機構成本科目類型表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "')"
        End If
        cmd.CommandText = SQL1
        cmd.Connection = conn
        dr = cmd.ExecuteReader
        ComboBox4.Items.Clear()
        While dr.Read = True
            ComboBox4.Items.Add(dr("類型"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Locks the insert, update and delete buttons. It runs at load and whenever CheckBox2 is
    ''' unticked.
    ''' </summary>
    Private Sub 格式設定()
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
    End Sub
    ''' <summary>
    ''' Widths are set by position and follow the SELECT order: serial code, brand, supplier,
    ''' subject, type, name, model and notes, supplier cost, purchase price, currency. It must run
    ''' after the grid is bound, because Columns(0) to Columns(9) exist only then.
    ''' </summary>
    Private Sub Set_grid1()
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

    ''' <summary>
    ''' Copies the clicked row into the edit fields, using the same column positions as Set_grid1. A
    ''' header click has RowIndex -1 and is ignored. The serial code goes into TextBox1, which
    ''' Button2 and Button3 use as the key of the row they change.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex = -1 Then
        Else
            TextBox1.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString
            ComboBox1.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
            ComboBox2.Text = DataGridView1.Item(2, e.RowIndex).Value.ToString
            ComboBox3.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString
            ComboBox4.Text = DataGridView1.Item(4, e.RowIndex).Value.ToString
            TextBox2.Text = DataGridView1.Item(5, e.RowIndex).Value.ToString
            TextBox3.Text = DataGridView1.Item(6, e.RowIndex).Value.ToString
            ComboBox5.Text = DataGridView1.Item(9, e.RowIndex).Value.ToString
            ' TEXT1 first takes the supplier cost. Val reads its leading number, so an empty cell
            ' shows as 0.
            TEXT1 = DataGridView1.Item(7, e.RowIndex).Value.ToString
            ' Shown as stored, with no thousands separators, so 12345.67 stays 12345.67, which
            ' Button1 and Button2 accept as it stands.
            TextBox4.Text = CStr(Val(TEXT1))
            ' TEXT1 is reused from here on: it now holds the purchase price, which the converted
            ' figure below is based on.
            TEXT1 = DataGridView1.Item(8, e.RowIndex).Value.ToString
            TextBox5.Text = CStr(Val(TEXT1))
            ' For RMB rows the purchase price is multiplied by the rate read at load, rounded to
            ' two decimals and shown with one decimal and thousands separators. For example, a
            ' price of 1234.5 at a rate of 4.4 gives 5431.8, shown as 5,431.8. Other currencies
            ' are shown unconverted in the same format.
            If ComboBox5.Text = "RMB" Then
                TextBox10.Text = Format(Val(CStr(System.Math.Round(Double.Parse(TEXT1) * CDbl(ER), 2))), "#,##0.0")
            Else
                TextBox10.Text = Format(Val(TEXT1), "#,##0.0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The order of calls matters here. The subject list must be filled before the grid load reads
    ''' ComboBox3, and Set_grid1 needs the grid that 讀取成本資料表 binds.
    ''' </summary>
    Private Sub 機台零件成本建檔_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = TORRIDOR_ERP_SYS
        WindowState = FormWindowState.Maximized
        ComboBox3.Items.AddRange(科目清單)
        讀取成本資料表()
        格式設定()
        Set_grid1()
        下拉表單資料載入()

        ' Only the first row returned for the RMB-to-TWD rate is used. If no row comes back,
        ' TextBox9 and the stored rate keep their previous values.
        ConnOpen()
        SQL1 = "SELECT 匯率 FROM 匯率表 WHERE (對應 = '人民幣兌台幣')"
        CmdSet_For_dr()
        If dr.Read Then
            TextBox9.Text = dr("匯率").ToString
            ' ER is the rate CellClick multiplies RMB costs by.
            ER = CStr(Double.Parse(dr("匯率").ToString))
        End If
        conn.Close()
        dr.Close()
    End Sub

    ''' <summary>
    ''' Any mouse movement over the form resets the shared idle counter and restarts the parent
    ''' form's timer. Turning Enabled off and then on starts the timer's interval afresh.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Form.KeyPress fires for keys typed in child controls only when KeyPreview is on, as this
    ''' form sets it.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        ' Does the same idle reset as the mouse handler, but for keystrokes.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Keeps the type list in step with the chosen subject.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Ticking unlocks the three editing buttons. Unticking relocks them, including the untick each
    ''' edit button does when it finishes.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Else
            格式設定()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new cost row. It only proceeds if both cost fields are numeric and the required
    ''' fields are filled.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If IsNumeric(TextBox4.Text) And IsNumeric(TextBox5.Text) Then
            ' IsNumeric accepts "1,234", so this comma test is what rejects costs typed with
            ' thousands separators.
            If InStr(TextBox4.Text, ",") = 0 And InStr(TextBox5.Text, ",") = 0 Then
                ' Brand, supplier, subject, type, currency, name and purchase price must be
                ' filled. The subject must also differ from the placeholder.
                If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Or ComboBox5.Text = "" Or TextBox2.Text = "" Or TextBox5.Text = "" Then
                    MsgBox("科目或類型欄位不可空白")
                Else
                    ' Finds the first unused serial code from CM00000 up to CM99999, padding the
                    ' number to five digits: I = 7 gives CM00007 and I = 420 gives CM00420.
                    For I As Integer = 0 To 99999
                        If I < 10 Then
                            TextBox8.Text = "CM0000" & I
                        ElseIf I > 9 And I < 100 Then
                            TextBox8.Text = "CM000" & I
                        ElseIf I > 99 And I < 1000 Then
                            TextBox8.Text = "CM00" & I
                        ElseIf I > 999 And I < 10000 Then
                            TextBox8.Text = "CM0" & I
                        ElseIf I > 9999 Then
                            TextBox8.Text = "CM" & I
                        End If
                        ' Each candidate code costs one lookup, with the connection opened and
                        ' closed around it.
                        ConnOpen()
                        SQL1 = "SELECT 流水碼 FROM 機台成本紀錄表 WHERE (流水碼 ='" & TextBox8.Text & "')"
                        CmdSet_For_dr()
                        ' A row found means the candidate is already taken; TextBox1 then echoes
                        ' it, and the search moves on to the next number.
                        If dr.Read Then
                            TextBox1.Text = dr("流水碼").ToString
                        Else
                            TextBox1.Text = ""
                        End If
                        conn.Close()
                        ' The first code not found goes into TextBox1, and TextBox8 is set to the
                        ' marker "可用" that the insert step checks for.
                        If TextBox1.Text = "" Then
                            TextBox1.Text = TextBox8.Text
                            TextBox8.Text = "可用"
                            I = 99999
                        End If
                    Next

                    ' The insert runs only when a free code was found. If every code is taken,
                    ' TextBox8 still holds the last candidate and nothing is written. Both costs
                    ' are stored as quoted text.
                    If TextBox8.Text = "可用" Then
                        ConnOpen()
                        SQL1 = "INSERT INTO 機台成本紀錄表 (流水碼, 品牌, 供應商, 科目, 類型, 型號及備註, 品名, 供應商成本, 進貨單價, 幣別) VALUES ('" & SqlText(TextBox1.Text) & "','" & SqlText(ComboBox1.Text) & "','" & SqlText(ComboBox2.Text) & "','" & SqlText(ComboBox3.Text) & "','" & SqlText(ComboBox4.Text) & "','" & SqlText(TextBox3.Text) & "','" & SqlText(TextBox2.Text) & "','" & SqlText(TextBox4.Text) & "','" & SqlText(TextBox5.Text) & "','" & SqlText(ComboBox5.Text) & "')"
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
        ' Runs both after a successful insert and after every rejection. Unticking CheckBox2
        ' relocks the buttons, then the grid reloads.
        CheckBox2.Checked = False
        讀取成本資料表()
        Set_grid1()
    End Sub

    ''' <summary>
    ''' Updates the row whose serial code is in TextBox1, which CellClick normally sets. It applies
    ''' the same numeric and comma checks on the two costs as Button1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If IsNumeric(TextBox4.Text) And IsNumeric(TextBox5.Text) Then
            If InStr(TextBox4.Text, ",") = 0 And InStr(TextBox5.Text, ",") = 0 Then
                ConnOpen()
                SQL1 = "UPDATE 機台成本紀錄表 SET 品牌 = '" & SqlText(ComboBox1.Text) & "', 供應商 = '" & SqlText(ComboBox2.Text) & "', 科目 = '" & SqlText(ComboBox3.Text) & "', 類型 = '" & SqlText(ComboBox4.Text) & "', 型號及備註 = '" & SqlText(TextBox3.Text) & "', 品名 = '" & SqlText(TextBox2.Text) & "', 供應商成本 = '" & SqlText(TextBox4.Text) & "', 進貨單價 = '" & SqlText(TextBox5.Text) & "', 幣別 = '" & SqlText(ComboBox5.Text) & "' WHERE (流水碼 = '" & SqlText(TextBox1.Text) & "')"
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
        ' As in Button1, this relock and reload run whether or not the update went ahead.
        CheckBox2.Checked = False
        讀取成本資料表()
        Set_grid1()
    End Sub

    ''' <summary>
    ''' Deletes the cost row and every BOM row whose 機構碼 equals the same serial code. Both deletes
    ''' run only after the user confirms with OK; Cancel leaves both tables unchanged.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SQL = "DELETE FROM 機台成本紀錄表 WHERE (流水碼 = '" & SqlText(TextBox1.Text) & "')"
        SQL1 = "DELETE FROM 機台零件BOM表 WHERE (機構碼 = '" & SqlText(TextBox1.Text) & "')"
        cmd.CommandText = SQL
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.Connection = conn
        ConnOpen()
        ConnOpen()
        Dim ANS1 As MsgBoxResult = MsgBox("確定要刪除該筆資料?", vbOKCancel)
        If ANS1 = MsgBoxResult.Ok Then
            cmd.CommandText = SQL
            cmd.ExecuteNonQuery()
            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery()
            MsgBox("刪除完成")
        End If
        conn.Close()
        conn.Close()
        CheckBox2.Checked = False
        ' Resetting the subject to the placeholder makes the reload list every subject, not just
        ' the deleted row's subject.
        ComboBox3.Text = "-請選擇-"
        讀取成本資料表()
        Set_grid1()
    End Sub

    ''' <summary>
    ''' Runs a filtered search. CheckBox6, CheckBox5, CheckBox3 and CheckBox4 turn on the brand,
    ''' supplier, subject and type filters, which take their values from ComboBox1 to ComboBox4.
    ''' CheckBox7 instead reloads the default view and the lookups. The branches test larger
    ''' combinations first, so ticking all four reaches the four-filter query before any
    ''' three-filter branch could match. The chain covers all fifteen non-empty combinations. A used
    ''' filter left empty, or a subject left at the placeholder, shows a message and runs no query.
    ''' CheckBox8 decides, as in 讀取成本資料表, whether the fixed brand is excluded.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If CheckBox7.Checked Then
            讀取成本資料表()
            下拉表單資料載入()
        ElseIf CheckBox6.Checked = True And CheckBox5.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox5.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
            If ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If


        ElseIf CheckBox6.Checked = True And CheckBox3.Checked = True And CheckBox4.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox6.Checked = True And CheckBox5.Checked = True And CheckBox4.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox6.Checked = True And CheckBox5.Checked = True And CheckBox3.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox3.Checked = True And CheckBox4.Checked = True Then
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox5.Checked = True And CheckBox4.Checked = True Then
            If ComboBox2.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox5.Checked = True And CheckBox3.Checked = True Then
            If ComboBox2.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked = True And CheckBox4.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked = True And CheckBox3.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 科目 ='" & SqlText(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        ElseIf CheckBox6.Checked = True And CheckBox5.Checked = True Then
            If ComboBox1.Text = "" Or ComboBox2.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "' AND 供應商 ='" & SqlText(ComboBox2.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox6.Checked = True Then
            If ComboBox1.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (品牌 ='" & SqlText(ComboBox1.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox5.Checked = True Then
            If ComboBox2.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (供應商 ='" & SqlText(ComboBox2.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox3.Checked = True Then
            If ComboBox3.Text = "" Or ComboBox3.Text = "-請選擇-" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (科目 ='" & SqlText(ComboBox3.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If

        ElseIf CheckBox4.Checked = True Then
            If ComboBox4.Text = "" Then
                MsgBox("選項不能空白")
            Else
                DGV1讀取前設定()
                If CheckBox8.Checked Then
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (類型 ='" & SqlText(ComboBox4.Text) & "') ORDER BY 科目, 類型"
                Else
                    SQL1 = "SELECT 流水碼, 品牌, 供應商, 科目, 類型, 品名, 型號及備註, 供應商成本, 進貨單價, 幣別 FROM 機台成本紀錄表 WHERE (類型 ='" & SqlText(ComboBox4.Text) & "') AND (品牌 NOT LIKE '統旺') ORDER BY 科目, 類型"
                End If
                DGV1讀取後設定()
            End If
        End If
        ' Runs on every path, including when no box is ticked and no query ran. In that case it
        ' only resizes the grid already shown.
        Set_grid1()
    End Sub
    ''' <summary>
    ''' CheckBox7 and the four filter boxes exclude each other. Ticking CheckBox7 clears the four
    ''' filter boxes and resets the subject; ticking any filter box clears CheckBox7.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            ComboBox3.Text = "-請選擇-"
        End If
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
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

    ''' <summary>
    ''' Shows the BOM form inside the same MDI parent only once. If it is already open, it is
    ''' brought to the front instead.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If My.Application.OpenForms("機台零件BOM表") IsNot Nothing Then
            機台零件BOM表.BringToFront()
        Else
            機台零件BOM表.MdiParent = TORRIDOR_ERP_SYS
            機台零件BOM表.Show()
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the brand, supplier and type lookups so entries added since load appear in the
    ''' combo boxes.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Opens the supplier list form.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        供應商資料.Show()
    End Sub

    ''' <summary>
    ''' Opens the brand list form.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        品牌清單.Show()
    End Sub

    ''' <summary>
    ''' Opens the subject list form.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        機構科目清單.Show()
    End Sub
End Class
