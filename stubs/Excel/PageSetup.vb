' Stand-in for Microsoft Excel: page settings of a sheet, and the window settings; kept as plain properties.
Namespace Microsoft.Office.Interop.Excel

    Public Class PageSetup
        Public Property PrintArea As Object = ""
        Public Property PrintTitleRows As Object = ""
        Public Property PrintTitleColumns As Object = ""
        Public Property LeftHeader As Object = ""
        Public Property CenterHeader As Object = ""
        Public Property RightHeader As Object = ""
        Public Property LeftFooter As Object = ""
        Public Property CenterFooter As Object = ""
        Public Property RightFooter As Object = ""
        Public Property LeftMargin As Object = 51.0
        Public Property RightMargin As Object = 51.0
        Public Property TopMargin As Object = 54.0
        Public Property BottomMargin As Object = 54.0
        Public Property HeaderMargin As Object = 21.6
        Public Property FooterMargin As Object = 21.6
        Public Property PrintHeadings As Object = False
        Public Property PrintGridlines As Object = False
        Public Property CenterHorizontally As Object = False
        Public Property CenterVertically As Object = False
        Public Property Draft As Object = False
        Public Property FirstPageNumber As Object = Constants.xlAutomatic
        Public Property BlackAndWhite As Object = False
        ''' <summary>
        ''' Only stored here; in Excel, setting Zoom to False makes FitToPagesWide and
        ''' FitToPagesTall take effect.
        ''' </summary>
        Public Property Zoom As Object = 100
        Public Property FitToPagesWide As Object = 1
        Public Property FitToPagesTall As Object = 1
        Public Property OddAndEvenPagesHeaderFooter As Object = False
        Public Property DifferentFirstPageHeaderFooter As Object = False
        Public Property ScaleWithDocHeaderFooter As Object = True
        Public Property AlignMarginsHeaderFooter As Object = True
        Public ReadOnly Property EvenPage As New Page()
        Public ReadOnly Property FirstPage As New Page()
    End Class

    ' The headers and footers of even pages or of the first page.
    Public Class Page
        Public ReadOnly Property LeftHeader As New HeaderFooter()
        Public ReadOnly Property CenterHeader As New HeaderFooter()
        Public ReadOnly Property RightHeader As New HeaderFooter()
        Public ReadOnly Property LeftFooter As New HeaderFooter()
        Public ReadOnly Property CenterFooter As New HeaderFooter()
        Public ReadOnly Property RightFooter As New HeaderFooter()
    End Class

    Public Class HeaderFooter
        Public Property Text As String = ""
    End Class

    Public Class Window
        Public Property DisplayGridlines As Object = True
        ''' <summary>
        ''' Only stored here; in Excel, setting FreezePanes to True freezes the panes at the active
        ''' cell.
        ''' </summary>
        Public Property FreezePanes As Object = False
    End Class

End Namespace
