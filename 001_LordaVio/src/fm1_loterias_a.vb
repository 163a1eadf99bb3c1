' Lists the lotteries whose status is not zero from table [1_loterias] and lets the user consult,
' alter or register one in fm1_loterias_b, open fm1_volantes, or mark one lottery as the active
' one. Each child form is opened the same way: a key is taken from Formulario, filled with the
' form, the operation, the row's id and status and the bAtualizar button, and then passed to
' AtivarFormulario. The list loads when Load sets bAtualizar's text to the marker "[Atualizar]",
' because the TextChanged handler reloads on that text. Setting the text to that marker again at
' any time reloads the list. This form's own key comes in through the constructor and is released
' on close.
Imports MileLio

Public Class fm1_loterias_a
    'Geral
    Dim nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub

    'Fechamento do formulário
    Private Sub fm1_loterias_a_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    'Carga do formulário
    Private Sub fm1_loterias_a_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Lista: 1. Loterias
        bAtualizar.Text = "[Atualizar]"
    End Sub

    'Botões
    Private Sub BotoesCAC_Click(sender As Object, e As EventArgs) Handles bAlterar.Click, bCadastrar.Click, bConsultar.Click, bAlterarCompleto.Click
        ' Exits before a key is acquired, so no key is taken when there is no row.
        If sender Is bAlterarCompleto AndAlso Lista.FocusedItem Is Nothing Then Exit Sub
        ' This local nC hides the field and is a new key for the child form, separate from this
        ' form's key.
        Dim nC As Long = Formulario.AdquirirChave
        Formulario.Chave(nC).Ativo = True
        Formulario.Chave(nC).Formulario = New fm1_loterias_b(nC)
        Formulario.Chave(nC).Objeto1 = bAtualizar
        ' The handler is late-bound on sender.Name, so a double-click, whose sender is Lista,
        ' matches no button case and falls to Case Else, which consults the focused row.
        Select Case sender.Name
            Case "bConsultar"
                Formulario.Chave(nC).IDA = Lista.FocusedItem.Text
                Formulario.Chave(nC).Status = TratarStatus(Lista.FocusedItem.SubItems(1).Text, True)
                Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Consultar
            Case "bAlterar"
                Formulario.Chave(nC).IDA = Lista.FocusedItem.Text
                Formulario.Chave(nC).Status = TratarStatus(Lista.FocusedItem.SubItems(1).Text, True)
                Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Alterar
                ' InfC1 tells the two Alterar modes apart: "0" for a normal alteration and "-1"
                ' for a full one from bAlterarCompleto.
                Formulario.Chave(nC).InfC1 = CStr(0)
            Case "bAlterarCompleto"
                Formulario.Chave(nC).IDA = Lista.FocusedItem.Text
                Formulario.Chave(nC).Status = TratarStatus(Lista.FocusedItem.SubItems(1).Text, True)
                Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Alterar
                Formulario.Chave(nC).InfC1 = CStr(-1)
            Case "bCadastrar"
                ' A new lottery starts with id 0, status 1 and the current time as DataIDA.
                Formulario.Chave(nC).IDA = 0
                Formulario.Chave(nC).Status = 1
                Formulario.Chave(nC).DataIDA = Date.Now
                Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Cadastrar
            Case Else
                Formulario.Chave(nC).IDA = Lista.FocusedItem.Text
                Formulario.Chave(nC).Status = TratarStatus(Lista.FocusedItem.SubItems(1).Text, True)
                Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Consultar
        End Select
        AtivarFormulario(nC)

    End Sub
    Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
        BotoesCAC_Click(sender, e)
    End Sub

    'Eventos da lista
    Private Sub Lista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lista.SelectedIndexChanged
        If Lista.FocusedItem Is Nothing Then Exit Sub
        ' TratarStatus with True turns the displayed status text back into its code. Only code 1
        ' enables Alterar, while Consultar is enabled for any focused row.
        Select Case TratarStatus(Lista.FocusedItem.SubItems(1).Text, True)
            Case 0, 3
                bAlterar.Enabled = False
            Case 1
                bAlterar.Enabled = True
            Case 2
                bAlterar.Enabled = False
        End Select
        bConsultar.Enabled = True
    End Sub

    'Lista: 1. Loterias
    Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
        ' The list is cleared, so both row buttons stay disabled until a row is selected again.
        fObjPA(True)
        bConsultar.Enabled = False
        bAlterar.Enabled = False
        Lista.Items.Clear()
        Try
            Dim lConsultaDados As String
            ' Status-0 rows are left out, and the rest are sorted by ascending id.
            lConsultaDados = "SELECT * FROM [1_loterias] WHERE (status<>0) ORDER BY id_1_loterias ASC"
            Dim cdL As CamposDados = New CamposDados(BancoDados.LerDadosX1(lConsultaDados), True)
            While cdL.LerDados
                ' Each item shows the id, then the status as display text (TratarStatus with
                ' False), then the description.
                Dim lO As New ListViewItem(CStr(cdL.LerCampo("*id_1_loterias", 1)))
                lO.SubItems.Add(TratarStatus(CStr(cdL.LerCampo("status", 1)), False))
                lO.SubItems.Add(cdL.LerCampo("dDescricao", 1))
                Lista.Items.AddRange(New ListViewItem() {lO})
            End While
            cdL.Fechar()
        Catch ex As Exception
            ' If reading fails, the rows read so far stay in the list, and fObjPA(False) below
            ' still runs.
            TratarErro("1. Loterias: Não é possivel montar a lista de exibição", ex)
        End Try
        fObjPA(False)
    End Sub
    Private Sub bAtualizar_TextChanged(sender As Object, e As EventArgs) Handles bAtualizar.TextChanged
        If bAtualizar.Text = "[Atualizar]" Then
            bAtualizar_Click(sender, e)
            ' Resetting the text fires TextChanged again, but "Atualizar" does not match the
            ' marker, so no second reload happens.
            bAtualizar.Text = "Atualizar"
        End If
    End Sub

    'Lista: 1. Loterias
    Private Sub bAtivar_Click(sender As Object, e As EventArgs) Handles bAtivar.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub
        ' Clears the flag on every status-1, 2 and 3 row before setting it on the chosen one; failures are
        ' reported but do not stop the steps.
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 0, "status", 1) Then TratarErro("1. Loterias: Nao foi possivel desativar todas as loterias", Nothing)
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 0, "status", 2) Then TratarErro("1. Loterias: Nao foi possivel desativar todas as loterias", Nothing)
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 0, "status", 3) Then TratarErro("1. Loterias: Nao foi possivel desativar todas as loterias", Nothing)
        If Not BancoDados.AtualizarDados("1_loterias", "dAtivo", 1, "*id_1_loterias", Lista.FocusedItem.Text) Then TratarErro("1. Loterias: Nao foi possivel ativar a loteria", Nothing)
        ' ArquivoCFD is cleared before AtivarLoteria is called with the chosen id, and the form
        ' closes afterwards.
        Loteria.ArquivoCFD = ""
        AtivarLoteria(Lista.FocusedItem.Text, Nothing)
        Me.Close()
    End Sub

    Private Sub bVolantes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bVolantes.Click
        Dim nC As Long = Formulario.AdquirirChave
        Formulario.Chave(nC).Ativo = True
        Formulario.Chave(nC).Formulario = New fm1_volantes(nC)
        ' The batch form opens in Cadastrar mode with no row data in its key.
        Formulario.Chave(nC).Operacao = Formulario.TipoOperacao.Cadastrar
        AtivarFormulario(nC)
    End Sub

    'Mouse
    Private Sub bAlterar_MouseDown(sender As Object, e As MouseEventArgs) Handles bAlterar.MouseDown
        ' Right-clicking Alterar shows the three hidden buttons only if the config file exists in
        ' DirLocal and the user types "config" into the prompt.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If IO.File.Exists(DirLocal & "config" & ExtSoftware) Then
                If InputBox("Alteração das configurações das loterias. Tenha cuidado!", SoftTitulo) = "config" Then
                    bAlterarCompleto.Visible = True
                    bCadastrar.Visible = True
                    bVolantes.Visible = True
                End If
            End If
        End If
    End Sub
End Class
