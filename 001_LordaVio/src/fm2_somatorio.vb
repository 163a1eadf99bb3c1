''' <summary>
''' Shows statistics on the sums of the numbers drawn in each lottery draw held in Loteria: the
''' largest and smallest possible sums, the extremes, median and midpoint over all draws, and the
''' extremes over the last 10, 20, 30 and so on draws. The update handler fills ListaA with these
''' statistics and ListaB with one row per draw, and plots them in Grafico. Load runs that handler
''' first and then uses the slot in Formulario.Chave given by nC. If InfC1 is "CONCS", Load stores
''' ListaB in Objeto1; if it is a window size, Load writes that window's largest and smallest sum to
''' InfC2. The print handler lays both lists out in seven columns and opens a fmImpInformacoes form
''' through a new key. Closing the form releases nC.
''' </summary>
Public Class fm2_somatorio
    ''' <summary>
    ''' Key received in the constructor; Load reads and writes this slot, and Closed passes it to
    ''' DestruirChave.
    ''' </summary>
    Dim nC As Long = 0

    Sub New(ByVal NumeroChave As Long)
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    Private Sub fm2_somatorio_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
        Dim strX() As String
        Dim X As Integer
        Dim Y As Integer
        Dim Somatorio As Integer
        Dim IndiceMaior As Integer
        Dim IndiceMenor As Integer
        Dim Somatorios() As Integer
        Dim SomataConc() As Integer
        Dim Menor As Integer
        Dim listTXT As ListViewItem

        ListaA.Items.Clear()
        ListaB.Items.Clear()

        ' The series are removed and added again so that a repeated click does not add points to
        ' the old series. The Y axis minimum starts at 999 and is only ever lowered to the
        ' smallest value plotted.
        Grafico.Series.Clear()
        With Me.Grafico
            .Series.Add("Maior")
            .Series.Item("Maior").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series.Add("Menor")
            .Series.Item("Menor").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series.Add("Média")
            .Series.Item("Média").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series.Add("Concursos")
            .Series.Item("Concursos").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .ChartAreas(0).AxisY.Minimum = 999
        End With

        With Loteria
            ' Both arrays are indexed by draw number, 1 to UltConc; index 0 is never written and
            ' stays 0.
            ReDim Somatorios(.UltConc)
            ReDim SomataConc(.UltConc)

            'Maior somatório do concurso (ordem crescente)
            Somatorio = 0
            ' Adds the .Sto largest numbers ending at .NTotal; with NTotal 60 and Sto 6 this is
            ' 60+59+...+55 = 345, and the loop below gives 1+...+6 = 21, so the middle is 183.
            For X = .NTotal To .NTotal - .Sto + 1 Step -1
                Somatorio += X
            Next
            listTXT = New ListViewItem("Maior somatório possível da loteria")
            listTXT.SubItems.Add(Somatorio)
            ListaA.Items.AddRange(New ListViewItem() {listTXT})
            'Menor somatório do concurso (ordem crescente)
            Menor = 0
            For X = 1 To .Sto
                Menor += X
            Next
            listTXT = New ListViewItem("Menor somatório possível da loteria")
            listTXT.SubItems.Add(Menor)
            ListaA.Items.AddRange(New ListViewItem() {listTXT})
            'Média do somatório do concurso (ordem crescente)
            listTXT = New ListViewItem("Média do somatório possível da loteria")
            listTXT.SubItems.Add(CInt((Somatorio + Menor) / 2))
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            'Maior somatório de todos os concursos
            Somatorio = 1
            Menor = 9999
            For X = 1 To .UltConc
                ' Every piece but the last is added, so "5|12|33|" sums to 50. Pieces convert to
                ' numbers implicitly.
                strX = Split(.ConcursosOC(X), "|")
                For Y = 0 To strX.Length - 2
                    Somatorios(X) += strX(Y)
                Next
                SomataConc(X) = Somatorios(X)
            Next

            ' After sorting in descending order, the largest sum is at 0 and the unused zero from
            ' index 0 ends up last, at UltConc.
            Array.Sort(Somatorios)
            Array.Reverse(Somatorios)

            listTXT = New ListViewItem(" ")
            listTXT.SubItems.Add(" ")
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            ' Finds the first draw whose sum equals the largest. The draw number is shown in
            ' brackets.
            For X = 0 To SomataConc.Length - 1
                If Somatorios(0) = SomataConc(X) Then
                    listTXT = New ListViewItem("Maior dos concursos sorteados [" & X & "]")
                    listTXT.SubItems.Add(Somatorios(0))
                    Exit For
                End If
            Next
            ListaA.Items.AddRange(New ListViewItem() {listTXT})
            For X = 0 To SomataConc.Length - 1
                If Somatorios(.UltConc - 1) = SomataConc(X) Then
                    listTXT = New ListViewItem("Menor dos concursos sorteados [" & X & "]")
                    listTXT.SubItems.Add(Somatorios(.UltConc - 1))
                    Exit For
                End If
            Next
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            listTXT = New ListViewItem("Mediana dos concursos sorteados")
            ' The sums sit at 0 to UltConc - 1, so UltConc \ 2 is the middle one; with an even
            ' count it is the lower of the two middle sums.
            listTXT.SubItems.Add(Somatorios(.UltConc \ 2))
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            listTXT = New ListViewItem("Média dos concursos sorteados")
            ' Midpoint of the largest and smallest draw sums, not the average of all sums.
            listTXT.SubItems.Add(CInt((Somatorios(0) + Somatorios((.UltConc - 1))) / 2))
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            listTXT = New ListViewItem(" ")
            listTXT.SubItems.Add(" ")
            ListaA.Items.AddRange(New ListViewItem() {listTXT})

            ' Windows grow by 10 up to UltConc. Draws beyond the last multiple of 10 never get a
            ' window of their own, and with fewer than 10 draws no window rows or chart points
            ' appear. Each window adds four rows to ListaA, starting at row 9, which Load relies
            ' on.
            For Concurso = 10 To Loteria.UltConc Step 10
                'Maior somatório dos últimos n concursos
                Somatorio = 1
                Menor = 9999
                ' The loop scans from the newest draw backwards and uses strict comparisons, so on
                ' a tie the most recent draw keeps the index. The starting values 1 and 9999 are
                ' replaced by the first sum in the range.
                For X = .UltConc To .UltConc - Concurso + 1 Step -1
                    If SomataConc(X) > Somatorio Then
                        Somatorio = SomataConc(X)
                        IndiceMaior = X
                    End If
                    If SomataConc(X) < Menor Then
                        Menor = SomataConc(X)
                        IndiceMenor = X
                    End If
                Next
                listTXT = New ListViewItem("Maior dos últimos " & Concurso & " concursos [" & IndiceMaior & "]")
                listTXT.SubItems.Add(Somatorio)
                ListaA.Items.AddRange(New ListViewItem() {listTXT})
                listTXT = New ListViewItem("Menor dos últimos " & Concurso & " concursos [" & IndiceMenor & "]")
                listTXT.SubItems.Add(Menor)
                ListaA.Items.AddRange(New ListViewItem() {listTXT})
                listTXT = New ListViewItem("Média dos últimos " & Concurso & " concursos")
                listTXT.SubItems.Add(CInt((Somatorio + Menor) / 2))
                ListaA.Items.AddRange(New ListViewItem() {listTXT})
                listTXT = New ListViewItem(" ")
                listTXT.SubItems.Add(" ")
                ListaA.Items.AddRange(New ListViewItem() {listTXT})
                With Me.Grafico
                    .Series("Maior").Points.AddXY(Concurso, Somatorio)
                    .Series("Menor").Points.AddXY(Concurso, Menor)
                    .Series("Média").Points.AddXY(Concurso, CInt((Somatorio + Menor) / 2))
                    ' Lowering the minimum keeps the smallest window sum visible, because the axis
                    ' started at 999.
                    If Menor < .ChartAreas(0).AxisY.Minimum Then .ChartAreas(0).AxisY.Minimum = Menor
                End With
            Next

            ' ListaB lists the draws from newest to oldest. The print layout takes them in that
            ' order.
            For X = .UltConc To 1 Step -1
                listTXT = New ListViewItem(X)
                listTXT.SubItems.Add(SomataConc(X))
                ListaB.Items.AddRange(New ListViewItem() {listTXT})

                ' Any error while plotting a point is swallowed, so the row stays in ListaB
                ' without a point.
                Try
                    ' About 100 draws are plotted. With UltConc at 2500, every 25th draw is
                    ' plotted; below 200 draws, every draw.
                    If (X Mod Math.Max(1, .UltConc \ 100)) = 0 Then
                        With Me.Grafico
                            .Series.Item("Concursos").Points.AddXY(X, SomataConc(X))
                            If SomataConc(X) < .ChartAreas(0).AxisY.Minimum Then .ChartAreas(0).AxisY.Minimum = SomataConc(X)
                        End With
                    End If
                Catch ex As Exception
                End Try
            Next
        End With
    End Sub

    Private Sub fm2_somatorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lists are filled first, because the code below reads rows of ListaA.
        Call bAtualizar_Click(sender, e)

        If Formulario.Chave(nC).InfC1 <> "" Then
            If Formulario.Chave(nC).InfC1 = "CONCS" Then
                Formulario.Chave(nC).Objeto1 = Me.ListaB
            Else
                Try
                    Dim strX As String = ""
                    ' Maps a window size to its "Maior" row, and the next row holds "Menor". For
                    ' InfC1 = 30, (3 - 1) * 4 + 9 = 17. A value outside the windows built raises
                    ' an error, which is shown in a message box.
                    Dim Posicao As Integer = (Formulario.Chave(nC).InfC1 / 10 - 1) * 4 + 9

                    strX = Me.ListaA.Items(Posicao).SubItems(1).Text & " | " & Me.ListaA.Items(Posicao + 1).SubItems(1).Text
                    Formulario.Chave(nC).InfC2 = strX
                Catch ex As Exception
                    MsgBox("Não foi possivel obter as informações necessárias" & vbNewLine & ex.Message, MsgBoxStyle.Critical, SoftTitulo)
                End Try
            End If
        End If
    End Sub

    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim imp As strImpInformacoes
        Dim iCxA As Integer, iCxB As Integer
        Dim X As Integer, CX As Integer
        Dim Linha As Integer
        Dim Contador As Integer
        Dim K As Long

        ' Builds a structure that is handed to the print form.
        imp.Relatorio = lTitulo.Text
        imp.Final = ""

        With imp.Retrato
            .Colunas = 7
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)

            .TitulosTam(1) = 80
            .TitulosDsc(1) = "Tópico"
            .TitulosTam(2) = 20
            .TitulosDsc(2) = "Somatório"

            .TitulosTam(3) = 10
            .TitulosDsc(3) = " "

            .TitulosTam(4) = 15
            .TitulosDsc(4) = "Conc."
            .TitulosTam(5) = 20
            .TitulosDsc(5) = "Somatório"

            .TitulosTam(6) = 15
            .TitulosDsc(6) = "Conc."
            .TitulosTam(7) = 20
            .TitulosDsc(7) = "Somatório"

            .Linhas = ListaA.Items.Count
            ' Needs at least as many rows as ListaA. For ListaB it allows half its count rounded
            ' up, because ListaB is split over two column pairs.
            If ListaB.Items.Count / 2 > .Linhas Then .Linhas = (ListaB.Items.Count + 1) \ 2
            ' Rounds up to the next multiple of 40, for example 53 becomes 80. A count of 0 stays
            ' 0.
            Do While .Linhas / 40 <> .Linhas \ 40
                .Linhas += 1
            Loop

            ReDim .Itens(.Linhas, .Colunas)

            Linha = 0
            For iCxA = 0 To ListaA.Items.Count - 1
                Linha = Linha + 1
                .Itens(Linha, 1) = ListaA.Items(iCxA).Text
                .Itens(Linha, 2) = ListaA.Items(iCxA).SubItems(1).Text
            Next

            CX = 0
            iCxB = -1
' ListaB fills blocks of 40 rows. The first 40 entries of a block go to columns 4 and 5, and the
' next 40 go to columns 6 and 7 on the same rows. Then control jumps back here to start the next
' block below. With 100 draws, rows 1 to 40 hold entries 1 to 80, and rows 41 to 60 hold entries
' 81 to 100 in columns 4 and 5.
Informacoes:
            'Qdo = 40 concurso, inicia a coluna 6
            Contador = 0
            Do While ListaB.Items.Count - 1 > iCxB
                iCxB = iCxB + 1
                CX = CX + 1
                Contador = Contador + 1

                .Itens(CX, 4) = ListaB.Items(iCxB).Text
                .Itens(CX, 5) = ListaB.Items(iCxB).SubItems(1).Text
                If Contador = 40 Then
                    Exit Do
                End If
            Loop

            ' Rewinds to the row before the block just filled, so the right-hand pair lines up
            ' with it.
            Linha = CX - Contador
            Contador = 0
            Do While ListaB.Items.Count - 1 > iCxB
                iCxB = iCxB + 1
                Linha = Linha + 1
                Contador = Contador + 1

                .Itens(Linha, 6) = ListaB.Items(iCxB).Text
                .Itens(Linha, 7) = ListaB.Items(iCxB).SubItems(1).Text

                If Contador = 40 Then GoTo Informacoes
            Loop
        End With

        ' A new key carries the report to fmImpInformacoes, which receives the same key, and
        ' AtivarFormulario shows it.
        K = Formulario.AdquirirChave()
        Formulario.Chave(K).Ativo = True
        Formulario.Chave(K).Objeto1 = imp
        Formulario.Chave(K).Formulario = New fmImpInformacoes(K)

        AtivarFormulario(K)
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Mensagem As String
        Mensagem = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine & _
                   ">> O objetivo desta análise é somar os números dos concursos para determinar um padrão de saída. Útil para filtros." & vbNewLine & _
                   ">> A análise apenas soma os números dos concursos e exibe as quantidades máximas e mínimas por período."

        MsgBox(Mensagem, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
    End Sub
End Class
