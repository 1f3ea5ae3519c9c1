' Stand-in for the framework's connection manager. SQL Server can't be had here: each required
' SqlServer data source is served by SQLite (Mono.Data.Sqlite) on the file named after its database,
' with ".db" added, in the working folder.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace MicroFour.StrataFrame.Data

    Public Enum DataSourceTypeOptions
        SqlServer
    End Enum

    Public NotInheritable Class ConnectionManager

        Private Shared ReadOnly _RequiredDatabases As New Dictionary(Of String, String)
        Private Shared ReadOnly _ConnectionStrings As New Dictionary(Of String, String)

        Public Shared Property ApplicationKey As String
        Public Shared Property ApplicationDefaultTitle As String
        Public Shared Property ApplicationDefaultDescription As String

        Public Shared Sub AddRequiredDataSourceItem(ByVal dataSourceKey As String, ByVal title As String, _
                ByVal type As DataSourceTypeOptions, ByVal database As String, ByVal description As String)
            _RequiredDatabases(dataSourceKey) = database
        End Sub

        Public Shared Sub SetConnections()
            For Each item As KeyValuePair(Of String, String) In _RequiredDatabases
                _ConnectionStrings(item.Key) = "Data Source=" & item.Value & ".db"
            Next
        End Sub

        Friend Shared Function CreateConnection(ByVal dataSourceKey As String) As DbConnection
            Return New SqliteConnection(_ConnectionStrings(dataSourceKey))
        End Function

    End Class

End Namespace
