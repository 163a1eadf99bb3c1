''' <summary>
''' Merges the combination files the user checks into one new file in DirCombs. Load lists the files
''' whose names match the lottery prefix and extension, with their creation times. Each merged file
''' starts with a fixed-width count line, then data fields, then a footer after the "#INFS#" marker.
''' bAgrupar_Click writes a placeholder count, copies each source's data, then goes back to
''' overwrite the count with the sum.
''' </summary>
Public Class fm4_agrupamento
    ''' <summary>
    ''' nC is the key received by the constructor, handed back to Formulario.DestruirChave when the
    ''' form closes.
    ''' </summary>
    Private nC As Long = 0, Diretorio As String

    Public Sub New(ByVal NumeroChave As Long)
        InitializeComponent()
        Me.nC = NumeroChave
    End Sub

    Private Sub fm4_agrupamento_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Call Formulario.DestruirChave(Me.nC)
    End Sub

    Private Sub fm4_agrupamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Linha As Integer, Arquivos() As String, i As ListViewItem

        'preenche a listview com os arquivos ja existentes na pasta COMBS
        Arquivos = System.IO.Directory.GetFileSystemEntries(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)

        For Linha = 0 To Arquivos.Length - 1
            i = New ListViewItem(System.IO.Path.GetFileName(Arquivos(Linha)))
            i.SubItems.Add(CStr(System.IO.File.GetCreationTime(Arquivos(Linha))))
            Lista.Items.AddRange(New ListViewItem() {i})
        Next
    End Sub

    Private Sub bAgrupar_Click(sender As Object, e As EventArgs) Handles bAgrupar.Click
        Dim a As Integer, NComb As Long, m As String, n As String

        If (Lista.CheckedItems.Count = 0) Then Exit Sub
        PB.Value = 0
        PB.Maximum = Lista.CheckedItems.Count
        n = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Agrupamento_", System.IO.Directory.GetFiles(DirCombs).Length, "000")

        FileOpen(48, DirCombs & n, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        ' Ten zeros reserve the header so the real total can be written over them later without
        ' moving any data.
        WriteLine(48, "0000000000")

        For a = 0 To Lista.CheckedItems.Count - 1
            Try
                FileOpen(49, DirCombs & "\" & Lista.CheckedItems(a).Text, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
            Catch ex As Exception
                MsgBox("Este arquivo está aberto por outro processo. Verifique o pode estar acontecendo, ou feche o programa.", MsgBoxStyle.Information, SoftTitulo)
                FileClose(48)
                ' When a source can't be opened, the half-written output is deleted so no
                ' incomplete merge is left behind.
                Kill(DirCombs & n)
                Exit Sub
            End Try
            m = CStr(0)

            ' Each source's first field is its combination count, summed into NComb; counts of 120
            ' and 35 give 155.
            Input(49, m)
            NComb = NComb + CDbl(m)

            While Not EOF(49)
                Input(49, m)
                ' Only fields before the source's own marker are copied, so the merged file ends
                ' up with a single footer.
                If m = "#INFS#" Then
                    FileClose(49)
                    Exit While
                Else
                    WriteLine(48, m)
                End If
            End While

            PB.Value += 1
            Application.DoEvents()
        Next

        ' The end position is saved, the header at position 1 is rewritten, and writing resumes at
        ' the end. The "0000000000" format keeps the placeholder's width, so 155 becomes
        ' "0000000155".
        a = CInt(Seek(48))

        Seek(48, 1)
        WriteLine(48, Format(NComb, "0000000000"))
        Seek(48, a)

        WriteLine(48, "#INFS#")
        WriteLine(48, "Personalizada")
        WriteLine(48, DateTime.Now)

        m = ""
        ' Source names are joined with a "|" after each one, as in "a|b|".
        For a = 0 To Lista.CheckedItems.Count - 1
            m += Lista.CheckedItems(a).Text & "|"
        Next
        WriteLine(48, m)

        FileClose(48)

        MsgBox("Processo concluido com sucesso." & vbCrLf & Now & vbCrLf & vbCrLf & "Arquivo: " & n & vbCrLf & "Combinações: " & Format(NComb, "###,###,###,##0"), MsgBoxStyle.Information, SoftTitulo)
    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Texto As String

        Texto = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf & ">> Esta ferramenta serve para unir dois ou mais arquivos em um único, com o objetivo de facilitar o manuseio."
        MsgBox(Texto, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
    End Sub
End Class
