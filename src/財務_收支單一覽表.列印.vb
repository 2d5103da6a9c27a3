' Exports one of two grids to a new, visible Excel workbook when Button2 is clicked, choosing the
' grid by which radio button is checked. Each branch writes a title and header row, then copies
' grid rows from row 3 down with a running cash-balance formula. It then places a blank-below
' marker, a totals row and a sign-off row relative to N1, the last data row. The Excel objects
' live in the form's fields, and the sheet is finally minimized and password-protected.
Imports Microsoft.Office.Interop
Partial Public Class 財務_收支單一覽表
    Inherits System.Windows.Forms.Form

    Dim N1 As Integer
    Dim N2 As Integer
    ''' <summary>
    ''' Each click replaces these with a new Excel instance, workbook and sheet.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        xlApp = CreateObject("Excel.Application")   '創造試算表
        xlBook = xlApp.Workbooks.Add()          '加工作表
        xlApp.DisplayAlerts = True
        xlBook.Activate()                    '選擇被使用試算表
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()                                       '選擇工作表
        xlApp.Visible = True                         '自動叫出緊失算表
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized     '靜默時，Excel最大化
        xlSheet.Cells(1, 1) = "年度"
        ' Subtracting 1911 gives the Minguo (ROC) calendar year.
        xlSheet.Cells(1, 2) = Year(Today) - 1911
        ' If neither radio button is checked, only the year cells are written before the sheet is
        ' protected.
        If RadioButton1.Checked = True And RadioButton2.Checked = False Then
            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支明細表"
            xlSheet.Cells(2, 1) = "收款日期"
            xlSheet.Cells(2, 2) = "會計科目"
            xlSheet.Cells(2, 3) = "客戶或用途"
            xlSheet.Cells(2, 4) = "零用金"
            xlSheet.Cells(2, 5) = "支票"
            xlSheet.Cells(2, 6) = "現金"
            xlSheet.Cells(2, 7) = "支出"
            xlSheet.Cells(2, 8) = "現金餘額"
            xlSheet.Cells(2, 9) = "票期"
            ' N1 starts at 2, the header row, so with an empty grid the marker lands in row 3 and
            ' the totals in row 4.
            N1 = 2
            For i As Integer = 0 To 明細_dgv.Rows.Count - 1
                ' Every row gets the picker's date, not a date taken from the grid.
                xlSheet.Cells(i + 3, 1) = DateTimePicker1.Value                    '日期
                xlSheet.Cells(i + 3, 2) = 明細_dgv.Rows(i).Cells("會計科目").Value         '會計科目
                xlSheet.Cells(i + 3, 3) = 明細_dgv.Rows(i).Cells("用途").Value             '客戶或用途
                xlSheet.Cells(i + 3, 4) = 明細_dgv.Rows(i).Cells("零用金").Value           '零用金
                xlSheet.Cells(i + 3, 5) = 明細_dgv.Rows(i).Cells("支票").Value         '支票
                xlSheet.Cells(i + 3, 6) = 明細_dgv.Rows(i).Cells("現金").Value         '現金
                xlSheet.Cells(i + 3, 7) = 明細_dgv.Rows(i).Cells("支出").Value         '支出
                xlSheet.Cells(i + 3, 9) = 明細_dgv.Rows(i).Cells("票期").Value         '票期
                If i = 0 Then
                    xlSheet.Cells(i + 3, 8) = "=D3+F3-G3"                          '現金結餘

                    '每一列的現金餘額
                Else
                    ' Each balance is the previous row's balance plus this row's petty cash and
                    ' cash, minus expenses; for i = 1 this builds =H3+D4+F4-G4.
                    xlSheet.Cells(i + 3, 8) = ("=H" & i + 2 & "+D" & i + 3 & "+F" & i + 3 & "-G" & i + 3) & ""
                End If
                '粗體
                With xlApp.Selection.Font
                    .Bold = True
                End With
                ' After the loop N1 is the last data row; with three grid rows it is 5.
                N1 = i + 3
                N2 = i + 3
            Next                                                  '走訪表格每一列
            ' With N1 = 5, the marker goes to row 6, the totals to row 7 summing rows 3 to 6, and
            ' the sign-off to row 8.
            xlSheet.Cells(N1 + 1, 3) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核(點交)"
            xlSheet.Cells(N1 + 3, 7) = "製表 : " & TextBox3.Text & " - " & DateTimePicker1.Value
            xlSheet.Cells(N1 + 2, 4) = "=SUM(D3:D" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & N1 + 1 & ")"
            ' The total balance is not a sum but a reference to the last running balance, H5 in
            ' that example.
            xlSheet.Cells(N1 + 2, 8) = "=H" & N1
            xlSheet.Cells(N1 + 2, 1) = "合計"
            AA(xlApp, xlSheet)
            BB(xlApp, xlSheet)
        ElseIf RadioButton1.Checked = False And RadioButton2.Checked = True Then
            xlSheet.Cells(1, 3) = "工巧明智能企業有限公司-營運費用收支彙總簡表"

            xlSheet.Cells(2, 1) = "日期"
            xlSheet.Cells(2, 2) = "主項"
            xlSheet.Cells(2, 3) = "子項"
            xlSheet.Cells(2, 4) = "子細項"
            xlSheet.Cells(2, 5) = "零用金"
            xlSheet.Cells(2, 6) = "支票"
            xlSheet.Cells(2, 7) = "現金"
            xlSheet.Cells(2, 8) = "支出"
            xlSheet.Cells(2, 9) = "現金餘額"
            N1 = 2
            For i As Integer = 0 To 彙總_dgv.Rows.Count - 1
                xlSheet.Cells(i + 3, 1) = 彙總_dgv.Rows(i).Cells("日期").Value
                xlSheet.Cells(i + 3, 2) = 彙總_dgv.Rows(i).Cells("主項").Value
                xlSheet.Cells(i + 3, 3) = 彙總_dgv.Rows(i).Cells("子項").Value
                xlSheet.Cells(i + 3, 4) = 彙總_dgv.Rows(i).Cells("子細項").Value
                xlSheet.Cells(i + 3, 5) = 彙總_dgv.Rows(i).Cells("零用金").Value
                xlSheet.Cells(i + 3, 6) = 彙總_dgv.Rows(i).Cells("支票").Value
                xlSheet.Cells(i + 3, 7) = 彙總_dgv.Rows(i).Cells("現金").Value
                xlSheet.Cells(i + 3, 8) = 彙總_dgv.Rows(i).Cells("支出").Value


                If i = 0 Then
                    xlSheet.Cells(i + 3, 9) = "=E3+G3-H3"                          '現金結餘
                Else
                    ' The running balance sits one column further right because of the extra
                    ' sub-item columns; for i = 1 this builds =I3+E4+G4-H4.
                    xlSheet.Cells(i + 3, 9) = ("=I" & i + 2 & "+E" & i + 3 & "+G" & i + 3 & "-H" & i + 3) & ""
                End If
                With xlApp.Selection.Font
                    .Bold = True    '粗體
                End With
                N1 = i + 3
                N2 = i + 3
            Next

            xlSheet.Cells(N1 + 1, 2) = "以下空白"
            xlSheet.Cells(N1 + 3, 1) = "簽核"
            ' Unlike the detail branch, the preparer line uses gUserName and today's date.
            xlSheet.Cells(N1 + 3, 5) = "製表 : " & gUserName & " - " & Today

            xlSheet.Cells(N1 + 2, 5) = "=SUM(E3:E" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 6) = "=SUM(F3:F" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 7) = "=SUM(G3:G" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 8) = "=SUM(H3:H" & N1 + 1 & ")"
            xlSheet.Cells(N1 + 2, 9) = "=I" & N1
            xlSheet.Cells(N1 + 2, 1) = "合計"


            CC(xlApp, xlSheet)
        End If

        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()  '選取全部
        xlSheet.Range("B1").Select()  '點二下B1，才不會是反白

        '讓Excel視窗縮小到最小
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        xlSheet.Cells.Select()
        ' Contents, drawing objects and scenarios are locked, so the password is needed to edit
        ' the exported sheet.
        xlApp.ActiveSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="SHEET_PASSWORD")
        ' The value 1 is xlUnlockedCells, so only unlocked cells can be selected.
        xlApp.ActiveSheet.EnableSelection = 1
        MsgBox("列印完成。")
    End Sub

    ''' <summary>
    ''' Worksheets.Add inserts a new sheet before the active one in the given workbook and returns
    ''' it.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

End Class
