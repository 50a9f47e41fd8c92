' Stand-in for the data access block's SqlHelper, written from the page's calls: it hands each command,
' with every SqlParameter's name and value, on to PostgreSQL through Npgsql.
Imports System.Data.SqlClient
Imports Npgsql

Public NotInheritable Class SqlHelper
    Private Sub New()
    End Sub

    Public Shared Function ExecuteDataset(connectionString As String, commandType As CommandType, commandText As String, ParamArray commandParameters As SqlParameter()) As DataSet
        Using connection As New NpgsqlConnection(connectionString), command As NpgsqlCommand = CreateCommand(connection, commandType, commandText, commandParameters)
            Dim result As New DataSet()
            Using adapter As New NpgsqlDataAdapter(command)
                adapter.Fill(result)
            End Using
            Return result
        End Using
    End Function

    Public Shared Function ExecuteNonQuery(connectionString As String, commandType As CommandType, commandText As String, ParamArray commandParameters As SqlParameter()) As Integer
        Using connection As New NpgsqlConnection(connectionString), command As NpgsqlCommand = CreateCommand(connection, commandType, commandText, commandParameters)
            connection.Open()
            Return command.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function CreateCommand(connection As NpgsqlConnection, commandType As CommandType, commandText As String, commandParameters As SqlParameter()) As NpgsqlCommand
        Dim command As New NpgsqlCommand(commandText, connection) With {.CommandType = commandType}
        For Each parameter As SqlParameter In commandParameters
            ' Only name and value are passed on, so unlike the real SqlHelper, which attaches the
            ' SqlParameter objects themselves, output parameters never receive a value.
            command.Parameters.AddWithValue(parameter.ParameterName, If(parameter.Value, DBNull.Value))
        Next
        Return command
    End Function
End Class
