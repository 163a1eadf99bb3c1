''' <summary>
''' Checks a saved combinations file against past draws. On load it lists the draws newest first and
''' the matching files; if a file name arrived through InfC1, it checks that file at once against
''' the latest draw. bCarregar_Click streams every combination, counts its hits in each checked draw
''' and files it as contemplated (group 0) or not (group 1). It then adds three summary rows (group
''' 2) and a spend and prize report. The export handler writes one group back in file format and
''' copies the source's "#INFS#" trailer. nC indexes this form's slot in Formulario.Chave; the slot
''' is destroyed on close, and bEstrutura opens another form under a fresh key.
''' </summary>
Public Class fm4_confcombs
    ''' <summary>
    ''' Zero until the constructor stores the key; both the Load and Closed handlers index
    ''' Formulario.Chave with it.
    ''' </summary>
    Private nC As Long = 0

    ''' <summary>
    ''' The caller must already hold the key from Formulario.AdquirirChave, as bEstrutura_Click does
    ''' for the form it opens, so that Closed releases that same slot.
    ''' </summary>
    Sub New(ByVal NumeroChave As Long)
        ' Chamada necessária para o Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    ''' <summary>
    ''' Runs on every close, so the slot and its InfC1 are given back whether or not a check ran.
    ''' </summary>
    Private Sub fm4_confcombs_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        'Destruindo chave
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm4_confcombs_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The draw list must be built first: the InfC1 branch below checks item 0 and
        ' bCarregar_Click compares item 0 with UltConc.
        lConsUlt_Click(sender, e)
        lAtt_Click(sender, e)

        ' With a preselected file only the newest draw is compared: dUC at 0 leaves no draw
        ' checked, then item 0, the latest draw, is checked before the run.
        If Formulario.Chave(nC).InfC1 <> "" Then
            dUC.Value = 0
            dArquivo.Text = Formulario.Chave(nC).InfC1
            dArquivo.SelectedItem = dArquivo.Text
            ListaC.SetItemChecked(0, True)
            bCarregar_Click(sender, e)
        End If
    End Sub

    Private Sub lConsUlt_Click(sender As System.Object, e As System.EventArgs) Handles lConsUlt.Click
        Dim n As Integer

        'Atualizando lista
        ListaC.Items.Clear()
        ' Filled from highest to lowest, so index 0 is always the latest draw and the first k
        ' indices are the k newest draws.
        For n = Loteria.UltConc To 1 Step -1
            ListaC.Items.Add(n)
        Next
        ' Caps the spinner at the number of draws listed, so dUC_ValueChanged never indexes past
        ' the list.
        dUC.Maximum = Loteria.UltConc
        ' Clearing the list drops every check, so the current dUC selection is applied again.
        dUC_ValueChanged(sender, e)
    End Sub

    Private Sub lAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lAtt.Click
        Dim Lista() As String
        Dim n As Integer

        dArquivo.Items.Clear()
        ' Matches files whose names contain the current lottery's prefix and end in the software's
        ' extension; only bare names are listed, and the handlers rebuild the path from DirCombs.
        Lista = System.IO.Directory.GetFiles(DirCombs, "*" + Loteria.Prefixo + "*" + ExtSoftware)
        For n = 0 To Lista.Length - 1
            dArquivo.Items.Add(System.IO.Path.GetFileName(Lista(n)))
        Next
    End Sub

    Private Sub dUC_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dUC.ValueChanged
        Dim n As Integer

        ' Leaves the checks untouched when more draws are requested than are listed.
        If ListaC.Items.Count < dUC.Value Then Exit Sub

        ' The count is fixed when the loop starts and every pass unchecks the first checked index,
        ' which then leaves the collection; for example, three checked items take three passes.
        For n = 0 To ListaC.CheckedItems.Count - 1
            ListaC.SetItemChecked(ListaC.CheckedIndices(0), False)
        Next

        ' Checks the dUC.Value newest draws; for example, 5 checks indices 0 to 4.
        For n = 0 To dUC.Value - 1
            ListaC.SetItemChecked(n, True)
        Next
    End Sub

    ''' <summary>
    ''' One handler for both buttons: the sender's name picks group 1 (not contemplated, file
    ''' prefixed "nao-") or group 0 (contemplated); both names begin "contemplados_" followed by the
    ''' source file name.
    ''' </summary>
    Private Sub bExportarNeC_Click(sender As System.Object, e As System.EventArgs) Handles bExportarNC.Click, bExportarC.Click
        Dim n As Integer
        Dim Linha, Arquivo As String

        ' Without a selected source file there is neither an output name nor a trailer to copy.
        If dArquivo.SelectedItem Is Nothing Then Exit Sub

        Arquivo = "contemplados_" & dArquivo.SelectedItem
        If sender.Name = "bExportarNC" Then Arquivo = "nao-" & Arquivo

        ' Output mode creates the file in DirCombs or overwrites an existing one of the same name.
        FileOpen(42, DirCombs & Arquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)

        If sender.Name = "bExportarNC" Then
            ' The first record is the count, which bCarregar_Click reads back as the header before
            ' the combination lines.
            WriteLine(42, Lista.Groups(1).Items.Count)
            For n = 0 To Lista.Groups(1).Items.Count - 1
                ' This reverses the display format back into the file format, so "01-05-00" is
                ' written as "01|05|100|". The trailing "|" matters because readers split on "|"
                ' and skip the final empty element.
                WriteLine(42, Replace(Replace(Lista.Groups(1).Items.Item(n).SubItems(1).Text, "-", "|") & "|", "00|", "100|"))
            Next
        Else
            ' Same layout as the other branch, taken from the contemplated group instead.
            WriteLine(42, Lista.Groups(0).Items.Count)
            For n = 0 To Lista.Groups(0).Items.Count - 1
                WriteLine(42, Replace(Replace(Lista.Groups(0).Items.Item(n).SubItems(1).Text, "-", "|") & "|", "00|", "100|"))
            Next
        End If

        'Imprimindo informações
        WriteLine(42, "#INFS#")
        ' A reader takes "Filtro" and the next value as a pair and then skips two more, so these
        ' four values form one block and the copied trailer after it is still parsed.
        WriteLine(42, "Filtro")
        WriteLine(42, Now)
        ' Holds the count that the last check read from the source header.
        WriteLine(42, PB.Maximum)
        WriteLine(42, "*")

        'Abrindo combinações para leitura
        FileOpen(41, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)

        'Pulando todas as linhas de combinações e pegando o fechamento
        Try
            ' Only the last 1000000 bytes are scanned for the "#INFS#" block, more than the
            ' longest trailer. On files shorter than that the offset is not positive, Seek
            ' throws, and reading starts from the first byte.
            Seek(41, FileLen(DirCombs & "\" & dArquivo.SelectedItem) - 1000000)
        Catch ex As Exception
            Seek(41, 1)
        End Try

        Linha = ""
        ' Every value after the first "#INFS#" is copied as is, so earlier Filtro blocks and the
        ' closure data of the source follow the new block.
        Do While Not EOF(41)
            Input(41, Linha)
            If Linha = "#INFS#" Then
                Do While Not EOF(41)
                    Input(41, Linha)
                    WriteLine(42, Linha)
                Loop
            End If
        Loop

        FileClose(41)

        FileClose(42)

        MsgBox("Todos as combinações não contempladas foram salvas no arquivo: " & Arquivo, MsgBoxStyle.Information, SoftTitulo)
    End Sub

    ''' <summary>
    ''' The same button starts and stops a check: during a run its text is "Parar", and a second
    ''' click arrives through the loop's DoEvents.
    ''' </summary>
    Private Sub bCarregar_Click(sender As System.Object, e As System.EventArgs) Handles bCarregar.Click
        If dArquivo.SelectedItem Is Nothing Then Exit Sub

        'Atualizando número de concursos se não estiver
        If Loteria.UltConc <> ListaC.Items(0) Then
            MsgBox("Será atualizado a lista de concursos, afim de condizer com o concurso atual.", MsgBoxStyle.Information, SoftTitulo)
            lConsUlt_Click(sender, e)
        End If

        ' Stopping only resets the text and calls fObjPA(False); the running loop sees "Conferir"
        ' at its next DoEvents, leaves, and still builds the partial results.
        If bCarregar.Text = "Parar" Then
            bCarregar.Text = "Conferir"

            fObjPA(False)

            Exit Sub
        End If

        ' Sto(k) counts the combination and draw pairs that reached k hits, with k running from 0
        ' to Loteria.Sto.
        Dim Sto(Loteria.Sto), n, n1, n2, Qtd, Rt As Integer
        Dim Ciclos, Ultimo As Integer
        Dim Linha, Linha2 As String
        Dim Conc() As String
        Dim Conc2() As String
        Dim Conc3() As String
        Dim Achou As Boolean
        ' Indexed by lottery number: ListaF marks numbers hit in a checked draw, ListaS numbers
        ' played in any combination read, ListaFC numbers named in the file's trailer.
        Dim ListaF(Loteria.NTotal), ListaS(Loteria.NTotal), ListaFC(Loteria.NTotal) As Boolean
        Dim Lucro, Gasto As Double
        Dim GastoTot As Integer
        Dim MaximoDezenas As Integer
        Dim entrada As ListViewItem

        'Iniciando variáveis
        Lucro = 0
        GastoTot = 0

        ' Each export button is enabled only when its group is being kept in the list.
        fObjPA(True)
        If ckContempladas.Checked = True Then
            bExportarC.Enabled = True
        Else
            bExportarC.Enabled = False
        End If
        If ckNContempladas.Checked = True Then
            bExportarNC.Enabled = True
        Else
            bExportarNC.Enabled = False
        End If


        bCarregar.Text = "Parar"

        'Limpando textbox de resultados e listview
        Lista.Items.Clear()

        'Iniciando variaveis para listagem
        Linha = ""
        Linha2 = ""
        PB.Value = 0
        PB.Maximum = 100

        'Abrindo combinações para leitura
        Try
            FileOpen(41, DirCombs & "\" & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Catch ex As Exception
            MsgBox("Este arquivo está aberto por outro processo. Verifique o pode estar acontecendo, ou feche o programa.", MsgBoxStyle.Information, SoftTitulo)
            Exit Sub
        End Try

        'Obtendo o tamanho do arquivo
        Input(41, lCombs.Text)
        PB.Maximum = lCombs.Text
        lCombs.Text = Format(Math.Abs(PB.Maximum), "###,###,###,##0") & " comb(s)."

        lAguarde.Visible = True
        Lista.Visible = False

        'Força o programa a abrir o controle
        Application.DoEvents()

        'Procurando a flag de informações no arquivo (fechamento)
        Do While Not EOF(41)
            ' Each value before "#INFS#" is one combination such as "01|05|12|"; because of the
            ' trailing "|", Split gives an empty last element, hence the Length - 2 bounds.
            Input(41, Linha)
            If Linha = "#INFS#" Then
                Do While 1 = 1
                    ' Trailer blocks are read as a type plus one value; each case then reads a
                    ' fixed number of further values before its number list.
                    Input(41, Linha)
                    Input(41, Linha2)
                    Select Case Linha
                        Case "Fechada"
                            Input(41, Linha2)
                            Input(41, Linha)
                            Conc = Split(Linha, "|")
                            For n = 0 To Conc.Length - 2
                                ListaFC(Conc(n)) = True
                            Next
                            Exit Do
                        Case "FechadaCasa", "Personalizada"
                            Exit Do
                        Case "FechadaGrupo"
                            Input(41, Linha2)
                            Input(41, Linha2)
                            Input(41, Linha2)
                            Input(41, Linha)
                            ' Only the part before the first "*" holds the number list used here.
                            Conc = Split(Linha, "*")
                            Conc = Split(Conc(0), "|")
                            For n = 0 To Conc.Length - 2
                                ListaFC(Conc(n)) = True
                            Next
                            Exit Do
                        Case "AleatorioRegras"
                            Input(41, Linha)
                            Conc = Split(Linha, "|")
                            For n = 0 To Conc.Length - 2
                                ListaFC(Conc(n)) = True
                            Next
                            Exit Do
                        Case "Filtro"
                            ' A Filtro block has two more values after the pair, and the loop then
                            ' goes on to the next block.
                            Input(41, Linha2)
                            Input(41, Linha2)
                        Case Else
                            Exit Do
                    End Select
                Loop

                ' Reading stops at the trailer, so values after it are never taken as
                ' combinations.
                Exit Do
            Else
                Qtd += 1
                'Criando entrada
                entrada = New ListViewItem(Qtd, Lista.Groups(1))
                entrada.SubItems.Add(Linha)
                entrada.SubItems.Add("---")
                Lista.Items.AddRange(New ListViewItem() {entrada})

                If Rt = 0 Then
                    ' The number count per combination comes from the first line only, for example
                    ' "01|05|12|" gives 3, and sets both the prize and cost lookups.
                    Rt = Split(Linha, "|").Length - 1
                End If

                ' With no draw checked the loop below does not run, so played numbers are recorded
                ' here instead.
                If ListaC.CheckedItems.Count = 0 Then
                    Conc2 = Split(Lista.Items(Lista.Items.Count - 1).SubItems(1).Text, "|")
                    For n = 0 To Conc2.Length - 2
                        ListaS(Conc2(n)) = True
                    Next
                End If

                Achou = False
                For n1 = 0 To ListaC.CheckedItems.Count - 1
                    Ultimo = Lista.Items.Count - 1
                    ' Hits are counted by string equality, so the draw and the file must write
                    ' each number the same way, for example "05" on both sides.
                    Conc = Split(Loteria.ConcursosOC(ListaC.CheckedItems(n1)), "|")
                    Conc2 = Split(Lista.Items(Ultimo).SubItems(1).Text, "|")
                    MaximoDezenas = 0
                    For n = 0 To Conc2.Length - 2
                        For n2 = 0 To Conc.Length - 2
                            ' Exit For counts each combination number at most once; for example,
                            ' "01|05|12|" against draw "05|12|30|" gives 2 hits and marks 05 and
                            ' 12 in ListaF.
                            If Conc2(n) = Conc(n2) Then
                                MaximoDezenas += 1
                                ListaF(Conc2(n)) = True
                                Exit For
                            End If
                        Next
                        ListaS(Conc2(n)) = True
                    Next

                    ' Qualifies on at least MnSto hits, on any hit when the two-hits box is
                    ' checked, or on zero hits when the lottery pays for zero.
                    If MaximoDezenas >= Loteria.MnSto Or (ckDoisAcertos.Checked = True And MaximoDezenas >= 1) Or (Loteria.PremioZero = True And MaximoDezenas = 0) Then
                        If Lista.Items(Ultimo).SubItems(2).Text = "---" Then
                            Lista.Items(Ultimo).SubItems(2).Text = ""
                        End If
                        ' Appends one "A:hits C:draw | " note per qualifying draw, so a
                        ' combination can list several draws and count in Sto more than once.
                        Lista.Items(Ultimo).SubItems(2).Text &= ("A:" & MaximoDezenas & " C:" & ListaC.CheckedItems(n1) & " | ")
                        Lista.Items(Ultimo).Group = Lista.Groups(0)
                        Sto(MaximoDezenas) += 1
                        Achou = True
                    End If
                Next n1

                ' Removal only affects the display; ListaF, ListaS and Sto already include the
                ' removed combination, so the totals still count it.
                If Achou = False And ckNContempladas.Checked = False Then
                    'Não encontrou o concurso e não é para mostrar que não foram contemplados
                    Lista.Items.RemoveAt(Ultimo)
                ElseIf Achou = True And ckContempladas.Checked = False Then
                    'Encontrou o concurso, mas não é para mostrar que o foram
                    Lista.Items.RemoveAt(Ultimo)
                End If
            End If

            dResultado.Text = "Processados: " & Format(Qtd, "###,###,###,##0")
            PB.Value += 1
            ' The bar starts again from zero when it reaches the declared count.
            If PB.Value = PB.Maximum Then PB.Value = 0

            'A cada 99 combinações ele força o programa a abrir o controle
            Ciclos += 1
            ' Every 99 records the UI runs pending events, which is the only point where a stop
            ' click is noticed.
            If Ciclos = 99 Then
                Application.DoEvents()

                Ciclos = 0
                If bCarregar.Text = "Conferir" Then
                    Exit Do
                End If
            End If
        Loop

        'Fechando arquivo
        FileClose(41)

        'Montando a listagem - Números contemplados
        Linha = ""
        n = 0
        For n1 = 1 To ListaF.Length - 1
            If ListaF(n1) = True Then
                Linha &= Format(n1, "00") & "-"
                n += 1
            End If

            'Retirando falhas
            If ListaF(n1) = False And ListaFC(n1) = True Then
                ListaFC(n1) = False
            End If
        Next

        'Isso só será falso quando houver algum erro de leitura
        If Linha = "" Then Linha = "**"

        ' Removes the trailing "-"; for the "**" placeholder it leaves "*".
        Linha = Linha.Substring(0, Len(Linha) - 1)

        'Criando entrada
        entrada = New ListViewItem("C", Lista.Groups(2))
        entrada.SubItems.Add(Linha)
        entrada.SubItems.Add(n & " número(s)")
        Lista.Items.AddRange(New ListViewItem() {entrada})

        'Montando a listagem -Números jogada
        Linha = ""
        n = 0
        For n1 = 1 To ListaS.Length - 1
            If ListaS(n1) = True Then
                Linha &= Format(n1, "00") & "-"
                n += 1
            End If
        Next
        'Isso só será falso quando houver algum erro de leitura
        If Linha = "" Then Linha = "**"

        Linha = Linha.Substring(0, Len(Linha) - 1)

        'Criando entrada
        entrada = New ListViewItem("J", Lista.Groups(2))
        entrada.SubItems.Add(Linha)
        entrada.SubItems.Add(n & " número(s)")
        Lista.Items.AddRange(New ListViewItem() {entrada})

        'Montando a listagem -Frequência de contemplados
        Linha = ""
        n = 0
        For n1 = 1 To ListaFC.Length - 1
            If ListaFC(n1) = True Then
                Linha &= Format(n1, "00") & "-"
                n += 1
            End If
        Next
        'Isso só será falso quando houver algum erro de leitura
        If Linha = "" Then Linha = "**"

        Linha = Linha.Substring(0, Len(Linha) - 1)

        'Criando entrada
        entrada = New ListViewItem("F/C", Lista.Groups(2))
        entrada.SubItems.Add(Linha)
        entrada.SubItems.Add(n & " número(s)")
        Lista.Items.AddRange(New ListViewItem() {entrada})

        'Lista pronta
        PB.Value = PB.Maximum
        Lista.Visible = True
        lAguarde.Visible = False

        'Formatando a saída de números
        For n = 0 To Lista.Items.Count - 4
            Linha = Lista.Items(n).SubItems.Item(1).Text
            'Juntando "10" e "00", evitando cortes
            Linha = Replace(Linha, "100", "00")
            Linha = Replace(Linha, "|", "-")
            Linha = Linha.Remove(Len(Linha) - 1, 1)
            Lista.Items(n).SubItems.Item(1).Text = Linha
        Next

        'Exibindo resultados
        dResultado.Text = ""
        ' Goes from the highest hit count down; each line's prize is the count times
        ' ApostasMultiplas for Rt numbers and that hit count.
        For n = Loteria.Sto To 0 Step -1
            If Sto(n) > 0 Then
                dResultado.Text &= n & " acertos --> " & Format(Sto(n), "###,###,###,##0") & " -- Lucro: R$ " & Format(Sto(n) * ApostasMultiplas(Rt, n, ApostasMultiplasTipo.Premio), "###,###,##0.00") & vbCrLf
                Lucro += Sto(n) * ApostasMultiplas(Rt, n, ApostasMultiplasTipo.Premio)
                GastoTot += Sto(n)
            End If
        Next

        Try
            ' Cost is the declared count times the price for Rt numbers times the checked draws,
            ' for example 1000 × 3.00 × 2 = 6000.00; any exception here gives 0.
            Gasto = PB.Maximum * Loteria.PropAposta(Rt) * ListaC.CheckedItems.Count
        Catch ex As Exception
            Gasto = 0
        End Try

        If dResultado.Text <> "" Then
            ' Removes the final vbCrLf before the totals header is put in front.
            dResultado.Text = dResultado.Text.Remove(Len(dResultado.Text) - 2, 2)
            dResultado.Text = "Gasto com as combinações: R$ " & Format(Gasto, "###,###,##0.00") & " (Premiados: " & Format(GastoTot, "###,###,###,##0") & ")" & vbCrLf & "Ganho bruto: R$ " & Format(Lucro, "###,###,##0.00") & " - Ganho liquido: R$ " & Format(Lucro - Gasto, "###,###,##0.00") & vbCrLf & vbCrLf & "Resultado(s):" & vbCrLf & dResultado.Text
        Else
            dResultado.Text = "Gasto com as combinações: R$ " & Format(Gasto, "###,###,##0.00") & vbCrLf & vbCrLf & "Sem resultados positivos"
        End If

        bCarregar.Text = "Conferir"

        fObjPA(False)
    End Sub

    Private Sub bEstrutura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEstrutura.Click
        If dArquivo.SelectedItem Is Nothing Then Exit Sub

        ' A fresh key gives the new form its own slot, which carries the selected file name
        ' through InfC1.
        Dim Chave As Long = Formulario.AdquirirChave()
        Formulario.Chave(Chave).Ativo = True
        Formulario.Chave(Chave).Formulario = New fm4_estrutura(Chave)
        Formulario.Chave(Chave).InfC1 = dArquivo.SelectedItem
        AtivarFormulario(Chave)
    End Sub
End Class
