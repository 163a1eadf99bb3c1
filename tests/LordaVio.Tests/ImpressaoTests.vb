Imports LordaVio.mdVariaveis

' Printing: the RGB report of fm2_visual, the report preview and its trial refusals, bet slips, list.
Public Class ImpressaoTests
    ''' <summary>
    ''' Each refused print or export is expected to leave exactly this text in Mensagens.
    ''' </summary>
    Private Const Recusa = "Somente disponível na versão registrada."
    ''' <summary>
    ''' Set by the timer in FecharModais: Paginas is -1 until a preview with its pages made is seen,
    ''' then the page count; Pagina is a copy of the first page's image.
    ''' </summary>
    Private Paginas As Integer, Pagina As Bitmap
    ''' <summary>
    ''' Type names of the modal windows other than the preview that FecharModais closed, such as
    ''' printer or folder dialogs; empty means the action opened none.
    ''' </summary>
    Private Abertos As New List(Of String)

    <Fact>
    Public Sub ImprimirRGBMarcaCadaNumeroComACorDaTela()
        Executar(Sub()
                     Dim v = AbrirVisual()
                     ' 01 is in both the first and second filters, yet the expected colour below
                     ' is G, so a number in several filters takes the colour of the first.
                     v.dFiltro1.Text = "01-02-03"
                     v.dFiltro2.Text = "01-04-05"
                     v.dFiltro3.Text = "06-07"
                     v.bPesquisar.PerformClick()
                     Dim f = ImprimirTela(v)
                     Dim r As strImpInformacoes = Relatorio(f)
                     ' Landscape holds the whole grid and portrait stays empty; column 1 is the
                     ' draw and column n+1 is number n, so title 26 is "25".
                     With r.Paisagem
                         Assert.True(.RGB)
                         Assert.Equal(0L, r.Retrato.Linhas)
                         Assert.Equal(CLng(Loteria.NTotal + 1), .Colunas)
                         Assert.Equal(20L, .Linhas)
                         Assert.Equal({"Conc.", "01", "25"}, { .TitulosDsc(1), .TitulosDsc(2), .TitulosDsc(26)})
                         For l = 1 To 20
                             ' Row l is draw UltConc-l+1: row 1 is the latest draw and row 20 the
                             ' one 19 before it.
                             Dim conc = Loteria.UltConc - l + 1
                             Dim sorteados = Loteria.ConcursosOC(conc).Split("|"c).Where(Function(s) s <> "").Select(Function(s) CInt(s)).ToList()
                             Assert.Equal(CStr(conc), .Itens(l, 1))
                             For n = 1 To Loteria.NTotal
                                 ' Example: a drawn 02 gives "X[RGB=G]", a drawn 05 "X[RGB=R]", a
                                 ' drawn 09 just "X"; any number not drawn gives a single space.
                                 Dim cor = If(n <= 3, "[RGB=G]", If(n <= 5, "[RGB=R]", If(n <= 7, "[RGB=B]", "")))
                                 Assert.Equal(If(sorteados.Contains(n), "X" & cor, " "), .Itens(l, n + 1))
                             Next
                         Next
                     End With
                     f.Close()
                     v.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub PrevisaoNaFolhaEscolhidaComMarcaDAguaEImprimirExportarRecusados()
        Executar(Sub()
                     Dim v = AbrirVisual()
                     v.dCC.Value = 30
                     v.bPesquisar.PerformClick()
                     Dim f = ImprimirTela(v)
                     Dim folhas = f.dModelo.Items.Cast(Of Printing.PaperSize)().ToList()
                     ' The paper list is the default printer's paper sizes, by name and in the
                     ' same order.
                     Assert.Equal(New Printing.PrinterSettings().PaperSizes.Cast(Of Printing.PaperSize)().Select(Function(p) p.PaperName), folhas.Select(Function(p) p.PaperName))
                     Dim a4 = folhas.FindIndex(Function(p) p.PaperName = "A4")
                     f.dModelo.SelectedIndex = a4
                     ' Choosing a paper is saved at once as its list index in
                     ' 4_confs.dModeloFolha.
                     Assert.Equal(CStr(a4), BancoDados.PegarCampo("4_confs", "dModeloFolha", "*id_4_confs", 1, -1, True, 1))
                     FecharModais(Sub() f.bVisualizar.PerformClick())
                     ' 30 rows at 24 a page; the landscape page is the A4 paper turned.
                     Assert.Equal(2, Paginas)
                     Assert.Equal(New Size(folhas(a4).Height, folhas(a4).Width), Pagina.Size)
                     ' "SEM REGISTRO" is the only grey below the grid's title row (page in 1/100 inch; every 2nd point counted).
                     Dim cinzas = 0
                     For y = 160 To Pagina.Height - 1 Step 2
                         For x = 0 To Pagina.Width - 1 Step 2
                             If Pagina.GetPixel(x, y).ToArgb() = Color.Gray.ToArgb() Then cinzas += 1
                         Next
                     Next
                     ' A low count would mean the watermark was not drawn; 500 sampled points
                     ' leave room for font and scaling differences.
                     Assert.True(cinzas > 500, cinzas & " pontos cinza")
                     ' Only the messages after this count are compared, so those left by earlier
                     ' steps do not matter.
                     Dim n = Mensagens.Count
                     FecharModais(Sub()
                                      f.bImprimir.PerformClick()
                                      f.bExportar.PerformClick()
                                  End Sub)
                     ' Print and Export each give one refusal. No printer dialog is opened and no
                     ' exp_*.txt file is written anywhere under the program folder.
                     Assert.Equal({Recusa, Recusa}, Mensagens.Skip(n))
                     Assert.Empty(Abertos)
                     Assert.Empty(IO.Directory.GetFiles(Application.StartupPath, "exp_*.txt", IO.SearchOption.AllDirectories))
                     f.Close()
                     v.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ImprimirEmVolantesRecusado()
        Executar(Sub()
                     ' The file must exist in combs/ before the form opens so that dArquivo lists
                     ' it.
                     EscreverCombs()
                     Dim f = Abrir(Of LordaVio.fm4_impvolantes)("m4_3")
                     f.dArquivo.SelectedItem = "impressao_lf.arfl"
                     f.bCarregar.PerformClick()
                     Dim n = Mensagens.Count
                     FecharModais(Sub() f.bImprimir.PerformClick())
                     Assert.Equal({Recusa}, Mensagens.Skip(n))
                     Assert.Empty(Abertos)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ImprimirEmListaLevaAsCombinacoesAoRelatorio()
        Executar(Sub()
                     Dim combs = EscreverCombs()
                     Dim f = Abrir(Of LordaVio.fm4_implista)("m4_4")
                     f.dArquivo.SelectedItem = "impressao_lf.arfl"
                     f.bCarregar.PerformClick()
                     f.bImprimir.PerformClick()
                     ' The report form that bImprimir opens is the newest fmImpInformacoes among
                     ' the MDI children.
                     Dim imp = Principal.MdiChildren.OfType(Of LordaVio.fmImpInformacoes)().Last()
                     Dim r As strImpInformacoes = Relatorio(imp)
                     Assert.Equal(CLng(combs.Length), r.Retrato.Linhas)
                     For l = 1 To combs.Length
                         ' Each row holds its number from 1 and the combination with separators
                         ' turned into dashes, e.g. "01|02|…|15|" becomes "01-02-…-15".
                         Assert.Equal({CStr(l), combs(l - 1).TrimEnd("|"c).Replace("|", "-")}, {r.Retrato.Itens(l, 1), r.Retrato.Itens(l, 2)})
                     Next
                     Assert.True(imp.ckFormatoRTR.Checked)
                     imp.Close()
                     f.Close()
                 End Sub)
    End Sub

    Private Function AbrirVisual() As LordaVio.fm2_visual
        ' Opens fm2_visual through the main menu entry m2_7_1; the newest child of that type is
        ' the one just opened.
        Principal.ItensMenu("m2_7_1", Color.Black)
        Return Principal.MdiChildren.OfType(Of LordaVio.fm2_visual)().Last()
    End Function

    Private Function ImprimirTela(v As LordaVio.fm2_visual) As LordaVio.fmImpInformacoes
        ' bImprimirTela opens the report form, taken as the newest fmImpInformacoes child.
        v.bImprimirTela.PerformClick()
        Return Principal.MdiChildren.OfType(Of LordaVio.fmImpInformacoes)().Last()
    End Function

    ' The report the form was opened with: Objeto1 of the key whose form it is.
    Private Function Relatorio(f As LordaVio.fmImpInformacoes) As strImpInformacoes
        ' f must be the form of some key; if none matches, FindIndex gives -1 and indexing Chave
        ' with it throws.
        Return Formulario.Chave(Array.FindIndex(Formulario.Chave, Function(c) c.Formulario Is f)).Objeto1
    End Function

    ' A small Lotofácil combinations file of its own name in combs/; gives its combinations.
    Private Function EscreverCombs() As String()
        ' Three 15-number combinations, each ending in "|", as the combs files store them.
        Dim combs = {"01|02|03|04|05|06|07|08|09|10|11|12|13|14|15|", "02|04|06|08|10|12|14|16|18|20|21|22|23|24|25|",
                     "11|12|13|14|15|16|17|18|19|20|21|22|23|24|25|"}
        ' Layout: the count, then each combination in quotes, then the quoted "#INFS#" marker.
        IO.File.WriteAllLines(IO.Path.Combine(Application.StartupPath, "combs", "impressao_lf.arfl"),
                              {CStr(combs.Length)}.Concat(combs.Select(Function(c) """" & c & """")).Concat({"""#INFS#"""}))
        Return combs
    End Function

    ' Runs the action closing the modal windows printing opens (preview, printer and folder dialogs), which Programa
    ' leaves open: a preview once its pages are made (their count and a copy of the first kept), the others at once
    ' (their types kept in Abertos).
    Private Sub FecharModais(acao As Action)
        ' Reset before every action so that results from an earlier call are not mistaken for this
        ' one.
        Paginas = -1
        Abertos.Clear()
        ' A Windows Forms timer ticks on the UI thread, so it keeps running inside the message
        ' loop of any modal dialog that acao opens and can close that dialog.
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Message boxes, thread exception dialogs and plain Form instances
                               ' are left alone; only the other modal windows are handled.
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso
                                   Not {"MessageBoxForm", "ThreadExceptionDialog", "Form"}.Contains(x.GetType().Name)).ToList()
                                   If TypeOf f Is PrintPreviewDialog Then
                                       ' The preview control's private page_infos field is read
                                       ' through reflection; it stays Nothing until the pages are
                                       ' made, and then the dialog is skipped until a later tick.
                                       Dim p As Printing.PreviewPageInfo() = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or
                                           Reflection.BindingFlags.Instance).GetValue(CType(f, PrintPreviewDialog).PrintPreviewControl)
                                       If p Is Nothing Then Continue For
                                       Paginas = p.Length
                                       ' A copy is kept because the page image belongs to the
                                       ' preview, which is closed just below.
                                       If p.Length > 0 Then Pagina = New Bitmap(p(0).Image)
                                   Else
                                       Abertos.Add(f.GetType().Name)
                                   End If
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            acao()
        Finally
            ' The timer is disposed even when the action throws, so it cannot close windows opened
            ' by later tests.
            t.Dispose()
        End Try
    End Sub
End Class
