' Adapts the ECO8x alarm panel to the ILorroTix interface used by the rest of the program. It
' gives the EEPROM address blocks and packet command pairs for each transmission type, builds and
' tears down the editing pages, and creates, deletes and imports the product's database rows. The
' firmware version in cCustomer.Version picks the EEPROM size and address layout, with thresholds
' at 14 and 15. The page container and its child pages are created together in
' getProductDetailsDisplay and released together in CloseProductForms. The save, refresh and close
' methods check every page field for Nothing, so they work whether or not the display has been
' built.
Partial Friend Class clsEco8x
    Implements ILorroTix

    ''' <summary>
    ''' Raised by CloseProductPages, after the pages have been saved to the database, so the host
    ''' can remove the display.
    ''' </summary>
    Public Event RequestCloseProductPages As ILorroTix.RequestCloseProductPagesEventHandler Implements ILorroTix.RequestCloseProductPages
    ''' <summary>
    ''' Private in this class, but it implements the interface event, so subscribers through
    ''' ILorroTix still receive it when HangUp raises it.
    ''' </summary>
    Private Event RequestHangUp As ILorroTix.RequestHangupEventHandler Implements ILorroTix.RequestHangup
    Public Event RequestUpDownload As ILorroTix.RequestUpDownloadEventHandler Implements ILorroTix.RequestUpDownload

    ''' <summary>
    ''' Declared WithEvents so that SetCurrentPage, CloseProductPages and HangUp can handle the
    ''' container's events. Assigning Nothing to it in CloseProductForms also unhooks those
    ''' handlers.
    ''' </summary>
    Private WithEvents Eco8Pages As pageProductDetails2
    Private WithEvents Eco8MainPage As pageEco8Main
    Private Eco8Options2 As pageEco8Options2
    Private Eco8Zones As pageEco8Zones
    Private Eco8Users As pageEco8Users
    Private Eco8Dialler As pageEco8Dialler
    Private Eco8Events As pageEco8Events
    ''' <summary>
    ''' Declared WithEvents so that UpdatePanelTime can forward this page's clock-update requests.
    ''' </summary>
    Private WithEvents Eco8RealTimeClock As pageEco8RealTimeClock

    Private WithEvents CommunicationLinkMenu As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Backing field for UploadCompleted. It is read and written only through that property.
    ''' </summary>
    Private blnUploadCompleted As Boolean
    ''' <summary>
    ''' Set by setEventsTime at the same moment the panel clock is decoded, so this field and
    ''' datePanelTime describe the same instant.
    ''' </summary>
    Private dateCurrentTime As Date
    Private datePanelTime As Date
    Private intPanelTimer As Integer
    ''' <summary>
    ''' Key of the page last selected in the container, kept current by SetCurrentPage. It is
    ''' Nothing until the first selection, which matters for PagesToShow.CurrentPage.
    ''' </summary>
    Private strCurrentPage As String

    Private intEventsPage As Integer
    Private blnVerifyClientCode As Boolean

    ''' <summary>
    ''' Exposed as MaximumPacketDataLength. It is the same for every firmware version.
    ''' </summary>
    Const MAX_PACKET_DATA_LENGTH_V1 As Integer = 124
    ''' <summary>
    ''' EEPROM sizes chosen by PanelDataSize. The V14 and V15 values also end the DownloadTime block
    ''' in getAddressBlocks.
    ''' </summary>
    Const ECO8_EEPROM_LENGTH_V1 As Integer = &HF5
    Const ECO8_EEPROM_LENGTH_V14 As Integer = &HF6
    Const ECO8_EEPROM_LENGTH_V15 As Integer = &HF9

    Const EVENT_DATA_LENGTH_V1 As Integer = &H1E0

    Const DATABASE_VERSION_MSB As Integer = 4
    Const DATABASE_VERSION_LSB As Integer = 1


    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Reads the account number stored in the dialler table for the current customer.
    ''' </summary>
    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            Return getClientAccountNumber(cCustomer.CustomerID, "tblEco8Dialler", "DiallerClientAccountNumber")
        End Get
    End Property
    Friend ReadOnly Property MaximumPacketDataLength() As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            Return MAX_PACKET_DATA_LENGTH_V1
        End Get
    End Property
    Friend ReadOnly Property PanelDataSize() As Integer
        Get
            ' Highest threshold first, so that version 16 gives &HF9, version 14 gives &HF6, and
            ' any version below 14 gives &HF5.
            If cCustomer.Version >= 15 Then
                Return ECO8_EEPROM_LENGTH_V15
            ElseIf cCustomer.Version >= 14 Then
                Return ECO8_EEPROM_LENGTH_V14
            Else
                Return ECO8_EEPROM_LENGTH_V1
            End If
        End Get
    End Property
    Private ReadOnly Property PanelEventsDataSize() As Integer
        Get
            Return EVENT_DATA_LENGTH_V1
        End Get
    End Property

    ReadOnly Property LatestVersion() As Integer Implements ILorroTix.LatestVersion
        Get
            Return LATEST_VERSION
        End Get
    End Property
    ReadOnly Property DatabaseVersionMSB() As Integer Implements ILorroTix.DatabaseVersionMSB
        Get
            Return DATABASE_VERSION_MSB
        End Get
    End Property
    ReadOnly Property DatabaseVersionLSB() As Integer Implements ILorroTix.DatabaseVersionLSB
        Get
            Return DATABASE_VERSION_LSB
        End Get
    End Property

    Public Property UploadCompleted() As Boolean Implements ILorroTix.UploadCompleted
        Get
            Return blnUploadCompleted
        End Get
        Set(Value As Boolean)
            blnUploadCompleted = Value
        End Set
    End Property
    Private ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            Return blnVerifyClientCode
        End Get
    End Property


    ''' <summary>
    ''' There are no cases yet, so every ValueType returns the caller's DefaultValue unchanged.
    ''' </summary>
    Public Function getValue(ValueType As ILorroTix.ValueTypes, DefaultValue As Object) As Object Implements ILorroTix.getValue
        Select Case ValueType
            Case Else
        End Select
        Return DefaultValue
    End Function
    Friend Sub ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        ' Clears the changed flags across all ProductOption.NumberOfItems entries.
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
    End Sub
    ''' <summary>
    ''' Keeps strCurrentPage in step with the container, so a later rebuild with
    ''' PagesToShow.CurrentPage reopens the same page.
    ''' </summary>
    Private Sub SetCurrentPage(SelectedPage As String) Handles Eco8Pages.SelectedPageChanged
        strCurrentPage = SelectedPage
    End Sub
    ''' <summary>
    ''' Returns the EEPROM address ranges to transfer for a transmission type. The layout depends on
    ''' the customer's version, and each newer layout moves the clock block higher. Download sends
    ''' two blocks and leaves a gap between &amp;HF and &amp;H21. Upload reads a single block. The
    ''' time blocks are the last five addresses of the upload range. Any transmission type not
    ''' listed returns an empty list.
    ''' </summary>
    Friend Function getAddressBlocks(CustomerProductDetails As clsCustomer, intTransmissionType As TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Dim AddressBlocks As New List(Of AddressRange)

        ' For version 15 the upload range ends at &HF8, and the time block runs &HF4 to &HF8 on
        ' upload. DownloadTime instead ends at ECO8_EEPROM_LENGTH_V15 (&HF9).
        If CustomerProductDetails.Version >= 15 Then
            Select Case intTransmissionType
                Case TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, &HF))
                    AddressBlocks.Add(New AddressRange(&H21, &HF3))
                Case TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, &HF8))
                Case TransmissionTypes.UploadEvents
                    ' The events block is the same in every version branch: it runs from 0 to
                    ' PanelEventsDataSize (&H1E0).
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(&HF4, &HF8))
                Case TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(&HF4, ECO8_EEPROM_LENGTH_V15))
                Case Else
            End Select
        ElseIf CustomerProductDetails.Version >= 14 Then
            ' Version 14 shifts everything by three addresses compared with version 15. Upload
            ' ends at &HF5, and the time block starts at &HF1.
            Select Case intTransmissionType
                Case TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, &HF))
                    AddressBlocks.Add(New AddressRange(&H21, &HF0))
                Case TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, &HF5))
                Case TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(&HF1, &HF5))
                Case TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(&HF1, ECO8_EEPROM_LENGTH_V14))
                Case Else
            End Select

        Else
            ' For versions below 14, upload ends at &HF4, and the time block runs &HF0 to &HF4.
            Select Case intTransmissionType
                Case TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, &HF))
                    AddressBlocks.Add(New AddressRange(&H21, &HEF))
                Case TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, &HF4))
                Case TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(&HF0, &HF4))
                Case TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(&HF0, ECO8_EEPROM_LENGTH_V1))
                Case Else
            End Select
        End If
        Return AddressBlocks
    End Function

    ''' <summary>
    ''' Packet command this side sends for each transmission type. It mirrors getReceiveCommand: a
    ''' download sends EepromData and expects RequestEepromData back, while an upload sends a
    ''' request and expects EepromData. UploadEventsTime uses the same EEPROM request as Upload but
    ''' over the smaller time block. DownloadTime and any other type fall to Ack here and in
    ''' getReceiveCommand.
    ''' </summary>
    Friend Function getTransmitCommand(intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getTransmitCommand
        Select Case intTransmissionType
            Case TransmissionTypes.Download
                Return clsPacket.PacketCommands.EepromData
            Case TransmissionTypes.Upload
                Return clsPacket.PacketCommands.RequestEepromData
            Case TransmissionTypes.UploadEvents
                Return clsPacket.PacketCommands.RequestEventsData
            Case TransmissionTypes.UploadEventsTime
                Return clsPacket.PacketCommands.RequestEepromData
            Case Else
                Return clsPacket.PacketCommands.Ack
        End Select
    End Function
    ''' <summary>
    ''' Packet command expected back from the panel for each transmission type. It is the
    ''' counterpart of getTransmitCommand.
    ''' </summary>
    Friend Function getReceiveCommand(intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getReceiveCommand
        Select Case intTransmissionType
            Case TransmissionTypes.Download
                Return clsPacket.PacketCommands.RequestEepromData
            Case TransmissionTypes.Upload
                Return clsPacket.PacketCommands.EepromData
            Case TransmissionTypes.UploadEvents
                Return clsPacket.PacketCommands.EventsData
            Case TransmissionTypes.UploadEventsTime
                Return clsPacket.PacketCommands.EepromData
            Case Else
                Return clsPacket.PacketCommands.Ack
        End Select
    End Function

    ''' <summary>
    ''' Decodes five bytes into datePanelTime: minutes, hours, day, month, then a year offset added
    ''' to 2000. For example, hour byte 14 and minute byte 30 give 14:30. The caller must pass at
    ''' least five bytes.
    ''' </summary>
    Private Sub setEventsTime(bytTimeData() As Byte)
        Dim intMins As Integer
        Dim intHours As Integer
        Dim intDays As Integer
        Dim intMonth As Integer
        Dim intYears As Integer

        dateCurrentTime = Date.Now
        intMins = bytTimeData(0)
        intHours = bytTimeData(1)
        intDays = bytTimeData(2)
        intMonth = bytTimeData(3)
        intYears = bytTimeData(4) + 2000
        ' A zero day or month would make the Date constructor throw, so each is raised to 1.
        ' Out-of-range hours, minutes, days or months still throw ArgumentOutOfRangeException.
        If intDays = 0 Then intDays = 1
        If intMonth = 0 Then intMonth = 1
        datePanelTime = New Date(intYears, intMonth, intDays, intHours, intMins, 0)

    End Sub
    ''' <summary>
    ''' Writes each built page's form data to the database. Pages that were never created, or were
    ''' disposed and cleared by CloseProductForms, are skipped. The events page is refreshed in
    ''' RefreshFormData but is not saved here.
    ''' </summary>
    Friend Sub UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages
        If Eco8MainPage IsNot Nothing Then Eco8MainPage.SaveFormData()
        If Eco8Options2 IsNot Nothing Then Eco8Options2.SaveFormData()
        If Eco8Users IsNot Nothing Then Eco8Users.SaveFormData()
        If Eco8Zones IsNot Nothing Then Eco8Zones.SaveFormData()
        If Eco8Dialler IsNot Nothing Then Eco8Dialler.SaveFormData()
        If Eco8RealTimeClock IsNot Nothing Then Eco8RealTimeClock.SaveFormData()
    End Sub
    Friend Sub RefreshFormData() Implements ILorroTix.RefreshFormData
        If Eco8MainPage IsNot Nothing Then Eco8MainPage.RefreshFormData()
        If Eco8Options2 IsNot Nothing Then Eco8Options2.RefreshFormData()
        If Eco8Users IsNot Nothing Then Eco8Users.RefreshFormData()
        If Eco8Zones IsNot Nothing Then Eco8Zones.RefreshFormData()
        If Eco8Dialler IsNot Nothing Then Eco8Dialler.RefreshFormData()
        If Eco8RealTimeClock IsNot Nothing Then Eco8RealTimeClock.RefreshFormData()
        If Eco8Events IsNot Nothing Then Eco8Events.RefreshFormData()
    End Sub
    ''' <summary>
    ''' Rebuilds the display from scratch each time it is called. The order matters. Any previous
    ''' pages are disposed first. The new container must exist before setCommunicationLinkOptions
    ''' and setNodes, because both write to it.
    ''' </summary>
    Friend Function getProductDetailsDisplay(DataForm As PagesToShow) As Control Implements ILorroTix.getProductDetailsDisplay

        If Eco8Pages IsNot Nothing Then CloseProductForms()
        Eco8Pages = New pageProductDetails2
        setCommunicationLinkOptions()
        setNodes(Eco8Pages)

        Eco8Pages.picLogo.Image = My.Resources.Eco8xLogoSmall80x36
        Eco8Pages.lblProductName.Text = "ECO8x Alarm Panel"
        ' The version is stored times ten, so version 15 displays as "Version 1.5".
        Eco8Pages.lblProductVersion.Text = "Version " & CSng(cCustomer.Version / 10).ToString("F1")
        Eco8Pages.ShowHangupButton = cCustomer.Connected
        ' A DataForm value not listed here leaves the container's default selection. With
        ' CurrentPage, the strCurrentPage key is reused, and it is Nothing if no page has yet been
        ' selected.
        Select Case DataForm
            Case PagesToShow.FirstPage
                Eco8Pages.SelectedPage = "Main"
            Case PagesToShow.CurrentPage
                Eco8Pages.SelectedPage = strCurrentPage
            Case PagesToShow.EventsPage
                Eco8Pages.SelectedPage = "Events"
        End Select

        Return Eco8Pages

    End Function
    ''' <summary>
    ''' Creates a fresh instance of every page and arranges them in the container's navigation tree.
    ''' Each node's Name is the key used by SelectedPage ("Main", "Events", and so on). Its Tag
    ''' holds the page the container shows. The five option pages are children of a "Product
    ''' Options" node that has no page of its own. The clock and events pages sit at the top level
    ''' beside it.
    ''' </summary>
    Private Sub setNodes(ProductForm As pageProductDetails2)

        Eco8MainPage = New pageEco8Main
        Eco8Options2 = New pageEco8Options2
        Eco8Zones = New pageEco8Zones
        Eco8Users = New pageEco8Users
        Eco8Dialler = New pageEco8Dialler
        Eco8Events = New pageEco8Events
        Eco8RealTimeClock = New pageEco8RealTimeClock

        Dim TreeNodes As New List(Of TreeNode)
        Dim OptionNodes As New List(Of TreeNode)

        TreeNodes.Clear()
        OptionNodes.Clear()

        OptionNodes.Add(NewTreeNode("Main", "Options", Eco8MainPage))
        OptionNodes.Add(NewTreeNode("Options2", "Options 2", Eco8Options2))
        OptionNodes.Add(NewTreeNode("Zones", "Zones", Eco8Zones))
        OptionNodes.Add(NewTreeNode("Users", "Users", Eco8Users))
        OptionNodes.Add(NewTreeNode("Dialler", "Dialler", Eco8Dialler))

        TreeNodes.Add(NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing, OptionNodes.ToArray))
        TreeNodes.Add(NewTreeNode("RealTimeClock", "Real Time Clock", Eco8RealTimeClock))
        TreeNodes.Add(NewTreeNode("Events", "Events", Eco8Events))

        ProductForm.TreeNodes = TreeNodes.ToArray

    End Sub

    Private Function NewTreeNode(NodeKey As String, NodeText As String, Page As Control) As TreeNode
        Return New TreeNode(NodeText) With {.Name = NodeKey, .Tag = Page}
    End Function
    Private Function NewTreeNodeWithChildren(NodeKey As String, NodeText As String, Page As Control, Children() As TreeNode) As TreeNode
        Return New TreeNode(NodeText, Children) With {.Name = NodeKey, .Tag = Page}
    End Function

    ''' <summary>
    ''' Tab-based layout for the older pageProductDetails container. It creates the same pages as
    ''' setNodes.
    ''' </summary>
    Private Sub setTabs(ProductForm As pageProductDetails)

        Eco8MainPage = New pageEco8Main
        Eco8Options2 = New pageEco8Options2
        Eco8Zones = New pageEco8Zones
        Eco8Users = New pageEco8Users
        Eco8Dialler = New pageEco8Dialler
        Eco8Events = New pageEco8Events
        Eco8RealTimeClock = New pageEco8RealTimeClock
        ProductForm.ClearTabPages()
        ProductForm.AddTabPage("Main", Eco8MainPage)
        ProductForm.AddTabPage("Options 2", Eco8Options2)
        ProductForm.AddTabPage("Zones", Eco8Zones)
        ProductForm.AddTabPage("Users", Eco8Users)
        ProductForm.AddTabPage("Dialler", Eco8Dialler)
        ProductForm.AddTabPage("Real Time Clock", Eco8RealTimeClock)
        ' Six tabs are added before Events (Main through Real Time Clock, indexes 0 to 5), so
        ' Events sits at index 6.
        intEventsPage = 6
        ProductForm.AddTabPage("Events", Eco8Events)

    End Sub

    ''' <summary>
    ''' Releases the whole display. The container is detached from its parent before anything is
    ''' disposed. Then the child pages are disposed, and the container is disposed last. Every field
    ''' is set to Nothing afterwards, so the Nothing checks in other methods skip them and a second
    ''' call does nothing.
    ''' </summary>
    Friend Sub CloseProductForms() Implements ILorroTix.CloseProductForms
        If Eco8Pages IsNot Nothing Then Eco8Pages.Parent = Nothing
        If Eco8MainPage IsNot Nothing Then Eco8MainPage.Dispose()
        If Eco8Options2 IsNot Nothing Then Eco8Options2.Dispose()
        If Eco8Users IsNot Nothing Then Eco8Users.Dispose()
        If Eco8Zones IsNot Nothing Then Eco8Zones.Dispose()
        If Eco8Dialler IsNot Nothing Then Eco8Dialler.Dispose()
        If Eco8Events IsNot Nothing Then Eco8Events.Dispose()
        If Eco8RealTimeClock IsNot Nothing Then Eco8RealTimeClock.Dispose()
        If Eco8Pages IsNot Nothing Then Eco8Pages.Dispose()

        Eco8MainPage = Nothing
        Eco8Options2 = Nothing
        Eco8Users = Nothing
        Eco8Zones = Nothing
        Eco8Dialler = Nothing
        Eco8RealTimeClock = Nothing
        Eco8Events = Nothing
        Eco8Pages = Nothing

    End Sub

    ''' <summary>
    ''' Saves the open pages before asking the host to close them, so edits are not lost when the
    ''' host calls CloseProductForms.
    ''' </summary>
    Friend Sub CloseProductPages() Handles Eco8Pages.RequestCloseProductDetails
        UpdateDatabaseFromPages()
        RaiseEvent RequestCloseProductPages()
    End Sub
    Friend Sub HangUp() Handles Eco8Pages.RequestHangup
        RaiseEvent RequestHangUp()
    End Sub
    ''' <summary>
    ''' Product ID 38 matches only when the customer's model is already Eco8x or is still unset (0).
    ''' A customer already set to another model, or any other ID, gives Unknown.
    ''' </summary>
    Friend Function MatchProductID(intProductID As Integer) As ProductModels Implements ILorroTix.MatchProductID
        Select Case intProductID
            Case 38
                If cCustomer.ProductModel = ProductModels.Eco8x Then
                    Return ProductModels.Eco8x
                ElseIf cCustomer.ProductModel = 0 Then
                    Return ProductModels.Eco8x

                End If
        End Select
        Return ProductModels.Unknown
    End Function
    ''' <summary>
    ''' Forwards the clock page's request to InitiateUpdownload, passing the page as sender and the
    ''' requested function unchanged.
    ''' </summary>
    Private Sub UpdatePanelTime(sender As Object, UDLFunction As clsCustomer.TalleLixFunctions) Handles Eco8RealTimeClock.UpdatePanelTime
        InitiateUpdownload(sender, UDLFunction)
    End Sub

    ''' <summary>
    ''' Removes the customer's rows from all six product tables as one batch. It returns the result
    ''' of ExecuteSQLStatements. The ID is built from the numeric CustomerID.
    ''' </summary>
    Friend Function DeleteProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Dim SQLList As New List(Of String)
        Dim strSQL1 As String
        Dim strCustomerID As String

        strCustomerID = CustomerProductDetails.CustomerID.ToString
        strSQL1 = "DELETE from tblEco8 WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)
        strSQL1 = "DELETE from tblEco8Dialler WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)
        strSQL1 = "DELETE from tblEco8Events WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)
        strSQL1 = "DELETE from tblEco8Users WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)
        strSQL1 = "DELETE from tblEco8Zones WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)
        strSQL1 = "DELETE from tblEco8RealTimeClock WHERE CustomerID = " & strCustomerID
        SQLList.Add(strSQL1)

        Return clsDatabase.ExecuteSQLStatements(SQLList)

    End Function
    Friend Function AddProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Dim SQLList As New List(Of String)

        AddProductDetailsSQLStatements(CustomerProductDetails, SQLList)
        Return clsDatabase.ExecuteSQLStatements(SQLList)

    End Function
    ''' <summary>
    ''' Appends the default rows for a new customer to the caller's list; the list is not cleared
    ''' first. It adds one row each for the main, dialler and clock tables. It adds 16 user rows:
    ''' Master as user 1, users 2 to 15, and Installer as user 99. It adds 8 zone rows and 82 event
    ''' rows (numbers 0 to 80 plus -1). That is 109 statements in total.
    ''' </summary>
    Private Sub AddProductDetailsSQLStatements(CustomerProductDetails As clsCustomer, SQLList As List(Of String))

        Dim intUserNumber As Integer
        Dim intZoneNumber As Integer
        Dim intEventNumber As Integer
        Dim intCustomerID As Integer
        Dim strCustomerID As String


        intCustomerID = CustomerProductDetails.CustomerID
        strCustomerID = intCustomerID.ToString

        SQLList.Add("INSERT INTO tblEco8 (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblEco8Dialler (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblEco8RealTimeClock (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblEco8Users (CustomerID, UserNumber, UserName, UserCode, UserArea2) " &
                    "VALUES (" & strCustomerID & ", 1, 'Master', '123', True)")

        For intUserNumber = 2 To 15
            SQLList.Add("INSERT INTO tblEco8Users (CustomerID, UserNumber) VALUES (" & strCustomerID & ", " &
                        intUserNumber.ToString & ")")
        Next
        SQLList.Add("INSERT INTO tblEco8Users (CustomerID, UserNumber, UserName, UserCode) " &
                     "VALUES (" & strCustomerID & ", 99, 'Installer', '000000')")

        For intZoneNumber = 1 To 8
            ' Only zones 1 and 2 get an explicit ZoneEntryDelayType (1 and 2 respectively). Zones
            ' 3 to 8 take the column default.
            If intZoneNumber = 1 Then
                SQLList.Add("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 1, 1)")
            ElseIf intZoneNumber = 2 Then
                SQLList.Add("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 2, 2)")
            Else
                SQLList.Add("INSERT INTO tblEco8Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerID & ", " &
                            intZoneNumber.ToString & ")")
            End If
        Next
        For intEventNumber = 0 To 80
            SQLList.Add("INSERT INTO tblEco8Events (CustomerID, EventNumber) VALUES (" & strCustomerID & ", " &
                        intEventNumber.ToString & ")")
        Next
        SQLList.Add("INSERT INTO tblEco8Events (CustomerID, EventNumber) VALUES (" & strCustomerID & ", " & "-1 )")

    End Sub
    ''' <summary>
    ''' Imports in two batches over the same open connections. First, the default rows are inserted
    ''' so every table has the new customer's rows. Then the list is cleared and refilled with copy
    ''' statements for the old records. Only the second batch's result is returned.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim SQLList As New List(Of String)

        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQLList)

        DatabaseImport.OpenConnections()
        DatabaseImport.ExecuteSQLStatements(SQLList)

        SQLList.Clear()
        DatabaseImport.CopyTableRow(SQLList, "tblEco8")
        DatabaseImport.CopyTableRow(SQLList, "tblEco8Dialler")
        DatabaseImport.CopyTableRow(SQLList, "tblEco8RealTimeClock")
        ' The multi-row tables are copied with the column that tells their rows apart: user, zone
        ' or event number.
        DatabaseImport.CopyTableRows(SQLList, "tblEco8Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblEco8Zones", "ZoneNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblEco8Events", "EventNumber")

        ImportOldDatabaseRecords = DatabaseImport.ExecuteSQLStatements(SQLList)
        ' Connections are closed after the result is stored, and the stored result is returned.
        ' The return value is set by assigning to the function name.
        DatabaseImport.CloseConnections()

    End Function
    ''' <summary>
    ''' Fills the container's communication link choices. All three options use image index 0, which
    ''' is the single DialHS image added to the list. Eco8Pages must already exist, which is why
    ''' getProductDetailsDisplay calls this after creating it.
    ''' </summary>
    Friend Sub setCommunicationLinkOptions()
        Dim ImageList As ImageList
        Dim ComboBoxOptions As New List(Of ComboBoxIconItem)

        ImageList = New ImageList
        ImageList.Images.Add(My.Resources.DialHS)
        ComboBoxOptions.Add(New ComboBoxIconItem("Installation", 0))
        ComboBoxOptions.Add(New ComboBoxIconItem("Fax Defeat", 0))
        ComboBoxOptions.Add(New ComboBoxIconItem("Fax Defeat and Call Back", 0))

        Eco8Pages.SetCommunicationLinkOptions(ComboBoxOptions.ToArray, ImageList)

    End Sub
End Class
