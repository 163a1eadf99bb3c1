Imports LordaVio.mdVariaveis

' The library's call handshake: the codes LordaVio passes make MileLio's classes operational.
Public Class MileLioTests
    <Fact>
    Public Sub CriptografiaEBase64IdaEVolta()
        Dim c As New MileLio.Criptografia(CodSuporte)
        ' Round trip: text encrypted with mode 1 must decrypt with the same mode back to the
        ' original, accents included.
        Dim cifrado As String = c.CEncriptar("Lotofácil 25", 1, False)
        Assert.NotEqual("", cifrado)
        Assert.Equal("Lotofácil 25", c.CDecriptar(cifrado, 1, False))
        Dim b As New MileLio.Base64(CodSuporte)
        ' Base64 encoding followed by decoding must give the input back unchanged.
        Assert.Equal("fulano@exemplo.com", b.BDecodificar(b.BCodificar("fulano@exemplo.com")))
    End Sub

    <Fact>
    Public Sub FormularioEntregaChavesDistintasELibera()
        Dim f As New MileLio.Formulario(CodSuporte)
        Dim a As Long = f.AdquirirChave()
        ' Each key is marked active after it is acquired; the two keys must be distinct and start
        ' at 1.
        f.Chave(a).Ativo = True
        Dim b As Long = f.AdquirirChave()
        f.Chave(b).Ativo = True
        Assert.True(a >= 1 AndAlso b >= 1 AndAlso a <> b)
        f.DestruirChave(a)
        ' A destroyed key is free again, so the next request returns that same number.
        Assert.Equal(a, f.AdquirirChave())
    End Sub
End Class

' ConfBD's connection text and a new empty database file, then BancoDados's encrypted table access on it.
Public Class BancoDadosTests
    <Fact>
    Public Sub ArquivoNovoEOperacoesDeTabelaCriptografadas()
        Executar(Sub()
                     Dim c As New MileLio.ConfBD()
                     c.Servidor(CodSuporte, "srv1")
                     c.Senha(CodSuporte, "s3nha")
                     ' The connection text is built from the server and password given, with the
                     ' login left at its default.
                     Assert.Equal("[Provider='Microsoft.ACE.OLEDB.12'; Data Source=][](Servidor=srv1;Login=Login;Senha=s3nha)", c.StrConexao(CodSuporte))
                     ' A unique temporary folder keeps the new database file apart from the
                     ' program's shared one.
                     Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
                     IO.Directory.CreateDirectory(pasta)
                     Dim arq = IO.Path.Combine(pasta, "novo.arfl")
                     c.CriarNovoArquivoDB(CodSuporte, arq)
                     Assert.True(IO.File.Exists(arq))
                     ' The library is opened on the empty file just created, through the Jet OLE
                     ' DB provider.
                     Dim bd As New MileLio.BancoDados(CodSuporte, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & arq & "'", pasta, True, 1)
                     Assert.True(bd.CriarTabela("t1", "id_t1", "Integer"))
                     Assert.True(bd.CriarCampo("t1", "status", "String"))
                     Assert.True(bd.CriarCampo("t1", "dNome", "String"))
                     Assert.Contains("t1", bd.NomeTabelas())
                     Assert.True(bd.InserirDados("t1", "*id_t1, status, dNome", "1, '1', '0010'"))
                     Assert.True(bd.InserirDados("t1", "*id_t1, status, dNome", "2, '1', 'Quina'"))
                     ' "0010" comes back as text, leading zeros kept.
                     Assert.Equal("0010", bd.PegarCampo("t1", "dNome", "*id_t1", "1", -1, True, 1))
                     ' A row can also be found by the value of a text field, quoted as SQL.
                     Assert.Equal("Quina", bd.PegarCampo("t1", "dNome", "dNome", "'Quina'", -1, True, 1))
                     Assert.True(bd.AtualizarDados("t1", "dNome", "'Mega Sena'", "*id_t1", "1"))
                     Assert.Equal("Mega Sena", bd.PegarCampo("t1", "dNome", "*id_t1", "1", -1, True, 1))
                     ' With ids 1 and 2 inserted, PegarID returns the highest, 2.
                     Assert.Equal(2, bd.PegarID("t1", "id_t1"))
                     Assert.Equal(2, bd.TotalLinhas("t1", ""))
                     Assert.True(bd.ExcluirDados("t1", "*id_t1", "2"))
                     ' An empty filter and "*" both count every row: 2 rows before the delete, 1
                     ' after it.
                     Assert.Equal(1, bd.TotalLinhas("t1", "*"))
                     Assert.True(bd.ExcluirCampo("t1", "dNome"))
                     ' Creating a table that already exists returns False.
                     Assert.False(bd.CriarTabela("t1", "id_t1", "Integer"))
                     ' An encrypted first field and an UPDATE without WHERE keep their values.
                     Assert.True(bd.CriarTabela("t2", "dNome", "String"))
                     Assert.True(bd.CriarCampo("t2", "status", "String"))
                     Assert.True(bd.CriarCampo("t2", "id_t2", "Integer"))
                     Assert.True(bd.InserirDados("t2", "dNome, status, *id_t2", "'Quina', '1', 1"))
                     Assert.Equal("Quina", bd.PegarCampo("t2", "dNome", "*id_t2", "1", -1, True, 1))
                     Assert.True(bd.ExecutarComando("UPDATE [t2] SET dNome = 'Lotomania'"))
                     Assert.Equal("Lotomania", bd.PegarCampo("t2", "dNome", "*id_t2", "1", -1, True, 1))
                 End Sub)
    End Sub
End Class
