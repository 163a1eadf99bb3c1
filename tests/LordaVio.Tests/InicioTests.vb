Imports LordaVio.mdVariaveis

' The start (splash -> database -> migrations -> activation check -> main window) and the lottery switch.
Public Class InicioTests
    <Fact>
    Public Sub InicioChegaAJanelaPrincipalEmTeste()
        Executar(Sub()
                     Assert.NotNull(Principal)
                     ' After migrations, the schema version stored in 4_confs is 23.
                     Assert.Equal("23", BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", "1", -1, True, 1))
                     Assert.True(SoftCodigoX < 0)
                     ' One button per lottery on the lottery strip; lottery 1 is the one chosen at
                     ' start.
                     Assert.Equal(8, Principal.tsLoterias.Items.Count)
                     Assert.Equal(1, Loteria.ID)
                     ' One draw per line of the lottery file, so the last draw number equals the
                     ' line count.
                     Assert.Equal(IO.File.ReadAllLines(Loteria.ArquivoLoteria).Length, Loteria.UltConc)
                 End Sub)
    End Sub

    ' A database from before the version column: one start brings it to the last version.
    <Fact>
    Public Sub BancoSemColunaDeVersaoChegaAUltimaVersao()
        Executar(Sub()
                     Dim script = IO.Path.Combine(DirLogs, "semversao.sql")
                     ' A copy of the creation script without the dVersaoBD column, read from the
                     ' source tree five folders above the program folder.
                     IO.File.WriteAllText(script, IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..",
                         "001_LordaVio", "arquivos", "arfloterias.sql")).Replace("dVersaoBD TEXT, ", ""))
                     Assert.True(CriarBD.CriarBD.Criar(script, DirArquivos & "semversao.arfl"))
                     ' The program's database and CMDConfig are swapped out and restored in
                     ' Finally, so later tests keep the normal database even if an assertion
                     ' fails.
                     Dim atual = BancoDados, config = CMDConfig
                     Try
                         ' Same connection string with the file name changed to the new database.
                         BancoDados = New MileLio.BancoDados(CodSuporte, ipConn.Replace("arfloterias.arfl", "semversao.arfl"), DirLogs, True, 1)
                         LordaVio.AtualizacaoInternaBD(New Label())
                         ' One migration pass takes the database without a version column to
                         ' version 23.
                         Assert.Equal("23", BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", "1", -1, True, 1))
                     Finally
                         BancoDados = atual : CMDConfig = config
                     End Try
                 End Sub)
    End Sub
End Class
