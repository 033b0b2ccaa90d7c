' Stand-in for ADOX (Microsoft ADO Extensions for DDL and Security), a Windows COM component.
' Catalog.Create makes the empty database file named by the connection string's Data Source,
' as an SQLite database that the OleDb stand-in opens.
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Class Catalog
        Public Sub Create(ByVal ConnectString As String)
            SqliteConnection.CreateFile(System.Data.OleDb.OleDbConnection.DataSourceOf(ConnectString))
        End Sub
    End Class

End Namespace
