' Builds, saves, reloads and applies a set of rules that screen lottery combinations, for one
' window registered under key nC in Formulario.Chave. Load fills the rule controls from Loteria,
' and the add, paste and delete handlers edit the pattern lists. bSalvar_Click writes the controls
' to a tagged text file, and bCarregarFiltro_Click reads the same tags back. bFiltrar_Click takes
' each checked combination file, prepares Grupos and NumCasa, runs every combination through
' RegraFalha and writes the survivors to a new file with a rewritten count and trailer. Other
' windows are opened under new keys from Formulario.AdquirirChave and trade data with this one
' through the InfC and Objeto fields of those keys.
Imports System.IO

Partial Public Class fm3_filtros
    ''' <summary>
    ''' Key of this window in Formulario.Chave, set in New; Load reads InfC1 to InfC4 from it, and
    ''' bFiltrar_Click reads its Status and may write Objeto1 and Objeto2.
    ''' </summary>
    Private nC As Long = 0
    ''' <summary>
    ''' Set by the second click on bFiltrar during a run; the combination loop and the file loop
    ''' both poll it, and it is cleared at the start and end of every run.
    ''' </summary>
    Private PararProcesso As Boolean

    Private Sub fm3_filtros_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Frees the key received in New; Load and bFiltrar_Click read Formulario.Chave(nC), so the
        ' key must stay valid for the whole life of the window.
        Formulario.DestruirChave(nC)
    End Sub

    Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
        ' bFiltrar_Click has no Handles clause, so it is attached here; Load also calls it
        ' directly on one path.
        AddHandler bFiltrar.Click, AddressOf bFiltrar_Click
    End Sub

    Private Sub fm3_filtros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Files() As String
        Dim j As Integer, k As Integer
        ' Only files whose name contains the lottery prefix and ends in ExtSoftware are offered as
        ' saved filters.
        Files = Directory.GetFiles(DirFiltros, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For i = 0 To Files.Length - 1
            dArquivoFiltro.Items.Add(Path.GetFileName(Files(i)))
        Next

        'Atualiza ckArquivos
        lAtt_Click(sender, e)

        ckPermGrupo.Checked = True
        ckNumInd.Checked = False
        ckSeqNum.Checked = False

        'Carrega números
        With Loteria
            ' One item per casa and number, casa 00 first, so item index = casa * NTotal + (number
            ' - 1); with NTotal 25, index 56 is "C:02 - N:07". Saved filters, bEliminar_Click and
            ' bFiltrar_Click all rely on this layout, so its order must not change.
            For j = 0 To .QtdMarca
                For k = 1 To .NTotal
                    ListaI.Items.Add("C:" & Format(j, "00") & " - N:" & Format(k, "00"))
                Next
            Next
            'Carrega mask do textbox das sequências
            dSeqGH.Mask = ""
            ' One "00" field per horizontal group, e.g. QuadQTDh 5 gives "00-00-00-00-00-", and
            ' the trailing dash is cut after the loop; the entry then has the shape RegraFalha
            ' builds for group type 1.
            For i = 1 To .QuadQTDh
                dSeqGH.Mask &= "00-"
            Next
            dSeqGH.Mask = dSeqGH.Mask.Substring(0, Len(dSeqGH.Mask) - 1)
            dSeqGV.Mask = ""
            For i = 1 To .QuadQTDv
                dSeqGV.Mask &= "00-"
            Next
            dSeqGV.Mask = dSeqGV.Mask.Substring(0, Len(dSeqGV.Mask) - 1)
            dSeqGP.Mask = "00-00"
            dSeqNum.Mask = ""
            ' The Substring after this loop needs at least one field, so QtdMarca must be 2 or
            ' more; the two masks above likewise need at least one group.
            For i = 1 To .QtdMarca - 1 'Sequência máxima é ap. (Qtd nums) - 1
                dSeqNum.Mask &= "00-"
            Next
            dSeqNum.Mask = dSeqNum.Mask.Substring(0, Len(dSeqNum.Mask) - 1)
            ' Both spinners get the same range, built up from zero: the top is the sum of the
            ' QtdMarca largest numbers, the bottom is 1 + 2 + … + Sto. With NTotal 25, QtdMarca 15
            ' and Sto 15 the range is 120 to 270.
            dSomaMax.Minimum = 0
            dSomaMax.Maximum = 0
            dSomaMin.Minimum = 0
            dSomaMin.Maximum = 0
            For i = .NTotal To .NTotal - .QtdMarca + 1 Step -1
                dSomaMax.Maximum += i
                dSomaMin.Maximum += i
            Next
            For i = 1 To .Sto
                dSomaMax.Minimum += i
                dSomaMin.Minimum += i
            Next
            ' The spinners start at the full range, and RegraFalha skips the sum rule while both
            ' stay at their ends.
            dSomaMin.Value = dSomaMin.Minimum
            dSomaMax.Value = dSomaMax.Maximum
            dVarN.Minimum = 1
            dVarN.Maximum = .Sto
            dVarN.Value = dVarN.Maximum
            dVarX.Minimum = 0
            ' dVarX is how many past draws to check, up to all of them; at 0 the loop in
            ' RegraFalha never runs, so that rule is off.
            dVarX.Maximum = .UltConc
            dVarX.Value = 0
        End With

        'Carrega filtro
        If Formulario.Chave(nC).InfC1 <> "" Then

            'Selecionou um filtro anterior
            dArquivoFiltro.Text = Formulario.Chave(nC).InfC1
            ' bCarregarFiltro_Click works from SelectedItem, so it loads only if setting Text
            ' selected an item of the list.
            bCarregarFiltro_Click(sender, e)

        Else

            'Veio de fora
            If Formulario.Chave(nC).InfC2 <> "" Then
                'COMBINAÇÃO ESPECIFICADA
                Files = Split(Formulario.Chave(nC).InfC2, "*")
                ' InfC2 is split on "*" and its first and last pieces are dropped, so
                ' "*02-03*04-01*" adds two parity patterns to ListaGP.
                For i = 1 To Files.Length - 2
                    ListaGP.Items.Add(Files(i))
                Next
                Files = Split(Formulario.Chave(nC).InfC3, "*")
                ' Pieces 1 and 2 of InfC3 are the maximum and minimum sum; they must lie inside
                ' the ranges set above, or the assignment raises an exception.
                dSomaMax.Value = Files(1)
                dSomaMin.Value = Files(2)
                ckArquivos.Items.Clear()
                ' Only the single file named in InfC4 is filtered, and the run starts without
                ' asking the user for anything.
                ckArquivos.Items.Add(Formulario.Chave(nC).InfC4)
                ckArquivos.SetItemChecked(0, True)
                bFiltrar_Click(sender, e)
            End If

            ' Disabling these group boxes also turns the group and sum rules off in RegraFalha,
            ' which tests their Enabled state.
            If Loteria.QtdMarca <> Loteria.Sto Then
                'PG simples não permite adicionar grupos
                gbGrupos.Enabled = False
                gbSomatorio.Enabled = False
            End If

        End If

    End Sub

    Private Sub bAddGH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddGH.Click
        Dim linha As String
        ' Incomplete entries are ignored, so every stored pattern has one two-digit field per
        ' group, the same "nn-nn-…" shape RegraFalha builds and compares.
        If dSeqGH.MaskCompleted = False Then Exit Sub
        linha = dSeqGH.Text
        ListaGH.Items.Add(linha)
        dSeqGH.Text = ""
        dSeqGH.Focus()
    End Sub

    Private Sub bAddGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddGV.Click
        Dim linha As String
        ' Same as bAddGH_Click, for vertical groups (group type 2).
        If dSeqGV.MaskCompleted = False Then Exit Sub
        linha = dSeqGV.Text
        ListaGV.Items.Add(linha)
        dSeqGV.Text = ""
        dSeqGV.Focus()
    End Sub

    Private Sub bAddGP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddGP.Click
        Dim linha As String
        ' ListaGP holds group type 3 patterns: two fields, the count of evens and then of odds.
        If dSeqGP.MaskCompleted = False Then Exit Sub
        linha = dSeqGP.Text
        ListaGP.Items.Add(linha)
        dSeqGP.Text = ""
        dSeqGP.Focus()
    End Sub

    Private Sub bAddNP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAddNP.Click
        Dim linha As String
        ' ListaNP holds group type 6 patterns: the count of primes and then of non-primes.
        If dSeqNP.MaskCompleted = False Then Exit Sub
        linha = dSeqNP.Text
        ListaNP.Items.Add(linha)
        dSeqNP.Text = ""
        dSeqNP.Focus()
    End Sub

    Private Sub bSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSalvar.Click
        Dim i As Integer
        Dim s As String
        Dim s2 As String

        'PEGA NOME PADRÃO
        'Procura nome do arquivo .VALTATRO para salvar combinações
        s = NomeArquivoLivre(DirFiltros, Loteria.Prefixo & "_filtro_", Directory.GetFiles(DirFiltros).Length + 1, "0")
        ' One line per section: a tag, then its values, written by Write as comma-separated fields
        ' with strings quoted, which Input reads back token by token in bCarregarFiltro_Click.
        FileOpen(1, DirFiltros & s, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        'Grava certeza
        Write(1, "NP")
        ' NP stores the ListaI indices of the checked items, not their texts, so a saved filter
        ' depends on the item order built in Load.
        For i = 0 To ListaI.CheckedItems.Count - 1
            Write(1, ListaI.CheckedIndices(i))
        Next
        WriteLine(1)
        'Grava números horizontais e verticais
        Write(1, "SH")
        For i = 0 To ListaGH.Items.Count - 1
            Write(1, ListaGH.Items(i))
        Next
        WriteLine(1)
        Write(1, "SV")
        For i = 0 To ListaGV.Items.Count - 1
            Write(1, ListaGV.Items(i))
        Next
        WriteLine(1)
        Write(1, "SP") : For i = 0 To ListaGP.Items.Count - 1 : Write(1, ListaGP.Items(i)) : Next : WriteLine(1)
        Write(1, "SNP") : For i = 0 To ListaNP.Items.Count - 1 : Write(1, ListaNP.Items(i)) : Next : WriteLine(1)
        Write(1, "SN") : For i = 0 To ListaS.Items.Count - 1 : Write(1, ListaS.Items(i)) : Next : WriteLine(1)
        Write(1, "SS")
        Write(1, dSomaMin.Value)
        Write(1, dSomaMax.Value)
        WriteLine(1)
        Write(1, "EC")
        Write(1, dVarN.Value)
        Write(1, dVarX.Value)
        WriteLine(1)
        Write(1, "DV")
        ' CInt(True) is -1 in VB, so the negation stores each checkbox as 1 or 0, which CBool
        ' reads back on load.
        Write(1, -CInt(ckPG.Checked))
        Write(1, dPGr.Value)
        Write(1, dPGs.Value)
        Write(1, -CInt(ckPA.Checked))
        Write(1, dPAr.Value)
        Write(1, dPAs.Value)
        Write(1, dSobrarMax.Value)
        Write(1, -CInt(ckPermGrupo.Checked))
        Write(1, -CInt(ckNumInd.Checked))
        Write(1, -CInt(ckSeqNum.Checked))
        Write(1, -CInt(ckOpEliminar.Checked))
        WriteLine(1)

        FileClose(1)

        'PERGUNTA QUAL NOME DESEJA DAR PARA O NOVO ARQUIVO
        Do
            ' Cancel returns an empty string, which takes the last branch and keeps the generated
            ' name.
            s2 = InputBox("Qual o nome que você deseja para este filtro?", SoftTitulo, Path.GetFileNameWithoutExtension(s))
            s2 = Trim(s2)
            If s2 = Path.GetFileNameWithoutExtension(s) Then
                'Clicou em OK, mas não trocou o nome
                Exit Do
            ElseIf Len(s2) > 0 Then
                'Trocou o nome
                If InStr(s2, Loteria.Prefixo & "_") = 0 Then s2 = Loteria.Prefixo & "_" & s2
                ' A name without the prefix plus "_" gets it added, so the file still matches the
                ' "*prefix*ext" pattern Load uses; e.g. "teste" becomes prefix + "_teste" +
                ' ExtSoftware.
                s2 &= ExtSoftware
                If File.Exists(DirFiltros & s2) = True Then
                    MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                Else
                    Try
                        Rename(DirFiltros & s, DirFiltros & s2)
                    Catch ex As Exception
                        MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                        ' A failed rename asks again; until a rename works, the file keeps its
                        ' generated name.
                        Continue Do
                    End Try
                    Exit Do
                End If
            Else
                ' s2 is only used to report the final name in the message below.
                s2 = s
                Exit Do
            End If
        Loop
        MsgBox("Processo concluido com sucesso." & vbCrLf & CStr(Date.Now) & vbCrLf & vbCrLf & "Arquivo: " & s2, MsgBoxStyle.Information, SoftTitulo)

    End Sub

    Private Sub bCarregarFiltro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCarregarFiltro.Click
        Dim s As String
        Dim i As Integer

        If dArquivoFiltro.SelectedItem Is Nothing Then Exit Sub

        s = ""
        ' All checks and lists are emptied first, so loading replaces the current filter rather
        ' than merging into it.
        For i = 0 To Me.ListaI.Items.Count - 1
            ListaI.SetItemChecked(i, False)
        Next
        ListaGH.Items.Clear()
        ListaGV.Items.Clear()
        ListaGP.Items.Clear()
        ListaNP.Items.Clear()
        ListaS.Items.Clear()

        ' The file is read token by token; a Select Case dispatches on each tag, and each list
        ' section keeps reading until a token that is not numeric, which is the next tag.
        FileOpen(6, DirFiltros & "\" & dArquivoFiltro.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        While Not EOF(6)
            Input(6, s)
' Target of the GoTo statements below: the non-numeric token that ended a list section is
' dispatched here as a tag without reading another token.
ProximoItem:
            Select Case s
                Case "NP"
                    While Not EOF(6)
                        Input(6, s)
                        ' Dashes are removed before IsNumeric, so patterns such as "02-01-03" test
                        ' as numbers and tags such as "SH" do not; an empty list section ends as
                        ' soon as its next tag is read.
                        If Not IsNumeric(Replace(s, "-", "")) Then GoTo ProximoItem
                        ListaI.SetItemChecked(CInt(s), True)
                    End While
                Case "SH"
                    While Not EOF(6)
                        Input(6, s)
                        If Not IsNumeric(Replace(s, "-", "")) Then GoTo ProximoItem
                        ListaGH.Items.Add(s)
                    End While
                Case "SV"
                    While Not EOF(6)
                        Input(6, s)
                        If Not IsNumeric(Replace(s, "-", "")) Then GoTo ProximoItem
                        ListaGV.Items.Add(s)
                    End While
                Case "SP"
                    While Not EOF(6)
                        Input(6, s)
                        If Not IsNumeric(Replace(s, "-", "")) Then GoTo ProximoItem
                        ListaGP.Items.Add(s)
                    End While
                Case "SNP"
                    While Not EOF(6)
                        Input(6, s)
                        If Not IsNumeric(Replace(s, "-", "")) Then GoTo ProximoItem
                        ListaNP.Items.Add(s)
                    End While
                Case "SN"
                    While Not EOF(6)
                        Input(6, s)
                        ' ListaS entries are "|"-separated, as built by bAddSeqNum_Click, so "|"
                        ' is removed instead of "-".
                        If Not IsNumeric(Replace(s, "|", "")) Then GoTo ProximoItem
                        ListaS.Items.Add(s)
                    End While
                Case "SS"
                    ' SS and EC hold exactly two values each; a value outside the spinner range
                    ' set in Load raises an exception on assignment.
                    Input(6, s)
                    dSomaMin.Value = CDec(s)
                    Input(6, s)
                    dSomaMax.Value = CDec(s)
                Case "EC"
                    Input(6, s)
                    dVarN.Value = CDec(s)
                    Input(6, s)
                    dVarX.Value = CDec(s)
                Case "DV"
                    'Apresenta erros se estiver lendo no formato antigo
                    On Error Resume Next
                    Input(6, s)
                    ckPG.Checked = CBool(s)
                    Input(6, s)
                    dPGr.Value = CDec(s)
                    Input(6, s)
                    dPGs.Value = CDec(s)
                    Input(6, s)
                    ckPA.Checked = CBool(s)
                    Input(6, s)
                    dPAr.Value = CDec(s)
                    Input(6, s)
                    dPAs.Value = CDec(s)
                    Input(6, s)
                    dSobrarMax.Value = CDec(s)
                    Input(6, s)
                    ckPermGrupo.Checked = CBool(s)
                    Input(6, s)
                    ckNumInd.Checked = CBool(s)
                    Input(6, s)
                    ckSeqNum.Checked = CBool(s)
                    Input(6, s)
                    ckOpEliminar.Checked = CBool(s)
            End Select
        End While
        FileClose(6)

    End Sub

    Private Sub ListaGH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaGH.KeyDown
        ' Delete removes the selected pattern; without a selection the key is ignored.
        If ListaGH.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then ListaGH.Items.RemoveAt(ListaGH.SelectedIndex)
    End Sub

    Private Sub ListaGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaGV.KeyDown
        If ListaGV.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then ListaGV.Items.RemoveAt(ListaGV.SelectedIndex)
    End Sub

    Private Sub ListaGP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaGP.KeyDown
        If ListaGP.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then ListaGP.Items.RemoveAt(ListaGP.SelectedIndex)
    End Sub

    Private Sub ListaNP_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ListaNP.KeyDown
        If ListaNP.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then ListaNP.Items.RemoveAt(ListaNP.SelectedIndex)
    End Sub

    Private Sub bColarGVHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bColarGP.Click, bColarGV.Click, bColarGH.Click, bColarNP.Click
        Dim s() As String
        Dim i As Integer

        ' The clipboard text is split on "#" and the last piece is dropped, so the text must end
        ' with "#": "02-01#03-00#" gives two entries. The target list is replaced, not extended,
        ' and the clipboard is emptied afterwards.
        s = Split(Clipboard.GetText(), "#")
        ' The four buttons share this handler and are told apart by Name through late binding on
        ' sender.
        Select Case sender.Name
            Case "bColarGH"
                ListaGH.Items.Clear()
                For i = 0 To s.Length - 2
                    ListaGH.Items.Add(s(i))
                Next
            Case "bColarGV"
                ListaGV.Items.Clear()
                For i = 0 To s.Length - 2
                    ListaGV.Items.Add(s(i))
                Next
            Case "bColarGP"
                ListaGP.Items.Clear()
                For i = 0 To s.Length - 2
                    ListaGP.Items.Add(s(i))
                Next
            Case "bColarNP"
                ListaNP.Items.Clear()
                For i = 0 To s.Length - 2
                    ListaNP.Items.Add(s(i))
                Next
        End Select
        Clipboard.Clear()
    End Sub

    Private Sub lAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lAtt.Click
        Dim i As Integer
        Dim Files() As String
        ckArquivos.Items.Clear()
        ' Lists combination files from DirCombs; bFiltrar_Click calls this again after a run so
        ' new output files appear.
        Files = Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For i = 0 To Files.Length - 1
            ckArquivos.Items.Add(Path.GetFileName(Files(i)))
        Next
    End Sub

    Private Sub bEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEliminar.Click
        Dim s As String
        Dim N As Integer
        Dim i As Integer, j As Integer, k As Integer, c As Integer, r As Integer
        Dim sa() As String
        ' MC(color, casa, slot), with colors 1 to 5 and casas and slots counted from 1; slots that
        ' are never filled stay Nothing.
        Dim MC(5, Loteria.QtdMarca, Loteria.NTotal) As String
        Dim frm As Object

        Do
            'Qual sequência
            Try
                ' Non-numeric input or Cancel fails the Integer conversion and falls back to 1;
                ' valid numbers are clamped to 1..UltConc.
                N = InputBox("Especial 2.1: Adquire os números por casa (conc. normal), separado por cores. Quantos concursos a partir do último deseja considerar?", SoftTitulo, Loteria.UltConc)
                If N < 1 Then N = 1
                If N > Loteria.UltConc Then N = Loteria.UltConc
            Catch ex As Exception
                N = 1
            End Try

            'INICIA OUTRA JANELA QUE PROCURA NÚMEROS POR CASAS
            j = Formulario.AdquirirChave()
            Formulario.Chave(j).Ativo = True
            frm = New fm2_numcasa(j)
            Formulario.Chave(j).InfC1 = 1     'Sorteadas
            Formulario.Chave(j).InfC2 = "RSC" 'Retornará números separados por cores
            Formulario.Chave(j).InfC3 = N     'Quantidade de concursos
            frm.Text = "Buscando..."
            frm.WindowState = FormWindowState.Minimized
            frm.Show()
            ' InfC2 is read right after Show and before Close, so only what the opened form has
            ' put there by then is parsed below.
            s = Formulario.Chave(j).InfC2

            'Fecha formulário
            frm.Close()

            'Transfere para matriz com cores separadas
            sa = Split(s, "|")
            c = 1
            r = 1
            k = 1
            For j = 0 To sa.Length - 2
                If sa(j) = "#" Then
                    c += 1
                    k = 1
                ElseIf sa(j) = "@" Then
                    r += 1
                    c = 1
                    k = 1
                Else
                    MC(r, c, k) = sa(j)
                    k += 1
                End If
            Next

            Exit Do
        Loop

        'Agora seleciona os números da cor escolhida
        Try
            ' Same fallback as above: bad input gives color 1, and numbers are clamped to 1..5.
            k = InputBox("Especial 2.2: Qual cor deseja adquirir?" & vbCrLf & "1=Verde, 2=Azul, 3=Amarelo, 4=Vermelho, 5=Cinza", SoftTitulo, 1)
            If k < 1 Then k = 1
            If k > 5 Then k = 5
        Catch ex As Exception
            k = 1
        End Try
        For c = 1 To Loteria.QtdMarca
            For i = 1 To Loteria.NTotal
                ' A slot left as Nothing converts to 0 and ends that casa's list.
                If CDbl(MC(k, c, i)) = 0 Then Exit For
                ' ListaI index for casa c and number n, as laid out in Load: with NTotal 25, casa
                ' 2 and number 07 give 2 * 25 + 6 = 56. Items already checked stay checked.
                r = (c * Loteria.NTotal) + (CDbl(MC(k, c, i)) - 1)
                ListaI.SetItemChecked(r, True)
            Next
        Next

    End Sub

    Private Sub bSelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To Me.ckArquivos.Items.Count - 1
            ckArquivos.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub bDescelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To Me.ckArquivos.Items.Count - 1
            ckArquivos.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub ckPG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPG.CheckedChanged
        ' The ratio and length spinners can be edited only while their rule is on; RegraFalha
        ' tests the PG rule only when ckPG is checked.
        If ckPG.Checked = True Then
            dPGr.Enabled = True
            dPGs.Enabled = True
        Else
            dPGr.Enabled = False
            dPGs.Enabled = False
        End If
    End Sub

    Private Sub ckPA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPA.CheckedChanged
        If ckPA.Checked = True Then
            dPAr.Enabled = True
            dPAs.Enabled = True
        Else
            dPAr.Enabled = False
            dPAs.Enabled = False
        End If
    End Sub

    'ABRIR JANELAS DE ANÁLISE
    Private Sub bAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAbrir1.Click, bAbrir2.Click, bAbrir3.Click, bAbrir4.Click, bAbrir5.Click, bAbrirNP.Click
        Dim j As Integer

        'SOLICITA NOVA CHAVE PARA POSSIBILITAR ABRIR JANELAS AO MESMO TEMPO
        j = Formulario.AdquirirChave()
        Formulario.Chave(j).Ativo = True

        ' InfC1 tells fm2_grupos which grouping to show, using the same type numbers as
        ' MontarGrupos.
        Select Case sender.Name
            Case "bAbrir1"
                Formulario.Chave(j).Formulario = New fm2_grupos(j)
                Formulario.Chave(j).InfC1 = 3
            Case "bAbrir2"
                Formulario.Chave(j).Formulario = New fm2_grupos(j)
                Formulario.Chave(j).InfC1 = 1
            Case "bAbrir3"
                Formulario.Chave(j).Formulario = New fm2_grupos(j)
                Formulario.Chave(j).InfC1 = 2
            Case "bAbrir4"
                Formulario.Chave(j).Formulario = New fm2_progressoes(j)
            Case "bAbrir5"
                Formulario.Chave(j).Formulario = New fm2_somatorio(j)
            Case "bAbrirNP"
                Formulario.Chave(j).Formulario = New fm2_grupos(j)
                Formulario.Chave(j).InfC1 = 6                    'Grupos de números primos
        End Select

        AtivarFormulario(j)

    End Sub

    Private Sub bAddSeqNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddSeqNum.Click
        'entra com uma sequência de números, um número por coluna, mantendo a ordem numerica
        Dim s() As String
        Dim s2 As String
        Dim i As Integer
        ' Blank or partial fields are dropped, so "03-04-05-  -  " becomes "03|04|05|"; the
        ' trailing "|" lets RegraFalha match whole numbers only.
        s = Split(dSeqNum.Text, "-")
        s2 = ""
        For i = 0 To s.Length - 1
            If IsNumeric(s(i)) Then
                s2 &= s(i) & "|"
            End If
        Next
        If s2 <> "" Then ListaS.Items.Add(s2)
        dSeqNum.Text = ""
        dSeqNum.Focus()
    End Sub

    Private Sub ListaS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaS.KeyDown
        If ListaS.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then ListaS.Items.RemoveAt(ListaS.SelectedIndex)
    End Sub

    Private Sub bPadraoSomatorio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bPadraoSomatorio.Click
        ' Restores the full range, which RegraFalha treats as no sum rule.
        dSomaMin.Value = dSomaMin.Minimum
        dSomaMax.Value = dSomaMax.Maximum
    End Sub

    Private Sub ckOpcaoPD_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckSeqNum.CheckedChanged, ckPermGrupo.CheckedChanged, ckNumInd.CheckedChanged
        ' Late binding on sender lets one handler relabel all three option boxes.
        With sender
            If .Checked = True Then
                .Text = "PERMITIR"
            Else
                .Text = "DESCARTAR"
            End If
        End With
    End Sub

    Private Sub ckOpEliminar_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckOpEliminar.CheckedChanged
        ' Checked eliminates combinations with at least dVarN hits in any one checked draw;
        ' unchecked eliminates those with at most dVarN.
        If ckOpEliminar.Checked = True Then
            ckOpEliminar.Text = "Maior ou igual ao número de acertos"
        Else
            ckOpEliminar.Text = "Menor ou igual ao número de acertos"
        End If
    End Sub

    ''' <summary>
    ''' Filled once per run by bFiltrar_Click and read by RegraFalha for every combination: Grupos
    ''' by group type (1, 2, 3, 6), NumCasa(casa, number) from the checked ListaI items, and
    ''' UsaNumCasa true when any item is checked.
    ''' </summary>
    Private Grupos(6)() As String, NumCasa(,) As Boolean, UsaNumCasa As Boolean

    'FILTRAR: cada arquivo marcado gera um novo arquivo de combs. com as que passam em todas as regras
    Private Sub bFiltrar_Click(sender As Object, e As EventArgs)
        Dim f, i, k As Integer
        Dim Total, Restam, Pos As Long
        Dim Elim(7) As Long
        Dim s, Arquivo, NomeE, Nomes As String
        ' Sized from the checked count; with nothing checked it has length 0 and the run stops
        ' below.
        Dim Origens(ckArquivos.CheckedItems.Count - 1) As String
        ' Index i names the rule that RegraFalha reports as i; Elim(i) counts that rule's
        ' eliminations and Elim(0) the total.
        Dim Regras() As String = {"", "Somatório", "Grupos e sequências", "Números por casa", "Sequências numéricas", "Acertos em concursos anteriores", "Progressão aritmética (PA)", "Progressão geométrica (PG)"}

        ' The same button starts and stops the run; the loop polls PararProcesso at each DoEvents.
        If bFiltrar.Text = "Parar" Then PararProcesso = True : Exit Sub
        If Origens.Length = 0 Then
            MsgBox("Selecione ao menos um arquivo de combinações.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If
        ckArquivos.CheckedItems.CopyTo(Origens, 0)

        ' Group lists are built once per run instead of once per combination.
        For Each i In {1, 2, 3, 6}
            Grupos(i) = MontarGrupos(i)
        Next
        ReDim NumCasa(Loteria.QtdMarca, Loteria.NTotal)
        For i = 0 To ListaI.CheckedIndices.Count - 1
            k = ListaI.CheckedIndices(i)
            ' Inverse of the Load layout: with NTotal 25, index 56 gives casa 56 \ 25 = 2 and
            ' number 56 Mod 25 + 1 = 7.
            NumCasa(k \ Loteria.NTotal, k Mod Loteria.NTotal + 1) = True
        Next
        UsaNumCasa = ListaI.CheckedIndices.Count > 0

        PararProcesso = False
        bFiltrar.Text = "Parar"
        Lista.Items.Clear()
        Nomes = ""
        For f = 0 To Origens.Length - 1
            Arquivo = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Filtro_", Directory.GetFiles(DirCombs).Length, "000")
            FileOpen(7, DirCombs & Origens(f), OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
            FileOpen(8, DirCombs & Arquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            ' Count placeholder, rewritten in place at the end as the generators do.
            WriteLine(8, "0000000000")
            ' A source holds its count, then one combination per line up to "#INFS#", then its own
            ' trailer.
            Input(7, s)
            Total = CLng(s)
            Restam = 0
            Array.Clear(Elim, 0, Elim.Length)
            PB.Value = 0
            ' The floor of 1 keeps the bar's range valid for an empty source.
            PB.Maximum = Math.Max(Total, 1)
            s = ""
            Do While Not EOF(7) And Not PararProcesso
                Input(7, s)
                If s = "#INFS#" Then Exit Do
                ' RegraFalha returns 0 or the first failed rule. Limiter example: Total 1000 and
                ' dSobrarMax 300 allow 700 eliminations; once Total - Elim(0) reaches 300, every
                ' later combination is written, failing or not.
                k = RegraFalha(s)
                ' Limiter: a failing combination is kept once eliminating it would leave fewer
                ' than dSobrarMax (0 = no limit).
                If k > 0 And Total - Elim(0) > dSobrarMax.Value Then Elim(k) += 1 : Elim(0) += 1 Else Restam += 1 : WriteLine(8, s)
                ' Every 1000 processed combinations the bar and status are updated, and DoEvents
                ' lets the Parar click get through.
                If (Restam + Elim(0)) Mod 1000 = 0 Then
                    PB.Value = Math.Min(Restam + Elim(0), PB.Maximum)
                    lStatus.Text = Origens(f) & ": " & Format(Restam + Elim(0), "###,###,###,##0") & " de " & Format(Total, "###,###,###,##0") & " - restam " & Format(Restam, "###,###,###,##0")
                    Application.DoEvents()
                End If
            Loop
            ' After a stop the unread combinations are skipped (not kept).
            Do While s <> "#INFS#" And Not EOF(7)
                Input(7, s)
            Loop
            ' The placeholder and the new count are both ten digits, so rewriting the first line
            ' in place covers exactly the same bytes; Pos is restored so the trailer follows the
            ' last combination.
            Pos = Seek(8)
            Seek(8, 1)
            WriteLine(8, Format(Restam, "0000000000"))
            Seek(8, Pos)
            ' Trailer: "Filtro", date, count before the filter, filter file, then the source trailer.
            WriteLine(8, "#INFS#")
            WriteLine(8, "Filtro")
            WriteLine(8, Date.Now)
            WriteLine(8, Total)
            WriteLine(8, dArquivoFiltro.Text)
            ' The rest of the source, its own trailer, is copied unchanged after the new entries.
            Do While Not EOF(7)
                Input(7, s)
                WriteLine(8, s)
            Loop
            FileClose(7, 8)

            Lista.Items.Add(New ListViewItem(New String() {"Arquivo", Origens(f)}))
            Lista.Items.Add(New ListViewItem(New String() {"Combinações antes do filtro", Format(Total, "###,###,###,##0")}))
            ' Only rules that eliminated something are listed.
            For i = 1 To 7
                If Elim(i) > 0 Then Lista.Items.Add(New ListViewItem(New String() {"Eliminadas: " & Regras(i), Format(Elim(i), "###,###,###,##0")}))
            Next
            Lista.Items.Add(New ListViewItem(New String() {"Combinações restantes", Format(Restam, "###,###,###,##0")}))

            ' When the key's Status is 123, the output name and count are passed back through
            ' Objeto1 and Objeto2, and no rename prompt is shown.
            If Formulario.Chave(nC).Status = 123 Then
                Formulario.Chave(nC).Objeto1 = Arquivo
                Formulario.Chave(nC).Objeto2 = Restam
            ElseIf Restam = 0 Then
                ' An empty result file is deleted and reported as "*Sem arquivo*".
                Kill(DirCombs & Arquivo)
                Arquivo = "*Sem arquivo*"
            Else
                Do
                    ' A cancelled InputBox returns "", which keeps the generated name.
                    NomeE = Trim(InputBox("Qual o nome que você deseja para esta combinação?" & vbCrLf & vbCrLf & "Total de combinações: " & Format(Restam, "###,###,###,##0"), SoftTitulo, Path.GetFileNameWithoutExtension(Arquivo)))
                    If NomeE = "" Or NomeE = Path.GetFileNameWithoutExtension(Arquivo) Then Exit Do
                    ' Same prefix rule as in bSalvar_Click, so lAtt_Click still lists the renamed
                    ' file.
                    If InStr(NomeE, Loteria.Prefixo & "_") = 0 Then NomeE = Loteria.Prefixo & "_" & NomeE
                    NomeE &= ExtSoftware
                    If File.Exists(DirCombs & NomeE) Then
                        MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                    Else
                        Try
                            Rename(DirCombs & Arquivo, DirCombs & NomeE)
                            Arquivo = NomeE
                            Exit Do
                        Catch ex As Exception
                            ' On failure the prompt repeats, and the file keeps its current name.
                            MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                        End Try
                    End If
                Loop
            End If
            Lista.Items.Add(New ListViewItem(New String() {"Arquivo gerado", Arquivo}))
            Nomes &= vbCrLf & "Arquivo: " & Arquivo
            ' A stop still finishes the current file's output, trailer and report before the file
            ' loop ends.
            If PararProcesso Then Exit For
        Next

        PB.Value = 0
        lStatus.Text = "Concluído"
        bFiltrar.Text = "Filtrar"
        PararProcesso = False
        ' Refreshing clears ckArquivos, so all checks are lost and the new files appear unchecked.
        lAtt_Click(sender, e)
        If Formulario.Chave(nC).Status <> 123 Then MsgBox("Processo concluido com sucesso." & vbCrLf & CStr(Date.Now) & vbCrLf & Nomes, MsgBoxStyle.Information, SoftTitulo)
    End Sub

    ''' <summary>
    ''' Number of the first rule the combination "01|05|…|" fails (as in Regras of bFiltrar),
    ''' 0 when it passes all. PERMITIR keeps only combinations matching an item of the list,
    ''' DESCARTAR drops them.
    ''' </summary>
    Private Function RegraFalha(ByVal c As String) As Integer
        ' "01|05|…|" splits with an empty last piece, so n is the index of the last number.
        Dim v() As String = Split(c, "|")
        ' LG maps each group type to its pattern list, using the same indices as Grupos.
        Dim LG() As ListBox = {Nothing, ListaGH, ListaGV, ListaGP, Nothing, Nothing, ListaNP}
        Dim i, j, k, n As Integer
        Dim s As String
        Dim Achou As Boolean
        n = v.Length - 2

        'Somatório (a faixa padrão não filtra)
        If gbSomatorio.Enabled And (dSomaMin.Value > dSomaMin.Minimum Or dSomaMax.Value < dSomaMax.Maximum) Then
            ' Sum of all numbers; a total outside dSomaMin..dSomaMax fails rule 1.
            k = 0
            For i = 0 To n : k += CInt(v(i)) : Next
            If k < dSomaMin.Value Or k > dSomaMax.Value Then Return 1
        End If
        'Grupos: o padrão "02-03-…" contado como em fm2_grupos
        If gbGrupos.Enabled Then
            ' For each type whose list has items, count the numbers in each group and join the
            ' counts as "nn-nn-…". With rows of five, 01, 02, 07, 13, 25 give "02-01-01-00-01".
            ' Whether the list contains that pattern must equal ckPermGrupo.
            For Each j In {1, 2, 3, 6}
                If LG(j).Items.Count = 0 Then Continue For
                s = ""
                For Each g As String In Grupos(j).Skip(1)
                    k = 0
                    For i = 0 To n
                        ' The "-" after the number restricts the search to whole two-digit fields
                        ' of the group string.
                        If InStr(g, v(i) & "-") > 0 Then k += 1
                    Next
                    s &= Format(k, "00") & "-"
                Next
                If LG(j).Items.Contains(s.Remove(s.Length - 1)) <> ckPermGrupo.Checked Then Return 2
            Next
        End If
        'Números por casa (casa 00 = qualquer posição)
        If UsaNumCasa Then
            Achou = False
            For i = 0 To n
                k = CInt(v(i))
                ' A number qualifies if it is checked for casa 00, or for the casa equal to its
                ' position i + 1; the k <= NTotal test keeps the index inside NumCasa.
                If k <= Loteria.NTotal AndAlso (NumCasa(0, k) OrElse (i < Loteria.QtdMarca AndAlso NumCasa(i + 1, k))) Then Achou = True
            Next
            ' The result must equal ckNumInd: checked needs at least one qualifying number,
            ' unchecked needs none.
            If Achou <> ckNumInd.Checked Then Return 3
        End If
        'Sequências numéricas, contíguas na combinação
        If ListaS.Items.Count > 0 Then
            Achou = False
            For i = 0 To ListaS.Items.Count - 1
                ' Both sides get a leading "|" so matches align on whole numbers: "|03|04|05|" is
                ' found in "|01|03|04|05|09|" but not in "|13|04|05|".
                If InStr("|" & c, "|" & ListaS.Items(i)) > 0 Then Achou = True
            Next
            If Achou <> ckSeqNum.Checked Then Return 4
        End If
        'Acertos em cada um dos últimos dVarX concursos
        For j = Loteria.UltConc To Loteria.UltConc - dVarX.Value + 1 Step -1
            k = 0
            For i = 0 To n
                ' The "|" on both sides counts a number only when it is a whole field of the draw.
                If InStr("|" & Loteria.ConcursosOC(j), "|" & v(i) & "|") > 0 Then k += 1
            Next
            ' A single draw past the limit is enough to fail rule 5.
            If (ckOpEliminar.Checked And k >= dVarN.Value) Or (Not ckOpEliminar.Checked And k <= dVarN.Value) Then Return 5
        Next
        'Progressões: j (PA) e k (PG) contam diferenças/razões iguais seguidas; a sequência tem um número a mais
        j = 0 : k = 0
        ' Example, PA with ratio 2 and length 3: on 03|05|07, j is 1 at 05 and 2 at 07, so j + 1 =
        ' 3 reaches dPAs and 6 is returned. A PG with ratio 2 works the same way on 03|06|12.
        For i = 1 To n
            If CInt(v(i)) - CInt(v(i - 1)) = dPAr.Value Then j += 1 Else j = 0
            If CInt(v(i)) = CInt(v(i - 1)) * dPGr.Value Then k += 1 Else k = 0
            If ckPA.Checked And j + 1 >= dPAs.Value Then Return 6
            If ckPG.Checked And k + 1 >= dPGs.Value Then Return 7
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The groups of fm2_grupos, 1-based, each "nn-nn-…-": 1 rows, 2 columns, 3 evens then odds,
    ''' 6 primes then non-primes.
    ''' </summary>
    Private Function MontarGrupos(ByVal Tipo As Integer) As String()
        ' G(0) stays empty and RegraFalha skips it with Skip(1); the initial size of 2 serves
        ' types 3 and 6, which have two groups each.
        Dim G(2) As String
        Dim x, y As Integer
        With Loteria
            Select Case Tipo
                Case 1
                    ReDim G(.QuadQTDh)
                    ' For ID 8, the numbers 01 to 30 form three rows of ten, and 31 is appended to
                    ' the third row.
                    If .ID = 8 Then
                        For x = 1 To 3 : For y = 1 To 10 : G(x) &= Format(10 * (x - 1) + y, "00") & "-" : Next : Next
                        G(3) &= "31-"
                    Else
                        ' Row x holds QuadNPQh consecutive numbers: with QuadNPQh 5, row 2 is
                        ' "06-07-08-09-10-".
                        For x = 1 To .QuadQTDh : For y = 1 To .QuadNPQh : G(x) &= Format(.QuadNPQh * (x - 1) + y, "00") & "-" : Next : Next
                    End If
                Case 2
                    ReDim G(.QuadQTDv)
                    If .ID = 8 Then
                        ' For ID 8, column x takes one number from each row of ten, and 31 joins
                        ' column 1, giving "01-11-21-31-".
                        For x = 1 To 10 : For y = 1 To 3 : G(x) &= Format(10 * (y - 1) + x, "00") & "-" : Next : Next
                        G(1) &= "31-"
                    Else
                        ' Column x steps by the row width: with QuadNPQh 5 and QuadNPQv 5, column
                        ' 2 is "02-07-12-17-22-".
                        For x = 1 To .QuadQTDv : For y = 1 To .QuadNPQv : G(x) &= Format(.QuadNPQh * (y - 1) + x, "00") & "-" : Next : Next
                    End If
                Case Else
                    For x = 1 To .NTotal
                        ' For type 3, x Mod 2 is 0 for even numbers, so evens go to group 1 and
                        ' odds to group 2; for type 6, members of NumPrimos go to group 1.
                        If Tipo = 3 Then y = 1 + x Mod 2 Else y = If(Array.IndexOf(NumPrimos, x) >= 0, 1, 2)
                        G(y) &= Format(x, "00") & "-"
                    Next
            End Select
        End With
        Return G
    End Function
End Class
