''' <summary>
''' Computes factorials, binomial coefficients and lottery odds in Double arithmetic. It also
''' converts between a sorted combination of P numbers from 1..N and its 1-based position in
''' lexicographic order. Combinacao feeds every function except Fatorial. PosicaoCSN and
''' CombinacaoCSN invert each other, and CombinacaoCSN2 formats CombinacaoCSN's array, whose index 0
''' is unused.
''' </summary>
Module mdProbsCombs


    Function Fatorial(ByVal N As Double) As Double
        If N <= 1 Then
            Return 1
        Else
            Return N * Fatorial(N - 1)
        End If
    End Function

    Function Combinacao(ByVal N As Integer, ByVal P As Integer) As Double
        Try
            ' Multiplies N-P+1 through N and divides by P!, so N=5, P=2 gives 4*5/2=10. P=0 leaves
            ' the loop empty and returns 1, and P>N puts 0 in the range and returns 0.
            Dim Num As Double = (N - P) + 1
            Dim Den As Double = 1
            Dim j As Integer
            For j = Num To N
                Den = Den * j
            Next
            Num = Den / Fatorial(P)
            Return Num
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Function CombTotal(ByVal N As Integer, ByVal P As Integer, ByVal S As Integer) As Double
        'Retorna o Total de combinações possíveis para N números com P números a envolver em S bolas.
        Try
            Return Combinacao(N, S) / Combinacao(P, S)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Function Probabilidade(ByVal N As Integer, ByVal P As Integer, ByVal S As Integer, ByVal X As Integer) As Double
        'Retorna a probabilidade de existir X acertos num jogo S de N números com P números envolvidos
        'Parâmetros: 
        '   N = números totais;
        '   P = números envolvidos (marcados)
        '   S = Números a serem sorteados (A Loteria)
        '   X = Quantidade de acertos 
        Try
            Dim CombP As Double = Combinacao(P, X)
            Dim CombNP As Double = Combinacao((N - P), (S - X))
            ' Returns the reciprocal of the hypergeometric probability, that is, draws per draw
            ' with exactly X hits: N=60, P=6, S=6, X=6 gives 50063860.
            Return Combinacao(N, S) / (CombP * CombNP)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Function PosicaoCSN(Pos() As Integer, N As Integer, P As Integer)
        Dim CSN As Double
        Dim i As Integer
        Dim K As Integer
        ' Pos(1..P) must be ascending; for N=5, P=2, {_,1,2} sums C(3,1)+C(4,2)=9 and returns
        ' 10-9=1, while {_,4,5} returns 10.
        For i = 1 To P
            K = N - Pos(P - i + 1)
            If K >= i Then CSN = CSN + Combinacao(K, i)
        Next
        CSN = Combinacao(N, P) - CSN
        Return CSN
    End Function

    Function CombinacaoCSN(CSN As Double, N As Integer, P As Integer)
        Dim np As Integer = N + 1
        Dim X(P) As Integer
        Dim i As Integer
        Dim CombP As Double
        ' Position 1 with N=5, P=2 becomes 9; C(4,2)=6 fits, giving X(1)=1, then C(3,1)=3 gives
        ' X(2)=2.
        CSN = Combinacao(N, P) - CSN
        For i = P To 1 Step -1
Cst:
            np -= 1
            If np >= i Then CombP = Combinacao(np, i) Else CombP = 0
            If CombP > CSN Then GoTo Cst
            CSN -= CombP
            X(P - i + 1) = N - np
        Next
        If CSN >= 0 Then X(P) -= CSN
        If X(X.Length - 1) = X(X.Length - 2) Then
            X(X.Length - 1) += 1
            If X(X.Length - 1) > N Then X(X.Length - 1) = N
        End If
        Return X
    End Function

    Function CombinacaoCSN2(CSN As Double, N As Integer, P As Integer) As String
        Dim Y() As Integer = CombinacaoCSN(CSN, N, P)
        Dim X As String = ""
        Dim i As Integer
        For i = 1 To Y.Length - 2
            X = X & Format(Y(i), "00") & "-"
        Next
        ' The loop leaves i at Y.Length-1, so the last number gets no trailing dash, as in
        ' "01-02".
        X = X & Format(Y(i), "00")
        Return X
    End Function




End Module
