' Lets the user pick numbers for each position ("casa") of a lottery bet in a checked list. It
' then enumerates every bet that takes one chosen number per casa with numbers rising from casa to
' casa, filters them by the chosen guarantee, and writes the accepted bets to a file under
' DirCombs. Checking items or changing the guarantee starts a one-shot timer that rebuilds the
' summary label lDesdobramento, and that label becomes part of the output file name. Processing
' runs inside the button's click handler and calls Application.DoEvents periodically, so a second
' click while the button reads "Parar processo" only raises the PararProcesso flag, which the loop
' checks after each step. The form's entry Formulario.Chave(nC) can preload the selection on load
' and is released when the form closes.
Imports System.IO

Public Class fm3_fechadacasa
    ''' <summary>
    ''' Index of this form's entry in Formulario.Chave, fixed by the constructor and used by Load
    ''' and Closed.
    ''' </summary>
    Dim nC As Long = 0
    ''' <summary>
    ''' Raised by a confirmed second click during processing; the enumeration loop reads it after
    ''' each advance and clears it when it stops.
    ''' </summary>
    Dim PararProcesso As Boolean = False

    Sub New(NumeroChave As Long)
        ' A chamada é exigida pelo designer.
        InitializeComponent()
        nC = NumeroChave

        ' Adicione quaisquer inicializações após a chamada InitializeComponent().
    End Sub

    Private Sub fm3_fechadacasa_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the key entry this form was given, so it must not be used after the form
        ' closes.
        Formulario.DestruirChave(nC)
    End Sub

    ''' <summary>
    ''' Fills ListaN with QtdMarca blocks of NTotal items ("C:01 - N:01" … ), so the item for casa c
    ''' and number n sits at index (c-1)*NTotal + (n-1); several handlers rely on this layout.
    ''' </summary>
    Private Sub fm3_fechadacasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i, x As Integer
        Dim ListaX() As String

        ListaN.Items.Clear()
        'Começando a inserir os itens nas caixas de combinação
        For x = 1 To Loteria.QtdMarca
            For i = 1 To Loteria.NTotal
                ' Fixed text layout: Substring(2, 2) yields the casa and Substring(9) yields the
                ' number, which other handlers parse back out.
                ListaN.Items.Add("C:" & Format(x, "00") & " - N:" & Format(i, "00"))
            Next
            ListaCasaPNF.Items.Add(x)
        Next

        For i = 1 To Loteria.NTotal
            ListaPNF.Items.Add(Format(i, "00"))
        Next

        For i = 1 To Loteria.QtdMarca
            dGarantir.Items.Add(Format(i, "00"))
        Next
        ' The default guarantee equals QtdMarca, which disables the overlap filter in processing.
        dGarantir.Text = Format(Loteria.QtdMarca, "00")

        ' InfC1 uses the same "|"-joined item text that processing writes after "#INFS#", with a
        ' trailing "|".
        If Formulario.Chave(nC).InfC1 <> "" Then
            Try
                ListaX = Split(Formulario.Chave(nC).InfC1, "|")
                For i = 0 To ListaN.Items.Count - 1
                    ' Stops at Length-2 because the trailing "|" leaves an empty last element.
                    For x = 0 To ListaX.Length - 2
                        If ListaX(x) = ListaN.Items(i) Then
                            ListaN.SetItemChecked(i, True)
                        End If
                    Next
                Next
                dGarantir.Text = Formulario.Chave(nC).InfC2
                dGarantir.SelectedItem = dGarantir.Text
                ' An InfC3 of "*" starts processing right away with the restored selection.
                If Formulario.Chave(nC).InfC3 = "*" Then
                    bProcessar_Click(sender, e)
                End If
            Catch ex As Exception
                MsgBox("Não foi possivel montar a configuração", MsgBoxStyle.Critical, SoftTitulo)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Two roles: while running, a click only requests a stop; otherwise it validates, enumerates,
    ''' writes the file, patches its count header, appends the selection info and offers to rename
    ''' the file.
    ''' </summary>
    Private Sub bProcessar_Click(sender As Object, e As EventArgs) Handles bProcessar.Click
        Dim i, x, y, contador, rep, limite, garantir As Integer
        Dim LPrincipal, LIgnoradas As Long
        Dim IniciouProc As DateTime
        Dim ok, comrep As Boolean
        Dim NomeArquivo, CombAtual, CombUltima As String
        Dim Casas(Loteria.QtdMarca) As Integer
        Dim VetorBase(Loteria.QtdMarca) As Integer
        Dim Mt(Loteria.QtdMarca, Loteria.NTotal) As String

        ' Reached through Application.DoEvents inside a running enumeration; exits at once so the
        ' running call continues and sees the flag.
        If UCase(bProcessar.Text) = "PARAR PROCESSO" Then
            If MsgBox("Tem certeza que deseja parar o processo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, SoftTitulo) = MsgBoxResult.Yes Then
                PararProcesso = True
            End If
            Exit Sub
        End If


        'INICIANDO VARIÀVEIS
        IniciouProc = Date.Now
        ' Number of loop steps between UI refreshes; it is tuned below until a batch takes about
        ' 0.8 seconds.
        limite = 1000
        comrep = False

        'Executando verificações
        If ListaN.CheckedItems.Count < Loteria.QtdMarca Then
            MsgBox("Selecione ao menos " & Loteria.QtdMarca & " número(s) para poder fazer a combinação. Você selecionou até o momento " & ListaN.CheckedItems.Count & " número(s)", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If

        If dGarantir.SelectedIndex = -1 Then
            MsgBox("Selecione a garantia desejada dos números.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If

        'Incluindo o primeiro número na combinação
        'Adquirindo a primeira casa dos números escolhidos
        For x = 0 To ListaN.CheckedItems.Count - 1
            ' Casas(c) counts the chosen numbers of casa c and Mt(c, k) holds its k-th one;
            ' checked items come in list order, so each casa's numbers are ascending.
            CombAtual = ListaN.CheckedItems(x).ToString.Substring(2, 2)
            Casas(CombAtual) += 1
            Mt(CombAtual, Casas(CombAtual)) = ListaN.CheckedItems(x).ToString.Substring(9)
        Next

        ' VetorBase is an odometer: VetorBase(c) is the index into Mt(c, …) used by the current
        ' combination, starting at the first entry of every casa.
        For x = 1 To Loteria.QtdMarca
            VetorBase(x) = 1
        Next

        'Antes de iniciar, verificando se há números por casa para todos os marcadores.
        For x = 1 To Loteria.QtdMarca
            ' A casa with no numbers would leave Mt(c, 1) empty and break the numeric comparisons,
            ' so processing refuses it.
            If Casas(x) = 0 Then
                MsgBox("Selecione ao menos 1 número por casa. Você não selecionou para a casa " & x & ".", MsgBoxStyle.Exclamation, SoftTitulo)
                Exit Sub
            End If
        Next
        ' From here on a click on the button means stop.
        bProcessar.Text = "Parar processo"
        'COMPONDO NOME DO ARQUIVO
        CombAtual = ""
        CombUltima = ""
        garantir = dGarantir.SelectedItem
        ' The name includes the lDesdobramento summary and a counter derived from the number of
        ' files already in DirCombs.
        NomeArquivo = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Casa[" & lDesdobramento.Text & "]_", Directory.GetFiles(DirCombs).Length, "000")

        FileOpen(2, DirCombs & NomeArquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        ' Placeholder of the same width as the final count, so the count can later be written over
        ' it in place.
        WriteLine(2, "0000000000")
        lArquivo.Text = NomeArquivo

        ' A combination is written only if its numbers rise from casa to casa. Otherwise the
        ' code goes straight to the advance step. The entries are compared as numbers, so 100
        ' comes after 99.
ParouProcesso:
        For x = Loteria.QtdMarca To 2 Step -1
            If CInt(Mt(x, VetorBase(x))) <= CInt(Mt(x - 1, VetorBase(x - 1))) Then GoTo NaoCompor
        Next

        ' With a guarantee below QtdMarca, rep counts how many numbers of this combination also
        ' occur in the last written one. Example with QtdMarca 3 and guarantee 2: last
        ' "01|05|09|", current "01|05|10|" reaches rep 2 at the second number and is skipped.
        CombAtual = ""
        rep = 0
        For i = 1 To Loteria.QtdMarca
            CombAtual += Mt(i, VetorBase(i)) & "|"
            If garantir <> Loteria.QtdMarca Then
                If InStr(CombUltima, Mt(i, VetorBase(i)) & "|", CompareMethod.Binary) > 0 Then
                    rep += 1
                End If
                If rep >= garantir Then
                    'ignora combinação
                    LIgnoradas += 1
                    lUltComb.Text = "N/P->" & CombAtual
                    GoTo NaoCompor
                End If
            End If
        Next

        ' Only accepted combinations become the reference for the next overlap check.
        contador += 1
        CombUltima = CombAtual
        WriteLine(2, CombAtual)
        ' The line is already written, so this replacement affects only the text shown in the
        ' labels.
        CombAtual = Replace(CombAtual, "100", "00")
NaoCompor:
        ' LPrincipal counts loop steps in the current batch, skipped ones included.
        LPrincipal += 1
        If LPrincipal >= limite Then
            Try
                lUltComb.Text = Replace(CombAtual, "|", "-")
            Catch ex As Exception

            End Try

            If Not comrep Then
                'Controlar velocidade
                Dim T As TimeSpan = DateTime.Now - IniciouProc

                ' Until a batch first takes more than 0.75 s, limite is rescaled to aim at 0.8 s:
                ' limite 1000 taking 0.1 s gives (1001 / 0.1) * 0.8 = 8008.
                If T.TotalSeconds < 0.75 Then
                    limite += 1

                    If T.TotalSeconds > 0 Then
                        limite = limite / T.TotalSeconds * 0.80
                    End If

                ElseIf T.TotalSeconds > 0.75 Then
                    ' Once a batch takes more than 0.75 s, limite stays fixed for the rest of the
                    ' run.
                    comrep = True
                End If
            End If

            lQtdComb.Text = Format(contador, "###,###,###,##0")
            ' The bracketed figure is the step count of the batch that just ended.
            lQtdComb.Text &= " [" & Format(LPrincipal, "###,###,###,##0") & " combs/s]"

            IniciouProc = Date.Now
            LPrincipal = 0
            ' Lets the window repaint and lets a stop click reach this handler.
            Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        End If


        ok = False
        ' Advances the odometer: the rightmost casa with an index left moves up one, and each
        ' later casa resets to its first number above its left neighbour's, or to its last entry
        ' if none is. Example: Mt(1)={01,03}, Mt(2)={02,04} visits (01,02), (01,04), (03,04), then
        ' no casa can advance and ok stays False.
        For i = Loteria.QtdMarca To 1 Step -1
            If Casas(i) - VetorBase(i) > 0 Then
                VetorBase(i) += 1
                For x = i + 1 To Loteria.QtdMarca
                    For y = 1 To Casas(x)
                        VetorBase(x) = y
                        If CInt(Mt(x, VetorBase(x))) > CInt(Mt(x - 1, VetorBase(x - 1))) Then Exit For
                    Next
                Next
                ok = True
                Exit For
            End If
        Next

        ' Ends on exhaustion or a stop request; otherwise it jumps back to test the new
        ' combination.
        If Not ok Or PararProcesso Then
            Try
                ' The money value is the count times Loteria.VlAposta.
                lQtdComb.Text = Format(contador, "###,###,###,##0") & " (Valor atual: R$ " & Format(contador * Loteria.VlAposta, "###,###,##0.00") & ")"

                lUltComb.Text = Replace(CombAtual, "|", "-")
            Catch ex As Exception

            End Try

            bProcessar.Text = "Iniciar processo"
            PararProcesso = False
        Else
            GoTo ParouProcesso
        End If

        'Escrevendo contagem de combinações no início do arquivo.
        y = Seek(2)
        ' Overwrites the placeholder at the file start with the real count, then returns to the
        ' end to append the info block.
        Seek(2, 1)
        WriteLine(2, Format(contador, "0000000000"))
        Seek(2, y)
        'Compondo infs de sistema
        WriteLine(2, "#INFS#")
        ' Info block: mode tag, date, guarantee and the checked items joined with "|", which is
        ' the format Load accepts in InfC1.
        WriteLine(2, "FechadaCasa")
        WriteLine(2, Date.Now)
        WriteLine(2, dGarantir.Text)
        CombUltima = ""
        For i = 0 To ListaN.CheckedItems.Count - 1
            CombUltima &= ListaN.CheckedItems(i) & "|"
        Next
        WriteLine(2, CombUltima)
        FileClose(2)

        'Verificando se há alguma combinação, e, caso não haja, apaga o arquivo.
        If contador = 0 Then
            ' An empty result leaves no file behind.
            Kill(DirCombs & NomeArquivo)
            CombUltima = "*Sem arquivo*"
        Else
            Do
                ' Repeats until a name is kept or a rename succeeds; the default offered is the
                ' current name.
                CombUltima = InputBox("Qual o nome que você deseja para esta combinação?" & vbNewLine & vbNewLine & "Total de combinações: " & lQtdComb.Text, SoftTitulo, Path.GetFileNameWithoutExtension(NomeArquivo))
                CombUltima = Trim(CombUltima)

                If CombUltima = Path.GetFileNameWithoutExtension(NomeArquivo) Then
                    Exit Do
                End If

                ' An empty answer, as from Cancel, keeps the generated name.
                If Len(CombUltima) > 0 Then
                    'Verificando se o nome incluiu o prefixo, se não, acrescenta.
                    If InStr(CombUltima, Loteria.Prefixo & "_", CompareMethod.Binary) = 0 Then
                        CombUltima = Loteria.Prefixo & "_" & CombUltima
                    End If

                    'Verificando se existe o arquivo
                    CombUltima += ExtSoftware

                    ' An existing file is never overwritten; the user is asked again.
                    If File.Exists(DirCombs & CombUltima) Then
                        MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                        Continue Do
                    Else
                        Try
                            Rename(DirCombs & NomeArquivo, DirCombs & CombUltima)
                            NomeArquivo = CombUltima
                        Catch ex As Exception
                            MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                            Continue Do
                        End Try

                        Exit Do
                    End If
                Else
                    ' Keeps the generated name.
                    CombUltima = NomeArquivo
                    Exit Do
                End If
            Loop
        End If

        lArquivo.Text = NomeArquivo
        MsgBox("Processo concluido com sucesso." & vbNewLine & Date.Now & vbNewLine & vbNewLine & "Arquivo: " & CombUltima, MsgBoxStyle.Information, SoftTitulo)
    End Sub

    ''' <summary>
    ''' Rebuilds lEscolhido (the chosen numbers grouped by casa) and lDesdobramento as
    ''' "QtdMarca-checked-distinct-guarantee". Example: QtdMarca 3 with C01 N05, C02 N05, C02 N08,
    ''' C03 N10 and guarantee 02 gives "3-4-3-02".
    ''' </summary>
    Sub Escolhidos()
        Dim x As Integer
        Dim y As Integer
        Dim mEsc() As Boolean
        ReDim mEsc(Loteria.NTotal)
        Dim c As String
        Dim Casa() As String
        Dim n As String
        ReDim Casa(Loteria.QtdMarca)

        'Marcar os números escolhidos
        For x = 0 To ListaN.CheckedItems.Count - 1
            n = ListaN.CheckedItems(x).ToString.Substring(9)
            c = ListaN.CheckedItems(x).ToString.Substring(2, 2)
            Casa(c) &= n & " "
            ' mEsc marks each number once, whatever its casa, so y counts distinct numbers.
            mEsc(n) = True
        Next

        lEscolhido.Text = ""
        For x = 1 To Casa.Length - 1
            If Casa(x) <> "" Then
                lEscolhido.Text &= "[C" & x & "] " & Casa(x) & "  "
            End If
        Next

        'Calcular o desdobramento por casa
        For x = 0 To mEsc.Length - 1
            If mEsc(x) Then
                y += 1
            End If
        Next
        lDesdobramento.Text = Loteria.QtdMarca & "-" & ListaN.CheckedItems.Count & "-" & y & "-" & dGarantir.SelectedItem
    End Sub

    ''' <summary>
    ''' Runs once per trigger and then disables itself.
    ''' </summary>
    Private Sub TempoEscolhidos_Tick(sender As Object, e As EventArgs) Handles TempoEscolhidos.Tick
        Escolhidos()
        TempoEscolhidos.Enabled = False
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so the summary is deferred to the timer
    ''' tick, when CheckedItems already reflects the change.
    ''' </summary>
    Private Sub ListaN_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaN.ItemCheck
        TempoEscolhidos.Enabled = True

    End Sub

    ''' <summary>
    ''' Checks in ListaN the numbers drawn in the last N draws, each in the casa matching its
    ''' position in the draw; it never unchecks anything.
    ''' </summary>
    Private Sub bEspecial1_Click(sender As Object, e As EventArgs) Handles bEspecial1.Click
        'Adquirir números correspondentes as casas dos concursos anteriores.
        Dim ConcursosQtd, i, conc, pos As Integer
        Dim d() As String
        Dim c As String
        Try
            ' Non-numeric input falls to the Catch and means 1; other values are clamped to
            ' 1..UltConc.
            ConcursosQtd = InputBox("Quantos concursos anteriores devem ser considerados?", SoftTitulo, 1)
            If ConcursosQtd > Loteria.UltConc Then
                ConcursosQtd = Loteria.UltConc
            End If
            If ConcursosQtd < 1 Then
                ConcursosQtd = 1
            End If
        Catch ex As Exception
            ConcursosQtd = 1
        End Try


        For conc = Loteria.UltConc To Loteria.UltConc - ConcursosQtd + 1 Step -1
            d = Split(Loteria.ConcursosOC(conc), "|")
            For i = 0 To d.Length - 2
                c = d(i)
                ' Position i of a draw is casa i+1, so the item index is i*NTotal + (n-1): with
                ' NTotal 60, "07" at i=1 gives 66, "C:02 - N:07".
                pos = i * Loteria.NTotal + (CDbl(c) - 1)
                ListaN.SetItemChecked(pos, True)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Gets per-casa number lists grouped by colour from an fm2_numcasa form and checks the numbers
    ''' of the chosen colour in ListaN.
    ''' </summary>
    Private Sub bEspecial2_Click(sender As Object, e As EventArgs) Handles bEspecial2.Click
        'Adquirir números por casa (conc. normal), separados por cores.
        Dim i, UltConc, x, pos, Cor, p As Integer
        Dim NP, CC(5, Loteria.QtdMarca, Loteria.NTotal) As String
        Dim Lista() As String

        Try
            UltConc = InputBox("Quantos concursos a partir do último deseja considerar?", SoftTitulo, Loteria.UltConc)
            If UltConc < 1 Then UltConc = 1
            If UltConc > Loteria.UltConc Then UltConc = Loteria.UltConc
        Catch ex As Exception
            UltConc = 1
        End Try


        'Get Chave
        i = Formulario.AdquirirChave()
        Formulario.Chave(i).Ativo = True
        ' The other form is driven through a freshly acquired key entry: InfC1, InfC2 and InfC3
        ' carry the request.
        Dim Chave = New fm2_numcasa(i)
        Formulario.Chave(i).InfC1 = 1
        Formulario.Chave(i).InfC2 = "RSC"
        Formulario.Chave(i).InfC3 = UltConc

        Chave.Text = "Buscando..."
        Chave.WindowState = FormWindowState.Minimized
        Chave.Show()
        ' The result is read from InfC2 right after Show, so it depends on the other form having
        ' replaced InfC2 during its load.
        NP = Formulario.Chave(i).InfC2
        Chave.Close()

        Lista = Split(NP, "|")
        x = 1
        pos = 1
        Cor = 1
        ' In the reply, "#" moves to the next casa, "@" moves to the next colour and back to casa
        ' 1, and any other token is the next number of the current casa.
        For p = 0 To Lista.Length - 2
            If Lista(p) = "#" Then
                x += 1
                pos = 1
            ElseIf Lista(p) = "@" Then
                Cor += 1
                x = 1
                pos = 1
            Else
                CC(Cor, x, pos) = Lista(p)
                pos += 1
            End If
        Next

        Try
            ' Input outside 1..5 is clamped, and non-numeric input means colour 1.
            UltConc = InputBox("Qual cor deseja adquirir? Digite o código indicado: " & vbNewLine &
                               "1 = Verde" & vbNewLine &
                               "2 = Azul" & vbNewLine &
                               "3 = Amarelo" & vbNewLine &
                               "4 = Vermelho" & vbNewLine &
                               "5 = Cinza", SoftTitulo, 0)
            If UltConc < 1 Then UltConc = 1
            If UltConc > 5 Then UltConc = 5
        Catch ex As Exception
            UltConc = 1
        End Try
        'Temos agora a cor escolhida UltConc, e NP
        'Agora, é necessário escolher se aceita ou não os valores.

        For i = 1 To Loteria.QtdMarca
            For x = 1 To Loteria.NTotal
                ' Unfilled slots compare equal to 0 and end that casa's list.
                If CC(UltConc, i, x) = 0 Then Exit For
                ' Same index layout as in Load: (casa-1)*NTotal + (number-1).
                pos = ((i - 1) * Loteria.NTotal) + (CC(UltConc, i, x) - 1)
                ListaN.SetItemChecked(pos, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Toggles the double-clicked number for the casa chosen in ListaCasaPNF: violet means checked
    ''' in that casa, so it is unchecked and painted black; otherwise it is checked and painted
    ''' violet.
    ''' </summary>
    Private Sub ListaPNF_DoubleClick(sender As Object, e As EventArgs) Handles ListaPNF.DoubleClick
        Dim i As Integer
        Dim Cor As System.Drawing.Color
        Dim Marcar As Boolean

        If ListaPNF.FocusedItem.ForeColor = Color.Violet Then
            Marcar = False
            Cor = Color.Black
        Else
            Marcar = True
            Cor = Color.Violet
        End If

        ' Scans the whole list for the single item with the selected casa and number.
        For i = 0 To ListaN.Items.Count - 1
            If CInt(ListaN.Items(i).ToString.Substring(2, 2)) = ListaCasaPNF.SelectedItem Then
                If CInt(ListaN.Items(i).ToString.Substring(9)) = ListaPNF.FocusedItem.Text Then
                    ListaN.SetItemChecked(i, Marcar)
                    ListaPNF.FocusedItem.ForeColor = Cor
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Selecting the first casa raises ListaCasaPNF_SelectedIndexChanged, which paints the colours.
    ''' </summary>
    Private Sub bAbrirPNF_Click(sender As Object, e As EventArgs) Handles bAbrirPNF.Click
        If ListaN.Items.Count > 0 Then
            PainelPNF.Visible = True
            ListaCasaPNF.SelectedIndex = 0
        End If
    End Sub

    Private Sub bFecharPNF_Click(sender As Object, e As EventArgs) Handles bFecharPNF.Click
        PainelPNF.Visible = False
    End Sub

    ''' <summary>
    ''' Colours ListaPNF: black for unused numbers, blue for numbers checked in any casa, violet for
    ''' numbers checked in the selected casa. Items are indexed by number-1.
    ''' </summary>
    Private Sub ListaCasaPNF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaCasaPNF.SelectedIndexChanged
        Dim i As Integer


        For i = 0 To ListaPNF.Items.Count - 1
            ListaPNF.Items(i).ForeColor = Color.Black
        Next

        For i = 0 To ListaN.CheckedItems.Count - 1
            ListaPNF.Items(CInt(ListaN.CheckedItems(i).ToString.Substring(9)) - 1).ForeColor = Color.Blue
        Next

        ' Runs after the blue pass so violet overrides blue for the selected casa.
        For i = 0 To ListaN.CheckedItems.Count - 1
            If CInt(ListaN.CheckedItems(i).ToString.Substring(2, 2)) = ListaCasaPNF.SelectedItem Then
                ListaPNF.Items(CInt(ListaN.CheckedItems(i).ToString.Substring(9)) - 1).ForeColor = Color.Violet
            End If
        Next

    End Sub

    Private Sub ListaN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaN.SelectedIndexChanged
        If PainelPNF.Visible Then
            ' Casa c sits at index c-1 in ListaCasaPNF because Load adds casas 1..QtdMarca in
            ' order.
            ListaCasaPNF.SelectedIndex = CInt(ListaN.SelectedItem.ToString.Substring(2, 2)) - 1
            ' Called directly because setting SelectedIndex to its current value raises no event,
            ' so the colours would not refresh.
            ListaCasaPNF_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A new guarantee changes the last field of lDesdobramento, so the summary is refreshed
    ''' through the timer.
    ''' </summary>
    Private Sub dGarantir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dGarantir.SelectedIndexChanged
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Texto As String = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine &
            ">> Esta combinação é fechada, porém considera-se apenas os números escolhidos dentro de cada casa para realizar a combinação. É possível utilizar uma garantia parcial para limitar a quantidade de combinações."
        MsgBox(Texto, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub
End Class
