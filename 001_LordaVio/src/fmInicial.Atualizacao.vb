' Main-form code for the online checks, the update notice and an internal file conversion.
' ProcOnline first queries the activation address when SoftCodigoX equals SoftCodigoXT. It then
' reads a comma-separated version list and writes a notice file when a listed version differs from
' the running one, deleting that file otherwise. Finally it shows or hides the update bar
' depending on whether the notice file exists. Every network step swallows its errors.
Imports System.ComponentModel
Imports System.Text
Imports System.Net
Imports System.IO
Imports CefSharp
Imports LordaVio.mdGeral
Imports LordaVio.mdVariaveis
Partial Public Class fmInicial
    Inherits System.Windows.Forms.Form

    Private Sub LinkAtualize_Click(sender As Object, e As EventArgs) Handles LinkAtualize.Click
        Process.Start(SoftSite)
    End Sub

    Private Sub bFecharAtualize_Click(sender As Object, e As EventArgs) Handles bFecharAtualize.Click
        BarraAtualize.Visible = False
    End Sub

    Public Sub ProcOnline()
        Dim Data As String
        Dim Lines() As String
        Dim Pos As Integer
        Dim Web As New WebClient

        If SoftCodigoX = SoftCodigoXT Then
            Try
                ' The email is lowercased and its "@" is replaced by "." before it is sent as a
                ' query value.
                Data = SoftSiteAtivacao & "&atv=0&cp=" & SoftCodigoPC & "&email=" & SoftCodigoPC_Nome.ToLower.Replace("@", ".")
                Data = WCDownInfo(Data)
                ' Any non-empty reply other than "1|ATIVACAO" overwrites dCodigoAL in row 1 of
                ' 4_confs with the encoded "*".
                If Data <> "1|ATIVACAO" And Data <> "" Then
                    BancoDados.AtualizarDados("4_confs", "dCodigoAL", CriptoB64.BCodificar("*"), "*id_4_confs", 1)
                End If
                ' If the request throws, this line is skipped because control jumps straight to
                ' the empty Catch.
                PAnuncios.Visible = False
            Catch ex As Exception

            End Try
        End If

        Try
            Data = WCDownInfo(SoftSiteVrfVersao)
            Lines = Split(Data, ",")
            Data = ""
            For Pos = 0 To Lines.Length - 1
                If Lines(Pos) = "ARF" & 2 Then
                    Data = Lines(Pos + 1)
                    Exit For
                End If
            Next

            ' When the token is missing, Data stays "", so any old notice file is deleted instead
            ' of rewritten.
            If Data <> "" And Data <> Application.ProductVersion Then
                FileOpen(9, DirArquivos & "versao" & ExtSoftware, OpenMode.Output)
                Print(9, If(Pos + 2 < Lines.Length, Lines(Pos + 2), ""))
                FileClose(9)
            Else
                If File.Exists(DirArquivos & "versao" & ExtSoftware) Then
                    Try
                        Kill(DirArquivos & "versao" & ExtSoftware)
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try

        ' This also runs when the check failed, so the bar then reflects whatever notice was saved
        ' earlier.
        If File.Exists(DirArquivos & "versao" & ExtSoftware) Then
            NewAtualize.Text = File.ReadAllText(DirArquivos & "versao" & ExtSoftware, Encoding.Default)
            BarraAtualize.Visible = True
        Else
            BarraAtualize.Visible = False
        End If
    End Sub

    Public Sub ConverterArquivos_INTERNO()
        Dim Dirs As String = "D:\Projetos\Codigos\Loterias\Loterias\bin\Debug\combs\"
        Dim Arquivo As String = "D:\Projetos\Codigos\Loterias\Loterias\bin\Debug\combs\combinacoes.inf"

        FileOpen(2, Arquivo, OpenMode.Output)

        Dim x As String() 'Recolhendo todos arquivos das loterias.
        Dim i, j As Integer
        Dim Testee As String = ""
        Dim Teste As String = ""

        x = Directory.GetFiles(Dirs)
        Dim Caminho As String
        For i = 1 To x.Length - 1 'Listando cada loteria
            Caminho = LCase(x(i))
            Caminho = Replace(Caminho, ".arfl", "")
            Caminho = Replace(Caminho, "lf_", "")
            Caminho = Replace(Caminho, "ms_", "")
            Caminho = Replace(Caminho, "tm_", "")
            Caminho = Replace(Caminho, "qn_", "")
            Caminho = Replace(Caminho, "lm_", "")
            ' For example, "ms_quina_x.arfl" is lowercased and loses its extension and prefix,
            ' becoming "quina_x". Cutting at the last "_" then gives "quina.inf".
            Caminho = Caminho.Substring(0, Caminho.LastIndexOf("_")) + ".inf"

            FileOpen(1, x(i), OpenMode.Input)

            ' The first field of each source file is its contest count. It goes into the index on
            ' channel 2 together with the new file name.
            Input(1, Teste)
            Print(2, CInt(Teste) & ",")
            Print(2, Path.GetFileName(Caminho))
            PrintLine(2)

            FileOpen(3, x(i) + ".inf", OpenMode.Output)

            For j = 1 To CInt(Teste) 'Listando os concursos
                Input(1, Testee)
                ' Len is taken from the unreplaced text, which has the same length. So "01|02|03|"
                ' becomes "01-02-03", dropping its final character.
                Testee = Replace(Testee, "|", "-").Substring(0, Len(Testee) - 1)
                PrintLine(3, Testee)
            Next
            FileClose(3)
            ' The rename happens only after channel 3 is closed, so the finished output is moved
            ' under its new name.
            Rename(x(i) + ".inf", Caminho)
            FileClose(1)
        Next
        FileClose(2)

        MsgBox("OK")
    End Sub

    Private Sub bConverterArquivos_INTERNO_Click(sender As Object, e As EventArgs) Handles bConverterArquivos_INTERNO.Click
        If File.Exists(DirLocal & "config" & ExtSoftware) Then
            ' The conversion runs only when the config file exists and the typed text matches
            ' exactly.
            If InputBox("Senha para continuar", SoftTitulo, "") = "config" Then
                ConverterArquivos_INTERNO()
            End If
        End If
    End Sub

    Private Sub TempoNR_Tick(sender As Object, e As EventArgs) Handles TempoNR.Tick
        bsTitulo.Text = SoftTitulo + " - Versão com anúncios"
    End Sub

    Private Sub fmInicial_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' CefSharp's global resources are released while the main form is closing.
        Cef.Shutdown()
    End Sub

End Class
