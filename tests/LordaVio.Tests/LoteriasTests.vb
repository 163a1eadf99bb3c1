Imports LordaVio.mdVariaveis

' Lotteries: list, view, price/full edit, register and activate, bet-slip code script, draws list,
' alternate base, simulation.
Public Class LoteriasTests
    <Fact>
    Public Sub ConsultarEAlterarPrecoPelaLista()
        Executar(Sub()
                     ' Lottery 2 is Mega Sena; the viewing form must show it read-only, and
                     ' 50.063.860 is the number of 6-number sets that can be drawn from 60.
                     Lista("2").bConsultar.PerformClick()
                     Dim f = Ultimo(Of LordaVio.fm1_loterias_b)()
                     Assert.Equal("Mega Sena", f.dDescricao.Text)
                     Assert.Equal(60D, f.dQtdNumeros.Value)
                     Assert.False(f.bEfetuarOperacao.Enabled)
                     Assert.Contains("1 chance em 50.063.860", f.dProbabilidades.Text)
                     f.Close()
                     ' After closing the view, the same row is opened again through Alterar, this
                     ' time to change only the price.
                     Lista("2").bAlterar.PerformClick()
                     f = Ultimo(Of LordaVio.fm1_loterias_b)()
                     f.dValorAposta.Value = 5.25D
                     f.bEfetuarOperacao.PerformClick()
                     ' The price is stored as text with a comma decimal separator, so 5.25 reads
                     ' back as "5,25".
                     Assert.Equal("5,25", BancoDados.PegarCampo("1_loterias", "dValorAposta", "*id_1_loterias", "2", -1, True, 1))
                     ' Changing the price must leave the results-file name of the row as it was.
                     Assert.Equal("megasena", BancoDados.PegarCampo("1_loterias", "dArqLoteria", "*id_1_loterias", "2", -1, True, 1))
                     ' Every test shares one database copy, so the price is set back to 4,50 for
                     ' the tests that follow.
                     BancoDados.AtualizarDados("1_loterias", "dValorAposta", "4,50", "*id_1_loterias", 2)
                 End Sub)
    End Sub

    ' The full edit of the active lottery re-inserts its row, and its multiple-bet rows (1_loterias_apm) under new ids.
    <Fact>
    Public Sub AlteracaoCompletaMantemArquivoEAtivoERefazApostasMultiplas()
        Executar(Sub()
                     ' Lotofácil (id 1) is the active lottery that the shared start leaves loaded.
                     Assert.Equal(1, Loteria.ID)
                     Dim f = AbrirB(1, MileLio.Formulario.TipoOperacao.Alterar, "-1")
                     ' PegarID gives the highest id in the table, so the ids before the save can
                     ' be compared with the ids after it.
                     Dim antes = BancoDados.PegarID("1_loterias_apm", "id_1_loterias_apm"), linhas = f.Lista.Items.Count
                     Assert.True(linhas > 0)
                     f.bEfetuarOperacao.PerformClick()
                     ' Each list row is inserted again under a new id, so the highest id grows by
                     ' the row count: from 10 with 4 rows it would become 14.
                     Assert.Equal(antes + linhas, BancoDados.PegarID("1_loterias_apm", "id_1_loterias_apm"))
                     ' A full edit must keep the results-file name and the active flag of the
                     ' lottery.
                     Assert.Equal("lotofacil", BancoDados.PegarCampo("1_loterias", "dArqLoteria", "*id_1_loterias", "1", -1, True, 1))
                     Assert.Equal("1", BancoDados.PegarCampo("1_loterias", "dAtivo", "*id_1_loterias", "1", -1, True, 1))
                     ' Activating again reloads the lottery, and its last draw must equal the line
                     ' count of its results file, one draw per line.
                     LordaVio.AtivarLoteria(1, Nothing)
                     Assert.Equal(IO.File.ReadAllLines(Loteria.ArquivoLoteria).Length, Loteria.UltConc)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CadastrarLoteriaEAtivarPelaLista()
        Executar(Sub()
                     ' Id 0 with Cadastrar opens a blank registration form.
                     Dim f = AbrirB(0, MileLio.Formulario.TipoOperacao.Cadastrar, "")
                     f.dDescricao.Text = "Loteria Teste"
                     f.dPrefixo.Text = "lt"
                     ' Each limit bounds the next one.
                     f.dQtdNumeros.Value = 30 : f.dQtdMarcar.Value = 5 : f.dQtdMarcarMax.Value = 5 : f.dMaxPremio.Value = 5 : f.dMinPremio.Value = 3
                     ' The save raises a Yes/No question, and the dialog closer in Programa
                     ' answers Yes to it.
                     f.bEfetuarOperacao.PerformClick()
                     ' "Abrir nova tela?" was answered Yes: a blank registration form is open.
                     Dim novo = Ultimo(Of LordaVio.fm1_loterias_b)()
                     Assert.NotSame(f, novo)
                     novo.Close()
                     ' The new row holds the highest id.
                     Dim id = BancoDados.PegarID("1_loterias", "id_1_loterias")
                     Assert.Equal("Loteria Teste", BancoDados.PegarCampo("1_loterias", "dDescricao", "*id_1_loterias", CStr(id), -1, True, 1))
                     ' The results-file name of a new lottery is taken from its prefix.
                     Assert.Equal("lt", BancoDados.PegarCampo("1_loterias", "dArqLoteria", "*id_1_loterias", CStr(id), -1, True, 1))
                     ' A newly registered lottery starts inactive.
                     Assert.Equal("0", BancoDados.PegarCampo("1_loterias", "dAtivo", "*id_1_loterias", CStr(id), -1, True, 1))
                     ' Writes 40 draws of 5 numbers from 30, with 3 prize tiers and seed 4, into
                     ' the file named by the prefix, so activation finds 40 draws.
                     EscreverSorteios(DirArquivos & "lt.arfl", 30, 5, 3, 4)
                     Lista(CStr(id)).bAtivar.PerformClick()
                     Assert.Equal(id, Loteria.ID)
                     Assert.Equal(40, Loteria.UltConc)
                     ' Lotofácil is made active again and the test row is deleted, which leaves
                     ' the shared state as other tests expect it.
                     Lista("1").bAtivar.PerformClick()
                     Assert.Equal(1, Loteria.ID)
                     BancoDados.ExcluirDados("1_loterias", "*id_1_loterias", id)
                 End Sub)
    End Sub

    <Fact>
    Public Sub VolanteGeraScriptDeCodigo()
        Executar(Sub()
                     ' The bet-slip form is opened under a key that the test builds itself, the
                     ' same way AbrirB does for fm1_loterias_b.
                     Dim k = Formulario.AdquirirChave()
                     Formulario.Chave(k).Ativo = True
                     Formulario.Chave(k).Operacao = MileLio.Formulario.TipoOperacao.Cadastrar
                     Dim f As New LordaVio.fm1_volantes(k)
                     Formulario.Chave(k).Formulario = f
                     AtivarFormulario(k)
                     ' Code is pressed once before any layout is chosen, then again after layout 1
                     ' is chosen, which writes the script file.
                     f.bCodigo.PerformClick()
                     f.dVolanteAbrir.SelectedIndex = 0
                     f.bCodigo.PerformClick()
                     ' The script must carry the dMPLX value of layout 1 as a quoted name/value
                     ' pair.
                     Assert.Contains("'dMPLX', '" & BancoDados.PegarCampo("4_volantes", "dMPLX", "*id_4_volantes", "1", -1, True, 1) & "'",
                                     IO.File.ReadAllText(DirLocal & "_codigo_lf.txt"))
                     ' A layout made by Novo has no numbers yet: chosen after layout 1, it shows its own empty fields.
                     Dim avisos = Mensagens.Count
                     f.bNovo.PerformClick()
                     ' The layout that Novo created is the last item in the chooser.
                     f.dVolanteAbrir.SelectedIndex = f.dVolanteAbrir.Items.Count - 1
                     ' The new layout row (highest id) is removed from the shared database before
                     ' the form fields are checked.
                     BancoDados.ExcluirDados("4_volantes", "*id_4_volantes", BancoDados.PegarID("4_volantes", "id_4_volantes"))
                     Assert.Equal({"NOVO", "", "1"}, {f.dDescricao.Text, f.dTamCartao.Text, f.dQuadrosVolante.Text})
                     ' No message box came up while the empty layout was opened.
                     Assert.Equal(avisos, Mensagens.Count)
                     f.Close()
                 End Sub)
    End Sub

    ' Timemania: draws with a special part (team) per draw, every fourth one without it.
    <Fact>
    Public Sub ConcursosFiltraExportaEImprime()
        Executar(Sub()
                     ' 40 draws of 7 numbers from 80 with 5 prize tiers; the team file below has
                     ' one line per draw number.
                     EscreverSorteios(DirArquivos & "timemania.arfl", 80, 7, 5, 5)
                     ' Draw c is dated 3·c days after 1 Jan 2024 and has team "TIME"c, or an empty
                     ' team when c is a multiple of 4.
                     IO.File.WriteAllLines(DirArquivos & "timemania-time.arfl", Enumerable.Range(1, 40).Select(
                         Function(c) String.Format("""{0}"",""{1:dd/MM/yyyy}"",""{2}""", c, New Date(2024, 1, 1).AddDays(3 * c), If(c Mod 4 = 0, "", "TIME" & c))))
                     ' The lottery is switched in the toolbar before the draws list opens from
                     ' menu m1_2.
                     Principal.tsLoterias.SelectedItem = "Timemania"
                     Principal.ItensMenu("m1_2", Color.Black)
                     Dim f = Ultimo(Of LordaVio.fm1_concursos)()
                     Assert.Equal(Loteria.UltConc, f.Lista.Items.Count)
                     ' The fourth row is draw 4, which has no team, so no "(team)" suffix appears;
                     ' the fifth row, draw 5, ends with "(TIME5)".
                     Assert.DoesNotContain("(", f.Lista.Items(3).SubItems(2).Text)
                     Assert.EndsWith("(TIME5)", f.Lista.Items(4).SubItems(2).Text)
                     ' The first two numbers of draw 1 become an "a-b" filter; each row left after
                     ' the filter must hold both numbers.
                     Dim n = Loteria.ConcursosOC(1).Split("|"c)
                     f.dFiltro.Text = n(0) & "-" & n(1)
                     f.bAtualizar.PerformClick()
                     Assert.NotEmpty(f.Lista.Items)
                     For Each i As ListViewItem In f.Lista.Items
                         ' The numbers are two digits long, and the trailing bar makes the match
                         ' fall on a whole number, so "05|" does not match inside "15|".
                         Assert.Contains(n(0) & "|", Loteria.ConcursosOC(CInt(i.Text)))
                         Assert.Contains(n(1) & "|", Loteria.ConcursosOC(CInt(i.Text)))
                     Next
                     f.bExportar.PerformClick()
                     ' The export file name joins the lottery prefix "tm" and the last draw
                     ' number.
                     Dim arq = DirCombs & "tm_concursosOC_" & Loteria.UltConc & ".arfl"
                     Dim linhas = IO.File.ReadAllLines(arq)
                     ' The export layout is: the draw count on the first line, then one quoted
                     ' draw per line, with a quoted "#INFS#" line further on.
                     Assert.Equal(CStr(Loteria.UltConc), linhas(0))
                     Assert.Equal("""" & Loteria.ConcursosOC(1) & """", linhas(1))
                     Assert.Contains("""#INFS#""", linhas)
                     f.bImprimir.PerformClick()
                     ' The print window receives one report line per list row.
                     Assert.Equal(f.Lista.Items.Count, Relatorio().Retrato.Linhas)
                     IO.File.Delete(arq)
                     ' The OS_ counterpart of the export file is deleted too, and Lotofácil is
                     ' selected again for the other tests.
                     IO.File.Delete(arq.Replace("OC_", "OS_"))
                     Principal.tsLoterias.SelectedItem = "Lotofácil"
                 End Sub)
    End Sub

    ' Lotomania from a combs file: 100 may come as "100" or as "00" and is kept as 100, last in ascending order.
    <Fact>
    Public Sub BaseAlternativaDeArquivoDeCombinacoes()
        Executar(Sub()
                     Dim arq = DirCombs & "lm_base_001.arfl"
                     ' d(a, q) gives q consecutive two-digit numbers from a, each followed by a
                     ' bar: d(9, 3) = "09|10|11|".
                     Dim d As Func(Of Integer, Integer, String) = Function(a, q) String.Concat(Enumerable.Range(a, q).Select(Function(x) x.ToString("00") & "|"))
                     ' A header of 3, then three 20-number draws: 09–27 plus 100; "00" then 01–18
                     ' plus 99; 01–20. After those comes the "#INFS#" line.
                     IO.File.WriteAllLines(arq, {"3", """" & d(9, 19) & "100|""", """00|" & d(1, 18) & "99|""", """" & d(1, 20) & """", """#INFS#"""})
                     Principal.tsLoterias.SelectedItem = "Lotomania"
                     Principal.ItensMenu("m1_7", Color.Black)
                     Dim f = Ultimo(Of LordaVio.fm1_base)()
                     ' Importing with no file chosen must leave the alternate base unset.
                     f.bImportar.PerformClick()
                     Assert.Equal("", Loteria.ArquivoCFD)
                     f.dArquivo.SelectedItem = "lm_base_001.arfl"
                     f.bImportar.PerformClick()
                     ' Three draws are loaded from the chosen file.
                     Assert.Equal(3, Loteria.UltConc)
                     Assert.Equal(d(9, 19) & "100|", Loteria.ConcursosOC(1))
                     ' The leading "00" of draw 2 becomes 100 and moves to the end, after 99.
                     Assert.Equal("01|" & d(2, 17) & "99|100|", Loteria.ConcursosOC(2))
                     Principal.tsLoterias.SelectedItem = "Lotofácil"
                     ' Switching the lottery drops the alternate base.
                     Assert.Equal("", Loteria.ArquivoCFD)
                     IO.File.Delete(arq)
                 End Sub)
    End Sub

    ' Quina with 120 draws (the simulation needs at least 100).
    <Fact>
    Public Sub SimularSomenteSelecionadosERestaurar()
        Executar(Sub()
                     ' 120 Quina draws: draw c holds c Mod 16 + 1 + 16·i for i = 0..4 (draw 1:
                     ' 02|18|34|50|66|), sorted and drawn order the same, dated 3·c days after 1
                     ' Jan 2020.
                     IO.File.WriteAllLines(DirArquivos & "quina.arfl", Enumerable.Range(1, 120).Select(Function(c)
                         Dim nums = String.Concat(Enumerable.Range(0, 5).Select(Function(i) (c Mod 16 + 1 + 16 * i).ToString("00") & "|"))
                         Return String.Format("""{0}"",""{1:dd/MM/yyyy}"",""{2}"",""{2}"",""1,50|2,50|3,50|4,50|""", c, New Date(2020, 1, 1).AddDays(3 * c), nums)
                     End Function))
                     Principal.tsLoterias.SelectedItem = "Quina"
                     Principal.ItensMenu("m1_8", Color.Black)
                     Dim f = Ultimo(Of LordaVio.fm1_simular)()
                     ' All draws start checked.
                     Assert.Equal(120, f.Lista.CheckedItems.Count)
                     f.dUltimo.Value = 110
                     f.bSelecionar.PerformClick()
                     ' Draw 2 is unchecked among the draws selected up to 110, leaving 109 to
                     ' simulate.
                     f.Lista.Items(1).Checked = False
                     f.bAtivarSomente.PerformClick()
                     Assert.Equal(109, Loteria.UltConc)
                     ' During the simulation the full draw count is kept apart from the active
                     ' one.
                     Assert.Equal(120, Loteria.UltConcN)
                     ' Draw 2 was left out, so the second active draw is draw 3, dated 1 Jan 2020
                     ' + 9 days.
                     Assert.Equal(Format(New Date(2020, 1, 10), "dd/MM/yyyy"), Loteria.DataCnc(2))
                     f.bImprimir.PerformClick()
                     Assert.Equal(109, Relatorio().Retrato.Linhas)
                     ' Manual entry ends the simulation and offers the draw after the whole base.
                     Principal.ItensMenu("m1_6", Color.Black)
                     Dim m = Ultimo(Of LordaVio.fm1_manual)()
                     ' 120 + 1.
                     Assert.Equal("121", m.dConcurso.Text)
                     Assert.Equal(120, Loteria.UltConc)
                     m.Close()
                     ' The selection can be simulated again after manual entry, and Ativar brings
                     ' back all 120 draws.
                     f.bAtivarSomente.PerformClick()
                     Assert.Equal(109, Loteria.UltConc)
                     f.bAtivar.PerformClick()
                     Assert.Equal(120, Loteria.UltConc)
                     Principal.tsLoterias.SelectedItem = "Lotofácil"
                 End Sub)
    End Sub

    ' fm1_loterias_a from the menu, with the given lottery focused.
    Private Function Lista(id As String) As LordaVio.fm1_loterias_a
        ' First throws when no row has that id, which fails the calling test.
        Principal.ItensMenu("m1_1", Color.Black)
        Dim f = Ultimo(Of LordaVio.fm1_loterias_a)()
        f.Lista.FocusedItem = f.Lista.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = id)
        f.Lista.FocusedItem.Selected = True
        Return f
    End Function

    ' fm1_loterias_b under its own key, as fm1_loterias_a's admin buttons open it.
    Private Function AbrirB(ida As Integer, operacao As MileLio.Formulario.TipoOperacao, infc1 As String) As LordaVio.fm1_loterias_b
        ' The key gets its id, operation and InfC1 before the form is built with it and activated.
        Dim k = Formulario.AdquirirChave()
        Formulario.Chave(k).Ativo = True
        Formulario.Chave(k).IDA = ida
        Formulario.Chave(k).Status = 1
        Formulario.Chave(k).DataIDA = Now
        Formulario.Chave(k).Operacao = operacao
        Formulario.Chave(k).InfC1 = infc1
        Formulario.Chave(k).Formulario = New LordaVio.fm1_loterias_b(k)
        AtivarFormulario(k)
        Return Formulario.Chave(k).Formulario
    End Function

    ''' <summary>
    ''' The last form of type T among the main window's MDI children; Last throws when none is open.
    ''' </summary>
    Private Function Ultimo(Of T As Form)() As T
        Return Principal.MdiChildren.OfType(Of T)().Last()
    End Function

    ' The report data handed to the print window opened last.
    Private Function Relatorio() As LordaVio.mdVariaveis.strImpInformacoes
        Dim imp = Ultimo(Of LordaVio.fmImpInformacoes)()
        ' The key that owns the print window is looked up and its Objeto1 read; with no matching
        ' key FindIndex gives -1 and indexing fails.
        Dim r = Formulario.Chave(Array.FindIndex(Formulario.Chave, Function(c) c.Formulario Is imp)).Objeto1
        ' The window is closed after the data is read so that it does not pile up for later tests.
        imp.Close()
        Return r
    End Function
End Class
