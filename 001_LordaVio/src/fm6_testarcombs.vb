''' <summary>
''' Scores saved combination files against past lottery draws. On load, the draw list is filled
''' newest first and the spin box checks the latest draws, while the file list is read from the
''' combinations folder. Testing reads each checked file and counts, for every combination, how many
''' numbers match each checked draw. It tallies the hit counts that reach the minimum and adds one
''' row per file with a weighted score. The same button starts and stops the run: DoEvents lets a
''' second click change its caption, which the loop checks after each file, and the key number given
''' to the constructor is released when the form closes.
''' </summary>
Public Class fm6_testarcombs
    ''' <summary>
    ''' Key number kept so the Closed handler can release the same key the caller supplied.
    ''' </summary>
    Dim nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        ' A chamada a InitializeComponent é solicitada pelo Windows Form Designer.
        InitializeComponent()
        nC = NumeroChave 'carrega o número da chave ao iniciar o form.
    End Sub

    Private Sub fm6_testarcombs_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'destrói a chave de controle:
        mdVariaveis.Formulario.DestruirChave(nC)

    End Sub

    Private Sub fm6_testarcombs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The draw list is filled first so the spin box maximum and the checked draws are in place
        ' before any test.
        lConsUlt_Click(sender, e)
        lAtt_Click(sender, e)
    End Sub

    Private Sub lConsUlt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lConsUlt.Click
        Dim i As Integer

        ListaC.Items.Clear()
        ' Added newest first, so index 0 holds the latest draw and index i holds draw UltConc - i;
        ' the test button relies on item 0 to detect a stale list.
        For i = mdVariaveis.Loteria.UltConc To 1 Step -1
            ListaC.Items.Add(i)
        Next

        dUC.Maximum = mdVariaveis.Loteria.UltConc

        ' Re-applies the current spin box value so the checked draws match the rebuilt list.
        dUC_ValueChanged(sender, e)
    End Sub

    Private Sub lAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lAtt.Click
        Dim sArqs As String()
        Dim i As Integer

        ckArquivos.Items.Clear()

        ' The pattern keeps files whose name contains the lottery prefix and ends with the
        ' software extension; only names are listed, so testing rebuilds the full path from
        ' DirCombs.
        sArqs = System.IO.Directory.GetFiles(mdVariaveis.DirCombs, "*" & mdVariaveis.Loteria.Prefixo & "*" & mdVariaveis.ExtSoftware)

        For i = 0 To sArqs.Length - 1
            ckArquivos.Items.Add(System.IO.Path.GetFileName(sArqs(i)))
        Next

    End Sub

    Private Sub dUC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dUC.ValueChanged
        Dim i As Integer

        ' Checking more items than the list holds would throw, so the selection is left unchanged
        ' in that case.
        If ListaC.Items.Count < Me.dUC.Value Then
            Exit Sub
        End If

        For i = 0 To ListaC.CheckedItems.Count - 1
            ' Unchecking CheckedIndices(0) on each pass works because the checked collection
            ' shrinks after every uncheck, while the loop count was fixed on entry.
            ListaC.SetItemChecked(ListaC.CheckedIndices(0), False)
        Next

        ' Checks the first Value items, which are the newest draws; for example, UltConc 2000 and
        ' Value 10 check draws 2000 down to 1991.
        For i = 0 To Me.dUC.Value - 1
            ListaC.SetItemChecked(i, True)
        Next

    End Sub

    Private Sub bCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCarregar.Click
        Dim i, p, q, m, ic, ia, ac As Integer
        Dim sGrAp(), sAr() As String
        Dim sGr() As Integer
        Dim sC, sA As String
        Dim soma_tt, k As Double
        Dim LItem As ListViewItem

        If Me.ckArquivos.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        ' Item 0 is the newest draw listed; if a newer draw has been loaded since, the list is
        ' rebuilt before testing.
        If mdVariaveis.Loteria.UltConc <> Me.ListaC.Items(0) Then
            MsgBox("Será atualizado a lista de concursos, afim de condizer com o concurso atual.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, mdVariaveis.SoftTitulo)
            lConsUlt_Click(sender, e)
        End If

        ' Reached during a run through DoEvents: setting the caption back to Testar is what ends
        ' the outer loop after the current file.
        If Me.bCarregar.Text = "Parar" Then
            Me.bCarregar.Text = "Testar"
            mdGeral.fObjPA(False)
        Else
            ReDim sGr(mdVariaveis.Loteria.Sto)
            mdGeral.fObjPA(True)
            Me.bCarregar.Text = "Parar"

            Lista.Items.Clear()

            sC = ""
            sA = ""

            PBg.Value = 0
            PBg.Maximum = Me.ckArquivos.CheckedItems.Count

            For i = 0 To Me.ckArquivos.CheckedItems.Count - 1

                'zera a quantidade de acertos:
                ReDim sGr(mdVariaveis.Loteria.Sto)
                'abre o arquivo:
                FileOpen(42, mdVariaveis.DirCombs & "\" & CStr(Me.ckArquivos.CheckedItems(i)), OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
                Try
                    Me.PBg.Value += 1
                    Application.DoEvents()

                    Input(42, sC)
                    ' The first value in each file is its combination count, later shown after C:
                    ' and used as the score divisor.
                    k = sC

                    'lê as combinações totais até o fim do arquivo
                    Do While Not EOF(42)

                        Input(42, sC)

                        ' The #INFS# marker ends the combinations, so anything after it is not
                        ' read.
                        If sC = "#INFS#" Then
                            Exit Do
                        End If

                        p += 1 'avançar o progresso

                        sAr = Split(sC, "|") 'armazena a combinação 'fecha'

                        'encontrando o somatório de acertos:
                        For q = 0 To Me.ListaC.CheckedItems.Count - 1

                            m = Me.Lista.Items.Count - 1
                            sGrAp = Split(mdVariaveis.Loteria.ConcursosOC(CInt(Me.ListaC.CheckedItems(q))), "|")
                            ac = 0

                            'identifica quantos números se repetem:
                            For ic = 0 To sAr.Length - 2
                                ' Both loops stop one short of the last split piece, so the final
                                ' field is never compared; Exit For stops at the first match, so
                                ' each number counts once.
                                For ia = 0 To sGrAp.Length - 2
                                    If sAr(ic) = sGrAp(ia) Then
                                        'achou
                                        ac += 1
                                        Exit For
                                    End If
                                Next
                            Next


                            ' Only hit counts from MnSto upward are tallied; sGr is indexed by hit
                            ' count, with indices 0 to Sto.
                            If ac >= mdVariaveis.Loteria.MnSto Then
                                'somar um na quantidade de acertos da combinação atual:
                                sGr(ac) += 1
                            End If

                        Next

                    Loop

                Finally
                    FileClose(42) 'fecha o arquivo aberto.
                End Try

                LItem = New ListViewItem(CStr(Me.ckArquivos.CheckedItems(i)))

                sC = "C:" & k & " | "

                soma_tt = 0

                For m = mdVariaveis.Loteria.MnSto To mdVariaveis.Loteria.Sto

                    If sGr(m) > 0 Then
                        sC &= "A" & m & "[" & sGr(m) & "] "
                    End If
                    ' The score weights each tally by its hit count: with k = 10, sGr(11) = 3 and
                    ' sGr(12) = 1, the total is 45, and dividing it by k gives 4.500.
                    soma_tt += m * sGr(m)

                Next

                soma_tt = soma_tt / k

                LItem.SubItems.Add(sC)
                LItem.SubItems.Add(Format(soma_tt, "0.000"))

                ' Inserting at index 0 puts the latest file on top until the final sort.
                Lista.Items.Insert(0, LItem)

                If Me.bCarregar.Text = "Testar" Then
                    Exit For
                End If

            Next

            PBg.Value = PBg.Maximum

            Lista.Visible = True
            Me.bCarregar.Text = "Testar"
            Me.Lista.Sorting = SortOrder.Descending
            ' Assigning a sorter makes the ListView sort, here keyed on column index 2, the score
            ' subitem.
            Me.Lista.ListViewItemSorter = New OrgColuna_Integer(2)
            Me.Lista.Sorting = SortOrder.None

            mdGeral.fObjPA(False)
        End If
    End Sub


    Private Sub bSelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSelecionar.Click

        Dim i As Integer
        For i = 0 To ckArquivos.Items.Count - 1
            ' Checks every listed file so that one test run covers all of them.
            ckArquivos.SetItemChecked(i, True)
        Next
    End Sub


    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        Dim msg As String

        msg = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & Chr(13) & Chr(10)
        msg &= ">> Esta ferramenta testa várias combinações utilizando o sistema de Score, ideal para verificar a vantagem entre algumas apostas produzidas pelo sistema." & Chr(13) & Chr(10)
        msg &= ">> A maior pontuação é teoricamente a combinação com melhor custo-benefício. Ou seja, produzem mais acertos com quantidades menores de cartões entre os concursos anteriores."

        MsgBox(msg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Ajuda do ARFpg Loterias")
    End Sub
End Class
