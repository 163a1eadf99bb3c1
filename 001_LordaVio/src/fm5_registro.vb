''' <summary>
''' A registration form that builds a machine code from the chosen station and the entered e-mail,
''' accepts a licence code checked against it, confirms activation with a web request and stores the
''' results in the configuration table. Load fills the fields from the shared SoftCodigoPC_ values
''' and calls bGerar_Click to produce the code. bAtivarOff_Click regenerates the code before
''' validating, then calls GravarBD. GravarBD writes e-mail, station and code to row 1 and copies
''' them back into the shared values. The key nC from the constructor is handed to
''' Formulario.DestruirChave when the form closes.
''' </summary>
Public Class fm5_registro
    Private nC As Long = 0
    Sub New(NumeroChave As Long)
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        nC = NumeroChave
    End Sub

    Private Sub fm5_registro_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub
    Private Sub fm5_registro_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both lists are forced to their first item and disabled, so the user cannot change
        ' station or program version.
        dEstacao.SelectedIndex = 0
        dEstacao.Text = Me.dEstacao.SelectedItem
        dEstacao.Enabled = False
        dVersaoPrograma.SelectedIndex = 0
        dVersaoPrograma.Text = Me.dVersaoPrograma.SelectedItem
        dVersaoPrograma.Enabled = False

        lNome.Text = "NorlaVan Loterias"
        lVersao.Text = "(" + Application.ProductVersion + ")"
        lSITE.Text = SoftSite

        ' Any error while preloading saved values is swallowed, leaving the defaults above.
        Try
            Me.dEmail.Text = SoftCodigoPC_Nome
            dEstacao.Text = SoftCodigoPC_Estacao
            ' A saved station of "*" falls back to the first list item.
            If dEstacao.Text = "*" Then dEstacao.Text = dEstacao.Items(0)
            dEstacao.SelectedItem = dEstacao.Text
            Me.bGerar_Click(sender, e)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub bAtivarOff_Click(sender As Object, e As EventArgs) Handles bAtivarOff.Click
        bGerar_Click(sender, e)
        ' This only warns. With fewer than five characters bGerar_Click has already exited, so the
        ' check below runs against the previous machine code.
        If Len(Me.dEmail.Text) = 0 Then MsgBox("Você deve inserir o e-mail que utilizou para efetuar a compra do programa.", MsgBoxStyle.Information, SoftTitulo)
        If Me.dLicenca.Text = "" Then Exit Sub
        MsgBox("Necessário estar conectado a internet para realizar a ativação.", MsgBoxStyle.Information, SoftTitulo)
        Try
            Dim P1 As String = UCase((Me.dEmail.Text)(0) & (Me.dEmail.Text)(Me.dEmail.Text.IndexOf("@") - 1) & (Me.dEmail.Text)(Me.dEmail.Text.Length - 1))
            ' "And" does not short-circuit, so a licence shorter than 9 characters throws in
            ' Substring and reaches the outer Catch.
            If ARFCS.CodigoAtivacao(Me.dCodigoPC.Text) = Me.dLicenca.Text OrElse (Me.dLicenca.Text.Length = 30 And Me.dLicenca.Text.Substring(0, 2) = "NA" And Me.dLicenca.Text.Substring(2, 4) >= 2019 And Me.dLicenca.Text.Substring(6, 3) = P1) Then
                Try
                    ' The atv value is day of year times 3 plus 7: day 10 gives 37.
                    Dim S As String = SoftSiteAtivacao & "&atv=" & ((Date.Today.DayOfYear * 3) + 7) & "&cp=" & Me.dCodigoPC.Text & "&ca=" & Me.dLicenca.Text
                    S = WCDownInfo(S)
                    ' Only the exact reply "1|ATIVACAO" continues. Any other reply or a failed
                    ' request goes to Sair.
                    If S <> "1|ATIVACAO" Then GoTo Sair
                Catch ex As Exception
                    GoTo Sair
                End Try
                GravarBD()
                If BancoDados.AtualizarDados("4_confs", "dCodigoAL", CriptoB64.BCodificar(Me.dLicenca.Text), "*id_4_confs", 1) = False Then
                    MsgBox("Erro ao atualizar informações de ativação. Erro: 1A", MsgBoxStyle.Critical, SoftTitulo)
                End If
                MsgBox("Ativação realizada com sucesso. O programa será encerrado.", MsgBoxStyle.Information, SoftTitulo)
                ' Closes the main form, then restarts the application so it starts up again.
                ObjPA.FindForm().Close()
                Application.Restart()
                Exit Sub
            End If
Sair:
            MsgBox("Código de ativação incorreto.", MsgBoxStyle.Critical, SoftTitulo)
            Close()
        Catch ex As Exception
            MsgBox("Código de ativação incorreto.", MsgBoxStyle.Critical, SoftTitulo)
            Close()
        End Try
    End Sub

    Private CodZ As Integer

    Private Sub bGerar_Click(sender As Object, e As EventArgs) Handles bGerar.Click
        CodZ = 2
        Me.dEmail.Text = Trim(Me.dEmail.Text)
        ' "§" separates station and e-mail in the machine code, so it must not appear in the
        ' e-mail.
        Me.dEmail.Text = Replace(Me.dEmail.Text, "§", "$")
        If Len(Me.dEmail.Text) < 5 Then Exit Sub
        If Me.dEstacao.SelectedItem Is Nothing Then Exit Sub

        Me.dCodigoPC.Text = UCase((Me.dEstacao.SelectedItem) & "§" & Me.dEmail.Text)
        ' The code is two CodigoSoftware parts joined by "-", both built from the same
        ' station§e-mail text.
        Me.dCodigoPC.Text = ARFCS.CodigoSoftware(1, Me.dCodigoPC.Text, CodZ) & "-" & ARFCS.CodigoSoftware(2, Me.dCodigoPC.Text, CodZ)
        If Me.dCodigoPC.Text = "" Then
            bAtivarOff.Enabled = False
        Else
            bAtivarOff.Enabled = True
            ' Saves only when SoftCodigoX and SoftCodigoXT differ.
            If SoftCodigoX <> SoftCodigoXT Then GravarBD()
        End If
    End Sub

    Public Sub GravarBD()
        If BancoDados.AtualizarDados("4_confs", "dCodigoA", CriptoB64.BCodificar(UCase(Me.dEmail.Text)), "*id_4_confs", 1) = False Then
            MsgBox("Erro ao atualizar informações de ativação. Erro: 1B", MsgBoxStyle.Critical, SoftTitulo)
        End If
        If BancoDados.AtualizarDados("4_confs", "dCodigoB", CriptoB64.BCodificar(UCase(Me.dEstacao.SelectedItem)), "*id_4_confs", 1) = False Then
            MsgBox("Erro ao atualizar informações de ativação. Erro: 2B", MsgBoxStyle.Critical, SoftTitulo)
        End If
        If BancoDados.AtualizarDados("4_confs", "dCodigoPC", CriptoB64.BCodificar(Me.dCodigoPC.Text), "*id_4_confs", 1) = False Then
            MsgBox("Erro ao atualizar informações de ativação. Erro: 3B", MsgBoxStyle.Critical, SoftTitulo)
        End If

        ' Updating the shared values lets the next Load preload these entries.
        SoftCodigoPC_Nome = Me.dEmail.Text
        SoftCodigoPC_Estacao = Me.dEstacao.SelectedItem
    End Sub
End Class
