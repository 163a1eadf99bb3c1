Imports System.Threading
Imports LordaVio.mdVariaveis

' Runs the program as its start does (FmAbertura -> fmInicial) on one UI thread, once for all tests, on a fresh copy
' of the shipped arquivos/. Message boxes and input boxes are answered (closed) and their texts kept in Mensagens.
Public Module Programa
    Public Mensagens As New List(Of String)
    Public Principal As LordaVio.fmInicial
    Private UI As Thread
    Private Ponte As Control
    Private Iniciado As Boolean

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
    End Sub

    Private Sub CopiarArquivos()
        Dim origem = IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "001_LordaVio", "src", "bin", "Debug", "net48", "arquivos")
        Dim destino = IO.Path.Combine(Application.StartupPath, "arquivos")
        For Each pasta In {"arquivos", "combs", "filtros", "logs"}
            Dim p = IO.Path.Combine(Application.StartupPath, pasta)
            If IO.Directory.Exists(p) Then IO.Directory.Delete(p, True)
        Next
        IO.Directory.CreateDirectory(destino)
        For Each f In IO.Directory.GetFiles(origem)
            IO.File.Copy(f, IO.Path.Combine(destino, IO.Path.GetFileName(f)))
        Next
    End Sub

    ' Closes message boxes (Mono's MessageBoxForm) and VB input boxes, keeping their texts.
    Private Sub FecharDialogos(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim nome = f.GetType().Name
            If nome = "MessageBoxForm" Then
                Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Mensagens.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                f.DialogResult = DialogResult.OK
                f.Close()
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Modal Then
                Mensagens.Add("InputBox: " & f.Text)
                f.Close()
            End If
        Next
    End Sub
End Module
