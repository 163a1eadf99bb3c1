' Lets the user pick two combination files for the current lottery from DirCombs, load each file's
' entries into two checklists, and pair every checked entry of the first with every checked entry
' of the second. Each pair is merged into one entry and shown in ListaC. Saving writes ListaC to a
' new file in the layout the loader expects: a count line, the entries, an "#INFS#" marker, then
' three info lines.
Imports System.IO

Public Class fm4_combinar
    Private nC As Long = 0
    Private Diretorio As String

    Public Sub New(NumeroChave As Long)
        InitializeComponent()
        Me.nC = NumeroChave
    End Sub

    Private Sub fm4_combinar_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm4_combinar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load reuses the refresh handler so both dropdowns are filled when the form opens.
        Call lAtt_Click(sender, e)
    End Sub

    Private Sub bSalvar_Click(sender As Object, e As EventArgs) Handles bSalvar.Click

        ' With nothing grouped, no file is created.
        If ListaC.Items.Count = 0 Then Exit Sub

        Dim pI As Integer
        ' The suffix is the number of files already in the folder, so 7 files give
        ' "_Combinado_007", or the next number not in use.
        Dim nA As String = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Combinado_", Directory.GetFiles(DirCombs).Length, "000")

        FileOpen(48, DirCombs & nA, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)


        ' The count is padded to ten digits; the loader reads and discards this first value before
        ' its loop.
        WriteLine(48, Format(ListaC.Items.Count, "0000000000"))
        For pI = 0 To ListaC.Items.Count - 1
            ' Column 1 holds the merged entry; column 0 is only the row number.
            WriteLine(48, ListaC.Items.Item(pI).SubItems.Item(1).Text)
        Next
        ' The loader stops reading entries at this marker, so the info lines after it never reach
        ' a list.
        WriteLine(48, "#INFS#")

        WriteLine(48, "Personalizada")
        WriteLine(48, DateTime.Now)
        WriteLine(48, "Combinado")

        FileClose(48)

        MsgBox("Processo concluido com sucesso." & vbCrLf &
               CStr(DateTime.Now) & vbCrLf & vbCrLf &
               "Arquivo: " & nA & vbCrLf &
               "Combinações: " & Format(ListaC.Items.Count, "###,###,###,##0"),
               MsgBoxStyle.Information, SoftTitulo)

        Exit Sub

    End Sub

    Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click

        dArquivoA.Items.Clear()
        dArquivoB.Items.Clear()

        ' Both dropdowns get the same names, so a file can be combined with itself.
        Dim Arquivos As String() = Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For pI = 0 To Arquivos.Length - 1
            dArquivoA.Items.Add(System.IO.Path.GetFileName(Arquivos(pI)))
            dArquivoB.Items.Add(System.IO.Path.GetFileName(Arquivos(pI)))
        Next

    End Sub

    Private Sub dArquivoA_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dArquivoA.SelectedIndexChanged, dArquivoB.SelectedIndexChanged

        Dim pI As Integer
        Dim pT As String = ""

        ' One handler serves both dropdowns; the sender's Name decides which list is cleared and
        ' filled.
        If sender.Name = "dArquivoA" Then ListaA.Items.Clear() Else ListaB.Items.Clear()

        Try
            If sender.Name = "dArquivoA" Then
                FileOpen(47, DirCombs & "\" & dArquivoA.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
            Else
                FileOpen(47, DirCombs & "\" & dArquivoB.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
            End If
        Catch ex As Exception
            MsgBox("Este arquivo está aberto por outro processo. Verifique o pode estar acontecendo, ou feche o programa.", MsgBoxStyle.Information, SoftTitulo)
            Exit Sub
        End Try

        Try
            ' Skips the count line written before the entries.
            Input(47, pT)

            Do While Not EOF(47)
                Input(47, pT)
                If pT = "#INFS#" Then Exit Do
                If sender.Name = "dArquivoA" Then
                    ListaA.Items.Add(pT)
                Else
                    ListaB.Items.Add(pT)
                End If
            Loop

        Finally
            ' Closes handle 47 even if a read throws.
            FileClose(47)
        End Try

        If sender.Name = "dArquivoA" Then
            ' Every loaded entry starts checked, so grouping uses the whole file unless the user
            ' unchecks some.
            For pI = 0 To ListaA.Items.Count - 1
                ListaA.SetItemChecked(pI, True)
            Next
        Else
            For pI = 0 To ListaB.Items.Count - 1
                ListaB.SetItemChecked(pI, True)
            Next
        End If

    End Sub

    Private Sub bAgrupar_Click(sender As Object, e As EventArgs) Handles bAgrupar.Click
        Dim pI, pJ, pK As Integer
        Dim pStr As String()
        Dim pN As String
        Dim pLista As ListViewItem

        ListaC.Items.Clear()
        fObjPA(True)

        ' ListaC gets one row per checked pair, so 3 checked in A and 4 in B give 12 rows.
        For pI = 0 To ListaA.CheckedItems.Count - 1
            For pJ = 0 To ListaB.CheckedItems.Count - 1
                pN = ListaA.CheckedItems(pI)
                pN = pN & ListaB.CheckedItems(pJ)

                pStr = Split(pN, "|")

                Array.Sort(pStr)

                pN = ""
                ' Starting at 1 drops index 0 and any repeat of the previous value: "01|02|" &
                ' "02|03|" splits into 01, 02, 02, 03 and a trailing empty string, which sorts
                ' first, giving "01|02|03|".
                For pK = 1 To pStr.Length - 1
                    If pStr(pK) <> pStr(pK - 1) Then pN = pN & pStr(pK) & "|"
                Next

                pLista = New ListViewItem(CStr(ListaC.Items.Count + 1))
                pLista.SubItems.Add(pN)

                ListaC.Items.AddRange(New ListViewItem() {pLista})

            Next
        Next

        fObjPA(False)

        Exit Sub

    End Sub

    Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
        Dim Conteudo As String =
            ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf &
            ">> Esta ferramenta serve para unir dois ou mais arquivos em um único, combinando suas listas."
        MsgBox(Conteudo, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
    End Sub

End Class
