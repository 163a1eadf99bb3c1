Public Class fm2_repcasas
    ''' <summary>
    ''' Key received in the constructor and handed back to Formulario.DestruirChave when the form
    ''' closes, so the slot is freed only once this form is gone.
    ''' </summary>
    Dim nC As Long = 0
    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub
    Private Sub fm2_repcasas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub
    Private Sub bPesquisar_Click(sender As Object, e As EventArgs) Handles bPesquisar.Click
        ' N(C, 0) holds the total repeats for draw C, and N(C, j) holds the repeats at position j.
        ' QUE(C, number) flags each number that repeated in its own position.
        Dim N(Loteria.UltConc, Loteria.Sto) As Integer
        Dim conc() As String
        Dim rep() As String
        Dim C As Integer
        Dim i, j, y, e1 As Integer
        Dim M As Integer
        Dim QUE(Loteria.UltConc, Loteria.NTotal) As Boolean

        fObjPA(True)


        Lista.Items.Clear()
        Lista.Columns.Clear()
        Lista.Columns.Add("Conc.", 50)
        Lista.Columns.Add("Rep.", 50)
        For i = 1 To Loteria.Sto
            Lista.Columns.Add("C" & Format(i, "00"), 35)
        Next
        Lista.Columns.Add("Números", 150)

        M = dConsiderar.Value


        'Se o M considerar mais conc dos disponiveis, ele é zerado
        If M + 1 > Loteria.UltConc Then
            M = Loteria.UltConc - 1
            If M <= 0 Then
                dConsiderar.Value = dConsiderar.Minimum
                GoTo Parar
            End If

            dConsiderar.Value = M
            If M > dConsiderar.Maximum Then
                dConsiderar.Value = dConsiderar.Maximum
            Else
                dConsiderar.Value = M
            End If
        End If

        ' Walks from the latest draw backwards. The lower bound M + 1 keeps y from going below 1.
        For C = Loteria.UltConc To M + 1 Step -1

            conc = Split(Loteria.ConcursosOC(C), "|")

            For y = C - 1 To C - M Step -1

                rep = Split(Loteria.ConcursosOC(y), "|") 'Sorteio a ser comparado

                ' Compares position by position, and the last element produced by Split is not
                ' compared. For example, if draw C has 05 in its second field and draw y also has
                ' 05 there, N(C, 0) and N(C, 2) each gain 1 and QUE(C, 5) becomes True.
                For j = 1 To conc.Length - 1
                    If conc(j - 1) = rep(j - 1) Then
                        N(C, 0) += 1
                        N(C, j) += 1
                        QUE(C, CInt(conc(j - 1))) = True
                    End If
                Next

            Next
        Next

        Dim li As ListViewItem
        Dim co As Color
        For C = Loteria.UltConc To M + 1 Step -1
            li = New ListViewItem(CStr(C)) With {.UseItemStyleForSubItems = False}
            li.SubItems.Add(N(C, 0))

            For i = 1 To Loteria.Sto


                ' Colours each position cell by its repeat count in bands of three (1-3, 4-6, 7-9,
                ' 10-12, 13 and up), and zero gets its own shade.
                e1 = N(C, i)
                Select Case e1
                    Case 0
                        co = Color.WhiteSmoke
                    Case 1, 2, 3
                        co = Color.LightGreen
                    Case 4, 5, 6
                        co = Color.Yellow
                    Case 7, 8, 9
                        co = Color.LightSkyBlue
                    Case 10, 11, 12
                        co = Color.LightPink
                    Case Is >= 13
                        co = Color.LightSalmon
                End Select
                ' A checked ckCores turns every cell white, whatever band it fell in.
                If ckCores.Checked = True Then co = Color.White
                li.SubItems.Add(N(C, i), Color.Black, co, New System.Drawing.Font("Verdana", 8))
            Next

            li.SubItems.Add(MontarNumeros(QUE, C))
            Lista.Items.AddRange(New ListViewItem() {li})
        Next

Parar:

        fObjPA(False)
    End Sub
    ''' <summary>
    ''' Lists, in ascending order, the numbers flagged for row I, each in two digits joined by "-".
    ''' Flags 5 and 12 give "05-12", and a row with no flags gives "".
    ''' </summary>
    Public Function MontarNumeros(ByRef N(,) As Boolean, ByVal I As Integer) As String
        Dim i1 As Integer
        Dim Retorno As String = ""
        For i1 = 1 To Loteria.NTotal

            If N(I, i1) = True Then
                Retorno = Retorno & Format(i1, "00") & "-"
            End If
        Next
        ' Removes the dash left after the last number. The check skips an empty result, where
        ' Remove would fail.
        If Retorno <> "" Then Retorno = Retorno.Remove(Len(Retorno) - 1, 1)
        Return Retorno
    End Function
    Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
        Dim IMP As strImpInformacoes = Nothing
        IMP.Relatorio = lTitulo.Text
        IMP.Final = "Considerar concursos anteriores: " & dConsiderar.Value

        With IMP.Paisagem
            ' The printed layout is one column wider than the list and is reordered as Conc.,
            ' Rep., Números, then the positions, then a blank filler. With Sto = 6 the list has 9
            ' columns, the loop fills indices 4 to 9 with C01 to C06, and index 10 becomes the
            ' filler.
            .Colunas = Lista.Columns.Count + 1
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)

            .TitulosTam(1) = 10
            .TitulosDsc(1) = "Conc."
            .TitulosTam(2) = 10
            .TitulosDsc(2) = "Rep."

            .TitulosTam(3) = 80
            .TitulosDsc(3) = "Números"

            Dim y As Integer
            Dim i1 As Integer
            Dim j As Integer
            For y = 2 To Lista.Columns.Count - 2
                .TitulosTam(y + 2) = 7
                .TitulosDsc(y + 2) = "C" & Format(y - 1, "00")
            Next
            ' After the loop, y is Columns.Count - 1, so y + 2 is the last slot, Colunas.
            .TitulosTam(y + 2) = 1
            .TitulosDsc(y + 2) = " "

            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)

            i1 = 0
            ' Report rows start at 1, so i1 runs one ahead of the list index y.
            For y = 0 To Lista.Items.Count - 1
                i1 += 1
                'Conc.
                .Itens(i1, 1) = Lista.Items(y).Text
                'Rep.
                .Itens(i1, 2) = Lista.Items(y).SubItems(1).Text
                'Números
                .Itens(i1, 3) = Lista.Items(y).SubItems(Lista.Columns.Count - 1).Text
                'Casas
                For j = 2 To Lista.Columns.Count - 2
                    .Itens(i1, j + 2) = Lista.Items(y).SubItems(j).Text
                Next
            Next
        End With



        ' Places the report data under a fresh key so that fmImpInformacoes, built with that key,
        ' can read it through Formulario.Chave.
        Dim Chave As Long = Formulario.AdquirirChave
        Formulario.Chave(Chave).Ativo = True
        Formulario.Chave(Chave).Objeto1 = IMP
        Formulario.Chave(Chave).Formulario = New fmImpInformacoes(Chave)
        AtivarFormulario(Chave)
    End Sub
    Private Sub fm2_repcasas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs the search on load, so the list is filled with the default number of earlier draws
        ' before any user action.
        bPesquisar_Click(sender, e)
    End Sub
    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim txt As String
        txt = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine
        txt = txt & ">> O objetivo desta análise é verificar a repetição dos números em cada casa. Esta análise facilta a utilização de filtros ou combinações limitadas por casa." & vbNewLine
        txt = txt & ">> Se for considerado mais de um concurso, será somado as ocorrências repetidas." & vbNewLine
        txt = txt & ">> As 'casas' são as posições das dezenas sorteadas em ordem crescente." & vbNewLine
        txt = txt & ">> Exemplo de casas:" & vbNewLine
        txt = txt & "Ordem de sorteio: 05-10-01-15-40-30" & vbNewLine
        txt = txt & "Ordem crescente: 01-05-10-15-30-40" & vbNewLine
        txt = txt & "Casas (od. crescente): 1-2-3-4-5-6"
        MsgBox(txt, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")


    End Sub
End Class
