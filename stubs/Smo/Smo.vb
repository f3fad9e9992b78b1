' Stand-in for the SQL Server management library (SMO), which needs a SQL Server that is not here.
' It holds only what modDbManager calls and hands the work on to the local PostgreSQL server,
' which stands in for the local default SQL Server instance.
Imports Npgsql

Namespace Global.Microsoft.SqlServer.Management.Common
    Public Class ServerConnection
        Public Property LoginSecure As Boolean = True
        Public Property Login As String = ""
        Public Property Password As String = ""
    End Class
End Namespace

Namespace Global.Microsoft.SqlServer.Management.Smo
    Public Class Server
        Public ReadOnly Property ConnectionContext As New Common.ServerConnection

        ' Logs in as ConnectionContext.Login and lists every database of the server; a failed login throws.
        Public ReadOnly Property Databases As DatabaseCollection
            Get
                Dim builder As New NpgsqlConnectionStringBuilder With {
                    .Host = "localhost", .Database = "postgres",
                    .Username = ConnectionContext.Login, .Password = ConnectionContext.Password}
                Dim list As New DatabaseCollection
                Using conn As New NpgsqlConnection(builder.ConnectionString)
                    conn.Open()
                    Using cmd As New NpgsqlCommand("SELECT datname FROM pg_database ORDER BY datname", conn)
                        Using reader = cmd.ExecuteReader()
                            While reader.Read()
                                list.Add(New Database With {.Name = reader.GetString(0)})
                            End While
                        End Using
                    End Using
                End Using
                Return list
            End Get
        End Property
    End Class

    Public Class DatabaseCollection
        Inherits System.Collections.ObjectModel.Collection(Of Database)
    End Class

    Public Class Database
        Public Property Name As String
    End Class
End Namespace
