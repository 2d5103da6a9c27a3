' Builds an Excel workbook through COM automation from one of two grids, chosen by which radio
' button is checked: detail rows or summary rows. Each branch writes a title and header row,
' copies grid rows from row 3 down, gives each row a running cash balance formula chained to the
' row above, then places totals, a blank marker and sign-off lines below the last row, located
' through N1. The filled sheet is then handed to AA and BB, or to CC, and is finally protected
' before a completion message appears.
Imports System.Data.SqlClient
Imports System.Reflection.Emit
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop
Partial Public Class 財務_收支單一覽表_TORRIDOR
    Inherits System.Windows.Forms.Form

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click

        ' A late-bound CreateObject starts a new Excel instance, and making it visible lets the
        ' user watch the sheet fill.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        xlSheet.Cells(1, 1) = "年度"
        ' Worked example: in 2024 this writes 113.
        xlSheet.Cells(1, 2) = Year(Today()) - 1911

        ' If both radio buttons are unchecked, or both checked, neither branch runs and the sheet
        ' keeps only the year cells before it is protected.
        If 明細_rb.Checked = True And 彙總_rb.Checked = False Then
            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支明細表"
            xlSheet.Cells(2, 1) = "收款日期"
            xlSheet.Cells(2, 2) = "會計科目"
            xlSheet.Cells(2, 3) = "客戶或用途"
            xlSheet.Cells(2, 4) = "零用金"
            xlSheet.Cells(2, 5) = "支票"
            xlSheet.Cells(2, 6) = "收入"
            xlSheet.Cells(2, 7) = "支出"
            xlSheet.Cells(2, 8) = "現金餘額"
            xlSheet.Cells(2, 9) = "票期"

            ' N1 starts at 2 so that an empty grid still places the footer directly under the
            ' header, with totals summing D3:D3.
            N1 = 2
            N2 = 2
            For i As Integer = 0 To (明細_dgv.Rows.Count - 1)
                ' Every row gets the same date from the date picker rather than a value from the
                ' grid.
                xlSheet.Cells(i + 3, 1) = 申請日期_dtp.Value
                xlSheet.Cells(i + 3, 2) = 明細_dgv.Rows(i).Cells("會計科目").Value
                xlSheet.Cells(i + 3, 3) = 明細_dgv.Rows(i).Cells("用途").Value
                xlSheet.Cells(i + 3, 4) = 明細_dgv.Rows(i).Cells("零用金").Value
                xlSheet.Cells(i + 3, 5) = 明細_dgv.Rows(i).Cells("支票").Value
                xlSheet.Cells(i + 3, 6) = 明細_dgv.Rows(i).Cells("收入").Value
                xlSheet.Cells(i + 3, 7) = 明細_dgv.Rows(i).Cells("支出").Value
                xlSheet.Cells(i + 3, 9) = 明細_dgv.Rows(i).Cells("票期").Value
                If i = 0 Then
                    ' The first data row has no prior balance, so the balance is petty cash plus
                    ' income minus expense.
                    xlSheet.Cells(i + 3, 8) = "=D3+F3-G3"
                Else
                    ' For i = 2 this builds =H4+D5+F5-G5, carrying row 4's balance into row 5.
                    xlSheet.Cells(i + 3, 8) = "=H" + CStr(i + 2) + "+D" + CStr(i + 3) + "+F" + CStr(i + 3) + "-G" + CStr(i + 3) + ""
                End If
                With xlApp.Selection
                    .Font.Bold = True
                End With
                ' After the loop, N1 is the last data row; with 4 grid rows it ends at 6.
                N1 = i + 3
                N2 = i + 3
            Next

            xlSheet.Cells(N1 + 1, 3) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核(點交)"
            xlSheet.Cells(N1 + 3, 7) = "製表 : " & 申請人_tb.Text & " - " & 申請日期_dtp.Value

            ' With N1 = 6, the totals go in row 8 and sum D3:D7, a range that includes the
            ' blank-marker row.
            xlSheet.Cells(N1 + 2, 4) = "=SUM(D3:D" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" + CStr(N1 + 1) + ")"

            ' The balance total points at the last running balance, for example =H6, rather than
            ' summing column H.
            xlSheet.Cells(N1 + 2, 8) = "=H" + CStr(N1)
            xlSheet.Cells(N1 + 2, 1) = "合計"

            ' AA and BB run only after every cell of the detail sheet has been written.
            AA(xlApp, xlSheet)
            BB(xlApp, xlSheet)
        ElseIf 明細_rb.Checked = False And 彙總_rb.Checked = True Then

            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支彙總簡表"
            xlSheet.Cells(2, 1) = "日期"
            xlSheet.Cells(2, 2) = "主項"
            xlSheet.Cells(2, 3) = "子項"
            xlSheet.Cells(2, 4) = "子細項"
            xlSheet.Cells(2, 5) = "零用金"
            xlSheet.Cells(2, 6) = "支票"
            xlSheet.Cells(2, 7) = "收入"
            xlSheet.Cells(2, 8) = "支出"
            xlSheet.Cells(2, 9) = "現金餘額"
            N1 = 2
            N2 = 2
            For i As Integer = 0 To (彙總_dgv.Rows.Count - 1)
                xlSheet.Cells(i + 3, 1) = 彙總_dgv.Rows(i).Cells("日期").Value
                xlSheet.Cells(i + 3, 2) = 彙總_dgv.Rows(i).Cells("主項").Value
                xlSheet.Cells(i + 3, 3) = 彙總_dgv.Rows(i).Cells("子項").Value
                xlSheet.Cells(i + 3, 4) = 彙總_dgv.Rows(i).Cells("子細項").Value
                xlSheet.Cells(i + 3, 5) = 彙總_dgv.Rows(i).Cells("零用金").Value
                xlSheet.Cells(i + 3, 6) = 彙總_dgv.Rows(i).Cells("支票").Value
                xlSheet.Cells(i + 3, 7) = 彙總_dgv.Rows(i).Cells("收入").Value
                xlSheet.Cells(i + 3, 8) = 彙總_dgv.Rows(i).Cells("支出").Value
                If i = 0 Then
                    xlSheet.Cells(i + 3, 9) = "=E3+G3-H3"
                Else
                    xlSheet.Cells(i + 3, 9) = "=I" + CStr(i + 2) + "+E" + CStr(i + 3) + "+G" + CStr(i + 3) + "-H" + CStr(i + 3) + ""
                End If
                With xlApp.Selection
                    .Font.Bold = True
                End With
                N1 = i + 3
                N2 = i + 3
            Next

            xlSheet.Cells(N1 + 1, 2) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核"

            ' The sign-off uses gUserName and today's date, not the form's applicant field and
            ' date picker.
            xlSheet.Cells(N1 + 3, 5) = "製表 : " & gUserName & " - " & Today()
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" + CStr(N1 + 1) + ")"
            xlSheet.Cells(N1 + 2, 8) = "=SUM(H3:H" + CStr(N1 + 1) + ")"

            xlSheet.Cells(N1 + 2, 9) = "=I" + CStr(N1)
            xlSheet.Cells(N1 + 2, 1) = "合計"

            ' Only CC is applied to the summary sheet.
            CC(xlApp, xlSheet)

        End If

        ' Clearing the print area makes Excel print the whole used range.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select() '選取所有的儲存格
        xlSheet.Range("B1").Select() '選取B1儲存格
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized
        xlSheet.Cells.Select()
        ' Protection covers contents, drawing objects and scenarios, so the generated cells cannot
        ' be edited without the password.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD")
        xlApp.ActiveSheet.EnableSelection = 1
        MsgBox("列印完成。")
    End Sub

    ''' <summary>
    ''' Worksheets.Add creates a new sheet in the workbook, and that sheet is returned as the one
    ''' the handler writes to.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

End Class
