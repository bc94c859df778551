Imports System.Configuration
Imports System.Data.Common

Namespace ESSConnect
    ''' <summary>
    ''' The one database gateway. The connection string named ESS in the program's config gives the
    ''' provider (System.Data.SqlClient on a SQL Server) and the connection. Values passed after the
    ''' SQL become the parameters @p0, @p1, ...
    ''' </summary>
    Public Class Connect
        Private Shared Function OpenCommand(sql As String, values() As Object) As DbCommand
            Dim setting = ConfigurationManager.ConnectionStrings("ESS")
            Dim connection = DbProviderFactories.GetFactory(setting.ProviderName).CreateConnection()
            connection.ConnectionString = setting.ConnectionString
            connection.Open()
            Dim command = connection.CreateCommand()
            command.CommandText = sql
            For i = 0 To values.Length - 1
                Dim parameter = command.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = If(values(i), DBNull.Value)
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function

        Public Shared Function SelectTable(sql As String, ParamArray values() As Object) As DataTable
            Using command = OpenCommand(sql, values), connection = command.Connection
                Dim table As New DataTable
                Using reader = command.ExecuteReader()
                    table.Load(reader)
                End Using
                Return table
            End Using
        End Function

        ''' <summary>Runs sql and returns the number of rows it affected.</summary>
        Public Shared Function Execute(sql As String, ParamArray values() As Object) As Integer
            Using command = OpenCommand(sql, values), connection = command.Connection
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
