' Builds every combination of the numbers the user checked, plus any fixed numbers, and writes
' each one as a pipe-separated line to a new file in DirCombs. Load fills two checked lists with
' the numbers 1 to NTotal and can restore a saved selection from key record nC, optionally
' starting the run at once. Checking an item in ListaNF puts the matching ListaN item into the
' Indeterminate state, which marks it as fixed. Each selection change re-arms the TempoEscolhidos
' timer, whose tick runs Escolhidos to refresh the summary and the VPTotal and VPGarantia values
' that bProcessar_Click uses to step through the combinations.
Imports System.IO

Public Class fm3_fechada
    ''' <summary>
    ''' Key number passed to the constructor. It is used to read and write Formulario.Chave(nC), and
    ''' the Closed handler releases it.
    ''' </summary>
    Private nC As Long = 0
    Private PropCartao As Double
    ''' <summary>
    ''' Escolhidos sets this to VPTotal / g. Above 1, the generator jumps this many positions
    ''' instead of moving to the next combination. Example: VPTotal 210 and g 30 give 7.
    ''' </summary>
    Private VPGarantia As Double
    Private VPTotal As Double

    Sub New(ByVal NumeroChave As Long)
        ' chamada necessária para o designer.
        InitializeComponent()
        ' adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    Private Sub fm3_fechada_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm3_fechada_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListaN.Items.Clear()
        ListaNF.Items.Clear()
        For I = 1 To Loteria.NTotal
            ListaN.Items.Add(Format(I, "00"))
            ListaNF.Items.Add(Format(I, "00"))
        Next
        dQMConf.Value = Loteria.QtdMarca
        dQMConf.Minimum = Loteria.QtdMarca
        dQMConf.Maximum = Loteria.QtdMarcaMax
        ' When only one quantity is allowed, the control has nothing to choose and is disabled.
        If dQMConf.Minimum = dQMConf.Maximum Then dQMConf.Enabled = False
        If Formulario.Chave(nC).InfC1 <> "" Then
            Try
                ' InfC1 ends in "|", so Split leaves an empty last element, which the loop skips
                ' by stopping at Length-2. Example: "03|17|" checks indices 2 and 16.
                Dim Vetor() As String = Split(Formulario.Chave(nC).InfC1, "|")
                For I = 0 To Vetor.Length - 2
                    ListaN.SetItemChecked(Vetor(I) - 1, True)
                Next
                Vetor = Split(Formulario.Chave(nC).InfC2, "|")
                For I = 0 To Vetor.Length - 2
                    ' SelectedIndex must be set first, because ListaNF_ItemCheck reads
                    ' SelectedIndex rather than the event index to decide which ListaN item to
                    ' mark as fixed.
                    ListaNF.SelectedIndex = Vetor(I) - 1
                    ListaNF.SetItemChecked(Vetor(I) - 1, True)
                Next
                dGarantir.Text = Formulario.Chave(nC).InfC3
                dGarantir.SelectedItem = dGarantir.Text
                ' Escolhidos is called directly instead of waiting for the timer, so VPTotal and
                ' VPGarantia are up to date before the run starts.
                If Formulario.Chave(nC).InfC4 = "*" Then Escolhidos() : bProcessar_Click(sender, e)
            Catch ex As Exception
                MsgBox("Não foi possivel montar a configuração", MsgBoxStyle.Critical, SoftTitulo)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Set by a second click on the same button during a run, which can arrive because the loop
    ''' calls DoEvents. It is cleared when the loop exits.
    ''' </summary>
    Private PararProcesso As Boolean = False
    Private Sub bProcessar_Click(sender As Object, e As EventArgs) Handles bProcessar.Click
        Dim r As Integer
        Dim m As Long
        Dim ma As Integer
        Dim hr As DateTime, ns As TimeSpan
        Dim MA1 As Boolean
        Dim d As Boolean
        Dim np As Double
        Dim Conf As Double
        Dim ListaC(0) As Integer
        Dim MascaraN As String
        Dim x, h, i As Integer
        Dim MConf, Mascara As String()
        Dim TxtConfg As String
        Dim Garantia As Integer
        Dim Arquivo, NomeO, NomeE As String

        If UCase(bProcessar.Text) = "PARAR PROCESSO" Then
            If MsgBox("Tem certeza que deseja parar o processo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, SoftTitulo) = MsgBoxResult.Yes Then
                PararProcesso = True
            End If
            Exit Sub
        End If

        hr = Date.Now
        ' ma is the number of combinations between screen refreshes. It is retuned until one batch
        ' takes more than 0.75 s, at which point MA1 locks it.
        ma = 1000
        MA1 = False

        'Garantir esta implementado!
        If dQMConf.Value > ListaN.CheckedItems.Count Then
            MsgBox("Selecione ao menos " & dQMConf.Value & " número(s) para poder fazer a combinação. Você selecionou até o momento " & ListaN.CheckedItems.Count & " número(s)", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If

        ' At least one free position must remain, so the fixed count can be at most dQMConf - 1.
        If ListaNF.CheckedItems.Count > dQMConf.Value - 1 Then
            MsgBox("Não é possível fixar mais do que " & dQMConf.Value - 1 & " números.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If

        ' x is the number of free positions. ListaC(1..x) holds 1-based indices into MConf, and
        ' element 0 is unused. Example: 6 marks with 2 fixed gives x = 4.
        x = dQMConf.Value - ListaNF.CheckedItems.Count
        ReDim ListaC(x)

        MascaraN = ""
        For I = 0 To ListaNF.CheckedItems.Count - 1
            MascaraN = MascaraN & ListaNF.CheckedItems(I) & "|"
        Next
        ReDim MConf(Loteria.NTotal)
        h = 0
        ' CheckedItems also contains Indeterminate (fixed) items, so the state test keeps only
        ' plain Checked ones. MConf(1..h) then holds the free numbers.
        For I = 0 To ListaN.CheckedItems.Count - 1
            If ListaN.GetItemCheckState(ListaN.CheckedIndices(I)) = CheckState.Checked Then
                h = h + 1
                MConf(h) = ListaN.CheckedItems(I)
            End If
        Next
        ReDim Preserve MConf(h)
        ' Starts from 1,2,…,x, the lowest combination in order.
        For I = 1 To x
            ListaC(I) = I
        Next
        NomeO = ""
        Garantia = dGarantir.Text
        bProcessar.Text = "Parar processo"
        'Inicializar arquivo...
        Arquivo = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Fechada[" & lDesdobramento.Text & "]_", Directory.GetFiles(DirCombs).Length, "000")
        ' A ten-digit placeholder goes first and is overwritten with the final count after the
        ' loop, so it must be the same width as Format(r, "0000000000").
        FileOpen(1, DirCombs & Arquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        WriteLine(1, "0000000000")
        lArquivo.Text = Arquivo
        '----------------------'
        While True
            TxtConfg = MascaraN
            Conf = ListaNF.CheckedItems.Count
            '----------------------'
            For I = 1 To x
                TxtConfg = TxtConfg & MConf(ListaC(I)) & "|"
            Next
            '----------------------'
            If MascaraN <> "" Then
                ' With fixed numbers present, the tokens are sorted so the line is in ascending
                ' order. The empty token left by the trailing "|" sorts first, so the loop starts
                ' at 1. Example: "05|02|09|" becomes "02|05|09|".
                Mascara = Split(TxtConfg, "|")
                TxtConfg = ""
                Array.Sort(Mascara)
                For I = 1 To Mascara.Length - 1
                    TxtConfg = TxtConfg & Mascara(I) & "|"
                Next
            End If
            '----------------------'
            r = r + 1
            NomeO = TxtConfg
            WriteLine(1, TxtConfg)
            ' Only the text shown in lUltComb changes here; the file line has already been
            ' written.
            TxtConfg = Replace(TxtConfg, "100", "00")
            '---------------------------'
            m = m + 1
            If m >= ma Then
                Try
                    lUltComb.Text = Replace(TxtConfg, "|", "-")
                Catch ex As Exception
                End Try
                ' If a batch took under 0.75 s, ma becomes roughly 0.8 s worth of combinations.
                ' Example: 1001 combinations in 0.2 s give ma = 4004.
                If MA1 = False Then
                    ns = Date.Now - hr
                    If ns.TotalSeconds < 0.75 Then
                        ma += 1
                        If ns.TotalSeconds > 0 Then ma = ma / ns.TotalSeconds * 0.8
                    ElseIf ns.TotalSeconds > 0.75 Then
                        MA1 = True
                    End If
                End If
                lQtdComb.Text = Format(r, "###,###,###,##0")
                lQtdComb.Text &= " [" & Format(m, "###,###,###,##0") & " combs/s]"
                hr = Date.Now
                m = 0
                ' DoEvents redraws the labels and lets the stop click reach bProcessar_Click.
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            End If
            '----------------------'
            If Not (VPGarantia > 1) Then
                d = False
                ' Finds the rightmost position that can still grow (ListaC(I) < h - x + I),
                ' increments it and refills the positions to its right consecutively. Example:
                ' h=5, x=3, {1,4,5} becomes {2,3,4}. When nothing can grow, as with {3,4,5}, d
                ' stays False.
                For I = x To 1 Step -1
                    If ((MConf.Length - 1) - ListaC(I)) - (x - I) > 0 Then
                        ListaC(I) += 1
                        For II = I + 1 To x
                            ListaC(II) = ListaC(II - 1) + 1
                        Next
                        d = True
                        Exit For
                    End If
                Next
            Else
                ' np is PosicaoCSN's value for the current ListaC. The run ends when np equals
                ' VPTotal or when adding VPGarantia would pass VPTotal. Otherwise CombinacaoCSN
                ' turns the new value back into ListaC.
                np = PosicaoCSN(ListaC, MConf.Length - 1, x)
                If np = VPTotal Then
done:               d = False
                Else
                    np = VPGarantia + PosicaoCSN(ListaC, MConf.Length - 1, x)
                    If np <= VPTotal Then
                        Try
                            ListaC = CombinacaoCSN(np, MConf.Length - 1, x)
                        Catch ex As Exception
                            ' Any exception from CombinacaoCSN is reported as lack of memory and
                            ' ends the run through done.
                            MsgBox("Impossível realizar a tarefa por falta de memória.", MsgBoxStyle.Exclamation, SoftTitulo)
                            GoTo done
                        End Try
                        d = True
                    Else
                        GoTo done
                    End If
                End If
            End If
            '----------------------'
            If d = False Or PararProcesso = True Then
                Try
                    lQtdComb.Text = Format(r, "###,###,###,##0") & " (Custo de R$ " & Format(r * Loteria.PropAposta(dQMConf.Value), "###,###,##0.00") & ")"
                    lUltComb.Text = Replace(TxtConfg, "|", "-")
                Catch ex As Exception
                End Try
                bProcessar.Text = "Iniciar processo"
                PararProcesso = False
                Exit While
            End If
        End While
        '----------------------'
        i = Seek(1)
        Seek(1, 1)
        WriteLine(1, Format(r, "0000000000"))
        Seek(1, i)
        ' The trailer follows the "#INFS#" marker: type, timestamp, guarantee, fixed mask and free
        ' numbers.
        WriteLine(1, "#INFS#")
        WriteLine(1, "Fechada")
        WriteLine(1, Date.Now)
        WriteLine(1, dGarantir.Text)
        WriteLine(1, MascaraN)
        TxtConfg = ""
        For I = 1 To MConf.Length - 1
            TxtConfg = TxtConfg & MConf(I) & "|"
        Next
        WriteLine(1, TxtConfg)
        FileClose(1)
        '----------------------'
        If Formulario.Chave(nC).Status = "123" Then
            Formulario.Chave(nC).Objeto2 = Arquivo
            Exit Sub
        End If
        If r = 0 Then
            Kill(DirCombs & Arquivo)
            NomeE = "*Sem arquivo*"
        Else
            Do
                ' Repeats until the answer is kept or a rename succeeds. Keeping the default name,
                ' or entering blank text, leaves the file as it is. Otherwise the prefix is added
                ' if missing, ExtSoftware is appended, and an existing name or a failed rename
                ' asks again.
                NomeE = InputBox("Qual o nome que você deseja para esta combinação?" & vbCrLf & vbCrLf & "Total de combinações: " & lQtdComb.Text, SoftTitulo, Path.GetFileNameWithoutExtension(Arquivo))
                NomeE = Trim(NomeE)
                If NomeE = Path.GetFileNameWithoutExtension(Arquivo) Then Exit Do
                If Len(NomeE) > 0 Then
                    If InStr(NomeE, Loteria.Prefixo & "_") = 0 Then NomeE = Loteria.Prefixo & "_" & NomeE
                    NomeE = NomeE & ExtSoftware
                    If System.IO.File.Exists(DirCombs & NomeE) = False Then
                        Try
                            Rename(DirCombs & Arquivo, DirCombs & NomeE)
                            Arquivo = NomeE
                            Exit Do
                        Catch ex2 As Exception
                            MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SoftTitulo)
                        End Try
                    Else
                        MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                    End If
                Else
                    NomeE = Arquivo
                    Exit Do
                End If
            Loop
        End If
        lArquivo.Text = Arquivo
        MsgBox("Processo concluido com sucesso." & vbCrLf & Date.Now & vbCrLf & vbCrLf & "Arquivo: " & NomeE, MsgBoxStyle.Information, SoftTitulo)
    End Sub
    Private RetirarNF As Boolean
    ''' <summary>
    ''' In ListaN, Checked means free and Indeterminate means fixed. RetirarNF is a one-shot flag
    ''' from a ListaNF uncheck that forces the next change to Unchecked. Otherwise, clicking a fixed
    ''' item that is still checked in ListaNF keeps it Indeterminate, so it can only be released
    ''' from ListaNF.
    ''' </summary>
    Private Sub ListaN_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaN.ItemCheck
        If RetirarNF Then
            e.NewValue = CheckState.Unchecked
            RetirarNF = False
        Else
            If e.CurrentValue = CheckState.Indeterminate And ListaNF.GetItemCheckState(e.Index) = CheckState.Checked Then
                e.NewValue = CheckState.Indeterminate
            End If
        End If
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub ListaNF_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaNF.ItemCheck
        If e.NewValue = CheckState.Checked Then
            RetirarNF = False
            ' Uses SelectedIndex, so it depends on the clicked item also being the selected one.
            ListaN.SetItemCheckState(ListaNF.SelectedIndex, CheckState.Indeterminate)
        Else
            RetirarNF = True
            ListaN.SetItemCheckState(ListaNF.SelectedIndex, CheckState.Unchecked)
        End If
        TempoEscolhidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows fixed and free numbers and counts the free ones in ii. It then derives the totals the
    ''' generator depends on: np is the number of free numbers, VPTotal comes from Combinacao over
    ''' the free positions, and g from CombTotal with the chosen guarantee.
    ''' </summary>
    Sub Escolhidos()
        Dim ii As Integer
        lEscolhido.Text = "Fixos: "
        For I = 0 To ListaN.Items.Count - 1
            If ListaN.GetItemCheckState(I) = CheckState.Indeterminate Then
                lEscolhido.Text &= ListaN.Items(I) & " "
            End If
        Next
        lEscolhido.Text &= vbCrLf & "Normais: "
        For I = 0 To ListaN.Items.Count - 1
            If ListaN.GetItemCheckState(I) = CheckState.Checked Then
                lEscolhido.Text &= ListaN.Items(I) & " "
                ii += 1
            End If
        Next
        '---------------------------------------------------
        Dim np As Double
        Dim g As Double
        Try
            np = (ListaN.CheckedItems.Count - ListaNF.CheckedItems.Count)
            g = CombTotal(np, dQMConf.Value - ListaNF.CheckedItems.Count, dGarantir.SelectedItem)
            VPTotal = Combinacao(np, dQMConf.Value - ListaNF.CheckedItems.Count)
            VPGarantia = VPTotal / g
            ' When g equals VPTotal, VPGarantia is 1 and the generator moves one combination at a
            ' time.
            If g <> VPTotal Then
                If (g > 0) And (Double.IsInfinity(g) = False) Then
                    lCombProvaveis.Text = "~ " & Format(g, "###,###,###,##0") & " (Eq. " & Format(VPTotal, "###,###,###,##0") & ")"
                Else
                    lCombProvaveis.Text = Format(VPTotal, "###,###,###,##0")
                End If
            Else
                lCombProvaveis.Text = Format(g, "###,###,###,##0")
            End If
            TipAjuda.SetToolTip(lCombProvaveis, lCombProvaveis.Text)
        Catch ex As Exception
            ' On failure, VPTotal and VPGarantia keep whatever was assigned before the exception.
            lCombProvaveis.Text = "-1"
        End Try
        ' Summary of marks-fixed-free-guarantee, such as "6-1-10-04". It also becomes part of the
        ' output file name.
        lDesdobramento.Text = dQMConf.Value & "-" & ListaNF.CheckedItems.Count & "-" & ii & "-" & dGarantir.SelectedItem
    End Sub
    ''' <summary>
    ''' Debounce: several changes within one interval cause one recalculation. ItemCheck fires
    ''' before the new state is applied, so deferring lets Escolhidos read the final states.
    ''' </summary>
    Private Sub TempoEscolhidos_Tick(sender As Object, e As EventArgs) Handles TempoEscolhidos.Tick
        Escolhidos()
        TempoEscolhidos.Enabled = False
    End Sub

    Private Sub bEspecial1_Click(sender As Object, e As EventArgs) Handles bEspecial1.Click
        Dim c, d, upc As Integer
        Try
            ' Invalid input falls back to 1, and the count is kept between 1 and UltConc.
            upc = InputBox("Quantos concursos anteriores devem ser considerados?", SoftTitulo, 1)
            If upc > Loteria.UltConc Then upc = Loteria.UltConc
            If upc < 1 Then upc = 1
        Catch ex As Exception
            upc = 1
        End Try
        Dim Vetor() As String
        Dim Val As String
        For c = Loteria.UltConc To Loteria.UltConc - upc + 1 Step -1
            Vetor = Split(Loteria.ConcursosOC(c), "|")
            For d = 0 To Vetor.Length - 2
                Val = Vetor(d)
                ' A stored "00" is treated as number 100, which is index 99.
                If Val = "00" Then Val = "100"
                ListaN.SetItemChecked(Val - 1, True)
            Next
        Next
    End Sub
    Private Sub bEspecial2_Click(sender As Object, e As EventArgs) Handles bEspecial2.Click
        Dim c, d, upc As Integer
        Try
            upc = InputBox("Quantos concursos anteriores devem ser considerados?", SoftTitulo, 1)
            If upc > Loteria.UltConc Then upc = Loteria.UltConc
            If upc < 1 Then upc = 1
        Catch ex As Exception
            upc = 1
        End Try
        Dim Vetor() As String
        Dim Val As String
        For c = Loteria.UltConc To Loteria.UltConc - upc + 1 Step -1
            ' Same as bEspecial1_Click, but reads from EspelhosOC.
            Vetor = Split(Loteria.EspelhosOC(c), "|")
            For d = 0 To Vetor.Length - 2
                Val = Vetor(d)
                If Val = "00" Then Val = "100"
                ListaN.SetItemChecked(Val - 1, True)
            Next
        Next
    End Sub

    Private Sub dGarantir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dGarantir.SelectedIndexChanged
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim m As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf &
            ">> Combina todas as possibilidades (fechamento matemático) entre os números escolhidos com o acréscimo dos fixos, é portanto o desdobramento que mais gera cartões. Entretanto é possivel garantir apenas uma quantidade limitada de acertos dentro dos números escolhidos."
        MsgBox(m, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub

    Private Sub dQMConf_ValueChanged(sender As Object, e As EventArgs) Handles dQMConf.ValueChanged
        ' Rebuilds the guarantee choices from MnSto up to the current mark count, then sets the
        ' default Sto.
        dGarantir.Items.Clear()
        Dim mn As Decimal = Loteria.MnSto
        Dim mx As Decimal = dQMConf.Value
        Do While mn <= mx
            dGarantir.Items.Add(Format(mn, "00"))
            mn += 1
        Loop
        dGarantir.Text = Format(Loteria.Sto, "00")
        TempoEscolhidos.Enabled = True
    End Sub
End Class
