' Creates the default database rows for a customer's panel options, imports a customer's records
' from an older database, resets options to their defaults, and turns program or time data into
' bytes for the panel by choosing an encoder by firmware version. It also offers the communication
' link choices and, when an up/download is requested, applies the chosen link to Globals.cCustomer
' before raising RequestUpDownload. Three handlers pass shared option changes between the main,
' zones and access control pages so each page shows the same value. The SQL builders only add
' statements to a list, and the list is run in one later call. Import runs the default inserts
' before it gathers the copy statements.
Imports TalleLix.clsD8_D16

Partial Friend Class clsD16xCBus

    Implements ILorroTix

    ' Event that is raised when one wants to up or download from the client to the Product
    ' The Customer class handles this event

    Private Sub AddProductDetailsSQLStatements(ByVal CustomerProductDetails As clsCustomer, ByVal SQLList As List(Of String))
        ' Only adds statements to SQLList and runs none. It makes one row in each single-row
        ' table, 57 user rows (1 to 56 plus 99), 16 zone rows and 82 event rows (0 to 80 plus -1).
        Dim Index As Integer
        Dim MaxValue As Integer
        Dim strCustomerID As String

        ' MaxValue first holds the customer ID and is later reused as a loop bound.
        MaxValue = CustomerProductDetails.CustomerID
        strCustomerID = MaxValue.ToString
        SQLList.Add("INSERT INTO tblD8_D16 (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16Dialler (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16AccessControl (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16AuxilaryOutputs (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16RealTimeClock (CustomerID) VALUES (" & strCustomerID & ")")

        SQLList.Add("INSERT INTO tblD16CBus (CustomerID) VALUES (" & strCustomerID & ")")


        ' Add 56 users and names
        SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber, UserName, UserCode, UserArea2, UserArmOnly) VALUES (" & strCustomerID & ", 1, '" & My.Resources.clsD8_D16Text.MasterCode & "', '123', True, False)")
        ' User 1 was given a name from resources, code '123', area 2 and no arm-only. Users 2 to
        ' 56 get only their number, and user 99 follows as the installer with code '000000'.
        MaxValue = 56
        For Index = 2 To MaxValue
            SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber) VALUES (" & strCustomerID & ", " & Index.ToString & ")")
        Next
        SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber, UserName, UserCode) VALUES (" & strCustomerID & ", 99, 'Installer', '000000')")

        ' Add 16 Zones
        MaxValue = 16
        ' Only zones 1 and 2 get an explicit entry delay type (1 and 2). Zones 3 to 16 keep the
        ' table's column defaults.
        SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 1, 1)")
        SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 2, 2)")
        For Index = 3 To MaxValue
            SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerID & ", " & Index.ToString & ")")
        Next


        ' Add Event numbers
        For Index = 0 To 80
            ' The loop is inclusive, so this gives 81 rows for events 0 to 80. The -1 row below is
            ' one extra.
            SQLList.Add("INSERT INTO tblD8_D16Events (CustomerID, EventNumber) VALUES (" & strCustomerID & ", " & Index.ToString & ")")
        Next
        SQLList.Add("INSERT INTO tblD8_D16Events (CustomerID, EventNumber) VALUES (" & strCustomerID & ", -1 )")
    End Sub

    ''' <summary>
    ''' Runs in two passes on the same open connections. The first pass executes the default rows
    ''' for the new customer. The list is then cleared and refilled with copy statements, which run
    ''' in the second pass. Only the second ExecuteSQLStatements result is returned, and the first
    ''' result is dropped.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(ByVal DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim blnSuccess As Boolean = False
        Dim SQL As New List(Of String)

        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQL)
        DatabaseImport.OpenConnections()
        DatabaseImport.ExecuteSQLStatements(SQL)
        ' Without this Clear, the default inserts would run a second time together with the copy
        ' statements.
        SQL.Clear()
        DatabaseImport.CopyTableRow(SQL, "tblD8_D16")
        DatabaseImport.CopyTableRow(SQL, "tblD8_D16Dialler")
        DatabaseImport.CopyTableRow(SQL, "tblD8_D16AccessControl")
        DatabaseImport.CopyTableRow(SQL, "tblD8_D16RealTimeClock")
        DatabaseImport.CopyTableRow(SQL, "tblD8_D16AuxilaryOutputs")
        DatabaseImport.CopyTableRow(SQL, "tblD16CBus")
        DatabaseImport.CopyTableRows(SQL, "tblD8_D16Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQL, "tblD8_D16Zones", "ZoneNumber")
        DatabaseImport.CopyTableRows(SQL, "tblD8_D16Events", "EventNumber")
        blnSuccess = DatabaseImport.ExecuteSQLStatements(SQL)
        DatabaseImport.CloseConnections()

        Return blnSuccess

    End Function

    ''' <summary>
    ''' Set the communication link options list and image.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub setCommunicationLinkOptions()
        ' The number in each ComboBoxIconItem is an index into icons, in the order the images were
        ' added: 0 is DialHS and 1 is RS232_16. The option texts must match the Case labels in
        ' InitiateUpdownload exactly, or picking that option changes nothing.
        Dim options As New List(Of ComboBoxIconItem)
        Dim icons As New ImageList

        icons.Images.Add(My.Resources.DialHS)
        icons.Images.Add(My.Resources.RS232_16)

        options.Add(New ComboBoxIconItem("Installation", 0))
        options.Add(New ComboBoxIconItem("Fax Defeat", 0))
        options.Add(New ComboBoxIconItem("Fax Defeat and Call Back", 0))

        options.Add(New ComboBoxIconItem("Direct Connect", 1))

        D16Pages.SetCommunicationLinkOptions(options.ToArray, icons)

    End Sub

    Friend Sub InitiateUpdownload(ByVal sender As Object, ByVal UDLFunction As clsCustomer.TalleLixFunctions) Handles D16Pages.RequestUpDownLoad
        Dim CommsOptionName As String

        ' The warning appears only when sending while blnUploadCompleted is False. Choosing Cancel
        ' leaves before any link settings change and before the event is raised.
        If (UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct) AndAlso (blnUploadCompleted = False) Then
            ' Uploading data to the Product normally results in multiple uploads, and if the first few succeed and then an upload fails, the panel can be in a mixed state
            ' To avoid this recommend that they firstly download their options

            Dim DialResult = MessageBox.Show("It is recommended that you RECEIVE current product options first to ensure you don't overwrite critical values." & vbCrLf & "Do you want to continue to SEND options to product?", "Synchronise Options....", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If DialResult <> Windows.Forms.DialogResult.OK Then
                Return
            End If
        End If

        ' Set the Connection type and verifyclientcode flag from the option selected in the pagedetailspage2
        If Globals.cCustomer.Connected = False Then
            ' The link settings are only rewritten while not connected, so an open session keeps
            ' its settings. A name that matches no Case leaves every flag as it was.
            CommsOptionName = D16Pages.getSelectedCommunicationLinkOption
            Select Case CommsOptionName
                Case "Installation"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = False
                    Globals.cCustomer.CallBack = False
                    ' Of the four options, only Fax Defeat sets blnVerifyClientCode to True.
                    blnVerifyClientCode = False
                Case "Fax Defeat"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = True
                    Globals.cCustomer.CallBack = False
                    blnVerifyClientCode = True
                Case "Fax Defeat and Call Back"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = True
                    Globals.cCustomer.CallBack = True
                    blnVerifyClientCode = False
                Case "Direct Connect"
                    Globals.cCustomer.DirectConnect = True
                    ' Only Direct Connect sets the baud rate. The dial options leave CommsBaudRate
                    ' at whatever value it already had.
                    Globals.cCustomer.CommsBaudRate = 9600
                    Globals.cCustomer.FaxDefeat = False
                    Globals.cCustomer.CallBack = False
                    blnVerifyClientCode = False
            End Select
        End If

        ' Raised on every path except a cancelled send.
        RaiseEvent RequestUpDownload(UDLFunction)

    End Sub

    ''' <summary>
    ''' Packs the code's characters as hex digits, two per byte, with the first digit in the high
    ''' nibble. After the code comes one 14, then 0s until intLength digits are written, and an
    ''' empty code gives 15 in every digit. The digits are added to the bytes already in the buffer,
    ''' so the target bytes should start at zero. For example, code "12" with length 4 on a zeroed
    ''' buffer gives &amp;H12 then &amp;HE0.
    ''' </summary>
    Private Sub PlaceUserCodeInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, ByVal strUserCode As String, ByVal intLength As Integer)
        Dim intCount As Integer
        Dim intCodeLength As Integer
        Dim bytHexValue As Byte

        intCodeLength = strUserCode.Length
        For intCount = 1 To intLength
            If intCodeLength = 0 Then
                bytHexValue = 15
            ElseIf intCount <= intCodeLength Then
                ' Each character must be a hex digit, or CByte throws. Characters beyond intLength
                ' are never read.
                bytHexValue = CByte("&H" & strUserCode(intCount - 1))
            ElseIf intCount = intCodeLength + 1 Then
                bytHexValue = 14
            Else
                bytHexValue = 0
            End If

            ' Odd positions (1, 3, ...) go to the high nibble, and the next even position fills
            ' the low nibble of the same byte.
            If (intCount Mod 2) = 1 Then
                bytHexValue = bytHexValue * 16
            End If
            bytMessageBuffer(intStartByte + ((intCount - 1) \ 2)) = bytMessageBuffer(intStartByte + ((intCount - 1) \ 2)) + bytHexValue
        Next
    End Sub

    ''' <summary>
    ''' Saves the users page first so its edits are in the database before the user updates below,
    ''' then reloads every page from the new values.
    ''' </summary>
    Private Sub RequestDefaultP97E(ByVal sender As Object) Handles D16MainPage.RequestFactoryDefaultP97E, D16Pages.RequestDefault
        If (D16Users IsNot Nothing) Then
            D16Users.SaveFormData()
        End If
        DefaultP97E(Globals.cCustomer.CustomerID)
        RefreshFormData()
    End Sub

    ''' <summary>
    ''' Deletes and recreates the rows in tblD8_D16, Dialler, Zones, AccessControl and CBus. User
    ''' rows are only updated, so names and codes stay. Auxiliary outputs, the real time clock and
    ''' events are left alone. All statements run in one call at the end.
    ''' </summary>
    Friend Sub DefaultP97E(ByVal intCustomerID As Integer)
        Dim SQLStatements As New List(Of String)
        Dim strCustomerID As String
        Dim intMaxZone As Integer
        Dim intIndex As Integer

        strCustomerID = intCustomerID.ToString

        '  Remove Zone data for customer.
        SQLStatements.Add("DELETE from tblD8_D16 WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblD8_D16Zones WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblD16CBus WHERE CustomerID = " & strCustomerID)

        ' add the record if it doesn't exist
        SQLStatements.Add("INSERT INTO tblD8_D16 (CustomerID) VALUES (" & strCustomerID & ")")
        SQLStatements.Add("INSERT INTO tblD8_D16Dialler (CustomerID) VALUES (" & strCustomerID & ")")
        SQLStatements.Add("INSERT INTO tblD8_D16AccessControl (CustomerID) VALUES (" & strCustomerID & ")")
        SQLStatements.Add("INSERT INTO tblD16CBus (CustomerID) VALUES (" & strCustomerID & ")")


        ' A D16 model gets zones 1 to 16, and any other model gets 1 to 8. IIf returns Object,
        ' which is converted to Integer here.
        intMaxZone = IIf(Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16, 16, 8)
        ' Add 16 Zones re Program Switch Reset to default data.
        SQLStatements.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 1, 1)")
        SQLStatements.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 2, 2)")
        For intIndex = 3 To intMaxZone
            SQLStatements.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerID & ", " & intIndex.ToString & ")")
        Next

        ' Only user 1 gets both areas. UPDATE changes nothing for a user number that has no row.
        SQLStatements.Add("UPDATE tblD8_D16Users SET UserArea1 = True, UserArea2 = True, UserArmOnly = False WHERE CustomerID = " & strCustomerID & " AND UserNumber = 1")
        ' Add 56 users setting all users to area 1
        For intIndex = 2 To 56
            SQLStatements.Add("UPDATE tblD8_D16Users SET UserArea1 = True, UserArea2 = False, UserArmOnly = False WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & intIndex.ToString)
        Next
        clsDatabase.ExecuteSQLStatements(SQLStatements)

    End Sub

    ''' <summary>
    ''' Sends the four access arm/disarm options on to the zones page and ignores every other
    ''' option.
    ''' </summary>
    Public Sub AccessControlSharedComponentChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object) Handles D16AccessControl.SharedOptionChanged
        ' Deal with a shared options being changed by another page
        Select Case ChangedOption
            Case clsD8_D16.ProductOption.AccessArmSingleReadPushbutton, clsD8_D16.ProductOption.AccessDisarmWithAlarmOnly, clsD8_D16.ProductOption.AccessDisarmWithOutputOn, clsD8_D16.ProductOption.AccessSingleReadPushbutton
                ' The Arm/Disarm option has changed therefore update any Zones that are linked to this option
                D16Zones.ExternalSharedOptionChanged(ChangedOption, OptionValue)
        End Select

    End Sub

    ''' <summary>
    ''' Sends partial arm and sensitivity from the main page on to the zones page.
    ''' </summary>
    Public Sub MainOptionsSharedComponentChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object) Handles D16MainPage.SharedOptionChanged
        ' Deal with a shared options being changed by another page
        Select Case ChangedOption
            Case clsD8_D16.ProductOption.MainOptionsPartialArm, clsD8_D16.ProductOption.MainOptionsSensitivity
                ' The Partial Arm/DelaySQL option has changed therefore update any Zones that are linked to this option
                D16Zones.ExternalSharedOptionChanged(ChangedOption, OptionValue)
        End Select
    End Sub

    ''' <summary>
    ''' Sends changes made on the zones page the other way: access options go to access control, and
    ''' partial arm and sensitivity go to the main page.
    ''' </summary>
    Public Sub ZonesSharedComponentChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object) Handles D16Zones.SharedOptionChanged
        ' Deal with a shared option being changed by another page
        Select Case ChangedOption
            Case clsD8_D16.ProductOption.AccessDisarmWithOutputOn, clsD8_D16.ProductOption.AccessDisarmWithAlarmOnly, clsD8_D16.ProductOption.AccessSingleReadPushbutton, clsD8_D16.ProductOption.AccessArmSingleReadPushbutton
                ' The Disarm with Output option has changed therefore update any Access Control that are linked to this option
                D16AccessControl.ExternalSharedOptionChanged(ChangedOption, OptionValue)
            Case clsD8_D16.ProductOption.MainOptionsSensitivity, clsD8_D16.ProductOption.MainOptionsPartialArm
                ' The Partial Arm option has changed therefore update any Main Options that are linked to this option
                D16MainPage.ExternalSharedOptionChanged(ChangedOption, OptionValue)
        End Select
    End Sub

    ''' <summary>
    ''' The version check reads Globals.cCustomer, not CustomerProductDetails. Version 14 or higher
    ''' uses V14, 13 uses V13, and 12 or lower uses V1. Any data type other than these two returns
    ''' Nothing.
    ''' </summary>
    Friend Function EncodeData(CustomerProductDetails As clsCustomer, DataType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData

        Dim bytReturnData() As Byte = Nothing

        Select Case DataType
            Case LorroTix.ProductDataTypes.ProgramOptionsData
                If Globals.cCustomer.Version >= 14 Then
                    bytReturnData = EncodeProgramDataV14(CustomerProductDetails)
                ElseIf Globals.cCustomer.Version >= 13 Then
                    bytReturnData = EncodeProgramDataV13(CustomerProductDetails)
                Else
                    bytReturnData = EncodeProgramDataV1(CustomerProductDetails)
                End If
                ' The changed-item flags are cleared only when program data was actually produced.
                ' Encoding the time leaves them as they are.
                If bytReturnData IsNot Nothing Then
                    CheckData.ResetItemsChanged(clsD8_D16.ProductOption.NumberOfItems)
                End If
            Case LorroTix.ProductDataTypes.ProductTime
                bytReturnData = EncodeTimeData(CustomerProductDetails)
        End Select
        Return bytReturnData
    End Function

End Class
