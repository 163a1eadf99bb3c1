''' <summary>
''' Prints each combination loaded from a combinations file as filled marks on drawn bet cards,
''' using a card layout read from the 4_volantes table for the current lottery. The layout list
''' (dVolante) loads a layout into Cartoes and then VerificarItens rebuilds the special-grid,
''' teimosinha and bolão controls. bCarregar parses the chosen file into Impressao. The preview
''' (VRelatorio) or bImprimir then drive IRelatorioRtr, whose PrintPage draws up to four cards per
''' page in millimetres. nPagina and iLinha carry the print position between PrintPage calls, and
''' Liberado decides whether BeginPrint lets a print through, so a layout must be selected and a
''' file loaded before printing.
''' </summary>
Public Class fm4_impvolantes
    ''' <summary>
    ''' nC is the key handed back to DestruirChave on close; nPagina = 1 tells PrintPage to restart
    ''' at the first combination; iLinha is the index of the last combination consumed, -1 before
    ''' the first.
    ''' </summary>
    Dim nC As Long = 0, nPagina As Integer, iLinha As Integer
    ''' <summary>
    ''' Parsed combinations filled by bCarregar_Click and read by PrintPage.
    ''' </summary>
    Dim Impressao As strImpressao
    ''' <summary>
    ''' True only while bImprimir_Click calls IRelatorioRtr.Print, so BeginPrint can tell its own
    ''' prints from prints started elsewhere.
    ''' </summary>
    Private Liberado As Boolean = False
    ''' <summary>
    ''' Card geometry for the selected layout, filled by dVolante_SelectedIndexChanged.
    ''' </summary>
    Dim Cartoes As strCartoes
    ''' <summary>
    ''' Stores the key given by the caller so the Closed handler can release it.
    ''' </summary>
    Public Sub New(NumeroChave As Long)
        MyBase.New()
        InitializeComponent()
        nC = NumeroChave
    End Sub
    Private Sub fm4_impcombs_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the key stored by the constructor when the form closes.
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub
    ''' <summary>
    ''' Fills the file list, the layout list and the paper list, then restores the saved paper
    ''' choice; selecting the first layout fires dVolante_SelectedIndexChanged, which loads Cartoes.
    ''' </summary>
    Private Sub fm4_impcombs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Buffer() As String, strSql As String, Dados As MileLio.CamposDados
        'Carga de lista de combinações
        dVolante.Items.Clear()
        dCotas.Items.Clear()
        dCotas.Items.Add("Nenhuma cota")
        'Carga de lista de combinações
        Buffer = System.IO.Directory.GetFiles(mdVariaveis.DirCombs, "*" & mdVariaveis.Loteria.Prefixo & "*" & mdVariaveis.ExtSoftware)
        For i = 0 To Buffer.Length - 1
            dArquivo.Items.Add(System.IO.Path.GetFileName(Buffer(i)))
        Next
        Try
            ' Doubling single quotes keeps a prefix that contains a quote inside the SQL literal.
            strSql = "SELECT * FROM [4_volantes] WHERE (dPrefixo='" & Replace(mdVariaveis.Loteria.Prefixo, "'", "''") & "') ORDER BY id_4_volantes ASC"
            Dados = New MileLio.CamposDados(mdVariaveis.BancoDados.LerDadosX1(strSql), True)
            Do While Dados.LerDados
                ' Adding 1000000 turns the id into a fixed seven-digit prefix, e.g. id 5 gives
                ' "1000005: name"; dVolante_SelectedIndexChanged reads Substring(0, 7) minus
                ' 1000000 to get 5 back, and PrintPage reads Substring(9) for the name, which
                ' holds only while ids stay below 9000000.
                dVolante.Items.Add(Dados.LerCampo("*id_4_volantes", 1) + 1000000 & ": " & Dados.LerCampo("dDescricao", 1))
            Loop
            Dados.Fechar()
        Catch ex As Exception
            mdGeral.TratarErro("4.Imprimir volantes: Não é possivel montar a lista de volantes", ex)
        End Try
        dVolante.SelectedIndex = 0
        dVolante.Text = dVolante.SelectedItem

        'Lista de impressoras
        Try
            Dim oSize As System.Drawing.Printing.PaperSize = Nothing
            ' If no printer is installed, reading PaperSizes throws and the outer Catch disables
            ' bImprimir.
            For Each oSize In IRelatorioRtr.PrinterSettings.PaperSizes
                dModelo.Items.Add(oSize)
            Next
            ' The items are PaperSize objects, so the list shows their PaperName while the index
            ' still matches PaperSizes for VRelatorio_Load.
            dModelo.DisplayMember = "PaperName"
            Try
                ' Restores the paper index saved by dModelo_SelectedIndexChanged; an index that is
                ' missing or out of range falls to the Catch, which picks the first paper.
                dModelo.SelectedIndex = mdVariaveis.BancoDados.PegarCampo("4_confs", "dModeloFolha", "*id_4_confs", 1, -1, True, 1)
                dModelo.SelectedItem = dModelo.Items(dModelo.SelectedIndex)
            Catch ex As Exception
                Try
                    dModelo.SelectedIndex = 0
                    dModelo.Text = dModelo.SelectedItem
                Catch : End Try
            End Try
        Catch ex As Exception
            MsgBox("Não há impressora instalada. No caso da impressora ser via rede, verifique as configurações do sistema.", MsgBoxStyle.Exclamation, mdVariaveis.SoftTitulo)
            bImprimir.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads the selected file into Impressao: the first field is read and discarded, each later
    ''' field is one combination written as numbers ending in "|", and a "#INFS#" field ends the
    ''' list.
    ''' </summary>
    Private Sub bCarregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCarregar.Click
        Dim i As Integer, X As Integer, Buffer As String = "", Buffer2() As String

        ' Printing stays disabled until the load finishes, so a half-loaded Impressao is never
        ' printed.
        If dArquivo.SelectedItem Is Nothing Then Exit Sub
        bImprimir.Enabled = False

        ' File number 43 is fixed, and the Finally block closes it even if parsing fails.
        FileOpen(43, mdVariaveis.DirCombs & "\" & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Try
            Input(43, Buffer)
            Do Until EOF(43)
                Buffer = ""
                Input(43, Buffer)
                If Buffer = "#INFS#" Then Exit Do
                With Impressao
                    ' On the first record N is set to Nothing so the ReDim Preserve calls start a
                    ' fresh array instead of keeping marks from an earlier file; Preserve can only
                    ' grow the last dimension, which is why the combination index comes second.
                    If i = 0 Then .N = Nothing
                    ReDim Preserve .N(mdVariaveis.Loteria.NTotal, i)
                    ReDim Preserve .S(i)
                    ' Linhas holds the last index, so the number of combinations is Linhas + 1.
                    .Linhas = i
                    .S(i) = Buffer
                    ' Example: "3|7|12|" splits into "3", "7", "12" and a trailing empty entry, so
                    ' the loop stops at Length - 2, sets N(3, i), N(7, i) and N(12, i), and
                    ' QtdMarca becomes 3.
                    Buffer2 = Split(.S(i), "|")
                    For X = 0 To Buffer2.Length - 2
                        .N(Buffer2(X), i) = True
                    Next
                    ' QtdMarca is overwritten on every record, so after the load it holds the mark
                    ' count of the last combination, and PrintPage uses that value for every card.
                    .QtdMarca = Buffer2.Length - 1

                End With
                i = i + 1
                lStatus.Text = Format(i, "###,###,###,##0") & " combinações carregadas"
                ' DoEvents repaints the status label during long loads.
                System.Windows.Forms.Application.DoEvents()
            Loop
        Finally
            FileClose(43)
        End Try
        ' Each page holds dQuadrosVolante × 2 × dQtdCV combinations, e.g. 3 grids, dQtdCV 2 → 12
        ' per page, so 30 combinations need 3 pages.
        lStatus.Text = Math.Ceiling(i / (Cartoes.dQuadrosVolante * (2 * Cartoes.dQtdCV))) & " página(s) necessária(s)"

        bVisualizar.Enabled = True
        bImprimir.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads every layout field for the chosen entry into Cartoes and then refreshes the controls
    ''' through VerificarItens.
    ''' </summary>
    Private Sub dVolante_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dVolante.SelectedIndexChanged
        ' With On Error Resume Next, a missing column or a bad value skips only that statement and
        ' keeps the old value in Cartoes.
        On Error Resume Next
        Dim Buffer() As String, strSql As String, Dados As MileLio.CamposDados, X As Integer
        If dVolante.SelectedIndex = -1 Then Exit Sub

        ' Recovers the numeric id from the seven-digit prefix added in the Load handler.
        strSql = "SELECT * FROM [4_volantes] WHERE *id_4_volantes=" & dVolante.SelectedItem.ToString.Substring(0, 7) - 1000000
        Dados = New MileLio.CamposDados(mdVariaveis.BancoDados.LerDadosX1(strSql), True)
        Dados.LerDados()
        With Cartoes
            .dQuadrosVolante = Dados.LerCampo("dQuadrosVolante", 1)        'Qtd de quadros por volante
            .dMPLX = Dados.LerCampo("dMPLX", 1)                            'Variação x da marcação de provisão das linhas
            ' Each point field is stored as "X|Y" text; S keeps the raw text so PrintPage can skip
            ' drawing an empty point, and for empty text the X and Y assignments fail and are
            ' skipped.
            .dMP01.S = Dados.LerCampo("dMP01", 1) : Buffer = Split(.dMP01.S, "|") : .dMP01.X = Buffer(0) : .dMP01.Y = Buffer(1)
            .dMP02.S = Dados.LerCampo("dMP02", 1) : Buffer = Split(.dMP02.S, "|") : .dMP02.X = Buffer(0) : .dMP02.Y = Buffer(1)
            .dMP03.S = Dados.LerCampo("dMP03", 1) : Buffer = Split(.dMP03.S, "|") : .dMP03.X = Buffer(0) : .dMP03.Y = Buffer(1)
            .dMP04.S = Dados.LerCampo("dMP04", 1) : Buffer = Split(.dMP04.S, "|") : .dMP04.X = Buffer(0) : .dMP04.Y = Buffer(1)
            .dMP05.S = Dados.LerCampo("dMP05", 1) : Buffer = Split(.dMP05.S, "|") : .dMP05.X = Buffer(0) : .dMP05.Y = Buffer(1)
            .dMP06.S = Dados.LerCampo("dMP06", 1) : Buffer = Split(.dMP06.S, "|") : .dMP06.X = Buffer(0) : .dMP06.Y = Buffer(1)
            .dMP07.S = Dados.LerCampo("dMP07", 1) : Buffer = Split(.dMP07.S, "|") : .dMP07.X = Buffer(0) : .dMP07.Y = Buffer(1)
            .dMP08.S = Dados.LerCampo("dMP08", 1) : Buffer = Split(.dMP08.S, "|") : .dMP08.X = Buffer(0) : .dMP08.Y = Buffer(1)
            .dMP09.S = Dados.LerCampo("dMP09", 1) : Buffer = Split(.dMP09.S, "|") : .dMP09.X = Buffer(0) : .dMP09.Y = Buffer(1)
            .dMP10.S = Dados.LerCampo("dMP10", 1) : Buffer = Split(.dMP10.S, "|") : .dMP10.X = Buffer(0) : .dMP10.Y = Buffer(1)
            .dMP11.S = Dados.LerCampo("dMP11", 1) : Buffer = Split(.dMP11.S, "|") : .dMP11.X = Buffer(0) : .dMP11.Y = Buffer(1)
            .dMP12.S = Dados.LerCampo("dMP12", 1) : Buffer = Split(.dMP12.S, "|") : .dMP12.X = Buffer(0) : .dMP12.Y = Buffer(1)
            .dMP13.S = Dados.LerCampo("dMP13", 1) : Buffer = Split(.dMP13.S, "|") : .dMP13.X = Buffer(0) : .dMP13.Y = Buffer(1)
            .dMP14.S = Dados.LerCampo("dMP14", 1) : Buffer = Split(.dMP14.S, "|") : .dMP14.X = Buffer(0) : .dMP14.Y = Buffer(1)
            .dMP15.S = Dados.LerCampo("dMP15", 1) : Buffer = Split(.dMP15.S, "|") : .dMP15.X = Buffer(0) : .dMP15.Y = Buffer(1)
            .dMP16.S = Dados.LerCampo("dMP16", 1) : Buffer = Split(.dMP16.S, "|") : .dMP16.X = Buffer(0) : .dMP16.Y = Buffer(1)
            .dNumeroAA.S = Dados.LerCampo("dNumeroAA", 1) : Buffer = Split(.dNumeroAA.S, "|") : .dNumeroAA.X = Buffer(0) : .dNumeroAA.Y = Buffer(1)
            .dNumeroAB.S = Dados.LerCampo("dNumeroAB", 1) : Buffer = Split(.dNumeroAB.S, "|") : .dNumeroAB.X = Buffer(0) : .dNumeroAB.Y = Buffer(1)
            .dNumeroBA.S = Dados.LerCampo("dNumeroBA", 1) : Buffer = Split(.dNumeroBA.S, "|") : .dNumeroBA.X = Buffer(0) : .dNumeroBA.Y = Buffer(1)
            .dDifNumL = Dados.LerCampo("dDifNumL", 1)                  'Diferença x.y
            .dDifNumC = Dados.LerCampo("dDifNumC", 1)                  'Diferença y.y
            .dNumeroAA2.S = Dados.LerCampo("dNumeroAA2", 1) : Buffer = Split(.dNumeroAA2.S, "|") : .dNumeroAA2.X = Buffer(0) : .dNumeroAA2.Y = Buffer(1)
            .dNumeroAA3.S = Dados.LerCampo("dNumeroAA3", 1) : Buffer = Split(.dNumeroAA3.S, "|") : .dNumeroAA3.X = Buffer(0) : .dNumeroAA3.Y = Buffer(1)
            .dNumeroAA4.S = Dados.LerCampo("dNumeroAA4", 1) : Buffer = Split(.dNumeroAA4.S, "|") : .dNumeroAA4.X = Buffer(0) : .dNumeroAA4.Y = Buffer(1)
            .dQM.S = Dados.LerCampo("dQM", 1) : Buffer = Split(.dQM.S, "|") : .dQM.X = Buffer(0) : .dQM.Y = Buffer(1)
            .dQV.S = Dados.LerCampo("dQV", 1) : Buffer = Split(.dQV.S, "|") : .dQV.X = Buffer(0) : .dQV.Y = Buffer(1)
            ' Picks between row-wise and column-wise number numbering in PrintPage.
            .OrdemLinha = Dados.LerCampo("dOrdemLinha", 1)
            .dNumeroAAE.S = Dados.LerCampo("dNumeroAAE", 1) : Buffer = Split(.dNumeroAAE.S, "|") : .dNumeroAAE.X = Buffer(0) : .dNumeroAAE.Y = Buffer(1)
            .dNumeroABE.S = Dados.LerCampo("dNumeroABE", 1) : Buffer = Split(.dNumeroABE.S, "|") : .dNumeroABE.X = Buffer(0) : .dNumeroABE.Y = Buffer(1)
            .dNumeroBAE.S = Dados.LerCampo("dNumeroBAE", 1) : Buffer = Split(.dNumeroBAE.S, "|") : .dNumeroBAE.X = Buffer(0) : .dNumeroBAE.Y = Buffer(1)
            ' The bolão points come from the dCotas columns: tens start and end, units start and
            ' end, and a separate spot for the hundred case.
            .dBolaoDAA.S = Dados.LerCampo("dCotasDAA", 1) : Buffer = Split(.dBolaoDAA.S, "|") : .dBolaoDAA.X = Buffer(0) : .dBolaoDAA.Y = Buffer(1)
            .dBolaoDAB.S = Dados.LerCampo("dCotasDAB", 1) : Buffer = Split(.dBolaoDAB.S, "|") : .dBolaoDAB.X = Buffer(0) : .dBolaoDAB.Y = Buffer(1)
            .dBolaoUAA.S = Dados.LerCampo("dCotasUAA", 1) : Buffer = Split(.dBolaoUAA.S, "|") : .dBolaoUAA.X = Buffer(0) : .dBolaoUAA.Y = Buffer(1)
            .dBolaoUAB.S = Dados.LerCampo("dCotasUAB", 1) : Buffer = Split(.dBolaoUAB.S, "|") : .dBolaoUAB.X = Buffer(0) : .dBolaoUAB.Y = Buffer(1)
            .dBolaoLAA.S = Dados.LerCampo("dCotasLAA", 1) : Buffer = Split(.dBolaoLAA.S, "|") : .dBolaoLAA.X = Buffer(0) : .dBolaoLAA.Y = Buffer(1)
            .dQtdLinhasE = Dados.LerCampo("dQtdLinhasE", 1)            'Quantidade de linhas do volante especial
            .dQtdColE = Dados.LerCampo("dQtdColE", 1)                  'Quntidade de colunas do volante especial
            .dTamCartao.S = Dados.LerCampo("dTamCartao", 1) : Buffer = Split(.dTamCartao.S, "|") : .dTamCartao.X = Buffer(0) : .dTamCartao.Y = Buffer(1)
            .dQtdCV = Dados.LerCampo("dQtdCV", 1)
            .dMarcaAA.S = Dados.LerCampo("dMarcaAA", 1) : Buffer = Split(.dMarcaAA.S, "|") : .dMarcaAA.X = Buffer(0) : .dMarcaAA.Y = Buffer(1)
            .dMarcaAB.S = Dados.LerCampo("dMarcaAB", 1) : Buffer = Split(.dMarcaAB.S, "|") : .dMarcaAB.X = Buffer(0) : .dMarcaAB.Y = Buffer(1)
            .dTeimoAA.S = Dados.LerCampo("dTeimoAA", 1) : Buffer = Split(.dTeimoAA.S, "|") : .dTeimoAA.X = Buffer(0) : .dTeimoAA.Y = Buffer(1)
            .dTeimoAB.S = Dados.LerCampo("dTeimoAB", 1) : Buffer = Split(.dTeimoAB.S, "|") : .dTeimoAB.X = Buffer(0) : .dTeimoAB.Y = Buffer(1)
            .dTeimoOP = Dados.LerCampo("dTeimoOP", 1)                 'Opções de teimosinhas
            .dMaxBolao = Dados.LerCampo("dMaxBolao", 1)
            .dInexato = Dados.LerCampo("dInexato", 1)
        End With
        Dados.Fechar()

        VerificarItens()
    End Sub
    ''' <summary>
    ''' Shows or hides the special-grid and bolão groups according to the loaded layout, rebuilds
    ''' their lists, and grows the form from a base height of 362 by 82 for each visible group.
    ''' </summary>
    Public Sub VerificarItens()
        'Carga de elementos conforme o volante

        'Habilita as teimosinhas
        Dim X As Integer, Y As Integer, nT As String, strM() As String


        Me.Height = 362
        ' A layout with a dNumeroAAE point has a special grid, whose cells are listed as "CCLL ->
        ' label" with a two-digit column and a two-digit row.
        If Not Cartoes.dNumeroAAE.S = "" Then
            'Carga de elementos de marca extra
            dVolanteEspecial.Items.Clear()
            ' For lottery ID 7 the labels are team names from 4_times looked up by column and
            ' two-digit row, and only cells that have a name are listed.
            If mdVariaveis.Loteria.ID = 7 Then
                With Cartoes
                    For X = 1 To .dQtdColE
                        For Y = 1 To .dQtdLinhasE
                            nT = mdVariaveis.BancoDados.PegarCampo("4_times", "dTime", "*", "(dColuna='" & X & "' AND dLinha='" & Format(Y, "00") & "')", -1, True, 1)
                            If nT <> "" Then dVolanteEspecial.Items.Add(Format(X, "00") & Format(Y, "00") & " -> " & nT)
                        Next
                    Next
                End With
            Else
                ' Otherwise PE numbers the cells row by row, e.g. 4 columns, row 2, column 3 gives
                ' PE 7 and the item "0302 -> nº 7"; lottery ID 8 shows the month name instead, so
                ' its grid needs no more than 12 cells.
                Dim PE As Integer
                With Cartoes
                    For Y = 1 To .dQtdLinhasE
                        For X = 1 To .dQtdColE
                            PE = PE + 1
                            If mdVariaveis.Loteria.ID = 8 Then
                                dVolanteEspecial.Items.Add(Format(X, "00") & Format(Y, "00") & " -> " & UCase(MonthName(PE)))
                            Else
                                dVolanteEspecial.Items.Add(Format(X, "00") & Format(Y, "00") & " -> nº " & PE)
                            End If
                        Next
                    Next
                End With
            End If
            ' Restores the cell code saved in 1_loterias.dPE and selects the item whose first four
            ' characters match it.
            dVolanteEspecial.Text = mdVariaveis.BancoDados.PegarCampo("1_loterias", "dPE", "*id_1_loterias", mdVariaveis.Loteria.ID, -1, True, 1)
            For X = 0 To dVolanteEspecial.Items.Count - 1
                If dVolanteEspecial.Items(X).ToString.Substring(0, 4) = dVolanteEspecial.Text Then
                    dVolanteEspecial.SelectedIndex = X
                    dVolanteEspecial.Text = dVolanteEspecial.SelectedItem
                    Exit For
                End If
            Next
            Me.Height = Me.Height + 82
            gbEspecial.Visible = True
        Else
            gbEspecial.Visible = False
            ' With no special grid, the bolão group moves up into its place.
            gbBolao.Top = gbEspecial.Top
        End If

        'Montagem da Teimonsinha
        dTeimosinha.Items.Clear()
        ' Item 0 stands for no teimosinha; the layout's "|"-separated options follow, and
        ' PrintPage treats index 1 as the first mark position.
        dTeimosinha.Items.Add(0)
        If Not Cartoes.dTeimoOP = "" Then
            strM = Split(Cartoes.dTeimoOP, "|")
            dTeimosinha.Items.AddRange(strM)
        End If
        dTeimosinha.SelectedIndex = 0
        dTeimosinha.Text = dTeimosinha.SelectedItem
        'Bolão tá certinho
        If Not Cartoes.dBolaoDAA.S = "" Then
            Me.Height = Me.Height + 82
            gbBolao.Visible = True

            dCotas.Items.Clear()
            dCotas.Items.Add("Nenhuma cota")
            ' Options run from 2 to dMaxBolao as "NN cotas"; PrintPage reads the tens and units
            ' from the first three characters.
            For X = 2 To Cartoes.dMaxBolao
                dCotas.Items.Add(Format(X, "00") & " cotas")
            Next
            dCotas.SelectedIndex = 0
            dCotas.SelectedItem = dCotas.Items(0)
        Else
            gbBolao.Visible = False
        End If

        ' Same page count as bCarregar_Click, recomputed because a new layout can change the
        ' number of combinations per page.
        lStatus.Text = Math.Ceiling((Impressao.Linhas + 1) / (Cartoes.dQuadrosVolante * (2 * Cartoes.dQtdCV))) & " página(s) necessária(s)"
    End Sub
    ''' <summary>
    ''' Prints the loaded combinations after a registration check, sending each requested copy as a
    ''' separate one-copy job.
    ''' </summary>
    Private Sub bImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bImprimir.Click
        Dim j As Integer, nCopias As Integer

        'Proteção
        If Not mdVariaveis.SoftCodigoX = mdVariaveis.SoftCodigoXT Then
            MsgBox("Somente disponível na versão registrada.", MsgBoxStyle.Exclamation, mdVariaveis.SoftTitulo)
            Exit Sub
        End If
        j = 0
        Try
            ' Applies the paper size and margins before the dialog so the dialog works on the
            ' configured document.
            VRelatorio_Load(sender, e)
            Me.SelImp.Document = VRelatorio.Document
            If SelImp.ShowDialog = DialogResult.OK Then
                nCopias = SelImp.PrinterSettings.Copies
                ' The copy count is taken from the dialog and reset to 1 so the loop below
                ' controls the copies.
                SelImp.PrinterSettings.Copies = 1
                Do Until j >= nCopias
                    j = j + 1
                    ' Each copy restarts at the first combination, because PrintPage continues
                    ' from nPagina and iLinha.
                    nPagina = 1
                    ' Liberado stays true only around Print so BeginPrint lets this job through.
                    Liberado = True
                    IRelatorioRtr.Print()
                    Liberado = False
                Loop
            End If
        Catch ex As Exception
            MsgBox("Verifique as configurações de impressora.", vbExclamation, mdVariaveis.SoftTitulo)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares IRelatorioRtr before preview or print: makes sure a special-grid item is selected
    ''' (PrintPage reads it), applies the paper chosen in dModelo, portrait orientation and zero
    ''' margins; any failure is ignored.
    ''' </summary>
    Private Sub VRelatorio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles VRelatorio.Load
        Dim k As String, PgSize As Printing.PaperSize
        ' PrintPage reads dVolanteEspecial.SelectedItem whenever the layout has a special grid, so
        ' an empty selection falls back to the first cell.
        If gbEspecial.Visible Then
            If dVolanteEspecial.SelectedIndex = -1 Then
                dVolanteEspecial.SelectedIndex = 0
                dVolanteEspecial.SelectedItem = dVolanteEspecial.Items(0)
            End If
        End If
        k = dModelo.SelectedIndex
        If k = "" Then k = 0
        Try
            ' dModelo was filled from the same PaperSizes collection, so its index selects the
            ' matching paper.
            IRelatorioRtr.DefaultPageSettings.PaperSize = IRelatorioRtr.DefaultPageSettings.PrinterSettings.PaperSizes(k)
            IRelatorioRtr.DefaultPageSettings.Landscape = False
            IRelatorioRtr.DefaultPageSettings.Margins.Top = 0
            IRelatorioRtr.DefaultPageSettings.Margins.Bottom = 0
            IRelatorioRtr.DefaultPageSettings.Margins.Left = 0
            IRelatorioRtr.DefaultPageSettings.Margins.Right = 0
            VRelatorio.Document = IRelatorioRtr
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' A print started while Liberado is false (for example from the preview dialog) is cancelled
    ''' and restarted through bImprimir_Click, so the registration check and copy loop always apply.
    ''' </summary>
    Private Sub IRelatorioRtr_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles IRelatorioRtr.BeginPrint
        If Not Liberado And e.PrintAction = Printing.PrintAction.PrintToPrinter Then
            e.Cancel = True
            bImprimir_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Draws one page of up to four cards placed 5 mm from the page corner in a 2 × 2 grid; each
    ''' card takes dQuadrosVolante combinations starting after iLinha, and the page ends at case 3
    ''' or case 5.
    ''' </summary>
    Private Sub IRelatorioRtr_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles IRelatorioRtr.PrintPage
        Dim Saltar As Boolean = False, ReiniciarPag As Boolean = False
        Dim x As Integer, y As Integer, nP As Integer, KNx As Integer, KNy As Integer, Kx As Integer, Ky As Integer, i As Integer, j As Integer, k As Integer, ii As Integer, nCartao As Integer
        Dim strH As String, strN As String
        ' The pen, brush and font are created on each call and disposed in the Finally block.
        Dim objPen As New Pen(Color.Black, 0.1)
        Dim objBrush As New SolidBrush(Color.Black)
        Dim objFont As New Font("Courier New", 7)
        Try

            ' From here on every layout coordinate is in millimetres.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighSpeed
            e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed

            'Carga dos padrões
            nP = Cartoes.dQuadrosVolante * (2 * Cartoes.dQtdCV)
            ' Splits the bolão choice into tens and units: "05 cotas" gives KNx 0 and KNy 5, "12
            ' cotas" gives 1 and 2, and "100 cotas" gives KNx 10 and KNy 0, which is handled as
            ' its own case below.
            If dCotas.SelectedIndex > 0 Then
                strH = dCotas.SelectedItem.ToString.Substring(0, 3) : strH = Trim(strH)
                KNx = strH.Substring(0, Len(strH) - 1)
                KNy = strH.Substring(Len(strH) - 1, 1)
            Else
                KNx = 0 : KNy = 0
            End If
            ' A new job (nPagina = 1) starts before the first combination.
            If nPagina = 1 Then iLinha = -1 : Saltar = False
            ReiniciarPag = False
            ' A page number in dNPagina prints only that page: with nP 12 and page 3, iLinha
            ' becomes 23, so drawing starts at index 24, and ReiniciarPag stops the job after this
            ' page.
            If dNPagina.Value > 0 Then nPagina = dNPagina.Value : iLinha = (nP * (dNPagina.Value - 1)) - 1 : ReiniciarPag = True
            For nCartao = 1 To 5
                Dim NxP As Integer, NyP As Integer
                Select Case nCartao
                    ' Kx and Ky are the card's top-left corner; cards 2 to 4 are offset by the
                    ' card size in dTamCartao.
                    Case 1 : Kx = 5 : Ky = 5 'Cartão Esquerda Topo
                    Case 2 : Kx = 5 + Cartoes.dTamCartao.X : Ky = 5 'Cartão Direita Topo
                    Case 3
                        Kx = 5 : Ky = 5 + Cartoes.dTamCartao.Y
                        ' With dQtdCV = 1 a page holds only the two top cards, so case 3 ends the
                        ' page and asks for another only if combinations remain and no single page
                        ' was chosen.
                        If Cartoes.dQtdCV = 1 Then
                            If iLinha + 1 > Impressao.Linhas Or ReiniciarPag Then nPagina = 1 : iLinha = 0 : Exit Sub
                            e.HasMorePages = True : nPagina += 1 : Exit Sub
                        End If

                    Case 4 : Kx = 5 + Cartoes.dTamCartao.X : Ky = 5 + Cartoes.dTamCartao.Y 'Cartão Direita Baixo
                    ' Case 5 is reached after four cards and ends the page the same way.
                    Case 5 : If iLinha + 1 > Impressao.Linhas Or ReiniciarPag Then nPagina = 1 : iLinha = -1 : Exit Sub Else e.HasMorePages = True : nPagina += 1 : Exit Sub
                End Select
                ' @NS@ is replaced at the end of the card by the list of combination numbers
                ' collected in strN.
                strH = "CARTÕES: @NS@" & vbNewLine : strN = ""
                With Cartoes
                    'Desenha o retângulo envota do cartão
                    NxP = Kx : NyP = Ky
                    e.Graphics.DrawRectangle(objPen, NxP, NyP, .dTamCartao.X, .dTamCartao.Y)
                    'Desenha as marcas de provisão
                    If Not .dMP01.S = "" Then NxP = Kx + .dMP01.X : NyP = Ky + .dMP01.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP02.S = "" Then NxP = Kx + .dMP02.X : NyP = Ky + .dMP02.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP03.S = "" Then NxP = Kx + .dMP03.X : NyP = Ky + .dMP03.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP04.S = "" Then NxP = Kx + .dMP04.X : NyP = Ky + .dMP04.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP05.S = "" Then NxP = Kx + .dMP05.X : NyP = Ky + .dMP05.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP06.S = "" Then NxP = Kx + .dMP06.X : NyP = Ky + .dMP06.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP07.S = "" Then NxP = Kx + .dMP07.X : NyP = Ky + .dMP07.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP08.S = "" Then NxP = Kx + .dMP08.X : NyP = Ky + .dMP08.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP09.S = "" Then NxP = Kx + .dMP09.X : NyP = Ky + .dMP09.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP10.S = "" Then NxP = Kx + .dMP10.X : NyP = Ky + .dMP10.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP11.S = "" Then NxP = Kx + .dMP11.X : NyP = Ky + .dMP11.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP12.S = "" Then NxP = Kx + .dMP12.X : NyP = Ky + .dMP12.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP13.S = "" Then NxP = Kx + .dMP13.X : NyP = Ky + .dMP13.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP14.S = "" Then NxP = Kx + .dMP14.X : NyP = Ky + .dMP14.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP15.S = "" Then NxP = Kx + .dMP15.X : NyP = Ky + .dMP15.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    If Not .dMP16.S = "" Then NxP = Kx + .dMP16.X : NyP = Ky + .dMP16.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    'Desenha a(s) marca(s) extra
                    If Not .dMarcaAA.S = "" Then
                        NyP = Ky + .dMarcaAA.Y
                        ' The extra mark slides from dMarcaAA towards dMarcaAB by mark count, e.g.
                        ' QtdMarca 6 to QtdMarcaMax 15 spanning 45 mm gives 5 mm per step, so a
                        ' combination of 8 numbers is marked 10 mm to the right of dMarcaAA.
                        NxP = Kx + .dMarcaAA.X + ((Impressao.QtdMarca - mdVariaveis.Loteria.QtdMarca) * ((.dMarcaAB.X - .dMarcaAA.X) / (mdVariaveis.Loteria.QtdMarcaMax - mdVariaveis.Loteria.QtdMarca)))
                        e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    End If
                    If Not dTeimosinha.SelectedIndex <= 0 Then
                        NyP = Ky + .dTeimoAA.Y
                        ' Options are spaced evenly over Items.Count - 2 gaps, e.g. items 0, 2, 4,
                        ' 8 give 2 gaps, so index 1 sits at dTeimoAA, index 2 halfway and index 3
                        ' at dTeimoAB.
                        NxP = Kx + .dTeimoAA.X + ((dTeimosinha.SelectedIndex - 1) * ((.dTeimoAB.X - .dTeimoAA.X) / (dTeimosinha.Items.Count - 2)))
                        e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                    End If
                    If Not (KNx = 0 And KNy = 0) Then
                        ' The hundred case has a single mark at dBolaoLAA instead of tens and
                        ' units marks.
                        If KNx = 10 And KNy = 0 Then
                            NxP = Kx + .dBolaoLAA.X : NyP = Ky + .dBolaoLAA.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                        Else
                            If KNx > 0 Then
                                'Desenha a dezena
                                If .dMaxBolao < 100 Then
                                    ' The tens gaps come from dMaxBolao without its last digit: 50
                                    ' gives "5", so 4 gaps place tens 1 to 5 from dBolaoDAA to
                                    ' dBolaoDAB.
                                    NxP = Kx + .dBolaoDAA.X + ((.dBolaoDAB.X - .dBolaoDAA.X) / ((.dMaxBolao.ToString.Remove(.dMaxBolao.ToString.Length - 1, 1)) - 1)) * (KNx - 1)
                                Else
                                    ' From 100 up one gap fewer is used, e.g. 100 gives "10" - 2 =
                                    ' 8 gaps, placing tens 1 to 9.
                                    NxP = Kx + .dBolaoDAA.X + ((.dBolaoDAB.X - .dBolaoDAA.X) / ((.dMaxBolao.ToString.Remove(.dMaxBolao.ToString.Length - 1, 1)) - 2)) * (KNx - 1)
                                End If
                                NyP = Ky + .dBolaoDAA.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                            End If
                            'Desenha a unidade
                            NxP = Kx + .dBolaoUAA.X + ((.dBolaoUAB.X - .dBolaoUAA.X) / 9) * KNy : NyP = Ky + .dBolaoUAA.Y : e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                        End If
                    End If
                    'Desenha os quadros do volante
                    For k = 1 To .dQuadrosVolante
                        Select Case k
                            Case 1 : x = Kx : y = Ky
                            Case 2 : x = Kx + (.dNumeroAA2.X - .dNumeroAA.X) : y = Ky + (.dNumeroAA2.Y - .dNumeroAA.Y)
                            Case 3 : x = Kx + (.dNumeroAA3.X - .dNumeroAA.X) : y = Ky + (.dNumeroAA3.Y - .dNumeroAA.Y)
                            Case 4 : x = Kx + (.dNumeroAA4.X - .dNumeroAA.X) : y = Ky + (.dNumeroAA4.Y - .dNumeroAA.Y)
                        End Select
                        ii = 0
                        ' Each grid takes the next combination; once past the end Saltar stays
                        ' true, later grids draw only empty cells and provision marks, and an
                        ' empty first grid stops the card.
                        iLinha += 1
                        If iLinha > Impressao.Linhas Then Saltar = True
                        If Saltar And k = 1 Then Exit For
                        If Not Saltar Then
                            strH = strH & CompEB(Impressao.S(iLinha), 54, True) & vbNewLine
                            ' strN records 1-based combination numbers for the @NS@ header.
                            strN = strN & "(" & iLinha + 1 & ") "
                        End If

                        If .OrdemLinha Then
                            ' Row-wise numbering: NTotal / dDifNumC rows plus dInexato extra rows,
                            ' dDifNumC cells per row, ii counting numbers 1 to NTotal; e.g. 60
                            ' numbers, 10 per row → number 23 is row 3, column 3, and cells past
                            ' NTotal stay blank.
                            For i = 1 To (mdVariaveis.Loteria.NTotal / .dDifNumC) + .dInexato
                                NyP = y + (.dNumeroAA.Y + (((.dNumeroBA.Y - .dNumeroAA.Y) / ((mdVariaveis.Loteria.NTotal / .dDifNumC) - 1 + .dInexato)) * ((i - 1) * 1)))
                                For j = 1 To .dDifNumC
                                    NxP = x + (.dNumeroAA.X + (((.dNumeroAB.X - .dNumeroAA.X) / (.dDifNumL - 1)) * ((j - 1) * 1)))
                                    ii = ii + 1

                                    If Not Saltar And ii <= mdVariaveis.Loteria.NTotal Then
                                        If Impressao.N(ii, iLinha) = True Then
                                            e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQV.X, .dQV.Y)
                                        End If
                                    End If
                                    'Marca provisão da linha
                                    e.Graphics.FillRectangle(objBrush, x + .dMPLX, NyP, .dQM.X, .dQM.Y)
                                Next
                            Next
                        Else
                            ' Column-wise numbering: NTotal / dDifNumC columns spaced from
                            ' dNumeroAA to dNumeroBA, each filled downward with dDifNumC numbers;
                            ' e.g. 25 numbers, 5 per column → number 7 is column 2, row 2.
                            For j = 1 To (mdVariaveis.Loteria.NTotal / .dDifNumC)
                                NxP = x + (.dNumeroAA.X + (((.dNumeroBA.X - .dNumeroAA.X) / ((mdVariaveis.Loteria.NTotal / .dDifNumC) - 1)) * ((j - 1) * 1)))
                                For i = 1 To .dDifNumC
                                    NyP = y + (.dNumeroAA.Y + (((.dNumeroAB.Y - .dNumeroAA.Y) / (.dDifNumL - 1)) * ((i - 1) * 1)))
                                    ii = ii + 1
                                    If Not Saltar Then
                                        If Impressao.N(ii, iLinha) = True Then
                                            e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQV.X, .dQV.Y)
                                        End If
                                    End If
                                    'Marca provisão da linha
                                    e.Graphics.FillRectangle(objBrush, x + .dMPLX, NyP, .dQM.X, .dQM.Y)
                                Next
                            Next
                        End If
                        'Desenha o volante especial
                        If Not .dNumeroAAE.S = "" Then
                            NxP = x + .dMPLX
                            For j = 1 To .dQtdLinhasE
                                NyP = y + (.dNumeroAAE.Y + (((.dNumeroBAE.Y - .dNumeroAAE.Y) / (.dQtdLinhasE - 1)) * ((j - 1) * 1)))
                                e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                            Next
                            ' The item's code gives the cell: "0302" means column 3 (characters
                            ' 0–1) and row 2 (characters 2–3), each interpolated between the
                            ' grid's corner points.
                            NxP = x + .dNumeroAAE.X + (((.dNumeroABE.X - .dNumeroAAE.X) / (.dQtdColE - 1)) * ((CDbl(dVolanteEspecial.SelectedItem.ToString.Substring(0, 2)) - 1) * 1))
                            NyP = y + .dNumeroAAE.Y + (((.dNumeroBAE.Y - .dNumeroAAE.Y) / (.dQtdLinhasE - 1)) * ((CDbl(dVolanteEspecial.SelectedItem.ToString.Substring(2, 2)) - 1) * 1))
                            If Not Saltar Then e.Graphics.FillRectangle(objBrush, NxP, NyP, .dQM.X, .dQM.Y)
                        End If
                    Next
                    If Not .dNumeroAAE.S = "" Then
                        ' Substring(8) skips the "CCLL -> " prefix and keeps only the label.
                        strH = strH & "[" & dVolanteEspecial.SelectedItem.ToString.Substring(8) & "] " & vbNewLine
                    End If
                    strH = strH & vbNewLine & Date.Now.Date & " | " & System.IO.Path.GetFileNameWithoutExtension(dArquivo.SelectedItem)
                    ' The header block starts 20 mm above the card's bottom edge.
                    NxP = Kx + 1 : NyP = Ky + .dTamCartao.Y - 20
                    strH = Replace(strH, "@NS@", strN)
                    e.Graphics.DrawString(strH, objFont, objBrush, NxP, NyP)
                End With
                ' Substring(9) drops the "1000005: " id prefix and keeps the layout name.
                strH = "Volante não oficial baseado no modelo: " & vbNewLine & dVolante.SelectedItem.ToString.Substring(9) & vbNewLine & vbNewLine
                strH = strH & "Teimosinha: " & dTeimosinha.SelectedItem & vbNewLine
                If gbBolao.Visible Then strH = strH & "Bolão: " & dCotas.SelectedItem
                NxP = Kx + 1 : NyP = Ky + 2
                e.Graphics.DrawString(strH, objFont, objBrush, NxP, NyP)

                ' Once the last combination is used, the counters reset and the handler returns
                ' without HasMorePages, which ends the job.
                If iLinha = Impressao.Linhas Then Saltar = True
                If Saltar Then nPagina = 1 : iLinha = -1 : Exit Sub
            Next
        Finally
            ' Runs on every exit, including the early Exit Sub paths.
            objPen.Dispose() : objBrush.Dispose() : objFont.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the chosen cell code for the current lottery so VerificarItens can restore it next
    ''' time.
    ''' </summary>
    Private Sub dVolanteEspecial_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dVolanteEspecial.SelectedIndexChanged
        If dVolanteEspecial.SelectedIndex = -1 Then Exit Sub
        If Not mdVariaveis.BancoDados.AtualizarDados("1_loterias", "dPE", dVolanteEspecial.SelectedItem.ToString.Substring(0, 4), "*id_1_loterias", mdVariaveis.Loteria.ID) Then
            mdGeral.TratarErro("4. Imprimir em volantes: Não foi possivel atualizar o PE", Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Saves the paper index that the Load handler restores; a failed save is ignored.
    ''' </summary>
    Private Sub dModelo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dModelo.SelectedIndexChanged
        Try
            mdVariaveis.BancoDados.AtualizarDados("4_confs", "dModeloFolha", dModelo.SelectedIndex, "*id_4_confs", 1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bVisualizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bVisualizar.Click
        Try
            ' Resets the counter so the preview starts from the first combination; VRelatorio_Load
            ' then configures the page before it renders.
            nPagina = 1
            VRelatorio.ShowDialog()
        Catch ex As Exception
            MsgBox("Verifique as configurações de impressora.", vbExclamation, mdVariaveis.SoftTitulo)
        End Try
    End Sub

    ''' <summary>
    ''' A new file choice disables preview and print until bCarregar reloads Impressao.
    ''' </summary>
    Private Sub dArquivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dArquivo.SelectedIndexChanged
        bImprimir.Enabled = False
        bVisualizar.Enabled = False
        lStatus.Text = "Aguardando..."
    End Sub

    ''' <summary>
    ''' S holds the raw "X|Y" text and is empty when the layout has no such point; X and Y are
    ''' millimetre offsets from the card or grid corner.
    ''' </summary>
    Structure strXY
        Dim S As String
        Dim X As Integer
        Dim Y As Integer
    End Structure
    ''' <summary>
    ''' Card layout for one 4_volantes row; points named AA, AB and BA are the first cell, the last
    ''' cell along a row and the last cell along a column, which PrintPage interpolates between.
    ''' </summary>
    Structure strCartoes
        Dim dQuadrosVolante As Integer
        Dim dDifNumL As Integer
        Dim dDifNumC As Integer
        Dim dMPLX As Integer
        Dim dMP01 As strXY
        Dim dMP02 As strXY
        Dim dMP03 As strXY
        Dim dMP04 As strXY
        Dim dMP05 As strXY
        Dim dMP06 As strXY
        Dim dMP07 As strXY
        Dim dMP08 As strXY
        Dim dMP09 As strXY
        Dim dMP10 As strXY
        Dim dMP11 As strXY
        Dim dMP12 As strXY
        Dim dMP13 As strXY
        Dim dMP14 As strXY
        Dim dMP15 As strXY
        Dim dMP16 As strXY
        Dim dNumeroAA As strXY
        Dim dNumeroAB As strXY
        Dim dNumeroBA As strXY
        Dim dNumeroAA2 As strXY
        Dim dNumeroAA3 As strXY
        Dim dNumeroAA4 As strXY
        Dim dBolaoDAA As strXY
        Dim dBolaoDAB As strXY
        Dim dBolaoUAA As strXY
        Dim dBolaoUAB As strXY
        Dim dBolaoLAA As strXY
        Dim dQM As strXY
        Dim dQV As strXY
        Dim OrdemLinha As Boolean
        Dim dNumeroAAE As strXY
        Dim dNumeroABE As strXY
        Dim dNumeroBAE As strXY
        Dim dQtdLinhasE As Integer
        Dim dQtdColE As Integer
        Dim dQtdCV As Integer
        Dim dMaxBolao As Integer
        Dim dInexato As Integer
        Dim dTamCartao As strXY
        Dim dMarcaAA As strXY
        Dim dMarcaAB As strXY
        Dim dTeimoAA As strXY
        Dim dTeimoAB As strXY
        Dim dTeimoOP As String
    End Structure
    ''' <summary>
    ''' Linhas is the last combination index; N(number, combination) is True when that number is
    ''' marked; S keeps each raw line for the printed header.
    ''' </summary>
    Structure strImpressao
        Dim Linhas As Integer
        Dim N(,) As Boolean
        Dim S() As String
        Dim QtdMarca As Integer
    End Structure
End Class
