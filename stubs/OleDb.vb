' Stands in for the Jet/OleDb data provider (System.Data.OleDb with the Microsoft.Jet.OLEDB.4.0
' engine), over SQLite through Mono.Data.Sqlite. Compiled into the program, these types take the
' place of System.Data's OleDb types, whose Open throws under Mono. Only the members the program
' calls are here. The .mdb files are SQLite files; the connection string's Data Source names the
' file, and Provider and the Jet password are ignored. The Jet SQL the program sends is turned into
' SQLite's (see JetToSqlite); the program's own SQL is left as it is.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Friend ReadOnly Sqlite As New Global.Mono.Data.Sqlite.SqliteConnection
        Private strConnectionString As String

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Keeps the Jet string as given; SQLite gets only the file (backslashes made slashes). A
        ''' missing file fails as it does under Jet instead of being created.
        ''' </summary>
        Public Overrides Property ConnectionString As String
            Get
                Return strConnectionString
            End Get
            Set(value As String)
                strConnectionString = value
                Dim Jet As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                Dim Builder As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder
                Builder.DataSource = CStr(Jet("Data Source")).Replace("\"c, "/"c)
                Builder.FailIfMissing = True
                Sqlite.ConnectionString = Builder.ConnectionString
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Sqlite.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Sqlite.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' ServerVersion reports the SQLite library's version, where System.Data.OleDb
                ' reports the version of the Jet data source.
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Sqlite.ChangeDatabase(databaseName)
        End Sub

        Public Overrides Sub Open()
            Try
                Sqlite.Open()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides Function GetSchema(collectionName As String) As DataTable
            Return Sqlite.GetSchema(collectionName)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As Common.DbTransaction
            ' Returns SQLite's own transaction object, where System.Data.OleDb's BeginTransaction
            ' returns an OleDbTransaction.
            Return Sqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private ReadOnly Sqlite As New Global.Mono.Data.Sqlite.SqliteCommand
        Private oConnection As OleDbConnection
        Private strCommandText As String

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Returns the Jet text as set; SQLite runs its translation.
        ''' </summary>
        Public Overrides Property CommandText As String
            Get
                Return strCommandText
            End Get
            Set(value As String)
                strCommandText = value
                Sqlite.CommandText = JetToSqlite(value)
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return Sqlite.CommandTimeout
            End Get
            Set(value As Integer)
                Sqlite.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return Sqlite.CommandType
            End Get
            Set(value As CommandType)
                Sqlite.CommandType = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return Sqlite.DesignTimeVisible
            End Get
            Set(value As Boolean)
                Sqlite.DesignTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return Sqlite.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                Sqlite.UpdatedRowSource = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return oConnection
            End Get
            Set(value As Common.DbConnection)
                oConnection = CType(value, OleDbConnection)
                Sqlite.Connection = If(oConnection Is Nothing, Nothing, oConnection.Sqlite)
            End Set
        End Property

        Protected Overrides Property DbTransaction As Common.DbTransaction
            Get
                Return Sqlite.Transaction
            End Get
            Set(value As Common.DbTransaction)
                Sqlite.Transaction = CType(value, Global.Mono.Data.Sqlite.SqliteTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Each read builds a new wrapper, where System.Data.OleDb returns the same collection
        ''' every time; parameters added through any wrapper still land in the one SQLite
        ''' collection, so binding order is kept.
        ''' </summary>
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Sqlite.Parameters)
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return Sqlite.Parameters
            End Get
        End Property

        Public Overrides Sub Cancel()
            Sqlite.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            Sqlite.Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return Sqlite.CreateParameter()
        End Function


        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Return Sqlite.ExecuteNonQuery()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                ' Only SQLite's errors are turned into OleDbException; any other exception from
                ' SQLite passes through as it is.
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Return Sqlite.ExecuteScalar()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As Common.DbDataReader
            Try
                Return New OleDbDataReader(Sqlite.ExecuteReader(behavior))
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Jet SQL to SQLite SQL, outside quoted strings only:
        ''' SELECT @@IDENTITY becomes SELECT last_insert_rowid() (same connection, last insert);
        ''' a number run into a keyword ("= 5AND UserNumber") gets a space, which Jet reads as two
        ''' tokens and SQLite rejects. SQLite itself reads the rest: ? markers, True/False,
        ''' [brackets].
        ''' </summary>
        Friend Shared Function JetToSqlite(JetSql As String) As String
            If JetSql Is Nothing Then Return Nothing
            ' The capturing group makes Split keep each quoted literal (with '' escapes) at an odd
            ' index, so the Step 2 loop rewrites only unquoted text; for example "WHERE Name =
            ' 'it''s' AND Id = 5AND x" splits into "WHERE Name = ", "'it''s'" and " AND Id = 5AND
            ' x", and only the first and third are rewritten, giving "5 AND".
            Dim Parts() As String = Global.System.Text.RegularExpressions.Regex.Split(JetSql, "('(?:[^']|'')*')")
            For i As Integer = 0 To Parts.Length - 1 Step 2
                Parts(i) = Global.System.Text.RegularExpressions.Regex.Replace(Parts(i), "@@IDENTITY", "last_insert_rowid()", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Parts(i) = Global.System.Text.RegularExpressions.Regex.Replace(Parts(i), "\b(\d+)(?=[A-Za-z_])", "$1 ")
            Next
            Return String.Concat(Parts)
        End Function
    End Class

    ''' <summary>
    ''' Jet binds "?" markers by position, and the program names its parameters "?" or alike. SQLite's
    ''' collection replaces a parameter of the same name, so the parameters are added unnamed and
    ''' SQLite binds them in the order they were added.
    ''' </summary>
    Public Class OleDbParameterCollection
        Private ReadOnly Sqlite As Global.Mono.Data.Sqlite.SqliteParameterCollection

        Friend Sub New(Parameters As Global.Mono.Data.Sqlite.SqliteParameterCollection)
            Sqlite = Parameters
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As Global.Mono.Data.Sqlite.SqliteParameter
            ' The name is dropped, unlike System.Data.OleDb, which keeps it on the parameter while
            ' still binding "?" markers by position; the value returned is SQLite's parameter
            ' type, not an OleDbParameter.
            Return Sqlite.AddWithValue(Nothing, value)
        End Function

        Public Sub Clear()
            Sqlite.Clear()
        End Sub
    End Class

    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly Sqlite As Common.DbDataReader

        Friend Sub New(reader As Common.DbDataReader)
            Sqlite = reader
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return Sqlite.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Sqlite.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Sqlite.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Sqlite.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Sqlite.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return Sqlite(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return Sqlite(name)
            End Get
        End Property

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides Function Read() As Boolean
            Try
                Return Sqlite.Read()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            Return Sqlite.NextResult()
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return Sqlite.GetSchemaTable()
        End Function

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return Sqlite.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return Sqlite.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return Sqlite.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return Sqlite.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return Sqlite.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Return Sqlite.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return Sqlite.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Sqlite.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Sqlite.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return Sqlite.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Sqlite.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return Sqlite.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Sqlite.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Sqlite.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Sqlite.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Sqlite.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return Sqlite.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Sqlite.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Sqlite.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Sqlite.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Sqlite.GetString(ordinal)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler
        ''' <summary>
        ''' OleDbCommandBuilder listens here to supply a command the adapter was not given.
        ''' </summary>
        Friend Event RowUpdating(sender As Object, e As Common.RowUpdatingEventArgs)

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As Common.DataTableMapping) As Common.RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(value As Common.RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, CType(value, OleDbRowUpdatedEventArgs))
        End Sub

        Protected Overrides Sub OnRowUpdating(value As Common.RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(sender As Object, e As OleDbRowUpdatedEventArgs)

    Public NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits Common.RowUpdatedEventArgs

        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As Common.DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    ''' <summary>
    ''' Builds INSERT, UPDATE and DELETE for a one-table SELECT from the table's key, read from
    ''' SQLite's schema of the SELECT; parameters are named @p1, @p2, ...
    ''' </summary>
    Public NotInheritable Class OleDbCommandBuilder
        Inherits Common.DbCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            QuotePrefix = "["
            QuoteSuffix = "]"
            DataAdapter = adapter
        End Sub

        ''' <summary>
        ''' The column's type, so a parameter reused for another column when a command is rebuilt for
        ''' a row binds its new value as that column's type.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(parameter As Common.DbParameter, datarow As DataRow, statementType As StatementType, whereClause As Boolean)
            parameter.DbType = CType(datarow(Common.SchemaTableColumn.ProviderType), DbType)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal.ToString
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            ' The commands this builder writes use named @pN markers, where System.Data.OleDb's
            ' command builder writes "?" markers.
            Return "@p" & parameterOrdinal.ToString
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(adapter As Common.DbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler CType(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler CType(adapter, OleDbDataAdapter).RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(sender As Object, e As Common.RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

    ''' <summary>
    ''' What the program catches when the database fails: SQLite's error, carried as Jet's type.
    ''' </summary>
    Public NotInheritable Class OleDbException
        Inherits Common.DbException

        ''' <summary>
        ''' Only the message and the inner exception are carried: the message is SQLite's text, not
        ''' Jet's, and there is no Errors collection of OleDbError entries as System.Data.OleDb's
        ''' exception has.
        ''' </summary>
        Friend Sub New(inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

End Namespace
