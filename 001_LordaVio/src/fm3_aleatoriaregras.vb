''' <summary>
''' Generates random lottery combinations that keep the checked fixed numbers and skip combinations
''' with forbidden numbers, either in a given position or in any position. Each run writes one or
''' more files in DirCombs. Load fills the two checklists and can restore a saved setup from
''' Formulario.Chave(nC), and may start a run at once. bProcessar_Click does the generating and also
''' serves as the stop button through PararProcesso. Check changes go through a one-shot timer to
''' Escolhidos, which rebuilds the summary label and the lDesdobramento text used in file names.
''' </summary>
Public Class fm3_aleatoriaregras

    ''' <summary>
    ''' Key of this form's Formulario.Chave entry; Load reads the saved setup from it and Closed
    ''' releases it.
    ''' </summary>
    Private nC As Long = 0
    Private Sub fm3_aleatoriaregras_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    ''' <summary>
    ''' Set only by the stop confirmation; the generating loop sees it because it calls
    ''' Application.DoEvents, and it is cleared again once the current file is closed.
    ''' </summary>
    Private PararProcesso As Boolean = False
    Private bNG(100) As Integer
    Private QM As Integer

    Public Sub New(ByVal NumeroChave As Long)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave

    End Sub

    Private Sub fm3_aleatoriaregras_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i, j As Integer, bs() As String

        ' A ListaNF item's index is its number minus one, which the restore code below relies on.
        For i = 1 To Loteria.NTotal
            ListaNF.Items.Add(Format(i, "00"))
        Next i

        ' One block of NTotal items per position 0 to QtdMarca, so the item for position c and
        ' number n sits at c*NTotal + n - 1. Position 00 forbids a number in every position. The
        ' text "C:cc - N:nn" puts cc at characters 2-3 and nn at 9-10, the offsets Substring reads
        ' elsewhere.
        For j = 0 To Loteria.QtdMarca
            For i = 1 To Loteria.NTotal
                ListaNPC.Items.Add("C:" & Format(j, "00") & " - N:" & Format(i, "00"))
            Next i
        Next j

        ' A non-empty InfC3 (maximum combinations) marks a saved setup. InfC1 and InfC2 are
        ' pipe-terminated lists, so the loops stop at Length-2 to skip the empty element after the
        ' last pipe.
        If Formulario.Chave(nC).InfC3 <> "" Then

            'Setar os valores configurados
            Try
                bs = Split(Formulario.Chave(nC).InfC1, "|")
                For i = 0 To bs.Length - 2
                    ListaNF.SelectedIndex = CDbl(bs(i)) - 1
                    ListaNF.SetItemChecked(CDbl(bs(i)) - 1, True)
                Next i
                bs = Split(Formulario.Chave(nC).InfC2, "|")
                For i = 0 To ListaNPC.Items.Count - 1
                    For j = 0 To bs.Length - 2
                        If bs(j) = ListaNPC.Items(i) Then ListaNPC.SetItemChecked(i, True)
                    Next j
                Next i

                dMaxCombs.Value = CDec(Formulario.Chave(nC).InfC3)

                'Auto start
                If Formulario.Chave(nC).InfC4 = "*" Then
                    ' The autostart runs the whole generation inside Load, before the form is
                    ' first shown.
                    bProcessar_Click(sender, e)
                End If

            Catch ex As Exception
                MsgBox("Não foi possivel montar a configuração", vbCritical, SoftTitulo)
            End Try
        End If

        'Calcula os escolhidos
        TempoEscolhidos.Enabled = True

    End Sub

    Private Sub bProcessar_Click(sender As Object, e As EventArgs) Handles bProcessar.Click
        Dim i, j, sw, cnp, nArq, CS, QM As Integer, C1, C2, L2 As String
        Dim DelT As TimeSpan
        Dim bs() As String, CC() As String, NumBs() As String
        Dim PT As Date, Verif As Boolean = False, FileLast As String

        Dim L3 As Long
        Dim Tot2 As Integer, nmult As Integer

        ' The same button starts and stops, told apart by its caption.
        If UCase(bProcessar.Text) = "PARAR PROCESSO" Then
            If MsgBox("Tem certeza que deseja parar o processo?", vbQuestion + vbYesNo + vbDefaultButton2, SoftTitulo) = MsgBoxResult.Yes Then PararProcesso = True
        Else

            'Anti-ñ-gerar-comb-valida
            If ckVrfCombRep.Checked = False And (dMaxCombs.Value * dRepetir.Value > dMaxCombs.Maximum) Then
                ' When ckVrfCombRep is unchecked, CC is never cleared between files, so all files
                ' together must fit in its Maximum slots. For example, Maximum 1000, MaxCombs 300
                ' and Repetir 5 give 1000\300 = 3, and 900 fits.
                dRepetir.Value = dMaxCombs.Maximum \ dMaxCombs.Value
                Do While dMaxCombs.Value * dRepetir.Value > dMaxCombs.Maximum
                    dRepetir.Value -= 1
                Loop
            End If

            PT = Date.Now
            ' The number of attempts between screen refreshes, recalibrated below.
            nmult = 10000

            ReDim NumBs(Loteria.QtdMarca)
            ' Slot 0 of CC stays unused; accepted combinations fill 1 to CS, and the first empty
            ' slot ends the duplicate search.
            ReDim CC(CInt(dMaxCombs.Maximum))
            C1 = ""

            For i = 0 To ListaNF.CheckedItems.Count - 1
                C1 = C1 & ListaNF.CheckedItems(i) & "|"
            Next i
            ' The count still to draw after the fixed numbers, e.g. 6 marks with 2 fixed gives 4.
            ' This local hides the field of the same name.
            QM = Loteria.QtdMarca - ListaNF.CheckedItems.Count

            For i = 0 To ListaNPC.CheckedItems.Count - 1
                C2 = ListaNPC.CheckedItems(i).ToString.Substring(2, 2)
                ' NumBs(c) gathers the forbidden numbers for position c as "nn|" tokens, the text
                ' "03" being converted to index 3. NumBs(0) holds those forbidden everywhere.
                NumBs(C2) &= ListaNPC.CheckedItems(i).ToString.Substring(9, 2) & "|"
            Next i

            bProcessar.Text = "Parar processo"
            FileLast = "*"

            For nArq = 1 To dRepetir.Value
                cnp = 0

                If ckVrfCombRep.Checked Then
                    ' Checked: CC is emptied per file, so duplicates are only rejected within one
                    ' file. Unchecked: they are rejected across the whole run.
                    ReDim CC(CC.Length - 1)
                    CS = 0
                End If

                ' The name joins the prefix, the lDesdobramento summary and the current file count
                ' of DirCombs.
                FileLast = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Aleatorio[" & lDesdobramento.Text & "]_", System.IO.Directory.GetFiles(DirCombs).Length, "000")
                FileOpen(4, DirCombs & FileLast, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
                ' Ten-digit placeholder, overwritten with the real count once the file is done.
                WriteLine(4, "0000000000")

                lArquivo.Text = FileLast

                Randomize()

                Do
                    C2 = C1
                    'Pegando aleatorio sem repetir
                    For i = 1 To QM
Sortear:
                        ' Counts draws since the last accepted combination; at 100000 the file's
                        ' loop ends when the rules cannot be met.
                        Tot2 += 1
                        If Tot2 = 100000 Then Exit Do
                        L2 = Format((Int(Rnd() * Loteria.NTotal) + 1), "00") & "|"
                        ' Every token is two digits plus a pipe, so a match on "nn|" is always a
                        ' whole token; a number already present is drawn again.
                        If InStr(C2, L2) > 0 Then GoTo Sortear
                        C2 = C2 & L2
                    Next i

                    'Aletorio -> Crescente
                    bs = Split(C2, "|")
                    C2 = ""
                    ' Splitting the pipe-terminated string leaves an empty element, which sorts
                    ' first; zero padding makes the string order numeric. For example, "17|05|"
                    ' sorts to "", "05", "17".
                    Array.Sort(bs)

                    'Verifica rapidamente repetição, comparando com a posição anterior
                    bs(0) = 0
                    ' After sorting, bs(j) is the j-th smallest number, so j is the position
                    ' checked against NumBs(j). bs(0) was set to "0" to replace the empty element.
                    For j = 1 To bs.Length - 1
                        If bs(j) = bs(j - 1) Then GoTo Proximo
                        ' Rejected combinations are counted in sw and shown as "Filtrados".
                        If InStr(NumBs(j), bs(j) & "|") > 0 Then
                            sw += 1
                            GoTo Proximo
                        End If
                        If InStr(NumBs(0), bs(j) & "|") > 0 Then
                            sw += 1
                            GoTo Proximo
                        End If
                        C2 = C2 & bs(j) & "|"
                    Next j

                    'Caso já tenha sair anteriormente
                    For i = 1 To CC.Length - 1
                        If CC(i) = C2 Then GoTo Proximo
                        If CC(i) = "" Then Exit For
                    Next i

                    'Adicionado a array CC
                    CS += 1
                    ' CS indexes CC across the files sharing it, while cnp counts this file only.
                    CC(CS) = C2
                    cnp += 1
                    Tot2 = 0

                    'Só para controle de quantidade
                    WriteLine(4, C2)

                    C2 = Replace(C2, "100", "00")

Proximo:
                    L3 += 1
                    ' Every attempt, accepted or not, reaches this point, so L3 counts attempts.
                    If L3 >= nmult Then
                        Try
                            lArquivo.Text = FileLast & " (Filtrados: " & Format(sw, "###,###,###,##0") & ")"
                            lUltComb.Text = Replace(C2, "|", "-")
                        Catch exx As Exception

                        End Try

                        If Verif = False Then
                            DelT = Date.Now - PT
                            If DelT.TotalSeconds < 0.75 Then
                                nmult += 1
                                ' Until one interval lasts over 0.75 s, nmult is rescaled to about
                                ' 0.8 s of work. For example, 10000 attempts in 0.1 s give (10001
                                ' / 0.1) * 0.8 = 80008. Verif then freezes it.
                                If DelT.TotalSeconds > 0 Then nmult = nmult / DelT.TotalSeconds * 0.8
                            ElseIf DelT.TotalSeconds > 0.75 Then
                                Verif = True
                            End If
                        End If

                        lQtdComb.Text = Format(cnp, "###,###,###,##0")
                        lQtdComb.Text &= " #" & nArq & "#  [" & Format(L3, "###,###,###,##0") & " combs/s]"
                        PT = Date.Now
                        L3 = 0
                        ' Lets the stop click and the label repaints be handled while the loop
                        ' runs on the UI thread.
                        Application.DoEvents()
                        Threading.Thread.Sleep(1)
                    End If

                    If PararProcesso Or cnp >= dMaxCombs.Value Then
                        Exit Do
                    End If
                Loop

                Try
                    lQtdComb.Text = Format(cnp, "###,###,###,##0") & " (Valor atual: R$ " & Format(cnp * Loteria.VlAposta, "###,###,##0.00") & ")"
                    lUltComb.Text = Replace(C2, "|", "-")
                Catch ex As Exception
                    lUltComb.Text = "*"
                End Try

                ' The count is patched at the start of the file. It has the same width as the
                ' placeholder, so no later line is overwritten, and the saved position puts the
                ' trailer after the combinations.
                i = Seek(4)
                Seek(4, 1)
                WriteLine(4, Format(cnp, "0000000000"))
                Seek(4, i)

                ' Trailer: a marker, the method name, the time, the fixed list and the checked
                ' ListaNPC texts, in the same pipe form Load restores.
                WriteLine(4, "#INFS#")
                WriteLine(4, "AleatorioRegras")
                WriteLine(4, Date.Now)
                WriteLine(4, C1)
                C2 = ""
                For i = 0 To ListaNPC.CheckedItems.Count - 1
                    C2 = C2 & ListaNPC.CheckedItems(i) & "|"
                Next i
                WriteLine(4, C2)
                FileClose(4)

                If PararProcesso Then
                    bProcessar.Text = "Iniciar processo"
                    PararProcesso = False
                    Exit For
                End If

            Next nArq

            bProcessar.Text = "Iniciar processo"
            PararProcesso = False
            If dRepetir.Value > 1 Then
                lArquivo.Text = "Vários"
                MsgBox("Processo concluido com sucesso. Realizados " & nArq - 1 & " arquivos de combinações" & vbCrLf & Date.Now, vbInformation, SoftTitulo)
            Else
                ' A single file with no combinations is deleted instead of offered for renaming.
                If cnp = 0 Then
                    'Apaga o arquivo com 0 combinações
                    Try
                        System.IO.File.Delete(DirCombs & FileLast)
                    Catch ex As Exception

                    End Try

                    MsgBox("Processo concluido com sucesso, porém sem combinações." & vbCrLf & Date.Now, vbInformation, SoftTitulo)
                Else
                    Do
                        ' Keeping the default name, or an empty answer such as Cancel, leaves the
                        ' file as is. Any other name gets the prefix if missing, plus ExtSoftware,
                        ' and must not exist yet. A failed Rename asks again.
                        C2 = InputBox("Qual o nome que você deseja para esta combinação?" & vbCrLf & vbCrLf & "Total de combinações: " & lQtdComb.Text, SoftTitulo, System.IO.Path.GetFileNameWithoutExtension(FileLast))
                        C2 = Trim(C2)
                        If C2 = System.IO.Path.GetFileNameWithoutExtension(FileLast) Then 'Padrao
                            Exit Do
                        ElseIf Len(C2) <= 0 Then
                            C2 = FileLast
                            Exit Do
                        Else
                            'Completando o nome
                            If InStr(C2, Loteria.Prefixo & "_") = 0 Then C2 = Loteria.Prefixo & "_" & C2
                            C2 &= ExtSoftware

                            If System.IO.File.Exists(DirCombs & C2) Then
                                MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", vbExclamation, SoftTitulo)
                            Else
                                Try
                                    Rename(DirCombs & FileLast, DirCombs & C2)
                                    FileLast = C2
                                Catch ex As Exception
                                    MsgBox("Algo de errado aconteceu, tente novamente.", vbExclamation, SoftTitulo)
                                    GoTo ProximoP
                                End Try
                                Exit Do
                            End If
                        End If
ProximoP:
                    Loop

                    lArquivo.Text = FileLast
                    MsgBox("Processo concluido com sucesso." & vbCrLf & Date.Now & vbCrLf & vbCrLf & "Arquivo: " & C2, vbInformation, SoftTitulo)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the summary from the current checks, grouping forbidden numbers by position with
    ''' the same Substring offsets as bProcessar_Click.
    ''' </summary>
    Public Sub Escolhidos()
        Dim i, j, n As Integer, L As String, NumBs() As String
        ReDim NumBs(Loteria.QtdMarca)

        lEscolhido.Text = "Fixos: "
        For i = 0 To ListaNF.Items.Count - 1
            If ListaNF.GetItemCheckState(i) = CheckState.Checked Then
                lEscolhido.Text &= ListaNF.Items(i) & " "
            End If
        Next i

        For i = 0 To ListaNPC.CheckedItems.Count - 1
            L = ListaNPC.CheckedItems(i).ToString.Substring(2, 2)
            NumBs(L) &= ListaNPC.CheckedItems(i).ToString.Substring(9, 2) & " "
            ' L is compared as a number: n counts the entries forbidden in any position (C:00), j
            ' those tied to one position.
            If L = 0 Then
                n += 1
            Else
                j += 1
            End If
        Next i

        lEscolhido.Text &= vbCrLf & "Proibidos: "
        If NumBs(0) <> "" Then
            lEscolhido.Text &= "[Geral] " & NumBs(0) & "  "
        End If
        For i = 1 To NumBs.Length - 1
            If NumBs(i) <> "" Then
                lEscolhido.Text &= "[C" & i & "] " & NumBs(i) & "  "
            End If
        Next i

        ' The marks, fixed, general and positional counts, e.g. "6-2-3-1"; this text becomes part
        ' of the file name.
        lDesdobramento.Text = Loteria.QtdMarca & "-" & ListaNF.CheckedItems.Count & "-" & n & "-" & j

    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so CheckedItems would still be out of date
    ''' there. This one-shot timer runs Escolhidos after the change.
    ''' </summary>
    Private Sub TempoEscolhidos_Tick(sender As Object, e As EventArgs) Handles TempoEscolhidos.Tick
        Escolhidos()
        TempoEscolhidos.Enabled = False
    End Sub

    Private Sub ListaNF_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaNF.ItemCheck
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub ListaNPC_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaNPC.ItemCheck
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim B As String

        B = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf & _
            ">> Gera combinações aleatórias com a possibilidade de números fixos e bloqueio de" & _
            " números em casas especificas ou em todas as casas (marcar em C00)."

        MsgBox(B, vbInformation, "Ajuda do NorlaVan Loterias")
    End Sub

    Private Sub bEspecial1_Click(sender As Object, e As EventArgs) Handles bEspecial1.Click
        ' nums is indexed as group, position and entry, each from 1; this local nC hides the
        ' field.
        Dim i, j, nC, i1, k, i2 As Integer, C As String, nums(5, Loteria.QtdMarca, Loteria.NTotal) As String, bs() As String

        Try
            ' Clamped to 1 to UltConc; input that is not a number falls back to 1.
            nC = CInt(InputBox("Quantos concursos a partir do último deseja considerar?", SoftTitulo, Loteria.UltConc))
            If nC < 1 Then nC = 1
            If nC > Loteria.UltConc Then nC = Loteria.UltConc
        Catch ex As Exception
            nC = 1
        End Try

        ' A new key carries the inputs to fm2_numcasa, shown minimized. Whatever InfC2 holds after
        ' Show is read back as the result.
        i = Formulario.AdquirirChave
        Formulario.Chave(i).Ativo = True
        Dim NC1 As Object = New fm2_numcasa(i)

        Formulario.Chave(i).InfC1 = 1
        Formulario.Chave(i).InfC2 = "RSC"
        Formulario.Chave(i).InfC3 = CStr(nC)

        NC1.Text = "Buscando..."
        NC1.WindowState = FormWindowState.Minimized
        NC1.Show()

        C = Formulario.Chave(i).InfC2

        NC1.Close()

        bs = Split(C, "|")

        j = 1
        k = 1
        i1 = 1

        ' "#" moves to the next position and "@" to the next group, resetting the position; other
        ' tokens fill entries from 1.
        For i = 0 To bs.Length - 2

            If bs(i) = "#" Then
                j = j + 1
                i1 = 1
            ElseIf bs(i) = "@" Then
                k = k + 1
                j = 1
                i1 = 1
            Else

                nums(k, j, i1) = bs(i)
                i1 = i1 + 1

            End If
        Next i

        Try
            i = CInt(InputBox("Qual cor deseja adquirir? Digite o código indicado: " & vbCrLf & _
                              "1 = Verde" & vbCrLf & _
                              "2 = Azul" & vbCrLf & _
                              "3 = Amarelo" & vbCrLf & _
                              "4 = Vermelho" & vbCrLf & _
                              "5 = Cinza", SoftTitulo, 0))
            If i < 1 Then i = 1
            If i > 5 Then i = 5
        Catch ex As Exception
            i = 1
        End Try

        Try
            i2 = CInt(InputBox("Qual casa deseja adquirir?" & vbCrLf & _
                               "Para todas as casas, digite 0" & vbCrLf & _
                               "Para uma casa, escolha da 1 até " & Loteria.QtdMarca, SoftTitulo, 0))
            If i2 < 0 Then i2 = 0
            If i2 > Loteria.QtdMarca Then i2 = Loteria.QtdMarca
        Catch ex As Exception
            i2 = 0
        End Try

        For j = 1 To Loteria.QtdMarca
            For k = 1 To Loteria.NTotal
                ' An unfilled entry is Nothing, which compares equal to 0 and ends that position's
                ' list.
                If nums(i, j, k) = 0 Then Exit For

                If i2 = 0 Or i2 = j Then
                    ' Maps position and number to the ListaNPC index, e.g. NTotal 60, position 2,
                    ' number 15 gives 2*60 + 14 = 134, item "C:02 - N:15".
                    i1 = j * Loteria.NTotal + (CDbl(nums(i, j, k)) - 1)
                    ListaNPC.SetItemChecked(i1, True)
                End If

            Next k
        Next j

    End Sub
End Class
