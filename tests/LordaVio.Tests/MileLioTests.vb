Imports LordaVio.mdVariaveis

' The library's call handshake: the codes LordaVio passes make MileLio's classes operational.
Public Class MileLioTests
    <Fact>
    Public Sub CriptografiaEBase64IdaEVolta()
        Dim c As New MileLio.Criptografia(CodSuporte)
        Dim cifrado As String = c.CEncriptar("Lotofácil 25", 1, False)
        Assert.NotEqual("", cifrado)
        Assert.Equal("Lotofácil 25", c.CDecriptar(cifrado, 1, False))
        Dim b As New MileLio.Base64(CodSuporte)
        Assert.Equal("fulano@exemplo.com", b.BDecodificar(b.BCodificar("fulano@exemplo.com")))
    End Sub

    <Fact>
    Public Sub FormularioEntregaChavesDistintasELibera()
        Dim f As New MileLio.Formulario(CodSuporte)
        Dim a As Long = f.AdquirirChave()
        f.Chave(a).Ativo = True
        Dim b As Long = f.AdquirirChave()
        f.Chave(b).Ativo = True
        Assert.True(a >= 1 AndAlso b >= 1 AndAlso a <> b)
        f.DestruirChave(a)
        Assert.Equal(a, f.AdquirirChave())
    End Sub
End Class
