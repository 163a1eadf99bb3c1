' Builds closed lottery bets in which each bet joins the checked fixed numbers with QM whole
' groups of numbers, taking every set of QM groups out of the dQG defined groups. The user checks
' fixed numbers in ListaNF, picks numbers per group (dGrupo) and the group count (dQG), then fills
' the groups by hand, by pasting, through fm2_contagem searches or from recent draws in
' Loteria.ConcursosOC. These choices set QM, which sizes the index array that bProcessar_Click
' steps through in ascending order, writing each valid bet to a new file under DirCombs. The group
' checkboxes sit in one list where number n of group g is at index (n - 1) + NTotal * (g - 1), and
' every method that checks them by index uses that layout. The settings are appended to the file
' in the same InfC1 to InfC4 layout that Load reads back from Formulario.Chave(nC).
Option Explicit On

Public Class fm3_fechadagrupo
    ''' <summary>
    ''' Key of this form's slot in Formulario.Chave; the slot holds the saved settings read at Load
    ''' and is released when the form closes.
    ''' </summary>
    Dim nC As Long = 0
    ''' <summary>
    ''' Set by the confirm dialog during a run; the generation loop checks it after each step and
    ''' clears it when the loop exits.
    ''' </summary>
    Dim PararProcesso As Boolean = False

    Sub New(ByVal NumeroChave As Long)
        ' This call is required by the Windows Form Designer. 
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        'Nao retirar esta variavel
        nC = NumeroChave
        ' Fim
    End Sub

    ''' <summary>
    ''' Per-group count of checked numbers, indexed by the two-digit group number taken from the
    ''' ListaNG item text, so index 0 stays unused; ListaNG_ItemCheck keeps it and the group resets
    ''' clear it with ReDim.
    ''' </summary>
    Dim bNG(100) As Integer 'Número em quantos grupos esta "bNG(01)=4" = 4 grupos
    ''' <summary>
    ''' Groups per bet, (marks - fixed) / numbers per group, set when dGrupo changes; it sizes the
    ''' index array A and is the k passed to Combinacao. Example: 15 marks, 3 fixed and 4 per group
    ''' give 3.
    ''' </summary>
    Dim QM As Integer

    Private Sub fm3_fechadagrupo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the key slot taken for this form.
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm3_fechadagrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim J As Integer
        Dim K As Integer
        Dim Temp As String()

        'Configurar quantidade de marcas
        dQMConf.Value = Loteria.QtdMarca
        ' The minimum is the lottery's normal bet size, so the count can only be raised up to
        ' QtdMarcaMax; with no room between them the control is disabled.
        dQMConf.Minimum = Loteria.QtdMarca
        dQMConf.Maximum = Loteria.QtdMarcaMax
        If dQMConf.Minimum = dQMConf.Maximum Then dQMConf.Enabled = False

        'exibir números
        For J = 1 To Loteria.NTotal
            ListaNF.Items.Add(Format(J, "00"))
            ListaPNF.Items.Add(Format(J, "00"))
        Next
        If Loteria.QtdMarca = 15 Then ListaPNF.Width = 120 : ListaPNF.Left = 48

        ' Passing Nothing makes the e.NewValue read fail inside the handler's Try, so it keeps the
        ' current checked count and just rebuilds the per-group choices.
        ListaNF_ItemCheck(sender, Nothing)

        'Exibir ultima configuração do formulario (para quando este estiver salvo na string padrão)
        If CStr(Formulario.Chave(nC).InfC1) <> "" Then
            ' Order matters: checking a fixed number fires ListaNF_ItemCheck, which clears dGrupo
            ' and the group lists, so the fixed numbers are restored before the group settings.
            Try
                '----InfC4 (Números fixos selecionados)----

                Temp = Split(Formulario.Chave(nC).InfC4, "*")
                ' InfC4 is the fixed block followed by one block per group, each ended by '*';
                ' inside a block each number ends with '|', so the last split element is empty and
                ' the loops stop at Length - 2. Example: '03|07|*01|02|*' gives fixed 03 and 07,
                ' and group 1 with 01 and 02.
                Temp = Split(Temp(0), "|")
                For J = 0 To Temp.Length - 2
                    ListaNF.SetItemChecked(CDbl(Temp(J)) - 1, True)
                Next
                '----------

                '----InfC1 (N_Grupos)---
                dGrupo.Text = Formulario.Chave(nC).InfC1
                ' Setting the group count fires dQG_ValueChanged, which creates the ListaNG items
                ' that the group block below checks.
                dQG.Value = Formulario.Chave(nC).InfC2
                '-----------

                '----InfC3(Aleatorio e ckFlexivel)
                If Formulario.Chave(nC).InfC3 = "1|0" Then
                    ckAleatorio.Checked = True
                    ckFlexivel.Checked = False
                ElseIf Formulario.Chave(nC).InfC3 = "0|1" Then
                    ckAleatorio.Checked = False
                    ckFlexivel.Checked = True
                ElseIf Formulario.Chave(nC).InfC3 = "1|1" Then
                    ckAleatorio.Checked = True
                    ckFlexivel.Checked = True
                Else
                    ckAleatorio.Checked = False
                    ckFlexivel.Checked = False
                End If
                '-----------

                '----InfC4 (Números por grupos)
                Temp = Split(Formulario.Chave(nC).InfC4, "*")
                Temp(0) = "F"
                Dim TempX() As String
                For J = 1 To Temp.Length - 2
                    TempX = Split(Temp(J), "|")
                    For K = 0 To TempX.Length - 2
                        ' Block J of the split is group J, whose checkboxes start at NTotal * (J -
                        ' 1).
                        ListaNG.SetItemChecked(CDbl(TempX(K)) - 1 + Loteria.NTotal * (J - 1), True)
                    Next
                    Call EscreverListaGrupos(J - 1)
                Next
                '-----------

                If Formulario.Chave(nC).InfC5 = "*" Then Call bProcessar_Click(sender, e)
            Catch
                Call MsgBox("Não foi possivel montar a configuração", MsgBoxStyle.Critical, SoftTitulo)
            End Try
        End If
    End Sub

    Private Sub bProcessar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bProcessar.Click
        ' The same button starts and stops: during a run its caption is 'Parar processo', and a
        ' confirmed stop only sets PararProcesso, which the loop sees after DoEvents lets this
        ' click through.
        If UCase(bProcessar.Text) = "PARAR PROCESSO" Then
            If MsgBox("Tem certeza que deseja parar o processo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, SoftTitulo) = MsgBoxResult.Yes Then PararProcesso = True
        Else
            Dim TimeX As DateTime = DateTime.Now
            Dim TickX As Integer = 1000
            Dim TickLibere As Boolean = False

            Dim HasDouble As Boolean

            Dim MyArquivo As String
            Dim J As Integer
            Dim X As Integer
            Dim K As Integer
            Dim tLine() As String

            Dim U As Long
            Dim O As Long

            Dim Qtd As Integer
            Dim QtdRep As Integer

            ' A(0) stays 0 and points at the fixed block D(0); A(1..QM) hold the current ascending
            ' choice of group numbers.
            Dim A(QM) As Integer
            ' B counts and D joins the numbers of each group, with D(0) holding the fixed numbers;
            ' both are indexed by the group number parsed from the item text.
            Dim B(Convert.ToInt32(dQG.Value)) As Integer
            Dim C As String
            Dim D(Convert.ToInt32(dQG.Value)) As String

            ' Only the total is checked here; the per-group counts are checked further down.
            If ListaNG.CheckedItems.Count + ListaNF.CheckedItems.Count < dQMConf.Value Then
                Call MsgBox("Selecione ao menos " & dQMConf.Value - ListaNF.CheckedItems.Count & " número(s) para poder fazer a combinação. Você selecionou até o momento " & ListaNG.CheckedItems.Count & " número(s)", MsgBoxStyle.Exclamation, SoftTitulo)
                Exit Sub
            End If

            'Montar Grupos de Números
            'Montando primeiro grupo (Números fixos)
            For J = 0 To ListaNF.CheckedItems.Count - 1
                D(0) &= ListaNF.CheckedItems(J) & "|"
            Next
            '-----------------------------------------

            'Montando os demais grupos (Números nos grupos)
            For J = 0 To ListaNG.CheckedItems.Count - 1
                ' Item text is 'G:gg - N:nn', so characters 2-3 give the group and characters 9-10
                ' the number.
                C = ListaNG.CheckedItems(J).ToString.Substring(2, 2)
                B(CDbl(C)) += 1
                D(CDbl(C)) &= ListaNG.CheckedItems(J).ToString.Substring(9, 2) & "|"
            Next
            '-----------------------------------------------------------------------

            For J = 1 To A.Length - 1
                A(J) = J
            Next
            ' Unless ckFlexivel is checked, every group must hold exactly the chosen count; with
            ' it, groups may differ and lines of the wrong size are dropped later.
            For J = 1 To B.Length - 1
                If B(J) <> dGrupo.SelectedItem And Not ckFlexivel.Checked Then
                    Call MsgBox("Selecione " & dGrupo.SelectedItem & " número(s) por grupo. Você não selecionou para o grupo " & J & ".", MsgBoxStyle.Exclamation, SoftTitulo)
                    Exit Sub
                End If
            Next

            'Comecar a montar as combinações
            bProcessar.Text = "Parar processo"
            MyArquivo = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Grupo[" & lDesdobramento.Text & "]_", IO.Directory.GetFiles(DirCombs).Length(), "000")
            FileOpen(3, DirCombs & MyArquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            ' Placeholder header. The final count is written over it later with the same ten-digit
            ' format, so the rewrite replaces it without touching the next line.
            WriteLine(3, "0000000000")
            lArquivo.Text = MyArquivo
            Do
                '    1: Montar linha corrente
                C = D(A(0))
                O += 1
                For J = 1 To QM
                    C &= D(A(J))
                Next
                lUltComb.Text = "N/P->" & C
                '    2: Verificando se a combinação feita contem o numero individual de marcas predeterminado
                tLine = SepararMarcas(C, VariantType.String)
                C = "" 'limpar para escrever a linha correta no arquivo
                ' The code counts marks as Length - 1 and compares from index 2, so element 0 is
                ' not treated as a mark; after sorting, a number shared by two groups shows up as
                ' adjacent equal strings.
                Array.Sort(tLine)
                If tLine.Length - 1 < dQMConf.Value Then GoTo Recalibrar
                If Not ckAleatorio.Checked Then
                    'Substituir aleatorio por um item qualquer do grupo
                    HasDouble = False
                    ' Without ckAleatorio, each repeated number is marked '*' and dropped, which
                    ' can leave the line short; the size check below then rejects it.
                    For K = 2 To tLine.Length - 1
                        If tLine(K) = tLine(K - 1) Then
                            tLine(K - 1) = "*"
                            HasDouble = True
                        End If
                    Next
                    If HasDouble Then
                        Array.Sort(tLine)
                        ' Reversing puts the '*' marks after the numbers, so X is the first mark;
                        ' clearing slot X and cutting the array to 0..X drops the marks, and the
                        ' final sort moves that Nothing to index 0, the slot the later loops skip.
                        Array.Reverse(tLine)
                        X = Array.IndexOf(tLine, "*")
                        tLine(X) = Nothing
                        ReDim Preserve tLine(X)
                        Array.Sort(tLine)
                    End If
                    '----------------------------------------
                Else
VerifAgain:
                    'Trocar aleatorio (repetido por vontade regerar aleatorio)
                    QtdRep = 0
                    For K = 2 To tLine.Length - 1
                        If tLine(K) = tLine(K - 1) Then QtdRep += 1
                    Next
                    If QtdRep = 0 Then
                        'Nada
                    ElseIf QtdRep / dQMConf.Value <= 0.2 Then
                        ' With ckAleatorio, repeats are replaced by random numbers only while they
                        ' are at most 20% of the mark count. Example: with 15 marks, 3 repeats
                        ' (0.2) are replaced, but 4 (about 0.27) reject the line.
                        For K = 2 To tLine.Length - 1
                            If tLine(K) = tLine(K - 1) Then
ReRand:
                                ' Int(1 + Rnd * NTotal) lies in 1..NTotal. After each replacement
                                ' the array is sorted again and the repeat count is redone from
                                ' VerifAgain, since the new number may itself repeat.
                                tLine(K) = Format(Int(1 + (Rnd() * Loteria.NTotal)), "00")
                                If tLine(K) < 1 Or tLine(K) > Loteria.NTotal Then GoTo ReRand
                                Array.Sort(tLine)
                                GoTo VerifAgain
                            End If
                        Next
                    Else
                        GoTo Recalibrar
                    End If
                    '----------------------------------------
                End If

                ' Only lines with exactly the chosen mark count are written.
                If tLine.Length - 1 <> dQMConf.Value Then GoTo Recalibrar
                '    3: Gravar linha
                For J = 1 To tLine.Length - 1
                    C &= tLine(J) & "|"
                Next
                Qtd += 1
                WriteLine(3, C)
                ' Corte trims only the displayed text; the file line keeps a '|' after each
                ' number.
                lUltComb.Text = Replace(C, "|", "-").Substring(0, Loteria.Corte)
                C = Replace(C, "100", "00")
Recalibrar:
                ' U counts candidates since the last screen update, whether written or not.
                U += 1
                ' The screen and the message pump are served only every TickX candidates, so UI
                ' work does not slow the loop; DoEvents is also what lets the stop click be
                ' handled.
                If U >= TickX Then
                    Try
                        lUltComb.Text = Replace(C, "|", "-")
                    Catch
                    End Try

                    If TickLibere = False Then
                        ':[Recalculando velocidade]

                        Dim dTime As TimeSpan = DateTime.Now - TimeX
                        ' Tunes the batch size until one batch lasts about 0.8 s by scaling TickX
                        ' by 0.8 / seconds. Example: 1000 candidates in 0.2 s give (1000 + 1) /
                        ' 0.2 * 0.8 = 4004. Once a batch takes more than 0.75 s, TickLibere
                        ' freezes TickX.
                        If dTime.TotalSeconds < 0.75 Then
                            TickX += 1
                            If dTime.TotalSeconds > 0 Then TickX = TickX / dTime.TotalSeconds * 0.8
                        ElseIf dTime.TotalSeconds > 0.75 Then
                            TickLibere = True
                        End If
                        ':[Recalculando velocidade]
                    End If

                    lQtdComb.Text = Format(Qtd, "###,###,###,##0")
                    ' With batches near one second, U approximates the combs/s shown; O is the
                    ' running total of candidates.
                    lQtdComb.Text &= " [" & Format(U, "###,###,###,##0") & " combs/s | " & Format(O, "###,###,###,##0") & "]"
                    TimeX = DateTime.Now : U = 0
                    Application.DoEvents() : Threading.Thread.Sleep(1)
                End If

                '    4: Verificando se já esta na ultima combinação ou se é para sair

                'Recalibrar, passando 1 número via loop.
                Dim VaiSair As Boolean = False
                'Está contando direto no array A? Sim está..
                'Nao deixar o QM ser maior
                For J = QM To 1 Step -1
                    ' Advances A(1..QM) to the next ascending choice out of n = D.Length - 1
                    ' groups: the loop finds the rightmost A(J) still below n - (QM - J), bumps it
                    ' and resets the following entries to consecutive values. Example with 5
                    ' groups and QM 3: (1,2,5) becomes (1,3,4), and (3,4,5) has no such J, which
                    ' ends the run after all 10 choices.
                    If D.Length - 1 - A(J) - (QM - J) > 0 Then
                        A(J) += 1
                        For X = J + 1 To QM
                            A(X) = A(X - 1) + 1
                        Next
                        VaiSair = True
                        Exit For
                    End If
                Next
                ' VaiSair true means another choice exists. The loop ends when none is left or a
                ' stop was confirmed, and it resets the caption and the flag for the next run.
                If Not VaiSair Or PararProcesso Then
                    Try
                        lQtdComb.Text = Format(Qtd, "###,###,###,##0")
                        lQtdComb.Text &= " (Valor atual: R$ " & Format(Qtd * Loteria.PropAposta(dQMConf.Value), "###,###,##0.00") & ")"
                        lUltComb.Text = Replace(C, "|", "-").Substring(0, Loteria.Corte)
                    Catch
                    End Try
                    bProcessar.Text = "Iniciar processo"
                    PararProcesso = False
                    Exit Do
                End If
            Loop
            ' Saves the end position, jumps to position 1 to overwrite the header with the final
            ' count, then returns so the settings trailer is appended after the bets.
            K = Seek(3)
            Call Seek(3, 1)
            WriteLine(3, Format(Qtd, "0000000000"))
            Call Seek(3, K)

            ' The InfC1 to InfC4 lines below use the same formats that Load parses back from
            ' Formulario.Chave.
            WriteLine(3, "#INFS#")              'Amarrar o sistema
            WriteLine(3, "FechadaGrupo")        'Amarrar o sistema
            WriteLine(3, Now)
            WriteLine(3, dGrupo.SelectedItem)   'InfC1 (Configuração + Formulario)
            WriteLine(3, dQG.Value)             'InfC2 (Configuração + Formulario)
            ' Each flag becomes 0 or 1 (CInt of True is -1, hence Abs), giving the '1|0' style
            ' codes that Load matches.
            WriteLine(3, Math.Abs(CInt(ckAleatorio.Checked)) & "|" & Math.Abs(CInt(ckFlexivel.Checked))) 'InfC3 (Configuração + Formulario)
            C = ""                          'InfC4 (Configuração + Formulario)
            For J = 0 To D.Length - 1
                ' Each block of D, fixed block first, ends with '*', the InfC4 layout that Load
                ' splits.
                C &= D(J) & "*"
            Next
            WriteLine(3, C)
            FileClose(3)
            ' A run that wrote no bet leaves no file.
            If Qtd = 0 Then
                Call Kill(DirCombs & MyArquivo)
                C = "*Sem arquivo*"
            Else
                'Renomear
RST:
                ' Loops back to RST until the user keeps the default, clears the box, or gives a
                ' name that is free and renames without error; the lottery prefix is added when
                ' missing and ExtSoftware is appended.
                C = InputBox("Qual o nome que você deseja para esta combinação?" & vbCrLf & vbCrLf & "Total de combinações: " & lQtdComb.Text, SoftTitulo, System.IO.Path.GetFileNameWithoutExtension(MyArquivo))
                C = Trim(C)
                If C = System.IO.Path.GetFileNameWithoutExtension(MyArquivo) Then GoTo Finalizar
                If Len(C) > 0 Then
                    If InStr(C, Loteria.Prefixo & "_") = 0 Then C = Loteria.Prefixo & "_" & C
                    C &= ExtSoftware
                    If IO.File.Exists(DirCombs & C) Then
                        Call MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                        GoTo RST
                    Else
                        Try : Rename(DirCombs & MyArquivo, DirCombs & C) : MyArquivo = C : Catch erX As Exception : Call MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo) : GoTo RST : End Try
                    End If
                Else
                    ' Empty input keeps the generated name.
                    C = MyArquivo
                End If
            End If
Finalizar:
            lArquivo.Text = MyArquivo
            Call MsgBox("Processo concluido com sucesso." & vbCrLf & Now & vbCrLf & vbCrLf & "Arquivo: " & C, MsgBoxStyle.Information, SoftTitulo)
        End If
    End Sub

    Private Sub ListaNF_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListaNF.ItemCheck
        ' ItemCheck fires before the state changes, so CheckedItems still has the old count; the
        ' new count is derived from NewValue.
        Dim X As Integer = ListaNF.CheckedItems.Count
        Try
            If e.NewValue = CheckState.Checked Then
                X += 1
            Else
                X -= 1
            End If
        Catch erX As Exception
        End Try
        ' Changing the fixed numbers changes the marks left for groups, so the group choices and
        ' all group lists are reset.
        Call GruposPossiveis(X)
        Call bFecharPNF_Click(sender, e)
        TempoEscolhidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets every group setting and offers as numbers per group each J from 1 to (marks - 1 - X)
    ''' for which eInteiro accepts (marks - X) / J, plus '*' for a custom value. Example: 15 marks
    ''' and 3 fixed test J = 1..11 against 12 / J.
    ''' </summary>
    Sub GruposPossiveis(ByVal X As Integer)
        dGrupo.Items.Clear()
        dGrupo.SelectedIndex = -1
        dGrupo.Text = ""
        dQG.Minimum = 1
        dQG.Value = dQG.Minimum
        ListaNG.Items.Clear()
        ListaGrupos.Items.Clear()
        ReDim bNG(100)

        Dim A As Decimal = (dQMConf.Value - 1) - X
        Dim J As Decimal = 1
        While J <= A
            If eInteiro((dQMConf.Value - X) / J) Then dGrupo.Items.Add(J)
            J += 1
        End While
        dGrupo.Items.Add("*")
    End Sub

    ''' <summary>
    ''' Rewrites row Grupo of ListaGrupos as 'gg: n1,n2,...' from that group's block of NTotal
    ''' checkboxes. The trailing comma is cut off; an empty group uses '*' as a dummy, so the cut
    ''' leaves 'gg: '.
    ''' </summary>
    Sub EscreverListaGrupos(ByVal Grupo As Integer)
        Dim bTemp As String = ""
        Dim M As Integer
        For M = 1 To Loteria.NTotal
            If ListaNG.GetItemChecked(M - 1 + Loteria.NTotal * Grupo) Then bTemp &= Format(M, "00") & ","
        Next
        If bTemp = "" Then bTemp = "*"
        ListaGrupos.Items.Item(Grupo) = Format(Grupo + 1, "00") & ": " & bTemp.ToString.Substring(0, Len(bTemp) - 1)
    End Sub

    Private Sub dGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dGrupo.SelectedIndexChanged
        Dim K As String
        ' '*' asks for a custom count, accepted only when strictly between 1 and marks - 1, and it
        ' replaces the '*' entry; any other input leaves QM unchanged.
        If dGrupo.SelectedItem.ToString = "*" Then
            K = InputBox("Qual N/Grupo deseja testar?", SoftTitulo, 1)
            If IsNumeric(K) Then
                If K > 1 And K < dQMConf.Value - 1 Then
                    dGrupo.Items(dGrupo.SelectedIndex) = K
                    dGrupo.SelectedItem = K
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        ' The Integer assignment rounds when the division is not exact.
        QM = (dQMConf.Value - ListaNF.CheckedItems.Count) / dGrupo.SelectedItem
        ' At least QM groups are needed to fill one bet, so the group count is raised before the
        ' minimum is set.
        If dQG.Value < QM Then dQG.Value = QM
        dQG.Minimum = QM

        Call bFecharPNF_Click(sender, e)
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub dQG_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dQG.ValueChanged
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer

        'Adicionar "N" Grupos
        If dQG.Value > ListaGrupos.Items.Count And ListaGrupos.Items.Count > 0 Then
            ' Growing an existing list appends only the new groups, keeping the checks already
            ' made.
            L = ListaGrupos.Items.Count + 1
        Else
            ' Shrinking, or the first build, recreates every group from 1 and resets the per-group
            ' counts.
            ListaNG.Items.Clear()
            ListaGrupos.Items.Clear()
            ReDim bNG(100)
            L = 1
        End If
        fObjPA(True)
        For K = L To CInt(dQG.Value)
            For J = 1 To Loteria.NTotal
                ' NTotal items per group in order, which yields the index rule (n - 1) + NTotal *
                ' (g - 1) used throughout.
                ListaNG.Items.Add("G:" & Format(K, "00") & " - N:" & Format(J, "00"))
            Next
            ListaGrupos.Items.Add(Format(K, "00") & ": ")
        Next
        fObjPA(False)
        'FIM Adicionar
        Try
            ' Expected bet count, the choices of QM groups out of dQG; a failed calculation shows
            ' -1.
            lCombProvaveis.Text = Format(Combinacao(CInt(dQG.Value), QM), "###,###,###,##0")
        Catch erX As Exception
            lCombProvaveis.Text = "-1"
        End Try

        Call bFecharPNF_Click(sender, e)
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub ListaNG_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListaNG.ItemCheck
        ' Errors, such as having no selected item during checks made by code, skip the counting
        ' and only restart the timer.
        On Error GoTo LIE
        If e.NewValue = CheckState.Checked Then
            ' The group number is read from the selected item's text.
            bNG(CInt(ListaNG.SelectedItem.ToString.Substring(2, 2))) += 1
        Else
            bNG(CInt(ListaNG.SelectedItem.ToString.Substring(2, 2))) -= 1
        End If
        ' Past the per-group limit, the check is cancelled by overriding NewValue and the count is
        ' taken back.
        If bNG(CInt(ListaNG.SelectedItem.ToString.Substring(2, 2))) > dGrupo.SelectedItem Then
            Call MsgBox("Não é possivel escolher mais de " & dGrupo.SelectedItem & " números no grupo " & ListaNG.SelectedItem.ToString.Substring(2, 2) & ".", MsgBoxStyle.Information, SoftTitulo)
            e.NewValue = CheckState.Unchecked
            bNG(CInt(ListaNG.SelectedItem.ToString.Substring(2, 2))) -= 1
        End If
LIE:
        TempoEscolhidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds the summary of fixed and grouped numbers, and the lDesdobramento label
    ''' 'marks-fixed-per group-groups' that goes into the output file name.
    ''' </summary>
    Sub Escolhidos()

        Dim J As Integer
        Dim C As String
        Dim D(Convert.ToInt32(dQG.Value)) As String 'Escolhidos

        'Chamar depois de concluida série.
        dEscolhido.Text = "Fixos: "

        For J = 0 To ListaNF.Items.Count - 1
            If ListaNF.GetItemCheckState(J) = CheckState.Checked Then
                dEscolhido.Text &= ListaNF.Items(J) & " "
            End If
        Next

        'Mostrando os demais grupos (Números nos grupos)
        For J = 0 To ListaNG.CheckedItems.Count - 1
            C = ListaNG.CheckedItems(J).ToString.Substring(2, 2)
            D(CDbl(C)) &= ListaNG.CheckedItems(J).ToString.Substring(9, 2) & " "
        Next

        dEscolhido.Text &= vbCrLf & "Grupos: "
        For J = 1 To CInt(D.Length - 1)
            If D(J) <> "" Then
                dEscolhido.Text &= "[G" & J & "] " & D(J) & "  "
            End If
        Next
        lDesdobramento.Text = CStr(dQMConf.Value) & "-" & CStr(ListaNF.CheckedItems.Count) & "-" & dGrupo.SelectedItem & "-" & dQG.Value
    End Sub

    ''' <summary>
    ''' The handlers only enable the timer, so a burst of changes rebuilds the summary once, on the
    ''' next tick.
    ''' </summary>
    Private Sub TempoEscolhidos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempoEscolhidos.Tick
        Call Escolhidos()
        TempoEscolhidos.Enabled = False
    End Sub

    Private Sub ListaPNF_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPNF.DoubleClick
        Dim J As Integer
        Dim TFV As Boolean
        Dim TC As System.Drawing.Color
        ' Violet marks a number already in the selected group (see
        ' ListaGrupos_SelectedIndexChanged), so a double click toggles it in or out of that group.
        If ListaPNF.FocusedItem.ForeColor = Color.Violet Then
            TFV = False
            TC = Color.Black
        Else
            TFV = True
            TC = Color.Violet
        End If

        For J = 0 To ListaNG.Items.Count - 1
            Try
                ' Scans all items for the one whose group matches the selected row and whose
                ' number matches the clicked number; when no row is selected each item throws and
                ' the Catch skips it.
                If CInt(ListaNG.Items.Item(J).ToString.Substring(2, 2)) = ListaGrupos.SelectedItem.ToString.Substring(0, 2) Then
                    If CInt(ListaNG.Items.Item(J).ToString.Substring(9, 2)) = ListaPNF.FocusedItem.Text Then
                        ListaNG.SetItemChecked(J, TFV)
                        Call EscreverListaGrupos(ListaGrupos.SelectedIndex)
                        ListaPNF.FocusedItem.ForeColor = TC
                    End If
                End If
            Catch erX As Exception
            End Try
        Next
    End Sub

    Private Sub bFecharPNF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bFecharPNF.Click
        PainelPNF.Visible = False
    End Sub

    Private Sub bEspecial1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEspecial1.Click
        Dim J As Integer
        Dim K As Integer
        Dim X As Integer
        Dim C As Integer
        Dim T As Integer
        Dim Conc As String
        Dim Temp() As String
        Dim Temp2() As String
        Dim xT(Loteria.NTotal) As Boolean
        If ListaNG.Items.Count = 0 Then Exit Sub

        Try
            ' 0, a negative value, a value above UltConc or input that fails to convert all mean
            ' every draw.
            K = InputBox("Quantos concursos a partir do último deseja considerar? Digite: 0 para todos os concursos.", SoftTitulo, 0)
            If K < 0 Then K = 0
            If K > Loteria.UltConc Then K = 0
            If K = 0 Then K = Loteria.UltConc
        Catch
            K = Loteria.UltConc
        End Try

        ' A fresh key slot carries the search settings into fm2_contagem; its InfC5 is read back
        ' as the result after Show, and the form is then closed.
        J = Formulario.AdquirirChave()
        Formulario.Chave(J).Ativo = True
        Dim Buscador As Object = New fm2_contagem(J)
        Formulario.Chave(J).InfC1 = 1                                               'Configuração apenas 1
        Formulario.Chave(J).InfC2 = dGrupo.Text
        Formulario.Chave(J).InfC3 = CStr(K)                                         'Configuração K Concursos
        Formulario.Chave(J).InfC4 = -1
        Buscador.Text = "Buscando..."                                               'Alterar titulo
        Buscador.WindowState = FormWindowState.Minimized                            'Janela Apenas Minimizada
        Buscador.Show()                                                             'Executar Formulario
        Conc = Formulario.Chave(J).InfC5
        Buscador.Close()                                                            'Fechar Formulario, já com o valor de retorno

        ' The result is read as '*'-separated groups of '-'-separated numbers.
        Temp = Split(Conc, "*")

        T = -1

        Dim VaiRepetir As Boolean = False
VaiDeNovo:
        ' xT marks the numbers already used, fixed numbers included, indexed by number.
        ReDim xT(Loteria.NTotal)
        For C = 0 To ListaNF.CheckedItems.Count - 1
            xT(ListaNF.CheckedItems(C)) = True
        Next
        Try
            For K = 0 To Temp.Length - 1
                ' '@' marks a result already placed in a group.
                If Temp(K) = "@" Then Continue For
                Temp2 = Split(Temp(K), "-")
                ' On the first pass, results that share a number with those already placed are
                ' skipped, so the groups do not overlap.
                If VaiRepetir = False Then
                    For C = 0 To Temp2.Length - 1
                        If xT(Temp2(C)) = True Then GoTo CR
                    Next
                End If
                ' The next free group T takes the result; an index past the last group throws and
                ' ends the loop through the Catch.
                T += 1
                Temp(K) = "@"
                For C = 0 To Temp2.Length - 1
                    xT(Temp2(C)) = True
                    ListaNG.SetItemChecked(CDbl(Temp2(C)) - 1 + Loteria.NTotal * T, True)
                Next
                Call EscreverListaGrupos(T)
CR:
                X = 0
                For C = 1 To Loteria.NTotal
                    If xT(C) Then X += 1
                Next
                ' When every number is covered, the used set is cleared so later results can be
                ' placed again.
                If X = Loteria.NTotal Then
                    For C = 0 To ListaNF.CheckedItems.Count - 1
                        xT(ListaNF.CheckedItems(C)) = True
                    Next
                    ReDim xT(Loteria.NTotal)
                End If
            Next
        Catch
            'noproblem!
        End Try
        ' If the pass without overlap filled fewer than dQG groups, one more pass takes the
        ' remaining results regardless of overlap.
        If T + 1 < dQG.Text And VaiRepetir = False Then VaiRepetir = True : GoTo VaiDeNovo
    End Sub

    Private Sub bEspecial2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEspecial2.Click
        Dim J As Integer
        Dim K As Integer
        Dim X As Integer
        Dim C As Integer
        Dim T As Integer
        Dim xC(Loteria.NTotal) As String

        If ListaNG.Items.Count = 0 Then Exit Sub

        Try
            K = InputBox("Quantos concursos a partir do último deseja considerar? Digite: 0 para todos os concursos.", SoftTitulo, 0)
            If K < 0 Then K = 0
            If K > Loteria.UltConc Then K = 0
            If K = 0 Then K = Loteria.UltConc
        Catch erX As Exception
            K = Loteria.UltConc
        End Try

        Dim Temp() As String
        ' Room for three results per query plus index 0, which stays empty so it sorts first.
        Dim Temp2(3 * (Loteria.Sto - dGrupo.Text + 1)) As String
        Dim Buscador As Object
        Dim SeekC As Integer
        ' Runs one fm2_contagem search for each J from 1 to Sto - per group + 1, passing 'Q3' in
        ' InfC4 and J in InfC5; the result comes back in InfC5.
        For J = 1 To CInt(Loteria.Sto - dGrupo.Text + 1)
            SeekC = Formulario.AdquirirChave()
            Formulario.Chave(SeekC).Ativo = True
            Buscador = New fm2_contagem(SeekC)
            Formulario.Chave(SeekC).InfC1 = 1                                               'Configuração apenas 1
            Formulario.Chave(SeekC).InfC2 = dGrupo.Text
            Formulario.Chave(SeekC).InfC3 = CStr(K)                                         'Configuração K Concursos
            Formulario.Chave(SeekC).InfC4 = "Q3"
            Formulario.Chave(SeekC).InfC5 = J
            Buscador.Text = "Buscando " & J & "..."                                               'Alterar titulo
            Buscador.WindowState = FormWindowState.Minimized                            'Janela Apenas Minimizada
            Buscador.Show()
            xC(J) = Formulario.Chave(SeekC).InfC5
            Buscador.Close()
        Next
        T = 0
        ' Stops at the first query that returned nothing; T starts at 0, so results fill Temp2
        ' from index 1.
        For J = 1 To xC.Length - 1
            If xC(J) = "" Then Exit For
            Temp = Split(xC(J), "*")
            For K = 0 To Temp.Length - 2
                T += 1
                Temp2(T) = Temp(K)
            Next
        Next
        Array.Sort(Temp2)
        X = Temp2.Length - 1

        ' Blanks become unique "Z"&J and repeats become "Z". Both sort after the number strings,
        ' so after the second sort index 0 is the empty slot, 1..X are distinct groups and the
        ' ReDim drops the markers. The walk goes down, so each slot is compared with the one below
        ' before that one is marked, and three copies of a group leave one.
        For J = CInt(Temp2.Length - 1) To 1 Step -1
            If Temp2(J) = "" Then
                Temp2(J) = "Z" & J
                X -= 1
            End If
            If Temp2(J) = Temp2(J - 1) Then Temp2(J) = "Z" : X -= 1
        Next
        Array.Sort(Temp2)
        ReDim Preserve Temp2(X)
        ' Sets the group count to the number of distinct results, rebuilding the lists through
        ' dQG_ValueChanged before they are checked.
        dQG.Value = X

        T = -1
        Try
            For K = 1 To CInt(Temp2.Length - 1)
                Temp = Split(Temp2(K), "-")
                T += 1
                For C = 0 To Temp.Length - 1
                    ListaNG.SetItemChecked(CDbl(Temp(C)) - 1 + Loteria.NTotal * T, True)
                Next
                Call EscreverListaGrupos(T)
            Next
        Catch erX As Exception
        End Try
    End Sub

    Private Sub bEspecial3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEspecial3.Click
        Dim J As Integer
        Dim K As Integer
        Dim oK As Integer
        Dim X As Integer
        Dim Cont As Integer
        Dim Temp() As String
        Dim Temp2(100) As String

        If ListaNG.Items.Count = 0 Then Exit Sub

        ' G is the width of each number band. Example: NTotal 25, Sto 15 and 5 per group give 25 /
        ' 3, about 8.33, so the bands end near 8.33, 16.67 and 25.
        Dim G As Double = Loteria.NTotal / (Loteria.Sto / dGrupo.SelectedItem)

        Try
            oK = InputBox("Considerar quantos concursos?", SoftTitulo, 3)
            If oK < 1 Then oK = 1
            If oK > Loteria.UltConc Then oK = Loteria.UltConc
        Catch
            oK = 1
        End Try
        X = -1
        ' Walks back from the latest draw. Each draw starts a new group, and inside it a number
        ' above G * Cont opens the next group; with G at 8.33, 02 and 07 stay together and 09
        ' opens a new group.
        For J = Loteria.UltConc To Loteria.UltConc - oK + 1 Step -1
            Temp = Split(Loteria.ConcursosOC(J), "|")
            Cont = 1 : X += 1
            For K = 0 To Temp.Length - 2
                If Not (CDbl(Temp(K)) <= G * Cont) Then
                    Cont += 1
                    ' Temp2 has 101 slots; reaching index 99 stops filling and distributes what
                    ' was built so far.
                    If X = Temp2.Length - 2 Then GoTo Distribuir
                    X += 1
                End If
                Temp2(X) &= Temp(K) & "|"
            Next
        Next
Distribuir:
        ' X is the last used index, so there are X + 1 groups.
        dQG.Value = X + 1
        G = -1
        Try
            For K = 0 To X
                Temp = Split(Temp2(K), "|")
                G += 1
                For J = 0 To Temp.Length - 2
                    ListaNG.SetItemChecked((Temp(J) - 1) + Loteria.NTotal * G, True)
                Next
                Call EscreverListaGrupos(G)
            Next
        Catch erX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours the number panel in passes, each overriding the last: black reset, red for fixed,
    ''' blue for numbers in any group, violet for numbers in the selected group.
    ''' </summary>
    Private Sub ListaGrupos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaGrupos.SelectedIndexChanged
        'Pintar os numeros já selecionados
        If ListaGrupos.SelectedIndex = -1 Then Exit Sub
        Dim J As Integer
        For J = 0 To ListaPNF.Items.Count - 1
            ListaPNF.Items(J).ForeColor = Color.Black
        Next
        'Pintar os fixos
        For J = 0 To ListaNF.CheckedItems.Count - 1
            ListaPNF.Items(CInt(ListaNF.CheckedItems(J).ToString) - 1).ForeColor = Color.Red
        Next
        For J = 0 To ListaNG.CheckedItems.Count - 1
            ListaPNF.Items(CInt(ListaNG.CheckedItems(J).ToString.Substring(9, 2)) - 1).ForeColor = Color.Blue
        Next
        For J = 0 To ListaNG.CheckedItems.Count - 1
            If CInt(ListaNG.CheckedItems(J).ToString.Substring(2, 2)) = ListaGrupos.SelectedItem.ToString.Substring(0, 2) Then
                ListaPNF.Items(CInt(ListaNG.CheckedItems(J).ToString.Substring(9, 2)) - 1).ForeColor = Color.Violet
            End If
        Next
    End Sub

    Private Sub bPainel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPainel.Click
        PainelPNF.Visible = Not PainelPNF.Visible
    End Sub

    Private Sub dQMConf_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dQMConf.ValueChanged
        Try
            ' Changing the mark count changes the possible groups, so the group settings are
            ' reset.
            Call GruposPossiveis(ListaNF.CheckedItems.Count)
        Catch erX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each clipboard line fills the group with the same row index and replaces its numbers. Lines
    ''' that are not only digits and commas are skipped, duplicates are marked '*', and numbers
    ''' outside 1..NTotal are ignored. With fewer lines than groups, the missing line throws, the
    ''' error message shows, and the groups already filled stay.
    ''' </summary>
    Private Sub bColar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bColar.Click
        Try
            Dim C As String = Clipboard.GetText
            If MsgBox("Os grupos devem estar separados por linha e os números por vírgula. Continuar?" & vbCrLf & vbCrLf & "Exibindo os 100 primeiros caracteres:" & vbCrLf & vbCrLf & C.Substring(0, Math.Min(100, C.Length)), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim D As String() = Split(C, vbCrLf)
                Dim T As String()
                Dim R, G As Integer

                'Limpar campos
                For G = 0 To ListaGrupos.Items.Count - 1
                    If Not IsNumeric(Replace(D(G), ",", "")) Then Continue For
                    T = Split(D(G), ",")
                    Array.Sort(T)
                    For R = 1 To T.Length - 1
                        If T(R) = T(R - 1) Then T(R) = "*"
                    Next
                    For R = 1 To Loteria.NTotal
                        ListaNG.SetItemChecked(R - 1 + Loteria.NTotal * G, False)
                    Next
                    For R = 0 To T.Length - 1
                        If T(R) <> "*" Then
                            If CDbl(T(R)) < 1 Or CDbl(T(R)) > Loteria.NTotal Then Continue For
                            ListaNG.SetItemChecked(CDbl(T(R)) - 1 + Loteria.NTotal * G, True)
                        End If
                    Next
                    Call EscreverListaGrupos(CInt(G))
                Next
            End If
        Catch
            Call MsgBox("Erro ao colar os dados", MsgBoxStyle.Information, SoftTitulo)
        End Try
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAjuda.Click
        Dim localMsg As String = ""
        localMsg &= ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf
        localMsg &= ">> Combinação fechada, porém considera o grupo de números como um bloco a ser combinado, unindo aos Fixos pré-selecionados." & vbCrLf
        localMsg &= ">> É necessário primeiro escolher os Números/Grupo e depois a quantidade de Grupos para iniciar a modelagem do desdobramento. "
        MsgBox(localMsg, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub

    Private Sub ListaGrupos_DoubleClick(sender As Object, e As EventArgs) Handles ListaGrupos.DoubleClick
        On Error GoTo Target
        Dim J As Integer
        Dim Grupo As Integer = ListaGrupos.SelectedIndex
        If Grupo = -1 Then Exit Sub
        Dim Listar As String
        For J = 1 To Loteria.NTotal
            ListaNG.SetItemChecked(J - 1 + Loteria.NTotal * Grupo, False)
        Next
        ' The group is cleared before asking, so cancelling, an empty entry or an invalid one
        ' leaves it empty; the prompt shows the current numbers that follow the 'gg: ' prefix.
        Listar = InputBox("Insira os números para o grupo separados por vírgula. Exemplo: 01,02,03" & vbCrLf & "Deixe em branco para apagar o grupo.", SoftTitulo, ListaGrupos.SelectedItem.ToString.Substring(4))
        If Listar = "" Then GoTo Target

        ' Spaces are removed so that input like '01, 02' parses.
        Do Until InStr(Listar, " ") = 0
            Listar = Replace(Listar, " ", "")
        Loop

        If Not IsNumeric(Replace(Listar, ",", "")) Then GoTo Target

        Dim Txt As String()
        Txt = Split(Listar, ",")
        Array.Sort(Txt)
        For J = 1 To Txt.Length - 1
            If Txt(J) = Txt(J - 1) Then Txt(J) = "*"
        Next
        For J = 0 To Txt.Length - 1
            If Txt(J) <> "*" Then
                ' A number out of range ends the entry at Target.
                If CDbl(Txt(J)) < 1 Or CDbl(Txt(J)) > Loteria.NTotal Then GoTo Target
                ListaNG.SetItemChecked(CDbl(Txt(J)) - 1 + Loteria.NTotal * Grupo, True)
            End If
        Next
        Call EscreverListaGrupos(Grupo)
        Exit Sub
Target:
        ' Target writes the row text as an empty group.
        ListaGrupos.Items(Grupo) = Format(Grupo + 1, "00") & ": "
    End Sub
End Class
