' Builds the 576-byte program image for one customer by reading seven tables in a fixed order:
' alarm options, auxiliary outputs, users, zones, dialler, access control and CBus. Most Boolean
' columns become single bits that are ORed into option bytes at fixed offsets. Per-user and
' per-zone flags are spread across bitmap bytes, one bit per user or zone. Plain numeric columns
' and text are copied into their own slots. If any table fails to fill, or any read or conversion
' throws, the result is Nothing; otherwise the whole array is returned.
Option Strict Off
Option Explicit On

Partial Friend Class clsD16xCBus
    Implements ILorroTix

    ''' <summary>
    ''' Returns either a fully built array or Nothing, so callers must check for Nothing before
    ''' uploading; Nothing gives no hint of which table or field failed.
    ''' </summary>
    Private Function EncodeProgramDataV14(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim mySQL As String
        Dim row As DataRow
        ' The same DataTable is passed to every one of the seven queries, and each section reads
        ' from tbl only right after its own fill has reported success.
        Dim tbl As New DataTable
        Dim i, bitRef As Integer
        ' Accumulator for one option byte at a time; each group resets it to 0, sets bits from the
        ' current row, then stores it at its target index.
        Dim bits As Byte
        Dim s As String
        Dim strCustomerID As String
        Dim theData() As Byte

        strCustomerID = CustomerProductDetails.CustomerID.ToString
        ' Upper bound 575 gives 576 bytes, all starting at zero. Offsets no section writes, for
        ' example 27 to 32 and 570 to 575, go out as 0. The bitmap code further down adds bit
        ' values with += and relies on this zero start.
        ReDim theData(575)

        ' Everything is inside one Try, so an empty result set, a missing column, a DBNull cast to
        ' Boolean or Byte, or a number too big for a Byte all end in the Catch below.
        Try '
            'Validate Data before upload
            mySQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID

            ' A failed fill returns Nothing at once, and none of the later tables is queried.
            If clsDatabase.FillDataTable(tbl, mySQL) Then
                ' Only the first row is used; if the fill reports success with no rows, Rows(0)
                ' throws and the Catch returns Nothing.
                row = tbl.Rows(0)
                bits = 0
                ' Bits run from value 1 (bit 0) up to 128 (bit 7). For example, AlarmEntryBeeps
                ' plus AlarmTamperLockout gives 1 Or 8 = 9.
                If CType(row("AlarmEntryBeeps"), Boolean) Then bits = bits Or 1 '0
                If CType(row("AlarmKeyswitchMonitorDisarm"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmKeyswitchArmDisarm"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmTamperLockout"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmDuressReset"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmAutoExclude"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmDisableDisplay"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmSetExitWait"), Boolean) Then bits = bits Or 128
                ' Option bytes 0 to 4 sit at indices 0 to 4, but indices 5 to 11 are filled later
                ' by the dialler section, so the remaining alarm option bytes move up to 12 and
                ' beyond.
                theData(0) = bits
                'Byte 1
                bits = 0
                If CType(row("AlarmTamperReset"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmTamperStrobe"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmTamperSonalert"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmTamperSiren"), Boolean) Then bits = bits Or 8 '4th bit
                If CType(row("AlarmPanicReset"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmPanicStrobe"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmPanicSonalert"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmPanicSiren"), Boolean) Then bits = bits Or 128
                theData(1) = bits
                'Byte 2
                bits = 0
                If CType(row("AlarmShortcutViewMemory"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmShortcutZoneExclude"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmShortcutMonitor"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmShortcutPanic"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmShortcutArea1Arm"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmShortcutArea2Arm"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmSirenAutoExclude"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmExitDelayFactor"), Boolean) Then bits = bits Or 128
                theData(2) = bits
                'Byte 3
                bits = 0
                If CType(row("AlarmMonitorReset"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmMonitorStrobe"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmMonitorSonalert"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmMonitorSiren"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmDayReset"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmDayStrobe"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmDaySonalert"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmDaySiren"), Boolean) Then bits = bits Or 128
                theData(3) = bits
                'Byte 4
                bits = 0
                If CType(row("AlarmMonitor2Second"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmDay2Second"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmPreMonitor"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmArmDisarmChirp"), Boolean) Then bits = bits Or 8
                If CType(row("Alarm50Hz"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmDoubleKeyPanic"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmShortcutFire"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmShortcutMedical"), Boolean) Then bits = bits Or 128
                theData(4) = bits
                'Byte 5 
                bits = 0
                If CType(row("AlarmSupervisionReset"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmSupervisionStrobe"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmSupervisionSonalert"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmSupervisionSiren"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmSupervisionWiredZoneInputs"), Boolean) Then bits = bits Or 16
                ' The supervisory rate is added arithmetically on top of the five flag bits
                ' (values 1 to 16). With flags 1 and 4 set (5) and a rate of 32, the result is 37.
                ' A total above 255 makes CByte throw, which ends in the Catch.
                bits = CByte((bits) + CByte(row("AlarmSupervisoryRate")))
                ' From here on, the "Byte n" labels count option bytes, not array indices: byte 5
                ' goes to 12, 6 to 13, 7 to 14, 8 to 15 and 9 to 16.
                theData(12) = bits
                'Byte 6
                bits = 0
                ' Values 8 and 64 are never set in this byte, so those bits always go out as 0.
                If CType(row("AlarmZoneSplit"), Boolean) Then bits = bits Or 1
                If CType(row("Alarm3k3Resistor"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmRadioBitCheck"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmArmUnsealWarning"), Boolean) Then bits = bits Or 16
                If CType(row("Alarm24HourZoneFireSiren"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmQuietChirps"), Boolean) Then bits = bits Or 128
                theData(13) = bits
                'Byte 7
                bits = 0
                ' Bits 64 and 128 of this byte are never set.
                If CType(row("AlarmPulseArea1Output"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmPulseArea2Output"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmQuietMonitorSiren"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmArm6Beeps"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmRadioKeyMonitor"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmDisableMainsFail"), Boolean) Then bits = bits Or 32
                theData(14) = bits
                'Byte 8 New V14
                bits = 0
                If CType(row("AlarmOutputExpansion"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmAlternateFormat"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmDayXpander"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmExcludeXpander"), Boolean) Then bits = bits Or 8
                theData(15) = bits

                'Byte 9 New V14 - currently defined though in the Alarm file
                bits = 0
                If CType(row("AlarmKeyswitchLatched"), Boolean) Then bits = bits Or 1
                If CType(row("AlarmMonitorArmChirps"), Boolean) Then bits = bits Or 2
                If CType(row("AlarmMonitor4ButtonKey"), Boolean) Then bits = bits Or 4
                If CType(row("AlarmKeyswitchDisarmOnly"), Boolean) Then bits = bits Or 8
                If CType(row("AlarmKeyswitchArmOnly"), Boolean) Then bits = bits Or 16
                If CType(row("AlarmSmartBeep"), Boolean) Then bits = bits Or 32
                If CType(row("AlarmSlowEntryTimer1"), Boolean) Then bits = bits Or 64
                If CType(row("AlarmKeyswitchArea2DisarmAllowed"), Boolean) Then bits = bits Or 128
                theData(16) = bits

                ' Indices 40 to 43 take whole values rather than bits; a stored value above 255
                ' makes the Byte conversion throw.
                theData(40) = CType(row("AlarmEntryDelayTime1"), Byte)
                theData(41) = CType(row("AlarmEntryDelayTime2"), Byte)
                theData(42) = CType(row("AlarmAreaExitDelay"), Byte)
                theData(43) = CType(row("AlarmResetTime"), Byte)

                ' The supervisory time goes to index 213, between the zone supervisory-report pair
                ' (211/212) and the Xpand follower pair (214/215).
                theData(213) = CType(row("AlarmSupervisoryTime"), Byte) 'New V14

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

            ' Each auxiliary output gets one byte, Aux1 to Aux4 at indices 22 to 25. Bits not
            ' listed, such as 16 for Aux1 or 2 to 16 for Aux3, stay 0.
            mySQL = "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & strCustomerID

            If clsDatabase.FillDataTable(tbl, mySQL) Then
                row = tbl.Rows(0)

                bits = 0
                If CType(row("Aux1ZoneAlarm"), Boolean) Then bits = bits Or 1 'bit 1
                If CType(row("Aux1Supervision"), Boolean) Then bits = bits Or 2 'bit 2
                If CType(row("Aux1RadioPanicButtonToggle"), Boolean) Then bits = bits Or 4
                If CType(row("Aux1RadioPanicButtonPulse"), Boolean) Then bits = bits Or 8
                If CType(row("Aux1RemoteControl"), Boolean) Then bits = bits Or 32
                If CType(row("Aux1DoorOpenTooLong"), Boolean) Then bits = bits Or 64
                If CType(row("Aux1Reader"), Boolean) Then bits = bits Or 128
                theData(22) = bits

                bits = 0
                If CType(row("Aux2ZoneAlarm"), Boolean) Then bits = bits Or 1 'bit 1
                If CType(row("Aux2Supervision"), Boolean) Then bits = bits Or 2 'bit 2
                If CType(row("Aux2RadioAuxButtonToggle"), Boolean) Then bits = bits Or 4
                If CType(row("Aux2RadioAuxButtonPulse"), Boolean) Then bits = bits Or 8

                If CType(row("Aux2TelephoneLineFail"), Boolean) Then bits = bits Or 16
                If CType(row("Aux2RemoteControl"), Boolean) Then bits = bits Or 32
                If CType(row("Aux2DoorOpenTooLong"), Boolean) Then bits = bits Or 64
                If CType(row("Aux2Reader"), Boolean) Then bits = bits Or 128
                theData(23) = bits

                ' Aux3 uses only bits 1, 32, 64 and 128.
                bits = 0 ' Aux3 Odd !
                If CType(row("Aux3ArmArea1"), Boolean) Then bits = bits Or 1 'bit 17
                If CType(row("Aux3RemoteControl"), Boolean) Then bits = bits Or 32
                If CType(row("Aux3RemoteControlPulse"), Boolean) Then bits = bits Or 64
                If CType(row("Aux3Reader"), Boolean) Then bits = bits Or 128 'bit 20
                theData(24) = bits

                bits = 0
                If CType(row("Aux4ArmArea2"), Boolean) Then bits = bits Or 1 'bit 25
                If CType(row("Aux4ExtensionSonalert"), Boolean) Then bits = bits Or 2 'bit 26
                If CType(row("Aux4DiallerReportFail"), Boolean) Then bits = bits Or 16 'bit 29
                If CType(row("Aux4RemoteControl"), Boolean) Then bits = bits Or 32 'bit 30
                If CType(row("Aux4RemoteControlPulse"), Boolean) Then bits = bits Or 64
                If CType(row("Aux4Reader"), Boolean) Then bits = bits Or 128
                theData(25) = bits

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

            ' Only a user row whose fill succeeds is used here; the loop below looks up each user
            ' by number, so row order in the table does not matter.
            mySQL = "SELECT * from tblD8_D16Users WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(tbl, mySQL) Then

                ' The loop handles users 1 to 56. At i = 57 the counter jumps to 99, so user 99 is
                ' handled once as the special user, then Next moves i to 100 and the loop ends
                ' after 57 passes.
                For i = 1 To 99 'put users into record
                    If i > 56 Then
                        i = 99
                    End If
                    ' Select returns an empty array when a user number has no row, so indexing (0)
                    ' throws and the whole encode returns Nothing. Every user from 1 to 56, plus
                    ' user 99, must exist.
                    row = tbl.Select("UserNumber = " & i.ToString)(0)
                    ' bitRef cycles through 1, 2, 4 … 128 every eight users. For example, user 1
                    ' gives 1, user 8 gives 128 and user 10 gives 2. The value computed for user
                    ' 99 is never used.
                    bitRef = CInt(2 ^ ((i - 1) And 7))

                    If i <= 56 Then
                        ' Each bitmap holds 56 users in 7 bytes from its base, so user 10 sets
                        ' value 2 in base + 1. Each user adds a different bit within its byte, so
                        ' += works like Or here.
                        If CType(row("UserRadioKey"), Boolean) Then theData(33 + (i - 1) \ 8) += CType(bitRef, Byte)
                        If CType(row("UserArea1"), Boolean) Then theData(78 + (i - 1) \ 8) += CType(bitRef, Byte)
                        If CType(row("UserArea2"), Boolean) Then theData(85 + (i - 1) \ 8) += CType(bitRef, Byte)
                        ' The three reader-enable bitmaps sit at 219 to 225, 227 to 233 and 235 to
                        ' 241. Each is followed by that reader's output timer at 226, 234 and 242.
                        If CType(row("UserReader1Enable"), Boolean) Then theData(219 + (i - 1) \ 8) += CType(bitRef, Byte)
                        If CType(row("UserReader2Enable"), Boolean) Then theData(227 + (i - 1) \ 8) += CType(bitRef, Byte)
                        If CType(row("UserReader3Enable"), Boolean) Then theData(235 + (i - 1) \ 8) += CType(bitRef, Byte)

                        ' Each user code gets a 3-byte slot starting at 281, with 6 passed as the
                        ' code length. User 56 occupies 446 to 448, just before the radio-zone
                        ' bytes at 449 and 450.
                        PlaceUserCodeInMessage(theData, 281 + ((i - 1) * 3), CType(row("UserCode"), String), 6)

                        ' The arm-only and code-only-arm bitmaps occupy 451 to 457 and 459 to 465.
                        If CType(row("UserArmOnly"), Boolean) Then theData(451 + (i - 1) \ 8) += CType(bitRef, Byte)
                        If CType(row("UserCodeOnlyArm"), Boolean) Then theData(459 + (i - 1) \ 8) += CType(bitRef, Byte)
                    Else
                        ' The special user's code goes in the slot at 208 to 210, between the
                        ' required-rings byte (207) and the zone supervisory-report byte (211). No
                        ' user 99 bitmaps are written.
                        PlaceUserCodeInMessage(theData, 208, CType(row("UserCode"), String), 6) ' 'Special Users'
                    End If

                Next i

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

            'Now get all the Zone Data
            mySQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(tbl, mySQL) Then
                ' Zones, like users, are looked up by number. A missing zone row among 1 to 16
                ' makes Select(...)(0) throw, and the encode returns Nothing.
                For i = 1 To 16
                    row = tbl.Select("ZoneNumber = " & i.ToString)(0)
                    ' Zone 9 maps back to bit value 1, so zones 1 to 8 and zones 9 to 16 each use
                    ' bits 1 to 128 in separate bytes.
                    bitRef = CInt(2 ^ ((i - 1) And 7))

                    ' Zone flags come in byte pairs. Zones 1 to 8 go in the odd (second) byte and
                    ' zones 9 to 16 in the even (first) byte just before it, for example 73 and 72
                    ' for lockout.
                    If i <= 8 Then
                        'EOL1
                        bits = CType(row("ZoneVibrationSensitivityValue"), Byte)
                        ' The sensitivity value picks which byte pair receives this zone's bit.
                        ' Value 0 uses 44/45, and value 3 on zone 2 adds 2 to index 51. Values 0
                        ' to 8 stay between the delay bytes (40 to 43) and the two-trigger pair
                        ' (62/63).
                        theData(bits * 2 + 46 - 1) += CType(bitRef, Byte)  '"EOL1 Zone_Alarm & Zone_Tamper"
                        'EOL2
                        If CType(row("ZoneTwoTrigger"), Boolean) Then theData(63) += CType(bitRef, Byte)
                        'New version 14
                        bits = CType(row("ZoneEntryDelayType"), Byte)
                        ' The entry delay type picks a pair in the same way. Values 0 to 3 use
                        ' 64/65 through 70/71, between the two-trigger pair and the lockout pair.
                        theData(bits * 2 + 65) += CType(bitRef, Byte)

                        If CType(row("ZoneLockout"), Boolean) Then theData(73) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateArea1"), Boolean) Then theData(75) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateArea2"), Boolean) Then theData(77) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateMonitor"), Boolean) Then theData(93) += CType(bitRef, Byte)
                        If CType(row("ZoneOperate24Hours"), Boolean) Then theData(95) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateDay"), Boolean) Then theData(97) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputReset"), Boolean) Then theData(99) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputStrobe"), Boolean) Then theData(101) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputSonalert"), Boolean) Then theData(103) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputSiren"), Boolean) Then theData(105) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputAuxilary1"), Boolean) Then theData(107) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputAuxilary2"), Boolean) Then theData(109) += CType(bitRef, Byte)
                        ' The report pairs 194/195, 198/199, 202/203 and 204/205 are interleaved
                        ' with the dialler misc bytes at 196, 197, 200 and 201.
                        If CType(row("ZoneReportAlarm"), Boolean) Then theData(195) += CType(bitRef, Byte)
                        If CType(row("ZoneReportRestore"), Boolean) Then theData(199) += CType(bitRef, Byte)
                        If CType(row("ZoneReportMultiple"), Boolean) Then theData(203) += CType(bitRef, Byte)
                        If CType(row("ZoneReportToClient2"), Boolean) Then theData(205) += CType(bitRef, Byte)
                        If CType(row("ZoneReportSupervisory"), Boolean) Then theData(212) += CType(bitRef, Byte)
                        If CType(row("ZoneXpandFollower"), Boolean) Then theData(215) += CType(bitRef, Byte)
                        If CType(row("ZoneXpandLatch"), Boolean) Then theData(217) += CType(bitRef, Byte)
                        ' The no-memory-warning byte 218 exists only for zones 1 to 8; zones 9 to
                        ' 16 have no matching line.
                        If CType(row("ZoneNoMemoryWarning"), Boolean) Then theData(218) += CType(bitRef, Byte)
                        If CType(row("ZoneInputEnable"), Boolean) Then theData(247) += CType(bitRef, Byte)

                        'Byte with radio zone bits
                        If CType(row("ZoneType"), Byte) = 2 Then theData(450) += CType(bitRef, Byte)
                    Else
                        'Now we deal with the top half of the zones 9 - 16

                        bits = CType(row("ZoneVibrationSensitivityValue"), Byte)
                        ' This is the high-zone form of the pair choice: value 0 uses index 44,
                        ' value 1 uses 46, and so on.
                        theData(bits * 2 + 44) += CType(bitRef, Byte)  '"EOL1 Zone_Alarm & Zone_Tamper"

                        If CType(row("ZoneTwoTrigger"), Boolean) Then theData(62) += CType(bitRef, Byte)
                        bits = CType(row("ZoneEntryDelayType"), Byte)
                        theData(bits * 2 + 64) += CType(bitRef, Byte)

                        If CType(row("ZoneLockout"), Boolean) Then theData(72) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateArea1"), Boolean) Then theData(74) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateArea2"), Boolean) Then theData(76) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateMonitor"), Boolean) Then theData(92) += CType(bitRef, Byte)
                        If CType(row("ZoneOperate24Hours"), Boolean) Then theData(94) += CType(bitRef, Byte)
                        If CType(row("ZoneOperateDay"), Boolean) Then theData(96) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputReset"), Boolean) Then theData(98) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputStrobe"), Boolean) Then theData(100) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputSonalert"), Boolean) Then theData(102) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputSiren"), Boolean) Then theData(104) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputAuxilary1"), Boolean) Then theData(106) += CType(bitRef, Byte)
                        If CType(row("ZoneOutputAuxilary2"), Boolean) Then theData(108) += CType(bitRef, Byte)
                        If CType(row("ZoneReportAlarm"), Boolean) Then theData(194) += CType(bitRef, Byte)
                        If CType(row("ZoneReportRestore"), Boolean) Then theData(198) += CType(bitRef, Byte)
                        If CType(row("ZoneReportMultiple"), Boolean) Then theData(202) += CType(bitRef, Byte)
                        If CType(row("ZoneReportToClient2"), Boolean) Then theData(204) += CType(bitRef, Byte)
                        If CType(row("ZoneReportSupervisory"), Boolean) Then theData(211) += CType(bitRef, Byte)
                        If CType(row("ZoneXpandFollower"), Boolean) Then theData(214) += CType(bitRef, Byte)
                        If CType(row("ZoneXpandLatch"), Boolean) Then theData(216) += CType(bitRef, Byte)
                        If CType(row("ZoneInputEnable"), Boolean) Then theData(246) += CType(bitRef, Byte)

                        If CType(row("ZoneType"), Byte) = 2 Then theData(449) += CType(bitRef, Byte)
                    End If

                    ' Each zone ID code gets a 2-byte slot from 249, with 4 passed as the length.
                    ' Zone 16 ends at 280, right before the user code slots at 281.
                    DataConversion.PlaceStringInMessage(theData, 249 + ((i - 1) * 2), CType(row("ZoneIdCode"), String), 4) 'New V14

                Next i

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

            mySQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID

            ' The dialler fills indices 5 to 11, the gap left between alarm option bytes 4 and 5.
            If clsDatabase.FillDataTable(tbl, mySQL) Then
                row = tbl.Rows(0)

                ' Indices 5, 6 and 7 take the stored numbers whole, so each must fit in a Byte.
                theData(5) = CType(row("DiallerZoneRestoral"), Byte) ' New V14
                theData(6) = CType(row("DiallerDiallingMethod"), Byte)
                theData(7) = CType(row("DiallerReportingFormat"), Byte)


                bits = 0
                If CType(row("DiallerDialAlternativeNumber"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerDialWithDialTone"), Boolean) Then bits = bits Or 2
                ' Value 4 is never set in this byte, and neither are 32, 64 or 128.
                If CType(row("DiallerDial4Attempts"), Boolean) Then bits = bits Or 8
                theData(8) = bits


                bits = 0
                If CType(row("DiallerReportArea1OpenClose"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerReportArea2OpenClose"), Boolean) Then bits = bits Or 2

                If CType(row("Dialler2secSirenOnKissoff"), Boolean) Then bits = bits Or 4
                If CType(row("Dialler2secStrobeOnKissoff"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerReportForcedOpening"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerReportDelayClosing"), Boolean) Then bits = bits Or 32
                If CType(row("DiallerReportManualExclude"), Boolean) Then bits = bits Or 64
                If CType(row("DiallerReportAutoExclude"), Boolean) Then bits = bits Or 128
                theData(9) = bits

                bits = 0
                If CType(row("DiallerTestCallEnabled"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerReportDelayedMainsFail"), Boolean) Then bits = bits Or 2
                If CType(row("DiallerListenIn"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerEnableSwingerShutdown"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerEnableLineFaultMonitor"), Boolean) Then bits = bits Or 16
                ' Value 32 and value 128 are never set in this byte.
                If CType(row("DiallerTestReportClock"), Boolean) Then bits = bits Or 64
                theData(10) = bits

                bits = 0
                If CType(row("DiallerEnableRemoteUDload"), Boolean) Then bits = bits Or 1
                ' Value 32 is never set in this byte.
                If CType(row("DiallerEnableAnswer1stCall"), Boolean) Then bits = bits Or 2 'Cbus feature not available on 8 - 16 panel
                If CType(row("DiallerEnableRemoteArming"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerEnableRemoteDisarming"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerEnableRemoteOutputControl"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerEnableRemoteEventReporting"), Boolean) Then bits = bits Or 64
                If CType(row("DiallerEnableRemoteCallBack"), Boolean) Then bits = bits Or 128
                theData(11) = bits

                s = CType(row("DiallerPrimaryPhoneNo"), String)
                ' Each phone number uses a 16-byte block: a length byte, then the number from the
                ' next index with 30 passed as the capacity. The blocks start at 110, 126, 142,
                ' 158 and 174. The length byte is the string's character count, and more than 255
                ' characters throws.
                theData(110) = CType(s.Length, Byte)
                DataConversion.PlacePhoneNoInMessage(theData, 111, s, 30)
                s = CType(row("DiallerSecondaryPhoneNo"), String)
                theData(126) = CType(s.Length, Byte)
                DataConversion.PlacePhoneNoInMessage(theData, 127, s, 30)
                s = CType(row("DiallerTestCallsPhoneNo"), String)
                theData(142) = CType(s.Length, Byte)
                DataConversion.PlacePhoneNoInMessage(theData, 143, s, 30)
                s = CType(row("DiallerCallBackPhoneNo"), String)
                theData(158) = CType(s.Length, Byte)
                DataConversion.PlacePhoneNoInMessage(theData, 159, s, 30)
                s = CType(row("DiallerFollowMePhoneNo"), String)
                theData(174) = CType(s.Length, Byte)
                DataConversion.PlacePhoneNoInMessage(theData, 175, s, 30)

                ' The two account numbers get 2-byte slots at 190 and 192, with 4 passed as the
                ' length. They fill the space between the last phone block and the zone report
                ' pair at 194.
                DataConversion.PlaceStringInMessage(theData, 190, CType(row("DiallerAccountNumber1"), String), 4)
                DataConversion.PlaceStringInMessage(theData, 192, CType(row("DiallerAccountNumber2"), String), 4)

                bits = 0
                If CType(row("DiallerMiscAlarmRadioTamper"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerMiscAlarmRadioPanic"), Boolean) Then bits = bits Or 2
                If CType(row("DiallerMiscAlarmRadioBattery"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerMiscAlarmSupervisionFail"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerMiscAlarmPanelBattery"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerMiscAlarmMainsFail"), Boolean) Then bits = bits Or 32
                If CType(row("DiallerMiscAlarmCBusFail"), Boolean) Then bits = bits Or 64
                ' Bit 128 is never set in the misc-alarm byte at 196. Bits 64 and 128 are never
                ' set in the misc-restore byte at 200.
                theData(196) = bits

                bits = 0
                If CType(row("DiallerMiscAlarmDuress"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerMiscAlarmMedical"), Boolean) Then bits = bits Or 2
                If CType(row("DiallerMiscAlarmPanic"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerMiscAlarmFire"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerMiscAlarmPanelTamper"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerMiscAlarmExitTamper"), Boolean) Then bits = bits Or 32
                If CType(row("DiallerMiscAlarmKpadTamper"), Boolean) Then bits = bits Or 64
                If CType(row("DiallerMiscAlarmInstall"), Boolean) Then bits = bits Or 128
                theData(197) = bits

                bits = 0
                If CType(row("DiallerMiscRestoreRadioTamper"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerMiscRestoreRadioPanic"), Boolean) Then bits = bits Or 2
                If CType(row("DiallerMiscRestoreRadioBattery"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerMiscRestoreSupervisionFail"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerMiscRestorePanelBattery"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerMiscRestoreMainsFail"), Boolean) Then bits = bits Or 32
                theData(200) = bits

                bits = 0
                If CType(row("DiallerMiscRestoreDuress"), Boolean) Then bits = bits Or 1
                If CType(row("DiallerMiscRestoreMedical"), Boolean) Then bits = bits Or 2
                If CType(row("DiallerMiscRestorePanic"), Boolean) Then bits = bits Or 4
                If CType(row("DiallerMiscRestoreFire"), Boolean) Then bits = bits Or 8
                If CType(row("DiallerMiscRestorePanelTamper"), Boolean) Then bits = bits Or 16
                If CType(row("DiallerMiscRestoreExitTamper"), Boolean) Then bits = bits Or 32
                If CType(row("DiallerMiscRestoreKpadTamper"), Boolean) Then bits = bits Or 64
                If CType(row("DiallerMiscRestoreInstall"), Boolean) Then bits = bits Or 128
                theData(201) = bits

                ' These whole-value bytes sit at 206 and 207, just before the special user code
                ' slot at 208.
                theData(206) = CType(row("DiallerTestCallInterval"), Byte)
                theData(207) = CType(row("DiallerRequiredRings"), Byte)

                ' Index 569 lies past the CBus block (ending at 567), and 568 stays 0.
                theData(569) = CType(row("DiallerTimeBeforeNextTestCall"), Byte) 'New V14

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If


            mySQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID

            ' The access-control section fills indices 17 to 21, the reader timers and 243 to 245.
            If clsDatabase.FillDataTable(tbl, mySQL) Then

                row = tbl.Rows(0)

                bits = 0
                If CType(row("AccessUseReaderAddresses"), Boolean) Then bits = bits Or 1
                If CType(row("AccessArmDoubleRead"), Boolean) Then bits = bits Or 2
                If CType(row("AccessArmSingleReadPushbutton"), Boolean) Then bits = bits Or 4
                If CType(row("AccessDisarm"), Boolean) Then bits = bits Or 8
                If CType(row("AccessReader1RequestToExit"), Boolean) Then bits = bits Or 16
                If CType(row("AccessReader2RequestToExit"), Boolean) Then bits = bits Or 32
                If CType(row("AccessReader3RequestToExit"), Boolean) Then bits = bits Or 64

                ' This test reads the version of the global current customer, not the
                ' CustomerProductDetails passed in. Below version 11, bit 128 stays 0 whatever the
                ' column holds.
                If Globals.cCustomer.Version >= 11 Then
                    If CType(row("AccessReaderEnableStrobe"), Boolean) Then bits = bits Or 128
                End If

                theData(17) = bits

                bits = 0
                If CType(row("AccessLatchOrZoneFollow"), Boolean) Then bits = bits Or 1
                If CType(row("AccessDoorOutputExpanderZone"), Boolean) Then bits = bits Or 2 '"Active input on Zone 14 will energise X10"
                ' Values 4 and 8 are skipped in this byte, and values above 16 are never set.
                If CType(row("AccessDoorFlashKeypad"), Boolean) Then bits = bits Or 16 ' "Door Warning flashes keypad backlight"
                theData(18) = bits

                bits = 0
                If CType(row("AccessReader1OutputAux1"), Boolean) Then bits = bits Or 1
                If CType(row("AccessReader1OutputAux2"), Boolean) Then bits = bits Or 2
                If CType(row("AccessReader1OutputAux3"), Boolean) Then bits = bits Or 4
                If CType(row("AccessReader1OutputAux4"), Boolean) Then bits = bits Or 8
                theData(19) = bits

                bits = 0
                If CType(row("AccessReader2OutputAux1"), Boolean) Then bits = bits Or 1
                If CType(row("AccessReader2OutputAux2"), Boolean) Then bits = bits Or 2
                If CType(row("AccessReader2OutputAux3"), Boolean) Then bits = bits Or 4
                If CType(row("AccessReader2OutputAux4"), Boolean) Then bits = bits Or 8
                theData(20) = bits

                bits = 0
                If CType(row("AccessReader3OutputAux1"), Boolean) Then bits = bits Or 1
                If CType(row("AccessReader3OutputAux2"), Boolean) Then bits = bits Or 2
                If CType(row("AccessReader3OutputAux3"), Boolean) Then bits = bits Or 4
                If CType(row("AccessReader3OutputAux4"), Boolean) Then bits = bits Or 8
                theData(21) = bits

                ' Each reader's output timer is a whole byte placed right after that reader's
                ' 7-byte enable bitmap.
                theData(226) = CType(row("AccessReader1OutputTimer"), Byte)
                theData(234) = CType(row("AccessReader2OutputTimer"), Byte)
                theData(242) = CType(row("AccessReader3OutputTimer"), Byte)

                'These used to be for the door Left Open and Forced Open Alarm


                bits = 0
                If CType(row("AccessDoorZone9"), Boolean) Then bits = bits Or 1
                If CType(row("AccessDoorZone10"), Boolean) Then bits = bits Or 2
                If CType(row("AccessDoorZone11"), Boolean) Then bits = bits Or 4
                If CType(row("AccessDoorZone12"), Boolean) Then bits = bits Or 8
                If CType(row("AccessDoorZone13"), Boolean) Then bits = bits Or 16
                If CType(row("AccessDoorZone14"), Boolean) Then bits = bits Or 32
                If CType(row("AccessDoorZone15"), Boolean) Then bits = bits Or 64
                If CType(row("AccessDoorZone16"), Boolean) Then bits = bits Or 128
                ' Door zones follow the same high-then-low order as the zone pairs: zones 9 to 16
                ' go in 243 and zones 1 to 8 in 244.
                theData(243) = bits

                bits = 0
                If CType(row("AccessDoorZone1"), Boolean) Then bits = bits Or 1
                If CType(row("AccessDoorZone2"), Boolean) Then bits = bits Or 2
                If CType(row("AccessDoorZone3"), Boolean) Then bits = bits Or 4
                If CType(row("AccessDoorZone4"), Boolean) Then bits = bits Or 8
                If CType(row("AccessDoorZone5"), Boolean) Then bits = bits Or 16
                If CType(row("AccessDoorZone6"), Boolean) Then bits = bits Or 32
                If CType(row("AccessDoorZone7"), Boolean) Then bits = bits Or 64
                If CType(row("AccessDoorZone8"), Boolean) Then bits = bits Or 128
                theData(244) = bits

                ' The door-left-open time is a whole value and must fit in a Byte.
                theData(245) = CType(row("AccessDoorLeftOpenTime"), Byte)

            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

            'CBus Options
            mySQL = "SELECT * from tblD16CBus WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(tbl, mySQL) Then

                row = tbl.Rows(0)

                bits = 0
                If CType(row("CBusEnable"), Boolean) Then bits = bits Or 1
                ' Only bit 0 of index 26 is used; the other bits stay 0.
                theData(26) = bits

                For i = 1 To 16 Step 1
                    ' The 16 output-control strings use 6-byte slots from 467, with 12 and 14
                    ' passed through. The columns are named CBusOutputControl1 to
                    ' CBusOutputControl16, and output 16 ends at 562.
                    DataConversion.PlaceStringInMessage(theData, 467 + ((i - 1) * 6), CType(row("CBusOutputControl" & i.ToString), String), 12, 14)
                Next i
                ' The five group and application addresses fill 563 to 567. CByte throws if a
                ' stored value is outside 0 to 255, which ends in the Catch.
                theData(563) = CByte(row("CBusARMApplicationAddress"))
                theData(564) = CByte(row("CBusARMArea1GroupAddress"))
                theData(565) = CByte(row("CBusARMArea2GroupAddress"))
                theData(566) = CByte(row("CBusARMAreas1_2GroupAddress"))
                theData(567) = CByte(row("CBusMONITOR_ARMGroupAddress"))
            Else
                EncodeProgramDataV14 = Nothing
                Exit Function
            End If

        Catch ex As Exception
            ' The error is shown to the user in a dialog before returning Nothing, so callers get
            ' no exception to handle.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            EncodeProgramDataV14 = Nothing
            Exit Function
        End Try

        ' The array is returned only after all seven tables have been read without a failed fill
        ' or an exception.
        EncodeProgramDataV14 = theData

    End Function

End Class
