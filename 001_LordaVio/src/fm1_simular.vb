''' <summary>
''' Lists every contest of the active lottery, lets the user check a subset by number range and
''' accumulated flag or by final digit, and then reactivates the lottery with only the checked
''' contests or with all of them. After reactivating, it closes the other MDI children. The checked
''' rows can also be sent to a print form. The form is opened with a key into the shared Formulario
''' key table and releases that key when it closes. Row index c-1 always holds contest c, and the
''' selection, activation and print handlers all rely on that mapping.
''' </summary>
Public Class fm1_simular
    ''' <summary>
    ''' Key passed to the constructor, released again in the Closed handler.
    ''' </summary>
    Private nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub
    Private Sub fm1_simular_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Formulario.DestruirChave(nC)
    End Sub
    Private Sub fm1_simular_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As Integer, C1 As String
        Dim I As ListViewItem

        fObjPA(True)
        '''''''''''''''''''
        Lista.Items.Clear()
        ' This is the same call the "activate all" button makes, so it runs only when UltConc and
        ' UltConcN disagree.
        If Loteria.UltConc <> Loteria.UltConcN Then
            AtivarLoteria(0, Nothing)
        End If
        Try
            For c = 1 To Loteria.UltConcN
                I = New ListViewItem(c)
                I.SubItems.Add(Loteria.DataCnc(c))
                ' Example: "05|100|33" becomes "05-100-33" and then "05-00-33".
                C1 = Replace(Loteria.ConcursosOC(c), "|", "-")
                C1 = Replace(C1, "100", "00")
                If Loteria.Acm(c) Then I.SubItems.Add("Sim") Else I.SubItems.Add("Não")
                ' If the string is shorter than Corte this throws, which stops the loop and keeps
                ' the rows added so far.
                I.SubItems.Add(C1.Substring(0, (Loteria.Corte)))
                Lista.Items.AddRange(New ListViewItem() {I})
            Next c
        Catch ex As Exception
            ' The message carries the contest number that failed.
            TratarErro("Simular concursos / C" & c, ex)
        End Try
        dPrimeiro.Minimum = 1
        ' Defaults span contests 1 through UltConcN, and the selection call below applies them at
        ' once.
        dPrimeiro.Maximum = Loteria.UltConcN - 1
        dPrimeiro.Value = 1
        dUltimo.Minimum = 1
        dUltimo.Maximum = Loteria.UltConcN
        dUltimo.Value = dUltimo.Maximum
        '''''''''''''''''''
        Call bSelecionar_Click(sender, e)
        fObjPA(False)
    End Sub

    Private Sub bSelecionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSelecionar.Click
        Dim c As Integer, Chk As Boolean
        For c = 0 To Lista.Items.Count - 1
            Lista.Items(c).Checked = False
        Next c
        ''
        For c = dPrimeiro.Value - 1 To dUltimo.Value - 1
            If Lista.Items(c).SubItems(2).Text = "Sim" Then Chk = True Else Chk = False
            ' When ckAcm is indeterminate, every row in the range is checked. Otherwise a row is
            ' checked only where its "Sim"/"Não" flag matches ckAcm, so a checked box keeps only
            ' "Sim" rows.
            If ckAcm.CheckState = CheckState.Indeterminate Or ckAcm.Checked = Chk Then Lista.Items(c).Checked = True
        Next c
        ' The count is refreshed by the timer rather than here.
        TempoStatus.Enabled = True
    End Sub

    Private Sub bSelecionar2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSelecionar2.Click
        Dim c As Integer
        For c = 0 To Lista.Items.Count - 1
            Lista.Items(c).Checked = False
        Next c
        ''
        For c = 1 To Loteria.UltConcN
            ' Matches on the decimal text, so a final of 7 picks 7, 17, 127 and so on.
            If c.ToString.EndsWith(dFinal.Value) Then
                Lista.Items(c - 1).Checked = True
            End If
        Next c
        TempoStatus.Enabled = True
    End Sub

    Private Sub TempoStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TempoStatus.Tick
        ' Example: 150 checked out of 600 gives "25.0%".
        lStatus.Text = "Selecionado(s) " & Lista.CheckedItems.Count & " concurso(s) representando " & Format(CDbl(Lista.CheckedItems.Count) / CDbl(Loteria.UltConcN) * 100, "0.0") & "%."
        TempoStatus.Enabled = False
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the new state is applied, so reading CheckedItems here would be off
    ''' by one. The timer defers the read until after the change.
    ''' </summary>
    Private Sub Lista_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles Lista.ItemCheck
        TempoStatus.Enabled = True
    End Sub

    Private Sub bAtivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAtivar.Click
        AtivarLoteria(0, Nothing)
        FecharTudo()
    End Sub

    Private Sub bAtivarSomente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAtivarSomente.Click
        ' Index 0 is unused, and row c maps to rAtivo(c+1), the same as contest c+1.
        Dim rAtivo(Loteria.UltConcN) As Boolean, c As Integer
        ' With fewer than 100 checked contests nothing is activated.
        If Lista.CheckedItems.Count < 100 Then MsgBox("O mínimo de concursos para simulação é 100.", MsgBoxStyle.Information, SoftTitulo) : Exit Sub
        For c = 0 To Lista.Items.Count - 1
            rAtivo(c + 1) = Lista.Items(c).Checked
        Next c
        AtivarLoteria(0, rAtivo)
        FecharTudo()
    End Sub
    Public Sub FecharTudo()
        Dim Ch As Form
        Try
            ' Exceptions, including one for a missing MdiParent, are swallowed and end the loop.
            For Each Ch In MdiParent.MdiChildren
                If Ch.Name <> "fm1_simular" Then Ch.Close()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
        Dim A As String
        A = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf
        A &= ">> O objetivo é simular a ausência de alguns concursos nas análises." & vbCrLf
        A &= ">> Retire os concursos que não deseja incluir nas análises, podendo ser alternados, ou mesmo, utilizando as opções 'Primeiro' e 'Último' (é necessário clicar em 'Selecionar') ou 'Final de concurso'. Certifique-se de que os concursos estão desmarcados antes de clicar em 'Ativar somente os selecionados'. Após ativar a simulação, uma mensagem será escrita no canto inferior direito da tela."
        MsgBox(A, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
    End Sub

    Private Sub bImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImprimir.Click
        Dim c As Integer, c1 As Integer, R As strImpInformacoes, nChave As Long
        ''
        R = New strImpInformacoes
        R.Relatorio = lTitulo.Text
        R.Final = lStatus.Text
        With R.Retrato
            .Colunas = 4
            ' Both arrays are used from index 1, so slot 0 stays empty.
            ReDim .TitulosDsc(.Colunas), .TitulosTam(.Colunas)
            .TitulosTam(1) = 10 : .TitulosDsc(1) = "Conc."
            .TitulosTam(2) = 20 : .TitulosDsc(2) = "Data"
            .TitulosTam(3) = 10 : .TitulosDsc(3) = "Acm"
            .TitulosTam(4) = 125 : .TitulosDsc(4) = "Números do concurso"
            .Linhas = Lista.CheckedItems.Count
            ReDim .Itens(.Linhas, .Colunas)
            c1 = 0
            For c = 0 To Lista.CheckedItems.Count - 1
                c1 += 1
                .Itens(c1, 1) = Lista.CheckedItems(c).Text
                .Itens(c1, 2) = Lista.CheckedItems(c).SubItems(1).Text
                .Itens(c1, 3) = Lista.CheckedItems(c).SubItems(2).Text
                .Itens(c1, 4) = Lista.CheckedItems(c).SubItems(3).Text
            Next c
        End With
        ''
        nChave = Formulario.AdquirirChave()
        Formulario.Chave(nChave).Ativo = True
        Formulario.Chave(nChave).Objeto1 = R
        Formulario.Chave(nChave).Formulario = New fmImpInformacoes(nChave)
        AtivarFormulario(nChave)
    End Sub
End Class
