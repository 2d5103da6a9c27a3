' Event handlers of the machine-part BOM form. One opens the cost-entry form inside the MDI
' parent, and one asks for a search term and reruns the component list. Four keep a set of check
' boxes to a single choice, and three text boxes each load a grid with cost rows for the code
' typed. Each lookup clears its own DataSet, then runs its joins one after another through the
' shared ConnOpen, SQL1, CmdSet_For_DGV, da, conn and dr members. Every result is appended into
' the DataSet's first table, and the grid is then formatted by its Set_grid routine.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Math
Imports System.Drawing.Imaging
Partial Public Class 機台零件BOM表
    Inherits System.Windows.Forms.Form

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' The check by name in OpenForms finds out whether the default instance is already open,
        ' so a running form is raised instead of shown again.
        If My.Application.OpenForms.Item("機台零件成本建檔") IsNot Nothing Then
            機台零件成本建檔.BringToFront()
        Else
            機台零件成本建檔.MdiParent = TORRIDOR_ERP_SYS
            機台零件成本建檔.Show()
        End If
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        條件 = InputBox("請輸入要查詢的零組件編號或類別、科目")
        零組件清單()
    End Sub
    ''' <summary>
    ''' This handles Click, not CheckedChanged, so setting Checked in code does not call these
    ''' handlers again. Clicking a box that is already ticked unticks it, and the handler ticks it
    ''' back, so one of the four stays selected.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.Click
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.Click
        CheckBox2.Checked = True
        CheckBox1.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.Click
        CheckBox2.Checked = False
        CheckBox1.Checked = False
        CheckBox3.Checked = True
        CheckBox4.Checked = False
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.Click
        CheckBox2.Checked = False
        CheckBox1.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = True
    End Sub
    ''' <summary>
    ''' TextChanged fires on every keystroke, so all five queries run again for each character
    ''' typed.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' The grid is unbound and the rows are cleared, so rows from the last code do not mix with
        ' the five fills below.
        DataGridView7.DataSource = Nothing
        ds6.Clear()
        DataGridView7.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView7.ColumnHeadersHeight = 25
        DataGridView7.AllowUserToAddRows = False
        ConnOpen()
        ' All five queries return the same nine column names, so each Fill adds rows to the same
        ' first table instead of making a new one. 成本 is ROUND(數量 × 進貨單價, 2), so 3 × 1.333 = 3.999
        ' shows as 4. Single quotes are doubled, so A'B becomes 'A''B' and the literal stays
        ' whole.
        SQL1 = "SELECT 機構組件零件BOM表.機構碼, 機構組件零件BOM表.零件流水碼, 機構件成本紀錄表.科目, 機構件成本紀錄表.品名, 機構組件零件BOM表.數量, 機構件成本紀錄表.型號及備註,ROUND(Convert(float, 機構組件零件BOM表.數量) * Convert(float, 機構件成本紀錄表.進貨單價),2) AS 成本, 機構件成本紀錄表.幣別, 機構件成本紀錄表.品牌 FROM 機構組件零件BOM表 INNER JOIN 機構件成本紀錄表 ON 機構組件零件BOM表.零件流水碼 = 機構件成本紀錄表.流水碼 WHERE 機構組件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 機構件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)

        ' The connection and reader are closed before ConnOpen runs again, so each pass starts on
        ' a fresh connection.
        conn.Close()
        dr.Close()
        ConnOpen()
        ' This is the same BOM table joined to another cost table. A part found in only one cost
        ' table gives one row, while a part found in more than one gives a row from each.
        SQL1 = "SELECT 機構組件零件BOM表.機構碼, 機構組件零件BOM表.零件流水碼, 零組件成本紀錄表.科目, 零組件成本紀錄表.品名, 機構組件零件BOM表.數量, 零組件成本紀錄表.型號及備註,ROUND(Convert(float, 機構組件零件BOM表.數量) * Convert(float, 零組件成本紀錄表.進貨單價),2) AS 成本, 零組件成本紀錄表.幣別, 零組件成本紀錄表.品牌 FROM 機構組件零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機構組件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE 機構組件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 零組件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)

        conn.Close()
        dr.Close()
        ConnOpen()
        SQL1 = "SELECT 機構組件零件BOM表.機構碼, 機構組件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 機構組件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 機構組件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 機構組件零件BOM表 INNER JOIN 零件成本紀錄表 ON 機構組件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 機構組件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)
        conn.Close()
        dr.Close()
        ConnOpen()
        ' The last two passes switch to 機構件零件BOM表, and the final pass uses 零組件零件BOM表, so every BOM
        ' table is searched for the same code.
        SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零組件成本紀錄表.科目, 零組件成本紀錄表.品名, 機構件零件BOM表.數量, 零組件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零組件成本紀錄表.進貨單價),2) AS 成本, 零組件成本紀錄表.幣別, 零組件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 零組件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)

        conn.Close()
        dr.Close()
        ConnOpen()
        SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 機構件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN 零件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        DataGridView7.DataSource = ds6.Tables(0)
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL1 = "SELECT 零組件零件BOM表.機構碼, 零組件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 零組件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 零組件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 零組件零件BOM表 INNER JOIN 零件成本紀錄表 ON 零組件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 零組件零件BOM表.機構碼 = '" & Replace(TextBox1.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds6)
        ' ORDER BY sorts each query on its own. The grid shows the five result blocks in query
        ' order, each sorted by 科目 only within itself.
        DataGridView7.DataSource = ds6.Tables(0)
        conn.Close()
        dr.Close()
        Set_grid7()
    End Sub
    ''' <summary>
    ''' This follows the TextBox1 pattern with ds7 and DataGridView8, but searches only 機構件零件BOM表
    ''' and 零組件零件BOM表.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        DataGridView8.DataSource = Nothing
        ds7.Clear()
        DataGridView8.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView8.ColumnHeadersHeight = 25
        DataGridView8.AllowUserToAddRows = False
        ConnOpen()
        SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零組件成本紀錄表.科目, 零組件成本紀錄表.品名, 機構件零件BOM表.數量, 零組件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零組件成本紀錄表.進貨單價),2) AS 成本, 零組件成本紀錄表.幣別, 零組件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN 零組件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零組件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & Replace(TextBox7.Text, "'", "''") & "' ORDER BY 零組件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds7)
        DataGridView8.DataSource = ds7.Tables(0)
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL1 = "SELECT 機構件零件BOM表.機構碼, 機構件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 機構件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 機構件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 機構件零件BOM表 INNER JOIN 零件成本紀錄表 ON 機構件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 機構件零件BOM表.機構碼 = '" & Replace(TextBox7.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds7)
        DataGridView8.DataSource = ds7.Tables(0)
        conn.Close()
        dr.Close()
        ConnOpen()
        SQL1 = "SELECT 零組件零件BOM表.機構碼, 零組件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 零組件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 零組件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 零組件零件BOM表 INNER JOIN 零件成本紀錄表 ON 零組件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 零組件零件BOM表.機構碼 = '" & Replace(TextBox7.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds7)
        DataGridView8.DataSource = ds7.Tables(0)
        conn.Close()
        dr.Close()
        Set_grid8()
    End Sub
    ''' <summary>
    ''' Only one query runs here, so DataGridView9 shows the 零組件零件BOM表 rows joined to 零件成本紀錄表,
    ''' sorted by 科目.
    ''' </summary>
    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        DataGridView9.DataSource = Nothing
        ds8.Clear()
        DataGridView9.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView9.ColumnHeadersHeight = 25
        DataGridView9.AllowUserToAddRows = False
        ConnOpen()
        SQL1 = "SELECT 零組件零件BOM表.機構碼, 零組件零件BOM表.零件流水碼, 零件成本紀錄表.科目, 零件成本紀錄表.品名, 零組件零件BOM表.數量, 零件成本紀錄表.型號及備註,ROUND(Convert(float, 零組件零件BOM表.數量) * Convert(float, 零件成本紀錄表.進貨單價),2) AS 成本, 零件成本紀錄表.幣別, 零件成本紀錄表.品牌 FROM 零組件零件BOM表 INNER JOIN 零件成本紀錄表 ON 零組件零件BOM表.零件流水碼 = 零件成本紀錄表.流水碼 WHERE 零組件零件BOM表.機構碼 = '" & Replace(TextBox8.Text, "'", "''") & "' ORDER BY 零件成本紀錄表.科目"
        CmdSet_For_DGV()
        da.Fill(ds8)
        DataGridView9.DataSource = ds8.Tables(0)
        conn.Close()
        dr.Close()
        ' Set_grid9 runs after the connection is closed, once the table holds its final rows.
        Set_grid9()
    End Sub
End Class
