' Keeps the application's Access database file present and at the current schema version.
' CheckDatabase and ImportOldDatabase read DatabaseVersion from tblConfig. When that version calls
' for it, they hand the source file to UpdateDatabase. UpdateDatabase copies the default database
' to Temp.mdb, fills it through ImportDatabase, rotates backups of the live file and moves the
' temp file into its place. ImportDatabase first copies tblCustomer, recording each old-to-new
' CustomerID pair in CustomerIDMaps, then lets each customer's product class copy its own tables.
' The status form, the connection strings and the ID maps are fields shared by these steps, so the
' import methods rely on UpdateDatabase having created the form first.
Imports System.Data.OleDb
Imports System.IO

Class clsDatabaseCreator
    ''' <summary>
    ''' Highest backup suffix kept: BackupDatabase deletes the file with this number before shifting
    ''' the others up, so at most this many backups remain.
    ''' </summary>
    Private Const MAX_BACKUP_NUMBER As Integer = 5
    ''' <summary>
    ''' Connection strings for the source and destination files, set by ImportDatabase and read by
    ''' CopyIndexTable.
    ''' </summary>
    Private strOldConn As String, strNewConn As String
    Private DatabaseSchemaNew As DataTable, DatabaseSchemaOld As DataTable
    ''' <summary>
    ''' Holds one CustomerIDMap per copied customer and is rebuilt on each ImportDatabase call.
    ''' </summary>
    Private CustomerIDMaps As Collection
    ''' <summary>
    ''' Progress window created by UpdateDatabase, which the copy loops write status into; the exit
    ''' paths close it and set it to Nothing.
    ''' </summary>
    Private UpdateDatabaseForm As frmUpdateDatabase
    ''' <summary>
    ''' Returns True when the database file is usable at the current schema version, and False after
    ''' showing an error. A missing file is first taken from the old location if present; otherwise
    ''' a fresh default copy is made and True is returned without reading its version.
    ''' </summary>
    Public Function CheckDatabase() As Boolean
        If Not File.Exists(clsDatabase.getDatabaseFileName) Then
            If File.Exists(clsDatabase.getOldLocationDatabaseFileName) Then
                ' copy the file from the old locaton to the new
                File.Copy(clsDatabase.getOldLocationDatabaseFileName, clsDatabase.getDatabaseFileName)
            Else
                ' create database
                CreateDatabase()
                Return True
            End If
        End If

        ' check that the database version is correct
        Dim SQLCommand As OleDbCommand, SQLReader As OleDbDataReader, ConnectString As String, boolDatabaseUpdate As Boolean
        Try
            Dim boolUpdateDatabase As Boolean
            ConnectString = clsDatabase.ConnectStringBuild
            SQLCommand = New OleDbCommand
            SQLCommand.Connection = New OleDbConnection(ConnectString)
            With SQLCommand
                .Connection.Open()
                .CommandText = "SELECT * from tblConfig"
                SQLReader = .ExecuteReader
                If SQLReader.Read Then
                    Try
                        ' Any version that differs, older or newer, triggers an update here,
                        ' unlike ImportOldDatabase, which only updates older files. CInt throws
                        ' when the field is DBNull or missing, and the inner Catch treats that the
                        ' same as a mismatch.
                        If CInt(SQLReader.Item("DatabaseVersion")) <> clsDatabase.DATABASE_SCHEMA_VERSION Then
                            ' version is incorrect or cannot be read
                            boolUpdateDatabase = True   ' database version different to current version
                        End If
                    Catch ex As Exception
                        boolUpdateDatabase = True   ' cannot read database version field in database config record
                    End Try
                Else
                    ' no database config record
                    boolUpdateDatabase = True
                End If
                ' Reader and connection are closed before UpdateDatabase so the file is not held
                ' open while it is read into the temp database, renamed to a backup and replaced.
                If SQLReader IsNot Nothing Then SQLReader.Close()
                .Connection.Close()
                If boolUpdateDatabase Then
                    ' The live file is both the import source and the file that gets backed up and
                    ' replaced.
                    boolDatabaseUpdate = UpdateDatabase(clsDatabase.getDatabaseFileName)
                Else
                    boolDatabaseUpdate = True
                End If
            End With

        Catch SQL As OleDbException
            MsgBox(SQL.Message, MsgBoxStyle.Critical, "SQL Error")
            ' On error, the status form, if UpdateDatabase left one open, is closed before
            ' returning False.
            If UpdateDatabaseForm IsNot Nothing Then UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            If UpdateDatabaseForm IsNot Nothing Then UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
            Return False
        Finally
            ' Closing again is harmless when the Try body already closed them; this covers
            ' exceptions thrown before those closes.
            If SQLReader IsNot Nothing Then SQLReader.Close()
            If SQLCommand IsNot Nothing AndAlso SQLCommand.Connection IsNot Nothing Then SQLCommand.Connection.Close()
        End Try

        If UpdateDatabaseForm IsNot Nothing Then
            UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
        End If
        Return boolDatabaseUpdate
    End Function

    ''' <summary>
    ''' Brings in a database file chosen elsewhere. A file whose version is older than the current
    ''' one, or unreadable, is rebuilt through UpdateDatabase. An equal or newer version is copied
    ''' over the live file after a backup. The result is set through the function name, so any path
    ''' that sets nothing returns False.
    ''' </summary>
    Friend Function ImportOldDatabase(OldDatabaseName As String) As Boolean
        Dim SQLCommand As OleDbCommand, SQLReader As OleDbDataReader, ConnectString As String, boolUpdateDatabase As Boolean
        Try
            ConnectString = clsDatabase.ConnectStringBuild(OldDatabaseName)
            SQLCommand = New OleDbCommand
            SQLCommand.Connection = New OleDbConnection(ConnectString)
            With SQLCommand
                .Connection.Open()
                .CommandText = "SELECT * from tblConfig"
                SQLReader = .ExecuteReader
                If SQLReader.Read Then
                    Try
                        If CInt(SQLReader.Item("DatabaseVersion")) < clsDatabase.DATABASE_SCHEMA_VERSION Then
                            ' version is incorrect or cannot be read
                            boolUpdateDatabase = True   ' database version older than current version
                        End If
                    Catch ex As Exception
                        boolUpdateDatabase = True   ' cannot read database version field in database config record
                    End Try
                Else
                    ' no database config record
                    boolUpdateDatabase = True
                End If
                If SQLReader IsNot Nothing Then SQLReader.Close()
                .Connection.Close()
                If boolUpdateDatabase Then
                    ImportOldDatabase = UpdateDatabase(OldDatabaseName)
                Else
                    BackupDatabase()
                    ' Overwrite is True, though BackupDatabase has already renamed the live file
                    ' away when it existed.
                    File.Copy(OldDatabaseName, clsDatabase.getDatabaseFileName, True)
                    ImportOldDatabase = True
                End If
            End With
        Catch SQL As OleDbException
            MsgBox(SQL.Message, MsgBoxStyle.Critical, "SQL Error")
            ImportOldDatabase = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            ImportOldDatabase = False
        Finally
            If SQLReader IsNot Nothing Then SQLReader.Close()
            If SQLCommand IsNot Nothing AndAlso SQLCommand.Connection IsNot Nothing Then SQLCommand.Connection.Close()
        End Try

        If UpdateDatabaseForm IsNot Nothing Then
            UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the data of OldDatabaseName into a fresh copy of the default database and installs
    ''' it as the live file. On a failed import it returns False, leaving the live file untouched
    ''' and Temp.mdb in place.
    ''' </summary>
    Friend Function UpdateDatabase(OldDatabaseName As String) As Boolean
        UpdateDatabaseForm = New frmUpdateDatabase
        ' TopMost and DoEvents() keep the status form visible and painted while the UI thread is
        ' busy with the import (Mono paints a new window only from its message queue).
        UpdateDatabaseForm.TopMost = True
        UpdateDatabaseForm.Show()
        Application.DoEvents()

        Dim tempDatabaseName As String = CommonApplicationData.ApplicationDataDirectory & "\" & "Temp.mdb"

        ' Overwrites any Temp.mdb left from an earlier failed run.
        CreateDatabase(tempDatabaseName)

        If ImportDatabase(OldDatabaseName, tempDatabaseName) Then
            ' Backup must come first: File.Move throws if the destination exists, and
            ' BackupDatabase renames the live file to its 001 backup.
            BackupDatabase()
            File.Move(tempDatabaseName, clsDatabase.getDatabaseFileName)
            UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
            UpdateDatabase = True
            Exit Function
        End If

        If UpdateDatabaseForm IsNot Nothing Then
            UpdateDatabaseForm.Close()
            UpdateDatabaseForm = Nothing
        End If
        Return False
    End Function

    ''' <summary>
    ''' Replaces the live database with the default one, keeping the previous file as backup 001.
    ''' </summary>
    Sub CreateNewDatabase()
        BackupDatabase()
        CreateDatabase()
    End Sub

    ''' <summary>
    ''' Copies the default database file over the live path, replacing any existing file.
    ''' </summary>
    Private Sub CreateDatabase()
        My.Computer.FileSystem.CopyFile(clsDatabase.getDefaultDatabaseFileName, clsDatabase.getDatabaseFileName, True)
    End Sub

    ''' <summary>
    ''' Same copy to another path, followed by GrantAccessToAllUsers on the new file.
    ''' </summary>
    Private Sub CreateDatabase(NewDatabaseName As String)
        My.Computer.FileSystem.CopyFile(clsDatabase.getDefaultDatabaseFileName, NewDatabaseName, True)
        CommonApplicationData.GrantAccessToAllUsers(NewDatabaseName)
    End Sub

    ''' <summary>
    ''' Renames the live file to its name with 001 appended and shifts existing backups up by one;
    ''' suffixes go on the end of the full file name, extension included.
    ''' </summary>
    Private Sub BackupDatabase()
        Dim BackupBaseName As String = clsDatabase.getDatabaseFileName
        If Not File.Exists(BackupBaseName) Then
            Exit Sub
        End If
        Dim Number As Integer
        Dim boolLoop As Boolean
        ' Finds the first free suffix, stopping at MAX_BACKUP_NUMBER. Example: with 001 and 002
        ' present, Number ends at 3, and the loop below moves 002 to 003 and then 001 to 002. With
        ' 001 to 005 present, Number stops at 5, 005 is deleted, and 001 to 004 move up.
        Do
            Number = Number + 1
            If File.Exists(BackupBaseName & Number.ToString("D3")) Then
                boolLoop = True
            Else
                boolLoop = False
            End If
            If Number = MAX_BACKUP_NUMBER Then
                boolLoop = False
                File.Delete(BackupBaseName & Number.ToString("D3"))
            End If
        Loop While boolLoop
        If Number > 1 Then
            For i As Integer = Number To 2 Step -1
                File.Move(BackupBaseName & (i - 1).ToString("D3"), BackupBaseName & i.ToString("D3"))
            Next i
        End If
        File.Move(BackupBaseName, BackupBaseName & "001")
    End Sub

    ''' <summary>
    ''' Copies customers, then product tables, from the source file into the destination. Customers
    ''' go first because the product copy needs each new CustomerID. Any exception shows a message
    ''' and returns False.
    ''' </summary>
    Function ImportDatabase(SourceDatabaseFileName As String, DestinationDatabaseFileName As String) As Boolean
        Dim oDatabaseImport As New clsDatabaseImport

        strOldConn = clsDatabase.ConnectStringBuild(SourceDatabaseFileName)
        strNewConn = clsDatabase.ConnectStringBuild(DestinationDatabaseFileName)

        oDatabaseImport.ConnectStringNewDatabase = strNewConn
        oDatabaseImport.ConnectStringOldDatabase = strOldConn

        CustomerIDMaps = New Collection

        Try
            CopyIndexTable("tblCustomer")
            CopyCustomerProductTables(oDatabaseImport, CustomerIDMaps)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Inserts every old row into the new tblCustomer, letting the new table assign CustomerID. It
    ''' records each old and new ID together with the row's CurrentProductIDDetails. TableName is
    ''' used only for the SELECT; the INSERT always targets tblCustomer.
    ''' </summary>
    Private Sub CopyIndexTable(TableName As String)
        Dim OldDataTable As New DataTable, SQLString As String

        SQLString = "SELECT * FROM " & TableName
        clsDatabase.FillDataTable(OldDataTable, SQLString, strOldConn)
        Dim oldRow As DataRow, newRow As DataRow, OldCustomerID As Integer, NewCustomerID As Integer, ProductID As Integer
        Dim CustomerIDMap As CustomerIDMap, SQLCommandString As Text.StringBuilder, TotalCount As String
        Dim count As Integer
        TotalCount = OldDataTable.Rows.Count.ToString

        ' open a connection to the new database
        Dim SQLCommand As New OleDbCommand
        ' One connection stays open for the whole loop because SELECT @@IDENTITY returns the last
        ' autonumber generated on that same connection.
        SQLCommand.Connection = New OleDbConnection(strNewConn)

        Try
        With SQLCommand
            .Connection.Open()
            For Each oldRow In OldDataTable.Rows
                count += 1
                ' UpdateDatabaseForm must already exist here; UpdateDatabase creates it.
                UpdateDatabaseForm.UpdateStatus("Customer Details " & count.ToString & " of " & TotalCount)
                UpdateDatabaseForm.Update()
                SQLCommandString = New Text.StringBuilder
                OldCustomerID = oldRow("CustomerID")
                ' A DBNull here cannot convert to Integer, and the exception ends the whole
                ' import.
                ProductID = oldRow("CurrentProductIDDetails")

                SQLCommandString.Append(" INSERT INTO tblCustomer (Client, LorroTixID, CurrentProductIDDetails, ProductVersion, AlarmPhone, CompanyName, Address, Postcode, City, State, Country, ContactName, ContactPhone, Fax, Email,  Notes) VALUES (")
                SQLCommandString.Append("?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)")

                ' OleDb binds parameters by position, not by name, so they must be added in the
                ' same order as the column list above.
                .Parameters.Clear()
                .Parameters.AddWithValue("@Client", oldRow("Client").ToString)
                .Parameters.AddWithValue("@LorroTixID", oldRow("LorroTixID"))
                .Parameters.AddWithValue("@CurrentProductIDDetails", ProductID)
                .Parameters.AddWithValue("@ProductVersion", oldRow("ProductVersion"))
                .Parameters.AddWithValue("@AlarmPhone", oldRow("AlarmPhone").ToString)
                .Parameters.AddWithValue("@CompanyName", oldRow("CompanyName").ToString)
                .Parameters.AddWithValue("@Address", oldRow("Address").ToString)
                .Parameters.AddWithValue("@Postcode", oldRow("Postcode").ToString)
                .Parameters.AddWithValue("@City", oldRow("City").ToString)
                .Parameters.AddWithValue("@State", oldRow("State").ToString)
                .Parameters.AddWithValue("@Country", oldRow("Country").ToString)
                .Parameters.AddWithValue("@ContactName", oldRow("ContactName").ToString)
                .Parameters.AddWithValue("@ContactPhone", oldRow("ContactPhone").ToString)
                .Parameters.AddWithValue("@Fax", oldRow("Fax").ToString)
                .Parameters.AddWithValue("@Email", oldRow("Email").ToString)
                .Parameters.AddWithValue("@Notes", oldRow("Notes").ToString)

                'execute command
                .CommandText = SQLCommandString.ToString
                .ExecuteNonQuery()
                ' Cleared so the identity query runs with no parameters.
                .Parameters.Clear()

                'get id of record
                .CommandText = "SELECT @@IDENTITY"
                NewCustomerID = .ExecuteScalar

                ' create customer id map
                CustomerIDMap = New CustomerIDMap
                CustomerIDMap.OldCustomerID = OldCustomerID
                CustomerIDMap.NewCustomerID = NewCustomerID
                CustomerIDMap.ProductID = ProductID
                CustomerIDMaps.Add(CustomerIDMap)
            Next oldRow
        End With
        Finally
        SQLCommand.Connection.Close()
        End Try
        SQLCommand = Nothing

    End Sub

    ''' <summary>
    ''' For each mapped customer with a product, points the import helper at the new and old
    ''' customer IDs, then lets the product's class copy its own records. Customers with ProductID 0
    ''' or less keep only their copied tblCustomer row.
    ''' </summary>
    Private Sub CopyCustomerProductTables(DatabaseImport As clsDatabaseImport, NewCustomerIDMaps As Collection)
        Dim TotalCount As String, count As Integer

        TotalCount = NewCustomerIDMaps.Count.ToString

        Globals.cCustomer = New clsCustomer
        ' Iterates the CustomerIDMaps field, which ImportDatabase also passes in as
        ' NewCustomerIDMaps.
        For Each NewCustomerIDMap As CustomerIDMap In CustomerIDMaps
            count += 1
            UpdateDatabaseForm.UpdateStatus("Product Details " & count.ToString & " of " & TotalCount)
            UpdateDatabaseForm.Update()

            If NewCustomerIDMap.ProductID > 0 Then
                Dim cLorroTix As ILorroTix
                cLorroTix = LorroTix.getProductClass(NewCustomerIDMap.ProductID)

                ' This call sets the new CustomerID that the helper uses in its WHERE clauses, and
                ' the next line sets the old one. Both must be in place before the product class
                ' copies records.
                DatabaseImport.setNewCustomerProductDetails(NewCustomerIDMap.ProductID, NewCustomerIDMap.NewCustomerID)

                DatabaseImport.CustomerIDOld = NewCustomerIDMap.OldCustomerID
                cLorroTix.ImportOldDatabaseRecords(DatabaseImport)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the OLE DB Columns schema of the given file, with one row per column of each table,
    ''' or Nothing after showing a message if opening fails.
    ''' </summary>
    Private Function getDatabaseSchema(DataBaseFileName As String) As DataTable
        Dim SQLCommand As New OleDbCommand, ConnectString As String, ResultTable As DataTable = Nothing

        Try
            ConnectString = clsDatabase.ConnectStringBuild(DataBaseFileName)
            SQLCommand.Connection = New OleDbConnection(ConnectString)

            With SQLCommand
                .Connection.Open()
                ResultTable = .Connection.GetSchema("Columns")
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SQLCommand.Connection.Close()
        End Try

        Return ResultTable
    End Function
End Class

''' <summary>
''' Pairs a customer's ID in the source file with the ID assigned in the new file, along with its
''' product ID.
''' </summary>
Public Class CustomerIDMap
    Public OldCustomerID As Integer, NewCustomerID As Integer, ProductID As Integer
End Class

Friend Class DatabaseFieldData
    Public FieldName As String, DefaultValue As Object, ExistsInOldDataBase As Boolean
End Class
