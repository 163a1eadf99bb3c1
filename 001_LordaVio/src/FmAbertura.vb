Imports System.IO
Public Class FmAbertura
    Dim nC As Long = 0
    ''' <summary>
    ''' Set to True only once startup has fully succeeded, so the Closed handler can tell a finished
    ''' splash from one that was closed early.
    ''' </summary>
    Private Ok As Boolean = False

    ''' <summary>
    ''' Closing this form before Ok is set ends the whole application, so a failed or cancelled
    ''' startup never leaves the process running without a visible window.
    ''' </summary>
    Private Sub FmAbertura_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Ok = False Then
            Application.Exit()
        End If
    End Sub
    Private Sub FmAbertura_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Sets the process-wide protocol list used by ServicePointManager connections to TLS 1.2,
        ' 1.1 and 1.0 combined.
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12 Or Net.SecurityProtocolType.Tls11 Or Net.SecurityProtocolType.Tls
        Control.CheckForIllegalCrossThreadCalls = False
        SoftIcone = Icon
        lVersao.Text = "Versão: " & Windows.Forms.Application.ProductVersion
        ' Startup goes on only when SoftwareExecucao returns False. The real work is deferred to
        ' the timer tick so this form can be shown and painted first.
        If SoftwareExecucao() = False Then
            TempoInicio.Enabled = True
        Else
            Application.Exit()
        End If
        Text = SoftTitulo
    End Sub
    ''' <summary>
    ''' Runs once, because the timer is disabled on entry. Each step either advances lStatus or
    ''' exits the application, and the order matters: folders, registry, logs, connection, date,
    ''' config marker, schema, activation, then the first form.
    ''' </summary>
    Private Sub TempoInicio_Tick(sender As Object, e As EventArgs) Handles TempoInicio.Tick
        'Iniciando processos
        TempoInicio.Enabled = False
        lStatus.Text = "Iniciando processos"
        Application.DoEvents()
        ' Creates each working folder that is missing, so later deletes and file writes in these
        ' folders have a target.
        If Directory.Exists(DirCombs) = False Then MkDir(DirCombs)
        If Directory.Exists(DirFiltros) = False Then MkDir(DirFiltros)
        If Directory.Exists(DirArquivos) = False Then MkDir(DirArquivos)
        If Directory.Exists(DirLogs) = False Then MkDir(DirLogs)
        Try
            ' Registers a per-user open command for the ExtSoftware file type that starts this
            ' executable with the opened file as its first argument. That argument is read back
            ' below as GetCommandLineArgs(1). Any registry failure is treated as missing
            ' privileges and stops startup.
            Using kClasses As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes", True)
                Using kCmd As Microsoft.Win32.RegistryKey = kClasses.CreateSubKey(ExtSoftware & "\shell\open\command", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    kCmd.SetValue("", """" & Application.ExecutablePath & """ ""%1""")
                End Using
            End Using
            ' Stores the local folder and the running version under a VALTATRO key in the current
            ' user's Software hive.
            Using kSoft As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\", True)
                Using kVal As Microsoft.Win32.RegistryKey = kSoft.CreateSubKey("VALTATRO", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    kVal.SetValue("LD-ARFpg Loterias", DirLocal)
                    kVal.SetValue("VS-ARFpg Loterias", Windows.Forms.Application.ProductVersion)
                End Using
            End Using
            My.Computer.Registry.CurrentUser.Flush()
        Catch ex As Exception
            MsgBox("Você não possui privilégios suficiente em sua conta de usuário para rodar o programa. Entre em contato com o desenvolvedor informando o seguinte problema: " & vbNewLine & "ERRO: ADM-PRIV" & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SoftTitulo)
            Application.Exit()
            Exit Sub
        End Try
        Try
            ' Clears old log files with the software extension, and .inf files. Errors, such as no
            ' matching files, are ignored.
            Kill(DirLogs & "*" & ExtSoftware)
        Catch ex As Exception

        End Try
        Try
            Kill(DirLogs & "*" & ".inf")
        Catch ex As Exception

        End Try

        'Verificando conexão
        If TestarConexao(lStatus) = False Then
            Application.Exit()
            Exit Sub
        End If
        'Iniciando Banco de Dados geral
        lStatus.Text = "Váriavel de conexão geral iniciada"
        Application.DoEvents()
        ' Rebuilds the shared BancoDados with the ipConn that TestarConexao left behind after its
        ' successful attempt.
        BancoDados = New MileLio.BancoDados(CodSuporte, ipConn, DirLogs, True, 1)

        'Iniciando
        lStatus.Text = "Iniciando sistema"
        Application.DoEvents()
        Try
            ' Reads the stored date from row 1 of 4_confs. A failed read leaves DataHoje
            ' unchanged.
            DataHoje = BancoDados.PegarCampo("4_confs", "dDH", "*id_4_confs", CStr(1), -1, True, 1)
        Catch ex As Exception
        End Try
        ' Only moves the date forward. If the stored date is earlier than today it becomes today
        ' and is saved. If it is later than today, DataHoje keeps the stored value.
        If DataHoje.Date < Now.Date Then
            DataHoje = Now.Date
            BancoDados.AtualizarDados("4_confs", "dDH", DataHoje.Date, "*id_4_confs", CStr(1))
        End If

        Try
            ' A config file whose whole content equals the marker triggers Config, which resets
            ' and exits. A missing file throws, is ignored, and normal startup continues.
            If File.ReadAllText(String.Concat(DirLocal, "config")) = "<CHAVE_CONFIG>" Then
                Config()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        'Iniciando estrutura
        lStatus.Text = "Iniciando estrutura"
        Try
            ' Any schema update failure aborts startup, since the forms that follow depend on that
            ' structure.
            AtualizacaoInternaBD(lStatus)
        Catch ex As Exception
            MsgBox("Não foi possivel atualizar a estrutura do banco de dados." & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SoftTitulo)
            Application.Exit()
            Exit Sub
        End Try

        'Tudo dependent3e do software de alterações
        VerificarAtivacao()
        lStatus.Text = "Verificações finais"
        Application.DoEvents()
        ' Must be set before Me.Close below, otherwise the Closed handler would exit the
        ' application as well.
        Ok = True
        'FAlta apenas fechar esta tela, e iniciar o sistema :0
        If Ok = True Then
            Try
                ' With no argument, index 1 throws; the exception is ignored and CMDConfig keeps
                ' its previous value.
                If Environment.GetCommandLineArgs(1) = "CONFIG" Then CMDConfig = True
            Catch ex As Exception
            End Try
            'Iniciando formulario inicial
            Dim fmi As New fmInicial(0)
            fmi.Show()
            Refresh()

            Try
                ' Opens a file passed on the command line, for example through the registered
                ' association. This is skipped when there is no argument, when the argument is
                ' CONFIG, or when SoftCodigoX is -5. A file whose folder matches the filters
                ' folder opens in fm3_filtros; any other file opens in fm4_visualizar.
                If Not Environment.GetCommandLineArgs(1) = "" And Not Environment.GetCommandLineArgs(1) = "CONFIG" And Not SoftCodigoX = -5 Then
                    ' AdquirirChave returns a free slot index. The slot is filled in completely
                    ' before AtivarFormulario(N) shows it.
                    Dim N As Long = Formulario.AdquirirChave()
                    Formulario.Chave(N).Ativo = True
                    Formulario.Chave(N).InfC1 = System.IO.Path.GetFileName(System.IO.Path.GetFullPath(Environment.GetCommandLineArgs(1)))
                    If IO.Path.GetDirectoryName(Environment.GetCommandLineArgs(1)) = IO.Path.GetDirectoryName(DirFiltros.Replace("\", "/")) Then
                        Formulario.Chave(N).Formulario = New fm3_filtros(N)
                    Else
                        Formulario.Chave(N).Formulario = New fm4_visualizar(N)
                    End If
                    Formulario.Chave(N).Status = 1
                    Formulario.Chave(N).Operacao = MileLio.Formulario.TipoOperacao.Consultar
                    AtivarFormulario(N)
                End If
            Catch ex As Exception

            End Try

            ' fmInicial is already shown, so closing the splash with Ok set leaves the application
            ' running.
            Me.Close()
            Exit Sub
        Else
            TratarErro("Abertura: Erro desconhecido gerado no final do processo", Nothing)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Tries connection sources in turn. Conex 0 reads the encrypted ipconn file, Conex 1 uses the
    ''' default database in DirArquivos, and Conex 2 or more asks the user for a folder. A typed
    ''' folder resets Conex to 0, so if it fails the loop retries the default and then prompts
    ''' again. Only an empty answer returns False. Success means NomeTabelas returned a non-Nothing
    ''' list without throwing.
    ''' </summary>
    Public Function TestarConexao(ByVal Status As Label) As Boolean
        Dim hp As String = ""
        Dim Conex As Integer = -1
        Dim Campos() As String
        ' Database password for the Jet file. It must stay identical to Senha2 in ProcEspecial,
        ' which sets this same password on the file.
        Dim xxp As String = "safe" & ChrW(1) & "w" & vbLf & ChrW(4) & "h²!@""" & ChrW(1) & vbLf & ChrW(4) & "k°!r"
        Dim ArquivoBanco As String = "arfloterias" & ExtSoftware
        Status.Text = "Teste de conexão"
        Application.DoEvents()
        Do
            Conex += 1
            ' Cleared on each attempt, so a failed read of the ipconn file leaves no value from
            ' the previous attempt.
            ipConn = ""
            Select Case Conex
                Case 0
                    Try
                        hp = File.ReadAllText(DirArquivos & "ipconn" & ExtSoftware, System.Text.Encoding.Default)
                        hp = Criptografia.CDecriptar(hp, 1, False)
                        Campos = SepararMarcas(hp, VariantType.String)
                        ipConn = Campos(1)
                    Catch ex As Exception
                        ' A missing or unreadable ipconn file moves straight on to Conex 1.
                        Continue Do
                    End Try
                Case 1
                    Status.Text = "Erro de conexão... Teste"
                    Application.DoEvents()
                    ipConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & DirArquivos & ArquivoBanco & "';Persist Security Info=True;Jet OLEDB:Database Password='" & xxp & "'"
                Case Else
                    hp = InputBox(Prompt:="Entre com o diretório da pasta arquivos.", Title:=SoftTitulo, DefaultResponse:=DirArquivos)
                    If hp = "" Then
                        MsgBox("Não foi possivel conectar-se ao banco de dados.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SoftTitulo)
                        Return False
                    Else
                        Conex = 0
                        ipConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & Path.Combine(hp, ArquivoBanco) & "';Persist Security Info=True;Jet OLEDB:Database Password='" & xxp & "'"
                    End If
            End Select
            ' Each attempt replaces the shared BancoDados, so after the loop it holds the
            ' connection that worked.
            BancoDados = New MileLio.BancoDados(CodSuporte, ipConn, DirLogs, True, 1)
            Application.DoEvents()
            Try
                Dim Tabela() As String = BancoDados.NomeTabelas()
                If Tabela Is Nothing Then
                    Continue Do
                End If
            Catch ex As Exception
                Continue Do
            End Try
            Exit Do
        Loop
        Try
            ' Saves the working connection string followed by "|X|Y|Z|", encrypted with the same
            ' Criptografia parameters (1, False) used for reading. A write failure is ignored and
            ' the function still returns True.
            FileOpen(1, DirArquivos & "ipconn" & ExtSoftware, OpenMode.Output, OpenAccess.Write, OpenShare.LockWrite)
            Print(1, Criptografia.CEncriptar(ipConn & "|X|Y|Z|", 1, False))
            FileClose(1)
        Catch ex As Exception

        End Try
        Status.Text = "Testes concluidos"
        Application.DoEvents()
        Return True
    End Function
    ''' <summary>
    ''' SoftCodigoX starts at 0 and is lowered to an error code, or raised to a positive code, by
    ''' the checks below. The existing comment lists the meaning of each value.
    ''' </summary>
    Public Sub VerificarAtivacao()
        SoftCodigoX = 0
        Dim rsqs As String = BancoDados.PegarCampo("4_confs", "dCodigoX", "*id_4_confs", CStr(1), -1, True, 1)
        ' "confiG" is the marker Config writes. On the next start it is replaced with the encoded
        ' value -17.
        If rsqs = "confiG" Then
            BancoDados.AtualizarDados("4_confs", "dCodigoX", CriptoB64.BCodificar(CStr(-17)), "*id_4_confs", CStr(1))
        End If

        Try
            ' Reads and decodes three fields. If any of them fails, all three become "*" and
            ' SoftCodigoX becomes -1.
            SoftCodigoPC = CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoPC", "*id_4_confs", CStr(1), -1, True, 1))
            SoftCodigoPC_Nome = CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoA", "*id_4_confs", CStr(1), -1, True, 1))
            SoftCodigoPC_Estacao = CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoB", "*id_4_confs", CStr(1), -1, True, 1))
        Catch ex As Exception
            SoftCodigoPC = "*"
            SoftCodigoPC_Nome = "*"
            SoftCodigoPC_Estacao = "*"
            SoftCodigoX = -1
        End Try
        Try
            ' "*" skips the check. Otherwise the stored PC code must equal two CodigoSoftware
            ' results joined by "-", both computed from Estacao & "§" & Nome; a mismatch gives -2.
            If Not SoftCodigoPC = "*" Then
                If Not SoftCodigoPC = (ARFCS.CodigoSoftware(1, SoftCodigoPC_Estacao & "§" & SoftCodigoPC_Nome, 2) & "-" & ARFCS.CodigoSoftware(2, SoftCodigoPC_Estacao & "§" & SoftCodigoPC_Nome, 2)) Then
                    SoftCodigoX = -2
                End If
            End If
        Catch ex As Exception
            SoftCodigoX = -2
        End Try
        'SoftCodigoX = X: Código padrão, pois esta sem Código de ativação e não sendo igual a -3, -2 e -1
        'SoftCodigoX = 0: SoftCodigoPC possui codigo de software mas não possui código de ativação
        'SoftCodigoX = -1: SoftCodigoPC não possui codigo de software
        'SoftCodigoX = -2: Software Não identificado, pois não é o mesmo que esta armazenado SoftCodigoPC
        'SoftCodigoX = -3: Não identifica SoftCodigoAL
        Try
            SoftCodigoAL = CriptoB64.BDecodificar(BancoDados.PegarCampo("4_confs", "dCodigoAL", "*id_4_confs", CStr(1), -1, True, 1))

            Dim idUser1 As String = UCase(SoftCodigoPC_Nome(0) & SoftCodigoPC_Nome(SoftCodigoPC_Nome.IndexOf("@") - 1) & SoftCodigoPC_Nome(SoftCodigoPC_Nome.Length - 1))
            ' Accepts activation only while SoftCodigoX is still 0. AL must either equal
            ' CodigoAtivacao(SoftCodigoPC), or be 30 characters that start with "NA", carry a
            ' number of at least 2019 in positions 2 to 5, and hold idUser1 in positions 6 to 8.
            ' Non-numeric text in positions 2 to 5 throws and gives -3.
            If (SoftCodigoX = 0) And ((ARFCS.CodigoAtivacao(SoftCodigoPC) = SoftCodigoAL) OrElse ((SoftCodigoAL.Length = 30) And (SoftCodigoAL.Substring(0, 2) = "NA") And (SoftCodigoAL.Substring(2, 4) >= 2019) And (SoftCodigoAL.Substring(6, 3) = idUser1))) Then
                ' Concatenates the day of year and the year, for example day 5 gives "5" followed
                ' by the four-digit year. The result is always positive, so it never collides with
                ' the negative codes.
                SoftCodigoX = CLng(CStr(Now.DayOfYear) & CStr(Now.Year))
                SoftCodigoXT = SoftCodigoX
            End If
        Catch ex As Exception
            SoftCodigoX = -3
        End Try

    End Sub
    ''' <summary>
    ''' On Error Resume Next lets every step run even if an earlier one fails. Activation fields are
    ''' reset to an encoded "*" and dCodigoX is marked "confiG" for VerificarAtivacao to handle. The
    ''' marker file is deleted so the reset runs only once, working folders are emptied, and the
    ''' application exits.
    ''' </summary>
    Public Sub Config()
        On Error Resume Next
        BancoDados.AtualizarDados("4_confs", "dCodigoA", CriptoB64.BCodificar("*"), "*id_4_confs", CStr(1))
        BancoDados.AtualizarDados("4_confs", "dCodigoB", CriptoB64.BCodificar("*"), "*id_4_confs", CStr(1))
        BancoDados.AtualizarDados("4_confs", "dCodigoPC", CriptoB64.BCodificar("*"), "*id_4_confs", CStr(1))
        BancoDados.AtualizarDados("4_confs", "dCodigoAL", CriptoB64.BCodificar("*"), "*id_4_confs", CStr(1))
        BancoDados.AtualizarDados("4_confs", "dCodigoX", "confiG", "*id_4_confs", CStr(1))
        Kill(String.Concat(DirLocal, "config"))
        Kill(String.Concat(DirCombs, "*.*"))
        Kill(String.Concat(DirFiltros, "*.*"))
        Kill(String.Concat(DirLogs, "*.*"))
        MsgBox("CONFIG EXECUTADO", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SoftTitulo)
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Swaps the database file's password between the fixed password and a temporary one. ALTER
    ''' DATABASE PASSWORD takes the new password first and the old one second, and needs the
    ''' exclusive share mode set in the connection string. The Finally block closes the connection
    ''' even when the command fails. Any other Inf value does nothing.
    ''' </summary>
    Public Sub ProcEspecial(ByVal Inf As String)
        'Utilizando somente caso base de dados estiver corrompido.
        Dim Cnn As System.Data.OleDb.OleDbConnection
        Dim dbCom As System.Data.OleDb.OleDbCommand
        Dim xDirArquivoBanco As String = DirArquivos & "arfloterias" & ExtSoftware
        Dim Senha2 As String = "safe" & ChrW(1) & "w" & vbLf & ChrW(4) & "h²!@""" & ChrW(1) & vbLf & ChrW(4) & "k°!r"
        Select Case Inf
            ' Opens with the temporary password and sets the fixed one that TestarConexao expects.
            Case "CODIFICAR"
                'Codificar
                Cnn = New System.Data.OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & xDirArquivoBanco & "';Persist Security Info=True;Jet OLEDB:Database Password='<SENHA_TEMPORARIA>';Mode=Share Deny Read|Share Deny Write;"}
                With Cnn
                    .Open()
                    Try
                        dbCom = New System.Data.OleDb.OleDbCommand With {.Connection = Cnn, .CommandText = "ALTER DATABASE PASSWORD [" & Senha2 & "][<SENHA_TEMPORARIA>]"}
                        dbCom.ExecuteNonQuery()
                    Finally
                        .Close()
                    End Try
                End With
            ' The reverse of CODIFICAR: opens with the fixed password and sets the temporary one.
            Case "DESCODIFICAR"
                Cnn = New System.Data.OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & xDirArquivoBanco & "';Persist Security Info=True;Jet OLEDB:Database Password='" & Senha2 & "';Mode=Share Deny Read|Share Deny Write;"}
                With Cnn
                    .Open()
                    Try
                        dbCom = New System.Data.OleDb.OleDbCommand With {.Connection = Cnn, .CommandText = "ALTER DATABASE PASSWORD [<SENHA_TEMPORARIA>][" & Senha2 & "]"}
                        dbCom.ExecuteNonQuery()
                    Finally
                        .Close()
                    End Try
                End With
            ' Passes the background image in DirArquivos to EncriptarArquivo with True.
            Case "IMAGENS"
                'para quem quiser trocar a imagem feita a partir de um fundo bem claro. Utilizar quando necessário, só uma vez a cada modificação.
                EncriptarArquivo(DirArquivos & "fundo" & ExtImagens, True)
        End Select

    End Sub
End Class
