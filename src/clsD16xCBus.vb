' Adapts the D16x C-Bus alarm panel to the ILorroTix interface so that shared transfer, display
' and database code can drive it. For each transmission type, getAddressBlocks and the two command
' functions tell the transfer code which EEPROM address ranges to move and which packet commands
' to send and expect, choosing the layout from cCustomer.Version. getProductDetailsDisplay builds
' a pageProductDetails2 host and, through setNodes, a tree of configuration pages held in class
' fields. UpdateDatabaseFromPages, RefreshFormData and CloseProductForms then act on whichever of
' those pages exist, checking each for Nothing, and CloseProductForms disposes and clears them
' before a rebuild. Events raised by the host and the clock page are relayed outward as
' RequestCloseProductPages, RequestHangUp or an up/download request, and rows in the customer's
' tables are deleted or added in batches of SQL statements.
Partial Friend Class clsD16xCBus
    Implements ILorroTix

    '---------------------------------------------------------------------------
    Private WithEvents D16Pages As pageProductDetails2
    ''' <summary>
    ''' The page fields are created only in setNodes and set back to Nothing in CloseProductForms,
    ''' so any of them may be Nothing between those calls.
    ''' </summary>
    Private WithEvents D16MainPage As pageD8_D16Main
    Private D16Options2 As pageD8_D16Options2
    Private D16AuxilaryOutput As pageD8_D16AuxilaryOutput
    Private WithEvents D16Zones As pageD8_D16Zones
    Private D16Users As pageD8_D16Users
    Private D16Dialler As pageD8_D16Dialler
    Private D16Dialler2 As pageD8_D16Dialler2
    Private WithEvents D16AccessControl As pageD8_D16AccessControl
    Private D16CBus As pageD16CBus
    Private D16Events As pageD8_D16Events
    ''' <summary>
    ''' WithEvents so that the clock page's UpdatePanelTime event reaches the UpdatePanelTime
    ''' handler below.
    ''' </summary>
    Private WithEvents D16RealTimeClock As pageD8_D16RealTimeClock
    Private WithEvents CommunicationLinkMenu As New ContextMenuStrip
    ''' <summary>
    ''' Backing field for the UploadCompleted property, which both reads and writes it.
    ''' </summary>
    Private blnUploadCompleted As Boolean
    ''' <summary>
    ''' Set together with datePanelTime in setEventsTime, pairing the PC clock with the panel time
    ''' read at the same moment.
    ''' </summary>
    Private dateCurrentTime As Date
    Private datePanelTime As Date
    Private intPanelTimer As Integer
    ''' <summary>
    ''' Key of the last page selected in the host, kept so that PagesToShow.CurrentPage can reopen
    ''' the same page after a rebuild.
    ''' </summary>
    Private strCurrentPage As String
    Private intEventsPage As Integer
    Private blnVerifyClientCode As Boolean

    '---------------------------------------------------------------------------
    Private Const MAX_PACKET_DATA_LENGTH As Integer = 124 '2016-08-11_Update for version 13 EEPROM
    ''' <summary>
    ''' EEPROM sizes per firmware band; version 13 adds 34 bytes to version 10, and version 14 adds
    ''' 2 more. bytPanelDataSize and getAddressBlocks choose among them.
    ''' </summary>
    Private Const EEPROM_LENGTH_V10 As Integer = 539
    Private Const EEPROM_LENGTH_V13 As Integer = 573 '2016-10-05_ver13 eeprom length increased by 6 (adding 6 bytes to timezone_1 area, bytes to help with high security eeprom save 
    Private Const EEPROM_LENGTH_V14 As Integer = 575
    ''' <summary>
    ''' Length of the events buffer, the same for every version; it is the end of the UploadEvents
    ''' address range.
    ''' </summary>
    Private Const EVENT_DATA_LENGTH As Integer = 480 '20 bytes per event, if version 15 of 8 in system (16x8=128 * 20 bytes + Ref=480 total buffer length)
    Private Const LATEST_VERSION As Integer = 15 '2016-08-11_Update for version 13 EEPROM
    ''' <summary>
    ''' The major and minor database version numbers are reported through DatabaseVersionMSB and
    ''' DatabaseVersionLSB.
    ''' </summary>
    Private Const DATABASE_VERSION_MSB As Integer = 3
    Private Const DATABASE_VERSION_LSB As Integer = 1

    '---------------------------------------------------------------------------
    Public Event RequestCloseProductPages As ILorroTix.RequestCloseProductPagesEventHandler Implements ILorroTix.RequestCloseProductPages
    ''' <summary>
    ''' Private, but it implements the interface event, so listeners subscribe through ILorroTix;
    ''' HangUp raises it.
    ''' </summary>
    Private Event RequestHangUp As ILorroTix.RequestHangupEventHandler Implements ILorroTix.RequestHangup
    Public Event RequestUpDownload As ILorroTix.RequestUpDownloadEventHandler Implements ILorroTix.RequestUpDownload

    '---------------------------------------------------------------------------
    Private ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            Return blnVerifyClientCode
        End Get
    End Property

    '---------------------------------------------------------------------------
    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            ' This model always asks for the EEPROM to be saved after a transfer.
            Return True
        End Get
    End Property

    '---------------------------------------------------------------------------
    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            ' Reads the account number from the DiallerAccountNumber1 column of tblD8_D16Dialler
            ' for the current customer.
            Return LorroTix.getClientAccountNumber(cCustomer.CustomerID, "tblD8_D16Dialler", "DiallerAccountNumber1")
        End Get
    End Property

    '---------------------------------------------------------------------------
    Friend ReadOnly Property MaximumPacketDataLength As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            Return MAX_PACKET_DATA_LENGTH
        End Get
    End Property

    '---------------------------------------------------------------------------
    Friend ReadOnly Property bytPanelDataSize() As Integer
        Get
            Dim RetVal As Integer
            ' Versions 14 and above get 575 bytes, version 13 gets 573, and anything lower,
            ' including 0, gets 539; for example version 15 returns 575.
            If cCustomer.Version >= 14 Then
                RetVal = EEPROM_LENGTH_V14 '2016-11-09_prev eeprom length increased by 2 (adding flash index for events)
            ElseIf cCustomer.Version >= 13 Then '2016-08-11_Update for version 13 EEPROM
                RetVal = EEPROM_LENGTH_V13  '2016-10-05_ver13 eeprom length increased by 6 (adding 6 bytes to timezone_1 area, bytes to help with high security eeprom save 
            Else
                RetVal = EEPROM_LENGTH_V10
            End If
            Return RetVal
        End Get
    End Property
    '---------------------------------------------------------------------------
    Private ReadOnly Property PanelEventsDataSize() As Integer
        Get
            ' Fixed at 480 whatever the panel version.
            Return EVENT_DATA_LENGTH
        End Get
    End Property

    Public ReadOnly Property LatestVersion As Integer Implements ILorroTix.LatestVersion
        Get
            Return LATEST_VERSION
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionMSB As Integer Implements ILorroTix.DatabaseVersionMSB
        Get
            Return DATABASE_VERSION_MSB
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionLSB As Integer Implements ILorroTix.DatabaseVersionLSB
        Get
            Return DATABASE_VERSION_LSB
        End Get
    End Property

    '---------------------------------------------------------------------------
    Public Property UploadCompleted As Boolean Implements ILorroTix.UploadCompleted
        Get
            Return blnUploadCompleted
        End Get
        Set(value As Boolean)
            blnUploadCompleted = value
        End Set
    End Property

    '---------------------------------------------------------------------------
    Public Function getValue(ValueType As ILorroTix.ValueTypes, DefaultValue As Object) As Object Implements ILorroTix.getValue
        Const FUNCTION_NAME As String = "getValue()"
        Dim ReturnValue As Object
        ' No value type is handled for this model, so every request returns the DefaultValue
        ' passed in.
        Select Case ValueType
            Case Else
                ReturnValue = DefaultValue
        End Select
        Return ReturnValue
    End Function
    '---------------------------------------------------------------------------
    Friend Sub ResetProductOptionsChanged()
        ' Clears the changed flags for the product option items, using the item count from
        ' clsD8_D16.ProductOption.NumberOfItems.
        CheckData.ResetItemsChanged(clsD8_D16.ProductOption.NumberOfItems)
    End Sub
    Private Sub ILorroTix_ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        ResetProductOptionsChanged()
    End Sub

    '---------------------------------------------------------------------------
    Private Sub SetCurrentPage(SelectedPage As String) Handles D16Pages.SelectedPageChanged
        ' Called whenever the host changes page, so strCurrentPage always holds the key of the
        ' page currently shown.
        strCurrentPage = SelectedPage
    End Sub

    '---------------------------------------------------------------------------
    Friend Function getAddressBlocks(CustomerProductDetails As clsCustomer, TransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange)
        Const FUNCTION_NAME As String = "getAddressBlocks"
        ' The ranges depend first on the version band (14 and up, 13, or below 13) and then on the
        ' transmission type; an unmatched type returns an empty list.
        Dim RetVal As New List(Of AddressRange)
        'Select Case HW version
        If CustomerProductDetails.Version >= 14 Then
            Select Case TransmissionType
                ' Download writes two ranges and leaves the gap between 26 and 33 unwritten; for
                ' version 14 they are (0,26) and (33,569), since 575 - 6 = 569.
                Case LorroTix.TransmissionTypes.Download
                    ''End of header data to module description
                    RetVal.Add(New AddressRange(0, 26))
                    ''skip six bytes of time data
                    RetVal.Add(New AddressRange(33, EEPROM_LENGTH_V14 - 6)) '2016-10-05_ver13 eeprom length increased by 6 (adding 6 bytes to timezone_1 area, bytes to help with high security eeprom save 
                Case LorroTix.TransmissionTypes.Upload
                    ' Upload reads the whole EEPROM as one range, from 0 to the version 14 length
                    ' of 575.
                    RetVal.Add(New AddressRange(0, EEPROM_LENGTH_V14))
                Case LorroTix.TransmissionTypes.UploadEvents
                    ' Events are read from their own 480-byte buffer starting at 0, not from
                    ' EEPROM addresses.
                    RetVal.Add(New AddressRange(0, PanelEventsDataSize)) '2016-10-20_additional amendments per change to event transmit on V14
                Case LorroTix.TransmissionTypes.UploadEventsTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    ' The clock is read from 570 to 574 and written from 570 to 575, which places
                    ' it just after the end of the Download range at 569.
                    RetVal.Add(New AddressRange(570, 574)) '2016-12-06_current time is not in main eeprom array (at the moment)
                Case LorroTix.TransmissionTypes.DownloadTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    RetVal.Add(New AddressRange(570, EEPROM_LENGTH_V14)) '2016-12-06_current time is not in main eeprom array (at the moment)
            End Select
        ElseIf CustomerProductDetails.Version >= 13 Then
            'Resume case for V13
            Select Case TransmissionType
                ' Same layout as version 14, moved back 2 bytes: Download covers (0,26) and
                ' (33,567), because 573 - 6 = 567.
                Case LorroTix.TransmissionTypes.Download
                    ''End of header data to module description
                    RetVal.Add(New AddressRange(0, 26))
                    ''skip six bytes of time data
                    RetVal.Add(New AddressRange(33, EEPROM_LENGTH_V13 - 6)) '2016-10-05_ver13 eeprom length increased by 6 (adding 6 bytes to timezone_1 area, bytes to help with high security eeprom save 
                Case LorroTix.TransmissionTypes.Upload
                    RetVal.Add(New AddressRange(0, EEPROM_LENGTH_V13))
                Case LorroTix.TransmissionTypes.UploadEvents
                    RetVal.Add(New AddressRange(0, PanelEventsDataSize)) '2016-10-20_additional amendments per change to event transmit on V14
                Case LorroTix.TransmissionTypes.UploadEventsTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    ' The version 13 clock starts at 568, the byte after the Download range;
                    ' DownloadTime runs to the full 573-byte length.
                    RetVal.Add(New AddressRange(568, 572)) '2016-12-06_current time is not in main eeprom array (at the moment)
                Case LorroTix.TransmissionTypes.DownloadTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    RetVal.Add(New AddressRange(568, EEPROM_LENGTH_V13)) '2016-12-06_current time is not in main eeprom array (at the moment)
            End Select
        Else
            Select Case TransmissionType
                ' Below version 13, including version 0, the bounds are literals rather than
                ' values derived from the length constants: Download covers (0,26) and (33,531).
                Case LorroTix.TransmissionTypes.Download
                    ''End of header data to module description
                    RetVal.Add(New AddressRange(0, 26))
                    ''skip six bytes of time data
                    RetVal.Add(New AddressRange(33, 531)) 'Default eeprom length
                Case LorroTix.TransmissionTypes.Upload
                    RetVal.Add(New AddressRange(0, EEPROM_LENGTH_V10))
                Case LorroTix.TransmissionTypes.UploadEvents
                    RetVal.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    ' The clock for older panels starts at 532, the byte after the Download range.
                    RetVal.Add(New AddressRange(532, 536)) '2016-12-06_current time is not in main eeprom array (at the moment)
                Case LorroTix.TransmissionTypes.DownloadTime '2016-10-20_this is only downloading request for current time stamp, 4 bytes only
                    RetVal.Add(New AddressRange(532, 537)) '2016-12-06_current time is not in main eeprom array (at the moment)

            End Select
        End If

        ' Empty when the transmission type matched no case in the selected version band.
        Return RetVal
    End Function
    ''' <summary>
    ''' Each ILorroTix_ member simply forwards to the Friend member of the same name, so callers
    ''' through the interface and within the class get the same results.
    ''' </summary>
    Private Function ILorroTix_getAddressBlocks(CustomerProductDetails As clsCustomer, TransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Return getAddressBlocks(CustomerProductDetails, TransmissionType)
    End Function

    '---------------------------------------------------------------------------
    Friend Function getTransmitCommand(intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands
        Const FUNCTION_NAME As String = "getTransmitCommand"
        Dim RetVal As clsPacket.PacketCommands
        ' Chooses the command that opens a transfer. Download pushes data with EepromData, Upload
        ' asks for it with RequestEepromData, and UploadEventsTime reuses RequestEepromData
        ' because the clock is read as an EEPROM address range.
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download
                RetVal = clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.Upload
                RetVal = clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.UploadEvents
                RetVal = clsPacket.PacketCommands.RequestEventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime
                RetVal = clsPacket.PacketCommands.RequestEepromData
            ' Any other type, including DownloadTime, gets Ack.
            Case Else
                RetVal = clsPacket.PacketCommands.Ack
        End Select
        Return RetVal
    End Function
    Private Function ILorroTix_getTransmitCommand(intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getTransmitCommand
        Return getTransmitCommand(intTransmissionType)
    End Function

    '---------------------------------------------------------------------------
    Friend Function getReceiveCommand(intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands
        Const FUNCTION_NAME As String = "getReceiveCommand"
        Dim RetVal As clsPacket.PacketCommands
        ' Chooses the command expected in reply. For Download and Upload it is the reverse of the
        ' transmit command, and for the events upload it is EventsData.
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download
                RetVal = clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.Upload
                RetVal = clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.UploadEvents
                RetVal = clsPacket.PacketCommands.EventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime
                RetVal = clsPacket.PacketCommands.EepromData
            ' Any other type, including DownloadTime, is expected to be answered with Ack.
            Case Else
                RetVal = clsPacket.PacketCommands.Ack
        End Select
        Return RetVal
    End Function
    Private Function ILorroTix_getReceiveCommand(intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getReceiveCommand
        Return getReceiveCommand(intTransmissionType)
    End Function
    '---------------------------------------------------------------------------
    Private Sub setEventsTime(bytTimeData() As Byte)
        'Gets the panel's time from the events time data into datePanelTime; every D16xCBus
        'version sends it as minutes, hours, day, month and year
        dateCurrentTime = Date.Now
        ' bytTimeData must hold at least five bytes in the order minutes, hours, day, month and
        ' year, or the indexing throws.
        Dim BytMinutes As Integer = bytTimeData(0)
        Dim bytHours As Integer = bytTimeData(1)
        Dim bytDays As Integer = bytTimeData(2)
        Dim bytMonths As Integer = bytTimeData(3)
        ' The year byte is an offset from 2000, so a byte of n becomes year 2000 + n.
        Dim intYear As Integer = bytTimeData(4) + 2000
        ' A day or month of 0 would make the Date constructor throw, so each is raised to 1. Other
        ' out-of-range values, such as hour 24 or month 13, still throw
        ' ArgumentOutOfRangeException.
        If bytDays = 0 Then
            bytDays = 1
        End If
        If bytMonths = 0 Then
            bytMonths = 1
        End If
        ' Seconds are always 0, since the data has no seconds byte.
        datePanelTime = New Date(intYear, bytMonths, bytDays, bytHours, BytMinutes, 0)
    End Sub

    '---------------------------------------------------------------------------
    Friend Sub UpdateDatabaseFromPages()
        ' Each page that currently exists writes its edited values back to the database.
        If D16MainPage Is Nothing = False Then
            D16MainPage.SaveFormData()
        End If

        If D16Options2 Is Nothing = False Then
            D16Options2.SaveFormData()
        End If

        If D16AuxilaryOutput Is Nothing = False Then
            D16AuxilaryOutput.SaveFormData()
        End If

        If D16Users Is Nothing = False Then
            D16Users.SaveFormData()
        End If

        If D16Zones Is Nothing = False Then
            D16Zones.SaveFormData()
        End If

        If D16Dialler Is Nothing = False Then
            D16Dialler.SaveFormData()
        End If

        If D16Dialler2 Is Nothing = False Then
            D16Dialler2.SaveFormData()
        End If

        If D16AccessControl Is Nothing = False Then
            D16AccessControl.SaveFormData()
        End If

        If D16CBus Is Nothing = False Then
            D16CBus.SaveFormData()
        End If

        If D16RealTimeClock Is Nothing = False Then
            D16RealTimeClock.SaveFormData()
        End If

    End Sub
    Private Sub ILorroTix_UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages
        UpdateDatabaseFromPages()
    End Sub

    '---------------------------------------------------------------------------
    Friend Sub RefreshFormData()
        ' Each page that exists reloads its controls from the stored data; unlike the save
        ' routine, this list includes the Events page.
        If D16MainPage Is Nothing = False Then
            D16MainPage.RefreshFormData()
        End If

        If D16Options2 Is Nothing = False Then
            D16Options2.RefreshFormData()
        End If

        If D16AuxilaryOutput Is Nothing = False Then
            D16AuxilaryOutput.RefreshFormData()
        End If

        If D16Users Is Nothing = False Then
            D16Users.RefreshFormData()
        End If

        If D16Zones Is Nothing = False Then
            D16Zones.RefreshFormData()
        End If

        If D16Dialler Is Nothing = False Then
            D16Dialler.RefreshFormData()
        End If

        If D16Dialler2 Is Nothing = False Then
            D16Dialler2.RefreshFormData()
        End If

        If D16AccessControl Is Nothing = False Then
            D16AccessControl.RefreshFormData()
        End If

        If D16CBus Is Nothing = False Then
            D16CBus.RefreshFormData()
        End If

        If D16RealTimeClock Is Nothing = False Then
            D16RealTimeClock.RefreshFormData()

        End If

        If D16Events Is Nothing = False Then
            D16Events.RefreshFormData()
        End If

    End Sub
    Private Sub ILorroTix_RefreshFormData() Implements ILorroTix.RefreshFormData
        RefreshFormData()
    End Sub

    '---------------------------------------------------------------------------
    Friend Function getProductDetailsDisplay(DataForm As LorroTix.PagesToShow) As Control
        Const FUNCTION_NAME As String = "getProductDetailsDisplay()"

        ' An existing display is torn down first, so the old pages are disposed and their handlers
        ' stop firing before new pages are assigned to the same fields.
        If D16Pages Is Nothing = False Then
            CloseProductForms()
        End If

        ' setNodes must run before SelectedPage is set, because page keys such as "Main" and
        ' "Events" only exist once the tree nodes are built.
        D16Pages = New pageProductDetails2
        setCommunicationLinkOptions()
        setNodes(D16Pages)

        D16Pages.picLogo.Image = My.Resources.D16x_LogoSmall83x36 '2016-04-18_Rename D8_D16 with D16x
        D16Pages.lblProductName.Text = "D16x C-Bus Alarm Panel"
        ' The version is shown with one decimal place, so version 14 becomes 14 / 10 = 1.4 and
        ' displays as "Version 1.4".
        D16Pages.lblProductVersion.Text = "Version " & (CSng(cCustomer.Version / 10).ToString("F1"))
        ' The hang-up button is shown only while the customer is connected.
        D16Pages.ShowHangupButton = cCustomer.Connected

        ' A DataForm value not listed here leaves the host's selection unchanged.
        Select Case DataForm
            Case LorroTix.PagesToShow.FirstPage
                D16Pages.SelectedPage = "Main"
            Case LorroTix.PagesToShow.CurrentPage
                ' Reopens the page recorded by SetCurrentPage before the rebuild.
                D16Pages.SelectedPage = strCurrentPage
            Case LorroTix.PagesToShow.EventsPage
                D16Pages.SelectedPage = "Events"
        End Select

        Return D16Pages
    End Function
    Private Function ILorroTix_getProductDetailsDisplay(DataForm As LorroTix.PagesToShow) As Control Implements ILorroTix.getProductDetailsDisplay
        Return getProductDetailsDisplay(DataForm)
    End Function

    '---------------------------------------------------------------------------
    Private Sub setNodes(ProductForm As pageProductDetails2)
        ''This is where you can insert the different module descriptions 
        D16MainPage = New pageD8_D16Main

        ' Every page is created again on each call, filling the fields that CloseProductForms
        ' cleared.
        D16Options2 = New pageD8_D16Options2

        D16Zones = New pageD8_D16Zones
        D16Users = New pageD8_D16Users
        D16Dialler = New pageD8_D16Dialler
        D16Dialler2 = New pageD8_D16Dialler2
        D16Events = New pageD8_D16Events
        D16AccessControl = New pageD8_D16AccessControl
        D16AuxilaryOutput = New pageD8_D16AuxilaryOutput
        D16RealTimeClock = New pageD8_D16RealTimeClock
        D16CBus = New pageD16CBus


        ' The tree has a Product Options parent with nine child pages, followed by the real-time
        ' clock and events pages at the top level. Each node's Name is the key used with
        ' SelectedPage, and its Tag holds the page control.
        Dim mainNodes As New List(Of TreeNode)
        Dim subNodes As New List(Of TreeNode)
        mainNodes.Clear()
        subNodes.Clear()
        subNodes.Add(NewTreeNode("Main", My.Resources.clsD8_D16Text.Main, D16MainPage))
        subNodes.Add(NewTreeNode("Options2", My.Resources.clsD8_D16Text.Options2, D16Options2))
        subNodes.Add(NewTreeNode("Zones", My.Resources.clsD8_D16Text.Zones, D16Zones))
        subNodes.Add(NewTreeNode("Users", My.Resources.clsD8_D16Text.Users, D16Users))
        subNodes.Add(NewTreeNode("Dialler", My.Resources.clsD8_D16Text.Dialler, D16Dialler))
        ' The second dialler page reuses the Dialler resource text with " 2" appended.
        subNodes.Add(NewTreeNode("Dialler2", My.Resources.clsD8_D16Text.Dialler & " 2", D16Dialler2))
        subNodes.Add(NewTreeNode("AuxiliaryOutputs", My.Resources.clsD8_D16Text.AuxiliaryOutputs, D16AuxilaryOutput))
        subNodes.Add(NewTreeNode("AccessControl", My.Resources.clsD8_D16Text.AccessControl, D16AccessControl))
        subNodes.Add(NewTreeNode("C-Bus", "C-Bus", D16CBus))

        ' The parent node is created with a Nothing tag, so it groups its children without a page
        ' of its own.
        mainNodes.Add(NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing, subNodes.ToArray))
        mainNodes.Add(NewTreeNode("RealTimeClock", My.Resources.clsD8_D16Text.RealTimeClock, D16RealTimeClock))
        mainNodes.Add(NewTreeNode("Events", My.Resources.clsD8_D16Text.Events, D16Events))

        ProductForm.TreeNodes = mainNodes.ToArray

    End Sub

    '---------------------------------------------------------------------------
    Private Function NewTreeNode(NodeKey As String, NodeText As String, Page As Control) As TreeNode
        ' Name holds the key used to select the page and Tag holds the page control itself; the
        ' displayed text is a separate value.
        Return New TreeNode(NodeText) With {.Name = NodeKey, .Tag = Page}
    End Function

    '---------------------------------------------------------------------------
    Private Function NewTreeNodeWithChildren(NodeKey As String, NodeText As String, Page As Control, Children() As TreeNode) As TreeNode
        Return New TreeNode(NodeText, Children) With {.Name = NodeKey, .Tag = Page}
    End Function

    '---------------------------------------------------------------------------
    Friend Sub CloseProductForms()
        If D16Pages Is Nothing = False Then
            ' The parent is set to nothing and the page is disposed of here, otherwise it hangs around,
            ' menus get duplicated and its events keep firing after it has been disposed of. This page
            ' is held at class level and so won't go out of scope automatically.
            D16Pages.Parent = Nothing
        End If

        ' Every child page is disposed individually, because setNodes created each one; the
        ' container is disposed last.
        If D16MainPage Is Nothing = False Then
            D16MainPage.Dispose()
        End If

        If D16Options2 Is Nothing = False Then
            D16Options2.Dispose()
        End If

        If D16AuxilaryOutput Is Nothing = False Then
            D16AuxilaryOutput.Dispose()
        End If

        If D16Users Is Nothing = False Then
            D16Users.Dispose()
        End If

        If D16Zones Is Nothing = False Then
            D16Zones.Dispose()
        End If

        If D16Dialler Is Nothing = False Then
            D16Dialler.Dispose()
        End If

        If D16Dialler2 Is Nothing = False Then
            D16Dialler2.Dispose()
        End If

        If D16AccessControl Is Nothing = False Then
            D16AccessControl.Dispose()
        End If

        If D16CBus Is Nothing = False Then
            D16CBus.Dispose()
        End If

        If D16Events Is Nothing = False Then
            D16Events.Dispose()
        End If

        If D16RealTimeClock Is Nothing = False Then
            D16RealTimeClock.Dispose()
        End If

        If D16Pages Is Nothing = False Then
            D16Pages.Dispose()
        End If

        ' Clearing the fields makes the Nothing checks in the save, refresh and close routines
        ' skip disposed pages, and lets the next display call rebuild them.
        D16MainPage = Nothing
        D16Options2 = Nothing
        D16AuxilaryOutput = Nothing
        D16Users = Nothing
        D16Zones = Nothing
        D16Dialler = Nothing
        D16Dialler2 = Nothing
        D16AccessControl = Nothing
        D16CBus = Nothing
        D16RealTimeClock = Nothing
        D16Events = Nothing
        D16Pages = Nothing
    End Sub
    Private Sub ILorroTix_CloseProductForms() Implements ILorroTix.CloseProductForms
        CloseProductForms()
    End Sub
    '---------------------------------------------------------------------------
    Friend Sub CloseProductPages() Handles D16Pages.RequestCloseProductDetails
        ' The pages are saved before the close request is raised, so edits are stored before the
        ' pages are disposed.
        UpdateDatabaseFromPages()
        RaiseEvent RequestCloseProductPages()
    End Sub

    '---------------------------------------------------------------------------
    Friend Sub HangUp() Handles D16Pages.RequestHangup
        ' Relays the host's hang-up button through the interface event.
        RaiseEvent RequestHangUp()
    End Sub

    '---------------------------------------------------------------------------
    Friend Function MatchProductID(intProductID As Integer) As LorroTix.ProductModels
        Const FUNCTION_NAME As String = "MatchProductID()"

        ' D16P ENG SPEC CHANGE_28/9/2010
        ' --------------------------------------
        Dim RetVal As LorroTix.ProductModels
        ' Only product ID 37 can match. It gives D16xCBus when the customer's model is already
        ' D16xCBus or is still 0, and Unknown for any other model; every other ID gives Unknown.
        Select Case intProductID
            Case 37
                If cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                    RetVal = LorroTix.ProductModels.D16xCBus
                ElseIf cCustomer.ProductModel = 0 Then
                    RetVal = LorroTix.ProductModels.D16xCBus
                Else
                    RetVal = LorroTix.ProductModels.Unknown

                End If

            Case Else
                RetVal = LorroTix.ProductModels.Unknown

        End Select
        Return RetVal
    End Function
    Private Function ILorroTix_MatchProductID(intProductID As Integer) As LorroTix.ProductModels Implements ILorroTix.MatchProductID
        Return MatchProductID(intProductID)
    End Function
    '---------------------------------------------------------------------------
    Private Sub UpdatePanelTime(sender As Object, UDLFunction As clsCustomer.TalleLixFunctions) Handles D16RealTimeClock.UpdatePanelTime
        ' The clock page's request is passed straight to InitiateUpdownload, together with its
        ' sender and the requested function.
        InitiateUpdownload(sender, UDLFunction)
    End Sub

    '---------------------------------------------------------------------------
    Friend Function DeleteProductDetails(CustomerProductDetails As clsCustomer) As Boolean
        Const FUNCTION_NAME As String = "DeleteProductDetails()"
        Dim strSQL As New List(Of String)
        Dim strCustomerID As String = CustomerProductDetails.CustomerID.ToString


        ' Removes this customer's rows from nine product tables. The CustomerID is inserted as
        ' text into each statement, and the whole list goes to ExecuteSQLStatements, whose Boolean
        ' result is returned.
        strSQL.Add("DELETE from tblD8_D16 WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16Events WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16Users WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16Zones WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16RealTimeClock WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & strCustomerID)
        strSQL.Add("DELETE from tblD16CBus WHERE CustomerID = " & strCustomerID)

        Return clsDatabase.ExecuteSQLStatements(strSQL)
    End Function
    Private Function ILorroTix_DeleteProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Return DeleteProductDetails(CustomerProductDetails)
    End Function

    '---------------------------------------------------------------------------
    Friend Function AddProductDetails(CustomerProductDetails As clsCustomer) As Boolean
        Const FUNCTION_NAME As String = "AddProductDetails()"
        Dim strSQL As New List(Of String)

        ' AddProductDetailsSQLStatements fills the list with the insert statements, which are then
        ' executed together in one call.
        AddProductDetailsSQLStatements(CustomerProductDetails, strSQL)

        Return clsDatabase.ExecuteSQLStatements(strSQL)
    End Function
    Private Function ILorroTix_AddProductDetails(CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Return AddProductDetails(CustomerProductDetails)
    End Function



End Class
