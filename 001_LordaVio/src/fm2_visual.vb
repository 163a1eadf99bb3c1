''' <summary>
''' Shows the latest contests as a grid with one row per contest and one column per lottery number,
''' either from the contests or from their mirror records. The choice comes from InfC1 on the form's
''' key. The load handler sizes the three masked filter boxes and runs the search once. The search
''' marks each drawn number and colours it green, pink or blue when it appears in filter 1, 2 or 3.
''' Two print handlers read those cell colours back into report structures and pass them to
''' fmImpInformacoes on a new key. Closing the form releases the key and the shared cell font.
''' </summary>
Public Class fm2_visual
    Private nC As Long = 0
    Private fCelula As New Font("Verdana", 8)

    Public Sub New(ByVal NumeroChave As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
        ' This handler has no Handles clause, so it is wired here; without this line the
        ' screen-print button would do nothing.
        AddHandler bImprimirTela.Click, AddressOf bImprimirTela_Click
    End Sub
    Private Sub fm2_visual_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases this form's key; bTrocar relies on this when it closes the old form after
        ' opening its replacement.
        Call Formulario.DestruirChave(nC)
        ' The font is shared by every coloured sub-item, so it is disposed only once the grid is
        ' gone.
        fCelula.Dispose()
    End Sub
    Private Sub bPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPesquisar.Click
        Dim strRecIncluir() As String
        ' One slot per number 1..NTotal (slot 0 unused). Per row: 0 means not drawn, 1 means
        ' drawn, and 2/3/4 mean drawn and listed in filter 1/2/3.
        Dim nV(Loteria.NTotal) As Integer
        Dim nF, a, nFT As Integer
        '       20-40-45-10-12-...
        Dim szFiltro1(0), szFiltro2(0), szFiltro3(0) As String

        If dFiltro1.Text <> "" Then
            szFiltro1 = Split(dFiltro1.Text, "-")
            'retirar valores nao numericos
            nFT = szFiltro1.Length - 1
            For nF = 0 To nFT
                If Not IsNumeric(szFiltro1(nF)) Then
                    ' Cuts the list just before the first piece IsNumeric rejects, so later pieces
                    ' are dropped even if they are numeric. If the first piece fails, nF-1 = -1
                    ' leaves an empty array.
                    ReDim Preserve szFiltro1(nF - 1)
                    Exit For
                End If
            Next
        End If

        If dFiltro2.Text <> "" Then
            szFiltro2 = Split(dFiltro2.Text, "-")
            'retirar valores nao numericos
            nFT = szFiltro2.Length - 1
            For nF = 0 To nFT
                If Not IsNumeric(szFiltro2(nF)) Then
                    ReDim Preserve szFiltro2(nF - 1)
                    Exit For
                End If
            Next
        End If

        If dFiltro3.Text <> "" Then
            szFiltro3 = Split(dFiltro3.Text, "-")
            'retirar valores nao numericos
            nFT = szFiltro3.Length - 1
            For nF = 0 To nFT
                If Not IsNumeric(szFiltro3(nF)) Then
                    ReDim Preserve szFiltro3(nF - 1)
                    Exit For
                End If
            Next
        End If

        Call fObjPA(True)

        Lista.Items.Clear()
        Lista.Columns.Clear()

        Lista.Columns.Add("Conc.", 50)

        For nF = 1 To Loteria.NTotal
            Lista.Columns.Add(Format(nF, "00"), 30)
        Next

        Dim fe As ListViewItem
        ' Runs newest first over dCC.Value contests. For example, UltConc 2500 and dCC 10 give
        ' contests 2500 down to 2491.
        For nF = Loteria.UltConc To CInt(Loteria.UltConc - dCC.Value + 1) Step -1

            If Formulario.Chave(nC).InfC1 = 1 Then
                strRecIncluir = Split(Loteria.ConcursosOC(nF), "|")
            Else
                strRecIncluir = Split(Loteria.EspelhosOC(nF), "|")
            End If

            ' Reallocating zeroes every slot, so marks from the previous contest do not carry
            ' over.
            ReDim nV(Loteria.NTotal)
            ' Stops at Length-2, so the piece after the last "|" is skipped. A record "03|07|"
            ' splits into 03, 07 and "", and marks 3 and 7.
            For nFT = 0 To strRecIncluir.Length - 2
                nV(strRecIncluir(nFT)) = 1
            Next

            ' Each filter only upgrades a 1, so a number in several filters keeps the first
            ' filter's colour: filter 1 beats 2, and 2 beats 3. Numbers outside 0..NTotal or
            ' non-numeric text throw and are ignored by the empty Catch.
            For a = 0 To szFiltro1.Length - 1
                Try
                    If nV(szFiltro1(a)) = 1 Then nV(szFiltro1(a)) = 2
                Catch ex As Exception
                End Try
            Next

            For a = 0 To szFiltro2.Length - 1
                Try
                    If nV(szFiltro2(a)) = 1 Then nV(szFiltro2(a)) = 3
                Catch ex As Exception
                End Try
            Next

            For a = 0 To szFiltro3.Length - 1
                Try
                    If nV(szFiltro3(a)) = 1 Then nV(szFiltro3(a)) = 4
                Catch ex As Exception
                End Try
            Next

            fe = New ListViewItem(CStr(nF))
            ' Without this the item's own style would override the per-cell colours set below.
            fe.UseItemStyleForSubItems = False

            ' Sub-item k matches number k, because sub-item 0 is the contest text; the print
            ' handlers depend on this alignment.
            For nFT = 1 To Loteria.NTotal
                If nV(nFT) = 0 Then
                    fe.SubItems.Add(" ")
                ElseIf nV(nFT) = 1 Then
                    fe.SubItems.Add("X")
                ElseIf nV(nFT) = 2 Then
                    fe.SubItems.Add("X", Color.Black, Color.LightGreen, fCelula)
                ElseIf nV(nFT) = 3 Then
                    fe.SubItems.Add("X", Color.Black, Color.LightPink, fCelula)
                ElseIf nV(nFT) = 4 Then
                    fe.SubItems.Add("X", Color.Black, Color.LightBlue, fCelula)
                End If
            Next

            Lista.Items.AddRange(New ListViewItem() {fe})
        Next

        Call fObjPA(False)

    End Sub
    Private Sub fm2_visual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'definição do tamanho máximo dos numeros
        Dim nL, nf As Integer
        dFiltro1.Mask = ""
        If Formulario.Chave(nC).InfC1 = 1 Then
            ' The mirror mode uses the complement count, so the boxes hold NTotal - Sto numbers
            ' instead of Sto.
            nL = Loteria.Sto
        Else
            nL = Loteria.NTotal - Loteria.Sto
        End If
        For nf = 1 To nL
            dFiltro1.Mask &= "##-"
            dFiltro2.Mask &= "##-"
            dFiltro3.Mask &= "##-"
        Next
        ' The loop leaves a trailing dash. For example, nL 6 builds "##-##-##-##-##-##-", and this
        ' drops the last character.
        dFiltro1.Mask = dFiltro1.Mask.Remove(Len(dFiltro1.Mask) - 1, 1)
        dFiltro2.Mask = dFiltro2.Mask.Remove(Len(dFiltro2.Mask) - 1, 1)
        dFiltro3.Mask = dFiltro3.Mask.Remove(Len(dFiltro3.Mask) - 1, 1)

        '--------------------------------------------------
        Select Case Formulario.Chave(nC).InfC1
            Case 1
                lTitulo.Text = "Visual dos concursos"
            Case 2
                lTitulo.Text = "Visual dos concursos (concurso espelho)"
        End Select

        ' Caps the number of rows at the contests that exist.
        dCC.Maximum = Loteria.UltConc

        ' Fills the grid immediately with the current dCC value.
        Call bPesquisar_Click(sender, e)
        '--------------------------------------------------
        If Loteria.ID = 4 Then bImprimirTela.Enabled = False
    End Sub

    Private Sub bTrocar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTrocar.Click
        ' A fresh key is taken while this form's key is still valid, so its InfC1 can be read to
        ' pick the opposite mode.
        Dim nChave As Integer = Formulario.AdquirirChave()
        If Formulario.Chave(nC).InfC1 = 1 Then
            Formulario.Chave(nChave).InfC1 = 2
        Else
            Formulario.Chave(nChave).InfC1 = 1
        End If

        Formulario.Chave(nChave).Ativo = True
        Formulario.Chave(nChave).Formulario = New fm2_visual(nChave)
        Call AtivarFormulario(nChave)
        ' Closing fires the Closed handler, which frees this form's key after the replacement is
        ' already active.
        Me.Close()
    End Sub

    Private Sub bImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImprimir.Click
        Dim strC As strImpInformacoes
        strC = Nothing
        strC.Relatorio = lTitulo.Text & " (Grupo)"
        strC.Final = ""
        '----------------------------------
        With strC.Retrato
            .LinhaGrande = 1
            .Colunas = 4
            '----------------------------------------
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)
            .TitulosTam(1) = 15
            .TitulosDsc(1) = "Conc."
            .TitulosTam(2) = 55
            .TitulosDsc(2) = "Verde"
            .TitulosTam(3) = 55
            .TitulosDsc(3) = "Vermelho"
            .TitulosTam(4) = 55
            .TitulosDsc(4) = "Azul"
            '----------------------------------------
            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)

            ' This local nC hides the form's key field inside this block, so here it is a column
            ' index.
            Dim nC, nF, nL As Integer
            Dim x, y, z As String
            nL = 0
            For nF = 0 To Lista.Items.Count - 1

                x = ""
                y = ""
                z = ""
                For nC = 1 To Lista.Columns.Count - 1
                    ' Colour is the only record of which filter matched, so each row's numbers are
                    ' regrouped by back colour. Pink goes to x ("Vermelho") and green to y
                    ' ("Verde").
                    Select Case Lista.Items(nF).SubItems(nC).BackColor
                        Case Color.LightGreen
                            y &= Format(nC, "00") & " "
                        Case Color.LightPink
                            x &= Format(nC, "00") & " "
                        Case Color.LightBlue
                            z &= Format(nC, "00") & " "
                    End Select
                Next

                '----------------------------------------
                nL += 1

                '----------------------------------------
                .Itens(nL, 1) = Lista.Items(nF).Text
                ' The row index is nF + 1, because the report arrays are 1-based.
                .Itens(nL, 2) = CompEB(y, 30, True)
                .Itens(nL, 3) = CompEB(x, 30, True)
                .Itens(nL, 4) = CompEB(z, 30, True)
            Next
            '----------------------------------------
        End With

        Dim nChaveImpressao As Long
        nChaveImpressao = Formulario.AdquirirChave
        Formulario.Chave(nChaveImpressao).Ativo = True
        ' The report data is stored on the key before fmImpInformacoes is created with that key
        ' number.
        Formulario.Chave(nChaveImpressao).Objeto1 = strC
        Formulario.Chave(nChaveImpressao).Formulario = New fmImpInformacoes(nChaveImpressao)

        Call AtivarFormulario(nChaveImpressao)
    End Sub
    Private Sub bImprimirTela_Click(sender As Object, e As EventArgs)
        ' Landscape copy of the grid: the draw, then one column per number; each mark carries the
        ' tag of its cell colour (G/R/B), which fmImpInformacoes prints in that colour.
        Dim strC As strImpInformacoes
        strC = Nothing
        strC.Relatorio = lTitulo.Text & " (RGB)"
        strC.Final = ""
        With strC.Paisagem
            .RGB = True
            .Colunas = Lista.Columns.Count
            .Linhas = Lista.Items.Count
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)
            ReDim .Itens(.Linhas, .Colunas)
            Dim nC, nL As Integer
            ' TitulosTam(k) is the width before column k+1: 10 mm for the draw, the rest of the 280 mm
            ' shared by the numbers.
            For nC = 1 To .Colunas
                .TitulosDsc(nC) = Lista.Columns(nC - 1).Text
                ' For example, NTotal 25 gives 26 columns, so each number column gets Int(270 /
                ' 25) = 10.
                .TitulosTam(nC) = Int(270 / (.Colunas - 1))
            Next
            ' Overrides the width computed in the loop for the contest column.
            .TitulosTam(1) = 10
            For nL = 1 To .Linhas
                .Itens(nL, 1) = Lista.Items(nL - 1).Text
                For nC = 2 To .Colunas
                    ' Report column nC maps to list sub-item nC - 1, because report column 1
                    ' already holds the item text.
                    .Itens(nL, nC) = Lista.Items(nL - 1).SubItems(nC - 1).Text
                    Select Case Lista.Items(nL - 1).SubItems(nC - 1).BackColor
                        Case Color.LightGreen
                            .Itens(nL, nC) &= "[RGB=G]"
                        Case Color.LightPink
                            .Itens(nL, nC) &= "[RGB=R]"
                        Case Color.LightBlue
                            .Itens(nL, nC) &= "[RGB=B]"
                    End Select
                Next
            Next
        End With

        Dim nChaveImpressao As Long
        nChaveImpressao = Formulario.AdquirirChave
        Formulario.Chave(nChaveImpressao).Ativo = True
        ' Same hand-off as the grouped report: the data is stored on a new active key, then the
        ' report form is built and activated.
        Formulario.Chave(nChaveImpressao).Objeto1 = strC
        Formulario.Chave(nChaveImpressao).Formulario = New fmImpInformacoes(nChaveImpressao)

        Call AtivarFormulario(nChaveImpressao)
    End Sub
End Class
