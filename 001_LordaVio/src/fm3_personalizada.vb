' Lets the user build custom number combinations, save them to a file in DirCombs, and reopen such
' files. The user toggles numbers in the ListaPNF grid, and a number counts as selected while its
' item is painted Violet. SelN tracks how many items are Violet and is kept in step by every
' handler that changes colours. bAdd turns the current selection into a dash-joined row in Lista.
' bSalvar and bAbrir convert Lista to and from the file layout: a count line, pipe-terminated
' rows, a "#INFS#" marker, then info lines. The key nC from the constructor selects this form's
' entry in Formulario.Chave and is released when the form closes.
Imports System.IO.Compression
Imports System
Imports System.Threading
Public Class fm3_personalizada
    ''' <summary>
    ''' Key into Formulario.Chave, set once in the constructor, read on Load and released on Closed.
    ''' </summary>
    Dim nC As Long = 0
    Public Sub New(ByVal NumeroChave As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave
    End Sub

    Private Sub fm3_personalizada_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub fm3_personalizada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim I As Integer
        ' Grid item at index I-1 holds number I, and Lista_DoubleClick relies on this mapping.
        ' Number 100 is shown as "00" to keep two characters, and bAdd turns it back into "100".
        For I = 1 To Loteria.NTotal
            If I = 100 Then
                ListaPNF.Items.Add("00")
            Else
                ListaPNF.Items.Add(Format(I, "00"))
            End If
        Next I
        If Loteria.QtdMarca = 15 Then
            ListaPNF.Width = 120
            ListaPNF.Left = 48
        End If
        ' Index 0 is the placeholder for a new file. The rest of the form treats SelectedIndex 0
        ' as "no file to open".
        dArquivo.Items.Add("* Novo arquivo *")
        Dim Arquivos() As String
        ' Only file names are listed, so every later file access prefixes DirCombs.
        Arquivos = System.IO.Directory.GetFiles(DirCombs, "*" + Loteria.Prefixo + "*" + ExtSoftware)
        For I = 0 To Arquivos.Length - 1
            dArquivo.Items.Add(IO.Path.GetFileName(Arquivos(I)))
        Next
        dArquivo.SelectedIndex = 0
        dArquivo.Text = CStr(dArquivo.SelectedItem)
        ' When the key already names a file, it is selected and loaded straight away.
        If Formulario.Chave(nC).InfC1 <> "" Then
            dArquivo.Text = Formulario.Chave(nC).InfC1
            dArquivo.SelectedItem = dArquivo.Text
            bAbrir_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Count of Violet items in ListaPNF; it must change whenever an item's colour changes.
    ''' </summary>
    Dim SelN As Integer
    Private Sub ListaPNF_DoubleClick(sender As Object, e As EventArgs) Handles ListaPNF.DoubleClick
        If Me.ListaPNF.FocusedItem.ForeColor = Color.Violet Then
            SelN -= 1
            Me.ListaPNF.FocusedItem.ForeColor = Color.Black
        Else
            SelN += 1
            Me.ListaPNF.FocusedItem.ForeColor = Color.Violet
        End If
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
    End Sub

    Private Sub bAdd_Click(sender As Object, e As EventArgs) Handles bAdd.Click
        Dim I As Integer
        ' The bounds are inclusive. With QtdMarca 6 and QtdMarcaMax 15, selections of 6 through 15
        ' numbers are accepted.
        If SelN >= Loteria.QtdMarca And SelN <= Loteria.QtdMarcaMax Then
            Dim S As String = ""
            Dim T As String
            ' Scans in grid order, so rows come out ascending. For example, Violet "05", "12" and
            ' "00" give "05-12-100-", and the trailing dash is removed below.
            For I = 0 To ListaPNF.Items.Count - 1
                If ListaPNF.Items(I).ForeColor = Color.Violet Then
                    T = ListaPNF.Items(I).Text
                    If T = "00" Then T = "100"
                    S = S + T + "-"
                End If
            Next
            S = S.Remove(Len(S) - 1, 1)
            Lista.Items.Add(S)
            ' PB.Maximum still holds the count from the last open or save, shown next to the
            ' current row count.
            lCombs.Text = PB.Maximum & " -> " & Lista.Items.Count
            bLimpar_Click(sender, e)
        Else
            ' When minimum and maximum are equal, the message asks for an exact count instead of a
            ' range.
            If Not Loteria.QtdMarca = Loteria.QtdMarcaMax Then
                MsgBox("Selecione entre " & Loteria.QtdMarca & " a " & Loteria.QtdMarcaMax & " números para formar uma combinação. Foram selecionados " & SelN.ToString & " números.", vbInformation, SoftTitulo)
                ListaPNF.Refresh()
            Else
                MsgBox("Selecione " & Loteria.QtdMarca & " números para formar uma combinação. Foram selecionados " & SelN.ToString & " números.", vbInformation, SoftTitulo)
                ListaPNF.Refresh()
            End If
        End If
    End Sub

    Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
        If Lista.SelectedIndex = -1 Then Exit Sub
        Dim I As Integer
        Try
            SelN = 0
            For I = 0 To ListaPNF.Items.Count - 1
                ListaPNF.Items(I).ForeColor = Color.Black
            Next I
            ' "05-12-100" maps to indexes 4, 11 and 99. The empty Catch ends the loop on a bad
            ' token, and SelN then counts only the items coloured before that point.
            Dim Arr() As String = Split(Lista.SelectedItem, "-")
            For I = 0 To Arr.Length - 1
                ListaPNF.Items(CInt(Arr(I)) - 1).ForeColor = Color.Violet
                SelN += 1
            Next
        Catch ex As Exception

        End Try
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
    End Sub

    Private Sub Lista_KeyDown(sender As Object, e As KeyEventArgs) Handles Lista.KeyDown
        If Lista.SelectedIndex = -1 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Try
                Lista.Items.RemoveAt(Lista.SelectedIndex)
                lCombs.Text = Lista.Items.Count
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub bSalvar_Click(sender As Object, e As EventArgs) Handles bSalvar.Click
        Dim I As Integer
        Dim S As String
        ' An empty list writes no file, and the final message reports "*Sem arquivo*" as the file
        ' name.
        If Lista.Items.Count = 0 Then
            S = "*Sem arquivo*"
            GoTo Saia
        End If

        PB.Value = 0
        PB.Maximum = Lista.Items.Count
        ' Suffix is the count of all files in DirCombs, so with 7 files it becomes
        ' "_Personalizada_007", or the next number not in use.
        Dim NomeArq As String = NomeArquivoLivre(DirCombs, Loteria.Prefixo & "_Personalizada_", IO.Directory.GetFiles(DirCombs).Length, "000")
        FileOpen(5, DirCombs & NomeArq, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
        ' The count goes first so bAbrir can size its progress bar before reading rows.
        WriteLine(5, Lista.Items.Count)
        For I = 0 To Lista.Items.Count - 1
            S = Lista.Items(I)
            ' "05-12-100" is stored as "05|12|100|". bAbrir reverses both steps.
            S = Replace(S, "-", "|")
            S = S + "|"
            WriteLine(5, S)
            PB.Value += 1
            Application.DoEvents()
        Next
        ' Rows end at this marker. It is followed by a label, a timestamp, and the source file
        ' name, or an empty string when the placeholder was selected.
        WriteLine(5, "#INFS#")
        WriteLine(5, "Personalizada")
        WriteLine(5, Date.Now)
        If dArquivo.SelectedIndex > 0 Then
            WriteLine(5, dArquivo.SelectedItem)
        Else
            WriteLine(5, "")
        End If
        FileClose(5)
' The code returns here when the chosen name already exists or the rename fails.
Salvar:
        S = InputBox("Qual o nome que você deseja para esta combinação?" + vbCrLf + vbCrLf + "Total de combinações: " + lCombs.Text, SoftTitulo, IO.Path.GetFileNameWithoutExtension(NomeArq))
        S = Trim(S)
        ' Keeping the suggested name, or leaving the box empty, keeps the file under its generated
        ' name.
        If S = IO.Path.GetFileNameWithoutExtension(NomeArq) Then GoTo Saia
        If Len(S) = 0 Then
            S = NomeArq
            GoTo Saia
        End If
        ' The prefix is added only if it appears nowhere in the name. For example, "teste" becomes
        ' Prefixo & "_teste" plus ExtSoftware.
        If InStr(S, Loteria.Prefixo & "_") = 0 Then S = Loteria.Prefixo & "_" & S
        S = S & ExtSoftware
        If IO.File.Exists(DirCombs & S) Then
            MsgBox("Este nome já existe, escolha outro, ou deixe o padrão.", vbExclamation, SoftTitulo)
            GoTo Salvar
        Else
            Try
                Rename(DirCombs & NomeArq, DirCombs & S)
            Catch ex As Exception
                MsgBox("Algo de errado aconteceu, tente novamente.", vbExclamation, SoftTitulo)
                GoTo Salvar
            End Try
            GoTo Saia
        End If
Saia:
        MsgBox("Processo concluido com sucesso." & vbCrLf & Date.Now & vbCrLf & vbCrLf & "Arquivo: " & S, vbInformation, SoftTitulo)
    End Sub

    Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
        ' With the placeholder or nothing selected, the list is cleared instead of reading a file.
        If dArquivo.SelectedIndex <= 0 Then
            Lista.Items.Clear()
            Exit Sub
        End If
        Dim hTempoInicial As Date = Date.Now
        ' Batch size between UI refreshes, adjusted after each batch to aim for about 350 ms per
        ' batch.
        Dim Registros As Integer = 1000
        Dim CountAcumulado As Long
        Dim nTotal As Long
        Dim DVL As String
        Lista.Items.Clear()
        bAbrir.Enabled = False
        FileOpen(5, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        Try
            DVL = ""
            Input(5, DVL)
            nTotal = CLng(DVL)
            PB.Value = 0
            lCombs.Text = nTotal

            ' PB.Maximum is an Integer, so larger counts are refused and no rows are loaded. The
            ' file is still closed in Finally.
            If nTotal > Int32.MaxValue Then
                MsgBox("A quantidade de combinações é muito grande para abrir na personalização.", vbInformation, SoftTitulo)
            Else
                PB.Maximum = nTotal
                DVL = ""
                While Not EOF(5)
                    Input(5, DVL)
                    If DVL = "#INFS#" Then Exit While
                    DVL = Replace(DVL, "|", "-")
                    ' Reverses bSalvar's format: "05|12|100|" becomes "05-12-100".
                    DVL = DVL.Remove(Len(DVL) - 1, 1)
                    Lista.Items.Add(DVL)
                    CountAcumulado += 1

                    If CountAcumulado >= Registros Then
                        Try
                            ' A ProgressBar throws if Value goes past Maximum, which can happen
                            ' when the file has more rows than its header count. The Try keeps
                            ' that from aborting the load.
                            PB.Value += CountAcumulado
                            lCombs.Text = Format(Lista.Items.Count, "###,###,###,##0") & "/" & Format(nTotal, "###,###,###,##0")
                        Catch ex As Exception

                        End Try

                        ' Ticks divided by 10000 gives milliseconds. A fast batch grows by 97
                        ' (1000 to 1097); a slow one shrinks by 97 and resets to 50 if negative.
                        ' The rate shown assumes 350 ms per batch, so 1097 gives about 3134
                        ' combs/s.
                        If ((Date.Now.Ticks - hTempoInicial.Ticks) / 10000) < 350 Then
                            Registros = Registros + 97
                        Else
                            Registros = Registros - 97
                            If Registros < 0 Then Registros = 50
                        End If
                        lCombs.Text += " [" + Format(Registros / 0.35, "###,###,###,##0") + " combs/s]"
                        hTempoInicial = Date.Now

                        CountAcumulado = 0
                        ' DoEvents keeps the form responsive while loading. bAbrir was disabled so
                        ' the handler cannot start again and reopen file 5 mid-read.
                        Application.DoEvents()
                        Threading.Thread.Sleep(1)
                    End If
                End While
            End If

            Try
                ' Adds the rows from the last, partial batch.
                PB.Value += CountAcumulado
                lCombs.Text = Format(Lista.Items.Count, "###,###,###,##0") & "/" & Format(nTotal, "###,###,###,##0")
            Catch ex As Exception

            End Try

        Finally
            ' Runs even if Input or CLng throws, so the file is closed and the button re-enabled
            ' before the exception propagates.
            FileClose(5)
            bAbrir.Enabled = True
        End Try
    End Sub


    Private Sub dArquivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dArquivo.SelectedIndexChanged
        If dArquivo.SelectedIndex = 0 Then
            bAbrir.Enabled = False
            Lista.Items.Clear()
        Else
            bAbrir.Enabled = True
        End If
    End Sub

    Private Sub bLimpar_Click(sender As Object, e As EventArgs) Handles bLimpar.Click
        Dim I As Integer
        SelN = 0
        For I = 0 To ListaPNF.Items.Count - 1
            ListaPNF.Items(I).ForeColor = Color.Black
        Next I
        lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
    End Sub

    Private Sub bEspelhar_Click(sender As Object, e As EventArgs) Handles bEspelhar.Click
        ' Inverts the whole grid, so SelN becomes NTotal minus SelN. For example, 25 numbers with
        ' 15 selected leaves 10 selected. This runs only from a valid selection, and the result
        ' may fall outside the range that bAdd accepts.
        If SelN >= Loteria.QtdMarca And SelN <= Loteria.QtdMarcaMax Then
            Dim I As Integer
            With Me.ListaPNF
                For I = 0 To .Items.Count - 1
                    If .Items(I).ForeColor = Color.Violet Then
                        SelN -= 1
                        ListaPNF.Items(I).ForeColor = Color.Black
                    Else
                        SelN += 1
                        ListaPNF.Items(I).ForeColor = Color.Violet
                    End If
                Next I
            End With
            lNumeros.Text = Format(SelN, "###,###,###,##0") & " número(s)"
        End If
    End Sub

End Class
