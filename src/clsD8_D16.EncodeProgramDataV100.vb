' Builds the V100 programming image for a D8 or D16 panel: a 798-byte array filled from seven
' database tables for one customer. Each table is queried in turn into one shared DataTable.
' Settings tables are read from their first row, while users, zones and auto timers are looked up
' by number with DataTable.Select. Boolean columns are packed into bytes either through Bits8 or
' by adding each item's bit value into bitmap bytes that start at zero, and numeric columns are
' stored directly at fixed offsets. If any query reports failure the method returns Nothing, and
' any exception, such as a missing row or a value too large for a byte, is shown in a message box
' and also yields Nothing.
Option Explicit On 
Imports System.IO.Ports

Imports System.Net.Sockets
Imports System.Data.OleDb


Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "Methods - Private - Upload and Download V100"
    ''' <summary>
    ''' Returns the filled buffer, or Nothing when a query reports failure or any step throws. A
    ''' caller therefore cannot tell a missing table from a conversion error by the result alone.
    ''' </summary>
    Private Function EncodeProgramDataV100(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim sCustomerID As String
        Dim dr As DataRow
        Dim index As Integer
        Dim StringValue As String
        ' Bits8 collects eight flags for one option byte, while tempByte holds a zone column value
        ' that selects which byte pair a zone bit goes into.
        Dim tempBits As Bits8
        Dim tempByte As Byte
        ' bitValue is the single bit that one user or zone adds to a bitmap byte. i is reused as
        ' the zero-based user position, as the zone pair selector and as the zero-based timer
        ' position.
        Dim bitValue As Integer
        Dim i As Integer
        ' One DataTable is shared by all seven queries, and each block reads it straight after its
        ' own FillDataTable call. For that reason the blocks keep their query-then-read order.
        Dim dt As New DataTable
        Dim bData() As Byte
        ' CustomerID first holds the customer's ID and is later reused as the zone count for the
        ' zone loop.
        Dim CustomerID As Integer

        CustomerID = CustomerProductDetails.CustomerID
        ' This text form is concatenated into every query. Because it comes from an Integer, it
        ' holds only digits and an optional minus sign.
        sCustomerID = CustomerID.ToString
        ' ReDim gives indices 0 to 797, all zero. The bitmap code below depends on that zero
        ' start, because it builds bytes with += rather than by assignment, and any byte no block
        ' writes goes out as zero.
        ReDim bData(797)

        Try
            ' Get Data from the Tables into the Raw data buffer
            ' Start with the Main alarm information
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16 WHERE CustomerID = " & sCustomerID) = True Then
                ' Only the first row is used. An empty result throws here, and the Catch turns
                ' that into Nothing.
                dr = dt.Rows(0)
                ' Each flag byte starts from a fresh Bits8(0), so a bit position a block does not
                ' assign keeps the value it was constructed with.
                tempBits = New Bits8(0)

                ' D8_EEPROM_ALARM_ENTRY
                tempBits(0) = dr("AlarmEntryBeeps")
                tempBits(1) = dr("AlarmKeyswitchMonitorDisarm")
                tempBits(2) = dr("AlarmKeyswitchArmDisarm")
                tempBits(3) = dr("AlarmTamperLockout")
                tempBits(4) = dr("AlarmDuressReset")
                tempBits(5) = dr("AlarmAutoExclude")
                tempBits(6) = dr("AlarmDisableDisplay")
                tempBits(7) = dr("AlarmSetExitWait")
                ' Data turns the eight flags into one byte, stored at offset 0. Every later Bits8
                ' block follows the same set-then-store pattern at its own offset.
                bData(0) = tempBits.Data

                ' D8_EEPROM_ALARM_TAMPER
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmTamperReset")
                tempBits(1) = dr("AlarmTamperStrobe")
                tempBits(2) = dr("AlarmTamperSonalert")
                tempBits(3) = dr("AlarmTamperSiren")
                tempBits(4) = dr("AlarmPanicReset")
                tempBits(5) = dr("AlarmPanicStrobe")

                tempBits(6) = dr("AlarmPanicSonalert")
                tempBits(7) = dr("AlarmPanicSiren")
                ' The tamper and panic outputs share byte 1, with tamper in bits 0 to 3 and panic
                ' in bits 4 to 7.
                bData(1) = tempBits.Data

                ' D8_EEPROM_ALARM_SHORTCUT_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmShortcutViewMemory")
                tempBits(1) = dr("AlarmShortcutZoneExclude")
                tempBits(2) = dr("AlarmShortcutMonitor")
                tempBits(3) = dr("AlarmShortcutPanic")
                tempBits(4) = dr("AlarmShortcutArea1Arm")
                tempBits(5) = dr("AlarmShortcutArea2Arm")
                tempBits(6) = dr("AlarmSirenAutoExclude")
                tempBits(7) = dr("AlarmExitDelayFactor")
                bData(2) = tempBits.Data

                ' D8_EEPROM_ALARM_MONITOR 
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmMonitorReset")
                tempBits(1) = dr("AlarmMonitorStrobe")
                tempBits(2) = dr("AlarmMonitorSonalert")
                tempBits(3) = dr("AlarmMonitorSiren")
                tempBits(4) = dr("AlarmDayReset")
                tempBits(5) = dr("AlarmDayStrobe")

                tempBits(6) = dr("AlarmDaySonalert")
                tempBits(7) = dr("AlarmDaySiren")
                bData(3) = tempBits.Data

                ' D8_EEPROM_ALARM_MONITOR_SECOND
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmMonitor2Second")
                tempBits(1) = dr("AlarmDay2Second")
                tempBits(2) = dr("AlarmPreMonitor")
                tempBits(3) = dr("AlarmArmDisarmChirp")
                tempBits(4) = dr("Alarm50Hz")
                tempBits(6) = dr("AlarmShortcutFire")
                tempBits(7) = dr("AlarmShortcutMedical")
                ' Bit 5 is filled only at version 62 or above, otherwise it stays as constructed.
                ' This check reads the version from Globals.cCustomer, whereas the byte 31 check
                ' further down reads it from the CustomerProductDetails argument.
                If Globals.cCustomer.Version >= 62 Then
                    tempBits(5) = dr("AlarmStrobeFlashOnHomeArming")
                End If
                bData(4) = tempBits.Data

                ' D8_EEPROM_ALARM_SUPERVISION_SIREN
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmSupervisionReset")
                tempBits(1) = dr("AlarmSupervisionStrobe")
                tempBits(2) = dr("AlarmSupervisionSonalert")
                tempBits(3) = dr("AlarmSupervisionSiren")
                tempBits(4) = dr("AlarmSupervisionWiredZoneInputs")
                ' The supervisory rate is added arithmetically onto the flag byte, so it stays
                ' distinct from flags 0 to 4 only when the two share no set bits. For example, a
                ' flag byte of 9 plus a rate of 32 stores 41. Under VB's default overflow
                ' checking, a sum above 255 throws and the method returns Nothing.
                bData(12) = tempBits.Data + CByte(dr("AlarmSupervisoryRate"))

                ' D8_EEPROM_ALARM_SUPERVISION_SMS
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmSupervisionReset")
                tempBits(1) = dr("AlarmSupervisionStrobe")
                tempBits(2) = dr("AlarmSupervisionSonalert")
                tempBits(3) = dr("AlarmSupervisionSiren")
                tempBits(4) = dr("AlarmSupervisionWiredZoneInputs")
                ' Byte 134 is built from the same columns as byte 12, including the added rate.
                bData(134) = tempBits.Data + CByte(dr("AlarmSupervisoryRate"))

                ' D8_EEPROM_ALARM_BUTTON
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmDoublePressRadioPanic")
                tempBits(1) = dr("AlarmAutoReArm")
                tempBits(2) = dr("AlarmRadioBitCheck")
                tempBits(3) = dr("AlarmReadyDisplayOption")
                tempBits(4) = dr("AlarmArmUnsealWarning")
                tempBits(5) = dr("Alarm24HourZoneFireSiren")
                tempBits(6) = dr("AlarmSingleShotArmStrobe")
                tempBits(7) = dr("AlarmQuietChirps")
                bData(13) = tempBits.Data

                ' D8_EEPROM_ALARM_MISC
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmStrobeFlashOnMedicalAlert")
                ' Bit 1 of the misc byte is not assigned in this block, so it stays as
                ' constructed.
                tempBits(2) = dr("AlarmQuietMonitorSiren")
                tempBits(3) = dr("AlarmArm6Beeps")
                tempBits(4) = dr("AlarmRadioKeyMonitor")
                tempBits(5) = dr("AlarmDisableMainsFail")
                tempBits(6) = dr("AlarmBeepsDuringExitDelay")
                tempBits(7) = dr("AlarmBeepsDuringMonitorExitDelay")
                bData(14) = tempBits.Data

                ' D8_EEPROM_ALARM_MISC_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmOutputExpansion")
                tempBits(1) = dr("AlarmAlternateFormat")
                tempBits(2) = dr("AlarmDayXpander")
                tempBits(3) = dr("AlarmExcludeXpander")
                tempBits(4) = dr("AlarmExpanderFormat2")
                tempBits(5) = dr("AlarmUserCodes13To16OutputPulse")
                ' Only bits 0 to 5 of byte 15 are assigned.
                bData(15) = tempBits.Data

                ' D8_EEPROM_ALARM_MISC_3
                tempBits = New Bits8(0)
                tempBits(0) = dr("AlarmKeyswitchLatched")
                tempBits(1) = dr("AlarmMonitorArmChirps")
                tempBits(2) = dr("AlarmMonitor4ButtonKey")
                tempBits(3) = dr("AlarmKeyswitchDisarmOnly")
                tempBits(4) = dr("AlarmKeyswitchArmOnly")
                tempBits(5) = dr("AlarmSmartBeep")
                tempBits(6) = dr("AlarmSlowEntryTimer1")
                tempBits(7) = dr("AlarmKeyswitchArea2DisarmAllowed")
                bData(16) = tempBits.Data

                ' D8_EEPROM_KEYPAD_OPTIONS
                tempBits = New Bits8(0)
                tempBits(0) = dr("KeypadDoubleKeyPanic")
                tempBits(1) = dr("KeypadDoubleKeyFire")
                tempBits(2) = dr("KeypadDoubleKeyMedical")
                tempBits(3) = dr("KeypadChimeEntryDayMode")
                tempBits(4) = dr("KeypadChimeEntryMonitorMode")
                ' Bits 5 and 6 of the keypad byte are not assigned.
                tempBits(7) = dr("KeypadDisableOneDigitDisplay")
                bData(30) = tempBits.Data

                ' D8_EEPROM_ASCII_BUS_OPTIONS
                tempBits = New Bits8(0)
                tempBits(0) = dr("AsciiBusIncludeAddress")
                tempBits(1) = dr("AsciiBusIncludeTimeStamp")
                tempBits(2) = dr("AsciiBusIncludeAlarms")
                tempBits(3) = dr("AsciiBusIncludeWarnings")
                tempBits(4) = dr("AsciiBusIncludeAccessEvents")
                tempBits(5) = dr("AsciiBusIncludeSealUnSeal")
                ' The serial bus options byte sits at 216, apart from the other flag bytes, next
                ' to the output 5 to 8 bytes at 218 onward.
                bData(216) = tempBits.Data

                ' D8_EEPROM_ENTRY_1
                bData(41) = dr("AlarmEntryDelayTime1")

                ' D8_EEPROM_ENTRY_2
                bData(42) = dr("AlarmEntryDelayTime2")

                ' D8_EEPROM_EXIT_1
                bData(43) = dr("AlarmAreaExitDelay")

                ' D8_EEPROM_RESET_TIME
                bData(44) = dr("AlarmResetTime")

                ' D8_EEPROM_SUPERVISORY_TIME
                bData(134) = dr("AlarmSupervisoryTime")

                ' D8_EEPROM_EOL_RESISTOR
                bData(169) = dr("OptionsEOLResistor")

                ' D8_EEPROM_ALARM_SIREN_LEVEL
                bData(226) = dr("AlarmSirenLevel")

                ' D8_EEPROM_FIRE_SIREN_LEVEL
                bData(227) = dr("FireSirenLevel")

                ' D8_EEPROM_CHIRP_SIREN_LEVEL
                bData(228) = dr("ChirpSirenLevel")

                ' D8_EEPROM_VOICE_LOCATION
                bData(215) = dr("VoiceLocation")

            Else : Return Nothing
            End If

            ' Auxiliary outputs come from a single row per customer, again taken from the first
            ' row. An empty table throws at the Rows(0) access below.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & sCustomerID) = True Then
                dr = dt.Rows(0)
                tempBits = New Bits8(0)
                ' D8_EEPROM_AUX1_ALARM
                tempBits(0) = dr("Aux1ZoneAlarm")
                tempBits(1) = dr("Aux1Supervision")
                tempBits(2) = dr("Aux1RadioPanicButtonToggle")
                tempBits(3) = dr("Aux1RadioPanicButtonPulse")
                tempBits(4) = dr("Aux1P121E5E")
                tempBits(5) = dr("Aux1RemoteControl")
                tempBits(6) = dr("Aux1DoorOpenTooLong")
                tempBits(7) = dr("Aux1Reader")
                ' Outputs 1 to 4 each have an alarm byte at 22 to 25 and an output byte at 26 to
                ' 29. Their pulse times are stored later at 170 to 173.
                bData(22) = tempBits.Data

                ' D8_EEPROM_AUX2_ALARM
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux2ZoneAlarm")
                tempBits(1) = dr("Aux2Supervision")
                tempBits(2) = dr("Aux2RadioAuxButtonToggle")
                tempBits(3) = dr("Aux2RadioAuxButtonPulse")
                tempBits(4) = dr("Aux2TelephoneLineFail")
                ' Bit 5 of the output 2 alarm byte is not assigned.
                tempBits(6) = dr("Aux2DoorOpenTooLong")
                tempBits(7) = dr("Aux2Reader")
                bData(23) = tempBits.Data

                ' D8_EEPROM_AUX3_ALARM
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux3ZoneAlarm")
                ' Output 3's alarm byte assigns only bits 0, 2, 3 and 7.
                tempBits(2) = dr("Aux3AutoTimer")
                tempBits(3) = dr("Aux3RadioKeyPanicPulses")
                tempBits(7) = dr("Aux3Reader")
                bData(24) = tempBits.Data

                ' D8_EEPROM_AUX4_ALARM
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux4ZoneAlarm")
                tempBits(1) = dr("Aux4ExtensionSonalert")
                tempBits(2) = dr("Aux4AutoTimer")
                tempBits(3) = dr("Aux4RadioKeyAuxButtonPulse")
                tempBits(4) = dr("Aux4DiallerReportFail")
                tempBits(7) = dr("Aux4Reader")
                bData(25) = tempBits.Data

                ' D8_EEPROM_AUX1_OUTPUT
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux1Area1Armed")
                tempBits(1) = dr("Aux1Area2Armed")
                tempBits(2) = dr("Aux1MonitorArmed")
                tempBits(3) = dr("Aux1KeypadToggle")
                tempBits(4) = dr("Aux1TelephoneRemoteToggle")
                tempBits(7) = dr("Aux1PulseOutput")
                bData(26) = tempBits.Data

                ' D8_EEPROM_AUX2_OUTPUT
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux2Area1Armed")
                tempBits(1) = dr("Aux2Area2Armed")
                tempBits(2) = dr("Aux2MonitorArmed")
                tempBits(3) = dr("Aux2KeypadToggle")
                tempBits(4) = dr("Aux2TelephoneRemoteToggle")
                tempBits(7) = dr("Aux2PulseOutput")
                bData(27) = tempBits.Data

                ' D8_EEPROM_AUX3_OUTPUT
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux3Area1Armed")
                tempBits(1) = dr("Aux3Area2Armed")
                tempBits(2) = dr("Aux3MonitorArmed")
                tempBits(3) = dr("Aux3KeypadToggle")
                tempBits(4) = dr("Aux3TelephoneRemoteToggle")
                tempBits(7) = dr("Aux3PulseOutput")
                bData(28) = tempBits.Data

                ' D8_EEPROM_AUX4_OUTPUT
                tempBits = New Bits8(0)
                tempBits(0) = dr("Aux4Area1Armed")
                tempBits(1) = dr("Aux4Area2Armed")
                tempBits(2) = dr("Aux4MonitorArmed")
                tempBits(3) = dr("Aux4KeypadToggle")
                tempBits(4) = dr("Aux4TelephoneRemoteToggle")
                tempBits(7) = dr("Aux4PulseOutput")
                bData(29) = tempBits.Data

                ' D8_EEPROM_AUX5_OUTPUT
                tempBits = New Bits8(0)
                ' Outputs 5 to 8 have no area or monitor flags, so bits 0 to 2 and 5 of bytes 218
                ' to 221 are never assigned. Their pulse times follow at 222 to 225.
                tempBits(3) = dr("Aux5KeypadToggle")
                tempBits(4) = dr("Aux5TelephoneRemoteToggle")
                tempBits(6) = dr("Aux5Reader")
                tempBits(7) = dr("Aux5PulseOutput")
                bData(218) = tempBits.Data

                ' D8_EEPROM_AUX6_OUTPUT
                tempBits = New Bits8(0)
                tempBits(3) = dr("Aux6KeypadToggle")
                tempBits(4) = dr("Aux6TelephoneRemoteToggle")
                tempBits(6) = dr("Aux6Reader")
                tempBits(7) = dr("Aux6PulseOutput")
                bData(219) = tempBits.Data

                ' D8_EEPROM_AUX7_OUTPUT
                tempBits = New Bits8(0)
                tempBits(3) = dr("Aux7KeypadToggle")
                tempBits(4) = dr("Aux7TelephoneRemoteToggle")
                tempBits(6) = dr("Aux7Reader")
                tempBits(7) = dr("Aux7PulseOutput")
                bData(220) = tempBits.Data

                ' D8_EEPROM_AUX8_OUTPUT
                tempBits = New Bits8(0)
                tempBits(3) = dr("Aux8KeypadToggle")
                tempBits(4) = dr("Aux8TelephoneRemoteToggle")
                tempBits(6) = dr("Aux8Reader")
                tempBits(7) = dr("Aux8PulseOutput")
                bData(221) = tempBits.Data

                ' D8_EEPROM_AUX1_PULSE
                bData(170) = dr("Aux1PulseTime")

                ' D8_EEPROM_AUX2_PULSE
                bData(171) = dr("Aux2PulseTime")

                ' D8_EEPROM_AUX3_PULSE
                bData(172) = dr("Aux3PulseTime")

                ' D8_EEPROM_AUX4_PULSE
                bData(173) = dr("Aux4PulseTime")

                ' D8_EEPROM_AUX5_PULSE
                bData(222) = dr("Aux5PulseTime")

                ' D8_EEPROM_AUX6_PULSE
                bData(223) = dr("Aux6PulseTime")

                ' D8_EEPROM_AUX7_PULSE
                bData(224) = dr("Aux7PulseTime")

                ' D8_EEPROM_AUX8_PULSE
                bData(225) = dr("Aux8PulseTime")

            Else : Return Nothing
            End If


            ' User settings are spread across several bitmaps, one bit per user, plus a three-byte
            ' PIN slot per user.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Users WHERE CustomerID = " & sCustomerID) = True Then
                ' The loop covers users 1 to 56 and then user 99. On reaching 57 the counter is
                ' forced to 99, that row is handled, and Next takes the counter to 100, which ends
                ' the loop. Rows for users 57 to 98 are never read.
                For index = 1 To 99
                    If index > 56 Then
                        ' VB allows assigning the For variable inside the loop, and the next Next
                        ' increments from the assigned value.
                        index = 99
                    End If

                    ' Select returns every matching row and (0) takes the first, so duplicate user
                    ' numbers are ignored after the first. If the number is absent, indexing the
                    ' empty array throws and the method returns Nothing.
                    dr = (dt.Select("UserNumber = " & index.ToString))(0)

                    ' i \ 8 picks the byte within a 7-byte bitmap and i And 7 picks the bit. For
                    ' user 10, i = 9, giving byte offset 1 and bitValue 2, so a radio-key flag
                    ' adds 2 to byte 33.
                    i = index - 1
                    ' The ^ operator yields a Double that is converted to Integer here, giving
                    ' only 1, 2, 4 and so on up to 128.
                    bitValue = 2 ^ (i And 7)

                    ' Users 1 to 56 set bitmap bits and a PIN slot. User 99 only places its code
                    ' at offset 129, in the same form as the other PINs, between the test-call
                    ' bytes at 127 to 128 and the supervisory zone pair at 132.
                    If index <= 56 Then
                        ' D8_EEPROM_USER_CODE_RADIO_KEYS
                        If dr("UserRadioKey") = True Then
                            ' += works as setting a bit because each user owns a distinct bit and
                            ' the buffer starts at zero. Adding the same user twice would carry
                            ' into the neighbouring bit instead.
                            bData(32 + (i \ 8)) += bitValue
                        End If
                        ' D8_EEPROM_USER_CODE_AREA1_ASSIGNMENT
                        If dr("UserArea1") = True Then
                            ' The area 1 bitmap spans 79 to 85, and the area 2 bitmap follows
                            ' directly at 86 to 92.
                            bData(79 + (i \ 8)) += bitValue
                        End If
                        ' D8_EEPROM_USER_CODE_AREA2_ASSIGNMENT
                        If dr("UserArea2") = True Then
                            bData(86 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_CODE_READER1
                        If dr("UserReader1Enable") = True Then
                            ' Readers 1 to 3 each keep a 7-byte user bitmap, starting at 140, 148
                            ' and 156 respectively.
                            bData(140 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_CODE_READER2
                        If dr("UserReader2Enable") = True Then
                            bData(148 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_CODE_READER3
                        If dr("UserReader3Enable") = True Then
                            bData(156 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_PIN_CODES
                        PlaceUserCodeInMessage(bData, 266 + (i * 3), dr("UserCode"), 6)
                        ' D8_EEPROM_USER_CODE_ARM_ONLY
                        If dr("UserArmOnly") Then
                            ' PINs take three bytes each from 266, so user 56's slot ends at 433.
                            ' The arm-only bitmap at 436 to 442 comes after the re-arm zone pair
                            ' at 434 to 435.
                            bData(436 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_CODE_ONLY_ARM
                        If dr("UserCodeOnlyArm") Then
                            bData(443 + (i \ 8)) += bitValue
                        End If

                        ' D8_EEPROM_USER_CODE_AUTO_TIMES_CONTROL
                        If dr("UserAutoTimeEnable") = True Then
                            ' The auto-time bitmap runs 450 to 456 and is the last per-user
                            ' bitmap.
                            bData(450 + (i \ 8)) += bitValue
                        End If

                    Else
                        ' User Code for Access control
                        PlaceUserCodeInMessage(bData, 129, dr("UserCode"), 6)

                    End If

                Next index
            Else : Return Nothing
            End If

            ' Zone flags are kept as two-byte pairs. Each zone sets one bit in one byte of each
            ' pair that applies to it.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Zones WHERE CustomerID = " & sCustomerID) = True Then
                ' The zone count is 16 for a D16 and 8 for every other model, so zones 9 to 16 are
                ' read only for a D16.
                CustomerID = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)
                For index = 1 To CustomerID
                    ' As with users, a missing zone number throws, and only the first row for a
                    ' duplicated number is used.
                    dr = (dt.Select("ZoneNumber = " & index.ToString))(0)
                    ' all Zones are now read the same way, from the D8_EEPROM_ZONE_ORIENTATION_BASE
                    ' Offset added to the base depends upon the Orientation of the Zone Word
                    i = IIf(index <= 8, 1, 0)

                    ' i is 1 for zones 1 to 8, so they go into the second byte of a pair, and 0
                    ' for zones 9 to 16, which go into the first. For example, zone 3 and zone 11
                    ' both get bitValue 4, in bytes base + 1 and base respectively.
                    bitValue = 2 ^ ((index - 1) And 7)
                    ' D8_EEPROM_ZONE_ORIENTATION_BASE
                    tempByte = dr("ZoneVibrationSensitivityValue")
                    ' The sensitivity value chooses which pair from 45 receives the bit, so values
                    ' 0 to 8 land within 45 to 62, below the two-pulse pair at 63. For example,
                    ' zone 2 with value 3 adds 2 to byte 52. A column value outside 0 to 255
                    ' throws when converted to tempByte.
                    bData(45 + i + (tempByte * 2)) += bitValue
                    ' D8_EEPROM_ZONE_TWO_PULSES
                    If dr("ZoneTwoTrigger") Then
                        ' The two-pulse pair occupies bytes 63 and 64.
                        bData(63 + i) += bitValue
                    End If
                    ' D8_EEPROM_ZONE_ENTRY_BASE
                    tempByte = dr("ZoneEntryDelayType")
                    ' The entry delay type picks a pair from 65, so types 0 to 3 fill 65 to 72,
                    ' before the lockout pair at 73. For example, zone 12 with type 2 has i = 0
                    ' and bitValue 8, and adds 8 to byte 69.
                    bData(65 + i + (tempByte * 2)) += bitValue

                    ' D8_EEPROM_ZONE_FLAG_12
                    If dr("ZoneLockout") Then
                        bData(73 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_24
                    If dr("ZoneOperateArea1") = True Then
                        ' The area pairs at 75 to 78 sit just before the area 1 user bitmap at 79.
                        bData(75 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_25
                    If dr("ZoneOperateArea2") = True Then
                        bData(77 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_35
                    If dr("ZoneOperateMonitor") = True Then
                        ' The pairs from 93 to 110 start directly after the area 2 user bitmap,
                        ' which ends at 92, and stop before the account numbers at 111.
                        bData(93 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_40
                    If dr("ZoneOperate24Hours") = True Then
                        bData(95 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_45
                    If dr("ZoneOperateDay") = True Then
                        bData(97 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_50
                    If dr("ZoneOutputReset") = True Then
                        bData(99 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_51
                    If dr("ZoneOutputStrobe") = True Then
                        bData(101 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_52
                    If dr("ZoneOutputSonalert") = True Then
                        bData(103 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_53
                    If dr("ZoneOutputSiren") = True Then
                        bData(105 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_54
                    If dr("ZoneOutputAuxilary1") = True Then
                        bData(107 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_55
                    If dr("ZoneOutputAuxilary2") = True Then
                        bData(109 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_20
                    If dr("ZoneReportAlarm") = True Then
                        ' The alarm report pair is 115 to 116. Bytes 117 and 118 belong to the
                        ' dialler misc alarm flags, which is why the restore pair starts at 119.
                        bData(115 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_19
                    If dr("ZoneReportRestore") = True Then
                        bData(119 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_18
                    If dr("ZoneReportMultiple") = True Then
                        ' The multiple-report pair is 123 to 124, placed after the dialler misc
                        ' restore bytes at 121 and 122.
                        bData(123 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_17   
                    ' (2 is the equivalent of flag 25 ie (reporting type)
                    If dr("ZoneReportToClient2") = True Then
                        bData(125 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_13
                    If dr("ZoneReportSupervisory") = True Then
                        ' Pair 132 to 133 follows user 99's code at 129 to 131. Byte 134, between
                        ' this pair and the follower pair at 135, holds supervision settings.
                        bData(132 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_11 
                    If dr("ZoneXpandFollower") = True Then
                        bData(135 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_10
                    If dr("ZoneXpandLatch") = True Then
                        bData(137 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_9
                    If index <= 8 Then
                        ' No-memory warnings are kept for zones 1 to 8 only, in the single byte
                        ' 139 (byte 140 starts reader 1's user bitmap).
                        If dr("ZoneNoMemoryWarning") = True Then
                            bData(139) += bitValue
                        End If
                    End If

                    ' D8_EEPROM_INPUT_ENABLE_ZONE
                    If dr("ZoneInputEnable") = True Then
                        ' The input-enable pair 167 to 168 is followed by the EOL resistor byte at
                        ' 169.
                        bData(167 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_ALARM_SMS_BASE
                    If dr("ZoneReportAlarmSMS") = True Then
                        ' The SMS zone pairs sit near the end of the buffer, alarms at 778 to 779
                        ' and restores at 782 to 783. The dialler block fills the misc SMS bytes
                        ' in between and after them.
                        bData(778 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_RESTORE_SMS_BASE
                    If dr("ZoneReportRestoreSMS") = True Then
                        bData(782 + i) += bitValue
                    End If

                    ' D8_EEPROM_ZONE_FLAGS_94 - this is for re-arm (ie zone 10 re-arm)
                    If CType(dr("ZoneType"), ZoneTypes) = ZoneTypes.ReArm Then
                        ' Only a zone whose type converts to ZoneTypes.ReArm sets a bit in the 434
                        ' to 435 pair. Other types leave their bit clear.
                        bData(434 + i) += bitValue
                    End If

                    ' Zone ID codes take two bytes each from 234 and are passed with length 4.
                    ' Zone 16's code ends at 265, just before the PIN area at 266.
                    StringValue = dr("ZoneIdCode")
                    If (CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4) AndAlso (index > 8) Then
                        StringValue = "FFFF"
                    End If
                    ' CusZONE_ID
                    PlaceStringInMessage(bData, 234 + ((index - 1) * 2), StringValue, 4)

                Next index
            Else : Return Nothing
            End If

            ' The dialler settings come from one row and cover reporting flags, phone numbers,
            ' account numbers and the misc alarm and restore bytes for both dial and SMS
            ' reporting.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & sCustomerID) = True Then
                ' As with the other settings tables, an empty result throws at Rows(0).
                dr = dt.Rows(0)
                ' D8_EEPROM_DIALLER_ZONE_RESTORAL
                bData(5) = dr("DiallerZoneRestoral")
                ' D8_EEPROM_DIALLER_FORMAT
                bData(7) = dr("DiallerReportingFormat")

                ' Byte 31 is written only at version 110 or above and stays 0 otherwise.
                If CustomerProductDetails.Version >= 110 Then
                    ' D8_EEPROM_DIALLER_IP_POLL_TIME_INTERVAL
                    bData(31) = dr("DiallerIPPollTimeInterval")
                End If

                ' D8_EEPROM_DIALLER_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerDialAlternativeNumber")
                tempBits(2) = dr("DiallerEnableReportingSMS")
                tempBits(3) = dr("DiallerDial4Attempts")
                ' Bit 1 and bits 4 to 7 of byte 8 are not assigned.
                bData(8) = tempBits.Data

                ' DiallerReportingFlags1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerReportArea1OpenClose")
                tempBits(1) = dr("DiallerReportArea2OpenClose")
                tempBits(2) = dr("Dialler2secSirenOnKissoff")
                tempBits(3) = dr("Dialler2secStrobeOnKissoff")
                tempBits(4) = dr("DiallerReportForcedOpening")
                tempBits(5) = dr("DiallerReportDelayClosing")
                tempBits(6) = dr("DiallerReportManualExclude")
                tempBits(7) = dr("DiallerReportAutoExclude")
                bData(9) = tempBits.Data

                ' DiallerReportingFlags5
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerTestCallEnabled")
                tempBits(1) = dr("DiallerReportDelayedMainsFail")
                tempBits(3) = dr("DiallerEnableSwingerShutdown")
                tempBits(4) = dr("DiallerEnableLineFaultMonitor")
                tempBits(5) = dr("DiallerMasterCodeClearsDialAttempts")
                ' Bits 2, 6 and 7 of byte 10 are not assigned.
                bData(10) = tempBits.Data

                ' D8_EEPROM_DIALLER_PRIMARY_PHONE_NO
                StringValue = dr("DiallerPrimaryPhoneNo")
                ' Each number slot is 16 bytes: a length byte holding the string's full length,
                ' then the number from the next byte with 30 passed as its limit. The primary slot
                ' uses 458 to 473, the secondary 474 to 489 and the test-call slot 490 to 505. A
                ' string longer than 255 characters cannot fit the length byte and throws.
                bData(458) = StringValue.Length
                PlacePhoneNoOrIPAddressInMessage(bData, 459, StringValue, 30)

                ' D8_EEPROM_DIALLER_SECONDARY_PHONE_NO
                StringValue = dr("DiallerSecondaryPhoneNo")
                bData(474) = StringValue.Length
                PlacePhoneNoOrIPAddressInMessage(bData, 475, StringValue, 30)

                ' D8_EEPROM_DIALLER_TEST_CALLS_PHONE_NO
                StringValue = dr("DiallerTestCallsPhoneNo")
                bData(490) = StringValue.Length
                PlacePhoneNoOrIPAddressInMessage(bData, 491, StringValue, 30)

                ' D8_EEPROM_DIALLER_SMS_PHONE_NOS
                StringValue = dr("DiallerSMSPhoneNumber1")
                bData(618) = StringValue.Length
                ' The SMS numbers go through PlacePhoneNoInMessage rather than the phone-or-IP
                ' helper used for the first three slots. The ten SMS slots follow the same 16-byte
                ' layout from 618 to 777.
                PlacePhoneNoInMessage(bData, 619, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber2")
                bData(634) = StringValue.Length
                PlacePhoneNoInMessage(bData, 635, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber3")
                bData(650) = StringValue.Length
                PlacePhoneNoInMessage(bData, 651, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber4")
                bData(666) = StringValue.Length
                PlacePhoneNoInMessage(bData, 667, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber5")
                bData(682) = StringValue.Length
                PlacePhoneNoInMessage(bData, 683, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber6")
                bData(698) = StringValue.Length
                PlacePhoneNoInMessage(bData, 699, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber7")
                bData(714) = StringValue.Length
                PlacePhoneNoInMessage(bData, 715, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber8")
                bData(730) = StringValue.Length
                PlacePhoneNoInMessage(bData, 731, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber9")
                bData(746) = StringValue.Length
                PlacePhoneNoInMessage(bData, 747, StringValue, 30)
                StringValue = dr("DiallerSMSPhoneNumber10")
                bData(762) = StringValue.Length
                PlacePhoneNoInMessage(bData, 763, StringValue, 30)

                ' D8_EEPROM_DIALLER_ACCOUNT_NO
                PlaceStringInMessage(bData, 111, dr("DiallerAccountNumber1"), 4)
                ' The two account numbers take two bytes each, at 111 to 112 and 113 to 114, and
                ' are passed with length 4.
                PlaceStringInMessage(bData, 113, dr("DiallerAccountNumber2"), 4)

                ' D8_EEPROM_DIALLER_MISC_ALARM_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerMiscAlarmRadioTamper")
                tempBits(1) = dr("DiallerMiscAlarmRadioPanic")
                tempBits(2) = dr("DiallerMiscAlarmRadioBattery")
                tempBits(3) = dr("DiallerMiscAlarmSupervisionFail")
                tempBits(4) = dr("DiallerMiscAlarmPanelBattery")
                tempBits(5) = dr("DiallerMiscAlarmMainsFail")
                ' The misc alarm bytes at 117 to 118 and the restore bytes at 121 to 122 sit
                ' between the zone report pairs. Bits 6 and 7 of each first byte are not assigned.
                bData(117) = tempBits.Data

                ' D8_EEPROM_DIALLER_MISC_ALARM_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerMiscAlarmDuress")
                tempBits(1) = dr("DiallerMiscAlarmMedical")
                tempBits(2) = dr("DiallerMiscAlarmPanic")
                tempBits(3) = dr("DiallerMiscAlarmFire")
                tempBits(4) = dr("DiallerMiscAlarmPanelTamper")
                tempBits(5) = dr("DiallerMiscAlarmExitTamper")
                tempBits(6) = dr("DiallerMiscAlarmKpadTamper")
                tempBits(7) = dr("DiallerMiscAlarmInstall")
                bData(118) = tempBits.Data

                ' D8_EEPROM_DIALLER_MISC_RESTORE_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerMiscRestoreRadioTamper")
                tempBits(1) = dr("DiallerMiscRestoreRadioPanic")
                tempBits(2) = dr("DiallerMiscRestoreRadioBattery")
                tempBits(3) = dr("DiallerMiscRestoreSupervisionFail")
                tempBits(4) = dr("DiallerMiscRestorePanelBattery")
                tempBits(5) = dr("DiallerMiscRestoreMainsFail")
                bData(121) = tempBits.Data

                ' D8_EEPROM_DIALLER_MISC_RESTORE_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerMiscRestoreDuress")
                tempBits(1) = dr("DiallerMiscRestoreMedical")
                tempBits(2) = dr("DiallerMiscRestorePanic")
                tempBits(3) = dr("DiallerMiscRestoreFire")
                tempBits(4) = dr("DiallerMiscRestorePanelTamper")
                tempBits(5) = dr("DiallerMiscRestoreExitTamper")
                tempBits(6) = dr("DiallerMiscRestoreKpadTamper")
                tempBits(7) = dr("DiallerMiscRestoreInstall")
                bData(122) = tempBits.Data


                ' D8_EEPROM_DIALLER_SMS_MISC_ALARM_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerSMSMiscAlarmRadioTamper")
                tempBits(1) = dr("DiallerSMSMiscAlarmRadioPanic")
                tempBits(2) = dr("DiallerSMSMiscAlarmRadioBattery")
                tempBits(3) = dr("DiallerSMSMiscAlarmSupervisionFail")
                tempBits(4) = dr("DiallerSMSMiscAlarmPanelBattery")
                tempBits(5) = dr("DiallerSMSMiscAlarmMainsFail")
                ' The SMS versions use 780 to 781 and 784 to 785, interleaved with the SMS zone
                ' pairs at 778 and 782.
                bData(780) = tempBits.Data

                ' D8_EEPROM_DIALLER_SMS_MISC_ALARM_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerSMSMiscAlarmDuress")
                tempBits(1) = dr("DiallerSMSMiscAlarmMedical")
                tempBits(2) = dr("DiallerSMSMiscAlarmPanic")
                tempBits(3) = dr("DiallerSMSMiscAlarmFire")
                tempBits(4) = dr("DiallerSMSMiscAlarmPanelTamper")
                tempBits(5) = dr("DiallerSMSMiscAlarmExitTamper")
                tempBits(6) = dr("DiallerSMSMiscAlarmKpadTamper")
                tempBits(7) = dr("DiallerSMSMiscAlarmInstall")
                bData(781) = tempBits.Data

                ' D8_EEPROM_DIALLER_SMS_MISC_RESTORE_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerSMSMiscRestoreRadioTamper")
                tempBits(1) = dr("DiallerSMSMiscRestoreRadioPanic")
                tempBits(2) = dr("DiallerSMSMiscRestoreRadioBattery")
                tempBits(3) = dr("DiallerSMSMiscRestoreSupervisionFail")
                tempBits(4) = dr("DiallerSMSMiscRestorePanelBattery")
                tempBits(5) = dr("DiallerSMSMiscRestoreMainsFail")
                bData(784) = tempBits.Data

                ' D8_EEPROM_DIALLER_SMS_MISC_RESTORE_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerSMSMiscRestoreDuress")
                tempBits(1) = dr("DiallerSMSMiscRestoreMedical")
                tempBits(2) = dr("DiallerSMSMiscRestorePanic")
                tempBits(3) = dr("DiallerSMSMiscRestoreFire")
                tempBits(4) = dr("DiallerSMSMiscRestorePanelTamper")
                tempBits(5) = dr("DiallerSMSMiscRestoreExitTamper")
                tempBits(6) = dr("DiallerSMSMiscRestoreKpadTamper")
                tempBits(7) = dr("DiallerSMSMiscRestoreInstall")
                bData(785) = tempBits.Data

                ' D8_EEPROM_DIALLER_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("DiallerSendArea1OpenCloseSMSReports")
                tempBits(1) = dr("DiallerSendArea2OpenCloseSMSReports")
                ' Only bits 0 and 1 of byte 6 are assigned.
                bData(6) = tempBits.Data

                ' D8_EEPROM_DIALLER_TEST_CALL_INTERVAL
                bData(127) = dr("DiallerTestCallInterval")
                ' D8_EEPROM_DIALLER_REQUIRED_RINGS
                bData(128) = dr("DiallerRequiredRings")

                ' D8_EEPROM_DIALLER_TIME_NEXT_TEST_CALL
                bData(788) = dr("DiallerTimeBeforeNextTestCall")


            Else : Return Nothing
            End If

            ' D8_EEPROM_ACCESS_1
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & sCustomerID) = True Then
                ' The access-control settings also come from the first row only.
                dr = dt.Rows(0)
                ' D8_EEPROM_ACCESS_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessUseReaderAddresses")
                tempBits(1) = dr("AccessArmDoubleRead")
                tempBits(2) = dr("AccessArmSingleReadPushbutton")
                tempBits(3) = dr("AccessDisarm")
                tempBits(4) = dr("AccessReader1RequestToExit")
                tempBits(5) = dr("AccessReader2RequestToExit")
                tempBits(6) = dr("AccessReader3RequestToExit")
                tempBits(7) = dr("AccessReaderEnableStrobe")
                ' Byte 17 holds the general reader options. Bytes 19 to 21 that follow map each
                ' reader to outputs 1 to 8, one bit per output.
                bData(17) = tempBits.Data

                ' D8_EEPROM_ACCESS_2
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessLatchOrZoneFollow")
                tempBits(1) = dr("AccessDoorOutputExpanderZone")
                tempBits(2) = dr("AccessDoorDOTLTimerToMinutes")
                tempBits(3) = dr("AccessDoorDOTLTimerToHours")
                tempBits(4) = dr("AccessDoorFlashKeypad")
                ' Only bits 0 to 4 of byte 18 are assigned.
                bData(18) = tempBits.Data

                ' D8_EEPROM_READER_1_AUX_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessReader1OutputAux1")
                tempBits(1) = dr("AccessReader1OutputAux2")
                tempBits(2) = dr("AccessReader1OutputAux3")
                tempBits(3) = dr("AccessReader1OutputAux4")
                tempBits(4) = dr("AccessReader1OutputAux5")
                tempBits(5) = dr("AccessReader1OutputAux6")
                tempBits(6) = dr("AccessReader1OutputAux7")
                tempBits(7) = dr("AccessReader1OutputAux8")
                bData(19) = tempBits.Data

                ' D8_EEPROM_READER_2_AUX_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessReader2OutputAux1")
                tempBits(1) = dr("AccessReader2OutputAux2")
                tempBits(2) = dr("AccessReader2OutputAux3")
                tempBits(3) = dr("AccessReader2OutputAux4")
                tempBits(4) = dr("AccessReader2OutputAux5")
                tempBits(5) = dr("AccessReader2OutputAux6")
                tempBits(6) = dr("AccessReader2OutputAux7")
                tempBits(7) = dr("AccessReader2OutputAux8")
                bData(20) = tempBits.Data

                ' D8_EEPROM_READER_3_AUX_1
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessReader3OutputAux1")
                tempBits(1) = dr("AccessReader3OutputAux2")
                tempBits(2) = dr("AccessReader3OutputAux3")
                tempBits(3) = dr("AccessReader3OutputAux4")
                tempBits(4) = dr("AccessReader3OutputAux5")
                tempBits(5) = dr("AccessReader3OutputAux6")
                tempBits(6) = dr("AccessReader3OutputAux7")
                tempBits(7) = dr("AccessReader3OutputAux8")
                bData(21) = tempBits.Data

                ' D8_EEPROM_DOOR_OUTPUT_T1 to D8_EEPROM_DOOR_OUTPUT_T3
                bData(147) = dr("AccessReader1OutputTimer")
                ' Each reader's output timer sits in the byte right after that reader's 7-byte
                ' user bitmap, at 147, 155 and 163.
                bData(155) = dr("AccessReader2OutputTimer")
                bData(163) = dr("AccessReader3OutputTimer")

                ' Byte 164 is written only for a D16. Other models leave it at zero from the
                ' ReDim.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' D8_EEPROM_D16_DOOR_ZONES_9_16
                    tempBits = New Bits8(0)
                    tempBits(0) = dr("AccessDoorZone9")
                    tempBits(1) = dr("AccessDoorZone10")
                    tempBits(2) = dr("AccessDoorZone11")
                    tempBits(3) = dr("AccessDoorZone12")
                    tempBits(4) = dr("AccessDoorZone13")
                    tempBits(5) = dr("AccessDoorZone14")
                    tempBits(6) = dr("AccessDoorZone15")
                    tempBits(7) = dr("AccessDoorZone16")
                    bData(164) = tempBits.Data
                End If

                ' D8_EEPROM_DOOR_ZONES_1_8
                tempBits = New Bits8(0)
                tempBits(0) = dr("AccessDoorZone1")
                tempBits(1) = dr("AccessDoorZone2")
                tempBits(2) = dr("AccessDoorZone3")
                tempBits(3) = dr("AccessDoorZone4")
                tempBits(4) = dr("AccessDoorZone5")
                tempBits(5) = dr("AccessDoorZone6")
                tempBits(6) = dr("AccessDoorZone7")
                tempBits(7) = dr("AccessDoorZone8")
                ' Door zones 1 to 8 are written for every model.
                bData(165) = tempBits.Data

                ' D8_EEPROM_DOOR_LEFT_OPEN_TIME
                bData(166) = dr("AccessDoorLeftOpenTime")

            Else : Return Nothing
            End If

            ' D8_EEPROM_AUTO_1_MINUTES to D8_EEPROM_AUTO_8_MINUTES
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AutoTimers WHERE CustomerID = " & sCustomerID) = True Then
                ' There are eight timers of five bytes each from 174: minutes, hours, weekday
                ' flags, arm flags, and disarm and output flags. For example, timer 3 (i = 2) uses
                ' 184 to 188, and timer 8 ends at 213.
                For index = 1 To 8
                    i = index - 1
                    ' A missing timer number throws, and duplicates after the first are ignored.
                    dr = (dt.Select("AutoTimeNumber = " & index.ToString))(0)

                    ' Minutes and hours are stored as plain bytes, converted implicitly from the
                    ' column values.
                    bData(174 + (i * 5)) = dr("AutoTimeMinutes")

                    bData(175 + (i * 5)) = dr("AutoTimeHours")

                    tempBits = New Bits8(0)
                    tempBits(0) = dr("AutoTimeSunday")
                    tempBits(1) = dr("AutoTimeMonday")
                    tempBits(2) = dr("AutoTimeTuesday")
                    tempBits(3) = dr("AutoTimeWednesday")
                    tempBits(4) = dr("AutoTimeThursday")
                    tempBits(5) = dr("AutoTimeFriday")
                    tempBits(6) = dr("AutoTimeSaturday")
                    ' Only seven weekday bits are assigned, leaving bit 7 of the day byte as
                    ' constructed.
                    bData(176 + (i * 5)) = tempBits.Data

                    tempBits = New Bits8(0)
                    tempBits(0) = dr("AutoTimeArea1Arm")
                    tempBits(1) = dr("AutoTimeArea2Arm")
                    tempBits(2) = dr("AutoTimeMonitorArm")
                    tempBits(3) = dr("AutoTimeCodeEnable")
                    tempBits(4) = dr("AutoTimeCodeDisable")
                    tempBits(5) = dr("AutoTimeKeypadBeeps")
                    tempBits(6) = dr("AutoTimeResetOutputBeeps")
                    tempBits(7) = dr("AutoTimeExtendAutoTime")
                    bData(177 + (i * 5)) = tempBits.Data

                    tempBits = New Bits8(0)
                    tempBits(0) = dr("AutoTimeArea1Disarm")
                    tempBits(1) = dr("AutoTimeArea2Disarm")
                    tempBits(2) = dr("AutoTimeMonitorDisarm")
                    tempBits(3) = dr("AutoTimeUsesAlternateAux")
                    tempBits(4) = dr("AutoTimeAux1Toggle")
                    tempBits(5) = dr("AutoTimeAux1Pulse")
                    tempBits(6) = dr("AutoTimeAux2Toggle")
                    tempBits(7) = dr("AutoTimeAux2Pulse")
                    bData(178 + (i * 5)) = tempBits.Data

                    ' The warning minutes are taken from timer 1's row only and stored once at
                    ' 214, just after the last timer block.
                    If index = 1 Then
                        ' D8_EEPROM_AUTO_WARNING_TIME
                        bData(214) = dr("AutoTimeWarningMinutes")
                    End If


                Next index
                ' End of data creation
            Else : Return Nothing
            End If


        Catch ex As Exception
            ' Every exception, including missing rows and out-of-range conversions, is shown to
            ' the user in a critical message box, and the caller receives Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try
        ' This is reached only when all seven queries succeeded and no step threw.
        Return bData

    End Function
#End Region


End Class
