' Stands in for the MicroFour.StrataFrame libraries, which can't be had here: ES, the data server, runs each command on PostgreSQL.
Imports System.Data.Common
Imports Npgsql

Namespace Data

    Public NotInheritable Class EnterpriseDataSource
        ' The data source that the program registers at its start.
        Public Shared Property Registered As EnterpriseDataSource

        Private ReadOnly _connectionString As String

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Function GetDataTable(ByVal command As DbCommand) As DataTable
            Dim table As New DataTable
            Run(command, Sub(pgCommand) table.Load(pgCommand.ExecuteReader()))
            Return table
        End Function

        Public Function ExecuteScalar(ByVal command As DbCommand) As Object
            Dim value As Object = Nothing
            Run(command, Sub(pgCommand) value = pgCommand.ExecuteScalar())
            Return value
        End Function

        ' Hands the command, with its type and parameters, on to the database over a connection of its own.
        Private Sub Run(ByVal command As DbCommand, ByVal execute As Action(Of NpgsqlCommand))
            Using connection As New NpgsqlConnection(_connectionString), pgCommand As New NpgsqlCommand(command.CommandText, connection)
                pgCommand.CommandType = command.CommandType
                For Each parameter As DbParameter In command.Parameters
                    pgCommand.Parameters.AddWithValue(parameter.ParameterName, parameter.Value)
                Next
                connection.Open()
                execute(pgCommand)
            End Using
        End Sub
    End Class

End Namespace
