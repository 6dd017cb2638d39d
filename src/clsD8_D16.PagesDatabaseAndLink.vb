' Creates the option pages that fit the customer's panel version, builds the navigation tree that
' points at them, and disposes them again when the product form closes. Keeps the customer's panel
' records in the database and routes page events into up/download requests. cCustomer.Version is
' read throughout: it decides which pages and tree nodes exist, which communication link options
' are offered, and which program-data encoder runs. Database work is gathered as SQL strings in
' one list and executed as a single batch, through clsDatabase or the import object. The page
' fields stay Nothing until setNodes creates them, and CloseProductForms disposes them and sets
' them back to Nothing.
Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "Class Declarations"

#End Region

#Region "Custom Event Definitions"

#End Region

#Region "Form Code"

    ''' <summary>
    ''' Works in two passes: first it creates only the pages this version uses, then it builds nodes
    ''' for those same pages under the same version tests. For example, version 55 gets access
    ''' control, the original auxiliary outputs page, the real time clock and the classic dialler,
    ''' but no remote or auto-timer pages. Version 60 and above swaps in the V60 auxiliary page and
    ''' adds auto timers and the remote pages.
    ''' </summary>
    Private Sub setNodes(ProductForm As pageProductDetails2)
        ' Define all the different types of pages and tree nodes
        ' Modify code here for different versions of D8_D16
        Dim at_Version As Integer = cCustomer.Version
        ' The version tests here must match the node tests below, because a node built for a page
        ' that was never created carries Nothing in its Tag.
        D8MainPage = New pageD8_D16MainOptions()
        D8Zones = New pageD8_D16Zones3()
        D8Users = New pageD8_D16Users()
        ' Only one dialler page is created: the V100 page from version 100 up, the classic page
        ' below that.
        If at_Version >= 100 Then
            D8DiallerV100 = New pageD8_D16DiallerV100()
        Else
            D8Dialler = New pageD8_D16Dialler()
        End If
        D8Dialler2 = New pageD8_D16Dialler2()
        D8Events = New pageD8_D16Events()
        If at_Version >= 50 Then
            D8AccessControl = New pageD8_D16AccessControl()
            ' Versions 50 to 59 use the original auxiliary output page; the V60 page created
            ' further down replaces it from version 60 up, so exactly one of the two exists for
            ' any version of 50 or more.
            If at_Version < 60 Then
                D8AuxilaryOutput = New pageD8_D16AuxilaryOutput()
            End If
            D8RealTimeClock = New pageD8_D16RealTimeClock()
        End If
        If at_Version >= 56 Then
            D8RemoteOptions = New pageD8_D16RemoteOptions()
            D8RemoteControl = New pageD8_D16RemoteControl()
        End If
        If at_Version >= 60 Then
            D8AuxilaryOutputV60 = New pageD8_D16AuxilaryOutputV60()
            D8AutoTime = New pageD8_D16AutoTime()
        End If

        Dim TreeNodes As New Generic.List(Of TreeNode)
        Dim SubTreeNodes As New Generic.List(Of TreeNode)
        TreeNodes.Clear()
        SubTreeNodes.Clear()
        ' If we place the node into a node this must happen before the sub-node is defined
        SubTreeNodes.Add(NewTreeNode("Main", My.Resources.clsD8_D16Text.Main, D8MainPage))          ' Main Options
        SubTreeNodes.Add(NewTreeNode("Zones", My.Resources.clsD8_D16Text.Zones, D8Zones))           ' Zones 
        SubTreeNodes.Add(NewTreeNode("Users", My.Resources.clsD8_D16Text.Users, D8Users))           ' Users
        If at_Version >= 100 Then
            SubTreeNodes.Add(NewTreeNode("Dialler", My.Resources.clsD8_D16Text.Dialler, D8DiallerV100)) ' Dialler details
        Else
            SubTreeNodes.Add(NewTreeNode("Dialler", My.Resources.clsD8_D16Text.Dialler, D8Dialler))     ' Dialler details
        End If
        SubTreeNodes.Add(NewTreeNode("DiallerReports", My.Resources.clsD8_D16Text.DiallerReports, D8Dialler2)) ' Dialler reports
        ' For example, version 55 links AuxiliaryOutputs to D8AuxilaryOutput, while version 72
        ' links it to D8AuxilaryOutputV60, matching the pages created above.
        If at_Version >= 50 Then
            If at_Version < 60 Then
                SubTreeNodes.Add(NewTreeNode("AuxiliaryOutputs", My.Resources.clsD8_D16Text.AuxiliaryOutputs, D8AuxilaryOutput))
            Else
                SubTreeNodes.Add(NewTreeNode("AuxiliaryOutputs", My.Resources.clsD8_D16Text.AuxiliaryOutputs, D8AuxilaryOutputV60))
            End If
            SubTreeNodes.Add(NewTreeNode("AccessControl", My.Resources.clsD8_D16Text.AccessControl, D8AccessControl)) ' Access
        End If
        If at_Version >= 56 Then
            ' The AsciiBus node shows the remote options page, and the remote control page gets
            ' its own top-level node below under the same version 56 test.
            SubTreeNodes.Add(NewTreeNode("AsciiBus", My.Resources.clsD8_D16Text.AsciiBus, D8RemoteOptions))
        End If
        If at_Version >= 60 Then
            SubTreeNodes.Add(NewTreeNode("AutoTimers", My.Resources.clsD8_D16Text.AutoTimers, D8AutoTime))
        End If

        ' ToArray fixes the children at this point, so the group holds exactly the nodes gathered
        ' above. Its page is Nothing, so the group node itself carries no page in its Tag.
        TreeNodes.Add(NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing,
                                              SubTreeNodes.ToArray))
        If at_Version >= 50 Then
            TreeNodes.Add(NewTreeNode("RealTimeClock", My.Resources.clsD8_D16Text.RealTimeClock, D8RealTimeClock))
        End If
        TreeNodes.Add(NewTreeNode("Events", My.Resources.clsD8_D16Text.Events, D8Events))          ' Alarmevents
        If at_Version >= 56 Then
            TreeNodes.Add(NewTreeNode("RemoteControl", My.Resources.clsD8_D16Text.RemoteControl, D8RemoteControl))
        End If

        ' The order of the array is the order of the tree: the Product Options group, then the
        ' clock, events and remote control nodes that this version uses.
        ProductForm.TreeNodes = TreeNodes.ToArray()
        ' Displaying of this list is now handled by the form.

    End Sub

    ''' <summary>
    ''' The key goes into Name, which WinForms uses for keyed lookups in a node collection. The
    ''' resource text is what is displayed, and the page control is kept in Tag.
    ''' </summary>
    Private Function NewTreeNode(NodeKey As String, NodeText As String, Page As Control) As TreeNode
        Dim newNode As New TreeNode(NodeText)

        newNode.Name = NodeKey
        newNode.Tag = Page
        Return newNode
    End Function

    ''' <summary>
    ''' Same as NewTreeNode, except that the TreeNode constructor adds the given children to the new
    ''' node's Nodes collection.
    ''' </summary>
    Private Function NewTreeNodeWithChildren(NodeKey As String, NodeText As String,
                                             Page As Control, Children As TreeNode()) As TreeNode
        Dim newNode As New TreeNode(NodeText, Children)

        newNode.Name = NodeKey
        newNode.Tag = Page
        Return newNode
    End Function

    ''' <summary>
    ''' Pages that this version never created are still Nothing, so each Dispose is guarded. D8Pages
    ''' is detached from its parent before anything is disposed, and it is disposed last, after the
    ''' pages.
    ''' </summary>
    Friend Sub CloseProductForms() Implements ILorroTix.CloseProductForms
        If Not (D8Pages Is Nothing) Then
            D8Pages.Parent = Nothing ' We only want the page closed
        End If
        If Not (D8MainPage Is Nothing) Then D8MainPage.Dispose()
        If Not (D8AuxilaryOutput Is Nothing) Then D8AuxilaryOutput.Dispose()
        If Not (D8AuxilaryOutputV60 Is Nothing) Then D8AuxilaryOutputV60.Dispose()
        If Not (D8Users Is Nothing) Then D8Users.Dispose()
        If Not (D8Zones Is Nothing) Then D8Zones.Dispose()
        If Not (D8Dialler Is Nothing) Then D8Dialler.Dispose()
        If Not (D8DiallerV100 Is Nothing) Then D8DiallerV100.Dispose()
        If Not (D8RealTimeClock Is Nothing) Then D8RealTimeClock.Dispose()
        If Not (D8Dialler2 Is Nothing) Then D8Dialler2.Dispose()
        If Not (D8Events Is Nothing) Then D8Events.Dispose()
        If Not (D8AccessControl Is Nothing) Then D8AccessControl.Dispose()
        If Not (D8AutoTime Is Nothing) Then D8AutoTime.Dispose()
        If Not (D8RemoteControl Is Nothing) Then D8RemoteControl.Dispose()
        If Not (D8RemoteOptions Is Nothing) Then D8RemoteOptions.Dispose()
        If Not (D8Pages Is Nothing) Then D8Pages.Dispose()

        ' Resetting every field means a second call finds only Nothing and disposes nothing twice,
        ' and a later setNodes starts from empty fields.
        D8MainPage = Nothing
        D8AuxilaryOutput = Nothing
        D8AuxilaryOutputV60 = Nothing
        D8Users = Nothing
        D8Zones = Nothing
        D8Dialler = Nothing
        D8DiallerV100 = Nothing
        D8Dialler2 = Nothing
        D8RealTimeClock = Nothing
        D8Events = Nothing
        D8AccessControl = Nothing
        D8AutoTime = Nothing
        D8RemoteControl = Nothing
        D8RemoteOptions = Nothing
        D8Pages = Nothing
    End Sub

    ''' <summary>
    ''' The page data is written to the database before the event is raised, so the saved state is
    ''' already in place when any handler of RequestCloseProductPages runs.
    ''' </summary>
    Friend Sub CloseProductPages() Handles D8Pages.RequestCloseProductDetails
        UpdateDatabaseFromPages()
        RaiseEvent RequestCloseProductPages()
    End Sub

    Friend Sub HangUp() Handles D8Pages.RequestHangup
        RaiseEvent RequestHangUp()
    End Sub

    ''' <summary>
    ''' Each group of reported IDs is accepted only when the customer's model already matches it or
    ''' is still 0 (unset). For example, ID 22 on a customer already stored as D8Version4 returns
    ''' Unknown.
    ''' </summary>
    Friend Function MatchProductID(intProductID As Integer) As LorroTix.ProductModels Implements ILorroTix.MatchProductID
        ' Determine whether we have a D8 or a D16
        Select Case intProductID
            Case 23, 30, 62, 96, 98
                ' Model C Panels (D8)
                If cCustomer.ProductModel = LorroTix.ProductModels.D8Version4 OrElse cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.D8Version4
                End If
            Case 22, 31, 63, 97, 99
                ' Model D Panels (D16)
                If cCustomer.ProductModel = LorroTix.ProductModels.D16 OrElse cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.D16
                End If
        End Select
        ' Reached both for IDs outside either group and for an ID whose model conflicts with the
        ' customer's stored model.
        Return LorroTix.ProductModels.Unknown
    End Function

    ''' <summary>
    ''' The clock-update and panel-status requests take the same path as a request from the main
    ''' pages, so the send confirmation and the link-option handling apply to them too.
    ''' </summary>
    Private Sub StartUDLoadFunction(sender As Object, UDLFunction As clsCustomer.TalleLixFunctions) Handles D8RealTimeClock.UpdatePanelTime, D8RemoteControl.RequestPanelStatus
        InitiateUpdownload(sender, UDLFunction)
    End Sub

    ''' <summary>
    ''' The keypad string has to be captured before the transfer starts, because EncodeData returns
    ''' bytKeypadData when it is asked for KeypadCommand data.
    ''' </summary>
    Private Sub StartKeypadString(sender As Object, UDLFunction As clsCustomer.TalleLixFunctions) Handles D8RemoteControl.SendKeypadString
        bytKeypadData = D8RemoteControl.getKeypadString()
        InitiateUpdownload(sender, UDLFunction)

    End Sub

#End Region

#Region "Database Code"

    ''' <summary>
    ''' Builds the full delete set (All) and returns the result of executing it as one batch.
    ''' </summary>
    Friend Function DeleteProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Dim SQLList As New List(Of String)

        DeleteProductDetailsSQLStatements(CustomerProductDetails, SQLList, DatabaseOptionTypes.All)

        Return clsDatabase.ExecuteSQLStatements(SQLList)
    End Function

    ''' <summary>
    ''' The first six tables are always cleared. Events, users, real time clock and panel status are
    ''' cleared only for All. With Default, those rows survive, and AddProductDetailsSQLStatements
    ''' then updates the user rows instead of inserting them again.
    ''' </summary>
    Private Sub DeleteProductDetailsSQLStatements(CustomerProductDetails As clsCustomer, SQLList As List(Of String), _
                                                  DatabaseOptionType As DatabaseOptionTypes)

        Dim strCustomerID As String = CustomerProductDetails.CustomerID.ToString

        SQLList.Add("DELETE from tblD8_D16 WHERE CustomerID = " & strCustomerID)
        SQLList.Add("DELETE from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID)
        SQLList.Add("DELETE from tblD8_D16Zones WHERE CustomerID = " & strCustomerID)
        SQLList.Add("DELETE from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID)
        SQLList.Add("DELETE from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & strCustomerID)
        SQLList.Add("DELETE from tblD8_D16AutoTimers WHERE CustomerID = " & strCustomerID)
        If DatabaseOptionType = DatabaseOptionTypes.All Then
            SQLList.Add("DELETE from tblD8_D16Events WHERE CustomerID = " & strCustomerID)
            SQLList.Add("DELETE from tblD8_D16Users WHERE CustomerID = " & strCustomerID)
            SQLList.Add("DELETE from tblD8_D16RealTimeClock WHERE CustomerID = " & strCustomerID)
            SQLList.Add("DELETE from tblD8_D16PanelStatus WHERE CustomerID = " & strCustomerID)
        End If
    End Sub

    Friend Function AddProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Dim SQLList As New List(Of String)

        AddProductDetailsSQLStatements(CustomerProductDetails, SQLList, DatabaseOptionTypes.All)

        Return clsDatabase.ExecuteSQLStatements(SQLList)
    End Function

    ''' <summary>
    ''' Single-row tables get one row holding only CustomerID, and any column not listed is left to
    ''' the database. Multi-row tables get one row per zone, auto timer, user or event number.
    ''' </summary>
    Private Sub AddProductDetailsSQLStatements(CustomerProductDetails As clsCustomer, SQLList As List(Of String), _
                                               DatabaseOptionType As DatabaseOptionTypes)
        Dim intLoop As Integer
        Dim strCustomerID As String = CustomerProductDetails.CustomerID.ToString
        ' From version 80 up, the main row also sets Alarm50Hz to False explicitly.
        If CustomerProductDetails.Version >= 80 Then
            SQLList.Add("INSERT INTO tblD8_D16 (CustomerID, Alarm50Hz) VALUES (" & strCustomerID & ", False)")
        Else
            SQLList.Add("INSERT INTO tblD8_D16 (CustomerID) VALUES (" & strCustomerID & ")")
        End If
        SQLList.Add("INSERT INTO tblD8_D16Dialler (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16AccessControl (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblD8_D16AuxilaryOutputs (CustomerID) VALUES (" & strCustomerID & ")")
        Dim intMaxNumber As Integer
        ' A D16 gets 16 zones and any other model gets 8. Zones 1 and 2 are written separately
        ' with entry delay types 1 and 2, so the loop adds 6 more rows on a D8 (3 to 8) or 14 on a
        ' D16 (3 to 16).
        intMaxNumber = CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8))
        SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 1, 1)")
        SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 2, 2)")
        For intLoop = 3 To intMaxNumber
            SQLList.Add("INSERT INTO tblD8_D16Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerID & ", " & intLoop.ToString & ")")
        Next

        For intLoop = 1 To 8 ' Always only 8 auto timers on both the D8 and D16
            SQLList.Add("INSERT INTO tblD8_D16AutoTimers (CustomerID, AutoTimeNumber) VALUES (" & strCustomerID & ", " & intLoop.ToString & ")")
        Next intLoop

        If DatabaseOptionType = DatabaseOptionTypes.All Then
            SQLList.Add("INSERT INTO tblD8_D16RealTimeClock (CustomerID) VALUES (" & strCustomerID & ")")
            SQLList.Add("INSERT INTO tblD8_D16PanelStatus (CustomerID) VALUES (" & strCustomerID & ")")
            ' User 1 takes the resource master-code name, code '123', area 2 on and arm-only off.
            ' Users 2 to 56 are bare rows, and user 99 is the installer, making 57 user rows in
            ' all.
            SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber, UserName, UserCode, UserArea2, UserArmOnly) VALUES (" & _
             strCustomerID & ", 1, '" & My.Resources.clsD8_D16Text.MasterCode & "', '123', True, False)")
            Dim intMaxUserNumber As Integer = 56 ' May need to be modified if users > 56
            For intLoop = 2 To intMaxUserNumber
                SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber) VALUES (" & strCustomerID & ", " & intLoop.ToString & ")")
            Next intLoop
            SQLList.Add("INSERT INTO tblD8_D16Users (CustomerID, UserNumber, UserName, UserCode) VALUES (" & _
                        strCustomerID & ", 99, 'Installer', '000000')")
            ' Events 0 to 80 give 81 rows; the extra row numbered -1 below brings the total to 82.
            For intLoop = 0 To 80 ' May need to be modifed if the number of events > 81 (currently 0 - 80)
                SQLList.Add("INSERT INTO tblD8_D16Events (CustomerID, EventNumber) VALUES (" & _
                 strCustomerID & ", " & intLoop.ToString & ")")
            Next intLoop

            SQLList.Add("INSERT INTO tblD8_D16Events (CustomerID, EventNumber) VALUES (" & _
                         strCustomerID & ", -1 )")

        End If

        ' The Default path keeps the existing user rows, with their names and codes, and only
        ' resets their flags. User 1 gets both areas, users 2 to 56 get area 1 only, and user 99
        ' is left unchanged.
        If DatabaseOptionType = DatabaseOptionTypes.Default Then
            SQLList.Add("UPDATE tblD8_D16Users SET UserArea1 = True, UserArea2 = True, UserArmOnly = False WHERE CustomerID = " & _
                        strCustomerID & " AND UserNumber = 1")
            For intLoop = 2 To 56
                SQLList.Add("UPDATE tblD8_D16Users SET UserArea1 = True, UserArea2 = False, UserArmOnly = False WHERE CustomerID = " & _
                        strCustomerID & " AND UserNumber = " & intLoop.ToString)
            Next intLoop
        End If
    End Sub

    ''' <summary>
    ''' Creates the new customer's blank rows on the import connection first, then builds copy
    ''' statements for each table from the old records and executes them as a second batch.
    ''' Single-row tables are copied whole, and multi-row tables are matched by their number column.
    ''' The function returns the result of the second batch.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim blnReturn As Boolean
        Dim stpDisplayTiming As New Stopwatch

        stpDisplayTiming.Start()

        Dim SQLList As New List(Of String)

        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQLList, DatabaseOptionTypes.All)

        DatabaseImport.OpenConnections()
        DatabaseImport.ExecuteSQLStatements(SQLList)
        ' The list is emptied so that the second batch holds only copy statements and the inserts
        ' are not run again.
        SQLList.Clear()
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16")
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16Dialler")
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16AccessControl")
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16RealTimeClock")
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16PanelStatus")
        DatabaseImport.CopyTableRow(SQLList, "tblD8_D16AuxilaryOutputs")
        DatabaseImport.CopyTableRows(SQLList, "tblD8_D16AutoTimers", "AutoTimeNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblD8_D16Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblD8_D16Zones", "ZoneNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblD8_D16Events", "EventNumber")

        blnReturn = DatabaseImport.ExecuteSQLStatements(SQLList)

        ' Connections stay open across both batches and are closed only after the copy batch has
        ' run.
        DatabaseImport.CloseConnections()

        stpDisplayTiming.Stop()
        stpDisplayTiming.Reset()
        stpDisplayTiming.Start()

        stpDisplayTiming.Stop()

        Return blnReturn
    End Function

#End Region

#Region "Extra Product Functions"

    ''' <summary>
    ''' Image index 0 is the dial icon and index 1 the RS232 icon. Below version 100 the three dial
    ''' options are offered, and from version 50 up Direct Connect is added. So version 60 shows
    ''' four options, version 100 shows only Direct Connect, and version 40 shows the three dial
    ''' options.
    ''' </summary>
    Friend Sub setCommunicationLinkOptions()
        Dim CommOptions As New List(Of ComboBoxIconItem)
        Dim CommLinkImages As New ImageList

        CommLinkImages.Images.Add(My.Resources.Resources.DialHS)
        CommLinkImages.Images.Add(My.Resources.Resources.RS232_16)

        If cCustomer.Version < 100 Then
            CommOptions.Add(New ComboBoxIconItem(My.Resources.clsD8_D16Text.Installation, 0))
            CommOptions.Add(New ComboBoxIconItem(My.Resources.clsD8_D16Text.FaxDefeat, 0))
            CommOptions.Add(New ComboBoxIconItem(My.Resources.clsD8_D16Text.FaxDefeatAndCallBack, 0))
        End If

        If cCustomer.Version >= 50 Then
            CommOptions.Add(New ComboBoxIconItem(My.Resources.clsD8_D16Text.DirectConnect, 1))
        End If

        D8Pages.SetCommunicationLinkOptions(CommOptions.ToArray, CommLinkImages)

    End Sub

    ''' <summary>
    ''' If a send is requested before a receive has completed, the user must confirm, and Cancel
    ''' returns without raising anything. When not connected, the link flags are set by matching the
    ''' selected option's display text against the same resource strings that
    ''' setCommunicationLinkOptions offers. If no string matches, the flags keep their previous
    ''' values. While connected, the selection is not read at all.
    ''' </summary>
    Friend Sub InitiateUpdownload(sender As Object, UDLFunction As clsCustomer.TalleLixFunctions) Handles D8Pages.RequestUpDownLoad

        Dim strCommsOption As String

        'If the user wants to send data to the panel first make sure they have received before
        If UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct AndAlso Not (blnUploadCompleted) Then
            If MessageBox.Show(My.Resources.clsD8_D16Text.ReceiveFirst, 
                               My.Resources.clsD8_D16Text.SynchroniseOptions, MessageBoxButtons.OKCancel, 
                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.OK Then
                Exit Sub
            End If
        End If

        If Not (cCustomer.Connected) Then
            ' get the link setting (if changed)
            strCommsOption = D8Pages.getSelectedCommunicationLinkOption

            If strCommsOption = My.Resources.clsD8_D16Text.Installation Then ' Installation
                cCustomer.DirectConnect = False
                cCustomer.FaxDefeat = False
                cCustomer.CallBack = False
                blnVerifyClientCode = False

            ElseIf strCommsOption = My.Resources.clsD8_D16Text.FaxDefeat Then ' Fax defeat
                cCustomer.DirectConnect = False
                cCustomer.FaxDefeat = True
                cCustomer.CallBack = False
                ' Fax defeat alone turns on client-code verification; the other three options turn
                ' it off.
                blnVerifyClientCode = True

            ElseIf strCommsOption = My.Resources.clsD8_D16Text.FaxDefeatAndCallBack Then ' Fax defeat and Call back
                cCustomer.DirectConnect = False
                cCustomer.FaxDefeat = True
                cCustomer.CallBack = True
                blnVerifyClientCode = False

            ElseIf strCommsOption = My.Resources.clsD8_D16Text.DirectConnect Then
                cCustomer.DirectConnect = True
                ' Only Direct Connect sets the baud rate; the dial options leave it as it was.
                cCustomer.CommsBaudRate = 9600
                cCustomer.FaxDefeat = False
                cCustomer.CallBack = False
                blnVerifyClientCode = False
            End If
        End If

        RaiseEvent RequestUpDownload(UDLFunction)

    End Sub

    ''' <summary>
    ''' Packs a code two digits per byte, with odd positions in the high nibble. Each character is
    ''' parsed as a hex digit through the "&amp;H" prefix. After the last digit comes a single
    ''' &amp;HE, then zeros; an empty code fills every nibble with &amp;HF. For example, "123" with
    ''' length 6 at start 0 gives the bytes 12, 3E, 00 (hex). Values are added to the buffer rather
    ''' than assigned, so the target bytes must start at zero. The array is changed in place even
    ''' though it is passed ByVal. Digits beyond intLength are dropped and no terminator is written.
    ''' </summary>
    Private Sub PlaceUserCodeInMessage(ByVal bytMessageBuffer() As Byte, ByVal intStartByte As Integer, _
                    ByVal strUserCode As String, ByVal intLength As Integer)
        Dim intLoop As Integer
        Dim intActualLength As Integer
        Dim bytTempValue As Byte

        intActualLength = strUserCode.Length
        For intLoop = 1 To intLength
            If intActualLength = 0 Then
                bytTempValue = &HF
            ElseIf intLoop <= intActualLength Then
                bytTempValue = CByte("&H" & strUserCode.Chars(intLoop - 1))
            ElseIf intLoop = intActualLength + 1 Then
                bytTempValue = &HE
            Else
                bytTempValue = 0
            End If
            If intLoop Mod 2 = 1 Then
                bytTempValue = CByte(bytTempValue * 16)
            End If
            bytMessageBuffer(intStartByte + ((intLoop - 1) \ 2)) += bytTempValue
        Next intLoop
    End Sub

    ''' <summary>
    ''' The users page saves first, so the user names and codes currently being edited are in the
    ''' database before the default keeps those rows and resets only their flags. RefreshFormData
    ''' then reloads the pages from the reset data.
    ''' </summary>
    Private Sub RequestDefaultP97E(sender As Object) Handles D8MainPage.RequestFactoryDefaultP97E, D8Pages.RequestDefault
        If Not (D8Users Is Nothing) Then D8Users.SaveFormData()

        DefaultP97E(cCustomer)

        ' Default the options (clear and reset the database)
        RefreshFormData()
    End Sub

    ''' <summary>
    ''' The deletes come before the inserts in the same list, so the re-added rows replace the old
    ''' ones instead of duplicating them. Events, clock and panel status are untouched by the
    ''' Default option.
    ''' </summary>
    Friend Sub DefaultP97E(CustomerProductDetails As clsCustomer)
        Dim SQLList As New List(Of String)

        DeleteProductDetailsSQLStatements(CustomerProductDetails, SQLList, DatabaseOptionTypes.Default)
        AddProductDetailsSQLStatements(CustomerProductDetails, SQLList, DatabaseOptionTypes.Default)

        clsDatabase.ExecuteSQLStatements(SQLList)
    End Sub

    Public Sub ZonesSharedComponentChanged(ChangedOption As ProductOption, OptionValue As Object) Handles D8Zones.SharedOptionChanged
        Select Case ChangedOption
            ' The pushbutton (request-to-exit) options are forwarded to the access-control page, and
            ' the two keyswitch options (FA50Hz, LineFaultPanicDetection) to the main page, so both
            ' pages stay in step with the zones page.
            Case ProductOption.AccessArmSingleReadPushbutton, ProductOption.AccessLowSecurityPushbutton, ProductOption.AccessDisarmX2Pushbutton, ProductOption.AccessAutoDisarmPushbutton
                D8AccessControl.ExternalSharedOptionChanged(ChangedOption, OptionValue)

            Case ProductOption.FA50Hz, ProductOption.LineFaultPanicDetection
                D8MainPage.ExternalSharedOptionChanged(ChangedOption, OptionValue)
        End Select

    End Sub


    ''' <summary>
    ''' Version thresholds are tested from the highest down, so version 72 uses the V60 encoder, 55
    ''' uses V55, 52 uses V5 and 49 uses V4. The changed-items reset runs only when an encoder
    ''' returned data. Any data type not listed returns Nothing.
    ''' </summary>
    Friend Function EncodeData(CustomerProductDetails As clsCustomer, DataType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData
        ' Used to encode the data for product to communicate with the command station
        Dim bytData() As Byte = Nothing

        Select Case DataType
            Case LorroTix.ProductDataTypes.ProgramOptionsData
                If CustomerProductDetails.Version >= 100 Then
                    bytData = EncodeProgramDataV100(CustomerProductDetails)
                ElseIf CustomerProductDetails.Version >= 80 Then
                    bytData = EncodeProgramDataV80(CustomerProductDetails)
                ElseIf CustomerProductDetails.Version >= 60 Then
                    bytData = EncodeProgramDataV60(CustomerProductDetails)
                ElseIf CustomerProductDetails.Version >= 55 Then
                    bytData = EncodeProgramDataV55(CustomerProductDetails)
                ElseIf CustomerProductDetails.Version >= 50 Then
                    bytData = EncodeProgramDataV5(CustomerProductDetails)
                Else
                    bytData = EncodeProgramDataV4(CustomerProductDetails)
                End If
                If Not bytData Is Nothing Then CheckData.ResetItemsChanged(1688)
            Case LorroTix.ProductDataTypes.ProductTime
                bytData = EncodeTimeData(CustomerProductDetails)
            Case LorroTix.ProductDataTypes.KeypadCommand
                ' This buffer was filled by StartKeypadString just before the transfer was
                ' started.
                bytData = bytKeypadData
        End Select

        Return bytData
    End Function

#End Region

End Class
