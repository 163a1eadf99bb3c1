''' <summary>
''' A results window that splits a lottery's numbers into groups, counts how many drawn numbers of
''' every past contest fall in each group, and tallies the resulting per-contest "sequences". The
''' grouping mode read from the form's key entry (`InfC1`) picks rows, columns, even/odd, user-typed
''' groups, a ranking returned by a hidden counting form, or primes. `Load` sets the captions, asks
''' for custom groups if needed, and then runs `bPesquisar_Click`, which fills `ListaA` (groups),
''' `ListaB` (sequences) and `ListaC` (contests). `Load` may then hand results back to its caller
''' through the same key entry. The print, copy and double-click handlers only read those three
''' lists and `InfoGrupo`.
''' </summary>
Public Class fm2_grupos

    ''' <summary>
    ''' Key into the shared `Formulario.Chave` table; it carries this form's input parameters and
    ''' output slots, and it is released when the form closes.
    ''' </summary>
    Private nC As Long = 0
    ''' <summary>
    ''' Groups typed by the user in mode 4; `Grupo` is 1-based, so slot 0 stays unused.
    ''' </summary>
    Public Structure GrupoPersonalizado
        Dim Qtd As Integer
        Dim Grupo() As String
    End Structure
    Dim GP As GrupoPersonalizado
    ''' <summary>
    ''' Per-contest breakdown text indexed by contest number, filled on every search and shown by
    ''' double-clicking a contest in `ListaC`.
    ''' </summary>
    Dim InfoGrupo(Loteria.UltConc) As String

    ''' <summary>
    ''' The key must already be registered by the caller, because `Load` reads `InfC1` and `InfC2`
    ''' from it.
    ''' </summary>
    Public Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é necessário para o designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    ''' <summary>
    ''' Frees the key entry so it can be handed out again.
    ''' </summary>
    Private Sub fm2_grupos_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        '30/09/2019
        Formulario.DestruirChave(nC)
    End Sub
    ''' <summary>
    ''' The captions and prompts must come before the search, because `bPesquisar_Click` builds
    ''' mode-4 groups from `GP`.
    ''' </summary>
    Private Sub fm2_grupos_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        '30/09/2019
        Dim Texto As String
        Dim Qual As String
        Dim i As Integer

        Qual = Formulario.Chave(nC).InfC1
        Select Case Qual
            Case 1
                ' Numeros em liinha
                lTitulo.Text = "Grupos e sequências (linha horizontal)"
                lGrupo1.Text = "Cada grupo é formado pela linha do cartão."
                If VerificarPrimos(Loteria.NTotal, "") = True Then lGrupo1.Text &= " Foi acrescentado um número ao último grupo para coerência."
            Case 2
                ' Numeros em colunas
                lTitulo.Text = "Grupos e sequências (linha vertical)"
                lGrupo1.Text = "Cada grupo é formado pela coluna do cartão."
                If VerificarPrimos(Loteria.NTotal, "") = True Then lGrupo1.Text &= " Foi acrescentado um número ao último grupo para coerência."
            Case 3
                ' Pares e Impares
                lTitulo.Text = "Grupos e sequências (pares e impares)"
                lGrupo1.Text = "Um grupo é formado apenas pelos números pares, o outro apenas pelos números impares."
            Case 4
                ' Personalizado
                lTitulo.Text = "Grupos e sequências (personalizado)"
                lGrupo1.Text = "Cada grupo é formado de acordo com a sua escolha."
            Case 5
                ' Gradiente
                lTitulo.Text = "Grupos e sequências (gradiente)"
                lGrupo1.Text = "Os grupos representam, em ordem: os melhores, médios e piores números por ordem de saída."
            Case 6 'realizado em 14/11/2019
                ' Numeros primos
                lTitulo.Text = "Grupos e sequências (números primos)"
                lGrupo1.Text = "Os grupos representam os números primos e não primos possíveis para esta loteria."
        End Select

        ' Mode 4 asks for the groups one at a time; an entry such as "01-02-03-" is used verbatim
        ' as the group string, so its trailing dash is what lets the search match each number.
        If Formulario.Chave(nC).InfC1 = 4 Then
            'verifica quantos grupos foram solicitados
            Try
                ' Non-numeric input falls into the Catch, and zero or a negative value is raised
                ' to 1, so at least one group always exists.
                GP.Qtd = CInt(InputBox("Quantidade de grupos ?", SoftTitulo, 1))
            Catch ex As Exception
                GP.Qtd = 1
            End Try
            If GP.Qtd < 1 Then GP.Qtd = 1

            ' Sized `Qtd` so that indices 1..`Qtd` line up with `vetGrupos` in mode 4.
            ReDim GP.Grupo(GP.Qtd)

            For i = 1 To GP.Qtd

                GP.Grupo(i) = InputBox("NÚMEROS DO GRUPO " & i & vbNewLine & _
                                 "Separe os números com traço (-) e coloque um traço ao final. Os números devem estar obrigatoriamente no formato 00." & vbNewLine & _
                                 "Exemplo: 01-02-03-", SoftTitulo, "00-")

                ' A blank answer becomes "00-", so the group string is never empty.
                If Trim(GP.Grupo(i)) = "" Then GP.Grupo(i) = "00-"

            Next
        End If

        'se entrar com esta chave de existencia, significa que solicitou-se alteração dos numeros
        'logo depois executar a consulta de concursos.
        bPesquisar_Click(sender, e)

        ' With no `InfC2`, the form is just displayed and nothing is returned.
        If Formulario.Chave(nC).InfC2 = "" Then GoTo Fim

        '21/12/2019
        If Formulario.Chave(nC).InfC2 = "RNA-C" Then
            'desenvolvido em 21/12/2019
            Try
                Texto = ""
                ' `ListaC` holds the newest contest first, so walking it backwards yields the
                ' sequences in ascending contest order, for example "02-03-00/01-04-00/", with a
                ' trailing slash.
                For i = ListaC.Items.Count - 1 To 0 Step -1
                    Texto = Texto & ListaC.Items.Item(i).SubItems(1).Text & "/"
                Next
                Formulario.Chave(nC).Objeto1 = Texto
            Catch ex As Exception
                MsgBox("Não foi possivel obter as informações necessárias" & vbNewLine & ex.Message, MsgBoxStyle.Critical, SoftTitulo)
            End Try
            GoTo Fim
        End If

        '16/12/2019
        Try
            Texto = ""
            ' Otherwise `InfC2` is a count: the first `InfC2` sequences of the sorted `ListaB` are
            ' joined, for example 2 gives "02-03-00 | 01-04-00"; a count above the list size
            ' throws and shows the message.
            For i = 1 To Formulario.Chave(nC).InfC2
                Texto &= ListaB.Items(i - 1).Text & " | "
            Next
            ' Drops the final " | " separator.
            Texto = Texto.Remove(Len(Texto) - 3, 3)
            Formulario.Chave(nC).InfC3 = Texto
        Catch ex As Exception
            MsgBox("Não foi possivel obter as informações necessárias" & vbNewLine & ex.Message, MsgBoxStyle.Critical, SoftTitulo)
        End Try
Fim:

    End Sub

    'implemnetado em 18/04/2018
    'tarefa 31
    Private Sub bPesquisar_Click(sender As Object, e As EventArgs) Handles bPesquisar.Click
        'Alterado em 17/09/2018
        'tarefa 71

        'Alterado em 30/04/2019
        Dim i As Integer
        Dim j As Integer
        Dim x As Integer
        Dim y As Integer
        Dim vetRetorno() As Integer
        Dim vetRetorno2() As Integer
        ' Tallies are parallel to `vetSequencia`: index k counts the contests whose sequence
        ' equals `vetSequencia(k)`; index 0 is unused.
        Dim vetRepetidos(0) As Integer
        ' Only allocated here; it supplies the initial third column of `ListaC`, which the
        ' matching loop below overwrites.
        Dim vetAcumulado(Loteria.UltConc) As Integer
        Dim vetGrupos(0) As String
        Dim vetSeparar() As String
        Dim Item As ListViewItem
        Dim Texto As String
        ' Slot 0 is scratch space for the current contest's sequence; slots 1 and up hold each
        ' distinct sequence seen so far.
        Dim vetSequencia(0) As String
        Dim vetConcursos(Loteria.UltConc) As String
        Dim vetNumeros() As String
        Dim QualChave As Integer
        Dim Formu As Object

        '30/09/2019
        ListaA.Items.Clear()
        ListaB.Items.Clear()
        ListaC.Items.Clear()

        With Loteria
            'monta grupos linha
            Select Case Formulario.Chave(nC).InfC1

                ' Row groups: with `QuadNPQh` = 5, row 2 gets 5*1+1..5*1+5, giving
                ' "06-07-08-09-10-". Every entry ends with a dash, and the matching step depends
                ' on that.
                Case 1
                    ReDim vetGrupos(.QuadQTDh)
                    ' When `ID` is 8, the layout is fixed at three rows of 10, no matter what
                    ' `QuadQTDh` and `QuadNPQh` say.
                    If Loteria.ID = 8 Then

                        For x = 1 To 3
                            For y = 1 To 10
                                vetGrupos(x) &= Format((10 * (x - 1)) + y, "00") & "-"
                            Next
                        Next
                        ' 31 is appended to the third row.
                        vetGrupos(3) &= Format("31", "") & "-"

                    Else
                        For x = 1 To .QuadQTDh
                            For y = 1 To .QuadNPQh
                                vetGrupos(x) &= Format((.QuadNPQh * (x - 1)) + y, "00") & "-"
                            Next
                        Next
                    End If
                ' Column groups: column x takes x, x+`QuadNPQh`, x+2*`QuadNPQh`…, so with 5 per
                ' row, column 2 is "02-07-12-17-22-".
                Case 2 'grupos coluna
                    ReDim vetGrupos(.QuadQTDv)
                    If Loteria.ID = 8 Then

                        For x = 1 To 10
                            For y = 1 To 3
                                vetGrupos(x) &= Format((10 * (y - 1)) + x, "00") & "-"
                            Next
                        Next
                        ' When `ID` is 8, column x holds x, x+10 and x+20, and 31 is appended to
                        ' the first column.
                        vetGrupos(1) &= Format("31", "") & "-"
                    Else
                        For x = 1 To .QuadQTDv
                            For y = 1 To .QuadNPQv
                                vetGrupos(x) &= Format((.QuadNPQh * (y - 1)) + x, "00") & "-"
                            Next
                        Next

                    End If
                ' Group 1 gets the even numbers and group 2 the odd ones, up to `NTotal`.
                Case 3 'grupo pares e impares
                    ReDim vetGrupos(2)
                    For x = 2 To Loteria.NTotal Step 2
                        vetGrupos(1) &= Format(x, "00") & "-"
                    Next
                    For x = 1 To Loteria.NTotal Step 2
                        vetGrupos(2) &= Format(x, "00") & "-"
                    Next

                Case 4
                    ReDim vetGrupos(GP.Qtd)
                    For x = 1 To GP.Qtd
                        vetGrupos(x) = GP.Grupo(x)
                    Next
                ' Mode 5: a non-numeric, negative or too-large answer, or 0, all mean every
                ' contest.
                Case 5
                    ' Grupos de acordo com a ordem de saída dos números
                    Try
                        x = InputBox("Quantos concursos a partir do último deseja considerar? Digite: 0 para todos os concursos.", SoftTitulo, 0)
                        If x < 0 Then x = 0
                        If x > Loteria.UltConc Then x = 0
                        If x = 0 Then x = Loteria.UltConc
                    Catch ex As Exception
                        x = Loteria.UltConc
                    End Try

                    ' A `fm2_contagem` form is opened minimized on a new key with `InfC3` set to
                    ' the contest span; its result is read from `InfC5` right after `Show`
                    ' returns, so it has to be set by then, and the key is then deactivated.
                    QualChave = Formulario.AdquirirChave()
                    Formu = New fm2_contagem(QualChave)
                    Formulario.Chave(QualChave).Ativo = True
                    Formulario.Chave(QualChave).InfC1 = 1
                    Formulario.Chave(QualChave).InfC2 = 1
                    Formulario.Chave(QualChave).InfC3 = x
                    Formulario.Chave(QualChave).InfC4 = -1
                    Formu.MdiParent = ObjPA.FindForm()
                    Formu.Text = "Buscando..."
                    Formu.WindowState = FormWindowState.Minimized
                    Formu.Show()
                    Texto = Formulario.Chave(QualChave).InfC5
                    Formu.Close()
                    Formulario.Chave(QualChave).Ativo = False

                    ' The `*`-separated list needs more than `NTotal` pieces, or the analysis
                    ' stops here.
                    vetNumeros = Split(Texto, "*")
                    If vetNumeros.Length - 1 < Loteria.NTotal Then
                        MsgBox("Ainda não é possível realizar esta análise, não há números suficientes.", MsgBoxStyle.Information, SoftTitulo)
                        Exit Sub
                    End If

                    ReDim vetGrupos(3)
                    ' The list is cut into thirds in the order it was returned. The bounds are
                    ' fractional and get rounded into the Integer counter: for `NTotal` 25 the
                    ' ranges are 1..8, 9..17 and 18..25.
                    For x = 1 To Loteria.NTotal / 3
                        vetGrupos(1) &= vetNumeros(x - 1) & "-"
                    Next
                    For x = Loteria.NTotal / 3 + 1 To Loteria.NTotal / 3 * 2
                        vetGrupos(2) &= vetNumeros(x - 1) & "-"
                    Next
                    For x = Loteria.NTotal / 3 * 2 + 1 To Loteria.NTotal
                        vetGrupos(3) &= vetNumeros(x - 1) & "-"
                    Next
                Case 6
                    ' Grupos de acordo com número primos
                    ReDim vetGrupos(2)

                    ' Relies on `NumPrimos` being ascending: it stops at the first prime above
                    ' `NTotal`.
                    For i = 0 To NumPrimos.Length - 1
                        If NumPrimos(i) > Loteria.NTotal Then Exit For
                        vetGrupos(1) &= Format(NumPrimos(i), "00") & "-"
                    Next

                    ' For each i, the scan either finds i itself (prime, skipped) or first meets a
                    ' larger prime, which marks i as not prime, so a value under the first listed
                    ' prime (such as 1) goes to group 2.
                    For i = 1 To Loteria.NTotal
                        For j = 0 To NumPrimos.Length - 1
                            If NumPrimos(j) = i Then Exit For
                            If NumPrimos(j) > i Then
                                vetGrupos(2) &= Format(i, "00") & "-"
                                Exit For
                            End If
                        Next
                    Next
            End Select
        End With

        '31/07/2019
        ReDim vetRetorno(vetGrupos.Length - 1)

        ' Main pass: for each contest, its drawn numbers are counted per group, both into a
        ' running total (`vetRetorno`) and into a per-contest count (`vetRetorno2`).
        For i = 1 To Loteria.UltConc
            ' The last piece after the split is never examined, because the loop stops at `Length
            ' - 2`.
            vetSeparar = Split(Loteria.ConcursosOC(i), "|")
            ReDim vetRetorno2(vetGrupos.Length - 1)
            InfoGrupo(i) = "Concurso: " & i

            'vai verificando qual numero está em um grupo
            For x = 1 To vetGrupos.Length - 1
                InfoGrupo(i) &= vbNewLine & "[G" & x & "] "

                For j = 0 To vetSeparar.Length - 2
                    ' Appending "-" makes the match end at an entry boundary in the
                    ' dash-terminated group string; the drawn number must use the same two-digit
                    ' form as the group.
                    If InStr(vetGrupos(x), vetSeparar(j) & "-") > 0 Then
                        vetRetorno(x) += 1
                        vetRetorno2(x) += 1
                        InfoGrupo(i) &= vetSeparar(j) & " "
                    End If
                Next

            Next
            vetSequencia(0) = ""

            ' The per-group counts become the sequence, for example counts 2, 3, 0 give "02-03-00"
            ' once the last dash is cut.
            For x = 1 To vetRetorno2.Length - 1
                vetSequencia(0) &= Format(vetRetorno2(x), "00") & "-"
            Next
            vetSequencia(0) = vetSequencia(0).Substring(0, Len(vetSequencia(0)) - 1)
            vetConcursos(i) = vetSequencia(0)

            ' A repeated sequence increments its tally and is marked "*" so it is not appended
            ' again.
            For x = 1 To vetSequencia.Length - 1
                If vetSequencia(0) = vetSequencia(x) Then
                    vetSequencia(0) = "*"

                    vetRepetidos(x) += 1
                    Exit For
                End If
            Next
            ' A new sequence is appended with a count of 1, and both arrays grow together so their
            ' indices stay aligned.
            If vetSequencia(0) <> "*" Then
                ReDim Preserve vetSequencia(vetSequencia.Length)
                ReDim Preserve vetRepetidos(vetRepetidos.Length)
                vetSequencia(vetSequencia.Length - 1) = vetSequencia(0)
                vetRepetidos(vetRepetidos.Length - 1) = 1
            End If

        Next

        '30/09/2019
        For i = 1 To vetGrupos.Length - 1
            'retira o traço final
            vetGrupos(i) = vetGrupos(i).Substring(0, Len(vetGrupos(i)) - 1)

            Item = New ListViewItem(vetGrupos(i))
            ' Total hits of the group across all contests.
            Item.SubItems.Add(Format(vetRetorno(i), "###,###,###,##0"))
            ' Hits as a percentage of `UltConc` × `Loteria.Sto`: for example 120 hits over 100
            ' contests with `Sto` 5 gives 120/500*100 = 24.00.
            Item.SubItems.Add(Format((vetRetorno(i) / (Loteria.UltConc * Loteria.Sto) * 100), "0.00"))

            ListaA.Items.AddRange(New ListViewItem() {Item})
        Next

        For i = 1 To vetSequencia.Length - 1
            Item = New ListViewItem(vetSequencia(i))
            Item.SubItems.Add(Format(vetRepetidos(i), "###,###,###,##0"))
            ' Share of contests with this sequence; the fourth column starts at 0 and is filled
            ' with the cumulative share after sorting.
            Item.SubItems.Add(Format((vetRepetidos(i) / (Loteria.UltConc) * 100), "0.00"))
            Item.SubItems.Add(0)
            ListaB.Items.AddRange(New ListViewItem() {Item})
        Next

        '30/09/2019
        For i = vetConcursos.Length - 1 To 1 Step -1
            ' Contests are added newest first, and `Load` and `bImprimirQ2_Click` depend on that
            ' order.
            Item = New ListViewItem(Format(i, "0000"))
            Item.SubItems.Add(Replace(vetConcursos(i), " ", ""))
            Item.SubItems.Add(Format(vetAcumulado(i), "###,###,###,##0"))
            ListaC.Items.AddRange(New ListViewItem() {Item})
        Next

        '30/09/2019
        For i = 0 To ListaC.Items.Count - 1
            ' Copies into each contest row how many contests share its sequence, by matching the
            ' sequence text against `ListaB`.
            For j = 0 To ListaB.Items.Count - 1
                If ListaC.Items(i).SubItems.Item(1).Text = ListaB.Items(j).Text Then
                    ListaC.Items(i).SubItems.Item(2).Text = ListaB.Items(j).SubItems(1).Text
                    Exit For
                End If
            Next

        Next

        'classifica pelos mais numerosos
        '30/09/2019
        ListaB.Sorting = SortOrder.Descending
        ' Assigning the sorter orders `ListaB`, and the cumulative column below follows that
        ' resulting order.
        ListaB.ListViewItemSorter = New OrgColuna_Integer(1)

        ListaB.Sorting = SortOrder.None

        '30/09/2019
        ListaB.Items.Item(0).SubItems.Item(3).Text = ListaB.Items.Item(0).SubItems.Item(2).Text
        ' Running sum of the share column: with shares 40.00 and 25.50, the second row shows
        ' 65.50.
        For i = 1 To ListaB.Items.Count - 1
            ListaB.Items.Item(i).SubItems.Item(3).Text = Format(CDbl(ListaB.Items.Item(i - 1).SubItems.Item(3).Text) + CDbl(ListaB.Items.Item(i).SubItems.Item(2).Text), "0.00")
        Next


    End Sub

    ''' <summary>
    ''' Copies sequence texts to the clipboard, each followed by "#", either all of them or only up
    ''' to the focused row.
    ''' </summary>
    Private Sub bCopiar_Click(sender As Object, e As EventArgs) Handles bCopiar.Click
        'desenvolvido em 31/03/2019
        Dim Valor As String
        Dim i As Integer
        Dim vQuantos As Integer = ListaB.Items.Count - 1
        Try
            If MsgBox("Copiar até o item selecionado?", vbYesNo + vbQuestion, SoftTitulo) = vbYes Then
                Try
                    ' With no focused item this throws, and the copy falls back to every row.
                    vQuantos = ListaB.FocusedItem.Index
                Catch ex As Exception
                    vQuantos = ListaB.Items.Count - 1
                End Try
            End If

            'desenvolvido em 31/03/2018
            Valor = ""

            For i = 0 To vQuantos
                Valor &= ListaB.Items(i).Text & "#"
            Next
            Clipboard.Clear()
            Clipboard.SetText(Valor, TextDataFormat.Text)
        Catch ex As Exception
            Clipboard.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' The report rows are 1-based: a heading, the group rows, a blank row, a second heading and
    ''' the sequence rows, which is why the count is A + B + 3.
    ''' </summary>
    Private Sub bImprimirQ1_Click(sender As Object, e As EventArgs) Handles bImprimirQ1.Click
        'desenvolvido em 02/06/2018
        Dim QualInfo As strImpInformacoes
        QualInfo.Relatorio = lTitulo.Text
        QualInfo.Final = ""
        With QualInfo.Retrato

            .Colunas = 4
            ReDim .titulosDsc(.Colunas)
            ReDim .titulosTam(.Colunas)
            .titulosTam(1) = 115
            .titulosDsc(1) = "Informação"
            .titulosTam(2) = 20
            .titulosDsc(2) = "Total"
            .titulosTam(3) = 20
            .titulosDsc(3) = "Média (%)"
            .titulosTam(4) = 25
            .titulosDsc(4) = "Acumulado (%)"

            .Linhas = ListaA.Items.Count + ListaB.Items.Count + 3
            ReDim .Itens(.Linhas, .Colunas)
            Dim i, Lin As Integer
            Lin = 1
            .Itens(Lin, 1) = "Grupo"
            ' The same "-TITULO-" value sits in column 2 of both section heading rows.
            .Itens(Lin, 2) = "-TITULO-"
            For i = 0 To ListaA.Items.Count - 1
                Lin += 1
                .Itens(Lin, 1) = ListaA.Items(i).Text
                .Itens(Lin, 2) = ListaA.Items(i).SubItems(1).Text
                .Itens(Lin, 3) = ListaA.Items(i).SubItems(2).Text
                .Itens(Lin, 4) = ""
            Next
            Lin += 1
            .Itens(Lin, 1) = ""
            .Itens(Lin, 2) = ""
            .Itens(Lin, 3) = ""
            .Itens(Lin, 4) = ""
            Lin += 1
            .Itens(Lin, 1) = "Sequência baseada no grupo"
            .Itens(Lin, 2) = "-TITULO-"
            For i = 0 To ListaB.Items.Count - 1
                Lin += 1
                .Itens(Lin, 1) = ListaB.Items(i).Text
                .Itens(Lin, 2) = ListaB.Items(i).SubItems(1).Text
                .Itens(Lin, 3) = ListaB.Items(i).SubItems(2).Text
                .Itens(Lin, 4) = ListaB.Items(i).SubItems(3).Text
            Next

        End With

        ' The report is stored under a fresh key before `fmImpInformacoes` is built with that key.
        Dim QualChave As Long
        QualChave = Formulario.AdquirirChave()
        Formulario.Chave(QualChave).Ativo = True
        Formulario.Chave(QualChave).Objeto1 = QualInfo
        Formulario.Chave(QualChave).Formulario = New fmImpInformacoes(QualChave)

        AtivarFormulario(QualChave)

    End Sub

    ''' <summary>
    ''' Lays the contests out as two side-by-side triples of columns in blocks of 40 rows.
    ''' </summary>
    Private Sub bImprimirQ2_Click(sender As Object, e As EventArgs) Handles bImprimirQ2.Click
        'desenvolvido em 02/06/2018
        Dim QualInfo As strImpInformacoes
        QualInfo.Relatorio = lTitulo.Text
        QualInfo.Final = ""
        With QualInfo.Retrato
            .Colunas = 6
            ReDim .titulosDsc(.Colunas)
            ReDim .titulosTam(.Colunas)
            .titulosTam(1) = 20
            .titulosDsc(1) = "Conc."
            .titulosTam(2) = 50
            .titulosDsc(2) = "Sequência"
            .titulosTam(3) = 20
            .titulosDsc(3) = "Q.T."

            .titulosTam(4) = .titulosTam(1)
            .titulosDsc(4) = .titulosDsc(1)
            .titulosTam(5) = .titulosTam(2)
            .titulosDsc(5) = .titulosDsc(2)
            .titulosTam(6) = .titulosTam(3)
            .titulosDsc(6) = .titulosDsc(3)

            ' Half the contests, rounded up and then raised to a multiple of 40: 2300 contests
            ' give 1150 and then 1160 rows.
            .Linhas = (ListaC.Items.Count + 1) \ 2
            While (.Linhas / 40) <> (.Linhas \ 40) : .Linhas += 1 : End While
            ReDim .Itens(.Linhas, .Colunas)

            Dim i, Lin, Col As Integer
            Dim Item As ListViewItem
            Lin = 0
            i = -1
' Items 0–39 go down the left side on rows 1–40, items 40–79 down the right side on the same rows,
' and items 80 onward start again on the left at row 41.
InicioDaRotina:
            Col = 0
            While ListaC.Items.Count - 1 > i
                i += 1
                Lin += 1
                Col += 1
                ' inicia a primeira coluna
                Item = ListaC.Items(i)
                .Itens(Lin, 1) = Item.Text
                .Itens(Lin, 2) = Item.SubItems(1).Text
                .Itens(Lin, 3) = Item.SubItems(2).Text

                If Col = 40 Then GoTo Segundacoluna
            End While

Segundacoluna:

            ' Moves back to the first row of the current block so the right side lines up with the
            ' left.
            Lin = Lin - Col
            Col = 0
            While ListaC.Items.Count - 1 > i
                i += 1
                Lin += 1
                Col += 1
                Item = ListaC.Items(i)
                .Itens(Lin, 4) = Item.Text
                .Itens(Lin, 5) = Item.SubItems(1).Text
                .Itens(Lin, 6) = Item.SubItems(2).Text

                ' After 40 right-hand rows, `Lin` is already at the end of the block, so the next
                ' left block starts just below it.
                If Col = 40 Then GoTo InicioDaRotina
            End While

        End With

        Dim QualChave As Long
        QualChave = Formulario.AdquirirChave()
        Formulario.Chave(QualChave).Ativo = True
        Formulario.Chave(QualChave).Objeto1 = QualInfo
        Formulario.Chave(QualChave).Formulario = New fmImpInformacoes(QualChave)

        AtivarFormulario(QualChave)

    End Sub

    ''' <summary>
    ''' The focused row's text, such as "0012", is converted to the contest number used to index
    ''' `InfoGrupo`.
    ''' </summary>
    Private Sub ListaC_DoubleClick(sender As Object, e As EventArgs) Handles ListaC.DoubleClick
        '07/01/2020
        If InfoGrupo(ListaC.FocusedItem.Text) <> "" Then
            MsgBox(InfoGrupo(ListaC.FocusedItem.Text), vbInformation, lTitulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Shows a fixed help text explaining groups and sequences.
    ''' </summary>
    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim msg As String
        '11/02/2020
        msg = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." &
        vbNewLine & ">> O objetivo desta análise é analisar agrupamento de números (linhas, colunas, etc) e as sequências formadas." &
        vbNewLine & ">> Inicialmente define-se os grupos com base na escolha de análise, utilizando os números da loteria. As sequência são as quantidades de números presentes em cada grupo." &
        vbNewLine & ">> Por exemplo: grupo 1 com números 01-02-03-04-05, grupo 2 com números 06-07-08-09-10 e grupo 3 com números 11-12-13-14-15. Sequência 02-03-03 significa 2 números do grupo 1, 3 números do grupo 2 e 3 números do grupo 3."

        MsgBox(msg, vbInformation, "Ajuda do NorlaVan Loterias")
    End Sub

End Class
