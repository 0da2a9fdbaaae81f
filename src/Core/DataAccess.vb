Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Runs the data classes' SQL on the database of the "EMR" connection string, values as parameters @p0, @p1, ….</summary>
    Friend Module DataAccess
        Private Function NewCommand(sql As String, connection As NpgsqlConnection, values() As Object) As NpgsqlCommand
            Dim command As New NpgsqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, values(i))
            Next
            Return command
        End Function

        ''' <summary>
        ''' Each call builds a new connection, which the caller's Using disposes.
        ''' </summary>
        Private Function NewConnection() As NpgsqlConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
        End Function

        Friend Function GetDataTable(sql As String, ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            ' Fill opens the closed connection itself and closes it afterwards, so Open is not
            ' called here.
            Using connection = NewConnection(), adapter As New NpgsqlDataAdapter(NewCommand(sql, connection, values))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Returns the number of affected rows; the callers report success when it is above 0.
        ''' </summary>
        Friend Function Execute(sql As String, ParamArray values() As Object) As Integer
            Using connection = NewConnection()
                connection.Open()
                Return NewCommand(sql, connection, values).ExecuteNonQuery()
            End Using
        End Function
    End Module
End Namespace
