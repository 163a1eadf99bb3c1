''' <summary>
''' Builds a quick game selection. The refresh button runs several helper forms (counts, groups,
''' sums, repetition) through shared Formulario.Chave slots and marks the numbers they return in a
''' Boolean filter. It then randomly pads or trims those marks to the chosen count and lists every
''' intermediate result. Each helper form is driven the same way: acquire a key, fill its InfC
''' fields, show it minimized, read the result from the slot and close it. The generate button
''' depends on the list's row order, and any option change disables it until the list is rebuilt.
''' </summary>
Public Class fm3_jrselecao
    ''' <summary>
    ''' Key slot passed in by the caller and handed back to Formulario when the form closes.
    ''' </summary>
    Dim nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave

    End Sub

    ''' <summary>
    ''' Returns the key received in the constructor through Formulario.DestruirChave.
    ''' </summary>
    Private Sub fm3_jrselecao_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
        Dim I, K, L, M, N As Integer
        Dim Melhores1, Melhores2, Melhores3, DadosC1, DadosC2, DadosC3, DadosC7, Gar, Exc, Txt As String
        Dim Aux() As String
        Dim Janela As Object
        Dim Item As ListViewItem

        ' The index is the lottery number. Slot 0 is never counted or picked, because the counting
        ' loop and the random picks cover 1 to NTotal. A result piece that is not numeric or
        ' exceeds NTotal raises an error that is handled at L1.
        Dim FILTRO() As Boolean = New Boolean(Loteria.NTotal) {}

        Lista.Items.Clear()

        ' Any failure below, including conversion or index errors, jumps to L1, which clears the
        ' list and keeps generation disabled.
        On Error GoTo L1

        ' The slot's input fields are filled after the form is constructed but before Show, and
        ' the result is read from InfC5 right after Show returns.
        K = Formulario.AdquirirChave()
        Formulario.Chave(K).Ativo = True
        Janela = New fm2_contagem(K)
        With Janela
            Formulario.Chave(K).InfC1 = 1
            Formulario.Chave(K).InfC2 = 1
            Formulario.Chave(K).InfC3 = "30"
            Formulario.Chave(K).InfC4 = "Q" & dMelhores.Value
            .ShowInTaskbar = False
            .Text = "Buscando..."
            .WindowState = FormWindowState.Minimized
            .Show()
            Melhores1 = Formulario.Chave(K).InfC5
            .Close()
        End With
        ' Both '*' and '-' separate numbers here, and the last character is dropped as a trailing
        ' separator. An empty result makes Remove(-1, 1) fail, which lands in L1.
        Melhores1 = Replace(Melhores1, "*", "-")
        Melhores1 = Melhores1.Remove(Len(Melhores1) - 1, 1)
        Aux = Split(Melhores1, "-")
        For L = 0 To Aux.Length - 1
            FILTRO(Aux(L)) = True
        Next

        ' Same procedure with InfC2 = 2 and a 40-contest window; these numbers are added to the
        ' same filter, so overlaps are marked only once.
        K = Formulario.AdquirirChave()
        Formulario.Chave(K).Ativo = True
        Janela = New fm2_contagem(K)
        With Janela
            Formulario.Chave(K).InfC1 = 1
            Formulario.Chave(K).InfC2 = 2
            Formulario.Chave(K).InfC3 = "40"
            Formulario.Chave(K).InfC4 = "Q" & dMelhores.Value
            .ShowInTaskbar = False
            .Text = "Buscando..."
            .WindowState = FormWindowState.Minimized
            .Show()
            Melhores2 = Formulario.Chave(K).InfC5
            .Close()
        End With
        Melhores2 = Replace(Melhores2, "*", "-")
        Melhores2 = Melhores2.Remove(Len(Melhores2) - 1, 1)
        Aux = Split(Melhores2, "-")
        For L = 0 To Aux.Length - 1
            FILTRO(Aux(L)) = True
        Next

        K = Formulario.AdquirirChave()
        Formulario.Chave(K).Ativo = True
        Janela = New fm2_contagem(K)
        With Janela
            Formulario.Chave(K).InfC1 = 1
            Formulario.Chave(K).InfC2 = 3
            Formulario.Chave(K).InfC3 = "50"
            Formulario.Chave(K).InfC4 = "Q" & dMelhores.Value
            .ShowInTaskbar = False
            .Text = "Buscando..."
            .WindowState = FormWindowState.Minimized
            .Show()
            Melhores3 = Formulario.Chave(K).InfC5
            .Close()
        End With
        Melhores3 = Replace(Melhores3, "*", "-")
        Melhores3 = Melhores3.Remove(Len(Melhores3) - 1, 1)
        Aux = Split(Melhores3, "-")
        For L = 0 To Aux.Length - 1
            FILTRO(Aux(L)) = True
        Next

        ' Groups and sums run only when QtdMarca equals Sto; otherwise both rows show '*'.
        If Loteria.QtdMarca = Loteria.Sto Then
            K = Formulario.AdquirirChave()
            Formulario.Chave(K).Ativo = True
            Janela = New fm2_grupos(K)
            With Janela
                Formulario.Chave(K).InfC1 = 3
                Formulario.Chave(K).InfC2 = dMelhores.Value
                .ShowInTaskbar = False
                .Text = "Buscando..."
                .WindowState = FormWindowState.Minimized
                .Show()
                DadosC1 = Formulario.Chave(K).InfC3
                .Close()
            End With

            K = Formulario.AdquirirChave()
            Formulario.Chave(K).Ativo = True
            Janela = New fm2_somatorio(K)
            With Janela
                Formulario.Chave(K).InfC1 = dSomatorio.Value
                .ShowInTaskbar = False
                .Text = "Buscando..."
                .WindowState = FormWindowState.Minimized
                .Show()
                DadosC7 = Formulario.Chave(K).InfC2
                .Close()
            End With
        Else
            DadosC1 = "*"
            DadosC7 = "*"
        End If

        K = Formulario.AdquirirChave()
        Formulario.Chave(K).Ativo = True
        Janela = New fm2_repnumerica(K)
        With Janela
            Formulario.Chave(K).InfC1 = 1
            Formulario.Chave(K).InfC2 = dRepeticao.Value
            .ShowInTaskbar = False
            .Text = "Buscando..."
            .WindowState = FormWindowState.Minimized
            .Show()
            ' The repetition count comes back in InfC2, the same field used for the input, and is
            ' later compared with the Integer M by implicit conversion.
            DadosC2 = Formulario.Chave(K).InfC2
            .Close()
        End With

        Exc = Loteria.ConcursosOC(dConcurso.Value)
        ' The split leaves an empty last piece after the final '|', which is why the loops below
        ' stop at Length - 2.
        Aux = Split(Exc, "|")
        Txt = ""
        For I = 0 To Aux.Length - 2
            For L = I To Aux.Length - 2 Step 3 + I
                Txt = Txt & Aux(L) & "|"
                M = M + 1
                If M >= DadosC2 Then
                    Exit For
                End If
            Next
            If M >= DadosC2 Then
                Exit For
            End If
        Next

        Aux = Split(Txt, "|")
        For L = 0 To Aux.Length - 2
            FILTRO(Aux(L)) = True
        Next

        Gar = ""
        ' Each pass lists the marked numbers as two-digit values joined by '|', then randomly
        ' marks (L2) or unmarks (L3) one number until exactly dNumeros are marked.
        Do
            DadosC3 = ""
            N = 0
            For L = 1 To Loteria.NTotal
                If FILTRO(L) = True Then
                    DadosC3 = DadosC3 & Format(L, "00") & "|"
                    N = N + 1
                End If
            Next
            ' Gar keeps the first count, that is, the model's picks before any random adjustment.
            If Gar = "" Then
                Gar = DadosC3
            End If
            ' The loop can finish because Load keeps dNumeros between QtdMarca + 2 and NTotal - 1,
            ' within the NTotal markable numbers.
            If N < dNumeros.Value Then
                GoTo L2
            ElseIf N > dNumeros.Value Then
                GoTo L3
            Else
                Exit Do
            End If
L2:
            ' Int(Rnd() * NTotal) + 1 gives 1 to NTotal. A pick that is already marked leaves N
            ' unchanged and the loop just tries again.
            N = Int(Rnd() * Loteria.NTotal) + 1
            FILTRO(N) = True
            Continue Do
' Mirror of L2: a pick that is already unmarked leaves the count unchanged. N is reused as the
' random index and is recounted at the top of the loop.
L3:
            N = Int(Rnd() * Loteria.NTotal) + 1
            FILTRO(N) = False
        Loop

        ' Row order is relied on by bGerar_Click, which reads rows 3 (pairs/odds) and 4 (sum) and
        ' the last row; inserting rows would shift those indices.
        Item = New ListViewItem(dMelhores.Value & " melhores números individuais (últs. 30 concs. c/ quente)")
        Item.SubItems.Add(Melhores1)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem(dMelhores.Value * 2 & " melhores números em duplas (últs. 40 concs. c/ quente)")
        Item.SubItems.Add(Melhores2)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem(dMelhores.Value * 3 & " melhores números em triplas (últs. 50 concs. c/ quente)")
        Item.SubItems.Add(Melhores3)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem(dMelhores.Value & " melhores sequências de pares e impares")
        Item.SubItems.Add(DadosC1)
        Lista.Items.AddRange(New ListViewItem() {Item})

        Item = New ListViewItem("Somatório dos últimos " & dSomatorio.Value & " concursos")
        Item.SubItems.Add(DadosC7)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem("Repetição Numérica C.N. média dos últimos " & dRepeticao.Value & " [1]")
        Item.SubItems.Add(DadosC2)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem("Números escolhidos do concurso [" & dConcurso.Value & "]")
        Item.SubItems.Add(Txt)
        Lista.Items.AddRange(New ListViewItem() {Item})

        Item = New ListViewItem(" ")
        Item.SubItems.Add(" ")
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem("Números escolhidos pelo modelo")
        Item.SubItems.Add(Gar)
        Lista.Items.AddRange(New ListViewItem() {Item})
        Item = New ListViewItem(" ")
        Item.SubItems.Add(" ")
        Lista.Items.AddRange(New ListViewItem() {Item})
        ' After the loop exits, N equals dNumeros.Value, so the label shows the final count.
        Item = New ListViewItem("Números escolhidos para 'Fechada de Garantia " & dGarantia.Value & "' (" & N & ")")
        Item.SubItems.Add(DadosC3)
        Lista.Items.AddRange(New ListViewItem() {Item})

        ' Generation becomes available only after a complete, error-free refresh.
        bGerar.Enabled = True
        Exit Sub
L1:
        MsgBox("Erro ao gerar as análises para construção do jogo.", MsgBoxStyle.Information, SoftTitulo)
        bGerar.Enabled = False
        Lista.Items.Clear()
    End Sub

    ''' <summary>
    ''' Builds the guaranteed-coverage combinations from the last list row and, when QtdMarca equals
    ''' Sto, filters them. It deletes the unfiltered file when a filtered one replaces it, then
    ''' renames the result.
    ''' </summary>
    Private Sub bGerar_Click(sender As Object, e As EventArgs) Handles bGerar.Click
        Dim k As Integer
        Dim Nome0, Nome1, Nome2 As String
        Dim Janela As Object

        k = Formulario.AdquirirChave()
        Formulario.Chave(k).Ativo = True
        Janela = New fm3_fechada(k)
        With Janela
            ' The last row holds DadosC3, the final adjusted selection.
            Formulario.Chave(k).InfC1 = Lista.Items(Lista.Items.Count - 1).SubItems(1).Text
            Formulario.Chave(k).InfC3 = Format(dGarantia.Value, "00")
            Formulario.Chave(k).InfC4 = "*"
            Formulario.Chave(k).Status = 123
            .Text = "Gerando..."
            .WindowState = FormWindowState.Minimized
            .Show()
            Nome0 = Formulario.Chave(k).Objeto2
            .Close()
        End With

        If Loteria.QtdMarca = Loteria.Sto Then
            k = Formulario.AdquirirChave()
            Formulario.Chave(k).Ativo = True
            Janela = New fm3_filtros(k)
            With Janela
                Formulario.Chave(k).InfC1 = ""
                ' Rows 3 and 4 are turned into '*'-separated criteria prefixed SP and SC; only the
                ' SP string gets a trailing '*'.
                Formulario.Chave(k).InfC2 = "SP*" & Replace(Lista.Items(3).SubItems(1).Text, " | ", "*") & "*"
                Formulario.Chave(k).InfC3 = "SC*" & Replace(Lista.Items(4).SubItems(1).Text, " | ", "*")
                Formulario.Chave(k).InfC4 = Nome0
                Formulario.Chave(k).Status = 123
                .Text = "Filtrando..."
                .WindowState = FormWindowState.Minimized
                .Show()
                Nome1 = Formulario.Chave(k).Objeto1
                Nome2 = Formulario.Chave(k).Objeto2
                .Close()
            End With
        Else
            Nome2 = "não disponível"
            Nome1 = Nome0
        End If

        ' An empty filter result falls back to the unfiltered file, which is then kept instead of
        ' deleted.
        If Nome1 = "" Then Nome1 = Nome0
        Try
            ' Files live in DirCombs, and errors from the delete and the rename below are ignored.
            If Nome1 <> Nome0 Then Kill(DirCombs & "\" & Nome0)
        Catch ex As Exception
        End Try

        Try
            ' The new name keeps Nome1 from its last '_' onward, so 'abc_7.txt' becomes Prefixo &
            ' '_JogoRapido_7.txt'. Without a '_', Substring(-1) throws, the rename is skipped and
            ' Nome0 keeps its earlier value.
            Nome0 = Nome1.Substring(Nome1.LastIndexOf("_"))
            Nome0 = Loteria.Prefixo & "_JogoRapido" & Nome0
            Rename(DirCombs & "\" & Nome1, DirCombs & "\" & Nome0)
        Catch ex As Exception
        End Try

        MsgBox("Combinações geradas com sucesso" & vbCrLf & vbCrLf &
               "Total de combinações: " & Nome2 & vbCrLf &
               "Arquivo: " & Nome0, MsgBoxStyle.Information, SoftTitulo)

    End Sub

    Private Sub fm3_jrselecao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults to the most recent contest, whose numbers feed the stride selection.
        dConcurso.Maximum = Loteria.UltConc
        dConcurso.Value = dConcurso.Maximum

        dGarantia.Value = Loteria.MnSto
        dGarantia.Minimum = Loteria.MnSto
        dGarantia.Maximum = Loteria.QtdMarca

        dNumeros.Value = Loteria.QtdMarca + 2
        dNumeros.Minimum = Loteria.QtdMarca + 2
        dNumeros.Maximum = Loteria.NTotal - 1

        ' With fewer than 25 contests the refresh stays disabled, so generation can never be
        ' enabled either.
        If Loteria.UltConc < 25 Then
            MsgBox("É preciso ter pelo menos 25 concursos para utilizar este desdobramento.", MsgBoxStyle.Information, SoftTitulo)
            bAtualizar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any option change makes the listed analysis stale, so generation waits for a new refresh.
    ''' These events also fire while Load sets the controls.
    ''' </summary>
    Private Sub dOPCOES_ValueChanged(sender As Object, e As EventArgs) Handles dConcurso.ValueChanged, dGarantia.ValueChanged, dNumeros.ValueChanged,
                                                                           dRepeticao.ValueChanged, dSomatorio.ValueChanged, dMelhores.ValueChanged
        bGerar.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows general usage help in a message box.
    ''' </summary>
    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Frase As String

        Frase = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf &
                ">> Este jogo rápido procura utilizar os métodos disponíveis no programa, por meio de escolhas do usuário, para criar combinações rapidamente e com bom aproveitamento."

        MsgBox(Frase, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub


End Class
