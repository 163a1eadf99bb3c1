Public Enum XEM_Providers
  ACE_OLEDB_12 = 0
End Enum
Public Enum XEM_TipoS
  DBSQLServer = 0
End Enum
Public Class ConfBD
  Private m_Provider As String = ""
  Private m_Server As String = "servidor"
  Private m_Login As String = "Login"
  Private m_Senha As String = "<SENHA>"
  Private m_DBFile As String = ""
  Private m_DB As Boolean = True
  Public Function StrConexao(Cod As String) As String
    'Retorna a string de conexão deste provider
    'Digite o cod do provider necessário, entre aspas.
    If Cod <> CodPadrao Then
      MsgBox( _
             "Objeto não iniciado contate o desenvolvedor.",
        vbExclamation Or vbOKOnly)
      Return ""
    End If
    StrConexao = "["
    StrConexao += m_Provider
    StrConexao += "][" + m_DBFile + "]("
    'Propriedades
    If m_DB Then
      StrConexao += "Servidor=" + m_Server + ";"
      StrConexao += "Login=" + m_Login + ";"
      StrConexao += "Senha=" + m_Senha + ")"
    Else
      StrConexao += ")"
    End If
  End Function
  Public Sub Servidor(Cod As String, pServidor As String)
    If Cod <> CodPadrao Then
      MsgBox( _
             "Objeto não iniciado contate o desenvolvedor.",
        vbExclamation Or vbOKOnly)
      Exit Sub
    End If
    m_Server = pServidor
  End Sub
  Public Sub Senha(Cod As String, pSenha As String)
    If Cod <> CodPadrao Then
      MsgBox( _
             "Objeto não iniciado contate o desenvolvedor.",
        vbExclamation Or vbOKOnly)
      Exit Sub
    End If
    m_Senha = pSenha
  End Sub
  Public Sub CriarNovoArquivoDB(Cod As String, Arquivo As String)
    'A procedure precisa do Cod verificador
    'e ao arquivo desejado.
    'Apenas nome do arquivo, pois, o diretório será onde está o executável do programa.
    Dim ADOXCat = _
        New ADOX.Catalog()
    ADOXCat.Create(m_Provider +
                   Arquivo)

    MsgBox( _
           "Provider Jet: " + m_Provider,
      MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
  End Sub

  Public Sub New()
    m_Provider = "Provider='Microsoft.ACE.OLEDB.12'; Data Source="
  End Sub
End Class
