' Code-behind for the quotation form's helper controls and its Excel export. Two buttons tick or
' clear every row of a selection grid. Four floating panels can be shown, hidden and dragged, and
' the four drag handlers share the fields OldX, OldY and drag. The export button starts Excel
' through COM and builds a new workbook. It writes a detail sheet from 報價明細表_dgv and a summary
' sheet from 報價總表_dgv, and calls AA/BB, CC or DD, and FF on each sheet after its rows are written.
Imports MaticSoft
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Data.Common


Partial Public Class 合約報價單
    Inherits System.Windows.Forms.Form

    '---------------------EXCEL------------

#Region "自動搜尋變更後更新"
    ''' <summary>
    ''' Reloads through Set_合約清單1 every time the selected contract number changes, so the list
    ''' follows the combo box without a separate search click.
    ''' </summary>
    Private Sub 合約編號2_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號2_cb.SelectedIndexChanged
        Set_合約清單1()
    End Sub
#End Region

#Region "單筆查詢"
    ''' <summary>
    ''' Shows only a "feature in progress" message, in Traditional Chinese when 系統語言 is "繁體中文" and
    ''' in English for any other value.
    ''' </summary>
    Private Sub 查詢1_bt_Click(sender As Object, e As EventArgs) Handles 查詢1_bt.Click
        If 系統語言 = "繁體中文" Then
            MsgBox("功能製作中!!")
        Else
            MsgBox("Feature in progress!!")
        End If


    End Sub

#End Region

#Region "全部選擇"
    ''' <summary>
    ''' Ticks the 選擇 cell and paints each row light green. An empty grid makes the loop run zero
    ''' times.
    ''' </summary>
    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        For I = 0 To 報價明細表2_dgv.Rows.Count - 1
            報價明細表2_dgv.Rows(I).Cells("選擇").Value = True
            報價明細表2_dgv.Rows(I).DefaultCellStyle.BackColor = Color.LightGreen
        Next
    End Sub
#End Region

#Region "全部取消"
    ''' <summary>
    ''' Reverses the select-all button: each row's 選擇 cell is set to False and its background back
    ''' to white.
    ''' </summary>
    Private Sub 全部取消_bt_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        For I = 0 To 報價明細表2_dgv.Rows.Count - 1
            報價明細表2_dgv.Rows(I).Cells("選擇").Value = False
            報價明細表2_dgv.Rows(I).DefaultCellStyle.BackColor = Color.White
        Next
    End Sub
#End Region

#Region "視窗1"
    ''' <summary>
    ''' Shows the coefficient panel at a fixed point (425, 245) or hides it. It also toggles the
    ''' coefficient grid's height, using the current height of the detail grid as the extra amount.
    ''' </summary>
    Private Sub 編輯係數_bt_Click(sender As Object, e As EventArgs) Handles 編輯係數_bt.Click

        OY2 = 報價明細表_dgv.Size.Height
        If 視窗1_pl.Visible = False Then
            視窗1_pl.Location = New Point(425, 245)
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        Else
            視窗1_pl.Visible = False
        End If
        ' The grid grows only when it is exactly at its stored size. For example, OX1=300, OY1=200
        ' and a detail grid 150 high give 300×350 on one click and 300×200 on the next. This
        ' toggle runs apart from the panel's visibility, so the two stay paired only if they start
        ' in step.
        If OX1 = 報價係數_dgv.Size.Width And OY1 = 報價係數_dgv.Size.Height Then
            報價係數_dgv.Size = New Point(OX1, OY1 + OY2)
        Else
            報價係數_dgv.Size = New Point(OX1, OY1)
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as the edit button, but the location is not reset, so a panel that was dragged
    ''' reopens where it was left.
    ''' </summary>
    Private Sub Cancel1_bt_Click(sender As Object, e As EventArgs) Handles Cancel1_bt.Click

        OY2 = 報價明細表_dgv.Size.Height
        If 視窗1_pl.Visible = False Then
            視窗1_pl.Visible = True
            視窗1_pl.BringToFront()
        Else
            視窗1_pl.Visible = False
        End If
        If OX1 = 報價係數_dgv.Size.Width And OY1 = 報價係數_dgv.Size.Height Then
            報價係數_dgv.Size = New Point(OX1, OY1 + OY2)
        Else
            報價係數_dgv.Size = New Point(OX1, OY1)
        End If
    End Sub
#End Region

#Region "視窗2"
    ''' <summary>
    ''' Flips the visibility of panel 2. A panel that is hidden comes back on top of the other
    ''' controls.
    ''' </summary>
    Private Sub CanceL2_bt_Click(sender As Object, e As EventArgs) Handles CanceL2_bt.Click
        If 視窗2_pl.Visible = False Then
            視窗2_pl.Visible = True
            視窗2_pl.BringToFront()
        Else
            視窗2_pl.Visible = False
        End If
    End Sub
#End Region

#Region "視窗3"
    Private Sub CanceL3_bt_Click(sender As Object, e As EventArgs) Handles CanceL3_bt.Click
        If 視窗3_pl.Visible = False Then
            視窗3_pl.Visible = True
            視窗3_pl.BringToFront()
        Else
            視窗3_pl.Visible = False
        End If
    End Sub
#End Region

#Region "視窗4"
    Private Sub CanceL4_bt_Click(sender As Object, e As EventArgs) Handles CanceL4_bt.Click
        If 視窗4_pl.Visible = False Then
            視窗4_pl.Visible = True
            視窗4_pl.BringToFront()
        Else
            視窗4_pl.Visible = False
        End If
    End Sub
#End Region

#Region "視窗1 移動視窗"
    ''' <summary>
    ''' All four panels share OldX, OldY and drag, so only one panel can be dragged at a time. Only
    ''' the left button starts a drag.
    ''' </summary>
    Private Sub 視窗1_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub
    ''' <summary>
    ''' e.X and e.Y are relative to the panel, so moving by the offset keeps the grab point under
    ''' the cursor. A grab at (10,5) followed by a move to (14,5) shifts Left by 4.
    ''' </summary>
    Private Sub 視窗1_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseMove
        If drag Then
            視窗1_pl.Left = 視窗1_pl.Left + e.X - OldX
            視窗1_pl.Top = 視窗1_pl.Top + e.Y - OldY
        End If
    End Sub
    ''' <summary>
    ''' Releasing any mouse button ends the drag, even one that did not start it.
    ''' </summary>
    Private Sub 視窗1_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗1_pl.MouseUp
        drag = False
    End Sub
#End Region

#Region "視窗2 移動視窗"
    ''' <summary>
    ''' Same drag start as panel 1, writing the same shared fields.
    ''' </summary>
    Private Sub 視窗2_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub
    Private Sub 視窗2_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseMove
        If drag Then
            視窗2_pl.Left = 視窗2_pl.Left + e.X - OldX
            視窗2_pl.Top = 視窗2_pl.Top + e.Y - OldY
        End If
    End Sub
    Private Sub 視窗2_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗2_pl.MouseUp
        drag = False
    End Sub
#End Region

#Region "視窗3 移動視窗"
    ''' <summary>
    ''' Same drag start as panel 1, writing the same shared fields.
    ''' </summary>
    Private Sub 視窗3_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗3_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub
    Private Sub 視窗3_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗3_pl.MouseMove
        If drag Then
            視窗3_pl.Left = 視窗3_pl.Left + e.X - OldX
            視窗3_pl.Top = 視窗3_pl.Top + e.Y - OldY
        End If
    End Sub
    Private Sub 視窗3_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗3_pl.MouseUp
        drag = False
    End Sub
#End Region

#Region "視窗4 移動視窗"
    ''' <summary>
    ''' Same drag start as panel 1, writing the same shared fields.
    ''' </summary>
    Private Sub 視窗4_pl_MouseDown(sender As Object, e As MouseEventArgs) Handles 視窗4_pl.MouseDown
        If e.Button = MouseButtons.Left Then
            OldX = e.X
            OldY = e.Y
            drag = True
        End If
    End Sub
    Private Sub 視窗4_pl_MouseMove(sender As Object, e As MouseEventArgs) Handles 視窗4_pl.MouseMove
        If drag Then
            視窗4_pl.Left = 視窗4_pl.Left + e.X - OldX
            視窗4_pl.Top = 視窗4_pl.Top + e.Y - OldY
        End If
    End Sub
    Private Sub 視窗4_pl_MouseUp(sender As Object, e As MouseEventArgs) Handles 視窗4_pl.MouseUp
        drag = False
    End Sub
#End Region


#Region "列印表單"

    Private Sub 列印成EXCEL_bt_Click(sender As Object, e As EventArgs) Handles 列印成EXCEL_bt.Click

        If 合約編號_tb.Text = "" Then
            If 系統語言 = "繁體中文" Then
                MsgBox("沒有選擇合約!!")
            Else
                MsgBox("No option contract!!")
            End If
        Else
            ' XN1 starts at 7 so the summary footer has a base row even when the summary grid is
            ' empty.
            XN1 = 7
            ' Excel is made visible and maximized before any cells are written, so the user
            ' watches the sheets being filled.
            xlApp = CreateObject("Excel.Application")
            xlApp.Visible = True
            xlApp.DisplayAlerts = True
            xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
            xlBook = xlApp.Workbooks.Add

            '-----------------------sheet 1-------------------
            xlSheet = NewMethod(xlBook)
            ' Worksheets.Add with no arguments inserts before the active sheet, so index 1 is the
            ' sheet NewMethod just created.
            xlApp.Sheets(1).Select()
            xlApp.Sheets(1).Name = "明細表"

            xlBook.Activate()
            xlSheet.Activate()

            ' The header block fills rows 2 to 5, and the column titles sit in row 5 just above
            ' the first data row, 6.
            xlSheet.Cells(2, 1) = "QUOTATION"
            xlSheet.Cells(3, 7) = "NO : " & 合約編號_tb.Text
            xlSheet.Cells(3, 1) = "業主名稱 : " & 客戶名稱_tb.Text
            xlSheet.Cells(4, 7) = "Date : " & Format(Today, "yyyy/MM/dd")
            xlSheet.Cells(4, 1) = "工程項目 : " & 工程名稱_中_tb.Text & vbCrLf & 工程名稱_英_tb.Text
            xlSheet.Cells(5, 1) = "ITEM"
            xlSheet.Cells(5, 2) = "DESCRIPTION"
            xlSheet.Cells(5, 3) = "UNIT"
            xlSheet.Cells(5, 4) = "Q'TY"
            xlSheet.Cells(5, 9) = "REMARKS"

            ' Unchecked gives one price and one amount column in the chosen currency. Checked
            ' gives separate labour and material unit and total columns in E to H.
            If 工材分離_ch.Checked = False Then
                xlSheet.Cells(5, 5) = "UNIT PRICE" & vbCrLf & 幣別
                xlSheet.Cells(5, 7) = "AMOUNT" & vbCrLf & 幣別
            Else

                xlSheet.Cells(5, 5) = "工資報價單價" & vbCrLf & "Hrga satuan penawaran gaji"
                xlSheet.Cells(5, 6) = "工資報價復價" & vbCrLf & "Total harga upah"
                xlSheet.Cells(5, 7) = "材料報價單價" & vbCrLf & "Harga satuan kutipan material"
                xlSheet.Cells(5, 8) = "材料報價複價" & vbCrLf & "Harga total kuotasi material"

            End If

            ' Every row must have non-null values in each column read, because each value goes
            ' through ToString.
            For I = 0 To 報價明細表_dgv.Rows.Count - 1
                ' Rows whose ITEM is "*" keep column A blank, but their other cells are still
                ' written.
                If 報價明細表_dgv.Rows(I).Cells("ITEM").Value.ToString = "*" Then
                Else
                    xlSheet.Cells(I + 6, 1) = 報價明細表_dgv.Rows(I).Cells("ITEM").Value.ToString
                End If

                xlSheet.Cells(I + 6, 2) = 報價明細表_dgv.Rows(I).Cells("DESCRIPTION").Value.ToString
                xlSheet.Cells(I + 6, 3) = 報價明細表_dgv.Rows(I).Cells("UNIT").Value.ToString
                ' Zero quantities are written as blank cells. CInt throws on text that is not
                ' numeric and rounds fractions, so "0.4" also prints as blank.
                If CInt(報價明細表_dgv.Rows(I).Cells("QTY").Value.ToString) = 0 Then
                    xlSheet.Cells(I + 6, 4) = ""
                Else
                    xlSheet.Cells(I + 6, 4) = 報價明細表_dgv.Rows(I).Cells("QTY").Value.ToString
                End If

                xlSheet.Cells(I + 6, 9) = 報價明細表_dgv.Rows(I).Cells("REMARKS").Value.ToString
                If 工材分離_ch.Checked = False Then
                    ' The grid column name is the caption joined directly to 幣別 with no separator,
                    ' so the column must be named that way for the current currency.
                    If CInt(報價明細表_dgv.Rows(I).Cells("UNIT PRICE" & 幣別).Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 5) = ""
                    Else
                        xlSheet.Cells(I + 6, 5) = 報價明細表_dgv.Rows(I).Cells("UNIT PRICE" & 幣別).Value.ToString
                    End If
                    If CInt(報價明細表_dgv.Rows(I).Cells("AMOUNT" & 幣別).Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 7) = ""
                    Else
                        xlSheet.Cells(I + 6, 7) = 報價明細表_dgv.Rows(I).Cells("AMOUNT" & 幣別).Value.ToString
                    End If
                Else
                    ' Split mode reads four grid columns. Each zero value is left blank in the
                    ' same way as the plain mode.
                    If CInt(報價明細表_dgv.Rows(I).Cells("工資報價單價").Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 5) = ""
                    Else
                        xlSheet.Cells(I + 6, 5) = 報價明細表_dgv.Rows(I).Cells("工資報價單價").Value.ToString
                    End If
                    If CInt(報價明細表_dgv.Rows(I).Cells("工資報價後價").Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 6) = ""
                    Else
                        xlSheet.Cells(I + 6, 6) = 報價明細表_dgv.Rows(I).Cells("工資報價後價").Value.ToString
                    End If
                    If CInt(報價明細表_dgv.Rows(I).Cells("材料報價單價").Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 7) = ""
                    Else
                        xlSheet.Cells(I + 6, 7) = 報價明細表_dgv.Rows(I).Cells("材料報價單價").Value.ToString
                    End If
                    If CInt(報價明細表_dgv.Rows(I).Cells("材料報價後價").Value.ToString) = 0 Then
                        xlSheet.Cells(I + 6, 8) = ""
                    Else
                        xlSheet.Cells(I + 6, 8) = 報價明細表_dgv.Rows(I).Cells("材料報價後價").Value.ToString
                    End If
                End If


                ' After the loop XN2 holds the last detail row written. With an empty grid it
                ' keeps whatever value it had before.
                XN2 = I + 6
            Next

            ' AA gets the app and sheet only after every detail row is in place. CC or DD and then
            ' FF follow in that order.
            AA(xlApp, xlSheet)

            ' The contract prefix "HX" selects CC and any other prefix selects DD. The summary
            ' sheet uses the same rule.
            If 合約編號_cb.Text = "HX" Then
                CC(xlApp, xlSheet)
            Else
                DD(xlApp, xlSheet)
            End If
            FF(xlApp, xlSheet)
            '---------------------Sheet2-----------------------------
            xlSheet = NewMethod(xlBook)

            ' The new sheet is inserted before the active detail sheet, so the order becomes 報價單,
            ' 明細表 and then the workbook's original first sheet.
            xlApp.Sheets(1).Select()
            xlApp.Sheets(1).Name = "報價單"

            xlBook.Activate()
            xlSheet.Activate()
            ' The summary header sits one row lower than the detail header. AMOUNT is in column F
            ' and REMARKS in column G.
            xlSheet.Cells(2, 1) = "QUOTATION"
            xlSheet.Cells(4, 6) = "NO : " & 合約編號_tb.Text
            xlSheet.Cells(4, 1) = "業主名稱 : " & 客戶名稱_tb.Text
            xlSheet.Cells(5, 6) = "Date : " & Format(Today, "yyyy/MM/dd")
            xlSheet.Cells(5, 1) = "工程項目 : " & 工程名稱_中_tb.Text & vbCrLf & 工程名稱_英_tb.Text
            xlSheet.Cells(6, 1) = "ITEM"
            xlSheet.Cells(6, 2) = "DESCRIPTION"
            xlSheet.Cells(6, 3) = "UNIT"
            xlSheet.Cells(6, 5) = "UNIT PRICE" & vbCrLf & 幣別
            xlSheet.Cells(6, 6) = "AMOUNT" & vbCrLf & 幣別
            xlSheet.Cells(6, 4) = "Q'TY"
            xlSheet.Cells(6, 7) = "REMARKS"

            For I = 0 To 報價總表_dgv.Rows.Count - 1
                ' The summary sheet blanks ITEM for three markers, "*", "@" and "^", where the
                ' detail sheet blanks only "*".
                If 報價總表_dgv.Rows(I).Cells("ITEM").Value.ToString = "*" Or 報價總表_dgv.Rows(I).Cells("ITEM").Value.ToString = "@" Or 報價總表_dgv.Rows(I).Cells("ITEM").Value.ToString = "^" Then
                Else
                    xlSheet.Cells(I + 7, 1) = 報價總表_dgv.Rows(I).Cells("ITEM").Value.ToString
                End If

                xlSheet.Cells(I + 7, 2) = 報價總表_dgv.Rows(I).Cells("DESCRIPTION").Value.ToString
                xlSheet.Cells(I + 7, 3) = 報價總表_dgv.Rows(I).Cells("UNIT").Value.ToString
                If CInt(報價總表_dgv.Rows(I).Cells("QTY").Value.ToString) = 0 Then
                    xlSheet.Cells(I + 7, 4) = ""
                Else
                    xlSheet.Cells(I + 7, 4) = 報價總表_dgv.Rows(I).Cells("QTY").Value.ToString
                End If

                If CInt(報價總表_dgv.Rows(I).Cells("UNIT PRICE" & 幣別).Value.ToString) = 0 Then
                    xlSheet.Cells(I + 7, 5) = ""
                Else
                    xlSheet.Cells(I + 7, 5) = 報價總表_dgv.Rows(I).Cells("UNIT PRICE" & 幣別).Value.ToString
                End If
                If CInt(報價總表_dgv.Rows(I).Cells("AMOUNT" & 幣別).Value.ToString) = 0 Then
                    xlSheet.Cells(I + 7, 6) = ""
                Else
                    xlSheet.Cells(I + 7, 6) = 報價總表_dgv.Rows(I).Cells("AMOUNT" & 幣別).Value.ToString
                End If
                xlSheet.Cells(I + 7, 7) = 報價總表_dgv.Rows(I).Cells("REMARKS").Value.ToString

                ' After the last row, I = n−1, XN1 equals 7+n. Three rows, written to rows 7–9,
                ' give XN1 = 10.
                XN1 = 7 + I + 1
            Next

            ' With an empty summary grid XN1 stays 7. The footer then begins at row 8, below
            ' the header block.
            xlSheet.Cells(XN1 + 1, 1) = "報價說明Offer descriptions："
            ' Footer rows are relative to XN1. With XN1 = 10 the label is in row 11, the
            ' description text in 12, the captions in 13–14, the user name in 15 and the signature
            ' lines in 16.
            xlSheet.Cells(XN1 + 2, 1) = 報價說明_tb.Text
            xlSheet.Cells(XN1 + 3, 1) = "客戶確認   (簽名，蓋章)"
            xlSheet.Cells(XN1 + 3, 3) = "核准"
            xlSheet.Cells(XN1 + 3, 7) = "經辦人"

            xlSheet.Cells(XN1 + 4, 1) = "Customer confirmation ( signature ) : "
            xlSheet.Cells(XN1 + 4, 3) = "Approved : "
            xlSheet.Cells(XN1 + 4, 7) = "Handler : "
            ' The logged-in user's name goes under the Handler caption in column G.
            xlSheet.Cells(XN1 + 5, 7) = gUserName

            xlSheet.Cells(XN1 + 6, 1) = "_________________________________"
            xlSheet.Cells(XN1 + 6, 3) = "_________________________________"
            xlSheet.Cells(XN1 + 6, 7) = "_________________________________"

            ' The summary sheet calls BB where the detail sheet called AA, and then the same CC/DD
            ' branch and FF.
            BB(xlApp, xlSheet)
            If 合約編號_cb.Text = "HX" Then
                CC(xlApp, xlSheet)
            Else
                DD(xlApp, xlSheet)
            End If

            FF(xlApp, xlSheet)


            ' Index 3 is the workbook's original first sheet after both insertions, so the
            ' finished book keeps the two generated sheets in front.
            xlApp.Sheets(3).Delete()
            ' Clears any print area on the summary sheet, which is still the active sheet here.
            xlSheet.PageSetup.PrintArea = ""
            xlApp.Cells.Select()

            ' Excel is minimized before the completion message, so the message box is shown over
            ' the form.
            xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized
            If 系統語言 = "繁體中文" Then
                MsgBox("列印完成!!")
            Else
                MsgBox("Printing is complete!!")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds a worksheet before the active one and returns it. Both callers rely on the returned
    ''' sheet being at index 1.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function
#End Region

End Class
