' Drives a form for contract appendices. Clicking a contract row fills its details, and clicking
' an appendix row fills its amounts and notes. Buttons propose a new appendix number, save,
' delete, or print the appendix to a new Excel workbook. Captions, translated grid header names
' and every message text come from 語言轉換讀取, so it must run before the grids are clicked or a
' message is shown. NUD1 is recomputed as NUD3 plus NUD2 whenever either changes.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class 附錄合約
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every row of 語言_dgv and matches its 控件 key against fixed names. A match copies 內容 into
    ''' a caption, into one of four 表頭 slots or into 對話框(0) to 對話框(7). Rows with unknown keys are
    ''' ignored, and if a key occurs twice the later row wins because each match overwrites.
    ''' </summary>
    Private Sub 語言轉換讀取()
        Set_語言()
        conn.Close()
        For XD = 0 To 語言_dgv.Rows.Count - 1
            If 語言_dgv.Item("控件", XD).Value.ToString = "附錄合約" Then
                Me.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "甲方_lb" Then
                甲方_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "搜尋_lb" Then
                搜尋_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "不列印金額_ch" Then
                不列印金額_ch.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "附錄編號_lb" Then
                附錄編號_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "合約編號_lb" Then
                合約編號_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "立約日期_lb" Then
                立約日期_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "工程名稱_中_lb" Then
                工程名稱_中_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "工程名稱_英_lb" Then
                工程名稱_英_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "客戶名稱_lb" Then
                客戶名稱_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "合約附錄停用_ch" Then
                合約附錄停用_ch.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "原合约金额_lb" Then
                原合约金额_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "追加减_lb" Then
                追加减_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "總金額_lb" Then
                總金額_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "其他內容_lb" Then
                其他內容_lb.Text = 語言_dgv.Item("內容", XD).Value.ToString
            End If

            ' 表頭(134), 表頭(116), 表頭(99) and 表頭(179) hold translated header texts, and the
            ' cell-click handlers look grid columns up by the 134, 99 and 179 entries.
            If 語言_dgv.Item("控件", XD).Value.ToString = "dgv_合約號" Then
                表頭(134) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "dgv_立約日期" Then
                表頭(116) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "dgv_附錄編號" Then
                表頭(99) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "dgv_停用" Then
                表頭(179) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            ' Indexes are fixed by use: 0 and 1 reject an empty contract or appendix number, 2, 3
            ' and 7 follow delete, save and print, and 4 to 6 block printing.
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框1" Then
                對話框(0) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框2" Then
                對話框(1) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框3" Then
                對話框(2) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框4" Then
                對話框(3) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框5" Then
                對話框(4) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框6" Then
                對話框(5) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框7" Then
                對話框(6) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
            If 語言_dgv.Item("控件", XD).Value.ToString = "對話框8" Then
                對話框(7) = 語言_dgv.Item("內容", XD).Value.ToString
            End If
        Next
    End Sub

    Private Sub 附錄合約_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The H entry at 104 stays True while this form is open and is cleared in the Closed
        ' handler. Language loads first so 表頭 and 對話框 are filled before the dropdown, both grids
        ' and the fonts are set up.
        H(104) = True
        介面 = "H104"
        語言轉換讀取()
        甲方條件下拉清單讀取()
        Set_合約清單()
        Set_附錄清單()
        合約報價單_Siz()
    End Sub

#Region "合約表格文字大小"
    ''' <summary>
    ''' Runs the shared font-size step, then gives both grids' rows the fixed font at the size in
    ''' TORRIDOR_ERP_SYS.字體_NUD. In this form that happens only on load.
    ''' </summary>
    Private Sub 合約報價單_Siz()
        SQL_Module.MyModule1.清單字體大小調整()
        合約_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
        合約附錄_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", TORRIDOR_ERP_SYS.字體_NUD.Value)
    End Sub
#End Region
    Private Sub 附錄合約_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        H(104) = False
    End Sub
    ''' <summary>
    ''' Re-reads the language rows and rebuilds both grids. The font step from load is not repeated.
    ''' </summary>
    Private Sub 語轉扭_bt_Click(sender As Object, e As EventArgs) Handles 語轉扭_bt.Click
        介面 = "H104"
        語言轉換讀取()
        Set_合約清單()
        Set_附錄清單()
    End Sub
    ''' <summary>
    ''' Any mouse move over the form zeroes timeNow and restarts Timer1 on the main form. Switching
    ''' Enabled off and on restarts the timer's interval from zero, so the idle countdown begins
    ''' again.
    ''' </summary>
    Private Sub 登入閒置控制_MouseMove(sender As Object, e As EventArgs) Handles Me.MouseMove
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Same reset for key presses. A form-level KeyPress sees keys typed into child controls only
    ''' when the form's KeyPreview is set.
    ''' </summary>
    Private Sub 登入閒置控制_KeyPress(sender As Object, e As EventArgs) Handles Me.KeyPress
        timeNow = 0
        TORRIDOR_ERP_SYS.Timer1.Enabled = False
        TORRIDOR_ERP_SYS.Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. NUD3 takes the row's total price and NUD2 goes to
    ''' 0, so NUD1 ends equal to that price. PA gets the contract number before the appendix grid
    ''' reloads, and a widened grid is narrowed again.
    ''' </summary>
    Private Sub 合約_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約_dgv.CellClick
        Dim Ri As Integer = e.RowIndex
        If Ri = -1 Then Exit Sub
        客戶名稱_tb.Text = 合約_dgv.Item("客戶名稱", Ri).Value.ToString
        合約編號_tb.Text = 合約_dgv.Item(表頭(134), Ri).Value.ToString
        工程名稱_中_tb.Text = 合約_dgv.Item("工程", Ri).Value.ToString
        工程名稱_英_tb.Text = 合約_dgv.Item("Project", Ri).Value.ToString
        NUD3.Value = 合約_dgv.Item("工程總價", Ri).Value
        NUD2.Value = 0
        其他內容_tb.Text = ""
        PA = 合約編號_tb.Text
        Set_附錄清單()
        If 放大 = True Then 縮放2_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Setting NUD3 and then NUD2 fires each ValueChanged, so NUD1 ends as 原金額 plus 追加減. For
    ''' example, 500,000 and -50,000 give 450,000. The number and disabled columns are found by the
    ''' translated names 表頭(99) and 表頭(179).
    ''' </summary>
    Private Sub 合約附錄_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 合約附錄_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        NUD3.Value = 合約附錄_dgv.Item("原金額", e.RowIndex).Value
        NUD2.Value = 合約附錄_dgv.Item("追加減", e.RowIndex).Value
        附錄編號_tb.Text = 合約附錄_dgv.Item(表頭(99), e.RowIndex).Value.ToString
        其他內容_tb.Text = 合約附錄_dgv.Item("其他內容", e.RowIndex).Value.ToString
        合約附錄停用_ch.Checked = 合約附錄_dgv.Item(表頭(179), e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Changing either filter rebuilds the contract list.
    ''' </summary>
    Private Sub 合約編號1_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 合約編號1_cb.SelectedIndexChanged
        Set_合約清單()
    End Sub

    Private Sub 工程期1_ch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工程期1_ch.SelectedIndexChanged
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Keeps the total in step with both inputs: 1,000,000 original plus -200,000 change shows
    ''' 800,000.
    ''' </summary>
    Private Sub NUD3_ValueChanged(sender As Object, e As EventArgs) Handles NUD3.ValueChanged
        NUD1.Value = NUD3.Value + NUD2.Value
    End Sub
    Private Sub NUD2_ValueChanged(sender As Object, e As EventArgs) Handles NUD2.ValueChanged
        NUD1.Value = NUD3.Value + NUD2.Value
    End Sub

    ''' <summary>
    ''' PA now carries the search keyword, replacing any contract number a row click put there.
    ''' </summary>
    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = 關鍵字搜尋_tb.Text
        Set_合約清單()
    End Sub

    ''' <summary>
    ''' Only proposes the next appendix number in the text box. Nothing is stored until 存檔_bt_Click.
    ''' When no last record is read, numbering starts at 1.
    ''' </summary>
    Private Sub 新增資料_bt_Click(sender As Object, e As EventArgs) Handles 新增資料_bt.Click
        If 合約編號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        SQL_附錄合約_最後一筆資料()
        If dr.Read = True Then
            ' The rightmost nine characters of the last 附錄編號 are parsed. For example,
            ' "HP000000041" yields 41, and Double.Parse throws if those characters are not
            ' numeric.
            EDR = CInt(Double.Parse(Microsoft.VisualBasic.Right(dr.Item("附錄編號").ToString, 9)))
        Else
            EDR = 0
        End If
        ' Closing conn here also closes dr, which was read on that connection.
        conn.Close()
        EDR += 1
        ' Pads to nine digits after "HP": 42 falls in 10 to 99, so "HP0000000" & 42 gives
        ' "HP000000042". From 100,000,000 on, no zeros are added, and values above 999,999,999
        ' exceed nine digits.
        If EDR < 10 Then
            ESTR = "HP00000000" & EDR
        ElseIf EDR > 9 And EDR < 100 Then
            ESTR = "HP0000000" & EDR
        ElseIf EDR > 99 And EDR < 1000 Then
            ESTR = "HP000000" & EDR
        ElseIf EDR > 999 And EDR < 10000 Then
            ESTR = "HP00000" & EDR
        ElseIf EDR > 9999 And EDR < 100000 Then
            ESTR = "HP0000" & EDR
        ElseIf EDR > 99999 And EDR < 1000000 Then
            ESTR = "HP000" & EDR
        ElseIf EDR > 999999 And EDR < 10000000 Then
            ESTR = "HP00" & EDR
        ElseIf EDR > 9999999 And EDR < 100000000 Then
            ESTR = "HP0" & EDR
        ElseIf EDR > 99999999 Then
            ESTR = "HP" & EDR
        End If
        附錄編號_tb.Text = ESTR
        ' NUD2 resets to 0 so NUD1 returns to the original amount. The contract fields and NUD3
        ' are kept.
        NUD2.Value = 0
        其他內容_tb.Text = ""
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 合約編號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        If 附錄編號_tb.Text = "" Then MsgBox(對話框(1)) : Exit Sub
        ' PA1 carries the appendix number in the box, and the appendix grid is reloaded
        ' afterwards.
        PA1 = 附錄編號_tb.Text
        SQL_附錄合約_刪除()
        Set_附錄清單()
        MsgBox(對話框(2))
    End Sub

    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        If 合約編號_tb.Text = "" Then MsgBox(對話框(0)) : Exit Sub
        If 附錄編號_tb.Text = "" Then MsgBox(對話框(1)) : Exit Sub
        PA = 合約編號_tb.Text
        PA1 = 附錄編號_tb.Text
        ' In .NET formatting, "/" in this pattern becomes the current culture's date separator.
        PA2 = Format(立約日期_dtp.Value, "yyyy/MM/dd")
        PA3 = NUD3.Value
        PA4 = NUD2.Value
        PA5 = NUD1.Value
        PA6 = 其他內容_tb.Text
        BL1 = 合約附錄停用_ch.Checked

        ' If the reader from SQL_附錄合約_最後一筆資料1 yields a row, SQL_附錄合約_修改 runs; otherwise
        ' SQL_附錄合約_新增 runs. The appendix grid is then reloaded.
        SQL_附錄合約_最後一筆資料1()
        If dr.Read = True Then
            SQL_附錄合約_修改()
        Else
            SQL_附錄合約_新增()
        End If
        Set_附錄清單()
        MsgBox(對話框(3))
    End Sub

    ''' <summary>
    ''' Toggles the contract grid width by 400 pixels, for example 600 to 1000 and back. It shows or
    ''' hides "工程" when 系統語言 is "繁體中文" and "Project" otherwise. 放大 records the state so a contract
    ''' row click can undo widening.
    ''' </summary>
    Private Sub 縮放2_bt_Click(sender As Object, e As EventArgs) Handles 縮放2_bt.Click
        Dim Wid As Integer = 合約_dgv.Size.Width
        Dim Heg As Integer = 合約_dgv.Size.Height

        If 放大 = True Then
            合約_dgv.Size = New Point(Wid - 400, Heg)
            放大 = False
            If 系統語言 = "繁體中文" Then
                合約_dgv.Columns("工程").Visible = False
            Else
                合約_dgv.Columns("Project").Visible = False
            End If
        Else
            合約_dgv.Size = New Point(Wid + 400, Heg)
            放大 = True
            If 系統語言 = "繁體中文" Then
                合約_dgv.Columns("工程").Visible = True
            Else
                合約_dgv.Columns("Project").Visible = True
            End If
        End If
        合約_dgv.PerformLayout() 'Mono 隱藏欄後重新分配 Fill 寬度
    End Sub


    ''' <summary>
    ''' Refuses to print without both numbers or when the appendix is marked disabled. Otherwise it
    ''' starts a visible Excel instance through late-bound CreateObject, adds a workbook and a
    ''' sheet, and writes bilingual text into column A. AA, then CC or DD, then FF are called on the
    ''' sheet.
    ''' </summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        Dim DANWEI As String
        If 合約編號_tb.Text = "" Then MsgBox(對話框(4)) : Exit Sub
        If 附錄編號_tb.Text = "" Then MsgBox(對話框(5)) : Exit Sub
        If 合約附錄停用_ch.Checked = True Then MsgBox(對話框(6)) : Exit Sub

        xlApp = CreateObject("Excel.Application")
        xlApp.Visible = True
        xlApp.DisplayAlerts = True
        '--EXCEL視窗放最大--
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        '--使用EXCEL新增一個BOOK--
        xlBook = xlApp.Workbooks.Add()
        ' Worksheets.Add inserts before the active sheet and activates the new one, so it becomes
        ' Sheets(1). The sheet that was first moves to Sheets(2), which is deleted near the end.
        xlSheet = NewMethod(xlBook)
        '--新增一個EXCEL工作表--
        xlApp.Sheets(1).Select()
        xlApp.Sheets(1).Name = "合約附錄"
        xlBook.Activate()
        '--使用EXCEL新增一個第一個工作表--
        xlSheet.Activate()
        xlSheet.Cells(2, 1) = "附錄合約"
        xlSheet.Cells(3, 1) = "Appendix contract"
        xlSheet.Cells(4, 1) = "編號(No) : " & 合約編號_tb.Text
        xlSheet.Cells(5, 1) = 工程名稱_中_tb.Text
        xlSheet.Cells(6, 1) = 工程名稱_英_tb.Text
        xlSheet.Cells(7, 1) = "日期(Date) : " & Format(立約日期_dtp.Value, "yyyy/MM/dd")
        ' A contract number starting with "HX" selects both the Party B name written in rows 8 and
        ' 9 and the call to CC instead of DD.
        If Microsoft.VisualBasic.Left(合約編號_tb.Text, 2) = "HX" Then
            DANWEI = "EXAMPLE WORKS LTD"
        Else
            DANWEI = "SAMPLE BUILDERS LTD"
        End If
        xlSheet.Cells(8, 1) = "根據 " & 合約編號_tb.Text & " 號合同，雙方為A方 " & 客戶名稱_tb.Text & " 和B方 " & DANWEI
        xlSheet.Cells(9, 1) = "According to the contract of " & 合約編號_tb.Text & ", both parties are " & 客戶名稱_tb.Text & " of Party A and " & DANWEI
        ' With amounts, rows 11 to 20 show original, change and total in both languages, formatted
        ' #,##0 so 1234567 prints as "1,234,567". Notes go to row 22 and the copies clause to rows
        ' 24 and 25. When the box is checked, the notes move up to row 11 and the clause to rows
        ' 13 and 14.
        If 不列印金額_ch.Checked = False Then
            xlSheet.Cells(11, 1) = "雙方同意此 " & 合約編號_tb.Text & " 號合同工程款变更为："
            xlSheet.Cells(12, 1) = "The parties agree that the contract amount of this " & 合約編號_tb.Text & " will be changed to: "
            xlSheet.Cells(13, 1) = "1、原合约金额（含税）           ：" & Format(NUD3.Value, "#,##0") & " RP"
            xlSheet.Cells(14, 1) = "      Original contract amount (including tax): " & Format(NUD3.Value, "#,##0") & " RP"
            xlSheet.Cells(16, 1) = "2、追加/追减金额（含税）        ：" & Format(NUD2.Value, "#,##0") & " RP"
            xlSheet.Cells(17, 1) = "      Additional/reduction amount (including tax): " & Format(NUD2.Value, "#,##0") & " RP"
            xlSheet.Cells(19, 1) = "3、结算总金額(含税)              : " & Format(NUD1.Value, "#,##0") & " RP"
            xlSheet.Cells(20, 1) = "      Total settlement amount (including tax): " & Format(NUD1.Value, "#,##0") & " RP"
            xlSheet.Cells(22, 1) = 其他內容_tb.Text
            xlSheet.Cells(24, 1) = "此份附錄合同立成02份(中，英文版)，Ａ方執01份、Ｂ方執01份，在法律上均具同時等價值。 "
            xlSheet.Cells(25, 1) = "This appendix has a contract of 02 copies (in Chinese and English), with A party holding 01 copies and Party B holding 01 copies, which are legally equivalent"
            xlSheet.Cells(27, 1) = "Party A (A方)"
            xlSheet.Cells(27, 3) = "Party B (B方)"
        Else
            xlSheet.Cells(11, 1) = 其他內容_tb.Text
            xlSheet.Cells(13, 1) = "此份附錄合同立成02份(中，英文版)，Ａ方執01份、Ｂ方執01份，在法律上均具同時等價值。 "
            xlSheet.Cells(14, 1) = "This appendix has a contract of 02 copies (in Chinese and English), with A party holding 01 copies and Party B holding 01 copies, which are legally equivalent"
            xlSheet.Cells(16, 1) = "Party A (A方)"
            xlSheet.Cells(27, 3) = "Party B (B方)"
        End If
        AA(xlApp, xlSheet)
        If Microsoft.VisualBasic.Left(合約編號_tb.Text, 2) = "HX" Then
            CC(xlApp, xlSheet)
        Else
            DD(xlApp, xlSheet)
        End If
        FF(xlApp, xlSheet)
        xlApp.Sheets(2).Delete()
        ' Clears any print area, selects all cells, then minimizes Excel before the final message.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        '--EXCEL視窗縮小--
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox(對話框(7))
    End Sub

    ''' <summary>
    ''' Returns the sheet that Worksheets.Add creates in the given workbook.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

End Class
