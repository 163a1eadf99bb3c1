''' <summary>
''' Lists saved combination files and shows their lines, loading big files in pages. The form's key
''' number, given in the constructor, ties it to a slot in Formulario: that slot's InfC1 can
''' preselect a file on load, and closing the form gives the key back. bAbrir_Click reads the chosen
''' file into Lista. When the file's count reaches 100,000 or more, reading stops at every multiple
''' of 50,000 lines, and bCarregar sets LCMais so the next call picks up at the saved LCSeek
''' position. Clicking a line turns its numbers violet in ListaPNF.
''' </summary>
Public Class fm4_visualizar
    Const LCLimite As Integer = 50000
    Private nC As Long = 0
    Dim LCSeek As Integer = 1
    Dim LCMais As Boolean = False

    Public Sub New(NumeroChave As Long)
        InitializeComponent()
        nC = NumeroChave
    End Sub

    Private Sub fm4_visualizar_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm4_visualizar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the "@" placeholder in the button caption with the page size, so it reads 50,000.
        bCarregar.Text = Replace(bCarregar.Text, "@", Format(LCLimite, "###,###,###,##0"))

        For I = 1 To Loteria.NTotal
            ' Number 100 is listed as "00", so each number n still sits at index n-1.
            If I = 100 Then
                ListaPNF.Items.Add("00")
            Else
                ListaPNF.Items.Add(Format(I, "00"))
            End If
        Next
        If Loteria.QtdMarca = 15 Then
            ListaPNF.Width = 120
            ListaPNF.Left = 48
        End If
        ' The file list has to be filled first, so the file name stored in InfC1 can be selected
        ' and opened at once.
        lAtt_Click(sender, e)
        If Formulario.Chave(nC).InfC1 <> "" Then
            dArquivo.Text = Formulario.Chave(nC).InfC1
            dArquivo.SelectedItem = dArquivo.Text
            bAbrir_Click(sender, e)
        End If
    End Sub

    Private Sub Lista_Click(sender As Object, e As EventArgs) Handles Lista.Click
        If Lista.SelectedIndex = -1 Then Exit Sub
        Try
            lNC.Text = Lista.SelectedIndex + 1
            Dim Marc() As String, I As Integer
            For I = 0 To ListaPNF.Items.Count - 1
                ListaPNF.Items(I).ForeColor = Color.Black
            Next
            ' Each number in the entry, such as "03-17-22", marks the item at index number-1. A
            ' bad token stops the loop, and the error is ignored.
            Marc = Split(Lista.SelectedItem, "-")
            For I = 0 To Marc.Length - 1
                ListaPNF.Items(CInt(Marc(I)) - 1).ForeColor = Color.Violet
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        If dArquivo.SelectedItem Is Nothing Then Exit Sub
        Dim x1 As Date = DateTime.Now, y1 As Integer = 1000
        ' When loading more, the existing lines are kept and new ones are added after them.
        If LCMais = False Then Lista.Items.Clear()
        bAbrir.Enabled = False
        bCarregar.Enabled = False
        ' The file is opened as file number 5. Its first field is the total count of combinations.
        FileOpen(5, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Dim Str As String = "", Nl As Long, iL As Long
        Try
            Input(5, Str)
            Nl = Str
            PB.Value = 0
            PB.Maximum = CInt(Math.Min(Nl, Integer.MaxValue))
            lCombs.Text = Nl
            Application.DoEvents()
            If PB.Maximum >= 100000 Then
                PB.Maximum = LCLimite
                bCarregar.Visible = True
            Else
                bCarregar.Visible = False
            End If
            If Nl > Integer.MaxValue Then
                MsgBox("A quantidade de combinações é muito grande para abrir na personalização.", MsgBoxStyle.Information, SoftTitulo)
            Else
                ' Picks up at the byte position saved when the previous page stopped.
                If LCMais = True Then Seek(5, LCSeek)
                Str = ""
                Do While EOF(5) = False
                    Input(5, Str)
                    If Str = "#INFS#" Then Exit Do
                    Str = Replace(Str, "|", "-")
                    ' If a record is stored as "01|05|12|", it becomes "01-05-12-" and then
                    ' "01-05-12" once the last character is removed.
                    Str = Str.Remove(Len(Str) - 1, 1)
                    Lista.Items.Add(Str)
                    iL += 1
                    'esse "y1" é pra barra de progresso não ficar piscando na tela feito doido
                    If iL >= y1 Then
                        Try
                            PB.Value += iL
                            lCombs.Text = Format(Lista.Items.Count, "###,###,###,##0") & "/" & Format(Nl, "###,###,###,##0")
                        Catch ex As Exception
                        End Try
                        ' The batch size adapts to speed. A batch of 1000 that takes 200 ms grows
                        ' the next batch to 1097, while a slow one shrinks it by 97, resetting to
                        ' 50 if it goes below zero.
                        If ((DateTime.Now.Ticks - x1.Ticks) / 10000) < 350 Then
                            y1 = y1 + 97
                        Else
                            y1 = y1 - 97
                            If y1 < 0 Then y1 = 50
                        End If
                        ' The rate assumes a batch takes about 350 ms, so a batch of 1000 shows as
                        ' about 2,857 combs/s.
                        lCombs.Text &= " [" & Format(y1 / 0.35, "###,###,###,##0") & " combs/s]"

                        'FimRenderização
                        x1 = DateTime.Now
                        iL = 0
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(1)
                    End If
                    If bCarregar.Visible = True Then
                        ' This is true only when the count is an exact multiple of 50,000. Since a
                        ' line is added before each check, the count is never 0 here.
                        If Lista.Items.Count / 50000 = Lista.Items.Count \ LCLimite Then
                            LCSeek = Seek(5)
                            Exit Do
                        End If
                    End If
                Loop
            End If

            ' Reaching the end of the file, the "#INFS#" marker or the full count ends paging, so
            ' the next open starts from the top.
            If EOF(5) Or Str = "#INFS#" Or Lista.Items.Count = Nl Then
                LCSeek = 1
                bCarregar.Visible = False
            End If
            Try
                ' Progress updates can go past PB.Maximum across pages, and any error from them is
                ' ignored.
                PB.Value += iL
                lCombs.Text = Format(Lista.Items.Count, "###,###,###,##0") & "/" & Format(Nl, "###,###,###,##0")
            Catch ex As Exception
            End Try
        Finally
            FileClose(5)
            bAbrir.Enabled = True
            bCarregar.Enabled = True
        End Try
    End Sub

    Private Sub dArquivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dArquivo.SelectedIndexChanged
        ' A new file must start from its beginning, so the saved position and the shown lines are
        ' cleared.
        LCSeek = 1
        If Lista.Items.Count Then
            Lista.Items.Clear()
            lNC.Text = "-"
            For I = 0 To ListaPNF.Items.Count - 1
                ListaPNF.Items(I).ForeColor = Color.Black
            Next
        End If
    End Sub

    Private Sub Lista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lista.SelectedIndexChanged
        Lista_Click(sender, e)
    End Sub

    Private Sub bEstrutura_Click(sender As Object, e As EventArgs) Handles bEstrutura.Click
        If dArquivo.SelectedItem Is Nothing Then Exit Sub
        ' Opens the structure form under its own new key, passing the chosen file name through
        ' InfC1.
        Dim X As Long = Formulario.AdquirirChave
        Formulario.Chave(X).Ativo = True
        Formulario.Chave(X).Formulario = New fm4_estrutura(X)
        Formulario.Chave(X).InfC1 = dArquivo.SelectedItem
        AtivarFormulario(X)
    End Sub

    Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click
        dArquivo.Items.Clear()
        ' Only files whose names contain the lottery prefix and end with the program's extension
        ' are listed.
        Dim Arquivos() As String = IO.Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
        For I = 0 To Arquivos.Length - 1
            dArquivo.Items.Add(IO.Path.GetFileName(Arquivos(I)))
        Next
    End Sub

    Private Sub bCarregar_Click(sender As Object, e As EventArgs) Handles bCarregar.Click
        ' LCMais is true only during this call, so later ordinary opens clear the list again.
        LCMais = True
        bAbrir_Click(sender, e)
        LCMais = False
    End Sub
End Class
