Imports LordaVio.mdVariaveis

' Generators (the quick game's pool too), combination analyses and combination management. Each generator
' writes a small combs/ file whose combinations are worked out by hand below. The rename prompt is answered empty, so
' the generated name is kept and given in the last message ("Arquivo: …").
Public Class CombinacoesTests
    <Fact>
    Public Sub FechadaComFixoGeraTodasAsCombinacoes()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_fechada)("m3_1")
                     ' ListaN is zero-based, so item n-1 is number n; checking 02..16 gives
                     ' fifteen free numbers, and item 0 of ListaNF (number 01) is selected and
                     ' then checked as the fixed one.
                     For n = 2 To 16 : f.ListaN.SetItemChecked(n - 1, True) : Next
                     f.ListaNF.SelectedIndex = 0 : f.ListaNF.SetItemChecked(0, True)
                     f.dGarantir.SelectedItem = "15"
                     Aguardar(300)
                     f.bProcessar.PerformClick()
                     f.Close()
                     ' 01 fixed and 14 of 02..16: 02..16 less x, x from 16 down to 2.
                     Dim l = Linhas(Gerado())
                     Assert.StartsWith(Loteria.Prefixo & "_Fechada[15-1-15-15]_", Gerado())
                     ' The first line is the bet count: 14 of the 15 free numbers gives C(15,14) =
                     ' 15 bets, each with 01 added.
                     Assert.Equal(15, CInt(l(0)))
                     ' Range(2, 15) is 2..16, and Reverse makes the first bet the one without 16
                     ' and the fifteenth the one without 02, so the file order itself is checked.
                     Assert.Equal(Enumerable.Range(2, 15).Reverse().Select(Function(x) Faixa(1, 16, x)), l.Skip(1).Take(15))
                     ' After the bets come the trailer marker and the generator's name; index 18
                     ' is not checked, and the parameters start at index 19.
                     Assert.Equal({"#INFS#", "Fechada"}, l.Skip(16).Take(2))
                     ' The summary keeps the guarantee, the fixed numbers and the free numbers in
                     ' that order, matching what the form was given.
                     Assert.Equal({"15", "01|", Faixa(2, 16)}, l.Skip(19))
                 End Sub)
    End Sub

    ' Casas 1..13 hold their own number, casa 14 {14,17,18}, casa 15 {15,17}: the odometer also reaches 17|17 and 18|17,
    ' which are not bets. Especial 1 marks each number of the last draw in its casa, Lotomania's 100 too.
    <Fact>
    Public Sub FechadaCasaGeraSoApostasCrescentesEEspecialMarcaOsNumerosNasCasas()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_fechadacasa)("m3_2")
                     For c = 1 To 13 : Casa(f.ListaN, c, c) : Next
                     Casa(f.ListaN, 14, 14) : Casa(f.ListaN, 14, 17) : Casa(f.ListaN, 14, 18) : Casa(f.ListaN, 15, 15) : Casa(f.ListaN, 15, 17)
                     f.dGarantir.SelectedItem = "15"
                     f.bProcessar.PerformClick()
                     f.Close()
                     Dim l = Linhas(Gerado())
                     ' The odometer gives six pairs for casas 14 and 15: 14|15, 14|17, 17|15,
                     ' 17|17, 18|15 and 18|17. Only 14|15 and 14|17 rise strictly, so the count is
                     ' 2, zero-padded to ten digits.
                     Assert.Equal({"0000000002", Faixa(1, 15), Faixa(1, 14) & "17|", "#INFS#", "FechadaCasa"}, l.Take(5))
                     ' Index 5 is not checked; the summary starts with the guarantee.
                     Assert.Equal("15", l(6))
                     Try
                         ' Choosing Lotomania in the main toolbar switches the active lottery, so
                         ' Loteria's draws and sizes below are Lotomania's; the Finally switches
                         ' back to Lotofácil.
                         Principal.tsLoterias.SelectedItem = "Lotomania"
                         ' The last draw is overwritten with 01..19 plus 100, so Especial 1 has
                         ' known numbers to mark.
                         Loteria.ConcursosOC(Loteria.UltConc) = Faixa(1, 19) & "100|"
                         f = Abrir(Of LordaVio.fm3_fechadacasa)("m3_2")
                         f.bEspecial1.PerformClick()
                         ' With 100 items per casa, number n in casa c is item (c-1)*100+n-1. Casa
                         ' c holding number c is therefore (c-1)*101, and 100 in casa 20 is
                         ' 1900+99 = 1999.
                         Assert.Equal(Enumerable.Range(1, 19).Select(Function(n) (n - 1) * 101).Concat({1999}), f.ListaN.CheckedIndices.Cast(Of Integer)())
                         ' The label keeps 100 as three digits rather than wrapping it to 00.
                         Assert.Equal("C:20 - N:100", f.ListaN.Items(1999))
                         f.Close()
                         ' Especial 2 on Mega Sena's draws, one colour: a casa may hold more of its numbers than there are casas.
                         Principal.tsLoterias.SelectedItem = "Mega Sena"
                         f = Abrir(Of LordaVio.fm3_fechadacasa)("m3_2")
                         ' Both prompt answers are queued before the click, in the order the
                         ' prompts come: the last draw's number, then 5.
                         Respostas.Enqueue(CStr(Loteria.UltConc)) : Respostas.Enqueue("5")
                         f.bEspecial2.PerformClick()
                         ' The check passes when at least one casa from 1 to QtdMarca has more
                         ' checked items than QtdMarca. Items are matched to a casa by their
                         ' "C:cc" prefix.
                         Assert.Contains(Enumerable.Range(1, Loteria.QtdMarca), Function(c) f.ListaN.CheckedItems.Cast(Of String)().Count(Function(s) s.StartsWith("C:" & c.ToString("00"))) > Loteria.QtdMarca)
                         f.Close()
                     Finally
                         Principal.tsLoterias.SelectedItem = "Lotofácil"
                     End Try
                 End Sub)
    End Sub

    ' 16 numbers a bet, 4 of 5 groups of 4 (flexible: the 5th has 5). Groups 4 and 5 share 16, so every choice with
    ' both has 16 numbers once the repeat is removed; 1-2-3-5 has 17 and is left out.
    <Fact>
    Public Sub FechadaGrupoTiraRepetidosECobraApostaMultipla()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_fechadagrupo)("m3_3")
                     f.dQMConf.Value = 16
                     ' The items of dGrupo are Decimals, so 4D is needed for the selection to
                     ' match; an Integer 4 is not equal to them.
                     f.dGrupo.SelectedItem = 4D
                     f.dQG.Value = 5
                     f.ckFlexivel.Checked = True
                     Dim grupos = {Enumerable.Range(1, 4), Enumerable.Range(5, 4), Enumerable.Range(9, 4), Enumerable.Range(13, 4), Enumerable.Range(16, 5)}
                     For g = 0 To 4
                         ' ListaNG holds NTotal items per group, so number n in zero-based group g
                         ' is item g*NTotal+n-1. With Lotofácil's 25 numbers, 16 in the fifth
                         ' group is item 4*25+15 = 115.
                         For Each n In grupos(g) : f.ListaNG.SetItemChecked(g * Loteria.NTotal + n - 1, True) : Next
                     Next
                     f.bProcessar.PerformClick()
                     ' The label prices all four bets, each at PropAposta for 16 numbers, in the
                     ' same number format the form uses.
                     Assert.Contains("(Valor atual: R$ " & Format(4 * Loteria.PropAposta(16), "###,###,##0.00") & ")", f.lQtdComb.Text)
                     f.Close()
                     Dim l = Linhas(Gerado())
                     ' The five ways of taking 4 of the 5 groups are 1234, 1235, 1245, 1345 and
                     ' 2345. They give 01..16 (16 numbers), 01..12 and 16..20 (17, dropped),
                     ' 01..08 and 13..20, 01..04 and 09..20, and 05..20. That leaves four bets, in
                     ' this order.
                     Assert.Equal({"0000000004", Faixa(1, 16), Faixa(1, 8) & Faixa(13, 20), Faixa(1, 4) & Faixa(9, 20), Faixa(5, 20), "#INFS#", "FechadaGrupo"}, l.Take(7))
                     ' Index 7 is not checked. The summary holds 4 and 5, a "0|1" field, and the
                     ' groups exactly as entered, each closed by an asterisk, so the shared 16
                     ' appears twice.
                     Assert.Equal({"4", "5", "0|1", "*01|02|03|04|*05|06|07|08|*09|10|11|12|*13|14|15|16|*16|17|18|19|20|*"}, l.Skip(8))
                     ' Especial 2 on draws holding 11-12-13 at casas 11-13, 10-12 and 9-11: three searches return it, and it
                     ' is taken once.
                     Dim sorteios = {Faixa(1, 15), Faixa(1, 16, 10), Faixa(1, 17, 9, 10)}
                     Try
                         ' Every draw is replaced by one of the three patterns, cycling by c Mod
                         ' 3. The Finally calls AtivarLoteria(1, Nothing) again after this
                         ' overwrite.
                         For c = 1 To Loteria.UltConc : Loteria.ConcursosOC(c) = sorteios(c Mod 3) : Next
                         f = Abrir(Of LordaVio.fm3_fechadagrupo)("m3_3")
                         f.dGrupo.SelectedItem = 3D
                         f.bEspecial2.PerformClick()
                         ' Each entry is cut after its first four characters, leaving only the
                         ' group's numbers to compare.
                         Dim lidos = f.ListaGrupos.Items.Cast(Of String)().Select(Function(s) s.Substring(4)).ToList()
                         Assert.Contains("11,12,13", lidos)
                         ' If any group had been taken twice, the distinct count would fall below
                         ' the total.
                         Assert.Equal(lidos.Count, lidos.Distinct().Count())
                         f.Close()
                     Finally
                         LordaVio.AtivarLoteria(1, Nothing)
                     End Try
                 End Sub)
    End Sub

    ' 01..13 fixed; 20..25 barred anywhere, 14 in casa 14 and 16 in casa 15: 9 bets of two of 15..19 remain, all drawn.
    <Fact>
    Public Sub AleatoriaComRegrasNaoRepeteApostas()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_aleatoriaregras)("m3_4")
                     For n = 1 To 13
                         ' Each of 01..13 is both selected and checked as fixed, which leaves two
                         ' of the fifteen places to fill.
                         f.ListaNF.SelectedIndex = n - 1 : f.ListaNF.SetItemChecked(n - 1, True)
                     Next
                     ' In ListaNPC the first block of NTotal items is casa 00, meaning any place,
                     ' so Casa(…, 1, n) bars n everywhere. Block c+1 is casa c, so Casa(…, 15, 14)
                     ' bars 14 in casa 14, as the summary below shows.
                     For n = 20 To 25 : Casa(f.ListaNPC, 1, n) : Next
                     Casa(f.ListaNPC, 15, 14) : Casa(f.ListaNPC, 16, 16)
                     ' Free numbers are 14..19 once 20..25 are barred. 14 could only sit in casa
                     ' 14, where it is barred, so the pairs come from 15..19: C(5,2) = 10. Only
                     ' 15|16 puts 16 in casa 15, which leaves exactly 9, so all of them must be
                     ' drawn.
                     f.dMaxCombs.Value = 9
                     f.bProcessar.PerformClick()
                     f.Close()
                     Dim l = Linhas(Gerado())
                     ' b runs from a+1 to 19, so each pair is listed once in ascending order, and
                     ' 15|16 is excluded.
                     Dim esperadas = From a In Enumerable.Range(15, 5) From b In Enumerable.Range(a + 1, 19 - a) Where Not (a = 15 And b = 16) Select Faixa(1, 13) & Nums(a, b)
                     Assert.Equal(9, CInt(l(0)))
                     ' The bets are drawn at random, so both sides are sorted before they are
                     ' compared.
                     Assert.Equal(esperadas.OrderBy(Function(c) c), l.Skip(1).Take(9).OrderBy(Function(c) c))
                     Assert.Equal({"#INFS#", "AleatorioRegras"}, l.Skip(10).Take(2))
                     ' Index 12 is not checked. The summary holds the fixed numbers, then every
                     ' barred entry with its casa label, with 00 for any place.
                     Assert.Equal({Faixa(1, 13), String.Concat({20, 21, 22, 23, 24, 25}.Select(Function(n) "C:00 - N:" & n & "|")) & "C:14 - N:14|C:15 - N:16|"}, l.Skip(13))
                     ' Especial 1 on Mega Sena's draws, one colour in every casa: a casa may hold more of its numbers than
                     ' there are casas.
                     Try
                         Principal.tsLoterias.SelectedItem = "Mega Sena"
                         f = Abrir(Of LordaVio.fm3_aleatoriaregras)("m3_4")
                         ' As in the Casa test, the answers are the last draw's number and then 5,
                         ' queued before the click.
                         Respostas.Enqueue(CStr(Loteria.UltConc)) : Respostas.Enqueue("5")
                         f.bEspecial1.PerformClick()
                         ' The check passes when some casa from 1 to QtdMarca has more checked
                         ' entries than QtdMarca.
                         Assert.Contains(Enumerable.Range(1, Loteria.QtdMarca), Function(c) f.ListaNPC.CheckedItems.Cast(Of String)().Count(Function(s) s.StartsWith("C:" & c.ToString("00"))) > Loteria.QtdMarca)
                         f.Close()
                     Finally
                         Principal.tsLoterias.SelectedItem = "Lotofácil"
                     End Try
                 End Sub)
    End Sub

    ' Hand-made bets: Personalizada adds a pick to a loaded file; Feeling shows the best follow-ups of each pick.
    <Fact>
    Public Sub PersonalizadaEFeelingSalvamAsApostasEscolhidas()
        Executar(Sub()
                     ' Escrever with two bets and no trailer writes a count of 2 and adds the
                     ' default Personalizada trailer.
                     Dim fonte = Escrever("Fonte", Faixa(1, 15), Faixa(11, 25))
                     Dim p = Abrir(Of LordaVio.fm3_personalizada)("m3_5")
                     p.dArquivo.SelectedItem = fonte
                     p.bAbrir.PerformClick()
                     ' Double-clicking 02..16 on the picking grid builds the fifteen-number pick
                     ' that bAdd appends.
                     For n = 2 To 16 : DuploClique(p.ListaPNF, n) : Next
                     p.bAdd.PerformClick()
                     p.bSalvar.PerformClick()
                     p.Close()
                     ' The saved file keeps the two loaded bets first and the new pick third, so
                     ' the count is 3.
                     Assert.Equal({"3", Faixa(1, 15), Faixa(11, 25), Faixa(2, 16), "#INFS#", "Personalizada"}, Linhas(Gerado()).Take(6))
                     ' Index 7 of the saved file names the source file the bets were loaded from.
                     Assert.Equal(fonte, Linhas(Gerado())(7))

                     Dim f = Abrir(Of LordaVio.fm3_feeling)("m3_8")
                     DuploClique(f.ListaPNF, 1)
                     Dim seguintes = f.ListaF.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
                     ' Picking 01 alone yields between 1 and 12 suggestions, and none of them
                     ' contains 01.
                     Assert.InRange(seguintes.Count, 1, 12)
                     Assert.DoesNotContain(seguintes, Function(t) t.Contains("01"))
                     For n = 2 To 15 : DuploClique(f.ListaPNF, n) : Next
                     ' With fifteen numbers picked, nothing more can follow, so the first row
                     ' reads N/A.
                     Assert.Equal("N/A", f.ListaF.Items(0).Text)
                     f.bAdd.PerformClick()
                     ' Saving happens with the second tab selected, after the pick has been added.
                     f.TabC.SelectTab(1)
                     f.bSalvar.PerformClick()
                     f.Close()
                     Assert.Equal({"1", Faixa(1, 15), "#INFS#", "Feeling"}, Linhas(Gerado()).Take(4))
                 End Sub)
    End Sub

    ' Feeling, mode Amplo, on Mega Sena: each pick asks the helper analysis (fm2_contagem) for the groups one larger
    ' that hold every pick, over the last quarter of the draws. With two numbers of the last draw picked, the
    ' suggestions are the numbers drawn with both in those draws.
    <Fact>
    Public Sub FeelingAmploSugereOsSorteadosComAsEscolhas()
        Executar(Sub()
                     Try
                         Principal.tsLoterias.SelectedItem = "Mega Sena"
                         Dim f = Abrir(Of LordaVio.fm3_feeling)("m3_8")
                         f.ckAmplo.Checked = True
                         ' The division is integer division, so with 2803 draws quarto is 700,
                         ' covering draws 2104 to 2803.
                         Dim quarto = Loteria.UltConc \ 4
                         ' TrimEnd drops the closing pipe so Split yields no empty last element;
                         ' each draw becomes an array of two-digit strings.
                         Dim ultimos = Enumerable.Range(Loteria.UltConc - quarto + 1, quarto).Select(Function(c) Loteria.ConcursosOC(c).TrimEnd("|"c).Split("|"c)).ToList()
                         ' a and b are the first two numbers of the last draw. That draw is among
                         ' ultimos, so at least one draw holds both.
                         Dim a = ultimos.Last()(0), b = ultimos.Last()(1)
                         DuploClique(f.ListaPNF, CInt(a))
                         Assert.NotEqual("N/A", f.ListaF.Items(0).Text)
                         DuploClique(f.ListaPNF, CInt(b))
                         ' Except is a set operation, so a number drawn with a and b in several
                         ' draws is expected only once, and a and b are removed.
                         Dim esperados = ultimos.Where(Function(s) s.Contains(a) AndAlso s.Contains(b)).SelectMany(Function(s) s).Except({a, b})
                         ' Dashes are trimmed from the rows so the text compares as the bare
                         ' two-digit number.
                         Assert.Equal(esperados.OrderBy(Function(n) n), f.ListaF.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text.Trim("-"c)).OrderBy(Function(n) n))
                         f.Close()
                     Finally
                         Principal.tsLoterias.SelectedItem = "Lotofácil"
                     End Try
                 End Sub)
    End Sub

    ' Lotomania: 50 marked, 20 drawn; 20 hits is 1 in C(100,20)/C(50,20) ≈ 11,372,636.
    <Fact>
    Public Sub ProbabilidadesUsamMarcadosESorteados()
        Executar(Sub()
                     Try
                         Principal.tsLoterias.SelectedItem = "Lotomania"
                         Dim f = Abrir(Of LordaVio.fm3_probs)("m3_7")
                         ' Dots group thousands in this text, for example 11.372.636.
                         Assert.Contains("20 número(s)" & vbNewLine & " 1 chance em 11.372.636", f.dProbabilidades.Text)
                         f.dQtdCartoes.Value = 5
                         ' The cost is five cards at PropAposta for the 50 marked numbers.
                         Assert.Contains("Custo de 5 combinações: R$ " & Format(5 * Loteria.PropAposta(50), "###,###,##0.00"), f.dProbabilidades.Text)
                         ' Five cards divide the odds: 11,372,636 / 5 = 2,274,527.2, shown as
                         ' 2.274.527.
                         Assert.Contains("20 número(s)" & vbNewLine & " 1 chance em 2.274.527", f.dProbabilidades.Text)
                         f.Close()
                     Finally
                         Principal.tsLoterias.SelectedItem = "Lotofácil"
                     End Try
                 End Sub)
    End Sub

    ' Rows 1-2 full (31), row 3 full or 11..14 (15), row 4 none or 16 (0, 1), row 5 none: two mixes have 15 numbers.
    <Fact>
    Public Sub BinarioGeraAsMisturasComAQuantidadeCerta()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_fechadabinario)("m3_9")
                     For Each b In {"L:01 - B:31", "L:02 - B:31", "L:03 - B:15", "L:03 - B:31", "L:04 - B:0", "L:04 - B:1", "L:05 - B:0"}
                         ' Each entry is found by its label text, so the test does not depend on
                         ' the order of ListaN.
                         f.ListaN.SetItemChecked(f.ListaN.Items.IndexOf(b), True)
                     Next
                     f.bProcessar.PerformClick()
                     f.Close()
                     Dim l = Linhas(Gerado())
                     ' Checked rows give 1*1*2*2*1 = 4 mixes, of sizes 10 + (4 or 5) + (0 or 1):
                     ' 14, 15, 15 and 16. The two with 15 are 01..14|16 (row 3 as 15, row 4 as 1)
                     ' and 01..15, in that order.
                     Assert.Equal({"0000000002", Faixa(1, 14) & "16|", Faixa(1, 15), "#INFS#", "FechadaBinario"}, l.Take(5))
                     ' Index 5 is not checked. The summary lists the checked rows in list order,
                     ' then the size 15.
                     Assert.Equal({"L:01 - B:31|L:02 - B:31|L:03 - B:15|L:03 - B:31|L:04 - B:0|L:04 - B:1|L:05 - B:0|", "15"}, l.Skip(6))
                 End Sub)
    End Sub

    ' Quick games: 14 fixed numbers (mirror picks + best numbers), each other number makes one of 11 bets.
    <Fact>
    Public Sub JogosRapidos14FixosEPoolQueAlcancaOUltimoNumero()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_jr14fixos)("m3_11")
                     ' Four mirror picks are checked before bEscolher fills the best numbers.
                     For i = 0 To 3 : f.LEspelho.SetItemChecked(i, True) : Next
                     f.bEscolher.PerformClick()
                     Assert.Equal(10, f.LMelhores.Items.Count)
                     Dim fixos = f.LEspelho.CheckedItems.Cast(Of String)().Concat(f.LMelhores.Items.Cast(Of String)()).Select(Function(n) CInt(n)).ToList()
                     ' The 4 mirror picks and the 10 best numbers share none, which gives 14 fixed
                     ' numbers.
                     Assert.Equal(14, fixos.Distinct().Count())
                     f.bProcessar.PerformClick()
                     f.bSalvar.PerformClick()
                     f.Close()
                     Dim l = Linhas(Gerado())
                     ' 25 - 14 = 11 numbers remain. Each bet is the fixed ones plus one of them,
                     ' sorted ascending, with the bets in ascending order of the added number.
                     Assert.Equal(Enumerable.Range(1, 25).Except(fixos).Select(Function(x) Nums(fixos.Concat({x}).OrderBy(Function(n) n).ToArray())), l.Skip(1).Take(11))
                     Assert.Equal({"11"}, l.Take(1))
                     Assert.Equal({"#INFS#", "Personalizada"}, l.Skip(12).Take(2))

                     ' Quick game pool: padded at random to 24 of 25; with the generator seeded so that its first draw is the top
                     ' one, the missing 25 is the first number added.
                     Dim j = Abrir(Of LordaVio.fm3_jrselecao)("m3_10")
                     j.dMelhores.Value = 1 : j.dNumeros.Value = 24
                     ' The pool is built from the last draw that lacks 25, so the model row cannot
                     ' hold it.
                     j.dConcurso.Value = Enumerable.Range(1, Loteria.UltConc).Last(Function(c) Not Loteria.ConcursosOC(c).Contains("25|"))
                     ' Rnd(-1) before Randomize(x) makes a seed always give the same sequence. A
                     ' first value of at least 0.96 lies in the top 1/25 of the range, so a draw
                     ' scaled to 25 slots lands on the last one.
                     Dim semente = Enumerable.Range(1, 1000).First(Function(x)
                                                                       Rnd(-1) : Randomize(x)
                                                                       Return Rnd() >= 0.96
                                                                   End Function)
                     ' Reseeding with the same seed just before the click makes the form's first
                     ' draw the one found above.
                     Rnd(-1) : Randomize(semente)
                     j.bAtualizar.PerformClick()
                     ' The model is the third-last row and the chosen pool the last, both read
                     ' from sub-item 1.
                     Dim modelo = j.Lista.Items(j.Lista.Items.Count - 3).SubItems(1).Text, escolhidos = j.Lista.Items(j.Lista.Items.Count - 1).SubItems(1).Text
                     Assert.DoesNotContain("25|", modelo)
                     ' Twenty-four numbers end in 24 pipes, so Split gives 25 parts, one of them
                     ' empty.
                     Assert.Equal(24, escolhidos.Split("|"c).Length - 1)
                     Assert.Contains("25|", escolhidos)
                     j.Close()
                 End Sub)
    End Sub

    ' The draws exported in draw order (fm1_concursos) give each pair as often as the draws have it.
    <Fact>
    Public Sub NumerosContaParesDoArquivoDeConcursos()
        Executar(Sub()
                     Dim c = Abrir(Of LordaVio.fm1_concursos)("m1_2")
                     ' The export writes Prefixo_concursosOS_<last draw><extension>, the name
                     ' picked below.
                     c.bExportar.PerformClick()
                     c.Close()
                     Dim f = Abrir(Of LordaVio.fm6_numeros)("m6_1")
                     ' An agrupamento of 2 counts pairs of numbers.
                     f.dAgrupamento.Value = 2
                     f.dArquivo.SelectedItem = Loteria.Prefixo & "_concursosOS_" & Loteria.UltConc & ExtSoftware
                     f.bAbrir.PerformClick()
                     ' Empty parts from the closing pipe are skipped, and CInt(a) < CInt(b) keeps
                     ' each pair once. Keys use the draws' two-digit text, for example 03-17.
                     Dim pares = From j In Enumerable.Range(1, Loteria.UltConc) From a In Loteria.ConcursosOC(j).Split("|"c) From b In Loteria.ConcursosOC(j).Split("|"c)
                                 Where a <> "" And b <> "" AndAlso CInt(a) < CInt(b) Group By p = a & "-" & b Into n = Count()
                     Assert.Equal(pares.Count(), f.Lista.Items.Count)
                     Dim topo = f.Lista.Items(0)
                     Assert.Equal(pares.Max(Function(p) p.n), CInt(topo.SubItems(1).Text))
                     ' The top row's count is also checked against its own pair, which holds even
                     ' when several pairs tie for the maximum.
                     Assert.Equal(pares.First(Function(p) p.p = topo.Text).n, CInt(topo.SubItems(1).Text))
                     f.dInicioC.Value = 1
                     f.bAtualizar.PerformClick()
                     ' A range starting at draw 1 covers every draw, so the ranged count in
                     ' sub-item 3 must equal the total in sub-item 1.
                     Assert.Equal(topo.SubItems(1).Text, topo.SubItems(3).Text)
                     f.Close()
                 End Sub)
    End Sub

    ' Sequences: 01..15 and 11..25 by rows, and both 7 evens-8 odds; an empty file leaves the lists empty.
    <Fact>
    Public Sub GruposNumericosDeUmArquivoEDeUmVazio()
        Executar(Sub()
                     ' Escrever with no lines writes a count of 0 followed by only the default
                     ' trailer.
                     Dim arq = Escrever("Seqs", Faixa(1, 15), Faixa(11, 25)), vazio = Escrever("Vazio")
                     Dim f = Abrir(Of LordaVio.fm6_seqs)("m6_2")
                     f.dArquivo.SelectedItem = arq
                     f.bAbrir.PerformClick()
                     ' On the 5x5 grid, 01..15 fills rows 1-3 and 11..25 fills rows 3-5, so the
                     ' row totals are 5, 5, 10, 5, 5.
                     Assert.Equal({"5", "5", "10", "5", "5"}, f.ListaLH1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                     Assert.Equal({"05-05-05-00-00", "00-00-05-05-05"}, f.ListaLH2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderByDescending(Function(t) t))
                     ' 01..15 and 11..25 each have 7 evens and 8 odds, so one pattern appears in
                     ' both bets: 2 of 2, 100%.
                     Assert.Equal({"07-08|2|100,00"}, f.ListaPI2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(2).Text))
                     f.dArquivo.SelectedItem = vazio
                     f.bAbrir.PerformClick()
                     ' An empty file loads no bets, and the counter reads 0/0.
                     Assert.Equal("0/0", f.lCombs.Text)
                     f.Close()
                 End Sub)
    End Sub

    ' The score and number tests score against the checked draws; a draw checked by hand is unchecked when the "latest N" changes.
    <Fact>
    Public Sub TesteDeScoreETesteNumericoContamAcertosNosUltimosConcursos()
        Executar(Sub()
                     Dim u = Loteria.UltConc
                     Dim arq = Escrever("Score", Loteria.ConcursosOC(u), Loteria.ConcursosOC(u - 1))
                     Dim s = Abrir(Of LordaVio.fm6_testarcombs)("m6_3")
                     ' Raising the count to 3, checking item 7 by hand and lowering it to 2 leaves
                     ' only the two latest draws checked, as the next line asserts.
                     s.dUC.Value = 3 : s.ListaC.SetItemChecked(7, True) : s.dUC.Value = 2
                     Assert.Equal({0, 1}, s.ListaC.CheckedIndices.Cast(Of Integer)())
                     s.ckArquivos.SetItemChecked(s.ckArquivos.Items.IndexOf(arq), True)
                     s.bCarregar.PerformClick()
                     ' The bets are the last two draws, so each bet scores 15 against its own draw
                     ' and h against the other, which is symmetric.
                     Dim h = Acertos(Loteria.ConcursosOC(u), Loteria.ConcursosOC(u - 1))
                     ' The two 15-hit results add 30. The two h-hit results add 2h only when h
                     ' reaches MnSto; if h is 11 and counts, the sum is 52 and the score over 2
                     ' bets is 26.
                     Dim soma = 30 + If(h >= Loteria.MnSto, 2 * h, 0)
                     ' Lower hit counts are listed first, and each entry's bracket shows how many
                     ' times that hit count occurred.
                     Assert.Equal("C:2 | " & If(h >= Loteria.MnSto, "A" & h & "[2] ", "") & "A15[2] ", s.Lista.Items(0).SubItems(1).Text)
                     Assert.Equal(Format(soma / 2, "0.000"), s.Lista.Items(0).SubItems(2).Text)
                     s.Close()

                     ' One bet = the last draw: itself (15 hits) and its 15 x 10 one-number swaps (14 hits).
                     Dim num = Escrever("Num", Loteria.ConcursosOC(u)), vazio = Escrever("Vazio")
                     Dim n = Abrir(Of LordaVio.fm6_testenum)("m6_4")
                     ' As in the score test, the count change drops the draw checked by hand.
                     n.dUC.Value = 2 : n.ListaC.SetItemChecked(7, True) : n.dUC.Value = 1
                     Assert.Equal({0}, n.ListaC.CheckedIndices.Cast(Of Integer)())
                     n.dArquivo.SelectedItem = num
                     n.bTeste.PerformClick()
                     ' 1 original plus each of the 15 numbers swapped for each of the 10 numbers
                     ' not drawn: 1 + 15*10 = 151 rows.
                     Assert.Equal(151, n.Lista.Items.Count)
                     Assert.Equal({"[1] Original", "15"}, {n.Lista.Items(0).Text, n.Lista.Items(0).SubItems(2).Text})
                     Assert.All(n.Lista.Items.Cast(Of ListViewItem)().Skip(1), Sub(i) Assert.Equal("14", i.SubItems(2).Text))
                     n.dArquivo.SelectedItem = vazio
                     n.bTeste.PerformClick()
                     ' An empty file resets the counter and both totals to 0.
                     Assert.Equal("0 - TN: 0 - TN Score: 0", n.lCombs.Text)
                     n.Close()
                 End Sub)
    End Sub

    ' Checking on Lotomania: the last draw plus 100 wins, ten of its numbers plus 100 does not; both exports keep 100 as
    ' "100" and copy the source trailer even when it is longer than 10000 bytes.
    <Fact>
    Public Sub ConferirExportaContempladosENaoContemplados()
        Executar(Sub()
                     Try
                         Principal.tsLoterias.SelectedItem = "Lotomania"
                         ' Empty parts and 100 are removed, so 100 is added exactly once at the
                         ' end of both bets.
                         Dim d = Loteria.ConcursosOC(Loteria.UltConc).Split("|"c).Where(Function(x) x <> "" And x <> "100").ToList()
                         Dim ganha = String.Concat(d.Select(Function(x) x & "|")) & "100|", perde = String.Concat(d.Take(10).Select(Function(x) x & "|")) & "100|"
                         ' Each entry is about 12 characters ("C:cc - N:nn|", with 100 taking
                         ' three digits), so 1000 entries make a line of about 12,000 characters.
                         Dim proibidos = String.Concat(Enumerable.Range(1, 1000).Select(Function(i) "C:" & Format(i \ 100, "00") & " - N:" & Format(i Mod 100 + 1, "00") & "|"))
                         ' #INFS# sits at index 2, so Escrever counts 2 bets and keeps the given
                         ' trailer instead of adding its own.
                         Dim arq = Escrever("Conf", ganha, perde, "#INFS#", "AleatorioRegras", "#2024-01-01 10:00:00#", "", proibidos)
                         Dim f = Abrir(Of LordaVio.fm4_confcombs)("m4_1")
                         ' Raising the count, checking item 5 by hand and lowering it back to 1
                         ' leaves only the latest draw checked.
                         f.dUC.Value = 2 : f.ListaC.SetItemChecked(5, True) : f.dUC.Value = 1
                         Assert.Equal({0}, f.ListaC.CheckedIndices.Cast(Of Integer)())
                         f.ckContempladas.Checked = True : f.ckNContempladas.Checked = True
                         f.dArquivo.SelectedItem = arq
                         f.bCarregar.PerformClick()
                         f.bExportarC.PerformClick()
                         f.bExportarNC.PerformClick()
                         f.Close()
                         Dim c = Linhas("contemplados_" & arq), nc = Linhas("nao-contemplados_" & arq)
                         ' The winning export counts 1 bet and names Filtro as its generator;
                         ' index 4 is not checked.
                         Assert.Equal({"1", ganha, "#INFS#", "Filtro"}, c.Take(4))
                         ' After a "2" and an asterisk, the source trailer follows line for line,
                         ' including the long last line.
                         Assert.Equal({"2", "*", "AleatorioRegras", "#2024-01-01 10:00:00#", "", proibidos}, c.Skip(5))
                         Assert.Equal({"1", perde, "#INFS#"}, nc.Take(3))
                         ' The long line must reach the end of the losing export intact.
                         Assert.Equal(proibidos, nc.Last())
                     Finally
                         Principal.tsLoterias.SelectedItem = "Lotofácil"
                     End Try
                 End Sub)
    End Sub

    ' Structure: a Fechada, a Grupo, a Casa and an Aleatório (no fixed numbers) file reopen in their generators while a Fechada opened from the menu is still
    ' open; each form keeps its own key and its own numbers. A file without a summary then reopens nothing and is left free.
    <Fact>
    Public Sub EstruturaReabreCadaGeradorComOsSeusParametros()
        Executar(Sub()
                     ' The summary has guarantee 14, fixed 01 and free 02..18, so reopening should
                     ' check numbers 1..18 in ListaN and 01 in ListaNF.
                     Dim fechada = Escrever("EstFechada", Faixa(1, 15), "#INFS#", "Fechada", "#2024-01-01 10:00:00#", "14", "01|", Faixa(2, 18))
                     ' Group size 5, three groups. Number 6 opens the second block of 25, so it is
                     ' item 25+5 = 30, which matches (i \ 5)*25 + i for i = 5.
                     Dim grupo = Escrever("EstGrupo", Faixa(1, 15), "#INFS#", "FechadaGrupo", "#2024-01-01 10:00:00#", "5", "3", "0|0", "*" & Faixa(1, 5) & "*" & Faixa(6, 10) & "*" & Faixa(11, 15) & "*")
                     ' Casa x holds number x, so in blocks of 25 it is item (x-1)*25 + x-1 =
                     ' (x-1)*26.
                     Dim casa = Escrever("EstCasa", Faixa(1, 15), "#INFS#", "FechadaCasa", "#2024-01-01 10:00:00#", "14", String.Concat(Enumerable.Range(1, 15).Select(Function(x) "C:" & Format(x, "00") & " - N:" & Format(x, "00") & "|")))
                     ' Two bets and 25 barred in casa 00. Reopening should set the bet limit to 2
                     ' and check item 24.
                     Dim aleatoria = Escrever("EstAleatoria", Faixa(1, 15), Faixa(2, 16), "#INFS#", "AleatorioRegras", "#2024-01-01 10:00:00#", "", "C:00 - N:25|")
                     Dim semResumo = Loteria.Prefixo & "_EstSemResumo_teste" & ExtSoftware
                     ' Only a count and one quoted bet, with no #INFS# trailer.
                     IO.File.WriteAllLines(DirCombs & semResumo, {"1", """" & Faixa(1, 15) & """"})
                     Dim menu = Abrir(Of LordaVio.fm3_fechada)("m3_1")
                     ' The form opened from the menu checks 20..25, items 19..24. Its later
                     ' assertion shows that reopened forms do not touch it.
                     For n = 20 To 25 : menu.ListaN.SetItemChecked(n - 1, True) : Next
                     Dim e = Abrir(Of LordaVio.fm4_estrutura)("m4_7")
                     Dim abertos As New List(Of Form) From {menu}
                     For Each a In {fechada, grupo, casa, aleatoria}
                         e.dArquivo.SelectedItem = a
                         e.bAbrirEstrutura.PerformClick()
                         ' Each reopened generator is taken as the newest MDI child.
                         abertos.Add(Principal.MdiChildren.Last())
                     Next
                     Dim f = CType(abertos(1), LordaVio.fm3_fechada), g = CType(abertos(2), LordaVio.fm3_fechadagrupo), c = CType(abertos(3), LordaVio.fm3_fechadacasa)
                     Assert.Equal(Enumerable.Range(19, 6), menu.ListaN.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal(Enumerable.Range(0, 18), f.ListaN.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal({0}, f.ListaNF.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal("14", f.dGarantir.Text)
                     Assert.Equal({"5", "3"}, {CStr(g.dGrupo.SelectedItem), CStr(g.dQG.Value)})
                     Assert.Equal(Enumerable.Range(0, 15).Select(Function(i) (i \ 5) * 25 + i), g.ListaNG.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal(Enumerable.Range(0, 15).Select(Function(i) i * 26), c.ListaN.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal("14", c.dGarantir.Text)
                     Dim r = CType(abertos(4), LordaVio.fm3_aleatoriaregras)
                     Assert.Equal({24}, r.ListaNPC.CheckedIndices.Cast(Of Integer)())
                     Assert.Equal(2D, r.dMaxCombs.Value)
                     ' Each form's position in Formulario.Chave, with -1 when it has none.
                     Dim chaves = abertos.Select(Function(j) Array.FindIndex(Formulario.Chave, Function(k) k.Formulario Is j)).ToList()
                     Assert.Equal(5, chaves.Distinct().Count())
                     ' Every index is above 0, and each key is still marked active while its form
                     ' is open.
                     Assert.All(chaves, Sub(k) Assert.True(k > 0 AndAlso Formulario.Chave(k).Ativo))
                     Dim avisos = Mensagens.Count
                     e.dArquivo.SelectedItem = semResumo
                     e.bAbrirEstrutura.PerformClick()
                     ' The file without a summary leaves the form's Tag at 0, no new form opens,
                     ' and no message is added.
                     Assert.Equal(0, CInt(e.Tag))
                     Assert.Equal(abertos.Last(), Principal.MdiChildren.Last(Function(j) j IsNot e))
                     Assert.Equal(avisos, Mensagens.Count)
                     e.Close()
                     For Each j In abertos : j.Close() : Next
                 End Sub)
    End Sub

    ' Grouping joins files, combining joins every pair of A and B bets, managing lists, opens and deletes a file.
    <Fact>
    Public Sub AgruparCombinarEGerenciarArquivos()
        Executar(Sub()
                     ' C holds the bets 01|20| and 25|.
                     Dim a = Escrever("A", Faixa(1, 15), Faixa(2, 16)), b = Escrever("B", Faixa(11, 25)), c3 = Escrever("C", Nums(1, 20), Nums(25))
                     Dim g = Abrir(Of LordaVio.fm4_agrupamento)("m4_8")
                     ' Only A and B are checked. Every other row is set to unchecked explicitly.
                     For Each i As ListViewItem In g.Lista.Items : i.Checked = (i.Text = a Or i.Text = b) : Next
                     g.bAgrupar.PerformClick()
                     ' The list's checked order sets the order in which the sources' bets are
                     ' joined.
                     Dim ordem = g.Lista.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
                     g.Close()
                     Dim l = Linhas(Gerado())
                     ' Count 3: A's two bets and B's one, in list order, then the Personalizada
                     ' trailer.
                     Assert.Equal({"0000000003"}.Concat(ordem.SelectMany(Function(x) If(x = a, {Faixa(1, 15), Faixa(2, 16)}, {Faixa(11, 25)}))).Concat({"#INFS#", "Personalizada"}), l.Take(6))
                     ' Index 6 is not checked. Index 7 lists the source names, each closed by a
                     ' pipe.
                     Assert.Equal(String.Concat(ordem.Select(Function(x) x & "|")), l(7))

                     Dim c = Abrir(Of LordaVio.fm4_combinar)("m4_9")
                     c.dArquivoA.SelectedItem = a
                     c.dArquivoB.SelectedItem = c3
                     ' Unchecking item 1 leaves only 01|20| from C, so each A bet gains 20:
                     ' 01..15|20 and 01..16|20.
                     c.ListaB.SetItemChecked(1, False)
                     c.bAgrupar.PerformClick()
                     ' A file deleted earlier leaves the file count on a name in use: that file is kept.
                     Dim ocupado = Loteria.Prefixo & "_Combinado_" & Format(IO.Directory.GetFiles(DirCombs).Length + 1, "000") & ExtSoftware
                     IO.File.WriteAllText(DirCombs & ocupado, "guardado")
                     c.bSalvar.PerformClick()
                     c.Close()
                     Assert.Equal("guardado", IO.File.ReadAllText(DirCombs & ocupado))
                     Assert.Equal({"0000000002", Faixa(1, 15) & "20|", Faixa(1, 16) & "20|", "#INFS#", "Personalizada"}, Linhas(Gerado()).Take(5))
                     ' Index 5 is not checked. Index 6 names the result as Combinado.
                     Assert.Equal("Combinado", Linhas(Gerado())(6))

                     Dim m = Abrir(Of LordaVio.fm4_gerenciar)("m4_5")
                     m.dTipo.SelectedIndex = 0
                     Dim item = m.Lista.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = b)
                     ' The focused item is the one bAbrir and bExcluir act on, so it is set again
                     ' before the delete.
                     m.Lista.FocusedItem = item
                     m.bAbrir.PerformClick()
                     Dim v = Principal.MdiChildren.OfType(Of LordaVio.fm4_visualizar)().Last()
                     ' The viewer's key records the opened file's name in InfC1.
                     Assert.Equal(b, Formulario.Chave(Array.FindIndex(Formulario.Chave, Function(k) k.Formulario Is v)).InfC1)
                     v.Close()
                     m.Lista.FocusedItem = item
                     m.bExcluir.PerformClick()
                     Assert.False(IO.File.Exists(DirCombs & b))
                     ' Deleting removes both the file and its row.
                     Assert.DoesNotContain(m.Lista.Items.Cast(Of ListViewItem)(), Function(i) i.Text = b)
                     m.Close()
                 End Sub)
    End Sub

    ' The file named by the last message ("Arquivo: <name>").
    Private Function Gerado() As String
        Dim m = Ultima()
        ' The offset 9 is the length of "Arquivo: ". The name ends at the first CR or LF.
        Return m.Substring(m.IndexOf("Arquivo: ") + 9).Split({vbCr, vbLf}, StringSplitOptions.None)(0)
    End Function

    ' A combs file <Prefixo>_<nome>_teste.arfl with the count and the given lines (trailer lines included).
    Private Function Escrever(nome As String, ParamArray linhas() As String) As String
        Dim arq = Loteria.Prefixo & "_" & nome & "_teste" & ExtSoftware
        ' With no #INFS#, all lines are bets and a default trailer is appended. With it, the count
        ' is the number of lines before the marker and the given trailer is kept. Every line is
        ' written in quotes.
        Dim n = Array.IndexOf(linhas, "#INFS#")
        If n < 0 Then n = linhas.Length : linhas = linhas.Concat({"#INFS#", "Personalizada", "#2024-01-01 10:00:00#", ""}).ToArray()
        IO.File.WriteAllLines(DirCombs & arq, {CStr(n)}.Concat(linhas).Select(Function(l) """" & l & """"))
        Return arq
    End Function

    ' Checks "C:cc - N:nn" (or "G:…") in a casa/group list laid out NTotal items per casa, casa 1 first.
    Private Sub Casa(lista As CheckedListBox, c As Integer, n As Integer)
        ' Lotofácil casa 15, number 14 is item 14*25 + 13 = 363.
        lista.SetItemChecked((c - 1) * Loteria.NTotal + n - 1, True)
    End Sub

    ' Double-clicks number n on a number grid, as the picking forms take it.
    Private Sub DuploClique(lista As ListView, n As Integer)
        lista.FocusedItem = lista.Items(n - 1)
        ' FocusedItem is set first so the handlers read n. Invoking Control's protected
        ' OnDoubleClick through reflection raises the DoubleClick handlers as a real double-click
        ' would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista, {EventArgs.Empty})
    End Sub

    Private Function Nums(ParamArray n() As Integer) As String
        ' Each number is written with at least two digits and a closing pipe: Nums(1, 20) is
        ' "01|20|" and 100 gives "100|".
        Return String.Concat(n.Select(Function(x) x.ToString("00") & "|"))
    End Function

    ' a..b without fora.
    Private Function Faixa(a As Integer, b As Integer, ParamArray fora() As Integer) As String
        ' Faixa(1, 16, 10) is 01..09|11..16|. Except also drops repeated values.
        Return Nums(Enumerable.Range(a, b - a + 1).Except(fora).ToArray())
    End Function

    Private Function Acertos(c As String, concurso As String) As Integer
        ' Prefixing "|" to the draw makes every number, the first included, match only as a whole
        ' token, so 05 does not match 15|.
        Return c.Split("|"c).Where(Function(n) n <> "").Count(Function(n) ("|" & concurso).Contains("|" & n & "|"))
    End Function
End Class
