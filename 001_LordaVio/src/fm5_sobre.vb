''' <summary>
''' Shows an about window with the product name, application and database versions, site, machine
''' details and registration status, and keeps the key number passed to its constructor so that
''' closing the window hands it back to Formulario.DestruirChave.
''' </summary>
Public Class fm5_sobre
    Private nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()

        nC = NumeroChave

    End Sub

    Private Sub fm5_sobre_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)

    End Sub


    Private Sub fm5_sobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pbIcone.Image = SoftIcone.ToBitmap

        lNome.Text = "NorlaVan Loterias"
        lVersao.Text = "(" & Application.ProductVersion & " | BD" & BancoDados.PegarCampo("4_confs", "dVersaoBD", "*id_4_confs", 1, -1, True, 1) & ")"
        lSITE.Text = SoftSite

        lRInfs.Text = SoftCodigoPC_Nome & vbNewLine & SoftCodigoPC_Estacao & vbNewLine
        ' The text reports registered and activated only when SoftCodigoX equals SoftCodigoXT;
        ' otherwise it shows the current SoftCodigoX value.
        If SoftCodigoX = SoftCodigoXT Then
            lRInfs.Text &= "Programa registrado e ativado."

        Else
            lRInfs.Text &= "Programa operacional (Código " & SoftCodigoX & ")"

        End If

    End Sub

End Class
