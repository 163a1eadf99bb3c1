Imports System.Diagnostics

' Runs LordaVio.exe as its own process (for the jobs that read the command line or end the program), from a copy of
' the program's output folder with the database the in-process start has already brought to version 23.
Public Class ProgramaExterno
    Implements IDisposable
    Public ReadOnly Pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "lordavio_" & Guid.NewGuid().ToString("N"))
    Private Processo As Process

    Public Sub New()
        Executar(Sub() Aguardar(10))
        Dim saida = IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "001_LordaVio", "src", "bin", "Debug", "net48")
        For Each sub_ In {"", "arquivos", "combs", "filtros", "logs"}
            IO.Directory.CreateDirectory(IO.Path.Combine(Pasta, sub_))
        Next
        For Each f In IO.Directory.GetFiles(saida)
            IO.File.Copy(f, IO.Path.Combine(Pasta, IO.Path.GetFileName(f)))
        Next
        For Each f In IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "arquivos"), "*.arfl")
            If Not {"arfloterias.arfl", "ipconn.arfl"}.Contains(IO.Path.GetFileName(f)) Then IO.File.Copy(f, IO.Path.Combine(Pasta, "arquivos", IO.Path.GetFileName(f)))
        Next
        ' The running program's database is in WAL mode: a consistent copy goes through SQLite's backup.
        Process.Start(New ProcessStartInfo("sqlite3", """" & IO.Path.Combine(Application.StartupPath, "arquivos", "arfloterias.arfl") &
                      """ "".backup '" & IO.Path.Combine(Pasta, "arquivos", "arfloterias.arfl") & "'""") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Public Sub Iniciar(Optional argumento As String = "")
        Dim si As New ProcessStartInfo("mono", """" & IO.Path.Combine(Pasta, "LordaVio.exe") & """ " & argumento) With {
            .UseShellExecute = False, .WorkingDirectory = Pasta}
        Processo = Process.Start(si)
    End Sub

    ' Waits until the condition holds (or the time runs out) and says whether it held.
    Public Function Esperar(condicao As Func(Of Boolean), segundos As Integer) As Boolean
        Dim fim = Now.AddSeconds(segundos)
        Do
            Try
                If condicao() Then Return True
            Catch
            End Try
            Threading.Thread.Sleep(500)
        Loop While Now < fim
        Return False
    End Function

    ' The names of the program's X windows (every control with a text is one under Mono).
    Public Function Janelas() As String
        Dim p = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return texto
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Processo IsNot Nothing AndAlso Not Processo.HasExited Then Processo.Kill()
            Processo?.WaitForExit(5000)
        Catch
        End Try
    End Sub
End Class
