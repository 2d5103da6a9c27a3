' Handles row clicks and buttons on a purchase-inquiry form. Clicking a row fills the header boxes
' and loads the material picture, and buttons tick requisition lines, switch between the
' requisition view and the purchase-order view, and create or return purchase orders. State passes
' through shared fields (the PA values, dr, conn, 表頭, 對話框), not parameters: a handler sets PA
' values, calls an SQL_ routine that fills dr, reads dr, then closes conn. The 表頭(44) tick in
' 請購_dgv decides row colours and which rows 確定新增 turns into order lines. 新增採購單_ picks the first
' free order number before 確定新增 writes the header and lines.
Imports System.ComponentModel
Imports System.IO

Partial Public Class 採購單詢價
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header boxes from the clicked detail row and shows that item's picture; clicks on
    ''' the column header (RowIndex -1) are ignored.
    ''' </summary>
    Private Sub 明細_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub

        採購單號_tb.Text = 明細_dgv.Item("採購單號", e.RowIndex).Value.ToString
        項次_tb.Text = 明細_dgv.Item("項次", e.RowIndex).Value.ToString
        請購單號1_tb.Text = 明細_dgv.Item(表頭(88), e.RowIndex).Value.ToString
        料號_tb.Text = 明細_dgv.Item("料號", e.RowIndex).Value.ToString
        料號1_tb.Text = 明細_dgv.Item("料號", e.RowIndex).Value.ToString

        ' PA1 and PA2 are the lookup keys SQL_物料圖庫_圖檔讀取 reads, so the row's group code and
        ' numbering rule select the picture.
        PA1 = 明細_dgv.Rows(e.RowIndex).Cells("群組碼").Value : PA2 = 明細_dgv.Rows(e.RowIndex).Cells("料號原則").Value
        Call SQL_物料圖庫_圖檔讀取()
        ' Each returned row replaces the previous image, so the last row's picture stays; with no
        ' rows the picture already shown is kept.
        Do While dr.Read
            '二進位資料處理
            Dim photo_aray As Byte() = New Byte(-1) {}
            ' The 圖檔 column holds raw image bytes; the empty array from the line above is replaced
            ' at once.
            photo_aray = dr("圖檔")

            ' The stream is not disposed here, because an Image created by FromStream keeps
            ' reading its stream for as long as the image lives.
            Dim mstream As New System.IO.MemoryStream(photo_aray)
            ' Disposing the old image before assigning the new one frees its GDI resources.
            If 物料圖_pb.Image IsNot Nothing Then 物料圖_pb.Image.Dispose()
            物料圖_pb.Image = System.Drawing.Image.FromStream(mstream)
        Loop
        ' conn must stay open while dr is read, so it is closed only after the loop.
        conn.Close()
        物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Loads the clicked order's header into the form; the first 8 characters of the order number
    ''' choose the company, matching the prefixes 新增採購單_ writes.
    ''' </summary>
    Private Sub 採購單_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 採購單_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            採購單號_tb.Text = 採購單_dgv.Item(0, e.RowIndex).Value.ToString
            ' An order number with neither prefix leaves the company box unchanged.
            If Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VELVANOR" Then
                選擇公司_cb.Text = "PT MIVENO INDUSTRIAL"
            ElseIf Microsoft.VisualBasic.Left(採購單號_tb.Text, 8) = "VALMELOR" Then
                選擇公司_cb.Text = "PT ZALRILOR"
            End If
            詢價員_tb.Text = 採購單_dgv.Item("詢價員", e.RowIndex).Value.ToString
            尋價日期_tb.Text = 採購單_dgv.Item("尋價日期", e.RowIndex).Value.ToString
            需求日期_dtp.Value = 採購單_dgv.Item(2, e.RowIndex).Value
            指定倉庫_cb.Text = 採購單_dgv.Item("使用地點", e.RowIndex).Value.ToString
            Set_採購單清單()
        End If

        生成採購單_bt.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets 需求日期_dtp to the earliest 表頭(30) date among rows whose column 27 is True, skipping rows
    ''' with an empty date.
    ''' </summary>
    Private Sub 讀取最小需求日期()
        For i As Integer = 0 To 請購_dgv.Rows.Count - 1
            If 請購_dgv.Rows(i).Cells(27).Value = True Then
                If 請購_dgv.Rows(i).Cells(表頭(30)).Value <> "" Then
                    ' Blank text means no date has been shown yet, so the first dated row sets the
                    ' value outright and switches to Short format.
                    If 需求日期_dtp.Text = "" Or 需求日期_dtp.Text = " " Then
                        需求日期_dtp.Format = DateTimePickerFormat.Short
                        需求日期_dtp.Value = 請購_dgv.Rows(i).Cells(表頭(30)).Value
                    Else
                        If 需求日期_dtp.Text <> "" Then
                            If 需求日期_dtp.Value = 請購_dgv.Rows(i).Cells(表頭(30)).Value Then
                            Else
                                ' Only an earlier date replaces the current value, so the scan
                                ' leaves the minimum. Example: dates on the 5th, 3rd and 9th of
                                ' one month end at the 3rd.
                                If 需求日期_dtp.Value > 請購_dgv.Rows(i).Cells(表頭(30)).Value Then
                                    需求日期_dtp.Value = 請購_dgv.Rows(i).Cells(表頭(30)).Value
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the row's picture. Once a warehouse is chosen, it also toggles the row's 表頭(44) tick,
    ''' recolours the row, recomputes the demand date and checks that the material has a spec
    ''' record.
    ''' </summary>
    Private Sub 請購_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請購_dgv.CellClick
        If e.RowIndex = -1 Then
        Else
            請購單號_tb.Text = 請購_dgv.Rows(e.RowIndex).Cells(1).Value.ToString

            PA1 = 請購_dgv.Rows(e.RowIndex).Cells(表頭(62)).Value : PA2 = 請購_dgv.Rows(e.RowIndex).Cells("群組原則").Value
            Call SQL_物料圖庫_圖檔讀取()
            Do While dr.Read
                '二進位資料處理
                Dim photo_aray As Byte() = New Byte(-1) {}
                photo_aray = dr("圖檔")

                Dim mstream As New System.IO.MemoryStream(photo_aray)
                If 物料圖_pb.Image IsNot Nothing Then 物料圖_pb.Image.Dispose()
                物料圖_pb.Image = System.Drawing.Image.FromStream(mstream)
            Loop
            conn.Close()
            物料圖_pb.SizeMode = PictureBoxSizeMode.Zoom

            ' Without a warehouse number nothing is toggled and 對話框(2) is shown.
            If 倉庫編號_tb.Text = "" Then
                MsgBox(對話框(2))
            Else
                If 請購_dgv.Item(表頭(44), e.RowIndex).Value = True Then
                    請購_dgv.Item(表頭(44), e.RowIndex).Value = False
                Else
                    請購_dgv.Item(表頭(44), e.RowIndex).Value = True
                End If
                ' Runs after the toggle so the date reflects the row's new state.
                Call 讀取最小需求日期()
                If 請購_dgv.Item(表頭(44), e.RowIndex).Value = True Then
                    請購_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    請購_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
                End If

                ' PA is the key SQL_物料規格表_查詢 uses; if no row comes back, the material has no spec
                ' record.
                PA = 請購_dgv.Item(表頭(77), e.RowIndex).Value
                Call SQL_物料規格表_查詢()
                If dr.Read Then
                Else
                    Dim Result As MsgBoxResult
                    ' OK only shows 對話框(11) and leaves the row ticked; Cancel deletes this
                    ' requisition line, unticks it and reloads the list.
                    Result = MsgBox(對話框(8) + vbCrLf + 對話框(9) + vbCrLf + 對話框(10), MsgBoxStyle.OkCancel)

                    If Result = MsgBoxResult.Ok Then
                        MsgBox(對話框(11))
                    Else
                        ' The line to delete is identified by requisition number and 項次.
                        PA2 = 請購單號_tb.Text : PA3 = 請購_dgv.Item("項次", e.RowIndex).Value
                        Call SQL_請購單明細表_刪除一筆資料()
                        請購_dgv.Item(表頭(44), e.RowIndex).Value = False
                        請購_dgv.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White

                        MsgBox(對話框(12))
                        Call Set_請購單清單()
                    End If
                End If
            End If
        End If

        生成採購單_bt.Enabled = Not (倉庫編號_tb.Text = "" Or 選擇公司_cb.Text = "")
    End Sub

    ''' <summary>
    ''' On each row paint, recolours every row from its 表頭(44) tick. It then draws a blue line under
    ''' the row when the next row's requisition number (column 1) differs, so rows are grouped by
    ''' requisition.
    ''' </summary>
    Private Sub 請購_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 請購_dgv.RowPostPaint
        Using SL As New System.Drawing.Pen(Color.Blue, 2)

        For i As Integer = 0 To 請購_dgv.Rows.Count - 1
            If 請購_dgv.Item(表頭(44), i).Value = True Then
                請購_dgv.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                請購_dgv.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next

        ' The last row has no next row to compare with, so it gets no separator.
        If e.RowIndex = 請購_dgv.Rows.Count - 1 Then
            Exit Sub
        Else
            If 請購_dgv.Item(1, e.RowIndex).Value.ToString <> 請購_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
                ' The line runs from the end of the row headers to the right edge of the visible
                ' columns, less the horizontal scroll, along the row's bottom pixel. Example:
                ' headers 40 wide, columns 600, scroll 100 gives X from 40 to 540.
                Dim spaceWidth As Integer = IIf(請購_dgv.RowHeadersVisible, 請購_dgv.RowHeadersWidth, 0),
                YIndex As Integer = e.RowBounds.Top + e.RowBounds.Height - 1,
                XIndex As Integer = spaceWidth + 請購_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 請購_dgv.HorizontalScrollingOffset
                e.Graphics.DrawLine(SL, spaceWidth, YIndex, XIndex, YIndex)
            Else

            End If
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Hands the image to the enlarge dialog through the shared 圖片傳遞 field; with no image, nothing
    ''' opens.
    ''' </summary>
    Private Sub 物料圖_pb_Click(sender As Object, e As EventArgs) Handles 物料圖_pb.Click
        If IsNothing(物料圖_pb.Image) Then
        Else
            圖片傳遞 = 物料圖_pb.Image
            圖片放大視窗.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' PA6 is the warehouse name SQL_指定倉儲_資料讀取 looks up; if no row is found, the grade and number
    ''' boxes keep their old values.
    ''' </summary>
    Private Sub 指定倉庫_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 指定倉庫_cb.SelectedIndexChanged
        PA6 = 指定倉庫_cb.Text

        Call SQL_指定倉儲_資料讀取()
        If dr.Read Then
            倉庫級別_tb.Text = dr("倉級")
            倉庫編號_tb.Text = dr("倉名編號")
        End If
        conn.Close()
        Call Set_請購單清單()

        ' Creating an order needs both a warehouse number and a company.
        If 倉庫編號_tb.Text = "" Or 選擇公司_cb.Text = "" Then
            生成採購單_bt.Enabled = False
        Else
            生成採購單_bt.Enabled = True
        End If
    End Sub

    Private Sub 選擇公司_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 選擇公司_cb.SelectedIndexChanged
        If 倉庫編號_tb.Text = "" Or 選擇公司_cb.Text = "" Then
            生成採購單_bt.Enabled = False
        Else
            生成採購單_bt.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on MouseDown, so the picker shows its date in Short format as soon as the user clicks
    ''' it.
    ''' </summary>
    Private Sub 需求日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 需求日期_dtp.MouseDown
        需求日期_dtp.Format = DateTimePickerFormat.Short
    End Sub

    ''' <summary>
    ''' The three spacing boxes act as one exclusive choice; each saves its setting through
    ''' MyModule1 and reloads both lists so the new spacing is drawn.
    ''' </summary>
    Private Sub 小間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距1_ch.Click
        小間距1_ch.Checked = True : 中間距1_ch.Checked = False : 大間距1_ch.Checked = False
        MyModule1.間距設定存檔_1()
        Call Set_請購單清單()
        Call Set_採購單清單()
    End Sub

    Private Sub 中間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距1_ch.Click
        小間距1_ch.Checked = False : 中間距1_ch.Checked = True : 大間距1_ch.Checked = False
        MyModule1.間距設定存檔_2()
        Call Set_請購單清單()
        Call Set_採購單清單()
    End Sub

    Private Sub 大間距1_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距1_ch.Click
        小間距1_ch.Checked = False : 中間距1_ch.Checked = False : 大間距1_ch.Checked = True
        MyModule1.間距設定存檔_3()
        Call Set_請購單清單()
        Call Set_採購單清單()
    End Sub

    ''' <summary>
    ''' Ticks every row, then recomputes the demand date; like the other selection buttons, it needs
    ''' a warehouse first.
    ''' </summary>
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        If 倉庫編號_tb.Text = "" Then
            MsgBox(對話框(2))
        Else
            For i As Integer = 0 To 請購_dgv.Rows.Count - 1
                請購_dgv.Rows(i).Cells(表頭(44)).Value = True
            Next
            Call 讀取最小需求日期()
        End If
    End Sub

    ''' <summary>
    ''' 讀取最小需求日期 only sets or lowers the date, so the date already shown stays after unticking.
    ''' </summary>
    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        If 倉庫編號_tb.Text = "" Then
            MsgBox(對話框(2))
        Else
            For i As Integer = 0 To 請購_dgv.Rows.Count - 1
                請購_dgv.Rows(i).Cells(表頭(44)).Value = False
            Next
            Call 讀取最小需求日期()
        End If
    End Sub

    ''' <summary>
    ''' Ticks only rows whose requisition number equals 請購單號_tb, which the last requisition-row
    ''' click set.
    ''' </summary>
    Private Sub 依據入庫單號全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 依據入庫單號全部選擇_bt.Click
        If 倉庫編號_tb.Text = "" Then
            MsgBox(對話框(2))
        Else
            For i As Integer = 0 To 請購_dgv.Rows.Count - 1
                If 請購單號_tb.Text = 請購_dgv.Rows(i).Cells(1).Value.ToString Then
                    請購_dgv.Rows(i).Cells(表頭(44)).Value = True
                End If
            Next
            Call 讀取最小需求日期()
        End If
    End Sub

    ''' <summary>
    ''' Switches to the unaccepted-requisition view: 請購_dgv is shown, the order grids are hidden,
    ''' and the order-editing buttons are disabled.
    ''' </summary>
    Private Sub 未受理請購單_bt_Click(sender As Object, e As EventArgs) Handles 未受理請購單_bt.Click
        未受理請購單_bt.Enabled = False : 詢價中的採購單_bt.Enabled = True : 採購單_dgv.Visible = False : 明細_dgv.Visible = False
        請購_dgv.Visible = True : 文字_lb.Visible = True : 文字2_lb.Visible = False : 刪除請購單上點選資料_bt.Enabled = False
        存檔_bt.Enabled = False : 刪除_bt.Enabled = False : 列印成詢價單_bt.Enabled = False : 退回請購單_bt.Enabled = False
        料號_bt.Visible = False : 料號_dgv.Visible = False : 料號1_tb.Visible = False
        全部選擇_bt.Enabled = True : 全部取消_bt.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches to the in-inquiry order view; creating an order stays disabled here.
    ''' </summary>
    Private Sub 詢價中的採購單_bt_Click(sender As Object, e As EventArgs) Handles 詢價中的採購單_bt.Click
        未受理請購單_bt.Enabled = True : 詢價中的採購單_bt.Enabled = False : 採購單_dgv.Visible = True : 明細_dgv.Visible = True
        請購_dgv.Visible = False : 文字2_lb.Visible = True : 文字_lb.Visible = False : 全部取消_bt.Enabled = False
        刪除請購單上點選資料_bt.Enabled = True : 存檔_bt.Enabled = True : 刪除_bt.Enabled = True : 列印成詢價單_bt.Enabled = True
        全部選擇_bt.Enabled = False : 退回請購單_bt.Enabled = True
        生成採購單_bt.Enabled = False
        料號_bt.Visible = True : 料號1_tb.Visible = True
    End Sub

    ''' <summary>
    ''' DTP and DTP1 hold today in two formats and DTP2 holds the demand date; DTP1 is the date part
    ''' of new order numbers.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") : DTP1 = Format(Today, "yyyyMMdd") : DTP2 = Format(需求日期_dtp.Value, "yyyy/MM/dd")
    End Sub

    ''' <summary>
    ''' Writes the order header, then one order line per ticked requisition row, and marks each of
    ''' those requisition lines as transferred; 採購單號_tb must already hold the new number.
    ''' </summary>
    Private Sub 確定新增()
        Call Set_日期格式轉換()
        ' The header fields not taken from the form get empty or fixed values.
        PA1 = 採購單號_tb.Text : PA2 = "" : PA3 = 指定倉庫_cb.Text : PA4 = "" : PA5 = "" : PA6 = "" : PA7 = "0" : BL1 = False : PA8 = "5"
        Call SQL_採購單控制表_新增() : conn.Close()

        For n1 As Integer = 0 To 請購_dgv.Rows.Count - 1
            資料數 = 請購_dgv.Rows.Count : Call MyMoule.進度條()
            If 請購_dgv.Rows(n1).Cells(表頭(44)).Value = True Then
                PA9 = 請購_dgv.Rows(n1).Cells(表頭(44)).Value : PA2 = 請購_dgv.Rows(n1).Cells(表頭(88)).Value : PA3 = 請購_dgv.Rows(n1).Cells("項次").Value
                PA4 = 請購_dgv.Rows(n1).Cells(表頭(12)).Value : PA5 = 請購_dgv.Rows(n1).Cells(表頭(13)).Value : PA6 = 請購_dgv.Rows(n1).Cells(表頭(14)).Value
                NU1 = 請購_dgv.Rows(n1).Cells(表頭(15)).Value
                PA8 = 請購_dgv.Rows(n1).Cells(表頭(16)).Value
                PA10 = "0"
                PA11 = 請購_dgv.Rows(n1).Cells(表頭(62)).Value : PA12 = 請購_dgv.Rows(n1).Cells("群組原則").Value : PA13 = 請購_dgv.Rows(n1).Cells(表頭(77)).Value
                PA14 = 請購_dgv.Rows(n1).Cells(表頭(134)).Value : PA15 = 請購_dgv.Rows(n1).Cells(表頭(19)).Value
                ' Both writes read the PA and NU1 values set just above, so those assignments must
                ' come first; conn is closed once after both.
                Call SQL_請購單明細表_轉採修改() : Call SQL_採購單明細表_新增() : conn.Close()
            End If
        Next
        ' Resets the main form's progress bar and counter after the loop.
        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0 : 最終數 = 0
        MsgBox(對話框(1))
    End Sub

    ''' <summary>
    ''' Returns detail lines ticked in "Cancel order" to their requisitions. If every line is
    ''' ticked, the order header is deleted as well. Example: 4 lines with 4 ticked deletes the
    ''' header and shows 對話框(14); 4 lines with 2 ticked keeps the header and shows 對話框(15).
    ''' </summary>
    Private Sub 確定退回()
        Call Set_日期格式轉換()
        Dim AA As Integer
        ' An order and an item must have been selected by clicking a detail row.
        If 採購單號_tb.Text = "" Or 料號_tb.Text = "" Then
            MsgBox(對話框(4))
            Exit Sub
        Else
            For l1 As Integer = 0 To 明細_dgv.Rows.Count - 1
                If 明細_dgv.Rows(l1).Cells("Cancel order").Value = True Then
                    AA += 1
                End If
            Next

            ' All lines ticked means the order would be left with no lines, so its control record
            ' is removed first.
            If 明細_dgv.Rows.Count = AA Then
                PA1 = 採購單號_tb.Text
                Call SQL_採購單控制表_刪除() : conn.Close()
                For l2 As Integer = 0 To 明細_dgv.Rows.Count - 1
                    If 明細_dgv.Rows(l2).Cells("Cancel order").Value = True Then
                        PA2 = 明細_dgv.Rows(l2).Cells(表頭(88)).Value : PA3 = 明細_dgv.Rows(l2).Cells("項次").Value
                        Call SQL_請購單明細表_退採修改() : Call SQL_採購單明細表_刪除() : conn.Close()
                    End If
                Next
                TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0 : 最終數 = 0
                Call Set_請購單清單() : Call Set_採購單清單() : Call Set_清單2()
                MsgBox(對話框(14))
            ElseIf 明細_dgv.Rows.Count > AA Then
                PA1 = 採購單號_tb.Text
                For l3 As Integer = 0 To 明細_dgv.Rows.Count - 1
                    If 明細_dgv.Rows(l3).Cells("Cancel order").Value = True Then
                        PA2 = 明細_dgv.Rows(l3).Cells(表頭(88)).Value : PA3 = 明細_dgv.Rows(l3).Cells("項次").Value
                        Call SQL_請購單明細表_退採修改() : Call SQL_採購單明細表_刪除() : conn.Close()
                    End If
                Next
                TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0 : 最終數 = 0
                Call Set_請購單清單() : Call Set_採購單清單() : Call Set_清單2()
                MsgBox(對話框(15))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes on only if at least one detail row has "Cancel order" ticked; the loop stops at the
    ''' first tick, so BB stays True.
    ''' </summary>
    Private Sub 退回請購單_bt_Click(sender As Object, e As EventArgs) Handles 退回請購單_bt.Click
        Dim BB As Boolean

        For l As Integer = 0 To 明細_dgv.Rows.Count - 1
            BB = 明細_dgv.Rows(l).Cells("Cancel order").Value
            If BB = True Then Exit For
        Next

        If BB = True Then
            Call 確定退回()
            Call Set_採購單清單() : Call Set_清單2() : Call Set_請購單清單()
        Else
            MsgBox(對話框(16))
        End If
    End Sub

    ''' <summary>
    ''' Finds the first free order number for today: a company prefix, "-C-", DTP1, then a
    ''' three-digit sequence from 1 to 999. Example: 7 becomes "-007", 42 becomes "-042" and 123
    ''' becomes "-123".
    ''' </summary>
    Private Sub 新增採購單_()
        If 選擇公司_cb.Text = "PT MIVENO INDUSTRIAL" Then
            Call Set_日期格式轉換()
            For ii As Integer = 1 To 999
                Dim i_ As Integer
                i_ = 0 + ii
                If i_ < 10 Then
                    採購單號_tb.Text = "VELVANOR-C-" + DTP1 + "-00" & i_
                ElseIf i_ > 9 And i_ < 100 Then
                    採購單號_tb.Text = "VELVANOR-C-" + DTP1 + "-0" & i_
                ElseIf i_ > 99 Then
                    採購單號_tb.Text = "VELVANOR-C-" + DTP1 + "-" & i_
                End If
                ' PA1 is the candidate number SQL_採購單控制表_單號最後一筆 looks up; a returned row means the
                ' number is taken.
                PA1 = 採購單號_tb.Text : Call SQL_採購單控制表_單號最後一筆()
                If dr.Read Then
                Else
                    ' Setting ii to 999 ends the loop, leaving the free number in 採購單號_tb for
                    ' 確定新增.
                    ii = 999 : conn.Close()
                End If
                conn.Close()
            Next
            Call 確定新增()
        ElseIf 選擇公司_cb.Text = "PT ZALRILOR" Then
            Call Set_日期格式轉換()
            For ii As Integer = 1 To 999
                Dim i_ As Integer
                i_ = 0 + ii
                If i_ < 10 Then
                    採購單號_tb.Text = "VALMELOR-C-" + DTP1 + "-00" & i_
                ElseIf i_ > 9 And i_ < 100 Then
                    採購單號_tb.Text = "VALMELOR-C-" + DTP1 + "-0" & i_
                ElseIf i_ > 99 Then
                    採購單號_tb.Text = "VALMELOR-C-" + DTP1 + "-" & i_
                End If
                PA1 = 採購單號_tb.Text : Call SQL_採購單控制表_單號最後一筆()
                If dr.Read Then
                Else
                    ii = 999 : conn.Close()
                End If
                conn.Close()
            Next
            Call 確定新增()
        End If
        ' Reloads the warehouse list and both grids after creation; when neither company is
        ' chosen, only this reload runs.
        Call 指定倉庫_cb_下拉表單資料載入() : Call Set_清單2() : Call Set_請購單清單()
    End Sub
End Class
