' Windows form that previews, prints and exports one tabular report, handed over as the Objeto1 of
' the Formulario key entry whose number is given to the constructor. Load picks the orientation
' (landscape is preferred when it has rows) and lists the printer's paper sizes. Preview and print
' both run through VRelatorio_Load, which points VRelatorio at the landscape or portrait
' PrintDocument. The PrintPage handlers then paginate with the form-level counters nPagina, iLinha
' and tLinha, which persist between page events and must be reset to page 1 before each run.
' Export writes the same grid as delimited text.
Imports CFDBanco

Public Class fmImpInformacoes
    ''' <summary>
    ''' Number of the Formulario key this form was opened with; the report comes from it in Load and
    ''' it is released in Closed.
    ''' </summary>
    Dim nC As Long = 0
    ''' <summary>
    ''' Page currently being drawn; each run must start at 1, which the preview and print paths set
    ''' and the last page resets.
    ''' </summary>
    Dim nPagina As Integer
    ''' <summary>
    ''' First and last data row (1-based, inclusive) of the page being drawn; a later page starts at
    ''' the previous tLinha + 1.
    ''' </summary>
    Dim iLinha As Integer
    Dim tLinha As Integer
    ''' <summary>
    ''' Horizontal scale applied to landscape widths and column offsets; nothing shown here changes
    ''' it from 1.
    ''' </summary>
    Dim Xprop As Double = 1
    Dim FimRelatorio As Boolean
    ''' <summary>
    ''' True only while bImprimir_Click is calling Print, so the BeginPrint handlers can tell that
    ''' print from one started elsewhere.
    ''' </summary>
    Dim Liberado As Boolean = False
    Dim Impressao As strImpInformacoes
    Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub
    Private Sub fmImpInformacoes_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub
    ''' <summary>
    ''' A format with zero rows is unchecked and disabled; if both are disabled, printing is
    ''' disabled too.
    ''' </summary>
    Private Sub fmImpInformacoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Impressao = Formulario.Chave(nC).Objeto1
        If Impressao.Paisagem.Linhas = 0 Then ckFormatoPSG.Checked = False : ckFormatoPSG.Enabled = False
        If Impressao.Retrato.Linhas = 0 Then ckFormatoRTR.Checked = False : ckFormatoRTR.Enabled = False
        If (Not ckFormatoPSG.Enabled) And (Not ckFormatoRTR.Enabled) Then bImprimir.Enabled = False
        ' Single-line If: the Else belongs to the inner If, so when printing is possible landscape
        ' is checked if available, otherwise portrait.
        If bImprimir.Enabled Then If ckFormatoPSG.Enabled Then ckFormatoPSG.Checked = True Else ckFormatoRTR.Checked = True
        lRelatorio.Text = Impressao.Relatorio
        'Carregar dados
        Try
            Dim sSize As System.Drawing.Printing.PaperSize = Nothing
            ' Any exception while listing the printer's paper sizes is reported as "no printer
            ' installed" and printing is disabled.
            For Each sSize In IRelatorioPsg.PrinterSettings.PaperSizes
                dModelo.Items.Add(sSize)
            Next
            dModelo.DisplayMember = "PaperName"
            'carrega as configuracoes
            Try
                ' Restores the saved paper index; setting SelectedIndex raises
                ' dModelo_SelectedIndexChanged, which writes the same value back.
                dModelo.SelectedIndex = BancoDados.PegarCampo("4_confs", "dModeloFolha", "*id_4_confs", 1, -1, True, 1)
                dModelo.SelectedItem = dModelo.Items(dModelo.SelectedIndex)
            Catch ex As Exception
                ' If the saved index cannot be read or is out of range, falls back to the first
                ' paper size; a failure here is ignored as well.
                Try
                    dModelo.SelectedIndex = 0
                    dModelo.Text = dModelo.SelectedItem
                Catch
                End Try

            End Try
        Catch ex As Exception
            MsgBox("Não há impressora instalada. No caso da impressora ser via rede, verifique as configurações do sistema.", MsgBoxStyle.Exclamation, SoftTitulo)
            bImprimir.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' Prints the chosen orientation once per requested copy; it is also reached from the
    ''' BeginPrint handlers when a print is started elsewhere.
    ''' </summary>
    Private Sub bImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImprimir.Click
        ' When these two values differ, printing is refused with the "registered version only"
        ' message; export does the same.
        If SoftCodigoX <> SoftCodigoXT Then
            MsgBox("Somente disponível na versão registrada.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If
        Dim I As Integer = 0
        Try
            ' Called directly so the dialog's Document is already configured, just as when the
            ' preview opens.
            VRelatorio_Load(sender, e)
            SelImp.Document = VRelatorio.Document
            If SelImp.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Each copy is a print job of its own, so the printer is asked for one copy.
                Dim nCopias As Integer = SelImp.PrinterSettings.Copies
                SelImp.PrinterSettings.Copies = 1
                ' For example, 3 copies gives three separate Print calls, each restarting at page
                ' 1 and with Liberado held true only during the call.
                While I < nCopias
                    I += 1
                    nPagina = 1
                    Liberado = True
                    If ckFormatoPSG.Checked Then
                        IRelatorioPsg.Print()
                    Else
                        IRelatorioRtr.Print()
                    End If
                    Liberado = False
                End While
            End If
        Catch ex As Exception
            MsgBox("Verifique as configurações de impressora.", MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected paper and orientation into the active document and makes it the
    ''' preview's document; the paper index is the dModelo position and is applied to each
    ''' document's own PaperSizes list.
    ''' </summary>
    Private Sub VRelatorio_Load(sender As System.Object, e As System.EventArgs) Handles VRelatorio.Load
        'Configuração da folha
        Try
            Dim Folha As String = dModelo.SelectedIndex
            ' Any failure, such as index -1 when nothing is selected, is swallowed and the
            ' document keeps its previous page settings.
            If Folha = "" Then Folha = 0
            If ckFormatoPSG.Checked Then
                'Selecao Folha
                IRelatorioPsg.DefaultPageSettings.PaperSize = IRelatorioPsg.DefaultPageSettings.PrinterSettings.PaperSizes(Folha)
                IRelatorioPsg.DefaultPageSettings.Landscape = True 'orientacao
                ' Margins are zeroed because the page handlers place everything themselves in
                ' millimetres from the page corner.
                IRelatorioPsg.DefaultPageSettings.Margins.Top = 0
                IRelatorioPsg.DefaultPageSettings.Margins.Bottom = 0
                IRelatorioPsg.DefaultPageSettings.Margins.Left = 0
                IRelatorioPsg.DefaultPageSettings.Margins.Right = 0
                VRelatorio.Document = IRelatorioPsg
            Else
                'Selecao Folha
                IRelatorioRtr.DefaultPageSettings.PaperSize = IRelatorioRtr.DefaultPageSettings.PrinterSettings.PaperSizes(Folha)
                IRelatorioRtr.DefaultPageSettings.Landscape = False 'orientacao
                IRelatorioRtr.DefaultPageSettings.Margins.Top = 0
                IRelatorioRtr.DefaultPageSettings.Margins.Bottom = 0
                IRelatorioRtr.DefaultPageSettings.Margins.Left = 0
                IRelatorioRtr.DefaultPageSettings.Margins.Right = 0
                VRelatorio.Document = IRelatorioRtr
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A print to the printer that was not started by bImprimir_Click (Liberado false) is cancelled
    ''' and sent through bImprimir_Click, so it gets the printer dialog and copy loop; previews are
    ''' never cancelled.
    ''' </summary>
    Private Sub IRelatorioPsg_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles IRelatorioPsg.BeginPrint
        If Not Liberado And e.PrintAction = Printing.PrintAction.PrintToPrinter Then
            e.Cancel = True
            bImprimir_Click(sender, e)
        End If
    End Sub
    Private Sub IRelatorioPsg_QueryPageSettings(sender As Object, e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles IRelatorioPsg.QueryPageSettings
        ' Mono's preview sizes the page from the paper alone, ignoring Landscape, and would cut the
        ' page to the portrait width: the preview gets the paper turned instead (the same page).
        If IRelatorioPsg.PrintController.IsPreview Then
            With e.PageSettings.PaperSize
                e.PageSettings.PaperSize = New Printing.PaperSize(.PaperName, .Height, .Width)
            End With
            e.PageSettings.Landscape = False
        End If
    End Sub
    Private Sub IRelatorioRtr_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles IRelatorioRtr.BeginPrint
        If Not Liberado And e.PrintAction = Printing.PrintAction.PrintToPrinter Then
            e.Cancel = True
            bImprimir_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Draws one landscape page of 24 data rows 6 mm high and requests the next page until all
    ''' Paisagem rows are drawn; dNPagina above 0 prints just that page.
    ''' </summary>
    Private Sub IRelatorioPsg_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles IRelatorioPsg.PrintPage
        Try
            Dim X As Integer
            Dim Y As Integer
            Dim C1 As Integer
            Dim C2 As Integer
            Dim Coluna As Integer
            Dim Texto As String
            Dim FontTam As Single
            '
            Dim lPen As New Pen(Color.Black, 0.1)
            Dim sBlack As New SolidBrush(Color.Black)
            Dim sRed As New SolidBrush(Color.Red)
            Dim sGreen As New SolidBrush(Color.Green)
            Dim sBlue As New SolidBrush(Color.Blue)
            Dim sLightGray As New SolidBrush(Color.LightGray)
            Dim sWhite As New SolidBrush(Color.White)
            Dim sGray As New SolidBrush(Color.Gray)
            '
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighSpeed
            e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
            '
            Dim Distancia As Integer
            Dim PontoX As Integer = 6
            Dim PontoY As Integer = 3
            Dim LinhasMax As Integer = 24
            FontTam = 8 * Xprop
            ' Bottom of the grid, where column lines end: 3 + 30 + 6 * 25 = 183 mm.
            Distancia = PontoY + 30 + 6 * (LinhasMax + 1)
            If nPagina = 1 Then
                iLinha = 1
                tLinha = 0
                FimRelatorio = False
            Else
                iLinha = tLinha + 1
            End If
            ' Page selection overrides the counters: dNPagina 3 gives iLinha = 24 * 2 + 1 = 49 and
            ' tLinha = 48 before the range below is applied.
            If dNPagina.Value > 0 Then
                nPagina = Convert.ToInt32(dNPagina.Value)
                iLinha = (LinhasMax * (dNPagina.Value - 1)) + 1
                tLinha = iLinha - 1
            End If
            ' With 50 rows: page 1 covers 1-24, page 2 25-48, page 3 49-50, which sets
            ' FimRelatorio; with exactly 48 rows page 2 ends the report.
            If (tLinha + LinhasMax) < Impressao.Paisagem.Linhas Then
                tLinha += LinhasMax
            Else
                tLinha = Impressao.Paisagem.Linhas
                FimRelatorio = True
            End If

            With e.Graphics
                X = PontoX + 3 : Y = PontoY + 3
                .DrawRectangle(lPen, X, Y, CSng(280 * Xprop), 24) 'Inicio Cabecalho
                'Exibir marca
                X = PontoX + 5 : Y = PontoY + 5
                Texto = "NorlaVan Loterias"
                .DrawString(Texto, New Font("Courier New", 13, FontStyle.Bold), sBlack, X, Y)
                X = PontoX + 5 : Y = PontoY + 10
                Texto = "Registrado para: " & SoftCodigoPC_Nome
                .DrawString(Texto, New Font("Courier New", 10, FontStyle.Bold), sBlack, X, Y)
                X = PontoX + 5 : Y = PontoY + 18
                Texto = Impressao.Relatorio
                .DrawString(Texto, New Font("Courier New", 16, FontStyle.Bold), sBlack, X, Y)
                Y = PontoY + 5 : X = PontoX + 3 + (237 * Xprop)
                Texto = "IMPRESSÃO: " & Format(Date.Now, "dd/MM/yyyy")
                .DrawString(Texto, New Font("Courier New", 8, FontStyle.Bold), sBlack, X, Y)
                Y = PontoY + 9 : X = PontoX + 3 + (237 * Xprop)
                Texto = "PAGINA: " & nPagina
                .DrawString(Texto, New Font("Courier New", 8, FontStyle.Bold), sBlack, X, Y)
                'VErifica REGISTRO
                If SoftCodigoX <> SoftCodigoXT Then
                    X = PontoX + 10 : Y = PontoY + 90
                    Texto = "SEM REGISTRO"
                    .DrawString(Texto, New Font("Arial", 80, FontStyle.Regular), New SolidBrush(Color.Gray), X + 4, Y + 3)
                End If
                'Inicio Grade
                Y = PontoY + 30 : X = PontoX + 3
                ' Grid is a header row plus 24 data rows; when SemLinhas is set only the line
                ' under the header is drawn.
                .DrawRectangle(lPen, X, Y, CSng(280 * Xprop), 6 * (LinhasMax + 1))
                'Titulos
                If Not Impressao.SemLinhas Then
                    X = PontoX + 3
                    For C1 = 0 To LinhasMax + 1
                        .DrawLine(lPen, X, Y + (C1 * 6), CSng(X + (280 * Xprop)), Y + (C1 * 6))
                    Next
                Else
                    X = PontoX + 3
                    C1 = 1
                    .DrawLine(lPen, X, Y + (C1 * 6), CSng(X + (280 * Xprop)), Y + (C1 * 6))
                End If
                'Titulos
                Dim uC As Integer = 0
                'TITULO DO RELATORIO
                .FillRectangle(sGray, X, Y, CSng(280 * Xprop), 6)
                ' Each column starts after the sum of TitulosTam(0) to TitulosTam(C1-1), so
                ' TitulosTam(0) is the first column's offset: sizes {0, 20, 35} put columns at x =
                ' 9, 29 and 64 mm; titles and items are indexed from 1.
                For C1 = 1 To Impressao.Paisagem.Colunas
                    uC += (Impressao.Paisagem.TitulosTam(C1 - 1) * Xprop)
                    'TITULO DA GRADE
                    X = PontoX + 3 + uC
                    Texto = Impressao.Paisagem.TitulosDsc(C1)
                    .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Bold), sWhite, X, Y + 1)
                    .DrawLine(lPen, X, Y, X, Distancia) 'linha coluna

                Next
                'Iniciando Itens Grade
                'Colocar o tamanho dos campos
                Y = PontoY + 30 + 6
                Coluna = -1
                For C1 = iLinha To tLinha
                    Coluna += 1
                    uC = 0
                    For C2 = 1 To Impressao.Paisagem.Colunas
                        'Definir o inicio da coluna
                        uC += (Impressao.Paisagem.TitulosTam(C2 - 1) * Xprop)
                        X = PontoX + 3 + uC
                        'Definir o tamanho do campo
                        Try
                            ' If the next cell holds "-TITULO-", the row becomes a section title:
                            ' a light-grey band from this column, this cell's text, and the rest
                            ' of the row skipped. If that lookup throws, for example past the last
                            ' column, the error is ignored and the cell prints normally.
                            If Impressao.Paisagem.Itens(C1, C2 + 1) = "-TITULO-" Then
                                .FillRectangle(sLightGray, X, Y + (Coluna * 6), CSng(280 * Xprop), 6)
                                .DrawRectangle(lPen, X, Y + (Coluna * 6), CSng(280 * Xprop), 6) 'titulos 
                                Texto = Impressao.Paisagem.Itens(C1, C2)
                                .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sBlack, X, Y + 1 + (Coluna * 6))
                                Exit For
                            End If
                        Catch
                        End Try
                        '
                        Texto = Impressao.Paisagem.Itens(C1, C2)
                        ' With RGB set, the first tag found in R, G, B order is removed and the
                        ' text drawn in that colour; only that tag is removed, and untagged text
                        ' stays black.
                        If Impressao.Paisagem.RGB Then
                            If InStr(Texto, "[RGB=R]") <> 0 Then
                                Texto = Replace(Texto, "[RGB=R]", "", 1, -1)
                                .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sRed, X, Y + 1 + (Coluna * 6))
                            ElseIf InStr(Texto, "[RGB=G]") <> 0 Then
                                Texto = Replace(Texto, "[RGB=G]", "", 1, -1)
                                .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sGreen, X, Y + 1 + (Coluna * 6))
                            ElseIf InStr(Texto, "[RGB=B]") <> 0 Then
                                Texto = Replace(Texto, "[RGB=B]", "", 1, -1)
                                .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sBlue, X, Y + 1 + (Coluna * 6))
                            Else
                                .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sBlack, X, Y + 1 + (Coluna * 6))
                            End If
                        Else
                            .DrawString(Texto, New Font("Courier New", FontTam, FontStyle.Regular), sBlack, X, Y + 1 + (Coluna * 6))
                        End If
                    Next
                Next
            End With
            'Final da pagina imprimir 
            If FimRelatorio And (Impressao.Final <> "") Then
                With e.Graphics
                    X = PontoX + 3
                    .DrawRectangle(lPen, X, Y + 1 + ((LinhasMax + 1) * 6), 280, 6)
                    X = PontoX + 3
                    Texto = CompEB(Impressao.Final, 200, True)
                    .DrawString(Texto, New Font("Courier New", 7, FontStyle.Bold), sBlack, X, Y + 1 + ((LinhasMax + 1) * 6))
                    .DrawLine(lPen, X, Y, X, Distancia) 'linha coluna
                End With
            End If
            '
            'Verifca se há outra página a imprimir, se houver, executar o código outra vez. 
            '
            If tLinha < Impressao.Paisagem.Linhas Then
                nPagina += 1
                e.HasMorePages = True
            Else
                nPagina = 1
            End If
            ' A selected page always prints alone, whatever the row count.
            If dNPagina.Value > 0 Then e.HasMorePages = False : nPagina = Convert.ToInt32(dNPagina.Value)
        Catch ex As Exception
            TratarErro("Impressao informacoes: Não foi possivel na fase B prosseguir com a criacao do relatorio", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Portrait version of the page routine: fixed 180 mm width, no Xprop scaling and no colour
    ''' tags; LinhaGrande sets row count and height.
    ''' </summary>
    Private Sub IRelatorioRtr_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles IRelatorioRtr.PrintPage
        Try
            Dim X As Integer
            Dim Y As Integer
            Dim C1 As Integer
            Dim C2 As Integer
            Dim Coluna As Integer
            Dim Texto As String
            Dim lPen As New Pen(Color.Black, 0.1)
            Dim sBlack As New SolidBrush(Color.Black)
            Dim sLightGray As New SolidBrush(Color.LightGray)
            Dim sWhite As New SolidBrush(Color.White)
            Dim sGray As New SolidBrush(Color.Gray)
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighSpeed
            e.Graphics.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
            Dim LinhasMax As Integer
            Dim bLG As Integer
            ' LinhaGrande 0, 1 or 2 gives 40 rows of 6 mm, 20 of 12 or 16 of 15, about 240 mm of
            ' data in each case.
            Select Case Impressao.Retrato.LinhaGrande
                Case 0
                    LinhasMax = 40
                    bLG = 6
                Case 1
                    LinhasMax = 20
                    bLG = 12
                Case 2
                    LinhasMax = 16
                    bLG = 15
            End Select
            Dim PontoX As Integer = 6
            Dim PontoY As Integer = 3
            Dim Distancia As Integer
            ' For LinhaGrande 0: 3 + 30 + 6 * 41 = 279 mm, the bottom of the grid.
            Distancia = PontoY + 30 + bLG * (LinhasMax + 1)
            If nPagina = 1 Then
                iLinha = 1
                tLinha = 0
                FimRelatorio = False
            Else
                iLinha = tLinha + 1
            End If
            If dNPagina.Value > 0 Then
                nPagina = Convert.ToInt32(dNPagina.Value)
                iLinha = (LinhasMax * (dNPagina.Value - 1)) + 1
                tLinha = iLinha - 1
            End If
            ' Same paging as landscape; with 45 rows and LinhaGrande 0, page 1 covers 1-40 and
            ' page 2 covers 41-45 and ends the report.
            If (tLinha + LinhasMax) < Impressao.Retrato.Linhas Then
                tLinha += LinhasMax
            Else
                tLinha = Impressao.Retrato.Linhas
                FimRelatorio = True
            End If
            With e.Graphics
                X = PontoX + 3 : Y = PontoY + 3
                .DrawRectangle(lPen, X, Y, 180, 24) 'Inicio Cabecalho
                'Exibir marca
                X = PontoX + 5 : Y = PontoY + 5
                Texto = "NorlaVan Loterias"
                .DrawString(Texto, New Font("Courier New", 13, FontStyle.Bold), sBlack, X, Y)
                X = PontoX + 5 : Y = PontoY + 10
                Texto = "Registrado para: " & SoftCodigoPC_Nome
                .DrawString(Texto, New Font("Courier New", 10, FontStyle.Bold), sBlack, X, Y)
                X = PontoX + 5 : Y = PontoY + 18
                Texto = Impressao.Relatorio
                .DrawString(Texto, New Font("Courier New", 16, FontStyle.Bold), sBlack, X, Y)
                Y = PontoY + 5 : X = PontoX + 3 + 140
                Texto = "IMPRESSÃO: " & Format(Date.Now, "dd/MM/yyyy")
                .DrawString(Texto, New Font("Courier New", 8, FontStyle.Bold), sBlack, X, Y)
                Y = PontoY + 9 : X = PontoX + 3 + 140
                Texto = "PAGINA: " & nPagina
                .DrawString(Texto, New Font("Courier New", 8, FontStyle.Bold), sBlack, X, Y)
                'VErifica REGISTRO
                If SoftCodigoX <> SoftCodigoXT Then
                    X = PontoX : Y = PontoY + 60
                    Texto = "SEM REGISTRO"
                    .DrawString(Texto, New Font("Arial", 60, FontStyle.Regular), New SolidBrush(Color.Gray), X + 4, Y + 3)
                    X = PontoX : Y = PontoY + 170
                    Texto = "SEM REGISTRO"
                    .DrawString(Texto, New Font("Arial", 60, FontStyle.Regular), New SolidBrush(Color.Gray), X + 4, Y + 3)
                End If
                'Inicio Grade
                Y = PontoY + 30 : X = PontoX + 3
                .DrawRectangle(lPen, X, Y, 180, bLG * (LinhasMax + 1))
                'Titulos
                If Not Impressao.SemLinhas Then
                    X = PontoX + 3
                    For C1 = 0 To LinhasMax + 1
                        .DrawLine(lPen, X, Y + (C1 * bLG), X + 180, Y + (C1 * bLG))
                    Next
                Else
                    X = PontoX + 3
                    C1 = 1
                    .DrawLine(lPen, X, Y + (C1 * bLG), X + 180, Y + (C1 * bLG))
                End If
                'Titulos
                Dim uC As Integer = 0
                'TITULO DO RELATORIO
                .FillRectangle(sGray, X, Y, 180, bLG)
                For C1 = 1 To Impressao.Retrato.Colunas
                    uC += Impressao.Retrato.TitulosTam(C1 - 1)
                    'TITULO DA GRADE
                    X = PontoX + 3 + uC
                    Texto = Impressao.Retrato.TitulosDsc(C1)
                    .DrawString(Texto, New Font("Courier New", 8, FontStyle.Bold), sWhite, X, Y + 1)
                    .DrawLine(lPen, X, Y, X, Distancia) 'linha coluna

                Next
                'Iniciando Itens Grade
                'Colocar o tamanho dos campos
                Y = PontoY + 30 + bLG
                Coluna = -1
                For C1 = iLinha To tLinha
                    Coluna += 1
                    uC = 0
                    For C2 = 1 To Impressao.Retrato.Colunas
                        'Definir o inicio da coluna
                        uC += Impressao.Retrato.TitulosTam(C2 - 1)
                        X = PontoX + 3 + uC
                        'Verificar se é um titulo
                        Try
                            ' Same "-TITULO-" rule as landscape: a grey band and the title text,
                            ' then the rest of the row is skipped; lookup errors are ignored.
                            If Impressao.Retrato.Itens(C1, C2 + 1) = "-TITULO-" Then
                                .FillRectangle(sLightGray, X, Y + (Coluna * bLG), 180, bLG)
                                .DrawRectangle(lPen, X, Y + (Coluna * bLG), 180, bLG) 'titulos 
                                Texto = Impressao.Retrato.Itens(C1, C2)
                                .DrawString(Texto, New Font("Courier New", 8, FontStyle.Regular), sBlack, X, Y + 1 + (Coluna * bLG))
                                Exit For
                            End If
                        Catch
                        End Try
                        'Imprimir o item da GRADE 
                        Texto = Impressao.Retrato.Itens(C1, C2)
                        .DrawString(Texto, New Font("Courier New", 8, FontStyle.Regular), sBlack, X, Y + 1 + (Coluna * bLG))
                    Next
                Next
            End With
            'Final da pagina imprimir 
            If FimRelatorio And (Impressao.Final <> "") Then
                With e.Graphics
                    X = PontoX + 3
                    ' Footer sits half a row below the data rows: for LinhaGrande 0, Y is 39, so
                    ' 39 + 1 + 40.5 * 6 = 283 mm; the end text goes through CompEB with 116.
                    .DrawRectangle(lPen, X, Y + 1 + CSng((LinhasMax + 0.5) * bLG), 180, 6)
                    X = PontoX + 3
                    Texto = CompEB(Impressao.Final, 116, True)
                    .DrawString(Texto, New Font("Courier New", 7, FontStyle.Bold), sBlack, X, Y + 1 + CSng((LinhasMax + 0.5) * bLG))
                    .DrawLine(lPen, X, Y, X, Distancia) 'linha coluna
                End With
            End If
            '
            'Verifca se há outra página a imprimir, se houver, executar o código outra vez. 
            '
            If tLinha < Impressao.Retrato.Linhas Then
                nPagina += 1
                e.HasMorePages = True
            Else
                nPagina = 1
            End If
            If dNPagina.Value > 0 Then e.HasMorePages = False : nPagina = Convert.ToInt32(dNPagina.Value)
        Catch ex As Exception
            TratarErro("Impressao informacoes: Não foi possivel na fase B prosseguir com a criacao do relatorio", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the selected orientation's titles and all rows to a text file in a chosen folder,
    ''' then closes the form.
    ''' </summary>
    Private Sub bExportar_Click(sender As System.Object, e As System.EventArgs) Handles bExportar.Click
        If SoftCodigoX <> SoftCodigoXT Then
            MsgBox("Somente disponível na versão registrada.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If
        If ProcDiretorio.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim i As Integer
        Dim k As Integer
        Dim NomeArquivo As String
        ' Removes brackets, spaces and slashes from the report name: "Resumo [Mensal]" on day 45
        ' of the year becomes exp_resumomensal_45.txt.
        Dim Relatorio As String = Replace(Replace(Replace(Impressao.Relatorio, "]", ""), "[", ""), " ", "")
        Relatorio = Replace(Replace(Relatorio, "/", ""), "\", "")
        NomeArquivo = ProcDiretorio.SelectedPath & "\exp_" & LCase(Relatorio) & "_" & Date.Now.DayOfYear & ".txt"
        ' Output mode replaces an existing file, so a second export of the same report on the same
        ' day overwrites the first.
        FileOpen(1, NomeArquivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        PrintLine(1, SoftTitulo)
        PrintLine(1, "Relatório: " & Impressao.Relatorio & "  -  Exportado: " & Date.Now)
        PrintLine(1)
        'exportar itens
        If ckFormatoPSG.Checked Then
            For i = 1 To Impressao.Paisagem.Colunas
                ' Write separates values with commas and quotes strings; WriteLine(1) ends each
                ' record, giving one title line and one line per row.
                Write(1, Impressao.Paisagem.TitulosDsc(i))
            Next
            WriteLine(1)
            For i = 1 To Impressao.Paisagem.Linhas
                For k = 1 To Impressao.Paisagem.Colunas
                    Write(1, Impressao.Paisagem.Itens(i, k))
                Next
                WriteLine(1)
            Next
        Else
            For i = 1 To Impressao.Retrato.Colunas
                Write(1, Impressao.Retrato.TitulosDsc(i))
            Next
            WriteLine(1)
            For i = 1 To Impressao.Retrato.Linhas
                For k = 1 To Impressao.Retrato.Colunas
                    Write(1, Impressao.Retrato.Itens(i, k))
                Next
                WriteLine(1)
            Next
        End If
        FileClose(1)
        'exportar itens final
        MsgBox("Processo de exportação concluido com sucesso.", MsgBoxStyle.Information, SoftTitulo)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Resets the page counter before opening the preview; VRelatorio_Load then picks the document
    ''' for the checked orientation.
    ''' </summary>
    Private Sub bVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles bVisualizar.Click
        Try
            nPagina = 1
            VRelatorio.ShowDialog()
        Catch ex As Exception
            MsgBox("Verifique as configurações de impressora.", MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chosen paper index for the next time the form loads; a failure to save is ignored.
    ''' </summary>
    Private Sub dModelo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles dModelo.SelectedIndexChanged
        Try
            BancoDados.AtualizarDados("4_confs", _
                                      "dModeloFolha", dModelo.SelectedIndex, _
                                      "*id_4_confs", 1)
        Catch ex As Exception

        End Try
    End Sub
End Class
