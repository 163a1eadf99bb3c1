' Build step: makes the shipped database (arquivos/arfloterias.arfl) from its plain SQL script. The empty file is
' created as MileLio's ConfBD does (ADOX.Catalog), and each statement goes through MileLio.BancoDados as the program
' sends it, so values are stored encrypted as the program stores them (the * columns plain).
Public Module CriarBD
    Function Main(args As String()) As Integer
        Return If(Criar(args(0), args(1)), 0, 1)
    End Function

    ' Makes a fresh copy of the database at Arquivo from the script Script (replacing any file there).
    Public Function Criar(Script As String, Arquivo As String) As Boolean
        Dim Conexao As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & IO.Path.GetFullPath(Arquivo) & "'"
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(Arquivo)))
        IO.File.Delete(Arquivo)
        Call New ADOX.Catalog().Create(Conexao)
        Dim BD As New MileLio.BancoDados("C0150a6cd9Zulu123Alfa987", Conexao, IO.Path.GetTempPath(), True)
        Dim Linhas = IO.File.ReadAllLines(Script).Where(Function(l) Not l.StartsWith("--"))
        For Each Cmd In String.Join(" ", Linhas).Split(";"c)
            If Cmd.Trim() = "" Then Continue For
            If Not BD.ExecutarComando(Cmd.Trim()) Then
                Console.Error.WriteLine("CriarBD: falhou: " & Cmd.Trim())
                Return False
            End If
        Next
        Return True
    End Function
End Module
