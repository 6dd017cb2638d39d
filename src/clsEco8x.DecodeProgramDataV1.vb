' Decodes one raw configuration image read from an alarm panel and turns it into SQL UPDATE
' statements for five tables: general alarm options, users, zones, dialler settings and the real
' time clock, all keyed by the customer ID. Each value is taken from a fixed byte offset, or from
' a bit within a byte. It is passed to a CheckData routine together with the value stored in the
' matching database row and a numeric slot index. The returned value is written into the
' statement. Change tracking is reset before any decoding. The statements collect in one list and
' are executed in a single call only after every table has been read.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Partial Friend Class clsEco8x
    Implements ILorroTix

#Region " Code Decode Functions "

    ''' <summary>
    ''' Reads bytPanelData at fixed offsets up to index 244 (the clock year), so the array needs at
    ''' least 245 bytes. A shorter array raises an exception inside the Try, which shows the general
    ''' error message, and none of the collected statements is executed. CustomerProductDetails is
    ''' used before the Try, so an exception from it goes to the caller instead of to the message
    ''' box. Option Strict Off at the top of the file lets the Integer, Object and Byte conversions
    ''' below happen implicitly.
    ''' </summary>
    Private Sub DecodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        'Remark:    Panel ID tblEco8
        '           Byte 0
        '           Bit 0 = Alarm Entry Beeps
        '           Bit 2 = Alarm Keyswitch Arm Disarm
        '           Bit 3 = Alarm Tamper Lockout
        '           Bit 5 = Alarm Auto Exclude
        '           Bit 6 = Alarm Disable Display

        'Remark:    Panel ID tblEco8
        '           Byte 1
        '           Bit 0 = Alarm Tamper Reset
        '           Bit 1 = Alarm Tamper Strobe
        '           Bit 2 = Alarm Tamper Sonalert
        '           Bit 3 = Alarm Tamper Siren
        '           Bit 4 = Alarm Panic Reset
        '           Bit 5 = Alarm Panic Strobe
        '           Bit 6 = Alarm Panic Sonalert
        '           Bit 7 = Alarm Panic Siren

        'Remark:    Panel ID tblEco8
        '           Byte 2
        '           Bit 0 = Alarm Shortcut View Memory
        '           Bit 1 = Alarm Shortcut Zone Exclude
        '           Bit 2 = Alarm Shortcut Monitor
        '           Bit 3 = Alarm Smoke Output Reset On Aux1
        '           Bit 4 = Alarm Shortcut Area 1 Arm
        '           Bit 5 = Alarm Shortcut Area 2 Arm
        '           Bit 6 = Alarm Siren Auto Exclude
        '           Bit 7 = Alarm Exit Delay Factor

        'Remark:    Panel ID tblEco8
        '           Byte 3
        '           Bit 0 = Alarm Monitor Reset
        '           Bit 1 = Alarm Monitor Strobe
        '           Bit 2 = Alarm Monitor Sonalert
        '           Bit 3 = Alarm Monitor Siren
        '           Bit 4 = Alarm Day Reset
        '           Bit 5 = Alarm Day Strobe
        '           Bit 6 = Alarm Day Sonalert
        '           Bit 7 = Alarm Day Siren


        'Remark:    Panel ID tblEco8
        '           Byte 4
        '           Bit 0 = Alarm Monitor 2nd Switch
        '           Bit 1 = Alarm Day 2 Second Alarms
        '           Bit 2 = Alarm Chime
        '           Bit 3 = Alarm Arm Disarm Chirp
        '           Bit 4 = Alarm 50 Hz
        '           Bit 5 = Alarm Panic Two Key Sequence
        '           Bit 6 = Alarm Shortcut Fire
        '           Bit 7 = Alarm Shortcut Medical

        'Remark:    Panel ID tblEco8
        '           Byte 12
        '           Bit 1 = Alarm 3K3 Each Zone Reports Alarm and Restore 
        '           Bit 7 = Alarm Quiet Chirps

        'Remark:    Panel ID tblEco8
        '           Byte 13
        '           Bit 0 = Alarm Pulse Area1 Output
        '           Bit 1 = Alarm Pulse Area2 Output
        '           Bit 2 = Alarm Quiet Monitor Siren
        '           Bit 4 = Alarm Radio Key Monitor
        '           Bit 5 = Alarm Disable Mains Fail
        '           Bit 6 = Alarm Monitor Arm Chirps
        '           Bit 7 = Alarm Monitor Arm 4 Button

        'Remark:    Panel ID tblEco8
        '           Byte 14
        '           Bit 0 = Aux1 Smoke Detector Output
        '           Bit 1 = Aux1 Area 1 Armed
        '           Bit 2 = Aux1 Radio Aux Button Toggle
        '           Bit 3 = Aux1 Radio Aux Button Pulse

        'Remark:    Panel ID tblEco8
        '           Byte 15
        '           Bit 0 = Aux2 Zone Alarm
        '           Bit 1 = Aux2 Area 2 Armed
        '           Bit 2 = Aux2 Radio Panic Button Toggle
        '           Bit 3 = Aux2 Radio Panic Button Pulse
        '           Bit 4 = Aux2 Line Fail
        '           Bit 5 = Aux2 Fail To Communicate

        'Remark:    Panel ID tblEco8
        '           Byte 35
        '           Bit 0-4 = Alarm Entry Delay Time 1-30 sec in 1 second increments

        'Remark:    Panel ID tblEco8
        '           Byte 36
        '           Bit 0-4 = Alarm Exit Delay 1-30 sec in 1 second increments

        'Remark:    Panel ID tblEco8
        '           Byte 37
        '           Bit 0-4 = Alarm Reset Time (Bell SilenceTime) 1-30 sec in 1 second increments

        'Remark:    Panel ID tblEco8Users
        '           Bytes 33 and 34
        '           Users 1 - 15 Radio Key (Proximity Tag)

        'Remark:    Panel ID tblEco8Users
        '           Bytes 70 - 73
        '           Users 1 - 15  Area 1 and 2

        'Remark:    Panel ID tblEco8Users
        '           Bytes 234 and 235
        '           Users 1 - 15  Arm Only

        'Remark:    Panel ID tblEco8Users
        '           Bytes 236 and 237
        '           Users 1 - 15  Code Only to Arm

        'Remark:    Panel ID tblEco8Users
        '           Bytes 187 - 231
        '           Users 1 - 15  Code (6 digit BCD)
        '           Bytes 168 - 170
        '           User 99  Code (6 digit BCD)

        'Remark:    Panel ID tblEco8Zones
        '           Bytes 39 - 55
        '           Zones 1 - 8  Pulse Type 
        Const numConfigBytes As Integer = 378    'the number of config bytes
        ' Reused for each table: it first holds that table's SELECT text and then the UPDATE text
        ' that is built up one column at a time.
        Dim strSQL As String
        Dim strTable As String

        ' One DataTable instance is refilled by every FillDataTable call below. Rows are then
        ' taken from whatever that call leaves in it.
        Dim objDT As New DataTable()
        Dim objRowCurrent As DataRow
        ' Runs over users 1 to 15 and then jumps to 99. See the loop below.
        Dim intUserCounter As Integer
        ' Single-bit mask for the current user or zone within one byte. It is (number - 1) And 7,
        ' so numbers 1 and 9 share bit 0, and the byte offset decides which group of eight is
        ' read.
        Dim bitMask As Integer
        Dim intZone As Integer
        ' True when the user's radio key bit is set. This also switches the user's code from BCD
        ' decoding to hex decoding.
        Dim boolRfKeyFob As Boolean
        ' Scratch value that is reused for two different per-zone fields: first the pulse or
        ' vibration value (0 to 8), then the entry delay type (0 to 2).
        Dim bytZonePulseType As Byte
        ' Starts False by default. It is set when a table cannot be read or when the final
        ' execution reports failure, and it is checked once at the end.
        Dim boolUpdateFailed As Boolean
        ' Holds every UPDATE statement built below. The database is not written until all five
        ' tables have been processed.
        Dim listCommands As New List(Of String)

        'reset the array of bytes for changed data
        Call CheckData.ResetItemsChanged(numConfigBytes)


        ' Evaluated before the Try block, so a failure here is not reported by the message boxes
        ' below.
        Dim strCustomerID As String = CustomerProductDetails.CustomerID.ToString()
        Try
            strTable = "tblEco8"
            ' Reads the general options row for this customer. The ID is inserted as plain text
            ' with no quotes, so the statement relies on it being numeric.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            ' A False return skips this whole table and sets the failure flag. Processing still
            ' continues with the next table, and statements already built for other tables are
            ' still executed at the end.
            If clsDatabase.FillDataTable(objDT, strSQL) Then
                ' Only the first returned row is used as the stored baseline for comparison.
                objRowCurrent = objDT.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "

                ' Each line follows the same pattern. It masks one bit of a config byte and tests
                ' it for nonzero. For example, byte 0 = &H25 gives bit 0 set, so entry beeps is
                ' True, and bit 2 set, so keyswitch arm/disarm is True. The Boolean is then passed
                ' with the stored column value and a slot index, and the returned value's ToString
                ' text goes into the SET list.
                strSQL = strSQL & "AlarmEntryBeeps = " & CheckData.CheckBoolean((bytPanelData(0) And 1) <> 0, objRowCurrent("AlarmEntryBeeps"), 3).ToString() & ", "
                strSQL = strSQL & "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean((bytPanelData(0) And 4) <> 0, objRowCurrent("AlarmKeyswitchArmDisarm"), 4).ToString() & ", "
                strSQL = strSQL & "AlarmTamperLockout = " & CheckData.CheckBoolean((bytPanelData(0) And 8) <> 0, objRowCurrent("AlarmTamperLockout"), 5).ToString() & ", "
                strSQL = strSQL & "AlarmAutoExclude = " & CheckData.CheckBoolean((bytPanelData(0) And &H20) <> 0, objRowCurrent("AlarmAutoExclude"), 6).ToString() & ", "
                strSQL = strSQL & "AlarmDisableDisplay = " & CheckData.CheckBoolean((bytPanelData(0) And &H40) <> 0, objRowCurrent("AlarmDisableDisplay"), 7).ToString() & ", "
                ' Slot indices do not follow the byte order. Byte 1 maps to slots 24 to 31, while
                ' byte 2 maps to slots 8 to 15 and byte 4 to slots 16 to 23. A new field must
                ' therefore take a free index, not the next one in sequence.
                strSQL = strSQL & "AlarmTamperReset = " & CheckData.CheckBoolean((bytPanelData(1) And 1) <> 0, objRowCurrent("AlarmTamperReset"), 24).ToString() & ", "
                strSQL = strSQL & "AlarmTamperStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And 2) <> 0, objRowCurrent("AlarmTamperStrobe"), 25).ToString() & ", "
                strSQL = strSQL & "AlarmTamperSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And 4) <> 0, objRowCurrent("AlarmTamperSonalert"), 26).ToString() & ", "
                strSQL = strSQL & "AlarmTamperSiren = " & CheckData.CheckBoolean((bytPanelData(1) And 8) <> 0, objRowCurrent("AlarmTamperSiren"), 27).ToString() & ", "
                strSQL = strSQL & "AlarmPanicReset = " & CheckData.CheckBoolean((bytPanelData(1) And &H10) <> 0, objRowCurrent("AlarmPanicReset"), 28).ToString() & ", "
                strSQL = strSQL & "AlarmPanicStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And &H20) <> 0, objRowCurrent("AlarmPanicStrobe"), 29).ToString() & ", "
                strSQL = strSQL & "AlarmPanicSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And &H40) <> 0, objRowCurrent("AlarmPanicSonalert"), 30).ToString() & ", "
                strSQL = strSQL & "AlarmPanicSiren = " & CheckData.CheckBoolean((bytPanelData(1) And &H80) <> 0, objRowCurrent("AlarmPanicSiren"), 31).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutViewMemory = " & CheckData.CheckBoolean((bytPanelData(2) And 1) <> 0, objRowCurrent("AlarmShortcutViewMemory"), 8).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean((bytPanelData(2) And 2) <> 0, objRowCurrent("AlarmShortcutZoneExclude"), 9).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutMonitor = " & CheckData.CheckBoolean((bytPanelData(2) And 4) <> 0, objRowCurrent("AlarmShortcutMonitor"), 10).ToString() & ", "
                strSQL = strSQL & "AlarmSmokeOutputResetOnAux1 = " & CheckData.CheckBoolean((bytPanelData(2) And 8) <> 0, objRowCurrent("AlarmSmokeOutputResetOnAux1"), 11).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean((bytPanelData(2) And &H10) <> 0, objRowCurrent("AlarmShortcutArea1Arm"), 12).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean((bytPanelData(2) And &H20) <> 0, objRowCurrent("AlarmShortcutArea2Arm"), 13).ToString() & ", "
                strSQL = strSQL & "AlarmSirenAutoExclude = " & CheckData.CheckBoolean((bytPanelData(2) And &H40) <> 0, objRowCurrent("AlarmSirenAutoExclude"), 14).ToString() & ", "
                strSQL = strSQL & "AlarmExitDelayFactor = " & CheckData.CheckBoolean((bytPanelData(2) And &H80) <> 0, objRowCurrent("AlarmExitDelayFactor"), 15).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorReset = " & CheckData.CheckBoolean((bytPanelData(3) And 1) <> 0, objRowCurrent("AlarmMonitorReset"), 32).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And 2) <> 0, objRowCurrent("AlarmMonitorStrobe"), 33).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorSonalert = " & CheckData.CheckBoolean((bytPanelData(3) And 4) <> 0, objRowCurrent("AlarmMonitorSonalert"), 34).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(3) And 8) <> 0, objRowCurrent("AlarmMonitorSiren"), 35).ToString() & ", "
                strSQL = strSQL & "AlarmDayReset = " & CheckData.CheckBoolean((bytPanelData(3) And &H10) <> 0, objRowCurrent("AlarmDayReset"), 36).ToString() & ", "
                strSQL = strSQL & "AlarmDayStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And &H20) <> 0, objRowCurrent("AlarmDayStrobe"), 37).ToString() & ", "
                strSQL = strSQL & "AlarmDaySonalert = " & CheckData.CheckBoolean((bytPanelData(3) And &H40) <> 0, objRowCurrent("AlarmDaySonalert"), 38).ToString() & ", "
                strSQL = strSQL & "AlarmDaySiren = " & CheckData.CheckBoolean((bytPanelData(3) And &H80) <> 0, objRowCurrent("AlarmDaySiren"), 39).ToString() & ", "
                ' The two second-switch flags, chime, chirp, mains frequency, two-key panic and
                ' the fire and medical shortcuts all come from the eight bits of byte 4, in order.
                strSQL = strSQL & "AlarmMonitor2Second = " & CheckData.CheckBoolean((bytPanelData(4) And 1) <> 0, objRowCurrent("AlarmMonitor2Second"), 16).ToString() & ", "
                strSQL = strSQL & "AlarmDay2Second = " & CheckData.CheckBoolean((bytPanelData(4) And 2) <> 0, objRowCurrent("AlarmDay2Second"), 17).ToString() & ", "
                strSQL = strSQL & "AlarmChime = " & CheckData.CheckBoolean((bytPanelData(4) And 4) <> 0, objRowCurrent("AlarmChime"), 18).ToString() & ", "
                strSQL = strSQL & "AlarmArmDisarmChirp = " & CheckData.CheckBoolean((bytPanelData(4) And 8) <> 0, objRowCurrent("AlarmArmDisarmChirp"), 19).ToString() & ", "
                strSQL = strSQL & "Alarm50Hz = " & CheckData.CheckBoolean((bytPanelData(4) And &H10) <> 0, objRowCurrent("Alarm50Hz"), 20).ToString() & ", "
                strSQL = strSQL & "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean((bytPanelData(4) And &H20) <> 0, objRowCurrent("AlarmDoubleKeyPanic"), 21).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutFire = " & CheckData.CheckBoolean((bytPanelData(4) And &H40) <> 0, objRowCurrent("AlarmShortcutFire"), 22).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutMedical = " & CheckData.CheckBoolean((bytPanelData(4) And &H80) <> 0, objRowCurrent("AlarmShortcutMedical"), 23).ToString() & ", "
                ' From byte 12, only bits 1 and 7 are read. The other bits of that byte are not
                ' decoded here.
                strSQL = strSQL & "Alarm3k3Resistor = " & CheckData.CheckBoolean((bytPanelData(12) And 2) <> 0, objRowCurrent("Alarm3k3Resistor"), 40).ToString() & ", "
                strSQL = strSQL & "AlarmQuietChirps = " & CheckData.CheckBoolean((bytPanelData(12) And &H80) <> 0, objRowCurrent("AlarmQuietChirps"), 41).ToString() & ", "
                ' Byte 13 bit 3 is skipped. Bits 4 to 7 map to slots 45 to 48, so the slots stay
                ' contiguous even though the bits do not.
                strSQL = strSQL & "AlarmPulseArea1Output = " & CheckData.CheckBoolean((bytPanelData(13) And 1) <> 0, objRowCurrent("AlarmPulseArea1Output"), 42).ToString() & ", "
                strSQL = strSQL & "AlarmPulseArea2Output = " & CheckData.CheckBoolean((bytPanelData(13) And 2) <> 0, objRowCurrent("AlarmPulseArea2Output"), 43).ToString() & ", "
                strSQL = strSQL & "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(13) And 4) <> 0, objRowCurrent("AlarmQuietMonitorSiren"), 44).ToString() & ", "
                strSQL = strSQL & "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean((bytPanelData(13) And &H10) <> 0, objRowCurrent("AlarmRadioKeyMonitor"), 45).ToString() & ", "
                strSQL = strSQL & "AlarmDisableMainsFail = " & CheckData.CheckBoolean((bytPanelData(13) And &H20) <> 0, objRowCurrent("AlarmDisableMainsFail"), 46).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorArmChirps = " & CheckData.CheckBoolean((bytPanelData(13) And &H40) <> 0, objRowCurrent("AlarmMonitorArmChirps"), 47).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorArm4Button = " & CheckData.CheckBoolean((bytPanelData(13) And &H80) <> 0, objRowCurrent("AlarmMonitorArm4Button"), 48).ToString() & ", "
                ' Aux1 fields start at slot 50 and leave slot 49 unused. Byte 14 contributes only
                ' its low four bits.
                strSQL = strSQL & "Aux1SmokeDetectorOutput = " & CheckData.CheckBoolean((bytPanelData(14) And 1) <> 0, objRowCurrent("Aux1SmokeDetectorOutput"), 50).ToString() & ", "
                strSQL = strSQL & "Aux1Area1Armed = " & CheckData.CheckBoolean((bytPanelData(14) And 2) <> 0, objRowCurrent("Aux1Area1Armed"), 51).ToString() & ", "
                strSQL = strSQL & "Aux1RadioAuxButtonToggle = " & CheckData.CheckBoolean((bytPanelData(14) And 4) <> 0, objRowCurrent("Aux1RadioAuxButtonToggle"), 52).ToString() & ", "
                strSQL = strSQL & "Aux1RadioAuxButtonPulse = " & CheckData.CheckBoolean((bytPanelData(14) And 8) <> 0, objRowCurrent("Aux1RadioAuxButtonPulse"), 53).ToString() & ", "
                ' Byte 15 contributes bits 0 to 5, which map to slots 54 to 59.
                strSQL = strSQL & "Aux2ZoneAlarm = " & CheckData.CheckBoolean((bytPanelData(15) And 1) <> 0, objRowCurrent("Aux2ZoneAlarm"), 54).ToString() & ", "
                strSQL = strSQL & "Aux2Area2Armed = " & CheckData.CheckBoolean((bytPanelData(15) And 2) <> 0, objRowCurrent("Aux2Area2Armed"), 55).ToString() & ", "
                strSQL = strSQL & "Aux2RadioPanicButtonToggle = " & CheckData.CheckBoolean((bytPanelData(15) And 4) <> 0, objRowCurrent("Aux2RadioPanicButtonToggle"), 56).ToString() & ", "
                strSQL = strSQL & "Aux2RadioPanicButtonPulse = " & CheckData.CheckBoolean((bytPanelData(15) And 8) <> 0, objRowCurrent("Aux2RadioPanicButtonPulse"), 57).ToString() & ", "
                strSQL = strSQL & "Aux2LineFail = " & CheckData.CheckBoolean((bytPanelData(15) And &H10) <> 0, objRowCurrent("Aux2LineFail"), 58).ToString() & ", "
                strSQL = strSQL & "Aux2FailToCommunicate = " & CheckData.CheckBoolean((bytPanelData(15) And &H20) <> 0, objRowCurrent("Aux2FailToCommunicate"), 59).ToString() & ", "
                ' The three timing values use CheckByte with the full raw byte, not a single bit.
                ' Whatever the byte holds is stored.
                strSQL = strSQL & "AlarmEntryDelayTime = " & CheckData.CheckByte(bytPanelData(35), objRowCurrent("AlarmEntryDelayTime"), 0).ToString() & ", "
                strSQL = strSQL & "AlarmExitDelay = " & CheckData.CheckByte(bytPanelData(36), objRowCurrent("AlarmExitDelay"), 1).ToString() & ", "
                ' This is the last column of the SET list, so it has no trailing comma. Appending
                ' the WHERE clause right after any column that ends in ", " would produce invalid
                ' SQL.
                strSQL = strSQL & "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(37), objRowCurrent("AlarmResetTime"), 2).ToString()

                ' Limits the update to this customer's row, the same filter used by the SELECT
                ' above.
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                ' The statement is only queued here. It runs with the others in the final
                ' execution call.
                listCommands.Add(strSQL)

            Else
                boolUpdateFailed = True

            End If

            ' User settings live in one row per user number, so this table is read once and
            ' individual rows are picked out with Select.
            strTable = "tblEco8Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            If clsDatabase.FillDataTable(objDT, strSQL) Then

                ' The loop body runs only for users 1 to 15 and user 99. When the counter reaches
                ' 16, it is forced to 99. After that pass, Next makes it 100 and the loop ends.
                ' Users 16 to 98 are never visited.
                For intUserCounter = 1 To 99
                    If intUserCounter > 15 Then intUserCounter = 99

                    ' Takes the first matching row for this user number. If no row exists,
                    ' indexing the empty result throws. The Catch below handles that, and no
                    ' statement from any table is executed.
                    objRowCurrent = objDT.Select("UserNumber = " & intUserCounter.ToString())(0)
                    strSQL = "UPDATE " & strTable & " SET "

                    ' Worked example: user 1 gives 2 ^ 0 = 1, user 8 gives 2 ^ 7 = 128, and user 9
                    ' wraps back to 1. For user 99 the mask is 2 ^ (98 And 7) = 4, but only the
                    ' user 15 and below branch uses it.
                    bitMask = CInt(2 ^ ((intUserCounter - 1) And &H7))
                    ' Users 1 to 15 each get five flags and a code. Each flag comes from a pair of
                    ' bytes: the base byte (33, 70, 72, 234 or 236) for users 1 to 8, and the base
                    ' byte + 1 for users 9 to 15. Slot indices are base + user - 1, for example
                    ' 151 to 165 for area 1.
                    If intUserCounter <= 15 Then
                        ' Integer copy of the radio key flag. It picks hex instead of BCD decoding
                        ' for the code below.
                        Dim intKeyFob As Integer = 0

                        ' Byte offset is 33 + (user - 1) \ 8. For example, user 9 reads bit 0 of
                        ' byte 34 and user 15 reads bit 6 of byte 34.
                        boolRfKeyFob = (bytPanelData(33 + ((intUserCounter - 1) \ 8)) And bitMask) <> 0

                        If boolRfKeyFob = True Then intKeyFob = 1

                        ' Radio key slots run from 211 for user 1 to 225 for user 15.
                        strSQL = strSQL & "UserRadioKey = " & CheckData.CheckBoolean(boolRfKeyFob, objRowCurrent("UserRadioKey"), 211 + (intUserCounter - 1)).ToString() & ", "
                        'User Area One
                        strSQL = strSQL & "UserArea1 = " & CheckData.CheckBoolean((bytPanelData(70 + ((intUserCounter - 1) \ 8)) And bitMask) <> 0, objRowCurrent("UserArea1"), (151 + (intUserCounter - 1))).ToString() & ", "
                        'User Area Two
                        strSQL = strSQL & "UserArea2 = " & CheckData.CheckBoolean((bytPanelData(72 + ((intUserCounter - 1) \ 8)) And bitMask) <> 0, objRowCurrent("UserArea2"), 166 + (intUserCounter - 1)).ToString() & ", "
                        'Arm Only
                        'User Arm Only 
                        strSQL = strSQL & "UserArmOnly = " & CheckData.CheckBoolean((bytPanelData(234 + ((intUserCounter - 1) \ 8)) And bitMask) <> 0, objRowCurrent("UserArmOnly"), 181 + (intUserCounter - 1)).ToString() & ", "
                        'User Code Only Arm 
                        strSQL = strSQL & "UserCodeOnlyArm = " & CheckData.CheckBoolean((bytPanelData(236 + ((intUserCounter - 1) \ 8)) And bitMask) <> 0, objRowCurrent("UserCodeOnlyArm"), 196 + (intUserCounter - 1)).ToString() & ", "

                        ' Six-character text for the user's code. It comes from three bytes, two
                        ' digits per byte.
                        Dim strUserCodeBytes As String

                        ' Without a radio key, the three bytes are read as BCD digits. With a
                        ' radio key, the same bytes are read as hex, so values that are not
                        ' decimal digits are kept.
                        If intKeyFob = 0 Then
                            ' Each user has three bytes starting at 187 + (user - 1) * 3. User 1
                            ' reads bytes 187 to 189 and user 15 reads bytes 229 to 231.
                            strUserCodeBytes = DataConversion.getBCDString(bytPanelData, 187 + ((intUserCounter - 1) * 3), 3 * 2)
                        Else
                            strUserCodeBytes = DataConversion.getHexString(bytPanelData, 187 + ((intUserCounter - 1) * 3), 3 * 2)
                        End If

                        ' The code is a text column, so it is wrapped in single quotes. Code slots
                        ' are 120 + user - 1, which is 120 to 134.
                        strSQL = strSQL & "UserCode = '" & CheckData.CheckString(strUserCodeBytes, objRowCurrent("UserCode"), 120 + intUserCounter - 1) & "'"
                    Else
                        ' User 99 has only a code, read as BCD from bytes 168 to 170 into slot
                        ' 135. None of the five flags are written for this user.
                        strSQL = strSQL & "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 168, 3 * 2), objRowCurrent("UserCode"), 135) & "'"
                    End If

                    ' The WHERE clause needs both customer and user number, because this table
                    ' holds one row per user.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & intUserCounter.ToString()

                    ' One statement per visited user, so 16 statements are queued from this table.
                    listCommands.Add(strSQL)
                Next

            Else
                boolUpdateFailed = True

            End If

            ' Zone settings are stored one row per zone number, for zones 1 to 8. Each zone's
            ' flags sit in one bit of a per-feature byte.
            strTable = "tblEco8Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            If clsDatabase.FillDataTable(objDT, strSQL) Then

                ' Only eight zones are handled. The mask (zone - 1) And 7 covers exactly bits 0 to
                ' 7 of a single byte per feature.
                For intZone = 1 To 8
                    ' As with users, a missing zone row makes this index throw. The whole batch is
                    ' then dropped through the Catch.
                    objRowCurrent = objDT.Select("ZoneNumber = " & intZone.ToString())(0)
                    strSQL = "UPDATE " & strTable & " SET "

                    ' Zone 1 gives mask 1 and zone 8 gives mask 128.
                    bitMask = CInt(2 ^ ((intZone - 1) And &H7))
                    ' The value is taken from a set of nine bytes at odd offsets 39 to 55, with
                    ' value n coming from byte 39 + 2n. The tests run in increasing order, so the
                    ' last byte with this zone's bit set wins. With no bit set, the value stays 0.
                    bytZonePulseType = 0
                    If (bytPanelData(39) And bitMask) > 0 Then bytZonePulseType = 0
                    If (bytPanelData(41) And bitMask) > 0 Then bytZonePulseType = 1
                    If (bytPanelData(43) And bitMask) > 0 Then bytZonePulseType = 2
                    If (bytPanelData(45) And bitMask) > 0 Then bytZonePulseType = 3
                    If (bytPanelData(47) And bitMask) > 0 Then bytZonePulseType = 4
                    If (bytPanelData(49) And bitMask) > 0 Then bytZonePulseType = 5
                    If (bytPanelData(51) And bitMask) > 0 Then bytZonePulseType = 6
                    If (bytPanelData(53) And bitMask) > 0 Then bytZonePulseType = 7
                    ' Worked example for zone 3 (mask 4): if bit 2 is set in bytes 41 and 47, the
                    ' value becomes 1, then 4, and 4 is stored.
                    If (bytPanelData(55) And bitMask) > 0 Then bytZonePulseType = 8

                    ' The decoded 0 to 8 value is stored in the vibration sensitivity column, at
                    ' slots 226 to 233.
                    strSQL = strSQL & "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytZonePulseType, objRowCurrent("ZoneVibrationSensitivityValue"), 226 + intZone - 1).ToString() & ", "

                    ' Two-trigger flag for each zone comes from byte 57, at slots 234 to 241.
                    strSQL = strSQL & "ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelData(57) And bitMask) <> 0, objRowCurrent("ZoneTwoTrigger"), 234 + intZone - 1).ToString() & ", "

                    ' Entry delay type is decoded the same way from bytes 59, 61 and 63, which
                    ' give 0, 1 or 2. The highest set byte again takes priority.
                    bytZonePulseType = 0
                    If (bytPanelData(59) And bitMask) > 0 Then bytZonePulseType = 0
                    If (bytPanelData(61) And bitMask) > 0 Then bytZonePulseType = 1
                    If (bytPanelData(63) And bitMask) > 0 Then bytZonePulseType = 2
                    ' Slots 242 to 249.
                    strSQL = strSQL & "ZoneEntryDelayType = " & CheckData.CheckByte(bytZonePulseType, objRowCurrent("ZoneEntryDelayType"), 242 + intZone - 1).ToString() & ", "

                    ' Lockout, the area and mode flags and the output flags each read one byte at
                    ' odd offsets 65 to 89. Byte 71 and byte 73 are skipped. Each feature takes
                    ' its own block of eight slots, from 250 up to 337.
                    strSQL = strSQL & "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(65) And bitMask) <> 0, objRowCurrent("ZoneLockout"), 250 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateArea1 = " & CheckData.CheckBoolean((bytPanelData(67) And bitMask) <> 0, objRowCurrent("ZoneOperateArea1"), 258 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateArea2 = " & CheckData.CheckBoolean((bytPanelData(69) And bitMask) <> 0, objRowCurrent("ZoneOperateArea2"), 266 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(75) And bitMask) <> 0, objRowCurrent("ZoneOperateMonitor"), 274 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(77) And bitMask) <> 0, objRowCurrent("ZoneOperate24Hours"), 282 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(79) And bitMask) <> 0, objRowCurrent("ZoneOperateDay"), 290 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputReset = " & CheckData.CheckBoolean((bytPanelData(81) And bitMask) <> 0, objRowCurrent("ZoneOutputReset"), 298 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputStrobe = " & CheckData.CheckBoolean((bytPanelData(83) And bitMask) <> 0, objRowCurrent("ZoneOutputStrobe"), 306 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputSonalert = " & CheckData.CheckBoolean((bytPanelData(85) And bitMask) <> 0, objRowCurrent("ZoneOutputSonalert"), 314 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputSiren = " & CheckData.CheckBoolean((bytPanelData(87) And bitMask) <> 0, objRowCurrent("ZoneOutputSiren"), 322 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean((bytPanelData(89) And bitMask) <> 0, objRowCurrent("ZoneOutputAuxilary2"), 330 + intZone - 1).ToString() & ", "

                    ' Reporting flags read bytes 157, 161 and 165, at slots 338 to 361.
                    strSQL = strSQL & "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(157) And bitMask) <> 0, objRowCurrent("ZoneReportAlarm"), 338 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(161) And bitMask) <> 0, objRowCurrent("ZoneReportRestore"), 346 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(165) And bitMask) <> 0, objRowCurrent("ZoneReportMultiple"), 354 + intZone - 1).ToString() & ", "

                    ' Integer zone type code. It is later stored with CheckByte through an
                    ' implicit conversion.
                    Dim nZoneType As Integer
                    ' Bit set in byte 233 selects the reed switch type and bit clear selects the
                    ' PIR type. IIf returns Object, and Option Strict Off converts it to Integer
                    ' here.
                    nZoneType = IIf((bytPanelData(233) And bitMask) <> 0, clsEco8x.ZoneTypes.RadioReedSwitch, clsEco8x.ZoneTypes.RadioPIR)

                    Dim strZoneId As String
                    ' Each zone has a two-byte ID starting at 171 + (zone - 1) * 2, rendered as
                    ' four hex characters. Zone 1 uses bytes 171 to 172 and zone 8 uses bytes 185
                    ' to 186.
                    strZoneId = DataConversion.getHexString(bytPanelData, 171 + ((intZone - 1) * 2), 2 * 2)
                    ' An all-FF ID overrides the type chosen above with notDefined. Both upper and
                    ' lower case forms are tested, so either output case of the hex conversion is
                    ' covered.
                    If strZoneId = "FFFF" OrElse strZoneId = "ffff" Then nZoneType = clsEco8x.ZoneTypes.notDefined

                    ' Zone type slots are 362 to 369.
                    strSQL = strSQL & "ZoneType = " & CheckData.CheckByte(nZoneType, objRowCurrent("ZoneType"), 362 + intZone - 1).ToString() & ", "

                    'append zone identifier to SQL edit comand
                    strSQL = strSQL & "ZoneIdCode = '" & CheckData.CheckString(strZoneId, objRowCurrent("ZoneIdCode"), 370 + intZone - 1) & "'"

                    ' The WHERE clause needs both customer and zone number, because this table
                    ' holds one row per zone.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & intZone.ToString()

                    ' Eight statements are queued from this table, one per zone.
                    listCommands.Add(strSQL)

                Next

            Else
                boolUpdateFailed = True

            End If

            ' Dialler settings occupy one row per customer, like the general options table.
            strTable = "tblEco8Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            If clsDatabase.FillDataTable(objDT, strSQL) Then
                ' Only the first returned row is used as the comparison baseline.
                objRowCurrent = objDT.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "

                ' Bytes 5, 6 and 7 are stored whole as byte values, at slots 67 to 69.
                strSQL = strSQL & "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5), objRowCurrent("DiallerZoneRestoral"), 67).ToString() & ", "
                strSQL = strSQL & "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6), objRowCurrent("DiallerDiallingMethod"), 68).ToString() & ", "
                strSQL = strSQL & "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7), objRowCurrent("DiallerReportingFormat"), 69).ToString() & ", "
                ' Byte 8 contributes bits 0, 1 and 3. Byte 9 contributes bits 0, 1, 4, 6 and 7.
                ' Byte 10 contributes bits 0 to 4 and 6. Byte 11 contributes bits 0, 6 and 7.
                ' Slots are not in byte order: test call enabled uses 98 and the remote options
                ' use 99 to 101.
                strSQL = strSQL & "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean((bytPanelData(8) And 1) <> 0, objRowCurrent("DiallerDialAlternativeNumber"), 102).ToString() & ", "
                strSQL = strSQL & "DiallerDialWithDialTone = " & CheckData.CheckBoolean((bytPanelData(8) And 2) <> 0, objRowCurrent("DiallerDialWithDialTone"), 103).ToString() & ", "
                strSQL = strSQL & "DiallerDial4Attempts = " & CheckData.CheckBoolean((bytPanelData(8) And 8) <> 0, objRowCurrent("DiallerDial4Attempts"), 104).ToString() & ", "
                strSQL = strSQL & "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And 1) <> 0, objRowCurrent("DiallerReportArea1OpenClose"), 105).ToString() & ", "
                strSQL = strSQL & "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And 2) <> 0, objRowCurrent("DiallerReportArea2OpenClose"), 106).ToString() & ", "
                strSQL = strSQL & "DiallerReportForcedOpening = " & CheckData.CheckBoolean((bytPanelData(9) And &H10) <> 0, objRowCurrent("DiallerReportForcedOpening"), 107).ToString() & ", "
                strSQL = strSQL & "DiallerReportManualExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H40) <> 0, objRowCurrent("DiallerReportManualExclude"), 108).ToString() & ", "
                strSQL = strSQL & "DiallerReportAutoExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H80) <> 0, objRowCurrent("DiallerReportAutoExclude"), 109).ToString() & ", "
                strSQL = strSQL & "DiallerTestCallEnabled = " & CheckData.CheckBoolean((bytPanelData(10) And 1) <> 0, objRowCurrent("DiallerTestCallEnabled"), 98).ToString() & ", "
                strSQL = strSQL & "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean((bytPanelData(10) And 2) <> 0, objRowCurrent("DiallerReportDelayedMainsFail"), 110).ToString() & ", "
                strSQL = strSQL & "DiallerListenIn = " & CheckData.CheckBoolean((bytPanelData(10) And 4) <> 0, objRowCurrent("DiallerListenIn"), 111).ToString() & ", "
                strSQL = strSQL & "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean((bytPanelData(10) And &H8) <> 0, objRowCurrent("DiallerEnableSwingerShutdown"), 112).ToString() & ", "
                strSQL = strSQL & "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean((bytPanelData(10) And &H10) <> 0, objRowCurrent("DiallerEnableLineFaultMonitor"), 113).ToString() & ", "
                strSQL = strSQL & "DiallerTestReportClock = " & CheckData.CheckBoolean((bytPanelData(10) And &H40) <> 0, objRowCurrent("DiallerTestReportClock"), 114).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean((bytPanelData(11) And 1) <> 0, objRowCurrent("DiallerEnableRemoteUDload"), 99).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean((bytPanelData(11) And &H40) <> 0, objRowCurrent("DiallerEnableRemoteEventReporting"), 100).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean((bytPanelData(11) And &H80) <> 0, objRowCurrent("DiallerEnableRemoteCallBack"), 101).ToString() & ", "
                ' Each phone number passes a start offset and, as the third argument, the byte
                ' just before that offset (90, 106 or 138). The conversion routine is responsible
                ' for turning these into text.
                strSQL = strSQL & "DiallerPrimaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 91, bytPanelData(90)), objRowCurrent("DiallerPrimaryPhoneNo"), 60) & "', "
                strSQL = strSQL & "DiallerSecondaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 107, bytPanelData(106)), objRowCurrent("DiallerSecondaryPhoneNo"), 61) & "', "
                strSQL = strSQL & "DiallerCallBackPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 139, bytPanelData(138)), objRowCurrent("DiallerCallBackPhoneNo"), 62) & "', "
                ' Account number is two bytes at 154 and 155, read as four hex characters.
                strSQL = strSQL & "DiallerClientAccountNumber = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 154, 2 * 2), objRowCurrent("DiallerClientAccountNumber"), 63) & "', "
                ' Miscellaneous alarm flags: byte 158 contributes bits 0 to 5 at slots 78 to 83,
                ' and byte 159 contributes bits 0 to 7 at slots 70 to 77.
                strSQL = strSQL & "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean((bytPanelData(158) And 1) <> 0, objRowCurrent("DiallerMiscAlarmRadioTamper"), 78).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean((bytPanelData(158) And 2) <> 0, objRowCurrent("DiallerMiscAlarmRadioPanic"), 79).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean((bytPanelData(158) And 4) <> 0, objRowCurrent("DiallerMiscAlarmRadioBattery"), 80).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(158) And 8) <> 0, objRowCurrent("DiallerMiscAlarmSupervisionFail"), 81).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean((bytPanelData(158) And &H10) <> 0, objRowCurrent("DiallerMiscAlarmPanelBattery"), 82).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean((bytPanelData(158) And &H20) <> 0, objRowCurrent("DiallerMiscAlarmMainsFail"), 83).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean((bytPanelData(159) And 1) <> 0, objRowCurrent("DiallerMiscAlarmDuress"), 70).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean((bytPanelData(159) And 2) <> 0, objRowCurrent("DiallerMiscAlarmMedical"), 71).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean((bytPanelData(159) And 4) <> 0, objRowCurrent("DiallerMiscAlarmPanic"), 72).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmFire = " & CheckData.CheckBoolean((bytPanelData(159) And 8) <> 0, objRowCurrent("DiallerMiscAlarmFire"), 73).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H10) <> 0, objRowCurrent("DiallerMiscAlarmPanelTamper"), 74).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmExternalTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H20) <> 0, objRowCurrent("DiallerMiscAlarmExternalTamper"), 75).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H40) <> 0, objRowCurrent("DiallerMiscAlarmKpadTamper"), 76).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean((bytPanelData(159) And &H80) <> 0, objRowCurrent("DiallerMiscAlarmInstall"), 77).ToString() & ", "
                ' Restore flags use the same bit layout as the alarm flags, four bytes further on.
                ' Byte 162 mirrors 158 and byte 163 mirrors 159, at slots 92 to 97 and 84 to 91.
                strSQL = strSQL & "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean((bytPanelData(162) And 1) <> 0, objRowCurrent("DiallerMiscRestoreRadioTamper"), 92).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean((bytPanelData(162) And 2) <> 0, objRowCurrent("DiallerMiscRestoreRadioPanic"), 93).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean((bytPanelData(162) And 4) <> 0, objRowCurrent("DiallerMiscRestoreRadioBattery"), 94).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(162) And 8) <> 0, objRowCurrent("DiallerMiscRestoreSupervisionFail"), 95).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean((bytPanelData(162) And &H10) <> 0, objRowCurrent("DiallerMiscRestorePanelBattery"), 96).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean((bytPanelData(162) And &H20) <> 0, objRowCurrent("DiallerMiscRestoreMainsFail"), 97).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean((bytPanelData(163) And 1) <> 0, objRowCurrent("DiallerMiscRestoreDuress"), 84).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean((bytPanelData(163) And 2) <> 0, objRowCurrent("DiallerMiscRestoreMedical"), 85).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanic = " & CheckData.CheckBoolean((bytPanelData(163) And 4) <> 0, objRowCurrent("DiallerMiscRestorePanic"), 86).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreFire = " & CheckData.CheckBoolean((bytPanelData(163) And 8) <> 0, objRowCurrent("DiallerMiscRestoreFire"), 87).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H10) <> 0, objRowCurrent("DiallerMiscRestorePanelTamper"), 88).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreExternalTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H20) <> 0, objRowCurrent("DiallerMiscRestoreExternalTamper"), 89).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H40) <> 0, objRowCurrent("DiallerMiscRestoreKpadTamper"), 90).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean((bytPanelData(163) And &H80) <> 0, objRowCurrent("DiallerMiscRestoreInstall"), 91).ToString() & ", "
                ' Test call interval, required rings and time before the next test call are whole
                ' bytes from 166, 167 and 239. Their slots are 65, 64 and 66.
                strSQL = strSQL & "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(166), objRowCurrent("DiallerTestCallInterval"), 65).ToString() & ", "
                strSQL = strSQL & "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(167), objRowCurrent("DiallerRequiredRings"), 64).ToString() & ", "
                ' Last column of the SET list, so it has no trailing comma before the WHERE
                ' clause.
                strSQL = strSQL & "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(239), objRowCurrent("DiallerTimeBeforeNextTestCall"), 66).ToString()

                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                ' Queued with the others. Nothing is written until the final execution call.
                listCommands.Add(strSQL)

            Else
                boolUpdateFailed = True

            End If

            'real time clock
            strTable = "tblEco8RealTimeClock"
            ' Clock fields are read from bytes 240 to 244 into a single row for each customer.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            If clsDatabase.FillDataTable(objDT, strSQL) Then
                ' Only the first returned row is used as the comparison baseline.
                objRowCurrent = objDT.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "

                ' Minute, hour, day and month are stored as the raw byte values, at slots 115 to
                ' 118.
                strSQL = strSQL & "RTCMinute = " & CheckData.CheckByte(bytPanelData(240), objRowCurrent("RTCMinute"), 115).ToString() & ", "
                strSQL = strSQL & "RTCHour = " & CheckData.CheckByte(bytPanelData(241), objRowCurrent("RTCHour"), 116).ToString() & ", "
                strSQL = strSQL & "RTCDay = " & CheckData.CheckByte(bytPanelData(242), objRowCurrent("RTCDay"), 117).ToString() & ", "
                strSQL = strSQL & "RTCMonth = " & CheckData.CheckByte(bytPanelData(243), objRowCurrent("RTCMonth"), 118).ToString() & ", "
                ' The year byte is offset by 2000, which can exceed 255. That is why it goes
                ' through CheckInteger rather than CheckByte. Stored years therefore fall between
                ' 2000 and 2255.
                strSQL = strSQL & "RTCYear = " & CheckData.CheckInteger(2000 + bytPanelData(244), objRowCurrent("RTCYear"), 119).ToString()

                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                listCommands.Add(strSQL)

            Else
                ' A missing clock row only sets the flag. Statements already queued for the other
                ' tables are still executed below.
                boolUpdateFailed = True

            End If

            ' Executes every queued statement in one call. This happens even when some table reads
            ' failed, so a partial set of updates can be applied.
            If clsDatabase.ExecuteSQLUpdateStatement(listCommands) = False Then
                boolUpdateFailed = True

            End If

            ' This flag is True only when a table read or the final update
            ' failed.
            If boolUpdateFailed Then
                ' A single message covers every kind of failure, so it does not say which table or
                ' statement was affected.
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If


        Catch excError As Exception
            ' Any exception in the Try block ends up here. That includes a missing user or zone
            ' row, or an array that is too short. If it happens before the execution call, no
            ' statement from the list is run.
            MsgBox(excError.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

#End Region

End Class
