' Lets the user tick binary values for each line and enumerates every pick of one ticked value per
' line. It keeps the combinations whose decoded parts total the chosen quantity and writes them to
' a new file in DirCombs. Load builds the lists and restores ticks from the Formulario.Chave(nC)
' slot, and tick or quantity changes restart TempoEscolhidos so Escolhidos refreshes the summary.
' bProcessar_Click runs the enumeration. The PNF panel shows the same ticks filtered by one line
' and colour-coded. The handlers share the slot number nC, the PararProcesso flag and the tick
' state of ListaN itself.
Imports System.IO

Public Class fm3_fechadabinario

    ''' <summary>
    ''' Index into Formulario.Chave for this window; its InfC1/InfC2 seed the ticks and quantity on
    ''' load, and the slot is released when the window closes.
    ''' </summary>
    Private nC As Long = 0
    ''' <summary>
    ''' Set by a second press of bProcessar while the loop runs; the loop only sees it because it
    ''' calls Application.DoEvents between batches, and it resets the flag on exit.
    ''' </summary>
    Private PararProcesso As Boolean = False

    Public Sub New(ByVal NumeroChave As Long)
        ' Chamada necessária ao designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    Private Sub fm3_fechadabinario_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Call Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm3_fechadabinario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dQMConf.Value = Loteria.QtdMarca
        dQMConf.Minimum = Loteria.QtdMarca
        dQMConf.Maximum = Loteria.QtdMarcaMax
        If dQMConf.Minimum = dQMConf.Maximum Then dQMConf.Enabled = False
        ListaN.Items.Clear()

        Dim i As Integer
        Dim x As Integer
        Dim xM$()

        For x = 1 To Loteria.QuadQTDh
            For i = 0 To Loteria.BinMax
                ListaN.Items.Add("L:" & Format(x, "00") & " - B:" & i)
            Next i
            ListaCasaPNF.Items.Add(x)
        Next x
        For i = 0 To Loteria.BinMax
            ListaPNF.Items.Add(Format(i, "00"))
        Next i

        ' InfC1 holds checked item texts each followed by "|", the same layout bProcessar_Click
        ' writes after "FechadaBinario". The inner loop stops at Length - 2 to skip the empty
        ' piece after the last "|". Any failure, such as InfC2 outside the quantity range, shows
        ' one message and keeps the ticks already set.
        If Formulario.Chave(nC).InfC1 <> "" Then
            Try
                xM = Split(Formulario.Chave(nC).InfC1, "|")
                For i = 0 To ListaN.Items.Count - 1
                    For x = 0 To xM.Length - 2
                        If xM(x) = ListaN.Items(i) Then ListaN.SetItemChecked(i, True)
                    Next x
                Next i
                dQMConf.Value = Formulario.Chave(nC).InfC2
            Catch ex As Exception
                MsgBox("Não foi possivel montar a configuração", MsgBoxStyle.Critical, SoftTitulo)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' The button text doubles as the run state: while the loop runs it reads "Parar processo", and
    ''' a click then only asks whether to set PararProcesso.
    ''' </summary>
    Private Sub bProcessar_Click(sender As Object, e As EventArgs) Handles bProcessar.Click

        If UCase(bProcessar.Text) = "PARAR PROCESSO" Then
            If MsgBox("Tem certeza que deseja parar o processo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, SoftTitulo) = MsgBoxResult.Yes Then
                PararProcesso = True
            End If
            Exit Sub
        End If


        Dim IniciarP As Date = Date.Now
        Dim VelocidadeP As Integer = 1000
        Dim VelocidadeAchada As Boolean = False
        Dim QtdCombFalhas As Integer
        Dim QtdCombSeg As Integer

        Dim AlterarBin As Boolean
        Dim i As Integer
        Dim x As Integer
        Dim z As Integer
        ' yB holds the current 1-based position in each line's ticked list and yC that line's tick
        ' count; index 0 is unused, lines run 1..QuadQTDh.
        Dim yB() As Integer = New Integer(Loteria.QuadQTDh) {}
        Dim yC() As Integer = New Integer(Loteria.QuadQTDh) {}
        Dim xF As String
        Dim xT As String
        Dim xL() As String
        ' xN(line, n) is the n-th ticked value of that line as text, filled in tick order.
        Dim xN(Loteria.QuadQTDh, Loteria.BinMax + 1) As String
        ' Only the total tick count is checked, so a line may still have none. Such a line has an
        ' empty xN(i, 1), contributes nothing and is never advanced, because yC - yB is -1.
        If ListaN.CheckedItems.Count < Loteria.QuadQTDh Then
            MsgBox("Selecione ao menos " & Loteria.QuadQTDh & " binário(s) para poder fazer a combinação. Você selecionou até o momento " & ListaN.CheckedItems.Count & " binário(s)", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If
        For i = 0 To ListaN.CheckedItems.Count - 1
            xF = ListaN.CheckedItems(i).ToString.Substring(2, 2)
            yC(xF) += 1
            xN(xF, yC(xF)) = ListaN.CheckedItems(i).ToString.Substring(9)
        Next i
        For i = 1 To Loteria.QuadQTDh
            yB(i) = 1
        Next i
        bProcessar.Text = "Parar processo"

        xF = ""
        xT = ""
        ' The free file name comes from the prefix, the lDesdobramento summary and the current
        ' file count; handle 2 stays write-locked until FileClose below.
        Dim xArquivoBin As String = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Binario" & "[" & lDesdobramento.Text & "]_", Directory.GetFiles(DirCombs).Length, "000")
        FileOpen(2, DirCombs & xArquivoBin, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        ' Ten zeros reserve the header so the real count can be written over it after the loop
        ' with the same width.
        WriteLine(2, "0000000000")
        lArquivo.Text = xArquivoBin

        Do

            xF = ""
            z = 0
            ' Concatenates the decoded text of each line's current value. Each DcvBinario result
            ' is treated as pipe-terminated, so the piece count after Split is one more than the
            ' number of parts.
            For i = 1 To Loteria.QuadQTDh
                If xN(i, yB(i)) <> "" Then
                    xF += DcvBinario(i, xN(i, yB(i)))
                End If
            Next i
            xL = Split(xF, "|")
            ' Only combinations with exactly dQMConf.Value parts are counted and written; others
            ' are just shown with "N/P->". Example: parts 3 + 2 + 4 give 9 pieces plus the empty
            ' tail, Length 10, kept only when the quantity is 9.
            If (xL.Length - 1) <> dQMConf.Value Then
                lUltComb.Text = "N/P->" & xF
            Else
                QtdCombFalhas += 1
                xT = xF
                WriteLine(2, xF)
                xF = Replace(xF, "100", "00")
            End If
            QtdCombSeg += 1
            ' The labels are refreshed once per batch of VelocidadeP iterations rather than per
            ' combination, keeping DoEvents out of the inner work.
            If QtdCombSeg >= VelocidadeP Then

                Try
                    lUltComb.Text = Replace(xF, "|", "-")
                Catch ex As Exception
                End Try

                If VelocidadeAchada = False Then
                    Dim VelocidadeT As TimeSpan = Date.Now - IniciarP
                    ' Calibration runs until one batch exceeds 0.75 s, and each faster batch is
                    ' rescaled to about 0.8 of what fits in one second. Example: 1000 iterations
                    ' in 0.25 s give (1001 / 0.25) * 0.8 = 3203. A batch of exactly 0.75 s neither
                    ' rescales nor ends calibration.
                    If VelocidadeT.TotalSeconds < 0.75 Then
                        VelocidadeP += 1
                        If VelocidadeT.TotalSeconds > 0 Then
                            VelocidadeP = (VelocidadeP / VelocidadeT.TotalSeconds) * 0.8
                        End If
                    ElseIf VelocidadeT.TotalSeconds > 0.75 Then
                        VelocidadeAchada = True
                    End If
                End If


                lQtdComb.Text = Format(QtdCombFalhas, "###,###,###,##0")

                ' The bracketed figure is the size of the last batch.
                lQtdComb.Text &= " [" & Format(QtdCombSeg, "###,###,###,##0") & " combs/s]"
                IniciarP = Date.Now
                QtdCombSeg = 0
                Application.DoEvents()
                System.Threading.Thread.Sleep(1)
            End If


            ' Odometer step: scanning from the last line backwards, the first line not yet at its
            ' last ticked value moves forward and every later line restarts at 1; when none can
            ' move, every pick has been visited. Example with counts 2 and 3:
            ' (1,1),(1,2),(1,3),(2,1),(2,2),(2,3), then stop.
            AlterarBin = False
            For i = Loteria.QuadQTDh To 1 Step -1
                If yC(i) - yB(i) > 0 Then
                    yB(i) += 1
                    For x = i + 1 To Loteria.QuadQTDh
                        yB(x) = 1
                    Next x
                    AlterarBin = True
                    Exit For
                End If
            Next i


            ' The current combination has already been written, so a stop keeps everything
            ' produced so far and still goes on to the header rewrite.
            If AlterarBin = False Or PararProcesso = True Then
                Try
                    lQtdComb.Text = Format(QtdCombFalhas, "###,###,###,##0") & " (Valor atual: R$ " & Format(QtdCombFalhas * Loteria.PropAposta(dQMConf.Value), "###,###,##0.00") & ")"
                    lUltComb.Text = Replace(xF, "|", "-")
                Catch ex As Exception
                End Try
                bProcessar.Text = "Iniciar processo"
                PararProcesso = False
                Exit Do
            End If

        Loop

        ' The end position is saved, the header at position 1 is overwritten, and writing resumes
        ' at the end. The layout holds only while the count fits in ten digits.
        Dim xProxPosL As Integer = Seek(2)
        Seek(2, 1)
        WriteLine(2, Format(QtdCombFalhas, "0000000000"))
        Seek(2, xProxPosL)
        ' The trailing block holds a marker, the kind name, the finish time, the ticked item list
        ' in the InfC1 layout, and the quantity.
        WriteLine(2, "#INFS#")
        WriteLine(2, "FechadaBinario")
        WriteLine(2, Date.Now)
        xF = ""
        For i = 0 To ListaN.CheckedItems.Count - 1
            xF &= ListaN.CheckedItems(i) & "|"
        Next i
        WriteLine(2, xF)
        WriteLine(2, dQMConf.Value)
        FileClose(2)

        ' A run with no kept combination leaves no file behind.
        If QtdCombFalhas = 0 Then
            Kill(DirCombs & xArquivoBin)
            xF = "*Sem arquivo*"
        Else

' Keeping the default name jumps straight to the end, and a blank answer also keeps it. Otherwise
' the prefix is added if absent and ExtSoftware is appended. An existing name or a failed rename
' asks again.
Dim_BINV1:
            xF = InputBox("Qual o nome que você deseja para esta combinação?" & vbNewLine & vbNewLine &
                          "Total de combinações: " & lQtdComb.Text, SoftTitulo, System.IO.Path.GetFileNameWithoutExtension(xArquivoBin))
            xF = Trim(xF)
            If xF = System.IO.Path.GetFileNameWithoutExtension(xArquivoBin) Then GoTo Dim_BINF

            If Len(xF) > 0 Then
                If InStr(xF, Loteria.Prefixo & "_") = 0 Then xF = Loteria.Prefixo & "_" & xF
                xF &= ExtSoftware
                If IO.File.Exists(DirCombs & xF) Then
                    MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
                    GoTo Dim_BINV1
                Else
                    Try
                        Rename(DirCombs & xArquivoBin, DirCombs & xF)
                        xArquivoBin = xF
                    Catch ex As Exception
                        MsgBox("Algo de errado aconteceu, tente novamente.", MsgBoxStyle.Exclamation, SoftTitulo)
                        GoTo Dim_BINV1
                    End Try
                End If
            Else
                xF = xArquivoBin
            End If
        End If

Dim_BINF:
        lArquivo.Text = xArquivoBin
        MsgBox("Processo concluido com sucesso." & vbNewLine & Date.Now & vbNewLine & vbNewLine &
               "Arquivo: " & xF, MsgBoxStyle.Information, SoftTitulo)
    End Sub

    ''' <summary>
    ''' Groups the ticked values by line into lEscolhido and writes "quantity-ticks" into
    ''' lDesdobramento, which becomes part of the next output file name. Nbin is indexed by the
    ''' two-digit line text, so lines must lie in 1..QuadQTDh.
    ''' </summary>
    Public Sub Escolhidos()
        Dim i As Integer
        Dim x As String
        Dim Nbin() As String = New String(Loteria.QuadQTDh) {}
        Dim y As String

        For i = 0 To ListaN.CheckedItems.Count - 1
            y = ListaN.CheckedItems(i).ToString.Substring(9)
            x = ListaN.CheckedItems(i).ToString.Substring(2, 2)
            Nbin(x) &= y & " "
        Next i

        lEscolhido.Text = ""
        For i = 1 To Nbin.Length - 1
            If Nbin(i) <> "" Then
                lEscolhido.Text &= "[L" & i & "] " & Nbin(i) & "  "
            End If
        Next i

        lDesdobramento.Text = dQMConf.Value & "-" & ListaN.CheckedItems.Count
    End Sub

    ''' <summary>
    ''' The timer runs Escolhidos once, then disables itself until the next tick or quantity change
    ''' enables it again.
    ''' </summary>
    Private Sub TempoEscolhidos_Tick(sender As Object, e As EventArgs) Handles TempoEscolhidos.Tick
        Escolhidos()
        TempoEscolhidos.Enabled = False
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the tick state changes, so CheckedItems is read later through the
    ''' timer instead of here.
    ''' </summary>
    Private Sub ListaN_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ListaN.ItemCheck
        TempoEscolhidos.Enabled = True
    End Sub


    ''' <summary>
    ''' Ticks the values of the last CI contests, with CI clamped to 1..UltConc and non-numeric
    ''' input giving 1. Each value, after "100" becomes "00", ticks item X * NTotal + value - 1;
    ''' e.g. X = 1, value 5, NTotal 25 gives 29.
    ''' </summary>
    Private Sub bEspecial1_Click(sender As Object, e As EventArgs)
        Dim I As Integer
        Dim X As Integer
        Dim Bin As Integer
        Dim xM() As String
        Dim y As String
        Dim CI As Integer

        Try
            CI = InputBox("Quantos concursos anteriores devem ser considerados?", SoftTitulo, 1)
            If CI > Loteria.UltConc Then CI = Loteria.UltConc
            If CI < 1 Then CI = 1
        Catch ex As Exception
            CI = 1
        End Try

        For I = Loteria.UltConc To Loteria.UltConc - CI + 1 Step -1
            xM = Split(Loteria.ConcursosOC(I), "|")
            For X = 0 To xM.Length - 2
                y = xM(X)
                y = Replace(y, "100", "00")
                Bin = (X * Loteria.NTotal) + (y - 1)
                ListaN.SetItemChecked(Bin, True)
            Next X
        Next I
    End Sub

    ''' <summary>
    ''' Creates fm2_numcasa under a fresh Chave slot with InfC1 = 1, InfC2 = "RSC" and InfC3 = the
    ''' contest count. It shows the form minimised, reads InfC2 back as the reply, then closes it.
    ''' </summary>
    Private Sub bEspecial2_Click(sender As Object, e As EventArgs)

        Dim x As Integer
        Dim z As Integer
        Dim xTCv As String
        Dim xD(5, Loteria.QtdMarca, Loteria.NTotal) As String   'Combinações de Cores
        Dim _CFD() As String
        Dim FChave As Object
        Dim Cor As Integer
        Dim ChaveP As Long

        Try
            x = InputBox("Quantos concursos a partir do último deseja considerar?", SoftTitulo, Loteria.UltConc)
            If x < 1 Then x = 1
            If x > Loteria.UltConc Then x = Loteria.UltConc
        Catch ex As Exception
            x = 1
        End Try

        ChaveP = Formulario.AdquirirChave()
        Formulario.Chave(ChaveP).Ativo = True
        FChave = New fm2_numcasa(ChaveP)
        Formulario.Chave(ChaveP).InfC1 = 1
        Formulario.Chave(ChaveP).InfC2 = "RSC"
        Formulario.Chave(ChaveP).InfC3 = x
        FChave.Text = "Buscando..."
        FChave.WindowState = FormWindowState.Minimized
        FChave.Show()
        xTCv = Formulario.Chave(ChaveP).InfC2
        FChave.Close()

        _CFD = Split(xTCv, "|")
        Dim j As Integer = 1
        Dim zz As Integer = 1
        Dim zy As Integer = 1
        ' The reply is pipe-separated with a trailing "|". "@" starts the next colour group and
        ' resets the row, "#" starts the next row, and anything else is the next value in the
        ' current row. Example: "3|8|#|5|@|2|" gives group 1 rows {3,8} and {5}, and group 2 row
        ' {2}.
        For z = 0 To _CFD.Length - 2
            If _CFD(z) = "#" Then
                j += 1
                zy = 1
            ElseIf _CFD(z) = "@" Then
                zz += 1
                j = 1
                zy = 1
            Else
                xD(zz, j, zy) = _CFD(z)
                zy += 1
            End If
        Next z

        Try
            x = InputBox("Qual cor deseja adquirir? Digite o código indicado: " & vbNewLine &
                         "1 = Verde" & vbNewLine &
                         "2 = Azul" & vbNewLine &
                         "3 = Amarelo" & vbNewLine &
                         "4 = Vermelho" & vbNewLine &
                         "5 = Cinza", SoftTitulo, 0)
            If x < 1 Then x = 1
            If x > 5 Then x = 5
        Catch ex As Exception
            x = 1
        End Try


        ' For the chosen colour, each row j ticks item (j - 1) * NTotal + value - 1 and stops at
        ' its first empty entry.
        For j = 1 To Loteria.QtdMarca
            For zy = 1 To Loteria.QtdMarca
                If xD(x, j, zy) = 0 Then Exit For
                Cor = ((j - 1) * Loteria.NTotal) + (xD(x, j, zy) - 1)
                ListaN.SetItemChecked(Cor, True)
            Next zy
        Next j

    End Sub

    ''' <summary>
    ''' Previews the decoded text of the focused value for the line picked in ListaCasaPNF, with
    ''' pipes shown as dashes and the trailing separator dropped; with nothing selected, the
    ''' exception empties the box.
    ''' </summary>
    Private Sub ListaPNF_Click(sender As Object, e As EventArgs) Handles ListaPNF.Click
        Try
            dBinTexto.Text = DcvBinario(ListaCasaPNF.SelectedItem, ListaPNF.FocusedItem.Text)
            dBinTexto.Text = Replace(dBinTexto.Text, "|", "-").Remove(Len(dBinTexto.Text) - 1, 1)
        Catch ex As Exception
            dBinTexto.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Violet means the value is ticked in the selected line, so a double-click unticks it and
    ''' paints it black; otherwise it ticks it and paints it violet. Every ListaN item is scanned to
    ''' find the matching line and value.
    ''' </summary>
    Private Sub ListaPNF_DoubleClick(sender As Object, e As EventArgs) Handles ListaPNF.DoubleClick

        Dim I As Integer
        Dim CorT As Color
        Dim CheckT As Boolean

        If ListaPNF.FocusedItem.ForeColor = Color.Violet Then
            CheckT = False
            CorT = Color.Black
        Else
            CheckT = True
            CorT = Color.Violet
        End If

        For I = 0 To ListaN.Items.Count - 1
            If CInt(ListaN.Items(I).ToString.Substring(2, 2)) = ListaCasaPNF.SelectedItem Then
                If CInt(ListaN.Items(I).ToString.Substring(9)) = ListaPNF.FocusedItem.Text Then
                    ListaN.SetItemChecked(I, CheckT)
                    ListaPNF.FocusedItem.ForeColor = CorT
                End If
            End If
        Next I

    End Sub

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
    ''' Values are black by default, blue when ticked in any line, and violet when ticked in the
    ''' selected line; the violet pass runs last, so it wins. A ListaPNF item's index equals its
    ''' value because Load added 0..BinMax in order.
    ''' </summary>
    Private Sub ListaCasaPNF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaCasaPNF.SelectedIndexChanged
        Dim i As Integer

        For i = 0 To ListaPNF.Items.Count - 1
            ListaPNF.Items(i).ForeColor = Color.Black
        Next i

        For i = 0 To ListaN.CheckedItems.Count - 1
            ListaPNF.Items(CInt(ListaN.CheckedItems(i).ToString.Substring(9))).ForeColor = Color.Blue
        Next i

        For i = 0 To ListaN.CheckedItems.Count - 1
            If CInt(ListaN.CheckedItems(i).ToString.Substring(2, 2)) = ListaCasaPNF.SelectedItem Then
                ListaPNF.Items(CInt(ListaN.CheckedItems(i).ToString.Substring(9))).ForeColor = Color.Violet
            End If
        Next i
    End Sub

    ''' <summary>
    ''' With the panel open, selecting an item moves ListaCasaPNF to that item's line (1-based line
    ''' to 0-based index) and recolours it; the preview is then built as in ListaPNF_Click.
    ''' </summary>
    Private Sub ListaN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaN.SelectedIndexChanged
        If PainelPNF.Visible = True Then
            ListaCasaPNF.SelectedIndex = CInt(ListaN.SelectedItem.ToString.Substring(2, 2)) - 1
            ListaCasaPNF_SelectedIndexChanged(sender, e)
        End If

        Try
            dBinTexto.Text = DcvBinario(ListaN.SelectedItem.ToString.Substring(2, 2), ListaN.SelectedItem.ToString.Substring(9))
            dBinTexto.Text = Replace(dBinTexto.Text, "|", "-").Remove(Len(dBinTexto.Text) - 1, 1)
        Catch ex As Exception
            dBinTexto.Text = ""
        End Try

    End Sub

    ''' <summary>
    ''' Quantity changes also go through the timer so that lDesdobramento shows the new value.
    ''' </summary>
    Private Sub dQMConf_ValueChanged(sender As Object, e As EventArgs) Handles dQMConf.ValueChanged
        TempoEscolhidos.Enabled = True
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim MsgProcurarAjuda As String
        MsgProcurarAjuda = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine &
                            ">> Esta combinação é fechada, porém considera-se apenas os números escolhidos dentro de cada linha (desconvertido do binário) para realizar a combinação."
        MsgBox(MsgProcurarAjuda, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub
End Class
