' Stand-in for Microsoft SQL Server: an ADO.NET provider (factory, connection, command) that hands
' the work on to SQLite through Mono's Mono.Data.Sqlite provider. Its connection string names the
' database file and the schema script ("Data Source=ESS.db;Schema=Schema.sql"), both relative to
' the program's folder; a database file that does not exist yet is created from the script.
' Before SQLite runs a statement, the T-SQL that the project sends and SQLite does not take is
' rewritten (see TSql.Rewrite).
Imports System.IO
Imports System.Text.RegularExpressions

Namespace SqlServerStandIn
    Public NotInheritable Class SqlServerStandInFactory
        Inherits DbProviderFactory

        Public Shared ReadOnly Instance As New SqlServerStandInFactory

        Friend Shared ReadOnly Property Sqlite As DbProviderFactory
            Get
                Return DbProviderFactories.GetFactory("Mono.Data.Sqlite")
            End Get
        End Property

        Public Overrides Function CreateConnection() As DbConnection
            Return New StandInConnection
        End Function

        Public Overrides Function CreateCommand() As DbCommand
            Return New StandInCommand
        End Function

        Public Overrides Function CreateParameter() As DbParameter
            Return Sqlite.CreateParameter()
        End Function
    End Class

    Public Class StandInConnection
        Inherits DbConnection

        Private mConnectionString As String = ""
        Friend Inner As DbConnection

        Public Overrides Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                mConnectionString = value
            End Set
        End Property

        Private Function Setting(key As String) As String
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = mConnectionString}
            Dim value As Object = Nothing
            If Not builder.TryGetValue(key, value) Then Throw New ArgumentException("The connection string names no " & key & ".")
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CStr(value))
        End Function

        Public Overrides Sub Open()
            Dim file = Setting("Data Source")
            Dim isNew = Not IO.File.Exists(file)
            Inner = SqlServerStandInFactory.Sqlite.CreateConnection()
            Inner.ConnectionString = "Data Source=" & file
            Inner.Open()
            If isNew Then
                Try
                    Using command = CreateCommand()
                        command.CommandText = IO.File.ReadAllText(Setting("Schema"))
                        command.ExecuteNonQuery()
                    End Using
                Catch
                    Close()
                    IO.File.Delete(file)
                    Throw
                End Try
            End If
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, Inner.State)
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return "main"
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Setting("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New StandInCommand With {.Connection = Me}
        End Function
    End Class

    Public Class StandInCommand
        Inherits DbCommand

        Private ReadOnly mInner As DbCommand = SqlServerStandInFactory.Sqlite.CreateCommand()
        Private mConnection As StandInConnection

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mConnection
            End Get
            Set(value As DbConnection)
                mConnection = CType(value, StandInConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mInner.Parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return mInner.Transaction
            End Get
            Set(value As DbTransaction)
                mInner.Transaction = value
            End Set
        End Property

        ''' <summary>Points the SQLite command at the open database with the rewritten text.</summary>
        Private Function Prepared() As DbCommand
            mInner.Connection = mConnection.Inner
            mInner.CommandText = TSql.Rewrite(CommandText, mConnection.Inner)
            Return mInner
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Prepared().ExecuteScalar()
        End Function

        ''' <summary>
        ''' The rows as SQL Server hands them on: SQLite calls a column NOT NULL after its table even
        ''' where an outer join leaves it empty, so every column of the result allows nulls.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim result = New DataSet With {.EnforceConstraints = False}.Tables.Add()
            Using reader = Prepared().ExecuteReader(behavior)
                result.Load(reader)
            End Using
            For Each column As DataColumn In result.Columns
                column.AllowDBNull = True
            Next
            Return result.CreateDataReader()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return mInner.CreateParameter()
        End Function

        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
            mInner.Cancel()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mInner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The T-SQL that this project sends and SQLite does not take, rewritten.</summary>
    Friend Module TSql
        Private ReadOnly Literal As New Regex("'(?:[^']|'')*'")
        Private ReadOnly Marker As New Regex(ChrW(1) & "(\d+)" & ChrW(1))

        ''' <summary>Rewrites sql outside its string literals; connection gives the tables' columns.</summary>
        Public Function Rewrite(sql As String, connection As DbConnection) As String
            Dim literals As New List(Of String)
            Dim code = Literal.Replace(sql, Function(m)
                                                 literals.Add(m.Value)
                                                 Return ChrW(1) & (literals.Count - 1) & ChrW(1)
                                             End Function)
            Const Options = RegexOptions.IgnoreCase
            ' N'...' literals
            code = Regex.Replace(code, "(?<!\w)N(?=" & ChrW(1) & ")", "", Options)
            ' Convert(bit, x)
            code = Regex.Replace(code, "\bConvert\s*\(\s*bit\s*,\s*([^()]+?)\s*\)", "CAST($1 AS bit)", Options)
            ' DELETE table WHERE, without FROM
            code = Regex.Replace(code, "\bDELETE\s+(?!FROM\b)", "DELETE FROM ", Options)
            ' database.dbo.table and dbo.table
            code = Regex.Replace(code, "\b(\w+\.)?dbo\.", "", Options)
            ' int IDENTITY(seed, step) in the schema
            code = Regex.Replace(code, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", Options)
            ' INSERT INTO table VALUES (...) without a column list: the identity column is left out
            code = Regex.Replace(code, "\bINSERT\s+INTO\s+(\w+)\s*(?=VALUES\b)",
                                 Function(m) m.Value.TrimEnd() & " (" & String.Join(", ", InsertableColumns(m.Groups(1).Value, connection)) & ") ", Options)
            Return Marker.Replace(code, Function(m) literals(CInt(m.Groups(1).Value)))
        End Function

        ''' <summary>The table's columns less its identity (an INTEGER PRIMARY KEY in SQLite).</summary>
        Private Function InsertableColumns(table As String, connection As DbConnection) As List(Of String)
            Dim columns As New List(Of String)
            Using command = connection.CreateCommand()
                command.CommandText = "PRAGMA table_info(" & table & ")"
                Using reader = command.ExecuteReader()
                    While reader.Read()
                        Dim isIdentity = CStr(reader("type")).ToUpperInvariant() = "INTEGER" AndAlso CLng(reader("pk")) = 1
                        If Not isIdentity Then columns.Add(CStr(reader("name")))
                    End While
                End Using
            End Using
            Return columns
        End Function
    End Module
End Namespace
