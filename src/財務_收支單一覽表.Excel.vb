Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 財務_收支單一覽表

    ''' <summary>
    ''' Lays out the detail sheet that the print button writes in columns A to I: the year in A1:B1
    ''' and the title in C1, the column titles on row 2, one line per voucher line from row 3 to N1
    ''' (date, account, purpose, petty cash, cheque, income or cash, expense, running balance, cheque
    ''' date), "以下空白" on N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3. BB then draws
    ''' the lines and sets up the page. Every step acts on Selection, so xlSheet must be active.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        收支單明細格式(myExcel, xlSheet)
    End Sub

    ''' <summary>
    ''' Draws the lines of the detail sheet laid out by AA: a thin grid from the titles to the
    ''' totals, a medium frame round it and a medium line over the totals. It then sets up the page
    ''' (title row repeated, one page wide) and leaves B1 selected.
    ''' </summary>
    Private Sub BB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        收支單框線格式(myExcel, xlSheet)
    End Sub

    ''' <summary>
    ''' Lays out the summary sheet in columns A to I: the year and title on row 1, the column titles
    ''' on row 2, one line per month, account and currency from row 3 to N1 (month, main item, sub
    ''' item, account, petty cash, cheque, income or cash, expense, running balance), "以下空白" on
    ''' N1 + 1, the totals on N1 + 2 and the sign-off on N1 + 3, then its lines and page setup.
    ''' </summary>
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        收支單彙總格式(myExcel, xlSheet)
    End Sub

End Class
