''' <summary>
''' Finds arithmetic and geometric progressions inside each stored lottery draw and counts how often
''' each ratio and run length occurs. The search runs on Load and on each click of bPesquisar,
''' filling Lista with an arithmetic section, a blank separator row and a geometric section.
''' bImprimir copies Lista row by row into a five-column report and opens it in a separate form
''' through the Formulario key registry. The key given to the constructor is kept in nC and handed
''' back to Formulario when this form closes.
''' </summary>
Public Class fm2_progressoes
    ''' <summary>
    ''' Registry key of this window, released in the Closed handler.
    ''' </summary>
    Private nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm2_progressoes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Gives the key back to the registry so its slot is freed once the window is gone.
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub bPesquisar_Click(sender As Object, e As EventArgs) Handles bPesquisar.Click
        ' s counts qualifying runs per (ratio, length) over all draws, t counts draws holding at
        ' least one such run, and b flags runs within the current draw only.
        Dim s(Loteria.NTotal, Loteria.QtdMarca) As Long
        Dim t(Loteria.NTotal, Loteria.QtdMarca) As Long
        Dim b(Loteria.NTotal, Loteria.QtdMarca) As Boolean
        Dim i As Integer
        Dim j, l, d As Integer
        Dim a As Double
        Dim aC As Double
        Dim Texto As String
        Dim vlLista As ListViewItem
        Dim Concursos As Long = 0
        Dim Linha As String()

        Lista.Items.Clear()
        Concursos = Loteria.UltConc * Loteria.QtdMarca

        With Loteria
            For i = 1 To .UltConc

                ' Each draw is a "|"-separated string whose last element is empty after the final
                ' separator, so the loops stop at Length - 2.
                Linha = Split(.ConcursosOC(i), "|")
                For d = 1 To Linha.Length - 2
                    ' a is the gap before position d, and l counts how many consecutive gaps equal
                    ' it.
                    a = CDbl(Linha(d)) - Linha(d - 1)
                    l = 1
                    For j = d + 1 To Linha.Length - 2
                        aC = CDbl(Linha(j)) - Linha(j - 1)
                        If a = aC Then
                            l = l + 1
                            If l >= 3 Then
                                ' Every step with l >= 3 is counted, so a longer run also adds to
                                ' the shorter lengths and to later start positions. Example
                                ' "02|05|08|11|": d=1 gives gaps 3,3,3, so l reaches 3 and s(3,3)
                                ' gains 1; d=2 stops at l=2.
                                b(CInt(a), l) = True
                                s(CInt(a), l) += 1
                            End If
                        Else
                            Exit For
                        End If
                    Next
                Next

                ' Turns this draw's flags into one count per draw in t, then clears them so the
                ' next draw starts fresh; this also leaves b all False for the geometric pass.
                For d = 1 To Loteria.NTotal
                    For j = 1 To Loteria.QtdMarca
                        If b(d, j) Then
                            t(d, j) += 1
                            b(d, j) = False
                        End If
                    Next
                Next

            Next

            For i = 1 To Loteria.NTotal
                For j = 1 To Loteria.QtdMarca
                    If s(i, j) > 0 Then
                        Texto = ""
                        ' Builds a sample run starting at 1; for ratio 2 and length 3 the text is
                        ' "01 03 05".
                        For d = 1 To (j * i) Step i
                            Texto = Texto + Format(d, "00") + " "
                        Next
                        vlLista = New ListViewItem("PA - Razão: " + CStr(i) + " - Sequência: " + CStr(j) + " - Exemplo: " + Texto)
                        vlLista.SubItems.Add(s(i, j))
                        vlLista.SubItems.Add(t(i, j))
                        ' t is at least 1 whenever s is above 0, because the flag and the count
                        ' are set together.
                        vlLista.SubItems.Add(Format(s(i, j) / t(i, j), "0.0"))
                        ' Share of all draws, as a percentage, that contain this progression.
                        vlLista.SubItems.Add(Format(t(i, j) / Loteria.UltConc * 100, "0"))
                        Lista.Items.AddRange(New ListViewItem() {vlLista})
                    End If
                Next
            Next

            ' Empty row separating the arithmetic section from the geometric one.
            vlLista = New ListViewItem(" ")
            vlLista.SubItems.Add(" ")
            vlLista.SubItems.Add(" ")
            vlLista.SubItems.Add(" ")
            vlLista.SubItems.Add(" ")
            Lista.Items.AddRange(New ListViewItem() {vlLista})


            ' Fresh arrays reset the counts for the geometric pass.
            s = New Long(Loteria.NTotal, Loteria.QtdMarca) {}
            t = New Long(Loteria.NTotal, Loteria.QtdMarca) {}

            For i = 1 To .UltConc

                Linha = Split(.ConcursosOC(i), "|")
                For d = 1 To Linha.Length - 2
                    a = CDbl(Linha(d)) / Linha(d - 1)
                    ' Ratios below 2 are skipped.
                    If a < 2 Then
                        Continue For
                    End If
                    l = 1
                    For j = d + 1 To Linha.Length - 2
                        aC = CDbl(Linha(j)) / Linha(j - 1)
                        If a = aC Then
                            l = l + 1
                            If l >= 3 Then
                                ' CInt rounds the ratio to an array index.
                                b(CInt(a), l) = True
                                s(CInt(a), l) += 1
                            End If
                        Else
                            Exit For
                        End If
                    Next
                Next

                For d = 1 To Loteria.NTotal
                    For j = 1 To Loteria.QtdMarca
                        If b(d, j) Then
                            t(d, j) += 1
                            b(d, j) = False
                        End If
                    Next
                Next

            Next

            ' Only ratios up to QtdMarca are listed, although s and t are sized for ratios up to
            ' NTotal.
            For i = 1 To Loteria.QtdMarca
                For j = 1 To Loteria.QtdMarca
                    If s(i, j) > 0 Then
                        Texto = ""
                        For d = 1 To j
                            ' Sample run starting at 2; for ratio 3 and length 3 the text is "02
                            ' 06 18".
                            Texto = Texto + Format(2 * i ^ (d - 1), "00") + " "
                        Next
                        vlLista = New ListViewItem("PG - Razão: " + CStr(i) + " - Sequência: " + CStr(j) + " - Exemplo: " + Texto)
                        vlLista.SubItems.Add(s(i, j))
                        vlLista.SubItems.Add(t(i, j))
                        vlLista.SubItems.Add(Format(s(i, j) / t(i, j), "0.0"))
                        vlLista.SubItems.Add(Format(t(i, j) / Loteria.UltConc * 100, "0"))
                        Lista.Items.AddRange(New ListViewItem() {vlLista})
                    End If
                Next
            Next

        End With
    End Sub

    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim i, d As Integer
        Dim Chave As Long
        Dim Impressao As strImpInformacoes

        Try
            ' With an empty list Items(0) throws, and the empty Catch lets printing go on with no
            ' rows.
            If Len(Lista.Items(0).SubItems(2).Text) > 81 Then
                MsgBox("A quantidade de números é superior ao suportado para impressão.", vbInformation, SoftTitulo)
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        Impressao = New strImpInformacoes
        Impressao.Relatorio = lTitulo.Text
        Impressao.Final = ""
        With Impressao.Retrato
            .Colunas = 5
            ' ReDim makes the arrays one longer than Colunas; index 0 is left unused, matching the
            ' 1-based column numbers below.
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)

            .TitulosTam(1) = 140 : .TitulosDsc(1) = "Progressão"
            .TitulosTam(2) = 10 : .TitulosDsc(2) = "Qtd."
            .TitulosTam(3) = 10 : .TitulosDsc(3) = "Concs."
            .TitulosTam(4) = 10 : .TitulosDsc(4) = "Fq.1"
            .TitulosTam(5) = 10 : .TitulosDsc(5) = "Fq.2"

            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)

            ' d is the 1-based report row for list row i.
            d = 0
            For i = 0 To Lista.Items.Count - 1
                d = d + 1
                .Itens(d, 1) = Lista.Items(i).Text
                .Itens(d, 2) = Lista.Items(i).SubItems(1).Text
                .Itens(d, 3) = Lista.Items(i).SubItems(2).Text
                .Itens(d, 4) = Lista.Items(i).SubItems(3).Text
                .Itens(d, 5) = Lista.Items(i).SubItems(4).Text
            Next

        End With

        'Chamando um formulário
        Chave = Formulario.AdquirirChave()
        ' The report is stored in the registry slot before the print form is created with the same
        ' key.
        Formulario.Chave(Chave).Ativo = True
        Formulario.Chave(Chave).Objeto1 = Impressao
        Formulario.Chave(Chave).Formulario = New fmImpInformacoes(Chave)
        AtivarFormulario(Chave)
    End Sub

    Private Sub fm2_progressoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the list as soon as the form opens.
        Call Me.bPesquisar_Click(sender, e)
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Texto As String
        ' Help text explaining the Qtd, Concs, Freq 1 and Freq 2 columns filled by the search.
        Texto = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & Chr(13) + Chr(10)
        Texto += ">> O objetivo desta análise é verificar os dois tipos de progressões possíveis: aritmética e geométrica. Verifica-se as razões e as sequências existentes nos concursos em ordem crescente. Esta função somente é útil para filtros de grandes combinações." & Chr(13) + Chr(10)
        Texto += ">> Qtd: quantidade de aparições em todos os concursos." & Chr(13) + Chr(10)
        Texto += ">> Concs: concursos que apresentam progressões." & Chr(13) + Chr(10)
        Texto += ">> Freq 1: é a operação Qtd/Concs. Significa, em média, quantas vezes por concurso aparece a progressão." & Chr(13) + Chr(10)
        Texto += ">> Freq 2: é a operação Concs/Total Concs. Representa o percentual de ocorrência em relação a todos os concursos."

        MsgBox(Texto, vbInformation, "Ajuda do ARFpg Loterias")
    End Sub
End Class
