' Stand-in for CefSharp (the ads browser of fmInicial): the ads service can't be had here, so the
' browser is a plain control that takes the address and shows it; Cef.Initialize/Shutdown do nothing else.
Namespace Global.CefSharp
    Public Class Cef
        Public Shared Function Initialize(settings As CefSharp.WinForms.CefSettings) As Boolean
            Return True
        End Function
        Public Shared Sub Shutdown()
        End Sub
    End Class
End Namespace

Namespace Global.CefSharp.WinForms
    Public Class CefSettings
    End Class

    Public Class ChromiumWebBrowser
        Inherits Label
        Public ReadOnly Property Address As String
        Public Sub New(address As String)
            Me.Address = address
            Text = "Anúncios: " & address
            TextAlign = ContentAlignment.MiddleCenter
        End Sub
    End Class
End Namespace
