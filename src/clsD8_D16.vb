' Adapts the D8 and D16 product models to the ILorroTix interface, picking every size, address map
' and packet length from the firmware version number in cCustomer.Version. Transfer code asks
' getAddressBlocks for the address ranges of a transmission type, and getTransmitCommand and
' getReceiveCommand for the packet commands to send and to expect in reply.
' MaximumPacketDataLength caps the data carried in each packet. getProductDetailsDisplay builds
' the page container, whose SelectedPageChanged event keeps strCurrentPage current so the same
' page can be shown again after a rebuild. Any page field may be Nothing, so
' UpdateDatabaseFromPages and RefreshFormData touch only the pages that exist.
Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' Fields declared WithEvents let this class attach Handles clauses to their events, as
    ''' SetCurrentPage does for the container's SelectedPageChanged.
    ''' </summary>
    Private WithEvents D8Pages As pageProductDetails2
    Private WithEvents D8MainPage As pageD8_D16MainOptions
    Private D8AuxilaryOutput As pageD8_D16AuxilaryOutput
    Private D8AuxilaryOutputV60 As pageD8_D16AuxilaryOutputV60
    Private WithEvents D8Zones As pageD8_D16Zones3
    Private WithEvents D8Users As pageD8_D16Users
    Private D8Dialler As pageD8_D16Dialler
    Private D8DiallerV100 As pageD8_D16DiallerV100
    Private D8Dialler2 As pageD8_D16Dialler2
    Private D8RemoteOptions As pageD8_D16RemoteOptions
    Private D8AutoTime As pageD8_D16AutoTime
    Private D8Events As pageD8_D16Events
    Private WithEvents D8AccessControl As pageD8_D16AccessControl
    Private WithEvents D8RealTimeClock As pageD8_D16RealTimeClock
    Private WithEvents D8RemoteControl As pageD8_D16RemoteControl

    Private WithEvents CommunicationLinkMenu As ContextMenuStrip
    Private blnUploadCompleted As Boolean
    ''' <summary>
    ''' Set to the PC clock at the same moment setEventsTime decodes the panel's time bytes.
    ''' </summary>
    Private dateCurrentTime As Date
    Private datePanelTime As Date
    ''' <summary>
    ''' Holds the three-byte timer value decoded for versions below 50; datePanelTime is used
    ''' instead from version 50 up.
    ''' </summary>
    Private intPanelTimer As Integer
    Private strCurrentPage As String
    Private intEventsPage As Integer
    Private blnVerifyClientCode As Boolean
    ''' <summary>
    ''' Must be assigned before getAddressBlocks is asked for DownloadKeypadString, because its
    ''' length sets the end of that range.
    ''' </summary>
    Private bytKeypadData As Byte()

    ''' <summary>
    ''' Sizes are grouped by the version band they serve; the V4, V5 and V8 suffixes line up with
    ''' the thresholds 50 and 80 used in the properties below.
    ''' </summary>
    Private Const MAX_PACKET_DATA_LENGTH_V4 As Integer = 52
    Private Const D8_EEPROM_LENGTH_V4 As Integer = 248

    Private Const MAX_PACKET_DATA_LENGTH_V5 As Integer = 124
    Private Const MAX_PACKET_DATA_LENGTH_V8 As Integer = 60
    Private Const D8_EEPROM_LENGTH_V5 As Integer = 439
    Private Const D8_EEPROM_LENGTH_V55 As Integer = 475

    Private Const EVENT_DATA_LENGTH_V4 As Integer = 200
    Private Const EVENT_DATA_LENGTH_V5 As Integer = 480
    Private Const STATUS_DATA_LENGTH_V56 As Integer = 543

    ''' <summary>
    ''' Returned through the interface along with the two database version parts, so callers can
    ''' compare them against stored values.
    ''' </summary>
    Private Const LATEST_VERSION As Integer = 110
    Private Const DATABASE_VERSION_MSB As Integer = 6
    Private Const DATABASE_VERSION_LSB As Integer = 0

    Public Event RequestCloseProductPages As ILorroTix.RequestCloseProductPagesEventHandler Implements ILorroTix.RequestCloseProductPages
    ''' <summary>
    ''' Declared Private but still satisfies the interface event, so code outside can handle it only
    ''' through an ILorroTix reference.
    ''' </summary>
    Private Event RequestHangUp As ILorroTix.RequestHangupEventHandler Implements ILorroTix.RequestHangup
    Public Event RequestUpDownload As ILorroTix.RequestUpDownloadEventHandler Implements ILorroTix.RequestUpDownload

    Friend ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            Return blnVerifyClientCode
        End Get
    End Property

    ''' <summary>
    ''' Always True for this product, whatever the version.
    ''' </summary>
    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Reads the DiallerAccountNumber1 column of tblD8_D16Dialler for the current customer.
    ''' </summary>
    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            Return LorroTix.getClientAccountNumber(cCustomer.CustomerID, "tblD8_D16Dialler", "DiallerAccountNumber1")
        End Get
    End Property

    ''' <summary>
    ''' Thresholds are checked from highest down, so version 80 and above gets 60, versions 50 to 79
    ''' get 124, and anything lower gets 52; the newest band therefore gets a smaller packet than
    ''' the band before it.
    ''' </summary>
    Friend ReadOnly Property MaximumPacketDataLength() As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            If cCustomer.Version >= 80 Then
                Return MAX_PACKET_DATA_LENGTH_V8
            ElseIf cCustomer.Version >= 50 Then
                Return MAX_PACKET_DATA_LENGTH_V5
            Else
                Return MAX_PACKET_DATA_LENGTH_V4
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses the same version bands as getAddressBlocks; from version 50 up, the number returned
    ''' equals the end value of that band's Upload range, for example 547 for a version of 85.
    ''' </summary>
    Friend ReadOnly Property PanelDataSize() As Integer
        Get
            If cCustomer.Version >= 100 Then
                Return 797
            ElseIf cCustomer.Version >= 80 Then
                Return 547
            ElseIf cCustomer.Version >= 60 Then
                Return 531
            ElseIf cCustomer.Version >= 55 Then
                Return D8_EEPROM_LENGTH_V55
            ElseIf cCustomer.Version >= 50 Then
                Return D8_EEPROM_LENGTH_V5
            Else
                Return D8_EEPROM_LENGTH_V4
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only two sizes exist: 480 for version 50 and above, 200 below.
    ''' </summary>
    Private ReadOnly Property PanelEventsDataSize() As Integer
        Get
            If cCustomer.Version >= 50 Then
                Return EVENT_DATA_LENGTH_V5
            Else
                Return EVENT_DATA_LENGTH_V4
            End If
        End Get
    End Property

    Public ReadOnly Property LatestVersion() As Integer Implements ILorroTix.LatestVersion
        Get
            Return LATEST_VERSION
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionMSB() As Integer Implements ILorroTix.DatabaseVersionMSB
        Get
            Return DATABASE_VERSION_MSB
        End Get
    End Property

    Public ReadOnly Property DatabaseVersionLSB() As Integer Implements ILorroTix.DatabaseVersionLSB
        Get
            Return DATABASE_VERSION_LSB
        End Get
    End Property

    Public Property UploadCompleted() As Boolean Implements ILorroTix.UploadCompleted
        Get
            Return blnUploadCompleted
        End Get
        Set(ByVal value As Boolean)
            blnUploadCompleted = value
        End Set
    End Property

    ''' <summary>
    ''' Has only a Case Else, so the ValueType is ignored and the caller's DefaultValue is always
    ''' returned.
    ''' </summary>
    Public Function getValue(ByVal ValueType As ILorroTix.ValueTypes, ByVal DefaultValue As Object) As Object Implements ILorroTix.getValue
        Select Case ValueType
            Case Else
                Return DefaultValue
        End Select
    End Function

    ''' <summary>
    ''' Clears the changed flags that CheckData keeps under the key 1688.
    ''' </summary>
    Friend Sub ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        CheckData.ResetItemsChanged(1688)
    End Sub

    ''' <summary>
    ''' Runs whenever the container changes page; getProductDetailsDisplay reads the stored name
    ''' back when asked for the CurrentPage.
    ''' </summary>
    Private Sub SetCurrentPage(ByVal SelectedPage As String) Handles D8Pages.SelectedPageChanged
        strCurrentPage = SelectedPage
    End Sub

    ''' <summary>
    ''' Builds a fresh list each call from the customer passed in, not from cCustomer, so it can
    ''' describe any customer's product. A type that a band does not list gives an empty list, as
    ''' happens for UploadPanelStatus and DownloadKeypadString below version 55 and for DownloadTime
    ''' below version 50.
    ''' </summary>
    Friend Function getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal TransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Dim AddressBlocks As New List(Of AddressRange)

        ' Bands are tested from the newest version down, so only the first matching band applies;
        ' a version of 85 takes the 80 band and a Download gets the two blocks starting at 0 and
        ' at 33.
        If CustomerProductDetails.Version >= 100 Then
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    ' Download is split into two blocks with a gap between them, while Upload
                    ' below covers the whole panel image as one block.
                    AddressBlocks.Add(New AddressRange(0, 31))
                    AddressBlocks.Add(New AddressRange(33, 788))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, 797))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(792, 796))
                Case LorroTix.TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(792, 797))
                Case LorroTix.TransmissionTypes.UploadPanelStatus
                    AddressBlocks.Add(New AddressRange(512, 549))
                Case LorroTix.TransmissionTypes.DownloadKeypadString
                    ' Throws if bytKeypadData has not been assigned, since GetLength is called on
                    ' it.
                    AddressBlocks.Add(New AddressRange(0, bytKeypadData.GetLength(0) - 1))
            End Select
        ElseIf CustomerProductDetails.Version >= 80 Then
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, 30))
                    AddressBlocks.Add(New AddressRange(33, 541))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, 547))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(542, 546))
                Case LorroTix.TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(542, 547))
                Case LorroTix.TransmissionTypes.UploadPanelStatus
                    AddressBlocks.Add(New AddressRange(512, 549))
                Case LorroTix.TransmissionTypes.DownloadKeypadString
                    AddressBlocks.Add(New AddressRange(0, bytKeypadData.GetLength(0) - 1))
            End Select
        ElseIf CustomerProductDetails.Version >= 60 Then
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, 30))
                    AddressBlocks.Add(New AddressRange(33, 525))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, 531))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(526, 530))
                Case LorroTix.TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(526, 531))
                Case LorroTix.TransmissionTypes.UploadPanelStatus
                    AddressBlocks.Add(New AddressRange(512, STATUS_DATA_LENGTH_V56))
                Case LorroTix.TransmissionTypes.DownloadKeypadString
                    AddressBlocks.Add(New AddressRange(0, bytKeypadData.GetLength(0) - 1))
            End Select
        ElseIf CustomerProductDetails.Version >= 55 Then
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, 25))
                    AddressBlocks.Add(New AddressRange(33, 467))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, D8_EEPROM_LENGTH_V55))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(468, 472))
                Case LorroTix.TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(468, 473))
                Case LorroTix.TransmissionTypes.UploadPanelStatus
                    AddressBlocks.Add(New AddressRange(512, STATUS_DATA_LENGTH_V56))
                Case LorroTix.TransmissionTypes.DownloadKeypadString
                    AddressBlocks.Add(New AddressRange(0, bytKeypadData.GetLength(0) - 1))
            End Select
        ElseIf CustomerProductDetails.Version >= 50 Then
            ' This band has no UploadPanelStatus or keypad case, so those requests return no
            ' blocks.
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, 25))
                    AddressBlocks.Add(New AddressRange(33, 431))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, D8_EEPROM_LENGTH_V5))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, PanelEventsDataSize))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(432, 436))
                Case LorroTix.TransmissionTypes.DownloadTime
                    AddressBlocks.Add(New AddressRange(432, 437))
            End Select
        Else
            ' Below version 50 the events block uses the V4 length directly, and the gap in
            ' Download lies between 15 and 25 rather than before 33.
            Select Case TransmissionType
                Case LorroTix.TransmissionTypes.Download
                    AddressBlocks.Add(New AddressRange(0, 15))
                    AddressBlocks.Add(New AddressRange(25, 247))
                Case LorroTix.TransmissionTypes.Upload
                    AddressBlocks.Add(New AddressRange(0, 247))
                Case LorroTix.TransmissionTypes.UploadEvents
                    AddressBlocks.Add(New AddressRange(0, EVENT_DATA_LENGTH_V4))
                Case LorroTix.TransmissionTypes.UploadEventsTime
                    AddressBlocks.Add(New AddressRange(22, 24))
            End Select
        End If

        Return AddressBlocks
    End Function

    ''' <summary>
    ''' Pairs with getReceiveCommand: a Download sends EepromData and expects RequestEepromData
    ''' back, while Upload and UploadEventsTime send RequestEepromData and expect EepromData. Every
    ''' other type, including DownloadTime, falls to Ack in both functions.
    ''' </summary>
    Friend Function getTransmitCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getTransmitCommand
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download
                Return clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.Upload
                Return clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.UploadEvents
                Return clsPacket.PacketCommands.RequestEventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime
                Return clsPacket.PacketCommands.RequestEepromData
            Case Else
                Return clsPacket.PacketCommands.Ack
        End Select
    End Function

    Friend Function getReceiveCommand(ByVal intTransmissionType As LorroTix.TransmissionTypes) As clsPacket.PacketCommands Implements ILorroTix.getReceiveCommand
        Select Case intTransmissionType
            Case LorroTix.TransmissionTypes.Download
                Return clsPacket.PacketCommands.RequestEepromData
            Case LorroTix.TransmissionTypes.Upload
                Return clsPacket.PacketCommands.EepromData
            Case LorroTix.TransmissionTypes.UploadEvents
                Return clsPacket.PacketCommands.EventsData
            Case LorroTix.TransmissionTypes.UploadEventsTime
                Return clsPacket.PacketCommands.EepromData
            Case Else
                Return clsPacket.PacketCommands.Ack
        End Select
    End Function

    ''' <summary>
    ''' Expects at least three bytes below version 50 and at least five from version 50 up, in the
    ''' order read below.
    ''' </summary>
    Private Sub setEventsTime(ByVal bytTimeData() As Byte)
        dateCurrentTime = Date.Now

        If cCustomer.Version < 50 Then
            ' The top bit of the first byte is masked off, leaving a 23-bit count; bytes of 129, 2
            ' and 3 give 1 * 65536 + 2 * 256 + 3 = 66051.
            intPanelTimer = (bytTimeData(0) And 127) * 65536 + bytTimeData(1) * 256 + bytTimeData(2)
        Else
            Dim bytHours As Integer
            Dim bytMinutes As Integer
            Dim bytDays As Integer
            Dim bytMonths As Integer
            Dim intYears As Integer

            bytMinutes = bytTimeData(0)
            bytHours = bytTimeData(1)
            bytDays = bytTimeData(2)
            bytMonths = bytTimeData(3)
            intYears = bytTimeData(4) + 2000

            ' The Date constructor throws for a zero day or month, so a blank clock is raised to
            ' the first day of January rather than failing.
            If bytDays = 0 Then bytDays = 1
            If bytMonths = 0 Then bytMonths = 1

            ' Seconds are always zero because the panel bytes carry only minutes and coarser
            ' fields; a year byte is an offset added to 2000.
            datePanelTime = New Date(intYears, bytMonths, bytDays, bytHours, bytMinutes, 0)
        End If
    End Sub

    ''' <summary>
    ''' Copies each existing page's edits into the database; pages never created stay Nothing and
    ''' are skipped.
    ''' </summary>
    Friend Sub UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages

        If D8MainPage IsNot Nothing Then D8MainPage.SaveFormData()
        If D8AuxilaryOutput IsNot Nothing Then D8AuxilaryOutput.SaveFormData()
        If D8AuxilaryOutputV60 IsNot Nothing Then D8AuxilaryOutputV60.SaveFormData()
        If D8Users IsNot Nothing Then D8Users.SaveFormData()
        If D8Zones IsNot Nothing Then D8Zones.SaveFormData()
        If D8Dialler IsNot Nothing Then D8Dialler.SaveFormData()
        If D8DiallerV100 IsNot Nothing Then D8DiallerV100.SaveFormData()
        If D8Dialler2 IsNot Nothing Then D8Dialler2.SaveFormData()
        If D8AccessControl IsNot Nothing Then D8AccessControl.SaveFormData()
        If D8AutoTime IsNot Nothing Then D8AutoTime.SaveFormData()
        If D8RemoteOptions IsNot Nothing Then D8RemoteOptions.SaveFormData()
        If D8RealTimeClock IsNot Nothing Then D8RealTimeClock.SaveFormData()

    End Sub

    ''' <summary>
    ''' Reloads every existing page from the database, including the events page, which has no save
    ''' step above.
    ''' </summary>
    Friend Sub RefreshFormData() Implements ILorroTix.RefreshFormData

        If D8MainPage IsNot Nothing Then D8MainPage.RefreshFormData()
        If D8AuxilaryOutput IsNot Nothing Then D8AuxilaryOutput.RefreshFormData()
        If D8AuxilaryOutputV60 IsNot Nothing Then D8AuxilaryOutputV60.RefreshFormData()
        If D8Users IsNot Nothing Then D8Users.RefreshFormData()
        If D8Zones IsNot Nothing Then D8Zones.RefreshFormData()
        If D8Dialler IsNot Nothing Then D8Dialler.RefreshFormData()
        If D8DiallerV100 IsNot Nothing Then D8DiallerV100.RefreshFormData()
        If D8Dialler2 IsNot Nothing Then D8Dialler2.RefreshFormData()
        If D8AccessControl IsNot Nothing Then D8AccessControl.RefreshFormData()
        If D8AutoTime IsNot Nothing Then D8AutoTime.RefreshFormData()
        If D8RealTimeClock IsNot Nothing Then D8RealTimeClock.RefreshFormData()
        If D8RemoteOptions IsNot Nothing Then D8RemoteOptions.RefreshFormData()
        If D8Events IsNot Nothing Then D8Events.RefreshFormData()

    End Sub

    ''' <summary>
    ''' Rebuilds the page container on each call and returns it for the caller to host.
    ''' </summary>
    Friend Function getProductDetailsDisplay(ByVal DataForm As LorroTix.PagesToShow) As Control Implements ILorroTix.getProductDetailsDisplay
        ' An earlier container is closed first so its pages do not stay open beside the new one.
        If D8Pages IsNot Nothing Then CloseProductForms()

        D8Pages = New pageProductDetails2

        setCommunicationLinkOptions()

        'set nodes
        setNodes(D8Pages)

        ' Only the D16 model is tested; every other model takes the D8 logo and name. Versions
        ' below 50 get the older logo in both cases.
        If cCustomer.ProductModel = LorroTix.ProductModels.D16 Then
            If cCustomer.Version < 50 Then
                D8Pages.picLogo.Image = My.Resources.D16LogoSmall9x36
            Else
                D8Pages.picLogo.Image = My.Resources.D16x_LogoSmall83x36
            End If
            D8Pages.lblProductName.Text = My.Resources.clsD8_D16Text.D16AlarmPanel
        Else
            If cCustomer.Version < 50 Then
                D8Pages.picLogo.Image = My.Resources.D8LogoSmall99x35
            Else
                D8Pages.picLogo.Image = My.Resources.D8xLogoSmall83x36
            End If
            D8Pages.lblProductName.Text = My.Resources.clsD8_D16Text.D8AlarmPanel
        End If

        ' The version number is stored as tenths, so a version of 55 shows as 5.5 and 100 as 10.0.
        D8Pages.lblProductVersion.Text = My.Resources.clsD8_D16Text.Version & " " & CSng(cCustomer.Version / 10.0).ToString("F1")
        D8Pages.ShowHangupButton = cCustomer.Connected

        ' Any other DataForm value leaves the container on whatever page it selects by default.
        Select Case DataForm
            Case LorroTix.PagesToShow.FirstPage
                D8Pages.SelectedPage = "Main"
            Case LorroTix.PagesToShow.CurrentPage
                ' Restores the page last reported by SetCurrentPage, so a rebuild returns the user
                ' to where they were.
                D8Pages.SelectedPage = strCurrentPage
            Case LorroTix.PagesToShow.EventsPage
                D8Pages.SelectedPage = "Events"
        End Select

        Return D8Pages
    End Function

End Class
