' MileLio's example: what a caller of the library does, in order, printing each result.
' Exemplo.exe <pasta> <texto>: the new database file goes in the folder; the text is encoded and decoded back.
Module Exemplo
    ' The library's verifier code, passed as LordaVio passes it (CodSuporte).
    Const Codigo As String = "C0150a6cd9Zulu123Alfa987"

    Sub Main(args As String())
        Dim Pasta As String = IO.Path.GetFullPath(args(0))
        Dim Texto As String = args(1)
        IO.Directory.CreateDirectory(Pasta)

        ' ConfBD: the connection text, and a new empty database file (the library shows its provider in a message box).
        Dim Conf As New MileLio.ConfBD()
        Conf.Servidor(Codigo, "localhost")
        Conf.Senha(Codigo, "exemplo")
        Console.WriteLine("ConfBD.StrConexao: " & Conf.StrConexao(Codigo))
        Dim Arquivo As String = IO.Path.Combine(Pasta, "exemplo.arfl")
        IO.File.Delete(Arquivo)
        Conf.CriarNovoArquivoDB(Codigo, Arquivo)
        Console.WriteLine("ConfBD.CriarNovoArquivoDB: " & Arquivo & " (existe: " & IO.File.Exists(Arquivo) & ")")

        ' BancoDados on that file: every value is stored encrypted, the fields marked * plain.
        Dim BD As New MileLio.BancoDados(Codigo, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & Arquivo & "'", Pasta, True, 1)
        Console.WriteLine("CriarTabela: " & BD.CriarTabela("exemplo", "id_exemplo", "Integer"))
        Console.WriteLine("CriarCampo status: " & BD.CriarCampo("exemplo", "status", "String"))
        Console.WriteLine("CriarCampo dNome: " & BD.CriarCampo("exemplo", "dNome", "String"))
        Console.WriteLine("InserirDados 1: " & BD.InserirDados("exemplo", "*id_exemplo, status, dNome", "1, '1', 'Quina'"))
        Console.WriteLine("InserirDados 2: " & BD.InserirDados("exemplo", "*id_exemplo, status, dNome", "2, '1', 'Lotofácil'"))
        Console.WriteLine("AtualizarDados 2: " & BD.AtualizarDados("exemplo", "dNome", "'Mega Sena'", "*id_exemplo", "2"))
        Console.WriteLine("PegarCampo dNome de 2: " & BD.PegarCampo("exemplo", "dNome", "*id_exemplo", "2"))
        Dim Linha As New MileLio.CamposDados(BD.LerDadosX1("SELECT * FROM [exemplo] ORDER BY id_exemplo ASC"), True)
        If Linha.LerDados() Then
            Console.WriteLine("CamposDados, 1ª linha: " & Linha.LerCampo("*id_exemplo") & ", " & Linha.LerCampo("status") & ", " & Linha.LerCampo("dNome"))
        End If
        Linha.Fechar()
        Console.WriteLine("TotalLinhas: " & BD.TotalLinhas("exemplo", ""))
        Console.WriteLine("ExcluirDados 1: " & BD.ExcluirDados("exemplo", "*id_exemplo", "1"))
        Console.WriteLine("TotalLinhas: " & BD.TotalLinhas("exemplo", ""))

        ' Criptografia and Base64: the text and back.
        Dim Cripto As New MileLio.Criptografia(Codigo)
        Dim Cifrado As String = Cripto.CEncriptar(Texto, 1, False)
        Console.WriteLine("Criptografia: " & Cifrado & " -> " & Cripto.CDecriptar(Cifrado, 1, False))
        Dim B64 As New MileLio.Base64(Codigo)
        Dim Codificado As String = B64.BCodificar(Texto)
        Console.WriteLine("Base64: " & Codificado & " -> " & B64.BDecodificar(Codificado))

        ' Formulario: two keys taken, the first freed.
        Dim Form As New MileLio.Formulario(Codigo)
        Dim A As Long = Form.AdquirirChave()
        Form.Chave(A).Ativo = True
        Dim B As Long = Form.AdquirirChave()
        Form.Chave(B).Ativo = True
        Console.WriteLine("Formulario: chaves " & A & " e " & B & " " & Form.StatusChaves())
        Form.DestruirChave(A)
        Console.WriteLine("Formulario: chave " & A & " livre " & Form.StatusChaves())
    End Sub
End Module
