''' <summary>
''' Adapts one alarm panel model to the shared ILorroTix interface by keeping its settings in seven
''' database tables keyed by CustomerID, showing them on a set of editor pages, and converting them
''' to and from the panel's flat EEPROM byte image. EncodeData reads every table and packs each
''' setting at a fixed byte offset. DecodeDataV1 reverses the same layout, passes each value through
''' CheckData with the stored value, and collects UPDATE statements that run together at the end.
''' From version 15 on, both shift the radio block and the trailing bytes ten places later.
''' getProductDetailsDisplay builds the container and pages, and the WithEvents fields route close,
''' hang-up, default and up/download requests back here, where they are handled and re-raised as
''' interface events. The ProductOption enum gives each setting a contiguous index that the codec
''' reaches by arithmetic, so its member order is part of the format.
''' </summary>
Friend Class clsD24
    Implements ILorroTix

    Public Enum D24Page
        Main
        Zones
        Users
        Radio
        Outputs
        Dialler
        ContactIDMapping
        Events
    End Enum

    ''' <summary>
    ''' Indexes every setting for CheckData change tracking, with members counting up from 0 in
    ''' declaration order. The codec reaches numbered members by arithmetic, such as Zone1Area1 + i
    ''' - 1 and UserCode1 + i - 1. RetrieveOutputLockExclude adds 1 and 2 to each AlarmOutput member
    ''' to reach its Lockout and Exclude. Every numbered run must therefore stay contiguous, and
    ''' each triple must stay in AlarmOutput, Lockout, Exclude order. Inserting a member inside a
    ''' block shifts every later index.
    ''' </summary>
    Public Enum ProductOption
        MainEntryDelay
        MainExitDelay
        Area1EntryDelay
        Area2EntryDelay
        Area3EntryDelay
        Area1ExitDelay
        Area2ExitDelay
        Area3ExitDelay
        AlarmSpecialTimer1
        SystemKeyswitchAlarmOutput
        SystemKeyswitchLockout
        SystemKeyswitchExclude
        TamperExternalAlarmOutput
        TamperExternalLockout
        TamperExternalExclude
        PowerSupplyVoltageLowAlarmOutput
        PowerSupplyVoltageLowLockout
        PowerSupplyVoltageLowExclude
        PowerZoneVoltageLowAlarmOutput
        PowerZoneVoltageLowLockout
        PowerZoneVoltageLowExclude
        TamperPanelAlarmOutput
        TamperPanelLockout
        TamperPanelExclude
        PowerMainsFailAlarmOutput
        PowerMainsFailLockout
        PowerMainsFailExclude
        PowerBatteryLowAlarmOutput
        PowerBatteryLowLockout
        PowerBatteryLowExclude
        SystemPhoneLineFailAlarmOutput
        SystemPhoneLineFailLockout
        SystemPhoneLineFailExclude
        SystemBusFailAlarmOutput
        SystemBusFailLockout
        SystemBusFailExclude
        SystemPanelFailAlarmOutput
        SystemPanelFailLockout
        SystemPanelFailExclude
        SystemDuressAlarmAlarmOutput
        SystemDuressAlarmLockout
        SystemDuressAlarmExclude
        SystemPanicAlarmAlarmOutput
        SystemPanicAlarmLockout
        SystemPanicAlarmExclude
        SystemMedicalAlarmAlarmOutput
        SystemMedicalAlarmLockout
        SystemMedicalAlarmExclude
        SystemSupervisionFailAlarmOutput
        SystemSupervisionFailLockout
        SystemSupervisionFailExclude
        SystemCodeAlarmAlarmOutput
        SystemCodeAlarmLockout
        SystemCodeAlarmExclude
        PowerRadioDeviceBatteryLowAlarmOutput
        PowerRadioDeviceBatteryLowLockout
        PowerRadioDeviceBatteryLowExclude
        PowerRadioKeyBatteryLowAlarmOutput
        PowerRadioKeyBatteryLowLockout
        PowerRadioKeyBatteryLowExclude
        TamperRadioAlarmOutput
        TamperRadioLockout
        TamperRadioExclude
        TamperZonesAlarmOutput
        TamperZonesLockout
        TamperZonesExclude
        SystemRadioAuxAlarmOutput
        SystemRadioAuxLockout
        SystemRadioAuxExclude
        SirenResetTime
        KeyswitchUnrestricted
        ChirpSirenOnKSArm
        NoAutoExclude
        EntryBeeps
        DisableZoneTamper
        AUX1ArmedOutput
        ZoneWarning
        CodeRetryLimit
        DuressPrefixNo
        MedicalDelay
        EnableTwoButton
        ShortcutArming
        ShortcutExclude
        TimerPulseDelay
        TimerPulseDuration
        EnableDialler
        EnableRadio
        EnableOutputExpander
        RadioSupervisionTime
        UserCode1
        UserCode2
        UserCode3
        UserCode4
        UserCode5
        UserCode6
        UserCode7
        UserCode8
        UserCode9
        UserCode10
        UserCode11
        UserCode12
        UserCode13
        UserCode14
        UserCode15
        UserCode16
        UserCode17
        UserCode18
        UserCode19
        UserCode20
        UserCode21
        UserCode22
        UserCode23
        UserCode24
        UserCode25
        UserCode26
        UserCode27
        UserCode28
        UserCode29
        UserCode30
        ''' <summary>
        ''' Placed right after UserCode30, so UserCode1 + 30 lands here. DecodeDataV1 reaches this
        ''' index when it processes its 31st user row, which is the installer.
        ''' </summary>
        InstallerCode
        UserCodeType1
        UserCodeType2
        UserCodeType3
        UserCodeType4
        UserCodeType5
        UserCodeType6
        UserCodeType7
        UserCodeType8
        UserCodeType9
        UserCodeType10
        UserCodeType11
        UserCodeType12
        UserCodeType13
        UserCodeType14
        UserCodeType15
        UserCodeType16
        UserCodeType17
        UserCodeType18
        UserCodeType19
        UserCodeType20
        UserCodeType21
        UserCodeType22
        UserCodeType23
        UserCodeType24
        UserCodeType25
        UserCodeType26
        UserCodeType27
        UserCodeType28
        UserCodeType29
        UserCodeType30
        Zone1SensitivityLevel
        Zone2SensitivityLevel
        Zone3SensitivityLevel
        Zone4SensitivityLevel
        Zone5SensitivityLevel
        Zone6SensitivityLevel
        Zone7SensitivityLevel
        Zone8SensitivityLevel
        Zone9SensitivityLevel
        Zone10SensitivityLevel
        Zone11SensitivityLevel
        Zone12SensitivityLevel
        Zone13SensitivityLevel
        Zone14SensitivityLevel
        Zone15SensitivityLevel
        Zone16SensitivityLevel
        Zone17SensitivityLevel
        Zone18SensitivityLevel
        Zone19SensitivityLevel
        Zone20SensitivityLevel
        Zone21SensitivityLevel
        Zone22SensitivityLevel
        Zone23SensitivityLevel
        Zone24SensitivityLevel
        Zone1VibrationSensitivity
        Zone2VibrationSensitivity
        Zone3VibrationSensitivity
        Zone4VibrationSensitivity
        Zone5VibrationSensitivity
        Zone6VibrationSensitivity
        Zone7VibrationSensitivity
        Zone8VibrationSensitivity
        Zone9VibrationSensitivity
        Zone10VibrationSensitivity
        Zone11VibrationSensitivity
        Zone12VibrationSensitivity
        Zone13VibrationSensitivity
        Zone14VibrationSensitivity
        Zone15VibrationSensitivity
        Zone16VibrationSensitivity
        Zone17VibrationSensitivity
        Zone18VibrationSensitivity
        Zone19VibrationSensitivity
        Zone20VibrationSensitivity
        Zone21VibrationSensitivity
        Zone22VibrationSensitivity
        Zone23VibrationSensitivity
        Zone24VibrationSensitivity
        Zone1TwoTrigger
        Zone2TwoTrigger
        Zone3TwoTrigger
        Zone4TwoTrigger
        Zone5TwoTrigger
        Zone6TwoTrigger
        Zone7TwoTrigger
        Zone8TwoTrigger
        Zone9TwoTrigger
        Zone10TwoTrigger
        Zone11TwoTrigger
        Zone12TwoTrigger
        Zone13TwoTrigger
        Zone14TwoTrigger
        Zone15TwoTrigger
        Zone16TwoTrigger
        Zone17TwoTrigger
        Zone18TwoTrigger
        Zone19TwoTrigger
        Zone20TwoTrigger
        Zone21TwoTrigger
        Zone22TwoTrigger
        Zone23TwoTrigger
        Zone24TwoTrigger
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
        Zone17EntryDelayType
        Zone18EntryDelayType
        Zone19EntryDelayType
        Zone20EntryDelayType
        Zone21EntryDelayType
        Zone22EntryDelayType
        Zone23EntryDelayType
        Zone24EntryDelayType
        Zone1Area1
        Zone2Area1
        Zone3Area1
        Zone4Area1
        Zone5Area1
        Zone6Area1
        Zone7Area1
        Zone8Area1
        Zone9Area1
        Zone10Area1
        Zone11Area1
        Zone12Area1
        Zone13Area1
        Zone14Area1
        Zone15Area1
        Zone16Area1
        Zone17Area1
        Zone18Area1
        Zone19Area1
        Zone20Area1
        Zone21Area1
        Zone22Area1
        Zone23Area1
        Zone24Area1
        Zone1Area2
        Zone2Area2
        Zone3Area2
        Zone4Area2
        Zone5Area2
        Zone6Area2
        Zone7Area2
        Zone8Area2
        Zone9Area2
        Zone10Area2
        Zone11Area2
        Zone12Area2
        Zone13Area2
        Zone14Area2
        Zone15Area2
        Zone16Area2
        Zone17Area2
        Zone18Area2
        Zone19Area2
        Zone20Area2
        Zone21Area2
        Zone22Area2
        Zone23Area2
        Zone24Area2
        Zone1Area3
        Zone2Area3
        Zone3Area3
        Zone4Area3
        Zone5Area3
        Zone6Area3
        Zone7Area3
        Zone8Area3
        Zone9Area3
        Zone10Area3
        Zone11Area3
        Zone12Area3
        Zone13Area3
        Zone14Area3
        Zone15Area3
        Zone16Area3
        Zone17Area3
        Zone18Area3
        Zone19Area3
        Zone20Area3
        Zone21Area3
        Zone22Area3
        Zone23Area3
        Zone24Area3
        Zone1DisarmOutput
        Zone2DisarmOutput
        Zone3DisarmOutput
        Zone4DisarmOutput
        Zone5DisarmOutput
        Zone6DisarmOutput
        Zone7DisarmOutput
        Zone8DisarmOutput
        Zone9DisarmOutput
        Zone10DisarmOutput
        Zone11DisarmOutput
        Zone12DisarmOutput
        Zone13DisarmOutput
        Zone14DisarmOutput
        Zone15DisarmOutput
        Zone16DisarmOutput
        Zone17DisarmOutput
        Zone18DisarmOutput
        Zone19DisarmOutput
        Zone20DisarmOutput
        Zone21DisarmOutput
        Zone22DisarmOutput
        Zone23DisarmOutput
        Zone24DisarmOutput
        Zone1Monitor1
        Zone2Monitor1
        Zone3Monitor1
        Zone4Monitor1
        Zone5Monitor1
        Zone6Monitor1
        Zone7Monitor1
        Zone8Monitor1
        Zone9Monitor1
        Zone10Monitor1
        Zone11Monitor1
        Zone12Monitor1
        Zone13Monitor1
        Zone14Monitor1
        Zone15Monitor1
        Zone16Monitor1
        Zone17Monitor1
        Zone18Monitor1
        Zone19Monitor1
        Zone20Monitor1
        Zone21Monitor1
        Zone22Monitor1
        Zone23Monitor1
        Zone24Monitor1
        Zone1Monitor2
        Zone2Monitor2
        Zone3Monitor2
        Zone4Monitor2
        Zone5Monitor2
        Zone6Monitor2
        Zone7Monitor2
        Zone8Monitor2
        Zone9Monitor2
        Zone10Monitor2
        Zone11Monitor2
        Zone12Monitor2
        Zone13Monitor2
        Zone14Monitor2
        Zone15Monitor2
        Zone16Monitor2
        Zone17Monitor2
        Zone18Monitor2
        Zone19Monitor2
        Zone20Monitor2
        Zone21Monitor2
        Zone22Monitor2
        Zone23Monitor2
        Zone24Monitor2
        Zone1MonitorOutput
        Zone2MonitorOutput
        Zone3MonitorOutput
        Zone4MonitorOutput
        Zone5MonitorOutput
        Zone6MonitorOutput
        Zone7MonitorOutput
        Zone8MonitorOutput
        Zone9MonitorOutput
        Zone10MonitorOutput
        Zone11MonitorOutput
        Zone12MonitorOutput
        Zone13MonitorOutput
        Zone14MonitorOutput
        Zone15MonitorOutput
        Zone16MonitorOutput
        Zone17MonitorOutput
        Zone18MonitorOutput
        Zone19MonitorOutput
        Zone20MonitorOutput
        Zone21MonitorOutput
        Zone22MonitorOutput
        Zone23MonitorOutput
        Zone24MonitorOutput
        Zone1NoExitDelay
        Zone2NoExitDelay
        Zone3NoExitDelay
        Zone4NoExitDelay
        Zone5NoExitDelay
        Zone6NoExitDelay
        Zone7NoExitDelay
        Zone8NoExitDelay
        Zone9NoExitDelay
        Zone10NoExitDelay
        Zone11NoExitDelay
        Zone12NoExitDelay
        Zone13NoExitDelay
        Zone14NoExitDelay
        Zone15NoExitDelay
        Zone16NoExitDelay
        Zone17NoExitDelay
        Zone18NoExitDelay
        Zone19NoExitDelay
        Zone20NoExitDelay
        Zone21NoExitDelay
        Zone22NoExitDelay
        Zone23NoExitDelay
        Zone24NoExitDelay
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
        Zone17Lockout
        Zone18Lockout
        Zone19Lockout
        Zone20Lockout
        Zone21Lockout
        Zone22Lockout
        Zone23Lockout
        Zone24Lockout
        Zone1Exclude
        Zone2Exclude
        Zone3Exclude
        Zone4Exclude
        Zone5Exclude
        Zone6Exclude
        Zone7Exclude
        Zone8Exclude
        Zone9Exclude
        Zone10Exclude
        Zone11Exclude
        Zone12Exclude
        Zone13Exclude
        Zone14Exclude
        Zone15Exclude
        Zone16Exclude
        Zone17Exclude
        Zone18Exclude
        Zone19Exclude
        Zone20Exclude
        Zone21Exclude
        Zone22Exclude
        Zone23Exclude
        Zone24Exclude
        Zone1ArmOutput
        Zone2ArmOutput
        Zone3ArmOutput
        Zone4ArmOutput
        Zone5ArmOutput
        Zone6ArmOutput
        Zone7ArmOutput
        Zone8ArmOutput
        Zone9ArmOutput
        Zone10ArmOutput
        Zone11ArmOutput
        Zone12ArmOutput
        Zone13ArmOutput
        Zone14ArmOutput
        Zone15ArmOutput
        Zone16ArmOutput
        Zone17ArmOutput
        Zone18ArmOutput
        Zone19ArmOutput
        Zone20ArmOutput
        Zone21ArmOutput
        Zone22ArmOutput
        Zone23ArmOutput
        Zone24ArmOutput
        RadioKeyCode1
        RadioKeyCode2
        RadioKeyCode3
        RadioKeyCode4
        RadioKeyCode5
        RadioKeyCode6
        RadioKeyCode7
        RadioKeyCode8
        RadioDeviceCode1
        RadioDeviceCode2
        RadioDeviceCode3
        RadioDeviceCode4
        RadioDeviceCode5
        RadioDeviceCode6
        RadioDeviceCode7
        RadioDeviceCode8
        RadioKey4Button1
        RadioKey4Button2
        RadioKey4Button3
        RadioKey4Button4
        RadioKey4Button5
        RadioKey4Button6
        RadioKey4Button7
        RadioKey4Button8
        RadioDevice1Restoring
        RadioDevice2Restoring
        RadioDevice3Restoring
        RadioDevice4Restoring
        RadioDevice5Restoring
        RadioDevice6Restoring
        RadioDevice7Restoring
        RadioDevice8Restoring
        RadioDevice1Supervision
        RadioDevice2Supervision
        RadioDevice3Supervision
        RadioDevice4Supervision
        RadioDevice5Supervision
        RadioDevice6Supervision
        RadioDevice7Supervision
        RadioDevice8Supervision
        Output1
        Output2
        Output3
        Output4
        Output5
        Output6
        Output7
        Output8
        Output9
        Output10
        Output11
        Output12
        Output13
        Output14
        Output15
        DiallerPhone1
        DiallerPhone2
        DiallerPhone3
        DiallerPhoneNumberOptions
        DiallerDialType
        DiallerReportingFormat
        DiallerCodeAdministrator
        DiallerCodeArea1
        DiallerCodeArea2
        DiallerCodeArea3
        DiallerAlarmMultipleReport
        DiallerReportProgAccess
        DiallerOpenCloseReport
        DiallerAlarmRestoreReport
        DiallerAlarmMainsFailDelay
        DiallerAlarmAbortDelay
        DiallerTestCallTime
        DiallerEnableCallBack
        DiallerEnableUploadDownload
        DiallerEnableAdminAreaArming
        DiallerEnableArea1Arming
        DiallerEnableArea2Arming
        DiallerEnableArea3Arming
        DiallerEnableAux1Aux2
        DiallerEnableDisarmAll
        DiallerNumberOfRings
        DiallerEnableEasyCall
        DiallerOpenPhoneNumber
        DiallerClosePhoneNumber
        DiallerAlarmAbortZone1
        DiallerAlarmAbortZone2
        DiallerAlarmAbortZone3
        DiallerAlarmAbortZone4
        DiallerAlarmAbortZone5
        DiallerAlarmAbortZone6
        DiallerAlarmAbortZone7
        DiallerAlarmAbortZone8
        DiallerAlarmAbortZone9
        DiallerAlarmAbortZone10
        DiallerAlarmAbortZone11
        DiallerAlarmAbortZone12
        DiallerAlarmAbortZone13
        DiallerAlarmAbortZone14
        DiallerAlarmAbortZone15
        DiallerAlarmAbortZone16
        DiallerAlarmAbortZone17
        DiallerAlarmAbortZone18
        DiallerAlarmAbortZone19
        DiallerAlarmAbortZone20
        DiallerAlarmAbortZone21
        DiallerAlarmAbortZone22
        DiallerAlarmAbortZone23
        DiallerAlarmAbortZone24
        ContactIdZone1
        ContactIdZone2
        ContactIdZone3
        ContactIdZone4
        ContactIdZone5
        ContactIdZone6
        ContactIdZone7
        ContactIdZone8
        ContactIdZone9
        ContactIdZone10
        ContactIdZone11
        ContactIdZone12
        ContactIdZone13
        ContactIdZone14
        ContactIdZone15
        ContactIdZone16
        ContactIdZone17
        ContactIdZone18
        ContactIdZone19
        ContactIdZone20
        ContactIdZone21
        ContactIdZone22
        ContactIdZone23
        ContactIdZone24
        ContactIdSystemKeyswitch
        ContactIdTamperExternal
        ContactIdPowerDCSupplyFail
        ContactIdPowerZoneSupplyFail
        ContactIdTamperPanel
        ContactIdPowerMainsFail
        ContactIdPowerBatteryFail
        ContactIdSystemLineFail
        ContactIdSystemBusFail
        ContactIdSystemPanelFault
        ContactIdSystemDuressAlarm
        ContactIdSystemPanicAlarm
        ContactIdSystemMedicalAlarm
        ContactIdSystemAccessCodeAlarm
        ContactIdPowerRadioDeviceLowBattery
        ContactIdPowerRadioKeyLowBattery
        ContactIdTamperRadio
        ContactIdTamperZone
        ContactIdSystemRadioAux
        ContactIdSystemSupervisionFail
        ''' <summary>
        ''' Not a setting. As the last member, its value equals the number of members before it, so
        ''' it is passed as the item count to CheckData.ResetItemsChanged.
        ''' </summary>
        NumberOfItems
    End Enum

    ''' <summary>
    ''' Container control that hosts the page tree. Because it is WithEvents, each new instance
    ''' assigned in getProductDetailsDisplay is wired to the Handles methods for page changes,
    ''' close, hang-up, defaults and up/download requests.
    ''' </summary>
    Private WithEvents D24Pages As pageProductDetails2

    ''' <summary>
    ''' The editor pages are created together in setNodes and set back to Nothing in
    ''' CloseProductForms. Every method that touches them checks for Nothing first, because they
    ''' exist only while the display is open. D24MainPage and D24Dialler are WithEvents so that
    ''' their reset-to-default requests reach this class.
    ''' </summary>
    Private WithEvents D24MainPage As pageD24Main
    Private D24Zones As pageD24Zones
    Private D24Users As pageD24Users
    Private D24Radio As pageD24Radio
    Private D24Outputs As pageD24Outputs
    Private WithEvents D24Dialler As pageD24Dialler
    Private D24ContactIDMapping As pageD24ContactIDMapping

    Private WithEvents CommunicationLinkMenu As New ContextMenuStrip
    ''' <summary>
    ''' Key of the page last selected in the container, recorded by SetCurrentPage.
    ''' PagesToShow.CurrentPage uses it to reopen the same page after the display is rebuilt. It
    ''' stays Nothing until a page change is reported.
    ''' </summary>
    Private strCurrentPage As String
    ''' <summary>
    ''' Set by InitiateUpdownload from the chosen link option: False for Installation and True for
    ''' both Fax Defeat options. It is read through VerifyClientCode.
    ''' </summary>
    Private blnVerifyClientCode As Boolean
    ''' <summary>
    ''' Decides whether InitiateUpdownload warns before a send to the panel. It is read and written
    ''' through the UploadCompleted property.
    ''' </summary>
    Private blnUploadCompleted As Boolean

    ''' <summary>
    ''' Largest data payload per packet, reported through MaximumPacketDataLength.
    ''' </summary>
    Private Const MAX_PACKET_DATA_LENGTH As Integer = 60
    ''' <summary>
    ''' Byte sizes of the panel image below version 15 and from version 15 on. Their difference of
    ''' 10 is the intVersionOffset that EncodeData and DecodeDataV1 add to the radio block and the
    ''' two trailing bytes.
    ''' </summary>
    Private Const D24_EEPROM_LENGTH_V1_2 As Integer = 464
    Private Const D24_EEPROM_LENGTH_V1_5 As Integer = 474
    ''' <summary>
    ''' Users 1 to 30 are regular codes. User number 99 is the installer row, which both codec loops
    ''' visit straight after user 30.
    ''' </summary>
    Private Const NumberOfUserCodes As Integer = 30
    Private Const InstallerCode As Integer = 99
    ''' <summary>
    ''' Newest product version this class knows. It equals the threshold of 15 that switches the
    ''' image size, the address range and the version offset.
    ''' </summary>
    Private Const LATEST_VERSION As Integer = 15

    Private Const DATABASE_VERSION_MSB As Integer = 1
    Private Const DATABASE_VERSION_LSB As Integer = 0

    ''' <summary>
    ''' Raised from HangUp when the container asks to hang up. RequestUpDownload and
    ''' RequestCloseProductPages are likewise raised only after this class has done its own
    ''' handling.
    ''' </summary>
    Private Event RequestHangUp() Implements ILorroTix.RequestHangup
    Public Event RequestUpDownload(ByVal udlFunction As clsCustomer.TalleLixFunctions) Implements ILorroTix.RequestUpDownload
    Public Event RequestCloseProductPages() Implements ILorroTix.RequestCloseProductPages

    ''' <summary>
    ''' Tells the caller whether the current link needs a client code check. The value comes from
    ''' the last link selection InitiateUpdownload applied while disconnected.
    ''' </summary>
    Friend ReadOnly Property VerifyClientCode() As Boolean Implements ILorroTix.VerifyClientCode
        Get
            Return blnVerifyClientCode
        End Get
    End Property

    Friend ReadOnly Property SendSaveEeprom() As Boolean Implements ILorroTix.SendSaveEeprom
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Looks up the administrator dialler code stored in tblD24Dialler for the current global
    ''' customer, using the shared LorroTix helper.
    ''' </summary>
    Friend ReadOnly Property ClientAccountNumber() As String Implements ILorroTix.ClientAccountNumber
        Get
            Return LorroTix.getClientAccountNumber(Globals.cCustomer.CustomerID, "tblD24Dialler", "DiallerCodeAdministrator")
        End Get
    End Property

    Friend ReadOnly Property MaximumPacketDataLength() As Integer Implements ILorroTix.MaximumPacketDataLength
        Get
            Return MAX_PACKET_DATA_LENGTH
        End Get
    End Property

    ''' <summary>
    ''' Size of the byte image for the current global customer: 464 below version 15 and 474 from 15
    ''' on. EncodeData uses it as the array's upper bound. The highest indexes written, 463 and 473,
    ''' therefore fit in both cases.
    ''' </summary>
    Friend ReadOnly Property PanelDataSize() As Integer
        Get
            If Globals.cCustomer.Version < 15 Then
                Return D24_EEPROM_LENGTH_V1_2
            Else
                Return D24_EEPROM_LENGTH_V1_5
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
        Set(ByVal blnValue As Boolean)
            blnUploadCompleted = blnValue
        End Set
    End Property

    ''' <summary>
    ''' Clears CheckData's changed flags for all ProductOption items, passing NumberOfItems as the
    ''' count.
    ''' </summary>
    Friend Sub ResetProductOptionsChanged() Implements ILorroTix.ResetProductOptionsChanged
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
    End Sub

    ''' <summary>
    ''' Records the key of each page the user selects, for later use by PagesToShow.CurrentPage.
    ''' </summary>
    Private Sub SetCurrentPage(ByVal SelectedPage As String) Handles D24Pages.SelectedPageChanged
        strCurrentPage = SelectedPage
    End Sub
    ''' <summary>
    ''' The Select has no cases, so no ValueType is handled here and the caller's DefaultValue comes
    ''' back for every request.
    ''' </summary>
    Public Function getValue(ByVal ValueType As ILorroTix.ValueTypes, ByVal DefaultValue As Object) As Object Implements ILorroTix.getValue
        Select Case ValueType
        End Select
        Return DefaultValue
    End Function
    ''' <summary>
    ''' Returns the EEPROM ranges to move for a transfer. Download and Upload each get one inclusive
    ''' range covering the whole image: 0 to 463 below version 15, and 0 to 473 from 15 on. The two
    ''' event transfer types, and any type not listed, get an empty list.
    ''' </summary>
    Friend Function getAddressBlocks(ByVal CustomerProductDetails As clsCustomer, ByVal intTransmissionType As LorroTix.TransmissionTypes) As List(Of AddressRange) Implements ILorroTix.getAddressBlocks
        Dim D24AddressList As New List(Of AddressRange)
        If CustomerProductDetails.Version < 15 Then
            Select Case intTransmissionType
                Case LorroTix.TransmissionTypes.UploadEvents
                Case LorroTix.TransmissionTypes.UploadEventsTime
                Case LorroTix.TransmissionTypes.Download
                    D24AddressList.Add(New AddressRange(0, D24_EEPROM_LENGTH_V1_2 - 1))
                Case LorroTix.TransmissionTypes.Upload
                    D24AddressList.Add(New AddressRange(0, D24_EEPROM_LENGTH_V1_2 - 1))
            End Select
        Else
            Select Case intTransmissionType
                Case LorroTix.TransmissionTypes.Download
                    D24AddressList.Add(New AddressRange(0, D24_EEPROM_LENGTH_V1_5 - 1))
                Case LorroTix.TransmissionTypes.Upload
                    D24AddressList.Add(New AddressRange(0, D24_EEPROM_LENGTH_V1_5 - 1))
                Case LorroTix.TransmissionTypes.UploadEvents
                Case LorroTix.TransmissionTypes.UploadEventsTime
            End Select
        End If
        Return D24AddressList
    End Function
    ''' <summary>
    ''' Command this side sends to start a transfer; getReceiveCommand gives the matching reply. In
    ''' a Download this side sends EepromData and expects RequestEepromData back, so the image flows
    ''' to the panel. In an Upload it sends RequestEepromData and expects EepromData.
    ''' UploadEventsTime uses the same pair as Upload, and unlisted types fall back to Ack.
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
    ''' <summary>
    ''' Command expected back from the panel. Each case mirrors getTransmitCommand, so the two must
    ''' be changed together.
    ''' </summary>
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
    ''' Pushes every open page's edits into the database. CloseProductPages calls this before
    ''' raising its close event, so edits are stored before the pages go away. Pages that have not
    ''' been built yet are skipped.
    ''' </summary>
    Private Sub UpdateDatabaseFromPages() Implements ILorroTix.UpdateDatabaseFromPages
        If D24MainPage IsNot Nothing Then D24MainPage.SaveFormData()
        If D24Users IsNot Nothing Then D24Users.SaveFormData()
        If D24Zones IsNot Nothing Then D24Zones.SaveFormData()
        If D24Radio IsNot Nothing Then D24Radio.SaveFormData()
        If D24Outputs IsNot Nothing Then D24Outputs.SaveFormData()
        If D24Dialler IsNot Nothing Then D24Dialler.SaveFormData()
        If D24ContactIDMapping IsNot Nothing Then D24ContactIDMapping.SaveFormData()
    End Sub
    ''' <summary>
    ''' Reloads every open page from the database so the pages show what the tables now hold. Pages
    ''' that have not been built are skipped.
    ''' </summary>
    Friend Sub RefreshFormData() Implements ILorroTix.RefreshFormData
        If D24MainPage IsNot Nothing Then D24MainPage.RefreshFormData()
        If D24Users IsNot Nothing Then D24Users.RefreshFormData()
        If D24Zones IsNot Nothing Then D24Zones.RefreshFormData()
        If D24Radio IsNot Nothing Then D24Radio.RefreshFormData()
        If D24Outputs IsNot Nothing Then D24Outputs.RefreshFormData()
        If D24Dialler IsNot Nothing Then D24Dialler.RefreshFormData()
        If D24ContactIDMapping IsNot Nothing Then D24ContactIDMapping.RefreshFormData()

    End Sub
    ''' <summary>
    ''' Builds a fresh display on each call. Any earlier container and pages are disposed first,
    ''' then a new container, its link options and the page tree are created.
    ''' setCommunicationLinkOptions must run after D24Pages is assigned, because it writes into the
    ''' container. Assigning the WithEvents fields re-attaches their Handles methods to the new
    ''' instances.
    ''' </summary>
    Friend Function getProductDetailsDisplay(ByVal DataForm As LorroTix.PagesToShow) As Control Implements ILorroTix.getProductDetailsDisplay
        If D24Pages IsNot Nothing Then
            CloseProductForms()
        End If
        D24Pages = New pageProductDetails2
        setCommunicationLinkOptions()
        setNodes(D24Pages)
        D24Pages.picLogo.Image = My.Resources.D24LogoSmall100x36
        D24Pages.lblProductName.Text = "D24 Alarm Panel"
        ' Version is held in tenths, so 15 shows as "Version 1.5" and 12 as "Version 1.2".
        D24Pages.lblProductVersion.Text = "Version " & CSng(Globals.cCustomer.Version / 10).ToString("F1")
        D24Pages.ShowHangupButton = Globals.cCustomer.Connected
        D24Pages.ShowUploadEventsButton = False
        D24Pages.ShowHangupButton = Globals.cCustomer.Connected

        ' Chooses the opening page by node key. CurrentPage relies on strCurrentPage, which is
        ' Nothing if no page change has been seen yet. A PagesToShow value not listed here leaves
        ' the container's own selection unchanged.
        Select Case DataForm
            Case LorroTix.PagesToShow.FirstPage : D24Pages.SelectedPage = "Main"
            Case LorroTix.PagesToShow.CurrentPage : D24Pages.SelectedPage = strCurrentPage
            Case LorroTix.PagesToShow.EventsPage : D24Pages.SelectedPage = "Events"
        End Select
        Return D24Pages
    End Function
    ''' <summary>
    ''' Creates all seven pages and nests them as children of a single "Product Options" root node.
    ''' Each node's Name is the key that SelectedPage uses, and its Tag carries the page control.
    ''' Because new pages replace the fields, getProductDetailsDisplay disposes the old ones first.
    ''' </summary>
    Private Sub setNodes(ByVal ProductForm As pageProductDetails2)
        Dim D24TreeNodes As New List(Of TreeNode)
        Dim D24SubNodes As New List(Of TreeNode)
        D24MainPage = New pageD24Main
        D24Zones = New pageD24Zones
        D24Users = New pageD24Users
        D24Radio = New pageD24Radio
        D24Outputs = New pageD24Outputs
        D24Dialler = New pageD24Dialler
        D24ContactIDMapping = New pageD24ContactIDMapping
        D24TreeNodes.Clear()
        D24SubNodes.Clear()
        D24SubNodes.Add(NewTreeNode("Main", "Main", D24MainPage))
        D24SubNodes.Add(NewTreeNode("Zones", "Zones", D24Zones))
        D24SubNodes.Add(NewTreeNode("Users", "Users", D24Users))
        D24SubNodes.Add(NewTreeNode("Radio", "Radio", D24Radio))
        D24SubNodes.Add(NewTreeNode("OutputGroups", "Output Groups", D24Outputs))
        D24SubNodes.Add(NewTreeNode("Dialler", "Dialler", D24Dialler))
        D24SubNodes.Add(NewTreeNode("ContactIDMapping", "Contact ID Mapping", D24ContactIDMapping))
        D24TreeNodes.Add(NewTreeNodeWithChildren("ProductOptions", "Product Options", Nothing, D24SubNodes.ToArray))
        ProductForm.TreeNodes = D24TreeNodes.ToArray
    End Sub
    ''' <summary>
    ''' Makes a leaf node whose Name is the lookup key, whose Text is the label shown, and whose Tag
    ''' holds the page.
    ''' </summary>
    Private Function NewTreeNode(ByVal NodeKey As String, ByVal NodeText As String,
                                 ByVal Page As Control) As TreeNode

        Dim AlarmTreeNode As New TreeNode(NodeText)
        AlarmTreeNode.Name = NodeKey
        AlarmTreeNode.Tag = Page
        Return AlarmTreeNode
    End Function
    ''' <summary>
    ''' Same as NewTreeNode but with child nodes. The root is built with Nothing as its page, so its
    ''' Tag holds no control.
    ''' </summary>
    Private Function NewTreeNodeWithChildren(ByVal NodeKey As String, ByVal NodeText As String, ByVal Page As Control,
                                             ByVal Children() As TreeNode) As TreeNode

        Dim AlarmTreeNode As New TreeNode(NodeText, Children)
        AlarmTreeNode.Name = NodeKey
        AlarmTreeNode.Tag = Page
        Return AlarmTreeNode
    End Function
    ''' <summary>
    ''' Tears down the display in a fixed order. The container is detached from its parent before
    ''' anything is disposed, and the pages are disposed before the container that holds them. All
    ''' fields are then set to Nothing so that later null checks skip them. A second call finds only
    ''' Nothing and does no work.
    ''' </summary>
    Friend Sub CloseProductForms() Implements ILorroTix.CloseProductForms
        If D24Pages IsNot Nothing Then D24Pages.Parent = Nothing
        If D24MainPage IsNot Nothing Then D24MainPage.Dispose()
        If D24Users IsNot Nothing Then D24Users.Dispose()
        If D24Zones IsNot Nothing Then D24Zones.Dispose()
        If D24Outputs IsNot Nothing Then D24Outputs.Dispose()
        If D24Radio IsNot Nothing Then D24Radio.Dispose()
        If D24Dialler IsNot Nothing Then D24Dialler.Dispose()
        If D24ContactIDMapping IsNot Nothing Then D24ContactIDMapping.Dispose()
        If D24Pages IsNot Nothing Then D24Pages.Dispose()
        D24MainPage = Nothing
        D24Users = Nothing
        D24Zones = Nothing
        D24Outputs = Nothing
        D24Radio = Nothing
        D24Dialler = Nothing
        D24ContactIDMapping = Nothing
        D24Pages = Nothing
    End Sub

    ''' <summary>
    ''' Handles the container's close request. Saving first keeps the page edits in the database
    ''' before listeners close the pages.
    ''' </summary>
    Friend Sub CloseProductPages() Handles D24Pages.RequestCloseProductDetails
        UpdateDatabaseFromPages()
        RaiseEvent RequestCloseProductPages()
    End Sub

    ''' <summary>
    ''' Forwards the container's hang-up request to the interface event.
    ''' </summary>
    Friend Sub HangUp() Handles D24Pages.RequestHangup
        RaiseEvent RequestHangUp()
    End Sub
    ''' <summary>
    ''' Product ID 20 identifies this panel; every other ID is reported as Unknown.
    ''' </summary>
    Friend Function MatchProductID(ByVal intProductID As Integer) As LorroTix.ProductModels Implements ILorroTix.MatchProductID
        If intProductID = 20 Then
            Return LorroTix.ProductModels.D24
        Else
            Return LorroTix.ProductModels.Unknown
        End If
    End Function
    ''' <summary>
    ''' Builds the byte image for the panel from the six settings tables. The array starts zeroed,
    ''' so flags are set with Or or += on untouched bytes, and any byte no table fills is sent as
    ''' zero. If a table read fails, the method returns Nothing. A missing row or an out-of-range
    ''' value throws instead, and the Catch reports it in a message box before returning Nothing.
    ''' ProductDataType is not consulted.
    ''' </summary>
    Friend Function EncodeData(ByVal CustomerProductDetails As clsCustomer,
                               ByVal ProductDataType As LorroTix.ProductDataTypes) As Object Implements ILorroTix.getProductData
        ' The upper bound is PanelDataSize, so indexes 0 to 464 (or 0 to 474) exist for the fixed
        ' offsets below.
        Dim bytProductData(PanelDataSize) As Byte
        Dim strSQL As String
        Dim dsD24Database As DataTable
        Dim drProductData As DataRow
        Dim strFieldName As String
        Dim i As Integer
        Dim intDataPointer As Integer
        Dim intBitValue As Integer
        Dim bytByteValue1 As Byte
        Dim intIntegerValue As Integer
        Dim intLongValue As Long
        Dim strCustomerNumber As String
        Dim intVersionOffset As Integer

        ' Clears change flags before encoding, so CheckData starts this transfer with no items
        ' marked as changed.
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
        ' From version 15 the radio block and the trailing bytes sit 10 bytes later; below 15 the
        ' offset keeps its default of 0. For example, RadioSupervisionTime goes to byte 462 on
        ' version 12 and to 472 on version 15.
        If CustomerProductDetails.Version >= 15 Then
            intVersionOffset = 10
        End If

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString
        Try
            strSQL = "SELECT * from tblD24 WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                ' Only the first row is used, because each customer has one row in this table.
                drProductData = dsD24Database.Rows(0)
                bytProductData(0) = CByte(drProductData("MainEntryDelay"))
                bytProductData(1) = CByte(drProductData("MainExitDelay"))
                ' Area delays fill bytes 2 to 4 (entry) and 5 to 7 (exit). Together with bytes 0
                ' and 1 this covers 0 to 7, and the user codes begin at byte 8.
                For i = 1 To 3
                    strFieldName = "Area" & i & "EntryDelay"
                    bytProductData(2 + (i - 1)) = CByte(drProductData(strFieldName))
                    strFieldName = "Area" & i & "ExitDelay"
                    bytProductData(5 + (i - 1)) = CByte(drProductData(strFieldName))
                Next

                bytProductData(174) = CByte(drProductData("AlarmSpecialTimer1"))

                ' Each of these bytes packs one system event: the alarm output number in bits 7 to
                ' 3, lockout in bit 1 and exclude in bit 0. PlaceOutputLockExclude builds the
                ' byte, and RetrieveOutputLockExclude reads it back.
                bytProductData(199) = PlaceOutputLockExclude(drProductData, "SystemKeyswitch")
                bytProductData(200) = PlaceOutputLockExclude(drProductData, "TamperExternal")
                bytProductData(201) = PlaceOutputLockExclude(drProductData, "PowerSupplyVoltageLow")
                bytProductData(202) = PlaceOutputLockExclude(drProductData, "PowerZoneVoltageLow")
                bytProductData(203) = PlaceOutputLockExclude(drProductData, "TamperPanel")
                bytProductData(204) = PlaceOutputLockExclude(drProductData, "PowerMainsFail")
                bytProductData(205) = PlaceOutputLockExclude(drProductData, "PowerBatteryLow")
                bytProductData(206) = PlaceOutputLockExclude(drProductData, "SystemPhoneLineFail")
                bytProductData(207) = PlaceOutputLockExclude(drProductData, "SystemBusFail")
                bytProductData(208) = PlaceOutputLockExclude(drProductData, "SystemPanelFail")
                bytProductData(209) = PlaceOutputLockExclude(drProductData, "SystemDuressAlarm")
                bytProductData(210) = PlaceOutputLockExclude(drProductData, "SystemPanicAlarm")
                bytProductData(211) = PlaceOutputLockExclude(drProductData, "SystemMedicalAlarm")
                bytProductData(212) = PlaceOutputLockExclude(drProductData, "SystemSupervisionFail")
                bytProductData(213) = PlaceOutputLockExclude(drProductData, "SystemCodeAlarm")
                bytProductData(214) = PlaceOutputLockExclude(drProductData, "PowerRadioDeviceBatterylow")
                bytProductData(215) = PlaceOutputLockExclude(drProductData, "PowerRadioKeyBatteryLow")
                bytProductData(216) = PlaceOutputLockExclude(drProductData, "TamperRadio")
                bytProductData(218) = PlaceOutputLockExclude(drProductData, "TamperZones")
                bytProductData(219) = PlaceOutputLockExclude(drProductData, "SystemRadioAux")
                ' The database holds minutes and the panel holds seconds, as a big-endian word
                ' with the high byte at 220 and the low byte at 221. For example, 5 minutes gives
                ' 300 = &H012C, so byte 220 = 1 and byte 221 = 44. DecodeDataV1 computes (1 * 256
                ' + 44) \ 60 = 5.
                bytProductData(221) = CByte(CByte(drProductData("SirenResetTime")) * 60 And &HFF) 'Low Byte
                bytProductData(220) = (CByte(drProductData("SirenResetTime")) * 60 And &HFF00) / 256 ' High byte

                ' Byte 222 packs panel flags into bits 0 to 3 and 5 to 7 as set below.
                ' DecodeDataV1 reads the same masks back.
                bytByteValue1 = 0
                If CBool(drProductData("KeyswitchUnrestricted")) Then bytByteValue1 = bytByteValue1 Or &H1S
                If CBool(drProductData("ChirpSirenOnKSArm")) Then bytByteValue1 = bytByteValue1 Or &H2S
                If CBool(drProductData("NoAutoExclude")) Then bytByteValue1 = bytByteValue1 Or &H4S
                If CBool(drProductData("EntryBeeps")) Then bytByteValue1 = bytByteValue1 Or &H8S
                If CBool(drProductData("DisableZoneTamper")) Then bytByteValue1 = bytByteValue1 Or &H20S
                If CBool(drProductData("AUX1ArmedOutput")) Then bytByteValue1 = bytByteValue1 Or &H40S
                If CBool(drProductData("ZoneWarning")) Then bytByteValue1 = bytByteValue1 Or &H80S
                bytProductData(222) = bytByteValue1

                bytProductData(223) = CByte(drProductData("CodeRetryLimit"))

                ' The digit is sent offset by 48, so a prefix of 3 goes out as 51. DecodeDataV1
                ' subtracts the 48 again.
                bytProductData(224) = CByte(drProductData("DuressPrefixNo")) + 48

                bytProductData(225) = CByte(drProductData("MedicalDelay"))

                ' Byte 226 holds keypad options in bits 0 to 2.
                bytByteValue1 = 0
                If CBool(drProductData("EnableTwoButton")) Then bytByteValue1 = bytByteValue1 Or 1
                If CBool(drProductData("ShortcutArming")) Then bytByteValue1 = bytByteValue1 Or 2
                If CBool(drProductData("ShortcutExclude")) Then bytByteValue1 = bytByteValue1 Or 4
                bytProductData(226) = bytByteValue1

                bytProductData(257) = CByte(drProductData("TimerPulseDelay"))
                bytProductData(258) = CByte(drProductData("TimerPulseDuration"))

                ' Byte 259 holds the dialler, radio and output expander enables in bits 1, 2 and
                ' 3.
                bytByteValue1 = 0
                If CBool(drProductData("EnableDialler")) Then bytByteValue1 = bytByteValue1 Or 2
                If CBool(drProductData("EnableRadio")) Then bytByteValue1 = bytByteValue1 Or 4
                If CBool(drProductData("EnableOutputExpander")) Then bytByteValue1 = bytByteValue1 Or 8
                bytProductData(259) = bytByteValue1

                ' This byte sits after the 64-byte radio key block, so it moves with
                ' intVersionOffset.
                bytProductData(462 + intVersionOffset) = CByte(drProductData("RadioSupervisionTime"))
            Else
                Return Nothing
            End If

            ' User codes take 3 bytes each from byte 8: users 1 to 30, then the installer (99).
            ' That makes 31 entries, ending at byte 100.
            strSQL = "SELECT * from tblD24Users WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                intDataPointer = 8
                i = 1
                ' When i passes 30 it jumps to 99. The installer is therefore encoded in the 31st
                ' slot, and the next increment to 100 ends the loop.
                Do Until i > InstallerCode
                    If i > NumberOfUserCodes Then
                        i = InstallerCode
                    End If

                    ' Rows are found by UserNumber, not by position. If a user row is missing, the
                    ' (0) index throws, and the Catch returns Nothing.
                    drProductData = dsD24Database.Select("UserNumber = " & i.ToString)(0)
                    ' Prefixing "0" lets an empty code parse as 0. Leading zeros in a stored code
                    ' are lost, so "0123" is sent as 123.
                    intIntegerValue = Integer.Parse("0" & drProductData("UserCode").ToString)

                    ' The code is split over 3 bytes, high byte first, with its top 4 bits in the
                    ' low nibble of the first byte. For example, 123456 = &H1E240 gives the bytes
                    ' &H01, &HE2 and &H40.
                    bytProductData(intDataPointer + 2) = intIntegerValue And &HFF 'Low Byte
                    bytProductData(intDataPointer + 1) = (intIntegerValue And &HFF00) / 256 ' High byte
                    bytProductData(intDataPointer) = (intIntegerValue And &HF0000) / &H10000 ' High byte

                    ' For regular users the code type goes in the upper nibble of the first byte;
                    ' type 2 turns the &H01 above into &H21. The installer's type is not stored
                    ' here, and DecodeDataV1 sets it to 5.
                    If i <= NumberOfUserCodes Then
                        bytByteValue1 = drProductData("UserCodeType")
                        bytProductData(intDataPointer) += bytByteValue1 * &H10S
                    End If
                    intDataPointer += 3
                    i += 1
                Loop
            Else
                Return Nothing
            End If

            strSQL = "SELECT * from tblD24Zones WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            ' Each zone spreads over four bytes: options at 102 + i - 1, area and disarm output at
            ' 126 + 2(i - 1), monitor settings at 127 + 2(i - 1), and arm settings at 175 + i - 1.
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                intBitValue = 1
                For i = 1 To 24
                    drProductData = dsD24Database.Select("ZoneNumber = " & i.ToString)(0)

                    ' Sensitivity levels 1 to 8 occupy bits 7 to 5 as level - 1. Vibration is bit
                    ' 4, two-trigger is bit 3, and the entry delay type fills bits 2 to 0. For
                    ' example, level 3 with vibration on and type 2 gives 64 Or 16 Or 2 = 82.
                    bytByteValue1 = (CInt(drProductData("ZoneSensitivityLevel")) - 1) * 32
                    If CBool(drProductData("ZoneVibrationSensitivity")) Then bytByteValue1 = bytByteValue1 Or 16
                    If CBool(drProductData("ZoneTwoTrigger")) Then bytByteValue1 = bytByteValue1 Or 8
                    bytByteValue1 = bytByteValue1 Or CByte(drProductData("ZoneEntryDelayType"))

                    bytProductData(102 + i - 1) = bytByteValue1

                    ' The output number times 8 fills bits 7 to 3, and the area flags take bits 2,
                    ' 1 and 0 for areas 3, 2 and 1. Adding with += gives the same result as Or
                    ' here because the bits do not overlap.
                    bytByteValue1 = CByte(drProductData("ZoneDisarmOutput")) * 8
                    If CBool(drProductData("ZoneArea3")) Then bytByteValue1 += 4
                    If CBool(drProductData("ZoneArea2")) Then bytByteValue1 += 2
                    If CBool(drProductData("ZoneArea1")) Then bytByteValue1 += 1
                    bytProductData(126 + ((i - 1) * 2)) = bytByteValue1

                    ' Monitor output goes in bits 7 to 3, monitor 1 in bit 2 and monitor 2 in bit
                    ' 1.
                    bytByteValue1 = CByte(drProductData("ZoneMonitorOutput")) * 8
                    If CBool(drProductData("ZoneMonitor1")) Then bytByteValue1 += 4
                    If CBool(drProductData("ZoneMonitor2")) Then bytByteValue1 += 2
                    bytProductData(127 + ((i - 1) * 2)) = bytByteValue1

                    ' Arm output goes in bits 7 to 3, then no exit delay, lockout and exclude in
                    ' bits 2, 1 and 0. The 24 bytes 175 to 198 end just before the system event
                    ' bytes that start at 199.
                    bytByteValue1 = CByte(drProductData("ZoneArmOutput")) * 8
                    If CBool(drProductData("ZoneNoExitDelay")) Then bytByteValue1 += 4
                    If CBool(drProductData("ZoneLockout")) Then bytByteValue1 += 2
                    If CBool(drProductData("ZoneExclude")) Then bytByteValue1 += 1
                    bytProductData(175 + (i - 1)) = bytByteValue1
                Next
            Else
                Return Nothing
            End If

            strSQL = "SELECT * from tblD24Outputs WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                drProductData = dsD24Database.Rows(0)
                ' Fifteen 16-bit output values, high byte first, fill bytes 227 to 256. Output 1
                ' uses bytes 227 and 228, and output 15 uses 255 and 256.
                For i = 1 To 15
                    strFieldName = "Output" & i
                    bytProductData(228 + ((i - 1) * 2)) = CInt(drProductData(strFieldName)) And &HFF 'Low Byte
                    bytProductData(227 + ((i - 1) * 2)) = (CInt(drProductData(strFieldName)) And &HFF00) / 256  ' High byte

                Next
            Else
                Return Nothing
            End If

            strSQL = "SELECT * from tblD24Dialler WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                drProductData = dsD24Database.Rows(0)
                ' The three phone numbers start 9 bytes apart, at 260, 269 and 278. DataConversion
                ' packs each number into the slot at the given offset.
                DataConversion.PlacePhoneNoInMessage(bytProductData, 260, drProductData("DiallerPhone1"), 18, 15)
                DataConversion.PlacePhoneNoInMessage(bytProductData, 269, drProductData("DiallerPhone2"), 18, 15)
                DataConversion.PlacePhoneNoInMessage(bytProductData, 278, drProductData("DiallerPhone3"), 18, 15)

                ' The database counts these selections from 1 and the panel from 0. DecodeDataV1
                ' adds the 1 back.
                bytProductData(287) = CByte(drProductData("DiallerPhoneNumberOptions")) - 1
                bytProductData(288) = CByte(drProductData("DiallerDialType")) - 1
                ' Reporting format 3 in the database is sent as 4, and DecodeDataV1 maps 4 back to
                ' 3. Other values pass unchanged.
                bytProductData(289) = CByte(drProductData("DiallerReportingFormat"))
                If bytProductData(289) = 3 Then bytProductData(289) = 4

                ' Four client codes go into 2-byte slots from 290 to 297, each given a length of
                ' 4. CheckData.CheckClientCode reads the same slots when decoding.
                DataConversion.PlaceStringInMessage(bytProductData, 290, drProductData("DiallerCodeAdministrator"), 4)
                DataConversion.PlaceStringInMessage(bytProductData, 292, drProductData("DiallerCodeArea1"), 4)
                DataConversion.PlaceStringInMessage(bytProductData, 294, drProductData("DiallerCodeArea2"), 4)
                DataConversion.PlaceStringInMessage(bytProductData, 296, drProductData("DiallerCodeArea3"), 4)

                ' Byte 298 is still zero from allocation, so += sets bit 0 and bit 1
                ' independently.
                If CBool(drProductData("DiallerAlarmMultipleReport")) Then bytProductData(298) += 1
                If CBool(drProductData("DiallerReportProgAccess")) Then bytProductData(298) += 2

                bytProductData(299) = CByte(drProductData("DiallerOpenCloseReport")) - 1
                bytProductData(300) = CByte(drProductData("DiallerAlarmRestoreReport")) - 1
                bytProductData(301) = CByte(drProductData("DiallerAlarmMainsFailDelay"))
                bytProductData(302) = CByte(drProductData("DiallerAlarmAbortDelay"))

                ' Abort flags for zones 1 to 24 fill the bits of bytes 303 to 305. Zone 1 is bit 0
                ' of 303, zone 9 is bit 0 of 304, and zone 24 is bit 7 of 305. When the mask
                ' passes 128 it restarts at 1 on the next byte.
                intDataPointer = 303
                intBitValue = 1
                For i = 1 To 24
                    strFieldName = "DiallerAlarmAbortZone" & i
                    If CBool(drProductData(strFieldName)) Then
                        bytProductData(intDataPointer) = bytProductData(intDataPointer) Or CByte(intBitValue)
                    End If
                    intBitValue *= 2
                    If intBitValue > 128 Then
                        intBitValue = 1
                        intDataPointer += 1
                    End If
                Next
                bytProductData(306) = CByte(drProductData("DiallerTestCallTime"))

                ' Byte 307 holds eight dialler enables, from call back in bit 0 to disarm all in
                ' bit 7.
                bytProductData(307) = 0
                If CBool(drProductData("DiallerEnableCallBack")) Then
                    bytProductData(307) = bytProductData(307) Or 1
                End If
                If CBool(drProductData("DiallerEnableUploadDownload")) Then
                    bytProductData(307) = bytProductData(307) Or 2
                End If
                If CBool(drProductData("DiallerEnableAdminAreaArming")) Then
                    bytProductData(307) = bytProductData(307) Or 4
                End If
                If CBool(drProductData("DiallerEnableArea1Arming")) Then
                    bytProductData(307) = bytProductData(307) Or 8
                End If
                If CBool(drProductData("DiallerEnableArea2Arming")) Then
                    bytProductData(307) = bytProductData(307) Or &H10S
                End If
                If CBool(drProductData("DiallerEnableArea3Arming")) Then
                    bytProductData(307) = bytProductData(307) Or &H20S
                End If
                If CBool(drProductData("DiallerEnableAux1Aux2")) Then
                    bytProductData(307) = bytProductData(307) Or &H40S
                End If
                If CBool(drProductData("DiallerEnableDisarmAll")) Then
                    bytProductData(307) = bytProductData(307) Or &H80S
                End If

                ' The ring count sits at 308, directly before the Contact ID zone bytes, which
                ' start at 309.
                bytProductData(308) = CByte(drProductData("DiallerNumberOfRings"))

                ' Easy call is bit 0 of byte 355.
                If CBool(drProductData("DiallerEnableEasyCall")) Then
                    bytProductData(355) = bytProductData(355) Or &H1S
                End If
                ' The open and close report numbers use the same 9-byte slot layout, at 356 and
                ' 365.
                DataConversion.PlacePhoneNoInMessage(bytProductData, 356, drProductData("DiallerOpenPhoneNumber"), 18, 15)
                DataConversion.PlacePhoneNoInMessage(bytProductData, 365, drProductData("DiallerClosePhoneNumber"), 18, 15)
            Else
                Return Nothing
            End If

            strSQL = "SELECT * from tblD24ContactIDMapping WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                drProductData = dsD24Database.Rows(0)
                ' Zone mappings go to bytes 309 to 332 (308 + i), just after the ring count at
                ' 308. DecodeDataV1 reads them back from 309 + i - 1.
                intDataPointer = 308
                For i = 1 To 24
                    strFieldName = "Zone" & i & "Number"
                    bytProductData(intDataPointer + i) = PlaceContactId(CInt(drProductData(strFieldName)))
                Next

                ' System event mappings follow at bytes 333 to 354, each converted by
                ' PlaceContactId. A stored value below 100 gives a negative result, which CByte
                ' rejects with an exception that the Catch then reports.
                bytProductData(333) = PlaceContactId(drProductData("SystemKeyswitchNumber"))
                bytProductData(334) = PlaceContactId(drProductData("TamperExternalNumber"))
                bytProductData(335) = PlaceContactId(drProductData("PowerDCSupplyFailNumber"))
                bytProductData(336) = PlaceContactId(drProductData("PowerZoneSupplyFailNumber"))
                bytProductData(337) = PlaceContactId(drProductData("TamperPanelNumber"))
                bytProductData(338) = PlaceContactId(drProductData("PowerMainsFailNumber"))
                bytProductData(339) = PlaceContactId(drProductData("PowerBatteryFailNumber"))
                bytProductData(340) = PlaceContactId(drProductData("SystemLineFailNumber"))
                bytProductData(341) = PlaceContactId(drProductData("SystemBusFailNumber"))
                bytProductData(342) = PlaceContactId(drProductData("SystemPanelFaultNumber"))
                bytProductData(343) = PlaceContactId(drProductData("SystemDuressAlarmNumber"))
                bytProductData(344) = PlaceContactId(drProductData("SystemPanicAlarmNumber"))
                bytProductData(345) = PlaceContactId(drProductData("SystemMedicalAlarmNumber"))
                bytProductData(347) = PlaceContactId(drProductData("SystemAccessCodeAlarmNumber"))
                bytProductData(348) = PlaceContactId(drProductData("PowerRadioDeviceLowBatteryNumber"))
                bytProductData(349) = PlaceContactId(drProductData("PowerRadioKeyLowBatteryNumber"))
                bytProductData(350) = PlaceContactId(drProductData("TamperRadioNumber"))
                bytProductData(352) = PlaceContactId(drProductData("TamperZoneNumber"))
                bytProductData(353) = PlaceContactId(drProductData("SystemRadioAuxNumber"))
                bytProductData(354) = PlaceContactId(drProductData("SystemSupervisionFailNumber"))
            Else
                Return Nothing
            End If

            ' Radio settings have four parts: eight 8-byte key records from 398 + offset, eight
            ' 2-byte device codes from 374 + offset, one flag byte per device from 390 + offset,
            ' and a supervision bit mask at 463 + offset.
            strSQL = "SELECT * from tblD24Radio WHERE CustomerID = " & strCustomerNumber
            dsD24Database = New DataTable
            If clsDatabase.FillDataTable(dsD24Database, strSQL) Then
                drProductData = dsD24Database.Rows(0)
                intDataPointer = 398 + intVersionOffset
                For i = 1 To 8
                    strFieldName = "RadioKeyCode" & i
                    ' Each key record holds the code (2 bytes), the counter (2 bytes) and the
                    ' encryption value (4 bytes), all high byte first.
                    bytProductData(intDataPointer + 1) = CInt(drProductData(strFieldName)) And &HFF
                    bytProductData(intDataPointer) = (CInt(drProductData(strFieldName)) And &HFF00) / 256

                    strFieldName = "RadioKeyCounter" & i
                    bytProductData(intDataPointer + 3) = CInt(drProductData(strFieldName)) And &HFF
                    bytProductData(intDataPointer + 2) = (CInt(drProductData(strFieldName)) And &HFF00) / 256

                    strFieldName = "RadioKeyEncryption" & i
                    ' The value is read as Long, so a value above the Integer range still splits
                    ' into four bytes. For example, &H12345678 yields &H12, &H34, &H56 and &H78 in
                    ' bytes +4 to +7.
                    intLongValue = CLng(drProductData(strFieldName))
                    bytProductData(intDataPointer + 7) = (intLongValue And &HFFL)
                    bytProductData(intDataPointer + 6) = (intLongValue And &HFF00L) / 256
                    bytProductData(intDataPointer + 5) = (intLongValue And &HFF0000L) / &H10000
                    bytProductData(intDataPointer + 4) = (intLongValue And &HFF000000L) / &H1000000
                    intDataPointer += 8

                    strFieldName = "RadioDeviceCode" & i
                    ' Device codes are 16 bits, with the high byte at 374 + offset + 2(i - 1) and
                    ' the low byte after it.
                    bytProductData(375 + intVersionOffset + ((i - 1) * 2)) = CInt(drProductData(strFieldName)) And &HFF
                    bytProductData(374 + intVersionOffset + ((i - 1) * 2)) = (CInt(drProductData(strFieldName)) And &HFF00) / 256

                    ' In the flag byte, bit 0 marks a 4-button key and bit 7 is set when the
                    ' device is not restoring. A restoring device therefore leaves bit 7 clear.
                    bytByteValue1 = 0

                    strFieldName = "RadioKey4Button" & i
                    If CBool(drProductData(strFieldName)) Then
                        bytByteValue1 += 1
                    End If
                    strFieldName = "RadioDeviceRestoring" & i
                    If Not CBool(drProductData(strFieldName)) Then
                        bytByteValue1 += 128
                    End If

                    bytProductData(390 + intVersionOffset + i - 1) = bytByteValue1
                    strFieldName = "RadioDeviceSupervision" & i
                    If CBool(drProductData(strFieldName)) Then
                        ' intBitValue is 1 here because the dialler loop above wraps it back to 1
                        ' after its 24th shift. Each device then doubles it, so device i sets bit
                        ' i - 1 of byte 463 + offset.
                        bytProductData(463 + intVersionOffset) = bytProductData(463 + intVersionOffset) Or CByte(intBitValue)
                    End If
                    intBitValue *= 2
                Next
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Conversion errors, missing rows and database exceptions all end here. The caller
            ' receives Nothing, the same result as a failed table read.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return bytProductData
    End Function
    ''' <summary>
    ''' Entry point for data received from the panel. Every ProductDataType is handled by
    ''' DecodeDataV1, and ProductData must hold a Byte array.
    ''' </summary>
    Friend Sub DecodeData(ByVal CustomerProductDetails As clsCustomer,
                          ByVal ProductDataType As LorroTix.ProductDataTypes,
                          ByVal ProductData As Object) Implements ILorroTix.UpdateProductData

        DecodeDataV1(CustomerProductDetails, ProductData)
    End Sub
    ''' <summary>
    ''' Writes a panel byte image back into the database, using the same offsets as EncodeData. For
    ''' each table it reads the stored row and runs each panel value through CheckData together with
    ''' the stored value and its ProductOption index; the CheckData return value is what gets
    ''' written. Each table adds one or more UPDATE statements to SQLList. A failed table read sets
    ''' blnWriteError, but the remaining tables are still processed. All statements run together at
    ''' the end.
    ''' </summary>
    Friend Sub DecodeDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        Dim SQLList As New List(Of String)
        Dim strTable As String
        Dim strCustomerNumber As String
        Dim dtDatabaseTable As New DataTable
        Dim drDatabaseRow As DataRow
        Dim i, intDataPointer, intUserNumber As Integer
        Dim bytPanelDataValue As Byte
        Dim blnWriteError As Boolean
        Dim strPanelDataValue As String
        Dim strColumnName As String
        Dim intIntegerValue As Integer
        Dim intVersionOffset As Integer

        ' Same version offset as EncodeData: 10 from version 15 on, otherwise 0.
        If CustomerProductDetails.Version >= 15 Then
            intVersionOffset = 10
        End If
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString
        Try

            strTable = "tblD24"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                drDatabaseRow = dtDatabaseTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                strSQL &= "MainEntryDelay = " & CheckData.CheckByte(bytPanelData(0), drDatabaseRow("MainEntryDelay"), ProductOption.MainEntryDelay).ToString
                strSQL &= ", MainExitDelay = " & CheckData.CheckByte(bytPanelData(1), drDatabaseRow("MainExitDelay"), ProductOption.MainExitDelay).ToString
                strSQL &= ", Area1EntryDelay = " & CheckData.CheckByte(bytPanelData(2), drDatabaseRow("Area1EntryDelay"), ProductOption.Area1EntryDelay).ToString
                strSQL &= ", Area2EntryDelay = " & CheckData.CheckByte(bytPanelData(3), drDatabaseRow("Area2EntryDelay"), ProductOption.Area2EntryDelay).ToString
                strSQL &= ", Area3EntryDelay = " & CheckData.CheckByte(bytPanelData(4), drDatabaseRow("Area3EntryDelay"), ProductOption.Area3EntryDelay).ToString
                strSQL &= ", Area1ExitDelay = " & CheckData.CheckByte(bytPanelData(5), drDatabaseRow("Area1ExitDelay"), ProductOption.Area1ExitDelay).ToString
                strSQL &= ", Area2ExitDelay = " & CheckData.CheckByte(bytPanelData(6), drDatabaseRow("Area2ExitDelay"), ProductOption.Area2ExitDelay).ToString
                strSQL &= ", Area3ExitDelay = " & CheckData.CheckByte(bytPanelData(7), drDatabaseRow("Area3ExitDelay"), ProductOption.Area3ExitDelay).ToString
                ' Only the low 5 bits of byte 174 are taken as the timer value.
                strSQL &= ", AlarmSpecialTimer1 = " & CheckData.CheckByte(bytPanelData(174) And &H1FS, drDatabaseRow("AlarmSpecialTimer1"), ProductOption.AlarmSpecialTimer1).ToString

                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(199), "SystemKeyswitch", ProductOption.SystemKeyswitchAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(200), "TamperExternal", ProductOption.TamperExternalAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(201), "PowerSupplyVoltageLow", ProductOption.PowerSupplyVoltageLowAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(202), "PowerZoneVoltageLow", ProductOption.PowerZoneVoltageLowAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(203), "TamperPanel", ProductOption.TamperPanelAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(204), "PowerMainsFail", ProductOption.PowerMainsFailAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(205), "PowerBatteryLow", ProductOption.PowerBatteryLowAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(206), "SystemPhoneLineFail", ProductOption.SystemPhoneLineFailAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(207), "SystemBusFail", ProductOption.SystemBusFailAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(208), "SystemPanelFail", ProductOption.SystemPanelFailAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(209), "SystemDuressAlarm", ProductOption.SystemDuressAlarmAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(210), "SystemPanicAlarm", ProductOption.SystemPanicAlarmAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(211), "SystemMedicalAlarm", ProductOption.SystemMedicalAlarmAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(212), "SystemSupervisionFail", ProductOption.SystemSupervisionFailAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(213), "SystemCodeAlarm", ProductOption.SystemCodeAlarmAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(214), "PowerRadioDeviceBatteryLow", ProductOption.PowerRadioDeviceBatteryLowAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(215), "PowerRadioKeyBatteryLow", ProductOption.PowerRadioKeyBatteryLowAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(216), "TamperRadio", ProductOption.TamperRadioAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(218), "TamperZones", ProductOption.TamperZonesAlarmOutput)
                strSQL &= RetrieveOutputLockExclude(drDatabaseRow, bytPanelData(219), "SystemRadioAux", ProductOption.SystemRadioAuxAlarmOutput)

                ' Rebuilds the seconds from the big-endian word at 220 and 221, then converts them
                ' to whole minutes with integer division. 300 seconds becomes 5, and a count that
                ' is not a multiple of 60 is rounded down.
                intIntegerValue = ((CInt(bytPanelData(220)) * 256) + bytPanelData(221)) \ 60
                strSQL &= ", SirenResetTime = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SirenResetTime"), ProductOption.SirenResetTime).ToString

                bytPanelDataValue = bytPanelData(222)
                strSQL &= ", KeyswitchUnrestricted = " & CheckData.CheckBoolean(bytPanelDataValue And &H1S, drDatabaseRow("KeyswitchUnrestricted"), ProductOption.KeyswitchUnrestricted).ToString
                strSQL &= ", ChirpSirenOnKSArm = " & CheckData.CheckBoolean(bytPanelDataValue And &H2S, drDatabaseRow("ChirpSirenOnKSArm"), ProductOption.ChirpSirenOnKSArm).ToString
                strSQL &= ", NoAutoExclude = " & CheckData.CheckBoolean(bytPanelDataValue And &H4S, drDatabaseRow("NoAutoExclude"), ProductOption.NoAutoExclude).ToString
                strSQL &= ", EntryBeeps = " & CheckData.CheckBoolean(bytPanelDataValue And &H8S, drDatabaseRow("EntryBeeps"), ProductOption.EntryBeeps).ToString
                strSQL &= ", DisableZoneTamper = " & CheckData.CheckBoolean(bytPanelDataValue And &H20S, drDatabaseRow("DisableZoneTamper"), ProductOption.DisableZoneTamper).ToString
                strSQL &= ", AUX1ArmedOutput = " & CheckData.CheckBoolean(bytPanelDataValue And &H40S, drDatabaseRow("AUX1ArmedOutput"), ProductOption.AUX1ArmedOutput).ToString
                strSQL &= ", ZoneWarning = " & CheckData.CheckBoolean(bytPanelDataValue And &H80S, drDatabaseRow("ZoneWarning"), ProductOption.ZoneWarning).ToString

                strSQL &= ", CodeRetryLimit = " & CheckData.CheckByte(bytPanelData(223), drDatabaseRow("CodeRetryLimit"), ProductOption.CodeRetryLimit).ToString
                ' Math.Abs undoes the +48 offset from EncodeData, so 51 becomes 3. A byte below 48
                ' still yields a non-negative result.
                strSQL &= ", DuressPrefixNo = " & CheckData.CheckByte(Math.Abs(bytPanelData(224) - 48), drDatabaseRow("DuressPrefixNo"), ProductOption.DuressPrefixNo).ToString

                strSQL &= ", MedicalDelay = " & CheckData.CheckByte(bytPanelData(225), drDatabaseRow("MedicalDelay"), ProductOption.MedicalDelay).ToString

                bytPanelDataValue = bytPanelData(226)
                strSQL &= ", EnableTwoButton = " & CheckData.CheckBoolean((bytPanelDataValue And &H1S) <> 0, drDatabaseRow("EnableTwoButton"), ProductOption.EnableTwoButton).ToString
                strSQL &= ", ShortcutArming = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("ShortcutArming"), ProductOption.ShortcutArming).ToString
                strSQL &= ", ShortcutExclude = " & CheckData.CheckBoolean((bytPanelDataValue And &H4S) <> 0, drDatabaseRow("ShortcutExclude"), ProductOption.ShortcutExclude).ToString

                strSQL &= ", TimerPulseDelay = " & CheckData.CheckByte(bytPanelData(257), drDatabaseRow("TimerPulseDelay"), ProductOption.TimerPulseDelay).ToString
                strSQL &= ", TimerPulseDuration = " & CheckData.CheckByte(bytPanelData(258), drDatabaseRow("TimerPulseDuration"), ProductOption.TimerPulseDuration).ToString
                bytPanelDataValue = bytPanelData(259)

                strSQL &= ", EnableDialler = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("EnableDialler"), ProductOption.EnableDialler).ToString
                strSQL &= ", EnableRadio = " & CheckData.CheckBoolean((bytPanelDataValue And &H4S) <> 0, drDatabaseRow("EnableRadio"), ProductOption.EnableRadio).ToString
                strSQL &= ", EnableOutputExpander = " & CheckData.CheckBoolean((bytPanelDataValue And &H8S) <> 0, drDatabaseRow("EnableOutputExpander"), ProductOption.EnableOutputExpander).ToString

                ' Read from the version-shifted position, matching EncodeData.
                strSQL &= ", RadioSupervisionTime = " & CheckData.CheckByte(bytPanelData(462 + intVersionOffset), drDatabaseRow("RadioSupervisionTime"), ProductOption.RadioSupervisionTime).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                SQLList.Add(strSQL)
            Else
                blnWriteError = True
            End If


            ' Walks the same 31 user slots as EncodeData: users 1 to 30, then 99. The counter i is
            ' still 0 at this point because the tblD24 block does not touch it, so it runs from 1
            ' to 31. UserCode1 + 30 therefore reaches InstallerCode in ProductOption.
            strTable = "tblD24Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                intDataPointer = 8
                intUserNumber = 1
                Do Until intUserNumber > InstallerCode
                    If intUserNumber > NumberOfUserCodes Then
                        intUserNumber = InstallerCode
                    End If
                    i += 1
                    drDatabaseRow = dtDatabaseTable.Select("UserNumber = " & intUserNumber.ToString)(0)

                    ' Reassembles the 20-bit code from the low nibble of the first byte and the
                    ' next two bytes; the high nibble is the code type. For example, &H21, &HE2,
                    ' &H40 gives code 123456 and type 2.
                    intIntegerValue = ((bytPanelData(intDataPointer) And &HFS) * 65536) + (bytPanelData(intDataPointer + 1) * 256) + bytPanelData(intDataPointer + 2)
                    strPanelDataValue = intIntegerValue.ToString
                    bytPanelDataValue = (bytPanelData(intDataPointer) And &HF0S) / &H10S
                    ' The installer row is always given type 5, and a zero code becomes "000000".
                    ' For a regular user, a zero code is stored as an empty string with type 1,
                    ' whatever the type nibble held.
                    If intUserNumber = InstallerCode Then
                        If intIntegerValue = 0 Then strPanelDataValue = "000000"
                        bytPanelDataValue = 5
                    Else
                        If intIntegerValue = 0 Then
                            If intIntegerValue = 0 Then strPanelDataValue = ""
                            bytPanelDataValue = 1
                        End If
                    End If
                    strSQL = "UPDATE " & strTable & " SET "
                    ' Single quotes are doubled so the code text fits inside the SQL string
                    ' literal.
                    strSQL &= " UserCode = '" & CheckData.CheckString(strPanelDataValue, drDatabaseRow("UserCode"), ProductOption.UserCode1 + i - 1).Replace("'", "''") & "', "
                    strSQL &= "UserCodeType = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("UserCodeType"), ProductOption.UserCodeType1 + i - 1).ToString
                    intDataPointer += 3
                    strSQL &= " WHERE CustomerID = " & strCustomerNumber & " AND UserNumber = " & intUserNumber.ToString

                    SQLList.Add(strSQL)
                    intUserNumber += 1
                Loop
            Else
                blnWriteError = True
            End If

            strTable = "tblD24Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                ' Pointer 101 plus zone number i gives 102 + i - 1, the same option byte that
                ' EncodeData writes.
                intDataPointer = 101
                For i = 1 To 24
                    drDatabaseRow = dtDatabaseTable.Select("ZoneNumber = " & i.ToString)(0)
                    strColumnName = "Zone" & i

                    strSQL = "UPDATE " & strTable & " SET "

                    ' Bits 7 to 5 hold level - 1, so adding 1 restores the range 1 to 8. For
                    ' example, byte 82 gives (64 / 32) + 1 = 3.
                    bytPanelDataValue = ((bytPanelData(intDataPointer + i) And &HE0S) / &H20S) + 1
                    strSQL &= " ZoneSensitivityLevel = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("ZoneSensitivityLevel"), ProductOption.Zone1SensitivityLevel + i - 1).ToString

                    bytPanelDataValue = bytPanelData(intDataPointer + i)
                    strSQL &= ", ZoneVibrationSensitivity = " & CheckData.CheckBoolean((bytPanelDataValue And &H10S) <> 0, drDatabaseRow("ZoneVibrationSensitivity"), ProductOption.Zone1VibrationSensitivity + i - 1).ToString
                    strSQL &= ", ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelDataValue And &H8S) <> 0, drDatabaseRow("ZoneTwoTrigger"), ProductOption.Zone1TwoTrigger + i - 1).ToString
                    strSQL &= ", ZoneEntryDelayType = " & CheckData.CheckByte(bytPanelDataValue And &H7S, drDatabaseRow("ZoneEntryDelayType"), ProductOption.Zone1EntryDelayType + i - 1).ToString

                    bytPanelDataValue = bytPanelData(126 + ((i - 1) * 2))
                    strSQL &= ", ZoneArea1 = " & CheckData.CheckBoolean((bytPanelDataValue And &H1S) <> 0, drDatabaseRow("ZoneArea1"), ProductOption.Zone1Area1 + i - 1).ToString
                    strSQL &= ", ZoneArea2 = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("ZoneArea2"), ProductOption.Zone1Area2 + i - 1).ToString
                    strSQL &= ", ZoneArea3 = " & CheckData.CheckBoolean((bytPanelDataValue And &H4S) <> 0, drDatabaseRow("ZoneArea3"), ProductOption.Zone1Area3 + i - 1).ToString
                    ' After the area bits are read, the top 5 bits give the disarm output number.
                    ' For example, &H1D (29) yields output 3 with areas 1 and 3 set.
                    bytPanelDataValue = (bytPanelDataValue And &HF8S) / 8
                    strSQL &= ", ZoneDisarmOutput = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("ZoneDisarmOutput"), ProductOption.Zone1DisarmOutput + i - 1).ToString

                    bytPanelDataValue = bytPanelData(127 + ((i - 1) * 2))
                    strSQL &= ", ZoneMonitor1 = " & CheckData.CheckBoolean((bytPanelDataValue And &H4S) <> 0, drDatabaseRow("ZoneMonitor1"), ProductOption.Zone1Monitor1 + i - 1).ToString
                    strSQL &= ", ZoneMonitor2 = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("ZoneMonitor2"), ProductOption.Zone1Monitor2 + i - 1).ToString
                    ' Same layout as the area byte: the top 5 bits are the monitor output number.
                    bytPanelDataValue = (bytPanelDataValue And &HF8S) / 8
                    strSQL &= ", ZoneMonitorOutput = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("ZoneMonitorOutput"), ProductOption.Zone1MonitorOutput + i - 1).ToString

                    bytPanelDataValue = bytPanelData(175 + i - 1)
                    strSQL &= ", ZoneNoExitDelay = " & CheckData.CheckBoolean((bytPanelDataValue And &H4S) <> 0, drDatabaseRow("ZoneNoExitDelay"), ProductOption.Zone1NoExitDelay + i - 1).ToString
                    strSQL &= ", ZoneLockout = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("ZoneLockout"), ProductOption.Zone1Lockout + i - 1).ToString
                    strSQL &= ", ZoneExclude = " & CheckData.CheckBoolean((bytPanelDataValue And &H1S) <> 0, drDatabaseRow("ZoneExclude"), ProductOption.Zone1Exclude + i - 1).ToString
                    ' The top 5 bits of the arm byte are the arm output number; the lower three
                    ' bits were read above.
                    bytPanelDataValue = (bytPanelDataValue And &HF8S) / 8
                    strSQL &= ", ZoneArmOutput = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("ZoneArmOutput"), ProductOption.Zone1ArmOutput + i - 1).ToString

                    strSQL &= " WHERE CustomerID = " & strCustomerNumber & " AND ZoneNumber = " & i.ToString
                    SQLList.Add(strSQL)
                Next
            Else
                blnWriteError = True
            End If

            strTable = "tblD24Radio"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                drDatabaseRow = dtDatabaseTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Radio decoding uses the same offsets as EncodeData. intUserNumber is reused here
                ' as the supervision bit mask, doubling from 1 for each device.
                intDataPointer = 398 + intVersionOffset
                intUserNumber = 1
                For i = 1 To 8
                    intIntegerValue = bytPanelData(intDataPointer) * 256 + bytPanelData(intDataPointer + 1)
                    strColumnName = "RadioKeyCode" & i
                    If i > 1 Then strSQL &= ", "
                    strSQL &= strColumnName & " = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow(strColumnName), ProductOption.RadioKeyCode1 + i - 1).ToString
                    strColumnName = "RadioKeyCounter" & i
                    ' The counter and encryption values are written straight into the SQL without
                    ' going through CheckData.
                    strSQL &= ", " & strColumnName & " = " & (bytPanelData(intDataPointer + 2) * 256 + bytPanelData(intDataPointer + 3))
                    strColumnName = "RadioKeyEncryption" & i
                    ' The first byte is widened to Long before it is multiplied by &H1000000, so a
                    ' high byte above 127 does not overflow Integer.
                    strSQL &= ", " & strColumnName & " = " & (CLng(bytPanelData(intDataPointer + 4)) * &H1000000 + bytPanelData(intDataPointer + 5) * 65536 + bytPanelData(intDataPointer + 6) * 256 + CLng(bytPanelData(intDataPointer + 7)))
                    intDataPointer += 8

                    intIntegerValue = bytPanelData(375 + intVersionOffset + ((i - 1) * 2)) + (bytPanelData(374 + intVersionOffset + ((i - 1) * 2)) * 256)
                    strColumnName = "RadioDeviceCode" & i
                    strSQL &= ", " & strColumnName & " = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow(strColumnName), ProductOption.RadioDeviceCode1 + i - 1).ToString


                    bytPanelDataValue = bytPanelData(390 + intVersionOffset + i - 1)
                    ' When the device code is zero, only bit 0 is kept. Bit 7 then reads as clear,
                    ' and the device is recorded as restoring.
                    If intIntegerValue = 0 Then bytPanelDataValue = bytPanelDataValue And &H1S
                    strColumnName = "RadioKey4Button" & i
                    strSQL &= ", " & strColumnName & " = " & CheckData.CheckBoolean((bytPanelDataValue And &H1S) <> 0, drDatabaseRow(strColumnName), ProductOption.RadioKey4Button1 + i - 1).ToString
                    strColumnName = "RadioDeviceRestoring" & i
                    ' Bit 7 is inverted: clear means restoring. This matches EncodeData, which
                    ' sets the bit for a non-restoring device.
                    strSQL &= ", " & strColumnName & " = " & CheckData.CheckBoolean((bytPanelDataValue And &H80S) = 0, drDatabaseRow(strColumnName), ProductOption.RadioDevice1Restoring + i - 1).ToString
                    strColumnName = "RadioDeviceSupervision" & i
                    strSQL &= ", " & strColumnName & " = " &
                                CheckData.CheckBoolean((bytPanelData(463 + intVersionOffset) And intUserNumber) <> 0,
                                             drDatabaseRow(strColumnName),
                                             ProductOption.RadioDevice1Supervision + i - 1).ToString

                    intUserNumber = intUserNumber * 2
                Next
                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                SQLList.Add(strSQL)
            Else
                blnWriteError = True
            End If

            strTable = "tblD24Outputs"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                drDatabaseRow = dtDatabaseTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                For i = 1 To 15
                    strColumnName = "Output" & i
                    ' Outputs are read with the low byte at 228 + 2(i - 1) and the high byte one
                    ' before it, mirroring EncodeData.
                    intIntegerValue = CInt(bytPanelData(228 + ((i - 1) * 2))) + (bytPanelData(227 + ((i - 1) * 2)) * 256)
                    If i > 1 Then strSQL &= ", "
                    strSQL &= strColumnName & " = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow(strColumnName), ProductOption.Output1 + i - 1).ToString
                Next
                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                SQLList.Add(strSQL)
            Else
                blnWriteError = True
            End If

            strTable = "tblD24Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                drDatabaseRow = dtDatabaseTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' CheckData.CheckBCDPhone decodes the phone numbers from the same 9-byte-spaced
                ' slots. Each value is quoted, with its single quotes doubled.
                strSQL &= "DiallerPhone1 = '" & CheckData.CheckBCDPhone(bytPanelData, drDatabaseRow("DiallerPhone1"), 260, 18, ProductOption.DiallerPhone1).Replace("'", "''") & "'"
                strSQL &= ", DiallerPhone2 = '" & CheckData.CheckBCDPhone(bytPanelData, drDatabaseRow("DiallerPhone2"), 269, 18, ProductOption.DiallerPhone2).Replace("'", "''") & "'"
                strSQL &= ", DiallerPhone3 = '" & CheckData.CheckBCDPhone(bytPanelData, drDatabaseRow("DiallerPhone3"), 278, 18, ProductOption.DiallerPhone3).Replace("'", "''") & "'"

                ' Panel values count from 0 and the database counts from 1, so 1 is added back.
                strSQL &= ", DiallerPhoneNumberOptions = " & CheckData.CheckByte((bytPanelData(287) + 1S), drDatabaseRow("DiallerPhoneNumberOptions"), ProductOption.DiallerPhoneNumberOptions).ToString
                strSQL &= ", DiallerDialType = " & CheckData.CheckByte((bytPanelData(288) + 1S), drDatabaseRow("DiallerDialType"), ProductOption.DiallerDialType).ToString

                bytPanelDataValue = bytPanelData(289)
                ' Reverses EncodeData's mapping of format 3 to 4.
                If bytPanelDataValue = 4 Then bytPanelDataValue = 3
                strSQL &= ", DiallerReportingFormat = " & CheckData.CheckByte(bytPanelDataValue, drDatabaseRow("DiallerReportingFormat"), ProductOption.DiallerReportingFormat).ToString

                strSQL &= ", DiallerCodeAdministrator = '" & CheckData.CheckClientCode(bytPanelData, drDatabaseRow("DiallerCodeAdministrator"), 290, 4, ProductOption.DiallerCodeAdministrator).Replace("'", "''") & "'"
                strSQL &= ", DiallerCodeArea1 = '" & CheckData.CheckClientCode(bytPanelData, drDatabaseRow("DiallerCodeArea1"), 292, 4, ProductOption.DiallerCodeArea1).Replace("'", "''") & "'"
                strSQL &= ", DiallerCodeArea2 = '" & CheckData.CheckClientCode(bytPanelData, drDatabaseRow("DiallerCodeArea2"), 294, 4, ProductOption.DiallerCodeArea2).Replace("'", "''") & "'"
                strSQL &= ", DiallerCodeArea3 = '" & CheckData.CheckClientCode(bytPanelData, drDatabaseRow("DiallerCodeArea3"), 296, 4, ProductOption.DiallerCodeArea3).Replace("'", "''") & "'"

                bytPanelDataValue = bytPanelData(298)
                strSQL &= ", DiallerAlarmMultipleReport = " & CheckData.CheckBoolean((bytPanelDataValue And &H1S) <> 0, drDatabaseRow("DiallerAlarmMultipleReport"), ProductOption.DiallerAlarmMultipleReport).ToString
                strSQL &= ", DiallerReportProgAccess = " & CheckData.CheckBoolean((bytPanelDataValue And &H2S) <> 0, drDatabaseRow("DiallerReportProgAccess"), ProductOption.DiallerReportProgAccess).ToString

                strSQL &= ", DiallerOpenCloseReport = " & CheckData.CheckByte((bytPanelData(299) + 1S), drDatabaseRow("DiallerOpenCloseReport"), ProductOption.DiallerOpenCloseReport).ToString
                strSQL &= ", DiallerAlarmRestoreReport = " & CheckData.CheckByte((bytPanelData(300) + 1S), drDatabaseRow("DiallerAlarmRestoreReport"), ProductOption.DiallerAlarmRestoreReport).ToString

                strSQL &= ", DiallerAlarmMainsFailDelay = " & CheckData.CheckByte(bytPanelData(301), drDatabaseRow("DiallerAlarmMainsFailDelay"), ProductOption.DiallerAlarmMainsFailDelay).ToString
                strSQL &= ", DiallerAlarmAbortDelay = " & CheckData.CheckByte(bytPanelData(302), drDatabaseRow("DiallerAlarmAbortDelay"), ProductOption.DiallerAlarmAbortDelay).ToString

                ' Same bit walk as EncodeData: the mask goes from 1 to 128 over bytes 303 to 305
                ' and moves to the next byte after 128.
                intDataPointer = 303
                intIntegerValue = 1
                For i = 1 To 24
                    strColumnName = "DiallerAlarmAbortZone" & i
                    strSQL &= ", " & strColumnName & " = " & CheckData.CheckBoolean((bytPanelData(intDataPointer) And intIntegerValue) <> 0, drDatabaseRow(strColumnName), ProductOption.DiallerAlarmAbortZone1 + i - 1).ToString
                    intIntegerValue *= 2
                    If intIntegerValue > 128 Then
                        intIntegerValue = 1
                        intDataPointer += 1
                    End If

                Next

                strSQL &= ", DiallerTestCallTime = " & CheckData.CheckByte(bytPanelData(306), drDatabaseRow("DiallerTestCallTime"), ProductOption.DiallerTestCallTime).ToString

                strSQL &= ", DiallerEnableCallBack = " & CheckData.CheckBoolean((bytPanelData(307) And &H1S) <> 0, drDatabaseRow("DiallerEnableCallBack"), ProductOption.DiallerEnableCallBack).ToString
                strSQL &= ", DiallerEnableUploadDownload = " & CheckData.CheckBoolean((bytPanelData(307) And &H2S) <> 0, drDatabaseRow("DiallerEnableUploadDownload"), ProductOption.DiallerEnableUploadDownload).ToString
                strSQL &= ", DiallerEnableAdminAreaArming = " & CheckData.CheckBoolean((bytPanelData(307) And &H4S) <> 0, drDatabaseRow("DiallerEnableAdminAreaArming"), ProductOption.DiallerEnableAdminAreaArming).ToString
                strSQL &= ", DiallerEnableArea1Arming = " & CheckData.CheckBoolean((bytPanelData(307) And &H8S) <> 0, drDatabaseRow("DiallerEnableArea1Arming"), ProductOption.DiallerEnableArea1Arming).ToString
                strSQL &= ", DiallerEnableArea2Arming = " & CheckData.CheckBoolean((bytPanelData(307) And &H10S) <> 0, drDatabaseRow("DiallerEnableArea2Arming"), ProductOption.DiallerEnableArea2Arming).ToString
                strSQL &= ", DiallerEnableArea3Arming = " & CheckData.CheckBoolean((bytPanelData(307) And &H20S) <> 0, drDatabaseRow("DiallerEnableArea3Arming"), ProductOption.DiallerEnableArea3Arming).ToString
                strSQL &= ", DiallerEnableAux1Aux2 = " & CheckData.CheckBoolean((bytPanelData(307) And &H40S) <> 0, drDatabaseRow("DiallerEnableAux1Aux2"), ProductOption.DiallerEnableAux1Aux2).ToString
                strSQL &= ", DiallerEnableDisarmAll = " & CheckData.CheckBoolean((bytPanelData(307) And &H80S) <> 0, drDatabaseRow("DiallerEnableDisarmAll"), ProductOption.DiallerEnableDisarmAll).ToString

                strSQL &= ", DiallerNumberOfRings = " & CheckData.CheckByte(bytPanelData(308), drDatabaseRow("DiallerNumberOfRings"), ProductOption.DiallerNumberOfRings).ToString
                strSQL &= ", DiallerEnableEasyCall = " & CheckData.CheckBoolean((bytPanelData(355) And &H1S) <> 0, drDatabaseRow("DiallerEnableEasyCall"), ProductOption.DiallerEnableEasyCall).ToString
                strSQL &= ", DiallerOpenPhoneNumber = '" & CheckData.CheckBCDPhone(bytPanelData, drDatabaseRow("DiallerOpenPhoneNumber"), 356, 18, ProductOption.DiallerOpenPhoneNumber).Replace("'", "''") & "'"
                strSQL &= ", DiallerClosePhoneNumber = '" & CheckData.CheckBCDPhone(bytPanelData, drDatabaseRow("DiallerClosePhoneNumber"), 365, 18, ProductOption.DiallerClosePhoneNumber).Replace("'", "''") & "'"
                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                SQLList.Add(strSQL)
            Else
                blnWriteError = True
            End If

            strTable = "tblD24ContactIDMapping"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerNumber
            If clsDatabase.FillDataTable(dtDatabaseTable, strSQL) Then
                drDatabaseRow = dtDatabaseTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                For i = 1 To 24
                    strColumnName = "Zone" & i & "Number"
                    ' Zone mappings are read from bytes 309 to 332, which EncodeData fills with
                    ' 308 + i, and expanded by RetrieveContactId. Each fragment ends with a comma
                    ' because SystemKeyswitchNumber follows.
                    intIntegerValue = RetrieveContactId(bytPanelData(309 + i - 1))
                    strSQL &= strColumnName & " = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow(strColumnName), ProductOption.ContactIdZone1 + i - 1).ToString & ", "
                Next
                intIntegerValue = RetrieveContactId(bytPanelData(333))
                strSQL &= "SystemKeyswitchNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemKeyswitchNumber"), ProductOption.ContactIdSystemKeyswitch).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(334))
                strSQL &= ", TamperExternalNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("TamperExternalNumber"), ProductOption.ContactIdTamperExternal).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(335))
                strSQL &= ", PowerDCSupplyFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerDCSupplyFailNumber"), ProductOption.ContactIdPowerDCSupplyFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(336))
                strSQL &= ", PowerZoneSupplyFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerZoneSupplyFailNumber"), ProductOption.ContactIdPowerZoneSupplyFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(337))
                strSQL &= ", TamperPanelNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("TamperPanelNumber"), ProductOption.ContactIdTamperPanel).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(338))
                strSQL &= ", PowerMainsFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerMainsFailNumber"), ProductOption.ContactIdPowerMainsFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(339))
                strSQL &= ", PowerBatteryFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerBatteryFailNumber"), ProductOption.ContactIdPowerBatteryFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(340))
                strSQL &= ", SystemLineFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemLineFailNumber"), ProductOption.ContactIdSystemLineFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(341))
                strSQL &= ", SystemBusFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemBusFailNumber"), ProductOption.ContactIdSystemBusFail).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(342))
                strSQL &= ", SystemPanelFaultNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemPanelFaultNumber"), ProductOption.ContactIdSystemPanelFault).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(343))
                strSQL &= ", SystemDuressAlarmNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemDuressAlarmNumber"), ProductOption.ContactIdSystemDuressAlarm).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(344))
                strSQL &= ", SystemPanicAlarmNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemPanicAlarmNumber"), ProductOption.ContactIdSystemPanicAlarm).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(345))
                strSQL &= ", SystemMedicalAlarmNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemMedicalAlarmNumber"), ProductOption.ContactIdSystemMedicalAlarm).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(347))
                strSQL &= ", SystemAccessCodeAlarmNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemAccessCodeAlarmNumber"), ProductOption.ContactIdSystemAccessCodeAlarm).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(348))
                strSQL &= ", PowerRadioDeviceLowBatteryNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerRadioDeviceLowBatteryNumber"), ProductOption.ContactIdPowerRadioDeviceLowBattery).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(349))
                strSQL &= ", PowerRadioKeyLowBatteryNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("PowerRadioKeyLowBatteryNumber"), ProductOption.ContactIdPowerRadioKeyLowBattery).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(350))
                strSQL &= ", TamperRadioNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("TamperRadioNumber"), ProductOption.ContactIdTamperRadio).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(352))
                strSQL &= ", TamperZoneNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("TamperZoneNumber"), ProductOption.ContactIdTamperZone).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(353))
                strSQL &= ", SystemRadioAuxNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemRadioAuxNumber"), ProductOption.ContactIdSystemRadioAux).ToString
                intIntegerValue = RetrieveContactId(bytPanelData(354))
                strSQL &= ", SystemSupervisionFailNumber = " & CheckData.CheckInteger(intIntegerValue, drDatabaseRow("SystemSupervisionFailNumber"), ProductOption.ContactIdSystemSupervisionFail).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerNumber
                SQLList.Add(strSQL)
            Else
                blnWriteError = True
            End If

            ' All UPDATE statements collected above run in one call. A table whose read failed
            ' contributes no statement, but it does not stop the others.
            If Not clsDatabase.ExecuteSQLUpdateStatement(SQLList) Then
                blnWriteError = True
            End If

            ' One message covers every failure source: a failed read of any table or a failed
            ' batch update.
            If blnWriteError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
        Catch ex As Exception
            ' An exception stops decoding before any statement has run, because the batch executes
            ' only at the end. A missing user or zone row, where Select(...)(0) throws, is one
            ' such case.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the customer's rows from all seven tables in one batch and returns the result of
    ''' that batch.
    ''' </summary>
    Friend Function DeleteProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.DeleteProductDetails
        Dim strCustomerNumber As String
        Dim SQLList As New List(Of String)

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString
        SQLList.Add("DELETE from tblD24 WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Dialler WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24ContactIDMapping WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Outputs WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Radio WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Users WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Zones WHERE CustomerID = " & strCustomerNumber)

        Return clsDatabase.ExecuteSQLStatements(SQLList)
    End Function
    Friend Function AddProductDetails(ByVal CustomerProductDetails As clsCustomer) As Boolean Implements ILorroTix.AddProductDetails
        Dim SQLStatements As New List(Of String)
        AddProductDetailsSQLStatements(CustomerProductDetails, SQLStatements)
        Return clsDatabase.ExecuteSQLStatements(SQLStatements)
    End Function
    ''' <summary>
    ''' Adds the INSERT statements that create a customer's default rows: one row in each single-row
    ''' table, users 1 to 30 plus installer 99, and zones 1 to 24. Columns left out take whatever
    ''' the tables supply for omitted columns. EncodeData and DecodeDataV1 look users and zones up
    ''' by number, so each of these rows must exist.
    ''' </summary>
    Private Sub AddProductDetailsSQLStatements(ByVal CustomerProductDetails As clsCustomer,
                                               ByVal SQLList As List(Of String))
        Dim strCustomerNumber As String
        Dim i As Integer

        strCustomerNumber = CustomerProductDetails.CustomerID.ToString
        SQLList.Add("INSERT INTO tblD24 (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("INSERT INTO tblD24Dialler (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("INSERT INTO tblD24ContactIDMapping (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("INSERT INTO tblD24Outputs (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("INSERT INTO tblD24Radio (CustomerID) VALUES (" & strCustomerNumber & ")")
        ' User 1 is named Master with code type 0. Users 2 to 30 get only their number.
        SQLList.Add("INSERT INTO tblD24Users (CustomerID, UserNumber, UserName, UserCodeType) VALUES (" & strCustomerNumber & ", 1, 'Master', 0)")

        For i = 2 To NumberOfUserCodes
            SQLList.Add("INSERT INTO tblD24Users (CustomerID, UserNumber) VALUES (" & strCustomerNumber & ", " & i.ToString & ")")
        Next
        ' The installer row uses number 99, code "000000" and type 5, the same values DecodeDataV1
        ' writes for it when the panel's installer code is zero.
        SQLList.Add("INSERT INTO tblD24Users (CustomerID, UserNumber, UserName, UserCode, UserCodeType) VALUES (" & strCustomerNumber & ", 99, 'Installer', '000000', 5)")

        ' Zones 1 and 2 get entry delay types 1 and 2. D24MainPage_RequestDefaultPanelOptions
        ' repeats these inserts, so both places must match.
        SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 1, 1)")
        SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 2, 2)")

        For i = 3 To 24
            SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerNumber & ", " & i.ToString & ")")
        Next
    End Sub
    ''' <summary>
    ''' Creates the default rows in the target first. It then builds copy statements for each table
    ''' from the old database, matching users and zones by UserNumber and ZoneNumber. Connections
    ''' are opened before the first batch and closed after the second. The method returns the result
    ''' of the second batch.
    ''' </summary>
    Public Function ImportOldDatabaseRecords(ByVal DatabaseImport As clsDatabaseImport) As Boolean Implements ILorroTix.ImportOldDatabaseRecords
        Dim SQLStatements As New List(Of String)
        AddProductDetailsSQLStatements(DatabaseImport.NewCustomerProductDetails, SQLStatements)

        DatabaseImport.OpenConnections()
        DatabaseImport.ExecuteSQLStatements(SQLStatements)

        SQLStatements.Clear()
        DatabaseImport.CopyTableRow(SQLStatements, "tblD24")
        DatabaseImport.CopyTableRow(SQLStatements, "tblD24Dialler")
        DatabaseImport.CopyTableRow(SQLStatements, "tblD24ContactIDMapping")
        DatabaseImport.CopyTableRow(SQLStatements, "tblD24Outputs")
        DatabaseImport.CopyTableRow(SQLStatements, "tblD24Radio")
        DatabaseImport.CopyTableRows(SQLStatements, "tblD24Users", "UserNumber")
        DatabaseImport.CopyTableRows(SQLStatements, "tblD24Zones", "ZoneNumber")

        Dim blnSucess As Boolean = DatabaseImport.ExecuteSQLStatements(SQLStatements)
        DatabaseImport.CloseConnections()

        Return blnSucess
    End Function
    ''' <summary>
    ''' Packs one system event byte: the alarm output number times 8 fills bits 7 to 3, lockout adds
    ''' 2 and exclude adds 1. For example, output 3 with lockout gives 24 + 2 = 26. An output number
    ''' above 31 overflows the Byte and throws.
    ''' </summary>
    Private Function PlaceOutputLockExclude(ByVal drProductData As DataRow,
                                            ByVal StrOption As String) As Byte
        Dim bytByteValue1 As Byte

        bytByteValue1 = CByte(drProductData("Alarm" & StrOption)) * 8
        If CBool(drProductData("Lockout" & StrOption)) Then bytByteValue1 += 2
        If CBool(drProductData("Exclude" & StrOption)) Then bytByteValue1 += 1

        Return bytByteValue1
    End Function
    ''' <summary>
    ''' Reverses PlaceOutputLockExclude and returns an SQL fragment with a leading comma. The
    ''' fragment covers three columns: "Alarm", "Lockout" and "Exclude", each followed by the option
    ''' name. intOptionNumber must be the AlarmOutput member, because the Lockout and Exclude checks
    ''' use the next two indexes. For example, byte 26 yields output 3, lockout True and exclude
    ''' False.
    ''' </summary>
    Private Function RetrieveOutputLockExclude(ByVal oDataRow As DataRow,
                                               ByVal ByteInput As Byte,
                                               ByVal StrOption As String,
                                               ByVal intOptionNumber As Integer) As String
        Dim bytByteValue1 As Byte
        Dim strSQL As String
        Dim strColumnName As String

        bytByteValue1 = (ByteInput And &HF8S) / &H8S
        strColumnName = "Alarm" & StrOption
        strSQL = ", " & strColumnName & " = " & CheckData.CheckByte(bytByteValue1, oDataRow(strColumnName), intOptionNumber).ToString
        strColumnName = "Lockout" & StrOption
        strSQL &= ", " & strColumnName & " = " & CheckData.CheckBoolean((ByteInput And &H2S) <> 0, oDataRow(strColumnName), intOptionNumber + 1).ToString
        strColumnName = "Exclude" & StrOption
        strSQL &= ", " & strColumnName & " = " & CheckData.CheckBoolean((ByteInput And &H1S) <> 0, oDataRow(strColumnName), intOptionNumber + 2).ToString

        Return strSQL
    End Function

    ''' <summary>
    ''' Packs a mapping value into one byte by subtracting 100, then subtracting the width of each
    ''' skipped gap at or below the value. For example, 102 gives 2, 110 gives 10 - 7 = 3, and 130
    ''' gives 30 - 7 - 1 - 6 = 16. RetrieveContactId reverses this, so the thresholds in both
    ''' functions must stay in step.
    ''' </summary>
    Private Function PlaceContactId(ByVal intActualValue As Integer) As Byte
        Dim intZENRITROByte As Integer

        intZENRITROByte = intActualValue - 100
        If intActualValue >= 110 Then intZENRITROByte -= 7
        If intActualValue >= 120 Then intZENRITROByte -= 1
        If intActualValue >= 130 Then intZENRITROByte -= 6
        If intActualValue >= 140 Then intZENRITROByte -= 1
        If intActualValue >= 150 Then intZENRITROByte -= 4
        If intActualValue >= 161 Then intZENRITROByte -= 1
        If intActualValue >= 200 Then intZENRITROByte -= 38
        If intActualValue >= 300 Then intZENRITROByte -= 93
        If intActualValue >= 320 Then intZENRITROByte -= 9
        If intActualValue >= 330 Then intZENRITROByte -= 4
        If intActualValue >= 350 Then intZENRITROByte -= 13
        If intActualValue >= 370 Then intZENRITROByte -= 13
        If intActualValue >= 380 Then intZENRITROByte -= 6
        If intActualValue >= 402 Then intZENRITROByte -= 17
        If intActualValue >= 406 Then intZENRITROByte -= 3
        If intActualValue >= 500 Then intZENRITROByte -= 93
        If intActualValue >= 520 Then intZENRITROByte -= 9
        If intActualValue >= 530 Then intZENRITROByte -= 4
        If intActualValue >= 570 Then intZENRITROByte -= 33
        If intActualValue >= 601 Then intZENRITROByte -= 26

        Return CByte(intZENRITROByte)
    End Function
    ''' <summary>
    ''' Reverses PlaceContactId by adding 100, then adding the same gap widths at their packed
    ''' thresholds. For example, 3 gives 103 + 7 = 110, and 16 gives 116 + 7 + 1 + 6 = 130. A value
    ''' that lies inside a skipped gap does not round-trip: 105 packs to 5 and comes back as 112.
    ''' </summary>
    Friend Function RetrieveContactId(ByVal ByteZENRITROValue As Byte) As Integer
        Dim intActualValue As Integer

        intActualValue = ByteZENRITROValue + 100
        If ByteZENRITROValue >= 3 Then intActualValue += 7
        If ByteZENRITROValue >= 12 Then intActualValue += 1
        If ByteZENRITROValue >= 16 Then intActualValue += 6
        If ByteZENRITROValue >= 25 Then intActualValue += 1
        If ByteZENRITROValue >= 31 Then intActualValue += 4
        If ByteZENRITROValue >= 41 Then intActualValue += 1
        If ByteZENRITROValue >= 42 Then intActualValue += 38
        If ByteZENRITROValue >= 49 Then intActualValue += 93
        If ByteZENRITROValue >= 60 Then intActualValue += 9
        If ByteZENRITROValue >= 66 Then intActualValue += 4
        If ByteZENRITROValue >= 73 Then intActualValue += 13
        If ByteZENRITROValue >= 80 Then intActualValue += 13
        If ByteZENRITROValue >= 84 Then intActualValue += 6
        If ByteZENRITROValue >= 89 Then intActualValue += 17
        If ByteZENRITROValue >= 90 Then intActualValue += 3
        If ByteZENRITROValue >= 91 Then intActualValue += 93
        If ByteZENRITROValue >= 102 Then intActualValue += 9
        If ByteZENRITROValue >= 108 Then intActualValue += 4
        If ByteZENRITROValue >= 115 Then intActualValue += 33
        If ByteZENRITROValue >= 120 Then intActualValue += 26
        Return intActualValue
    End Function
    ''' <summary>
    ''' Offers three link choices that share one icon. The texts must match the Case labels in
    ''' InitiateUpdownload exactly, because the selection is matched by its text.
    ''' </summary>
    Friend Sub setCommunicationLinkOptions()
        Dim ilCommunicationLink As New ImageList
        Dim lstCommunicationLink As New List(Of ComboBoxIconItem)

        ilCommunicationLink.Images.Add(My.Resources.DialHS)
        lstCommunicationLink.Add(New ComboBoxIconItem("Installation", 0))
        lstCommunicationLink.Add(New ComboBoxIconItem("Fax Defeat", 0))
        lstCommunicationLink.Add(New ComboBoxIconItem("Fax Defeat and Call Back", 0))

        D24Pages.SetCommunicationLinkOptions(lstCommunicationLink.ToArray, ilCommunicationLink)
    End Sub

    ''' <summary>
    ''' Handles the container's up/download request. If UploadCompleted is False, a send to the
    ''' panel first asks for confirmation, and anything but OK aborts. While not connected, the
    ''' chosen link option sets the customer's DirectConnect, FaxDefeat and CallBack flags and
    ''' whether the client code is verified; an unmatched selection leaves them unchanged. The
    ''' request then goes out through RequestUpDownload.
    ''' </summary>
    Friend Sub InitiateUpdownload(ByVal sender As Object, ByVal UDLFunction As clsCustomer.TalleLixFunctions) Handles D24Pages.RequestUpDownLoad
        Dim strLinkSelection As String

        If UDLFunction = clsCustomer.TalleLixFunctions.SendDataToProduct AndAlso
                Not blnUploadCompleted AndAlso
                MessageBox.Show("It is recommended that you RECEIVE current product options first to " _
                                & "ensure you don't overwrite critical values." & vbNewLine _
                                & "Do you want to continue to SEND options to product?",
                                "Synchronise Options....",
                                MessageBoxButtons.OKCancel,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button1) <> DialogResult.OK Then
            Exit Sub
        End If

        If Not Globals.cCustomer.Connected Then
            strLinkSelection = D24Pages.getSelectedCommunicationLinkOption
            Select Case strLinkSelection
                Case "Installation"
                    Globals.cCustomer.DirectConnect = False
                    Globals.cCustomer.FaxDefeat = False
                    Globals.cCustomer.CallBack = False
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
                    blnVerifyClientCode = True
            End Select
        End If
        RaiseEvent RequestUpDownload(UDLFunction)
    End Sub

    ''' <summary>
    ''' Resets the dialler and Contact ID mapping tables to their defaults by deleting and
    ''' re-inserting the customer's row, so other columns take the tables' values for omitted
    ''' columns. It then reloads the two pages that show these tables.
    ''' </summary>
    Private Sub D24Dialler_RequestDefaultDiallerOptions(sender As Object) Handles D24Dialler.RequestDefaultDiallerOptions
        Dim SQLList As New List(Of String)
        Dim strCustomerNumber As String

        strCustomerNumber = Globals.cCustomer.CustomerID.ToString
        SQLList.Add("DELETE from tblD24Dialler WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("INSERT INTO tblD24Dialler (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("DELETE from tblD24ContactIDMapping WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("INSERT INTO tblD24ContactIDMapping (CustomerID) VALUES (" & strCustomerNumber & ")")
        clsDatabase.ExecuteSQLStatements(SQLList)

        If D24Dialler IsNot Nothing Then D24Dialler.RefreshFormData()
        If D24ContactIDMapping IsNot Nothing Then D24ContactIDMapping.RefreshFormData()
    End Sub

    ''' <summary>
    ''' Handles the reset request from both the main page and the container. It recreates the tblD24
    ''' row, the tblD24Outputs row and the 24 zone rows with the same defaults as
    ''' AddProductDetailsSQLStatements. The users, radio, dialler and Contact ID tables are left as
    ''' they are, and only the pages showing the reset tables are refreshed.
    ''' </summary>
    Private Sub D24MainPage_RequestDefaultPanelOptions(sender As Object) Handles D24MainPage.RequestDefaultPanelOptions, D24Pages.RequestDefault
        Dim SQLList As New List(Of String)
        Dim strCustomerNumber As String
        Dim i As Integer

        strCustomerNumber = Globals.cCustomer.CustomerID.ToString
        SQLList.Add("DELETE from tblD24 WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Outputs WHERE CustomerID = " & strCustomerNumber)
        SQLList.Add("DELETE from tblD24Zones WHERE CustomerID = " & strCustomerNumber)

        SQLList.Add("INSERT INTO tblD24 (CustomerID) VALUES (" & strCustomerNumber & ")")
        SQLList.Add("INSERT INTO tblD24Outputs (CustomerID) VALUES (" & strCustomerNumber & ")")

        SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 1, 1)")
        SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber, ZoneEntryDelayType) VALUES (" & strCustomerNumber & ", 2, 2)")

        For i = 3 To 24
            SQLList.Add("INSERT INTO tblD24Zones (CustomerID, ZoneNumber) VALUES (" & strCustomerNumber & ", " & i.ToString & ")")
        Next

        clsDatabase.ExecuteSQLStatements(SQLList)

        If D24MainPage IsNot Nothing Then D24MainPage.RefreshFormData()
        If D24Zones IsNot Nothing Then D24Zones.RefreshFormData()
        If D24Outputs IsNot Nothing Then D24Outputs.RefreshFormData()
    End Sub

End Class
