' Opens tool windows from the main menu and toolbar, switches the active lottery from the
' tsLoterias selector, and refreshes the status label with the latest draw. Every menu and toolbar
' item shares one click handler, which passes the item's name and fore color to ItensMenu.
' ItensMenu takes a key from Formulario, optionally sets InfC1 on that key, builds the matching
' form and hands the key to AtivarFormulario. Changing the lottery rewrites the active flag in the
' database, reloads through AtivarLoteria and closes every open MDI child except the import
' window. AjustarTSL rebuilds the status text and runs whenever the selector's text changes.
Partial Public Class fmInicial
    Inherits Form

    Sub ItensMenu(Nome As String, Cor As Color)
        ' Gray fore color marks an item locked to the registered version. The method returns here
        ' before any key is taken, so nothing needs releasing.
        If Cor = Color.Gray Then
            MsgBox("Somente disponível na versão registrada.", MsgBoxStyle.Exclamation, SoftTitulo)
            Exit Sub
        End If

        ' The key is acquired and marked active before the case is chosen. Every branch that exits
        ' early must therefore call DestruirChave, or the key stays allocated.
        Dim Ch As Long = Formulario.AdquirirChave()
        Dim Form As Form = Nothing
        Formulario.Chave(Ch).Ativo = True

        Select Case Nome
            Case "m1_1" : Form = New fm1_loterias_a(Ch)
            ' InfC1 is set on the key before the form is built, so one form class can serve
            ' several items. For example, m1_2 and m1_3 both open fm1_concursos with InfC1 set to
            ' 1 and 2.
            Case "m1_2" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm1_concursos(Ch)
            Case "m1_3" : Formulario.Chave(Ch).InfC1 = 2 : Form = New fm1_concursos(Ch)
            Case "m1_4", "ts14"
                ' Import and manual entry are refused while a differing base file (ArquivoCFD) is
                ' in use. Changing the lottery clears ArquivoCFD, which enables them again.
                If Loteria.ArquivoCFD <> "" Then MsgBox("Enquanto estiver utilizando uma base diferenciada, esta função fica desabilitada.", MsgBoxStyle.Information, SoftTitulo) : Formulario.DestruirChave(Ch) : Exit Sub
                Form = New Fm1_importarauto(Ch)
            Case "m1_6"
                If Loteria.ArquivoCFD <> "" Then MsgBox("Enquanto estiver utilizando uma base diferenciada, esta função fica desabilitada.", MsgBoxStyle.Information, SoftTitulo) : Formulario.DestruirChave(Ch) : Exit Sub
                Form = New fm1_manual(Ch)
            Case "m1_7" : Form = New fm1_base(Ch)
            Case "m1_8" : Form = New fm1_simular(Ch)
            Case "m2_1_1", "ts211" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_contagem(Ch)
            Case "m2_2_1", "ts22_1" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_grupos(Ch)
            Case "m2_2_2", "ts22_2" : Formulario.Chave(Ch).InfC1 = 2 : Form = New fm2_grupos(Ch)
            Case "m2_2_3", "ts22_3" : Formulario.Chave(Ch).InfC1 = 3 : Form = New fm2_grupos(Ch)
            ' The fm2_grupos variants are not numbered in menu order. m2_2_5 opens fm2_progressoes
            ' instead, so m2_2_6 and m2_2_7 map to InfC1 values 5 and 6.
            Case "m2_2_4" : Formulario.Chave(Ch).InfC1 = 4 : Form = New fm2_grupos(Ch)
            Case "m2_2_5", "ts225" : Form = New fm2_progressoes(Ch)
            Case "m2_2_6" : Formulario.Chave(Ch).InfC1 = 5 : Form = New fm2_grupos(Ch)
            Case "m2_2_7" : Formulario.Chave(Ch).InfC1 = 6 : Form = New fm2_grupos(Ch)
            Case "m2_3_1", "ts231" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_repnumerica(Ch)
            Case "m2_4" : Form = New fm2_repcasas(Ch)
            Case "m2_5_1", "ts251" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_numcasa(Ch)
            Case "m2_6", "ts26" : Form = New fm2_somatorio(Ch)
            Case "m2_7_1", "ts271" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_visual(Ch)
            Case "m2_8" : Form = New fm2_ciclos(Ch)
            Case "m2_9"
                ' When Loteria.ID is 8, the item shows a message and releases the key instead of
                ' opening the binary form. The m3_9 branch repeats this check.
                If Loteria.ID = 8 Then
                    MsgBox("Esta função não funciona no Dia de Sorte pelo total de números ser primo.", MsgBoxStyle.Information, SoftTitulo)
                    Formulario.DestruirChave(Ch)
                    Exit Sub
                End If
                Form = New fm2_binario(Ch)
            Case "m2_10" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm2_repnumericaseq(Ch)
            Case "m2_11" : Form = New fm2_redesneurais(Ch)
            Case "m2_12" : Form = New fm2_scoreprogressivo(Ch)
            Case "m3_1", "ts3_1" : Form = New fm3_fechada(Ch)
            Case "m3_2", "ts3_2" : Form = New fm3_fechadacasa(Ch)
            Case "m3_3", "ts3_3" : Form = New fm3_fechadagrupo(Ch)
            Case "m3_4", "ts3_4" : Form = New fm3_aleatoriaregras(Ch)
            Case "m3_5", "ts3_9" : Form = New fm3_personalizada(Ch)
            Case "m3_6", "ts36" : Form = New fm3_filtros(Ch)
            Case "m3_7" : Form = New fm3_probs(Ch)
            Case "m3_8", "ts3_8" : Form = New fm3_feeling(Ch)
            Case "m3_9"
                If Loteria.ID = 8 Then
                    MsgBox("Esta função não funciona no Dia de Sorte pelo total de números ser primo.", MsgBoxStyle.Information, SoftTitulo)
                    Formulario.DestruirChave(Ch)
                    Exit Sub
                End If
                Form = New fm3_fechadabinario(Ch)
            Case "m3_10", "ts310" : Form = New fm3_jrselecao(Ch)
            Case "m3_11", "ts311"
                ' This quick game is allowed only when Loteria.ID is 1.
                If Loteria.ID <> 1 Then MsgBox("Este jogo rápido funciona apenas na Lotofácil.", MsgBoxStyle.Information, SoftTitulo) : Formulario.DestruirChave(Ch) : Exit Sub
                Form = New fm3_jr14fixos(Ch)
            Case "m4_1", "ts41" : Form = New fm4_confcombs(Ch)
            Case "m4_3", "ts4_3" : Form = New fm4_impvolantes(Ch)
            Case "m4_4", "ts4_4" : Form = New fm4_implista(Ch)
            Case "m4_5" : Form = New fm4_gerenciar(Ch)
            Case "m4_6" : Form = New fm4_visualizar(Ch)
            Case "m4_7" : Form = New fm4_estrutura(Ch)
            Case "m4_8" : Form = New fm4_agrupamento(Ch)
            Case "m4_9" : Form = New fm4_combinar(Ch)
            Case "m5_1" : Form = New fm5_sobre(Ch)
            ' Help opens SoftSite in the default handler. No form is created, so the key is
            ' released straight away.
            Case "m5_2", "tsAjuda" : System.Diagnostics.Process.Start(SoftSite) : Formulario.DestruirChave(Ch) : Exit Sub
            Case "m5_Licenca", "tsLicenca" : Form = New fm5_registro(Ch)
            Case "m6_1" : Formulario.Chave(Ch).InfC1 = 1 : Form = New fm6_numeros(Ch)
            Case "m6_2" : Form = New fm6_seqs(Ch)
            Case "m6_3" : Form = New fm6_testarcombs(Ch)
            Case "m6_4" : Form = New fm6_testenum(Ch)
            ' Unmatched names still get an empty Form, so the key is always given a form before
            ' activation.
            Case Else : Form = New Form
        End Select

        Formulario.Chave(Ch).Formulario = Form
        AtivarFormulario(Ch)
    End Sub

    Private Sub ItensDoMenu_Click(sender As Object, e As EventArgs) Handles m1_1.Click, m1_2.Click, m3_1.Click, m3_2.Click, m4_1.Click, m3_3.Click, m3_4.Click, m4_3.Click, m3_6.Click, m1_3.Click, m2_1_1.Click, m2_3_1.Click, m2_2_1.Click, m2_2_2.Click, m2_4.Click, m2_5_1.Click, m2_6.Click, m1_4.Click, m1_6.Click, m2_2_3.Click, m4_4.Click, m4_5.Click, m5_1.Click, m3_5.Click, m2_2_4.Click, m2_7_1.Click, m1_7.Click, m5_Licenca.Click, ts14.Click, ts22_1.Click, ts22_2.Click, ts22_3.Click, ts211.Click, ts26.Click, ts271.Click, ts3_1.Click, ts3_2.Click, ts3_3.Click, ts3_4.Click, ts36.Click, ts41.Click, ts4_3.Click, ts4_4.Click, ts251.Click, tsLicenca.Click, m5_2.Click, m2_2_5.Click, ts225.Click, tsAjuda.Click, m3_7.Click, m2_2_6.Click, m2_2_7.Click, m4_6.Click, m4_7.Click, m4_8.Click, m3_8.Click, ts3_8.Click, m2_8.Click, m2_9.Click, m3_9.Click, ts3_9.Click, m1_8.Click, m3_10.Click, ts231.Click, ts310.Click, m3_11.Click, ts311.Click, m6_1.Click, m6_2.Click, m6_3.Click, m6_4.Click, m2_10.Click, m2_11.Click, m4_9.Click, m2_12.Click
        ' sender is an Object, so Name and ForeColor are resolved by late binding. The item's Name
        ' must match one of the Case strings in ItensMenu.
        ItensMenu(sender.Name, sender.ForeColor)
    End Sub

    Private Sub tsLoterias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tsLoterias.SelectedIndexChanged
        ' Or does not short-circuit, but every operand is safe to evaluate. The "(Ativando)" text
        ' is skipped so the handler does no work while that placeholder is shown.
        If tsLoterias.SelectedItem Is Nothing Or tsLoterias.Text = "" Or tsLoterias.Text = "(Ativando)" Then Exit Sub

        Dim Id As String
        Try
            ' The lottery id is looked up from the selected description. If the lookup throws, the
            ' handler exits before the database is changed.
            Id = BancoDados.PegarCampo("1_loterias", "id_1_loterias", "dDescricao", tsLoterias.SelectedItem, -1, False, 1)
        Catch ex As Exception
            Exit Sub
        End Try

        ' Every lottery is deactivated first and only then is the chosen one activated. If the
        ' order were reversed, the chosen lottery would be cleared as well.
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 0, "status", 1) Then TratarErro("1. Loterias: Nao foi possivel desativar todas as loterias", Nothing)
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 1, "*id_1_loterias", Id) Then TratarErro("1. Loterias: Nao foi possivel ativar a loteria", Nothing)
        Loteria.ArquivoCFD = ""

        AtivarLoteria(Id, Nothing)

        ' Only the import window survives the switch; each other child is closed. Within this
        ' loop, the name Formulario refers to the child form.
        For Each Formulario As Form In MdiChildren
            If Formulario.Name <> "Fm1_importarauto" Then Formulario.Close()
        Next
    End Sub

    Sub AjustarTSL()
        ' A last draw of 0 means no data is loaded yet, so only the placeholder is shown.
        If Loteria.UltConc = 0 Then
            tsUC.Text = "Carregando..."
            Exit Sub
        End If

        Try
            ' Example: a draw stored as "01|05|100" has "100" replaced first, giving "01|05|00",
            ' then "|" replaced, giving "01-05-00". The result is cut to Corte characters. If
            ' Corte is longer than the string, Substring throws and the Catch shows the
            ' placeholder.
            tsUC.Text = "Concurso atual: " & Loteria.UltConc & " (" & Loteria.DataCnc(Loteria.UltConc) & ")" & vbNewLine & Replace(Replace(Loteria.ConcursosOC(Loteria.UltConc), "100", "00"), "|", "-").Substring(0, Loteria.Corte)
            If Loteria.ParteEspecial(Loteria.UltConc) <> "" Then
                Dim Esp As String
                If Loteria.ID = 8 Then
                    Esp = Loteria.ParteEspecial(Loteria.UltConc)
                    ' For Loteria.ID 8, the special part is read as a month number. For example,
                    ' "3" becomes the upper-case name of the third month in the current culture. A
                    ' non-numeric value throws here and falls into the Catch.
                    Esp = UCase(MonthName(CInt(Esp), False))
                Else
                    Esp = Loteria.ParteEspecial(Loteria.UltConc)
                End If
                tsUC.Text += " (" & Esp & ")"
            End If
            ' Red text and the visible lExtremosConcs label both mean the loaded draw (UltConc)
            ' differs from UltConcN.
            If Loteria.UltConc <> Loteria.UltConcN Then
                tsUC.ForeColor = Color.Red
            Else
                tsUC.ForeColor = Color.Gray
            End If

            If Loteria.UltConc = Loteria.UltConcN Then
                lExtremosConcs.Visible = False
            Else
                lExtremosConcs.Visible = True
            End If
        Catch ex As Exception
            tsUC.Text = "Carregando..."
        End Try
    End Sub

    Private Sub tsLoterias_TextChanged(sender As Object, e As EventArgs) Handles tsLoterias.TextChanged
        ' The status text is rebuilt on every selector text change, including while the
        ' "(Ativando)" placeholder is shown.
        AjustarTSL()
    End Sub
End Class
