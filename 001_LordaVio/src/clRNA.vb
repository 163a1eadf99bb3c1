''' <summary>
''' Trains a fully connected feed-forward neural network by back-propagation with momentum, and
''' reports its outputs on a separate evaluation set. The constructor copies the caller's
''' EstruturaRede and sizes every per-neuron array from the largest layer. It then clamps all
''' training and evaluation values and rescales them linearly into a range chosen by the hidden
''' activation, and draws random weights. Processar alternates a training pass with an evaluation
''' pass, both driven by VariarES, which loads each sample into layer 1 and switches stage when a
''' set runs out. After the requested epochs, the averaged error decides whether saved weights are
''' kept or restored and how the rates change; ResultadoRede formats the outcome.
''' </summary>
Public Class clRNA
    ''' <summary>
    ''' Layer 1 takes the inputs and layer NCamadas is the output; arrays are indexed by layer, then
    ''' neuron, then neuron of the previous layer, and last index 0 holds the bias weight.
    ''' </summary>
    Structure EstruturaRede
        '1-redes neurais
        Friend VlNeuronios(,) As Double
        Friend PsNeuronios(,,) As Double
        ''' <summary>
        ''' Last change applied to each weight, kept so the next change can add TaxaMomento times
        ''' it.
        ''' </summary>
        Friend CorrecaoPNA(,,) As Double
        Friend TaxaAprendizado As Double
        Public NCamadas As Integer
        Public Camadas() As Integer
        ''' <summary>
        ''' Largest neuron count of any layer, computed in the constructor; it bounds the neuron
        ''' dimensions of every per-neuron array.
        ''' </summary>
        Friend MCN As Integer
        Public TaxaMomento As Double
        Public TaxaVariacao As Double
        Public PctsAleatorios As Boolean
        Public LimiteUtilizar As Boolean
        Public LimiteSuperior As Double
        Public LimiteInferior As Double
        Public Funcao As eFuncoes
        Public FuncaoSaida As eFuncoes
        ''' <summary>
        ''' Refers to PctTreinamento or PctPrevisao, whichever set the current stage is walking.
        ''' </summary>
        Friend ES() As ValoresTT 'Dados para trinamento e resultados
        Public PctTreinamento() As ValoresTT
        Public PctPrevisao() As ValoresTT

        '2-dados da rede
        Friend SaidasRede() As Double
        Friend ErroTeste As Double
        ''' <summary>
        ''' Best averaged error so far; it starts at Int16.MaxValue, so a first completed call
        ''' improves on it unless its error exceeds twice that.
        ''' </summary>
        Friend ErroTesteA As Double
        Friend NTreinamento As Integer
        Friend GR_N As Integer
        ''' <summary>
        ''' Copy of PsNeuronios taken on improvement and copied back on divergence by
        ''' SalvarAbrirRede; GR_N counts those restores.
        ''' </summary>
        Friend GR_PsNeuronios(,,) As Double

    End Structure

    ''' <summary>
    ''' One sample; element 0 of each array is never read, and values start at index 1.
    ''' </summary>
    Structure ValoresTT
        Public Entradas() As Double
        Public Saidas() As Double
    End Structure

    '1-redes neurais
    Enum eFuncoes
        Sigmoid = 1
        TanH = 2
        SoftPlus = 3
        PReLU = 4
    End Enum

    '2-dados da rede
    Enum eEtapas
        Treinamento = 1
        Previsao = 2

    End Enum
    '1-redes neurais
    Private MinNorm As Double = -0.5
    Private MaxNorm As Double = 0.5
    ''' <summary>
    ''' MinN and MaxN start at opposite extremes so the first value replaces both; afterwards they
    ''' span all clamped inputs and targets of both sets.
    ''' </summary>
    Private MinN As Double = Double.MaxValue
    Private MaxN As Double = Double.MinValue
    Public Rede As EstruturaRede

    ''' <summary>
    ''' Linear map from [MinN, MaxN] onto [MinNorm, MaxNorm]; with MinN 0, MaxN 10 and Sigmoid's [0,
    ''' 1], a value of 5 becomes 0.5.
    ''' </summary>
    Public Function Normalizar(Z As Double) As Double

        Normalizar = (Z - MinN) / (MaxN - MinN) * (MaxNorm - MinNorm) + MinNorm

    End Function
    ''' <summary>
    ''' Inverse of Normalizar, mapping network values back to the data's scale, e.g. 0.5 back to 5
    ''' in the same setup.
    ''' </summary>
    Public Function Desnormalizar(Z As Double) As Double

        Desnormalizar = (Z - MinNorm) / (MaxNorm - MinNorm) * (MaxN - MinN) + MinN

    End Function

    Public Sub New(NovaRede As EstruturaRede)

        Dim i, j As Integer
        ' The structure is copied, but its array fields still refer to the caller's arrays, so the
        ' clamping and normalization below change the caller's sample data in place.
        Rede = NovaRede
        'Dados básicos da Rede
        With Rede
            For i = 1 To .NCamadas
                If .Camadas(i) > .MCN Then .MCN = .Camadas(i)
            Next

            'defini limites
            If Not .LimiteUtilizar Then
                ' Without limits the bounds widen to the whole Double range, so the clamps below
                ' never change a value.
                .LimiteInferior = Double.MinValue
                .LimiteSuperior = Double.MaxValue
            End If

            ReDim .VlNeuronios(.NCamadas, .MCN)
            ReDim .PsNeuronios(.NCamadas, .MCN, .MCN)
            ReDim .GR_PsNeuronios(.NCamadas, .MCN, .MCN)
            ReDim .CorrecaoPNA(.NCamadas, .MCN, .MCN)

            'normalizar-limites e max min
            Dim QL As Integer
            ' The clamp and min/max scan must finish over both sets before any value is
            ' normalized, because Normalizar reads the final range.
            For i = 1 To .PctPrevisao.Length - 1
                With .PctPrevisao(i)
                    QL = .Entradas.Length - 1
                    For j = 1 To QL
                        If .Entradas(j) > Rede.LimiteSuperior Then .Entradas(j) = Rede.LimiteSuperior
                        If .Entradas(j) < Rede.LimiteInferior Then .Entradas(j) = Rede.LimiteInferior
                        If .Entradas(j) > MaxN Then MaxN = .Entradas(j)
                        If .Entradas(j) < MinN Then MinN = .Entradas(j)
                    Next
                    QL = .Saidas.Length - 1
                    For j = 1 To QL
                        ' A target of -1 marks an unknown output; it escapes clamping but still
                        ' enters the min/max range, so Desnormalizar can recover it for the report
                        ' in Processar.
                        If Not .Saidas(j) = -1 Then
                            If .Saidas(j) > Rede.LimiteSuperior Then .Saidas(j) = Rede.LimiteSuperior
                            If .Saidas(j) < Rede.LimiteInferior Then .Saidas(j) = Rede.LimiteInferior
                        End If
                        If .Saidas(j) > MaxN Then MaxN = .Saidas(j)
                        If .Saidas(j) < MinN Then MinN = .Saidas(j)
                    Next
                End With
            Next

            For i = 1 To .PctTreinamento.Length - 1
                With .PctTreinamento(i)
                    QL = .Entradas.Length - 1
                    For j = 1 To QL
                        If .Entradas(j) > Rede.LimiteSuperior Then .Entradas(j) = Rede.LimiteSuperior
                        If .Entradas(j) < Rede.LimiteInferior Then .Entradas(j) = Rede.LimiteInferior
                        If .Entradas(j) > MaxN Then MaxN = .Entradas(j)
                        If .Entradas(j) < MinN Then MinN = .Entradas(j)
                    Next
                    QL = .Saidas.Length - 1
                    For j = 1 To QL
                        If .Saidas(j) > Rede.LimiteSuperior Then .Saidas(j) = Rede.LimiteSuperior
                        If .Saidas(j) < Rede.LimiteInferior Then .Saidas(j) = Rede.LimiteInferior
                        If .Saidas(j) > MaxN Then MaxN = .Saidas(j)
                        If .Saidas(j) < MinN Then MinN = .Saidas(j)
                    Next
                End With
            Next

            '=======//
            Select Case Rede.Funcao
                ' The range follows the hidden activation Funcao, not FuncaoSaida; any other value
                ' keeps the field defaults -0.5 and 0.5.
                Case eFuncoes.Sigmoid
                    MinNorm = 0
                    MaxNorm = 1
                Case eFuncoes.TanH
                    MinNorm = -1
                    MaxNorm = 1
                Case eFuncoes.SoftPlus
                    MinNorm = 0.1
                    ' With MinN 0 and MaxN 10, a value of 5 becomes 0.5 × 9.9 + 0.1 = 5.05.
                    MaxNorm = MaxN
                Case eFuncoes.PReLU
                    ' With the target range equal to the data range, Normalizar leaves every value
                    ' unchanged for PReLU.
                    MinNorm = MinN
                    MaxNorm = MaxN
            End Select
            For i = 1 To .PctPrevisao.Length - 1
                With .PctPrevisao(i)
                    For j = 1 To .Entradas.Length - 1
                        .Entradas(j) = Normalizar(.Entradas(j))
                    Next

                    For j = 1 To .Saidas.Length - 1
                        .Saidas(j) = Normalizar(.Saidas(j))
                    Next
                End With
            Next

            For i = 1 To .PctTreinamento.Length - 1
                With .PctTreinamento(i)
                    For j = 1 To .Entradas.Length - 1
                        .Entradas(j) = Normalizar(.Entradas(j))
                    Next

                    For j = 1 To .Saidas.Length - 1
                        .Saidas(j) = Normalizar(.Saidas(j))
                    Next
                End With
            Next
        End With
        Rede.ErroTesteA = Int16.MaxValue

        ' Weights are drawn only after MinNorm and MaxNorm are set, because IniciarPesos uses them
        ' as the weight range.
        IniciarPesos()
    End Sub

    ''' <summary>
    ''' Runs nEpocas epochs, each a training pass with weight updates followed by an evaluation
    ''' pass, then applies the rate and checkpoint rules once. GoTo Inicio re-enters the stage
    ''' switch whenever VariarES finishes a set. nCiclo is local, so each call counts afresh, while
    ''' NTreinamento and the rates carry over between calls.
    ''' </summary>
    Public Sub Processar(nEpocas As Integer)
        Dim nCiclo As Integer

        Etapa = eEtapas.Treinamento
        ' Accumulates per-sample mean squared errors over every training step of this call.
        Rede.ErroTeste = 0
Inicio:
        With Rede
            Select Case Etapa
                Case eEtapas.Treinamento
                    .ES = .PctTreinamento
                    ' Counts training passes begun; reaching nEpocas + 1 means nEpocas evaluation
                    ' passes have run, so the call ends before another training pass.
                    nCiclo += 1
                    If nCiclo = nEpocas + 1 Then
                        'fim de treinamento
                        .ErroTeste /= nEpocas
                        ' After dividing, 3 epochs that accumulated 0.6 give 0.2. Above twice the
                        ' best, saved weights are restored; below the best, the rate grows 1 % up
                        ' to 0.9 and weights are saved; otherwise above the best, the rate drops
                        ' to 9 % of itself but not below TaxaVariacao; a tie changes nothing.
                        If .ErroTeste > (.ErroTesteA * 2) Then 'divergiu
                            SalvarAbrirRede(False)
                        Else
                            If .ErroTeste < .ErroTesteA Then   'convergindo
                                .ErroTesteA = .ErroTeste
                                .TaxaAprendizado *= 1.01
                                If .TaxaAprendizado > 0.9 Then .TaxaAprendizado = 0.9
                                SalvarAbrirRede(True)
                            Else    'erro estabilizou, divergindo
                                If .ErroTeste > .ErroTesteA Then
                                    .TaxaAprendizado *= 0.09
                                    If .TaxaAprendizado < .TaxaVariacao Then .TaxaAprendizado = .TaxaVariacao
                                End If
                            End If
                        End If
                        Exit Sub
                    End If
                Case eEtapas.Previsao
                    ReDim .SaidasRede(.Camadas(.NCamadas))
                    .ES = .PctPrevisao
                    ' Cleared on each evaluation pass, so after the last epoch only the final
                    ' pass's report remains.
                    sResultado = ""
            End Select

            Dim i As Integer

            ' Each iteration handles one sample; the loop is left only through GoTo Inicio or the
            ' Exit Sub above.
            Do
                'Verificar se ultimo ES Processado eh o ultimo ES
                If VariarES() Then GoTo Inicio
                'processar...
                Propagacao()
                If Etapa = eEtapas.Treinamento Then
                    Retropropagacao()
                Else
                    'Coletar as saídas conforme célula
                    With Rede
                        For i = 1 To .Camadas(.NCamadas)  'percorre saídas desejada
                            .SaidasRede(i) = .VlNeuronios(.NCamadas, i)
                            Dim s As String
                            Try
                                ' A target whose data-scale value is -1 shows a prediction; others
                                ' show predicted minus target to one decimal, with anything within
                                ' 0.5 shown as 0, e.g. 3.7 against 3 gives "0.7" and 3.4 against 3
                                ' gives "0".
                                If Not Desnormalizar(.ES(Zk).Saidas(i)) = -1 Then
                                    s = Format(Desnormalizar(.SaidasRede(i)) - Desnormalizar(.ES(Zk).Saidas(i)), "0.0")
                                    If Math.Abs(CDbl(s)) <= 0.5 Then
                                        s = CStr(0)
                                    End If
                                Else
                                    s = "Previsão " & CInt(Desnormalizar(.SaidasRede(i)))
                                End If
                            Catch ex As Exception
                                s = "?"
                            End Try

                            ' Each output adds "prediction # target # difference" in data scale; a
                            ' blank line then separates samples.
                            sResultado &= Format(Desnormalizar(.SaidasRede(i)), "0.000") & " # " & Desnormalizar(.ES(Zk).Saidas(i)) & " # " & s & vbCrLf
                        Next

                        sResultado &= vbCrLf
                    End With
                End If
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Reads only stored state, so it reflects the last Processar call, whose ErroTeste is already
    ''' the per-epoch average.
    ''' </summary>
    Public Function ResultadoRede() As String
        With Rede
            ResultadoRede = "Iterações: " & .NTreinamento
            ResultadoRede &= vbCrLf & "Erro da Rede: " & Format(.ErroTeste, "0.00000") & vbCrLf
            ResultadoRede &= vbCrLf & "Resultado da Rede: " & vbCrLf
            ResultadoRede &= sResultado
            ResultadoRede &= "Taxa de aprendizado real: " & vbCrLf
            ResultadoRede &= .TaxaAprendizado
            ResultadoRede &= vbCrLf & vbCrLf & "Taxa de momento/variação/GR: " & vbCrLf
            ResultadoRede &= .TaxaMomento & " # " & .TaxaVariacao & " # " & .GR_N
        End With
    End Function

    ''' <summary>
    ''' Returns True without loading anything once the set is exhausted, after resetting the
    ''' position and switching between training and evaluation.
    ''' </summary>
    Private Function VariarES() As Boolean
        Dim i As Integer
        Dim j As Integer
        With Rede
            ' Zi starts at 0 and is incremented first, so sample 0 is skipped and a set of Length
            ' n yields samples 1 to n-1.
            Zi += 1
            If Zi > .ES.Length - 1 Then
                Zi = 0

                If Etapa = eEtapas.Treinamento Then
                    Etapa = eEtapas.Previsao
                Else
                    Etapa = eEtapas.Treinamento
                End If
                VariarES = True
                Exit Function
            End If

            If .PctsAleatorios And Not Etapa = eEtapas.Previsao Then             'Pega de forma aleatória.
                ' Random order is for training only: with 11 entries, Int(Rnd × 10) is 0 to 9, so
                ' Zk is 1 to 10. A pass still takes n-1 steps, so samples may repeat or be
                ' skipped.
                Zk = Int(Rnd() * (.ES.Length - 1)) + 1
                If Zk < 1 Then Zk = 1
                If Zk > .ES.Length - 1 Then Zk = .ES.Length - 1
            Else
                Zk = Zi
            End If

            'Estados de Entrada são enviados para a primeira camada
            i = 1
            For j = 1 To .Camadas(i)
                .VlNeuronios(i, j) = .ES(Zk).Entradas(j)
            Next
        End With
        VariarES = False
    End Function

    ''' <summary>
    ''' Gives every connection and bias a uniform random weight in [MinNorm, MaxNorm); layer 1 has
    ''' no incoming weights.
    ''' </summary>
    Private Sub IniciarPesos()
        Dim c, i, j As Integer
        Randomize(DateTime.Now.Ticks)
        With Rede
            For c = 2 To .NCamadas
                For i = 1 To .Camadas(c)
                    For j = 1 To .Camadas(c - 1)
                        ' Weights fall in [MinNorm, MaxNorm). With Sigmoid that is [0, 1); with
                        ' TanH it is [-1, 1).
                        .PsNeuronios(c, i, j) = Rnd() * (MaxNorm - MinNorm) + MinNorm
                    Next
                    .PsNeuronios(c, i, 0) = Rnd() * (MaxNorm - MinNorm) + MinNorm '<-Bias
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Zi is the position within the current pass; Zk is the sample actually used, which differs
    ''' from Zi only in random training order.
    ''' </summary>
    Dim Zi As Integer
    Dim Zk As Integer
    ''' <summary>
    ''' Etapa selects what Processar does with each sample; sResultado collects the evaluation
    ''' report.
    ''' </summary>
    Dim Etapa As eEtapas
    Dim sResultado As String
    ''' <summary>
    ''' Applies FuncaoSaida for the output layer and Funcao elsewhere; with Derivada set it returns
    ''' the slope at pre-activation X. An unlisted value falls through and returns 0.
    ''' </summary>
    Private Function FuncaoAtivacao(X As Double, Derivada As Boolean, CamadaSaida As Boolean) As Double
        Dim tfuncao As eFuncoes
        If CamadaSaida Then
            tfuncao = Rede.FuncaoSaida
        Else
            tfuncao = Rede.Funcao
        End If

        Select Case tfuncao
            Case eFuncoes.Sigmoid
                If Derivada Then
                    ' The slope s(1 - s) is computed from X again, so callers pass the weighted
                    ' sum, not the stored output; X = 0 gives 0.25.
                    Return FuncaoAtivacao(X, False, CamadaSaida) * (1 - FuncaoAtivacao(X, False, CamadaSaida))
                Else
                    Return (1 / (1 + Math.Exp(-X)))
                End If
            Case eFuncoes.TanH
                If Derivada Then
                    Return 1 - Math.Pow(FuncaoAtivacao(X, False, CamadaSaida), 2)
                Else
                    ' Equals tanh(X); X = 0 gives 0, where the slope 1 - 0² is 1.
                    Return 2 / (1 + Math.Exp(-2 * X)) - 1
                End If
            Case eFuncoes.SoftPlus
                If Derivada Then
                    Return 1 / (1 + Math.Exp(-X))
                Else
                    Return Math.Log(1 + Math.Exp(X))
                End If
            Case eFuncoes.PReLU   'entre -1 e 1, com parâmetros 0.01 e 1
                If Derivada Then
                    If X < 0 Then Return 0.01
                    If X >= 0 Then Return 1
                Else
                    ' Negative sums are scaled by 0.01, e.g. -2 becomes -0.02; others pass through
                    ' unchanged.
                    If X < 0 Then Return 0.01 * X
                    If X >= 0 Then Return X
                End If
        End Select
    End Function

    ''' <summary>
    ''' Bias PsNeuronios(I, P, 0) plus each weight times the value of layer I-1; bias 0.1, weights
    ''' 0.5 and -0.2, inputs 1 and 2 give 0.2.
    ''' </summary>
    Private Function RedeJ(I As Integer, P As Integer) As Double
        Dim J As Integer
        With Rede
            'Usa-se I-1 por ter Bias diferente (Ex: camadas[I-1]=2, neuronios[I-1] = 5
            RedeJ = .PsNeuronios(I, P, 0)
            For J = 1 To .Camadas(I - 1)
                RedeJ += .PsNeuronios(I, P, J) * .VlNeuronios(I - 1, J)
            Next
        End With
    End Function

    ''' <summary>
    ''' Fills layers from 2 upward, starting from the layer-1 values VariarES loaded; each layer
    ''' must finish before the next reads it.
    ''' </summary>
    Private Sub Propagacao()
        Dim I, P As Integer
        With Rede
            For I = 2 To .NCamadas - 1
                For P = 1 To .Camadas(I)
                    .VlNeuronios(I, P) = FuncaoAtivacao(RedeJ(I, P), False, False)
                Next
            Next
            I = .NCamadas
            For P = 1 To .Camadas(I)
                .VlNeuronios(I, P) = FuncaoAtivacao(RedeJ(I, P), False, True)
            Next
        End With
    End Sub

    ''' <summary>
    ''' One gradient step for sample Zk, using the neuron values Propagacao just produced.
    ''' </summary>
    Private Sub Retropropagacao()
        With Rede


            Dim Erro As Double, Erroi As Double
            Dim S() As Double = New Double(.Camadas(.NCamadas)) {}
            Dim d(,) As Double = New Double(.NCamadas, .MCN) {}
            Dim I, P, J, N As Integer

            'La é Camada de saída
            I = .NCamadas
            For P = 1 To .Camadas(I)
                S(P) = .ES(Zk).Saidas(P) - .VlNeuronios(I, P)
                Erro += Math.Pow(S(P), 2)
            Next
            ' Targets 1 and 0 against outputs 0.8 and 0.1 add (0.04 + 0.01) / 2 = 0.025.
            .ErroTeste += Erro / .Camadas(.NCamadas)
            If Etapa = eEtapas.Treinamento Then
                .NTreinamento += 1
            Else
                Exit Sub
            End If


            For P = 1 To .Camadas(I)
                d(I, P) = S(P) * FuncaoAtivacao(RedeJ(I, P), True, True)
                For N = 1 To .Camadas(I - 1)
                    ' Change = rate × delta × input + momentum × previous change; it is stored as
                    ' the next step's previous change.
                    Erroi = .TaxaAprendizado * d(I, P) * .VlNeuronios(I - 1, N) + .TaxaMomento * .CorrecaoPNA(I, P, N)
                    .PsNeuronios(I, P, N) += Erroi
                    .CorrecaoPNA(I, P, N) = Erroi
                Next
                Erroi = .TaxaAprendizado * d(I, P) + .TaxaMomento * .CorrecaoPNA(I, P, 0)
                .PsNeuronios(I, P, 0) += Erroi
                .CorrecaoPNA(I, P, 0) = Erroi
            Next

            For I = .NCamadas - 1 To 2 Step -1
                For P = 1 To .Camadas(I)
                    Erro = 0
                    For N = 1 To .Camadas(I + 1)
                        Erro += (d(I + 1, N) * .PsNeuronios(I + 1, N, P))
                    Next
                    d(I, P) = Erro * FuncaoAtivacao(RedeJ(I, P), True, False)
                    For N = 1 To .Camadas(I - 1)
                        Erroi = .TaxaAprendizado * d(I, P) * .VlNeuronios(I - 1, N) + .TaxaMomento * .CorrecaoPNA(I, P, N)
                        .PsNeuronios(I, P, N) += Erroi
                        .CorrecaoPNA(I, P, N) = Erroi
                    Next
                    Erroi = .TaxaAprendizado * d(I, P) + .TaxaMomento * .CorrecaoPNA(I, P, 0)
                    .PsNeuronios(I, P, 0) += Erroi
                    .CorrecaoPNA(I, P, 0) = Erroi
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Salvar True copies all weights and biases into GR_PsNeuronios; False copies them back,
    ''' counts the restore in GR_N and raises TaxaMomento. CorrecaoPNA is left untouched either way.
    ''' </summary>
    Private Sub SalvarAbrirRede(Salvar As Boolean)
        Dim c, i, j As Integer
        With Rede
            For c = 2 To .NCamadas
                For i = 1 To .Camadas(c)
                    For j = 1 To .Camadas(c - 1)
                        If Salvar Then
                            .GR_PsNeuronios(c, i, j) = .PsNeuronios(c, i, j)
                        Else
                            .PsNeuronios(c, i, j) = .GR_PsNeuronios(c, i, j)
                        End If
                    Next
                    If Salvar Then  'BIAS
                        .GR_PsNeuronios(c, i, 0) = .PsNeuronios(c, i, 0)
                    Else
                        .PsNeuronios(c, i, 0) = .GR_PsNeuronios(c, i, 0)
                    End If
                Next
            Next
            If Not Salvar Then
                .GR_N += 1
                ' Momentum 0.8 with TaxaVariacao 0.5 becomes 0.84; a result above 0.9 falls back
                ' to 0.5.
                .TaxaMomento *= (1 + 0.1 * .TaxaVariacao)
                If .TaxaMomento > 0.9 Then .TaxaMomento = 0.5
            End If
        End With
    End Sub
End Class
