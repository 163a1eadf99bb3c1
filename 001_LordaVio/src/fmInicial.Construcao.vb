Partial Class fmInicial
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer

    Private WithEvents browser As CefSharp.WinForms.ChromiumWebBrowser

    Dim nC As Long = 0
    Public Sub New(NumeroChave As Long)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()


        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        Dim settings As New CefSharp.WinForms.CefSettings
        ' CefSharp must be initialized before the ChromiumWebBrowser below is created.
        CefSharp.Cef.Initialize(settings)
        browser = New CefSharp.WinForms.ChromiumWebBrowser(mdVariaveis.SoftSiteAnuncios)
        browser.Dock = DockStyle.Fill
        ' PAnuncios exists only after InitializeComponent has run, so the browser is added here,
        ' docked to fill the panel.
        PAnuncios.Controls.Add(browser)
        ' The caller's key number is kept in nC.
        nC = NumeroChave
    End Sub

End Class
