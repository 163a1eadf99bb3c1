' Lists the saved files of the current lottery from one of two folders and lets the user delete,
' rename, open, export or bulk-copy them. Choosing a type in dTipo fills Diretorio and the list,
' and every button builds its paths as Diretorio joined directly to an item's text. Diretorio must
' therefore be set and end with a path separator before the buttons are used. The form's key, nC,
' is handed back to Formulario when it closes.
Imports System.IO

Public Class fm4_gerenciar
    ''' <summary>
    ''' Key received in the constructor and released through Formulario.DestruirChave in the Closed
    ''' handler.
    ''' </summary>
    Private nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)
        Me.InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm4_gerenciar_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Formulario.DestruirChave(nC)
    End Sub

    ''' <summary>
    ''' Set only by the dTipo handler: index 0 gives DirCombs and index 1 gives DirFiltros. Any
    ''' other index keeps the previous value.
    ''' </summary>
    Dim Diretorio As String

    Private Sub dTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dTipo.SelectedIndexChanged
        If dTipo.SelectedIndex = -1 Then Exit Sub

        Lista.Items.Clear()

        If dTipo.SelectedIndex = 0 Then Diretorio = DirCombs
        If dTipo.SelectedIndex = 1 Then Diretorio = DirFiltros

        ' Matches names that contain Loteria.Prefixo anywhere and end in ExtSoftware.
        ' GetFileSystemEntries also returns matching folders.
        Dim arrArquivos() As String = Directory.GetFileSystemEntries(Diretorio, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        Dim l As ListViewItem, i As Integer

        For i = 0 To arrArquivos.Length - 1
            l = New ListViewItem(Path.GetFileName(arrArquivos(i)))
            ' The second column holds the creation time, formatted by CStr in the current culture.
            l.SubItems.Add(CStr(File.GetCreationTime(arrArquivos(i))))
            Lista.Items.AddRange(New ListViewItem() {l})
        Next

    End Sub

    Private Sub bExcluir_Click(sender As Object, e As EventArgs) Handles bExcluir.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub

        Dim R As MsgBoxResult

        R = MsgBox("Você tem certeza que deseja excluir '" & Lista.FocusedItem.Text & "' ?", MsgBoxStyle.Question + vbYesNo, SoftTitulo)

        If R = vbNo Then Exit Sub

        Try
            ' The item is removed only after Kill succeeds, so a failed delete leaves the list
            ' unchanged.
            Kill(Diretorio & Lista.FocusedItem.Text)
            Lista.Items.RemoveAt(Lista.FocusedItem.Index)
        Catch ex As Exception
            MsgBox("Não foi possivel excluir o arquivo." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub

    Private Sub bRenomar_Click(sender As Object, e As EventArgs) Handles bRenomar.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub

        Dim sNome As String
        Dim sArquivo As String = Lista.FocusedItem.Text

        Dim sFiltro As String

        ' Filter files carry "fil_" before the lottery prefix, so renamed files keep the naming
        ' scheme that the listing expects.
        If Diretorio = DirFiltros Then sFiltro = "fil_" Else sFiltro = ""

tentar_de_novo:

        sNome = InputBox("Qual o nome que você deseja para esta combinação?", SoftTitulo, Path.GetFileNameWithoutExtension(sArquivo))
        sNome = Trim(sNome)

        ' An unchanged or empty name keeps the old file name and skips the rename. Cancelling
        ' InputBox returns an empty string, so it also exits here.
        If sNome = Path.GetFileNameWithoutExtension(sArquivo) Then sNome = sArquivo : GoTo deu_certo
        If Len(sNome) <= 0 Then sNome = sArquivo : GoTo deu_certo

        ' InStr searches the whole name, so the prefix is added only if it appears nowhere in it.
        ' For example, "abc" typed in the filter folder becomes "fil_" & Prefixo & "_abc" &
        ' ExtSoftware.
        If InStr(sNome, sFiltro & Loteria.Prefixo & "_") = 0 Then sNome = sFiltro & Loteria.Prefixo & "_" & sNome
        sNome = sNome & ExtSoftware

        ' Both a name clash and a failed Rename go back to the prompt, which repeats until the
        ' rename works or the user enters nothing.
        If File.Exists(Diretorio & sNome) Then
            MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", MsgBoxStyle.Exclamation, SoftTitulo)
            GoTo tentar_de_novo
        End If

        Try
            Rename(Diretorio & sArquivo, Diretorio & sNome)
        Catch ex As Exception
            MsgBox("Não foi possivel renomear o arquivo." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, SoftTitulo)
            GoTo tentar_de_novo
        End Try

deu_certo:
        ' The item shows the full new file name, so later actions on it use the new path.
        Lista.FocusedItem.Text = sNome

    End Sub

    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub
        Dim nChave As Long

        ' Takes a fresh key for the new form and stores the selected file name in InfC1. The kind
        ' of form depends on which folder is shown.
        nChave = Formulario.AdquirirChave()

        Formulario.Chave(nChave).Ativo = True
        Formulario.Chave(nChave).InfC1 = Lista.FocusedItem.Text

        If Diretorio = DirFiltros Then
            Formulario.Chave(nChave).Formulario = New fm3_filtros(nChave)
        Else
            Formulario.Chave(nChave).Formulario = New fm4_visualizar(nChave)
        End If
        Formulario.Chave(nChave).Status = 1
        Formulario.Chave(nChave).Operacao = 2

        AtivarFormulario(nChave)
    End Sub

    Private Sub bExportar_Click(sender As Object, e As EventArgs) Handles bExportar.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub

        Try
            ' Cancelling the folder dialog leaves the handler without copying anything.
            If ODir.ShowDialog() <> DialogResult.OK Then Exit Sub
            FileCopy(Diretorio & Lista.FocusedItem.Text, ODir.SelectedPath & "\" & Lista.FocusedItem.Text)
            MsgBox("Arquivo '" & Lista.FocusedItem.Text & "' foi copiado com sucesso.", MsgBoxStyle.Information, SoftTitulo)
        Catch ex As Exception
            MsgBox("Arquivo '" & Lista.FocusedItem.Text & "' não foi copiado. Erro: " & ex.Message, MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub

    Private Sub bCopiarTodos_Click(sender As Object, e As EventArgs) Handles bCopiarTodos.Click
        If Lista.Items.Count = 0 Then Exit Sub

        Try
            If ODir.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim i As Integer
            For i = 0 To Lista.Items.Count - 1
                ' The first failed copy ends the loop. Files already copied stay in the target
                ' folder.
                FileCopy(Diretorio & Lista.Items(i).Text, ODir.SelectedPath & "\" & Lista.Items(i).Text)
            Next
            MsgBox("Todos os arquivos foram copiados com sucesso.", MsgBoxStyle.Information, SoftTitulo)
        Catch ex As Exception
            MsgBox("Nem todos os arquivos foram copiados. Erro: " & ex.Message, MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub

    Private Sub bExportarTXT_Click(sender As Object, e As EventArgs) Handles bExportarTXT.Click
        If Lista.FocusedItem Is Nothing Then Exit Sub
        ' Only combinations (index 0) can be exported. The content is copied unchanged and ".txt"
        ' is added after the full name, giving name&ExtSoftware&".txt".
        If dTipo.SelectedIndex <> 0 Then Exit Sub

        Try
            If ODir.ShowDialog() <> DialogResult.OK Then Exit Sub
            FileCopy(Diretorio & Lista.FocusedItem.Text, ODir.SelectedPath & "\" & Lista.FocusedItem.Text & ".txt")
            MsgBox("Arquivo '" & Lista.FocusedItem.Text & "' foi exportado com sucesso.", MsgBoxStyle.Information, SoftTitulo)
        Catch ex As Exception
            MsgBox("Arquivo '" & Lista.FocusedItem.Text & "' não foi exportado. Erro: " & ex.Message, MsgBoxStyle.Exclamation, SoftTitulo)
        End Try
    End Sub
End Class
