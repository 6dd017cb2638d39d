' Acts as the product driver for the R8 and R16 C-Bus alarm panels: it builds the product detail
' pages, tells the communications layer which EEPROM address ranges and packet commands each
' transfer uses, and converts between database rows and the panel's byte image. Sending runs
' EncodeData, which reads the Main, Users, Zones, Dialler and C-Bus tables and packs them into a
' 508-byte array. Receiving runs DecodeData, which unpacks the same offsets and bit positions back
' into UPDATE statements. Event history needs two transfers in order: the events-time block must
' be decoded first, because setEventsTime stores the event count, panel timer and local clock that
' DecodeEventsData uses to date each event. The page controls held in fields are created together
' by setNodes and released together by CloseProductForms, and the save and refresh helpers skip
' any that are Nothing.
Option Strict On
Option Explicit On

Friend Class clsR8_R16CBus
    Implements ILorroTix

#Region "Private Statics & Constants"

    ''' <summary>
    ''' Exposed to the communications layer only through MaximumPacketDataLength.
    ''' </summary>
    Private Const MAX_PACKET_DATA_LENGTH As Integer = 60
    ''' <summary>
    ''' Highest address of the V1 panel image: it closes the last upload/download range in
    ''' getAddressBlocks and is what PanelDataSize reports, while EncodeProgramDataV1 writes indices
    ''' up to and including 507.
    ''' </summary>
    Private Const EEPROM_LENGTH_V1 As Integer = 507
    ''' <summary>
    ''' Reported through LatestVersion in the same tenths form that getProductDetailsDisplay formats
    ''' for the customer's Version.
    ''' </summary>
    Private Const LATEST_VERSION As Integer = 10 '1.0
    ''' <summary>
    ''' Major and minor database version, returned as they stand by DatabaseVersionMSB and
    ''' DatabaseVersionLSB.
    ''' </summary>
    Private Const DATABASE_VERSION_MSB As Integer = 1
    Private Const DATABASE_VERSION_LSB As Integer = 0

#End Region

#Region "Enumerations"

    ''' <summary>The zone's entry delay type, as the zones page stores it in ZoneEntryDelayType.</summary>
    Friend Enum ZoneEntryDelayTypes As Byte
        ''' <summary>
        ''' Encoded as a zone bit in byte 371 (zones 1-8) or 370 (zones 9-16); when a received zone
        ''' has none of the three delay bits set, decoding also yields 0, so it reads back as this
        ''' value.
        ''' </summary>
        InstantNoExitDelay = 0
        ''' <summary>
        ''' New customers get this type on zone 1 only; its bit masks are bytes 367 and 366.
        ''' </summary>
        EntryDelay1 = 1
        ''' <summary>
        ''' Zone 2 is created with this type; its bit masks are bytes 369 and 368.
        ''' </summary>
        EntryDelay2 = 2
    End Enum

    Public Enum R8CBusPage
        Main
        Zones
        Users
        Dialler
        CBus
        Events
    End Enum

#End Region

#Region "Private/Friend Vars/Properties/Events"

    ''' <summary>
    ''' Container page that hosts the tree of option pages; its page-change, close, hang-up, default
    ''' and up/download events are all handled in this class, which is why it is declared
    ''' WithEvents.
    ''' </summary>
    Private WithEvents R8Pages As pageProductDetails2
    ''' <summary>
    ''' Held WithEvents so its factory-default request reaches RequestFactoryDefaultPanelOptions.
    ''' </summary>
    Private WithEvents R8MainPage As pageR8_R16Main
    ''' <summary>
    ''' These pages are created in setNodes, saved by UpdateDatabaseFromPages (all except events),
    ''' refreshed by RefreshFormData and disposed by CloseProductForms; each is Nothing between a
    ''' close and the next display, which is why every use is guarded.
    ''' </summary>
    Private R8Zones As PageR8_R16Zones
    Private R8Users As PageR8_R16Users
    Private R8Dialler As pageR8_R16Dialler
    Private R8CBus As pageR8_R16CBus
    Private R8Events As pageR8_R16Events

    ''' <summary>
    ''' Local clock captured when the events-time block is decoded; DecodeEventsData subtracts each
    ''' event's age from it.
    ''' </summary>
    Private dateCurrentTime As DateTime
    ''' <summary>
    ''' Running 16-bit count read from bytes 1 and 2 of the events-time block, high byte first; each
    ''' event's stamp is compared against it to get the event's age.
    ''' </summary>
    Private intPanelTimer As Integer
    ''' <summary>
    ''' Key of the last page the container reported as selected, reused when pages are rebuilt with
    ''' PagesToShow.CurrentPage; it stays Nothing until a page change is reported.
    ''' </summary>
    Private strCurrentPage As String
    ''' <summary>
    ''' Set by InitiateUpdownload from the chosen link option, True only for Fax Defeat, and read
    ''' through VerifyClientCode.
    ''' </summary>
    Private blnVerifyClientCode As Boolean
    ''' <summary>
    ''' Count from byte 0 of the events-time block; DecodeEventsData fills that many event rows and
    ''' blanks the rest, and it is 0 until setEventsTime has run.
    ''' </summary>
    Private intNumberOfEvents As Integer
    Private WithEvents CommunicationLinkMenu As ContextMenuStrip
    ''' <summary>
    ''' Written from outside through UploadCompleted; while it is False, a send request first asks
    ''' the user to confirm.
    ''' </summary>
    Private blnUploadCompleted As Boolean

    ''' <summary>
    ''' Raised by CloseProductPages only after the pages have saved their data.
    ''' </summary>
    Public Event RequestCloseProductPages As ILorroTix.RequestCloseProductPagesEventHandler Implements ILorroTix.RequestCloseProductPages
    ''' <summary>
    ''' Raised when the container asks to hang up; this class does nothing else for it.
    ''' </summary>
    Private Event RequestHangUp As ILorroTix.RequestHangupEventHandler Implements ILorroTix.RequestHangup
    ''' <summary>
    ''' Raised at the end of InitiateUpdownload with the requested send or receive function, after
    ''' any link options have been applied.
    ''' </summary>
    Public Event RequestUpDownload As ILorroTix.RequestUpDownloadEventHandler Implements ILorroTix.RequestUpDownload

    Friend ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            Return blnVerifyClientCode
        End Get
    End Property

    ''' <summary>
    ''' Always False for this product.
    ''' </summary>
    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            Return False
        End Get
    End Property

    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            ' Reads the account number from the dialler table for the current global customer, not
            ' from an encoded panel image.
            Return LorroTix.getClientAccountNumber(Globals.cCustomer.CustomerID, "tblR8_R16Dialler", "DiallerClientAccountNumber")
        End Get
    End Property

    Friend ReadOnly Property MaximumPacketDataLength() As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            Return MAX_PACKET_DATA_LENGTH
        End Get
    End Property

    ''' <summary>
    ''' Returns the same 507 that ends the last address range in getAddressBlocks.
    ''' </summary>
    Friend ReadOnly Property PanelDataSize() As Integer
        Get
            Return EEPROM_LENGTH_V1
        End Get
    End Property

    ' This works assuming different methods of determing product allow for sub classing from R8/R16 classes i.e. the Toolkit panel config page will have to determine product code from selected product section.
    Friend ReadOnly Property NumberOfZones() As Integer
        Get
            ' The zone loops in EncodeProgramDataV1 and DecodeProgramDataV1 use this count; any
            ' other model gives 0, so those loops then write and read no zones at all.
            Select Case Globals.cCustomer.ProductModel
                Case LorroTix.ProductModels.R8CBus : Return 8
                Case LorroTix.ProductModels.R16CBus : Return 16
                Case Else : Return 0
            End Select
        End Get
    End Property


    Public ReadOnly Property LatestVersion As Integer Implements ILorroTix.LatestVersion
        Get
            Return clsR8_R16CBus.LATEST_VERSION
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionMSB As Integer Implements ILorroTix.DatabaseVersionMSB
        Get
            Return clsR8_R16CBus.DATABASE_VERSION_MSB
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionLSB As Integer Implements ILorroTix.DatabaseVersionLSB
        Get
            Return clsR8_R16CBus.DATABASE_VERSION_LSB
        End Get
    End Property

    ''' <summary>
    ''' InitiateUpdownload reads the backing field to decide whether to warn before a send.
    ''' </summary>
    Public Property UploadCompleted As Boolean Implements ILorroTix.UploadCompleted
        Get
            Return blnUploadCompleted
        End Get
        Set(ByVal value As Boolean)
            blnUploadCompleted = value
        End Set
    End Property

    Public Function getValue(ByVal ValueType As ILorroTix.ValueTypes, ByVal DefaultValue As Object) As Object Implements ILorroTix.getValue

        ' No value is product-specific here: every ValueType falls through to Case Else and the
        ' caller's DefaultValue comes back unchanged.
        Select Case ValueType
            Case Else : Return DefaultValue
        End Select
    End Function

    ''' <summary>
    ''' Reset any changed indicators associated with product options.  User will either be prompted or message will be displayed to save chagnes on exit.  Child classes should overload and add additional clean up methods if required.
    ''' </summary>
    Friend Sub ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        ' The same reset runs in EncodeData after a successful encode and at the start of
        ' DecodeProgramDataV1, so the changed flags always relate to the latest transfer.
        CheckData.ResetItemsChanged(clsR8_R16.ProductOption.NumberOfItems)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so text can sit inside a quoted SQL literal, e.g. it's becomes
    ''' it''s; Nothing is passed back as Nothing.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return Value
        Return Value.Replace("'", "''")
    End Function

#End Region

#Region "Data Comms Interface"

    ''' <summary>
    ''' Address ranges per transfer type. A full upload or download covers 0-85 (dialler numbers,
    ''' account number, the 16 user codes), 134-165 (user types, the fixed byte 149, zone types) and
    ''' 358-507 (user operations, zone masks, alarm and dialler settings, C-Bus);
    ''' EncodeProgramDataV1 writes nothing outside these. Event history uses 3-62 and the events
    ''' time 0-2; any other type returns an empty list.
    ''' </summary>
    Friend Function getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal TransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Dim AddressRanges As New List(Of AddressRange)

        Select Case TransmissionType
            Case LorroTix.TransmissionTypes.Upload, LorroTix.TransmissionTypes.Download
                AddressRanges.Add(New AddressRange(0, 85))
                AddressRanges.Add(New AddressRange(134, 165))
                AddressRanges.Add(New AddressRange(358, EEPROM_LENGTH_V1))
            Case LorroTix.TransmissionTypes.UploadEvents
                AddressRanges.Add(New AddressRange(3, 62))
            Case LorroTix.TransmissionTypes.UploadEventsTime
                AddressRanges.Add(New AddressRange(0, 2))
        End Select

        Return AddressRanges
    End Function

    ''' <summary>
    ''' Command this end sends to start each transfer: a download sends the EEPROM data itself while
    ''' the uploads send requests; any other transfer type falls back to Ack.
    ''' </summary>
    Friend Function getTransmitCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getTransmitCommand
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download : Return clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.Upload : Return clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.UploadEvents : Return clsPacket.PacketCommands.RequestEventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime : Return clsPacket.PacketCommands.RequestEventsData
            Case Else : Return clsPacket.PacketCommands.Ack
        End Select
    End Function

    ''' <summary>
    ''' Mirror of getTransmitCommand giving the command expected back, e.g. a download expects
    ''' RequestEepromData and an upload expects EepromData; both event transfers share EventsData
    ''' and differ only in their address range.
    ''' </summary>
    Friend Function getReceiveCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getReceiveCommand
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download : Return clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.Upload : Return clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.UploadEvents : Return clsPacket.PacketCommands.EventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime : Return clsPacket.PacketCommands.EventsData
            Case Else : Return clsPacket.PacketCommands.Ack
        End Select
    End Function

    ''' <summary>
    ''' Must run before DecodeEventsData: it records the local time now, the event count from byte 0
    ''' and the panel timer from bytes 1-2, e.g. bytes 1 = 2 and 2 = 10 give 2 * 256 + 10 = 522.
    ''' </summary>
    Private Sub setEventsTime(ByVal bytTimeData() As Byte)
        dateCurrentTime = Date.Now
        intNumberOfEvents = bytTimeData(0)
        intPanelTimer = bytTimeData(1) * 256 + bytTimeData(2)
    End Sub

    ''' <summary>
    ''' Saves the main, users, zones, dialler and C-Bus pages in that order; the events page is not
    ''' saved here.
    ''' </summary>
    Private Sub UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages
        'Save database
        If Not R8MainPage Is Nothing Then R8MainPage.SaveFormData()
        If Not R8Users Is Nothing Then R8Users.SaveFormData()
        If Not R8Zones Is Nothing Then R8Zones.SaveFormData()
        If Not R8Dialler Is Nothing Then R8Dialler.SaveFormData()
        If Not R8CBus Is Nothing Then R8CBus.SaveFormData()
    End Sub

    ''' <summary>
    ''' Reloads every existing page including events, e.g. after a receive or a factory default has
    ''' changed the database.
    ''' </summary>
    Friend Sub RefreshFormData() Implements ILorroTix.RefreshFormData
        'Refresh display
        If Not R8MainPage Is Nothing Then R8MainPage.RefreshFormData()
        If Not R8Users Is Nothing Then R8Users.RefreshFormData()
        If Not R8Zones Is Nothing Then R8Zones.RefreshFormData()
        If Not R8Dialler Is Nothing Then R8Dialler.RefreshFormData()
        If Not R8CBus Is Nothing Then R8CBus.RefreshFormData()
        If Not R8Events Is Nothing Then R8Events.RefreshFormData()
    End Sub

    ''' <summary>
    ''' Remembers the selection so a rebuild with PagesToShow.CurrentPage returns to the same page.
    ''' </summary>
    Private Sub SetCurrentPage(ByVal SelectedPage As String) Handles R8Pages.SelectedPageChanged
        strCurrentPage = SelectedPage
    End Sub

#End Region

#Region "Product Details Page Functions"

    ''' <summary>
    ''' Any previous set of pages is disposed before a fresh container is built, so only one set is
    ''' alive at a time; the link options and nodes are set only after the new container exists
    ''' because both write into it.
    ''' </summary>
    Friend Function getProductDetailsDisplay(ByVal DataForm As LorroTix.PagesToShow) As System.Windows.Forms.Control Implements ILorroTix.getProductDetailsDisplay
        If Not Me.R8Pages Is Nothing Then Me.CloseProductForms()
        Me.R8Pages = New pageProductDetails2
        Me.setCommunicationLinkOptions()
        Me.setNodes(Me.R8Pages)

        ' Only the two C-Bus models set a logo and product name; other models leave the
        ' container's own defaults.
        Select Case Globals.cCustomer.ProductModel
            Case LorroTix.ProductModels.R8CBus
                Me.R8Pages.picLogo.Image = My.Resources.R8LogoSmall100x40
                Me.R8Pages.lblProductName.Text = "R8 C-Bus Alarm Panel"
            Case LorroTix.ProductModels.R16CBus
                Me.R8Pages.picLogo.Image = My.Resources.R16LogoSmall100x40
                Me.R8Pages.lblProductName.Text = "R16 C-Bus Alarm Panel"
        End Select

        ' Version is held in tenths: e.g. 12 / 10 = 1.2, formatted with one decimal as Version
        ' 1.2.
        Me.R8Pages.lblProductVersion.Text = "Version " & CSng(Globals.cCustomer.Version / 10).ToString("F1")
        ' The hang-up button only shows while a connection is active.
        Me.R8Pages.ShowHangupButton = Globals.cCustomer.Connected

        Select Case DataForm
            ' These strings must equal the node Name keys given in setNodes for the selection to
            ' find a page.
            Case LorroTix.PagesToShow.FirstPage : Me.R8Pages.SelectedPage = "Main"
            ' If no page change has been reported yet, strCurrentPage is Nothing.
            Case LorroTix.PagesToShow.CurrentPage : Me.R8Pages.SelectedPage = Me.strCurrentPage
            Case LorroTix.PagesToShow.EventsPage : Me.R8Pages.SelectedPage = "Events"
        End Select

        Return Me.R8Pages
    End Function

    ''' <summary>
    ''' Creates all six page controls afresh and attaches each to a tree node through its Tag; Main,
    ''' Zones, Users, Dialler and C-Bus sit under a Product Options parent that carries no page, and
    ''' Events is a top-level node.
    ''' </summary>
    Private Sub setNodes(ByVal ProductForm As pageProductDetails2)
        Me.R8MainPage = New pageR8_R16Main
        Me.R8Zones = New PageR8_R16Zones
        Me.R8Users = New PageR8_R16Users
        Me.R8Dialler = New pageR8_R16Dialler
        Me.R8Events = New pageR8_R16Events
        Me.R8CBus = New pageR8_R16CBus

        Dim Nodes As New List(Of TreeNode)
        Dim ChildNodes As New List(Of TreeNode)

        Nodes.Clear()
        ChildNodes.Clear()

        ' The first argument becomes the node Name, the key that SelectedPage values refer to; the
        ' second is the visible label.
        ChildNodes.Add(Me.NewTreeNode("Main", "Main", Me.R8MainPage))
        ChildNodes.Add(Me.NewTreeNode("Zones", "Zones", Me.R8Zones))
        ChildNodes.Add(Me.NewTreeNode("Users", "Users", Me.R8Users))
        ChildNodes.Add(Me.NewTreeNode("Dialler", "Dialler", Me.R8Dialler))
        ChildNodes.Add(Me.NewTreeNode("C-Bus", "C-Bus", Me.R8CBus))
        ' The parent node gets a Nothing Tag, so selecting it shows no page of its own.
        Nodes.Add(Me.NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing, ChildNodes.ToArray))

        Nodes.Add(Me.NewTreeNode("Events", "Events", Me.R8Events))

        ' Handing the array to the container is the last step, after every node already has its
        ' page.
        ProductForm.TreeNodes = Nodes.ToArray
    End Sub

    ''' <summary>
    ''' Text is the visible label, Name the lookup key and Tag the page control shown for the node.
    ''' </summary>
    Private Function NewTreeNode(ByVal NodeKey As String, ByVal NodeText As String, ByVal Page As Control) As TreeNode
        Dim NewNode As New TreeNode(NodeText)

        NewNode.Name = NodeKey
        NewNode.Tag = Page

        Return NewNode
    End Function

    ''' <summary>
    ''' Same as NewTreeNode but passes the children to the TreeNode constructor so they appear
    ''' beneath it.
    ''' </summary>
    Private Function NewTreeNodeWithChildren(ByVal NodeKey As String, ByVal NodeText As String, ByVal Page As Control, ByVal Children() As TreeNode) As TreeNode
        Dim NewNode As New TreeNode(NodeText, Children)

        NewNode.Name = NodeKey
        NewNode.Tag = Page

        Return NewNode
    End Function

    ''' <summary>
    ''' Detaches the container from its host first, then disposes each page and the container last,
    ''' and sets every field to Nothing so the null checks in the save and refresh helpers skip them
    ''' until pages are rebuilt.
    ''' </summary>
    Friend Sub CloseProductForms() Implements ILorroTix.CloseProductForms
        'Clean up parent page
        If Not Me.R8Pages Is Nothing Then Me.R8Pages.Parent = Nothing

        If Not Me.R8MainPage Is Nothing Then Me.R8MainPage.Dispose()
        If Not Me.R8Users Is Nothing Then Me.R8Users.Dispose()
        If Not Me.R8Zones Is Nothing Then Me.R8Zones.Dispose()
        If Not Me.R8Dialler Is Nothing Then Me.R8Dialler.Dispose()
        If Not Me.R8CBus Is Nothing Then Me.R8CBus.Dispose()
        If Not Me.R8Events Is Nothing Then Me.R8Events.Dispose()
        If Not Me.R8Pages Is Nothing Then Me.R8Pages.Dispose()

        Me.R8MainPage = Nothing
        Me.R8Users = Nothing
        Me.R8Zones = Nothing
        Me.R8Dialler = Nothing
        Me.R8CBus = Nothing
        Me.R8Events = Nothing
        Me.R8Pages = Nothing
    End Sub

    ''' <summary>
    ''' Order matters: page data is written to the database before the host is told to close, so
    ''' edits are kept.
    ''' </summary>
    Friend Sub CloseProductPages() Handles R8Pages.RequestCloseProductDetails
        Me.UpdateDatabaseFromPages()

        RaiseEvent RequestCloseProductPages()
    End Sub

    Friend Sub HangUp() Handles R8Pages.RequestHangup
        RaiseEvent RequestHangUp()
    End Sub

#End Region

#Region "Product Backend Functions"

    ''' <summary>
    ''' A reported product ID is accepted only when the current customer's model is the one that ID
    ''' maps to or is still 0; e.g. ID 35 with model R8CBus or 0 returns R8CBus, but with model
    ''' R16CBus it falls through to Unknown, as does any ID not listed.
    ''' </summary>
    Friend Function MatchProductID(ByVal intProductID As Integer) As LorroTix.ProductModels Implements ILorroTix.MatchProductID
        Select Case intProductID
            ' IDs 24 and 29 both map to R8.
            Case 24, 29
                If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R8 Then
                    Return LorroTix.ProductModels.R8
                ElseIf Globals.cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.R8
                End If
            Case 28
                If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R16 Then
                    Return LorroTix.ProductModels.R16
                ElseIf Globals.cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.R16
                End If
            Case 35
                If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R8CBus Then
                    Return LorroTix.ProductModels.R8CBus
                ElseIf Globals.cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.R8CBus
                End If
            Case 36
                If Globals.cCustomer.ProductModel = LorroTix.ProductModels.R16CBus Then
                    Return LorroTix.ProductModels.R16CBus
                ElseIf Globals.cCustomer.ProductModel = 0 Then
                    Return LorroTix.ProductModels.R16CBus
                End If
        End Select

        Return LorroTix.ProductModels.Unknown
    End Function

    ''' <summary>
    ''' Removes the customer's rows from all six product tables in one batch and returns that
    ''' batch's result.
    ''' </summary>
    Friend Function DeleteProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Dim SQLStatements As New List(Of String)
        Dim strCustomerID As String = CustomerProductDetails.CustomerID.ToString

        SQLStatements.Add("DELETE from tblR8_R16Main WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblR8_R16Dialler WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblR8_R16Events WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblR8_R16Users WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblR8_R16Zones WHERE CustomerID = " & strCustomerID)
        SQLStatements.Add("DELETE from tblR8_R16CBus WHERE CustomerID = " & strCustomerID)

        Return clsDatabase.ExecuteSQLStatements(SQLStatements)
    End Function

    ''' <summary>
    ''' Builds the default row set and runs it as one batch; used for a new customer and again by
    ''' the factory-default handler after DeleteProductDetails.
    ''' </summary>
    Friend Function AddProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Dim SQLStatements As New List(Of String)

        AddProductDetailsSQLStatements(CustomerProductDetails, SQLStatements)

        Return clsDatabase.ExecuteSQLStatements(SQLStatements)
    End Function

    ''' <summary>
    ''' Appends, without executing, the INSERT statements for one customer's defaults, so callers
    ''' can run them through clsDatabase or an import connection. Main, Dialler and C-Bus get one
    ''' row each, Users 16, Zones 8 or 16 and Events 21; columns left out take the tables' own
    ''' defaults.
    ''' </summary>
    Private Sub AddProductDetailsSQLStatements(ByVal CustomerProductDetails As clsCustomer, ByVal SQLList As List(Of String))
        Dim intCustomerID As Integer
        Dim intUserNumber As Integer
        Dim strCustomerID As String
        Dim intMaxZones As Integer
        Dim intZoneNumber As Integer
        Dim intEventNumber As Integer

        intCustomerID = CustomerProductDetails.CustomerID
        strCustomerID = intCustomerID.ToString

        SQLList.Add("INSERT INTO tblR8_R16Main (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblR8_R16Dialler (CustomerID) VALUES (" & strCustomerID & ")")
        SQLList.Add("INSERT INTO tblR8_R16CBus (CustomerID) VALUES (" & strCustomerID & ")")
        ' User 1 is the master: localized name, type 254 and code 123.
        SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber, UserName, UserType, UserCode ) VALUES (" & strCustomerID & ", 1, '" & SqlText(LocRM.GetString("MasterCode")) & "', " & CByte(254).ToString & ", '123')")
        ' Users 2 to 15 get only their keys; every other column takes the table default.
        For intUserNumber = 2 To 15
            SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber) VALUES (" & strCustomerID & ", " & intUserNumber.ToString & ")")
        Next
        ' User 16 is the installer with type 254 and code 000000; 254 is also the value the
        ' encoder always places in byte 149 for this slot.
        SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber, UserName, UserType, UserCode) VALUES (" & strCustomerID & ", 16, 'Installer', " & CByte(254).ToString & ", '000000')")

        ' The zone count follows the passed customer's model, not NumberOfZones, which reads the
        ' global customer; any model other than R16CBus gets 8 zone rows.
        intMaxZones = CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.R16CBus, 16, 8))
        ' Zones 1 and 2 are given EntryDelay1 and EntryDelay2; zones from 3 on take the table
        ' default.
        SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 1, 1)")
        SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerID & ", 2, 2)")
        For intZoneNumber = 3 To intMaxZones
            SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerID & ", " & intZoneNumber.ToString & ")")
        Next

        ' Creates event rows 0 to 20, 21 in all; DecodeEventsData updates rows 1 to 20.
        For intEventNumber = 0 To 20
            SQLList.Add("INSERT INTO tblR8_R16Events (CustomerID, EventNumber) VALUES (" & strCustomerID & ", " & intEventNumber.ToString & ")")
        Next
    End Sub

    ''' <summary>
    ''' Two batches over the import connections: first the default rows for the new customer, then
    ''' the list is cleared and handed to the copy calls for the old tables, single-row tables
    ''' through CopyTableRow and multi-row ones keyed by their number column. Only the second
    ''' batch's result is returned.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(ByVal DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim SQLStatements As New List(Of String)
        Dim blnOK As Boolean

        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQLStatements)

        DatabaseImport.OpenConnections()

        DatabaseImport.ExecuteSQLStatements(SQLStatements)
        SQLStatements.Clear()

        DatabaseImport.CopyTableRow(SQLStatements, "tblR8_R16Main")
        DatabaseImport.CopyTableRow(SQLStatements, "tblR8_R16Dialler")
        DatabaseImport.CopyTableRow(SQLStatements, "tblR8_R16CBus")
        DatabaseImport.CopyTableRows(SQLStatements, "tblR8_R16Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQLStatements, "tblR8_R16Zones", "ZoneNumber")
        DatabaseImport.CopyTableRows(SQLStatements, "tblR8_R16Events", "EventNumber")
        blnOK = DatabaseImport.ExecuteSQLStatements(SQLStatements)

        DatabaseImport.CloseConnections()

        Return blnOK
    End Function

    ''' <summary>
    ''' Handles both the main page's and the container's default requests: delete then re-add
    ''' recreates every table with defaults, and the refresh shows them; the results of the two
    ''' batches are not looked at.
    ''' </summary>
    Private Sub RequestFactoryDefaultPanelOptions(ByVal sender As Object) Handles R8MainPage.RequestFactoryDefaultPanelOptions, R8Pages.RequestDefault
        Me.DeleteProductDetails(Globals.cCustomer)
        Me.AddProductDetails(Globals.cCustomer)
        Me.RefreshFormData()
    End Sub

#End Region

#Region "Communications Link"

    ''' <summary>
    ''' Both options share image index 0; their texts must equal the Case strings in
    ''' InitiateUpdownload for the choice to change any link flags.
    ''' </summary>
    Friend Sub setCommunicationLinkOptions()
        Dim ComboOptions As New List(Of ComboBoxIconItem)
        Dim ImageList As New ImageList

        ImageList.Images.Add(My.Resources.DialHS)
        ComboOptions.Add(New ComboBoxIconItem("Installation", 0))
        ComboOptions.Add(New ComboBoxIconItem("Fax Defeat", 0))

        Me.R8Pages.SetCommunicationLinkOptions(ComboOptions.ToArray, ImageList)

    End Sub

#End Region

#Region "Up/Download Functions"

    ''' <summary>
    ''' Runs when the user asks to send or receive. A send before any completed receive needs OK on
    ''' a warning, and cancelling returns without raising RequestUpDownload.
    ''' </summary>
    Friend Sub InitiateUpdownload(ByVal sender As Object, ByVal UDLFunction As clsCustomer.TalleLixFunctions) Handles R8Pages.RequestUpDownLoad
        Dim strLinkOption As String

        If UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct AndAlso Not Me.blnUploadCompleted Then
            If MessageBox.Show("It is recommended that you RECEIVE current product options first to ensure you don't overwrite critical values." & vbCrLf & "Do you want to continue to SEND options to product?", "Synchronise Options....", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.OK Then Exit Sub
        End If

        ' Link flags are only changed when not already connected, so an open connection keeps its
        ' settings.
        If Not Globals.cCustomer.Connected Then
            strLinkOption = Me.R8Pages.getSelectedCommunicationLinkOption
            ' An option matching neither Case leaves the customer flags and blnVerifyClientCode as
            ' they were.
            Select Case strLinkOption
                Case "Installation"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = False
                    Globals.cCustomer.CallBack = False
                    Me.blnVerifyClientCode = False
                Case "Fax Defeat"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = True
                    Globals.cCustomer.CallBack = False
                    Me.blnVerifyClientCode = True
            End Select
        End If

        RaiseEvent RequestUpDownload(UDLFunction)
    End Sub

#End Region

#Region "Encode/Decode Functions"

    ''' <summary>
    ''' Implements getProductData: DownloadType is not consulted and every request gets the full V1
    ''' image. Changed flags are reset only when encoding succeeded, so a failed encode leaves them
    ''' set for the next attempt.
    ''' </summary>
    Friend Function EncodeData(ByVal CustomerProductDetails As clsCustomer, ByVal DownloadType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData
        Dim bytPanelData() As Byte

        bytPanelData = Me.EncodeProgramDataV1(CustomerProductDetails)

        If Not bytPanelData Is Nothing Then
            CheckData.ResetItemsChanged(clsR8_R16.ProductOption.NumberOfItems)
        End If

        Return bytPanelData
    End Function

    ''' <summary>
    ''' Packs the database into the panel image table by table; any table read that fails, or any
    ''' exception, returns Nothing, so callers get either a complete image or none. Flag bits are
    ''' combined by addition starting from zero, which acts as OR because each flag in a byte uses a
    ''' distinct bit.
    ''' </summary>
    Friend Function EncodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer) As Byte()
        ' An upper bound of 507 gives 508 bytes, indices 0 to 507, so the last C-Bus byte at 507
        ' fits.
        Dim bytPanelData(507) As Byte
        Dim intUserNumber As Integer
        Dim intZoneNumber As Integer
        Dim bytZoneMask As Byte
        Dim bytMakeUp As Byte
        Dim strSQLStatement As String
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim intCustomerID As Integer
        Dim strCustomerID As String

        intCustomerID = CustomerProductDetails.CustomerID
        strCustomerID = intCustomerID.ToString

        Try
            'Main Table
            strSQLStatement = "SELECT * from tblR8_R16Main WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)
                ' Alarm timing and doorbell values go to bytes 386-389 and 395-396.
                bytPanelData(396) = CByte(dr("AlarmDoorBellVolume"))
                bytPanelData(395) = CByte(dr("AlarmDoorBellType"))
                bytPanelData(386) = CByte(dr("AlarmEntryDelayTime"))
                bytPanelData(387) = CByte(dr("AlarmExitDelayTime"))
                bytPanelData(388) = CByte(dr("AlarmResetTime"))

                bytMakeUp = 0
                ' Byte 397 collects five flags; e.g. entry beeps, tamper lockout and auto exclude
                ' give 1 + 8 + 32 = 41. DecodeProgramDataV1 reads the same bits back.
                If CBool(dr("AlarmEntryBeeps")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("AlarmTamperLockout")) Then bytMakeUp = CType(bytMakeUp + 8, Byte)
                If CBool(dr("AlarmAutoExclude")) Then bytMakeUp = CType(bytMakeUp + 32, Byte)
                If CBool(dr("AlarmDisableBacklighting")) Then bytMakeUp = CType(bytMakeUp + 64, Byte)
                If CBool(dr("AlarmDisableInternalSiren")) Then bytMakeUp = CType(bytMakeUp + 128, Byte)
                bytPanelData(397) = bytMakeUp

                bytMakeUp = 0
                ' Byte 398 uses bits 1, 2, 4, 16 and 64; bits 8 and 32 stay clear.
                If CBool(dr("AlarmShortcutViewMemory")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("AlarmShortcutZoneExclude")) Then bytMakeUp = CType(bytMakeUp + 2, Byte)
                If CBool(dr("AlarmShortcutMonitor")) Then bytMakeUp = CType(bytMakeUp + 4, Byte)
                If CBool(dr("AlarmShortcutArm")) Then bytMakeUp = CType(bytMakeUp + 16, Byte)
                If CBool(dr("AlarmSirenOnAutoExclude")) Then bytMakeUp = CType(bytMakeUp + 64, Byte)
                bytPanelData(398) = bytMakeUp

                bytMakeUp = 0
                ' Byte 399 uses bits 1, 2, 8, 32, 64 and 128.
                If CBool(dr("Alarm2SecondMonitorAlarm")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("Alarm2SecondDayAlarm")) Then bytMakeUp = CType(bytMakeUp + 2, Byte)
                If CBool(dr("AlarmArmDisarmChirps")) Then bytMakeUp = CType(bytMakeUp + 8, Byte)
                If CBool(dr("AlarmDoubleKeyPanic")) Then bytMakeUp = CType(bytMakeUp + 32, Byte)
                If CBool(dr("AlarmShortFire")) Then bytMakeUp = CType(bytMakeUp + 64, Byte)
                If CBool(dr("AlarmShortMedical")) Then bytMakeUp = CType(bytMakeUp + 128, Byte)
                bytPanelData(399) = bytMakeUp

                bytMakeUp = 0
                If CBool(dr("AlarmRadioJamming")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("AlarmRadioSubstitution")) Then bytMakeUp = CType(bytMakeUp + 2, Byte)
                bytPanelData(400) = bytMakeUp

                bytPanelData(389) = CByte(dr("AlarmSupervisoryTime"))

                ' Byte 401 carries only this flag, at value 8.
                If CBool(dr("AlarmRadioKeyArmSirenWarning")) Then bytPanelData(401) += CByte(8)

            Else
                Return Nothing
            End If

            'Users Table
            strSQLStatement = "SELECT * from tblR8_R16Users WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString
            ' Users are looked up by number, so all 16 rows must exist; a missing one makes the
            ' (0) index throw, and the Catch then returns Nothing.
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                For intUserNumber = 1 To 16
                    dr = dt.Select("UserNumber = " & intUserNumber.ToString)(0)

                    ' Each code takes three bytes from 38 for six digits: user 1 at 38-40, user 16
                    ' at 83-85.
                    Call DataConversion.PlaceUserCodeInMessage(bytPanelData, 38 + (intUserNumber - 1) * 3, CStr(dr("UserCode")), 6, CByte(14))
                    If intUserNumber <= 15 Then
                        ' Types for users 1 to 15 go to bytes 134-148.
                        bytPanelData(134 + intUserNumber - 1) = CByte(dr("UserType"))
                        bytMakeUp = CByte(dr("UserOperation"))
                        ' Two users share each byte from 358: odd users in the low nibble, even
                        ' users multiplied by 16 into the high nibble. E.g. user 3 with 5 and user
                        ' 4 with 2 make byte 359 = 5 + 2 * 16 = 37.
                        If intUserNumber Mod 2 = 0 Then bytMakeUp = CType(bytMakeUp * 16, Byte)
                        bytPanelData(358 + (intUserNumber - 1) \ 2) += bytMakeUp
                    End If
                Next
                ' User 16 has no stored type; its slot always carries 254, the same value
                ' DecodeProgramDataV1 assumes for it.
                bytPanelData(149) = 254
            Else
                Return Nothing
            End If

            'Zones Table
            strSQLStatement = "SELECT * from tblR8_R16Zones WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                ' Zone n's type goes to 150 + n - 1. Per-zone flags are bitmaps: zones 1-8 use the
                ' odd bytes 367-385, zones 9-16 the even bytes 366-384, each with bit (n - 1) And
                ' 7; e.g. zone 10 adds value 2 to the even byte.
                For intZoneNumber = 1 To NumberOfZones
                    dr = dt.Select("ZoneNumber = " & intZoneNumber.ToString)(0)

                    'Calculate the Bit Mask for each zone in order to OR for each zones char
                    bytZoneMask = CType(2 ^ ((intZoneNumber - 1) And 7), Byte)
                    bytPanelData(150 + intZoneNumber - 1) = CByte(dr("ZoneType"))

                    If intZoneNumber <= 8 Then
                        bytMakeUp = CByte(dr("ZoneEntryDelayType"))
                        ' Only one of the three delay bytes gets the zone's bit; a delay type
                        ' outside the three listed sets none.
                        If bytMakeUp = ZoneEntryDelayTypes.EntryDelay1 Then
                            bytPanelData(367) += bytZoneMask
                        ElseIf bytMakeUp = ZoneEntryDelayTypes.EntryDelay2 Then
                            bytPanelData(369) += bytZoneMask
                        ElseIf bytMakeUp = ZoneEntryDelayTypes.InstantNoExitDelay Then
                            bytPanelData(371) += bytZoneMask
                        End If

                        If CBool(dr("ZoneLockout")) Then bytPanelData(373) += bytZoneMask
                        If CBool(dr("ZoneOperateMonitor")) Then bytPanelData(375) += bytZoneMask
                        If CBool(dr("ZoneOperate24Hours")) Then bytPanelData(377) += bytZoneMask
                        If CBool(dr("ZoneOperateDay")) Then bytPanelData(379) += bytZoneMask
                        If CBool(dr("ZoneReportAlarm")) Then bytPanelData(381) += bytZoneMask
                        If CBool(dr("ZoneReportRestore")) Then bytPanelData(383) += bytZoneMask
                        If CBool(dr("ZoneReportMultiple")) Then bytPanelData(385) += bytZoneMask
                    Else						'Entry Delay - No change to setting for 9 to MAX_ZONES
                        bytMakeUp = CByte(dr("ZoneEntryDelayType"))
                        If bytMakeUp = ZoneEntryDelayTypes.EntryDelay1 Then
                            bytPanelData(366) += bytZoneMask
                        ElseIf bytMakeUp = ZoneEntryDelayTypes.EntryDelay2 Then
                            bytPanelData(368) += bytZoneMask
                        ElseIf bytMakeUp = ZoneEntryDelayTypes.InstantNoExitDelay Then
                            bytPanelData(370) += bytZoneMask
                        End If

                        'Lockout - Factory Default 0 (OFF)
                        If CBool(dr("ZoneLockout")) Then bytPanelData(372) += bytZoneMask
                        'Operate When Monitor ON - Factory Default 1 (ON)
                        If CBool(dr("ZoneOperateMonitor")) Then bytPanelData(374) += bytZoneMask
                        'Operate 24 Hours Day - Factory Default 0 (OFF)
                        If CBool(dr("ZoneOperate24Hours")) Then bytPanelData(376) += bytZoneMask
                        'Operate When Day ON - Factory Default: 0 (OFF)
                        If CBool(dr("ZoneOperateDay")) Then bytPanelData(378) += bytZoneMask
                        'Report Alarm - Factory Default: 1 (ON)
                        If CBool(dr("ZoneReportAlarm")) Then bytPanelData(380) += bytZoneMask
                        'Report Restore - Factory Default: 1 (ON)
                        If CBool(dr("ZoneReportRestore")) Then bytPanelData(382) += bytZoneMask
                        'Report Multiple - Factory Default: 1 (ON)
                        If CBool(dr("ZoneReportMultiple")) Then bytPanelData(384) += bytZoneMask
                    End If
                Next
            Else
                Return Nothing
            End If

            'Dialler Table
            strSQLStatement = "SELECT * from tblR8_R16Dialler WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)

                'Dialler Phone #1 -> #20
                Call DataConversion.PlaceStringInMessage(bytPanelData, 0, CStr(dr("DiallerPhoneNumber1")), 18, 14)
                ' The two phone numbers start at 0 and 9 and their audible forms at 18 and 27,
                ' each written with length 18 and spaced nine bytes apart, before the account
                ' number at 36.
                Call DataConversion.PlaceStringInMessage(bytPanelData, 9, CStr(dr("DiallerPhoneNumber2")), 18, 14)

                'Dialler Spoken Name Ph #1 -> #20
                Call DataConversion.PlaceStringInMessage(bytPanelData, 18, CStr(dr("DiallerAudibleFormatPhoneNumber1")), 18, 14)
                Call DataConversion.PlaceStringInMessage(bytPanelData, 27, CStr(dr("DiallerAudibleFormatPhoneNumber2")), 18, 14)

                'Dialler Client Account Number
                Call DataConversion.PlaceStringInMessage(bytPanelData, 36, CStr(dr("DiallerClientAccountNumber")), 4)

                'Dialler Miscellaneous Reports 1 -> 6
                bytMakeUp = 0
                ' 05.603.001 - Remove silent panic report.
                If CBool(dr("DiallerMiscAlarmDuress")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                ' Byte 402 uses bits 1 to 128 except 32, which nothing sets.
                If CBool(dr("DiallerMiscAlarmMedical")) Then bytMakeUp = CType(bytMakeUp + 2, Byte)
                If CBool(dr("DiallerMiscAlarmPanic")) Then bytMakeUp = CType(bytMakeUp + 4, Byte)
                If CBool(dr("DiallerMiscAlarmFire")) Then bytMakeUp = CType(bytMakeUp + 8, Byte)
                If CBool(dr("DiallerMiscAlarmPanelTamper")) Then bytMakeUp = CType(bytMakeUp + 16, Byte)
                If CBool(dr("DiallerMiscAlarmKeypadTamper")) Then bytMakeUp = CType(bytMakeUp + 64, Byte)
                If CBool(dr("DiallerMiscAlarmInstall")) Then bytMakeUp = CType(bytMakeUp + 128, Byte)
                bytPanelData(402) = bytMakeUp

                'Dialler Miscellaneous Restorals 1 -> 6
                bytMakeUp = 0
                ' 05.603.001 - Remove silent panic report.
                If CBool(dr("DiallerMiscRestoreDuress")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                ' Byte 403 repeats the bit layout of byte 402 for the matching restorals.
                If CBool(dr("DiallerMiscRestoreMedical")) Then bytMakeUp = CType(bytMakeUp + 2, Byte)
                If CBool(dr("DiallerMiscRestorePanic")) Then bytMakeUp = CType(bytMakeUp + 4, Byte)
                If CBool(dr("DiallerMiscRestoreFire")) Then bytMakeUp = CType(bytMakeUp + 8, Byte)
                If CBool(dr("DiallerMiscRestorePanelTamper")) Then bytMakeUp = CType(bytMakeUp + 16, Byte)
                If CBool(dr("DiallerMiscRestoreKeypadTamper")) Then bytMakeUp = CType(bytMakeUp + 64, Byte)
                If CBool(dr("DiallerMiscRestoreInstall")) Then bytMakeUp = CType(bytMakeUp + 128, Byte)
                bytPanelData(403) = bytMakeUp

                'Dialler Zone Restoral Reports
                bytPanelData(390) = CByte(dr("DiallerZoneRestoral"))
                bytPanelData(391) = CByte(dr("DiallerTestCallInterval")) 'DiallerTestCallInterval
                bytPanelData(392) = CByte(dr("DiallerTimeTillNextTestCall"))
                bytPanelData(393) = CByte(dr("DiallerDiallingMethod")) 'DiallerDiallingMethod
                ' Only single bits are ORed into bytes 404, 405 and 407 (values 1, 2 and 16);
                ' their other bits stay zero in this image.
                If CBool(dr("DiallerDisable")) Then bytPanelData(404) = CByte(bytPanelData(404) Or 1)
                If CBool(dr("DiallerDialWithDialTone")) Then bytPanelData(405) = CByte(bytPanelData(405) Or 2)

                'Dialler Communication System Test Reports
                bytMakeUp = 0
                If CBool(dr("DiallerReportOpenClose")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("DiallerReportForcedOpening")) Then bytMakeUp = CType(bytMakeUp + 16, Byte)
                If CBool(dr("DiallerReportSupervision")) Then bytMakeUp = CType(bytMakeUp + 32, Byte)
                ' Byte 406 uses bits 1, 16 and 32.
                bytPanelData(406) = bytMakeUp
                If CBool(dr("DiallerEnableLineFaultMonitor")) Then bytPanelData(407) = CByte(bytPanelData(407) Or 16)

                'Dialler Enable Opening & Closing
                bytMakeUp = 0
                If CBool(dr("DiallerEnableRemoteUpDownload")) Then bytMakeUp = CType(bytMakeUp + 1, Byte)
                If CBool(dr("DiallerEnableRemoteArming")) Then bytMakeUp = CType(bytMakeUp + 4, Byte)
                If CBool(dr("DiallerEnableRemoteDisarming")) Then bytMakeUp = CType(bytMakeUp + 8, Byte)
                ' Byte 408 uses bits 1, 4 and 8.
                bytPanelData(408) = bytMakeUp

                'Dialler Rings Required
                bytPanelData(394) = CByte(dr("DiallerRingsRequired"))
            Else
                Return Nothing
            End If

            'C-Bus Table
            strSQLStatement = "SELECT * from tblR8_R16CBus WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)
                'C-Bus on/off
                bytMakeUp = 0
                ' C-Bus enable is bit 1 of byte 505.
                If CBool(dr("CBusEnable")) Then bytMakeUp = CByte(bytMakeUp Or 1)
                bytPanelData(505) = bytMakeUp

                For intUserNumber = 1 To 16
                    ' Sixteen output controls, six bytes apart from 409: output 1 at 409, output
                    ' 16 at 499, ending at 504 just before the enable byte.
                    Call DataConversion.PlaceStringInMessage(bytPanelData, 409 + (intUserNumber - 1) * 6, CStr(dr("CBusOutputControl" & intUserNumber.ToString)), 12, 14)
                Next

                '506 C-Bus Application Address
                bytPanelData(506) = CByte(dr("CBusARMApplicationAddress"))
                '507 C-Bus Area1-Group Address
                bytPanelData(507) = CByte(dr("CBusARMArea1GroupAddress"))
            Else
                Return Nothing
            End If

        Catch excError As Exception
            ' Any exception, such as a missing row or a value CByte cannot convert, shows a
            ' message and returns Nothing.
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return bytPanelData
    End Function

    ''' <summary>
    ''' Implements UpdateProductData: program options go to the database, event history to the
    ''' events table, and the events-time block only to in-memory fields; other types are ignored.
    ''' Data must be a Byte array for the casts to succeed.
    ''' </summary>
    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object) Implements ILorroTix.UpdateProductData
        Select Case ProductDataType
            Case LorroTix.ProductDataTypes.ProgramOptionsData : Me.DecodeProgramDataV1(CustomerProductDetails, CType(Data, Byte()))
            Case LorroTix.ProductDataTypes.EventsHistoryData : Me.DecodeEventsData(CustomerProductDetails, CType(Data, Byte()))
            Case LorroTix.ProductDataTypes.EventsTime : setEventsTime(CType(Data, Byte()))
        End Select
    End Sub

    ''' <summary>
    ''' Reverse of EncodeProgramDataV1, using the same offsets and bits. Each table's current row is
    ''' read so CheckByte, CheckBoolean and CheckString can compare the panel value with the stored
    ''' one under a per-option number, and their result is written. All UPDATE statements are
    ''' gathered and run together; a table that cannot be read sets blnError but does not stop the
    ''' others.
    ''' </summary>
    Private Sub DecodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQLStatement As String
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim UserNumber, ZoneNumber As Integer
        Dim bytZoneMask, bytUserOperations As Byte
        Dim bytMakeUp As Byte
        Dim strCustomerID As String
        Dim intCustomerID As Integer
        Dim SQLStatements As New List(Of String)
        Dim str As String
        Dim strTableName As String
        Dim blnError As Boolean

        intCustomerID = CustomerProductDetails.CustomerID
        strCustomerID = intCustomerID.ToString

        'Reset Flags
        Call CheckData.ResetItemsChanged(clsR8_R16.ProductOption.NumberOfItems)

        Try
            'Main Table
            strTableName = "tblR8_R16Main"
            strSQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)

                'R8 Page 1 R80001 -> R80012
                strSQLStatement = "UPDATE " & strTableName & " SET "
                ' Option numbers 0-24 cover this table, e.g. entry delay time 0, doorbell volume
                ' 4, entry beeps 6.
                strSQLStatement &= "AlarmDoorBellVolume = " & CheckData.CheckByte(bytPanelData(396), CByte(dr("AlarmDoorBellVolume")), 4).ToString & ", "
                strSQLStatement &= "AlarmDoorBellType = " & CheckData.CheckByte(bytPanelData(395), CByte(dr("AlarmDoorBellType")), 5).ToString & ", "
                strSQLStatement &= "AlarmEntryDelayTime = " & CheckData.CheckByte(bytPanelData(386), CByte(dr("AlarmEntryDelayTime")), 0).ToString & ", "
                strSQLStatement &= "AlarmExitDelayTime = " & CheckData.CheckByte(bytPanelData(387), CByte(dr("AlarmExitDelayTime")), 1).ToString & ", "
                strSQLStatement &= "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(388), CByte(dr("AlarmResetTime")), 2).ToString & ", "
                strSQLStatement &= "AlarmEntryBeeps = " & CheckData.CheckBoolean((bytPanelData(397) And 1) <> 0, CBool(dr("AlarmEntryBeeps")), 6).ToString & ", "
                strSQLStatement &= "AlarmTamperLockout = " & CheckData.CheckBoolean((bytPanelData(397) And 8) <> 0, CBool(dr("AlarmTamperLockout")), 7).ToString & ", "
                strSQLStatement &= "AlarmAutoExclude = " & CheckData.CheckBoolean((bytPanelData(397) And 32) <> 0, CBool(dr("AlarmAutoExclude")), 8).ToString & ", "
                strSQLStatement &= "AlarmDisableBacklighting = " & CheckData.CheckBoolean((bytPanelData(397) And 64) <> 0, CBool(dr("AlarmDisableBacklighting")), 9).ToString & ", "
                strSQLStatement &= "AlarmDisableInternalSiren = " & CheckData.CheckBoolean((bytPanelData(397) And 128) <> 0, CBool(dr("AlarmDisableInternalSiren")), 10).ToString & ", "
                strSQLStatement &= "AlarmShortcutViewMemory = " & CheckData.CheckBoolean((bytPanelData(398) And 1) <> 0, CBool(dr("AlarmShortcutViewMemory")), 13).ToString & ", "
                strSQLStatement &= "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean((bytPanelData(398) And 2) <> 0, CBool(dr("AlarmShortcutZoneExclude")), 14).ToString & ", "
                strSQLStatement &= "AlarmShortcutMonitor = " & CheckData.CheckBoolean((bytPanelData(398) And 4) <> 0, CBool(dr("AlarmShortcutMonitor")), 15).ToString & ", "
                strSQLStatement &= "AlarmShortcutArm = " & CheckData.CheckBoolean((bytPanelData(398) And 16) <> 0, CBool(dr("AlarmShortcutArm")), 16).ToString & ", "
                strSQLStatement &= "AlarmSirenOnAutoExclude = " & CheckData.CheckBoolean((bytPanelData(398) And 64) <> 0, CBool(dr("AlarmSirenOnAutoExclude")), 11).ToString & ", "
                strSQLStatement &= "Alarm2SecondMonitorAlarm = " & CheckData.CheckBoolean((bytPanelData(399) And 1) <> 0, CBool(dr("Alarm2SecondMonitorAlarm")), 17).ToString & ", "
                strSQLStatement &= "Alarm2SecondDayAlarm = " & CheckData.CheckBoolean((bytPanelData(399) And 2) <> 0, CBool(dr("Alarm2SecondDayAlarm")), 18).ToString & ", "
                strSQLStatement &= "AlarmArmDisarmChirps = " & CheckData.CheckBoolean((bytPanelData(399) And 8) <> 0, CBool(dr("AlarmArmDisarmChirps")), 19).ToString & ", "
                strSQLStatement &= "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean((bytPanelData(399) And 32) <> 0, CBool(dr("AlarmDoubleKeyPanic")), 20).ToString & ", "
                strSQLStatement &= "AlarmShortFire = " & CheckData.CheckBoolean((bytPanelData(399) And 64) <> 0, CBool(dr("AlarmShortFire")), 21).ToString & ", "
                strSQLStatement &= "AlarmShortMedical = " & CheckData.CheckBoolean((bytPanelData(399) And 128) <> 0, CBool(dr("AlarmShortMedical")), 22).ToString & ", "
                strSQLStatement &= "AlarmRadioJamming = " & CheckData.CheckBoolean((bytPanelData(400) And 1) <> 0, CBool(dr("AlarmRadioJamming")), 24).ToString & ", "
                strSQLStatement &= "AlarmRadioSubstitution = " & CheckData.CheckBoolean((bytPanelData(400) And 2) <> 0, CBool(dr("AlarmRadioSubstitution")), 23).ToString & ", "
                strSQLStatement &= "AlarmSupervisoryTime = " & CheckData.CheckByte(bytPanelData(389), CByte(dr("AlarmSupervisoryTime")), 3).ToString & ", "
                strSQLStatement &= "AlarmRadioKeyArmSirenWarning = " & CheckData.CheckBoolean((bytPanelData(401) And 8) <> 0, CBool(dr("AlarmRadioKeyArmSirenWarning")), 12).ToString
                strSQLStatement &= " WHERE CustomerID = " & strCustomerID
                SQLStatements.Add(strSQLStatement)
            Else
                blnError = True
            End If

            'Users Table
            strTableName = "tblR8_R16Users"
            strSQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                ' All 16 user codes are updated but operation and type only for users 1-15; codes
                ' use option numbers 77-92, types 93-107 and operations 108-122.
                For UserNumber = 1 To 16
                    dr = dt.Select("UserNumber = " & UserNumber.ToString)(0)
                    strSQLStatement = "UPDATE " & strTableName & " SET "

                    If UserNumber <= 15 Then
                        ' User n's operations are in byte 358 + (n - 1) \ 2, two users per byte,
                        ' so user 15 is in 365: odd users in the low nibble, even users in the high.
                        bytUserOperations = bytPanelData(358 + (UserNumber - 1) \ 2)
                        ' E.g. byte 359 = 37: user 3 gets 37 And 15 = 5, user 4 gets 37 \ 16 = 2.
                        If UserNumber Mod 2 = 1 Then
                            bytUserOperations = CType(bytUserOperations And &HFS, Byte)
                        Else
                            bytUserOperations = CType(bytUserOperations \ 16, Byte)
                        End If
                        strSQLStatement &= "UserOperation = " & CheckData.CheckByte(bytUserOperations, CByte(dr("UserOperation")), 108 + UserNumber - 1).ToString & ", "

                        'Type
                        bytMakeUp = bytPanelData(134 + UserNumber - 1)
                        strSQLStatement &= "UserType = " & CheckData.CheckByte(bytMakeUp, CByte(dr("UserType")), 93 + UserNumber - 1).ToString & ", "
                    Else
                        ' User 16 has no type byte, so it is treated as type 254 and its code is
                        ' read as BCD.
                        bytMakeUp = &HFES
                    End If

                    'User Code
                    If bytMakeUp = 254 OrElse bytMakeUp = 0 Then
                        ' A type of 254 or 0 means a BCD code; any other type reads the same three
                        ' bytes as six hex digits.
                        strSQLStatement &= "UserCode = '" & SqlText(CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 38 + (UserNumber - 1) * 3, 6), CStr(dr("UserCode")), 77 + UserNumber - 1)) & "'"
                    Else	'6 digit hex code
                        strSQLStatement &= "UserCode = '" & SqlText(CheckData.CheckString(DataConversion.getHexString(bytPanelData, 38 + (UserNumber - 1) * 3, 6), CStr(dr("UserCode")), 77 + UserNumber - 1)) & "'"
                    End If
                    strSQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & UserNumber.ToString
                    SQLStatements.Add(strSQLStatement)
                Next UserNumber
            Else
                blnError = True
            End If

            'Zones Table
            strTableName = "tblR8_R16Zones"
            strSQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                ' Option numbers per zone: type 123-138, entry delay 139-154, then blocks of 16
                ' starting at 155, 171, 187, 203, 219, 235 and 251 for the seven flags.
                For ZoneNumber = 1 To NumberOfZones
                    dr = dt.Select("ZoneNumber = " & ZoneNumber.ToString)(0)
                    strSQLStatement = "UPDATE " & strTableName & " SET "

                    'Calculate the Bit Mask for each zone in order to OR for each zones char
                    bytZoneMask = CByte(2 ^ ((ZoneNumber - 1) And 7))

                    strSQLStatement &= "ZoneType = " & CheckData.CheckByte(bytPanelData(150 + ZoneNumber - 1), CByte(dr("ZoneType")), 123 + ZoneNumber - 1).ToString & ", "

                    If ZoneNumber <= 8 Then
                        'Zone Entry Delay
                        bytMakeUp = 0
                        ' Checked in order, so a later set bit overrides: if both the delay-2 and
                        ' instant bits are set, the result is instant. With none set, bytMakeUp
                        ' stays 0, which is also InstantNoExitDelay.
                        If (bytPanelData(367) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.EntryDelay1)
                        If (bytPanelData(369) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.EntryDelay2)
                        If (bytPanelData(371) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.InstantNoExitDelay)
                        strSQLStatement &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytMakeUp, CByte(dr("ZoneEntryDelayType")), 139 + ZoneNumber - 1).ToString & ", "

                        'Lockout - Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(373) And bytZoneMask) <> 0, CBool(dr("ZoneLockout")), 155 + ZoneNumber - 1).ToString & ", "

                        'Operate When Monitor ON  Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(375) And bytZoneMask) <> 0, CBool(dr("ZoneOperateMonitor")), 171 + ZoneNumber - 1).ToString & ", "

                        'Operate 24 Hours Day Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(377) And bytZoneMask) <> 0, CBool(dr("ZoneOperate24Hours")), 187 + ZoneNumber - 1).ToString & ", "

                        'Operate When Day ON Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(379) And bytZoneMask) <> 0, CBool(dr("ZoneOperateDay")), 203 + ZoneNumber - 1).ToString & ", "

                        'Report Alarm Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(381) And bytZoneMask) <> 0, CBool(dr("ZoneReportAlarm")), 219 + ZoneNumber - 1).ToString & ", "

                        'Report Restore Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(383) And bytZoneMask) <> 0, CBool(dr("ZoneReportRestore")), 235 + ZoneNumber - 1).ToString & ", "

                        'Report Multiple Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(385) And bytZoneMask) <> 0, CBool(dr("ZoneReportMultiple")), 251 + ZoneNumber - 1).ToString
                    Else 'Entry Delay 9 to MAX_ZONES_R16C - No change to setting
                        'Zone Entry Delay
                        bytMakeUp = 0
                        ' Same precedence for zones 9-16, using the even bytes.
                        If (bytPanelData(366) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.EntryDelay1)
                        If (bytPanelData(368) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.EntryDelay2)
                        If (bytPanelData(370) And bytZoneMask) > 0 Then bytMakeUp = Convert.ToByte(ZoneEntryDelayTypes.InstantNoExitDelay)
                        strSQLStatement &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytMakeUp, CByte(dr("ZoneEntryDelayType")), 139 + ZoneNumber - 1).ToString & ", "

                        'Lockout - Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(372) And bytZoneMask) <> 0, CBool(dr("ZoneLockout")), 155 + ZoneNumber - 1).ToString & ", "

                        'Operate When Monitor ON  Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(374) And bytZoneMask) <> 0, CBool(dr("ZoneOperateMonitor")), 171 + ZoneNumber - 1).ToString & ", "

                        'Operate 24 Hours Day Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(376) And bytZoneMask) <> 0, CBool(dr("ZoneOperate24Hours")), 187 + ZoneNumber - 1).ToString & ", "

                        'Operate When Day ON Factory Default is 0 (OFF)
                        strSQLStatement &= "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(378) And bytZoneMask) <> 0, CBool(dr("ZoneOperateDay")), 203 + ZoneNumber - 1).ToString & ", "

                        'Report Alarm Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(380) And bytZoneMask) <> 0, CBool(dr("ZoneReportAlarm")), 219 + ZoneNumber - 1).ToString & ", "

                        'Report Restore Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(382) And bytZoneMask) <> 0, CBool(dr("ZoneReportRestore")), 235 + ZoneNumber - 1).ToString & ", "

                        'Report Multiple Factory Default is 1 (ON)
                        strSQLStatement &= "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(384) And bytZoneMask) <> 0, CBool(dr("ZoneReportMultiple")), 251 + ZoneNumber - 1).ToString
                    End If
                    ' Each zone row is matched by CustomerID and ZoneNumber; rows above
                    ' NumberOfZones are left as they are.
                    strSQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & ZoneNumber.ToString
                    SQLStatements.Add(strSQLStatement)
                Next ZoneNumber
            Else
                blnError = True
            End If

            'Dialler Table
            strTableName = "tblR8_R16Dialler"
            strSQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)
                strSQLStatement = "UPDATE " & strTableName & " SET "

                'Dialler Phone #1 -> #20
                strSQLStatement &= "DiallerPhoneNumber1 = '" & SqlText(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 0, 18), CStr(dr("DiallerPhoneNumber1")), 46)) & "', "
                ' Phone numbers and audible forms are read back as 18 digits from 0, 9, 18 and 27,
                ' and the account number as four hex digits from 36.
                strSQLStatement &= "DiallerPhoneNumber2 = '" & SqlText(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 9, 18), CStr(dr("DiallerPhoneNumber2")), 47)) & "', "

                'Dialler Spoken Name Ph #1 -> #20
                strSQLStatement &= "DiallerAudibleFormatPhoneNumber1 = '" & SqlText(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 18, 18), CStr(dr("DiallerAudibleFormatPhoneNumber1")), 44)) & "', "
                strSQLStatement &= "DiallerAudibleFormatPhoneNumber2 = '" & SqlText(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 27, 18), CStr(dr("DiallerAudibleFormatPhoneNumber2")), 45)) & "', "

                'Dialler Client Account Number
                strSQLStatement &= "DiallerClientAccountNumber = '" & SqlText(CheckData.CheckString(DataConversion.getHexString(bytPanelData, 36, 4), CStr(dr("DiallerClientAccountNumber")), 48)) & "', "

                'Dialler Miscellaneous Reports 1 -> 6  Removed MiscAlarmSilentPanic
                strSQLStatement &= "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean((bytPanelData(402) And 1) <> 0, CBool(dr("DiallerMiscAlarmDuress")), 54).ToString & ", "
                ' Alarm flags use option numbers 54-60 and the restorals 61-67, following the bit
                ' order of bytes 402 and 403.
                strSQLStatement &= "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean((bytPanelData(402) And 2) <> 0, CBool(dr("DiallerMiscAlarmMedical")), 55).ToString & ", "
                strSQLStatement &= "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean((bytPanelData(402) And 4) <> 0, CBool(dr("DiallerMiscAlarmPanic")), 56).ToString & ", "
                strSQLStatement &= "DiallerMiscAlarmFire = " & CheckData.CheckBoolean((bytPanelData(402) And 8) <> 0, CBool(dr("DiallerMiscAlarmFire")), 57).ToString & ", "
                strSQLStatement &= "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean((bytPanelData(402) And 16) <> 0, CBool(dr("DiallerMiscAlarmPanelTamper")), 58).ToString & ", "
                strSQLStatement &= "DiallerMiscAlarmKeypadTamper = " & CheckData.CheckBoolean((bytPanelData(402) And 64) <> 0, CBool(dr("DiallerMiscAlarmKeypadTamper")), 59).ToString & ", "
                strSQLStatement &= "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean((bytPanelData(402) And 128) <> 0, CBool(dr("DiallerMiscAlarmInstall")), 60).ToString & ", "

                'Dialler Miscellaneous Restorals 1 -> 6   Removed Restore Silent Panic
                strSQLStatement &= "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean((bytPanelData(403) And 1) <> 0, CBool(dr("DiallerMiscRestoreDuress")), 61).ToString & ", "
                strSQLStatement &= "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean((bytPanelData(403) And 2) <> 0, CBool(dr("DiallerMiscRestoreMedical")), 62).ToString & ", "
                strSQLStatement &= "DiallerMiscRestorePanic = " & CheckData.CheckBoolean((bytPanelData(403) And 4) <> 0, CBool(dr("DiallerMiscRestorePanic")), 63).ToString & ", "
                strSQLStatement &= "DiallerMiscRestoreFire = " & CheckData.CheckBoolean((bytPanelData(403) And 8) <> 0, CBool(dr("DiallerMiscRestoreFire")), 64).ToString & ", "
                strSQLStatement &= "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean((bytPanelData(403) And 16) <> 0, CBool(dr("DiallerMiscRestorePanelTamper")), 65).ToString & ", "
                strSQLStatement &= "DiallerMiscRestoreKeypadTamper = " & CheckData.CheckBoolean((bytPanelData(403) And 64) <> 0, CBool(dr("DiallerMiscRestoreKeypadTamper")), 66).ToString & ", "
                strSQLStatement &= "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean((bytPanelData(403) And 128) <> 0, CBool(dr("DiallerMiscRestoreInstall")), 67).ToString & ", "

                'Dialler Zone Restoral Reports
                strSQLStatement &= "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(390), CByte(dr("DiallerZoneRestoral")), 52).ToString & ", "
                strSQLStatement &= "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(391), CByte(dr("DiallerTestCallInterval")), 49).ToString & ", "
                strSQLStatement &= "DiallerTimeTillNextTestCall = " & CheckData.CheckByte(bytPanelData(392), CByte(dr("DiallerTimeTillNextTestCall")), 50).ToString & ", "
                strSQLStatement &= "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(393), CByte(dr("DiallerDiallingMethod")), 53).ToString & ", "
                strSQLStatement &= "DiallerDisable = " & CheckData.CheckBoolean((bytPanelData(404) And 1) <> 0, CBool(dr("DiallerDisable")), 68).ToString & ", "
                strSQLStatement &= "DiallerDialWithDialTone = " & CheckData.CheckBoolean((bytPanelData(405) And 2) <> 0, CBool(dr("DiallerDialWithDialTone")), 69).ToString & ", "

                'Dialler Communication System Test Reports
                strSQLStatement &= "DiallerReportOpenClose = " & CheckData.CheckBoolean((bytPanelData(406) And 1) <> 0, CBool(dr("DiallerReportOpenClose")), 70).ToString & ", "
                strSQLStatement &= "DiallerReportForcedOpening = " & CheckData.CheckBoolean((bytPanelData(406) And 16) <> 0, CBool(dr("DiallerReportForcedOpening")), 71).ToString & ", "
                strSQLStatement &= "DiallerReportSupervision = " & CheckData.CheckBoolean((bytPanelData(406) And 32) <> 0, CBool(dr("DiallerReportSupervision")), 72).ToString & ", "
                strSQLStatement &= "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean((bytPanelData(407) And 16) <> 0, CBool(dr("DiallerEnableLineFaultMonitor")), 73).ToString & ", "

                'Dialler Enable Opening & Closing
                strSQLStatement &= "DiallerEnableRemoteUpDownload = " & CheckData.CheckBoolean((bytPanelData(408) And 1) <> 0, CBool(dr("DiallerEnableRemoteUpDownload")), 74).ToString & ", "
                strSQLStatement &= "DiallerEnableRemoteArming = " & CheckData.CheckBoolean((bytPanelData(408) And 4) <> 0, CBool(dr("DiallerEnableRemoteArming")), 75).ToString & ", "
                strSQLStatement &= "DiallerEnableRemoteDisarming = " & CheckData.CheckBoolean((bytPanelData(408) And 8) <> 0, CBool(dr("DiallerEnableRemoteDisarming")), 76).ToString & ", "

                'Dialler Rings Required
                strSQLStatement &= "DiallerRingsRequired = " & CheckData.CheckByte(bytPanelData(394), CByte(dr("DiallerRingsRequired")), 51).ToString
                strSQLStatement &= " WHERE CustomerID = " & strCustomerID
                SQLStatements.Add(strSQLStatement)
            Else
                blnError = True
            End If

            'C-Bus Table
            strTableName = "tblR8_R16CBus"
            strSQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dt, strSQLStatement) Then
                dr = dt.Rows(0)
                strSQLStatement = "UPDATE " & strTableName & " SET "
                'Sec 3.2:  R8 add a c-bus page to activate c-bus on the panel, need an edit box for control and and area to enter the c-bus output control addresses. 
                For UserNumber = 1 To 16
                    'outputs
                    str = DataConversion.getBCDString(bytPanelData, 409 + (UserNumber - 1) * 6, 11)
                    ' An output whose first two digits parse as zero is stored as an empty string.
                    If (str.Length > 1) AndAlso (CInt(str.Substring(0, 2)) = 0) Then
                        str = ""
                    End If
                    ' Output controls use option numbers 26-41; the enable flag is 25 and the two
                    ' addresses 42 and 43.
                    strSQLStatement &= "CBusOutputControl" & UserNumber.ToString & " = '" & SqlText(CheckData.CheckString(str, CStr(dr("CBusOutputControl" & UserNumber.ToString)), 26 + UserNumber - 1)) & "', "
                Next
                strSQLStatement &= "CBusARMApplicationAddress = " & CheckData.CheckByte(bytPanelData(506), CByte(dr("CBusARMApplicationAddress")), 42).ToString & ", "
                strSQLStatement &= "CBusARMArea1GroupAddress = " & CheckData.CheckByte(bytPanelData(507), CByte(dr("CBusARMArea1GroupAddress")), 43).ToString & ", "
                strSQLStatement &= "CBusEnable = " & CheckData.CheckBoolean((bytPanelData(505) And 1) <> 0, CBool(dr("CBusEnable")), 25).ToString
                strSQLStatement &= " WHERE CustomerID = " & strCustomerID
                SQLStatements.Add(strSQLStatement)
            Else
                blnError = True
            End If

            ' The gathered statements run even after a table read failed, so tables that were read
            ' are still updated.
            If Not clsDatabase.ExecuteSQLUpdateStatement(SQLStatements) Then blnError = True

            ' One message covers both a failed table read and a failed batch.
            If blnError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch excError As Exception
            ' An exception raised while the statements are being built stops before the batch, so
            ' none of them is written.
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' Turns the events block into rows 1-20. It needs the count, timer and clock from
    ''' setEventsTime; before that has run the count is 0 and every row is written as empty.
    ''' </summary>
    Private Sub DecodeEventsData(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQLStatement As String
        Dim EventNumber, intHours As Integer
        Dim bytEventData As Byte
        Dim lngEventDate As Long
        Dim strCustomerID As String
        Dim SQLStatements As New List(Of String)
        Dim strTableName As String
        Dim intOffset As Integer

        strCustomerID = CustomerProductDetails.CustomerID.ToString

        'Events Table
        intOffset = intNumberOfEvents * 3
        strTableName = "tblR8_R16Events"

        ' Each event is three bytes: data, then a 16-bit stamp high byte first. Reading starts at
        ' count * 3 and moves down, so event 1 is the highest record; e.g. with 2 events, event 1
        ' reads bytes 6-8 and event 2 reads 3-5.
        For EventNumber = 1 To 20
            If EventNumber <= intNumberOfEvents Then
                bytEventData = bytPanelData(intOffset)
                intHours = CInt(bytPanelData(intOffset + 1)) * 256 + bytPanelData(intOffset + 2)
                ' Handles a 16-bit wrap: e.g. timer 10 and stamp 65530 give 65530 - 65536 = -6, so
                ' the age is 10 - (-6) = 16.
                If intHours > intPanelTimer Then intHours -= 65536
                intHours = intPanelTimer - intHours
                ' 600,000,000 ticks of 100 ns make one minute, so the age counts minutes back from
                ' the captured clock.
                lngEventDate = dateCurrentTime.Ticks - (intHours * 600000000L)
                intOffset -= 3
            Else
                ' Rows beyond the count get time 0 and data &HFF.
                lngEventDate = 0
                bytEventData = &HFFS
            End If

            strSQLStatement = "UPDATE " & strTableName & " SET "
            ' The tick count is written as a quoted string.
            strSQLStatement &= "EventTime = '" & lngEventDate.ToString & "', "
            strSQLStatement &= "EventData = " & bytEventData.ToString
            strSQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND EventNumber = " & EventNumber.ToString
            SQLStatements.Add(strSQLStatement)

        Next EventNumber

        ' All 20 updates run as one batch, with one message if it fails.
        If Not clsDatabase.ExecuteSQLUpdateStatement(SQLStatements) Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
    End Sub

#End Region

End Class
