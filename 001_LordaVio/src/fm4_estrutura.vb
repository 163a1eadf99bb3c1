''' <summary>
''' Shows how a saved combinations file was generated and can reopen the matching generator form
''' with those settings. The form lists matching files in the combinations folder. On each selection
''' it reads the file's trailer after the "#INFS#" marker and builds readable text from its fields.
''' For each method found it registers a new key in mdVariaveis.Formulario that holds a generator
''' form and its settings. The key from the last read is kept in Tag, which the open-structure
''' button uses to activate that form, and the form's own key from the constructor is released when
''' it closes.
''' </summary>
Public Class fm4_estrutura
    ''' <summary>
    ''' bAbrir_Click declares a local with the same name, so keys acquired there never replace this
    ''' one, and the Closed handler releases only this key.
    ''' </summary>
    Private nC As Long = 0    'Número da chave, transformado em uma variável interna desta estrutura

    Public Sub New(ByVal NumeroChave As Long)
        ' Esta chamada é necessária pelo designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub

    Private Sub fm4_estrutura_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub

    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        ' With nothing selected there is no file to read, so Tag and the summary stay as they
        ' were.
        If dArquivo.SelectedItem Is Nothing Then Exit Sub
        ' A file without a summary builds no generator, so no earlier file's key stays in Tag.
        Me.Tag = 0
        ' Linha(0) holds the file's first field, shown as the combination count. Linha(1) and
        ' Linha(2) hold each record's name and date, and Linha(3) to Linha(6) hold the per-method
        ' fields. The local nC stays 0 until a case acquires a key.
        Dim Linha(10) As String, nC As Long, Estrutura As String = ""
        Try
            ' File number 41 is used by every read in this method and is freed in the Finally. If
            ' the open fails, the method reports it and leaves before the button below is enabled.
            FileOpen(41, mdVariaveis.DirCombs & "\" & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Catch ex As Exception
            MsgBox("Este arquivo está aberto por outro processo. Verifique o pode estar acontecendo, ou feche o programa.", MsgBoxStyle.Information, mdVariaveis.SoftTitulo)
            Exit Sub
        End Try
        Try
            Input(41, Linha(0))
            Try
                ' Seek counts bytes from 1, so this jumps to 1000000 bytes before the end, more than
                ' the longest trailer. The first field read there may be cut, which does no harm
                ' since only the marker is sought. A shorter file gives a position below 1, which
                ' fails and falls back to the start.
                Seek(41, FileLen(mdVariaveis.DirCombs & "\" & dArquivo.SelectedItem) - 1000000) 'Pula pra somente as últimas 10 mil linhas e não fica lendo as primeiras, que demora muito
            Catch ex As Exception  'Caso não tenha a quantidade maior do que 10 mil linhas (arquivo tem menos linhas), volta pro começo do looping
                Seek(41, 1)
            End Try
            ' Reads field by field until the "#INFS#" marker. If the marker never appears, the
            ' loop ends at EOF with the summary box untouched.
            Do While Not EOF(41)
                Input(41, Linha(1))
                If Linha(1) = "#INFS#" Then
                    ' Each pass reads a method name and its date, then that method's fixed number
                    ' of fields. A known method stops the loop after building its block. "Filtro"
                    ' keeps looping so the method that produced the filtered file is read next,
                    ' and an unknown name stops the loop.
                    Do
                        Input(41, Linha(1))
                        Input(41, Linha(2))
                        Select Case Linha(1)
                            Case "Fechada"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                Input(41, Linha(5))
                                ' Each method case acquires a fresh key and attaches a new
                                ' generator form built with it. It stores the settings in the InfC
                                ' fields so that form can start from them.
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_fechada(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = Linha(5)       'Números gerais
                                mdVariaveis.Formulario.Chave(nC).InfC2 = Linha(4)       'Números fixos
                                mdVariaveis.Formulario.Chave(nC).InfC3 = Linha(3)       'Garantia

                                ' Empty lists get a placeholder ending in a space, because the
                                ' Remove below always drops the last character, so "Sem números "
                                ' shows as "Sem números".
                                If Linha(4) = "" Then Linha(4) = "Sem números "
                                If Linha(5) = "" Then Linha(5) = "Sem números "
                                ' Lists end with a trailing "|", which is removed before the
                                ' separators become dashes, so "01|05|09|" shows as "01-05-09".
                                ' The count gets group separators, so 1234567 shows as "1,234,567"
                                ' under a culture that uses commas.
                                Estrutura = Estrutura & "FECHADA" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Garantia: " & Linha(3) & " número(s)" & vbNewLine & _
                                    "Números fixos: " & Replace(Linha(4).Remove(Len(Linha(4)) - 1, 1), "|", "-") & vbNewLine & _
                                    "Números gerais: " & Replace(Linha(5).Remove(Len(Linha(5)) - 1, 1), "|", "-")
                                Exit Do
                            Case "FechadaCasa"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_fechadacasa(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = Linha(4)       'Números
                                mdVariaveis.Formulario.Chave(nC).InfC2 = Linha(3)       'Garantia

                                ' Here each "|" becomes " | " instead of a dash, so "3|7|" shows
                                ' as "3 | 7".
                                Estrutura = Estrutura & "FECHADA POR CASA" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Garantia: " & Linha(3) & " número(s)" & vbNewLine & _
                                    "Números: " & Replace(Linha(4).Remove(Len(Linha(4)) - 1, 1), "|", " | ")
                                Exit Do
                            Case "FechadaGrupo"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                Input(41, Linha(5))
                                Input(41, Linha(6))
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_fechadagrupo(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = Linha(3)       'Números por grupo
                                mdVariaveis.Formulario.Chave(nC).InfC2 = Linha(4)       'Quantidade de grupos
                                mdVariaveis.Formulario.Chave(nC).InfC3 = Linha(5)       'Tem ou não 80% Tem?
                                mdVariaveis.Formulario.Chave(nC).InfC4 = Linha(6)       'Grupos de números

                                ' The two flags "x|y" become Sim/Não words. Any value other than
                                ' the three listed, an empty one included, maps to "Não|Não".
                                ' Split below takes each half for its own line.
                                If Linha(5) = "1|0" Then
                                    Linha(5) = "Sim|Não"
                                ElseIf Linha(5) = "0|1" Then
                                    Linha(5) = "Não|Sim"
                                ElseIf Linha(5) = "1|1" Then
                                    Linha(5) = "Sim|Sim"
                                Else : Linha(5) = "Não|Não"
                                End If

                                ' The group list ends with "|*", which Remove drops before the
                                ' replacements run. For example, "1|2|*3|4|*" becomes "1|2|*3|4",
                                ' then "1-2-*3-4", then "1-2 | 3-4".
                                Estrutura = Estrutura & "FECHADA POR GRUPO" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Números por grupo: " & Linha(3) & " número(s)" & vbNewLine & _
                                    "Qtd. de grupos: " & Linha(4) & " grupos" & vbNewLine & _
                                    "Montar combs. 80%: " & Split(Linha(5), "|")(0) & vbNewLine & _
                                    "Flexível: " & Split(Linha(5), "|")(1) & vbNewLine & _
                                    "Números (caso tenha, o 1º grupo são os fixos): " & Replace(Replace(Linha(6).Remove(Len(Linha(6)) - 2, 2), "|", "-"), "-*", " | ")
                                Exit Do
                            Case "AleatorioRegras"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_aleatoriaregras(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = Linha(3)       'Números fixos
                                mdVariaveis.Formulario.Chave(nC).InfC2 = Linha(4)       'Números por casa
                                ' InfC3 takes the count from Linha(0), so after a "Filtro" record
                                ' it holds the value read there rather than the file's first
                                ' field.
                                mdVariaveis.Formulario.Chave(nC).InfC3 = Linha(0)       'Quantidade de combinações

                                If Linha(3) = "" Then Linha(3) = "Sem números "
                                If Linha(4) = "" Then Linha(4) = "Sem números "
                                Estrutura = Estrutura & "ALEATÓRIO COM REGRAS" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Números fixos: " & Replace(Linha(3).Remove(Len(Linha(3)) - 1, 1), "|", "-") & vbNewLine & _
                                    "Números proibidos por casa: " & Replace(Linha(4).Remove(Len(Linha(4)) - 1, 1), "|", " | ")
                                Exit Do
                            Case "Personalizada"
                                Input(41, Linha(3))
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_personalizada(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = dArquivo.SelectedItem 'Arquivo de processo usado, só pra facilitar o uso de repetir processo nesse mesmo arquivo

                                Estrutura = Estrutura & "PERSONALIZADA" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine
                                ' Each "|" in the original-file field starts a new line of text.
                                If Linha(3) <> "" Then Estrutura = Estrutura & "Arquivo original: " & Replace(Linha(3), "|", vbNewLine)
                                Exit Do
                            Case "Feeling"
                                ' "Feeling" reads nothing beyond the name and date.
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_feeling(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = dArquivo.SelectedItem

                                Estrutura = Estrutura & "FEELING" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine
                                Exit Do
                            Case "FechadaBinario"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                nC = mdVariaveis.Formulario.AdquirirChave()
                                mdVariaveis.Formulario.Chave(nC).Formulario = New fm3_fechadabinario(nC)
                                mdVariaveis.Formulario.Chave(nC).InfC1 = Linha(3)       'Binários
                                mdVariaveis.Formulario.Chave(nC).InfC2 = Linha(4)       'Quantidade de número por binário

                                Estrutura = Estrutura & "BINARIO" & vbNewLine & _
                                    "Data: " & Linha(2) & vbNewLine & _
                                    "Combinações: " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Qtd./cartão: " & Linha(4) & vbNewLine & _
                                    "Binários: " & Replace(Linha(3).Remove(Len(Linha(3)) - 1, 1), "|", " | ")
                                Exit Do
                            Case "Filtro"
                                Input(41, Linha(3))
                                Input(41, Linha(4))
                                ' A placeholder replaces an empty filter file name.
                                If Linha(4) = "" Then Linha(4) = "*Sem arquivo*"

                                Estrutura = Estrutura & "FILTRADA" & vbNewLine & _
                                    "Combinações (após filtro): " & Format(CInt(Linha(0)), "###,###,###,##0") & vbNewLine & _
                                    "Data do filtro: " & Linha(2) & vbNewLine & _
                                    "Arquivo do filtro: " & Linha(4) & vbNewLine & vbNewLine & _
                                    "MÉTODO ORIGINAL: "

                                ' The filter record's Linha(3) becomes the count shown by the next
                                ' method's block, while the file's first field has already been
                                ' shown here as the count after filtering.
                                Linha(0) = Linha(3)
                                'Para esses tipos não tem jeito, o método original é o que gerou o arquivo, então precisa ir com o looping pra descobrir qual é.
                            Case Else
                                Exit Do
                        End Select
                    Loop
                    ' The whole text is written at once, after the inner loop ends. Tag gets the
                    ' last key acquired, or 0 when only a filter record or an unknown name was
                    ' read.
                    dEstrutura.Text = Estrutura
                    Me.Tag = nC
                    Exit Do
                End If
            Loop
        Finally
            ' Closes file number 41 even when parsing throws, so the next read can reuse the
            ' number.
            FileClose(41)
        End Try
        ' This line is reached only when the read finished without an exception.
        bAbrirEstrutura.Enabled = True
    End Sub

    Private Sub bAbrirEstrutura_Click(sender As Object, e As EventArgs) Handles bAbrirEstrutura.Click
        ' Re-reads the selected file so Tag holds the key from this read rather than from an
        ' earlier one.
        bAbrir_Click(sender, e)
        ' A Tag of 0 means no generator form was created.
        If Me.Tag = 0 Then Exit Sub
        ' The key is marked active before AtivarFormulario is called with the same key.
        mdVariaveis.Formulario.Chave(Me.Tag).Ativo = True
        mdGeral.AtivarFormulario(Me.Tag)
    End Sub

    Private Sub fm4_estrutura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the list first, so the file name held by this form's own key can then be set in
        ' the box.
        lAtt_Click(sender, e)

        ' When this form's key holds a non-empty InfC1, that value is used as the file name shown
        ' in the list box.
        If mdVariaveis.Formulario.Chave(nC).InfC1 <> "" Then dArquivo.Text = mdVariaveis.Formulario.Chave(nC).InfC1
    End Sub

    Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click
        Dim Arquivo() As String, Cont1 As Integer
        dArquivo.Items.Clear()
        ' Files match when the lottery prefix appears anywhere in the name and the name ends with
        ' the software extension.
        Arquivo = IO.Directory.GetFiles(mdVariaveis.DirCombs, "*" & mdVariaveis.Loteria.Prefixo & "*" & mdVariaveis.ExtSoftware)    'Verifica e adiciona todos os módulos à ComboList
        For Cont1 = 0 To Arquivo.Length - 1
            ' Only the file name is listed, and bAbrir_Click rebuilds the full path from DirCombs.
            dArquivo.Items.Add(IO.Path.GetFileName(Arquivo(Cont1)))
        Next Cont1
    End Sub

    Private Sub dArquivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dArquivo.SelectedIndexChanged
        ' Clearing first means a file without the marker leaves the box empty instead of showing
        ' the previous summary.
        dEstrutura.Text = ""
        bAbrir_Click(sender, e)
    End Sub
End Class
