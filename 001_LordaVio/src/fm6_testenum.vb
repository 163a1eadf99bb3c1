' Loads a saved file of number combinations, builds every variant that replaces exactly one number
' with a number not already in the combination, and scores each variant against the contests
' checked in ListaC. Abrir fills ArqCombs from the file. bAbrir_Click calls Abrir and expands each
' combination into rows of ArqCM. bTeste_Click runs that whole stage, then fills the score columns
' of ArqCM and hands the threshold to InserirLista, which shows the qualifying rows. The shared
' Parar flag is read after Application.DoEvents in the long loops, so a second click on the
' toggled button can stop the work.
Imports System.IO

Public Class fm6_testenum
    ''' <summary>
    ''' Key received by the constructor and passed back to mdVariaveis.Formulario.DestruirChave when
    ''' the form closes.
    ''' </summary>
    Private nC As Long = 0
    Private Sub fm6_testenum_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub
    Public Sub New(NumeroChave As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub
    ''' <summary>
    ''' Combinations read from the file, stored from index 1; index 0 is not used.
    ''' </summary>
    Private ArqCombs() As String = {}
    ''' <summary>
    ''' Rows of variants, one per column from index 1: row 0 is the label, row 1 the combination
    ''' text, row 2 the score and row 3 the hit breakdown.
    ''' </summary>
    Private ArqCM(3, 0) As String
    ''' <summary>
    ''' iMod is the number of one-number variants per combination; ArqCMi is the last used column of
    ''' ArqCM.
    ''' </summary>
    Private iMod, ArqCMi As Long
    Public Sub Abrir()
        If dArquivo.SelectedIndex < 0 Then Exit Sub

        Dim NCombs As Long, Conteudo As String, ini As DateTime = DateTime.Now, NC As Integer = 100
        ReDim ArqCombs(0)


        ' The first field of the file is the total count, followed by one combination per field
        ' until EOF or the "#INFS#" marker.
        FileOpen(5, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Try
            Conteudo = ""
            Input(5, Conteudo)
            Dim TCombs As Long = Conteudo
            PB.Value = 0
            lCombs.Text = TCombs
            Dim NC2 As Long

            ' The limit keeps TCombs within the Integer range that PB.Maximum accepts.
            If TCombs > Integer.MaxValue Then
                MsgBox("A quantidade de combinações é muito grande para abrir na análise.", MsgBoxStyle.Information, SoftTitulo)
            Else
                PB.Maximum = TCombs
                ReDim ArqCombs(TCombs)
                Conteudo = ""
                NC2 = 0

                While Not EOF(5)
                    Input(5, Conteudo)
                    If Conteudo = "#INFS#" Then
                        Exit While
                    End If
                    NC2 += 1
                    ArqCombs(NC2) = Conteudo
                    NCombs += 1
                    ' NC is the batch size between screen updates.
                    If NCombs >= NC Then
                        Try
                            ' A value past PB.Maximum raises an exception here; the empty Catch
                            ' discards it, so the load goes on.
                            PB.Value += NCombs
                            lCombs.Text = "[Carregar] " & Format(NC2, "###,###,###,##0") & "/" & Format(TCombs, "###,###,###,##0")
                        Catch ex As Exception

                        End Try

                        ' When a batch took under 350 ms the next batch is 97 larger, otherwise 97
                        ' smaller. Starting at 100, two slow batches give 3 and then -94, which is
                        ' reset to 50.
                        If (DateTime.Now.Ticks - ini.Ticks) / TimeSpan.TicksPerMillisecond < 350 Then
                            NC += 97
                        Else
                            NC -= 97
                            If NC < 0 Then NC = 50
                        End If
                        ' The rate assumes each batch takes about 0.35 s: NC = 397 shows 1,134
                        ' combs/s.
                        lCombs.Text += " [" & Format(NC / 0.35, "###,###,###,##0") & " combs/s]"
                        ini = DateTime.Now
                        NCombs = 0
                        Application.DoEvents()
                        Threading.Thread.Sleep(1)
                        ' The check comes after DoEvents, so a "Parar" click handled during
                        ' DoEvents ends the loop.
                        If Parar Then Exit While
                    End If
                End While
            End If
            ' UBound of the split equals the count k of numbers, because the text ends with "|".
            ' Each of the k positions can take any of the NTotal - k numbers that are not in the
            ' combination, so k = 6 and NTotal = 60 give 6 * 54 = 324.
            If NC2 > 0 Then iMod = (UBound(Split(ArqCombs(1), "|")) * (Loteria.NTotal - UBound(Split(ArqCombs(1), "|"))))

            Try
                PB.Value += NCombs
                lCombs.Text = Format(NC2, "###,###,###,##0") & "/" & Format(TCombs, "###,###,###,##0")
            Catch ex As Exception

            End Try
        Finally
            FileClose(5)
        End Try
    End Sub
    Private Parar As Boolean = False
    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        If bAbrir.Text = "Parar" Then
            Parar = True
            bAbrir.Text = "Abrir"
            Exit Sub
        End If

        bAbrir.Text = "Parar"
        Parar = False
        Lista.Items.Clear()
        Abrir()

        Dim NC3 As Integer

        Dim NCombs As Long

        Dim arr(), arr2() As String, stext As String, tte As String, n1, n2, n3 As Integer
        Dim ini As DateTime = DateTime.Now, NC As Integer = 100
        If UBound(ArqCombs) >= 0 Then
            ' Each combination needs one original row plus iMod variants. With 10 combinations and
            ' iMod = 324, columns 1 to 3,250 are filled.
            ReDim ArqCM(3, ((UBound(ArqCombs) * iMod) + UBound(ArqCombs)))
            PB.Value = 0

            ArqCMi = 0
            For NC3 = 1 To UBound(ArqCombs)
                If Parar Then Exit For
                arr = Split(ArqCombs(NC3), "|")
                ArqCMi += 1
                ArqCM(0, ArqCMi) = "[" & NC3 & "] Original"
                ArqCM(1, ArqCMi) = ArqCombs(NC3)
                ArqCM(2, ArqCMi) = 0
                ArqCM(3, ArqCMi) = "-"
                ' The last split element comes after the final "|" and is not a number position.
                For n1 = 0 To UBound(arr) - 1
                    ' Each position starts from a fresh copy of the original, so every variant
                    ' differs from it in one number only.
                    arr2 = arr.Clone
                    tte = arr2(n1)
                    For n2 = 1 To Loteria.NTotal
                        arr2(n1) = Format(n2, "00")
                        If arr2(n1) = tte Then Continue For

                        stext = ""
                        ' A candidate already present at another position is skipped through prx.
                        ' For 01|05|09|, changing 01 skips 01, 05 and 09, leaving NTotal - 3
                        ' variants, which matches iMod.
                        For n3 = 0 To arr2.Length - 2
                            If arr2(n1) = arr2(n3) And Not n1 = n3 Then GoTo prx
                            stext += arr2(n3) & "|"
                        Next
                        ArqCMi += 1
                        ArqCM(0, ArqCMi) = "[" & NC3 & "] " & tte & " > " & arr2(n1)
                        ArqCM(1, ArqCMi) = stext
                        ArqCM(2, ArqCMi) = 0
                        ArqCM(3, ArqCMi) = "-"
prx:
                    Next
                Next

                NCombs += 1
                If NCombs >= NC Then
                    Try
                        PB.Value += NCombs
                        lCombs.Text = "[Modificar] " & Format(NC3, "###,###,###,##0") & "/" & Format(PB.Maximum, "###,###,###,##0")
                    Catch ex As Exception

                    End Try
                    Dim NDT = DateTime.Now

                    If (NDT.Ticks - ini.Ticks) / TimeSpan.TicksPerMillisecond < 350 Then
                        NC += 97
                    Else
                        NC -= 97
                        If NC <= 0 Then NC = 97
                    End If
                    lCombs.Text += " [" & Format(NC / 0.35, "###,###,###,##0") & " combs/s]"

                    ini = DateTime.Now
                    NCombs = 0
                    Application.DoEvents()
                    Threading.Thread.Sleep(1)
                End If
            Next
        End If
        PB.Value = PB.Maximum
        ' The score count stays "aguardando" until bTeste_Click fills the scores.
        lCombs.Text = UBound(ArqCombs) & " - TN: " & ArqCMi & " - TN Score: aguardando"

        bAbrir.Text = "Abrir"
    End Sub

    Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click
        dArquivo.Items.Clear()
        ' Only files whose names contain Loteria.Prefixo and end with ExtSoftware are listed.
        Dim Arquivos() As String = Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For I = 0 To Arquivos.Length - 1
            dArquivo.Items.Add(Path.GetFileName(Arquivos(I)))
        Next
    End Sub

    Private Sub lConsUlt_Click(sender As Object, e As EventArgs) Handles lConsUlt.Click
        ListaC.Items.Clear()
        Dim I As Integer
        ' Contests are added newest first, so the first dUC.Value items are the most recent ones.
        For I = Loteria.UltConc To 1 Step -1
            ListaC.Items.Add(I)
        Next
        dUC.Maximum = Loteria.UltConc
        dUC_ValueChanged(sender, e)
    End Sub

    Private Sub dUC_ValueChanged(sender As Object, e As EventArgs) Handles dUC.ValueChanged
        If dUC.Value > ListaC.Items.Count Then Exit Sub
        Dim I As Integer
        For I = 0 To ListaC.CheckedItems.Count - 1
            ' Each uncheck removes an entry from CheckedIndices, so index 0 always refers to the
            ' next checked item.
            ListaC.SetItemChecked(ListaC.CheckedIndices(0), False)
        Next
        For I = 0 To dUC.Value - 1
            ListaC.SetItemChecked(I, True)
        Next
    End Sub

    Private Sub fm6_testenum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The contest list must exist before dUC_ValueChanged can check items in it.
        lConsUlt_Click(sender, e)
        lAtt_Click(sender, e)
    End Sub


    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim text As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf
        text += ">> Esta ferramenta faz a mudança de cada número da combinação e possibilita o teste de score para esta nova configuração. Desta forma é possível verificar qual número seria melhor para a sua combinação." & vbCrLf
        text += ">> Similar ao processo da análise 'Score progressivo'"
        MsgBox(text, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub

    Private Sub bTeste_Click(sender As Object, e As EventArgs) Handles bTeste.Click
        If bTeste.Text = "Parar" Then
            Parar = True
            bTeste.Text = "Realizar teste de score"
            bAbrir.Enabled = True
            Exit Sub
        End If
        ' The file is reloaded and the variants are rebuilt before every score test, so ArqCM rows
        ' start with score 0.
        bAbrir_Click(sender, e)

        bTeste.Text = "Parar"
        bAbrir.Enabled = False
        Parar = False
        Dim TSoma As Double, smax As Double = 0, MBase(Loteria.Sto) As Double
        Dim i, i2, ii, NP As Integer

        Dim ArrS(), ArrV() As String
        PB.Value = 0
        PB.Maximum = ArqCMi
        Dim NC3 As Integer, NCombs As Long, ini As DateTime = DateTime.Now, NC As Integer = 100
        For NC3 = 1 To ArqCMi
            ' MBase(n) counts the checked contests that share exactly n numbers with the variant.
            ReDim MBase(Loteria.Sto)
            ' Sorting puts the empty element that follows the final "|" at index 0: "05|01|"
            ' becomes "", "01", "05". That is why i2 starts at 1.
            ArrS = Split(ArqCM(1, NC3), "|") : Array.Sort(ArrS)
            For i = 0 To ListaC.CheckedItems.Count - 1
                ArrV = Split(Loteria.ConcursosOC(ListaC.CheckedItems(i)), "|")
                NP = 0
                For i2 = 1 To ArrS.Length - 1
                    ' The last element of the contest's split is left out of the comparison.
                    For ii = 0 To ArrV.Length - 2
                        If ArrS(i2) = ArrV(ii) Then
                            NP += 1
                            Exit For
                        End If
                    Next
                Next
                ' Contests with fewer than Loteria.MnSto hits add nothing to the score.
                If NP < Loteria.MnSto Then Continue For
                MBase(NP) += 1
            Next

            Dim ts As String = ""
            TSoma = 0
            For i = Loteria.MnSto To Loteria.Sto
                ' Hits are weighted by their count. With MnSto = 4, two contests with 4 hits and
                ' one with 5 give 4*2 + 5 = 13 and "A4[2] A5[1] ".
                TSoma += i * MBase(i)
                If Not MBase(i) <= 0 Then ts += "A" & i & "[" & MBase(i) & "] "
            Next

            ArqCM(2, NC3) = TSoma
            ArqCM(3, NC3) = ts
            If smax < TSoma Then smax = TSoma

            NCombs += 1
            If NCombs >= NC Then
                Try
                    PB.Value += NCombs
                    lCombs.Text = "[Score] " & PB.Value & "/" & PB.Maximum
                Catch ex As Exception

                End Try

                If (DateTime.Now.Ticks - ini.Ticks) / TimeSpan.TicksPerMillisecond < 350 Then
                    NC += 97
                Else
                    NC -= 97
                    If NC <= 0 Then NC = 97
                End If
                lCombs.Text += " [" & Format(NC / 0.35, "###,###,###,##0") & " combs/s]"

                ini = DateTime.Now
                NCombs = 0
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            End If
            If Parar Then Exit For
        Next
        ' The list threshold is 10% of the best score. smax = 137 gives 13.7, which becomes 14
        ' when passed to the Long parameter.
        smax = smax * 0.1
        If Parar Then Lista.Items.Clear() Else InserirLista(smax)
        bAbrir.Enabled = True
        bTeste.Text = "Realizar teste de score"

        PB.Value = PB.Maximum
        lCombs.Text = UBound(ArqCombs) & " - TN: " & ArqCMi & " - TN Score: " & Lista.Items.Count
    End Sub

    Public Sub InserirLista(ScoreMin As Long)
        Dim ini As DateTime = DateTime.Now, NC As Integer = 100
        Lista.Visible = False
        lAguarde.Visible = True
        PB.Value = 0
        PB.Maximum = ArqCMi
        Dim NC3, NCombs As Long
        Application.DoEvents()
        For NC3 = 1 To ArqCMi
            ' Only rows with a score of at least ScoreMin and above 0 are shown. The score is
            ' stored as text, and the comparison converts it to a number.
            If Not (ArqCM(2, NC3) < ScoreMin Or ArqCM(2, NC3) = 0) Then
                Dim Item As New ListViewItem(ArqCM(0, NC3))
                Item.SubItems.Add(ArqCM(1, NC3))
                Item.SubItems.Add(ArqCM(2, NC3))
                Item.SubItems.Add(ArqCM(3, NC3))
                Try
                    Lista.Items.AddRange(New ListViewItem() {Item})
                Catch ex As Exception
                    ' The message gives the position reached and its share of ArqCMi as a
                    ' percentage.
                    MsgBox("A quantidade de combinações é muito grande para abrir na análise. Foram abertas: " & NC3 & " (" & Format((NC3 / ArqCMi) * 100, "0.00") & ")", MsgBoxStyle.Information, SoftTitulo)
                    Exit For
                End Try
            End If


            NCombs += 1
            If NCombs >= NC Then
                Try
                    PB.Value += NCombs
                    lCombs.Text = "[Lista] " & PB.Value & "/" & PB.Maximum
                Catch ex As Exception

                End Try

                If (DateTime.Now.Ticks - ini.Ticks) / TimeSpan.TicksPerMillisecond < 350 Then
                    NC += 97
                Else
                    NC -= 97
                    If NC <= 0 Then NC = 97
                End If

                lCombs.Text += " [" & Format(NC / 0.35, "###,###,###,##0") & " combs/s]"
                ini = DateTime.Now
                NCombs = 0
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            End If
            If Parar Then Exit For
        Next
        Lista.Sorting = SortOrder.Descending
        ' Column 2 is the score subitem passed to OrgColuna_Integer.
        Lista.ListViewItemSorter = New OrgColuna_Integer(2)
        Lista.Sorting = SortOrder.None
        Lista.Visible = True
        lAguarde.Visible = False
    End Sub
End Class
