Imports System.Reflection
Imports LordaVio.mdVariaveis

' Draw analyses (fm2_*), each through its menu item on a small hand-worked set of draws.
Public Class AnalisesTests
    ' Mega Sena, 7 draws.
    Private Shared ReadOnly A As String() = {"10 20 30 40 50 60", "01 02 04 08 16 32", "03 07 11 15 40 59", "05 09 22 37 44 58",
                                             "02 13 27 31 46 57", "06 12 25 33 49 52", "14 18 23 35 41 55"}
    ' Mega Sena, 5 draws.
    Private Shared ReadOnly B As String() = {"01 02 03 04 05 06", "01 07 08 09 10 11", "01 07 12 13 14 15", "02 07 16 17 18 19", "02 20 21 22 23 24"}
    ' Quina, 3 draws.
    Private Shared ReadOnly C As String() = {Seq(1, 5), "01 " & Seq(12, 4), Seq(21, 5)}
    ' Lotofácil, 3 draws: the first cycle closes on draw 2.
    Private Shared ReadOnly E As String() = {Seq(1, 15), Seq(11, 15), Seq(1, 15)}

    <Fact>
    Public Sub ContagemDasCasasDoMeioNaListaENoGrafico()
        ComSorteios(3, C,
                    Sub()
                        Dim f = Abrir(Of LordaVio.fm2_contagem)("m2_1_1")
                        ' Quina has 5 houses: the middle third is houses 2 and 3.
                        f.cCasaIF.SelectedIndex = 2
                        f.bAtualizar.PerformClick()
                        ' The rows are sorted before comparing, so only the numbers and their
                        ' counts are checked, not the list's order.
                        Dim linhas = f.Lista.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text).OrderBy(Function(s) s)
                        ' The middle houses of the three Quina draws are 02 and 03 (01 02 03 04
                        ' 05), 12 and 13 (01 12 13 14 15), and 22 and 23 (21 22 23 24 25), each
                        ' seen once.
                        Assert.Equal({"02=1", "03=1", "12=1", "13=1", "22=1", "23=1"}, linhas)
                        ' The chart is compared with the same sorted "number=count" texts, so the
                        ' Saidas series must carry exactly the list's counts.
                        Assert.Equal(linhas, Pontos(f.Grafico.Series("Saidas")).OrderBy(Function(s) s))
                    End Sub)
    End Sub

    ' As the quick game (fm3_jrselecao) calls it: hidden, its options in the key (50 draws asked, 3 there), the best 5
    ' read from InfC5: the "Quente!" ones (12-15: last in draw 2, every 2 draws) first, then the rest in the list's order.
    <Fact>
    Public Sub ContagemComoAjudanteDevolveOsQuentesEmInfC5()
        ComSorteios(3, C,
                    Sub()
                        Dim k = Formulario.AdquirirChave()
                        Formulario.Chave(k).Ativo = True
                        Dim f As New LordaVio.fm2_contagem(k) With {.ShowInTaskbar = False, .WindowState = FormWindowState.Minimized}
                        Formulario.Chave(k).InfC1 = 1 : Formulario.Chave(k).InfC2 = 1
                        Formulario.Chave(k).InfC3 = "50" : Formulario.Chave(k).InfC4 = "Q5"
                        Try
                            f.Show()
                            Dim nums = Formulario.Chave(k).InfC5.Split("*"c)
                            ' Only the first four are sorted, so the order among the hot numbers
                            ' is not checked. The fifth must be 01, and the empty last element
                            ' means InfC5 ends with an asterisk.
                            Assert.Equal({"12", "13", "14", "15", "01", ""}, nums.Take(4).OrderBy(Function(s) s).Concat(nums.Skip(4)))
                        Finally
                            f.Close()
                        End Try
                        ' Closing the helper form must leave its key inactive again.
                        Assert.False(Formulario.Chave(k).Ativo)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GruposPorLinhaColunaParidadePrimosEGradiente()
        ComSorteios(2, A, Sub()
                              Dim g = Abrir(Of LordaVio.fm2_grupos)("m2_2_1")
                              Assert.Equal("11", g.ListaA.Items(0).SubItems(1).Text)
                              ' Draw 2 (01 02 04 08 16 32) by card row of ten: 01, 02, 04 and 08
                              ' in row 1, 16 in row 2 and 32 in row 4, giving 04-01-00-01-00-00.
                              Assert.Equal("04-01-00-01-00-00", Padrao(g, "0002"))
                              g = Abrir(Of LordaVio.fm2_grupos)("m2_2_2")
                              ' Column 1 of the card (01, 11, 21, 31, 41, 51) is hit 4 times: 01
                              ' in draw 2, 11 in draw 3, 31 in draw 5 and 41 in draw 7.
                              Assert.Equal({"01-11-21-31-41-51", "4"}, {g.ListaA.Items(0).Text, g.ListaA.Items(0).SubItems(1).Text})
                              ' Draw 3 (03 07 11 15 40 59) has one even number and five odd ones,
                              ' giving 01-05. It has four primes (03, 07, 11, 59) and two others,
                              ' giving 04-02.
                              Assert.Equal("01-05", Padrao(Abrir(Of LordaVio.fm2_grupos)("m2_2_3"), "0003"))
                              Assert.Equal("04-02", Padrao(Abrir(Of LordaVio.fm2_grupos)("m2_2_7"), "0003"))
                          End Sub)
        ' Gradient: the how-many-draws box is closed (all draws); the first group is the most drawn third (25 / 3: 8 numbers).
        ComSorteios(1, E, Sub()
                              Dim n = Mensagens.Count
                              Dim g = Abrir(Of LordaVio.fm2_grupos)("m2_2_6")
                              ' Mensagens(n) is the first message recorded after the count was
                              ' taken, so opening the gradient must begin with an input box.
                              Assert.StartsWith("InputBox", Mensagens(n))
                              Dim grupo = g.ListaA.Items(0).Text.Split("-"c)
                              Assert.Equal(8, grupo.Length)
                              Assert.Equal(5, grupo.Intersect(Seq(11, 5).Split(" "c)).Count())
                              ' In the draws 1-15, 11-25 and 1-15, numbers 11 to 15 come out 3
                              ' times and 01 to 10 twice. The top 8 are 11 to 15 plus three from
                              ' 01 to 10, so 5 × 3 + 3 × 2 = 21.
                              Assert.Equal("21", g.ListaA.Items(0).SubItems(1).Text)
                          End Sub)
    End Sub

    ' Ratio 10 runs of 3, 4 and 5 in draw 1 (above Mega Sena's 6 marks), ratio 4 in draw 3, geometric ratio 2 in draw 2.
    <Fact>
    Public Sub ProgressoesAritmeticasEGeometricas()
        ComSorteios(2, A, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_progressoes)("m2_2_5")
                              ' The text before " - Exemplo" is kept, so the example part is not
                              ' checked. The row of empty texts separates the arithmetic rows from
                              ' the geometric ones.
                              Assert.Equal({"PA - Razão: 4 - Sequência: 3=1/1", "PA - Razão: 10 - Sequência: 3=3/1", "PA - Razão: 10 - Sequência: 4=2/1",
                                            "PA - Razão: 10 - Sequência: 5=1/1", " = / ", "PG - Razão: 2 - Sequência: 3=3/1",
                                            "PG - Razão: 2 - Sequência: 4=2/1", "PG - Razão: 2 - Sequência: 5=1/1"},
                                           f.Lista.Items.Cast(Of ListViewItem)().Select(Function(i) Split(i.Text, " - Exemplo")(0) & "=" & i.SubItems(1).Text & "/" & i.SubItems(2).Text))
                          End Sub)
    End Sub

    ' Lotomania keeps 00 as 100: draws 1 and 2 hold 40 distinct numbers (not 39, "10" is not "100"); 100 repeats in draw 3.
    <Fact>
    Public Sub RepeticaoNumericaContaDistintosEPizza()
        ComSorteios(4, {Seq(1, 20), "00 " & Seq(21, 19), "00 " & Seq(41, 19)},
                    Sub()
                        Dim f = Abrir(Of LordaVio.fm2_repnumerica)("m2_3_1")
                        f.dConsiderar.Value = 2
                        f.bPesquisar.PerformClick()
                        Dim l = Item(f.Lista, "3")
                        ' Draws 1 and 2 hold 20 + 20 distinct numbers, which is 40 of Lotomania's
                        ' 100, or 40%. Draw 3 repeats one of them, 100.
                        Assert.Equal({"01", "40 - 40%"}, {l.SubItems(1).Text, l.SubItems(2).Text})
                        ' Only rows whose text starts with "P" are kept, with the rest of the text
                        ' as a number, so "P1" becomes "1=1" and can be compared with the Pertence
                        ' chart points.
                        Dim p = f.Lista2.Items.Cast(Of ListViewItem)().Where(Function(i) i.Text.StartsWith("P")).Select(Function(i) CInt(i.Text.Substring(1)) & "=" & i.SubItems(1).Text)
                        Assert.Equal({"1=1"}, p)
                        Assert.Equal(p, Pontos(f.Grafico.Series("Pertence")))
                    End Sub)
    End Sub

    <Fact>
    Public Sub RepeticaoDeCasasNosConcursosAnteriores()
        ComSorteios(2, B, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_repcasas)("m2_4")
                              f.dConsiderar.Value = 2
                              f.bPesquisar.PerformClick()
                              ' 01 and 07 are the numbers of draw 3 (01 07 12 13 14 15) that
                              ' appear in draws 1 and 2.
                              Assert.Equal("3,3,2,1,0,0,0,0,01-07", Linha(Item(f.Lista, "3")))
                          End Sub)
    End Sub

    <Fact>
    Public Sub NumerosPorCasa()
        ComSorteios(2, A, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_numcasa)("m2_5_1")
                              For Each i As ListViewItem In f.Lista.Items
                                  ' The numbers in the first house of the seven draws (10, 01, 03,
                                  ' 05, 02, 06, 14) each appear once in 7 draws, which is 1 / 7 =
                                  ' 14.3% with a comma as decimal separator. Every other number
                                  ' shows "-".
                                  Assert.Equal(If({"01", "02", "03", "05", "06", "10", "14"}.Contains(i.Text), "14,3", "-"), i.SubItems(1).Text)
                              Next
                          End Sub)
    End Sub

    ' Sums 210 63 135 175 176 177 186: the median is the 4th of 7; below 100 draws every draw is plotted.
    <Fact>
    Public Sub SomatorioMedianaELinhaDosConcursos()
        ComSorteios(2, A, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_somatorio)("m2_6")
                              ' Rows 4, 5 and 6 must hold 210 (draw 1, the largest sum), 63 (draw
                              ' 2, the smallest) and 176 (draw 5, the 4th of the 7 sums sorted).
                              Assert.Equal({"210", "63", "176"}, {4, 5, 6}.Select(Function(i) f.ListaA.Items(i).SubItems(1).Text))
                              Dim somas = f.ListaB.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text)
                              ' The list runs from the newest draw down to the oldest.
                              Assert.Equal({"7=186", "6=177", "5=176", "4=175", "3=135", "2=63", "1=210"}, somas)
                              Assert.Equal(somas, Pontos(f.Grafico.Series("Concursos")))
                          End Sub)
    End Sub

    ' The first colour wins: 02 is in both filters and stays green.
    <Fact>
    Public Sub VisualMarcaAsCoresDosFiltros()
        ComSorteios(2, A, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_visual)("m2_7_1")
                              f.dFiltro1.Text = "02-10-20"
                              f.dFiltro2.Text = "02-13-25"
                              f.bPesquisar.PerformClick()
                              Dim l = Item(f.Lista, "5")
                              ' In draw 5 (02 13 27 31 46 57), sub-item 2 is number 02, which is
                              ' in both filters, and sub-item 13 is number 13, which is only in
                              ' filter 2.
                              Assert.Equal({"X", "X"}, {l.SubItems(2).Text, l.SubItems(13).Text})
                              Assert.Equal({Color.LightGreen, Color.LightPink}, {l.SubItems(2).BackColor, l.SubItems(13).BackColor})
                          End Sub)
    End Sub

    <Fact>
    Public Sub CiclosFechadosEPrevisao()
        ComSorteios(1, E, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_ciclos)("m2_8")
                              Assert.Equal({"1,2,1,2"}, f.ListaA.Items.Cast(Of ListViewItem)().Select(AddressOf Linha))
                              Assert.Equal({"2", "3", "2", "5 (2)"}, {f.lUCiclo.Text, f.lPrimeiro.Text, f.lMedia.Text, f.lUltimo.Text})
                              ' Grafico is not public on fm2_ciclos, so it is read by reflection.
                              ' The result is late bound, which lets Series("Ciclos") be called
                              ' without a cast.
                              Dim grafico = GetType(LordaVio.fm2_ciclos).GetProperty("Grafico", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                              Assert.Equal({"2=1"}, Pontos(grafico.Series("Ciclos")))
                          End Sub)
    End Sub

    <Fact>
    Public Sub BinarioPorLinhaDoCartao()
        ComSorteios(2, A, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_binario)("m2_9")
                              Assert.Equal("512-512-512-512-512-512", Item(f.ListaA, "1").SubItems(1).Text)
                              ' Each card row's hits become a bit mask with column k worth
                              ' 2^(k-1). In draw 2, row 1 holds 01, 02, 04 and 08, so 1 + 2 + 8 +
                              ' 128 = 139. Row 2 holds 16, giving 32, and row 4 holds 32, giving
                              ' 2. In draw 1, every number sits in column 10, so each row is 512.
                              Assert.Equal("139-032-000-002-000-000", Item(f.ListaA, "2").SubItems(1).Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub RepeticaoNumericaEmSequencia()
        ComSorteios(2, B, Sub()
                              Dim f = Abrir(Of LordaVio.fm2_repnumericaseq)("m2_10")
                              f.dConsiderar.Value = 5
                              f.bPesquisar.PerformClick()
                              For Each esperado In {"01=3 de 3", "02=2 de 3", "07=3 de 3"}
                                  For Each tipo In {"Menor", "Maior"}
                                      ' The first two characters of each expected entry are the
                                      ' number. The rest is the text that both its smallest and
                                      ' its largest repetition rows must show.
                                      Assert.Equal(esperado.Substring(3), Item(f.Lista, tipo & " repetição do número " & esperado.Substring(0, 2)).SubItems(1).Text)
                                  Next
                              Next
                          End Sub)
    End Sub

    ' On the current Lotofácil draws (at least 25): trains on the XOR table, then a batch test (Teste) stopped mid-run
    ' leaves Processar usable.
    <Fact>
    Public Sub RedesNeuraisTreinamPreveemETesteParadoLiberaProcessar()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm2_redesneurais)("m2_11")
                     ' ThRna is a private field read anew on each call, so the waits below see
                     ' whichever thread the form is running at that moment.
                     Dim treino = Function() CType(GetType(LordaVio.fm2_redesneurais).GetField("ThRna", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Threading.Thread)
                     Try
                         f.cbModelos.SelectedItem = "T01: Teste XOR"
                         Assert.Equal({"0|0|,0", "0|1|,1", "1|0|,1", "1|1|,0"}, f.Lista.Items.Cast(Of ListViewItem)().Take(4).Select(AddressOf Linha))
                         Assert.Equal("-1", f.Lista.Items(4).SubItems(1).Text)
                         ' The first click starts training on the XOR model. The second click, 3
                         ' seconds later, stops it, and the wait lets the thread end before the
                         ' status is checked.
                         f.bAtualizar.PerformClick()
                         Aguardar(3000)
                         f.bAtualizar.PerformClick()
                         Esperar(Function() Not treino().IsAlive)
                         Assert.Contains("Previsão", f.dStatus.Text)
                         f.cbModelos.SelectedIndex = f.cbModelos.FindStringExact("A01: Casa sorteada, Nº 01")
                         f.dStatus.Text = ""
                         ' The batch test is started and stopped after 2 seconds. The wait then
                         ' needs both the button text back at "Processar" and no live thread, and
                         ' the button must end up enabled.
                         f.bTeste.PerformClick()
                         Aguardar(2000)
                         f.bTeste.PerformClick()
                         Esperar(Function() f.bAtualizar.Text = "Processar" AndAlso Not treino().IsAlive)
                         Assert.Contains("Previsão", f.dStatus.Text)
                         Assert.True(f.bAtualizar.Enabled)
                     Finally
                         f.Close()
                     End Try
                 End Sub)
    End Sub

    ' A start after the end falls back to the start's minimum (draws after the Adaptar maximum).
    <Fact>
    Public Sub ScoreProgressivoComInicioDepoisDoFim()
        ' Builds 30 Lotofácil draws: draw c takes ((c + 2i) mod 25) + 1 for i from 0 to 14. These
        ' are 15 distinct numbers, because 2i mod 25 gives 0, 2, ..., 24, 1, 3. For c = 1 they are
        ' 01 to 15 odd plus 02 and 04.
        ComSorteios(1, Enumerable.Range(1, 30).Select(Function(c) String.Join(" ", Enumerable.Range(0, 15).Select(Function(i) ((c + 2 * i) Mod 25 + 1).ToString("00")).OrderBy(Function(s) s))).ToArray(),
                    Sub()
                        Dim f = Abrir(Of LordaVio.fm2_scoreprogressivo)("m2_12")
                        f.dInicioC.Value = 25
                        f.dFinalC.Value = 20
                        f.bAtualizar.PerformClick()
                        Assert.Equal(f.dInicioC.Minimum, f.dInicioC.Value)
                        Assert.Equal("Analisar", f.bAtualizar.Text)
                        ' The row count is tied to the two boxes' values after the correction, not
                        ' to the 25 and 20 typed in.
                        Assert.Equal(CInt(f.dFinalC.Value - f.dInicioC.Value) + 2, f.Lista.Items.Count)
                    End Sub)
    End Sub

    ' Runs the body with the draws (one "NN NN ..." text each) as the results of lottery id (1 Lotofácil, 2 Mega Sena,
    ' 3 Quina, 4 Lotomania), loaded as the active one (AtivarLoteria shows its name in the lottery list, which switches to
    ' it); then closes the windows it opened, puts the results file back and reloads Lotofácil.
    Private Sub ComSorteios(id As Integer, sorteios As String(), corpo As Action)
        Executar(Sub()
                     ' Only ids 1 to 4 are valid. Any other id falls outside the name array and
                     ' throws before the file is touched.
                     Dim arq = DirArquivos & {"lotofacil", "megasena", "quina", "lotomania"}(id - 1) & ".arfl"
                     ' The original bytes and the windows already open are kept, so the Finally
                     ' block can restore the file and close only the windows the body opened.
                     Dim original = IO.File.ReadAllBytes(arq), abertas = Principal.MdiChildren
                     Try
                         IO.File.WriteAllLines(arq, sorteios.Select(Function(s, i) String.Format("""{0}"",""{1:dd/MM/yyyy}"",""{2}|"",""{2}|"",""{3}""",
                             i + 1, New Date(2024, 1, 1).AddDays(3 * i), s.Replace(" ", "|"), String.Concat(Enumerable.Repeat("1,50|", {5, 3, 4, 7}(id - 1))))))
                         LordaVio.AtivarLoteria(id, Nothing)
                         ' The load must report as many draws as were written, or the body would
                         ' run on other data.
                         Assert.Equal(sorteios.Length, Loteria.UltConc)
                         corpo()
                     Finally
                         For Each f In Principal.MdiChildren.Except(abertas).ToList()
                             f.Close()
                         Next
                         IO.File.WriteAllBytes(arq, original)
                         ' Reloading lottery 1 after the file is restored leaves the active
                         ' lottery as the other tests expect, even when the body failed.
                         LordaVio.AtivarLoteria(1, Nothing)
                     End Try
                 End Sub)
    End Sub

    ' "NN NN ..." of n numbers from a.
    Private Shared Function Seq(a As Integer, n As Integer) As String
        Return String.Join(" ", Enumerable.Range(a, n).Select(Function(x) x.ToString("00")))
    End Function

    Private Function Item(lista As ListView, texto As String) As ListViewItem
        ' Single throws both when no row and when several rows have the text, so a lookup also
        ' checks that the row is unique.
        Return lista.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = texto)
    End Function

    ' The row's texts, comma-joined.
    Private Function Linha(i As ListViewItem) As String
        Return String.Join(",", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
    End Function

    ' The pattern of a draw in fm2_grupos's ListaC.
    Private Function Padrao(g As LordaVio.fm2_grupos, conc As String) As String
        Return Item(g.ListaC, conc).SubItems(1).Text
    End Function

    ' The chart points as "x=y" (a text x is the point's label).
    Private Function Pontos(s As DataVisualization.Charting.Series) As String()
        ' A point added with a text X keeps that text as its label, so category points read as
        ' "label=y" and numeric ones as "x=y".
        Return s.Points.Select(Function(p) If(p.AxisLabel, CStr(p.XValue)) & "=" & p.YValue).ToArray()
    End Function

    Private Sub Esperar(condicao As Func(Of Boolean))
        Dim fim = Now.AddSeconds(20)
        ' On timeout the loop just returns without failing. The assertions after each wait are
        ' what catch a thread that never ended.
        Do Until condicao() OrElse Now > fim
            Aguardar(50)
        Loop
    End Sub
End Class
