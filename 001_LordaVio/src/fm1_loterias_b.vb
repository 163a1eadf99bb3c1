' Edits one lottery definition in table 1_loterias, reached through a shared registry of form
' slots that nC indexes. Load reads the slot's operation (register, alter or consult) to enable
' saving, fill the controls from the database and lock fields. TotalCombs then rebuilds the
' probability text as the numeric controls change. For the lottery currently loaded in
' mdVariaveis.Loteria it also lists multiple-bet rows. Saving deletes and reinserts the lottery
' row and its multiple-bet rows, or updates only the bet value, and closing releases the slot.
Option Explicit On
Imports MileLio
Public Class fm1_loterias_b
    ''' <summary>
    ''' Key of this window's slot; every handler reads the operation, ID, status and date through
    ''' it.
    ''' </summary>
    Dim nC As Long = 0
    ''' <summary>
    ''' Four stored columns with no control on the form (dArqLoteria, dArqLoteria2, dPE, dAtivo),
    ''' read on load and written back on save so the reinsert keeps them; a new record saves dAtivo
    ''' as "0".
    ''' </summary>
    Dim cArq() As String = {"", "", "", "0"}

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm1_loterias_b_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        ' Releases this window's slot in the shared registry.
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub
    Private Sub fm1_loterias_b_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filling the form runs between fObjPA(True) here and fObjPA(False) at the end of Load.
        fObjPA(True)
        bEfetuarOperacao.Enabled = False

        ' Saving is enabled only for alter with status 1 or for register; consult leaves it
        ' disabled.
        If mdVariaveis.Formulario.Chave(nC).Status = 1 And mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Alterar Then bEfetuarOperacao.Enabled = True
        If mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Cadastrar Then
            bEfetuarOperacao.Enabled = True
            ' ID for a new record is one past what PegarID returns; it is taken again on save,
            ' just before the insert.
            mdVariaveis.Formulario.Chave(nC).IDA = mdVariaveis.BancoDados.PegarID("1_loterias", "id_1_loterias") + 1
        End If

        If mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Consultar Or mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Alterar Then
            Try
                Dim cComando As String = "SELECT * FROM [1_loterias] WHERE (*id_1_loterias=" & mdVariaveis.Formulario.Chave(nC).IDA & ")"
                Dim cDados As CamposDados = New CamposDados(mdVariaveis.BancoDados.LerDadosX1(cComando), True)
                cDados.LerDados()
                ' Keeping the stored registration date lets the delete-and-reinsert on save write
                ' it back unchanged.
                mdVariaveis.Formulario.Chave(nC).DataIDA = cDados.LerCampo("dtcad", 1)
                dDescricao.Text = cDados.LerCampo("dDescricao", 1)
                dPrefixo.Text = cDados.LerCampo("dPrefixo", 1)
                dValorAposta.Value = cDados.LerCampo("dValorAposta", 1)
                dQtdNumeros.Value = cDados.LerCampo("dQtdNumeros", 1)
                dQtdMarcar.Value = cDados.LerCampo("dQtdMarcar", 1)
                dQtdMarcarMax.Value = cDados.LerCampo("dQtdMarcarMax", 1)
                dMaxPremio.Value = cDados.LerCampo("dMaxPremio", 1)
                dMinPremio.Value = cDados.LerCampo("dMinPremio", 1)
                ckPZ.Checked = cDados.LerCampo("dPremioZero", 1)
                ' Replaces the whole array, so the saved record keeps the values it was loaded
                ' with.
                cArq = {cDados.LerCampo("dArqLoteria", 1), cDados.LerCampo("dArqLoteria2", 1), cDados.LerCampo("dPE", 1), cDados.LerCampo("dAtivo", 1)}
                cDados.Fechar()
            Catch ex As Exception
                ' On failure the error is reported and the form still opens with whatever the
                ' controls already held.
                TratarErro("1. Loterias: Erro ao carregar os dados - " & mdVariaveis.Formulario.Chave(nC).IDA, ex)
            End Try
        End If

        Select Case mdVariaveis.Formulario.Chave(nC).Operacao
            Case Formulario.TipoOperacao.Alterar
                ' InfC1 other than -1 means only the bet value may change; the same test on save
                ' then updates just dValorAposta.
                If mdVariaveis.Formulario.Chave(nC).InfC1 <> -1 Then
                    dDescricao.Enabled = False
                    dPrefixo.Enabled = False
                    dQtdNumeros.Enabled = False
                    dQtdMarcar.Enabled = False
                    dQtdMarcarMax.Enabled = False
                    dMinPremio.Enabled = False
                    dMaxPremio.Enabled = False
                    ckPZ.Enabled = False
                End If
        End Select


        ' Ok stays False while the controls are filled so their ValueChanged events skip
        ' TotalCombs; the text is then built once here.
        Ok = True
        TotalCombs(Nothing, Nothing)

        ' Multiple bets are listed only for the loaded lottery when more numbers than the minimum
        ' may be marked; otherwise Lista stays empty, so save writes no rows to 1_loterias_apm,
        ' and the form is narrowed.
        If mdVariaveis.Formulario.Chave(nC).IDA = mdVariaveis.Loteria.ID And dQtdMarcar.Value <> dQtdMarcarMax.Value Then
            MontarApostasMultiplas()
        Else : Me.Width = 437
        End If
        fObjPA(False)
    End Sub
    Public Sub MontarApostasMultiplas()
        ' Example: marking 6 to 8 numbers with prizes for 4 to 6 hits gives rows M:7-A:4 through
        ' M:8-A:6, six in all, each with standard, cost and prize columns.
        For nQtdNumeros As Integer = Convert.ToInt32(dQtdMarcar.Value + 1) To Convert.ToInt32(dQtdMarcarMax.Value)
            For nAcertos As Integer = Convert.ToInt32(dMinPremio.Value) To Convert.ToInt32(dMaxPremio.Value)
                Dim cAPM As String = "M:" & nQtdNumeros & "-A:" & nAcertos
                Dim lvItem As ListViewItem = New ListViewItem(cAPM)
                lvItem.SubItems.Add(mdLoterias.ApostasMultiplas(nQtdNumeros, nAcertos, mdLoterias.ApostasMultiplasTipo.Padrao))
                lvItem.SubItems.Add(mdLoterias.ApostasMultiplas(nQtdNumeros, nAcertos, mdLoterias.ApostasMultiplasTipo.Custo))
                lvItem.SubItems.Add(mdLoterias.ApostasMultiplas(nQtdNumeros, nAcertos, mdLoterias.ApostasMultiplasTipo.Premio))
                Lista.Items.AddRange(New ListViewItem() {lvItem})
            Next
        Next
    End Sub
    Private Sub bEfetuarOperacao_Click(sender As Object, e As EventArgs) Handles bEfetuarOperacao.Click
        Dim cAcao As String = "O software reporta o(s) seguinte(s) erro(s): " & vbCrLf & vbCrLf
        Dim bErro As Boolean = False

        ' The lottery name being non-blank is the only check before saving.
        If Trim(dDescricao.Text) = "" Then cAcao += "- O campo 'Nome da loteria' deve ser preenchido" & vbCrLf : bErro = True

        If bErro Then
            MsgBox(cAcao, MsgBoxStyle.Information, mdVariaveis.SoftTitulo)
        Else
            Dim cCampos As String
            Dim cValores As String
            bEfetuarOperacao.Enabled = False
            ' Apostrophes in the controls become ¨ so they cannot end the quoted literals built
            ' into the insert values below.
            TrocaMassivaChr(Me, "'", "¨")

            If mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Cadastrar Then
                mdVariaveis.Formulario.Chave(nC).IDA = mdVariaveis.BancoDados.PegarID("1_loterias", "id_1_loterias") + 1
            Else
                ' Altering takes one of two paths: update only the bet value, or delete the
                ' lottery and its multiple-bet rows and insert them again under the same ID.
                If mdVariaveis.Formulario.Chave(nC).InfC1 <> -1 Then
                    If mdVariaveis.BancoDados.AtualizarDados("1_loterias", "dValorAposta", dValorAposta.Value, "*id_1_loterias", mdVariaveis.Formulario.Chave(nC).IDA) = False Then
                        TratarErro("1. Loterias: Não foi possivel atualizar os dados no banco de dados", Nothing)
                    End If
                    ' Skips the reinsert and the multiple-bet writes, since the update changed the
                    ' only editable field.
                    GoTo Finalizar
                Else
                    If mdVariaveis.BancoDados.ExcluirDados("1_loterias", "*id_1_loterias", mdVariaveis.Formulario.Chave(nC).IDA) = False Then
                        TratarErro("1. Loterias: Não foi possivel excluir os dados no banco de dados", Nothing)
                    End If

                    ' Multiple-bet rows are tied to the lottery by prefix, so all rows with this
                    ' prefix go before the list is written again.
                    If mdVariaveis.BancoDados.ExcluirDados("1_loterias_apm", "dPrefixo", dPrefixo.Text) = False Then
                        TratarErro("1. Loterias: Não foi possivel excluir os dados no banco de dados de APM", Nothing)
                    End If
                End If
            End If

            ' Field order must match the values built next; dArqLoteria falls back to the prefix
            ' when the stored value is empty.
            cCampos = "*id_1_loterias,dtcad,status,dDescricao,dQtdNumeros,dQtdMarcar,dQtdMarcarMax,dMinPremio,dMaxPremio,dPremioZero,dValorAposta,dAtivo,dPrefixo,dArqLoteria,dArqLoteria2,dPE"
            ' CInt(True) is -1, so Math.Abs stores 1 or 0.
            cValores = mdVariaveis.Formulario.Chave(nC).IDA & ",'" & mdVariaveis.Formulario.Chave(nC).DataIDA & "'," & mdVariaveis.Formulario.Chave(nC).Status & ",'" & dDescricao.Text & "','" & dQtdNumeros.Value & "','" & dQtdMarcar.Value & "','" & dQtdMarcarMax.Value & "','" & dMinPremio.Value & "','" & dMaxPremio.Value & "','" & Math.Abs(CInt(ckPZ.Checked)) & "','" & dValorAposta.Value & "','" & cArq(3) & "','" & dPrefixo.Text & "','" & IIf(cArq(0) = "", dPrefixo.Text, cArq(0)) & "','" & cArq(1) & "','" & cArq(2) & "'"
            If mdVariaveis.BancoDados.InserirDados("1_loterias", cCampos, cValores) = False Then
                TratarErro("1. Loterias: Não foi possivel inserir os dados no banco de dados", Nothing)
                ' No success is shown and the form stays open with its values, so the same click saves them again.
                bEfetuarOperacao.Enabled = True
                Exit Sub
            End If

            cCampos = "*id_1_loterias_apm,dtcad,status,dPrefixo,dAPM,dPadrao"
            ' Row IDs run consecutively from nID; with nID 41 and three rows they are 41, 42 and
            ' 43.
            Dim nID As Integer = mdVariaveis.BancoDados.PegarID("1_loterias_apm", "id_1_loterias_apm") + 1

            For nPos As Integer = 0 To Lista.Items.Count - 1
                ' Only the label and the standard column, the one Lista_DoubleClick edits, are
                ' stored; cost and prize are not.
                cValores = nID + nPos & ",'" & mdVariaveis.Formulario.Chave(nC).DataIDA & "'," & mdVariaveis.Formulario.Chave(nC).Status & ",'" & dPrefixo.Text & "','" & Lista.Items(nPos).Text & "','" & Lista.Items(nPos).SubItems(1).Text & "'"
                If mdVariaveis.BancoDados.InserirDados("1_loterias_apm", cCampos, cValores) = False Then
                    ' A failed row is reported and the loop goes on with the next one.
                    TratarErro("1. Loterias: Não foi possivel inserir os dados no banco de dados do APM", Nothing)
                End If
            Next

Finalizar:
            Try
                ' Marks the slot's Objeto1 for refreshing; the empty Catch lets saving finish when
                ' that object is missing or unusable.
                mdVariaveis.Formulario.Chave(nC).Objeto1.Text = "[Atualizar]"
            Catch

            End Try

            If mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Cadastrar Then
                Dim nDialogo As MsgBoxResult = MsgBox("Operação efetuada com sucesso. Abrir nova tela?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, mdVariaveis.SoftTitulo)
                If nDialogo = MsgBoxResult.Yes Then
                    ' Sets up a fresh slot the same way a new registration starts, with ID 0,
                    ' status 1 and the current date.
                    Dim nForm As Integer = mdVariaveis.Formulario.AdquirirChave()
                    mdVariaveis.Formulario.Chave(nForm).Ativo = True
                    mdVariaveis.Formulario.Chave(nForm).IDA = 0
                    mdVariaveis.Formulario.Chave(nForm).Status = 1
                    mdVariaveis.Formulario.Chave(nForm).DataIDA = Now
                    mdVariaveis.Formulario.Chave(nForm).Operacao = Formulario.TipoOperacao.Cadastrar
                    mdVariaveis.Formulario.Chave(nForm).Formulario = New fm1_loterias_b(nForm)
                    AtivarFormulario(nForm)
                End If
            Else : MsgBox("Operação efetuada com sucesso.", MsgBoxStyle.Information, mdVariaveis.SoftTitulo)
            End If

            Me.Close()
        End If
    End Sub

    Dim Ok As Boolean = False
    ''' <summary>
    ''' Runs on every change of the four controls but does nothing until Load sets Ok.
    ''' </summary>
    Private Sub TotalCombs(sender As Object, e As EventArgs) Handles dQtdNumeros.ValueChanged, dQtdMarcar.ValueChanged, dMaxPremio.ValueChanged, dMinPremio.ValueChanged
        If Ok = False Then Exit Sub
        ' Keeps maximum marks at least the marks, maximum prize at most the marks and minimum
        ' prize at most the maximum; lowering a Maximum below the current Value changes that
        ' Value, which raises ValueChanged and runs this again.
        dQtdMarcarMax.Minimum = dQtdMarcar.Value
        dMaxPremio.Maximum = dQtdMarcar.Value
        dMinPremio.Maximum = dMaxPremio.Value
        Dim nCont As Integer
        Try
            dProbabilidades.Text = ""
            Dim dProb As Double

            ' Prize-zero line: nCont has not been assigned yet, so it is 0 and the line reads "0
            ' número(s)".
            If ckPZ.Checked Then
                dProb = mdProbsCombs.Probabilidade(Convert.ToInt32(dQtdNumeros.Value), Convert.ToInt32(dQtdMarcar.Value), Convert.ToInt32(dMaxPremio.Value), 0)
                ' Cost in reais is the odds times the bet value, for example 1 in 50,063,860 at
                ' 5.00 gives 250,319,300.00.
                dProbabilidades.Text += nCont & " número(s)" & vbCrLf & "  1 chance em " & Format(dProb, "###,###,###,##0") & "  (R$ " & Format(dProb * Convert.ToDouble(dValorAposta.Value), "###,###,##0.00") & ")" & vbCrLf
                Try
                    If mdVariaveis.Loteria.Nome = dDescricao.Text Then dProbabilidades.Text += "  Rateio médio: R$ " & Format(mdVariaveis.Loteria.RateioMedio(0), "###,###,##0.00") & vbCrLf
                Catch ex As Exception
                    dProbabilidades.Text += "  Rateio médio: R$ " & Format(mdVariaveis.Loteria.RateioMedio(0), "###,###,##0.00") & vbCrLf
                End Try
            End If

            ' One block per hit count from minimum to maximum prize, each with its odds, that
            ' times the bet value, and the average split when the name matches the loaded lottery.
            For nCont = Convert.ToInt32(dMinPremio.Value) To Convert.ToInt32(dMaxPremio.Value)
                dProb = mdProbsCombs.Probabilidade(Convert.ToInt32(dQtdNumeros.Value), Convert.ToInt32(dQtdMarcar.Value), Convert.ToInt32(dMaxPremio.Value), nCont)
                dProbabilidades.Text += nCont & " número(s)" & vbCrLf & "  1 chance em " & Format(dProb, "###,###,###,##0") & "  (R$ " & Format(dProb * Convert.ToDouble(dValorAposta.Value), "###,###,##0.00") & ")" & vbCrLf
                Try
                    If mdVariaveis.Loteria.Nome = dDescricao.Text Then dProbabilidades.Text += "  Rateio médio: R$ " & Format(mdVariaveis.Loteria.RateioMedio(nCont), "###,###,##0.00") & vbCrLf
                Catch ex As Exception
                    dProbabilidades.Text += "  Rateio médio: R$ " & Format(mdVariaveis.Loteria.RateioMedio(nCont), "###,###,##0.00") & vbCrLf
                End Try
            Next

            ' Removes the trailing line break; with no lines built the text is empty, Remove
            ' throws, and the Catch shows the message below.
            dProbabilidades.Text = dProbabilidades.Text.Remove(Len(dProbabilidades.Text) - 2, 2)
        Catch ex As Exception
            dProbabilidades.Text = "Não é possivel calcular."
        End Try
    End Sub
    Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
        ' Consult leaves the standard column read-only.
        If mdVariaveis.Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Consultar Then Exit Sub
        ' The typed text replaces the standard value that save writes as dPadrao.
        Lista.FocusedItem.SubItems(1).Text = InputBox("Modificação do padrão", mdVariaveis.SoftTitulo, Lista.FocusedItem.SubItems(1).Text, -1, -1)
    End Sub
End Class
