' Builds the 476-byte program image for one customer by running six CustomerID-filtered queries
' and packing the returned columns into fixed positions of one buffer, bMessage. The sections run
' in a fixed sequence: general alarm options, auxiliary outputs, users, zones, dialler, then
' access control. Boolean columns become bit flags in two ways: they are ORed into a per-byte
' accumulator, or they are added as powers of two into bitmask bytes chosen by user or zone
' number. Whole-byte settings, phone numbers, account numbers, user codes and zone ID codes go to
' their own index ranges. Any query reporting failure, or any exception, returns Nothing rather
' than a partly filled buffer.
Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "V55 Methods"
    ''' <summary>
    ''' Returns the full buffer only after all six sections succeed. A missing user or zone row, a
    ''' missing column, a DBNull flag or a value that cannot narrow to Byte all throw, and the Catch
    ''' turns them into Nothing just as a failed query would.
    ''' </summary>
    Private Function EncodeProgramDataV55(CustomerProductDetails As clsCustomer) As Byte() 'Encodes the program data for the CustomerID specified
        ' Every flag accumulator below starts from this zero before its bits are ORed in, so a
        ' byte with no true flags is written as 0.
        Const DB_FALSE As Byte = 0 'When a boolean data value is false this value is placed in the byte

        ' One DataTable is reused by all six queries, and each section reads from it straight
        ' after its own FillDataTable call.
        Dim dt As New DataTable 'Datatable object used to populate data from the database
        Dim dr As DataRow 'Datarow object used for each record read from the above datatable
        Dim sSQL As String 'String to hold sql statements
        ' The loop body itself reassigns this counter, so it does not step through every value
        ' from 1 to 99.
        Dim iUser As Integer 'Loop integer to use for each User
        Dim iZone As Integer 'Loop integer to use for each zone
        ' Besides holding flag bytes, this variable briefly holds the 2-bit sensitivity and
        ' entry-delay values in the zone loop, where they serve as offsets rather than stored
        ' bytes.
        Dim iByte As Byte 'Temp byte
        Dim sPhone As String 'Temp phone no
        ' Holds 2^((n-1) Mod 8) for user or zone n, which is the bit that n owns inside its
        ' group-of-eight byte; for example, zone 11 gives 2^2 = 4.
        Dim iPower2 As Integer 'Used to hold the powers of 2 when adding integers to make a single byte value
        ' This text is concatenated unquoted into each of the six WHERE clauses.
        Dim sCustomerID As String = CustomerProductDetails.CustomerID.ToString 'This is the required value which needs to be encoded
        ' An upper bound of 475 gives 476 bytes, indices 0 to 475. VB zero-fills the new array,
        ' and the += bitmask updates below depend on that, because they only add bits and never
        ' clear a byte first.
        Dim bMessage(475) As Byte 'Buffer to hold encoded data

        Try
            'This part of the function calls each of the tables needed to encode the program data for one customer ID
            'The tables that are searched are always appended with the Customer ID.

            'tblD8_D16 --------------------------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & sCustomerID 'Build SQL
            ' Only a True result leads to reading row 0, and False abandons the whole encoding. If
            ' the table held no rows here, Rows(0) would throw and the Catch would return Nothing.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                ' Only the first row is used, so any further rows for the same customer are
                ' ignored.
                dr = dt.Rows(0) 'Copy the first Record into the Datarow 'dr'

                'This section reads each bit of data from the data structure retrieved from the database into the bytes 
                'which will be sent to the panel. The bytes used correspond to EEPROM locations in the panel.
                'Quite often multiple data values correspond to one byte, therefore bytes are built up by using
                'iPower2 to calculate the power of 2 to be added to the byte value according to the data value.

                'Byte 0
                iByte = DB_FALSE
                ' Each test sets a different single bit, 1 through 128, so the byte can hold any
                ' combination. For example, EntryBeeps and TamperLockout alone give 1 Or 8 = 9.
                If dr.Item("AlarmEntryBeeps") Then iByte = iByte Or 1
                If dr.Item("AlarmKeyswitchMonitorDisarm") Then iByte = iByte Or 2
                If dr.Item("AlarmKeyswitchArmDisarm") Then iByte = iByte Or 4
                If dr.Item("AlarmTamperLockout") Then iByte = iByte Or 8
                If dr.Item("AlarmDuressReset") Then iByte = iByte Or 16
                If dr.Item("AlarmAutoExclude") Then iByte = iByte Or 32
                If dr.Item("AlarmDisableDisplay") Then iByte = iByte Or 64
                If dr.Item("AlarmSetExitWait") Then iByte = iByte Or 128
                bMessage(0) = iByte

                'Byte 1
                iByte = DB_FALSE
                If dr.Item("AlarmTamperReset") Then iByte = iByte Or 1
                If dr.Item("AlarmTamperStrobe") Then iByte = iByte Or 2
                If dr.Item("AlarmTamperSonalert") Then iByte = iByte Or 4
                If dr.Item("AlarmTamperSiren") Then iByte = iByte Or 8
                If dr.Item("AlarmPanicReset") Then iByte = iByte Or 16
                If dr.Item("AlarmPanicStrobe") Then iByte = iByte Or 32
                If dr.Item("AlarmPanicSonalert") Then iByte = iByte Or 64
                If dr.Item("AlarmPanicSiren") Then iByte = iByte Or 128
                bMessage(1) = iByte

                'Byte 2
                iByte = DB_FALSE
                If dr.Item("AlarmShortcutViewMemory") Then iByte = iByte Or 1
                If dr.Item("AlarmShortcutZoneExclude") Then iByte = iByte Or 2
                If dr.Item("AlarmShortcutMonitor") Then iByte = iByte Or 4
                If dr.Item("AlarmShortcutPanic") Then iByte = iByte Or 8
                If dr.Item("AlarmShortcutArea1Arm") Then iByte = iByte Or 16
                If dr.Item("AlarmShortcutArea2Arm") Then iByte = iByte Or 32
                If dr.Item("AlarmSirenAutoExclude") Then iByte = iByte Or 64
                If dr.Item("AlarmExitDelayFactor") Then iByte = iByte Or 128
                bMessage(2) = iByte

                'Byte 3
                iByte = DB_FALSE
                If dr.Item("AlarmMonitorReset") Then iByte = iByte Or 1
                If dr.Item("AlarmMonitorStrobe") Then iByte = iByte Or 2
                If dr.Item("AlarmMonitorSonalert") Then iByte = iByte Or 4
                If dr.Item("AlarmMonitorSiren") Then iByte = iByte Or 8
                If dr.Item("AlarmDayReset") Then iByte = iByte Or 16
                If dr.Item("AlarmDayStrobe") Then iByte = iByte Or 32
                If dr.Item("AlarmDaySonalert") Then iByte = iByte Or 64
                If dr.Item("AlarmDaySiren") Then iByte = iByte Or 128
                bMessage(3) = iByte

                'Byte 4
                iByte = DB_FALSE
                If dr.Item("AlarmMonitor2Second") Then iByte = iByte Or 1
                If dr.Item("AlarmDay2Second") Then iByte = iByte Or 2
                If dr.Item("AlarmPreMonitor") Then iByte = iByte Or 4
                If dr.Item("AlarmArmDisarmChirp") Then iByte = iByte Or 8
                If dr.Item("Alarm50Hz") Then iByte = iByte Or 16
                If dr.Item("AlarmDoubleKeyPanic") Then iByte = iByte Or 32
                If dr.Item("AlarmShortcutFire") Then iByte = iByte Or 64
                If dr.Item("AlarmShortcutMedical") Then iByte = iByte Or 128
                bMessage(4) = iByte

                'Byte 12 (was Byte 5 in v1.05, now Byte 12 for v1.06a onwards)
                iByte = DB_FALSE
                If dr.Item("AlarmSupervisionReset") Then iByte = iByte Or 1
                If dr.Item("AlarmSupervisionStrobe") Then iByte = iByte Or 2
                If dr.Item("AlarmSupervisionSonalert") Then iByte = iByte Or 4
                If dr.Item("AlarmSupervisionSiren") Then iByte = iByte Or 8
                ' Bit 16 is written only when the global customer record's Version is at least 52.
                ' Below that, the column is not read and the bit stays clear.
                If Globals.cCustomer.Version >= 52 Then
                    If dr.Item("AlarmSupervisionWiredZoneInputs") Then iByte = iByte Or 16
                End If
                ' The supervisory rate is added arithmetically on top of the flag bits instead of
                ' ORed. For example, Reset and Siren (1 + 8 = 9) with a rate value of 64 give 73.
                ' CByte throws for a value outside 0 to 255, and a sum above 255 overflows under
                ' VB's default checked arithmetic; both end in the Catch.
                iByte = iByte + CByte(dr.Item("AlarmSupervisoryRate"))
                bMessage(12) = iByte

                'Byte 13
                iByte = DB_FALSE
                ' Byte 13 uses bits 1, 2, 4, 16, 32 and 128. Bits 8 and 64 are never set by this
                ' code.
                If dr.Item("AlarmZoneSplit") Then iByte = iByte Or 1
                If dr.Item("Alarm3k3Resistor") Then iByte = iByte Or 2
                If dr.Item("AlarmRadioBitCheck") Then iByte = iByte Or 4
                If dr.Item("AlarmArmUnsealWarning") Then iByte = iByte Or 16
                If dr.Item("Alarm24HourZoneFireSiren") Then iByte = iByte Or 32
                If dr.Item("AlarmQuietChirps") Then iByte = iByte Or 128
                bMessage(13) = iByte

                'Byte 14
                iByte = DB_FALSE
                If dr.Item("AlarmPulseArea1Output") Then iByte = iByte Or 1
                If dr.Item("AlarmPulseArea2Output") Then iByte = iByte Or 2
                If dr.Item("AlarmQuietMonitorSiren") Then iByte = iByte Or 4
                If dr.Item("AlarmArm6Beeps") Then iByte = iByte Or 8
                If dr.Item("AlarmRadioKeyMonitor") Then iByte = iByte Or 16
                If dr.Item("AlarmDisableMainsFail") Then iByte = iByte Or 32
                If dr.Item("AlarmBeepsDuringExitDelay") Then iByte = iByte Or 64
                If dr.Item("AlarmBeepsDuringMonitorExitDelay") Then iByte = iByte Or 128
                bMessage(14) = iByte

                'Byte 15
                iByte = DB_FALSE
                If dr.Item("AlarmOutputExpansion") Then iByte = iByte Or 1
                If dr.Item("AlarmAlternateFormat") Then iByte = iByte Or 2
                If dr.Item("AlarmDayXpander") Then iByte = iByte Or 4
                If dr.Item("AlarmExcludeXpander") Then iByte = iByte Or 8
                bMessage(15) = iByte

                'Byte 16
                iByte = DB_FALSE
                If dr.Item("AlarmKeyswitchLatched") Then iByte = iByte Or 1
                If dr.Item("AlarmMonitorArmChirps") Then iByte = iByte Or 2
                If dr.Item("AlarmMonitor4ButtonKey") Then iByte = iByte Or 4
                If dr.Item("AlarmKeyswitchDisarmOnly") Then iByte = iByte Or 8
                If dr.Item("AlarmKeyswitchArmOnly") Then iByte = iByte Or 16
                If dr.Item("AlarmSmartBeep") Then iByte = iByte Or 32
                If dr.Item("AlarmSlowEntryTimer1") Then iByte = iByte Or 64
                If dr.Item("AlarmKeyswitchArea2DisarmAllowed") Then iByte = iByte Or 128
                bMessage(16) = iByte

                ' These four timers are copied as whole byte values. VB's implicit narrowing
                ' throws if a value is outside 0 to 255, which sends control to the Catch.
                bMessage(40) = dr.Item("AlarmEntryDelayTime1")
                bMessage(41) = dr.Item("AlarmEntryDelayTime2")
                bMessage(42) = dr.Item("AlarmAreaExitDelay")
                bMessage(43) = dr.Item("AlarmResetTime")

                ' The supervisory time is stored at 213, directly after the supervisory report
                ' bitmasks at 211 and 212 that the zone loop fills.
                bMessage(213) = dr.Item("AlarmSupervisoryTime")

                'Ascii Output Format data
                iByte = DB_FALSE
                If dr.Item("AsciiBusIncludeAddress") Then iByte = iByte Or 1
                If dr.Item("AsciiBusIncludeTimeStamp") Then iByte = iByte Or 2
                If dr.Item("AsciiBusIncludeAlarms") Then iByte = iByte Or 4
                If dr.Item("AsciiBusIncludeWarnings") Then iByte = iByte Or 8
                If dr.Item("AsciiBusIncludeAccessEvents") Then iByte = iByte Or 16
                ' The ASCII output format byte is written at index 248, which must
                ' lie within 0 to 475.
                bMessage(248) = iByte

            Else
                Return Nothing
            End If

            'tblD8_D16AuxilaryOutputs - This table is also totally byte oriented
            sSQL = "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & sCustomerID 'Build SQL                
            ' This section follows the same single-row pattern. The four auxiliary output bytes
            ' land at indices 22 to 25, directly after the reader output bytes 19 to 21 that
            ' access control writes later.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                dr = dt.Rows(0) 'Copy the first Record into the Datarow 'dr'

                'Byte 1
                iByte = DB_FALSE
                ' Aux1 uses bits 1, 2, 4, 8, 32, 64 and 128. Bit 16 stays clear in this byte,
                ' while Aux2 below uses it for telephone line fail.
                If dr.Item("Aux1ZoneAlarm") Then iByte = iByte Or 1
                If dr.Item("Aux1Supervision") Then iByte = iByte Or 2
                If dr.Item("Aux1RadioPanicButtonToggle") Then iByte = iByte Or 4
                If dr.Item("Aux1RadioPanicButtonPulse") Then iByte = iByte Or 8
                If dr.Item("Aux1RemoteControl") Then iByte = iByte Or 32
                If dr.Item("Aux1DoorOpenTooLong") Then iByte = iByte Or 64
                If dr.Item("Aux1Reader") Then iByte = iByte Or 128
                bMessage(22) = iByte

                'Byte 2
                iByte = DB_FALSE
                If dr.Item("Aux2ZoneAlarm") Then iByte = iByte Or 1
                If dr.Item("Aux2Supervision") Then iByte = iByte Or 2
                If dr.Item("Aux2RadioAuxButtonToggle") Then iByte = iByte Or 4
                If dr.Item("Aux2RadioAuxButtonPulse") Then iByte = iByte Or 8
                If dr.Item("Aux2TelephoneLineFail") Then iByte = iByte Or 16
                If dr.Item("Aux2RemoteControl") Then iByte = iByte Or 32
                If dr.Item("Aux2DoorOpenTooLong") Then iByte = iByte Or 64
                If dr.Item("Aux2Reader") Then iByte = iByte Or 128
                bMessage(23) = iByte

                'Byte 3
                iByte = DB_FALSE
                ' Aux3 and Aux4 each leave some middle bits unset, so only the listed values can
                ' appear in bytes 24 and 25.
                If dr.Item("Aux3ArmArea1") Then iByte = iByte Or 1
                If dr.Item("Aux3RemoteControl") Then iByte = iByte Or 32
                If dr.Item("Aux3RemoteControlPulse") Then iByte = iByte Or 64
                If dr.Item("Aux3Reader") Then iByte = iByte Or 128
                bMessage(24) = iByte

                'Byte 4
                iByte = DB_FALSE
                If dr.Item("Aux4ArmArea2") Then iByte = iByte Or 1
                If dr.Item("Aux4ExtensionSonalert") Then iByte = iByte Or 2
                If dr.Item("Aux4DiallerReportFail") Then iByte = iByte Or 16
                If dr.Item("Aux4RemoteControl") Then iByte = iByte Or 32
                If dr.Item("Aux4RemoteControlPulse") Then iByte = iByte Or 64
                If dr.Item("Aux4Reader") Then iByte = iByte Or 128
                bMessage(25) = iByte
            Else
                Return Nothing
            End If

            'tblD8_D16Users ------------------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16Users WHERE CustomerID = " & sCustomerID 'Build SQL
            ' Unlike the single-row sections, this section looks up individual rows by UserNumber,
            ' so row order in the table does not matter.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                'For each User record read............
                For iUser = 1 To 99
                    ' The loop runs normally from 1 to 56. On reaching 57 the counter is forced to
                    ' 99, so user 99 is processed once and the following Next moves the counter to
                    ' 100, which ends the loop. Users 57 to 98 are never read.
                    If iUser > 56 Then
                        iUser = 99 'Jump to My code
                    End If

                    'Read data from database into datarow
                    dr = dt.Select("UserNumber = " & iUser.ToString)(0)  'Copy the Record into the Datarow 'dr'
                    ' This gives the user's bit within its group of eight. For example, user 10
                    ' gives 2^(9 Mod 8) = 2. The ^ operator yields a Double, which is narrowed
                    ' into the Integer.
                    iPower2 = 2 ^ ((iUser - 1) Mod 8)
                    'For each data element in the record...........
                    'The users are limited to 56 to allow for less EEPROM to be used when encoding - due to a panels limited EEPROM
                    If iUser <= 56 Then
                        ' Each user attribute has a 7-byte bitmask covering users 1 to 56 at eight
                        ' users per byte, and the byte used is base + (user-1)\8. For user 10 that
                        ' is the second byte, so a radio key adds 2 to bMessage(34). Adding acts
                        ' as an OR here because each user's bit is different and the buffer starts
                        ' at zero.
                        If dr.Item("UserRadioKey") Then bMessage(33 + ((iUser - 1) \ 8)) += iPower2
                        If dr.Item("UserArea1") Then bMessage(78 + ((iUser - 1) \ 8)) += iPower2
                        If dr.Item("UserArea2") Then bMessage(85 + ((iUser - 1) \ 8)) += iPower2
                        ' The reader-enable bitmasks start at 219, 227 and 235, eight apart. Users
                        ' fill only the first seven bytes of each, and the eighth byte (226, 234,
                        ' 242) receives the reader output timers in the access-control section.
                        If dr.Item("UserReader1Enable") Then bMessage(219 + ((iUser - 1) \ 8)) += iPower2
                        If dr.Item("UserReader2Enable") Then bMessage(227 + ((iUser - 1) \ 8)) += iPower2
                        If dr.Item("UserReader3Enable") Then bMessage(235 + ((iUser - 1) \ 8)) += iPower2

                        ' User codes are placed at 3-byte spacing from 281, so user 1 starts at
                        ' 281 and user 56 at 281 + 55*3 = 446, below the zone-type bitmasks at 449
                        ' and 450. The value 6 is passed as the length argument.
                        PlaceUserCodeInMessage(bMessage, 281 + ((iUser - 1) * 3), dr.Item("UserCode"), 6)

                        ' The arm-only and code-only-arm bitmasks follow the same 7-byte layout,
                        ' covering 451 to 457 and 459 to 465.
                        If dr.Item("UserArmOnly") Then bMessage(451 + ((iUser - 1) \ 8)) += iPower2
                        If dr.Item("UserCodeOnlyArm") Then bMessage(459 + ((iUser - 1) \ 8)) += iPower2
                    Else
                        ' User 99's code is written to the fixed position 208 instead of the
                        ' per-user table, and none of that user's flag columns are encoded.
                        PlaceUserCodeInMessage(bMessage, 208, dr.Item("UserCode"), 6)
                    End If
                Next
            Else
                Return Nothing
            End If

            'tblD8_D16Zones ------------------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & sCustomerID 'Build SQL
            ' The zone loop that follows runs to 16 for the D16 model and to 8 for every other
            ' model, so only D16 data reaches the zones 9 to 16 branch.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                'For each Zone record read...........                
                For iZone = 1 To IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)

                    'Read data from database into datarow
                    dr = dt.Select("ZoneNumber = " & iZone.ToString)(0)  'Copy the Record into the Datarow 'dr'
                    ' Zones 9 to 16 reuse the same bit values as zones 1 to 8; for example, zone
                    ' 11 gives 2^(10 Mod 8) = 4, the same bit as zone 3. The two ranges are kept
                    ' apart only by writing to different bytes.
                    iPower2 = 2 ^ ((iZone - 1) Mod 8)
                    'For each data element in the record...........
                    If iZone <= 8 Then
                        'For D8 and D16 Panels
                        iByte = dr.Item("ZoneVibrationSensitivityValue") '2 bit values
                        ' The 2-bit sensitivity value selects a byte from a pair of bytes: zones 1
                        ' to 8 write 45 + 2*value, and zones 9 to 16 write 44 + 2*value. For
                        ' example, value 2 on zone 3 adds 4 to bMessage(49), and the same value on
                        ' zone 11 adds 4 to bMessage(48).
                        bMessage(46 + (iByte * 2) - 1) += iPower2

                        'Double Knock - Additional 8 bits
                        If dr.Item("ZoneTwoTrigger") Then bMessage(63) += iPower2

                        'Zone Entry delays - Additional 16 bits
                        iByte = dr.Item("ZoneEntryDelayType") '2 bit values
                        ' The entry delay type selects byte 65 + 2*type for zones 1 to 8 and 64 +
                        ' 2*type for zones 9 to 16. For example, type 1 on zone 2 adds 2 to
                        ' bMessage(67).
                        bMessage(65 + (iByte * 2)) += iPower2

                        'Lockout - Additional 8 bits
                        If dr.Item("ZoneLockout") Then bMessage(73) += iPower2

                        'Now the Zone Outputs...............................................

                        If dr.Item("ZoneOperateArea1") Then bMessage(75) += iPower2
                        ' In both zone branches, each zones 1 to 8 bitmask sits one index above
                        ' its zones 9 to 16 partner; for example, area 2 uses 77 here and 76 in
                        ' the other branch.
                        If dr.Item("ZoneOperateArea2") Then bMessage(77) += iPower2
                        If dr.Item("ZoneOperateMonitor") Then bMessage(93) += iPower2
                        If dr.Item("ZoneOperate24Hours") Then bMessage(95) += iPower2
                        If dr.Item("ZoneOperateDay") Then bMessage(97) += iPower2
                        If dr.Item("ZoneOutputReset") Then bMessage(99) += iPower2
                        If dr.Item("ZoneOutputStrobe") Then bMessage(101) += iPower2
                        If dr.Item("ZoneOutputSonalert") Then bMessage(103) += iPower2
                        If dr.Item("ZoneOutputSiren") Then bMessage(105) += iPower2
                        If dr.Item("ZoneOutputAuxilary1") Then bMessage(107) += iPower2
                        If dr.Item("ZoneOutputAuxilary2") Then bMessage(109) += iPower2
                        If dr.Item("ZoneReportAlarm") Then bMessage(195) += iPower2
                        If dr.Item("ZoneReportRestore") Then bMessage(199) += iPower2
                        If dr.Item("ZoneReportMultiple") Then bMessage(203) += iPower2
                        If dr.Item("ZoneReportToClient2") Then bMessage(205) += iPower2
                        ' The supervisory report uses 212 here and 211 for zones 9 to 16, directly
                        ' before the supervisory time at 213.
                        If dr.Item("ZoneReportSupervisory") Then bMessage(212) += iPower2

                        If dr.Item("ZoneXpandFollower") Then bMessage(215) += iPower2
                        If dr.Item("ZoneXpandLatch") Then bMessage(217) += iPower2

                        ' The no-memory warning has no counterpart in the zones 9 to 16 branch, so
                        ' those zones never set a bit for it.
                        If dr.Item("ZoneNoMemoryWarning") Then bMessage(218) += iPower2

                        '================================================ V36
                        'Begininng of bytes added to data structure from version 36
                        If dr.Item("ZoneInputEnable") Then bMessage(247) += iPower2
                        ' Only the nzt24Hour zone type sets a bit. The column is converted to
                        ' eZenritroZoneType, and every other type leaves the bit clear.
                        If CType(dr.Item("ZoneType"), eZenritroZoneType) = eZenritroZoneType.nzt24Hour Then bMessage(450) += iPower2

                        '================================================

                    Else
                        'For only D16 Panels
                        iByte = dr.Item("ZoneVibrationSensitivityValue") '2 bit values
                        bMessage(44 + (iByte * 2)) += iPower2

                        'Double Knock - Additional 8 bits
                        If dr.Item("ZoneTwoTrigger") Then bMessage(62) += iPower2

                        'Zone Entry delays - Additional 16 bits
                        iByte = dr.Item("ZoneEntryDelayType") '2 bit values
                        bMessage(64 + (iByte * 2)) += iPower2

                        'Lockout - Additional 8 bits
                        If dr.Item("ZoneLockout") Then bMessage(72) += iPower2

                        'Now the Zone Outputs...............................................

                        If dr.Item("ZoneOperateArea1") Then bMessage(74) += iPower2
                        If dr.Item("ZoneOperateArea2") Then bMessage(76) += iPower2
                        If dr.Item("ZoneOperateMonitor") Then bMessage(92) += iPower2
                        If dr.Item("ZoneOperate24Hours") Then bMessage(94) += iPower2
                        If dr.Item("ZoneOperateDay") Then bMessage(96) += iPower2
                        If dr.Item("ZoneOutputReset") Then bMessage(98) += iPower2
                        If dr.Item("ZoneOutputStrobe") Then bMessage(100) += iPower2
                        If dr.Item("ZoneOutputSonalert") Then bMessage(102) += iPower2
                        If dr.Item("ZoneOutputSiren") Then bMessage(104) += iPower2
                        If dr.Item("ZoneOutputAuxilary1") Then bMessage(106) += iPower2
                        If dr.Item("ZoneOutputAuxilary2") Then bMessage(108) += iPower2
                        If dr.Item("ZoneReportAlarm") Then bMessage(194) += iPower2
                        If dr.Item("ZoneReportRestore") Then bMessage(198) += iPower2
                        If dr.Item("ZoneReportMultiple") Then bMessage(202) += iPower2
                        If dr.Item("ZoneReportToClient2") Then bMessage(204) += iPower2
                        If dr.Item("ZoneReportSupervisory") Then bMessage(211) += iPower2
                        If dr.Item("ZoneXpandFollower") Then bMessage(214) += iPower2
                        If dr.Item("ZoneXpandLatch") Then bMessage(216) += iPower2

                        '================================================ V36
                        'Begininng of bytes added to data structure from version 36
                        If dr.Item("ZoneInputEnable") Then bMessage(246) += iPower2
                        If CType(dr.Item("ZoneType"), eZenritroZoneType) = eZenritroZoneType.nzt24Hour Then bMessage(449) += iPower2
                        '================================================
                    End If
                    ' Zone ID codes take 2-byte slots from 249, so zone 1 starts at 249 and zone
                    ' 16 at 279, just below the user codes at 281. This line runs for both zone
                    ' ranges.
                    DataConversion.PlaceStringInMessage(bMessage, 249 + ((iZone - 1) * 2), dr.Item("ZoneIdCode"), 4)
                Next

                'Fill all of the ZoneIDCODES with FFFF for Zones which cannot exist in the D8
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4 Then
                    ' Only the D8Version4 model gets its eight upper slots set to the literal
                    ' "FFFF". Any other model that is not D16 leaves those slots at zero.
                    For iZone = 9 To 16
                        DataConversion.PlaceStringInMessage(bMessage, 249 + ((iZone - 1) * 2), "FFFF", 4)
                    Next
                End If
            Else
                Return Nothing
            End If

            'tblD8_D16Dialler ----------------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & sCustomerID 'Build SQL
            ' The dialler section writes bytes 5 to 11, the phone block from 110, the account
            ' numbers, the report bytes and the timers.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                dr = dt.Rows(0) 'Copy the first Record into the Datarow 'dr'

                'Read data from database into datarow
                bMessage(5) = dr.Item("DiallerZoneRestoral")
                ' The dialling method and reporting format are stored as raw byte values, so a
                ' value outside 0 to 255 throws on narrowing and ends in the Catch.
                bMessage(6) = dr.Item("DiallerDiallingMethod")
                bMessage(7) = dr.Item("DiallerReportingFormat")

                'Byte 8
                iByte = DB_FALSE
                If dr.Item("DiallerDialAlternativeNumber") Then iByte = iByte Or 1
                If dr.Item("DiallerDialWithDialTone") Then iByte = iByte Or 2
                'Bit 2 in this byte is off as we do not have a '#'
                If dr.Item("DiallerDial4Attempts") Then iByte = iByte Or 8
                bMessage(8) = iByte

                'Byte 9
                iByte = DB_FALSE
                If dr.Item("DiallerReportArea1OpenClose") Then iByte = iByte Or 1
                If dr.Item("DiallerReportArea2OpenClose") Then iByte = iByte Or 2
                If dr.Item("Dialler2secSirenOnKissoff") Then iByte = iByte Or 4
                If dr.Item("Dialler2secStrobeOnKissoff") Then iByte = iByte Or 8
                If dr.Item("DiallerReportForcedOpening") Then iByte = iByte Or 16
                If dr.Item("DiallerReportDelayClosing") Then iByte = iByte Or 32
                If dr.Item("DiallerReportManualExclude") Then iByte = iByte Or 64
                If dr.Item("DiallerReportAutoExclude") Then iByte = iByte Or 128
                bMessage(9) = iByte

                'Byte 10
                iByte = DB_FALSE
                If dr.Item("DiallerTestCallEnabled") Then iByte = iByte Or 1
                If dr.Item("DiallerReportDelayedMainsFail") Then iByte = iByte Or 2
                If dr.Item("DiallerListenIn") Then iByte = iByte Or 4
                If dr.Item("DiallerEnableSwingerShutdown") Then iByte = iByte Or 8
                If dr.Item("DiallerEnableLineFaultMonitor") Then iByte = iByte Or 16
                ' Byte 10 uses bits 1, 2, 4, 8, 16 and 64, and bit 32 is never set.
                If dr.Item("DiallerTestReportClock") Then iByte = iByte Or 64
                bMessage(10) = iByte

                'Byte 11
                iByte = DB_FALSE
                If dr.Item("DiallerEnableRemoteUDload") Then iByte = iByte Or 1
                If dr.Item("DiallerEnableAnswer1stCall") Then iByte = iByte Or 2
                If dr.Item("DiallerEnableRemoteArming") Then iByte = iByte Or 4
                If dr.Item("DiallerEnableRemoteDisarming") Then iByte = iByte Or 8
                If dr.Item("DiallerEnableRemoteOutputControl") Then iByte = iByte Or 16
                If dr.Item("DiallerEnableRemoteStatusReporting") Then iByte = iByte Or 32
                If dr.Item("DiallerEnableRemoteEventReporting") Then iByte = iByte Or 64
                If dr.Item("DiallerEnableRemoteCallBack") Then iByte = iByte Or 128
                bMessage(11) = iByte

                'Phone number Parts
                'These are calculated on a nybble by nybble basis so they need acompanying lengths
                sPhone = dr.Item("DiallerPrimaryPhoneNo")
                ' Each phone number takes a 16-byte block: a length byte holding the string's
                ' character count, then the digits from the next index. The 16-byte spacing leaves
                ' 15 bytes, which is 30 nybbles and matches the 30 passed. An empty string stores
                ' a length of 0.
                bMessage(110) = sPhone.Length
                DataConversion.PlacePhoneNoInMessage(bMessage, 111, sPhone, 30)

                sPhone = dr.Item("DiallerSecondaryPhoneNo")
                bMessage(126) = sPhone.Length
                DataConversion.PlacePhoneNoInMessage(bMessage, 127, sPhone, 30)

                sPhone = dr.Item("DiallerTestCallsPhoneNo")
                bMessage(142) = sPhone.Length
                DataConversion.PlacePhoneNoInMessage(bMessage, 143, sPhone, 30)

                sPhone = dr.Item("DiallerCallBackPhoneNo")
                bMessage(158) = sPhone.Length
                DataConversion.PlacePhoneNoInMessage(bMessage, 159, sPhone, 30)

                sPhone = dr.Item("DiallerFollowMePhoneNo")
                bMessage(174) = sPhone.Length
                DataConversion.PlacePhoneNoInMessage(bMessage, 175, sPhone, 30)

                'Account Numbers
                DataConversion.PlaceStringInMessage(bMessage, 190, dr.Item("DiallerAccountNumber1"), 4)
                ' The two account numbers get 2-byte slots at 190 and 192, with 4 as the length
                ' argument, the same as the zone ID codes.
                DataConversion.PlaceStringInMessage(bMessage, 192, dr.Item("DiallerAccountNumber2"), 4)

                'Misc. settings
                'Byte 196
                iByte = DB_FALSE
                If dr.Item("DiallerMiscAlarmRadioTamper") Then iByte = iByte Or 1
                If dr.Item("DiallerMiscAlarmRadioPanic") Then iByte = iByte Or 2
                If dr.Item("DiallerMiscAlarmRadioBattery") Then iByte = iByte Or 4
                If dr.Item("DiallerMiscAlarmSupervisionFail") Then iByte = iByte Or 8
                If dr.Item("DiallerMiscAlarmPanelBattery") Then iByte = iByte Or 16
                If dr.Item("DiallerMiscAlarmMainsFail") Then iByte = iByte Or 32
                ' The alarm-report bytes 196 and 197 and the restore-report bytes 200 and 201
                ' interleave with the zone report bitmasks at 194, 195, 198, 199 and 202 to 205
                ' without sharing an index.
                bMessage(196) = iByte

                'Byte 197
                iByte = DB_FALSE
                If dr.Item("DiallerMiscAlarmDuress") Then iByte = iByte Or 1
                If dr.Item("DiallerMiscAlarmMedical") Then iByte = iByte Or 2
                If dr.Item("DiallerMiscAlarmPanic") Then iByte = iByte Or 4
                If dr.Item("DiallerMiscAlarmFire") Then iByte = iByte Or 8
                If dr.Item("DiallerMiscAlarmPanelTamper") Then iByte = iByte Or 16
                If dr.Item("DiallerMiscAlarmExitTamper") Then iByte = iByte Or 32
                If dr.Item("DiallerMiscAlarmKpadTamper") Then iByte = iByte Or 64
                If dr.Item("DiallerMiscAlarmInstall") Then iByte = iByte Or 128
                bMessage(197) = iByte

                'Restore reporting byte 1
                iByte = DB_FALSE
                If dr.Item("DiallerMiscRestoreRadioTamper") Then iByte = iByte Or 1
                If dr.Item("DiallerMiscRestoreRadioPanic") Then iByte = iByte Or 2
                If dr.Item("DiallerMiscRestoreRadioBattery") Then iByte = iByte Or 4
                If dr.Item("DiallerMiscRestoreSupervisionFail") Then iByte = iByte Or 8
                If dr.Item("DiallerMiscRestorePanelBattery") Then iByte = iByte Or 16
                If dr.Item("DiallerMiscRestoreMainsFail") Then iByte = iByte Or 32
                ' The first restore-reporting byte is written at index 200. Bits 64 and 128 of it
                ' are never set.
                bMessage(200) = iByte

                'Byte 201
                iByte = DB_FALSE
                If dr.Item("DiallerMiscRestoreDuress") Then iByte = iByte Or 1
                If dr.Item("DiallerMiscRestoreMedical") Then iByte = iByte Or 2
                If dr.Item("DiallerMiscRestorePanic") Then iByte = iByte Or 4
                If dr.Item("DiallerMiscRestoreFire") Then iByte = iByte Or 8
                If dr.Item("DiallerMiscRestorePanelTamper") Then iByte = iByte Or 16
                If dr.Item("DiallerMiscRestoreExitTamper") Then iByte = iByte Or 32
                If dr.Item("DiallerMiscRestoreKpadTamper") Then iByte = iByte Or 64
                If dr.Item("DiallerMiscRestoreInstall") Then iByte = iByte Or 128
                bMessage(201) = iByte

                ' The test-call interval and required rings are raw bytes at 206 and 207. The
                ' next-test-call time goes to 467, after the user arm bitmasks that end at 465.
                bMessage(206) = dr.Item("DiallerTestCallInterval")
                bMessage(207) = dr.Item("DiallerRequiredRings")

                bMessage(467) = dr.Item("DiallerTimeBeforeNextTestCall")
            Else
                Return Nothing
            End If

            'tblD8_D16AccessControl --------------------------------------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & sCustomerID 'Build SQL
            ' The access-control section is the last one, and its failure also discards everything
            ' encoded above.
            If clsDatabase.FillDataTable(dt, sSQL) Then 'Check the query
                dr = dt.Rows(0) 'Copy the first Record into the Datarow 'dr'

                'Byte 0
                iByte = DB_FALSE
                If dr.Item("AccessUseReaderAddresses") Then iByte = iByte Or 1
                If dr.Item("AccessArmDoubleRead") Then iByte = iByte Or 2
                If dr.Item("AccessArmSingleReadPushbutton") Then iByte = iByte Or 4
                If dr.Item("AccessDisarm") Then iByte = iByte Or 8
                If dr.Item("AccessReader1RequestToExit") Then iByte = iByte Or 16
                If dr.Item("AccessReader2RequestToExit") Then iByte = iByte Or 32
                If dr.Item("AccessReader3RequestToExit") Then iByte = iByte Or 64
                ' Bit 128 depends on the global customer record's Version being at least 53. Below
                ' that, the strobe column is not read.
                If Globals.cCustomer.Version >= 53 Then
                    If dr.Item("AccessReaderEnableStrobe") Then iByte = iByte Or 128
                End If
                bMessage(17) = iByte

                'Byte 1
                iByte = DB_FALSE
                If dr.Item("AccessLatchOrZoneFollow") Then iByte = iByte Or 1
                ' Byte 18 uses only bits 1, 2 and 16, and bits 4 and 8 stay clear.
                If dr.Item("AccessDoorOutputExpanderZone") Then iByte = iByte Or 2
                'Bit 3 = io expander 3
                'Bit 4 = io expander 4
                If dr.Item("AccessDoorFlashKeypad") Then iByte = iByte Or 16
                bMessage(18) = iByte

                'Byte 2
                iByte = DB_FALSE
                ' Each reader gets its own byte (19, 20, 21), with bits 1 to 8 standing for
                ' auxiliary outputs 1 to 4.
                If dr.Item("AccessReader1OutputAux1") Then iByte = iByte Or 1
                If dr.Item("AccessReader1OutputAux2") Then iByte = iByte Or 2
                If dr.Item("AccessReader1OutputAux3") Then iByte = iByte Or 4
                If dr.Item("AccessReader1OutputAux4") Then iByte = iByte Or 8
                bMessage(19) = iByte

                'Byte 3
                iByte = DB_FALSE
                If dr.Item("AccessReader2OutputAux1") Then iByte = iByte Or 1
                If dr.Item("AccessReader2OutputAux2") Then iByte = iByte Or 2
                If dr.Item("AccessReader2OutputAux3") Then iByte = iByte Or 4
                If dr.Item("AccessReader2OutputAux4") Then iByte = iByte Or 8
                bMessage(20) = iByte

                'Byte 4
                iByte = DB_FALSE
                If dr.Item("AccessReader3OutputAux1") Then iByte = iByte Or 1
                If dr.Item("AccessReader3OutputAux2") Then iByte = iByte Or 2
                If dr.Item("AccessReader3OutputAux3") Then iByte = iByte Or 4
                If dr.Item("AccessReader3OutputAux4") Then iByte = iByte Or 8
                bMessage(21) = iByte

                bMessage(226) = dr.Item("AccessReader1OutputTimer")
                bMessage(234) = dr.Item("AccessReader2OutputTimer")
                bMessage(242) = dr.Item("AccessReader3OutputTimer")

                'Door zones 9 to 16
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' Byte 243 receives door zones 9 to 16 only for the D16 model. For any other
                    ' model it keeps its initial zero.
                    iByte = DB_FALSE
                    If dr.Item("AccessDoorZone9") Then iByte = iByte Or 1
                    If dr.Item("AccessDoorZone10") Then iByte = iByte Or 2
                    If dr.Item("AccessDoorZone11") Then iByte = iByte Or 4
                    If dr.Item("AccessDoorZone12") Then iByte = iByte Or 8
                    If dr.Item("AccessDoorZone13") Then iByte = iByte Or 16
                    If dr.Item("AccessDoorZone14") Then iByte = iByte Or 32
                    If dr.Item("AccessDoorZone15") Then iByte = iByte Or 64
                    If dr.Item("AccessDoorZone16") Then iByte = iByte Or 128
                    bMessage(243) = iByte
                End If

                'Door zones 1 to 8
                iByte = DB_FALSE
                If dr.Item("AccessDoorZone1") Then iByte = iByte Or 1
                If dr.Item("AccessDoorZone2") Then iByte = iByte Or 2
                If dr.Item("AccessDoorZone3") Then iByte = iByte Or 4
                If dr.Item("AccessDoorZone4") Then iByte = iByte Or 8
                If dr.Item("AccessDoorZone5") Then iByte = iByte Or 16
                If dr.Item("AccessDoorZone6") Then iByte = iByte Or 32
                If dr.Item("AccessDoorZone7") Then iByte = iByte Or 64
                If dr.Item("AccessDoorZone8") Then iByte = iByte Or 128
                ' Door zones 1 to 8 go to 244, one index above the 9 to 16 byte, which matches the
                ' pairing used in the zone bitmasks.
                bMessage(244) = iByte

                ' The door-left-open time is a raw byte at 245, directly before the zone
                ' input-enable bitmasks at 246 and 247.
                bMessage(245) = dr.Item("AccessDoorLeftOpenTime")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Every exception thrown in the six sections shows a critical message box and returns
            ' Nothing. The caller therefore cannot tell a thrown error from a failed query by the
            ' return value.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

            Return Nothing
        End Try

        ' This line is reached only when all six queries reported success. Any index that no
        ' section writes stays zero.
        Return bMessage
    End Function

#End Region ' V55 Methods

End Class
