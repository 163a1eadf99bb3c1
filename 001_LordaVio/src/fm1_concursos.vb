''' <summary>
''' Shows the drawn contests of the current lottery in a list, filtered by the numbers typed in a
''' masked box, and can export them to files or send them to a print form. The key nC, received in
''' the constructor, selects this form's entry in mdVariaveis.Formulario.Chave: InfC1 = 1 lists the
''' drawn numbers, and any other value lists the mirror numbers and hides the order checkbox and
''' export. Load builds the filter mask and then calls bAtualizar_Click to fill the list, and
''' closing the form releases the key.
''' </summary>
Public Class fm1_concursos

    ''' <summary>
    ''' Key of this form's entry in mdVariaveis.Formulario.Chave; every handler reads InfC1 through
    ''' it.
    ''' </summary>
    Private nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave

    End Sub

    ' Realiza operações necessárias e genéricas do formulário
    Private Sub fm1_concursos_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed

        ' Frees the key taken for this form so the entry is not left behind after it closes.
        mdVariaveis.Formulario.DestruirChave(nC)

    End Sub

    ' Atualiza a lista de concursos sorteados
    Private Sub bAtualizar_Click(sender As System.Object, e As System.EventArgs) Handles bAtualizar.Click

        Dim vIndice, nCont As Integer, cConteudo As String
        Dim cPE As String = ""
        Dim vIndiceStr(0) As String, nConferir, nConferidos As Integer

        fObjPA(True)

        Lista.Items.Clear()

        ' salva as variáveis caso haja filtragem

        If dFiltro.Text <> "" Then

            ' The mask separates numbers with "-", so each element is one typed number; the loop
            ' keeps numbers only up to the first non-numeric element, such as an unfilled slot.
            vIndiceStr = Split(dFiltro.Text, "-")
            For nConferir = 0 To vIndiceStr.Length - 1
                If Not IsNumeric(vIndiceStr(nConferir)) Then
                    ' If the very first element is not numeric, this resizes to zero elements, and
                    ' then every contest passes the filter below.
                    ReDim Preserve vIndiceStr(nConferir - 1)
                    Exit For
                End If
            Next

        End If

        ' processa os concursos sorteados

        For vIndice = 1 To mdVariaveis.Loteria.UltConc

            Dim nFilaCls As New System.Windows.Forms.ListViewItem(vIndice)
            nFilaCls.SubItems.Add(mdVariaveis.Loteria.DataCnc(vIndice))

            If mdVariaveis.Formulario.Chave(nC).InfC1 = 1 Then

                If ckOC.Checked = True Then

                    cConteudo = Replace(mdVariaveis.Loteria.ConcursosOC(vIndice), "|", "-")

                Else

                    cConteudo = Replace(mdVariaveis.Loteria.ConcursosOS(vIndice), "|", "-")

                End If

            Else

                cConteudo = Replace(mdVariaveis.Loteria.EspelhosOC(vIndice), "|", "-")

            End If
            ' Shows 100 as "00", so "05|100|23" becomes "05-00-23".
            cConteudo = Replace(cConteudo, "100", "00")

            nConferidos = 0
            ' An empty filter leaves the single Nothing element from the declaration, so the
            ' search is only for "-".
            For nConferir = 0 To vIndiceStr.Length - 1

                ' Each filter number is searched with a trailing "-", so "5" alone does not match
                ' inside "15".
                If InStr(cConteudo, vIndiceStr(nConferir) & "-") <> 0 Then

                    nConferidos += 1

                End If

            Next

            ' A contest is listed only when every filter number was found in it.
            If nConferidos >= vIndiceStr.Length Then

                cPE = ""
                If mdVariaveis.Loteria.ParteEspecial(vIndice) <> "" Then

                    ' For this lottery ID the special part holds a month number and is shown as
                    ' the uppercase month name; a value MonthName rejects is shown as "---".
                    If mdVariaveis.Loteria.ID = 8 Then

                        Try

                            cPE = mdVariaveis.Loteria.ParteEspecial(vIndice)
                            cPE = UCase(MonthName(cPE))

                        Catch ex As Exception

                            cPE = "---"

                        End Try

                    Else

                        cPE = mdVariaveis.Loteria.ParteEspecial(vIndice)

                    End If
                    cPE = " (" & cPE & ")"

                End If

                If mdVariaveis.Formulario.Chave(nC).InfC1 = 1 Then

                    ' The text is cut to Corte characters for drawn numbers, or to CorteE for
                    ' mirrors, before the special part is appended.
                    nFilaCls.SubItems.Add(cConteudo.Substring(0, mdVariaveis.Loteria.Corte) & cPE)

                Else

                    nFilaCls.SubItems.Add(cConteudo.Substring(0, mdVariaveis.Loteria.CorteE) & cPE)

                End If
                If mdVariaveis.Loteria.Acm(vIndice) = True Then

                    nFilaCls.SubItems.Add("Sim")

                Else

                    nFilaCls.SubItems.Add("Não")

                End If
                Lista.Items.AddRange(New System.Windows.Forms.ListViewItem() {nFilaCls})
                nCont += 1

            End If

        Next

        fObjPA(False)

        ' Percentage of all contests that passed the filter, e.g. 200 found out of 2000 shows
        ' "[10%]".
        lResultado.Text = Format(nCont, "###,###,###,##0") & " concurso(s) encontrado(s)  [" & Format((nCont / mdVariaveis.Loteria.UltConc) * 100, "0") & "%]"

    End Sub

    ' Exporta todos os concursos para um arquivo
    Private Sub bExportar_Click(sender As System.Object, e As System.EventArgs) Handles bExportar.Click

        Dim vIndice As Integer, cNome As String

        cNome = mdVariaveis.Loteria.Prefixo & "_concursosOS_" & mdVariaveis.Loteria.UltConc & mdVariaveis.ExtSoftware
        ' File number 1 is reused for both exports, so this file must be closed before the second
        ' one is opened.
        FileOpen(1, mdVariaveis.DirCombs & cNome, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        ' Each file holds the contest count, one line per contest, then the "#INFS#" block with a
        ' label and the time of writing.
        WriteLine(1, mdVariaveis.Loteria.UltConc)
        For vIndice = 1 To mdVariaveis.Loteria.UltConc
            WriteLine(1, mdVariaveis.Loteria.ConcursosOS(vIndice))
        Next
        WriteLine(1, "#INFS#")
        WriteLine(1, "Personalizada")
        WriteLine(1, Now)
        WriteLine(1, "")
        FileClose(1)

        cNome = mdVariaveis.Loteria.Prefixo & "_concursosOC_" & mdVariaveis.Loteria.UltConc & mdVariaveis.ExtSoftware
        FileOpen(1, mdVariaveis.DirCombs & cNome, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        WriteLine(1, mdVariaveis.Loteria.UltConc)
        For vIndice = 1 To mdVariaveis.Loteria.UltConc
            WriteLine(1, mdVariaveis.Loteria.ConcursosOC(vIndice))
        Next
        WriteLine(1, "#INFS#")
        WriteLine(1, "Personalizada")
        WriteLine(1, Now)
        WriteLine(1, "")
        FileClose(1)

        MsgBox("Todos os concursos foram salvos nos arquivos: " & vbNewLine & "Ordem de sorteio: " & mdVariaveis.Loteria.Prefixo & "_concursosOS_" & mdVariaveis.Loteria.UltConc & mdVariaveis.ExtSoftware & vbNewLine & "Ordem crescente: " & mdVariaveis.Loteria.Prefixo & "_concursosOC_" & mdVariaveis.Loteria.UltConc & mdVariaveis.ExtSoftware, vbInformation, mdVariaveis.SoftTitulo)

    End Sub

    Private Sub fm1_concursos_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Dim nNumeros As Integer
        ' filtro dos números que o cliente deve apostar
        dFiltro.Mask = ""
        If mdVariaveis.Formulario.Chave(nC).InfC1 = 1 Then

            ' One "##-" slot per drawn number, e.g. Sto = 6 gives "##-##-##-##-##-##" once the
            ' trailing "-" is removed below.
            For nNumeros = 1 To mdVariaveis.Loteria.Sto
                dFiltro.Mask += "##-"
            Next

        Else

            ' The mirror of a draw holds the numbers that were not drawn, so it needs NTotal - Sto
            ' slots.
            For nNumeros = 1 To mdVariaveis.Loteria.NTotal - mdVariaveis.Loteria.Sto
                dFiltro.Mask += "##-"
            Next

        End If
        dFiltro.Mask = dFiltro.Mask.Remove(Len(dFiltro.Mask) - 1, 1)

        ' configura a janela para a ocasião

        If mdVariaveis.Formulario.Chave(nC).InfC1 = 1 Then

            lTitulo.Text = "Concursos sorteados"

        Else

            lTitulo.Text = "Espelho dos concursos sorteados"
            ckOC.Visible = False
            bExportar.Visible = False

        End If

        ' Fills the list at once, using the mask and mode set up above.
        bAtualizar_Click(sender, e)

    End Sub

    ' Botão de impressão
    Private Sub bImprimir_Click(sender As System.Object, e As System.EventArgs) Handles bImprimir.Click

        Dim strInformacoes As New mdVariaveis.strImpInformacoes
        Dim vIndice, vIndice1 As Integer, cEscolha As Long
        Dim nRem As Integer, nTam As Integer

        ' Evita que algum erro no texto atrapalhe o filtro
        Try

            ' An empty list makes Items(0) throw, and the Catch then leaves without printing.
            nTam = Len(Lista.Items(0).SubItems(2).Text)
            ' The first row's result length sets the line layout: up to 75 characters is one line
            ' with nothing cut (0); up to 225 uses LinhaGrande 1, and anything longer uses 2, both
            ' cutting at 75.
            If nTam <= 75 Then

                nRem = 0
                strInformacoes.Retrato.LinhaGrande = 0

            ElseIf nTam <= 225 Then

                nRem = 75
                strInformacoes.Retrato.LinhaGrande = 1

            Else

                nRem = 75
                strInformacoes.Retrato.LinhaGrande = 2

            End If

        Catch ex As Exception

            Exit Sub

        End Try

        ' Configura os textos do relatório
        strInformacoes.Relatorio = lTitulo.Text
        strInformacoes.Final = "Números filtrados: " & dFiltro.Text

        ' Configurações do formato retrato (half-letter,landscape): estas configurações podem variar de formulário para formulário
        With strInformacoes.Retrato

            .Colunas = 4

            ' Arrays are used from index 1, so they are sized to Colunas and index 0 is left
            ' unused.
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)

            .TitulosTam(1) = 15
            .TitulosDsc(1) = "Conc."
            .TitulosTam(2) = 20
            .TitulosDsc(2) = "Data"
            .TitulosTam(3) = 135
            .TitulosDsc(3) = "Resultado"
            .TitulosTam(4) = 20
            .TitulosDsc(4) = "Acm"

            .Linhas = Lista.Items.Count

            ReDim .Itens(.Linhas, .Colunas)

            vIndice1 = 0
            For vIndice = 0 To Lista.Items.Count - 1

                ' Report rows start at 1, one row per listed item.
                vIndice1 += 1

                .Itens(vIndice1, 1) = Lista.Items(vIndice).Text
                .Itens(vIndice1, 2) = Lista.Items(vIndice).SubItems(1).Text
                If .LinhaGrande Then

                    .Itens(vIndice1, 3) = CompEB(Lista.Items(vIndice).SubItems(2).Text, nRem, True)

                Else

                    .Itens(vIndice1, 3) = Lista.Items(vIndice).SubItems(2).Text

                End If
                ' The fourth column holds the accumulated flag, "Sim" or "Não".
                .Itens(vIndice1, 4) = Lista.Items(vIndice).SubItems(3).Text


            Next

        End With


        ' ativa o formulário de impressão
        cEscolha = mdVariaveis.Formulario.AdquirirChave()
        ' The print form gets its own key, and its data is handed over through Objeto1 before it
        ' is shown.
        mdVariaveis.Formulario.Chave(cEscolha).Ativo = True
        mdVariaveis.Formulario.Chave(cEscolha).Objeto1 = strInformacoes
        mdVariaveis.Formulario.Chave(cEscolha).Formulario = New fmImpInformacoes(cEscolha)
        mdGeral.AtivarFormulario(cEscolha)

    End Sub

End Class
