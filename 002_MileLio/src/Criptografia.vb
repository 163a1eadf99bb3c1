Public Class Criptografia
    Dim Chave(64) As Double
    Dim PChave(64) As Double
    Dim Z As Double
    Dim Operacional As Boolean = False

    Public Sub New(ByVal CodigoInicial As String)
        ' Funcá7„o para inicializar a classe de execucá7„o,
        ' para que possa ser utilizada
        If CodigoInicial = "C0150a6cd9Zulu123Alfa987" Then Operacional = True Else Exit Sub
        MontarChave()
    End Sub

    Private Sub MontarChave()
        If Not Operacional Then Exit Sub
        ' Valores da chave: definir antes do uso
        Chave(1) = 0
        Chave(2) = 0
        Chave(3) = 0
        Chave(4) = 0
        Chave(5) = 0
        Chave(6) = 0
        Chave(7) = 0
        Chave(8) = 0
        Chave(9) = 0
        Chave(10) = 0
        Chave(11) = 0
        Chave(12) = 0
        Chave(13) = 0
        Chave(14) = 0
        Chave(15) = 0
        Chave(16) = 0
        Chave(17) = 0
        Chave(18) = 0
        Chave(19) = 0
        Chave(20) = 0
        Chave(21) = 0
        Chave(22) = 0
        Chave(23) = 0
        Chave(24) = 0
        Chave(25) = 0
        Chave(26) = 0
        Chave(27) = 0
        Chave(28) = 0
        Chave(29) = 0
        Chave(30) = 0
        Chave(31) = 0
        Chave(32) = 0
        Chave(33) = 0
        Chave(34) = 0
        Chave(35) = 0
        Chave(36) = 0
        Chave(37) = 0
        Chave(38) = 0
        Chave(39) = 0
        Chave(40) = 0
        Chave(41) = 0
        Chave(42) = 0
        Chave(43) = 0
        Chave(44) = 0
        Chave(45) = 0
        Chave(46) = 0
        Chave(47) = 0
        Chave(48) = 0
        Chave(49) = 0
        Chave(50) = 0
        Chave(51) = 0
        Chave(52) = 0
        Chave(53) = 0
        Chave(54) = 0
        Chave(55) = 0
        Chave(56) = 0
        Chave(57) = 0
        Chave(58) = 0
        Chave(59) = 0
        Chave(60) = 0
        Chave(61) = 0
        Chave(62) = 0
        Chave(63) = 0
        Chave(64) = 0

        Dim I As Double
        Dim J As Double

        For I = 1 To 64
            For J = 1 To 64
                PChave(J) = Chave(64 - J + 1) + (I + J) + (Chave(J) + Chave(I)) - (2 * Chave(J)) - (3 * Chave(I))
            Next
        Next

        For I = 1 To 64
            PChave(I) = PChave(I) Mod 251
        Next
    End Sub

    Public Function CEncriptar(ByVal s As String, ByVal Xvezes As Double, Optional ByVal SLN As Boolean = False) As String
        If Not Operacional Then Return ""

        Dim Entrada() As Char
        Entrada = s
        Dim S2(Entrada.Length) As Double
        Dim SCriptografada As String
        Dim PChaveaux As Double
        Dim X As Double
        Dim I As Double
        Dim N As Double

        If SLN Then
            Z = 248 'Menos 3 Precisa da constante para eliminar o Line Break Line Feed, e outros
        Else
            Z = 251
        End If


        SCriptografada = ""

        For I = 0 To Entrada.Length - 1
            S2(I) = Asc(Entrada(I))

            For X = 1 To Xvezes
                For N = 1 To 64
                    S2(I) = S2(I) + PChave(N)
                Next
                PChaveaux = (2 * I) + I + 32

                If PChaveaux > 64 Then
                    PChaveaux = PChaveaux Mod 64
                End If

                S2(I) = S2(I) + PChave(PChaveaux)

                If S2(I) < 0 Then
                    S2(I) = S2(I) * -1

                    If S2(I) > Z Then
                        S2(I) = S2(I) Mod Z
                    End If

                    S2(I) = Z - S2(I)
                Else
                    If (S2(I) > Z) Then
                        S2(I) = S2(I) Mod Z
                    End If
                End If
            Next

            If SLN Then 'T868 Precisa da constante para eliminar o Line Break Line Feed, e outros
                If S2(I) = 13 Then S2(I) = 249 'Retorno Carro
                If S2(I) = 13 Then S2(I) = 250 'Retorno Carro
                If S2(I) = 10 Then S2(I) = 251 'Retorno Carro
            End If

            If S2(I) = 34 Then S2(I) = 252 ' aspas duplas porque buga quando vai para o banco de dados
            If S2(I) = 39 Then S2(I) = 253 ' aspas simples porque buga quando vai para o banco de dados
            If S2(I) = 44 Then S2(I) = 254 ' virgula porque buga tudo
            SCriptografada = SCriptografada & Chr(S2(I))
        Next

        Return SCriptografada
    End Function

    Public Function CDecriptar(ByVal s As String, ByVal Xvezes As Double, Optional ByVal SLN As Boolean = False) As String
        If Not Operacional Then Return ""

        Dim Entrada() As Char
        Entrada = s
        Dim S2(Entrada.Length) As Double
        Dim SCriptografada As String
        Dim PChaveaux As Double
        Dim X As Double
        Dim I As Double
        Dim N As Double

        If SLN Then
            Z = 248 'Menos 3 Precisa da constante para eliminar o Line Break Line Feed, e outros
        Else
            Z = 251
        End If

        SCriptografada = ""

        For I = 0 To Entrada.Length - 1
            S2(I) = Asc(Entrada(I))

            If SLN Then 'T868 Precisa da constante para eliminar o Line Break Line Feed, e outros
                If S2(I) = 249 Then S2(I) = 13 'Retorno Carro
                If S2(I) = 250 Then S2(I) = 13 'Retorno Carro
                If S2(I) = 251 Then S2(I) = 10 'Retorno Carro
            End If

            If S2(I) = 252 Then S2(I) = 34 ' aspas duplas porque buga quando vai para o banco de dados
            If S2(I) = 253 Then S2(I) = 39 ' aspas simples porque buga quando vai para o banco de dados
            If S2(I) = 254 Then S2(I) = 44 ' virgula porque buga tudo

            For X = 1 To Xvezes
                For N = 1 To 64
                    S2(I) = S2(I) - PChave(N)
                Next
                PChaveaux = (2 * I) + I + 32

                If PChaveaux > 64 Then
                    PChaveaux = PChaveaux Mod 64
                End If

                S2(I) = S2(I) - PChave(PChaveaux)

                If S2(I) < 0 Then
                    S2(I) = S2(I) * -1

                    If S2(I) > Z Then
                        S2(I) = S2(I) Mod Z
                    End If

                    S2(I) = Z - S2(I)
                Else
                    If (S2(I) > Z) Then
                        S2(I) = S2(I) Mod Z
                    End If
                End If
            Next

            SCriptografada = SCriptografada & Chr(S2(I))
        Next

        Return SCriptografada
    End Function

End Class
