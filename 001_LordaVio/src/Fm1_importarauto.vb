Imports System.Threading
Imports System.IO

Public Class Fm1_importarauto

    ''' <summary>
    ''' Key number received from the creator; used to read this form's entry through
    ''' Formulario.Chave and to release it through Formulario.DestruirChave when the form closes.
    ''' </summary>
    Dim nC As Long = 0

    Public Sub New(NumeroChave As Long)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        nC = NumeroChave

    End Sub

    Private Sub Fm1_importarauto_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' The key taken in the constructor is handed back here, so every close path releases it.
        Formulario.DestruirChave(nC)
    End Sub

    Private Sub Fm1_importarauto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BeginInvoke queues the click until Load has finished, so the form is shown before the
        ' automatic update starts blocking the UI thread.
        If Formulario.Chave(nC).InfC1 = "CONFIG" Then BeginInvoke(New Action(Sub() bUpdate_Click(bUpdate, EventArgs.Empty)))
    End Sub

    Function DownloadArquivo(Link As String, Arquivo As String, ByRef Status As Label) As Boolean

        Try
            ' Keeps the label's starting text so each percentage replaces the previous one instead
            ' of piling up after it.
            Dim [aS] = Status.Text
            Dim TotalBytes As Long

            Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create(Link)
            req.KeepAlive = True
            req.AllowAutoRedirect = True
            req.ServicePoint.Expect100Continue = False
            req.CookieContainer = New System.Net.CookieContainer

            Dim resp As System.Net.HttpWebResponse = req.GetResponse()
            Dim str As Stream = resp.GetResponseStream

            ' 81920-byte buffer, because indexes run from 0 to 81919.
            Dim ArrBytes(81919) As Byte

            ' ContentLength is -1 when the server sends no length, and then no percentage is
            ' shown.
            TotalBytes = resp.ContentLength

            Dim ByteRead As Long = 0

            'Salvar dls
            Dim str_save As FileStream

            str_save = New FileStream(Arquivo, FileMode.Create, FileAccess.Write)

            Do
                Dim Read As Integer = str.Read(ArrBytes, 0, ArrBytes.Length)
                If Read = 0 Then Exit Do

                str_save.Write(ArrBytes, 0, Read)
                ByteRead += Read

                If TotalBytes > 0 Then
                    ' For example, 40960 of 81920 bytes gives 0.5 * 100, shown as "(50%)".
                    ' Math.Min caps the figure at 100 if more bytes arrive than announced.
                    Status.Text = [aS] & " (" & Format(Math.Min(ByteRead / TotalBytes, 1) * 100, "0") & "%)"
                End If
                Application.DoEvents()

            Loop

            'Liberar via
            str.Close()
            str_save.Close()

            Return True

        Catch ex As Exception
            ' Any failure, from the request through the file write, becomes False, and the caller
            ' then shows its own error text and stops.
            Return False
        End Try

    End Function

    Private Sub bUpdate_Click(sender As Object, e As EventArgs) Handles bUpdate.Click

        Try
            bUpdate.Enabled = False

            'Liberar protocolo
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            LogATT("Iniciando download do link")
            ' The reply must have at least two CRLF-separated lines, with the package link first
            ' and the status link second. A shorter reply throws, and the outer Catch shows the
            ' exception message.
            Dim LinkConcursos As String = WCDownInfo(SoftSiteUpdate & "&cp=" & SoftCodigoPC)
            Dim AtualizadoEm As String
            Dim ls = Split(LinkConcursos, vbCrLf)
            Dim LinkPacote = ls(0)
            Dim LinkStatus = ls(1)

            LogATT("Iniciando download do status")
            If Not DownloadArquivo(LinkStatus, DirArquivos & "status" & ExtSoftware, lStatus) Then
                lStatus.Text = "Erro ao baixar status"
                Exit Sub
            End If


            LinkConcursos = Split(File.ReadAllLines(DirArquivos & "status" & ExtSoftware)(0), ",")(0)
            ls = Split(LinkConcursos, ";")
            ' Reorders the first seven ";" fields of the status file's first comma field. Fields
            ' a;b;c;d;e;f;g become "c/b/a d:e:f (Fuso: g)".
            LinkConcursos = ls(2) & "/" & ls(1) & "/" & ls(0) & " " & ls(3) & ":" & ls(4) & ":" & ls(5) & " (Fuso: " & ls(6) & ")"

            If File.Exists(DirArquivos & "_status" & ExtSoftware) Then
                AtualizadoEm = File.ReadAllText(DirArquivos & "_status" & ExtSoftware)
                ' The same stamp as the one saved after the last successful install means the
                ' package is already in place, so download and extraction are skipped.
                If LinkConcursos = AtualizadoEm Then
                    lStatus.Text = "Pacote de concursos de " & LinkConcursos
                    GoTo ConcursosAtivados
                Else
                    File.Delete(DirArquivos & "_status" & ExtSoftware)
                End If
            End If

            LogATT("Iniciando download dos concursos")
            If Not DownloadArquivo(LinkPacote, DirArquivos & "concursos" & ExtSoftware, lStatus) Then
                lStatus.Text = "Erro ao baixar concursos"
                Exit Sub
            End If

            'Apagar concursos
            Try
                ' Empties the res folder first because ExtractToDirectory throws when a target
                ' file already exists. A failure here is only shown and does not stop the update.
                For Each Arq In Directory.GetFiles(DirArquivos & "res")
                    File.Delete(Arq)
                Next
            Catch ex As Exception
                lStatus.Text = ex.Message
            End Try

            'Extrair
            lStatus.Text = "Salvando concursos..."
            System.IO.Compression.ZipFile.ExtractToDirectory(DirArquivos & "concursos" & ExtSoftware, DirArquivos & "res")
            Thread.Sleep(3000)

            'Renomear arquivos
            For Each Ar As String In Directory.GetFiles(DirArquivos & "res")
                Ar = Path.GetFileName(Ar)
                ' File.Move throws if the destination exists, so any older copy is deleted first.
                ' "x.inf" becomes "x" & ExtSoftware.
                File.Delete(DirArquivos & Ar.Replace(".inf", ExtSoftware))
                File.Move(DirArquivos & "res\" & Ar, DirArquivos & Ar.Replace(".inf", ExtSoftware))
            Next

            'Apagar concursos e pasta
            File.Delete(DirArquivos & "concursos" & ExtSoftware)
            ' A non-recursive Directory.Delete needs an empty folder, which the loop above has
            ' just produced by moving every file out.
            Directory.Delete(DirArquivos & "res")
            ' The stamp is written only after extraction and renaming succeed, so an interrupted
            ' install is downloaded again next time.
            File.WriteAllText(DirArquivos & "_status" & ExtSoftware, LinkConcursos)

ConcursosAtivados:
            'Apagar arquivos velhos
            File.Delete(DirArquivos & "supersete" & ExtSoftware)
            File.Delete(DirArquivos & "acumulados" & ExtSoftware)
            File.Delete(DirArquivos & "status" & ExtSoftware)

            'Continuar
            lStatus.Text = "Pacote de concursos de " & LinkConcursos
            AtivarLoteria(0, Nothing)

        Catch ex As Exception
            lStatus.Text = ex.Message
        Finally
            ' Runs on the Exit Sub paths too, so the button is always re-enabled.
            bUpdate.Enabled = True
        End Try
    End Sub

    Sub FecharTudo()
        Try
            ' Closes every other MDI child by name. Any exception is ignored, including the one
            ' raised when there is no MDI parent.
            For Each F As Form In MdiParent.MdiChildren
                If F.Name <> "Fm1_importarauto" Then
                    F.Close()
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Sub LogATT(S As String)
        lStatus.Text = S
        ' The work runs on the UI thread, so DoEvents lets the label repaint between steps.
        Application.DoEvents()
    End Sub

    Private Sub lStatus_TextChanged(sender As Object, e As EventArgs) Handles lStatus.TextChanged
        ' Every change to the status text, including the download percentages, also processes
        ' pending window messages.
        LogATT(lStatus.Text)
    End Sub
End Class
