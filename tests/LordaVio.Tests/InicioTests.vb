Imports LordaVio.mdVariaveis

' The start (splash -> database -> migrations -> activation check -> main window) and the lottery switch.
Public Class InicioTests
    <Fact>
    Public Sub InicioChegaAJanelaPrincipalEmTeste()
        Executar(Sub()
                     Assert.NotNull(Principal)
                     Assert.Equal("23", BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", "1", -1, True, 1))
                     Assert.True(SoftCodigoX < 0)
                     Assert.Equal(8, Principal.tsLoterias.Items.Count)
                     Assert.Equal(1, Loteria.ID)
                     Assert.Equal(IO.File.ReadAllLines(Loteria.ArquivoLoteria).Length, Loteria.UltConc)
                 End Sub)
    End Sub
End Class
