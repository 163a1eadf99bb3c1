Imports LordaVio.mdVariaveis

' Filters (fm3_filtros: save, load, filter a combs file), the quick game (fm3_jrselecao) and a filter file on the
' command line. The small combs file: fm3_fechada of 01..16 with guarantee 15, the 16 combinations of 1..16 less one
' number x; each kept combination is named below by its x.
Public Class FiltrosTests
    <Fact>
    Public Sub FiltroSalvoECarregadoFiltraUmArquivoDeCombinacoes()
        Executar(Sub()
                     Dim fonte = Fechada()
                     Dim a = Abrir(Of LordaVio.fm3_filtros)("m3_6")
                     ' Discards 8 evens-7 odds (odd x); the other group lists hold patterns no combination has.
                     a.ckPermGrupo.Checked = False
                     a.ListaGP.Items.Add("08-07") : a.ListaGH.Items.Add("00-00-00-00-15") : a.ListaGV.Items.Add("15-00-00-00-00") : a.ListaNP.Items.Add("00-15")
                     a.dSomaMin.Value = 125 : a.dSomaMax.Value = 135
                     ' Hits: discards h or more in the last draw, h being its hits in 01..16 (x not drawn).
                     Dim ultimo = Loteria.ConcursosOC(Loteria.UltConc), h = Acertos(Combinacao(0), ultimo)
                     a.dVarX.Value = 1 : a.dVarN.Value = h : a.ckOpEliminar.Checked = True
                     ' Rules that every combination passes: 01 or 02 first; 01|02| or 15|16| in a row; no PA/PG of 4 with ratio 3.
                     a.ListaI.SetItemChecked(Loteria.NTotal, True) : a.ListaI.SetItemChecked(Loteria.NTotal + 1, True) : a.ckNumInd.Checked = True
                     a.ListaS.Items.Add("01|02|") : a.ListaS.Items.Add("15|16|") : a.ckSeqNum.Checked = True
                     a.ckPA.Checked = True : a.dPAr.Value = 3 : a.dPAs.Value = 4
                     a.ckPG.Checked = True : a.dPGr.Value = 3 : a.dPGs.Value = 4
                     a.dSobrarMax.Value = 1
                     a.bSalvar.PerformClick()
                     Dim filtro = Ultima().Substring(Ultima().IndexOf("Arquivo: ") + 9)
                     Dim definido = Estado(a)
                     a.Close()

                     Dim f = Abrir(Of LordaVio.fm3_filtros)("m3_6")
                     f.ckOpEliminar.Checked = False : f.dVarN.Value = 1 ' left from before; the load replaces them
                     f.dArquivoFiltro.SelectedItem = filtro
                     f.bCarregarFiltro.PerformClick()
                     Assert.Equal(definido, Estado(f))
                     Dim saida = Filtrar(f, fonte)
                     f.Close()

                     ' Kept: even x, sum 136-x >= 125, x in the last draw; the limiter 1 keeps the last one if none is.
                     Dim origem = Linhas(fonte)
                     Dim esperadas = origem.Skip(1).Take(16).Where(Function(c) Falta(c) Mod 2 = 0 AndAlso 136 - Falta(c) >= 125 AndAlso Acertos(c, ultimo) < h).ToList()
                     If esperadas.Count = 0 Then esperadas.Add(origem(16))
                     Dim l = Linhas(saida)
                     Assert.StartsWith(Loteria.Prefixo & "_Filtro_", saida)
                     Assert.Equal(esperadas.Count, CInt(l(0)))
                     Assert.Equal(esperadas, l.Skip(1).Take(esperadas.Count))
                     Assert.Equal({"#INFS#", "Filtro"}, l.Skip(1 + esperadas.Count).Take(2))
                     Assert.StartsWith("#" & Format(Today, "yyyy-MM-dd"), l(3 + esperadas.Count))
                     Assert.Equal({"16", filtro}, l.Skip(4 + esperadas.Count).Take(2))
                     Assert.Equal(origem.Skip(18), l.Skip(6 + esperadas.Count))
                 End Sub)
    End Sub

    <Fact>
    Public Sub CadaRegraDoFiltroMantemAsCombinacoesCertas()
        Executar(Sub()
                     Dim fonte = Fechada(), origem = Linhas(fonte)
                     ' Rows 5-4-5-1-0 kept: x in 6..10.
                     Assert.Equal("6,7,8,9,10", Mantidas(fonte, Sub(f) f.ListaGH.Items.Add("05-04-05-01-00")))
                     ' Columns 3-3-3-3-3 discarded: x in column 1 (1, 6, 11, 16).
                     Assert.Equal("2,3,4,5,7,8,9,10,12,13,14,15", Mantidas(fonte, Sub(f)
                                                                                         f.ckPermGrupo.Checked = False
                                                                                         f.ListaGV.Items.Add("03-03-03-03-03")
                                                                                     End Sub))
                     ' 5 primes-10 others kept: x prime.
                     Assert.Equal("2,3,5,7,11,13", Mantidas(fonte, Sub(f) f.ListaNP.Items.Add("05-10")))
                     ' Numbers by position kept: 02 first (x 1) or 15 fifteenth (x 16); 08 anywhere discarded.
                     Assert.Equal("1,16", Mantidas(fonte, Sub(f)
                                                              f.ListaI.SetItemChecked(Loteria.NTotal + 1, True)
                                                              f.ListaI.SetItemChecked(15 * Loteria.NTotal + 14, True)
                                                              f.ckNumInd.Checked = True
                                                          End Sub))
                     Assert.Equal("8", Mantidas(fonte, Sub(f) f.ListaI.SetItemChecked(7, True)))
                     ' Sequence 07|09| kept: x 8.
                     Assert.Equal("8", Mantidas(fonte, Sub(f)
                                                           f.ListaS.Items.Add("07|09|")
                                                           f.ckSeqNum.Checked = True
                                                       End Sub))
                     ' PA of 15 with difference 1 (x 1, 16) and PG 1-2-4 (x 3) discarded.
                     Assert.Equal("2,4,5,6,7,8,9,10,11,12,13,14,15", Mantidas(fonte, Sub(f)
                                                                                          f.ckPA.Checked = True : f.dPAs.Value = 15
                                                                                          f.ckPG.Checked = True
                                                                                      End Sub))
                     ' Limiter: PA of 3 discards all, but the last 4 stay.
                     Assert.Equal(String.Join(",", origem.Skip(13).Take(4).Select(Function(c) Falta(c)).OrderBy(Function(x) x)),
                                  Mantidas(fonte, Sub(f)
                                                      f.ckPA.Checked = True
                                                      f.dSobrarMax.Value = 4
                                                  End Sub))
                     ' Hits ">=" in each of the last 2 draws: discarded when as many as the last draw has in 1..16.
                     Dim u = Loteria.UltConc, h = Acertos(Combinacao(0), Loteria.ConcursosOC(u))
                     Assert.Equal(String.Join(",", Enumerable.Range(1, 16).Where(Function(x) {u, u - 1}.All(Function(j) Acertos(Combinacao(x), Loteria.ConcursosOC(j)) < h))),
                                  Mantidas(fonte, Sub(f)
                                                      f.dVarX.Value = 2
                                                      f.dVarN.Value = h
                                                  End Sub))
                 End Sub)
    End Sub

    <Fact>
    Public Sub JogoRapidoGeraArquivoFiltradoDaFechada()
        Executar(Sub()
                     Dim f = Abrir(Of LordaVio.fm3_jrselecao)("m3_10")
                     f.dGarantia.Value = 14
                     ' The rows the analyses would give: 3 = even-odd patterns, 4 = sum max | min, last = the pool.
                     For Each t In {"a", "b", "c", "07-08 | 08-07", "145 | 130", Combinacao(0, 17)}
                         f.Lista.Items.Add(New ListViewItem({"", t}))
                     Next
                     Dim antes = IO.Directory.GetFiles(DirCombs)
                     f.bGerar.Enabled = True
                     f.bGerar.PerformClick()
                     f.Close()
                     Dim novos = IO.Directory.GetFiles(DirCombs).Except(antes).Select(Function(a) IO.Path.GetFileName(a)).ToList()
                     Assert.Single(novos)
                     Assert.Matches("^" & Loteria.Prefixo & "_JogoRapido_\d+\.arfl$", novos(0))
                     Assert.Contains("Total de combinações: 25" & vbCrLf & "Arquivo: " & novos(0), Ultima())
                     Dim l = Linhas(novos(0))
                     Assert.Equal(25, CInt(l(0)))
                     Assert.All(l.Skip(1).Take(25), Sub(c)
                                                        Dim n = c.Split("|"c).Where(Function(s) s <> "").Select(Function(s) CInt(s)).ToList()
                                                        Assert.InRange(n.Sum(), 130, 145)
                                                        Assert.InRange(n.Where(Function(x) x Mod 2 = 0).Count(), 7, 8)
                                                    End Sub)
                     Assert.Equal({"#INFS#", "Filtro"}, l.Skip(26).Take(2))
                     Assert.Equal({"46", "", "Fechada"}, l.Skip(29).Take(3))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ArquivoDeFiltroNaLinhaDeComandoAbreOsFiltros()
        Using p As New ProgramaExterno()
            Dim filtro = ""
            Executar(Sub()
                         Dim f = Abrir(Of LordaVio.fm3_filtros)("m3_6")
                         f.ckOpEliminar.Checked = False
                         f.bSalvar.PerformClick()
                         filtro = Ultima().Substring(Ultima().IndexOf("Arquivo: ") + 9)
                         f.Close()
                     End Sub)
            IO.File.Copy(IO.Path.Combine(Application.StartupPath, "filtros", filtro), IO.Path.Combine(p.Pasta, "filtros", filtro))
            p.Iniciar(IO.Path.Combine(p.Pasta, "filtros", filtro))
            ' The default "Maior ou igual…" turns into this only when the file is loaded.
            Assert.True(p.Esperar(Function() p.Janelas().Contains("""Menor ou igual ao número de acertos"""), 60))
        End Using
    End Sub

    ' The combs file of fm3_fechada over 01..16 with guarantee 15, run as fm3_jrselecao runs it (no prompts).
    Private Function Fechada() As String
        Dim k = Formulario.AdquirirChave()
        Formulario.Chave(k).Ativo = True
        Dim f As New LordaVio.fm3_fechada(k)
        Formulario.Chave(k).InfC1 = Combinacao(0)
        Formulario.Chave(k).InfC2 = ""
        Formulario.Chave(k).InfC3 = "15"
        Formulario.Chave(k).InfC4 = "*"
        Formulario.Chave(k).Status = 123
        f.WindowState = FormWindowState.Minimized
        f.Show()
        Dim nome = CStr(Formulario.Chave(k).Objeto2)
        f.Close()
        Return nome
    End Function

    ' A new fm3_filtros set by ajustar, run over fonte; the x of each kept combination.
    Private Function Mantidas(fonte As String, ajustar As Action(Of LordaVio.fm3_filtros)) As String
        Dim f = Abrir(Of LordaVio.fm3_filtros)("m3_6")
        ajustar(f)
        Dim saida = Filtrar(f, fonte)
        f.Close()
        If saida = "*Sem arquivo*" Then Return ""
        Dim l = Linhas(saida)
        Return String.Join(",", l.Skip(1).Take(CInt(l(0))).Select(Function(c) Falta(c)).OrderBy(Function(x) x))
    End Function

    ' Runs bFiltrar (on its tab) over the combs file and gives the file it made.
    Private Function Filtrar(f As LordaVio.fm3_filtros, fonte As String) As String
        f.TabControl1.SelectedTab = f.TabPage2
        f.ckArquivos.SetItemChecked(f.ckArquivos.Items.IndexOf(fonte), True)
        f.bFiltrar.PerformClick()
        Return f.Lista.Items(f.Lista.Items.Count - 1).SubItems(1).Text
    End Function

    Private Function Estado(f As LordaVio.fm3_filtros) As String
        Return String.Join(";", {f.ListaGH, f.ListaGV, f.ListaGP, f.ListaNP, f.ListaS}.Select(Function(l) String.Join(",", l.Items.Cast(Of Object)()))) & ";" &
            String.Join(",", f.ListaI.CheckedIndices.Cast(Of Integer)()) & ";" &
            String.Join(",", {f.dSomaMin, f.dSomaMax, f.dVarN, f.dVarX, f.dPGr, f.dPGs, f.dPAr, f.dPAs, f.dSobrarMax}.Select(Function(d) d.Value)) & ";" &
            String.Join(",", {f.ckPG, f.ckPA, f.ckPermGrupo, f.ckNumInd, f.ckSeqNum, f.ckOpEliminar}.Select(Function(c) c.Checked))
    End Function

    ' The fields of a combs file, one a line, without quotes.

    ' 01|02|..|ate| without x.
    Private Function Combinacao(x As Integer, Optional ate As Integer = 16) As String
        Return String.Concat(Enumerable.Range(1, ate).Where(Function(n) n <> x).Select(Function(n) n.ToString("00") & "|"))
    End Function

    Private Function Falta(c As String) As Integer
        Return Enumerable.Range(1, 16).First(Function(n) Not ("|" & c).Contains("|" & n.ToString("00") & "|"))
    End Function

    Private Function Acertos(c As String, concurso As String) As Integer
        Return c.Split("|"c).Where(Function(n) n <> "").Distinct().Count(Function(n) ("|" & concurso).Contains("|" & n & "|"))
    End Function
End Class
