' Stand-in for the vendor's web services, which can't be had: the update links (vrfUpdLinks), the results package and
' its status file, the version file (versao.txt) and the activation server (vrfAtivacao, which always refuses).
' An HTTP server on 127.0.0.1 that serves a folder of results files it is given:
'   ServicoWeb.exe <folder> [port]        (port 8090 when not given; stop it by ending the process)
'   <folder>/<name>.arfl  results files, zipped at each request as <name>.inf; the package date is the newest file's time
'   <folder>/versao.txt   the version line (ARF2,<version>,<notice>), served as it is; none: not found
Imports System.IO.Compression

Module ServicoWeb
    Dim Pasta As String

    Sub Main(args As String())
        Pasta = Path.GetFullPath(args(0))
        Dim Porta = If(args.Length > 1, args(1), "8090")
        Dim Ouvinte As New HttpListener
        Ouvinte.Prefixes.Add("http://127.0.0.1:" & Porta & "/")
        Ouvinte.Start()
        Console.WriteLine("ServicoWeb: http://127.0.0.1:" & Porta & "/ <- " & Pasta)
        Do
            Dim c = Ouvinte.GetContext()
            Console.WriteLine(c.Request.Url.PathAndQuery)
            Try
                Responder(c)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                c.Response.StatusCode = 500
            End Try
            c.Response.Close()
        Loop
    End Sub

    Function Arquivos() As String()
        Return Directory.GetFiles(Pasta, "*.arfl").OrderBy(Function(a) a).ToArray()
    End Function

    Sub Responder(c As HttpListenerContext)
        Dim Base = "http://" & c.Request.Url.Authority & "/"
        Dim Corpo As Byte()
        Select Case c.Request.Url.AbsolutePath
            Case "/vrfUpdLinks" : Corpo = Encoding.UTF8.GetBytes(Base & "concursos.zip" & vbCrLf & Base & "status.txt")
            Case "/status.txt"
                Dim Data = Arquivos().Max(Function(a) File.GetLastWriteTime(a))
                Corpo = Encoding.UTF8.GetBytes(Data.ToString("yyyy;MM;dd;HH;mm;ss;zzz"))
            Case "/concursos.zip"
                Dim Ms As New MemoryStream
                Using Zip As New ZipArchive(Ms, ZipArchiveMode.Create, True)
                    For Each a In Arquivos()
                        Using s = Zip.CreateEntry(Path.GetFileNameWithoutExtension(a) & ".inf").Open(), f = File.OpenRead(a)
                            f.CopyTo(s)
                        End Using
                    Next
                End Using
                Corpo = Ms.ToArray()
                c.Response.ContentType = "application/zip"
            Case "/downloads/setup/versao.txt"
                If Not File.Exists(Path.Combine(Pasta, "versao.txt")) Then c.Response.StatusCode = 404 : Return
                Corpo = File.ReadAllBytes(Path.Combine(Pasta, "versao.txt"))
            Case "/vrfAtivacao" : Corpo = Encoding.UTF8.GetBytes("0")
            Case Else : c.Response.StatusCode = 404 : Return
        End Select
        If c.Response.ContentType Is Nothing Then c.Response.ContentType = "text/plain; charset=utf-8"
        c.Response.ContentLength64 = Corpo.Length
        c.Response.OutputStream.Write(Corpo, 0, Corpo.Length)
    End Sub
End Module
