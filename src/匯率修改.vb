' Lets the user view and edit monthly exchange rates: RMB buy, sell and center rates plus USD and
' IDR rates, kept per year and month in 歷史匯率表, and the current RMB rate kept in 匯率表. On load it
' fills the text boxes from the current month's row and the current RMB rate, then lists all
' months newest first. Clicking a grid row copies that month's rates into the boxes. Button2
' unlocks the boxes and Button5 locks them again. Button4 saves by updating the chosen month's
' row, or inserting one if none exists, then reloads the grid. Each query opens the connection,
' assigns the shared SQL1, then calls a CmdSet helper before reading dr or filling from da.
Imports System.ComponentModel

Public Class 匯率修改
    Private ReadOnly ds As New DataSet
    Private Sub Set_grid()
        ' The query returns seven columns, so column 6 (印尼匯率) keeps its default fill weight.
        DataGridView4.Columns(0).FillWeight = 60
        DataGridView4.Columns(1).FillWeight = 60
        DataGridView4.Columns(2).FillWeight = 60
        DataGridView4.Columns(3).FillWeight = 60
        DataGridView4.Columns(4).FillWeight = 60
        DataGridView4.Columns(5).FillWeight = 60
    End Sub

    Private Sub Set_日期()
        ' Characters 1–4 of the formatted date are the year and characters 6–7 are the zero-padded
        ' month, so March becomes "03".
        TextBox4.Text = Microsoft.VisualBasic.Left(Format(DateTimePicker1.Value, "yyyy/MM/dd"), 4)
        TextBox5.Text = Mid(Format(DateTimePicker1.Value, "yyyy/MM/dd"), 6, 2)
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles each single quote so the text can sit inside a '...' SQL literal.
        Return Replace(value, "'", "''")
    End Function

    Private Sub Set_歷史匯率清單()
        DataGridView4.DataSource = Nothing
        ' Clearing the DataSet before refilling keeps the grid from showing each row twice.
        ds.Clear()
        DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView4.ColumnHeadersHeight = 25
        DataGridView4.AllowUserToAddRows = False
        ConnOpen()
        SQL1 = "SELECT 年, 月, 買進匯率, 賣出匯率, 中心匯率, 美金匯率, 印尼匯率 FROM 歷史匯率表 ORDER BY 年 DESC, 月 DESC"
        CmdSet_For_DGV()
        da.Fill(ds)
        DataGridView4.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        ' A header click gives row −1. Columns 2–6 follow the SELECT order, from 買進匯率 to 印尼匯率.
        If e.RowIndex = -1 Then Exit Sub
        人民幣買_tb.Text = DataGridView4.Item(2, e.RowIndex).Value.ToString
        人民幣賣_tb.Text = DataGridView4.Item(3, e.RowIndex).Value.ToString
        人民幣中心_tb.Text = DataGridView4.Item(4, e.RowIndex).Value.ToString
        美金中心_tb.Text = DataGridView4.Item(5, e.RowIndex).Value.ToString
        印尼中心_tb.Text = DataGridView4.Item(6, e.RowIndex).Value.ToString
    End Sub

    Private Sub Set_日期寫入()
        Set_日期()
        ConnOpen()
        ' The trailing % matches by prefix, so month "03" also matches the value "03 " that the
        ' INSERT below stores.
        SQL1 = "SELECT 買進匯率, 賣出匯率, 中心匯率 FROM 歷史匯率表 WHERE (年 LIKE '" & TextBox4.Text & "%') AND (月 LIKE '" & TextBox5.Text & "%')"
        CmdSet_For_dr()
        ' Whether a row exists for this year and month decides between UPDATE and INSERT.
        If dr.Read Then
            ConnOpen()
            ' Rewrites all five rates on every row that matches the year and month prefixes.
            SQL1 = "UPDATE 歷史匯率表 SET 買進匯率 = '" & SqlText(人民幣買_tb.Text) & "', 賣出匯率 = '" & SqlText(人民幣賣_tb.Text) & "', 中心匯率 = '" & SqlText(人民幣中心_tb.Text) & "', 
                                          美金匯率 = '" & SqlText(美金中心_tb.Text) & "', 印尼匯率 = '" & SqlText(印尼中心_tb.Text) & "'  
                    WHERE (年 LIKE '" & TextBox4.Text & "%') AND (月 LIKE '" & TextBox5.Text & "%')"
            CmdSet_For_dr()
            conn.Close()
        Else
            ConnOpen()
            SQL1 = "INSERT INTO 歷史匯率表 (年, 月, 買進匯率, 賣出匯率, 中心匯率, 美金匯率, 印尼匯率) VALUES ('" & TextBox4.Text & "',N'" & TextBox5.Text & " ',
                    '" & SqlText(人民幣買_tb.Text) & "', '" & SqlText(人民幣賣_tb.Text) & "', '" & SqlText(人民幣中心_tb.Text) & "', '" & SqlText(美金中心_tb.Text) & "', '" & SqlText(印尼中心_tb.Text) & "')"
            CmdSet_For_dr()
            conn.Close()
        End If
        conn.Close()
        MsgBox("完成")
    End Sub

    Private Sub 匯率修改_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateTimePicker1.Value = Today
        Set_日期()
        ConnOpen()
        SQL1 = "SELECT 匯率 FROM 匯率表 WHERE (對應 = '人民幣兌台幣')"
        CmdSet_For_dr()
        If dr.Read Then
            人民幣中心_tb.Text = dr("匯率").ToString
        End If
        ' Falls back to "0.00" when 匯率表 has no RMB row or its value is empty.
        If 人民幣中心_tb.Text = "" Then
            人民幣中心_tb.Text = "0.00"
        End If

        conn.Close()
        dr.Close()

        ConnOpen()
        SQL1 = "SELECT 買進匯率, 賣出匯率, 美金匯率, 印尼匯率 FROM 歷史匯率表  WHERE (年 LIKE '" & TextBox4.Text & "%') AND (月 LIKE '" & TextBox5.Text & "%')"
        CmdSet_For_dr()
        If dr.Read Then
            人民幣買_tb.Text = dr("買進匯率").ToString
            人民幣賣_tb.Text = dr("賣出匯率").ToString
            美金中心_tb.Text = dr("美金匯率").ToString
            印尼中心_tb.Text = dr("印尼匯率").ToString
        End If
        If 人民幣中心_tb.Text = "" Then
            人民幣中心_tb.Text = "0.00"
        End If
        conn.Close()
        dr.Close()
        ' Set_grid runs after binding because the columns it sets only exist once the DataSource
        ' is assigned.
        Set_歷史匯率清單()
        Set_grid()
        Set_日期()
    End Sub

    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        ' Resets the idle counter and restarts the main form's timer, so any mouse or key activity
        ' here counts as use.
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        人民幣中心_tb.Enabled = True
        人民幣買_tb.Enabled = True
        人民幣賣_tb.Enabled = True
        美金中心_tb.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        印尼中心_tb.Enabled = True
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        人民幣中心_tb.Enabled = False
        人民幣買_tb.Enabled = False
        人民幣賣_tb.Enabled = False
        美金中心_tb.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        印尼中心_tb.Enabled = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Only the three RMB fields are required; the USD and IDR boxes may be left empty.
        If 人民幣中心_tb.Text = "" Or 人民幣買_tb.Text = "" Or 人民幣賣_tb.Text = "" Then
            MsgBox("輸入資料有誤")
        Else
            ' When unchecked, the save goes to the current month and also updates the current RMB
            ' rate in 匯率表. When checked, it uses the date the user picked and leaves 匯率表
            ' unchanged.
            If CheckBox1.Checked = False Then
                DateTimePicker1.Value = Today
                Set_日期寫入()

                ConnOpen()
                SQL1 = "UPDATE 匯率表 SET 匯率 = '" & SqlText(人民幣中心_tb.Text) & "' WHERE (對應 = '人民幣兌台幣')"
                CmdSet_For_dr()
                conn.Close()
                dr.Close()
            Else
                Set_日期寫入()
            End If
        End If

        人民幣中心_tb.Enabled = False
        人民幣買_tb.Enabled = False
        人民幣賣_tb.Enabled = False
        美金中心_tb.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        印尼中心_tb.Enabled = False

        ' Reloads the list so the saved month shows at once.
        Set_歷史匯率清單()
        Set_grid()
        Set_日期()
    End Sub

    Private Sub 人民幣買_tb_TextChanged(sender As Object, e As EventArgs) Handles 人民幣買_tb.TextChanged
        ' Keeps the center rate at the midpoint of buy and sell. For example, buy 4.4 and sell 4.6
        ' give (4.4+4.6)/2 = 4.5. Val reads only the leading number, so a non-numeric box counts
        ' as 0.
        If 人民幣買_tb.Text = "" Or 人民幣賣_tb.Text = "" Then
        Else
            人民幣中心_tb.Text = CStr((Val(人民幣買_tb.Text) + Val(人民幣賣_tb.Text)) / 2)
        End If
    End Sub

    Private Sub 人民幣賣_tb_TextChanged(sender As Object, e As EventArgs) Handles 人民幣賣_tb.TextChanged
        ' Same midpoint as the buy handler, so editing either box updates the center rate.
        If 人民幣買_tb.Text = "" Or 人民幣賣_tb.Text = "" Then
        Else
            人民幣中心_tb.Text = CStr((Val(人民幣買_tb.Text) + Val(人民幣賣_tb.Text)) / 2)
        End If
    End Sub

End Class
