''' <summary>
''' Loads a file of ready-made combinations, splits each into every group of the chosen size, counts
''' those groups, and then looks for the listed groups in a range of past draws or mirror draws.
''' Abrir reads the file into ArqCombs, and Montar turns it into counted groups in Lista by way of
''' CombinacoesPossiveis and ConverterSequencia. bAtualizar_Click then scans the draws and fills the
''' two draw columns. The registry entry nC selects the mode (1 for draws, 2 for mirror draws) and
''' is released when the form closes. Long loops call Application.DoEvents, so the stop flag and the
''' progress bars stay live while they run.
''' </summary>
Public Class fm6_numeros
    ''' <summary>
    ''' Key of this form's entry in the Formulario registry; its InfC1 selects the draw mode.
    ''' </summary>
    Dim nC As Long = 0
    ''' <summary>
    ''' Group size used by both Montar and the draw scan; it starts at 1 and follows dAgrupamento.
    ''' </summary>
    Dim NK As Integer
    ''' <summary>
    ''' Lines read from the file, kept from index 1; it starts empty so Montar is skipped until a
    ''' file has been read.
    ''' </summary>
    Dim ArqCombs(-1) As String
    ''' <summary>
    ''' Set by the second click on the button, and read once per draw in the scan loop.
    ''' </summary>
    Dim PararProcesso As Boolean
    Public Sub New(ByVal NumeroChave As Long)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub

    Private Sub fm2_contagem_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases this form's registry key; bTrocar_Click relies on this when it closes the old
        ' form.
        Formulario.DestruirChave(nC)
    End Sub
    ''' <summary>
    ''' Returns the 1-based rank of an ascending group such as "1|2|" among all C(NTotal,k) groups;
    ''' the trailing separator makes k equal to Seq.Length-1. With NTotal=5: "1|2|" sums
    ''' C(3,1)+C(4,2)=9, and 10-9 gives 1, while "4|5|" adds nothing and gives 10.
    ''' </summary>
    Public Function ConverterSequencia(ByVal Sequencia As String) As Long
        Dim Seq() As String = Split(Sequencia, "|")
        Dim k As Long = Seq.Length - 1
        Dim j As Long
        Dim NCS As Long = Loteria.NTotal
        Dim QI As Long
        Dim Ss As Long = 0
        For j = 1 To k
            ' Walks the group from its last number backwards; j is how many numbers remain.
            QI = NCS - Seq(k - j)
            If QI >= j Then
                Ss += Combinacao(QI, j)
            End If
        Next
        Ss = Combinacao(NCS, k) - Ss
        Return Ss
    End Function
    ''' <summary>
    ''' N carries an empty last element, so there are N.Length-1 real items. Groups come out in
    ''' lexicographic index order from index 1, each ending with Simbolo; index 0 stays unset. For
    ''' four items and QM=2 this gives (0,1),(0,2),(0,3),(1,2),(1,3),(2,3).
    ''' </summary>
    Public Function CombinacoesPossiveis(ByVal N() As String, ByVal QM As Integer, Optional ByVal Simbolo As String = "|") As String()
        Dim Numeros(QM) As Integer 'Números a serem selecionados
        Dim CombinacoesE() As String = {}
        Dim j, j2, Comb As Integer
        Dim QCombos As Integer = Combinacao(N.Length - 1, QM)
        ReDim CombinacoesE(QCombos)

        For j = 1 To QM
            Numeros(j) = j - 1
        Next
        Do
            Comb += 1
            For j = 1 To QM
                CombinacoesE(Comb) &= N(Numeros(j)) & Simbolo
            Next

            Dim MudouP As Boolean = False
            For j = QM To 1 Step -1
                ' Position j may advance only while its index is below (items-1)-(QM-j), which
                ' leaves room for the positions after it; the later positions are then reset to
                ' consecutive values.
                If N.Length - 2 - Numeros(j) - (QM - j) > 0 Then
                    Numeros(j) += 1
                    For j2 = j + 1 To QM
                        Numeros(j2) = Numeros(j2 - 1) + 1
                    Next
                    MudouP = True
                    Exit For
                End If
            Next
            ' No position could advance, so the last group has been written.
            If Not MudouP Then
                Exit Do
            End If
        Loop
        Return CombinacoesE
    End Function
    Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
        ' While a scan runs, the same button acts as Stop. It only sets the flag, and the loop
        ' exits after its next DoEvents.
        If bAtualizar.Text = "Parar" Then
            PararProcesso = True
            Exit Sub
        End If
        Dim j, j2, j3 As Integer
        ' Clears the earlier scan results: column 2 holds the draw list and column 3 holds the hit
        ' count.
        For j = 0 To Lista.Items.Count - 1
            Lista.Items(j).SubItems(2).Text = ""
            Lista.Items(j).SubItems(3).Text = 0
        Next

        bAtualizar.Text = "Parar"
        PararProcesso = False
        ' A reversed range falls back to starting at draw 1.
        If dInicioC.Value > dFinalC.Value Then dInicioC.Value = 1
        PB.Value = 0
        PB.Maximum = dFinalC.Value - dInicioC.Value + 1
        fObjPA(True)
        lAguarde.Visible = True
        Lista.Visible = False
        Application.DoEvents()
        Dim Itens() As String
        Dim Combs() As String
        ' Draws are scanned from the newest to the oldest, so each draw list begins with the
        ' latest draw.
        For j = dFinalC.Value To dInicioC.Value Step -1
            If Formulario.Chave(nC).InfC1 = 1 Then
                Itens = Split(Loteria.ConcursosOC(j), "|")
            Else
                Itens = Split(Loteria.EspelhosOC(j), "|")
            End If
            ' If the first item is 100, it moves to the last real slot (Length-2) and the other
            ' items shift left.
            If Itens(0) = 100 Then
                For j2 = 0 To Itens.Length - 3
                    Itens(j2) = Itens(j2 + 1)
                Next
                Itens(Itens.Length - 2) = 100
            End If
            Combs = CombinacoesPossiveis(Itens, NK, "-")
            For j2 = 1 To Combs.Length - 1
                For j3 = 0 To Lista.Items.Count - 1
                    ' Exact text match: groups use "-" and a trailing "-", while the list text has
                    ' no trailing dash. A group is found only when the draw gives its numbers in
                    ' the same order and format.
                    If Combs(j2) = Lista.Items(j3).Text & "-" Then
                        With Lista.Items(j3)
                            .SubItems(2).Text &= "[" & CStr(j) & "] "
                            .SubItems(3).Text += 1
                        End With
                    End If
                Next
            Next
            PB.Value += 1
            Application.DoEvents()
            If PararProcesso Then Exit For
        Next
        fObjPA(False)
        lAguarde.Visible = False
        Lista.Visible = True
        bAtualizar.Text = "Analisar"
    End Sub

    Private Sub fm2_contagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case Formulario.Chave(nC).InfC1
            Case 1
                lTitulo.Text = "Números e agrupamentos"
                ' The largest group size depends on the mode.
                dAgrupamento.Maximum = Loteria.MnSto
            Case 2
                lTitulo.Text = "Números e agrupamentos (concurso espelho)"
                dAgrupamento.Maximum = Loteria.NTotal - Loteria.Sto - 1
        End Select
        NK = 1

        dInicioC.Maximum = Loteria.UltConc
        dFinalC.Maximum = Loteria.UltConc

        dFinalC.Value = dFinalC.Maximum

        Dim i As Integer
        ' Lists the files in DirCombs whose names contain the lottery prefix and end with the
        ' software extension; lAtt_Click repeats this.
        Dim NArq() As String = IO.Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For i = 0 To NArq.Length - 1
            dArquivo.Items.Add(IO.Path.GetFileName(NArq(i)))
        Next
    End Sub

    Private Sub dAgrupamento_ValueChanged(sender As Object, e As EventArgs) Handles dAgrupamento.ValueChanged
        NK = dAgrupamento.Value
    End Sub


    Private Sub Lista_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles Lista.ColumnClick
        Dim ColC As Integer
        If e IsNot Nothing Then
            ColC = e.Column
        Else
            ColC = 1
        End If
        ' Each call reverses the order. Montar sets Sorting to None first, so its call with
        ' Nothing ends up in Descending order on column 1, the group count.
        If Lista.Sorting = Windows.Forms.SortOrder.Descending Then
            Lista.Sorting = Windows.Forms.SortOrder.Ascending
        Else
            Lista.Sorting = Windows.Forms.SortOrder.Descending
        End If
        Select Case ColC
            Case 0
                ' Single numbers sort as integers; longer groups such as "3-17" sort as text.
                If NK > 1 Then
                    Lista.ListViewItemSorter = New OrgColuna_String(ColC)  'Ordenação de String
                Else
                    Lista.ListViewItemSorter = New OrgColuna_Integer(ColC)  'Ordenação de Integer
                End If
            Case 1, 4
                Lista.ListViewItemSorter = New OrgColuna_Integer(ColC)  'Ordenação de Integer
            Case 2, 3, 5
                Lista.ListViewItemSorter = New OrgColuna_String(ColC)  'Ordenação de String
        End Select
    End Sub

    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim ImpInformacoes As New strImpInformacoes
        Dim RT As Long
        Dim J, J2 As Integer

        ImpInformacoes.Relatorio = lTitulo.Text
        ImpInformacoes.Final = "Agrupamento: " & dAgrupamento.Value & " / Início: " & dInicioC.Value & " - Final: " & dFinalC.Value
        With ImpInformacoes.Retrato
            .Colunas = 4
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)
            '
            .TitulosTam(1) = 50
            .TitulosDsc(1) = "Agrupamento de números(s)"
            .TitulosTam(2) = 10
            .TitulosDsc(2) = "Qtd."
            .TitulosTam(3) = 110
            .TitulosDsc(3) = "Concursos"
            .TitulosTam(4) = 10
            .TitulosDsc(4) = "Qtd."
            '
            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)
            J2 = 0
            For J = 0 To Lista.Items.Count - 1
                J2 += 1
                .Itens(J2, 1) = Lista.Items(J).Text
                .Itens(J2, 2) = Lista.Items(J).SubItems(1).Text
                .Itens(J2, 3) = CompEB(Lista.Items(J).SubItems(2).Text, 63)
                .Itens(J2, 4) = Lista.Items(J).SubItems(3).Text
            Next
        End With

        ' Opens the print form with the report data stored in a newly acquired registry entry.
        RT = Formulario.AdquirirChave()
        Formulario.Chave(RT).Ativo = True
        Formulario.Chave(RT).Objeto1 = ImpInformacoes
        Formulario.Chave(RT).Formulario = New fmImpInformacoes(RT)
        AtivarFormulario(RT)
    End Sub

    Private Sub bTrocar_Click(sender As Object, e As EventArgs) Handles bTrocar.Click
        ' Opens a new instance in the other mode (1 and 2 swap) before closing this one. Closing
        ' releases nC.
        Dim Novo As Integer = Formulario.AdquirirChave
        If Formulario.Chave(nC).InfC1 = 1 Then
            Formulario.Chave(Novo).InfC1 = 2
        Else
            Formulario.Chave(Novo).InfC1 = 1
        End If
        Formulario.Chave(Novo).Ativo = True
        Formulario.Chave(Novo).Formulario = New fm6_numeros(Novo)
        AtivarFormulario(Novo)
        Me.Close()
    End Sub

    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        ' Disabled so that DoEvents during reading and building cannot start a second load.
        bAbrir.Enabled = False
        Abrir()
        ' Abrir resets ArqCombs to length 1 whenever a file is selected, so this test fails only
        ' if no file has ever been read.
        If ArqCombs.Length > 0 Then
            Montar()
        End If
        bAbrir.Enabled = True
    End Sub

    Public Sub Abrir()
        If dArquivo.SelectedIndex < 0 Then Exit Sub
        Dim TD As Date = Date.Now, dL As String, Led As Integer = 1000
        ReDim ArqCombs(0)
        ' Opens the file as number 5; Finally closes it even when a line fails to parse.
        FileOpen(5, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Try

            dL = ""
            Input(5, dL)
            Dim TLido As Long
            ' The first record holds the total number of combinations. It sets the progress
            ' maximum and the size limit.
            Dim TotalCombinacoes As Long = CLng(dL)
            PBC.Value = 0
            lCombs.Text = TotalCombinacoes
            Dim TC As Long
            If TotalCombinacoes > Integer.MaxValue Then
                'Verificado que não cabe em uma estrutura Integer
                MsgBox("A quantidade de combinações é muito grande para abrir na análise.", MsgBoxStyle.Information, SoftTitulo)
            Else
                PBC.Maximum = TotalCombinacoes
                dL = ""
                TC = 0
                ' Stores lines at 1..TC until end of file or the "#INFS#" marker.
                Do Until EOF(5)
                    Input(5, dL)
                    If dL = "#INFS#" Then Exit Do
                    TC += 1
                    ReDim Preserve ArqCombs(TC)
                    ArqCombs(TC) = dL
                    TLido += 1
                    ' Updates the display once per batch of Led lines. A batch that takes under
                    ' 350 ms grows by 97 lines, and a slower one shrinks by 97, with a floor of 50
                    ' when it would go negative.
                    If TLido >= Led Then
                        Try
                            ' Errors from setting the bar beyond its Maximum are ignored here.
                            PBC.Value += TLido
                            lCombs.Text = Format(TC, "###,###,###,##0") & "/" & Format(TotalCombinacoes, "###,###,###,##0")
                        Catch ex As Exception

                        End Try
                        If (Date.Now.Ticks - TD.Ticks) / 10000 < 350 Then
                            Led += 97
                        Else
                            Led -= 97
                            If Led < 0 Then Led = 50
                        End If
                        ' The rate assumes 350 ms per batch: Led=1000 shows 2,857 combs/s.
                        lCombs.Text &= " [" & Format(Led / 0.35, "###,###,###,##0") & " combs/s]"
                        TD = Date.Now
                        TLido = 0
                        Application.DoEvents()
                        Threading.Thread.Sleep(1)
                    End If
                Loop
            End If
            Try
                PBC.Value += TLido
                lCombs.Text = Format(TC, "###,###,###,##0") & "/" & Format(TotalCombinacoes, "###,###,###,##0")
            Catch ex As Exception

            End Try
        Finally
            FileClose(5)
        End Try
    End Sub
    Public Sub Montar()
        fObjPA(True)
        lAguarde.Visible = True
        Lista.Visible = False
        Application.DoEvents()
        Lista.Items.Clear()
        Lista.Sorting = Windows.Forms.SortOrder.None
        Dim j, j2 As Integer
        Dim Combinacao() As String
        Dim StrCombinacao() As String
        Dim Coincidencia() As String
        Dim NumeroCombinacao As String
        Dim I As ListViewItem
        Dim Vz() As Integer
        Dim Vz2() As Integer
        Dim Vz3() As Integer
        Dim SSeq As Integer
        Try
            ' The qualified name is needed because the local array Combinacao hides the function
            ' in this method. The arrays are indexed by group rank (1..C(NTotal,NK)), and an
            ' allocation failure skips to Finalizar.
            ReDim Coincidencia(mdProbsCombs.Combinacao(Loteria.NTotal, NK))
            ReDim Vz(Coincidencia.Length - 1)
            ReDim Vz2(Coincidencia.Length - 1)
            ReDim Vz3(Coincidencia.Length - 1)
        Catch ex As Exception
            MsgBox("Não há memória suficiente no computador para fazer a análise!", MsgBoxStyle.Critical, SoftTitulo)
            GoTo Finalizar
        End Try
        PBC.Value = 0
        PBC.Maximum = ArqCombs.Length - 1
        For j = 1 To ArqCombs.Length - 1
            Combinacao = Split(ArqCombs(j), "|")
            ' Sorts the numbers numerically but leaves out the empty last element, so
            ' ConverterSequencia receives ascending groups.
            Array.Sort(Combinacao, 0, Combinacao.Length - 1, Comparer(Of String).Create(Function(a, b) CInt(a).CompareTo(CInt(b))))
            If Combinacao(0) = 100 Then
                For j2 = 0 To Combinacao.Length - 3
                    Combinacao(j2) = Combinacao(j2 + 1)
                Next
                Combinacao(Combinacao.Length - 2) = 100
            End If
            StrCombinacao = CombinacoesPossiveis(Combinacao, NK)
            For j2 = 1 To StrCombinacao.Length - 1
                NumeroCombinacao = StrCombinacao(j2)
                ' Vz counts each rank, and Vz3 keeps the rank so it survives the sort.
                ' Coincidencia holds the label once, in "-" form without the trailing dash.
                SSeq = ConverterSequencia(NumeroCombinacao)
                Vz3(SSeq) = SSeq
                Vz(SSeq) += 1
                If Coincidencia(SSeq) = "" Then
                    Coincidencia(SSeq) = Replace(NumeroCombinacao, "|", "-")
                    Coincidencia(SSeq) = Coincidencia(SSeq).Remove(Len(Coincidencia(SSeq)) - 1, 1)
                End If
            Next
            PBC.Value += 1
            Application.DoEvents()
        Next
        ' Sorts the counts ascending and moves the ranks with them. Rank 0 never occurs, so a zero
        ' count sits at index 0 and the loop below can stop at 1.
        Array.Sort(Vz, Vz3)
        PBC.Value = 0
        ' Shows at most 25000 groups, highest counts first; the loop exits when the bar reaches
        ' this maximum.
        PBC.Maximum = 25000
        j2 = 0
        For j = Vz.Length - 1 To 1 Step -1
            ' Ranks that never occurred keep a zero count and are skipped.
            If Vz(j) > 0 Then
                I = New ListViewItem(Coincidencia(Vz3(j)))
                I.SubItems.Add(Format(Vz(j), "###,###,###,##0"))
                I.SubItems.Add("")
                I.SubItems.Add(0)
                Lista.Items.AddRange(New ListViewItem() {I})
                PBC.Value += 1
                If PBC.Value = PBC.Maximum Then
                    Exit For
                End If
                j2 += 1
                ' Yields to the UI once every 100 added rows.
                If j2 = 100 Then
                    Application.DoEvents()
                    j2 = 0
                End If
            End If
        Next

Finalizar:
        PBC.Value = PBC.Maximum
        ' Applies the default sort by count in descending order, as described in
        ' Lista_ColumnClick.
        Lista_ColumnClick(Nothing, Nothing)
        fObjPA(False)
        lAguarde.Visible = False
        Lista.Visible = True
    End Sub

    Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click
        ' Rebuilds the file list with the same filter used in Load.
        dArquivo.Items.Clear()
        Dim i As Integer
        Dim NArq() As String = IO.Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For i = 0 To NArq.Length - 1
            dArquivo.Items.Add(IO.Path.GetFileName(NArq(i)))
        Next
    End Sub
    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Const TextoAjuda As String =
            ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine &
            ">> Esta ferramenta proporciona a possibilidade de analisar uma sequência de combinações prontas com base nos concursos anteriores, verificando a sua correspondência de saídas." & vbNewLine &
            ">> Primeiramente selecione o 'Agrupamento' e clique em 'Abrir e montar' para depois realizar a análise no conjunto de concursos." & vbNewLine &
            ">> Primeira coluna de quantidade: total de ocorrências do agrupamento na aposta selecionada." & vbNewLine &
            ">> Concursos: quais concursos ocorreu aquele agrupamento." & vbNewLine &
            ">> Segunda coluna de quantidade: total de ocorrências do agrupamento nos concursos."
        ' Shows the help text in a message box under the product title.
        MsgBox(TextoAjuda, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub
End Class
