' Counts how often each number, or each group of NK numbers, appears over a chosen range of
' lottery draws, and lists for each its count, last draw, average gap and a hot/cold status. Draws
' come from Loteria as pipe-separated strings, either the drawn sets or their mirrors, chosen by
' InfC1 of this form's entry in Formulario.Chave. bAtualizar_Click cuts each draw to the chosen
' positions and expands it with CombinacoesPossiveis. It then tallies the group keys in parallel
' arrays, sorts them and fills Lista and the chart. Load can preset the options from the registry
' entry, run the analysis at once and write the picked keys back into InfC5, while flags, Tag
' markers and a sentinel button text let handlers cooperate as Application.DoEvents lets the UI
' re-enter long loops.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class fm2_contagem
    ''' <summary>
    ''' Key of this form's entry in Formulario.Chave; every read of the preset options goes through
    ''' it, and the Closed handler releases it.
    ''' </summary>
    Private nC As Int64 = 0

    ''' <summary>
    ''' Group size being analysed; kept equal to dAgrupamento.Value by its ValueChanged handler and
    ''' set to 1 in Load.
    ''' </summary>
    Private NK As Integer
    ''' <summary>
    ''' Raised by a second click while the button reads Parar; the reading loops only see it because
    ''' they call Application.DoEvents.
    ''' </summary>
    Private PararProcesso As Boolean

    ''' <summary>
    ''' Stores the registry key before Load runs, since Load reads the preset options through it.
    ''' </summary>
    Public Sub New(ByVal NumeroChave As Long)
        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois de InitializeComponent().

        nC = NumeroChave
    End Sub

    Private Sub fm2_contagem_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Libera o formulário da lista
        Formulario.DestruirChave(nC)
    End Sub

    ''' <summary>
    ''' Returns the 1-based lexicographic rank of a sorted sequence "a|b|...|" among all K-subsets
    ''' of 1..NTotal: it sums the subsets that come after it and subtracts the sum from C(N,K). The
    ''' trailing pipe leaves an empty last entry, so K is Length - 1. Example with N = 5 and "1|2|":
    ''' i = 1 adds C(3,1) = 3, i = 2 adds C(4,2) = 6, total 9, and 10 - 9 = 1; "4|5|" adds nothing
    ''' and ranks 10.
    ''' </summary>
    Public Function ConverterSequencia(ByVal Sequencia As String) As Double
        Dim Pos() As String = Split(Sequencia, "|")
        Dim i As Int64
        Dim N As Int64 = Loteria.NTotal
        Dim K As Int64 = Pos.Length - 1
        Dim Px As Int64
        Dim Total As Double = 0
        For i = 1 To K
            Px = N - Pos(K - i)
            ' Terms with fewer than i numbers left are zero and are skipped.
            If Px >= i Then
                Total = Total + Combinacao(Px, i)
            End If
        Next
        Total = Combinacao(N, K) - Total
        Return Total
    End Function

    ''' <summary>
    ''' Lists every QM-element subset of N in lexicographic order of positions, each as "x|y|...|".
    ''' The last entry of N is ignored, matching the empty entry a trailing pipe leaves, and slot 0
    ''' of the result stays empty, so results run from 1 to C(N.Length - 1, QM).
    ''' </summary>
    Public Function CombinacoesPossiveis(ByVal N() As String, ByVal QM As Integer) As String()
        Dim Elementos(QM) As Integer
        Dim i, j As Integer
        Dim p As Integer = 0

        ' The function's own return array is sized here; Resultado refers to the same array, so
        ' filling it fills the value returned.
        ReDim CombinacoesPossiveis(Combinacao(N.Length - 1, QM))
        Dim Resultado() As String = CombinacoesPossiveis

        ' Elementos is 1-based: position i holds an index into N, starting as 0, 1, ..., QM - 1.
        For i = 1 To QM
            Elementos(i) = i - 1
        Next

        Do While 1 = 1
            p = p + 1
            For i = 1 To QM
                Resultado(p) = Resultado(p) & N(Elementos(i)) & "|"
            Next
            Dim ExisteMais As Boolean = False
            For i = QM To 1 Step -1
                ' Position i can still grow while it is below its ceiling (N.Length - 2) - (QM -
                ' i), which leaves room for the positions after it. Example with three usable
                ' entries and QM = 2: (0,1), (0,2), (1,2), then no position can grow and the loop
                ' ends after three results.
                If (N.Length - 2) - Elementos(i) - (QM - i) > 0 Then
                    Elementos(i) += 1
                    ' Positions to the right restart just above the one that moved, keeping
                    ' indexes strictly increasing.
                    For j = i + 1 To QM
                        Elementos(j) = Elementos(j - 1) + 1
                    Next
                    ExisteMais = True
                    Exit For
                End If
            Next
            If Not ExisteMais Then Exit Do
        Loop
    End Function

    ''' <summary>
    ''' Runs the analysis. Because the loops call Application.DoEvents, a click during a run
    ''' re-enters here; the button then reads Parar and the click only raises the stop flag.
    ''' </summary>
    Private Sub bAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAtualizar.Click
        If bAtualizar.Text = "Parar" Then
            PararProcesso = True
            Exit Sub
        End If

        Dim px, cx As Integer
        Dim UltP As Double

        Dim Casa() As Int32
        Dim Frequencia() As Int32
        Dim UltConc() As Int32
        Dim Nums() As String

        Dim Px2() As String
        Dim Osh() As String = {String.Empty}
        Dim Combinacao() As String

        'Codigo para validar os formularios
        If dCasaI.Value > dCasaF.Value Then dCasaI.Value = 1
        ' A group wider than the chosen position range cannot be formed. Setting the grouping to 1
        ' also fires dAgrupamento_ValueChanged, which sets NK to 1 and clears the filter before
        ' the filter is read below.
        If NK > (dCasaF.Value - dCasaI.Value) + 1 Then dAgrupamento.Value = 1
        If dInicioC.Value > dFinalC.Value Then dInicioC.Value = 1


        fObjPA(True) 'Ligando o ativo do formulario

        lAguarde.Visible = True
        Lista.Visible = False
        Application.DoEvents()

        Lista.Items.Clear()
        Lista.Sorting = Windows.Forms.SortOrder.None

        ' The chart is rebuilt with a single column series on each run.
        Grafico.Series.Clear()
        With Grafico
            .Series.Add("Saidas")
            .Series("Saidas").ChartType = DataVisualization.Charting.SeriesChartType.Column
            .ChartAreas(0).AxisX.Interval = 1
        End With

        'Zera ListaCtg
        For i As Int32 = 0 To ListaCtg.Items.Count - 1
            ' Side count list is reset here; Lista_DoubleClick fills it again.
            ListaCtg.Items(i).SubItems(1).Text = 0
        Next

        Try
            ' Frequencia needs one slot per possible group. The library function is qualified
            ' because the local array Combinacao hides that name. Above the limit the array gets a
            ' fixed size, and reading later stops when those slots run out.
            If 4.294967294E+07 > mdProbsCombs.Combinacao(Loteria.NTotal, NK) Then
                ReDim Frequencia(mdProbsCombs.Combinacao(Loteria.NTotal, NK))
            Else
                ReDim Frequencia(42949673) '2.1474836E+09 ou +4.294967294E+07
            End If
            ' UltConc, Casa and Nums run parallel to Frequencia: slot k holds the last draw, the
            ' slot's own index (reordered by the sort) and the text key of one group.
            ReDim UltConc(Frequencia.Length - 1)
            ReDim Casa(Frequencia.Length - 1)
            ReDim Nums(Frequencia.Length - 1)
        Catch ex As Exception
            MsgBox("Não há memória suficiente no computador para fazer a análise!", vbCritical, SoftTitulo)
            GoTo FimAnalise
        End Try


        ' From here on, a click on the button stops the run instead of starting one.
        bAtualizar.Text = "Parar"
        PararProcesso = False

        ' The filter becomes a list of numbers that every counted group must contain. Parsing
        ' stops at the first non-numeric part, so an unfilled mask slot cuts the list there. With
        ' no filter Osh keeps one empty entry, which every group passes.
        If dFiltro.Text <> "" Then
            Osh = Split(dFiltro.Text, "-")
            For i As Integer = 0 To Osh.Length - 1
                If Not IsNumeric(Osh(i)) Then
                    ReDim Preserve Osh(i - 1)
                    Exit For
                End If
            Next
        End If

        Dim Comp As Integer
        ' For single numbers with ckZerados, slots 1..NTotal are seeded with every number as "01",
        ' "02", ..., so numbers never drawn still get a zero row. Comp is the last used slot, and
        ' -1 means none.
        If NK = 1 And ckZerados.Checked = True Then
            For i As Integer = 1 To Loteria.NTotal
                Casa(i) = i
                Frequencia(i) = 0
                UltConc(i) = 0
                Nums(i) = Format(i, "00")
            Next
            Comp = Loteria.NTotal
            ' The unused slot 0 sorts below every number and is not listed.
            Frequencia(0) = -1
        Else
            Comp = -1
        End If

        PB.Value = 0
        PB.Maximum = dFinalC.Value - dInicioC.Value + 1
        ' Draws are read newest first, so the draw stored when a group is first met is its latest
        ' occurrence.
        For cx = dFinalC.Value To dInicioC.Value Step -1
            'Código para determinar as casas dos concursos

            If Formulario.Chave(nC).InfC1 = 1 Then
                ' Both sources give pipe-separated strings; later steps treat the last split entry
                ' as a non-value.
                Px2 = Split(Loteria.ConcursosOC(cx), "|")
            Else
                Px2 = Split(Loteria.EspelhosOC(cx), "|")
            End If

            ' A leading value of 100 is moved to the last real position and the others shift left;
            ' the final split entry is left untouched.
            If Px2(0) = 100 Then
                For j As Integer = 0 To Px2.Length - 3
                    Px2(j) = Px2(j + 1)
                Next
                Px2(Px2.Length - 2) = 100
            End If

            ' For a partial position range, positions dCasaI..dCasaF (1-based) are copied into
            ' Px3, whose extra last slot stays Nothing and stands in for the ignored final entry.
            ' Example: positions 2 to 4 copy Px2(1..3) into Px3(0..2) and leave Px3(3) empty.
            If Not (dCasaI.Value = 1 And dCasaF.Value = dCasaF.Maximum) Then
                Dim Indice As Integer = 0
                Dim Px3(CInt(dCasaF.Value) - CInt(dCasaI.Value) + 1) As String
                For j As Integer = dCasaI.Value - 1 To dCasaF.Value - 1
                    Px3(Indice) = Px2(j)
                    Indice = Indice + 1
                Next
                Px2 = Px3
            End If

            ' Every NK-group of the selected positions of this draw, stored from index 1.
            Combinacao = CombinacoesPossiveis(Px2, NK)
            PB2.Value = 0
            PB2.Maximum = Combinacao.Length - 1
            For px = 1 To Combinacao.Length - 1
                Dim SD As Integer = 0
                For ox As Integer = 0 To Osh.Length - 1
                    ' A filter number counts when it appears followed by a pipe; the group is kept
                    ' only when all filter numbers were found.
                    If InStr(Combinacao(px), Osh(ox) & "|") Then
                        SD = SD + 1
                    End If
                Next
                If SD >= Osh.Length Then
                    ' The trailing pipe is dropped and the other pipes become dashes, so "03|07|"
                    ' becomes "03-07", the key stored in Nums.
                    Combinacao(px) = Replace(Combinacao(px).Remove(Len(Combinacao(px)) - 1, 1), "|", "-")

                    Dim ex As Integer
                    Try
                        ' Linear search over the used slots 0..Comp only; with Comp = -1 the count
                        ' is zero and the result is -1.
                        ex = Array.FindIndex(Nums, 0, Comp + 1, Function(Cb) Cb = Combinacao(px))
                    Catch ex2 As Exception
                        ex = -1
                    End Try

                    If ex <> -1 Then
                        'Soma a frequência de ocorrência
                        Frequencia(ex) += 1
                        If Frequencia(ex) > UltP Then UltP = Frequencia(ex)
                        ' Seeded slots start with UltConc 0, so their first hit records the draw;
                        ' slots created below record it when they are created.
                        If ckZerados.Checked And UltConc(ex) = 0 Then UltConc(ex) = cx
                    Else
                        'Adiciona uma ocorrência e salva o concurso para compará-lo ao próximo
                        Comp = Comp + 1
                        ' When all slots are used, reading stops and the counts gathered so far
                        ' are listed.
                        If Comp > Casa.Length - 1 Then GoTo FimLeitura

                        Casa(Comp) = Comp
                        Frequencia(Comp) = 1
                        UltConc(Comp) = cx

                        Nums(Comp) = Combinacao(px)
                    End If
                End If

                PB2.Value += 1
                Application.DoEvents()

                ' Jumps out of both loops at once; the outer check below only ends the draw loop.
                If PararProcesso = True Then
                    GoTo FimLeitura
                End If
            Next

            PB.Value += 1
            Application.DoEvents()
            If PararProcesso = True Then
                Exit For
            End If
        Next
FimLeitura:

        ' Disabled while the list is built, so no click can re-enter until the end.
        bAtualizar.Enabled = False
        Application.DoEvents()

        Dim FQ As Boolean = ckQuentes.Checked

        ' Sorts the frequencies ascending and moves Casa with them, so Casa(i) gives the original
        ' slot of the i-th frequency. Nums and UltConc keep their order and are read through
        ' Casa(i).
        Array.Sort(Frequencia, Casa)
        PB.Value = 0
        px = 0

        ' With more than 25000 used slots Comp becomes a stride: 60000 slots give 60000 / 25000 =
        ' 2.4, stored as 2, so every second slot is visited and at most 25000 rows are processed.
        ' Otherwise every slot is visited.
        If Comp > 25000 Then
            Comp = Comp / 25000
            PB.Maximum = 25000
        Else
            PB.Maximum = Comp + 1
            Comp = 1
        End If
        Dim DataPontou As String
        Dim DadoFreqMedia, DadoAtraso As Double
        ' Walks from the highest frequency down; slot 0, which holds the lowest value after the
        ' sort, is never read.
        For i As Integer = Frequencia.Length - 1 To 1 Step -Comp
            ' Empty slots and groups never seen are skipped unless zero rows were requested.
            If Frequencia(i) <= 0 And ckZerados.Checked = False Then Continue For

            If ckPrimos.Checked Then
                If Not VerificarPrimos(Nums(Casa(i)), "-") Then Continue For
            End If

            ' Only about the first hundred listed rows, the most frequent ones, go into the chart.
            If Lista.Items.Count <= 100 Then
                With Grafico
                    .Series("Saidas").Points.AddXY(Nums(Casa(i)), Frequencia(i))
                End With
            End If

            Dim xLS As New ListViewItem(Nums(Casa(i)))
            xLS.SubItems.Add(Format(Frequencia(i), "###,###,###,##0"))

            ' Distance from the newest draw in Loteria to the group's last draw; Select Case
            ' compares the formatted text with 0 and 1 as numbers.
            DataPontou = Format(Loteria.UltConc - UltConc(Casa(i)), "###,###,###,##0")
            Select Case DataPontou
                Case 0
                    DataPontou = "ocorreu"
                Case 1
                    DataPontou = "anterior"
                Case Else
                    DataPontou = DataPontou & " conc."
            End Select
            xLS.SubItems.Add(Format(UltConc(Casa(i)), "###,###,###,##0") & " (" & DataPontou & ")")

            If Frequencia(i) = 0 Then
                DadoFreqMedia = 0
            Else
                ' Average gap: the draws from the start of the range up to the last occurrence,
                ' divided by the number of occurrences. Example: start 1, last seen in draw 90 and
                ' 10 occurrences gives 9.000.
                DadoFreqMedia = (UltConc(Casa(i)) - dInicioC.Value + 1) / Frequencia(i)
            End If
            xLS.SubItems.Add(Format(DadoFreqMedia, "0.000"))

            ' Expected next draw (last occurrence plus the average gap, rounded by CInt) minus the
            ' last draw of the range. Example: last seen in 95 with gap 6 and a range ending at
            ' 100 gives 1, shown as Quente!; last seen in 90 with gap 9 gives -1, shown as Frio
            ' (pulou 1).
            DadoAtraso = CInt(UltConc(Casa(i)) + DadoFreqMedia) - dFinalC.Value

            If DadoAtraso > 0 Then
                If DadoAtraso = 1 Then
                    xLS.SubItems.Add("Quente!")
                Else
                    xLS.SubItems.Add("Quente (falta " & DadoAtraso & ")")
                End If
            ElseIf DadoAtraso < 0 Then
                xLS.SubItems.Add("Frio (pulou " & -DadoAtraso & ")")
            Else
                xLS.SubItems.Add("Frio")
            End If

            ' The hot-only option keeps rows within one draw of their expected draw: Quente!, Frio
            ' and Frio (pulou 1).
            If FQ Then
                If Math.Abs(DadoAtraso) <= 1 Then
                    Lista.Items.AddRange(New ListViewItem() {xLS})
                End If
            Else
                Lista.Items.AddRange(New ListViewItem() {xLS})
            End If

            PB.Value += 1
            ' Stops once the progress bar, which counts processed rows, reaches its maximum.
            If PB.Value = PB.Maximum Then Exit For
            px += 1
            ' UI events are pumped once every 100 rows.
            If px = 100 Then
                Application.DoEvents()
                px = 0
            End If
        Next

' Also reached when the arrays could not be allocated.
FimAnalise:
        PB.Value = PB.Maximum
        PB2.Value = PB2.Maximum
        Application.DoEvents()

        ' Sorting was set to None earlier, so this call sorts the list descending by count (column
        ' 1).
        Lista_ColumnClick(Nothing, Nothing)

        bAtualizar.Text = "Analisar"
        bAtualizar.Enabled = True
        fObjPA(False) 'Desligando o ativo do formulario
        lAguarde.Visible = False
        Lista.Visible = True
    End Sub

    ''' <summary>
    ''' The text "[Atualizar]" acts as a request to run the analysis; the text is then set to
    ''' Atualizar, so each request runs once.
    ''' </summary>
    Private Sub bAtualizar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAtualizar.TextChanged
        If bAtualizar.Text = "[Atualizar]" Then
            bAtualizar_Click(sender, e)
            bAtualizar.Text = "Atualizar"
        End If
    End Sub

    ''' <summary>
    ''' Sets the request text, so the TextChanged handler starts a new analysis.
    ''' </summary>
    Private Sub ckOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bAtualizar.Text = "[Atualizar]"
    End Sub

    ''' <summary>
    ''' Limits depend on InfC1: for 1 the positions run up to Sto, for 2 up to NTotal - Sto, and the
    ''' grouping can go to one less than that.
    ''' </summary>
    Private Sub fm2_contagem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Formulario.Chave(nC).InfC1
            Case 1
                lTitulo.Text = "Análise geral dos números"
                dAgrupamento.Maximum = Loteria.Sto - 1
                dCasaI.Maximum = Loteria.Sto
            Case 2
                lTitulo.Text = "Análise geral dos números (concurso espelho)"
                dAgrupamento.Maximum = Loteria.NTotal - Loteria.Sto - 1
                dCasaI.Maximum = Loteria.NTotal - Loteria.Sto
        End Select

        ' Item i - 1 of cAgrupamento names group size i, and dAgrupamento_ValueChanged relies on
        ' that order.
        For i As Integer = 1 To dAgrupamento.Maximum
            Select Case i
                Case 1
                    cAgrupamento.Items.Add("Uno")
                Case 2
                    cAgrupamento.Items.Add("Duque")
                Case 3
                    cAgrupamento.Items.Add("Terno")
                Case 4
                    cAgrupamento.Items.Add("Quadra")
                Case 5
                    cAgrupamento.Items.Add("Quina")
                Case 6
                    cAgrupamento.Items.Add("Sena")
                Case Is >= 7
                    cAgrupamento.Items.Add("Grupo " & i)
            End Select
        Next
        cAgrupamento.Text = "Uno"

        ' Presets for the last 5, 10, 20, 40, ... draws, doubling while the count does not exceed
        ' the newest draw number.
        Dim Px As Integer = 5
        Do While Px <= Loteria.UltConc
            cConcursos.Items.Add(Px & " últimos")
            Px = Px * 2
        Loop

        NK = 1
        dCasaF.Maximum = dCasaI.Maximum
        dCasaF.Value = dCasaF.Maximum

        dInicioC.Maximum = Loteria.UltConc
        dFinalC.Maximum = Loteria.UltConc
        dFinalC.Value = dFinalC.Maximum

        Grafico.Series.Clear()
        Dim Jx As ListViewItem
        ' ListaCtg gets one row for each number 1..NTotal in order; Lista_DoubleClick finds a
        ' number's row at index number - 1.
        For i As Integer = 1 To Loteria.NTotal
            Jx = New ListViewItem(Format(i, "00"))
            Jx.SubItems.Add(0)
            ListaCtg.Items.AddRange(New ListViewItem() {Jx})
        Next

        Dim FQ As Boolean
        'Código que controla as opções padrão do formulário
        If Formulario.Chave(nC).InfC2 <> "" Then
            If InStr(Formulario.Chave(nC).InfC2, "|") > 0 Then
                dAgrupamento.Value = Split(Formulario.Chave(nC).InfC2, "|")(0)
                dFiltro.Text = Split(Formulario.Chave(nC).InfC2, "|")(1)
            Else
                dAgrupamento.Value = Formulario.Chave(nC).InfC2
            End If
            If Formulario.Chave(nC).InfC3 <> "" Then
                If InStr(Formulario.Chave(nC).InfC3, "|") > 0 Then
                    dInicioC.Value = Split(Formulario.Chave(nC).InfC3, "|")(0)
                    dFinalC.Value = Split(Formulario.Chave(nC).InfC3, "|")(1)
                Else
                    ' Example: a range ending at 300 with InfC3 = 20 gives draws 281 to 300; the
                    ' start never goes below 1.
                    dInicioC.Value = Math.Max(1, dFinalC.Value - Formulario.Chave(nC).InfC3 + 1)
                End If
            End If
            If Formulario.Chave(nC).InfC5 <> "" Then
                If InStr(Formulario.Chave(nC).InfC5, "|") > 0 Then
                    dCasaI.Value = Split(Formulario.Chave(nC).InfC5, "|")(0)
                    dCasaF.Value = Split(Formulario.Chave(nC).InfC5, "|")(1)
                Else
                    dCasaI.Value = Formulario.Chave(nC).InfC5
                    dCasaF.Value = dCasaI.Value + dAgrupamento.Value - 1
                End If
            End If

            If Formulario.Chave(nC).InfC4 <> "" Then
                If Formulario.Chave(nC).InfC4.Substring(0, 1) = "Q" Then
                    FQ = True
                    Formulario.Chave(nC).InfC4 = Formulario.Chave(nC).InfC4.Substring(1)
                End If
            End If

            bAtualizar_Click(sender, e)

            ' After the run, an InfC4 that is empty or -1 is replaced by the row count, and LISTA
            ' stores the list control itself in Objeto2.
            If Formulario.Chave(nC).InfC4 = "" Or Formulario.Chave(nC).InfC4 = "-1" Then
                Formulario.Chave(nC).InfC4 = Lista.Items.Count
            ElseIf Formulario.Chave(nC).InfC4 = "LISTA" Then
                Formulario.Chave(nC).Objeto2 = Lista
            End If
        End If

        ' Collects up to InfC4 row keys joined with "*" and writes them to InfC5, which holds the
        ' position option on entry and this result on exit. Taken rows are marked "@" so a second
        ' pass skips them. With the hot-only flag the first pass takes only Quente! rows, and if
        ' they fall short a second pass fills up with the other rows in list order.
        If Formulario.Chave(nC).InfC4 <> "LISTA" Then
            Dim XD As String = ""
            Dim Cx As Int32 = 0
            Try
                Do While 1 = 1
                    For i As Int32 = 0 To Lista.Items.Count - 1
                        If (FQ = False Or Lista.Items(i).SubItems(4).Text = "Quente!") And Lista.Items(i).Text <> "@" Then
                            XD = XD & Lista.Items(i).Text & "*"
                            Lista.Items(i).Text = "@"
                            Cx += 1
                            If Cx >= Formulario.Chave(nC).InfC4 Then Exit Do
                        End If
                    Next
                    If Cx < Formulario.Chave(nC).InfC4 And FQ = True Then
                        FQ = False
                    Else
                        Exit Do
                    End If
                Loop
            Catch ex As Exception
            End Try
            Formulario.Chave(nC).InfC5 = XD
        End If
      
    End Sub

    ''' <summary>
    ''' Keeps the filter mask, the zero-row option, NK and the name combo in step with the grouping.
    ''' The mask has one "##" per filter number, one fewer than the group size, so size 3 gives
    ''' "##-##". Zero rows apply only to single numbers.
    ''' </summary>
    Private Sub dAgrupamento_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dAgrupamento.ValueChanged
        dFiltro.Text = ""
        If dAgrupamento.Value > 1 Then
            dFiltro.Mask = ""
            For j As Integer = 1 To dAgrupamento.Value - 1
                dFiltro.Mask &= "##-"
            Next
            dFiltro.Mask = dFiltro.Mask.Remove(Len(dFiltro.Mask) - 1, 1)
            dFiltro.ReadOnly = False
            ckZerados.Enabled = False
            ckZerados.Checked = False
        Else
            ckZerados.Enabled = True
            dFiltro.ReadOnly = True
        End If
        NK = dAgrupamento.Value
        Try
            ' Tag "@" marks the combo change as coming from code, so
            ' cAgrupamento_SelectedIndexChanged does not write it back; the catch covers sizes
            ' that have no named item.
            cAgrupamento.Tag = "@"
            cAgrupamento.Text = cAgrupamento.Items(NK - 1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each call flips the sort order, and a null event, as from bAtualizar_Click, sorts by the
    ''' count column. Column 0 compares as text for dash-joined groups and as integers for single
    ''' numbers.
    ''' </summary>
    Private Sub Lista_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Lista.ColumnClick
        Dim Coluna As Integer
        If e IsNot Nothing Then
            Coluna = e.Column
        Else
            Coluna = 1
        End If
        If Lista.Sorting = SortOrder.Descending Then
            Lista.Sorting = Windows.Forms.SortOrder.Ascending
        Else
            Lista.Sorting = Windows.Forms.SortOrder.Descending
        End If
        Select Case Coluna
            Case 0
                If NK > 1 Then
                    Lista.ListViewItemSorter = New OrgColuna_String(Coluna)
                Else
                    Lista.ListViewItemSorter = New OrgColuna_Integer(Coluna)
                End If
            Case 1
                Lista.ListViewItemSorter = New OrgColuna_Integer(Coluna)
            Case 2, 3, 4
                Lista.ListViewItemSorter = New OrgColuna_String(Coluna)
        End Select
    End Sub

    ''' <summary>
    ''' Counts how often each number appears among the Lista rows from the top down to the focused
    ''' row, and shows the counts in ListaCtg, most frequent first. ListaCtg is first put back in
    ''' number order, so that row number - 1 belongs to that number.
    ''' </summary>
    Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lista.DoubleClick
        If Lista.FocusedItem Is Nothing Then Exit Sub
        ListaCtg.Sorting = Windows.Forms.SortOrder.Ascending
        ListaCtg.ListViewItemSorter = New OrgColuna_Integer(0)
        ListaCtg.Sorting = SortOrder.None

        Dim Posições() As String
        For i As Int32 = 0 To ListaCtg.Items.Count - 1
            ListaCtg.Items(i).SubItems(1).Text = 0
        Next
        With Lista
            For i As Int32 = 0 To .FocusedItem.Index
                Posições = Split(.Items(i).Text, "-")
                For j As Int32 = 0 To Posições.Length - 1
                    ListaCtg.Items(CInt(Posições(j) - 1)).SubItems(1).Text += 1
                Next
            Next
        End With

        ListaCtg.Sorting = Windows.Forms.SortOrder.Descending
        ListaCtg.ListViewItemSorter = New OrgColuna_Integer(1)
        ListaCtg.Sorting = SortOrder.None
    End Sub

    ''' <summary>
    ''' Copies the five columns of Lista into a report object whose arrays are 1-based with index 0
    ''' unused, then opens the print form under a new registry key that holds the report in Objeto1.
    ''' </summary>
    Private Sub bImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImprimir.Click
        Dim xIMP As New strImpInformacoes
        xIMP.Relatorio = lTitulo.Text
        xIMP.Final = "Agrupamento: " & dAgrupamento.Value & " - Números filtrados: " & dFiltro.Text

        Dim i, Ix As Int32, Px As Int64
        With xIMP.Retrato
            .Colunas = 5
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)
            .TitulosTam(1) = 75 : .TitulosDsc(1) = "Agrupamento de números(s)"
            .TitulosTam(2) = 15 : .TitulosDsc(2) = "Saidas"
            .TitulosTam(3) = 35 : .TitulosDsc(3) = "Últ. Conc."
            .TitulosTam(4) = 20 : .TitulosDsc(4) = "Frequência"
            .TitulosTam(5) = 35 : .TitulosDsc(5) = "Atraso"

            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)
            Ix = 0
            For i = 0 To Lista.Items.Count - 1
                Ix += 1
                .Itens(Ix, 1) = Lista.Items(i).Text
                .Itens(Ix, 2) = Lista.Items(i).SubItems(1).Text
                .Itens(Ix, 3) = Lista.Items(i).SubItems(2).Text
                .Itens(Ix, 4) = Lista.Items(i).SubItems(3).Text
                .Itens(Ix, 5) = Lista.Items(i).SubItems(4).Text
            Next
        End With

        Px = Formulario.AdquirirChave()
        Formulario.Chave(Px).Ativo = True
        Formulario.Chave(Px).Objeto1 = xIMP
        Formulario.Chave(Px).Formulario = New fmImpInformacoes(Px)
        AtivarFormulario(Px)
    End Sub

    ''' <summary>
    ''' Opens a fresh instance for the other source, with 1 and 2 swapped, under a new key, then
    ''' closes this form, which frees its own key.
    ''' </summary>
    Private Sub bTrocar_Click(sender As Object, e As EventArgs) Handles bTrocar.Click
        Dim Px As Int32 = Formulario.AdquirirChave()
        If Formulario.Chave(nC).InfC1 = 1 Then
            Formulario.Chave(Px).InfC1 = 2
        Else
            Formulario.Chave(Px).InfC1 = 1
        End If
        Formulario.Chave(Px).Ativo = True
        Formulario.Chave(Px).Formulario = New fm2_contagem(Px)
        AtivarFormulario(Px)

        Me.Close()
    End Sub

    Private Sub cAgrupamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cAgrupamento.SelectedIndexChanged
        ' Only user choices update the grouping: a change made in code carries Tag "@" and is
        ' skipped once, and then the tag is cleared.
        If cAgrupamento.SelectedIndex > -1 And cAgrupamento.Tag = "" Then
            dAgrupamento.Value = cAgrupamento.SelectedIndex + 1
        End If
        cAgrupamento.Tag = ""
    End Sub

    ''' <summary>
    ''' Presets: all positions, or the first, middle or last third. With a maximum of 15 the ranges
    ''' are 1–5, 5–10 and 10–15.
    ''' </summary>
    Private Sub cCasaIF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cCasaIF.SelectedIndexChanged
        Select Case cCasaIF.SelectedIndex
            Case 0
                dCasaI.Value = 1
                dCasaF.Value = dCasaF.Maximum
            Case 1
                dCasaI.Value = 1
                dCasaF.Value = dCasaF.Maximum / 3
            Case 2
                dCasaI.Value = dCasaF.Maximum / 3
                dCasaF.Value = (dCasaF.Maximum / 3) * 2
            Case 3
                dCasaI.Value = (dCasaF.Maximum / 3) * 2
                dCasaF.Value = dCasaF.Maximum
        End Select
    End Sub

    Private Sub cConcursos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cConcursos.SelectedIndexChanged
        If cConcursos.SelectedIndex > 0 Then
            ' Takes the text up to and including the first space, so "20 últimos" gives "20 ",
            ' which IsNumeric accepts; with the newest draw 300 the range becomes 281 to 300.
            ' Index 0 never changes the range, and Tag "@" keeps the range handler from resetting
            ' the combo meanwhile.
            Dim Concursos As String = cConcursos.SelectedItem.ToString.Substring(0, InStr(cConcursos.SelectedItem.ToString, " "))
            If Not IsNumeric(Concursos) Then Concursos = 1
            cConcursos.Tag = "@"
            dFinalC.Value = dFinalC.Maximum
            dInicioC.Value = dFinalC.Maximum - Concursos + 1
            cConcursos.Tag = ""
        End If
    End Sub

    ''' <summary>
    ''' A manual change of the range shows the first combo entry, unless the change came from
    ''' cConcursos itself.
    ''' </summary>
    Private Sub dInicioCF_ValueChanged(sender As Object, e As EventArgs) Handles dInicioC.ValueChanged, dFinalC.ValueChanged
        Try
            If cConcursos.Tag = "" Then cConcursos.Text = cConcursos.Items(0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows usage help in a message box.
    ''' </summary>
    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Texto As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local.
>> O objetivo desta análise é verificar as ocorrências e atrasos dos números. Para alternar os concursos analisados (sorteio ou espelho), clique em Trocar.
>> Verifica-se nos concursos as seguintes características: Quantidade de saídas (vezes que o número apareceu); Último concurso que o número estava presente; A frequência média, por meio da operação: último concurso / saídas; O atraso, por meio da operação: frequência média + último concurso.
>> Esta análise pode ser feita para agrupamento de números (duplas, trincas, etc), bastando selecionar a quantidade desejada no campo 'Agrupamento'. Outras opções de filtros também podem ser utilizadas simultaneamente. A lista lateral conta quantos números estão presentes ao clicar duas vezes sobre um item da lista principal, sendo uma forma de facilitar a sua análise quantitativa.
>> Quente significa que está para acontecer o agrupamento. Frio significa que deveria ter acontecido. Em detalhes: Quente!: deve estar presente no próximo concurso (promissor); Quente! (falta X conc.): faltam X concursos para que o número apareça novamente (está no período normal); Frio: deveria ter saído no concurso atual (está atrasado); Frio (pulou X conc.): deveria ter acontecido há pelo menos X concursos (está atrasado)."
        MsgBox(Texto, vbInformation, "Ajuda do ARFpg Loterias")
    End Sub
End Class
