''' <summary>
''' Form that lists the combination files in DirCombs whose names contain the current lottery's
''' prefix and, on import, makes the chosen file the lottery's ArquivoCFD and reactivates the
''' lottery. The key number passed at construction is handed back to Formulario.DestruirChave when
''' the form closes.
''' </summary>
Public Class fm1_base

    Private nC As Long = 0
    Public Sub New(NumeroChave As Long)

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()
        ' Stored so the Closed handler can release the same key this instance was created with.
        nC = NumeroChave
        ' Adicionar qualquer inicialização após a chamada InitializeComponent().

    End Sub

    Private Sub fm1_base_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm1_base_Load(sender As Object, e As EventArgs) Handles Me.Load
        lLoteria.Text = Loteria.Nome

        dArquivo.Items.Clear()
        ' The wildcards on both sides let the prefix match anywhere in the file name.
        For Each arquivo In IO.Directory.GetFiles(DirCombs, "*" + Loteria.Prefixo + "*")
            dArquivo.Items.Add(IO.Path.GetFileName(arquivo))
        Next
    End Sub

    Private Sub bImportar_Click(sender As Object, e As EventArgs) Handles bImportar.Click
        If dArquivo.SelectedItem Is Nothing Then Exit Sub
        Loteria.ArquivoCFD = DirCombs & "\" & dArquivo.SelectedItem
        AtivarLoteria(0, Nothing)

        MsgBox("Combinação utilizada como base dos concursos temporariamente, para retornar ao normal, reative a loteria.", vbOKOnly + vbInformation, SoftTitulo)

        Me.Close()
    End Sub

End Class
