' Sets up the main window when it loads and shuts the application down when it closes. Load sizes
' the form to the primary screen's working area, centres the waiting panel, fills the lottery list
' from the database and shows either registered or ad-supported controls. It may then open an
' automatic import form. Last, it starts a low-priority background thread running ProcOnline and
' keeps it in ThPO. Closed aborts that same thread before exiting.
Partial Public Class fmInicial
    Inherits System.Windows.Forms.Form

    Private Sub fmInicial_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Errors are skipped here, so Application.Exit still runs even when ThPO is Nothing or
        ' Abort throws.
        On Error Resume Next
        ThPO.Abort()
        Application.Exit()
    End Sub

    Private Sub fmInicial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = SoftTitulo
        Me.Icon = SoftIcone
        bsTitulo.Text = SoftTitulo
        pbIcone.Image = SoftIcone.ToBitmap
        'Mudear a resolução
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height

        'Mudar o Formulario
        pAguardar.Top = Int((Me.Height / 2) - (pAguardar.Height / 2))
        pAguardar.Left = Int((Me.Width / 2) - (pAguardar.Width / 2))
        ObjPA = pAguardar
        ObjLoteria = tsLoterias

        Try
            Me.BackgroundImageLayout = ImageLayout.Tile
            ' If the background file can't be loaded, the empty Catch leaves the form's default
            ' background in place.
            Me.BackgroundImage = Image.FromFile(mdGeral.DecriptarArquivo(DirArquivos & "fundo" & ExtImagens, True))
        Catch ex As System.Exception

        End Try

        Dim ConsultaLoteria As String
        Dim TabelaLoterias As MileLio.CamposDados

        'PEGAR LISTA DAS LOTERIAS DO BANCO DE DADOS
        Try
            ' Only lottery rows with a nonzero status are read, and they are added in id order.
            ConsultaLoteria = "SELECT * FROM [1_loterias] WHERE (status<>0) ORDER BY id_1_loterias ASC"
            TabelaLoterias = New MileLio.CamposDados(BancoDados.LerDadosX1(ConsultaLoteria), True)
            While TabelaLoterias.LerDados
                tsLoterias.Items.Add(TabelaLoterias.LerCampo("dDescricao", 1))
            End While
            TabelaLoterias.Fechar()
        Catch ex As System.Exception
            TratarErro("Inicial: Não é possivel montar a lista de loterias", ex)
        End Try

        Try
            ' If this lookup fails, the list keeps no selection and the text line after it is
            ' skipped.
            tsLoterias.SelectedItem = BancoDados.PegarCampo("1_loterias", "dDescricao", "dAtivo", 1, -1, True, 1)
            tsLoterias.Text = tsLoterias.SelectedItem
        Catch ex As Exception

        End Try

        ' Registered mode applies only when the two code values are equal. Any other value shows
        ' the ad panel and starts TempoNR.
        If SoftCodigoX = SoftCodigoXT Then
            m5_Licenca.Visible = False
            tsLicenca.Visible = False
            bsTitulo.Text = SoftTitulo & " - Registrado para: " & SoftCodigoPC_Nome

            'COMPILAR COMANDOS INTERNOS VERIFICANDO EM CMD SE EXISTE CONFIG
            If (System.IO.File.Exists(DirLocal & "config" & ExtSoftware)) Then
                bConverterArquivos_INTERNO.Visible = True
            Else
                bConverterArquivos_INTERNO.Visible = False
            End If

        Else
            'Anuncios para a versao Trial
            PAnuncios.Visible = True
            bsTitulo.Text = SoftTitulo & " - Versão com anúncios"
            TempoNR.Enabled = True

        End If

        'ativar form
        Me.Enabled = True
        Me.Refresh()

        'VER SE ESTA EM CMD CONFIG
        Try
            If (CMDConfig = True) Then
                ' The flag is cleared first, so the import prompt appears once for each time it is
                ' set.
                CMDConfig = False
                MsgBox("O programa necessita se atualizar automaticamente com os resultados das loterias. Clique em OK para prosseguir e aguarde o término do processo.", MsgBoxStyle.Information, SoftTitulo)
                nC = Formulario.AdquirirChave()
                ' The key slot is filled with its active flag, info and form before
                ' AtivarFormulario is called with that key.
                Formulario.Chave(nC).Ativo = True
                Formulario.Chave(nC).InfC1 = "CONFIG"
                Formulario.Chave(nC).Formulario = New Fm1_importarauto(nC)
                AtivarFormulario(nC)
            End If
        Catch ex As System.Exception

        End Try

        'Padro
        BarraAtualize.Visible = False

        'Aplicar capturador Online PAra resultados recentes
        ThPO = New System.Threading.Thread(AddressOf ProcOnline)
        ThPO.SetApartmentState(System.Threading.ApartmentState.MTA)
        ThPO.Priority = System.Threading.ThreadPriority.Lowest
        ThPO.Start()


    End Sub


End Class
