Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlUnderlineStyle
Imports Microsoft.Office.Interop.Excel.XlThemeColor
Imports Microsoft.Office.Interop.Excel.XlThemeFont
Imports Microsoft.Office.Interop.Excel.Constants
Imports Microsoft.Office.Interop.Excel.XlBordersIndex
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlBorderWeight

Partial Public Class 採購單歷史檔案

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

    ''' <summary>
    ''' DD puts the first-level approval signature (簽名檔1_pb) in the empty row under "Bagian
    ''' Pemeriksa" (column D), whose date 審核日期1 sits on N1 + 9. A missing signature, as on
    ''' voided orders, leaves the cell empty.
    ''' </summary>
    Private Sub DD(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' The footer lies over the heading when the order has no lines; nothing is pasted then.
        If N1 < 11 Then Exit Sub
        貼上圖片(myExcel, xlSheet, 簽名檔1_pb.Image, "D" & N1 + 7, 40, 53)
    End Sub

    ''' <summary>
    ''' EE puts the second-level approval signature (簽名檔2_pb) under "Direktur Utama" (column C),
    ''' whose date 審核日期2 sits on N1 + 9.
    ''' </summary>
    Private Sub EE(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        If N1 < 11 Then Exit Sub
        貼上圖片(myExcel, xlSheet, 簽名檔2_pb.Image, "C" & N1 + 7, 40, 53)
    End Sub

    ''' <summary>
    ''' CC puts the order's QR code (the small one drawn in QRCode2_pb from 驗證碼1_tb) at the top
    ''' right, beside the supplier lines, and leaves A1 selected.
    ''' </summary>
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        貼上圖片(myExcel, xlSheet, QRCode2_pb.Image, "H4", 45, 60)
        xlSheet.Range("A1").Select()
    End Sub

    ''' <summary>
    ''' Pastes 圖片 through the clipboard at cell 位置 and sizes it in points. The signatures and QR
    ''' code are only there once a row was clicked, so an empty box is skipped; the paste would
    ''' otherwise take whatever the clipboard holds.
    ''' </summary>
    Private Sub 貼上圖片(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet, 圖片 As Image, 位置 As String, 高 As Single, 寬 As Single)
        If 圖片 Is Nothing Then Exit Sub
        Clipboard.SetDataObject(圖片)
        xlSheet.Range(位置).Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 高
        myExcel.Selection.ShapeRange.Width = 寬
        myExcel.Selection.ShapeRange.IncrementLeft(2)
        myExcel.Selection.ShapeRange.IncrementTop(2)
    End Sub

End Class
