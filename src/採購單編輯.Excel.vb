Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 採購單編輯

    ''' <summary>
    ''' Lays out the order sheet that the print button writes in columns A to H: company and title on
    ''' rows 2 and 3, supplier lines on rows 5 to 9 (order number, date and place in E:H of rows 7
    ''' to 9), the column titles on row 10, the lines from row 11 to N1, the totals in G:H from
    ''' N1 + 2 to N1 + 5 and the signature titles, names and dates on N1 + 6, N1 + 8 and N1 + 9.
    ''' Every step acts on Selection, so xlSheet must be the active sheet.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        採購單格式(myExcel, xlSheet)
    End Sub

End Class
