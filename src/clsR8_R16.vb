''' <summary>
''' Translates one customer's alarm-panel settings between database rows and the fixed-layout byte
''' image the panel stores, and supplies the pages that edit those rows. Encoding reads
''' tblR8_R16Main, Users, Zones and Dialler and packs them into a 400-address layout (Version below
''' 20) or a 542-address one. Decoding unpacks a received image into UPDATE statements, while the
''' event records and a 3-byte timing block become rows of tblR8_R16Events. getAddressBlocks,
''' getTransmitCommand and getReceiveCommand tell the caller which ranges and packet commands each
''' transfer uses; getAddressBlocks, PanelDataSize and the encode and decode paths all split on
''' Version 20. The timing block must be decoded before the event records, because DecodeEventsData
''' dates events from fields that setEventsTime fills.
''' </summary>
Friend Class clsR8_R16
Implements ILorroTix

#Region "Class Constants"

    ''' <summary>
    ''' Indexes every setting the decoders compare, one member each, passed as the third argument to
    ''' CheckByte, CheckBoolean and CheckString. Per-user and per-zone settings sit in unbroken runs
    ''' so the code can reach a member by arithmetic, for example Zone1Lockout + 5 - 1 for zone 5.
    ''' Inserting or reordering members inside or between runs shifts those results and ties a value
    ''' to the wrong setting.
    ''' </summary>
    Public Enum ProductOption
        AlarmEntryDelayTime
        AlarmExitDelayTime
        AlarmResetTime
        AlarmSupervisoryTime
        AlarmDoorBellVolume
        AlarmDoorBellType
        AlarmEntryBeeps
        AlarmTamperLockout
        AlarmAutoExclude
        AlarmDisableBacklighting
        AlarmDisableInternalSiren
        AlarmSirenOnAutoExclude
        AlarmRadioKeyArmSirenWarning
        AlarmShortcutViewMemory
        AlarmShortcutZoneExclude
        AlarmShortcutMonitor
        AlarmShortcutArm
        Alarm2SecondMonitorAlarm
        Alarm2SecondDayAlarm
        AlarmArmDisarmChirps
        AlarmDoubleKeyPanic
        AlarmShortFire
        AlarmShortMedical
        AlarmRadioSubstitution
        AlarmRadioJamming
        CBusEnable
        CBusOutputControl1
        CBusOutputControl2
        CBusOutputControl3
        CBusOutputControl4
        CBusOutputControl5
        CBusOutputControl6
        CBusOutputControl7
        CBusOutputControl8
        CBusOutputControl9
        CBusOutputControl10
        CBusOutputControl11
        CBusOutputControl12
        CBusOutputControl13
        CBusOutputControl14
        CBusOutputControl15
        CBusOutputControl16
        CBusARMApplicationAddress
        CBusARMArea1GroupAddress
        DiallerAudibleFormatPhoneNumber1
        DiallerAudibleFormatPhoneNumber2
        DiallerPhoneNumber1
        DiallerPhoneNumber2
        DiallerClientAccountNumber
        DiallerTestCallInterval
        DiallerTimeTillNextTestCall
        DiallerRingsRequired
        DiallerZoneRestoral
        DiallerDiallingMethod
        DiallerMiscAlarmDuress
        DiallerMiscAlarmMedical
        DiallerMiscAlarmPanic
        DiallerMiscAlarmFire
        DiallerMiscAlarmPanelTamper
        DiallerMiscAlarmKeypadTamper
        DiallerMiscAlarmInstall
        DiallerMiscRestoreDuress
        DiallerMiscRestoreMedical
        DiallerMiscRestorePanic
        DiallerMiscRestoreFire
        DiallerMiscRestorePanelTamper
        DiallerMiscRestoreKeypadTamper
        DiallerMiscRestoreInstall
        DiallerDisable
        DiallerDialWithDialTone
        DiallerReportOpenClose
        DiallerReportForcedOpening
        DiallerReportSupervision
        DiallerEnableLineFaultMonitor
        DiallerEnableRemoteUpDownload
        DiallerEnableRemoteArming
        DiallerEnableRemoteDisarming
        ''' <summary>
        ''' The fifteen UserNCode members are followed directly by InstallerCode, so the decoders'
        ''' User1Code + intItem - 1 lands on InstallerCode when intItem is 16 (User1Code has the
        ''' value 77 and InstallerCode 92). The UserNType and UserNOperation runs have 15 members
        ''' and are only indexed for users 1 to 15.
        ''' </summary>
        User1Code
        User2Code
        User3Code
        User4Code
        User5Code
        User6Code
        User7Code
        User8Code
        User9Code
        User10Code
        User11Code
        User12Code
        User13Code
        User14Code
        User15Code
        InstallerCode
        User1Type
        User2Type
        User3Type
        User4Type
        User5Type
        User6Type
        User7Type
        User8Type
        User9Type
        User10Type
        User11Type
        User12Type
        User13Type
        User14Type
        User15Type
        User1Operation
        User2Operation
        User3Operation
        User4Operation
        User5Operation
        User6Operation
        User7Operation
        User8Operation
        User9Operation
        User10Operation
        User11Operation
        User12Operation
        User13Operation
        User14Operation
        User15Operation
        ''' <summary>
        ''' Each zone run has 16 members even for 8-zone panels; members for zones 9 to 16 are only
        ''' reached by the version 2 decoder when the model is R16.
        ''' </summary>
        Zone1Type
        Zone2Type
        Zone3Type
        Zone4Type
        Zone5Type
        Zone6Type
        Zone7Type
        Zone8Type
        Zone9Type
        Zone10Type
        Zone11Type
        Zone12Type
        Zone13Type
        Zone14Type
        Zone15Type
        Zone16Type
        Zone1EntryDelayType
        Zone2EntryDelayType
        Zone3EntryDelayType
        Zone4EntryDelayType
        Zone5EntryDelayType
        Zone6EntryDelayType
        Zone7EntryDelayType
        Zone8EntryDelayType
        Zone9EntryDelayType
        Zone10EntryDelayType
        Zone11EntryDelayType
        Zone12EntryDelayType
        Zone13EntryDelayType
        Zone14EntryDelayType
        Zone15EntryDelayType
        Zone16EntryDelayType
        Zone1Lockout
        Zone2Lockout
        Zone3Lockout
        Zone4Lockout
        Zone5Lockout
        Zone6Lockout
        Zone7Lockout
        Zone8Lockout
        Zone9Lockout
        Zone10Lockout
        Zone11Lockout
        Zone12Lockout
        Zone13Lockout
        Zone14Lockout
        Zone15Lockout
        Zone16Lockout
        Zone1OperateMonitor
        Zone2OperateMonitor
        Zone3OperateMonitor
        Zone4OperateMonitor
        Zone5OperateMonitor
        Zone6OperateMonitor
        Zone7OperateMonitor
        Zone8OperateMonitor
        Zone9OperateMonitor
        Zone10OperateMonitor
        Zone11OperateMonitor
        Zone12OperateMonitor
        Zone13OperateMonitor
        Zone14OperateMonitor
        Zone15OperateMonitor
        Zone16OperateMonitor
        Zone1Operate24Hours
        Zone2Operate24Hours
        Zone3Operate24Hours
        Zone4Operate24Hours
        Zone5Operate24Hours
        Zone6Operate24Hours
        Zone7Operate24Hours
        Zone8Operate24Hours
        Zone9Operate24Hours
        Zone10Operate24Hours
        Zone11Operate24Hours
        Zone12Operate24Hours
        Zone13Operate24Hours
        Zone14Operate24Hours
        Zone15Operate24Hours
        Zone16Operate24Hours
        Zone1OperateDay
        Zone2OperateDay
        Zone3OperateDay
        Zone4OperateDay
        Zone5OperateDay
        Zone6OperateDay
        Zone7OperateDay
        Zone8OperateDay
        Zone9OperateDay
        Zone10OperateDay
        Zone11OperateDay
        Zone12OperateDay
        Zone13OperateDay
        Zone14OperateDay
        Zone15OperateDay
        Zone16OperateDay
        Zone1ReportAlarm
        Zone2ReportAlarm
        Zone3ReportAlarm
        Zone4ReportAlarm
        Zone5ReportAlarm
        Zone6ReportAlarm
        Zone7ReportAlarm
        Zone8ReportAlarm
        Zone9ReportAlarm
        Zone10ReportAlarm
        Zone11ReportAlarm
        Zone12ReportAlarm
        Zone13ReportAlarm
        Zone14ReportAlarm
        Zone15ReportAlarm
        Zone16ReportAlarm
        Zone1ReportRestore
        Zone2ReportRestore
        Zone3ReportRestore
        Zone4ReportRestore
        Zone5ReportRestore
        Zone6ReportRestore
        Zone7ReportRestore
        Zone8ReportRestore
        Zone9ReportRestore
        Zone10ReportRestore
        Zone11ReportRestore
        Zone12ReportRestore
        Zone13ReportRestore
        Zone14ReportRestore
        Zone15ReportRestore
        Zone16ReportRestore
        Zone1ReportMultiple
        Zone2ReportMultiple
        Zone3ReportMultiple
        Zone4ReportMultiple
        Zone5ReportMultiple
        Zone6ReportMultiple
        Zone7ReportMultiple
        Zone8ReportMultiple
        Zone9ReportMultiple
        Zone10ReportMultiple
        Zone11ReportMultiple
        Zone12ReportMultiple
        Zone13ReportMultiple
        Zone14ReportMultiple
        Zone15ReportMultiple
        Zone16ReportMultiple
        ''' <summary>
        ''' Equals the number of members above it, 267, because enum values start at 0 and rise by
        ''' one; ResetItemsChanged receives this count.
        ''' </summary>
        NumberOfItems
    End Enum

    Public Enum R8Page
        Main
        Zones
        Users
        Dialler
        Events
    End Enum

    Public Enum R8UserTypes
        KeypadCode
    End Enum

    ''' <summary>
    ''' Reported through MaximumPacketDataLength. The event block 3 to 62 in getAddressBlocks is
    ''' exactly this size, 60 bytes.
    ''' </summary>
    Private Const MAX_PACKET_DATA_LENGTH As Integer = 60

    ''' <summary>
    ''' Sizes of the two image layouts; the last address block of each layout ends one below its
    ''' length, at 399 and 541. ReDim takes an upper bound, so the encoders' buffers hold indices 0
    ''' to 400 and 0 to 542.
    ''' </summary>
    Private Const EEPROM_LENGTH_R8_V2 As Integer = 542
    Private Const EEPROM_LENGTH_R8_V1 As Integer = 400

    ''' <summary>
    ''' Latest version of this product.
    ''' </summary>
    Private Const LATEST_VERSION As Integer = 20

    ''' <summary>
    ''' Returned unchanged by DatabaseVersionMSB and DatabaseVersionLSB; nothing else in the class
    ''' reads them.
    ''' </summary>
    Private Const DATABASE_VERSION_MSB As Integer = 1
    Private Const DATABASE_VERSION_LSB As Integer = 0

#End Region

#Region "Class Variables"

    ''' <summary>
    ''' The container page shown for this product. Declared WithEvents so the Handles clauses below
    ''' receive its page change, close, hang-up, default and up/download requests;
    ''' getProductDetailsDisplay replaces it and CloseProductForms disposes it and sets it to
    ''' Nothing.
    ''' </summary>
    Private WithEvents R8Pages As pageProductDetails2

    ''' <summary>
    ''' WithEvents only so RequestFactoryDefaultPanelOptions can handle the main page's default
    ''' request. All five pages are created in setNodes and are Nothing before the first display or
    ''' after CloseProductForms, which is why every method that touches them checks for Nothing.
    ''' </summary>
    Private WithEvents R8MainPage As pageR8_R16Main
    Private R8Zones As PageR8_R16Zones
    Private R8Users As PageR8_R16Users
    Private R8Dialler As pageR8_R16Dialler
    Private R8Events As pageR8_R16Events

    ''' <summary>
    ''' The PC clock reading taken when the timing block arrives; DecodeEventsData counts back from
    ''' it to date each event.
    ''' </summary>
    Private dateCurrentTime As DateTime
    ''' <summary>
    ''' The panel's 16-bit minute counter from the same timing block, 0 to 65535; each event stamp
    ''' is compared with it.
    ''' </summary>
    Private intPanelTimer As Integer
    ''' <summary>
    ''' Key of the last page the user selected, set by SetCurrentPage and used when
    ''' PagesToShow.CurrentPage is requested. It is Nothing until the first selection event.
    ''' </summary>
    Private strCurrentPage As String
    ''' <summary>
    ''' Set only by InitiateUpdownload while not connected: False for the Installation option, True
    ''' for FaxDefeat. Any other selection keeps the previous value.
    ''' </summary>
    Private blnVerifyClientCode As Boolean

    Private WithEvents CommunicationLinkMenu As ContextMenuStrip

    ''' <summary>
    ''' Read by InitiateUpdownload to decide whether a send needs confirmation; only the
    ''' UploadCompleted setter changes it.
    ''' </summary>
    Private blnUploadCompleted As Boolean

    ''' <summary>
    ''' Event count from the timing block's first byte. It decides both how many event rows receive
    ''' data and at which offset DecodeEventsData starts reading.
    ''' </summary>
    Private intNumberOfEvents As Integer
#End Region

#Region "Class Events"

    ''' <summary>
    ''' RequestCloseProductPages is raised after the pages have been saved, RequestHangUp forwards
    ''' the container's hang-up request, and RequestUpDownload carries the chosen function once the
    ''' link options have been applied.
    ''' </summary>
    Public Event RequestCloseProductPages() Implements ILorroTix.RequestCloseProductPages
    Private Event RequestHangUp() Implements ILorroTix.RequestHangup
    Public Event RequestUpDownload(ByVal UDLFunction As clsCustomer.TalleLixFunctions) Implements ILorroTix.RequestUpDownload

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Reports the value InitiateUpdownload derived from the link option chosen before the last
    ''' transfer request.
    ''' </summary>
    Friend ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            VerifyClientCode = blnVerifyClientCode
        End Get
    End Property

    ''' <summary>
    ''' Always False for this product.
    ''' </summary>
    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            SendSaveEeprom = False
        End Get
    End Property

    ''' <summary>
    ''' Read from the DiallerClientAccountNumber column of the current customer's tblR8_R16Dialler
    ''' row on every access, through getClientAccountNumber; nothing is cached here.
    ''' </summary>
    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            ClientAccountNumber = getClientAccountNumber(cCustomer.CustomerID, "tblR8_R16Dialler", "DiallerClientAccountNumber")
        End Get
    End Property

    Friend ReadOnly Property MaximumPacketDataLength() As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            MaximumPacketDataLength = MAX_PACKET_DATA_LENGTH
        End Get
    End Property

    ''' <summary>
    ''' Uses the same Version &lt; 20 split as the encoders and getAddressBlocks. Versions are held
    ''' in tenths, so a 1.9 panel (19) gets 400 and a 2.0 panel (20) gets 542.
    ''' </summary>
    Friend ReadOnly Property PanelDataSize() As Integer
        Get
            If cCustomer.Version < 20 Then
                PanelDataSize = EEPROM_LENGTH_R8_V1
            Else
                PanelDataSize = EEPROM_LENGTH_R8_V2
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only R8 and R8Version2 give 8 and only R16 gives 16; the C-Bus models and any other model
    ''' fall through to 0.
    ''' </summary>
    Friend ReadOnly Property NumberOfZones() As Integer
        Get
            Select Case cCustomer.ProductModel
                Case ProductModels.R8, ProductModels.R8Version2
                    NumberOfZones = 8
                Case ProductModels.R16
                    NumberOfZones = 16
                Case Else
                    NumberOfZones = 0
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Versions are in tenths, as the label in getProductDetailsDisplay shows: LATEST_VERSION 20
    ''' displays as 2.0.
    ''' </summary>
    Public ReadOnly Property LatestVersion() As Integer Implements ILorroTix.LatestVersion
        Get
            LatestVersion = LATEST_VERSION
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionMSB() As Integer Implements ILorroTix.DatabaseVersionMSB
        Get
            DatabaseVersionMSB = DATABASE_VERSION_MSB
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionLSB() As Integer Implements ILorroTix.DatabaseVersionLSB
        Get
            DatabaseVersionLSB = DATABASE_VERSION_LSB
        End Get
    End Property

    ''' <summary>
    ''' No value type is handled specially: Case Else returns DefaultValue for every request, so
    ''' callers get back what they passed in.
    ''' </summary>
    Public Function getValue(ByVal ValueType As ILorroTix.ValueTypes, ByVal DefaultValue As Object) As Object Implements ILorroTix.getValue
        Select Case ValueType
            Case Else
                getValue = DefaultValue
        End Select
    End Function

    ''' <summary>
    ''' Only stored here; nothing in the class sets it except this setter, and InitiateUpdownload
    ''' reads it to decide whether to ask before a send.
    ''' </summary>
    Public Property UploadCompleted() As Boolean Implements ILorroTix.UploadCompleted
        Get
            UploadCompleted = blnUploadCompleted
        End Get
        Set(ByVal Value As Boolean)
            blnUploadCompleted = Value
        End Set
    End Property

#End Region

#Region "Class Subs"

    ''' <summary>
    ''' Clears the change marks for all ProductOption members by passing NumberOfItems. EncodeData
    ''' makes the same call after a successful encode, and the decoders make it before comparing.
    ''' </summary>
    Friend Sub ResetProductOptionsChanged()
        ResetItemsChanged(ProductOption.NumberOfItems)
    End Sub

    'This is a wrapper proc to overload the above sub
    Private Sub ILorroTix_ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        Call ResetProductOptionsChanged()
    End Sub

    ''' <summary>
    ''' Returns the first and last address of each range a transfer covers; the last version 1 range
    ''' ends at 399, the last byte the encoder writes. Program transfers use four ranges that skip
    ''' unused parts of the image, events use 3 to 62 and the timing block 0 to 2. Any other
    ''' transmission type gets an empty list.
    ''' </summary>
    Friend Function getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal TransmissionType As TransmissionTypes) As List(Of AddressRange)
        Dim lstAddressRange As New List(Of AddressRange)

        Select Case TransmissionType
            Case TransmissionTypes.Upload, TransmissionTypes.Download
                ' Version 1 ranges match EncodeProgramDataV1: 0 to 35 holds four phone numbers at
                ' 0, 9, 18 and 27; 63 to 114 the account number at 63 and 16 three-byte user codes
                ' from 67 (user 16 at 112 to 114); 139 to 162 user types, the spare at 154 and 8
                ' zone types; 313 to 399 the option and dialler bytes. A field placed outside
                ' these ranges would be encoded but never sent.
                If cCustomer.Version < 20 Then
                    lstAddressRange.Add(New AddressRange(0, 35))
                    lstAddressRange.Add(New AddressRange(63, 114))
                    lstAddressRange.Add(New AddressRange(139, 162))
                    lstAddressRange.Add(New AddressRange(313, 399))
                Else
                    ' Version 2 ranges: 0 to 86 covers the phone numbers, the account number at 36
                    ' and user codes from 38 (user 16 at 83 to 85); 134 to 165 the 15 user types,
                    ' spare 149 and 16 zone types from 150; 369 to 417 door bell, user operations
                    ' on every second byte from 381 and the delay times; 438 to 541 the zone mask
                    ' pairs, option flags and dialler bytes.
                    lstAddressRange.Add(New AddressRange(0, 86))
                    lstAddressRange.Add(New AddressRange(134, 165))
                    lstAddressRange.Add(New AddressRange(369, 417))
                    lstAddressRange.Add(New AddressRange(438, 541))
                End If

            ' Twenty event records of 3 bytes each, 60 bytes in all; DecodeEventsData reads them
            ' back in 3-byte steps.
            Case TransmissionTypes.UploadEvents
                lstAddressRange.Add(New AddressRange(3, 62))

            ' One count byte followed by two timer bytes, consumed by setEventsTime.
            Case TransmissionTypes.UploadEventsTime
                lstAddressRange.Add(New AddressRange(0, 2))
        End Select

        getAddressBlocks = lstAddressRange
    End Function

    Private Function ILorroTix_getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal TransmissionType As TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Return getAddressBlocks(CustomerProductDetails, TransmissionType)
    End Function

    ''' <summary>
    ''' Get the transmit command required by the requested transmission type.
    ''' </summary>
    Friend Function getTransmitCommand(ByVal intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands
        ' Download sends EepromData and Upload sends RequestEepromData. Both event transfers send
        ' RequestEventsData and differ only in the address block getAddressBlocks returns for
        ' them. Any other type falls back to Ack.
        Select Case intTransmissionType
            Case TransmissionTypes.Download
                getTransmitCommand = clsPacket.PacketCommands.EepromData
            Case TransmissionTypes.Upload
                getTransmitCommand = clsPacket.PacketCommands.RequestEepromData
            Case TransmissionTypes.UploadEvents
                getTransmitCommand = clsPacket.PacketCommands.RequestEventsData
            Case TransmissionTypes.UploadEventsTime
                getTransmitCommand = clsPacket.PacketCommands.RequestEventsData
            Case Else
                getTransmitCommand = clsPacket.PacketCommands.Ack
        End Select
    End Function

    Private Function ILorroTix_getTransmitCommand(ByVal intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getTransmitCommand
        Return getTransmitCommand(intTransmissionType)
    End Function

    ''' <summary>
    ''' Get the receive command expected from the requested transmission type.
    ''' </summary>
    Friend Function getReceiveCommand(ByVal intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands
        ' Mirrors getTransmitCommand: the command sent for one direction is the one expected back
        ' for the other, so Upload sends RequestEepromData and expects EepromData. Both event
        ' transfers expect EventsData and other types expect Ack.
        Select Case intTransmissionType
            Case TransmissionTypes.Download
                getReceiveCommand = clsPacket.PacketCommands.RequestEepromData
            Case TransmissionTypes.Upload
                getReceiveCommand = clsPacket.PacketCommands.EepromData
            Case TransmissionTypes.UploadEvents
                getReceiveCommand = clsPacket.PacketCommands.EventsData
            Case TransmissionTypes.UploadEventsTime
                getReceiveCommand = clsPacket.PacketCommands.EventsData
            Case Else
                getReceiveCommand = clsPacket.PacketCommands.Ack
        End Select
    End Function

    Private Function ILorroTix_getReceiveCommand(ByVal intTransmissionType As TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getReceiveCommand
        Return getReceiveCommand(intTransmissionType)
    End Function

    ''' <summary>
    ''' Byte 0 is the event count; bytes 1 and 2 form the panel timer, high byte first. Because 256
    ''' is an Integer literal the sum is computed as Integer, so bytes 1 and 4 give 1 × 256 + 4 =
    ''' 260 without Byte overflow.
    ''' </summary>
    Private Sub setEventsTime(ByVal bytTimeData() As Byte)
        ' The PC time is captured at the moment the timer arrives, so the subtraction in
        ' DecodeEventsData counts minutes back from roughly the instant the panel reported its
        ' timer.
        dateCurrentTime = DateTime.Now
        ' First byte is the number of events
        intNumberOfEvents = bytTimeData(0)
        ' Second and third bytes is the event timer
        intPanelTimer = (bytTimeData(1) * 256 + bytTimeData(2))
    End Sub

    ''' <summary>
    ''' Asks each editing page still open to save into the database. The events page is left out;
    ''' its table is filled from panel data instead. Pages that are Nothing, before the first
    ''' display or after CloseProductForms, are skipped.
    ''' </summary>
    Private Sub UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages
        If R8MainPage IsNot Nothing Then
            R8MainPage.SaveFormData()
        End If
        If R8Users IsNot Nothing Then
            R8Users.SaveFormData()
        End If
        If R8Zones IsNot Nothing Then
            R8Zones.SaveFormData()
        End If
        If R8Dialler IsNot Nothing Then
            R8Dialler.SaveFormData()
        End If
    End Sub

    ''' <summary>
    ''' Reloads all five pages, events included, from the database;
    ''' RequestFactoryDefaultPanelOptions calls it after rebuilding the rows. Pages that are Nothing
    ''' are skipped.
    ''' </summary>
    Friend Sub RefreshFormData()
        If R8MainPage IsNot Nothing Then
            R8MainPage.RefreshFormData()
        End If
        If R8Users IsNot Nothing Then
            R8Users.RefreshFormData()
        End If
        If R8Zones IsNot Nothing Then
            R8Zones.RefreshFormData()
        End If
        If R8Dialler IsNot Nothing Then
            R8Dialler.RefreshFormData()
        End If
        If R8Events IsNot Nothing Then
            R8Events.RefreshFormData()
        End If
    End Sub

    Private Sub ILorroTix_RefreshFormData() Implements ILorroTix.RefreshFormData
        Call RefreshFormData()
    End Sub

    ' Track the page selected
    Private Sub SetCurrentPage(ByVal SelectedPage As String) Handles R8Pages.SelectedPageChanged
        ' Handles SelectedPageChanged so the selection survives a rebuild:
        ' getProductDetailsDisplay restores it for PagesToShow.CurrentPage.
        strCurrentPage = SelectedPage
    End Sub

    ''' <summary>
    ''' Return the pages display to this caller.
    ''' </summary>
    ''' <returns>Returns a pageProductDetails2, which is showing the product details.</returns>
    Friend Function getProductDetailsDisplay(ByVal DataForm As PagesToShow) As Control
        ' Builds a fresh display on every call. An existing one is closed and disposed first, so a
        ' caller must not keep using a display returned earlier.
        If R8Pages IsNot Nothing Then
            Call CloseProductForms()
        End If

        ' The container must exist before the next two calls, both of which write into R8Pages;
        ' calling them first would dereference Nothing.
        R8Pages = New pageProductDetails2

        Call setCommunicationLinkOptions()

        ' setNodes creates the five pages and hands their tree nodes to the container; until it
        ' runs, the page fields are Nothing.
        Call setNodes(R8Pages)

        ' R16 and R16CBus share the R16 logo, R8, R8Version2 and R8CBus the R8 one; only the name
        ' text differs. Unknown and other models leave the container's own logo and name.
        Select Case cCustomer.ProductModel
            Case ProductModels.R16
                R8Pages.picLogo.Image = My.Resources.R16LogoSmall100x40
                R8Pages.lblProductName.Text = LocRM.GetString("R16AlarmPanel")
            Case ProductModels.R8, ProductModels.R8Version2
                R8Pages.picLogo.Image = My.Resources.R8LogoSmall100x40
                R8Pages.lblProductName.Text = LocRM.GetString("R8AlarmPanel")
            Case ProductModels.R16CBus
                R8Pages.picLogo.Image = My.Resources.R16LogoSmall100x40
                R8Pages.lblProductName.Text = LocRM.GetString("R16C-BusAlarmPanel")
            Case ProductModels.R8CBus
                R8Pages.picLogo.Image = My.Resources.R8LogoSmall100x40
                R8Pages.lblProductName.Text = LocRM.GetString("R8C-BusAlarmPanel")
        End Select

        ' Versions are stored in tenths: 20 / 10 formatted with "F1" shows the localized Version
        ' word followed by 2.0, and 19 shows 1.9.
        R8Pages.lblProductVersion.Text = LocRM.GetString("Version") & " " & CSng(cCustomer.Version / 10).ToString("F1")
        ' Reflects the connection state at build time only; nothing in the class updates it
        ' afterwards.
        R8Pages.ShowHangupButton = cCustomer.Connected

        ' The keys match the NodeKey names given in setNodes. For CurrentPage the stored
        ' strCurrentPage is used as it stands, which is Nothing before any page was selected;
        ' other PagesToShow values leave the selection to the container.
        Select Case DataForm
            Case PagesToShow.FirstPage
                R8Pages.SelectedPage = "Main"
            Case PagesToShow.CurrentPage
                R8Pages.SelectedPage = strCurrentPage
            Case PagesToShow.EventsPage
                R8Pages.SelectedPage = "Events"

        End Select

        getProductDetailsDisplay = R8Pages
    End Function

    Private Function ILorroTix_getProductDetailsDisplay(ByVal DataForm As PagesToShow) As Control Implements ILorroTix.getProductDetailsDisplay
        Return getProductDetailsDisplay(DataForm)
    End Function

    Private Sub setNodes(ByVal ProductForm As pageProductDetails2)

        ' New page instances are created on every rebuild; CloseProductForms disposed the earlier
        ' ones, so no old page is reused.
        R8MainPage = New pageR8_R16Main
        R8Zones = New PageR8_R16Zones
        R8Users = New PageR8_R16Users
        R8Dialler = New pageR8_R16Dialler
        R8Events = New pageR8_R16Events

        ' Create the TreeNodes
        Dim lstNew As New List(Of TreeNode)
        Dim lstChildren As New List(Of TreeNode)
        lstNew.Clear()
        lstChildren.Clear()

        ' the child nodes must be added in this order
        lstChildren.Add(NewTreeNode("Main", "Main", R8MainPage))
        lstChildren.Add(NewTreeNode("Zones", "Zones", R8Zones))
        lstChildren.Add(NewTreeNode("Users", "Users", R8Users))
        lstChildren.Add(NewTreeNode("Dialler", "Dialler", R8Dialler))

        ' The ProductOptions parent has Nothing as its Tag, so it carries no page; only its four
        ' children and Events do.
        lstNew.Add(NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing, lstChildren.ToArray))

        ' Events sits at the top level, beside ProductOptions rather than under it.
        lstNew.Add(NewTreeNode("Events", "Events", R8Events))

        ' The key strings given above are the values getProductDetailsDisplay later assigns to
        ' SelectedPage.
        ProductForm.TreeNodes = lstNew.ToArray
    End Sub

    Private Function NewTreeNode(ByVal NodeKey As String, ByVal NodeText As String, ByVal Page As Control) As TreeNode
        ' Name holds the key used for selection and Tag the page control behind the node; NodeText
        ' is only the visible caption.
        Return New TreeNode(NodeText) With {.Name = NodeKey, .Tag = Page}
    End Function

    Private Function NewTreeNodeWithChildren(ByVal NodeKey As String, ByVal NodeText As String, ByVal Page As Control, ByVal Children() As TreeNode) As TreeNode
        ' Same as NewTreeNode, with the child nodes attached when the node is constructed.
        Return New TreeNode(NodeText, Children) With {.Name = NodeKey, .Tag = Page}
    End Function

    Friend Sub CloseProductForms()

        ' Detaching the container first takes it out of its host before anything is disposed.
        If R8Pages IsNot Nothing Then
            R8Pages.Parent = Nothing
        End If

        ' Each child page is disposed before the container; every check lets this run on a partly
        ' built or already closed display.
        If R8MainPage IsNot Nothing Then
            R8MainPage.Dispose()
        End If
        If R8Users IsNot Nothing Then
            R8Users.Dispose()
        End If
        If R8Zones IsNot Nothing Then
            R8Zones.Dispose()
        End If
        If R8Dialler IsNot Nothing Then
            R8Dialler.Dispose()
        End If
        If R8Events IsNot Nothing Then
            R8Events.Dispose()
        End If
        If R8Pages IsNot Nothing Then
            R8Pages.Dispose()
        End If

        ' Clearing the fields makes every later Nothing check skip these pages, so
        ' CloseProductForms can run twice, and UpdateDatabaseFromPages and RefreshFormData do
        ' nothing until the next display is built.
        R8MainPage = Nothing
        R8Users = Nothing
        R8Zones = Nothing
        R8Dialler = Nothing
        R8Events = Nothing
        R8Pages = Nothing


    End Sub

    Private Sub ILorroTix_CloseProductForms() Implements ILorroTix.CloseProductForms
        Call CloseProductForms()
    End Sub

    Friend Sub CloseProductPages() Handles R8Pages.RequestCloseProductDetails
        ' Saving comes before raising the event. If a handler closed the forms first, the page
        ' fields would already be Nothing and the edits would be skipped.
        Call UpdateDatabaseFromPages()

        RaiseEvent RequestCloseProductPages()
    End Sub

    Friend Sub HangUp() Handles R8Pages.RequestHangup
        ' Only forwards the container's request; the class doesn't end the connection itself.
        RaiseEvent RequestHangUp()
    End Sub

    ''' <summary>
    ''' Takes the product ID and matches it to the product list.
    ''' </summary>
    ''' <returns>Returns the matched product from the list.</returns>
    Friend Function MatchProductID(ByVal intProductID As Integer) As ProductModels
        ' Maps a numeric product ID to a model, accepting it only when the customer's current
        ' model agrees or is still Unknown. IDs 24 and 29 both mean R8, 28 R16, 35 R8CBus and 36
        ' R16CBus. ID 28 while the customer is set to R8 returns Unknown, as does any unlisted ID.
        Select Case intProductID
            Case 24, 29
                If cCustomer.ProductModel = ProductModels.R8 Then
                    Return ProductModels.R8
                ElseIf cCustomer.ProductModel = LorroTix.ProductModels.Unknown Then
                    Return ProductModels.R8
                End If
            Case 28
                If cCustomer.ProductModel = ProductModels.R16 Then
                    Return ProductModels.R16
                ElseIf cCustomer.ProductModel = LorroTix.ProductModels.Unknown Then
                    Return ProductModels.R16
                End If
            Case 35
                If cCustomer.ProductModel = ProductModels.R8CBus Then
                    Return ProductModels.R8CBus
                ElseIf cCustomer.ProductModel = LorroTix.ProductModels.Unknown Then
                    Return ProductModels.R8CBus
                End If
            Case 36
                If cCustomer.ProductModel = ProductModels.R16CBus Then
                    Return ProductModels.R16CBus
                ElseIf cCustomer.ProductModel = LorroTix.ProductModels.Unknown Then
                    Return ProductModels.R16CBus
                End If
        End Select

        Return ProductModels.Unknown
    End Function

    Private Function ILorroTix_MatchProductID(ByVal intProductID As Integer) As ProductModels Implements ILorroTix.MatchProductID
        Return MatchProductID(intProductID)
    End Function

    Friend Function DeleteProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean
        Dim SQLList As New List(Of String)
        Dim strCustomerNumber As String

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString

        ' Each DELETE removes every row the customer has in one table, so all user, zone and event
        ' rows go too. The ID is an Integer turned into text, so only digits reach these
        ' statements.
        SQLList.Add("DELETE from tblR8_R16Main WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblR8_R16Dialler WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblR8_R16Events WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblR8_R16Users WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblR8_R16Zones WHERE CustomerID = " & strCustomerNumber)

        ' The Boolean comes straight from ExecuteSQLStatements; no check of its own is added.
        Return clsDatabase.ExecuteSQLStatements(SQLList)
    End Function

    Private Function ILorroTix_DeleteProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Return DeleteProductDetails(CustomerProductDetails)
    End Function

    ''' <summary>
    ''' Builds the default rows with AddProductDetailsSQLStatements and runs them as one list,
    ''' returning ExecuteSQLStatements' result.
    ''' </summary>
    Friend Function AddProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean
        Dim SQLList As New List(Of String)

        ' Get the SQL statements to add the new entries to the database
        Call AddProductDetailsSQLStatements(CustomerProductDetails, SQLList)

        ' Run the SQL statements
        Return clsDatabase.ExecuteSQLStatements(SQLList)
    End Function

    Private Function ILorroTix_AddProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Return AddProductDetails(CustomerProductDetails)
    End Function

    ''' <summary>
    ''' Appends, but doesn't run, the INSERTs for a new customer, so AddProductDetails and
    ''' ImportOldDatabaseRecords can execute them on different connections. The encoders and
    ''' decoders look up users 1 to 16 and each zone by number and take the first match, so these
    ''' rows must exist before any encode or decode.
    ''' </summary>
    Private Sub AddProductDetailsSQLStatements(ByVal CustomerProductDetails As clsCustomer, ByVal SQLList As List(Of String))
        Dim intItem As Integer
        Dim intNoOfZones As Integer


        Dim strCustomerNumber As String
        strCustomerNumber = CustomerProductDetails.CustomerID.ToString

        ' Add the search record
        SQLList.Add("INSERT INTO tblR8_R16Main (CustomerID) VALUES (" & strCustomerNumber & ")")
        ' The main and dialler rows get only CustomerID; every other column takes its table
        ' default.
        SQLList.Add("INSERT INTO tblR8_R16Dialler (CustomerID) VALUES (" & strCustomerNumber & ")")

        ' User 1 gets the localized MasterCode name, type 254 (CByte(&HFE).ToString gives "254")
        ' and code 123. Type 254 is one of the two types the decoders read back with getBCDString.
        SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber, UserName, UserType, UserCode ) VALUES (" & strCustomerNumber & ", 1, '" & LocRM.GetString("MasterCode") & "', " & CByte(&HFE).ToString & ", '123')")
        ' Users 2 to 15 get only their number and take the table defaults for name, type and code.
        For intItem = 2 To 15
            SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber) VALUES (" & strCustomerNumber & ", " & intItem.ToString() & ")")
        Next
        ' User 16 gets type 254 and code 000000. The image stores no type or operation for user
        ' 16; the decoders treat its type as &HFE and update only its code.
        SQLList.Add("INSERT INTO tblR8_R16Users (CustomerID, UserNumber, UserName, UserType, UserCode) VALUES (" & strCustomerNumber & ", 16, 'Installer', " & CByte(&HFE).ToString & ", '000000')")

        ' Only ProductModels.R16 gets 16 zone rows; every other model, C-Bus ones included, gets
        ' 8. EncodeProgramDataV2 sizes its zone loop with the same test.
        intNoOfZones = CInt(IIf(CustomerProductDetails.ProductModel = ProductModels.R16, 16, 8))

        ' Zones 1 and 2 start with entry delay types 1 and 2, the rest keep the column default. In
        ' the image those values select the second and third entry-delay mask bytes.
        SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 1, 1)")
        SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 2, 2)")
        ' For an 8-zone model this adds zones 3 to 8, for R16 zones 3 to 16.
        For intItem = 3 To intNoOfZones
            SQLList.Add("INSERT INTO tblR8_R16Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerNumber & ", " & intItem.ToString & ")")
        Next

        ' Rows 0 to 20 give 21 event rows. DecodeEventsData writes rows 1 to 20.
        For intItem = 0 To 20
            SQLList.Add("INSERT INTO tblR8_R16Events (CustomerID, EventNumber) VALUES (" & strCustomerNumber & ", " & intItem.ToString & ")")
        Next intItem

    End Sub

    ''' <summary>
    ''' Copies one customer's rows from an older database into the new one. Default rows are built
    ''' and executed first, the list is emptied, then copy statements for all five tables are
    ''' gathered and run as a second batch. Only the second batch's result is returned.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(ByVal DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim SQLList As New List(Of String)

        ' Add the product to the new table
        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQLList)

        ' Open the other database connections
        DatabaseImport.OpenConnections()

        ' Create the record with those details in the new database
        DatabaseImport.ExecuteSQLStatements(SQLList)

        ' Clear the statement list. 
        ' This is so we dont repeat the AddProductDetailsSQLStatements
        SQLList.Clear()

        ' Main and dialler hold one row per customer; users, zones and events are copied with the
        ' named number column as the row key.
        DatabaseImport.CopyTableRow(SQLList, "tblR8_R16Main")
        DatabaseImport.CopyTableRow(SQLList, "tblR8_R16Dialler")
        DatabaseImport.CopyTableRows(SQLList, "tblR8_R16Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblR8_R16Zones", "ZoneNumber")
        DatabaseImport.CopyTableRows(SQLList, "tblR8_R16Events", "EventNumber")

        ' The result is set before CloseConnections, so it reports the copy batch only.
        ImportOldDatabaseRecords = DatabaseImport.ExecuteSQLStatements(SQLList)

        ' Close the database connections
        DatabaseImport.CloseConnections()
    End Function

    ''' <summary>
    ''' Resets the customer to the defaults from AddProductDetailsSQLStatements, for either the main
    ''' page's request or the container's default button.
    ''' </summary>
    Private Sub RequestFactoryDefaultPanelOptions(ByVal sender As Object) Handles R8MainPage.RequestFactoryDefaultPanelOptions, R8Pages.RequestDefault
        ' Deleting first means the inserted defaults replace the old rows instead of sitting
        ' beside them, where the first-match lookups could pick either set.
        Call DeleteProductDetails(cCustomer)
        Call AddProductDetails(cCustomer)

        ' Reloads the pages so they show the default rows.
        Call RefreshFormData()
    End Sub

    ''' <summary>
    ''' Fills the container's communication link menu, so R8Pages must already exist. Both entries
    ''' use image index 0, the only image added.
    ''' </summary>
    Friend Sub setCommunicationLinkOptions()

        Dim lstMenuItems As New List(Of ComboBoxIconItem)
        Dim ilImageList As New ImageList

        ' Add the icons for the different communication link options
        ilImageList.Images.Add(My.Resources.DialHS)

        ' Add the items to the Installation Option menu item
        lstMenuItems.Add(New ComboBoxIconItem(LocRM.GetString("Installation"), 0))
        ' InitiateUpdownload tells the two options apart only by these localized texts, so a
        ' changed resource string changes both the menu and the comparison.
        lstMenuItems.Add(New ComboBoxIconItem(LocRM.GetString("FaxDefeat"), 0))

        ' Set the options in the communication link menu
        R8Pages.SetCommunicationLinkOptions(lstMenuItems.ToArray, ilImageList)

    End Sub

    ''' <summary>
    ''' Handles the container's up/download request. A send before any completed upload needs the
    ''' user's OK; while not connected, the chosen link option sets the customer's connection flags
    ''' and blnVerifyClientCode; then RequestUpDownload passes the function on.
    ''' </summary>
    Friend Sub InitiateUpdownload(ByVal sender As Object, ByVal UDLFunction As clsCustomer.TalleLixFunctions) Handles R8Pages.RequestUpDownLoad
        Dim strCommSelected As String

        ' If we are trying to send data to a product and the upload has not already been completed
        If UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct AndAlso Not blnUploadCompleted Then
            ' Verify the user wants to continue as we are sending data without receiving the current data from the panel
            If MessageBox.Show(My.Resources.clsD8_D16Text.ReceiveFirst, My.Resources.clsD8_D16Text.SynchroniseOptions, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.OK Then
                ' Cancel returns before any flag changes or any event is raised.
                Exit Sub
            End If
        End If

        ' While a connection is up the flags are left as they are, whatever option the menu shows.
        If Not cCustomer.Connected Then
            ' Dont change the settings if we are about to send the DeviceCode
            strCommSelected = R8Pages.getSelectedCommunicationLinkOption()
            ' Installation clears DirectConnect, FaxDefeat and CallBack and sets
            ' blnVerifyClientCode to False.
            If strCommSelected = LocRM.GetString("Installation") Then
                cCustomer.DirectConnect = False
                cCustomer.FaxDefeat = False
                cCustomer.CallBack = False

                blnVerifyClientCode = False

            ElseIf strCommSelected = LocRM.GetString("FaxDefeat") Then
                ' FaxDefeat sets only FaxDefeat among the three flags and sets blnVerifyClientCode
                ' to True. A selection matching neither text changes nothing.
                cCustomer.DirectConnect = False
                cCustomer.FaxDefeat = True
                cCustomer.CallBack = False

                blnVerifyClientCode = True

            End If
        End If

        ' Raised on every path that wasn't cancelled, connected or not.
        RaiseEvent RequestUpDownload(UDLFunction)

    End Sub

    ''' <summary>
    ''' Encodes the stored settings for a download: Version 20 and above use the 542-address layout,
    ''' anything below the 400-address one.
    ''' </summary>
    Friend Function EncodeData(ByVal CustomerProductDetails As clsCustomer, ByVal DownloadType As LorroTix.ProductDataTypes) As Object
        Dim bytProgramData() As Byte = Nothing

        ' IF version is latest encode that data.
        If CustomerProductDetails.Version >= 20 Then
            bytProgramData = EncodeProgramDataV2(CustomerProductDetails)
        Else 'Else encode the original version
            bytProgramData = EncodeProgramDataV1(CustomerProductDetails)
        End If

        ' if the data was encoded, reset the items changed array
        If bytProgramData IsNot Nothing Then
            ' Change marks are cleared only when an image was produced; a failed encode returns
            ' Nothing and leaves them untouched.
            Call ResetItemsChanged(ProductOption.NumberOfItems)
        End If

        Return bytProgramData
    End Function

    ''' <summary>
    ''' Interface entry point for the encoder; the requested data type doesn't change the result.
    ''' </summary>
    Private Function getProductData(ByVal CustomerProductDetails As clsCustomer, ByVal DownloadType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData
        Return EncodeData(CustomerProductDetails, DownloadType)
    End Function

#Region "Encode Data Version 1"

#Region "Build Program Data Version 1"

    ''' <summary>
    ''' Builds the version 1 image from four tables in a fixed order: main, users, zones, dialler.
    ''' Bytes no statement writes stay 0 from ReDim, and each flag byte is assembled in bytValue
    ''' starting from 0, so bits not listed are sent as 0.
    ''' </summary>
    Friend Function EncodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim bytPanelData() As Byte
        Dim strSQL As String
        Dim thisRow As DataRow
        Dim dt As New DataTable
        Dim intUser As Integer
        Dim intZone As Integer
        Dim bytMask As Byte
        Dim bytValue As Byte
        Dim intCustomer As Integer
        Dim strCustomerNumber As String

        intCustomer = CustomerProductDetails.CustomerID
        strCustomerNumber = intCustomer.ToString

        ' initialise buffer
        ReDim bytPanelData(EEPROM_LENGTH_R8_V1)

        ' Any exception, such as a missing user or zone row, a DBNull column, or a stored value
        ' above 255 reaching CByte, is caught below; the user sees a message box and Nothing is
        ' returned.
        Try

            'Read from the database the program details for the panel
            strSQL = "SELECT * from tblR8_R16Main WHERE CustomerID = " & strCustomerNumber
            ' A failed query returns Nothing at once, so a half-filled image never leaves this
            ' method.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'We have found the customer details from the database
                'Convert this information to a form that can be transmitted to the panel
                thisRow = dt.Rows(0)

                ' 313 and 314 open the last address block; both values are copied unchanged as
                ' single bytes.
                bytPanelData(313) = CByte(thisRow.Item("AlarmDoorBellVolume"))
                bytPanelData(314) = CByte(thisRow.Item("AlarmDoorBellType"))

                ' Entry delay at 334, exit delay at 336 and reset time at 337; 335 stays 0.
                bytPanelData(334) = CByte(thisRow.Item("AlarmEntryDelayTime"))
                bytPanelData(336) = CByte(thisRow.Item("AlarmExitDelayTime"))
                bytPanelData(337) = CByte(thisRow.Item("AlarmResetTime"))

                ' Byte 368: entry beeps &H01, tamper lockout &H08, auto exclude &H20, disable
                ' backlighting &H40, disable internal siren &H80. All five set give &HE9.
                bytValue = 0
                If CBool(thisRow.Item("AlarmEntryBeeps")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmTamperLockout")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("AlarmAutoExclude")) = True Then bytValue = bytValue Or &H20US
                If CBool(thisRow.Item("AlarmDisableBacklighting")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("AlarmDisableInternalSiren")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(368) = bytValue

                ' Byte 370: view memory &H01, zone exclude &H02, monitor &H04, arm &H10, siren on
                ' auto exclude &H40.
                bytValue = 0
                If CBool(thisRow.Item("AlarmShortcutViewMemory")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmShortcutZoneExclude")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("AlarmShortcutMonitor")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("AlarmShortcutArm")) = True Then bytValue = bytValue Or &H10US
                If CBool(thisRow.Item("AlarmSirenOnAutoExclude")) = True Then bytValue = bytValue Or &H40US
                bytPanelData(370) = bytValue

                ' Byte 372: two-second monitor alarm &H01, two-second day alarm &H02, chirps &H08,
                ' double-key panic &H20, short fire &H40, short medical &H80.
                bytValue = 0
                If CBool(thisRow.Item("Alarm2SecondMonitorAlarm")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("Alarm2SecondDayAlarm")) = True Then bytValue = bytValue Or &H2US
                ' spare 4, 16
                If CBool(thisRow.Item("AlarmArmDisarmChirps")) = True Then bytValue = bytValue Or &H8US
                ' spare 16
                If CBool(thisRow.Item("AlarmDoubleKeyPanic")) = True Then bytValue = bytValue Or &H20US
                If CBool(thisRow.Item("AlarmShortFire")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("AlarmShortMedical")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(372) = bytValue


                ' Byte 373 holds only jamming &H01 and substitution &H02.
                bytValue = 0
                If CBool(thisRow.Item("AlarmRadioJamming")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmRadioSubstitution")) = True Then bytValue = bytValue Or &H2US
                bytPanelData(373) = bytValue

                ' Supervisory time is a plain byte at 375; the siren warning flag is bit &H08 of
                ' 376, ORed into a byte that is still 0.
                bytPanelData(375) = CByte(thisRow.Item("AlarmSupervisoryTime"))

                If CBool(thisRow.Item("AlarmRadioKeyArmSirenWarning")) = True Then bytPanelData(376) = bytPanelData(376) Or &H8US
            Else
                EncodeProgramDataV1 = Nothing
                Exit Function

            End If

            'Read from the database the user details for the panel
            strSQL = "SELECT * from tblR8_R16Users WHERE CustomerID = " & cCustomer.CustomerID.ToString
            ' Users are looked up by UserNumber 1 to 16; dt.Select(...)(0) throws if a number is
            ' missing, which lands in the Catch.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Convert this information to a form that can be transmitted to the panel

                For intUser = 1 To 16
                    thisRow = dt.Select("UserNumber = " & intUser.ToString)(0)

                    ' UserCode
                    Call PlaceUserCodeInMessage(bytPanelData, 67 + (intUser - 1) * 3, CStr(thisRow.Item("UserCode")), 6, 14)
                    ' Codes take 3 bytes each from 67, so user 1 is at 67 to 69. Types go to 139 +
                    ' n - 1 and operations to 319 + n - 1 for users 1 to 15 only; user 16 has
                    ' neither, so its type slot, 154, is filled after the loop.
                    If intUser <= 15 Then
                        bytPanelData(139 + intUser - 1) = CByte(thisRow.Item("UserType"))
                        ' User operations take one byte each, at 319 to 333, just before the entry
                        ' delay time at 334.
                        bytPanelData(319 + intUser - 1) = CByte(thisRow.Item("UserOperation"))
                    End If
                Next intUser
                ' Spare
                bytPanelData(154) = &HFEUS
            Else
                EncodeProgramDataV1 = Nothing
                Exit Function

            End If

            'Read from the database the zone details for the panel
            strSQL = "SELECT * from tblR8_R16Zones WHERE CustomerID = " & cCustomer.CustomerID.ToString
            ' Only zones 1 to 8 are encoded, whatever the model: this layout has 8 zone type
            ' bytes, 155 to 162, and one mask byte per zone setting.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Convert this information to a form that can be transmitted to the panel
                For intZone = 1 To 8
                    thisRow = dt.Select("ZoneNumber = " & intZone.ToString)(0)

                    ' Zone n sets bit n - 1: zone 1 gives 1, zone 4 gives 8, zone 8 gives 128. 2 ^
                    ' x is a Double; CByte turns it into a byte, exact for these powers of two.
                    bytMask = CByte((2 ^ ((intZone - 1) And 7)))
                    bytPanelData(155 + intZone - 1) = CByte(thisRow.Item("ZoneType"))

                    ' The stored type chooses which of three mask bytes gets the zone's bit: 0
                    ' uses 348, 1 uses 349, 2 uses 350. Any other value sets no bit and decodes
                    ' back as 0.
                    bytValue = CByte(thisRow.Item("ZoneEntryDelayType"))
                    If bytValue = 0 Then
                        bytPanelData(348) = bytPanelData(348) Or bytMask
                    ElseIf bytValue = 1 Then
                        bytPanelData(349) = bytPanelData(349) Or bytMask
                    ElseIf bytValue = 2 Then
                        bytPanelData(350) = bytPanelData(350) Or bytMask
                    End If
                    ' Each remaining flag sets the zone's bit in its own byte: lockout 352,
                    ' monitor 359, 24 hours 360, day 361, report alarm 382, restore 384, multiple
                    ' 386. Bits are only ORed in, so the eight zones share these bytes without
                    ' disturbing each other.
                    If CBool(thisRow.Item("ZoneLockout")) = True Then bytPanelData(352) = bytPanelData(352) Or bytMask
                    If CBool(thisRow.Item("ZoneOperateMonitor")) = True Then bytPanelData(359) = bytPanelData(359) Or bytMask
                    If CBool(thisRow.Item("ZoneOperate24Hours")) = True Then bytPanelData(360) = bytPanelData(360) Or bytMask
                    If CBool(thisRow.Item("ZoneOperateDay")) = True Then bytPanelData(361) = bytPanelData(361) Or bytMask
                    If CBool(thisRow.Item("ZoneReportAlarm")) = True Then bytPanelData(382) = bytPanelData(382) Or bytMask
                    If CBool(thisRow.Item("ZoneReportRestore")) = True Then bytPanelData(384) = bytPanelData(384) Or bytMask
                    If CBool(thisRow.Item("ZoneReportMultiple")) = True Then bytPanelData(386) = bytPanelData(386) Or bytMask
                Next intZone
            Else
                EncodeProgramDataV1 = Nothing
                Exit Function
            End If

            'Read from the database the dialling information for the panel
            strSQL = "SELECT * from tblR8_R16Dialler WHERE CustomerID = " & strCustomerNumber
            ' Dialler settings fill both the start of the image and the end of the last block.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Convert this information to a form that can be transmitted to the panel
                thisRow = dt.Rows(0)

                ' Phone numbers of up to 18 characters sit 9 bytes apart at 0, 9, 18 and 27,
                ' filling the first address block up to 35.
                PlaceStringInMessage(bytPanelData, 0, CStr(thisRow.Item("DiallerPhoneNumber1")), 18, 14)
                PlaceStringInMessage(bytPanelData, 9, CStr(thisRow.Item("DiallerPhoneNumber2")), 18, 14)
                PlaceStringInMessage(bytPanelData, 18, CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber1")), 18, 14)
                PlaceStringInMessage(bytPanelData, 27, CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber2")), 18, 14)
                ' The account number, 4 characters, starts at 63, just before the first user code
                ' at 67.
                PlaceStringInMessage(bytPanelData, 63, CStr(thisRow.Item("DiallerClientAccountNumber")), 4)

                ' Bytes 383 (alarm reports) and 385 (restore reports) share one bit order: duress
                ' &H01, medical &H02, panic &H04, fire &H08, panel tamper &H10, keypad tamper
                ' &H40, install &H80. They sit between the zone report bytes 382, 384 and 386.
                bytValue = 0
                If CBool(thisRow.Item("DiallerMiscAlarmDuress")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerMiscAlarmMedical")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("DiallerMiscAlarmPanic")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerMiscAlarmFire")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("DiallerMiscAlarmPanelTamper")) = True Then bytValue = bytValue Or &H10US
                ' spare &H20us
                If CBool(thisRow.Item("DiallerMiscAlarmKeypadTamper")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("DiallerMiscAlarmInstall")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(383) = bytValue

                bytValue = 0
                If CBool(thisRow.Item("DiallerMiscRestoreDuress")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerMiscRestoreMedical")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("DiallerMiscRestorePanic")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerMiscRestoreFire")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("DiallerMiscRestorePanelTamper")) = True Then bytValue = bytValue Or &H10US
                ' spare &H20us
                If CBool(thisRow.Item("DiallerMiscRestoreKeypadTamper")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("DiallerMiscRestoreInstall")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(385) = bytValue

                ' 390 to 393 are whole bytes copied from the row.
                bytPanelData(390) = CByte(thisRow.Item("DiallerZoneRestoral"))
                bytPanelData(391) = CByte(thisRow.Item("DiallerTestCallInterval"))
                bytPanelData(392) = CByte(thisRow.Item("DiallerTimeTillNextTestCall"))
                bytPanelData(393) = CByte(thisRow.Item("DiallerDiallingMethod"))

                ' Disable and dial-tone flags live in separate bytes: bit &H01 of 394 and bit &H02
                ' of 395.
                If CBool(thisRow.Item("DiallerDisable")) = True Then bytPanelData(394) = CByte(bytPanelData(394) Or &H1US)
                If CBool(thisRow.Item("DiallerDialWithDialTone")) = True Then bytPanelData(395) = CByte(bytPanelData(395) Or &H2US)

                ' Byte 396: open/close &H01, forced opening &H10, supervision &H20.
                bytValue = 0
                If CBool(thisRow.Item("DiallerReportOpenClose")) = True Then bytValue = bytValue Or &H1US
                ' spare &H4us
                ' spare &H8us 
                If CBool(thisRow.Item("DiallerReportForcedOpening")) = True Then bytValue = bytValue Or &H10US
                If CBool(thisRow.Item("DiallerReportSupervision")) = True Then bytValue = bytValue Or &H20US
                bytPanelData(396) = bytValue

                ' Line fault monitoring is bit &H10 of 397, the only bit set there.
                If CBool(thisRow.Item("DiallerEnableLineFaultMonitor")) = True Then bytPanelData(397) = CByte(bytPanelData(397) Or &H10US)

                ' Byte 398: remote up/download &H01, remote arming &H04, remote disarming &H08.
                bytValue = 0
                If CBool(thisRow.Item("DiallerEnableRemoteUpDownload")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerEnableRemoteArming")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerEnableRemoteDisarming")) = True Then bytValue = bytValue Or &H8US
                bytPanelData(398) = bytValue

                ' Rings required takes 399, the last address of this layout.
                bytPanelData(399) = CByte(thisRow.Item("DiallerRingsRequired"))

            Else
                EncodeProgramDataV1 = Nothing
                Exit Function
            End If


        Catch ex As Exception
            ' The message shows the exception text; the caller sees only Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            EncodeProgramDataV1 = Nothing
            Exit Function
        End Try

        ' Return the encoded data (bytPanelData) as the result of this function.
        Return bytPanelData

    End Function

#End Region

#End Region

#Region "Encode Data Version 2 and above"

#Region "Build Program Data Version 2"

    ''' <summary>
    ''' Builds the version 2 image with the same steps, checks and failure handling as
    ''' EncodeProgramDataV1. Offsets differ, user operations take every second byte, and up to 16
    ''' zones are encoded with each mask setting spread over a pair of bytes.
    ''' </summary>
    Friend Function EncodeProgramDataV2(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim bytPanelData() As Byte
        Dim strSQL As String
        Dim thisRow As DataRow
        Dim dt As New DataTable
        Dim intUser As Integer
        Dim intZone As Integer
        Dim bytMask As Byte
        Dim bytValue As Byte
        Dim intNumberOfZones As Integer
        Dim intCustomer As Integer
        Dim strCustomerNumber As String

        intCustomer = CustomerProductDetails.CustomerID
        strCustomerNumber = intCustomer.ToString

        ' initialise buffer
        ReDim bytPanelData(EEPROM_LENGTH_R8_V2)

        Try

            'Read from the database the program details for the panel
            strSQL = "SELECT * from tblR8_R16Main WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'We have found the customer details from the database
                'Convert this information to a form that can be transmitted to the panel
                thisRow = dt.Rows(0)

                ' Door bell volume and type sit at 369 and 371, opening the third address block;
                ' 370 stays 0.
                bytPanelData(369) = CByte(thisRow.Item("AlarmDoorBellVolume"))
                bytPanelData(371) = CByte(thisRow.Item("AlarmDoorBellType"))

                ' Entry delay 411, exit delay 415 and reset time 417, which closes the third
                ' block.
                bytPanelData(411) = CByte(thisRow.Item("AlarmEntryDelayTime"))
                bytPanelData(415) = CByte(thisRow.Item("AlarmExitDelayTime"))
                bytPanelData(417) = CByte(thisRow.Item("AlarmResetTime"))

                ' Flag bytes 479, 483, 487 and 488 carry the same bit assignments as version 1's
                ' 368, 370, 372 and 373.
                bytValue = 0
                If CBool(thisRow.Item("AlarmEntryBeeps")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmTamperLockout")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("AlarmAutoExclude")) = True Then bytValue = bytValue Or &H20US
                If CBool(thisRow.Item("AlarmDisableBacklighting")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("AlarmDisableInternalSiren")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(479) = bytValue

                bytValue = 0
                If CBool(thisRow.Item("AlarmShortcutViewMemory")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmShortcutZoneExclude")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("AlarmShortcutMonitor")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("AlarmShortcutArm")) = True Then bytValue = bytValue Or &H10US
                If CBool(thisRow.Item("AlarmSirenOnAutoExclude")) = True Then bytValue = bytValue Or &H40US
                bytPanelData(483) = bytValue

                bytValue = 0
                If CBool(thisRow.Item("Alarm2SecondMonitorAlarm")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("Alarm2SecondDayAlarm")) = True Then bytValue = bytValue Or &H2US
                ' spare 4, 16
                If CBool(thisRow.Item("AlarmArmDisarmChirps")) = True Then bytValue = bytValue Or &H8US
                ' spare 16
                If CBool(thisRow.Item("AlarmDoubleKeyPanic")) = True Then bytValue = bytValue Or &H20US
                If CBool(thisRow.Item("AlarmShortFire")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("AlarmShortMedical")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(487) = bytValue


                bytValue = 0
                If CBool(thisRow.Item("AlarmRadioJamming")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("AlarmRadioSubstitution")) = True Then bytValue = bytValue Or &H2US
                bytPanelData(488) = bytValue

                ' Supervisory time at 493; the siren warning is bit &H08 of 495.
                bytPanelData(493) = CByte(thisRow.Item("AlarmSupervisoryTime"))

                If CBool(thisRow.Item("AlarmRadioKeyArmSirenWarning")) = True Then bytPanelData(495) = bytPanelData(495) Or &H8US
            Else
                EncodeProgramDataV2 = Nothing
                Exit Function

            End If

            'Read from the database the user details for the panel
            strSQL = "SELECT * from tblR8_R16Users WHERE CustomerID = " & cCustomer.CustomerID.ToString
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Convert this information to a form that can be transmitted to the panel

                For intUser = 1 To 16
                    thisRow = dt.Select("UserNumber = " & intUser.ToString)(0)

                    ' UserCode
                    Call PlaceUserCodeInMessage(bytPanelData, 38 + (intUser - 1) * 3, CStr(thisRow.Item("UserCode")), 6, 14)
                    ' User codes are 3 bytes each from 38, user 16 at 83 to 85. For users 1 to 15
                    ' the type goes to 134 + n - 1 and the operation to 381 + (n - 1) × 2, so user
                    ' 15's operation is at 409. Slot 149, where user 16's type would fall, gets
                    ' &HFE after the loop.
                    If intUser <= 15 Then
                        bytPanelData(134 + intUser - 1) = CByte(thisRow.Item("UserType"))
                        bytPanelData(381 + (intUser - 1) * 2) = CByte(thisRow.Item("UserOperation"))
                    End If
                Next intUser
                ' Spare
                bytPanelData(149) = &HFEUS
            Else
                EncodeProgramDataV2 = Nothing
                Exit Function

            End If

            'Read from the database the zone details for the panel
            strSQL = "SELECT * from tblR8_R16Zones WHERE CustomerID = " & cCustomer.CustomerID.ToString
            ' The zone count comes from the model: 16 for R16 only, 8 otherwise. Zone types run
            ' from 150, so zone 16's type is at 165, the end of the second block.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                ' Get the Number of Zones
                If CustomerProductDetails.ProductModel = ProductModels.R16 Then
                    intNumberOfZones = 16
                Else
                    intNumberOfZones = 8
                End If

                'Convert this information to a form that can be transmitted to the panel
                For intZone = 1 To intNumberOfZones
                    thisRow = dt.Select("ZoneNumber = " & intZone.ToString)(0)

                    ' And 7 makes the mask repeat every eight zones: zone 9 gives 1 again and zone
                    ' 16 gives 128. The zone number then decides which byte of a pair gets the
                    ' bit.
                    bytMask = CByte((2 ^ ((intZone - 1) And 7)))
                    bytPanelData(150 + intZone - 1) = CByte(thisRow.Item("ZoneType"))

                    ' Zones 1 to 8 use the odd byte of each pair (439, 441, 443, 447, 461, 463,
                    ' 465, 507, 511, 515); zones 9 to 16 use the byte just before it. Zone 10 with
                    ' lockout on puts value 2 into 446.
                    If intZone <= 8 Then
                        bytValue = CByte(thisRow.Item("ZoneEntryDelayType"))
                        If bytValue = 0 Then
                            bytPanelData(439) = bytPanelData(439) Or bytMask
                        ElseIf bytValue = 1 Then
                            bytPanelData(441) = bytPanelData(441) Or bytMask
                        ElseIf bytValue = 2 Then
                            bytPanelData(443) = bytPanelData(443) Or bytMask
                        End If
                        If CBool(thisRow.Item("ZoneLockout")) = True Then bytPanelData(447) = bytPanelData(447) Or bytMask
                        If CBool(thisRow.Item("ZoneOperateMonitor")) = True Then bytPanelData(461) = bytPanelData(461) Or bytMask
                        If CBool(thisRow.Item("ZoneOperate24Hours")) = True Then bytPanelData(463) = bytPanelData(463) Or bytMask
                        If CBool(thisRow.Item("ZoneOperateDay")) = True Then bytPanelData(465) = bytPanelData(465) Or bytMask
                        If CBool(thisRow.Item("ZoneReportAlarm")) = True Then bytPanelData(507) = bytPanelData(507) Or bytMask
                        If CBool(thisRow.Item("ZoneReportRestore")) = True Then bytPanelData(511) = bytPanelData(511) Or bytMask
                        If CBool(thisRow.Item("ZoneReportMultiple")) = True Then bytPanelData(515) = bytPanelData(515) Or bytMask
                    Else
                        bytValue = CByte(thisRow.Item("ZoneEntryDelayType"))
                        If bytValue = 0 Then
                            bytPanelData(438) = bytPanelData(438) Or bytMask
                        ElseIf bytValue = 1 Then
                            bytPanelData(440) = bytPanelData(440) Or bytMask
                        ElseIf bytValue = 2 Then
                            bytPanelData(442) = bytPanelData(442) Or bytMask
                        End If
                        If CBool(thisRow.Item("ZoneLockout")) = True Then bytPanelData(446) = bytPanelData(446) Or bytMask
                        If CBool(thisRow.Item("ZoneOperateMonitor")) = True Then bytPanelData(460) = bytPanelData(460) Or bytMask
                        If CBool(thisRow.Item("ZoneOperate24Hours")) = True Then bytPanelData(462) = bytPanelData(462) Or bytMask
                        If CBool(thisRow.Item("ZoneOperateDay")) = True Then bytPanelData(464) = bytPanelData(464) Or bytMask
                        If CBool(thisRow.Item("ZoneReportAlarm")) = True Then bytPanelData(506) = bytPanelData(506) Or bytMask
                        If CBool(thisRow.Item("ZoneReportRestore")) = True Then bytPanelData(510) = bytPanelData(510) Or bytMask
                        If CBool(thisRow.Item("ZoneReportMultiple")) = True Then bytPanelData(514) = bytPanelData(514) Or bytMask
                    End If

                Next intZone
            Else
                EncodeProgramDataV2 = Nothing
                Exit Function

            End If

            'Read from the database the dialling information for the panel
            strSQL = "SELECT * from tblR8_R16Dialler WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Convert this information to a form that can be transmitted to the panel
                thisRow = dt.Rows(0)

                ' Phone numbers keep the version 1 offsets 0, 9, 18 and 27.
                PlaceStringInMessage(bytPanelData, 0, CStr(thisRow.Item("DiallerPhoneNumber1")), 18, 14)
                PlaceStringInMessage(bytPanelData, 9, CStr(thisRow.Item("DiallerPhoneNumber2")), 18, 14)
                PlaceStringInMessage(bytPanelData, 18, CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber1")), 18, 14)
                PlaceStringInMessage(bytPanelData, 27, CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber2")), 18, 14)
                ' The account number moves to 36, directly before the user codes at 38.
                PlaceStringInMessage(bytPanelData, 36, CStr(thisRow.Item("DiallerClientAccountNumber")), 4)

                bytValue = 0
                If CBool(thisRow.Item("DiallerMiscAlarmDuress")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerMiscAlarmMedical")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("DiallerMiscAlarmPanic")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerMiscAlarmFire")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("DiallerMiscAlarmPanelTamper")) = True Then bytValue = bytValue Or &H10US
                ' spare &H20us
                If CBool(thisRow.Item("DiallerMiscAlarmKeypadTamper")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("DiallerMiscAlarmInstall")) = True Then bytValue = bytValue Or &H80US
                ' Alarm report flags at 509 and restore flags at 513 keep the version 1 bit order
                ' and sit between the zone report pairs 506/507, 510/511 and 514/515.
                bytPanelData(509) = bytValue

                bytValue = 0
                If CBool(thisRow.Item("DiallerMiscRestoreDuress")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerMiscRestoreMedical")) = True Then bytValue = bytValue Or &H2US
                If CBool(thisRow.Item("DiallerMiscRestorePanic")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerMiscRestoreFire")) = True Then bytValue = bytValue Or &H8US
                If CBool(thisRow.Item("DiallerMiscRestorePanelTamper")) = True Then bytValue = bytValue Or &H10US
                ' spare &H20us
                If CBool(thisRow.Item("DiallerMiscRestoreKeypadTamper")) = True Then bytValue = bytValue Or &H40US
                If CBool(thisRow.Item("DiallerMiscRestoreInstall")) = True Then bytValue = bytValue Or &H80US
                bytPanelData(513) = bytValue

                ' From 523 on, dialler values occupy every second address: whole bytes at 523 to
                ' 529, flag bytes 531 to 539 and rings required at 541, the last address of this
                ' layout.
                bytPanelData(523) = CByte(thisRow.Item("DiallerZoneRestoral"))
                bytPanelData(525) = CByte(thisRow.Item("DiallerTestCallInterval"))
                bytPanelData(527) = CByte(thisRow.Item("DiallerTimeTillNextTestCall"))
                bytPanelData(529) = CByte(thisRow.Item("DiallerDiallingMethod"))

                If CBool(thisRow.Item("DiallerDisable")) = True Then bytPanelData(531) = CByte(bytPanelData(531) Or &H1US)
                If CBool(thisRow.Item("DiallerDialWithDialTone")) = True Then bytPanelData(533) = CByte(bytPanelData(533) Or &H2US)

                bytValue = 0
                If CBool(thisRow.Item("DiallerReportOpenClose")) = True Then bytValue = bytValue Or &H1US
                ' spare &H4us
                ' spare &H8us 
                If CBool(thisRow.Item("DiallerReportForcedOpening")) = True Then bytValue = bytValue Or &H10US
                If CBool(thisRow.Item("DiallerReportSupervision")) = True Then bytValue = bytValue Or &H20US
                bytPanelData(535) = bytValue

                If CBool(thisRow.Item("DiallerEnableLineFaultMonitor")) = True Then bytPanelData(537) = CByte(bytPanelData(537) Or &H10US)

                bytValue = 0
                If CBool(thisRow.Item("DiallerEnableRemoteUpDownload")) = True Then bytValue = bytValue Or &H1US
                If CBool(thisRow.Item("DiallerEnableRemoteArming")) = True Then bytValue = bytValue Or &H4US
                If CBool(thisRow.Item("DiallerEnableRemoteDisarming")) = True Then bytValue = bytValue Or &H8US
                bytPanelData(539) = bytValue

                bytPanelData(541) = CByte(thisRow.Item("DiallerRingsRequired"))

            Else
                EncodeProgramDataV2 = Nothing
                Exit Function
            End If

        Catch ex As Exception
            ' Same failure path as version 1: a message box and Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            EncodeProgramDataV2 = Nothing
            Exit Function
        End Try

        ' Return the encoded data (bytPanelData) as the result of this function.
        Return bytPanelData

    End Function
#End Region

#End Region

    ''' <summary>
    ''' Routes received data by type to the events decoder, the program image decoder or
    ''' setEventsTime. Data is cast to Byte(), so each type must arrive as a byte array; other data
    ''' types are ignored.
    ''' </summary>
    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object)
        Select Case ProductDataType
            ' Event records are dated from fields set by the EventsTime case, so that case has to
            ' be handled first within a transfer.
            Case ProductDataTypes.EventsHistoryData
                DecodeEventsData(CustomerProductDetails, CType(Data, Byte()))
            Case ProductDataTypes.ProgramOptionsData
                ' The layout is chosen by the same Version < 20 test used by
                ' EncodeData, PanelDataSize and getAddressBlocks. All four must agree, or a V2
                ' image would be read with V1 offsets.
                If CustomerProductDetails.Version >= 20 Then
                    DecodeProgramDataV2(CustomerProductDetails, CType(Data, Byte()))
                Else
                    DecodeProgramDataV1(CustomerProductDetails, CType(Data, Byte()))
                End If
            ' Only stores the timing values; nothing is written to the database at this step.
            Case ProductDataTypes.EventsTime
                setEventsTime(CType(Data, Byte()))
        End Select

    End Sub

    ''' <summary>
    ''' Interface entry point for incoming data; all the work is done in DecodeData.
    ''' </summary>
    Private Sub UpdateProductData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductDataType As LorroTix.ProductDataTypes, ByVal Data As Object) Implements ILorroTix.UpdateProductData
        Call DecodeData(CustomerProductDetails, ProductDataType, Data)
    End Sub

#Region "Decode Data Version 1"
    ''' <summary>
    ''' Reads a version 1 image back into the database. For each setting it passes the panel value,
    ''' the stored value and the ProductOption index to CheckByte, CheckBoolean or CheckString and
    ''' puts the returned value into that table's UPDATE. All statements are gathered first and run
    ''' together at the end.
    ''' </summary>
    Private Sub DecodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        Dim dt As New DataTable
        Dim thisRow As DataRow
        Dim bytMask As Byte
        Dim intItem As Integer
        Dim bytUserType As Byte
        Dim bytEntryDelayType As Byte
        Dim strTable As String
        Dim blnError As Boolean
        Dim strCustomerNumber As String
        Dim lstSQLStatements As New List(Of String)

        ' Clear the changed items list
        Call ResetItemsChanged(ProductOption.NumberOfItems)

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString

        ' An exception anywhere before the final execution means none of the gathered statements
        ' run.
        Try
            ' MAIN Options
            strTable = "tblR8_R16Main"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            ' A failed read sets blnError, but the remaining tables are still processed and their
            ' statements are still executed at the end.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                thisRow = dt.Rows.Item(0)

                ' One UPDATE covers every main column. Numbers go in unquoted, and
                ' Boolean.ToString gives True or False, also unquoted.
                strSQL = "UPDATE " & strTable & " SET "


                ' Offsets match the ones EncodeProgramDataV1 writes, so a value encoded and then
                ' read back lands in the same column.
                strSQL &= "AlarmDoorBellVolume = " & CheckByte(bytPanelData(313), CByte(thisRow.Item("AlarmDoorBellVolume")), ProductOption.AlarmDoorBellVolume).ToString() & ", "
                strSQL &= "AlarmDoorBellType = " & CheckByte(bytPanelData(314), CByte(thisRow.Item("AlarmDoorBellType")), ProductOption.AlarmDoorBellType).ToString() & ", "

                strSQL &= "AlarmEntryDelayTime = " & CheckByte(bytPanelData(334), CByte(thisRow.Item("AlarmEntryDelayTime")), ProductOption.AlarmEntryDelayTime).ToString() & ", "
                strSQL &= "AlarmExitDelayTime = " & CheckByte(bytPanelData(336), CByte(thisRow.Item("AlarmExitDelayTime")), ProductOption.AlarmExitDelayTime).ToString() & ", "
                strSQL &= "AlarmResetTime = " & CheckByte(bytPanelData(337), CByte(thisRow.Item("AlarmResetTime")), ProductOption.AlarmResetTime).ToString() & ", "

                ' Each flag is masked with its bit and compared with 0. With byte 368 = &H21,
                ' entry beeps (&H01) and auto exclude (&H20) come out True and the other three
                ' False.
                strSQL &= "AlarmEntryBeeps = " & CheckBoolean((bytPanelData(368) And &H1US) <> 0, CBool(thisRow.Item("AlarmEntryBeeps")), ProductOption.AlarmEntryBeeps).ToString() & ", "
                strSQL &= "AlarmTamperLockout = " & CheckBoolean((bytPanelData(368) And &H8US) <> 0, CBool(thisRow.Item("AlarmTamperLockout")), ProductOption.AlarmTamperLockout).ToString() & ", "
                strSQL &= "AlarmAutoExclude = " & CheckBoolean((bytPanelData(368) And &H20US) <> 0, CBool(thisRow.Item("AlarmAutoExclude")), ProductOption.AlarmAutoExclude).ToString() & ", "
                strSQL &= "AlarmDisableBacklighting = " & CheckBoolean((bytPanelData(368) And &H40US) <> 0, CBool(thisRow.Item("AlarmDisableBacklighting")), ProductOption.AlarmDisableBacklighting).ToString() & ", "
                strSQL &= "AlarmDisableInternalSiren = " & CheckBoolean((bytPanelData(368) And &H80US) <> 0, CBool(thisRow.Item("AlarmDisableInternalSiren")), ProductOption.AlarmDisableInternalSiren).ToString() & ", "

                strSQL &= "AlarmShortcutViewMemory = " & CheckBoolean((bytPanelData(370) And &H1US) <> 0, CBool(thisRow.Item("AlarmShortcutViewMemory")), ProductOption.AlarmShortcutViewMemory).ToString() & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckBoolean((bytPanelData(370) And &H2US) <> 0, CBool(thisRow.Item("AlarmShortcutZoneExclude")), ProductOption.AlarmShortcutZoneExclude).ToString() & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckBoolean((bytPanelData(370) And &H4US) <> 0, CBool(thisRow.Item("AlarmShortcutMonitor")), ProductOption.AlarmShortcutMonitor).ToString() & ", "
                strSQL &= "AlarmShortcutArm = " & CheckBoolean((bytPanelData(370) And &H10US) <> 0, CBool(thisRow.Item("AlarmShortcutArm")), ProductOption.AlarmShortcutArm).ToString() & ", "
                strSQL &= "AlarmSirenOnAutoExclude = " & CheckBoolean((bytPanelData(370) And &H40US) <> 0, CBool(thisRow.Item("AlarmSirenOnAutoExclude")), ProductOption.AlarmSirenOnAutoExclude).ToString() & ", "

                strSQL &= "Alarm2SecondMonitorAlarm = " & CheckBoolean((bytPanelData(372) And &H1US) <> 0, CBool(thisRow.Item("Alarm2SecondMonitorAlarm")), ProductOption.Alarm2SecondMonitorAlarm).ToString() & ", "
                strSQL &= "Alarm2SecondDayAlarm = " & CheckBoolean((bytPanelData(372) And &H2US) <> 0, CBool(thisRow.Item("Alarm2SecondDayAlarm")), ProductOption.Alarm2SecondDayAlarm).ToString() & ", "
                ' spare 4, 16
                strSQL &= "AlarmArmDisarmChirps = " & CheckBoolean((bytPanelData(372) And &H8US) <> 0, CBool(thisRow.Item("AlarmArmDisarmChirps")), ProductOption.AlarmArmDisarmChirps).ToString() & ", "
                ' spare 16
                strSQL &= "AlarmDoubleKeyPanic = " & CheckBoolean((bytPanelData(372) And &H20US) <> 0, CBool(thisRow.Item("AlarmDoubleKeyPanic")), ProductOption.AlarmDoubleKeyPanic).ToString() & ", "
                strSQL &= "AlarmShortFire = " & CheckBoolean((bytPanelData(372) And &H40US) <> 0, CBool(thisRow.Item("AlarmShortFire")), ProductOption.AlarmShortFire).ToString() & ", "
                strSQL &= "AlarmShortMedical = " & CheckBoolean((bytPanelData(372) And &H80US) <> 0, CBool(thisRow.Item("AlarmShortMedical")), ProductOption.AlarmShortMedical).ToString() & ", "

                strSQL &= "AlarmRadioJamming = " & CheckBoolean((bytPanelData(373) And &H1US) <> 0, CBool(thisRow.Item("AlarmRadioJamming")), ProductOption.AlarmRadioJamming).ToString() & ", "
                strSQL &= "AlarmRadioSubstitution = " & CheckBoolean((bytPanelData(373) And &H2US) <> 0, CBool(thisRow.Item("AlarmRadioSubstitution")), ProductOption.AlarmRadioSubstitution).ToString() & ", "

                strSQL &= "AlarmSupervisoryTime = " & CheckByte(bytPanelData(375), CByte(thisRow.Item("AlarmSupervisoryTime")), ProductOption.AlarmSupervisoryTime).ToString() & ", "
                ' The last SET item has no trailing comma because the WHERE clause follows.
                strSQL &= "AlarmRadioKeyArmSirenWarning = " & CheckBoolean((bytPanelData(376) And &H8US) <> 0, CBool(thisRow.Item("AlarmRadioKeyArmSirenWarning")), ProductOption.AlarmRadioKeyArmSirenWarning).ToString()

                strSQL &= " WHERE CustomerID = " & strCustomerNumber

                lstSQLStatements.Add(strSQL)
            Else
                blnError = True
            End If

            'Read from the database the user details for the panel
            strTable = "tblR8_R16Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            ' Users 1 to 16 each get their own UPDATE, keyed by CustomerID and UserNumber.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                For intItem = 1 To 16
                    thisRow = dt.Select("UserNumber = " & intItem.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "

                    ' Type and operation are read only for users 1 to 15, from 139 + n - 1 and 319
                    ' + n - 1, the encoder's offsets.
                    If intItem <= 15 Then
                        bytUserType = bytPanelData(139 + intItem - 1)
                        strSQL &= "UserType = " & CheckByte(bytUserType, CByte(thisRow.Item("UserType")), ProductOption.User1Type + intItem - 1).ToString() & ", "
                        strSQL &= "UserOperation = " & CheckByte(bytPanelData(319 + intItem - 1), CByte(thisRow.Item("UserOperation")), ProductOption.User1Operation + intItem - 1).ToString() & ", "
                    Else
                        ' User 16 has no type byte, so it is treated as &HFE and its UserType and
                        ' UserOperation columns are not updated.
                        bytUserType = &HFEUS
                    End If

                    ' Types &HFE and 0 read the 3-byte code with getBCDString, any other type with
                    ' getHexString. The type tested is the one just read from the image, not the
                    ' stored one.
                    If bytUserType = &HFEUS Or bytUserType = &H0US Then
                        strSQL &= "UserCode = '" & CheckString(getBCDString(bytPanelData, 67 + (intItem - 1) * 3, 6), CStr(thisRow.Item("UserCode")), ProductOption.User1Code + intItem - 1) & "'"
                    Else
                        strSQL &= "UserCode = '" & CheckString(getHexString(bytPanelData, 67 + (intItem - 1) * 3, 6), CStr(thisRow.Item("UserCode")), ProductOption.User1Code + intItem - 1) & "'"
                    End If
                    strSQL &= " WHERE CustomerID = " & CustomerProductDetails.CustomerID.ToString & " AND UserNumber = " & intItem.ToString

                    lstSQLStatements.Add(strSQL)

                Next intItem
            Else
                blnError = True
            End If

            ' ZONES Options
            strTable = "tblR8_R16Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            ' Only zones 1 to 8 are read back, matching the version 1 encoder.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                'Read from the database the zone details for the panel
                For intItem = 1 To 8
                    thisRow = dt.Select("ZoneNumber = " & intItem.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "

                    ' Same mask as the encoder: bit n - 1 for zone n.
                    bytMask = CByte((2 ^ ((intItem - 1) And 7)))

                    strSQL &= "ZoneType = " & CheckByte(bytPanelData(155 + intItem - 1), CByte(thisRow.Item("ZoneType")), ProductOption.Zone1Type + intItem - 1).ToString() & ", "

                    ' The three mask bytes are tested in order and the last one holding the zone's
                    ' bit wins; with no bit set the type is 0. If 349 and 350 both held the bit,
                    ' the result would be 2.
                    bytEntryDelayType = &H0US
                    If (bytPanelData(348) And bytMask) > &H0US Then bytEntryDelayType = &H0US
                    If (bytPanelData(349) And bytMask) > &H0US Then bytEntryDelayType = &H1US
                    If (bytPanelData(350) And bytMask) > &H0US Then bytEntryDelayType = &H2US
                    ' Zone1EntryDelayType + intItem - 1 names this zone's member,
                    ' Zone3EntryDelayType for zone 3; the same arithmetic picks each per-zone
                    ' member below.
                    strSQL &= "ZoneEntryDelayType = " & CheckByte(bytEntryDelayType, CByte(thisRow.Item("ZoneEntryDelayType")), ProductOption.Zone1EntryDelayType + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneLockout = " & CheckBoolean((bytPanelData(352) And bytMask) <> 0, CBool(thisRow.Item("ZoneLockout")), ProductOption.Zone1Lockout + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneOperateMonitor = " & CheckBoolean((bytPanelData(359) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateMonitor")), ProductOption.Zone1OperateMonitor + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneOperate24Hours = " & CheckBoolean((bytPanelData(360) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperate24Hours")), ProductOption.Zone1Operate24Hours + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneOperateDay = " & CheckBoolean((bytPanelData(361) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateDay")), ProductOption.Zone1OperateDay + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneReportAlarm = " & CheckBoolean((bytPanelData(382) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportAlarm")), ProductOption.Zone1ReportAlarm + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneReportRestore = " & CheckBoolean((bytPanelData(384) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportRestore")), ProductOption.Zone1ReportRestore + intItem - 1).ToString() & ", "
                    strSQL &= "ZoneReportMultiple = " & CheckBoolean((bytPanelData(386) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportMultiple")), ProductOption.Zone1ReportMultiple + intItem - 1).ToString()
                    ' The row is chosen by CustomerID and ZoneNumber, so each of the zones read
                    ' gets its own UPDATE.
                    strSQL &= " WHERE CustomerID = " & strCustomerNumber & " AND ZoneNumber = " & intItem.ToString

                    lstSQLStatements.Add(strSQL)
                Next intItem
            Else
                blnError = True
            End If

            ' DIALLER Options
            strTable = "tblR8_R16Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            ' Dialler offsets mirror the encoder: phone numbers from 0, account number at 63,
            ' report flags at 383 and 385, whole bytes 390 to 393 and 399.
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                thisRow = dt.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                ' Decoded phone numbers and the account number are written between single quotes,
                ' as text.
                strSQL &= "DiallerPhoneNumber1 = '" & CheckString(getPhoneNoString(bytPanelData, 0, 18), CStr(thisRow.Item("DiallerPhoneNumber1")), ProductOption.DiallerPhoneNumber1).ToString() & "', "
                strSQL &= "DiallerPhoneNumber2 = '" & CheckString(getPhoneNoString(bytPanelData, 9, 18), CStr(thisRow.Item("DiallerPhoneNumber2")), ProductOption.DiallerPhoneNumber2).ToString() & "', "
                strSQL &= "DiallerAudibleFormatPhoneNumber1 = '" & CheckString(getPhoneNoString(bytPanelData, 18, 18), CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber1")), ProductOption.DiallerAudibleFormatPhoneNumber1).ToString() & "', "
                strSQL &= "DiallerAudibleFormatPhoneNumber2 = '" & CheckString(getPhoneNoString(bytPanelData, 27, 18), CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber2")), ProductOption.DiallerAudibleFormatPhoneNumber2).ToString() & "', "
                ' The account number is read with getHexString from 63 with length 4, the length
                ' the encoder placed.
                strSQL &= "DiallerClientAccountNumber = '" & CheckString(getHexString(bytPanelData, 63, 4), CStr(thisRow.Item("DiallerClientAccountNumber")), ProductOption.DiallerClientAccountNumber).ToString() & "', "

                strSQL &= "DiallerMiscAlarmDuress = " & CheckBoolean((bytPanelData(383) And &H1US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmDuress")), ProductOption.DiallerMiscAlarmDuress).ToString() & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckBoolean((bytPanelData(383) And &H2US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmMedical")), ProductOption.DiallerMiscAlarmMedical).ToString() & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckBoolean((bytPanelData(383) And &H4US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmPanic")), ProductOption.DiallerMiscAlarmPanic).ToString() & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckBoolean((bytPanelData(383) And &H8US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmFire")), ProductOption.DiallerMiscAlarmFire).ToString() & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckBoolean((bytPanelData(383) And &H10US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmPanelTamper")), ProductOption.DiallerMiscAlarmPanelTamper).ToString() & ", "
                ' spare &H20us
                strSQL &= "DiallerMiscAlarmKeypadTamper = " & CheckBoolean((bytPanelData(383) And &H40US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmKeypadTamper")), ProductOption.DiallerMiscAlarmKeypadTamper).ToString() & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckBoolean((bytPanelData(383) And &H80US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmInstall")), ProductOption.DiallerMiscAlarmInstall).ToString() & ", "

                strSQL &= "DiallerMiscRestoreDuress = " & CheckBoolean((bytPanelData(385) And &H1US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreDuress")), ProductOption.DiallerMiscRestoreDuress).ToString() & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckBoolean((bytPanelData(385) And &H2US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreMedical")), ProductOption.DiallerMiscRestoreMedical).ToString() & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckBoolean((bytPanelData(385) And &H4US) <> 0, CBool(thisRow.Item("DiallerMiscRestorePanic")), ProductOption.DiallerMiscRestorePanic).ToString() & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckBoolean((bytPanelData(385) And &H8US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreFire")), ProductOption.DiallerMiscRestoreFire).ToString() & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckBoolean((bytPanelData(385) And &H10US) <> 0, CBool(thisRow.Item("DiallerMiscRestorePanelTamper")), ProductOption.DiallerMiscRestorePanelTamper).ToString() & ", "
                ' spare &H20us
                strSQL &= "DiallerMiscRestoreKeypadTamper = " & CheckBoolean((bytPanelData(385) And &H40US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreKeypadTamper")), ProductOption.DiallerMiscRestoreKeypadTamper).ToString() & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckBoolean((bytPanelData(385) And &H80US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreInstall")), ProductOption.DiallerMiscRestoreInstall).ToString() & ", "

                strSQL &= "DiallerZoneRestoral = " & CheckByte(bytPanelData(390), CByte(thisRow.Item("DiallerZoneRestoral")), ProductOption.DiallerZoneRestoral).ToString() & ", "

                strSQL &= "DiallerTestCallInterval = " & CheckByte(bytPanelData(391), CByte(thisRow.Item("DiallerTestCallInterval")), ProductOption.DiallerTestCallInterval).ToString() & ", "
                strSQL &= "DiallerTimeTillNextTestCall = " & CheckByte(bytPanelData(392), CByte(thisRow.Item("DiallerTimeTillNextTestCall")), ProductOption.DiallerTimeTillNextTestCall).ToString() & ", "
                strSQL &= "DiallerDiallingMethod = " & CheckByte(bytPanelData(393), CByte(thisRow.Item("DiallerDiallingMethod")), ProductOption.DiallerDiallingMethod).ToString() & ", "

                ' Flags follow the encoder's bit assignments byte for byte, including the separate
                ' 394 and 395 bytes.
                strSQL &= "DiallerDisable = " & CheckBoolean((bytPanelData(394) And &H1US) <> 0, CBool(thisRow.Item("DiallerDisable")), ProductOption.DiallerDisable).ToString() & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckBoolean((bytPanelData(395) And &H2US) <> 0, CBool(thisRow.Item("DiallerDialWithDialTone")), ProductOption.DiallerDialWithDialTone).ToString() & ", "

                strSQL &= "DiallerReportOpenClose = " & CheckBoolean((bytPanelData(396) And &H1US) <> 0, CBool(thisRow.Item("DiallerReportOpenClose")), ProductOption.DiallerReportOpenClose).ToString() & ", "
                ' spare &H2us
                ' spare &H4us
                ' spare &H8us
                strSQL &= "DiallerReportForcedOpening = " & CheckBoolean((bytPanelData(396) And &H10US) <> 0, CBool(thisRow.Item("DiallerReportForcedOpening")), ProductOption.DiallerReportForcedOpening).ToString() & ", "
                strSQL &= "DiallerReportSupervision = " & CheckBoolean((bytPanelData(396) And &H20US) <> 0, CBool(thisRow.Item("DiallerReportSupervision")), ProductOption.DiallerReportSupervision).ToString() & ", "

                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckBoolean((bytPanelData(397) And &H10US) <> 0, CBool(thisRow.Item("DiallerEnableLineFaultMonitor")), ProductOption.DiallerEnableLineFaultMonitor).ToString() & ", "

                ' spare &H2us
                strSQL &= "DiallerEnableRemoteUpDownload = " & CheckBoolean((bytPanelData(398) And &H1US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteUpDownload")), ProductOption.DiallerEnableRemoteUpDownload).ToString() & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckBoolean((bytPanelData(398) And &H4US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteArming")), ProductOption.DiallerEnableRemoteArming).ToString() & ", "
                ' spare &H10us
                ' spare &H20us
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckBoolean((bytPanelData(398) And &H8US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteDisarming")), ProductOption.DiallerEnableRemoteDisarming).ToString() & ", "
                ' spare 128

                strSQL &= "DiallerRingsRequired = " & CheckByte(bytPanelData(399), CByte(thisRow.Item("DiallerRingsRequired")), ProductOption.DiallerRingsRequired).ToString()

                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                lstSQLStatements.Add(strSQL)
            Else
                blnError = True
            End If

            ' All gathered statements run in one call, including those of tables that read
            ' successfully when another failed.
            If clsDatabase.ExecuteSQLUpdateStatement(lstSQLStatements) = False Then
                blnError = True
            End If


            ' One message covers both a failed read and a failed update, without saying which
            ' table.
            If ((blnError = True)) Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            blnError = True
        End Try
    End Sub

#End Region

#Region "Decode Data Version 2"
    ''' <summary>
    ''' Version 2 counterpart of DecodeProgramDataV1, with the same statement building and error
    ''' handling; it reads the version 2 offsets and up to 16 zones.
    ''' </summary>
    Private Sub DecodeProgramDataV2(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        Dim dt As New DataTable
        Dim thisRow As DataRow
        Dim bytMask As Byte
        Dim intItem As Integer
        Dim bytUserType As Byte
        Dim bytEntryDelayType As Byte
        Dim strTable As String
        Dim blnError As Boolean
        Dim strCustomerNumber As String
        Dim lstSQLStatements As New List(Of String)
        Dim intNoZones As Integer

        ' Clear the changed items list
        Call ResetItemsChanged(ProductOption.NumberOfItems)

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString

        Try
            ' MAIN Options
            strTable = "tblR8_R16Main"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then
                thisRow = dt.Rows.Item(0)

                strSQL = "UPDATE " & strTable & " SET "


                ' Main offsets match EncodeProgramDataV2: 369, 371, 411, 415, 417 and the flag
                ' bytes 479 to 495.
                strSQL &= "AlarmDoorBellVolume = " & CheckByte(bytPanelData(369), CByte(thisRow.Item("AlarmDoorBellVolume")), ProductOption.AlarmDoorBellVolume).ToString() & ", "
                strSQL &= "AlarmDoorBellType = " & CheckByte(bytPanelData(371), CByte(thisRow.Item("AlarmDoorBellType")), ProductOption.AlarmDoorBellType).ToString() & ", "

                strSQL &= "AlarmEntryDelayTime = " & CheckByte(bytPanelData(411), CByte(thisRow.Item("AlarmEntryDelayTime")), ProductOption.AlarmEntryDelayTime).ToString() & ", "
                strSQL &= "AlarmExitDelayTime = " & CheckByte(bytPanelData(415), CByte(thisRow.Item("AlarmExitDelayTime")), ProductOption.AlarmExitDelayTime).ToString() & ", "
                strSQL &= "AlarmResetTime = " & CheckByte(bytPanelData(417), CByte(thisRow.Item("AlarmResetTime")), ProductOption.AlarmResetTime).ToString() & ", "

                strSQL &= "AlarmEntryBeeps = " & CheckBoolean((bytPanelData(479) And &H1US) <> 0, CBool(thisRow.Item("AlarmEntryBeeps")), ProductOption.AlarmEntryBeeps).ToString() & ", "
                strSQL &= "AlarmTamperLockout = " & CheckBoolean((bytPanelData(479) And &H8US) <> 0, CBool(thisRow.Item("AlarmTamperLockout")), ProductOption.AlarmTamperLockout).ToString() & ", "
                strSQL &= "AlarmAutoExclude = " & CheckBoolean((bytPanelData(479) And &H20US) <> 0, CBool(thisRow.Item("AlarmAutoExclude")), ProductOption.AlarmAutoExclude).ToString() & ", "
                strSQL &= "AlarmDisableBacklighting = " & CheckBoolean((bytPanelData(479) And &H40US) <> 0, CBool(thisRow.Item("AlarmDisableBacklighting")), ProductOption.AlarmDisableBacklighting).ToString() & ", "
                strSQL &= "AlarmDisableInternalSiren = " & CheckBoolean((bytPanelData(479) And &H80US) <> 0, CBool(thisRow.Item("AlarmDisableInternalSiren")), ProductOption.AlarmDisableInternalSiren).ToString() & ", "

                strSQL &= "AlarmShortcutViewMemory = " & CheckBoolean((bytPanelData(483) And &H1US) <> 0, CBool(thisRow.Item("AlarmShortcutViewMemory")), ProductOption.AlarmShortcutViewMemory).ToString() & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckBoolean((bytPanelData(483) And &H2US) <> 0, CBool(thisRow.Item("AlarmShortcutZoneExclude")), ProductOption.AlarmShortcutZoneExclude).ToString() & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckBoolean((bytPanelData(483) And &H4US) <> 0, CBool(thisRow.Item("AlarmShortcutMonitor")), ProductOption.AlarmShortcutMonitor).ToString() & ", "
                strSQL &= "AlarmShortcutArm = " & CheckBoolean((bytPanelData(483) And &H10US) <> 0, CBool(thisRow.Item("AlarmShortcutArm")), ProductOption.AlarmShortcutArm).ToString() & ", "
                strSQL &= "AlarmSirenOnAutoExclude = " & CheckBoolean((bytPanelData(483) And &H40US) <> 0, CBool(thisRow.Item("AlarmSirenOnAutoExclude")), ProductOption.AlarmSirenOnAutoExclude).ToString() & ", "

                strSQL &= "Alarm2SecondMonitorAlarm = " & CheckBoolean((bytPanelData(487) And &H1US) <> 0, CBool(thisRow.Item("Alarm2SecondMonitorAlarm")), ProductOption.Alarm2SecondMonitorAlarm).ToString() & ", "
                strSQL &= "Alarm2SecondDayAlarm = " & CheckBoolean((bytPanelData(487) And &H2US) <> 0, CBool(thisRow.Item("Alarm2SecondDayAlarm")), ProductOption.Alarm2SecondDayAlarm).ToString() & ", "
                ' spare 4, 16
                strSQL &= "AlarmArmDisarmChirps = " & CheckBoolean((bytPanelData(487) And &H8US) <> 0, CBool(thisRow.Item("AlarmArmDisarmChirps")), ProductOption.AlarmArmDisarmChirps).ToString() & ", "
                ' spare 16
                strSQL &= "AlarmDoubleKeyPanic = " & CheckBoolean((bytPanelData(487) And &H20US) <> 0, CBool(thisRow.Item("AlarmDoubleKeyPanic")), ProductOption.AlarmDoubleKeyPanic).ToString() & ", "
                strSQL &= "AlarmShortFire = " & CheckBoolean((bytPanelData(487) And &H40US) <> 0, CBool(thisRow.Item("AlarmShortFire")), ProductOption.AlarmShortFire).ToString() & ", "
                strSQL &= "AlarmShortMedical = " & CheckBoolean((bytPanelData(487) And &H80US) <> 0, CBool(thisRow.Item("AlarmShortMedical")), ProductOption.AlarmShortMedical).ToString() & ", "

                strSQL &= "AlarmRadioJamming = " & CheckBoolean((bytPanelData(488) And &H1US) <> 0, CBool(thisRow.Item("AlarmRadioJamming")), ProductOption.AlarmRadioJamming).ToString() & ", "
                strSQL &= "AlarmRadioSubstitution = " & CheckBoolean((bytPanelData(488) And &H2US) <> 0, CBool(thisRow.Item("AlarmRadioSubstitution")), ProductOption.AlarmRadioSubstitution).ToString() & ", "

                strSQL &= "AlarmSupervisoryTime = " & CheckByte(bytPanelData(493), CByte(thisRow.Item("AlarmSupervisoryTime")), ProductOption.AlarmSupervisoryTime).ToString() & ", "
                strSQL &= "AlarmRadioKeyArmSirenWarning = " & CheckBoolean((bytPanelData(495) And &H8US) <> 0, CBool(thisRow.Item("AlarmRadioKeyArmSirenWarning")), ProductOption.AlarmRadioKeyArmSirenWarning).ToString()

                strSQL &= " WHERE CustomerID = " & strCustomerNumber

                lstSQLStatements.Add(strSQL)
            Else
                blnError = True
            End If

            'Read from the database the user details for the panel
            strTable = "tblR8_R16Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                For intItem = 1 To 16
                    thisRow = dt.Select("UserNumber = " & intItem.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "

                    If intItem <= 15 Then
                        ' User types from 134 + n - 1; operations from every second byte starting
                        ' at 381, so user 2's is at 383.
                        bytUserType = bytPanelData(134 + intItem - 1)
                        strSQL &= "UserType = " & CheckByte(bytUserType, CByte(thisRow.Item("UserType")), ProductOption.User1Type + intItem - 1).ToString() & ", "
                        strSQL &= "UserOperation = " & CheckByte(bytPanelData(381 + (intItem - 1) * 2), CByte(thisRow.Item("UserOperation")), ProductOption.User1Operation + intItem - 1).ToString() & ", "
                    Else
                        bytUserType = &HFEUS
                    End If

                    ' Same BCD-or-hex choice as version 1, with codes starting at 38.
                    If bytUserType = &HFEUS Or bytUserType = &H0US Then
                        strSQL &= "UserCode = '" & CheckString(getBCDString(bytPanelData, 38 + (intItem - 1) * 3, 6), CStr(thisRow.Item("UserCode")), ProductOption.User1Code + intItem - 1) & "'"
                    Else
                        strSQL &= "UserCode = '" & CheckString(getHexString(bytPanelData, 38 + (intItem - 1) * 3, 6), CStr(thisRow.Item("UserCode")), ProductOption.User1Code + intItem - 1) & "'"
                    End If
                    strSQL &= " WHERE CustomerID = " & CustomerProductDetails.CustomerID.ToString & " AND UserNumber = " & intItem.ToString

                    lstSQLStatements.Add(strSQL)

                Next intItem
            Else
                blnError = True
            End If

            ' ZONES Options
            strTable = "tblR8_R16Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                ' 16 zones only for R16; other models read 8, so rows 9 to 16 are neither looked
                ' up nor updated for them.
                If cCustomer.ProductModel = ProductModels.R16 Then
                    intNoZones = 16
                Else
                    intNoZones = 8
                End If

                'Read from the database the zone details for the panel
                For intItem = 1 To intNoZones
                    thisRow = dt.Select("ZoneNumber = " & intItem.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "

                    ' The And 7 wrap gives zones 9 to 16 the same bits as zones 1 to 8; the branch
                    ' below decides which byte of each pair is tested.
                    bytMask = CByte((2 ^ ((intItem - 1) And 7)))

                    strSQL &= "ZoneType = " & CheckByte(bytPanelData(150 + intItem - 1), CByte(thisRow.Item("ZoneType")), ProductOption.Zone1Type + intItem - 1).ToString() & ", "

                    ' Zones 1 to 8 test the odd bytes and zones 9 to 16 the even ones just before,
                    ' as EncodeProgramDataV2 wrote them. For zone 12, whose mask is 8, lockout is
                    ' True when 446 And 8 is not 0.
                    If intItem <= 8 Then
                        bytEntryDelayType = &H0US
                        If (bytPanelData(439) And bytMask) > &H0US Then bytEntryDelayType = &H0US
                        If (bytPanelData(441) And bytMask) > &H0US Then bytEntryDelayType = &H1US
                        If (bytPanelData(443) And bytMask) > &H0US Then bytEntryDelayType = &H2US
                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytEntryDelayType, CByte(thisRow.Item("ZoneEntryDelayType")), ProductOption.Zone1EntryDelayType + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneLockout = " & CheckBoolean((bytPanelData(447) And bytMask) <> 0, CBool(thisRow.Item("ZoneLockout")), ProductOption.Zone1Lockout + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean((bytPanelData(461) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateMonitor")), ProductOption.Zone1OperateMonitor + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean((bytPanelData(463) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperate24Hours")), ProductOption.Zone1Operate24Hours + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean((bytPanelData(465) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateDay")), ProductOption.Zone1OperateDay + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean((bytPanelData(507) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportAlarm")), ProductOption.Zone1ReportAlarm + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean((bytPanelData(511) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportRestore")), ProductOption.Zone1ReportRestore + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean((bytPanelData(515) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportMultiple")), ProductOption.Zone1ReportMultiple + intItem - 1).ToString()
                    Else
                        ' Entry delay type for zones 9 to 16 uses 438, 440 and 442, again with the
                        ' last byte holding the bit winning.
                        bytEntryDelayType = &H0US
                        If (bytPanelData(438) And bytMask) > &H0US Then bytEntryDelayType = &H0US
                        If (bytPanelData(440) And bytMask) > &H0US Then bytEntryDelayType = &H1US
                        If (bytPanelData(442) And bytMask) > &H0US Then bytEntryDelayType = &H2US
                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytEntryDelayType, CByte(thisRow.Item("ZoneEntryDelayType")), ProductOption.Zone1EntryDelayType + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneLockout = " & CheckBoolean((bytPanelData(446) And bytMask) <> 0, CBool(thisRow.Item("ZoneLockout")), ProductOption.Zone1Lockout + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean((bytPanelData(460) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateMonitor")), ProductOption.Zone1OperateMonitor + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean((bytPanelData(462) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperate24Hours")), ProductOption.Zone1Operate24Hours + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean((bytPanelData(464) And bytMask) <> 0, CBool(thisRow.Item("ZoneOperateDay")), ProductOption.Zone1OperateDay + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean((bytPanelData(506) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportAlarm")), ProductOption.Zone1ReportAlarm + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean((bytPanelData(510) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportRestore")), ProductOption.Zone1ReportRestore + intItem - 1).ToString() & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean((bytPanelData(514) And bytMask) <> 0, CBool(thisRow.Item("ZoneReportMultiple")), ProductOption.Zone1ReportMultiple + intItem - 1).ToString()
                    End If
                    strSQL &= " WHERE CustomerID = " & strCustomerNumber & " AND ZoneNumber = " & intItem.ToString

                    lstSQLStatements.Add(strSQL)
                Next intItem
            Else
                blnError = True
            End If

            ' DIALLER Options
            strTable = "tblR8_R16Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dt, strSQL) = True Then

                thisRow = dt.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                strSQL &= "DiallerPhoneNumber1 = '" & CheckString(getPhoneNoString(bytPanelData, 0, 18), CStr(thisRow.Item("DiallerPhoneNumber1")), ProductOption.DiallerPhoneNumber1).ToString() & "', "
                strSQL &= "DiallerPhoneNumber2 = '" & CheckString(getPhoneNoString(bytPanelData, 9, 18), CStr(thisRow.Item("DiallerPhoneNumber2")), ProductOption.DiallerPhoneNumber2).ToString() & "', "
                strSQL &= "DiallerAudibleFormatPhoneNumber1 = '" & CheckString(getPhoneNoString(bytPanelData, 18, 18), CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber1")), ProductOption.DiallerAudibleFormatPhoneNumber1).ToString() & "', "
                strSQL &= "DiallerAudibleFormatPhoneNumber2 = '" & CheckString(getPhoneNoString(bytPanelData, 27, 18), CStr(thisRow.Item("DiallerAudibleFormatPhoneNumber2")), ProductOption.DiallerAudibleFormatPhoneNumber2).ToString() & "', "
                ' Account number from 36, length 4, read with getHexString as in version 1.
                strSQL &= "DiallerClientAccountNumber = '" & CheckString(getHexString(bytPanelData, 36, 4), CStr(thisRow.Item("DiallerClientAccountNumber")), ProductOption.DiallerClientAccountNumber).ToString() & "', "

                strSQL &= "DiallerMiscAlarmDuress = " & CheckBoolean((bytPanelData(509) And &H1US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmDuress")), ProductOption.DiallerMiscAlarmDuress).ToString() & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckBoolean((bytPanelData(509) And &H2US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmMedical")), ProductOption.DiallerMiscAlarmMedical).ToString() & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckBoolean((bytPanelData(509) And &H4US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmPanic")), ProductOption.DiallerMiscAlarmPanic).ToString() & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckBoolean((bytPanelData(509) And &H8US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmFire")), ProductOption.DiallerMiscAlarmFire).ToString() & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckBoolean((bytPanelData(509) And &H10US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmPanelTamper")), ProductOption.DiallerMiscAlarmPanelTamper).ToString() & ", "
                ' spare &H20us
                strSQL &= "DiallerMiscAlarmKeypadTamper = " & CheckBoolean((bytPanelData(509) And &H40US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmKeypadTamper")), ProductOption.DiallerMiscAlarmKeypadTamper).ToString() & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckBoolean((bytPanelData(509) And &H80US) <> 0, CBool(thisRow.Item("DiallerMiscAlarmInstall")), ProductOption.DiallerMiscAlarmInstall).ToString() & ", "

                strSQL &= "DiallerMiscRestoreDuress = " & CheckBoolean((bytPanelData(513) And &H1US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreDuress")), ProductOption.DiallerMiscRestoreDuress).ToString() & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckBoolean((bytPanelData(513) And &H2US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreMedical")), ProductOption.DiallerMiscRestoreMedical).ToString() & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckBoolean((bytPanelData(513) And &H4US) <> 0, CBool(thisRow.Item("DiallerMiscRestorePanic")), ProductOption.DiallerMiscRestorePanic).ToString() & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckBoolean((bytPanelData(513) And &H8US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreFire")), ProductOption.DiallerMiscRestoreFire).ToString() & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckBoolean((bytPanelData(513) And &H10US) <> 0, CBool(thisRow.Item("DiallerMiscRestorePanelTamper")), ProductOption.DiallerMiscRestorePanelTamper).ToString() & ", "
                ' spare &H20us
                strSQL &= "DiallerMiscRestoreKeypadTamper = " & CheckBoolean((bytPanelData(513) And &H40US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreKeypadTamper")), ProductOption.DiallerMiscRestoreKeypadTamper).ToString() & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckBoolean((bytPanelData(513) And &H80US) <> 0, CBool(thisRow.Item("DiallerMiscRestoreInstall")), ProductOption.DiallerMiscRestoreInstall).ToString() & ", "

                ' Whole dialler bytes come from every second address, 523 to 529, and rings
                ' required from 541.
                strSQL &= "DiallerZoneRestoral = " & CheckByte(bytPanelData(523), CByte(thisRow.Item("DiallerZoneRestoral")), ProductOption.DiallerZoneRestoral).ToString() & ", "

                strSQL &= "DiallerTestCallInterval = " & CheckByte(bytPanelData(525), CByte(thisRow.Item("DiallerTestCallInterval")), ProductOption.DiallerTestCallInterval).ToString() & ", "
                strSQL &= "DiallerTimeTillNextTestCall = " & CheckByte(bytPanelData(527), CByte(thisRow.Item("DiallerTimeTillNextTestCall")), ProductOption.DiallerTimeTillNextTestCall).ToString() & ", "
                strSQL &= "DiallerDiallingMethod = " & CheckByte(bytPanelData(529), CByte(thisRow.Item("DiallerDiallingMethod")), ProductOption.DiallerDiallingMethod).ToString() & ", "

                strSQL &= "DiallerDisable = " & CheckBoolean((bytPanelData(531) And &H1US) <> 0, CBool(thisRow.Item("DiallerDisable")), ProductOption.DiallerDisable).ToString() & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckBoolean((bytPanelData(533) And &H2US) <> 0, CBool(thisRow.Item("DiallerDialWithDialTone")), ProductOption.DiallerDialWithDialTone).ToString() & ", "

                strSQL &= "DiallerReportOpenClose = " & CheckBoolean((bytPanelData(535) And &H1US) <> 0, CBool(thisRow.Item("DiallerReportOpenClose")), ProductOption.DiallerReportOpenClose).ToString() & ", "
                ' spare &H2us
                ' spare &H4us
                ' spare &H8us
                strSQL &= "DiallerReportForcedOpening = " & CheckBoolean((bytPanelData(535) And &H10US) <> 0, CBool(thisRow.Item("DiallerReportForcedOpening")), ProductOption.DiallerReportForcedOpening).ToString() & ", "
                strSQL &= "DiallerReportSupervision = " & CheckBoolean((bytPanelData(535) And &H20US) <> 0, CBool(thisRow.Item("DiallerReportSupervision")), ProductOption.DiallerReportSupervision).ToString() & ", "

                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckBoolean((bytPanelData(537) And &H10US) <> 0, CBool(thisRow.Item("DiallerEnableLineFaultMonitor")), ProductOption.DiallerEnableLineFaultMonitor).ToString() & ", "

                ' spare &H2us
                strSQL &= "DiallerEnableRemoteUpDownload = " & CheckBoolean((bytPanelData(539) And &H1US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteUpDownload")), ProductOption.DiallerEnableRemoteUpDownload).ToString() & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckBoolean((bytPanelData(539) And &H4US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteArming")), ProductOption.DiallerEnableRemoteArming).ToString() & ", "
                ' spare &H10us
                ' spare &H20us
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckBoolean((bytPanelData(539) And &H8US) <> 0, CBool(thisRow.Item("DiallerEnableRemoteDisarming")), ProductOption.DiallerEnableRemoteDisarming).ToString() & ", "
                ' spare 128

                strSQL &= "DiallerRingsRequired = " & CheckByte(bytPanelData(541), CByte(thisRow.Item("DiallerRingsRequired")), ProductOption.DiallerRingsRequired).ToString()

                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                lstSQLStatements.Add(strSQL)
            Else
                blnError = True
            End If

            ' Same single execution and error reporting as version 1.
            If clsDatabase.ExecuteSQLUpdateStatement(lstSQLStatements) = False Then
                blnError = True
            End If


            If ((blnError = True)) Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            blnError = True
        End Try
    End Sub
#End Region

#Region "Decode Events/Time Data"

    ''' <summary>
    ''' Writes the 20 event rows from the event records. Each record is 3 bytes: a data byte, then a
    ''' minute stamp high byte first. Rows past the stored count are blanked. Relies on
    ''' setEventsTime having set the count, the panel timer and the PC time for this transfer;
    ''' without it the fields keep their earlier values.
    ''' </summary>
    Private Sub DecodeEventsData(ByVal CustomerProductDetails As clsCustomer, ByVal bytEventsData() As Byte)
        Dim strSQL As String
        Dim blnError As Boolean
        Dim intEvent As Integer
        Dim intData As Byte
        Dim intTime As Integer
        Dim lngDateTime As Long
        Dim strTable As String
        Dim lstSQLStatements As New List(Of String)
        Dim intOffset As Integer
        Dim strCustomerNumber As String

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString
        ' Reading starts at count × 3 and moves back 3 bytes per row, so row 1 gets the record at
        ' the highest offset. With 5 events rows 1 to 5 read offsets 15, 12, 9, 6 and 3; with 20
        ' events row 1 reads 60 to 62 and row 20 reads 3 to 5.
        intOffset = intNumberOfEvents * 3

        strTable = "tblR8_R16Events"
        ' The bound here is 20, so rows 1 to 20 are updated.
        ' AddProductDetailsSQLStatements creates rows 0 to 20 with the same bound, so the two
        ' must change together.
        For intEvent = 1 To 20
            'Convert the data for the event

            ' Get the event data (/100 & 12 gives the event number)
            If intEvent <= intNumberOfEvents Then
                intData = bytEventsData(intOffset)

                ' Stamp is high byte × 256 + low byte; 256 is an Integer literal, so the Byte
                ' values don't overflow.
                intTime = (bytEventsData(intOffset + 1) * 256 + bytEventsData(intOffset + 2))
                ' A stamp larger than the current timer reading is treated as coming from before
                ' the 16-bit counter rolled over, so 65536 is taken from it before the subtraction.
                ' For example, a timer of 10 and a stamp of 65530 give an event 16 minutes ago.
                If intTime > intPanelTimer Then
                    intTime -= 65536
                End If

                ' The result is how many minutes before the timer reading the event happened: a
                ' timer of 500 and a stamp of 440 give 60.
                intTime = intPanelTimer - intTime 'Number of minutes ago

                ' 600000000 ticks make one minute (10,000,000 ticks a second), so 60 minutes moves
                ' the time back 36,000,000,000 ticks. The L suffix keeps the product a Long.
                lngDateTime = (dateCurrentTime.Ticks - (intTime * 600000000L))

                ' Steps back to the previous record.
                intOffset -= 3
            Else
                ' Rows beyond the count get time 0 and data &HFF, so no event from an earlier
                ' upload survives in them.
                lngDateTime = 0
                intData = &HFFUS
            End If

            strSQL = "UPDATE " & strTable & " SET "
            ' The tick count is stored as quoted text, not as a date value.
            strSQL &= "EventTime = '" & lngDateTime.ToString() & "', "
            strSQL &= "EventData = " & intData.ToString
            strSQL &= " WHERE CustomerID = " & strCustomerNumber & " AND EventNumber = " & intEvent.ToString

            lstSQLStatements.Add(strSQL)
        Next intEvent

        ' All 20 UPDATEs run in one call; a failure shows a message box and nothing is returned to
        ' the caller.
        If clsDatabase.ExecuteSQLUpdateStatement(lstSQLStatements) = False Then
            blnError = True
        End If

        If blnError = True Then
            MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

#End Region

#End Region

End Class
