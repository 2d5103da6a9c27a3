' Stand-in for CefSharp.WinForms (a browser renderer): ChromiumWebBrowser is a control that shows the
' address it is on as text; Load goes to a new address and raises AddressChanged.
Imports System.Drawing
Imports System.Windows.Forms

Namespace CefSharp.WinForms

    Public Class AddressChangedEventArgs
        Inherits EventArgs

        Public Sub New(address As String)
            Me.Address = address
        End Sub

        Public ReadOnly Property Address As String
    End Class

    Public Class ChromiumWebBrowser
        Inherits Control

        Private _address As String

        Public Event AddressChanged As EventHandler(Of AddressChangedEventArgs)

        Public Sub New(address As String)
            ' CefSharp starts CEF with default settings when the program has not.
            If Not Cef.IsInitialized Then Cef.Initialize(New CefSettings())
            _address = If(address, "")
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property Address As String
            Get
                Return _address
            End Get
        End Property

        Public Sub Load(url As String)
            _address = If(url, "")
            Invalidate()
            OnAddressChanged(New AddressChangedEventArgs(_address))
        End Sub

        Protected Overridable Sub OnAddressChanged(e As AddressChangedEventArgs)
            RaiseEvent AddressChanged(Me, e)
        End Sub

        ' The first page is "loaded" when the control gets its window.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            OnAddressChanged(New AddressChangedEventArgs(_address))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim box = New Rectangle(8, 8, Math.Max(0, Width - 16), Math.Max(0, Height - 16))
            TextRenderer.DrawText(e.Graphics, _address, Font, box, ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Sub
    End Class

End Namespace
