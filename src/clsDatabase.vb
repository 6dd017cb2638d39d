Option Explicit On
Option Strict On

Imports System.IO
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Security.AccessControl
Imports System.Security.Permissions
Imports System.Windows.Forms

''' <summary>
''' Shared data-access helpers for a Jet .mdb file. Each data-access method builds its own
''' connection from a connection string rather than keeping one open between calls. Most report
''' failures in a message box and return False, Nothing, an empty string or zero instead of
''' throwing; RecordExists fails silently.
''' </summary>
Friend Class clsDatabase
    Public Const DATABASE_FILE_NAME As String = "ZenritroUDLoad.mdb"
    Public Const DEFAULT_DATABASE_FILE_NAME As String = "Default021.mdb"
    Public Const DATABASE_SCHEMA_VERSION As Integer = 21

    ''' <summary>
    ''' Chooses which builder-generated command UpdateDatabaseTable assigns explicitly to the
    ''' adapter before calling Update.
    ''' </summary>
    Public Enum SQLCommands
        Insert
        Update
        Delete
    End Enum
    ''' <summary>
    ''' Same path that the parameterless ConnectStringBuild points Jet at, so the file checked or
    ''' copied here is the one the queries use.
    ''' </summary>
    Public Shared Function getDatabaseFileName() As String
        Return CommonApplicationData.ApplicationDataDirectory & "\" & DATABASE_FILE_NAME
    End Function
    ''' <summary>
    ''' Nests the file two folders deeper than getDatabaseFileName: a vendor folder, then a folder
    ''' named after the product.
    ''' </summary>
    Public Shared Function getOldLocationDatabaseFileName() As String
        'Previous database location up until v4.3
        Return CommonApplicationData.ApplicationDataDirectory & "\" & "Zenritro Security Products" & "\" & My.Application.Info.ProductName & "\" & DATABASE_FILE_NAME
    End Function
    ''' <summary>
    ''' Resolves beside the running executable (its install directory), not in the shared data
    ''' directory.
    ''' </summary>
    Public Shared Function getDefaultDatabaseFileName() As String
        Return My.Application.Info.DirectoryPath & "\" & DEFAULT_DATABASE_FILE_NAME
    End Function
    ''' <summary>
    ''' Uses the Jet 4.0 OLE DB provider with a database password; the string is rebuilt on every
    ''' call rather than cached.
    ''' </summary>
    Public Shared Function ConnectStringBuild() As String
        Return "Provider=Microsoft.Jet.OleDb.4.0;" _
            & "Data Source=" & CommonApplicationData.ApplicationDataDirectory & "\" & DATABASE_FILE_NAME & ";" _
            & "Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;"
    End Function
    ''' <summary>
    ''' Same provider and password as the parameterless overload, but pointed at any .mdb file, such
    ''' as the one from getDefaultDatabaseFileName.
    ''' </summary>
    Public Shared Function ConnectStringBuild(ByVal DatabaseName As String) As String
        'This should be the full path to the database file
        Return "Provider=Microsoft.Jet.OleDb.4.0;" _
            & "Data Source=" & DatabaseName & ";" _
            & "Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;"
    End Function
    ''' <summary>
    ''' Returns the raw value of Field from the first row the query yields, which may be DBNull. It
    ''' returns Nothing when the table is empty or an error was shown.
    ''' </summary>
    Public Shared Function ReadDatabaseField(ByVal Table As String, ByVal Field As String) As Object
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim oRdr As OleDbDataReader = Nothing
        Dim ConnectString As String
        Dim Result As Object = Nothing

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            ' Table and Field are spliced in as text, so callers pass identifiers here, never user
            ' data.
            oCmd.CommandText = ("SELECT " & Field & " from  " & Table)

            oRdr = oCmd.ExecuteReader

            ' Only one row is read, and there is no ORDER BY, so for a multi-row table the
            ' provider decides which row is used.
            If oRdr.Read Then
                Result = oRdr(Field)
            End If

            oRdr.Close()
            oCmd.Connection.Close()

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' On the success path both objects are already closed; calling Close again on them
            ' does nothing, so this matters only after an exception.
            If oRdr IsNot Nothing AndAlso Not oRdr.IsClosed Then oRdr.Close()
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' True if at least one row of Table has the given CustomerID. Errors are swallowed, so a
    ''' missing table or a failed connection reads as "no record".
    ''' </summary>
    Public Shared Function RecordExists(ByVal Table As String, ByVal CustomerID As String) As Boolean
        Dim oConn As OleDbConnection
        Dim oCmd As OleDbCommand = Nothing
        Dim oRdr As OleDbDataReader = Nothing
        Dim ConnectString As String
        Dim Result As Boolean

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            With oCmd
                .Connection.Open()
                .CommandText = "SELECT * from " & Table & " WHERE CustomerID = ?"
                ' OleDb binds ? markers by position, so the parameter name is only a label; it
                ' does not have to match the column.
                .Parameters.AddWithValue("CustomerID", CustomerID)
                oRdr = .ExecuteReader

                ' Result starts as the Boolean default False and is only ever set to True.
                If oRdr.Read Then
                    Result = True
                End If

                If oRdr.IsClosed = False Then oRdr.Close()

            End With

        Catch ex As OleDbException
        Catch ex As Exception
        Finally
            oCmd.Connection.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Checks and inserts on two separate connections. The new row gets only CustomerID, so its
    ''' other columns take the table defaults or Null.
    ''' </summary>
    Public Shared Sub CreateRecordIfNotExisting(ByVal Table As String, ByVal CustomerID As String)
        If RecordExists(Table, CustomerID) = False Then
            'OK create the record
            Dim oConn As OleDbConnection = Nothing
            Dim oCmd As OleDbCommand
            Try
                oCmd = New OleDbCommand
                oConn = New OleDbConnection(ConnectStringBuild())
                oCmd.Connection = oConn
                oCmd.Connection.Open()
                ' The table must accept an insert with only CustomerID supplied, so any other
                ' required column without a default makes this fail.
                oCmd.CommandText = "INSERT INTO " & Table & " (CustomerID) VALUES (?)"
                oCmd.Parameters.AddWithValue("CustomerID", CustomerID)
                'Ignor the return code
                oCmd.ExecuteNonQuery()
                oCmd.Connection.Close()
            Catch ex As OleDbException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If oConn IsNot Nothing Then oConn.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Unlike the one-row overload, this returns a String even though it is declared As Object. It
    ''' returns "" when no row matches, the field is Null, or an error was shown.
    ''' </summary>
    Public Shared Function ReadDatabaseField(ByVal Table As String, ByVal Field As String, ByVal CustomerID As String) As Object
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim oRdr As OleDbDataReader
        Dim ConnectString As String
        Dim Result As String = ""

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            With oCmd
                .Connection = oConn
                .Connection.Open()
                .CommandText = "SELECT " & Field & " from " & Table & " WHERE CustomerID = ?"
                .Parameters.AddWithValue("CustomerID", CustomerID)
                oRdr = .ExecuteReader
            End With

            If oRdr.Read Then
                ' DBNull.Value.ToString gives an empty string, so a Null field and a missing row
                ' look the same to the caller.
                Result = oRdr(Field).ToString
            End If

            oRdr.Close()
            oCmd.Connection.Close()

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' SQLNewFieldValues is the raw SET clause, for example "Name='A', Qty=2", with no WHERE added.
    ''' Every row in Table is therefore changed. Success means exactly one row changed.
    ''' </summary>
    Public Shared Function UpdateDatabaseFields(ByVal Table As String, ByVal SQLNewFieldValues As String) As Boolean
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim SQLCmd As String
        Dim ConnectString As String
        Dim Result As Boolean

        ConnectString = ConnectStringBuild()

        SQLCmd = "UPDATE " & Table & " SET "
        SQLCmd += SQLNewFieldValues

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            oCmd.CommandText = SQLCmd
            ' For a two-row table ExecuteNonQuery returns 2: both rows are already updated, yet
            ' the user sees "Update Failed." and the method returns False.
            If oCmd.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            Else
                Result = True
            End If

            oCmd.Connection.Close()

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' ByRef lets the method replace the caller's DataSet. The filled table is named after Table,
    ''' so callers read DataSetToFill.Tables(Table).
    ''' </summary>
    Public Shared Function FillDataSetFromDatabase(ByRef DataSetToFill As DataSet, ByVal Table As String) As Boolean
        Dim sSQLCMD As String
        Dim oDataAdapter As OleDbDataAdapter
        Dim ConnectString As String
        Dim Result As Boolean


        ConnectString = ConnectStringBuild()

        ' Created before the Try, so even on failure the caller gets a fresh, empty DataSet rather
        ' than its old contents.
        DataSetToFill = New DataSet

        Try
            sSQLCMD = "SELECT * FROM " & Table
            ' Given a connection string, the adapter opens and closes its own connection inside
            ' Fill.
            oDataAdapter = New OleDbDataAdapter(sSQLCMD, ConnectString)
            oDataAdapter.Fill(DataSetToFill, Table)
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Runs a caller-supplied SELECT into an existing table and returns True on success.
    ''' </summary>
    Public Shared Function FillDataTable(ByVal DataTableToFill As DataTable, ByVal SQLSelectStatement As String) As Boolean
        Dim oDataAdapter As OleDbDataAdapter
        Dim ConnectString As String
        Dim Result As Boolean

        ConnectString = ConnectStringBuild()

        ' Rows are removed but columns are kept, so a failed Fill leaves the table empty, not
        ' stale.
        DataTableToFill.Clear()
        'and fill it with the selected rows
        Try
            oDataAdapter = New OleDbDataAdapter(SQLSelectStatement, ConnectString)
            oDataAdapter.Fill(DataTableToFill)
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Uses the given connection string instead of the application database and returns the number
    ''' of rows Fill added, or 0 on error. It does not clear the table first, so results add to
    ''' whatever rows it already holds.
    ''' </summary>
    Public Shared Function FillDataTable(ByVal DataTableToFill As DataTable, ByVal SQLSelectStatement As String, ByVal ConnectString As String) As Integer
        Dim oDataAdapter As OleDbDataAdapter
        Dim Result As Integer
        Try
            oDataAdapter = New OleDbDataAdapter(SQLSelectStatement, ConnectString)
            Result = oDataAdapter.Fill(DataTableToFill)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    Private Shared oConn As OleDbConnection
    ''' <summary>
    ''' Writes pending changes in UpdateDataSet.Tables(Table) back to the database, and copies each
    ''' new autonumber into the inserted row's CustomerID via OnRowUpdated.
    ''' </summary>
    Public Shared Function UpdateInsertDatabaseTable(ByRef UpdateDataSet As DataSet, ByVal Table As String) As Boolean
        Dim oDataAdapter As OleDbDataAdapter
        Dim oCmdBuilder As OleDbCommandBuilder
        Dim SQLCmd As String
        Dim ConnectString As String
        Dim Result As Boolean

        Try
            'Create Connection
            ConnectString = ConnectStringBuild()
            'Create DataAdapter
            SQLCmd = "SELECT * FROM " & Table
            oConn = New OleDbConnection(ConnectString)
            ' Opened explicitly so the connection stays open across Update and the handler's
            ' @@IDENTITY queries; an adapter-managed connection could be closed when the handler
            ' runs.
            oConn.Open()
            oDataAdapter = New OleDbDataAdapter(SQLCmd, oConn)
            ' Fires after each row is sent, before the adapter moves to the next row.
            AddHandler oDataAdapter.RowUpdated, AddressOf OnRowUpdated
            'and finally CommandBuilder
            oCmdBuilder = New OleDbCommandBuilder(oDataAdapter)
            ' The command builder also supplies update and delete commands when the adapter needs
            ' them, as long as the SELECT returns the table's primary key.
            oDataAdapter.InsertCommand = oCmdBuilder.GetInsertCommand

            'Update the Table (done in the parent)
            oDataAdapter.Update(UpdateDataSet, Table)
            oConn.Close()
            ' Marks all rows Unchanged, so calling this again sends nothing until the DataSet is
            ' modified.
            UpdateDataSet.AcceptChanges()
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Covers the exception path; on success the connection was already closed.
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' For inserted rows only, reads the autonumber just generated on the shared connection and
    ''' stores it in the row's CustomerID. If the database assigned 57, the in-memory row changes
    ''' from its placeholder value to 57. The table must have a CustomerID column.
    ''' </summary>
    Private Shared Sub OnRowUpdated(ByVal sender As Object, _
    ByVal args As OleDbRowUpdatedEventArgs)
        'This code will be executed during Update method call 
        '----------------------------------------------------
        Dim iNewID As Integer = 0
        Dim Cmd As New OleDbCommand("SELECT @@IDENTITY", oConn)


        If args.StatementType = StatementType.Insert Then
            ' ExecuteScalar returns Object, so CInt converts the identity value before it is
            ' written to the row.
            iNewID = CInt(Cmd.ExecuteScalar)
            args.Row("CustomerID") = iNewID
        End If

    End Sub
    ''' <summary>
    ''' Pushes the DataSet's changed rows for Table through a command builder. The SQLCommand choice
    ''' only pre-assigns one command; the builder can still generate the others on demand.
    ''' </summary>
    Public Shared Function UpdateDatabaseTable(ByRef UpdateDataSet As DataSet, ByVal Table As String, ByVal SQLCommand As SQLCommands) As Boolean
        Dim oDataAdapter As OleDbDataAdapter
        Dim oCmdBuilder As OleDbCommandBuilder
        Dim SQLCmd As String
        Dim ConnectString As String
        Dim Result As Boolean

        Try
            'Create Connection
            ConnectString = ConnectStringBuild()
            'Create DataAdapter
            SQLCmd = "SELECT * FROM " & Table
            ' Unlike UpdateInsertDatabaseTable, the adapter manages its own connection, so no
            ' autonumber is read back after an insert.
            oDataAdapter = New OleDbDataAdapter(SQLCmd, ConnectString)
            'and finally CommandBuilder
            oCmdBuilder = New OleDbCommandBuilder(oDataAdapter)

            'Set Command Action
            Select Case SQLCommand
                Case SQLCommands.Insert
                    oDataAdapter.InsertCommand = oCmdBuilder.GetInsertCommand
                Case SQLCommands.Update
                    oDataAdapter.UpdateCommand = oCmdBuilder.GetUpdateCommand
                Case SQLCommands.Delete
                    oDataAdapter.DeleteCommand = oCmdBuilder.GetDeleteCommand
            End Select

            'Update the Table (done in the parent)
            oDataAdapter.Update(UpdateDataSet, Table)
            ' Resets every row to Unchanged once Update succeeds, so the same edits are not sent
            ' twice.
            UpdateDataSet.AcceptChanges()
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' The caller's SELECT defines the single base table and columns the builder works from;
    ''' updates and deletes need that SELECT to include the primary key.
    ''' </summary>
    Public Shared Function UpdateDatabaseTable(ByRef UpdateDataTable As DataTable, ByVal SQLSelectStatement As String, ByVal SQLCommand As SQLCommands) As Boolean
        Dim oDataAdapter As OleDbDataAdapter
        Dim oCmdBuilder As OleDbCommandBuilder
        Dim ConnectString As String
        Dim Result As Boolean

        Try
            'Create Connection
            ConnectString = ConnectStringBuild()
            'Create DataAdapter
            oDataAdapter = New OleDbDataAdapter(SQLSelectStatement, ConnectString)
            'and finally CommandBuilder
            oCmdBuilder = New OleDbCommandBuilder(oDataAdapter)

            'Set Command Action
            Select Case SQLCommand
                Case SQLCommands.Insert
                    oDataAdapter.InsertCommand = oCmdBuilder.GetInsertCommand
                Case SQLCommands.Update
                    oDataAdapter.UpdateCommand = oCmdBuilder.GetUpdateCommand
                Case SQLCommands.Delete
                    oDataAdapter.DeleteCommand = oCmdBuilder.GetDeleteCommand
            End Select

            'Update the Table (done in the parent)
            oDataAdapter.Update(UpdateDataTable)
            ' Reached only if Update threw nothing; on failure the row states are left for the
            ' caller to inspect or retry.
            UpdateDataTable.AcceptChanges()
            Result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Runs one non-query statement and returns True whenever it executes without an exception,
    ''' even if it affects zero rows.
    ''' </summary>
    Public Shared Function ExecuteSQLStatement(ByVal SQLStatement As String) As Boolean
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim ConnectString As String
        Dim Result As Boolean

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            oCmd.CommandText = SQLStatement
            'Ignor the return code
            oCmd.ExecuteNonQuery()
            oCmd.Connection.Close()
            Result = True
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return (Result)
    End Function
    ''' <summary>
    ''' Runs all statements as one transaction, so either every statement takes effect or none does.
    ''' An empty list commits an empty transaction and returns True.
    ''' </summary>
    Public Shared Function ExecuteSQLStatements(ByVal SQLStatements As List(Of String)) As Boolean
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim ConnectString As String
        Dim Result As Boolean

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            ' OleDb requires the command's Transaction to be set while the connection has a
            ' pending transaction, or ExecuteNonQuery throws.
            oCmd.Transaction = oCmd.Connection.BeginTransaction()
            For Each SQLStatement As String In SQLStatements
                oCmd.CommandText = SQLStatement
                'Ignor the return code
                oCmd.ExecuteNonQuery()
            Next
            ' Reached only if every statement succeeded; the first failure jumps to Catch without
            ' committing.
            oCmd.Transaction.Commit()
            oCmd.Connection.Close()
            oCmd = Nothing
            Result = True
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            'Closing the connection rolls back any pending transaction
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return (Result)
    End Function
    ''' <summary>
    ''' Same loop as the other overload, but with no transaction. If statement 3 of 5 fails,
    ''' statements 1 and 2 stay applied and the method returns False.
    ''' </summary>
    Public Shared Function ExecuteSQLStatements(ByVal SQLStatements As List(Of String), ByVal ConnectionString As String) As Boolean
        '--------------------------------------------------------------------------
        ' Connection String is passed in
        '---------------------------------------
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim Result As Boolean

        Try
            oCmd = New OleDbCommand()
            oConn = New OleDbConnection(ConnectionString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            For Each SQLStatement As String In SQLStatements
                oCmd.CommandText = SQLStatement
                'Ignor the return code
                oCmd.ExecuteNonQuery()
            Next
            oCmd.Connection.Close()
            oCmd = Nothing
            Result = True
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return (Result)
    End Function
    ''' <summary>
    ''' Returns True only when exactly one row is affected; 0 or 2 rows give False without a
    ''' message.
    ''' </summary>
    Public Shared Function ExecuteSQLUpdateStatement(ByVal SQLStatement As String) As Boolean
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim ConnectString As String
        Dim Result As Boolean
        Dim RowsUpdated As Integer

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            oCmd.CommandText = SQLStatement
            RowsUpdated = oCmd.ExecuteNonQuery
            oCmd.Connection.Close()
            ' The count is taken before the check, so a multi-row change is already applied even
            ' though the method reports False.
            If RowsUpdated = 1 Then Result = True
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return (Result)
    End Function
    ''' <summary>
    ''' No transaction, and the test uses the summed row count: statements affecting 1, 0 and 2 rows
    ''' total 3, which equals a count of 3, so the method returns True. An empty list gives 0 = 0,
    ''' also True.
    ''' </summary>
    Public Shared Function ExecuteSQLUpdateStatement(ByVal SQLStatements As List(Of String)) As Boolean
        Dim oConn As OleDbConnection = Nothing
        Dim oCmd As OleDbCommand
        Dim ConnectString As String
        Dim Result As Boolean
        Dim RowsUpdated As Integer

        ConnectString = ConnectStringBuild()

        Try
            oCmd = New OleDbCommand
            oConn = New OleDbConnection(ConnectString)
            oCmd.Connection = oConn
            oCmd.Connection.Open()
            For Each SQLStatement As String In SQLStatements
                oCmd.CommandText = SQLStatement
                ' ExecuteNonQuery returns -1 for statements other than UPDATE, INSERT or DELETE,
                ' which lowers the total used by the check below.
                RowsUpdated += oCmd.ExecuteNonQuery
            Next
            oCmd.Connection.Close()
            oCmd = Nothing
            If RowsUpdated = SQLStatements.Count Then Result = True
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If oConn IsNot Nothing Then oConn.Close()
        End Try
        Return (Result)
    End Function
End Class
