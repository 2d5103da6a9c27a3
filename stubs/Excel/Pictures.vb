' Stand-in for Microsoft Excel: pictures pasted onto a sheet from the clipboard, and their ShapeRange.
Imports System.Collections
Imports System.Drawing
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Excel

    Public Class Pictures
        Private ReadOnly _sheet As Worksheet

        Friend Sub New(sheet As Worksheet)
            _sheet = sheet
        End Sub

        ' Puts the clipboard's image on the sheet at the top-left cell of the selection.
        Public Function Paste(Optional Link As Object = Nothing) As Picture
            ' Link is ignored here; in Excel, True links the pasted picture to its source.
            Dim image As Image = Nothing
            If Clipboard.ContainsImage() Then image = Clipboard.GetImage()
            If image Is Nothing Then
                Dim data = Clipboard.GetDataObject()
                If data IsNot Nothing Then image = TryCast(data.GetData(GetType(Bitmap)), Image)
            End If
            If image Is Nothing Then image = HeldByMono()
            If image Is Nothing Then Throw New COMException("Paste method of Pictures class failed: the clipboard holds no picture.")
            Dim at = TryCast(_sheet.Selection, Range)
            Dim made As New Picture(_sheet, image, If(at Is Nothing, 1, at.Row), If(at Is Nothing, 1, at.Column))
            _sheet.PictureList.Add(made)
            Return made
        End Function

        ' Mono's X11 clipboard keeps an image set in this process but does not give it back through
        ' Clipboard.GetImage; it is read from the clipboard store of Mono's X11 driver instead.
        Private Shared Function HeldByMono() As Image
            Const Hidden = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
            Dim driver = GetType(Clipboard).Assembly.GetType("System.Windows.Forms.XplatUIX11")
            Dim storeField = If(driver Is Nothing, Nothing, driver.GetField("Clipboard", Hidden))
            Dim store = If(storeField Is Nothing, Nothing, storeField.GetValue(Nothing))
            If store Is Nothing Then Return Nothing
            Dim imageField = store.GetType().GetField("image_source", Hidden)
            Dim found = If(imageField Is Nothing, Nothing, TryCast(imageField.GetValue(store), Image))
            If found IsNot Nothing Then Return found
            Dim sourcesField = store.GetType().GetField("source_data", Hidden)
            Dim sources = If(sourcesField Is Nothing, Nothing, TryCast(sourcesField.GetValue(store), IDictionary))
            If sources Is Nothing Then Return Nothing
            For Each held In sources.Values
                If TypeOf held Is Image Then Return DirectCast(held, Image)
            Next
            Return Nothing
        End Function
    End Class

    Public Class Picture
        Private ReadOnly _sheet As Worksheet

        Friend Sub New(sheet As Worksheet, image As Image, row As Integer, column As Integer)
            _sheet = sheet
            Me.Image = image
            Me.Row = row
            Me.Column = column
            ' Excel sizes a pasted picture in points: 72 a inch.
            ShapeRange = New ShapeRange(CSng(image.Width * 72.0 / Math.Max(1.0F, image.HorizontalResolution)),
                                        CSng(image.Height * 72.0 / Math.Max(1.0F, image.VerticalResolution)))
        End Sub

        Friend ReadOnly Property Image As Image
        Friend ReadOnly Property Row As Integer
        Friend ReadOnly Property Column As Integer

        Public ReadOnly Property ShapeRange As ShapeRange

        Public Function [Select](Optional Replace As Object = Nothing) As Object
            ' Replace is ignored here; in Excel, False adds the picture to the current selection
            ' instead of replacing it.
            If Not _sheet.IsActive Then Throw New COMException("Select method of Picture class failed: the sheet is not active.")
            _sheet.Selection = Me
            Return True
        End Function
    End Class

    ' Size and offset of a picture, in points.
    Public Class ShapeRange
        Friend Sub New(width As Single, height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        Public Property Width As Single
        Public Property Height As Single
        ''' <summary>
        ''' Left and Top start at 0 whatever cell the picture was pasted at; in Excel, they measure
        ''' from the sheet's top-left corner and so start at the cell's position.
        ''' </summary>
        Public Property Left As Single
        Public Property Top As Single

        Public Sub IncrementLeft(Increment As Single)
            Left += Increment
        End Sub

        Public Sub IncrementTop(Increment As Single)
            Top += Increment
        End Sub
    End Class

End Namespace
