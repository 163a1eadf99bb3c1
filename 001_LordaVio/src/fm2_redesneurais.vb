''' <summary>
''' Turns the lottery history in mdVariaveis.Loteria into rows of the ListView Lista, then trains a
''' clRNA network on those rows. Each row holds a window of past values joined by "|", with the
''' value that followed as its target. The model chosen in cbModelos decides how rows are built, and
''' MontarRNA sizes the layers from the first row and copies rows into training and prediction
''' packages. ProcessarRNA runs on its own thread and reports through NaUI, while the shared Parar
''' flag and the text of bAtualizar tell the threads when to stop. ProcessoTudo repeats runs over
''' ranges of the control values, waiting for each run to end before starting the next.
''' </summary>
Public Class fm2_redesneurais
    'Previne o computador de entrar em modo de economia de energia
    Private Enum EXECUTION_STATE As Integer
        ES_SYSTEM_REQUIRED = &H1
        ES_DISPLAY_REQUIRED = &H2
        ES_CONTINUOUS = &H80000000
    End Enum
    ''' <summary>
    ''' Windows API call; with ES_CONTINUOUS the requested state stays in force for this thread
    ''' until a later call changes it.
    ''' </summary>
    Private Declare Function SetThreadExecutionState Lib "kernel32" (ByVal esflags As EXECUTION_STATE) As EXECUTION_STATE
    Private Function No_Sleep() As EXECUTION_STATE
        ' Asks Windows to keep the system from sleeping during long runs; the display may still
        ' turn off because ES_DISPLAY_REQUIRED is not passed.
        Return SetThreadExecutionState(EXECUTION_STATE.ES_SYSTEM_REQUIRED Or EXECUTION_STATE.ES_CONTINUOUS)
    End Function

    'Executa a ação na thread do formulário; ignora se o formulário já foi fechado
    Private Sub NaUI(ByVal acao As Action)
        Try
            ' Invoke blocks the worker thread until the action has run on the UI thread, so
            ' controls are updated before the worker goes on. The two caught exceptions are those
            ' Invoke raises when the form is closing or its handle is gone, and they are dropped.
            If Not Me.IsDisposed Then Me.Invoke(acao)
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub


    'Objetos da classe
    Private RNA As clRNA
    ''' <summary>
    ''' Runs ProcessarRNA; a new thread is created by MontarRNA for every run.
    ''' </summary>
    Private ThRna As Threading.Thread  'Instância objéto da thread de processamento das Redes Neurais
    ''' <summary>
    ''' Runs ProcessoTudo, the parameter sweep started by bTeste.
    ''' </summary>
    Private ThTudo As Threading.Thread 'Thread para processar tudo


    ''' <summary>
    ''' Stop flag shared with the worker threads: ProcessarRNA and ProcessoTudo read it on every
    ''' loop pass, and it is set by the stop buttons and when the form closes.
    ''' </summary>
    Private Parar As Boolean
    ''' <summary>
    ''' Set at the start of ProcessarRNA; used for the elapsed time shown and for the time limit in
    ''' dTempo.
    ''' </summary>
    Private HoraInicial As Date 'Horário inicial que o processamento iniciou
    ''' <summary>
    ''' Key this form holds in mdVariaveis.Formulario, given by the creator and released in the
    ''' Closed handler.
    ''' </summary>
    Private nC As Long = 0 'Chave da classe no conjunto de formularios

    Public Sub New(ByVal NumeroChave As Long)
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        nC = NumeroChave
        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    Private Sub fm2_redesneurais_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Any running worker ends at its next check of Parar; NaUI keeps their last UI calls from
        ' failing once the form is gone.
        Parar = True
        mdVariaveis.Formulario.DestruirChave(nC)

    End Sub


    ''' <summary>
    ''' Rebuilds Lista for the selected model. The first character of the item text picks the
    ''' branch, and characters 2 and 3 give a number, matching the prefixes written in the Load
    ''' handler. Every row's text lists input values, each followed by "|", and SubItems(1) holds
    ''' the target. The newest row has no known answer, so it gets -1 and becomes the row to
    ''' predict.
    ''' </summary>
    Private Sub cbModelos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbModelos.SelectedIndexChanged
        Dim I, J, F, C As Integer
        Dim Tipo, Bloco, S As String

        ' The selection can be empty when dPasso_ValueChanged calls this before a model is picked.
        If cbModelos.SelectedItem Is Nothing Then Exit Sub

        Lista.Items.Clear()

        'Libera caixinhas, se foram travadas em algum caso
        bTeste.Enabled = True
        ' Re-enables controls that the L, C and T branches disable.
        dEspectro.Enabled = True
        dPasso.Enabled = True
        ckPasso.Enabled = True

        'Define o passo
        F = CInt(dPasso.Value)

        fObjPA(True)
        With mdVariaveis.Loteria
            Select Case cbModelos.SelectedItem.ToString.Substring(0, 1)
                Case "A", "B" '"A", "B" - Casas específicas

                    Tipo = cbModelos.SelectedItem.ToString.Substring(0, 1)
                    ' C is the 1-based position in each "|"-separated contest record; for "A03" it
                    ' reads field index 2.
                    C = CInt(cbModelos.SelectedItem.ToString.Substring(1, 2))
                    For I = 1 To .UltConc - F + 1
                        Bloco = ""
                        For J = I To I + F - 1
                            If Tipo = "A" Then
                                Bloco = Bloco & Split(.ConcursosOC(J), "|")(C - 1) & "|"
                            Else
                                Bloco = Bloco & Split(.EspelhosOC(J), "|")(C - 1) & "|"
                            End If
                        Next J

                        Dim itListaA As New ListViewItem(Bloco)

                        ' The last window ends at the newest contest (I = 28 gives 28..30), so no
                        ' following value exists and -1 is stored.
                        If I = .UltConc - F + 1 Then
                            itListaA.SubItems.Add("-1")
                        Else
                            If Tipo = "A" Then
                                itListaA.SubItems.Add(Split(.ConcursosOC(I + F), "|")(C - 1))
                            Else
                                itListaA.SubItems.Add(Split(.EspelhosOC(I + F), "|")(C - 1))
                            End If
                        End If
                        Lista.Items.AddRange(New ListViewItem() {itListaA})
                    Next I

                Case "S"

                    ' Sums come from a fm2_somatorio form opened minimized and told "CONCS"
                    ' through InfC1. Its list is taken from Objeto1 right after Show, so the list
                    ' must exist once Show returns.
                    S = cbModelos.SelectedItem.ToString.Substring(1, 2)

                    'Abre o formulário
                    Dim LV As ListView

                    ' This local nC is the child form's key and hides the field of the same name.
                    Dim nC As Integer = mdVariaveis.Formulario.AdquirirChave()
                    mdVariaveis.Formulario.Chave(nC).Ativo = True
                    Dim Form As New fm2_somatorio(nC)
                    mdVariaveis.Formulario.Chave(nC).InfC1 = "CONCS"
                    Form.ShowInTaskbar = False
                    Form.Text = "Buscando..."
                    Form.WindowState = FormWindowState.Minimized
                    Form.Show()
                    'Fim abrir

                    LV = CType(mdVariaveis.Formulario.Chave(nC).Objeto1, ListView)

                    Dim blocoS, item As String

                    ' Walks the sum list from its highest index down. With 10 items and F = 3, I =
                    ' 9 takes items 9, 8, 7 with item 6 as target; the last row, I = 2, takes
                    ' items 2, 1, 0 with target -1.
                    For I = LV.Items.Count - 1 To F - 1 Step -1
                        blocoS = ""
                        For J = I To I - (F - 1) Step -1
                            item = LV.Items(J).SubItems(1).Text
                            ' For "S02" the last digit is replaced by 0, so a sum of 187 becomes
                            ' 180 and values fall into bands of ten. S holds text such as "02" and
                            ' is compared numerically by VB's implicit conversion.
                            If S = 2 Then
                                item = item.Substring(0, Len(item) - 1)
                                item &= 0
                            End If
                            blocoS = blocoS & item & "|"
                        Next J
                        Dim itListaA As New ListViewItem(blocoS)
                        If I < F Then
                            itListaA.SubItems.Add("-1")
                        Else
                            item = LV.Items(I - F).SubItems(1).Text
                            If S = 2 Then
                                item = item.Substring(0, Len(item) - 1)
                                item &= 0
                            End If
                            itListaA.SubItems.Add(item)
                        End If
                        Lista.Items.AddRange(New ListViewItem() {itListaA})
                    Next I

                    Form.Close()

                Case "L", "C" '"L", "C" - Linhas e Colunas

                    ' Lines and columns ignore the step, so its controls are locked off.
                    ckPasso.Enabled = False
                    ckPasso.Checked = False
                    dPasso.Enabled = False

                    Dim Loto As String = cbModelos.SelectedItem.ToString.Substring(0, 1)
                    Dim ModeloA As String = cbModelos.SelectedItem.ToString.Substring(1, 2)

                    'Abre formulário
                    Dim nC As Integer = mdVariaveis.Formulario.AdquirirChave()
                    mdVariaveis.Formulario.Chave(nC).Ativo = True
                    Dim Form As New fm2_grupos(nC)
                    ' InfC1 tells fm2_grupos whether to count lines (1) or columns (2); InfC2 and
                    ' Objeto1 carry the request and the result string.
                    If Loto = "L" Then mdVariaveis.Formulario.Chave(nC).InfC1 = 1 Else mdVariaveis.Formulario.Chave(nC).InfC1 = 2
                    mdVariaveis.Formulario.Chave(nC).InfC2 = "RNA-C"
                    Form.ShowInTaskbar = False
                    Form.Text = "Buscando..."
                    Form.WindowState = FormWindowState.Minimized
                    Form.Show()
                    'Fim abrir

                    Dim boolrep As String = mdVariaveis.Formulario.Chave(nC).Objeto1.ToString.Replace("-", "|")
                    Form.Close()
                    ' Turns each two-digit count into a class: 02 to 10 become 2, 01 becomes 1 and
                    ' 00 becomes 0, giving the 0, 1, 2+ classes named in the menu.
                    boolrep = boolrep.Replace("10", 2).Replace("09", 2).Replace("08", 2).Replace("07", 2).Replace("06", 2).Replace("05", 2).Replace("04", 2).Replace("03", 2).Replace("02", 2).Replace("01", 1).Replace("00", 0)

                    Dim arrRep() As String

                    ' Records are separated by "/", and the piece after the last "/" is never used
                    ' as data. Each record supplies the inputs of one row and the target of the
                    ' row before it.
                    arrRep = boolrep.Split("/")
                    ' boolrep holds the last target added; at first it is the whole string, so the
                    ' first pair is always kept. A pair whose target equals the last one added is
                    ' skipped, so a run of equal targets gives one row.
                    For I = 0 To arrRep.Length - 3
                        Dim itListaA As New ListViewItem(arrRep(I) & "|")
                        itListaA.SubItems.Add(arrRep(I + 1))
                        If itListaA.SubItems(1).Text <> boolrep Then
                            Lista.Items.AddRange(New ListViewItem() {itListaA})
                            boolrep = itListaA.SubItems(1).Text
                        End If
                    Next I

                    ' The newest record is the input of the final row, whose target has one -1 per
                    ' field of the first record: three fields give "-1|-1|-1" once the trailing
                    ' bar is cut.
                    Dim itListaB As New ListViewItem(arrRep(arrRep.Length - 2) & "|")
                    boolrep = ""

                    For I = 1 To arrRep(0).Split("|").Length
                        boolrep &= "-1|"
                    Next I

                    itListaB.SubItems.Add(boolrep.Remove(boolrep.Length - 1))
                    Lista.Items.AddRange(New ListViewItem() {itListaB})

                Case "T"

                    ' The logic-gate tests use fixed rows, so the test and parameter controls are
                    ' locked. The spectrum is forced to 100 so that all four truth-table rows
                    ' train.
                    bTeste.Enabled = False
                    dEspectro.Enabled = False
                    dEspectro.Value = 100
                    ckPasso.Enabled = False
                    dPasso.Enabled = False
                    dEspectro.Enabled = False

                    ' Targets per model for inputs 00, 01, 10, 11: T01 gives 0,1,1,0 (XOR), T02
                    ' gives 1,1,1,0 (NAND), T03 gives 0,1,1,1 (OR) and T04 gives 0,0,0,1 (AND).
                    Dim itListaA As New ListViewItem("0|0|")
                    Select Case cbModelos.SelectedItem.ToString.Substring(1, 2)
                        Case "01"
                            itListaA.SubItems.Add(0) : Exit Select
                        Case "02"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "03"
                            itListaA.SubItems.Add(0) : Exit Select
                        Case "04"
                            itListaA.SubItems.Add(0) : Exit Select
                    End Select
                    Lista.Items.AddRange(New ListViewItem() {itListaA})

                    itListaA = New ListViewItem("0|1|")
                    Select Case cbModelos.SelectedItem.ToString.Substring(1, 2)
                        Case "01"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "02"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "03"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "04"
                            itListaA.SubItems.Add(0) : Exit Select
                    End Select
                    Lista.Items.AddRange(New ListViewItem() {itListaA})

                    itListaA = New ListViewItem("1|0|")
                    Select Case cbModelos.SelectedItem.ToString.Substring(1, 2)
                        Case "01"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "02"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "03"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "04"
                            itListaA.SubItems.Add(0) : Exit Select
                    End Select
                    Lista.Items.AddRange(New ListViewItem() {itListaA})

                    itListaA = New ListViewItem("1|1|")
                    Select Case cbModelos.SelectedItem.ToString.Substring(1, 2)
                        Case "01"
                            itListaA.SubItems.Add(0) : Exit Select
                        Case "02"
                            itListaA.SubItems.Add(0) : Exit Select
                        Case "03"
                            itListaA.SubItems.Add(1) : Exit Select
                        Case "04"
                            itListaA.SubItems.Add(1) : Exit Select
                    End Select
                    Lista.Items.AddRange(New ListViewItem() {itListaA})

                    'Exporando linha não atuada
                    Dim ItemNA As Single = Int(1 + Rnd() * 4)
                    ' Int(1 + Rnd() * 4) is 1 to 4; it chooses which input pair is appended with
                    ' target -1 as the row to predict.
                    Select Case ItemNA
                        Case 1
                            itListaA = New ListViewItem("0|0|")
                            itListaA.SubItems.Add(-1)
                            Lista.Items.AddRange(New ListViewItem() {itListaA})
                            Exit Select
                        Case 2
                            itListaA = New ListViewItem("0|1|")
                            itListaA.SubItems.Add(-1)
                            Lista.Items.AddRange(New ListViewItem() {itListaA})
                            Exit Select
                        Case 3
                            itListaA = New ListViewItem("1|0|")
                            itListaA.SubItems.Add(-1)
                            Lista.Items.AddRange(New ListViewItem() {itListaA})
                            Exit Select
                        Case 4
                            itListaA = New ListViewItem("1|1|")
                            itListaA.SubItems.Add(-1)
                            Lista.Items.AddRange(New ListViewItem() {itListaA})
                            Exit Select
                    End Select

            End Select
        End With
        fObjPA(False)

    End Sub
    'Rotina mãe de processamento da RNA, ela vai ser responsável por processar a rede
    'então, a ideia é que seja uma thread responsável pela rede separada, assim, ela processa uma iteração
    'e mostra a resposta da RNA até o tempo se esgotar ou o processamento ser parado.
    Public Sub MontarRNA()
        ' Called on the UI thread, from bAtualizar_Click and also through NaUI, since it reads
        ' Lista and the numeric controls. Lista needs at least one row, because the layer sizes
        ' come from row 0.
        Dim E As clRNA.EstruturaRede, I, J, IP As Integer
        Dim Treino() As clRNA.ValoresTT
        Dim Prever() As clRNA.ValoresTT

        'Montagem da estrutura da rede
        With E
            ' Input and output layers plus dNCamadas hidden layers; Camadas is used from index 1
            ' to NCamadas.
            .NCamadas = 2 + dNCamadas.Value
            ReDim .Camadas(.NCamadas)

            ' Each input value is followed by "|", so Split yields one extra empty piece and
            ' UBound equals the number of inputs: "3|5|7|" gives 3.
            .Camadas(1) = UBound(Split(Lista.Items(0).Text, "|"))
            ' The target has no trailing bar, so one is added: "1|0|2" gives 3 outputs and "-1"
            ' gives 1.
            .Camadas(.NCamadas) = UBound(Split(Lista.Items(0).SubItems(1).Text, "|")) + 1

            For I = 2 To .NCamadas - 1
                .Camadas(I) = dNProcs.Value 'Todas as outras camadas
            Next

            'Montando o espectro de treinamento
            'Conjuntos de pacotes
            ReDim Treino(CInt(((Lista.Items.Count - 1) * dEspectro.Value) / 100))
            ' Treino gets n + 1 slots, where n is the spectrum percentage of Count - 1 rows
            ' rounded by CInt; Prever gets 6. Both are filled from index 1, because J is raised
            ' before each use.
            ReDim Prever(5)

            ' Training takes the n rows just before the last one. With 101 rows and spectrum 50, n
            ' = 50 and IP = 50, so rows 50 to 99 go to Treino(1..50); row 100, whose target is -1,
            ' is left out.
            IP = CInt(Lista.Items.Count) - 1 - (Treino.Length - 1)
            For I = IP To Lista.Items.Count - 2
                J += 1
                With Treino(J)
                    ' Entradas and Saidas are used from index 1; field K-1 of the split text goes
                    ' to slot K.
                    ReDim .Entradas(E.Camadas(1))
                    ReDim .Saidas(E.Camadas(E.NCamadas))
                    For K = 1 To .Entradas.Length - 1
                        .Entradas(K) = Split(Lista.Items(I).Text, "|")(K - 1)
                    Next K
                    For K = 1 To .Saidas.Length - 1
                        .Saidas(K) = Split(Lista.Items(I).SubItems(1).Text, "|")(K - 1)
                    Next K
                End With
            Next I

            J = 0

            ' Prediction takes the last five rows, including the -1 row: with 101 rows, rows 96 to
            ' 100 fill Prever(1..5).
            For I = Lista.Items.Count - 1 - (Prever.Length - 1) + 1 To Lista.Items.Count - 1
                J += 1
                With Prever(J)
                    ReDim .Entradas(E.Camadas(1))
                    ReDim .Saidas(E.Camadas(E.NCamadas))

                    For K = 1 To .Entradas.Length - 1
                        .Entradas(K) = Split(Lista.Items(I).Text, "|")(K - 1)
                    Next K
                    For K = 1 To .Saidas.Length - 1
                        .Saidas(K) = Split(Lista.Items(I).SubItems(1).Text, "|")(K - 1)
                    Next K
                End With
            Next I

            .PctTreinamento = Treino
            .PctPrevisao = Prever

            ' dTaxa is a percentage. The learning rate equals it and momentum is a tenth of it, so
            ' 50 gives 0.5 and 0.05; the 0.9 cap only applies above 900.
            .TaxaVariacao = dTaxa.Value / 100

            'Definição de parâmetros para efetivação da taxa de aprendizagem e momento, baseada na de variação
            .TaxaAprendizado = .TaxaVariacao
            .TaxaMomento = .TaxaVariacao * 0.1
            If .TaxaMomento > 0.9 Then .TaxaMomento = 0.9

            'Outros parâmetros
            .PctsAleatorios = False
            .Funcao = clRNA.eFuncoes.Sigmoid
            .FuncaoSaida = .Funcao
        End With
        ' ProcessarRNA works on the RNA field, which is replaced here on every run.
        RNA = New clRNA(E) 'Instânciando classe

        'Instancia thread
        ThRna = New Threading.Thread(AddressOf Me.ProcessarRNA)
        'Executa thread
        ThRna.Start()
    End Sub
    ''' <summary>
    ''' Runs on ThRna. Each pass calls RNA.Processar(Tempo) and shows RNA.ResultadoRede with the
    ''' elapsed time. It stops on the time limit in minutes, on Parar, when RNA.Rede.GR_N exceeds
    ''' 100, or when the test error falls below 1E-30. It then restores the controls and sets
    ''' bAtualizar back to "Processar", which ProcessoTudo watches.
    ''' </summary>
    Public Sub ProcessarRNA()

        Dim Tempo As Long = 1, Saida As String
        Dim Ie As DateTime, Delta As TimeSpan, DeltaT As TimeSpan, FezPrimeiro As Boolean

        FezPrimeiro = False
        HoraInicial = Date.Now

        While True
            Ie = Date.Now()
            RNA.Processar(Tempo)
            ' Until one call takes more than 0.75 s, Tempo is rescaled toward a call of about 0.8
            ' s: Tempo = 1 taking 0.1 s becomes 2, then 2 / 0.1 * 0.8 = 16. When Delta reads 0
            ' only the increment applies, and after the first slow call Tempo stays fixed.
            If Not FezPrimeiro Then
                Delta = Date.Now() - Ie
                If Delta.TotalSeconds < 0.75 Then
                    Tempo = Tempo + 1
                    ' Tempo is a Long, so the Double result is rounded on assignment.
                    If Delta.TotalSeconds > 0 Then Tempo = Tempo / Delta.TotalSeconds * 0.8
                ElseIf Delta.TotalSeconds > 0.75 Then
                    FezPrimeiro = True
                End If
            End If
            Saida = RNA.ResultadoRede()
            DeltaT = Date.Now - HoraInicial

            'Saida do processamento
            NaUI(Sub() dStatus.Text = "[" & CStr(Tempo * 2) & " épocas/s | " & CStr(DeltaT.Minutes) & "m" & CStr(DeltaT.Seconds) & "s]" & vbCrLf & vbCrLf & Saida)
            ' dTempo is compared with total minutes. The loop always runs Processar at least once
            ' before any stop condition is checked.
            If DeltaT.TotalMinutes > dTempo.Value Or Parar Or RNA.Rede.GR_N > 100 Or RNA.Rede.ErroTeste < 0.000000000000000000000000000001 Then Exit While
        End While

        ' Ends with the same control state as the stop branch of bAtualizar_Click.
        NaUI(Sub()
                 bAtualizar.Text = "Processar"

                 dPasso.Enabled = True
                 cbModelos.Enabled = True
                 dNCamadas.Enabled = True
                 dNProcs.Enabled = True
                 dTaxa.Enabled = True
                 dTempo.Enabled = True
                 dEspectro.Enabled = True
             End Sub)
    End Sub

    Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
        ' The button's text is the run state: "Processar" starts a run, and any other text stops
        ' it.
        If bAtualizar.Text = "Processar" Then
            If cbModelos.SelectedIndex = -1 Then MsgBox("Selecione um modelo de RNA", vbInformation) : Exit Sub
            Parar = False
            bAtualizar.Text = "Parar"
            ' MontarRNA returns after starting the worker, so the controls stay locked while the
            ' network trains.
            MontarRNA()
            dPasso.Enabled = False
            cbModelos.Enabled = False
            dNCamadas.Enabled = False
            dNProcs.Enabled = False
            dTaxa.Enabled = False
            dTempo.Enabled = False
            dEspectro.Enabled = False
        Else
            ' Stop only sets the flag. The worker leaves at its next check, after its current
            ' Processar call, and then sets the same control state again.
            Parar = True
            bAtualizar.Text = "Processar"
            dPasso.Enabled = True
            cbModelos.Enabled = True
            dNCamadas.Enabled = True
            dNProcs.Enabled = True
            dTaxa.Enabled = True
            dTempo.Enabled = True
            dEspectro.Enabled = True
        End If
    End Sub

    Private Sub fm2_redesneurais_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim I As Integer
        ' UltConc is the count of contests loaded; below 25 the form stays open but processing is
        ' blocked.
        If mdVariaveis.Loteria.UltConc < 25 Then
            MsgBox("É preciso ter pelo menos 25 concursos para utilizar esta análise.", vbInformation, SoftTitulo)
            bAtualizar.Enabled = False
            Exit Sub
        End If
        ' Item prefixes are the codes parsed by cbModelos_SelectedIndexChanged: a letter for the
        ' branch, then two digits for the gate, sum type, position or grouping.
        cbModelos.Items.Add("T01: Teste XOR")
        cbModelos.Items.Add("T02: Teste NAND")
        cbModelos.Items.Add("T03: Teste OR")
        cbModelos.Items.Add("T04: Teste AND")

        cbModelos.Items.Add("S01: Somatório")
        cbModelos.Items.Add("S02: Somatório, Faixa 10")

        With mdVariaveis.Loteria
            ' One A model per drawn position (1 to Sto) and one B model per mirror position (1 to
            ' NTotal - Sto).
            For I = 1 To .Sto
                cbModelos.Items.Add("A" & Format(I, "00") & ": Casa sorteada, Nº " & Format(I, "00"))
            Next I
            For I = 1 To .NTotal - .Sto
                cbModelos.Items.Add("B" & Format(I, "00") & ": Casa espelho, Nº " & Format(I, "00"))
            Next I
        End With
        cbModelos.Items.Add("L01: Linhas - Sem rep. (0,1,2+)")
        cbModelos.Items.Add("C01: Colunas - Sem rep. (0,1,2+)")
    End Sub

    Private Sub bTeste_Click(sender As Object, e As EventArgs) Handles bTeste.Click
        ' Keeps the machine awake for the long sweep.
        No_Sleep()
        ' The same button stops the sweep: Parar ends both ProcessoTudo and a running
        ' ProcessarRNA. The controls are restored here because ProcessoTudo exits without doing so
        ' when stopped.
        If bTeste.Text = "Parar" Then
            bTeste.Text = "Teste"
            Parar = True

            ckCamadas.Enabled = True
            ckEspectro.Enabled = True
            bAtualizar.Enabled = True

            Exit Sub
        End If

        If cbModelos.SelectedIndex = -1 Then MsgBox("Selecione um modelo de RNA", vbInformation) : Exit Sub

        ckCamadas.Enabled = False
        ckEspectro.Enabled = False

        bTeste.Text = "Parar"

        dStatusTeste.Text = ""

        ' The sweep runs on its own thread so it can sleep while waiting for each run.
        ThTudo = New Threading.Thread(AddressOf Me.ProcessoTudo)
        ThTudo.Start()

    End Sub
    Public Sub ProcessoTudo()
        Dim k, i, j, m As Decimal
        ' Nested sweep over step, hidden layers, neurons per layer and spectrum, each from Minimum
        ' to Maximum by Increment. Step, layers and spectrum are only set when their box is
        ' checked; otherwise that loop makes one pass with the current value and leaves through
        ' the Exit For at its end. Neurons are always swept.
        For k = dPasso.Minimum To dPasso.Maximum Step dPasso.Increment
            ' Setting dPasso fires dPasso_ValueChanged, which rebuilds Lista for the new step.
            If ckPasso.Checked Then NaUI(Sub() dPasso.Value = k)

            ' Waits while the tag marks a rebuild of Lista in progress.
            While bAtualizar.Tag = "*"
                Threading.Thread.Sleep(1000)
            End While

            For i = dNCamadas.Minimum To dNCamadas.Maximum Step dNCamadas.Increment
                If ckCamadas.Checked Then NaUI(Sub() dNCamadas.Value = i)
                For j = dNProcs.Minimum To dNProcs.Maximum Step dNProcs.Increment
                    NaUI(Sub() dNProcs.Value = j)
                    For m = dEspectro.Minimum To dEspectro.Maximum Step dEspectro.Increment
                        If ckEspectro.Checked Then NaUI(Sub() dEspectro.Value = m)
                        ' Starts a run as if the button were clicked, since its text is
                        ' "Processar" here. The button is then disabled, so only the test stop can
                        ' end the sweep.
                        NaUI(Sub()
                                 bAtualizar_Click(Nothing, Nothing)
                                 bAtualizar.Enabled = False
                             End Sub)

                        ' Polls once a second. ProcessarRNA sets the text back to "Processar" when
                        ' the run ends, and Parar ends the sweep at once.
                        While True
                            Threading.Thread.Sleep(1000)
                            If Parar Then Exit Sub
                            If bAtualizar.Text = "Processar" Then Exit While
                        End While

                        ' Prepends the model code, step, layers, neurons and spectrum with the
                        ' final status, so the newest result appears first.
                        NaUI(Sub() dStatusTeste.Text = "M,P,C,N,E: " & cbModelos.SelectedItem.ToString.Substring(0, 3) & "," & dPasso.Value & "," & CStr(dNCamadas.Value) & "," & CStr(dNProcs.Value) & "," & dEspectro.Value & vbCrLf & dStatus.Text & vbCrLf & "---" & vbCrLf & dStatusTeste.Text)
                        If Parar Then Exit Sub
                        If Not ckEspectro.Checked Then Exit For
                    Next
                Next
                If Not ckCamadas.Checked Then Exit For
            Next
            If Not ckPasso.Checked Then Exit For
        Next
        ' Reached only when the sweep completes without Parar.
        NaUI(Sub()
                 bAtualizar.Enabled = True
                 bTeste.Text = "Teste"
                 ckCamadas.Enabled = True
                 ckEspectro.Enabled = True
             End Sub)
    End Sub


    Private Sub dPasso_ValueChanged(sender As Object, e As EventArgs) Handles dPasso.ValueChanged
        ' Tag "*" marks the rebuild, so ProcessoTudo waits until Lista matches the new step.
        bAtualizar.Tag = "*"
        cbModelos_SelectedIndexChanged(sender, e)
        bAtualizar.Tag = ""
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim ajuda As String

        ajuda = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf & _
                ">> O objetivo desta análise é utilizar as Redes Neurais Artificiais para tentar criar prognósticos relevantes." & vbCrLf & _
                ">> O algoritmo utilizado é o BackPropagation com Taxa de Momento. As taxas de aprendizagem e momento são variáveis conforme o aprendizado, sendo apenas um valor de referência. Os pacotes são apresentados em sequência para a RNA." & vbCrLf & _
                ">> Sugere-se que se pesquise sobre o tema na internet (aplicações das redes neurais artificiais)."
        ' Shows a fixed help text about the method used.
        MsgBox(ajuda, vbInformation, "Ajuda do NorlaVan Loterias")

    End Sub
End Class
