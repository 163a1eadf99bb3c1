Imports System.Data.OleDb
Imports System.String
Imports MileLio.Criptografia

''' <summary>
''' Wraps OleDb access to a database behind a fixed pool of connection slots, and can encrypt the
''' literal values inside SQL text before it runs. Every public method first checks the Operacional
''' flag set by the constructor. It then takes a free slot from AdquirirConexao, builds the command
''' (rewritten by TratarLinha when encryption is on) and executes it. Afterwards it either releases
''' the slot through FecharConexao or leaves that to the caller when a reader or slot number is
''' returned. Conexao, Comando and Leitura are parallel arrays indexed by the same slot number.
''' Errors caught while opening, executing or reading the schema become return values (Nothing,
''' False, 0 or -1) plus a coded entry written by LogSuporte.
''' </summary>
Public Class BancoDados
  ''' <summary>
  ''' Highest slot index. The arrays below are declared with this bound, so they hold 61 elements,
  ''' but only slots 1 to 60 are ever scanned or closed and index 0 stays unused.
  ''' </summary>
  Private Const TotalConexoes As Long = 60&
  ''' <summary>
  ''' LogSuporte replaces the asterisk with an attempt counter, giving bds1.welderel, bds2.welderel
  ''' and so on.
  ''' </summary>
  Private Const ArqLog As String = "bds*.welderel"
  ''' <summary>
  ''' A single encryptor shared by all instances, built from the same CodPadrao that the constructor
  ''' compares against.
  ''' </summary>
  Private Shared Cripto As _
    Criptografia =
    New Criptografia( _
      CodPadrao)
  ''' <summary>
  ''' Set only when the constructor received the matching code. Every public method returns early
  ''' while it is False.
  ''' </summary>
  Private Operacional As Boolean
  ''' <summary>
  ''' Connections currently held in slots. It is raised when one opens and lowered each time
  ''' FecharConexao clears a slot that held a connection.
  ''' </summary>
  Private AbConexoes As Long
  ''' <summary>
  ''' Running count of connections ever opened. It is never decremented and is only reported by
  ''' StatusConexoes.
  ''' </summary>
  Private TAConexoes As Long
  ''' <summary>
  ''' Repeat count passed to CEncriptar whenever TratarLinha encrypts a value.
  ''' </summary>
  Private CriptoX As Long
  Private DirLog As String
  Private UsarCriptografia As Boolean
  Private strConn As String
  ''' <summary>
  ''' Slot n's command runs on Conexao(n) and its reader is Leitura(n), so the three arrays must
  ''' always be cleared together.
  ''' </summary>
  Private Conexao(TotalConexoes) As OleDbConnection
  Private Comando(TotalConexoes) As OleDbCommand
  Private Leitura(TotalConexoes) As OleDbDataReader
  Sub New(WELDERELCodigo As String, strConexao As String, DiretorioLog As String,
          Optional UtilizarCriptografia As Boolean = False,
          Optional XCriptografia As Long = 1&)
    ' Only an exact match with CodPadrao makes the instance usable. Otherwise nothing is stored,
    ' code 99 is logged and a warning box is shown.
    If WELDERELCodigo = CodPadrao Then
      Operacional = True
      strConn = strConexao
      UsarCriptografia = UtilizarCriptografia
      CriptoX = XCriptografia
      DirLog = DiretorioLog
      ' Guarantees a trailing separator so LogSuporte can append the file name directly, e.g.
      ' C:\logs becomes C:\logs\. The path must be non-empty, because Substring would otherwise be
      ' asked for position -1.
      If (DirLog.Substring(Len(DirLog) - 1, 1) <> "\") And _
        (DirLog.Substring(Len(DirLog) - 1, 1) <> "/") Then
        DirLog += "\"
      End If
    Else
      Operacional = False
      ' DirLog has not been assigned on this path, so the entry goes to a file named only by the
      ' pattern, relative to the current directory.
      Call LogSuporte(99&)
      MsgBox( _
             "Classe não iniciada, entre em contato com o desenvolvedor.",
        MsgBoxStyle.Exclamation, SoftTitulo)
    End If
  End Sub

  ''' <summary>
  ''' Example: with 3 slots in use and 17 connections opened since creation, this returns
  ''' [3..60]-(17 conx).
  ''' </summary>
  Function StatusConexoes() As String
    If Operacional Then
      Return "[" + CStr(AbConexoes) + ".." + CStr(TotalConexoes) + "]-(" + _
      CStr(TAConexoes) + " conx)"
    Else
      Return "!NÃO OPERACIONAL!"
    End If
  End Function

  ''' <summary>
  ''' Appends a timestamped, coded message to the first log file that can be opened. NE selects the
  ''' text, and any unknown code is logged as [00].
  ''' </summary>
  Private Sub LogSuporte(NE As Long)
    Dim Arq As String
    Dim NumArq As Integer
    Dim Contador As Integer
    Dim Log As String
    Dim Exp As System.Exception
    ' One file number is reserved up front and reused for every attempt below.
    NumArq = FreeFile()
    Log = "--- " + CStr(DateTime.Now()) + " ---" + vbCrLf
    Select Case NE
      Case 1
        Log += "[01] Limite de conexões excedido"
      Case 2
        Log += "[02] Objeto de leitura não pode ser aberto"
      Case 3
        Log += "[03] Execução de comando não foi bem sucedida"
      Case 4
        Log += "[04] Não foi possivel adquirir o nome das tabelas"
      Case 99
        Log += "[99] Banco de dados não operacional"
      Case Else
        Log += "[00] Erro não tratado"
    End Select
    Log += vbCrLf + vbCrLf
    ' Tries bds1 through bds100. A file locked by another writer makes FileOpen throw; Continue Do
    ' then jumps to the While test and the next counter is tried. The first successful write ends
    ' the loop, and if all 100 attempts fail the entry is dropped.
    Do
      Contador += 1
      Arq = Strings.Replace(ArqLog,
                    "*", CStr(Contador))
      Try
        FileOpen(NumArq, DirLog + Arq, OpenMode.Append, OpenAccess.Write, OpenShare.LockWrite)
        Print(NumArq, Log)
        FileClose(NumArq)
      Catch Exp
        Continue Do
      End Try
      Exit Do
    Loop While Contador < 100
  End Sub

  ''' <summary>
  ''' Rewrites a SQL statement so that the literal values it assigns or compares become quoted
  ''' encrypted text, keeping the rest of the statement intact. A column written with a leading
  ''' asterisk, such as *id, loses the asterisk and keeps its value as is. Only statements starting
  ''' with SELECT, DELETE, UPDATE or INSERT are rewritten; anything else comes back unchanged. The
  ''' input must be at least six characters long.
  ''' </summary>
  Private Function TratarLinha(SCmd As String) As String
    Dim Sintax As String
    Dim Buffer As String
    Dim Copiar As Boolean
    Dim Dados As String = ""
    Dim Maiusculas As String
    Dim LigadoQuotes As Boolean
    Dim BufferDados As String = ""
    Dim LDados(0) As Boolean
    Dim CDados As Long
    ' The first six characters pick the statement kind. From here on, Buffer accumulates the
    ' rewritten output.
    Sintax = SCmd.Substring(0, 6)
    Buffer = Sintax
    SCmd = SCmd.Substring(6)
    Maiusculas = UCase(SCmd)
    Select Case Sintax
      Case "SELECT",
           "DELETE"    '    select i,j from T_Teste where ...
        ' Everything up to and including the space after WHERE is copied verbatim, and the
        ' where-clause walker starting at Field3 then handles the conditions. Without WHERE the
        ' statement is returned unchanged.
        If InStr(Maiusculas, "WHERE") > 0 Then
          Maiusculas = UCase(SCmd)
          Buffer += SCmd.Substring(0, InStr(Maiusculas, " WHERE") + 6)
          SCmd = SCmd.Substring(InStr(Maiusculas, " WHERE") + 6)
          GoTo Field3
        Else
          Buffer += SCmd
          GoTo Field7
        End If
      ' Copies the text through the space after SET, then the column name up to the equals sign,
      ' then gathers the new value in BufferDados.
      Case "UPDATE"    '    update T_Teste set j='d' where i='w'
        If InStr(Maiusculas, "SET") > 0 Then
          Maiusculas = UCase(SCmd)
          Buffer += SCmd.Substring(0, InStr(Maiusculas, " SET") + 4)
          SCmd = SCmd.Substring(InStr(Maiusculas, " SET") + 4)
        End If
        Copiar = True
        ' The column name is copied up to and including '='. An asterisk in it clears Copiar, so
        ' the value that follows stays plain.
        Do While Len(SCmd) > 0
          Dados = SCmd.Substring(0, 1)
          If Dados = "*" Then Copiar = False Else Buffer += Dados
          SCmd = SCmd.Substring(1)
          If Dados = "=" Then Exit Do
        Loop
        BufferDados = ""
        LigadoQuotes = False
        ' Value characters are buffered while single quotes are tracked, so a space inside 'a b'
        ' is not a boundary. An unquoted space followed by WHERE ends the value: it is encrypted
        ' and written, and the conditions go to the where-clause walker.
        Do While Len(SCmd) > 0
          Dados = SCmd.Substring(0, 1)
          'Tratar quotes, que são as delimitações de dados em TSQL
          If Dados = "'" Then
            If LigadoQuotes Then
              LigadoQuotes = False
            Else
              LigadoQuotes = True
            End If
          End If
          BufferDados += Dados
          SCmd = SCmd.Substring(1)
          If Dados = " " And (Not LigadoQuotes) Then
            Maiusculas = UCase(SCmd)
            ' More than five characters must remain, so a WHERE at the very end is kept as part of
            ' the value.
            If Len(SCmd) > 5 Then
              If Maiusculas.Substring(0, 5) = "WHERE" Then
                If Copiar And (BufferDados <> "") Then
                  BufferDados = Strings.Trim(BufferDados)
                  ' Surrounding quotes are stripped before encrypting. For example, 'd' becomes d,
                  ' is encrypted, and is written back as a quoted string padded by one space on
                  ' each side.
                  If BufferDados.Substring(0, 1) = "'" Then
                    BufferDados = BufferDados.Substring(1)
                    BufferDados = BufferDados.Substring(0, Len(BufferDados) - 1)
                  End If
                  BufferDados = " '" + Cripto.CEncriptar(BufferDados, CriptoX, False) + "' "
                End If
                Buffer += BufferDados
                Buffer += SCmd.Substring(0, 5)
                SCmd = SCmd.Substring(5)
                Maiusculas = UCase(SCmd)
                GoTo Field3
              End If
            End If
          End If
        Loop
        ' No WHERE was found, so the whole remainder was the value and Field0 encrypts and appends
        ' it.
        GoTo Field0
      ' Example: for INSERT INTO T (*id, nome) VALUES (7, 'Ana'), the text through the first
      ' parenthesis is copied. The column pass records LDados(1)=False and LDados(2)=True and
      ' drops the asterisk. The text up to the second parenthesis is copied, and the value pass
      ' writes 7 unchanged and replaces 'Ana' with its encrypted form.
      Case "INSERT"
        If InStr(Maiusculas, "(") > 0 Then
          'insert into T_Teste (i,j) values (valor, valor)
          Buffer += SCmd.Substring(0, InStr(SCmd, "("))
          SCmd = SCmd.Substring(InStr(SCmd, "("))
        End If
        Do While Len(SCmd) > 0
          Do While Len(SCmd) > 0
            Copiar = True
            ' Reads one column name up to its comma or closing parenthesis. LDados is 1-based and
            ' records, per column, whether its value should be encrypted.
            Do While Len(SCmd) > 0
              Dados = SCmd.Substring(0, 1)
              If Dados = "*" Then Copiar = False Else Buffer += Dados
              SCmd = SCmd.Substring(1)
              If Dados = "," Or Dados = ")" Then Exit Do
            Loop
            CDados += 1
            ReDim Preserve LDados(CDados)
            LDados(CDados) = Copiar
            If Dados = ")" Then Exit Do
          Loop
          ' Copies the text between the column list and the values list, up to and including the
          ' next parenthesis.
          If Len(SCmd) > 7 Then
            Buffer += SCmd.Substring(0,
                                     InStr(SCmd, "("))
            SCmd = SCmd.Substring(InStr(SCmd, "("))
          End If
          CDados = 0 : BufferDados = "" : LigadoQuotes = False
          Do While Len(SCmd) > 0
            Do While Len(SCmd) > 0
              Dados = SCmd.Substring(0, 1)
              If Dados = "'" Then
                If LigadoQuotes Then
                  LigadoQuotes = False
                Else
                  LigadoQuotes = True
                End If
              End If
              ' Commas and the closing parenthesis split values only outside quotes, so 'a,b'
              ' stays one value. The n-th value uses the flag of the n-th column, and an empty
              ' value is written without encryption.
              If (Not LigadoQuotes) And (Dados = "," Or Dados = ")") Then
                CDados += 1
                If LDados(CDados) Then
                  BufferDados = Strings.Trim(BufferDados)
                  If BufferDados <> "" Then
                    If BufferDados.Substring(0, 1) = "'" Then
                      BufferDados = BufferDados.Substring(1)
                      BufferDados = BufferDados.Substring(0, Len(BufferDados) - 1)
                    End If
                    BufferDados = " '" + Cripto.CEncriptar(BufferDados, CriptoX, False) + "' "
                  End If
                End If
                Buffer += BufferDados
                Buffer += Dados
                BufferDados = ""
              Else
                BufferDados += Dados
              End If
              SCmd = SCmd.Substring(1)
              If Dados = ")" Then Exit Do
            Loop
          Loop
        Loop
        GoTo Field7
      Case Else
        Buffer = Sintax + SCmd
        GoTo Field7
    End Select
' Where-clause walker. For SELECT a FROM T WHERE *id = 5 AND nome = 'x', it produces id = 5
' unchanged and nome = followed by the encrypted x in quotes, one condition per pass.
Field3:
    GoTo Field4
Field1:
    ' Copies a column name and its comparison operator to Buffer. It stops at the first character
    ' after a run of operator characters such as =, <> or !=, and an asterisk clears Copiar
    ' instead of being copied.
    LigadoQuotes = False
    Copiar = True
Field6:
    Dados = SCmd.Substring(0, 1)
    If LigadoQuotes And
       (Dados <> "<" And Dados <> ">" And Dados <> "=" And
        Dados <> "!") Then GoTo Field5
    If Dados = "*" Then Copiar = False Else Buffer += Dados
    SCmd = SCmd.Substring(1)
    If Dados = "<" Or Dados = ">" Or
       Dados = "=" Or Dados = "!" Then _
      LigadoQuotes = True
    If Len(SCmd) > 0 Then GoTo Field6
Field5:
    BufferDados = ""
    LigadoQuotes = False
    If Len(SCmd) = 0 Then GoTo Field0
' Gathers the compared value until an AND or OR keyword surrounded by spaces, or a closing
' parenthesis, is reached. These are left in SCmd, so the next Field1 pass copies them to Buffer.
Field2:
    Maiusculas = UCase(SCmd)
    Dados = SCmd.Substring(0, 1)
    ' The length check keeps both the five-character and the four-character peeks inside the
    ' string.
    If Len(SCmd) > 5 Then
      If Maiusculas.Substring(0, 5) = " AND " Or
         Maiusculas.Substring(0, 4) = " OR " Then
        LigadoQuotes = True
      End If
    End If
    If Dados = ")" Then
      LigadoQuotes = True
    Else
      If Not LigadoQuotes Then
        BufferDados += Dados
        SCmd = SCmd.Substring(1)
      End If
    End If
    If LigadoQuotes And _
      (Dados = " " Or Dados = ")") Then _
      GoTo Field0
    If Len(SCmd) > 0 Then GoTo Field2
Field0:
    ' Encrypts the gathered value unless an asterisk was seen in its column, using the same
    ' unquote-encrypt-requote steps as the UPDATE and INSERT branches.
    If Copiar And (BufferDados <> "") Then
      BufferDados = Strings.Trim(BufferDados)
      If BufferDados.Substring(0, 1) = "'" Then
        BufferDados = BufferDados.Substring(1)
        BufferDados = BufferDados.Substring(0, Len(BufferDados) - 1)
      End If
      BufferDados = " '" + Cripto.CEncriptar(BufferDados, CriptoX, False) + "' "
    End If
    Buffer += BufferDados
Field4:
    ' Loops back while text remains, handling one condition per pass.
    If Len(SCmd) > 0 Then GoTo Field1
Field7:

    Return Buffer
  End Function

  ''' <summary>
  ''' Returns a slot from 1 to 60 holding a newly opened connection, or -1. A slot counts as free
  ''' when it is empty, its connection is closed, or its reader has been closed. A reader handed out
  ''' by LerDadosX1 therefore keeps its slot until the caller closes it. A reclaimed slot is cleared
  ''' by FecharConexao before reuse.
  ''' </summary>
  Private Function AdquirirConexao() As Long
    Dim Ac As Long
    Dim Cx As Long
    Dim Tentativas As Long
    Dim Exp As Exception
    Do

      Ac = -1 : Cx = 1

      Do
        If Conexao(Cx) Is Nothing Then
          Ac = Cx : Exit Do
        Else
          'Se o DBConnection estiver fechado, destruí-lo
          If Conexao(Cx).State = ConnectionState.Closed Then
            Call FecharConexao(Cx)
            Ac = Cx : Exit Do
          Else
            'o DBReader Leitura deve estar desconectado ou nulo
            If Leitura(Cx) IsNot Nothing Then
              If Leitura(Cx).IsClosed Then
                Call FecharConexao(Cx)
                Ac = Cx : Exit Do
              End If
            End If
          End If
        End If
        Cx += 1
      Loop While Cx <= TotalConexoes

      ' A full scan that finds no free slot is repeated at once, up to four scans in total.
      Tentativas += 1
      If (Ac = -1) And (Tentativas <= 3) Then Continue Do
      If Ac = -1 Then Exit Do
      Try
        Conexao(Ac) = New OleDbConnection(strConn)
        Conexao(Ac).Open()
        AbConexoes += 1 : TAConexoes += 1
      Catch Exp
        Conexao(Ac) = Nothing
        ' A failed Open counts twice (here and after the scan), so at most two opening attempts
        ' are made before -1 is returned.
        Tentativas += 1
        If (Tentativas <= 3) Then Continue Do
        Ac = -1
      End Try
      Exit Do

    Loop While True

    Return Ac
  End Function

  ''' <summary>
  ''' Closes and clears slot Z, or every slot when Suicidio is True, in which case Z is ignored.
  ''' Each close runs in its own empty Try so a missing reader or command does not stop the others.
  ''' AbConexoes drops by one for each slot that held a connection.
  ''' </summary>
  Private Sub FecharConexao(Z As Long, Optional Suicidio As Boolean = False)
    Dim Cx As Long
    Dim Exc1 As Exception
    Dim Exc2 As Exception
    Dim Exc3 As Exception
    'Destruir todas as conexões
    If Suicidio Then
      Cx = 1
      Do
        If Not Conexao(Cx) Is Nothing Then
          Try
            Conexao(Cx).Close()
          Catch Exc1
          End Try
          Try
            Leitura(Cx).Close()
          Catch Exc2
          End Try
          Try
            Comando(Cx).Cancel()
          Catch Exc3
          End Try
          Conexao(Cx) = Nothing
          Comando(Cx) = Nothing
          Leitura(Cx) = Nothing
          AbConexoes -= 1
        End If
        Cx += 1
      Loop While Cx <= TotalConexoes
    Else
      If Not Conexao(Z) Is Nothing Then
        Try
          Conexao(Z).Close()
        Catch Exc1
        End Try
        Try
          Leitura(Z).Close()
        Catch Exc2
        End Try
        Try
          Comando(Z).Cancel()
        Catch Exc3
        End Try
        Conexao(Z) = Nothing
        Comando(Z) = Nothing
        Leitura(Z) = Nothing
        AbConexoes -= 1
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns the open reader itself. Its slot stays occupied until the caller closes that reader,
  ''' after which AdquirirConexao reclaims it. Returns Nothing when the instance is unusable, when
  ''' no slot is free (logged as 1) or when execution fails (slot released, logged as 2).
  ''' </summary>
  Function LerDadosX1(strCmd As String) As OleDbDataReader
    Dim NumCon As Long
    Dim Exp As System.Exception
    If Not Operacional Then Return Nothing
    NumCon = AdquirirConexao()
    If NumCon = -1 Then
      Call LogSuporte(1&)
      Return Nothing
    End If

    If UsarCriptografia Then strCmd = TratarLinha(strCmd)
    Try
      Comando(NumCon) =
        New OleDbCommand(strCmd, Conexao(NumCon))
      Leitura(NumCon) = Comando(NumCon).ExecuteReader
      LerDadosX1 = Leitura(NumCon)
    Catch Exp
      Call FecharConexao(NumCon)
      LerDadosX1 = Nothing
      Call LogSuporte(2&)
    End Try
  End Function

  ''' <summary>
  ''' Like LerDadosX1 but returns the slot number instead, so the caller reads Leitura(slot) and
  ''' must call FecharConexao itself. Returns -1 on failure and 0 when the instance is not
  ''' operational.
  ''' </summary>
  Function LerDadosX2(strCmd As String) As Long
    Dim NumCon As Long
    Dim Exp As System.Exception
    If Not Operacional Then Return 0
    NumCon = AdquirirConexao()
    If NumCon = -1 Then
      Call LogSuporte(1&)
      Return -1
    End If

    If UsarCriptografia Then strCmd = TratarLinha(strCmd)
    Try
      Comando(NumCon) =
        New OleDbCommand(strCmd, Conexao(NumCon))
      Leitura(NumCon) = Comando(NumCon).ExecuteReader
      LerDadosX2 = NumCon
    Catch Exp
      Call FecharConexao(NumCon)
      LerDadosX2 = -1
      Call LogSuporte(2&)
    End Try
  End Function

  ''' <summary>
  ''' Runs a statement that returns no reader and releases its slot on both the success and the
  ''' failure path. IndCripto matters only when encryption is enabled: passing False sends the text
  ''' untouched, which the schema and database helpers use.
  ''' </summary>
  Function ExecutarComando(strCmd As String, _
                           Optional IndCripto As Boolean = True) As Boolean
    Dim NumCon As Long
    Dim Exp As System.Exception
    If Not Operacional Then Return False
    NumCon = AdquirirConexao()
    If NumCon = -1 Then
      Call LogSuporte(1&)
      Return False
    End If

    If UsarCriptografia Then
      If Not IndCripto Then
        IndCripto = False
      Else
        IndCripto = True
      End If
      If IndCripto Then strCmd = TratarLinha(strCmd)
    End If

    Try
      Comando(NumCon) =
        New OleDbCommand(strCmd, Conexao(NumCon))
      Comando(NumCon).ExecuteNonQuery()
      ExecutarComando = True
    Catch Exp
      ExecutarComando = False
      Call LogSuporte(3&)
    End Try
    Call FecharConexao(NumCon)

  End Function

  ''' <summary>
  ''' Existence is inferred from whether the SELECT runs without an exception; no rows are read.
  ''' </summary>
  Function VerfExistencia(Tabela As String, _
                          Optional Campo As String = "*") As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "SELECT " + Campo + " FROM [" + Tabela + "]"
    Rest = ExecutarComando(Cmd, True)
    Return Rest
  End Function

  ''' <summary>
  ''' Campos and Valores are inserted verbatim. A leading asterisk on a column in Campos keeps its
  ''' value unencrypted when TratarLinha runs.
  ''' </summary>
  Function InserirDados(Tabela As String, Campos As String, Valores As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "INSERT INTO [" + Tabela + "] (" + Campos + ") VALUES (" + Valores + ")"
    Rest = ExecutarComando(Cmd)
    Return Rest
  End Function

  Function ExcluirDados(Tabela As String, Campo As String, Valor As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    ' Asterisks choose the filter. Both give no WHERE; Campo alone makes Valor a raw condition;
    ' otherwise the filter is (Campo = Valor), e.g. (nome = 'x').
    If (Campo = "*") And (Valor = "*") Then
      Cmd = "DELETE FROM [" + Tabela + "]"
    ElseIf Campo = "*" Then
      Cmd = "DELETE FROM [" + Tabela + "] WHERE " + Valor
    Else
      Cmd = "DELETE FROM [" + Tabela + "] WHERE (" + Campo + " = " + Valor + ")"
    End If
    Rest = ExecutarComando(Cmd)
    Return Rest
  End Function


  Function AtualizarDados(Tabela As String, Campo As String,
                          Valor As String, RefCampo As String,
                          RefValor As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    ' Same asterisk convention as ExcluirDados, except that the unfiltered case still restricts
    ' the update to rows whose status is not an empty string, so the table needs a status column.
    If (RefCampo = "*") And (RefValor = "*") Then
      Cmd = "UPDATE [" + Tabela + "] SET " + _
            Campo + " = " + Valor +
            " WHERE (status <> '')"
    ElseIf RefCampo = "*" Then
      Cmd = "UPDATE [" + Tabela + "] SET " + _
            Campo + " = " + Valor +
            " WHERE " + RefValor
    Else
      ' CriptoMassa passes RefCampo as *id, which is not equal to *, so it lands here as WHERE
      ' (*id = 5) and TratarLinha leaves the id value plain.
      Cmd = "UPDATE [" + Tabela + "] SET " + _
            Campo + " = " + Valor +
            " WHERE (" + RefCampo + " = " + RefValor + ")"
    End If
    Rest = ExecutarComando(Cmd)
    Return Rest
  End Function


  Function ExcluirTabela(Tabela As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "DROP TABLE [" + Tabela + "]"
    ' Encryption is bypassed for structural statements like this one, so table and column names
    ' reach the server as written.
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function RenomearTabela(Tabela As String, NovoNome As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    ' sp_rename and sp_renamedb are SQL Server system procedures, so these helpers depend on a SQL
    ' Server provider behind the OleDb connection.
    Cmd = "sp_rename [" + Tabela + "], '" + _
          NovoNome + "'"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function CriarTabela(Tabela As String, CampoInicial As String, Tipo As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    '    CREATE TABLE T_Teste1 (campo1 campo2)
    Cmd = "CREATE TABLE [" + Tabela + "] (" + _
          CampoInicial + " " + Tipo + ")"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function ExcluirCampo(Tabela As String, Campo As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "ALTER TABLE [" + Tabela +
          "] DROP COLUMN " + Campo
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function RenomearCampo(Tabela As String, Campo As String,
                         NovoNome As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "sp_rename '[" + Tabela + "].[" +
          Campo + "]', '" +
          NovoNome + "', 'COLUMN'"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function RecortarCampo(Tabela As String, Campo As String,
                         NovoCampo As String, NovoTipo As String) As Boolean
    'esta função cria um novo campo
    'transfere o conteudo do antigo pra ele, exclui
    '  o antigo e retorna. no novo campo o nome vai em [].
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    ' CriarCampo's result is not checked. The old column is dropped only after a successful copy,
    ' and the copy's result is what gets returned.
    Call CriarCampo(Tabela, NovoCampo, NovoTipo)
    Cmd = "UPDATE [" + Tabela + "] SET " +
            NovoCampo + " = " + Campo
    Rest = ExecutarComando(Cmd, False)
    If Rest Then Call ExcluirCampo(Tabela, Campo)
    Return Rest
  End Function

  Function CriarCampo(Tabela As String, Campo As String, Tipo As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "ALTER TABLE [" + Tabela +
          "] ADD " + Campo + " " + Tipo
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function AlterarCampo(Tabela As String, Campo As String, Tipo As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "ALTER TABLE [" + Tabela +
          "] ALTER COLUMN [" + Campo + "] " + Tipo
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function ExcluirBancoDados(BancoDados As String) As Boolean
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "DROP DATABASE " + BancoDados
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function RenomearBancoDados(BancoDados As String, NovoNome As String) As Boolean
    '    sp_renamedb 'old', 'new'
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "sp_renamedb '" + BancoDados +
          "', '" + NovoNome + "'"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function AnexarBancoDados(BancoDados As String, Arquivo As String) As Boolean
    'O arquivo defeve ser Y:\teste\teste.mdf
    'exemplo
    '    CREATE DATABASE Teste ON PRIMARY _
    '    (FILENAME = 'Y:\teste\teste.mdf')FOR ATTACH'
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "CREATE DATABASE " +
          BancoDados + " ON PRIMARY (FILENAME = '" +
         Arquivo + "') FOR ATTACH"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function CriarBancoDados(BancoDados As String, Arquivo As String) As Boolean
    '    CREATE DATABASE Teste ON PRIMARY _
    '    (FILENAME = 'Y:\teste\teste.mdf')
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    Cmd = "CREATE DATABASE " + BancoDados +
          " ON PRIMARY (FILENAME = '" + Arquivo + "')"
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  Function CopiarTabela(oBD As String, oTabela As String,
                        dBD As String, dTabela As String) As Boolean
    '    Into     From     Where
    '    INSERT INTO \dest\Teste.dbo.T_Teste (CampoTExt, CampoInt) _
    '    SELECT CampoTExt, CampoInt FROM \origem\Teste.dbo.T_Teste
    'INSERT INTO \dest\Teste.dbo.T_Teste SELECT * FROM \origem\Teste.dbo.T_Teste
    'para verificar e extrair a string
    Dim Rest As Boolean
    Dim Cmd As String
    If Not Operacional Then Return False
    ' Both databases are addressed through the dbo schema. The destination table is bracketed,
    ' while the source table name is used as given.
    Cmd = "INSERT INTO " + dBD + ".dbo.[" + dTabela +
          "] SELECT * FROM " + oBD + ".dbo." + oTabela
    Rest = ExecutarComando(Cmd, False)
    Return Rest
  End Function

  ''' <summary>
  ''' Lists table names from the OleDb schema, filtered to type TABLE. The four restriction slots
  ''' are catalog, schema, table name and type, and DBNull means no filter.
  ''' </summary>
  Function NomeTabelas() As String()
    Dim Schema As DataTable
    Dim NumConexao As Long
    Dim Restricao(3) As Object
    Dim NumCampos As Long
    Dim Tabelas() As String
    Dim Exc As System.Exception
    If Not Operacional Then Return Nothing
    Restricao(0) = DBNull.Value
    Restricao(1) = DBNull.Value
    Restricao(2) = DBNull.Value
    Restricao(3) = "TABLE"
    ' With no tables, the result is a one-element array whose entry is Nothing. On a schema error
    ' it is Nothing and code 4 is logged.
    ReDim Tabelas(0)
    NumConexao = AdquirirConexao()
    If NumConexao = -1 Then
      Call LogSuporte(1&)
      Return Nothing
    End If
    Try
      Schema =
        Conexao(NumConexao).
        GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
                            Restricao)
      If Schema.Rows.Count - 1 > -1 Then
        ReDim Tabelas(Schema.Rows.Count - 1)
        For NumCampos = 0 To Schema.Rows.Count - 1
          Tabelas(NumCampos) =
            Schema.Rows(NumCampos)("TABLE_NAME").ToString
        Next
      End If
    Catch Exc
      Tabelas = Nothing
      Call LogSuporte(4&)

    End Try
    ' The slot is released on both the success and the error path.
    Call FecharConexao(NumConexao)
    Return Tabelas
  End Function

  ''' <summary>
  ''' Returns the requested field from the first row that passes the status test, or an empty string
  ''' when no row does (Nothing when not operational). IndCripto stays True unless the caller passes
  ''' False while encryption is enabled.
  ''' </summary>
  Function PegarCampo(Tabela As String, Campo As String, RefCampo As String, _
                      RefValor As String, Optional Status As Long = -1, _
                      Optional IndCripto As Boolean = True, _
                      Optional IndXVezes As Long = 1) As String
    Dim Dados As CamposDados
    Dim NumCon As Long
    Dim Restricao As String
    Dim St1 As String
    Dim cv As String
    Dim dv As String
    Dim st2 As String
    If Not Operacional Then Return Nothing
    PegarCampo = ""
    If Not IndCripto And UsarCriptografia Then
      IndCripto = False
    Else
      IndCripto = True
    End If
    If RefCampo = "*" Then
      Restricao = "SELECT status, " + Campo + " FROM [" + _
      Tabela + "] WHERE " + RefValor
    Else
      Restricao = "SELECT status, " + Campo + " FROM [" + _
      Tabela + "] WHERE (" + RefCampo + " = " + RefValor + ")"
    End If

    ' The query always selects status alongside Campo so that the filter below can test it.
    NumCon = LerDadosX2(Restricao)
    If NumCon > -1 Then
      Dados = New CamposDados(Leitura(NumCon), True)
      Do While Dados.LerDados
        st2 = CStr(Dados.LerCampo("*status", 1))
        St1 = CStr(Dados.LerCampo("status", 1))
        cv = Cripto.CEncriptar("1", IndXVezes, False)
        dv = Cripto.CDecriptar("1", IndXVezes, False)
        ' Status -1 accepts any row. Otherwise the row's status, in both its plain and
        ' asterisk-prefixed readings, is compared to the number, and a status equal to the
        ' encrypted or decrypted form of "1" is accepted too.
        If (Status = -1) Or (st2 = CStr(Status)) Or (St1 = CStr(Status)) _
          Or (St1 = cv) Or (St1 = dv) Then
          If IndCripto Then
            PegarCampo = CStr(Dados.LerCampo(Campo, 1))
          Else
            PegarCampo = CStr(Dados.LerCampo("*" + Campo, 1))
          End If
          Exit Do
        End If
      Loop
      Dados.Fechar()
      FecharConexao(NumCon)
    End If
  End Function

  ''' <summary>
  ''' Returns the largest IDTabela value by reading only the first row of a descending sort. Any
  ''' read or conversion error yields 0, as does an unusable instance.
  ''' </summary>
  Function PegarID(Tabela As String, IDTabela As String) As Long
    Dim Dados As CamposDados
    Dim NumCon As Long
    Dim Exc As Exception
    Dim Restricao As String
    If Not Operacional Then Return Nothing
    Restricao = "SELECT " + IDTabela + " FROM [" + Tabela +
                "] ORDER BY " + IDTabela + " DESC"
    NumCon = LerDadosX2(Restricao)
    If NumCon > -1 Then
      Dados = New CamposDados(Leitura(NumCon), True)
      Try
        Dados.LerDados()
        PegarID = CLng(Dados.LerCampo("*" + IDTabela, 1))
      Catch Exc
        PegarID = 0
      End Try
      Dados.Fechar()
      FecharConexao(NumCon)
    End If
  End Function

  ''' <summary>
  ''' Counts rows with COUNT(*) AS TOTAL. An empty or asterisk RefAvn counts the whole table;
  ''' anything else is used as a raw WHERE condition. Errors yield 0.
  ''' </summary>
  Function TotalLinhas(Tabela As String, RefAvn As String) As Long
    Dim Dados As CamposDados
    Dim NumCon As Long
    Dim RV As Long
    Dim Exc As Exception
    Dim Restricao As String
    If Not Operacional Then Return Nothing
    If (RefAvn = "") Or (RefAvn = "*") Then
      Restricao = "SELECT COUNT(*) AS TOTAL FROM [" + Tabela + "]"
    Else
      Restricao = "SELECT COUNT(*) AS TOTAL FROM [" + Tabela +
                "] WHERE " + RefAvn
    End If
    NumCon = LerDadosX2(Restricao)
    If NumCon > -1 Then
      Dados = New CamposDados(Leitura(NumCon), True)
      Try
        Dados.LerDados()
        RV = CLng(Dados.LerCampo("*TOTAL", 1))
      Catch Exc
        RV = 0
      End Try
      Dados.Fechar()
      FecharConexao(NumCon)
    End If
    TotalLinhas = RV
  End Function

  ''' <summary>
  ''' Encrypts or decrypts Campo in every row, walking rows by ascending IDTabela and writing each
  ''' result back by id. The reader holds its slot during the loop, so each update needs a second
  ''' free slot. The first failed update stops the loop and returns False; an empty result leaves
  ''' True.
  ''' </summary>
  Function CriptoMassa(Tabela As String, IDTabela As String, Campo As String,
                       Encriptar As Boolean, Optional XVezes As Long = 1) As Boolean
    Dim Dados As CamposDados
    Dim NumCon As Long
    Dim Restricao As String
    Dim AC As String
    If Not Operacional Then Return False
    CriptoMassa = True
    Restricao = "SELECT " + IDTabela + "," + Campo + " FROM [" + Tabela +
                "] ORDER BY " + IDTabela + " ASC"
    NumCon = LerDadosX2(Restricao)
    If NumCon > -1 Then
      Dados = New CamposDados(Leitura(NumCon), True)
      Do While Dados.LerDados
        AC = CStr(Dados.LerCampo(Campo, 1))
        If Encriptar Then
          AC = Cripto.CEncriptar(AC, XVezes, False)
        Else
          AC = Cripto.CDecriptar(AC, XVezes, False)
        End If
        ' Passing *IDTabela as RefCampo builds WHERE (*id = n), so TratarLinha matches the row on
        ' the plain id value.
        CriptoMassa = AtualizarDados(Tabela, Campo, "'" + AC + "'", "*" + IDTabela,
                                     CStr(Dados.LerCampo("*" + IDTabela, 1)))
        If Not CriptoMassa Then Exit Do
      Loop
      Dados.Fechar()
      FecharConexao(NumCon)
    End If
  End Function
End Class
