' Stand-in for System.Data.OleDb with the Jet (Access) engine, which Mono does not implement: the members MileLio and
' LordaVio call, doing the work on SQLite (Mono.Data.Sqlite). It takes the Jet dialect the code sends: Data Source from
' the Jet connection string (password ignored), a missing file is an error, column type String/Memo means text,
' and WAL so that a reader left open does not lock out writers.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbConnection
        Friend Cn As SqliteConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' The file named by Data Source, with Windows separators turned into the host's.
        Private Shared Function Arquivo(connectionString As String) As String
            Dim m = Regex.Match(connectionString, "Data Source\s*=\s*(?:'([^']*)'|""([^""]*)""|([^;]*))", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("Data Source ausente na string de conexão.")
            Return (m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ' Creates a new empty database file (what ADOX.Catalog.Create does for Jet).
        Public Shared Sub CreateFile(connectionString As String)
            Dim f = Arquivo(connectionString)
            If IO.File.Exists(f) Then Throw New IO.IOException("O banco de dados já existe: " & f)
            SqliteConnection.CreateFile(f)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Cn Is Nothing Then Return ConnectionState.Closed
                Return Cn.State
            End Get
        End Property

        Public Sub Open()
            Dim f = Arquivo(ConnectionString)
            If Not IO.File.Exists(f) Then Throw New IO.FileNotFoundException("Arquivo de banco de dados não encontrado.", f)
            Dim b As New Common.DbConnectionStringBuilder
            b("Data Source") = f
            b("FailIfMissing") = "True"
            b("Journal Mode") = "WAL"
            b("Default Timeout") = "30"
            Cn = New SqliteConnection(b.ConnectionString)
            Cn.Open()
        End Sub

        Public Sub Close()
            If Cn IsNot Nothing Then Cn.Close()
        End Sub

        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("A conexão não está aberta.")
            Dim t As New DataTable
            t.Columns.Add("TABLE_NAME", GetType(String))
            Using c As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' ORDER BY name", Cn)
                Using r = c.ExecuteReader()
                    While r.Read()
                        t.Rows.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Return t
        End Function
    End Class

    Public Class OleDbCommand
        Private Cmd As SqliteCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ' Jet's text type names (String, Memo) would get numeric affinity in SQLite: in DDL they become TEXT.
        Private Function Preparar() As SqliteCommand
            Dim s = CommandText
            If Regex.IsMatch(s, "^\s*(CREATE|ALTER)\s+TABLE\b", RegexOptions.IgnoreCase) Then
                s = Regex.Replace(s, "\b(String|Memo)\b", "TEXT", RegexOptions.IgnoreCase)
            End If
            Cmd = New SqliteCommand(s, Connection.Cn)
            Return Cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Preparar().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Preparar().ExecuteNonQuery()
        End Function

        Public Sub Cancel()
            If Cmd IsNot Nothing Then Cmd.Cancel()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly R As SqliteDataReader

        Friend Sub New(leitor As SqliteDataReader)
            R = leitor
        End Sub

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return R.GetValue(R.GetOrdinal(name))
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return R.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return R.IsClosed
            End Get
        End Property

        Public Function Read() As Boolean
            Return R.Read()
        End Function

        Public Sub Close()
            R.Close()
        End Sub
    End Class

End Namespace
