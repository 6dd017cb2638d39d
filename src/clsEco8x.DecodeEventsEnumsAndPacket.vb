' Turns the panel's 80-entry event log into database updates, declares the enumerations for pages,
' options, user kinds and zone kinds, and supplies the packet framing used to talk to the panel.
' DecodeEventsData hands the raw panel image to DecodeEventsDataV1, which builds one UPDATE per
' fixed event row and sends them all as one batch. clsPacket assembles outgoing packets through
' setPacketCommand, setPacketData or setPacketDataRequest, and each of these ends in PacketFormat,
' which adds the sequence bit and the CRC. It also rebuilds incoming packets from received chunks
' in PacketReceived, after which PacketValid checks the start byte, the sequence bit and the CRC.
' The two list-item classes pair a text with a number and return the text from ToString, and
' AddressRange pairs two addresses.
Partial Friend Class clsEco8x
    Implements ILorroTix


#Region "Decode"

    ''' <summary>
    ''' Entry point for decoding events; every call currently goes to the V1 layout, so another
    ''' layout would be chosen here.
    ''' </summary>
    Private Sub DecodeEventsData(ByVal CustomerProductDetails As clsCustomer, ByVal ProductData() As Byte)

        DecodeEventsDataV1(CustomerProductDetails, ProductData)

    End Sub


    ''' <summary>
    ''' Writes 82 UPDATE statements for one customer: row -1 gets the computer's time, row 0 gets
    ''' the panel's time, and rows 1 to 80 get one 6-byte event record each. The records are read
    ''' from bytPanelData bytes 0 to 479, and byte 480 holds the index to start from. Only rows that
    ''' already exist are changed, because UPDATE never inserts.
    ''' </summary>
    Private Sub DecodeEventsDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)

        'Update events.

        Dim lngCustomerID As String
        Dim strSQL As String
        Dim SqlCommands As New List(Of String)
        Dim intEventCounter As Integer
        Dim intCurrentIndex As Integer

        ' The customer ID is embedded as text in every WHERE clause below.
        lngCustomerID = CustomerProductDetails.CustomerID.ToString

        ' 80 records of 6 bytes fill bytes 0 to 479, so the index byte sits right after the last
        ' record.
        intCurrentIndex = bytPanelData(480) 'Eco8Events

        ' The byte can hold up to 255, so it is clamped to keep intCurrentIndex * 6 + 5 inside the
        ' 480 record bytes; the largest start is 79 * 6 = 474.
        If intCurrentIndex > 79 Then intCurrentIndex = 79 'EcoEventDataLength - 1

        Dim EventsTableName As String = "tblEco8Events"

        'Insert date and time of computer in first record.
        strSQL = "UPDATE " & EventsTableName & " SET "
        ' dateCurrentTime and datePanelTime are class-level values that must be set before this
        ' runs; only minute to year are stored and seconds are dropped.
        strSQL = strSQL & "EventTimeMinute = " & dateCurrentTime.Minute.ToString & ", "
        strSQL = strSQL & "EventTimeHour = " & dateCurrentTime.Hour.ToString & ", "
        strSQL = strSQL & "EventTimeDay = " & dateCurrentTime.Day.ToString & ", "
        strSQL = strSQL & "EventTimeMonth = " & dateCurrentTime.Month.ToString & ", "
        strSQL = strSQL & "EventTimeYear = " & dateCurrentTime.Year.ToString
        ' EventNumber -1 and 0 are reserved rows for the two timestamps, so the panel events are
        ' numbered from 1.
        strSQL = strSQL & " WHERE CustomerID = " & lngCustomerID & " AND EventNumber = -1"
        SqlCommands.Add(strSQL)

        'Insert date and time of panel upload in second record.
        strSQL = "UPDATE " & EventsTableName & " SET "
        strSQL = strSQL & "EventTimeMinute = " & datePanelTime.Minute.ToString & ", "
        strSQL = strSQL & "EventTimeHour = " & datePanelTime.Hour.ToString & ", "
        strSQL = strSQL & "EventTimeDay = " & datePanelTime.Day.ToString & ", "
        strSQL = strSQL & "EventTimeMonth = " & datePanelTime.Month.ToString & ", "
        strSQL = strSQL & "EventTimeYear = " & datePanelTime.Year.ToString
        strSQL = strSQL & " WHERE CustomerID = " & lngCustomerID & " AND EventNumber = 0"
        SqlCommands.Add(strSQL)

        ' Walks the ring backwards from the index byte and wraps from 0 to 79, so all 80 records
        ' are visited exactly once. For example, an index of 2 gives EventNumber 1 = record 2,
        ' then 1, 0, 79, 78 and so on down to EventNumber 80 = record 3.
        For intEventCounter = 1 To 80 'EcoEventsCount
            strSQL = "UPDATE " & EventsTableName & " SET "
            ' Byte 2 holds the minute in its low 6 bits and the status in its top 2 bits, which is
            ' why the same byte is read again for EventDataStatus.
            strSQL = strSQL & "EventTimeMinute = " & (bytPanelData(intCurrentIndex * 6 + 2) And 63).ToString & ", "
            strSQL = strSQL & "EventTimeHour = " & (bytPanelData(intCurrentIndex * 6 + 3) And 31).ToString & ", "
            ' Byte 4 holds the day in its top 6 bits and the two high bits of the month in its low
            ' 2 bits.
            strSQL = strSQL & "EventTimeDay = " & (bytPanelData(intCurrentIndex * 6 + 4) \ 4).ToString & ", "
            ' The month is split over two bytes: (byte4 And 3) * 4 gives the high part and byte5 \
            ' 64 gives the low part. For example, byte4 = 61 gives day 15 and a high part of 1 * 4
            ' = 4; byte5 = 130 gives 130 \ 64 = 2, so the month is 6.
            strSQL = strSQL & "EventTimeMonth = " & (((bytPanelData(intCurrentIndex * 6 + 4) And 3) * 4) + bytPanelData(intCurrentIndex * 6 + 5) \ 64).ToString & ", "
            ' The low 6 bits of byte 5 are an offset from 2000, so the years run from 2000 to
            ' 2063.
            strSQL = strSQL & "EventTimeYear = " & ((bytPanelData(intCurrentIndex * 6 + 5) And 63) + 2000).ToString & ", "
            strSQL = strSQL & "EventData = " & bytPanelData(intCurrentIndex * 6).ToString & ", "
            strSQL = strSQL & "EventDataID = " & bytPanelData(intCurrentIndex * 6 + 1).ToString & ", "
            strSQL = strSQL & "EventDataStatus = " & (bytPanelData(intCurrentIndex * 6 + 2) \ 64).ToString

            strSQL = strSQL & " WHERE CustomerID = " & lngCustomerID & " AND EventNumber = " & intEventCounter.ToString

            SqlCommands.Add(strSQL)

            ' Stepping down means EventNumber 1 always comes from the record at the index byte.
            intCurrentIndex -= 1
            If intCurrentIndex < 0 Then intCurrentIndex = 79 'EcoEventsCount - 1

        Next

        ' All statements go to the database helper together as one list; a False result only shows
        ' a message box and the method returns normally, so the caller is never told about the
        ' failure.
        If Not clsDatabase.ExecuteSQLUpdateStatement(SqlCommands) Then
            MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            'Ignore problems.
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Members are numbered implicitly from 0 (Main) to 6 (Events), so reordering them changes
    ''' their values.
    ''' </summary>
    Public Enum Eco8Page

        Main
        Options2
        Zones
        Users
        Dialler
        RealTimeClock
        Events

    End Enum

    ''' <summary>
    ''' Members are numbered implicitly from 0 in the order written, so inserting, removing or
    ''' reordering a member shifts the value of every member after it.
    ''' </summary>
    Public Enum ProductOption

        AlarmEntryDelayTime
        AlarmExitDelay
        AlarmResetTime
        AlarmEntryBeeps
        AlarmKeyswitchArmDisarm
        AlarmTamperLockout
        AlarmAutoExclude
        AlarmDisableDisplay
        AlarmShortcutViewMemory
        AlarmShortcutZoneExclude
        AlarmShortcutMonitor
        AlarmSmokeOutputResetOnAux1
        AlarmShortcutArea1Arm
        AlarmShortcutArea2Arm
        AlarmSirenAutoExclude
        AlarmExitDelayFactor
        AlarmMonitor2Second
        AlarmDay2Second
        AlarmChime
        AlarmArmDisarmChirp
        Alarm50Hz
        AlarmDoubleKeyPanic

        ''' <summary>
        ''' These two follow AlarmDoubleKeyPanic directly in the numbering; the blank lines do not
        ''' change the values.
        ''' </summary>
        AlarmShortcutFire
        AlarmShortcutMedical

        AlarmTamperReset
        AlarmTamperStrobe
        AlarmTamperSonalert
        AlarmTamperSiren
        AlarmPanicReset
        AlarmPanicStrobe
        AlarmPanicSonalert
        AlarmPanicSiren
        AlarmMonitorReset
        AlarmMonitorStrobe
        AlarmMonitorSonalert
        AlarmMonitorSiren
        AlarmDayReset
        AlarmDayStrobe
        AlarmDaySonalert
        AlarmDaySiren
        Alarm3k3Resistor
        AlarmQuietChirps
        AlarmPulseArea1Output
        AlarmPulseArea2Output
        AlarmQuietMonitorSiren
        AlarmRadioKeyMonitor
        AlarmDisableMainsFail
        AlarmMonitorArmChirps
        AlarmMonitorArm4Button
        AlarmEOLResistor

        'Aux1
        Aux1SmokeDetectorOutput
        Aux1Area1Armed
        Aux1RadioAuxButtonToggle
        Aux1RadioAuxButtonPulse

        'Aux2
        Aux2ZoneAlarm
        Aux2Area2Armed
        Aux2RadioPanicButtonToggle
        Aux2RadioPanicButtonPulse
        Aux2LineFail
        Aux2FailToCommunicate

        'Dialler
        DiallerPrimaryPhoneNo
        DiallerSecondaryPhoneNo
        DiallerCallBackPhoneNo
        DiallerClientAccountNumber
        DiallerRequiredRings
        DiallerTestCallInterval
        DiallerTimeBeforeNextTestCall
        DiallerZoneRestoral
        DiallerDiallingMethod
        DiallerReportingFormat
        'Miscellaneous alarms.
        DiallerMiscAlarmDuress
        DiallerMiscAlarmMedical
        DiallerMiscAlarmPanic
        DiallerMiscAlarmFire
        DiallerMiscAlarmPanelTamper
        DiallerMiscAlarmExternalTamper
        DiallerMiscAlarmKpadTamper
        DiallerMiscAlarmInstall
        DiallerMiscAlarmRadioTamper
        DiallerMiscAlarmRadioPanic
        DiallerMiscAlarmRadioBattery
        DiallerMiscAlarmSupervisionFail
        DiallerMiscAlarmPanelBattery
        DiallerMiscAlarmMainsFail
        'Miscellaneous restores
        DiallerMiscRestoreDuress
        DiallerMiscRestoreMedical
        DiallerMiscRestorePanic
        DiallerMiscRestoreFire
        DiallerMiscRestorePanelTamper
        DiallerMiscRestoreExternalTamper
        DiallerMiscRestoreKpadTamper
        DiallerMiscRestoreInstall
        DiallerMiscRestoreRadioTamper
        DiallerMiscRestoreRadioPanic
        DiallerMiscRestoreRadioBattery
        DiallerMiscRestoreSupervisionFail
        DiallerMiscRestorePanelBattery
        DiallerMiscRestoreMainsFail
        'More dialler
        DiallerTestCallEnabled
        DiallerEnableRemoteUDload
        DiallerEnableRemoteEventReporting
        DiallerEnableRemoteCallBack
        DiallerDialAlternativeNumber
        DiallerDialWithDialTone
        DiallerDial4Attempts
        DiallerReportArea1OpenClose
        DiallerReportArea2OpenClose
        DiallerReportForcedOpening
        DiallerReportManualExclude
        DiallerReportAutoExclude
        DiallerReportDelayedMainsFail
        DiallerListenIn
        DiallerEnableSwingerShutdown
        DiallerEnableLineFaultMonitor
        DiallerTestReportClock

        'RTC
        RTCMinute
        RTCHour
        RTCDay
        RTCMonth
        RTCYear

        'Users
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
        InstallerCode
        UserType1
        UserType2
        UserType3
        UserType4
        UserType5
        UserType6
        UserType7
        UserType8
        UserType9
        UserType10
        UserType11
        UserType12
        UserType13
        UserType14
        UserType15
        User1Area1
        User2Area1
        User3Area1
        User4Area1
        User5Area1
        User6Area1
        User7Area1
        User8Area1
        User9Area1
        User10Area1
        User11Area1
        User12Area1
        User13Area1
        User14Area1
        User15Area1
        User1Area2
        User2Area2
        User3Area2
        User4Area2
        User5Area2
        User6Area2
        User7Area2
        User8Area2
        User9Area2
        User10Area2
        User11Area2
        User12Area2
        User13Area2
        User14Area2
        User15Area2
        User1ArmOnly
        User2ArmOnly
        User3ArmOnly
        User4ArmOnly
        User5ArmOnly
        User6ArmOnly
        User7ArmOnly
        User8ArmOnly
        User9ArmOnly
        User10ArmOnly
        User11ArmOnly
        User12ArmOnly
        User13ArmOnly
        User14ArmOnly
        User15ArmOnly
        User1CodeOnlyArm
        User2CodeOnlyArm
        User3CodeOnlyArm
        User4CodeOnlyArm
        User5CodeOnlyArm
        User6CodeOnlyArm
        User7CodeOnlyArm
        User8CodeOnlyArm
        User9CodeOnlyArm
        User10CodeOnlyArm
        User11CodeOnlyArm
        User12CodeOnlyArm
        User13CodeOnlyArm
        User14CodeOnlyArm
        User15CodeOnlyArm
        User1RadioKey
        User2RadioKey
        User3RadioKey
        User4RadioKey
        User5RadioKey
        User6RadioKey
        User7RadioKey
        User8RadioKey
        User9RadioKey
        User10RadioKey
        User11RadioKey
        User12RadioKey
        User13RadioKey
        User14RadioKey
        User15RadioKey

        ' Zones
        Zone1VibrationSensitivityValue
        Zone2VibrationSensitivityValue
        Zone3VibrationSensitivityValue
        Zone4VibrationSensitivityValue
        Zone5VibrationSensitivityValue
        Zone6VibrationSensitivityValue
        Zone7VibrationSensitivityValue
        Zone8VibrationSensitivityValue
        Zone1TwoTrigger
        Zone2TwoTrigger
        Zone3TwoTrigger
        Zone4TwoTrigger
        Zone5TwoTrigger
        Zone6TwoTrigger
        Zone7TwoTrigger
        Zone8TwoTrigger
        Zone1EntryDelayType
        Zone2EntryDelayType
        Zone3EntryDelayType
        Zone4EntryDelayType
        Zone5EntryDelayType
        Zone6EntryDelayType
        Zone7EntryDelayType
        Zone8EntryDelayType
        Zone1Lockout
        Zone2Lockout
        Zone3Lockout
        Zone4Lockout
        Zone5Lockout
        Zone6Lockout
        Zone7Lockout
        Zone8Lockout
        Zone1OperateArea1
        Zone2OperateArea1
        Zone3OperateArea1
        Zone4OperateArea1
        Zone5OperateArea1
        Zone6OperateArea1
        Zone7OperateArea1
        Zone8OperateArea1
        Zone1OperateArea2
        Zone2OperateArea2
        Zone3OperateArea2
        Zone4OperateArea2
        Zone5OperateArea2
        Zone6OperateArea2
        Zone7OperateArea2
        Zone8OperateArea2
        Zone1OperateMonitor
        Zone2OperateMonitor
        Zone3OperateMonitor
        Zone4OperateMonitor
        Zone5OperateMonitor
        Zone6OperateMonitor
        Zone7OperateMonitor
        Zone8OperateMonitor
        Zone1Operate24Hours
        Zone2Operate24Hours
        Zone3Operate24Hours
        Zone4Operate24Hours
        Zone5Operate24Hours
        Zone6Operate24Hours
        Zone7Operate24Hours
        Zone8Operate24Hours
        Zone1OperateDay
        Zone2OperateDay
        Zone3OperateDay
        Zone4OperateDay
        Zone5OperateDay
        Zone6OperateDay
        Zone7OperateDay
        Zone8OperateDay
        Zone1OutputReset
        Zone2OutputReset
        Zone3OutputReset
        Zone4OutputReset
        Zone5OutputReset
        Zone6OutputReset
        Zone7OutputReset
        Zone8OutputReset
        Zone1OutputStrobe
        Zone2OutputStrobe
        Zone3OutputStrobe
        Zone4OutputStrobe
        Zone5OutputStrobe
        Zone6OutputStrobe
        Zone7OutputStrobe
        Zone8OutputStrobe
        Zone1OutputSonalert
        Zone2OutputSonalert
        Zone3OutputSonalert
        Zone4OutputSonalert
        Zone5OutputSonalert
        Zone6OutputSonalert
        Zone7OutputSonalert
        Zone8OutputSonalert
        Zone1OutputSiren
        Zone2OutputSiren
        Zone3OutputSiren
        Zone4OutputSiren
        Zone5OutputSiren
        Zone6OutputSiren
        Zone7OutputSiren
        Zone8OutputSiren
        Zone1OutputAuxilary2
        Zone2OutputAuxilary2
        Zone3OutputAuxilary2
        Zone4OutputAuxilary2
        Zone5OutputAuxilary2
        Zone6OutputAuxilary2
        Zone7OutputAuxilary2
        Zone8OutputAuxilary2
        Zone1ReportAlarm
        Zone2ReportAlarm
        Zone3ReportAlarm
        Zone4ReportAlarm
        Zone5ReportAlarm
        Zone6ReportAlarm
        Zone7ReportAlarm
        Zone8ReportAlarm
        Zone1ReportRestore
        Zone2ReportRestore
        Zone3ReportRestore
        Zone4ReportRestore
        Zone5ReportRestore
        Zone6ReportRestore
        Zone7ReportRestore
        Zone8ReportRestore
        Zone1ReportMultiple
        Zone2ReportMultiple
        Zone3ReportMultiple
        Zone4ReportMultiple
        Zone5ReportMultiple
        Zone6ReportMultiple
        Zone7ReportMultiple
        Zone8ReportMultiple
        Zone1Type
        Zone2Type
        Zone3Type
        Zone4Type
        Zone5Type
        Zone6Type
        Zone7Type
        Zone8Type
        Zone1IdCode
        Zone2IdCode
        Zone3IdCode
        Zone4IdCode
        Zone5IdCode
        Zone6IdCode
        Zone7IdCode
        Zone8IdCode

        ''' <summary>
        ''' Its value equals the number of members declared before it, so it can size arrays indexed
        ''' by this enum; new options must go above it.
        ''' </summary>
        NumberOfItems

    End Enum

    ''' <summary>
    ''' KeypadCode is 0 and RadioKey is 1.
    ''' </summary>
    Public Enum UserTypes

        KeypadCode
        RadioKey

    End Enum

    Public Enum ZoneTypes

        WiredZone
        RadioPIR
        RadioReedSwitch
        ''' <summary>
        ''' notDefined is given the value 0 explicitly, the same value as WiredZone, so comparing by
        ''' value cannot tell the two apart.
        ''' </summary>
        notDefined = 0

    End Enum

End Class


''' <summary>
''' Pairs a string with an integer ID; ToString returns the string, so wherever the object is shown
''' as text, the string is displayed while the ID travels with it.
''' </summary>
Friend Class RALTENORListItemNumeric

    'This class is used by the option array.

    Dim mstrValue As String
    Dim mintID As Integer

    ''' <summary>
    ''' Leaves mstrValue as Nothing and mintID as 0, so ToString returns Nothing until Value is set.
    ''' </summary>
    Friend Sub New()

    End Sub

    Friend Sub New(ByVal strValue As String, ByVal intID As Integer)

        mstrValue = strValue
        mintID = intID

    End Sub

    Public Property Value() As String
        Get
            Return mstrValue
        End Get
        Set(ByVal Value As String)
            mstrValue = Value
        End Set
    End Property

    Public Property ID() As Integer
        Get
            Return mintID
        End Get
        Set(ByVal Value As Integer)
            mintID = Value
        End Set
    End Property

    Public Overrides Function ToString() As String

        Return mstrValue

    End Function


End Class


''' <summary>
''' Pairs a display name with an integer value; unlike RALTENORListItemNumeric, the number here is
''' called Value and the text is called Name.
''' </summary>
Friend Class ListItemNumeric

    Dim mName As String
    Dim mValue As Integer

    Friend Sub New(ByVal strName As String, ByVal intValue As Integer)

        mName = strName
        mValue = intValue

    End Sub

    ''' <summary>
    ''' Starts with an empty name rather than Nothing, so ToString always returns a string.
    ''' </summary>
    Friend Sub New()

        mName = ""
        mValue = 0

    End Sub

    Public Property Value() As Integer
        Get
            Return mValue
        End Get
        Set(ByVal Value As Integer)
            mValue = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the name, so the number stays hidden whenever the object is shown as text.
    ''' </summary>
    Public Overrides Function ToString() As String

        Return mName

    End Function

End Class


''' <summary>
''' Holds one packet in bytPacket. Its layout is start byte 2, then a length byte whose low 7 bits
''' count the bytes after the command and whose bit 7 carries the sequence number, then the command,
''' the data, and a 2-byte CRC stored low byte first. The total size is therefore the length + 5.
''' </summary>
Public Class clsPacket

    ''' <summary>
    ''' bytPacket holds either the packet being sent or the one last received, and every property
    ''' below reads from it.
    ''' </summary>
    Private bytPacket() As Byte
    ''' <summary>
    ''' Grows with each chunk passed to PacketReceived and is never trimmed here.
    ''' </summary>
    Private bytReceivedData() As Byte
    Private blnStartByteFound As Boolean
    ''' <summary>
    ''' Once set, PacketReceived stops looking for a packet, so one instance extracts at most one
    ''' incoming packet.
    ''' </summary>
    Private blnPacketComplete As Boolean
    Private intStartBytePosition As Integer
    Private intPacketSize As Integer

    Private Const START_POSITION As Integer = 0
    Private Const LENGTH_POSITION As Integer = 1
    Private Const COMMAND_POSITION As Integer = 2
    Private Const PANEL_TYPE_POSITION As Integer = 3
    Private Const VERSION_POSITION As Integer = 4
    Private Const DATABASE_VERSION_MSB_POSITION As Integer = 5
    Private Const DATABASE_VERSION_LSB_POSITION As Integer = 6
    Private Const EEPROM_START_ADDRESS_MSB_POSITION As Integer = 3
    Private Const EEPROM_START_ADDRESS_LSB_POSITION As Integer = 4
    Private Const EEPROM_DATA_LENGTH_POSITION As Integer = 5
    Private Const EEPROM_DATA_START_POSITION As Integer = 6
    Private Const REMOTE_CONTROL_DATA_START_POSITION As Integer = 3

    Private Const START_BYTE As Byte = 2
    ''' <summary>
    ''' Start, length, command and the two CRC bytes; adding this to the masked length byte gives
    ''' the full packet size.
    ''' </summary>
    Private Const PACKET_OVERHEADS_SIZE As Integer = 5 'Start byte to panel version byte.

    Public Enum PacketCommands As Integer

        Ack = 0
        Nak = 1
        SendIdentity = 2
        RequestIdentity = 3
        RequestEepromData = &H10
        EepromData = &H11
        SaveEeprom = &H12
        Callback = &H13
        Validate = &H14
        HangUp = &H15
        ReadTestCallTime = &H20
        SetTestCallTime = &H21
        PasswordVerify = &H22
        SetPassword = &H23
        RequestEventsData = &H24
        EventsData = &H25
        KeypadString = &H60
        SmartHouseControl = &H70

    End Enum


    ''' <summary>
    ''' Maps a command sent to the panel to the command expected in reply: a request for identity,
    ''' EEPROM data or events is answered with the matching data command, and everything else,
    ''' including unlisted commands, expects Ack.
    ''' </summary>
    Public Shared Function PacketCommandsResponse(ByVal PacketCommand As PacketCommands) As PacketCommands

        Select Case PacketCommand

            Case PacketCommands.RequestIdentity
                Return PacketCommands.SendIdentity

            Case PacketCommands.RequestEepromData
                Return PacketCommands.EepromData

            Case PacketCommands.EepromData,
                 PacketCommands.SaveEeprom,
                 PacketCommands.Callback,
                 PacketCommands.Validate,
                 PacketCommands.HangUp,
                 PacketCommands.KeypadString,
                 PacketCommands.SmartHouseControl

                Return PacketCommands.Ack

            Case PacketCommands.RequestEventsData

                Return PacketCommands.EventsData

            Case Else

                Return PacketCommands.Ack 'Ignore this packet command.

        End Select

    End Function


    ''' <summary>
    ''' Appends a chunk to bytReceivedData and returns True only on the call that first completes a
    ''' packet, which it then copies into bytPacket. Bytes before the first byte equal to 2 are
    ''' ignored, and that first 2 is taken as the start even if it is really data. For example, a
    ''' start at index 3 with a length byte of 131 (sequence bit set, length 3) gives 3 + 5 = 8
    ''' bytes, so the buffer must reach 11 bytes.
    ''' </summary>
    Friend Function PacketReceived(ByVal Data() As Byte) As Boolean

        'Returns True when PacketReceived.

        Dim intOriginalLength As Integer

        If bytReceivedData Is Nothing Then
            intOriginalLength = 0
        Else
            intOriginalLength = bytReceivedData.Length
        End If

        ' ReDim Preserve keeps the earlier chunks, and the copy places the new one right after
        ' them.
        ReDim Preserve bytReceivedData(intOriginalLength + Data.Length - 1)
        Data.CopyTo(bytReceivedData, intOriginalLength)

        If Not blnStartByteFound Then
            ' The start is searched for only until it is found; after that, intStartBytePosition
            ' stays fixed for the life of the object.
            intStartBytePosition = Array.IndexOf(bytReceivedData, START_BYTE)
            If intStartBytePosition > -1 Then
                blnStartByteFound = True
            End If
        End If

        If blnStartByteFound Then
            If Not blnPacketComplete Then
                ' Waits until the bytes from the start cover the full overhead, even though the
                ' length byte itself arrives after just two bytes.
                If bytReceivedData.Length >= intStartBytePosition + PACKET_OVERHEADS_SIZE Then
                    ' intOriginalLength is reused here as the full packet size; masking with 127
                    ' drops the sequence bit from the length byte.
                    intOriginalLength = (bytReceivedData(1 + intStartBytePosition) And 127) + PACKET_OVERHEADS_SIZE
                    ' Any extra bytes beyond the packet stay in bytReceivedData and are not
                    ' examined.
                    If bytReceivedData.Length >= intStartBytePosition + intOriginalLength Then
                        blnPacketComplete = True
                        ReDim bytPacket(intOriginalLength - 1)
                        Array.Copy(bytReceivedData, intStartBytePosition, bytPacket, 0, intOriginalLength)
                        Return True
                    End If
                End If
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Requires bytPacket to be sized at length + 5 and filled with the raw length (below 128), the
    ''' command and the data. SequenceNo must be 0 or 1: it is multiplied by 128 into bit 7, and any
    ''' larger value overflows the CByte.
    ''' </summary>
    Friend Sub PacketFormat(ByVal SequenceNo As Integer)

        'Initialise packet format. bytPacket must have data (command, eeprom address, data etc.) loaded before calling sub.
        'CRC is added.

        Dim intRange As Integer
        Dim intCRCResult As Integer

        bytPacket(0) = START_BYTE
        ' The CRC range is taken from the length before the sequence bit is added, so it covers
        ' exactly the start, length and command bytes plus the data.
        intRange = bytPacket(1) + 3 'Length byte + Start, Length and Command bytes.
        ' The CRC is computed after this, so it also covers the sequence bit.
        bytPacket(1) = bytPacket(1) + CByte(SequenceNo * 128)
        intCRCResult = getCRC(intRange)
        ' The CRC goes in low byte first, which lets getCRC over the whole packet come out as zero
        ' on the receiving side.
        bytPacket(intRange) = intCRCResult And 255
        bytPacket(intRange + 1) = (intCRCResult And 65280) / 256

    End Sub

    ''' <summary>
    ''' Checks a received bytPacket against the expected sequence number (0 or 1): first the start
    ''' byte, then bit 7 of the length byte, then the CRC.
    ''' </summary>
    Friend Function PacketValid(ByVal SequenceNo As Integer) As Boolean

        If bytPacket(0) <> START_BYTE Then
            Return False
        End If

        ' Integer division by 128 leaves only bit 7, so the result is 0 or 1.
        If bytPacket(1) \ 128 <> SequenceNo Then
            Return False
        End If

        Dim intPacketSize As Integer
        intPacketSize = (bytPacket(1) And 127) + PACKET_OVERHEADS_SIZE

        ' For this CRC, with no final XOR, running it over the data plus its own CRC stored low
        ' byte first leaves zero, so any nonzero result means the packet was corrupted. The size
        ' comes from the length byte and matches the array exactly when the packet came from
        ' PacketReceived.
        If getCRC(intPacketSize) Then
            Return False
            'Invalid packet.
        End If

        Return True

    End Function


    ''' <summary>
    ''' Computes a 16-bit CRC over bytPacket(0) to bytPacket(Size - 1), starting at 0 and taking
    ''' each byte least significant bit first. For example, the single byte 1 gives 34824 on the
    ''' first bit, then shifts to 16897, 8449, 4225 (hex 1081), XORs on the fifth bit to hex 8C48,
    ''' and ends at hex 1189.
    ''' </summary>
    Private Function getCRC(ByVal Size As Integer) As Integer

        'CRC uses all of bytPacket until CRC location.

        Dim intCounter, intBitCounter, intShifted, intResultBit As Integer
        Dim intPolynomial As Integer
        Dim intResult As Integer

        ' 8408 hex is the CCITT polynomial 1021 hex with its bits reversed, which suits shifting
        ' to the right.
        intPolynomial = 33800 '8408h

        intResult = 0
        For intCounter = 0 To Size - 1
            intShifted = bytPacket(intCounter)
            For intBitCounter = 1 To 8
                ' The low bit of the running CRC is compared with the next data bit, and when they
                ' differ the polynomial is applied after the shift.
                intResultBit = (intResult And 1) Xor (intShifted And 1)
                ' Clearing bit 0 before dividing by 2 makes this an exact right shift by one.
                intResult = (intResult And 65534) / 2
                If intResultBit = 1 Then
                    intResult = intResult Xor intPolynomial
                End If
                intShifted = (intShifted And 65534) / 2
            Next
        Next

        Return intResult

    End Function

    ''' <summary>
    ''' The command byte is returned as the enum without any check, so an unknown byte comes back as
    ''' an unnamed value.
    ''' </summary>
    Public ReadOnly Property PacketCommand() As PacketCommands
        Get
            Return bytPacket(COMMAND_POSITION)
        End Get
    End Property


    Public ReadOnly Property PanelVersion() As Integer
        Get
            ' The version byte is read as two decimal digits, one per nibble: hex 23 gives 2 * 10
            ' + 3 = 23.
            Return ((bytPacket(VERSION_POSITION) \ 16) * 10) + (bytPacket(VERSION_POSITION) And 15)
        End Get
    End Property

    Public ReadOnly Property Packet() As Byte()
        Get
            Return bytPacket
        End Get
    End Property

    Public ReadOnly Property ReceivedData() As Byte()
        Get
            Return bytReceivedData
        End Get
    End Property

    Public ReadOnly Property EepromDataStartAddress() As Integer
        Get
            ' The address is big-endian: bytes 1 and 44 give 1 * 256 + 44 = 300.
            Return bytPacket(EEPROM_START_ADDRESS_MSB_POSITION) * 256 +
                  bytPacket(EEPROM_START_ADDRESS_LSB_POSITION)
        End Get
    End Property

    Public ReadOnly Property EepromDataLength() As Integer
        Get
            Return bytPacket(EEPROM_DATA_LENGTH_POSITION)
        End Get
    End Property

    Public ReadOnly Property EepromData() As Byte()
        Get
            Dim bytEepromData() As Byte
            ' Copies exactly EepromDataLength bytes from index 6, so this is only meaningful for
            ' EEPROM data packets; any other command reads unrelated bytes at those positions.
            ReDim bytEepromData(EepromDataLength - 1)

            Array.Copy(bytPacket, EEPROM_DATA_START_POSITION, bytEepromData, 0,
                 EepromDataLength)
            Return bytEepromData
        End Get
    End Property

    Public ReadOnly Property PanelType() As Integer
        Get
            Return bytPacket(PANEL_TYPE_POSITION)
        End Get
    End Property

    Public ReadOnly Property DataBaseVersionExists() As Boolean
        Get
            ' A length of at least 9 means the length byte is at least 4, so bytes 5 and 6 hold
            ' the database version rather than the CRC.
            If PacketCommand = PacketCommands.SendIdentity AndAlso bytPacket.Length >= VERSION_POSITION + 5 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property DataBaseVersionMSB() As Integer
        Get
            Return bytPacket(DATABASE_VERSION_MSB_POSITION)
        End Get
    End Property

    Public ReadOnly Property DataBaseVersionLSB() As Integer
        Get
            Return bytPacket(DATABASE_VERSION_LSB_POSITION)
        End Get
    End Property

    ''' <summary>
    ''' Builds a packet with no data (length 0), or with 2 data bytes for Callback and Validate. A
    ''' string fills those bytes as packed nibbles, and the packet is then framed with PacketFormat.
    ''' </summary>
    Friend Sub setPacketCommand(ByVal intSequenceNumber As Integer, ByVal UDLCommand As PacketCommands, Optional ByVal StringData As String = "")

        Dim bytLength As Byte

        Select Case UDLCommand
            Case PacketCommands.Callback,
                 PacketCommands.Validate

                bytLength = 2
        End Select


        ' Size is length + 5; the fresh array starts at zero, which PlaceStringInPacket relies on
        ' because it adds nibbles into the bytes.
        ReDim bytPacket(bytLength + 4)
        bytPacket(1) = bytLength
        bytPacket(2) = UDLCommand
        ' For commands of length 0 the string is ignored, because PlaceStringInPacket then loops
        ' zero times.
        If StringData <> "" Then
            Call PlaceStringInPacket(StringData, bytLength)
        End If
        Call PacketFormat(intSequenceNumber)

    End Sub


    ''' <summary>
    ''' Builds a packet carrying DataLength bytes taken from Data starting at StartAddress, so Data
    ''' is indexed by the same address that is sent. Because bit 7 of the length byte is reserved
    ''' for the sequence number, DataLength can be at most 127 for remote control commands and 124
    ''' for the others.
    ''' </summary>
    Friend Sub setPacketData(ByVal UDLCommand As PacketCommands,
    ByVal StartAddress As Integer, ByVal DataLength As Integer, ByVal Data() As Byte,
    ByVal SequenceNumber As Integer)

        Select Case UDLCommand
            Case PacketCommands.KeypadString,
                 PacketCommands.SmartHouseControl

                ' Remote control commands carry the data right after the command, with no address
                ' or count bytes, so the length equals the data size.
                ReDim bytPacket(DataLength + 4)
                bytPacket(1) = DataLength
                bytPacket(2) = UDLCommand
                ' StartAddress here only selects where to read in Data; it is not sent.
                Array.Copy(Data, StartAddress, bytPacket, REMOTE_CONTROL_DATA_START_POSITION, DataLength)

            Case Else
                ' Size is DataLength + 8: the start, length and command bytes, two address bytes
                ' and a count byte, the data, and the two CRC bytes.
                ReDim bytPacket(DataLength + 7)
                bytPacket(1) = DataLength + 3 'Add overhead data (command, eeprom address & eeprom length).
                bytPacket(2) = UDLCommand
                bytPacket(3) = (StartAddress And 65280) / 256
                bytPacket(4) = StartAddress And 255
                bytPacket(5) = DataLength
                Array.Copy(Data, StartAddress, bytPacket, 6, DataLength)
        End Select

        Call PacketFormat(SequenceNumber)

    End Sub

    ''' <summary>
    ''' Builds an 8-byte request that carries only an address and a count: length 3, command,
    ''' address high and low, and the number of bytes wanted.
    ''' </summary>
    Friend Sub setPacketDataRequest(ByVal UDLCommand As PacketCommands, ByVal intStartAddress As Integer, ByVal intDataLength As Integer, ByVal intSequenceNo As Integer)

        ReDim bytPacket(7)
        bytPacket(1) = 3
        bytPacket(2) = UDLCommand
        ' Masking with 32512 keeps only 7 bits of the high byte, so addresses run from 0 to 32767;
        ' for example, 336 becomes bytes 1 and 80.
        bytPacket(3) = (intStartAddress And 32512) / 256
        bytPacket(4) = intStartAddress And 255
        bytPacket(5) = intDataLength
        Call PacketFormat(intSequenceNo)

    End Sub

    ''' <summary>
    ''' Packs strData into intLength bytes starting at bytPacket(3), two characters per byte with
    ''' the first one in the high nibble. Lowercase letters are accepted, any unlisted character
    ''' gives a 0 nibble, and characters beyond intLength * 2 are dropped. For example, "123" with
    ''' intLength 2 gives hex 12 and hex 3A.
    ''' </summary>
    Friend Sub PlaceStringInPacket(ByVal strData As String, ByVal intLength As Integer)

        'Characters ('0' - '9', 'A' - 'F') are converted to 4 bit hex numbers.
        'Spaces are filled at the end of the string with hex hyphen (0A).

        Dim intPacket, intCharacterCode, intCharacterValue, intLoopCount, intArrayPosition As Integer

        ' intPacket counts the characters not yet used; Right then Left below pick the next one,
        ' read from left to right.
        intPacket = strData.Length

        For intArrayPosition = 0 To intLength - 1

            ' Takes the values 16 and then 1, so the first value read is multiplied into the high
            ' nibble and the second into the low one.
            For intLoopCount = 16 To 1 Step -15 'Counters used for setting HI and LO nibbles.

                intCharacterValue = 0
                If intPacket Then
                    intCharacterCode = Asc(Left(Right(strData, intPacket), 1).ToUpper)
                    If intCharacterCode >= 48 And intCharacterCode <= 57 Then '0 - 9
                        intCharacterValue = intCharacterCode And 15
                    ElseIf intCharacterCode = 45 Or intCharacterCode = 65 Then '- or A
                        intCharacterValue = 10
                    ElseIf intCharacterCode = 42 Or intCharacterCode = 66 Then '* or B
                        intCharacterValue = 11
                    ElseIf intCharacterCode = 35 Or intCharacterCode = 67 Then '# or C
                        intCharacterValue = 12
                    ElseIf intCharacterCode = 68 Then 'D
                        intCharacterValue = 13
                    ElseIf intCharacterCode = 69 Then 'E
                        intCharacterValue = 14
                    ElseIf intCharacterCode = 70 Then 'F
                        intCharacterValue = 15
                    End If
                    intPacket = intPacket - 1
                Else
                    ' Once the string runs out, each remaining nibble is padded with 10.
                    intCharacterValue = 10
                End If

                ' Uses += and so assumes the byte was zero beforehand, as it is straight after the
                ' ReDim in setPacketCommand.
                bytPacket(3 + intArrayPosition) += CByte(intCharacterValue * intLoopCount)

            Next

        Next

    End Sub

    ''' <summary>
    ''' Gives a label for the command byte, for example for display or logging, and an empty string
    ''' for any byte not listed.
    ''' </summary>
    Public ReadOnly Property CommandText() As String
        Get
            Select Case bytPacket(COMMAND_POSITION)
                Case 0 : Return "ACK"
                Case 1 : Return "NAK"
                Case 2 : Return "SEND ID"
                Case 3 : Return "REQUEST ID"
                Case &H10 : Return "REQUEST UPLOAD"
                Case &H11 : Return "EEPROM DATA"
                Case &H12 : Return "SAVE EEPROM"
                Case &H13 : Return "CALLBACK"
                Case &H14 : Return "VALIDATE"
                Case &H15 : Return "HANG UP"
                Case &H20 : Return "READ TSTCALL TIME"
                Case &H21 : Return "SET TST CALL TIME"
                Case &H22 : Return "PASSWORD VERIFY"
                Case &H23 : Return "SET PASSWORD"
                Case &H24 : Return "REQ UPLOAD STATUS"
                Case &H25 : Return "STATUS DATA"
                Case &H60 : Return "KEYPAD STRING"
                Case &H70 : Return "SMARTHOUSE CONTROL"
                Case Else : Return ""
            End Select
        End Get
    End Property

End Class


''' <summary>
''' Pairs two addresses; the constructor stores them as given and does not check their order.
''' </summary>
Public Class AddressRange

    Friend StartAddress As Integer 'Down
    Friend EndAddress As Integer 'Top

    Friend Sub New(ByVal intStartAddress As Integer, ByVal intEndAddress As Integer)

        Me.StartAddress = intStartAddress 'Down
        Me.EndAddress = intEndAddress 'Top

    End Sub

End Class
