' Event handlers for a finance form with a detail grid and a summary grid (彙總_dgv), both driven by
' start, middle and end date pickers, three tax-filter checkboxes and a reload menu item. Date
' changes, filter clicks and reload call Set_清單1 or Set_費用清單 and then Set_清單2, and end with 彙總計算,
' which totals 彙總_dgv rows into three currency groups of textboxes. Selecting cells in 彙總_dgv
' writes their sum to a status label on TORRIDOR_ERP_SYS. Clicking a row of DataGridView4 fills
' the edit fields. Setting TextBox14 loads a signature image through the shared conn, cmd and dr.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class 財務_收支單一覽表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 已超出 persists between mouse-ups and is cleared only when exactly one cell is selected. Until
    ''' then, every later selection shows a total of 0.
    ''' </summary>
    Private Sub 彙總_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 彙總_dgv.MouseUp
        Dim 數量 As Double = 0

        If 彙總_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If

        If 彙總_dgv.SelectedCells.Count > 0 Then
            ' Only columns 4 to 7 are summed. A selection that reaches any other column sets the flag.
            If (彙總_dgv.SelectedCells(0).ColumnIndex >= 4) And (彙總_dgv.SelectedCells(0).ColumnIndex <= 7) Then
                ' First pass checks every selected cell before anything is added.
                For i As Integer = 0 To 彙總_dgv.SelectedCells.Count - 1
                    If (彙總_dgv.SelectedCells(i).ColumnIndex < 4) Or (彙總_dgv.SelectedCells(i).ColumnIndex > 7) Then 已超出 = True
                Next
                If Not 已超出 Then
                    ' Val reads only leading numeric text, so blank or non-numeric cells add 0.
                    ' For example, cells holding 1200 and 350.6 show "合計 : 1,551", because "#,##0"
                    ' rounds to a whole number.
                    For i As Integer = 0 To 彙總_dgv.SelectedCells.Count - 1
                        數量 = 數量 + Val(彙總_dgv.Rows(彙總_dgv.SelectedCells(i).RowIndex).Cells(彙總_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " + Format(數量, "#,##0")
                Else
                    TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " + Format(0, "#,##0")
                End If
            Else
                已超出 = True
                TORRIDOR_ERP_SYS.合計_TSSL.Text = "合計 : " + Format(0, "#,##0")
            End If
        End If
    End Sub


    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        ' Row index -1 is the column header row, which holds no data.
        If e.RowIndex = -1 Then Exit Sub
        TextBox1.Text = DataGridView4(0, e.RowIndex).Value.ToString
        TextBox13.Text = DataGridView4(6, e.RowIndex).Value.ToString
        TextBox3.Text = DataGridView4(1, e.RowIndex).Value.ToString
        ' The string is converted to a Date implicitly; text that cannot be parsed as a date
        ' throws here.
        DateTimePicker1.Value = DataGridView4(2, e.RowIndex).Value.ToString
        TextBox4.Text = DataGridView4(3, e.RowIndex).Value.ToString
        DateTimePicker2.Value = DataGridView4(4, e.RowIndex).Value.ToString
        ' Assigning TextBox14 raises TextBox14_TextChanged, which loads that row's signature
        ' image.
        TextBox14.Text = DataGridView4(5, e.RowIndex).Value.ToString

        ' Runs after all fields are filled, so it sees the clicked row's values.
        Set_費用清單()
    End Sub


    ''' <summary>
    ''' Draws a 2-pixel separator under a row whose group key differs from the next row's. Column 0
    ''' has precedence (blue), then column 8 (green), then column 1 (red).
    ''' </summary>
    Private Sub 彙總_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 彙總_dgv.RowPostPaint
        ' The last row has no next row to compare with, and reading e.RowIndex + 1 would go out of
        ' range.
        If e.RowIndex = 彙總_dgv.Rows.Count - 1 Then Return
        Using pBlue As New Pen(Color.Blue, 2), pRed As New Pen(Color.Red, 2), pGreen As New Pen(Color.Green, 2)



        If 彙總_dgv(0, e.RowIndex).Value.ToString <> 彙總_dgv(0, e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row headers and ends at the visible columns' total width
            ' minus the horizontal scroll offset, so it follows scrolling.
            Dim leftBorder As Integer = CInt(IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0))
            ' Bottom pixel row of the current row.
            Dim topBorder As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim rightBorder As Integer = leftBorder + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset

            e.Graphics.DrawLine(pBlue, leftBorder, topBorder, rightBorder, topBorder)
        Else
            If 彙總_dgv(8, e.RowIndex).Value.ToString <> 彙總_dgv(8, e.RowIndex + 1).Value.ToString Then
                Dim leftBorder As Integer = CInt(IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0))
                Dim topBorder As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                Dim rightBorder As Integer = leftBorder + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset

                e.Graphics.DrawLine(pGreen, leftBorder, topBorder, rightBorder, topBorder)
            Else
                If 彙總_dgv(1, e.RowIndex).Value.ToString <> 彙總_dgv(1, e.RowIndex + 1).Value.ToString Then
                    Dim leftBorder As Integer = CInt(IIf(彙總_dgv.RowHeadersVisible, 彙總_dgv.RowHeadersWidth, 0))
                    Dim topBorder As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
                    Dim rightBorder As Integer = leftBorder + 彙總_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 彙總_dgv.HorizontalScrollingOffset

                    e.Graphics.DrawLine(pRed, leftBorder, topBorder, rightBorder, topBorder)
                Else
                End If
            End If

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Bound to Click and not CheckedChanged, so setting Checked in code does not re-enter; the
    ''' three checkboxes act as one exclusive choice. 彙總計算 runs last and totals whatever 彙總_dgv
    ''' holds by then.
    ''' </summary>
    Private Sub 全部_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 全部_ch.Click
        全部_ch.Checked = True : 含稅_ch.Checked = False : 非稅_ch.Checked = False
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 含稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 含稅_ch.Click
        全部_ch.Checked = False : 含稅_ch.Checked = True : 非稅_ch.Checked = False
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 非稅_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 非稅_ch.Click
        全部_ch.Checked = False : 含稅_ch.Checked = False : 非稅_ch.Checked = True
        Set_費用清單()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Each assignment that changes a picker's value fires its ValueChanged handler, which
        ' reloads both lists.
        DTP = Format(Today, "yyyy/MM/dd")
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = DTP
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Left 8 of "yyyy/MM/dd" keeps "yyyy/MM/", and appending "01" gives the first day of the
        ' current month.
        DTP = Microsoft.VisualBasic.Left(Format(Today, "yyyy/MM/dd"), 8) + "01"
        開始日期_dtp.Value = DTP
        結束日期_dtp.Value = Today
    End Sub

    Private Sub 彙總計算()
        ' Not binds tighter than And, so this runs only in summary mode (RadioButton2 checked,
        ' RadioButton1 not).
        If Not RadioButton1.Checked And RadioButton2.Checked Then
            現1_tb.Text = "0.00"
            出1_tb.Text = "0.00"
            合1_tb.Text = "0.00"
            零1_tb.Text = "0.00"
            支1_tb.Text = "0.00"

            零2_tb.Text = "0.00"
            支2_tb.Text = "0.00"
            現2_tb.Text = "0.00"
            出2_tb.Text = "0.00"
            合2_tb.Text = "0.00"

            零3_tb.Text = "0.00"
            支3_tb.Text = "0.00"
            現3_tb.Text = "0.00"
            出3_tb.Text = "0.00"
            合3_tb.Text = "0.00"

            ' The textboxes act as accumulators: each step is Val of the current text plus the
            ' cell value, stored back as unformatted text.
            For i As Integer = 0 To 彙總_dgv.Rows.Count - 1 Step 1
                '幣別_台幣
                If 彙總_dgv.Rows(i).Cells("幣別").Value = "台幣現金" Then
                    ' 上月結存 rows are left out of every total.
                    If 彙總_dgv.Rows(i).Cells("主項").Value <> "上月結存" Then
                        現1_tb.Text = Val(現1_tb.Text) + 彙總_dgv.Rows(i).Cells("現金").Value
                        出1_tb.Text = Val(出1_tb.Text) + 彙總_dgv.Rows(i).Cells("支出").Value
                        零1_tb.Text = Val(零1_tb.Text) + 彙總_dgv.Rows(i).Cells("零用金").Value
                        支1_tb.Text = Val(支1_tb.Text) + 彙總_dgv.Rows(i).Cells("支票").Value
                    End If
                End If
                '幣別_人民幣
                If 彙總_dgv.Rows(i).Cells("幣別").Value = "人民幣現金" Then
                    If 彙總_dgv.Rows(i).Cells("主項").Value <> "上月結存" Then
                        現2_tb.Text = Val(現2_tb.Text) + 彙總_dgv.Rows(i).Cells("現金").Value
                        出2_tb.Text = Val(出2_tb.Text) + 彙總_dgv.Rows(i).Cells("支出").Value
                        零2_tb.Text = Val(零2_tb.Text) + 彙總_dgv.Rows(i).Cells("零用金").Value
                        支2_tb.Text = Val(支2_tb.Text) + 彙總_dgv.Rows(i).Cells("支票").Value
                    End If
                End If
                '幣別_美金
                If 彙總_dgv.Rows(i).Cells("幣別").Value = "美金" Then
                    If 彙總_dgv.Rows(i).Cells("主項").Value <> "上月結存" Then
                        現3_tb.Text = Val(現3_tb.Text) + 彙總_dgv.Rows(i).Cells("現金").Value
                        出3_tb.Text = Val(出3_tb.Text) + 彙總_dgv.Rows(i).Cells("支出").Value
                        零3_tb.Text = Val(零3_tb.Text) + 彙總_dgv.Rows(i).Cells("零用金").Value
                        支3_tb.Text = Val(支3_tb.Text) + 彙總_dgv.Rows(i).Cells("支票").Value
                    End If
                End If

            Next

            合1_tb.Text = Val(零1_tb.Text) + Val(現1_tb.Text) - Val(出1_tb.Text)
            合2_tb.Text = Val(零2_tb.Text) + Val(現2_tb.Text) - Val(出2_tb.Text)
            合3_tb.Text = Val(零3_tb.Text) + Val(現3_tb.Text) - Val(出3_tb.Text)

            If Val(合1_tb.Text) > 0 Then
                合1_tb.ForeColor = Color.Blue
            Else
                合1_tb.ForeColor = Color.Red
            End If

            If Val(合2_tb.Text) > 0 Then
                合2_tb.ForeColor = Color.Blue
            Else
                合2_tb.ForeColor = Color.Red
            End If

            If Val(合3_tb.Text) > 0 Then
                合3_tb.ForeColor = Color.Blue
            Else
                合3_tb.ForeColor = Color.Red
            End If

            現1_tb.Text = Format(Val(現1_tb.Text), "#,##0.00")
            出1_tb.Text = Format(Val(出1_tb.Text), "#,##0.00")
            合1_tb.Text = Format(Val(合1_tb.Text), "#,##0.00")
            零1_tb.Text = Format(Val(零1_tb.Text), "#,##0.00")
            支1_tb.Text = Format(Val(支1_tb.Text), "#,##0.00")

            零2_tb.Text = Format(Val(零2_tb.Text), "#,##0.00")
            支2_tb.Text = Format(Val(支2_tb.Text), "#,##0.00")
            現2_tb.Text = Format(Val(現2_tb.Text), "#,##0.00")
            出2_tb.Text = Format(Val(出2_tb.Text), "#,##0.00")
            合2_tb.Text = Format(Val(合2_tb.Text), "#,##0.00")

            零3_tb.Text = Format(Val(零3_tb.Text), "#,##0.00")
            支3_tb.Text = Format(Val(支3_tb.Text), "#,##0.00")
            現3_tb.Text = Format(Val(現3_tb.Text), "#,##0.00")
            出3_tb.Text = Format(Val(出3_tb.Text), "#,##0.00")
            合3_tb.Text = Format(Val(合3_tb.Text), "#,##0.00")

        End If
    End Sub

    Private Sub 上個月_bt_Click(sender As Object, e As EventArgs) Handles 上個月_bt.Click
        ' In 會計月 mode, all three pickers get the shifted middle date. Otherwise the start is one
        ' month before the shifted middle, and the end equals it.
        If 會計月_ch.Checked Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If
        日期格式()
    End Sub

    Private Sub 下個月_bt_Click(sender As Object, e As EventArgs) Handles 下個月_bt.Click
        ' Same as 上個月_bt_Click, but shifting forward one month.
        If 會計月_ch.Checked Then
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value
            結束日期_dtp.Value = 中間日期_dtp.Value
        Else
            中間日期_dtp.Value = 中間日期_dtp.Value.AddMonths(1)
            開始日期_dtp.Value = 中間日期_dtp.Value.AddMonths(-1)
            結束日期_dtp.Value = 中間日期_dtp.Value
        End If
        日期格式()
    End Sub

    Private Sub 開始日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 開始日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 結束日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 結束日期_dtp.ValueChanged
        Set_清單1()
        Set_清單2()
        彙總計算()
    End Sub

    Private Sub 會計月_ch_Click(sender As Object, e As EventArgs) Handles 會計月_ch.Click
        會計月_ch.Checked = True : 一般月_ch.Checked = False
        日期格式()
    End Sub

    Private Sub 一般月_ch_Click(sender As Object, e As EventArgs) Handles 一般月_ch.Click
        會計月_ch.Checked = False : 一般月_ch.Checked = True
        日期格式()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.Click
        明細_dgv.Visible = True
        彙總_dgv.Visible = False
        ' Checked is set in code because the handler is bound to Click.
        RadioButton1.Checked = True
        RadioButton2.Checked = False

        現1_tb.Text = "0.00"
        出1_tb.Text = "0.00"
        合1_tb.Text = "0.00"
        零1_tb.Text = "0.00"
        支1_tb.Text = "0.00"

        DataGridView4.Enabled = True
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.Click
        明細_dgv.Visible = False
        彙總_dgv.Visible = True
        RadioButton1.Checked = False
        RadioButton2.Checked = True

        ' TextBox13 and TextBox14 are left unchanged, so the current signature image stays.
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""


        明細_dgv.DataSource = Nothing
        ' Clears the shared dataset after the detail grid is unbound from it.
        ds.Clear()


        DataGridView4.Enabled = False

        彙總計算()

    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        Dim bytes As Byte()

        ' Opened before the Try, so the Finally always closes the connection after a successful
        ' open.
        ConnOpen()
        Try
        ' LIKE with the raw text matches exactly unless the text contains % or _ wildcards.
        SQL1 = "SELECT 簽名檔圖片 FROM GCM主管簽名檔管理 WHERE 圖片流水號 LIKE @圖片流水號"
        cmd.Connection = conn
        cmd.CommandText = SQL1
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@圖片流水號", TextBox14.Text)
        dr = cmd.ExecuteReader

        ' Each returned row replaces the image, so the last row read is the one shown.
        Do While dr.Read
            bytes = New Byte() {}
            ' A NULL 簽名檔圖片 is DBNull, and DirectCast throws on it.
            bytes = DirectCast(dr.Item("簽名檔圖片"), Byte())
            ' The stream is not disposed because an Image created by FromStream needs its stream
            ' for as long as it lives.
            Dim stream As New MemoryStream(bytes)
            Dim oldImage As System.Drawing.Image = PictureBox1.Image
            PictureBox1.Image = System.Drawing.Image.FromStream(stream)
            ' The old image is disposed only after the PictureBox holds the new one, so the
            ' control never references a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Loop
        Finally
            If dr IsNot Nothing Then dr.Close()
            conn.Close()
            cmd.Parameters.Clear()
        End Try
        ' Zoom scales the image to fit while keeping its aspect ratio.
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 重新讀取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 重新讀取ToolStripMenuItem.Click
        ' Reloads in the same order as the date handlers, with totals last.
        Set_清單1()
        Set_清單2()
        彙總計算()
    End Sub

End Class
