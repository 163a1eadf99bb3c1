' Measures how many numbers of each lottery draw repeat from the draws before it, using either the
' earlier draws' regular results or their mirror sets, as chosen by InfC1 of this form's entry in
' Formulario.Chave. bPesquisar_Click walks every eligible draw from the latest down and compares
' it with the chosen number of earlier draws. It fills Lista with per-draw detail, and fills
' Lista2 and the pie chart with a histogram of repeat counts plus combined intersection/repeat
' tallies. NumerosUnicos supplies the distinct numbers of a run of draws, both for the
' intersection column and for the projected next-draw row. Printing and switching mode each open a
' new form under a newly acquired key, and this form's key is released when it closes.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class fm2_repnumerica

    ''' <summary>
    ''' Frees this form's key slot once the form closes, including when bTrocar_Click replaces it.
    ''' </summary>
    Private Sub fm2_repnumerica_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub


    ''' <summary>
    ''' Index of this form's entry in Formulario.Chave. InfC1 there picks regular ("1") or mirror
    ''' ("2") comparison, and InfC2 holds how many latest draws MediaRep averages over.
    ''' </summary>
    Private nC As Long = 0

    ''' <summary>
    ''' Being Integer, the division at the end of the search rounds the average to a whole number.
    ''' </summary>
    Private MediaRep As Integer ' Media de repetição dos números
    ''' <summary>
    ''' NumeroChave must already be acquired from Formulario; bTrocar_Click sets InfC1 on it before
    ''' constructing the form.
    ''' </summary>
    Public Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        nC = NumeroChave

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().

    End Sub

    Private Sub fm2_repnumerica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Concurso As String

        Concurso = Formulario.Chave(nC).InfC1

        If Concurso = "1" Then
            lTitulo.Text = "Repetição numérica"

        ElseIf Concurso = "2" Then
            lTitulo.Text = "Repetição numérica (concurso espelho)"

        End If

        Grafico.Series.Clear()

        ' A non-empty InfC2 runs the search at once and writes the rounded average back into
        ' InfC2. Otherwise InfC2 is set to the latest draw number, so a later search averages over
        ' every draw from 1 up.
        If Formulario.Chave(nC).InfC2 <> "" Then

            Try

                bPesquisar_Click(sender, e)

                Formulario.Chave(nC).InfC2 = MediaRep
            Catch ex As Exception
                ' A failed search only shows the message; the form stays open.
                MsgBox("Não foi possivel obter as informações necessárias" & vbCrLf & ex.Message, MsgBoxStyle.Critical, SoftTitulo)
            End Try

        Else
            Formulario.Chave(nC).InfC2 = Loteria.UltConc

        End If

    End Sub





    Private Sub bPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPesquisar.Click

        Dim i, ii, iii, iv, Dif As Integer

        ' Podemos tratar até 1000 concursos..
        ' Podemos tratar até 50 concursos de intervalo

        Dim Intersec(Loteria.UltConc) As Integer
        ' TotPert(i) counts distinct numbers of draw i found in any compared earlier draw, while
        ' Intersec(i) counts every match: a number present in 3 earlier draws adds 3 to Intersec
        ' but 1 to TotPert.
        Dim TotPert(Loteria.UltConc) As Integer
        ' Histogram indexed by a TotPert value: how many draws had exactly that many repeated
        ' numbers.
        Dim TotPer(999) As Integer
        Dim TotStr As String
        Dim Conc() As String
        Dim Conc2() As String
        Dim strPer(Loteria.UltConc) As String


        Dim itm As ListViewItem
        Dim nInter As Integer


        ' Called with True here and with False before each normal return.
        fObjPA(True)

        Lista.Items.Clear()
        Lista2.Items.Clear()
        Grafico.Series.Clear()

        With Grafico
            .Series.Add("Pertence")
            .Series("Pertence").ChartType = DataVisualization.Charting.SeriesChartType.Pie

        End With


        Dif = dConsiderar.Value


        ' A draw needs Dif earlier draws, so Dif is capped at UltConc-1. With UltConc 5 and a
        ' request of 10, Dif becomes 4 and only draw 5 is compared, against 4 to 1.
        If (Dif + 1) > Loteria.UltConc Then

            Dif = Loteria.UltConc - 1

            If Dif <= 0 Then

                dConsiderar.Value = dConsiderar.Minimum

                fObjPA(False)
                Exit Sub

            End If

            ' The control then shows the clamped value, capped at its Maximum.
            dConsiderar.Value = Dif

            If dConsiderar.Maximum <= Dif Then
                dConsiderar.Value = dConsiderar.Maximum
            Else
                dConsiderar.Value = Dif

            End If

        End If

        ' Only draws numbered above Dif have Dif predecessors, so the walk stops at Dif+1.
        For i = Loteria.UltConc To Dif + 1 Step -1 ' Caminha pelos concursos 

            Conc = Split(Loteria.ConcursosOC(i), "|")

            For ii = i - 1 To i - Dif Step -1 ' Caminha pelos intervalos

                ' Ungrouped text labels each earlier draw, giving segments like "[99] 05-12-  ".
                If ckAgrupar.Checked = False Then
                    strPer(i) += "[" & ii & "] "
                End If

                ' In mirror mode only the earlier draws are mirror sets; the current draw (Conc)
                ' always uses its regular numbers.
                If Formulario.Chave(nC).InfC1 = 2 Then

                    Conc2 = Split(Loteria.EspelhosOC(ii), "|")

                Else
                    Conc2 = Split(Loteria.ConcursosOC(ii), "|")

                End If

                ' Both loops stop at Length-2, so the last element of each split is never
                ' compared.
                For iii = 0 To Conc.Length - 2

                    For iv = 0 To Conc2.Length - 2


                        If Conc(iii) = Conc2(iv) Then
                            Intersec(i) += 1

                            ' Ungrouped mode appends every match. Grouped mode appends a number
                            ' only the first time, and TotPert still grows only when the number is
                            ' not yet in the text.
                            If ckAgrupar.Checked = False Or Not InStr(strPer(i), Conc(iii) & "-") > 0 Then

                                If InStr(strPer(i), Conc(iii) & "-") = 0 Then
                                    TotPert(i) += 1

                                End If

                                strPer(i) += Conc(iii) & "-"
                            Else


                                ' Grouped mode marks each further match by prefixing "º" to the
                                ' stored number, so "07-" becomes "º07-".
                                strPer(i) = Replace(strPer(i), Conc(iii) & "-", "º" & Conc(iii) & "-")

                            End If

                        End If

                    Next

                Next

                If ckAgrupar.Checked = False Then
                    strPer(i) += "  "

                End If

            Next

            ' Trimming happens only when something matched. Ungrouped text loses its final "-  ",
            ' and dashes before the next "[" are removed; grouped text loses its final "-".
            If Intersec(i) > 0 Then '  

                If ckAgrupar.Checked = False Then

                    strPer(i) = strPer(i).Substring(0, strPer(i).Length - 3)
                    strPer(i) = Replace(strPer(i), "-  [", "  [")

                Else
                    strPer(i) = strPer(i).Substring(0, strPer(i).Length - 1)

                End If

            End If

        Next

        ' Index 0 is skipped, so draws with no repeats never appear. Example: two draws with
        ' TotPert 3 give TotPer(3) = 2.
        For i = 0 To TotPert.Length - 1

            If (TotPert(i) > 0) Then
                TotPer(TotPert(i)) += 1

            End If

        Next


        ' Averages TotPert over the latest InfC2 draws, counting down from UltConc.
        For i = Loteria.UltConc To Loteria.UltConc - CInt(Formulario.Chave(nC).InfC2) + 1 Step -1
            MediaRep += TotPert(i)

        Next

        MediaRep /= CInt(Formulario.Chave(nC).InfC2)

        For i = Loteria.UltConc To Dif + 1 Step -1 ' Caminha pelos concursos 

            itm = New ListViewItem(CStr(i))
            itm.SubItems.Add(Format(TotPert(i), "00"))
            ' Shows the distinct count of the Dif draws before i and its share of NTotal. For
            ' example, 30 distinct numbers with NTotal 60 gives "30 - 50%".
            itm.SubItems.Add(NumerosUnicos(i - 1, Dif).Length & " - " & Format(NumerosUnicos(i - 1, Dif).Length / Loteria.NTotal * 100, "0") & "%")
            itm.SubItems.Add(strPer(i))

            Lista.Items.AddRange(New ListViewItem() {itm})

        Next

        For i = 0 To TotPer.Length - 1

            If (TotPer(i) > 0) Then

                ' Each histogram row is labelled "P" plus the repeat count, as in "P05", with the
                ' pie using the same counts.
                itm = New ListViewItem("P" & Format(i, "00"))
                itm.SubItems.Add(TotPer(i))

                Lista2.Items.AddRange(New ListViewItem() {itm})


                With Grafico

                    .Series("Pertence").Points.AddXY(i, TotPer(i))

                End With

            End If

        Next

        ' -------------------------------

        ' Organizandoa matriz


        nInter = Lista2.Items.Count
        ' Rows added from here on are combined tallies; starting the search at nInter keeps it
        ' from matching the "P" rows.
        iii = 0

        For i = 0 To Lista.Items.Count - 1 ' Caminha pelos concursos 

            iii = 0 'Marca para encontrar
            ' The key joins the first two characters of the intersection column with the repeat
            ' column. For example, "30 - 50%" and "05" give "I30 - P05".
            TotStr = "I" & Lista.Items(i).SubItems(2).Text.Substring(0, 2) & " - P" & Lista.Items(i).SubItems(1).Text
            For ii = nInter To Lista2.Items.Count - 1

                If TotStr = Lista2.Items(ii).Text Then
                    Lista2.Items(ii).SubItems(1).Text += 1
                    iii = 1

                    Exit For
                End If

            Next

            If iii = 0 Then

                itm = New ListViewItem(TotStr)
                itm.SubItems.Add(1)
                Lista2.Items.AddRange(New ListViewItem() {itm})
            End If

        Next

        ' --------------------------------------

        TotStr = ""
        ' The latest Dif draws form a projected row for the next draw number, inserted at the top
        ' with a "*" marking it.
        Conc = NumerosUnicos(Loteria.UltConc, Dif)

        For i = 0 To Conc.Length - 1
            TotStr += Conc(i) + "-"

        Next

        TotStr = TotStr.Remove(Len(TotStr) - 1)

        itm = New ListViewItem("*" & Loteria.UltConc + 1)
        itm.SubItems.Add("---")
        itm.SubItems.Add("*" & Conc.Length)
        itm.SubItems.Add(TotStr)
        Lista.Items.Insert(0, itm)

        Lista2.Sorting = SortOrder.Ascending

        ' The handler toggles the order, so presetting Ascending leaves Lista2 Descending with a
        ' string sorter on column 0.
        Lista2_ColumnClick(Nothing, Nothing)

        fObjPA(False)

    End Sub

    ' Agrupa os números dos concursos anteriores
    Public Function NumerosUnicos(ByVal cI As Integer, ByVal C As Integer) As String()

        Dim i As Integer

        Dim MtsN As Integer = -1
        Dim MtsP() As String
        Dim Mts As String
        Dim Mts2() As String

        ' The array size is an upper bound on distinct numbers: C draws of Sto numbers each, or of
        ' NTotal-Sto numbers each for mirror sets.
        If Formulario.Chave(nC).InfC1 = 2 Then

            ReDim MtsP(C * (Loteria.NTotal - Loteria.Sto))
        Else

            ReDim MtsP(C * (Loteria.Sto))

        End If

        Dim X, Y As Integer

        For i = cI To cI - C + 1 Step -1

            If Formulario.Chave(nC).InfC1 = 2 Then

                Mts2 = Split(Loteria.EspelhosOC(i), "|")
            Else
                Mts2 = Split(Loteria.ConcursosOC(i), "|")

            End If

            For X = 0 To Mts2.Length - 2

                ' Lookup ignores "º" marks; each further occurrence prefixes one more "º", so a
                ' number seen in three draws ends as "ºº05".
                For Y = 0 To MtsN

                    If MtsP(Y).Replace("º", "") = Mts2(X) Then
                        MtsP(Y) = "º" & MtsP(Y)

                        Exit For
                    End If
                Next

                ' After an unmatched search Y ends at MtsN+1. When MtsN is -1 the loop never runs
                ' and Y = 0, so the first number is always appended.
                If Y > MtsN Then
                    MtsN += 1
                    MtsP(MtsN) = Mts2(X)

                End If

            Next
        Next

        ' Shrinks the array to the distinct count, so Length is how many different numbers
        ' appeared.
        ReDim Preserve MtsP(MtsN)

        Return MtsP

    End Function



    Private Sub bImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bImprimir.Click

        Dim Conc As Integer
        Dim i, ii As Integer
        Dim iC As Long

        Dim Imprimir As strImpInformacoes
        Dim infImpF As String

        With Imprimir

            .Relatorio = lTitulo.Text
            .Final = "Considerar concursos anteriores: " & dConsiderar.Value

            With .Retrato


                ' Title and item arrays are used from index 1, leaving index 0 empty; rows include
                ' the projected "*" row.
                .Colunas = 4
                ReDim .TitulosDsc(.Colunas)
                ReDim .TitulosTam(.Colunas)

                .TitulosTam(1) = 15
                .TitulosDsc(1) = "Conc."

                .TitulosTam(2) = 20
                .TitulosDsc(2) = "Pertence"

                .TitulosTam(3) = 20
                .TitulosDsc(3) = "Intersecção"


                .TitulosTam(4) = 80
                .TitulosDsc(4) = "Números"


                .Linhas = Lista.Items.Count
                ReDim .Itens(.Linhas, .Colunas)

                ii = 0
                For i = 0 To Lista.Items.Count - 1
                    ii += 1
                    .Itens(ii, 1) = Lista.Items(i).Text
                    .Itens(ii, 2) = Lista.Items(i).SubItems(1).Text
                    .Itens(ii, 3) = Lista.Items(i).SubItems(2).Text
                    .Itens(ii, 4) = CompEB(Lista.Items(i).SubItems(3).Text, 70, False)

                Next

            End With

            ' The print settings travel to fmImpInformacoes through Objeto1 of a new key.
            iC = Formulario.AdquirirChave()

            Formulario.Chave(iC).Ativo = True
            Formulario.Chave(iC).Objeto1 = Imprimir

            Formulario.Chave(iC).Formulario = New fmImpInformacoes(iC)
            AtivarFormulario(iC)


        End With


    End Sub

    Private Sub bTrocar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bTrocar.Click

        Dim Chave As Integer

        Chave = Formulario.AdquirirChave()

        ' The replacement form gets the opposite mode, and closing this one releases its key.
        If Formulario.Chave(nC).InfC1 = 1 Then
            Formulario.Chave(Chave).InfC1 = 2
        Else
            Formulario.Chave(Chave).InfC1 = 1
        End If

        Formulario.Chave(Chave).Ativo = True
        Formulario.Chave(Chave).Formulario = New fm2_repnumerica(Chave)
        AtivarFormulario(Chave)


        Me.Close()

    End Sub

    Private Sub Lista2_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Lista2.ColumnClick

        Dim Col As Integer

        ' A Nothing argument, as from bPesquisar_Click, means column 0.
        If e IsNot Nothing Then
            Col = e.Column
        Else
            Col = 0
        End If

        ' Each call flips the order; column 0 sorts as text, column 1 as integers, and other
        ' columns keep the previous sorter.
        If Lista2.Sorting = SortOrder.Descending Then
            Lista2.Sorting = SortOrder.Ascending
        Else
            Lista2.Sorting = SortOrder.Descending
        End If

        Select Case Col
            Case 0
                Me.Lista2.ListViewItemSorter = New OrgColuna_String(Col)

            Case 1
                Me.Lista2.ListViewItemSorter = New OrgColuna_Integer(Col)

        End Select


    End Sub


    Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Lista.DoubleClick

        ' Grouped text with repeats is shown one number per line by splitting on "-"; ungrouped
        ' text is split on spaces.
        If InStr(Lista.FocusedItem.SubItems(3).Text, "º") > 0 Then
            MsgBox(Replace(Lista.FocusedItem.SubItems(3).Text, "-", vbCrLf), MsgBoxStyle.OkOnly, SoftTitulo)

        ElseIf InStr(Lista.FocusedItem.SubItems(3).Text, "[") > 0 Then

            MsgBox(Replace(Lista.FocusedItem.SubItems(3).Text, " ", vbCrLf), MsgBoxStyle.OkOnly, SoftTitulo)

        End If

    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click

        Dim Texto As String

        ' Text explaining the Pertence (P) and Intersecção (I) columns and the Trocar switch.
        Texto = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf

        Texto += ">> O objetivo desta análise é verificar a repetição do concurso anterior em relação ao concurso atual. Para alternar os concursos analisados (sorteio ou espelho), clique em Trocar." & vbCrLf

        Texto += ">> Caso escolha mais de um concurso anterior para analisar é somado os resultados." & vbCrLf

        Texto += ">> Pertence (P): quantos números pertencem aos concursos anteriores. Exemplo: se no concurso 100 exibe-se Pertence 5 significa que 5 números do concurso anterior estão no concurso 100." & vbCrLf

        Texto += ">> Interesecção (I): para um concurso anterior não há significado prático. Quando considerar mais de um concurso significa quantos números dos concursos anteriores estão repetidos entre si. A porcentagem é relativa ao total de números da loteria."

        MsgBox(Texto, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")

    End Sub
End Class
