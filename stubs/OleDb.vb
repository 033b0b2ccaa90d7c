' Stand-in for the Jet 4.0 OLE DB provider (System.Data.OleDb), a Windows component that Mono
' does not implement. Compiled into the program, these types are bound in place of System.Data's
' own and hand every call on to SQLite through Mono.Data.Sqlite: the connection string's Data
' Source is the database file, and the program's SQL runs unchanged.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Inner = New SqliteConnection("Data Source=" & DataSourceOf(connectionString))
        End Sub

        ' The file named by the Data Source of an OLE DB connection string.
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Return b("Data Source")
        End Function

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose()
            Inner.Dispose()
        End Sub

        ' Only the Tables schema is asked for: one row per table or view, TABLE_NAME in column 2,
        ' limited to the table type given as the fourth restriction.
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim dt As New DataTable
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c)
            Next
            Dim cm As New SqliteCommand("SELECT name, upper(type) FROM sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite%'", Inner)
            Dim rd As SqliteDataReader = cm.ExecuteReader()
            While rd.Read()
                If restrictions(3) Is Nothing OrElse UCase(restrictions(3)) = rd.GetString(1) Then
                    dt.Rows.Add(Nothing, Nothing, rd.GetString(0), rd.GetString(1))
                End If
            End While
            rd.Close()
            cm.Dispose()
            Return dt
        End Function
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Friend Sub New(ByVal connection As OleDbConnection)
            Inner = connection.Inner.CreateCommand()
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub
    End Class

    ' OLE DB binds "?" markers by position, so the names given to AddWithValue are not passed on:
    ' Mono.Data.Sqlite binds a parameter by position only when it has no name.
    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Command.Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub

        Public Sub Clear()
            Command.Parameters.Clear()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Inner = New SqliteDataAdapter(selectCommand.Inner)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Inner.Fill(dataTable)
        End Function

        Public Sub Dispose()
            Inner.Dispose()
        End Sub
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

End Namespace
