' Stand-in for the Oracle.DataAccess client, which can't be had here: only the members the program calls,
' each handed on to MySqlConnector against a MariaDB server.

''' <summary>
''' 接続 (MySqlConnection へ委譲)
''' </summary>
Public Class OracleConnection

    Friend ReadOnly Connection As MySqlConnection = New MySqlConnection

    Public Property ConnectionString As String

    Public Sub Open()

        ' Data Source, User Id and Password are read by MySqlConnector as they are;
        ' as an Oracle user's schema is its own, the database is the one named after the user.
        Dim builder As MySqlConnectionStringBuilder = New MySqlConnectionStringBuilder(ConnectionString)
        builder.Database = builder.UserID

        Connection.ConnectionString = builder.ConnectionString
        Connection.Open()

    End Sub

    Public Sub Close()
        Connection.Close()
    End Sub

End Class

''' <summary>
''' コマンド (MySqlCommand へ委譲)
''' </summary>
Public Class OracleCommand
    Implements IDisposable

    Private ReadOnly command As MySqlCommand = New MySqlCommand

    Public Property CommandText As String

    Public Property CommandType As CommandType

    Public Property Connection As OracleConnection

    Public Function ExecuteScalar() As Object

        command.CommandText = CommandText
        command.CommandType = CommandType
        command.Connection = Connection.Connection

        Return command.ExecuteScalar()

    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        command.Dispose()
    End Sub

End Class
