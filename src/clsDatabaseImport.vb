Imports System.Data.OleDb

''' <summary>
''' Gives product classes access to both databases while one customer's settings are copied. The IDs
''' are kept as strings because they are joined straight into SQL text.
''' </summary>
Public Class clsDatabaseImport

    Private strConnOldDatabase As String, strConnNewDatabase As String
    Private strOldCustomerID As String, strNewCustomerID As String
    Private OldConnection As OleDbConnection, NewConnection As OleDbConnection
    Private cNewCustomerProductDetails As clsCustomer

    Property ConnectStringNewDatabase() As String
        Get
            Return strConnNewDatabase
        End Get
        Set(value As String)
            strConnNewDatabase = value
        End Set
    End Property

    Property ConnectStringOldDatabase As String
        Get
            Return strConnOldDatabase
        End Get
        Set(value As String)
            strConnOldDatabase = value
        End Set
    End Property

    Property CustomerIDOld As Integer
        Get
            Return CInt(strOldCustomerID)
        End Get
        Set(value As Integer)
            strOldCustomerID = value.ToString
        End Set
    End Property

    ReadOnly Property NewCustomerProductDetails As clsCustomer
        Get
            Return cNewCustomerProductDetails
        End Get
    End Property

    ''' <summary>
    ''' Called once per customer before the product import. It sets the new ID that the copy methods
    ''' use in their WHERE clauses.
    ''' </summary>
    Sub setNewCustomerProductDetails(ProductModel As LorroTix.ProductModels, CustomerID As Integer)
        cNewCustomerProductDetails = New clsCustomer
        cNewCustomerProductDetails.ProductModel = ProductModel
        cNewCustomerProductDetails.CustomerID = CustomerID
        strNewCustomerID = CustomerID.ToString
    End Sub

    ''' <summary>
    ''' Must be called before CopyTableRow, CopyTableRows or ExecuteSQLStatements, which use these
    ''' connections.
    ''' </summary>
    Sub OpenConnections()
        OldConnection = New OleDbConnection(strConnOldDatabase)
        NewConnection = New OleDbConnection(strConnNewDatabase)

        OldConnection.Open()
        NewConnection.Open()
    End Sub

    ''' <summary>
    ''' Also works when OpenConnections was never called.
    ''' </summary>
    Sub CloseConnections()
        If OldConnection IsNot Nothing Then OldConnection.Close()
        If NewConnection IsNot Nothing Then NewConnection.Close()
    End Sub

    ''' <summary>
    ''' Adds to SQLList one UPDATE that copies the first old row for this customer onto the new
    ''' database's row. Nothing is run here.
    ''' </summary>
    Sub CopyTableRow(SQLList As List(Of String), DataTableName As String)
        Dim NewTable As New DataTable, OldTable As New DataTable, SQLString As String, NewRow As DataRow, OldRow As DataRow
        Dim columnName As String, ColumnStrings As New Text.StringBuilder

        ' get the record from the old database
        SQLString = "SELECT * from " & DataTableName & " WHERE CustomerID = " & strOldCustomerID
        ' FillDataTable returns 0 on error as well, so a failed query is treated the same as no
        ' rows.
        If FillDataTable(OldTable, SQLString, OldConnection) = 0 Then
            ' no records
            Exit Sub
        End If

        'get the record from the new database
        SQLString = "SELECT * from " & DataTableName & " WHERE CustomerID = " & strNewCustomerID
        ' With no row in the new database, no UPDATE is added and its default settings stay.
        If FillDataTable(NewTable, SQLString, NewConnection) = 0 Then
            ' record not found in new database - just leave the default record
            Exit Sub
        End If

        ' we should have the records now
        OldRow = OldTable.Rows(0)
        NewRow = NewTable.Rows(0)

        ' OldRow holds the old database's row and supplies the values. Columns
        ' found only in the old table are skipped. Columns found only in the new table keep their
        ' defaults.
        ColumnStrings.Append("UPDATE " & DataTableName & " SET ")
        For Each column As DataColumn In OldTable.Columns
            columnName = column.ColumnName
            If columnName = "CustomerID" Then
                ' don't deal with the CustomerID field as the customer reord will already be set up
            Else
                'update the record apart from the customer ID 
                'only update if the column exists
                If NewTable.Columns.Contains(columnName) Then
                    ' Quotes inside strings are doubled: O'Brien becomes 'O''Brien'.
                    If NewTable.Columns(columnName).DataType Is Type.GetType("System.String") Then
                        ' put quotes around the strings
                        ColumnStrings.Append(columnName & " = " & "'" & OldRow(columnName).ToString.Replace("'", "''") & "'")
                    Else
                        ' other types don't have quotes on them
                        ColumnStrings.Append(columnName & " = " & SQLValue(OldRow(columnName), NewTable.Columns(columnName).DataType))
                    End If
                    ColumnStrings.Append(", ")
                End If
            End If
        Next
        ' remove the comma
        ColumnStrings.Remove(ColumnStrings.Length - 2, 2)

        ' The old CustomerID never appears in the result; only the new one is used.
        ColumnStrings.Append(" WHERE CustomerID = " & strNewCustomerID)
        SQLList.Add(ColumnStrings.ToString)
    End Sub

    ''' <summary>
    ''' Like CopyTableRow, but for tables with several rows per customer. Old and new rows are
    ''' matched by SecondaryKey. Old rows with no match are skipped, and nothing happens if either
    ''' table lacks the key column.
    ''' </summary>
    Sub CopyTableRows(SQLList As List(Of String), DataTableName As String, SecondaryKey As String)
        Dim NewTable As New DataTable, OldTable As New DataTable, SQLString As String
        Dim OldRow As DataRow, NewRows() As DataRow, NewRow As DataRow
        Dim columnName As String, ColumnStrings As Text.StringBuilder, SecondaryKeyValue As String

        'get the record from the old database
        SQLString = "SELECT * from " & DataTableName & " WHERE CustomerID = " & strOldCustomerID
        If FillDataTable(OldTable, SQLString, OldConnection) = 0 Then
            ' record not found in old database - no records
            Exit Sub
        End If

        'get the record from the new database
        SQLString = "SELECT * from " & DataTableName & " WHERE CustomerID = " & strNewCustomerID
        If FillDataTable(NewTable, SQLString, NewConnection) = 0 Then
            ' record not found in new database - just leave the default record
            Exit Sub
        End If

        If Not OldTable.Columns.Contains(SecondaryKey) OrElse Not NewTable.Columns.Contains(SecondaryKey) Then
            Exit Sub
        End If

        'update the records apart from the customerID locations
        'find the customer ID matching locations
        For Each OldRow In OldTable.Rows
            ' get the secondary key from the old record
            SecondaryKeyValue = SQLValue(OldRow(SecondaryKey), NewTable.Columns(SecondaryKey).DataType)
            ' get the record from the new tables with the secondary key value
            NewRows = NewTable.Select(SecondaryKey & " = " & SecondaryKeyValue)

            ' if the record exists in the new database (it should always)
            If NewRows IsNot Nothing AndAlso NewRows.Length > 0 Then
                ' Only the first matching new row is used. The WHERE below updates every new row
                ' with that key value.
                NewRow = NewRows(0)
                ColumnStrings = New Text.StringBuilder
                ColumnStrings.Append("UPDATE " & DataTableName & " SET ")
                For Each column As DataColumn In OldTable.Columns
                    columnName = column.ColumnName
                    If columnName = "CustomerID" Then
                        ' don't deal with the CustomerID field as the customer reord will already be set up
                    Else
                        'update the record apart from the customer ID 
                        'only update if the column exists
                        If NewTable.Columns.Contains(columnName) Then
                            If NewTable.Columns(columnName).DataType Is Type.GetType("System.String") Then
                                ' put quotes around the strings
                                ColumnStrings.Append(columnName & " = " & "'" & OldRow(columnName).ToString.Replace("'", "''") & "'")
                            Else
                                ' other types don't have quotes on them
                                ColumnStrings.Append(columnName & " = " & SQLValue(OldRow(columnName), NewTable.Columns(columnName).DataType))
                            End If
                            ColumnStrings.Append(", ")
                        End If
                    End If
                Next
                ' remove the comma
                ColumnStrings.Remove(ColumnStrings.Length - 2, 2)

                ' SecondaryKeyValue is formatted for the new column's type. The Select filter and
                ' this WHERE therefore use the same literal, e.g. 3, or 'A' for a string key.
                ColumnStrings.Append(" WHERE CustomerID = " & strNewCustomerID & " AND " & SecondaryKey & " = " & SecondaryKeyValue)
                SQLList.Add(ColumnStrings.ToString)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Turns a value into SQL literal text for the new column's type. Strings are quoted, and a
    ''' null string becomes ''. Other values are converted first, e.g. an Int16 into an Int32
    ''' column.
    ''' </summary>
    Private Shared Function SQLValue(Value As Object, ColumnType As Type) As String
        If ColumnType Is GetType(String) Then
            Return "'" & Value.ToString.Replace("'", "''") & "'"
        End If
        If Value Is Nothing OrElse Value Is DBNull.Value Then
            Return "NULL"
        End If
        If ColumnType Is GetType(Date) Then
            Return "'" & Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End If
        Return Convert.ToString(Convert.ChangeType(Value, ColumnType))
    End Function

    ''' <summary>
    ''' Returns the number of rows added. On any error it returns Nothing, which is 0 for an
    ''' Integer.
    ''' </summary>
    Private Function FillDataTable(DataTableToFill As DataTable, SQLSelectStatement As String, Connection As OleDbConnection) As Integer
        Dim DataAdapter As OleDbDataAdapter
        Try
            DataAdapter = New OleDbDataAdapter(SQLSelectStatement, Connection)
            Return DataAdapter.Fill(DataTableToFill)
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs the statements in list order on NewConnection. The first failure stops the rest and
    ''' shows a message, but earlier statements stay applied. On failure the function returns False,
    ''' the default value.
    ''' </summary>
    Function ExecuteSQLStatements(SQLStatements As List(Of String)) As Boolean
        Dim SQLCommand As OleDbCommand, SQLString As String

        Try
            SQLCommand = New OleDbCommand
            SQLCommand.Connection = NewConnection
            With SQLCommand
                For Each SQLString In SQLStatements
                    .CommandText = SQLString
                    .ExecuteNonQuery()
                Next
            End With
            SQLCommand = Nothing
            Return True

        Catch SQL As OleDbException
            MsgBox(SQL.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
End Class
