' Stand-in for ADOX.Catalog (COM, Windows only): Create makes a new empty database file through the
' Jet stand-in's engine (SQLite), from the Data Source of the connection string.
Namespace Global.ADOX
    Public Class Catalog
        Public Function Create(connectionString As String) As Object
            'TODO
            Return Nothing
        End Function
    End Class
End Namespace
