''' <summary>
''' Loads a lottery's settings from the database and its contest history from a results file into
''' the shared Loteria object. It then derives, from that history, sorted number lists, complement
''' lists, per-row bitmasks and average prize values. AtivarLoteria drives the whole load and must
''' run first. It calls AtivarLoteriaBinario only after the grid layout (QuadNPQh, QuadQTDh) is set,
''' because the bitmasks depend on it. DcvBinario turns one row bitmask back into numbers, and
''' ApostasMultiplas prices bets with more marked numbers from the stored tier averages and a
''' database table of breakdowns.
''' </summary>
Module mdLoterias

    ''' <summary>
    ''' Chooses what ApostasMultiplas returns: the raw breakdown string, the cost, or the expected
    ''' prize.
    ''' </summary>
    Public Enum ApostasMultiplasTipo
        Padrao = 1
        Custo = 2
        Premio = 3
    End Enum

    ''' <summary>
    ''' Rebuilds Loteria for lottery ID; passing 0 reloads the current Loteria.ID. When C is given,
    ''' only contests with a True entry are stored. In the CFD branch C is indexed by record order;
    ''' in the file branch it is indexed by the contest number in the first field. An index outside
    ''' C keeps the contest. Afterwards UltConc holds the number of stored contests, indexed from 1.
    ''' </summary>
    Public Sub AtivarLoteria(ID As Integer, Optional C() As Boolean = Nothing)

        Dim ArqParteEspecial As System.IO.StreamReader = Nothing
        Dim i, iC, Loop1, Loop2, Loop3, tInd, tI As Integer
        Dim Vis As String
        Dim tDados(), tDados2() As String
        Dim ArqParte2 As Boolean = False
        Dim tLOpcao() As Object

        If ID = 0 Then ID = Loteria.ID

        Loteria.UltConcN = 0
        ObjLoteria.Text = "(Ativando)"
        ' DoEvents lets the label repaint before the long load blocks the UI thread.
        Application.DoEvents()

        '============================================================
        'Carrega os dados de propriedades do jogo.
        '============================================================
        Try
            Dim tSQL = "SELECT * FROM [1_loterias] WHERE (*id_1_loterias=" & ID & ")"
            Dim rP = New MileLio.CamposDados(BancoDados.LerDadosX1(tSQL), True)
            rP.LerDados()

            With Loteria
                .ID = ID
                .Nome = rP.LerCampo("dDescricao", 1)
                .Prefixo = rP.LerCampo("dPrefixo", 1)
                .VlAposta = rP.LerCampo("dValorAposta", 1)
                .NTotal = rP.LerCampo("dQtdNumeros", 1)
                .QtdMarca = rP.LerCampo("dQtdMarcar", 1)
                .QtdMarcaMax = rP.LerCampo("dQtdMarcarMax", 1)
                .Sto = rP.LerCampo("dMaxPremio", 1)
                .MnSto = rP.LerCampo("dMinPremio", 1)
                .PremioZero = rP.LerCampo("dPremioZero", 1)
                .ArquivoLoteria = DirArquivos & rP.LerCampo("dArqLoteria", 1) & ExtSoftware
                .ArquivoLoteria2 = DirArquivos & rP.LerCampo("dArqLoteria2", 1) & ExtSoftware
                ReDim .RateioMedio(Loteria.Sto)
                ReDim .PropAposta(Loteria.QtdMarcaMax)

                ' The base bet costs the plain bet price. For each larger count the database
                ' breakdown supplies the cost. When there is none, ApostasMultiplas returns 0 and
                ' the price is multiplied by Combinacao(i, QtdMarca) instead.
                .PropAposta(Loteria.QtdMarca) = .VlAposta
                For i = Loteria.QtdMarca + 1 To Loteria.QtdMarcaMax
                    .PropAposta(i) = ApostasMultiplas(i, .Sto, ApostasMultiplasTipo.Custo)
                    If .PropAposta(i) = 0 Then .PropAposta(i) = .VlAposta * Combinacao(i, Loteria.QtdMarca)
                Next

                rP.Fechar()
            End With
        Catch ex As Exception
            mdGeral.TratarErro("AtivarLoteria: Erro ao carregar os dados - " & ID, ex)
        End Try

        ' Both cuts are three times a count minus one. With numbers written as two digits plus
        ' '|', Sto*3-1 is the zero-based index of the last separator in a list of Sto numbers. For
        ' example, Sto=6 gives 17, and NTotal=60 gives CorteE=161.
        Loteria.Corte = Loteria.Sto * 3 - 1
        Loteria.CorteE = (Loteria.NTotal - Loteria.Sto) * 3 - 1

        '============================================================
        'Identifica o tipo de arquivo de resultados. V10 ou agora V11.
        '============================================================
        If Loteria.ArquivoCFD <> "" Then

            ' The first field is the record count, which sizes every contest array before reading
            ' begins.
            FileOpen(1, Loteria.ArquivoCFD, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)

            'Leitura das informações do(s) sorteio(s).
            Vis = 0
            Input(1, Vis)
            Loteria.UltConcN = Vis

            ReDim Loteria.DataCnc(Loteria.UltConcN)
            ReDim Loteria.ConcursosOC(Loteria.UltConcN)
            ReDim Loteria.ConcursosOS(Loteria.UltConcN)
            ReDim Loteria.ConcursosBH(Loteria.UltConcN)
            ReDim Loteria.EspelhosOC(Loteria.UltConcN)
            ReDim Loteria.Acm(Loteria.UltConcN)
            ReDim Loteria.Rateio(Loteria.UltConcN)
            ReDim Loteria.ParteEspecial(Loteria.UltConcN)
            i = 0 : iC = 0
            Vis = ""
            While Not EOF(1)
                Input(1, Vis)

                'Apenas leitura até o marcador #INFS#, que identifica o final do arquivo com resultados.
                If Vis = "#INFS#" Then Exit While

                'Identifica a próxima linha com dados de resultados.
                i = i + 1

                'Ignora os sorteios inativos
                If Not C Is Nothing Then
                    ' An index beyond C raises an error, and the empty Catch lets that contest
                    ' through.
                    Try
                        If Not C(i) Then Continue While
                    Catch
                    End Try
                End If
                With Loteria
                    iC = iC + 1
                    ' This format carries no date, so every contest is stamped with today.
                    .DataCnc(iC) = Date.Now.Date
                    .ConcursosOC(iC) = Vis
                    .ConcursosOS(iC) = .ConcursosOC(iC)
                    ' Turns the number "00" into "100", both in sorted and in drawn order.
                    .ConcursosOC(iC) = Mid(Replace("|" & .ConcursosOC(iC), "|00|", "|100|"), 2)
                    ' Prefixing '|' lets a leading "00" match as well; Mid then drops the added
                    ' character.
                    .ConcursosOS(iC) = Mid(Replace("|" & .ConcursosOS(iC), "|00|", "|100|"), 2)

                    ' Sorts numerically with Val. The empty element after the trailing '|' sorts
                    ' first as 0, so rebuilding from index 1 drops it: '05|02|10|' becomes
                    ' '02|05|10|'.
                    tLOpcao = Split(.ConcursosOC(iC), "|")
                    .ConcursosOC(iC) = ""
                    Array.Sort(tLOpcao, Function(a, b) Val(a).CompareTo(Val(b)))
                    For Loop3 = 1 To tLOpcao.Length - 1
                        .ConcursosOC(iC) &= tLOpcao(Loop3) & "|"
                    Next

                End With
            End While
            Loteria.UltConc = iC
            FileClose(1)
        Else

            With Loteria
                Dim LinhaEspecial As String = ""
                Dim Start As String = ""

                'Coleta número de resultados (opcionalmente contando o nr de linhas de cada arquivo).
                Try
                    ' The main file's line count sizes the arrays. If it cannot be read, 10000 is
                    ' used and the arrays are trimmed after loading.
                    tI = System.IO.File.ReadLines(.ArquivoLoteria).Count
                Catch
                    tI = 10000
                End Try

                'Redimensionar matriz.
                Loteria.UltConcN = tI
                ReDim Loteria.DataCnc(Loteria.UltConcN)
                ReDim Loteria.ConcursosOC(Loteria.UltConcN)
                ReDim Loteria.ConcursosOS(Loteria.UltConcN)
                ReDim Loteria.ConcursosBH(Loteria.UltConcN)
                ReDim Loteria.EspelhosOC(Loteria.UltConcN)
                ReDim Loteria.Acm(Loteria.UltConcN)
                ReDim Loteria.Rateio(Loteria.UltConcN)
                ReDim Loteria.ParteEspecial(Loteria.UltConcN)
                i = 0 : iC = 0
                ' UltConcN is reset to count lines actually read, and UltConc to count stored
                ' contests.
                Loteria.UltConcN = 0 : Loteria.UltConc = 0

                'Carregar partes estaticas, linhas podem ser excluidas.
GetArq1:
                ' If the open fails while the file exists, for example because it is locked, the
                ' handle is closed and the open is retried until it succeeds. A missing file ends
                ' the application.
                Try
                    FileOpen(1, .ArquivoLoteria, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
                Catch ex As Exception
                    If IO.File.Exists(.ArquivoLoteria) = False Then
                        MsgBox("Erro geral das loterias #1. Reinstale o programa. #" & .ArquivoLoteria, MsgBoxStyle.Critical, SoftTitulo)
                        Application.Exit() : Exit Sub
                    Else
                        FileClose(1) : GoTo GetArq1
                    End If
                End Try
                If .ArquivoLoteria2 <> "" And IO.File.Exists(.ArquivoLoteria2) Then
                    Try
                        ' The second file is opened with byte-order-mark detection and read line
                        ' for line alongside the main file.
                        ArqParteEspecial = New System.IO.StreamReader(.ArquivoLoteria2, True)
                        ArqParte2 = True
                    Catch ex As Exception
                        ArqParte2 = False
                        Try : FileClose(2) : Catch : End Try
                    End Try
                End If

                Do While Not EOF(1)
                    Start = ""
                    LinhaEspecial = ""

                    .UltConcN += 1
                    iC = iC + 1
                    Try
                        'Principais informações de resultados.
                        Start = LineInput(1)
                        ' Fields are split on the quote-comma-quote sequence. Field 0 is the
                        ' contest number, 1 the date, 2 and 3 the two number lists, and 4 the
                        ' prize list; leftover quotes are stripped afterwards.
                        tDados = Split(Start, """,""")

                        tDados(0) = tDados(0).Replace(Chr(13), "").Replace(Chr(10), "").Replace("""", "")
                        'Segunda parte de arquivos de linha dupla, <!PARTE ESPECIAL>.
                        If ArqParte2 Then
                            ' The second file's line is read before the skip check below, so both
                            ' files stay on the same contest even when this one is skipped.
                            LinhaEspecial = ArqParteEspecial.ReadLine()
                        End If
                    Catch ex As Exception
                        ' A read failure ends loading, and the line just counted is taken back.
                        .UltConcN -= 1 : Exit Do
                    End Try

                    'Verifica se concurso já foi armazenado, acelerando a atualização de base.
                    Try : If Not C Is Nothing Then If C(CInt(tDados(0))) = False Then iC = iC - 1 : Continue Do
                    Catch
                    End Try

                    Try
                        'Principais informações de resultados.
                        .DataCnc(iC) = Format(CDate(tDados(1).Replace("""", "")), "dd/MM/yyyy")
                        .ConcursosOC(iC) = tDados(2).Replace("""", "")
                        .ConcursosOS(iC) = tDados(3).Replace("""", "")
                        .Rateio(iC) = tDados(4).Replace("""", "")
                    Catch : .UltConcN -= 1 : Exit Do
                    End Try
                    ' UltConc advances only after all four fields have been parsed.
                    Loteria.UltConc = iC

                    'Segunda parte de arquivos de linha dupla, <!PARTE ESPECIAL>.
                    If ArqParte2 Then
                        ' Keeps the third comma-separated field of the second file's line.
                        LinhaEspecial = Split(LinhaEspecial, ",")(2)
                        LinhaEspecial = LinhaEspecial.Replace("""", "")
                        .ParteEspecial(iC) = LinhaEspecial
                    End If

                    'Completa tDados com outras informações, como verificação de acumulados... 
                    If Loteria.Prefixo = "lm" Then
                        ' For the "lm" prefix, 00 is stored as 100. In the sorted list it is
                        ' removed and appended at the end, where it remains the largest; in drawn
                        ' order it is replaced in place.
                        If .ConcursosOC(iC).IndexOf("00|") <> -1 Then
                            .ConcursosOC(iC) = .ConcursosOC(iC).Replace("00|", "") & "100|"
                            .ConcursosOS(iC) = .ConcursosOS(iC).Replace("00|", "100|")
                        End If
                    End If

                    tDados2 = Split(.Rateio(iC), "|")
                    Try
                        ' The comparisons evaluate left to right: (value = 0) <> 0 is True exactly
                        ' when the top-tier entry at index Sto-MnSto is zero. A missing or
                        ' non-numeric entry gives False. With MnSto=4 and Sto=6 this is element 2.
                        If CDbl(tDados2(Loteria.Sto - Loteria.MnSto)) = 0 <> 0 Then
                            .Acm(iC) = True
                        Else
                            .Acm(iC) = False
                        End If
                    Catch : .Acm(iC) = False
                    End Try

                Loop
                FileClose(1)
                If ArqParte2 Then ArqParteEspecial.Close()

                ' Trims all eight arrays to the lines counted whenever that differs from the
                ' pre-counted size.
                If tI <> Loteria.UltConcN Then
                    ReDim Preserve Loteria.DataCnc(Loteria.UltConcN)
                    ReDim Preserve Loteria.ConcursosOC(Loteria.UltConcN)
                    ReDim Preserve Loteria.ConcursosOS(Loteria.UltConcN)
                    ReDim Preserve Loteria.ConcursosBH(Loteria.UltConcN)
                    ReDim Preserve Loteria.EspelhosOC(Loteria.UltConcN)
                    ReDim Preserve Loteria.Acm(Loteria.UltConcN)
                    ReDim Preserve Loteria.Rateio(Loteria.UltConcN)
                    ReDim Preserve Loteria.ParteEspecial(Loteria.UltConcN)
                End If

                'Calcular distribuição de premio, se não existe.
                Loop1 = 0

                Dim MediaNr As Integer = 17

                ' Averages the latest 18 contests (UltConc down to UltConc-17), or all of them
                ' when there are 18 or fewer. With UltConc=10, MediaNr becomes 9 and i runs from
                ' 10 down to 1.
                If Loteria.UltConc - MediaNr <= 0 Then MediaNr = Loteria.UltConc - 1
                For i = Loteria.UltConc To Loteria.UltConc - MediaNr Step -1
                    tDados2 = Split(.Rateio(i), "|")

                    'Evitar cálculos errados.
                    If tDados2(0) = "" OrElse CDbl(tDados2(0)) = 0 Then Continue For

                    ' Loop1 counts only the contests with a non-zero first entry, and only those
                    ' enter the average.
                    Loop1 = Loop1 + 1
                    For Loop2 = Loteria.MnSto To Loteria.Sto
                        Try
                            ' Entry k holds tier MnSto+k. A failing entry resets that tier's
                            ' running sum to 0.
                            .RateioMedio(Loop2) += CDbl(tDados2(Loop2 - Loteria.MnSto))
                        Catch
                            .RateioMedio(Loop2) = 0
                        End Try
                    Next
                    If Loteria.PremioZero Then
                        ' The zero-hit prize sits right after the top tier, at index Sto-MnSto+1.
                        .RateioMedio(0) += CDbl(tDados2(1 + Loteria.Sto - Loteria.MnSto))
                    End If
                Next

                'Respectivamente à quantidade de sorteios estudados.
                For Loop2 = Loteria.MnSto To Loteria.Sto
                    ' Divides by the number of contests actually summed, not by MediaNr.
                    .RateioMedio(Loop2) /= Loop1
                Next
                If Loteria.PremioZero Then
                    .RateioMedio(0) /= Loop1
                End If
            End With
        End If

        'Carrega Jogo em notação binária.
        For Loop1 = 1 To Loteria.UltConc
            ' Drops the empty element after the trailing '|', then lists every number from 1 to
            ' NTotal missing from the contest. With NTotal=6 and '02|05|' the result is
            ' '01|03|04|06|'. The gaps rely on the list being ascending, and any failure stores
            ' "0|".
            Try
                tLOpcao = Split(Loteria.ConcursosOC(Loop1), "|")
                ReDim Preserve tLOpcao(tLOpcao.Length - 2)
                Vis = ""
                For Loop3 = 0 To tLOpcao.Length - 1
                    If Loop3 = 0 Then
                        Loop2 = 1
                    Else
                        Loop2 = tLOpcao(Loop3 - 1) + 1
                    End If

                    For tInd = Loop2 To tLOpcao(Loop3) - 1
                        Vis = Vis & Format(tInd, "00") & "|"
                    Next
                Next
                Loop2 = tLOpcao(tLOpcao.Length - 1) + 1
                For tInd = Loop2 To Loteria.NTotal
                    Vis = Vis & Format(tInd, "00") & "|"
                Next
            Catch ex As Exception
                Vis = "0|"
            End Try
            Loteria.EspelhosOC(Loop1) = Vis

        Next

        'Ajuste da grade visual de apostas.
        With Loteria
            ' QuadNPQh is the count of numbers per grid row and QuadQTDh the count of rows. 60
            ' numbers give 6 rows of 10, 25 give 5 rows of 5, and other totals use rows of 10.
            If .NTotal Mod 10 = 0 Then
                .QuadQTDh = .NTotal / 10
                .QuadQTDv = 10
                .QuadNPQh = 10
                .QuadNPQv = .NTotal / 10
            ElseIf .NTotal Mod 5 = 0 Then
                .QuadQTDh = .NTotal / 5
                .QuadQTDv = 5
                .QuadNPQh = 5
                .QuadNPQv = .NTotal / 5
            Else
                .QuadQTDh = .NTotal / 10
                .QuadQTDv = 10
                .QuadNPQh = 10
                .QuadNPQv = .NTotal / 10
            End If
        End With
        ' Must follow the grid setup above, since the bitmasks are built from QuadNPQh and
        ' QuadQTDh.
        AtivarLoteriaBinario()

        ObjLoteria.Text = Loteria.Nome
        Application.DoEvents()

        'Título do Software.
        SoftTitulo = "ARFpg Loterias (" & Loteria.Nome & ")"

        Try
            Form.ActiveForm.Text = SoftTitulo
        Catch ex As Exception
        End Try

        Try
            ' Warns when the newest contest's date is after today. In the CFD branch every date is
            ' today, so the warning cannot fire there. Errors, such as having no contests, are
            ' ignored.
            If Date.Now.Date < CDate(Loteria.DataCnc(Loteria.UltConc)) Then
                MsgBox("Verifique a data e hora do seu computador, está desatualizada.", MsgBoxStyle.Critical, SoftTitulo)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Encodes each contest as one bitmask per grid row, where bit k means number
    ''' QuadNPQh*(row-1)+k+1. BinMax works out to 2^QuadNPQh-1, for example 1023 for rows of 10.
    ''' </summary>
    Public Sub AtivarLoteriaBinario()
        Dim tL, i, Loop1 As Integer
        Dim tdados() As String
        Dim WS As String
        Dim tFrm(0) As String
        Dim tLon(0) As Long
        With Loteria

            'Definir bit maximo de um número.
            .BinMax = 1 : For Loop1 = 1 To .QuadNPQh - 1 : .BinMax += 2 ^ Loop1 : Next

            'Selecionar Bit de padrão mínimo.
            If .QuadQTDh > 5 Then WS = "000" Else WS = "00"

            'Montar grade com números em padrão binários.
            ReDim tFrm(.QuadQTDh), tLon(.QuadQTDh)
            ' tFrm(r) holds row r's numbers as 'NN-' text, for example row 2 of 10 is
            ' '11-12-...-20-'. Membership is tested with InStr against it.
            For Loop1 = 1 To .QuadQTDh
                For i = 1 To .QuadNPQh
                    tFrm(Loop1) = tFrm(Loop1) & Format(.QuadNPQh * (Loop1 - 1) + i, "00") & "-"
                Next
            Next

            'Gerar versão binária dos resultados.
            For Loop1 = 1 To .UltConc
                tdados = Split(.ConcursosOC(Loop1), "|")
                ' Clears the row masks for each contest.
                ReDim tLon(.QuadQTDh)
                For tL = 1 To tFrm.Length - 1
                    For i = 0 To tdados.Length - 2
                        ' For contest '02|05|13|' with rows of 10, row 1 gets 2^1+2^4=18 and row 2
                        ' gets 2^2=4.
                        If InStr(tFrm(tL), tdados(i)) > 0 Then tLon(tL) += 2 ^ (tdados(i) - (.QuadNPQh * (tL - 1)) - 1)
                    Next
                Next
                .ConcursosBH(Loop1) = ""
                For i = 1 To tLon.Length - 1
                    ' With more than 5 rows each mask is padded to three digits, giving
                    ' '018|004|000|...'. Otherwise masks are padded to at least two digits.
                    .ConcursosBH(Loop1) &= Format(tLon(i), WS) & "|"
                Next
            Next

        End With
    End Sub

    ''' <summary>
    ''' Turns row L's mask B back into its numbers. It tests the highest bit first and prepends each
    ''' number, so the result ascends: L=1, B=18 with rows of 10 gives '02|05|'. B=0 returns an
    ''' empty string.
    ''' </summary>
    Public Function DcvBinario(L As Long, B As Long) As String
        Dim Loop1, Start As Integer
        Dim WS As String
        With Loteria
            Start = (L - 1) * .QuadNPQh
            WS = ""
            Do While B > 0
                For Loop1 = .QuadNPQh - 1 To 0 Step -1
                    If 2 ^ Loop1 <= B Then
                        WS = Format(Start + Loop1 + 1, "00") & "|" & WS
                        B -= 2 ^ Loop1
                    End If
                Next
            Loop
        End With
        Return WS
    End Function

    ''' <summary>
    ''' Returns a string value for a bet marking M numbers. 0 means no breakdown row, -1 an unknown
    ''' Op, and -2 a runtime error.
    ''' </summary>
    Public Function ApostasMultiplas(M As Integer, A As Integer, Op As ApostasMultiplasTipo) As String
        Dim tass As String

        Dim Loop1 As Integer
        Dim tList As Double

        On Error GoTo FimErro
        ' The base bet needs no table: its cost and the average prize of tier A come straight from
        ' Loteria, and Padrao gives 0.
        If M = Loteria.QtdMarca Then
            Select Case Op
                Case ApostasMultiplasTipo.Custo
                    Return Format(Loteria.PropAposta(M), "###,###,##0.00")
                Case ApostasMultiplasTipo.Premio
                    Return Format(Loteria.RateioMedio(A), "###,###,##0.00")
                Case ApostasMultiplasTipo.Padrao
                    Return 0
            End Select
            Exit Function
        End If

        'Verificar se existe na tabela de apostas múltiplas.
        tass = BancoDados.PegarCampo("1_loterias_apm", "dPadrao", "*", "dAPM='M:" & M & "-A:" & A & "' AND dPrefixo='" & Loteria.Prefixo & "'", -1, True, 1)
        ' The row keyed 'M:<M>-A:<A>' for this prefix holds a '|' list. Element 0 multiplies the
        ' bet price, and element k multiplies the average prize of tier MnSto+k-1.
        If tass = "" Then Return 0

        Dim tdados() As String = Split(tass, "|")
        Select Case Op
            Case ApostasMultiplasTipo.Padrao
                Return tass

            Case ApostasMultiplasTipo.Custo
                ' The cost is element 0 times the single-bet price.
                Return Format(CDbl(tdados(0)) * Loteria.VlAposta, "###,###,##0.00")

            Case ApostasMultiplasTipo.Premio
                ' With MnSto=4, '10|3|2|1' gives
                ' 3·RateioMedio(4)+2·RateioMedio(5)+1·RateioMedio(6). Empty elements are skipped.
                For Loop1 = 1 To tdados.Length - 1
                    If tdados(Loop1) <> "" Then tList += CDbl(tdados(Loop1)) * Loteria.RateioMedio((Loteria.MnSto - 1 + Loop1))
                Next
                Return (Format(tList, "###,###,##0.00"))
            Case Else
                Return -1
        End Select
        Exit Function
FimErro:
        Return -2
    End Function

End Module
