' Stand-in for ADOX.Catalog (COM, Windows only): Create makes a new empty database file through the
' Jet stand-in's engine (SQLite), from the Data Source of the connection string.
Namespace Global.ADOX
    Public Class Catalog
        Public Sub Create(connectionString As String)
            System.Data.OleDb.OleDbConnection.CreateFile(connectionString)
        End Sub
    End Class
End Namespace
