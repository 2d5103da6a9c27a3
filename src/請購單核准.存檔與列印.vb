' Saves, deletes and prints the line items of a purchase requisition shown on this form. Database
' calls take no arguments: each one reads the shared PA, PA1 to PA5 and NU1 fields, which must be
' set just before the call, and conn is closed after every call. Deleting a line runs in a fixed
' order: save every grid row, delete the chosen item, reload the grid, renumber the remaining
' rows, then reload again. Printing copies the header fields and the second detail grid into a
' new, visible Excel worksheet and then protects that sheet.
Imports Microsoft.Office.Interop

Partial Public Class 請購單核准
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each row of 請購明細_dgv back through one save call per row. With an empty grid the loop
    ''' is skipped, but the progress bar and 最終數 are still reset.
    ''' </summary>
    Private Sub 存檔()

        For r As Integer = 0 To 請購明細_dgv.Rows.Count - 1

            資料數 = 請購明細_dgv.Rows.Count
            MyMoule.進度條()

            PA1 = 請購明細_dgv.Rows(r).Cells(表頭(14)).Value
            NU1 = 請購明細_dgv.Rows(r).Cells(表頭(15)).Value
            PA2 = 請購明細_dgv.Rows(r).Cells(表頭(16)).Value
            PA3 = 倉庫編號_tb.Text
            PA4 = 請購單號_tb.Text
            PA5 = 請購明細_dgv.Rows(r).Cells(表頭(11)).Value


            ' The save call reads the PA fields set just above, so they must be filled first.
            SQL_建築物料請購單申請_存檔()

            conn.Close()
        Next

        TORRIDOR_ERP_SYS.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    Private Sub 刪除請購單上點選資料_bt_Click(sender As Object, e As EventArgs) Handles 刪除請購單上點選資料_bt.Click
        If 請購單號_tb.Text = "" Then

            MsgBox(Me.對話框(0))
            Exit Sub

        End If

        If 項次_tb.Text = "" Then

            MsgBox(Me.對話框(6))
            Exit Sub

        End If

        Dim result As MsgBoxResult = MsgBox(Me.對話框(7), MsgBoxStyle.OkCancel)

        ' Saving first keeps unsaved edits in the grid from being lost when the grid is reloaded.
        If result = MsgBoxResult.Ok Then
            存檔()

            PA1 = 請購單號_tb.Text
            PA2 = 項次_tb.Text

            SQL_請購單明細表_指定刪除()

            conn.Close()
            ' The grid is reloaded here so the renumbering loop sees only the rows that are left.
            Set_請購單清單()

            Dim 項次編號 As Integer
            項次編號 = 0


            ' Renumbers rows in grid order with two-digit item numbers. For example, the 3rd row
            ' gets "03" and the 12th row gets "12".
            For f As Integer = 0 To 請購明細_dgv.Rows.Count - 1

                項次編號 = 項次編號 + 1

                If 項次編號 < 10 Then

                    新項次 = "0" & 項次編號
                ElseIf 項次編號 > 9 And 項次編號 < 100 Then

                    新項次 = 項次編號

                End If

                PA = 新項次
                PA1 = 請購單號_tb.Text
                ' Column 11 identifies which stored line receives the new item number.
                PA2 = 請購明細_dgv.Rows(f).Cells(表頭(11)).Value

                SQL_請購單明細表_項次修改()

                conn.Close()


            Next
            Set_請購單清單()

        End If
    End Sub
    ''' <summary>
    ''' Handles Click, not CheckedChanged. Each spacing box forces itself on and the other two off,
    ''' so they act like radio buttons. It then saves the choice and reloads the list.
    ''' </summary>
    Private Sub 小間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 小間距_ch.Click
        小間距_ch.Checked = True
        中間距_ch.Checked = False
        大間距_ch.Checked = False

        MyModule1.間距設定存檔_1()
        Set_請購單清單()

    End Sub
    Private Sub 中間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 中間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = True
        大間距_ch.Checked = False

        MyModule1.間距設定存檔_2()
        Set_請購單清單()
    End Sub
    Private Sub 大間距_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 大間距_ch.Click
        小間距_ch.Checked = False
        中間距_ch.Checked = False
        大間距_ch.Checked = True

        MyModule1.間距設定存檔_3()
        Set_請購單清單()

    End Sub
    Private Sub 確認列印_bt_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click


        xlApp = New Excel.Application
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        xlSheet.Cells(2, 1) = "Pembelian Permintaan"
        xlSheet.Cells(3, 1) = "請購單"

        xlSheet.Cells(5, 1) = "1、"
        xlSheet.Cells(6, 1) = "2、"
        xlSheet.Cells(7, 1) = "3、"
        xlSheet.Cells(8, 1) = "4、"
        xlSheet.Cells(9, 1) = "5、"

        xlSheet.Cells(5, 2) = "   Nomor                                        :"
        xlSheet.Cells(6, 2) = "   Pemohon                                   :"
        xlSheet.Cells(7, 2) = "   Gudang Yang Ditunjuk          :"
        xlSheet.Cells(8, 2) = "   Perlu Tanggal                           :"
        xlSheet.Cells(9, 2) = "   Setuju                                         :"

        xlSheet.Cells(5, 3) = 請購單號_tb.Text
        xlSheet.Cells(6, 3) = 申請人_tb.Text
        xlSheet.Cells(7, 3) = 指定倉庫_cb.Text
        xlSheet.Cells(8, 3) = 需求日期_dtp.Value
        xlSheet.Cells(9, 3) = 審核_tb.Text

        xlSheet.Cells(11, 1) = "No."
        xlSheet.Cells(11, 2) = "Nama produk"
        xlSheet.Cells(11, 3) = "Spesifikasi"
        xlSheet.Cells(11, 4) = "QTY"
        xlSheet.Cells(11, 5) = "SATUAN"

        Dim q As Integer

        For q = 0 To 請購明細1_dgv.Rows.Count - 1

            ' Data rows start at Excel row 12, under the header row 11. Grid row 0 goes to row 12
            ' with item number 1.
            xlSheet.Cells(q + 12, 1) = q + 1
            xlSheet.Cells(q + 12, 2) = 請購明細1_dgv.Rows(q).Cells(表頭(12)).Value
            xlSheet.Cells(q + 12, 3) = 請購明細1_dgv.Rows(q).Cells(表頭(13)).Value
            xlSheet.Cells(q + 12, 4) = 請購明細1_dgv.Rows(q).Cells(表頭(15)).Value
            xlSheet.Cells(q + 12, 5) = 請購明細1_dgv.Rows(q).Cells(表頭(16)).Value

            ' After the loop, N1 is the last written row; three grid rows leave N1 at 14. An empty
            ' grid leaves N1 unchanged.
            N1 = q + 12
        Next
        AA(xlApp, xlSheet)

        xlSheet.PageSetup.PrintArea = ""

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        xlSheet.Cells.Select()

        ' Protection is applied last, because a protected sheet rejects any further writes to its
        ' cells.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD")
        xlApp.ActiveSheet.EnableSelection = 1

        MsgBox(Me.對話框(8))
    End Sub
    ''' <summary>
    ''' Worksheets.Add returns Object, so the return converts it to Worksheet; warning BC42016 is
    ''' suppressed only around that line.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
#Disable Warning BC42016 ' 暗含從 'Object' 到 'Excel.Worksheet' 的轉換。
        Return xlBook.Worksheets.Add()
#Enable Warning BC42016 ' 暗含從 'Object' 到 'Excel.Worksheet' 的轉換。
    End Function
End Class
