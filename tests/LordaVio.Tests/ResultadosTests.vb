Imports LordaVio.mdVariaveis

' Draw results: automatic import from the web services stand-in, manual entry, new-version notice.
Public Class ResultadosTests
    <Fact>
    Public Sub AtualizarImportaPacoteEPulaOMesmoStatus()
        Executar(Sub()
                     Dim servido = IO.Path.Combine(PastaServida, "lotofacil.arfl")
                     ' Appends draw 99 (01 to 15, same in both orders) to the served Lotofácil
                     ' file, so the update has a new draw to bring.
                     IO.File.AppendAllText(servido, """99"",""01/06/2024"",""01|02|03|04|05|06|07|08|09|10|11|12|13|14|15|"",""01|02|03|04|05|06|07|08|09|10|11|12|13|14|15|"",""1|2|3|4|5|""" & vbCrLf)
                     Dim f = Abrir(Of LordaVio.Fm1_importarauto)("m1_4")
                     f.bUpdate.PerformClick()
                     ' The local results file must become an exact copy of the served one, and its
                     ' last draw must be the appended one.
                     Assert.Equal(IO.File.ReadAllText(servido), IO.File.ReadAllText(Loteria.ArquivoLoteria))
                     Assert.Equal(IO.File.ReadAllLines(servido).Length, Loteria.UltConc)
                     Assert.Equal("01-02-03-04-05-06-07-08-09-10-11-12-13-14-15", Loteria.ConcursosOC(Loteria.UltConc).TrimEnd("|"c).Replace("|", "-"))
                     Assert.StartsWith("Pacote de concursos de ", f.lStatus.Text)
                     ' A second update with nothing new must not rewrite the file, and it must
                     ' leave the button usable.
                     Dim antes = IO.File.GetLastWriteTime(Loteria.ArquivoLoteria)
                     f.bUpdate.PerformClick()
                     Assert.Equal(antes, IO.File.GetLastWriteTime(Loteria.ArquivoLoteria))
                     Assert.True(f.bUpdate.Enabled)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub AdicionarManualmenteViraConcursoAtual()
        Executar(Sub()
                     Dim ultimo = Loteria.UltConc
                     Dim f = Abrir(Of LordaVio.fm1_manual)("m1_6")
                     ' Enters Loteria.Sto numbers, one for each pass, starting from 11; the
                     ' expected 11 to 25 below means 15 for Lotofácil.
                     For n = 11 To 10 + Loteria.Sto
                         f.dNumero.Value = n
                         f.bAdd.PerformClick()
                     Next
                     f.dConcurso.Text = CStr(ultimo + 1)
                     f.bAdicionar.PerformClick()
                     ' Reactivating reloads the results file, so the added draw becomes the latest
                     ' one, dated today.
                     LordaVio.AtivarLoteria(Loteria.ID, Nothing)
                     Assert.Equal(ultimo + 1, Loteria.UltConc)
                     Assert.Equal("11|12|13|14|15|16|17|18|19|20|21|22|23|24|25|", Loteria.ConcursosOC(Loteria.UltConc))
                     Assert.Equal(Format(Today, "dd/MM/yyyy"), Loteria.DataCnc(Loteria.UltConc))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AvisoDeNovaVersaoApareceESome()
        ' The finally block puts back the current-version file even when an assertion fails, so
        ' other tests see no new version.
        Dim versao = IO.Path.Combine(PastaServida, "versao.txt")
        Try
            Executar(Sub()
                         ' 9.9.9 is offered as a newer version, so the notice bar shows its text;
                         ' the program's own version hides the bar again.
                         IO.File.WriteAllText(versao, "ARF2,9.9.9,Versão 9.9.9 disponível")
                         Principal.ProcOnline()
                         Assert.True(Principal.BarraAtualize.Visible)
                         Assert.Equal("Versão 9.9.9 disponível", Principal.NewAtualize.Text)
                         IO.File.WriteAllText(versao, "ARF2," & Application.ProductVersion & ",x")
                         Principal.ProcOnline()
                         Assert.False(Principal.BarraAtualize.Visible)
                     End Sub)
        Finally
            IO.File.WriteAllText(versao, "ARF2," & Application.ProductVersion & ",Nada de novo")
        End Try
    End Sub
End Class
