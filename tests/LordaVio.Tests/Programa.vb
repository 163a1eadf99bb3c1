Imports System.Threading
Imports System.Diagnostics
Imports LordaVio.mdVariaveis

' Runs the program as its start does (FmAbertura -> fmInicial) on one UI thread, once for all tests, on a fresh copy
' of the shipped arquivos/. Message boxes and input boxes are answered (closed, or given Respostas) and their texts
' kept in Mensagens.
Public Module Programa
    Public Mensagens As New List(Of String)
    ' Texts typed into the next input boxes, in order (OK); an input box with none left is closed (Cancel).
    Public Respostas As New Queue(Of String)
    Public Principal As LordaVio.fmInicial
    Private UI As Thread
    Private Ponte As Control
    Private Iniciado As Boolean
    Public Servidor As Process
    Public PastaServida As String = IO.Path.Combine(Application.StartupPath, "servidos")

    Public Sub Executar(acao As Action)
        Iniciar()
        Dim erro As Exception = Nothing
        Ponte.Invoke(Sub()
                         Try
                             acao()
                         Catch ex As Exception
                             erro = ex
                         End Try
                     End Sub)
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
    End Sub

    ' Opens a form as its menu item does and gives it.
    Public Function Abrir(Of T As Form)(menu As String) As T
        Principal.ItensMenu(menu, Color.Black)
        Return Principal.MdiChildren.OfType(Of T)().Last()
    End Function

    ' The lines of a combs/ file, without their quotes.
    Public Function Linhas(arquivo As String) As String()
        Return IO.File.ReadAllLines(DirCombs & arquivo).Select(Function(s) s.Trim(""""c)).ToArray()
    End Function

    ' Lets the UI process pending messages and timers for a while (forms that work from Load or timers).
    Public Sub Aguardar(ms As Integer)
        Dim fim = Now.AddMilliseconds(ms)
        Do While Now < fim
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Function Ultima() As String
        Return If(Mensagens.Count = 0, "", Mensagens(Mensagens.Count - 1))
    End Function

    Private Sub Iniciar()
        SyncLock Mensagens
            If Iniciado Then Exit Sub
            Iniciado = True
        End SyncLock
        Dim pronto As New ManualResetEvent(False)
        UI = New Thread(Sub()
                            CopiarArquivos()
                            IniciarServidor()
                            Ponte = New Control()
                            Ponte.CreateControl()
                            Dim t As New Windows.Forms.Timer With {.Interval = 100}
                            AddHandler t.Tick, AddressOf FecharDialogos
                            t.Start()
                            Dim abertura As New LordaVio.FmAbertura()
                            abertura.Show()
                            Dim limite = Now.AddSeconds(90)
                            Do While Principal Is Nothing AndAlso Now < limite
                                Application.DoEvents()
                                Thread.Sleep(10)
                                Principal = Application.OpenForms.OfType(Of LordaVio.fmInicial)().FirstOrDefault()
                            Loop
                            Aguardar(1500)
                            pronto.Set()
                            Application.Run()
                        End Sub)
        UI.IsBackground = True
        UI.SetApartmentState(ApartmentState.STA)
        UI.Start()
        pronto.WaitOne()
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf Encerrar
    End Sub

    ' When the tests are done, the main window is closed on its UI thread as a user closes it (its Closed handler
    ' ends the program: Application.Exit closes and disposes every form), so no finalizer disposes them at exit.
    Private Sub Encerrar(sender As Object, e As EventArgs)
        Try
            Ponte.BeginInvoke(Sub()
                                  If Principal IsNot Nothing AndAlso Not Principal.IsDisposed Then Principal.Close()
                                  Ponte.Dispose()
                                  Application.ExitThread()
                              End Sub)
            UI.Join(30000)
        Catch
        End Try
    End Sub

    ' A fresh database from the shipped script, the shipped files, and made-up draws for three lotteries.
    Private Sub CopiarArquivos()
        Dim origem = IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "001_LordaVio", "arquivos")
        Dim destino = IO.Path.Combine(Application.StartupPath, "arquivos")
        For Each pasta In {"arquivos", "combs", "filtros", "logs"}
            Dim p = IO.Path.Combine(Application.StartupPath, pasta)
            If IO.Directory.Exists(p) Then IO.Directory.Delete(p, True)
        Next
        IO.Directory.CreateDirectory(destino)
        For Each f In IO.Directory.GetFiles(origem, "*.arfl")
            IO.File.Copy(f, IO.Path.Combine(destino, IO.Path.GetFileName(f)))
        Next
        CriarBD.CriarBD.Criar(IO.Path.Combine(origem, "arfloterias.sql"), IO.Path.Combine(destino, "arfloterias.arfl"))
        IO.Directory.CreateDirectory(PastaServida)
        For Each d In {destino, PastaServida}
            EscreverSorteios(IO.Path.Combine(d, "lotofacil.arfl"), 25, 15, 5, 1)
            EscreverSorteios(IO.Path.Combine(d, "megasena.arfl"), 60, 6, 3, 2)
            EscreverSorteios(IO.Path.Combine(d, "lotomania.arfl"), 100, 20, 7, 3)
        Next
        IO.File.WriteAllText(IO.Path.Combine(PastaServida, "versao.txt"), "ARF2," & Application.ProductVersion & ",Nada de novo")
    End Sub

    ' The web services stand-in on a free local port, serving the made-up draws; the program is pointed at it.
    Private Sub IniciarServidor()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim porta = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Servidor = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(Application.StartupPath, "ServicoWeb.exe") & """ """ & PastaServida & """ " & porta) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Servidor.StandardOutput.ReadLine()
        Dim u = "http://127.0.0.1:" & porta
        SoftSiteUpdate = u & "/vrfUpdLinks?arf=2"
        SoftSiteVrfVersao = u & "/downloads/setup/versao.txt"
        SoftSiteAtivacao = u & "/vrfAtivacao?arf=2"
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Servidor.Kill()
    End Sub

    ' 40 draws in the results format: "conc","dd/MM/yyyy","sorted|","drawn order|","prizes|" (Lotomania writes 100 as 00).
    Public Sub EscreverSorteios(arquivo As String, total As Integer, sorteados As Integer, premios As Integer, semente As Integer)
        Dim r As New Random(semente), linhas As New List(Of String)
        For c = 1 To 40
            Dim nums = Enumerable.Range(1, total).OrderBy(Function(x) r.Next()).Take(sorteados).ToList()
            Dim f As Func(Of Integer, String) = Function(n) If(n = 100, "00", n.ToString("00")) & "|"
            Dim rateio = String.Concat(Enumerable.Range(1, premios).Select(Function(i) If(c Mod 4 = 0 AndAlso i = premios, "0", (i * 10 + c) & ",50") & "|"))
            linhas.Add(String.Format("""{0}"",""{1:dd/MM/yyyy}"",""{2}"",""{3}"",""{4}""", c, New Date(2024, 1, 1).AddDays(3 * c),
                                     String.Concat(nums.OrderBy(Function(n) If(n = 100, 0, n)).Select(f)), String.Concat(nums.Select(f)), rateio))
        Next
        IO.File.WriteAllLines(arquivo, linhas)
    End Sub

    ' Closes message boxes (Mono's MessageBoxForm) and VB input boxes, keeping their texts.
    Private Sub FecharDialogos(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim nome = f.GetType().Name
            If nome = "MessageBoxForm" Then
                Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Mensagens.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                Dim botoes = CType(f.GetType().GetField("msgbox_buttons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                f.DialogResult = If(botoes = MessageBoxButtons.YesNo OrElse botoes = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                f.Close()
            ElseIf TypeOf f Is ThreadExceptionDialog Then
                Mensagens.Add("Exceção: " & CType(f.GetType().GetField("e", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Exception).ToString())
                f.DialogResult = DialogResult.Ignore
                f.Close()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Modal Then
                Mensagens.Add("InputBox: " & f.Text)
                If Respostas.Count > 0 Then
                    f.Controls.OfType(Of TextBox)().First().Text = Respostas.Dequeue()
                    f.DialogResult = DialogResult.OK
                End If
                f.Close()
            End If
        Next
    End Sub
End Module
