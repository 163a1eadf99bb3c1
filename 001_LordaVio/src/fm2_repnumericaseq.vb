''' <summary>
''' Form that, over a chosen number of the most recent contests, finds for each lottery number the
''' shortest and longest run of consecutive contests in which it was drawn. It reads either the
''' drawn results or their mirrors, depending on the InfC1 mode (1 or 2) of the Formulario key given
''' to the constructor. Load uses that mode to set the title. Trocar opens a new instance in the
''' other mode and closes this one, and closing releases the key. The search fills the list, and the
''' print button copies that list into a parameter structure for the print form.
''' </summary>
Public Class fm2_repnumericaseq

    'Código da Instância do formulário
    Private nC As Long = 0

    'Método construtor do formulário
    Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave
    End Sub


    'Evento de destrução do formulário
    Private Sub fm2_repnumericaseq_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        'Destrói a chave
        Formulario.DestruirChave(nC)
    End Sub

    'Carregamento do formulário
    Private Sub fm2_repnumericaseq_Load(sender As Object, e As EventArgs) Handles Me.Load

        Select Case Formulario.Chave(nC).InfC1
            Case 1 : lTitulo.Text = "Rep. núm. em seq. (RNS)"
            Case 2 : lTitulo.Text = "RNS (espelho)"
        End Select

        dConsiderar.Maximum = Loteria.UltConc
    End Sub

    Private Sub bPesquisar_Click(sender As Object, e As EventArgs) Handles bPesquisar.Click

        ' Per-number arrays indexed 1 to NTotal: nVezes totals appearances in the window,
        ' nVezesAtual is the current run length and nVezesAux keeps that length as it stood after
        ' the previous contest.
        Dim nVezes(Loteria.NTotal) As Integer
        Dim nVezesAux(Loteria.NTotal) As Integer
        Dim nVezesAtual(Loteria.NTotal) As Integer

        'Concursos de maior repetição
        Dim nVezesMenor(Loteria.NTotal) As Integer
        Dim nVezesMaior(Loteria.NTotal) As Integer

        Dim J, M, N, O, P As Integer

        Dim TextoLeitura() As String

        Dim Item As ListViewItem


        fObjPA(True)


        Lista.Items.Clear()

        For O = 1 To Loteria.NTotal
            ' UltConc + 1 can never be a run length, so it marks a number with no run recorded
            ' yet, and the report tests for it.
            nVezesMenor(O) = Loteria.UltConc + 1
        Next O

        N = CInt(dConsiderar.Value)

        'Realiza a pesquisa
        With Loteria
            ' Walks the last N contests from oldest to newest; the maximum of UltConc on
            ' dConsiderar keeps the start index at 1 or more, and N = 0 skips the loop.
            For O = .UltConc - N + 1 To .UltConc

                If (Formulario.Chave(nC).InfC1 = 2) Then  'Rep num seq espelho.
                    TextoLeitura = Split(.EspelhosOC(O), "|")
                Else    'rep num seq.
                    TextoLeitura = Split(.ConcursosOC(O), "|")
                End If

                ' The final split element is skipped, so only the entries before the last "|" are
                ' counted.
                For P = 0 To TextoLeitura.Length - 2
                    nVezes(CInt(TextoLeitura(P))) += 1
                    nVezesAtual(CInt(TextoLeitura(P))) += 1
                Next

                For M = 1 To .NTotal
                    ' A count unchanged since the previous contest means the number was not drawn
                    ' in this one, which ends its run; a run of 1 is discarded and longer runs
                    ' update the extremes. Example: drawn in contests 1 to 3, missing in 4 and
                    ' drawn in 5 and 6 gives a run of 3 closed here and a run of 2 closed after
                    ' the loop, so Menor is 2 and Maior is 3.
                    If (nVezesAtual(M) = nVezesAux(M) And nVezesAtual(M) > 0) Then
                        If nVezesAtual(M) > 1 Then
                            If nVezesAtual(M) < nVezesMenor(M) Then
                                nVezesMenor(M) = nVezesAtual(M)
                            End If

                            If nVezesAtual(M) > nVezesMaior(M) Then
                                nVezesMaior(M) = nVezesAtual(M)
                            End If

                        End If
                        nVezesAtual(M) = 0
                        nVezesAux(M) = 0
                    Else
                        ' The number was drawn in this contest, or is still at zero, so its count
                        ' is kept for comparison with the next contest.
                        nVezesAux(M) = nVezesAtual(M)
                    End If
                Next

            Next

            ' Runs still open at the newest contest never met an absence, so they are closed here
            ' by the same rule but are not reset.
            For M = 1 To .NTotal
                If nVezesAtual(M) > 1 Then
                    If nVezesAtual(M) < nVezesMenor(M) Then
                        nVezesMenor(M) = nVezesAtual(M)
                    End If

                    If nVezesAtual(M) > nVezesMaior(M) Then
                        nVezesMaior(M) = nVezesAtual(M)
                    End If
                End If

            Next


            For J = 1 To .NTotal
                ' N is reused as a flag, so that a blank separator row follows only the numbers
                ' that produced a line.
                N = 0

                If nVezesMenor(J) <> .UltConc + 1 Then
                    N = 1

                    Item = New ListViewItem("Menor repetição do número " & Format(J, "00"))
                    ' Shown as the run length "de" the total appearances in the window.
                    Item.SubItems.Add(CStr(nVezesMenor(J)) & " de " & CStr(nVezes(J)))

                    Lista.Items.AddRange(New ListViewItem() {Item})

                End If

                If nVezesMaior(J) > 0 Then
                    N = 1

                    Item = New ListViewItem("Maior repetição do número " & Format(J, "00"))
                    Item.SubItems.Add(CStr(nVezesMaior(J)) & " de " & CStr(nVezes(J)))

                    Lista.Items.AddRange(New ListViewItem() {Item})

                End If

                If N = 1 Then
                    Item = New ListViewItem(" ")
                    Item.SubItems.Add("")
                    Lista.Items.AddRange(New ListViewItem() {Item})
                End If

            Next
        End With

        fObjPA(False)
    End Sub

    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim Parametros As strImpInformacoes = New strImpInformacoes
        Parametros.Relatorio = lTitulo.Text
        Parametros.Final = "Considerar concursos anteriores: " & dConsiderar.Value

        With Parametros.Retrato
            .Colunas = 2
            ' These arrays are filled from index 1, and index 0 is left unused.
            ReDim .TitulosDsc(.Colunas), .TitulosTam(.Colunas)
            .TitulosTam(1) = 150 : .TitulosDsc(1) = "Tópico"
            .TitulosTam(2) = 50 : .TitulosDsc(2) = "Quantidade"
            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)

            Dim I As Integer, J As Integer
            J = 0
            For I = 0 To Lista.Items.Count - 1
                J += 1
                .Itens(J, 1) = Lista.Items(I).Text
                .Itens(J, 2) = Lista.Items(I).SubItems(1).Text
            Next I
        End With

        Dim N As Long

        'Adquire uma chave
        N = Formulario.AdquirirChave()

        'Cria uma instancia de formulario
        Formulario.Chave(N).Ativo = True
        ' The parameters reach the print form through the new key's Objeto1.
        Formulario.Chave(N).Objeto1 = Parametros
        Formulario.Chave(N).Formulario = New fmImpInformacoes(N)
        AtivarFormulario(N)

    End Sub

    Private Sub bTrocar_Click(sender As Object, e As EventArgs) Handles bTrocar.Click

        Dim nC2 As Integer = Formulario.AdquirirChave()

        ' Mode 1 switches to 2, and any other value switches to 1.
        If Formulario.Chave(nC).InfC1 = 1 Then
            Formulario.Chave(nC2).InfC1 = 2
        Else
            Formulario.Chave(nC2).InfC1 = 1
        End If

        Formulario.Chave(nC2).Ativo = True
        Formulario.Chave(nC2).Formulario = New fm2_repnumericaseq(nC2)
        AtivarFormulario(nC2)
        ' Closing fires the Closed handler, which releases this form's key after the new instance
        ' is active.
        Me.Close()
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click

        Dim chave As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine _
                            & ">> O objetivo desta análise é verificar a repetição em sequência dos números do concurso. Para alternar os concursos analisados (sorteio ou espelho), clique em Trocar."

        MsgBox(chave, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")

    End Sub
End Class
