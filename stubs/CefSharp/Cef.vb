' Stand-in for CefSharp (a browser renderer): Cef.Initialize and CefSettings. There is no Chromium
' here; initializing records the settings of the first call, and a later call in the same process
' (each new main window calls it) changes nothing and returns False.
Namespace CefSharp

    Public Class CefSettings
        ' The interface language of the browser, such as "zh-TW".
        Public Property Locale As String = "en-US"
    End Class

    Public NotInheritable Class Cef
        Private Shared _settings As CefSettings

        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property IsInitialized As Boolean
            Get
                Return _settings IsNot Nothing
            End Get
        End Property

        Friend Shared ReadOnly Property Settings As CefSettings
            Get
                Return _settings
            End Get
        End Property

        Public Shared Function Initialize(settings As CefSettings) As Boolean
            If settings Is Nothing Then Throw New ArgumentNullException(NameOf(settings))
            If _settings IsNot Nothing Then Return False
            _settings = settings
            Return True
        End Function
    End Class

End Namespace
