Imports LordaVio.mdVariaveis

' Shell jobs: lottery switch, command-line file, reset, licence, about, form keys.
Public Class ShellTests
    <Fact>
    Public Sub TrocaDeLoteriaAtivaECarregaEFechaJanelasFilhas()
        Executar(Sub()
                     ' Opening the about window through its menu key leaves an MDI child open, so
                     ' the lottery switch can be checked for closing child windows.
                     Principal.ItensMenu("m5_1", Color.Black)
                     Assert.Contains(Principal.MdiChildren, Function(f) TypeOf f Is LordaVio.fm5_sobre)
                     Principal.tsLoterias.SelectedItem = "Mega Sena"
                     ' The pause gives the change of the selected lottery time to be handled
                     ' before its effects are read.
                     Aguardar(200)
                     Assert.Equal(2, Loteria.ID)
                     ' The number of contests loaded must equal the line count of the lottery's
                     ' file; for example, a file with 3000 lines gives UltConc 3000.
                     Assert.Equal(IO.File.ReadAllLines(Loteria.ArquivoLoteria).Length, Loteria.UltConc)
                     ' After the switch, row 2 of 1_loterias is flagged active with "1" and row 1
                     ' is cleared to "0", so exactly one of these two rows is active.
                     Assert.Equal("1", BancoDados.PegarCampo("1_loterias", "dAtivo", "*id_1_loterias", "2", -1, True, 1))
                     Assert.Equal("0", BancoDados.PegarCampo("1_loterias", "dAtivo", "*id_1_loterias", "1", -1, True, 1))
                     Assert.DoesNotContain(Principal.MdiChildren, Function(f) TypeOf f Is LordaVio.fm5_sobre)
                     ' Switching back to Lotofácil returns the shared state to ID 1 for the tests
                     ' that follow.
                     Principal.tsLoterias.SelectedItem = "Lotofácil"
                     Assert.Equal(1, Loteria.ID)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ArquivoDaLinhaDeComandoAbreNaVisualizacao()
        Using p As New ProgramaExterno()
            ' The header count of 2 matches the two 15-number combinations that follow, so the
            ' viewer is expected to show "2/2".
            IO.File.WriteAllText(IO.Path.Combine(p.Pasta, "combs", "linha_lf.arfl"),
                "2" & vbCrLf & """01|02|03|04|05|06|07|08|09|10|11|12|13|14|15|""" & vbCrLf &
                """02|03|04|05|06|07|08|09|10|11|12|13|14|15|16|""" & vbCrLf & """#INFS#""" & vbCrLf)
            p.Iniciar(IO.Path.Combine(p.Pasta, "combs", "linha_lf.arfl"))
            ' Polls the program's window texts until both the viewer title and the "2/2" counter
            ' appear, giving up after 60.
            Assert.True(p.Esperar(Function() p.Janelas().Contains("""Visualizar combinações""") AndAlso p.Janelas().Contains("""2/2"""), 60))
        End Using
    End Sub

    <Fact>
    Public Sub ArquivoConfigReiniciaLicencaELimpaPastas()
        Using p As New ProgramaExterno()
            ' Stale files are placed in combs and filtros so the test can see that startup empties
            ' both folders.
            IO.File.WriteAllText(IO.Path.Combine(p.Pasta, "combs", "velho_lf.arfl"), "1")
            IO.File.WriteAllText(IO.Path.Combine(p.Pasta, "filtros", "velho.arfl"), "1")
            IO.File.WriteAllText(IO.Path.Combine(p.Pasta, "config"), "<CHAVE_CONFIG>")
            p.Iniciar()
            ' Opens the program's own database file through the Jet OLEDB provider to read what
            ' startup wrote.
            Dim bd As New MileLio.BancoDados(CodSuporte, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & IO.Path.Combine(p.Pasta, "arquivos", "arfloterias.arfl") & "'", p.Pasta, True, 1)
            Assert.True(p.Esperar(Function() IO.Directory.GetFiles(IO.Path.Combine(p.Pasta, "combs")).Length = 0 AndAlso
                                      IO.Directory.GetFiles(IO.Path.Combine(p.Pasta, "filtros")).Length = 0, 60))
            ' Startup sets dCodigoX of row 1 in 4_confs to "confiG".
            Assert.Equal("confiG", bd.PegarCampo("4_confs", "dCodigoX", "*id_4_confs", "1", -1, True, 1))
            ' The licence field is stored encoded and must decode to "*" after the reset.
            Assert.Equal("*", CriptoB64.BDecodificar(bd.PegarCampo("4_confs", "dCodigoAL", "*id_4_confs", "1", -1, True, 1)))
        End Using
    End Sub

    <Fact>
    Public Sub RegistroGeraCodigoEAtivacaoERecusada()
        Executar(Sub()
                     ' A key slot is reserved, marked active and given its form before
                     ' AtivarFormulario is called with that index.
                     Dim k = Formulario.AdquirirChave()
                     Formulario.Chave(k).Ativo = True
                     Dim f As New LordaVio.fm5_registro(k)
                     Formulario.Chave(k).Formulario = f
                     AtivarFormulario(k)
                     f.dEmail.Text = "fulano@exemplo.com"
                     f.dLicenca.Text = "ABCDEF123456"
                     ' Offline activation with an arbitrary licence string must be refused.
                     f.bAtivarOff.PerformClick()
                     Aguardar(300)
                     Assert.Equal("Código de ativação incorreto.", Ultima())
                     Assert.NotEqual("", f.dCodigoPC.Text)
                     ' The machine code shown on the form must equal the decoded value stored in
                     ' dCodigoPC.
                     Assert.Equal(f.dCodigoPC.Text, CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoPC", "*id_4_confs", "1", -1, True, 1)))
                     Assert.Equal("*", CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoAL", "*id_4_confs", "1", -1, True, 1)))
                     ' A refused activation keeps SoftCodigoX negative.
                     Assert.True(SoftCodigoX < 0)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SobreMostraVersaoBancoELicenca()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm5_sobre)("m5_1")
                     Assert.Equal("(" & Application.ProductVersion & " | BD23)", f.lVersao.Text)
                     Assert.Contains("Programa operacional (Código " & SoftCodigoX & ")", f.lRInfs.Text)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ChavesDeDuasJanelasSaoDistintasELiberadasAoFechar()
        Executar(Sub()
                     Principal.ItensMenu("m5_1", Color.Black)
                     ' Last() picks the newest about window in case an earlier one is still open.
                     Dim a = Principal.MdiChildren.OfType(Of LordaVio.fm5_sobre)().Last()
                     Dim b = Abrir(Of LordaVio.fm2_scoreprogressivo)("m2_12")
                     Dim ka = Array.FindIndex(Formulario.Chave, Function(c) c.Formulario Is a)
                     Dim kb = Array.FindIndex(Formulario.Chave, Function(c) c.Formulario Is b)
                     ' Slots are matched by reference, and slot 0 is never expected to hold either
                     ' form.
                     Assert.True(ka > 0 AndAlso kb > 0 AndAlso ka <> kb)
                     Assert.True(Formulario.Chave(ka).Ativo And Formulario.Chave(kb).Ativo)
                     a.Close()
                     ' Closing a form clears the Ativo flag of its slot.
                     Assert.False(Formulario.Chave(ka).Ativo)
                     b.Close()
                 End Sub)
    End Sub
End Class
