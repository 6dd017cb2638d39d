' Builds the 540-byte programming image for a D16/CBus panel (version 1) from one customer's rows
' in seven database tables. EncodeProgramDataV1 queries the tables by customer ID in a fixed
' order: alarm, auxiliary outputs, users, zones, dialler, access control and CBus. Boolean columns
' are packed into bit flags and numeric columns are copied to fixed byte offsets of one buffer.
' Per-user and per-zone flags go into bit tables with one bit per user or zone, and codes, phone
' numbers and account numbers are written through helper routines. A failed query returns Nothing,
' as does any exception, which is also shown in a message box; otherwise the filled buffer is
' returned.
Partial Friend Class clsD16xCBus
    Implements ILorroTix

    'Encoder for D16/CBus Version 1
    Private Function EncodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer) As Byte()


        Dim sSQL As String
        ' Holds the row being encoded: the single settings row of each table, or the current user
        ' or zone row selected inside the loops.
        Dim drZenritroCode As DataRow
        ' The same DataTable is passed to every FillDataTable call below. Each section reads its
        ' rows straight after its own query.
        Dim dtTable2 As New DataTable
        Dim i As Integer
        ' Power-of-two mask for the current user or zone within its group of eight. For example,
        ' user 10 gives 2 ^ (9 Mod 8) = 2.
        Dim lBitNo As Integer
        ' Scratch byte that collects the flags of one output byte before it is stored in the
        ' buffer.
        Dim bByteSetting As Byte
        Dim sValue As String
        Dim sCustomerID As String
        Dim lCustomerID As Integer
        Dim bDataOut() As Byte

        ' The integer customer ID is turned into text once and appended to every query string
        ' below.
        lCustomerID = CustomerProductDetails.CustomerID
        sCustomerID = lCustomerID.ToString
        ' The buffer has 540 bytes, indices 0 to 539, all starting at zero. The bit tables below
        ' rely on that zero start because they add bits with += instead of OR. Any byte no section
        ' writes, such as 532 to 539, is returned as zero.
        ReDim bDataOut(539)

        ' Any exception in the sections below ends in the Catch block, which shows it and returns
        ' Nothing. Examples are a missing column, a value too large for CByte, or a user or zone
        ' number with no row.
        Try

            '----------------------------------------------------------------
            '	Alarm
            '----------------------------------------------------------------

            sSQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & sCustomerID
            ' A False result from FillDataTable ends the whole encode with Nothing, so no partial
            ' image ever reaches the caller. The same rule holds for every later section. The
            ' first row returned is taken as the customer's alarm settings.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                drZenritroCode = dtTable2.Rows.Item(0)

                'alarm settings 1
                bByteSetting = 0
                ' Each boolean column sets one bit, 1 for the first line through 128 for the
                ' eighth. The order of these If lines is therefore the bit order of the byte, and
                ' the same holds for every flag byte in this method.
                If drZenritroCode("AlarmEntryBeeps") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmKeyswitchMonitorDisarm") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmKeyswitchArmDisarm") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmTamperLockout") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmDuressReset") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmAutoExclude") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmDisableDisplay") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AlarmSetExitWait") Then bByteSetting = bByteSetting Or 128
                bDataOut(0) = bByteSetting

                'Alarm settings 2
                bByteSetting = 0
                If drZenritroCode("AlarmTamperReset") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmTamperStrobe") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmTamperSonalert") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmTamperSiren") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmPanicReset") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmPanicStrobe") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmPanicSonalert") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AlarmPanicSiren") Then bByteSetting = bByteSetting Or 128
                bDataOut(1) = bByteSetting

                'Alarm settings 3
                bByteSetting = 0
                If drZenritroCode("AlarmShortcutViewMemory") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmShortcutZoneExclude") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmShortcutMonitor") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmShortcutPanic") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmShortcutArea1Arm") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmShortcutArea2Arm") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmSirenAutoExclude") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AlarmExitDelayFactor") Then bByteSetting = bByteSetting Or 128
                bDataOut(2) = bByteSetting

                'Alarm settings 4
                bByteSetting = 0
                If drZenritroCode("AlarmMonitorReset") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmMonitorStrobe") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmMonitorSonalert") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmMonitorSiren") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmDayReset") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmDayStrobe") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmDaySonalert") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AlarmDaySiren") Then bByteSetting = bByteSetting Or 128
                bDataOut(3) = bByteSetting

                'Alarm settings 5
                bByteSetting = 0
                If drZenritroCode("AlarmMonitor2Second") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmDay2Second") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmPreMonitor") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmArmDisarmChirp") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("Alarm50Hz") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmDoubleKeyPanic") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmShortcutFire") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AlarmShortcutMedical") Then bByteSetting = bByteSetting Or 128
                bDataOut(4) = bByteSetting

                'Alarm settings 6
                bByteSetting = 0
                ' Bytes 5 to 11 are filled later by the dialler section, so the alarm settings
                ' continue at byte 12.
                If drZenritroCode("AlarmSupervisionReset") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmSupervisionStrobe") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmSupervisionSonalert") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmSupervisionSiren") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmSupervisionWiredZoneInputs") Then bByteSetting = bByteSetting Or 16
                'supervisory rate
                bByteSetting += CByte(drZenritroCode("AlarmSupervisoryRate"))
                ' The supervisory rate is added to the flag bits 1 to 16, not OR-ed. With Reset
                ' and Siren set (9) and a rate of 32, the byte becomes 41. A sum above 255 raises
                ' an overflow that ends in the Catch block.
                bDataOut(12) = bByteSetting

                'Alarm settings 7
                bByteSetting = 0
                ' Byte 13 uses bits 1, 2, 16, 32 and 128. Bits 4, 8 and 64 are never set here and
                ' stay zero.
                If drZenritroCode("AlarmZoneSplit") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("Alarm3k3Resistor") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmArmUnsealWarning") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("Alarm24HourZoneFireSiren") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AlarmQuietChirps") Then bByteSetting = bByteSetting Or 128
                bDataOut(13) = bByteSetting

                'Alarm settings 8
                bByteSetting = 0
                ' Byte 14 takes six flags in bits 1 to 32, leaving bits 64 and 128 clear.
                If drZenritroCode("AlarmPulseArea1Output") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmPulseArea2Output") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmQuietMonitorSiren") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmArm6Beeps") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmRadioKeyMonitor") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmDisableMainsFail") Then bByteSetting = bByteSetting Or 32
                bDataOut(14) = bByteSetting

                'Alarm settings 9
                bByteSetting = 0
                ' Byte 15 uses only the low four bits.
                If drZenritroCode("AlarmOutputExpansion") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmAlternateFormat") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmDayXpander") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmExcludeXpander") Then bByteSetting = bByteSetting Or 8
                bDataOut(15) = bByteSetting


                'Alarm settings 10
                bByteSetting = 0
                If drZenritroCode("AlarmKeyswitchLatched") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AlarmMonitorArmChirps") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AlarmMonitor4ButtonKey") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AlarmKeyswitchDisarmOnly") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AlarmKeyswitchArmOnly") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AlarmSmartBeep") Then bByteSetting = bByteSetting Or 32
                bDataOut(16) = bByteSetting

                'Other
                bDataOut(40) = CByte(drZenritroCode("AlarmEntryDelayTime1"))
                ' Delay and timer columns are copied as single bytes, so each value must be 0 to
                ' 255 or CByte throws. The supervisory time goes far up the buffer at byte 178,
                ' between the zone report and expander tables.
                bDataOut(41) = CByte(drZenritroCode("AlarmEntryDelayTime2"))
                bDataOut(42) = CByte(drZenritroCode("AlarmAreaExitDelay"))
                bDataOut(43) = CByte(drZenritroCode("AlarmResetTime"))
                bDataOut(178) = CByte(drZenritroCode("AlarmSupervisoryTime"))

            Else
                ' With no alarm row there is no image at all. The later tables are not even
                ' queried.
                Return Nothing
            End If
            '----------------------------------------------------------------
            '	Auxilary Outputs
            '----------------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & sCustomerID
            ' Auxiliary output settings take bytes 22 to 25, one byte per output, each with its
            ' own set of trigger flags.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                ' Only the first row of the result is read.
                drZenritroCode = dtTable2.Rows.Item(0)

                'Auxilary Outputs 1
                bByteSetting = 0
                ' Output 1 leaves bit 16 clear; output 2 uses that bit for telephone line fail.
                If drZenritroCode("Aux1ZoneAlarm") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("Aux1Supervision") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("Aux1RadioPanicButtonToggle") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("Aux1RadioPanicButtonPulse") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("Aux1RemoteControl") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("Aux1DoorOpenTooLong") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("Aux1Reader") Then bByteSetting = bByteSetting Or 128
                bDataOut(22) = bByteSetting

                'Auxilary Outputs 2
                bByteSetting = 0
                If drZenritroCode("Aux2ZoneAlarm") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("Aux2Supervision") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("Aux2RadioAuxButtonToggle") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("Aux2RadioAuxButtonPulse") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("Aux2TelephoneLineFail") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("Aux2RemoteControl") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("Aux2DoorOpenTooLong") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("Aux2Reader") Then bByteSetting = bByteSetting Or 128
                bDataOut(23) = bByteSetting

                'Auxilary Outputs 3
                bByteSetting = 0
                ' Outputs 3 and 4 share the remote control (32) and reader (128) bits with outputs
                ' 1 and 2 and add their own area-arm flag in bit 1.
                If drZenritroCode("Aux3ArmArea1") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("Aux3RemoteControl") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("Aux3Reader") Then bByteSetting = bByteSetting Or 128
                bDataOut(24) = bByteSetting

                'Auxilary Outputs 4
                bByteSetting = 0
                If drZenritroCode("Aux4ArmArea2") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("Aux4ExtensionSonalert") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("Aux4RemoteControl") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("Aux4Reader") Then bByteSetting = bByteSetting Or 128
                bDataOut(25) = bByteSetting

            Else
                Return Nothing
            End If

            '----------------------------------------------------------------
            '	Users
            '----------------------------------------------------------------

            sSQL = "SELECT * from tblD8_D16Users WHERE CustomerID = " & sCustomerID

            ' The users section fills bit tables of 7 bytes each (56 users, eight per byte) and
            ' three code bytes per user. The master code is written at byte 173 with the same
            ' helper.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                ' The loop covers users 1 to 56 and then jumps to 99. When i reaches 57 it is set
                ' to 99, the master branch runs, and Next moves i to 100, which ends the loop.
                For i = 1 To 99
                    ' Because of this jump, users 57 to 98 are never looked up, and their rows
                    ' need not exist.
                    If i > 56 Then i = 99
                    ' Rows are found by UserNumber, not by position, so the table order does not
                    ' matter. A missing number makes Select return an empty array, and the (0)
                    ' index then throws into the Catch block.
                    drZenritroCode = dtTable2.Select("UserNumber = " & i.ToString)(0)
                    ' This gives the bit within the user's group of eight, while (i - 1) \ 8 picks
                    ' the byte in each table. User 1 maps to bit 1 of the first byte, user 9 to
                    ' bit 1 of the second, and user 56 to bit 128 of the seventh.
                    lBitNo = CInt(2 ^ (((i - 1) Mod 8)))

                    ' Users 1 to 56 fill the bit tables and the regular code slots. User 99 only
                    ' supplies the master code.
                    If i <= 56 Then
                        'User Radio Key
                        If drZenritroCode("UserRadioKey") Then
                            ' Each user is visited once and has a distinct bit within its byte, so
                            ' += on the zero-started byte has the same effect as setting the bit.
                            ' Radio key flags span bytes 33 to 39.
                            bDataOut(33 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Area 1
                        If drZenritroCode("UserArea1") Then
                            ' The Area 1 table takes bytes 78 to 84, and the Area 2 table follows
                            ' immediately at 85 to 91.
                            bDataOut(78 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Area 2
                        If drZenritroCode("UserArea2") Then
                            bDataOut(85 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Reader 1 Enabled
                        If drZenritroCode("UserReader1Enable") Then
                            ' Reader enable tables take bytes 184 to 190, 192 to 198 and 200 to
                            ' 206. The byte after each table (191, 199, 207) holds that reader's
                            ' output timer, written in the access control section.
                            bDataOut(184 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Reader 2 Enabled
                        If drZenritroCode("UserReader2Enable") Then
                            bDataOut(192 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Reader 3 Enabled
                        If drZenritroCode("UserReader3Enable") Then
                            bDataOut(200 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Code
                        PlaceUserCodeInMessage(bDataOut, 245 + ((i - 1) * 3), CStr(drZenritroCode("UserCode")), 6)
                        'User Arm Only
                        If drZenritroCode("UserArmOnly") Then
                            ' User codes were placed three bytes apart starting at 245 with 6 as
                            ' the length, so user 56 ends at byte 412. The arm-only table follows
                            ' at 415 to 421, and the code-only-when-arming table at 423 to 429.
                            bDataOut(415 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                        'User Code Only When Arming
                        If drZenritroCode("UserCodeOnlyArm") Then
                            bDataOut(423 + ((i - 1) \ 8)) += CByte(lBitNo)
                        End If
                    Else
                        'Master User (User 99)
                        PlaceUserCodeInMessage(bDataOut, 173, CStr(drZenritroCode("UserCode")), 6)
                    End If

                Next i

            Else
                ' A missing user table aborts the encode just like a missing settings row.
                Return Nothing
            End If

            '---------------------------------------------------------
            '	Zone Programming
            '---------------------------------------------------------
            sSQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & sCustomerID

            ' Zones 1 to 16 store each attribute in a pair of bytes. Zones 1 to 8 use the higher
            ' index and zones 9 to 16 the index just below it, and zone n and zone n + 8 share the
            ' same bit value.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                ' After the branch, each zone's ID code is written two bytes apart starting at
                ' 213, with 4 as the length. Zone 16 therefore ends at byte 244, just before the
                ' user codes.
                For i = 1 To 16
                    ' The zone row is found by ZoneNumber. Any number from 1 to 16 without a row
                    ' throws into the Catch block.
                    drZenritroCode = dtTable2.Select("ZoneNumber = " & i.ToString)(0)
                    ' Zone 3 and zone 11 both give 2 ^ 2 = 4. The branch below decides which byte
                    ' of the pair receives it.
                    lBitNo = CInt(2 ^ (((i - 1) Mod 8)))
                    ' Zones 1 to 8 write the higher byte of each pair.
                    If i <= 8 Then
                        'Zone Sensitivity
                        bByteSetting = CByte(drZenritroCode("ZoneVibrationSensitivityValue"))
                        ' A sensitivity value s selects its own pair of bytes. Zones 1 to 8 go to
                        ' byte 2s + 45 and zones 9 to 16 to byte 2s + 44, so s = 0 uses 45 and 44,
                        ' and s = 2 uses 49 and 48.
                        bDataOut(((bByteSetting * 2) + 46) - 1) = bDataOut(((bByteSetting * 2) + 46) - 1) + CByte(lBitNo)

                        'Zone 2nd Trigger
                        If drZenritroCode("ZoneTwoTrigger") Then
                            ' The second-trigger pair is 63 and 62, so zone 3 adds 4 to byte 63.
                            bDataOut(63) += CByte(lBitNo)
                        End If
                        'Zone Entry Delay Type
                        bByteSetting = CByte(drZenritroCode("ZoneEntryDelayType"))
                        ' Entry delay type t works the same way: byte 2t + 65 for zones 1 to 8 and
                        ' 2t + 64 for zones 9 to 16. For example, type 1 for zone 2 adds 2 to byte
                        ' 67.
                        bDataOut(((bByteSetting * 2) + 65)) += CByte(lBitNo)
                        'Zone Lockout
                        If drZenritroCode("ZoneLockout") Then
                            ' Lockout, area 1 and area 2 use the pairs 73/72, 75/74 and 77/76.
                            bDataOut(73) += CByte(lBitNo)
                        End If
                        'Zone Enable Area 1
                        If drZenritroCode("ZoneOperateArea1") Then
                            bDataOut(75) += CByte(lBitNo)
                        End If
                        'Zone Enable Area 2
                        If drZenritroCode("ZoneOperateArea2") Then
                            bDataOut(77) += CByte(lBitNo)
                        End If
                        'Zone Monitor
                        If drZenritroCode("ZoneOperateMonitor") Then
                            ' Monitor, 24-hour and day zones use the pairs 93/92, 95/94 and 97/96.
                            bDataOut(93) += CByte(lBitNo)
                        End If
                        '24h Zone
                        If drZenritroCode("ZoneOperate24Hours") Then
                            bDataOut(95) += CByte(lBitNo)
                        End If
                        'Day Zone
                        If drZenritroCode("ZoneOperateDay") Then
                            bDataOut(97) += CByte(lBitNo)
                        End If
                        'Zone Output Reset
                        If drZenritroCode("ZoneOutputReset") Then
                            ' Output flags run in pairs from 99/98 to 109/108: reset, strobe,
                            ' sonalert, siren, auxiliary 1 and auxiliary 2.
                            bDataOut(99) += CByte(lBitNo)
                        End If
                        'Zone Output Strobe
                        If drZenritroCode("ZoneOutputStrobe") Then
                            bDataOut(101) += CByte(lBitNo)
                        End If
                        'Zone Output Sonalert
                        If drZenritroCode("ZoneOutputSonalert") Then
                            bDataOut(103) += CByte(lBitNo)
                        End If
                        'Zone Output Siren
                        If drZenritroCode("ZoneOutputSiren") Then
                            bDataOut(105) += CByte(lBitNo)
                        End If
                        'Zone Output Auxilary1
                        If drZenritroCode("ZoneOutputAuxilary1") Then
                            bDataOut(107) += CByte(lBitNo)
                        End If
                        'Zone Output Auxilary2
                        If drZenritroCode("ZoneOutputAuxilary2") Then
                            bDataOut(109) += CByte(lBitNo)
                        End If
                        'Zone Report Alarm
                        If drZenritroCode("ZoneReportAlarm") Then
                            ' The zone report bytes 159 to 170 interleave with the dialler report
                            ' filter bytes 161, 162, 165 and 166, which are written later.
                            bDataOut(160) += CByte(lBitNo)
                        End If
                        'Zone Report Restore
                        If drZenritroCode("ZoneReportRestore") Then
                            bDataOut(164) += CByte(lBitNo)
                        End If
                        'Zone Report Multiple
                        If drZenritroCode("ZoneReportMultiple") Then
                            bDataOut(168) += CByte(lBitNo)
                        End If
                        'Zone Report Address 2
                        If drZenritroCode("ZoneReportToClient2") Then
                            bDataOut(170) += CByte(lBitNo)
                        End If
                        'Zone Supervisory
                        If drZenritroCode("ZoneReportSupervisory") Then
                            bDataOut(177) += CByte(lBitNo)
                        End If
                        'Zone Xpand Follower
                        If drZenritroCode("ZoneXpandFollower") Then
                            ' Expander follower and latch flags use the pairs 180/179 and 182/181.
                            bDataOut(180) += CByte(lBitNo)
                        End If
                        'Zone Xpand Latch
                        If drZenritroCode("ZoneXpandLatch") Then
                            bDataOut(182) += CByte(lBitNo)
                        End If
                        'Zone Memory Warning
                        If drZenritroCode("ZoneNoMemoryWarning") Then
                            ' This flag is written only for zones 1 to 8, into byte 183.
                            bDataOut(183) += CByte(lBitNo)
                        End If
                        'Zone Input Enable
                        If drZenritroCode("ZoneInputEnable") Then
                            ' Input enable uses the pair 212/211, which sits right before the zone
                            ' ID codes at 213.
                            bDataOut(212) += CByte(lBitNo)
                        End If
                        'Zone Type
                        If CByte(drZenritroCode("ZoneType")) = 2 Then
                            ' Only a zone type of exactly 2 sets the bit. Any other value leaves
                            ' it clear.
                            bDataOut(414) += CByte(lBitNo)
                        End If
                    Else
                        'Zone Sensitivity
                        bByteSetting = CByte(drZenritroCode("ZoneVibrationSensitivityValue"))
                        ' Zones 9 to 16 write the same tables one byte lower than the branch
                        ' above. The expression 2s + 44 is the lower byte of the pair chosen by
                        ' the sensitivity value.
                        bDataOut(((bByteSetting * 2) + 44)) += CByte(lBitNo) ' Vibration sens.
                        'Zone 2nd Trigger

                        If drZenritroCode("ZoneTwoTrigger") Then
                            bDataOut(62) += CByte(lBitNo)
                        End If
                        'Zone Entry Delay Type
                        bByteSetting = CByte(drZenritroCode("ZoneEntryDelayType"))
                        bDataOut(((bByteSetting * 2) + 64)) += CByte(lBitNo)
                        'Zone Lockout
                        If drZenritroCode("ZoneLockout") Then
                            bDataOut(72) += CByte(lBitNo)
                        End If
                        'Zone Enable Area 1
                        If drZenritroCode("ZoneOperateArea1") Then
                            bDataOut(74) += CByte(lBitNo)
                        End If
                        'Zone Enable Area 2
                        If drZenritroCode("ZoneOperateArea2") Then
                            bDataOut(76) += CByte(lBitNo)
                        End If
                        'Zone Monitor
                        If drZenritroCode("ZoneOperateMonitor") Then
                            bDataOut(92) += CByte(lBitNo)
                        End If
                        '24h Zone
                        If drZenritroCode("ZoneOperate24Hours") Then
                            bDataOut(94) += CByte(lBitNo)
                        End If
                        'Day Zone
                        If drZenritroCode("ZoneOperateDay") Then
                            bDataOut(96) += CByte(lBitNo)
                        End If
                        'Zone Output Reset
                        If drZenritroCode("ZoneOutputReset") Then
                            bDataOut(98) += CByte(lBitNo)
                        End If
                        'Zone Output Strobe
                        If drZenritroCode("ZoneOutputStrobe") Then
                            bDataOut(100) += CByte(lBitNo)
                        End If
                        'Zone Output Sonalert
                        If drZenritroCode("ZoneOutputSonalert") Then
                            bDataOut(102) += CByte(lBitNo)
                        End If
                        'Zone Output Siren
                        If drZenritroCode("ZoneOutputSiren") Then
                            bDataOut(104) += CByte(lBitNo)
                        End If
                        'Zone Output Auxilary1
                        If drZenritroCode("ZoneOutputAuxilary1") Then
                            bDataOut(106) += CByte(lBitNo)
                        End If
                        'Zone Output Auxilary2
                        If drZenritroCode("ZoneOutputAuxilary2") Then
                            bDataOut(108) += CByte(lBitNo)
                        End If
                        'Zone Report Alarm
                        If drZenritroCode("ZoneReportAlarm") Then
                            bDataOut(159) += CByte(lBitNo)
                        End If
                        'Zone Report Restore
                        If drZenritroCode("ZoneReportRestore") Then
                            bDataOut(163) += CByte(lBitNo)
                        End If
                        'Zone Report Multiple
                        If drZenritroCode("ZoneReportMultiple") Then
                            bDataOut(167) += CByte(lBitNo)
                        End If
                        'Zone Report Address 2
                        If drZenritroCode("ZoneReportToClient2") Then
                            bDataOut(169) += CByte(lBitNo)
                        End If
                        'Zone Supervisory
                        If drZenritroCode("ZoneReportSupervisory") Then
                            bDataOut(176) += CByte(lBitNo)
                        End If
                        'Zone Xpand Follower
                        If drZenritroCode("ZoneXpandFollower") Then
                            bDataOut(179) += CByte(lBitNo)
                        End If
                        'Zone Xpand Latch
                        If drZenritroCode("ZoneXpandLatch") Then
                            bDataOut(181) += CByte(lBitNo)
                        End If
                        'Zone Input Enable
                        If drZenritroCode("ZoneInputEnable") Then
                            bDataOut(211) += CByte(lBitNo)
                        End If
                        'Zone Type
                        If CByte(drZenritroCode("ZoneType")) = 2 Then
                            bDataOut(413) += CByte(lBitNo)
                        End If
                    End If
                    'All Zones
                    'Zone ID Code
                    DataConversion.PlaceStringInMessage(bDataOut, 213 + ((i - 1) * 2), CStr(drZenritroCode("ZoneIdCode")), 4)
                Next i
            Else
                ' A missing zone table aborts the encode.
                Return Nothing
            End If

            '----------------------------------------------------------------
            '	Dialler Options
            '----------------------------------------------------------------

            sSQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & sCustomerID
            ' The dialler row fills option bytes 5 to 11, the phone number blocks, the account
            ' numbers, the report filters and the test call timers.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                ' The first three dialler options are whole-byte values copied with CByte into
                ' bytes 5, 6 and 7, not flag bytes.
                drZenritroCode = dtTable2.Rows.Item(0)

                'Dialler options 1
                bDataOut(5) = CByte(drZenritroCode("DiallerZoneRestoral"))

                'Dialler options 2
                bDataOut(6) = CByte(drZenritroCode("DiallerDiallingMethod"))

                'Dialler options 3
                bDataOut(7) = CByte(drZenritroCode("DiallerReportingFormat"))

                'Dialler options 4
                bByteSetting = 0
                ' Byte 8 uses only bits 1, 2 and 8.
                If drZenritroCode("DiallerDialAlternativeNumber") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerDialWithDialTone") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerDial4Attempts") Then bByteSetting = bByteSetting Or 8
                bDataOut(8) = bByteSetting

                'Dialler options 5
                bByteSetting = 0
                If drZenritroCode("DiallerReportArea1OpenClose") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerReportArea2OpenClose") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("Dialler2secSirenOnKissoff") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("Dialler2secStrobeOnKissoff") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerReportForcedOpening") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerReportDelayClosing") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("DiallerReportManualExclude") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("DiallerReportAutoExclude") Then bByteSetting = bByteSetting Or 128
                bDataOut(9) = bByteSetting

                'Dialler options 6
                bByteSetting = 0
                ' Byte 10 leaves bits 32 and 128 clear.
                If drZenritroCode("DiallerTestCallEnabled") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerReportDelayedMainsFail") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerListenIn") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerEnableSwingerShutdown") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerEnableLineFaultMonitor") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerTestReportClock") Then bByteSetting = bByteSetting Or 64
                bDataOut(10) = bByteSetting

                'Dialler options 7
                bByteSetting = 0
                If drZenritroCode("DiallerEnableRemoteUDload") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerEnableAnswer1stCall") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerEnableRemoteArming") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerEnableRemoteDisarming") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerEnableRemoteOutputControl") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerEnableRemoteStatusReporting") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("DiallerEnableRemoteEventReporting") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("DiallerEnableRemoteCallBack") Then bByteSetting = bByteSetting Or 128
                bDataOut(11) = bByteSetting

                'Phone numbers
                'Primary Phone No
                sValue = CStr(drZenritroCode("DiallerPrimaryPhoneNo"))
                ' Each phone number block is 9 bytes: a length byte holding the string's character
                ' count, then the digits from the next byte up to the following block, with 16
                ' passed as the limit. A string longer than 255 characters makes CByte throw.
                bDataOut(110) = CByte(sValue.Length)
                DataConversion.PlacePhoneNoInMessage(bDataOut, 111, sValue, 16)
                'Secondary Phone No
                sValue = CStr(drZenritroCode("DiallerSecondaryPhoneNo"))
                bDataOut(119) = CByte(sValue.Length)
                DataConversion.PlacePhoneNoInMessage(bDataOut, 120, sValue, 16)

                'Test Calls Phone No
                sValue = CStr(drZenritroCode("DiallerTestCallsPhoneNo"))
                bDataOut(128) = CByte(sValue.Length)
                DataConversion.PlacePhoneNoInMessage(bDataOut, 129, sValue, 16)

                'Call Back Phone No
                sValue = CStr(drZenritroCode("DiallerCallBackPhoneNo"))
                bDataOut(137) = CByte(sValue.Length) 'Call back number length

                ' The blocks start at 110, 119, 128, 137 and 146, so the follow-me block ends at
                ' 154, just before the account numbers.
                DataConversion.PlacePhoneNoInMessage(bDataOut, 138, sValue, 16)

                'Follow Me Phone No
                sValue = CStr(drZenritroCode("DiallerFollowMePhoneNo"))
                bDataOut(146) = CByte(sValue.Length)
                DataConversion.PlacePhoneNoInMessage(bDataOut, 147, sValue, 16)

                'Account Numbers
                DataConversion.PlaceStringInMessage(bDataOut, 155, CStr(drZenritroCode("DiallerAccountNumber1")), 4)
                ' Each account number takes two bytes, at 155 and 157, with 4 as the length, the
                ' same form used for the zone ID codes.
                DataConversion.PlaceStringInMessage(bDataOut, 157, CStr(drZenritroCode("DiallerAccountNumber2")), 4)

                'Phone report filter - Misc
                bByteSetting = 0

                'Alarm
                If drZenritroCode("DiallerMiscAlarmRadioTamper") Then bByteSetting = bByteSetting Or 1
                ' Byte 161 collects the first misc alarm filter, using bits 1 to 64.
                If drZenritroCode("DiallerMiscAlarmRadioPanic") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerMiscAlarmRadioBattery") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerMiscAlarmSupervisionFail") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerMiscAlarmPanelBattery") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerMiscAlarmMainsFail") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("DiallerMiscAlarmCBusFail") Then bByteSetting = bByteSetting Or 64
                bDataOut(161) = bByteSetting

                ' The second misc alarm filter goes to byte 162 and uses all eight bits.
                bByteSetting = 0

                If drZenritroCode("DiallerMiscAlarmDuress") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerMiscAlarmMedical") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerMiscAlarmPanic") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerMiscAlarmFire") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerMiscAlarmPanelTamper") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerMiscAlarmExitTamper") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("DiallerMiscAlarmKpadTamper") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("DiallerMiscAlarmInstall") Then bByteSetting = bByteSetting Or 128
                bDataOut(162) = bByteSetting

                'Restore
                bByteSetting = 0

                ' The restore filters follow the alarm filters bit for bit and go to bytes 165 and
                ' 166. The first restore byte stops at bit 32.
                If drZenritroCode("DiallerMiscRestoreRadioTamper") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerMiscRestoreRadioPanic") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerMiscRestoreRadioBattery") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerMiscRestoreSupervisionFail") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerMiscRestorePanelBattery") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerMiscRestoreMainsFail") Then bByteSetting = bByteSetting Or 32
                bDataOut(165) = bByteSetting

                bByteSetting = 0

                If drZenritroCode("DiallerMiscRestoreDuress") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("DiallerMiscRestoreMedical") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("DiallerMiscRestorePanic") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("DiallerMiscRestoreFire") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("DiallerMiscRestorePanelTamper") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("DiallerMiscRestoreExitTamper") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("DiallerMiscRestoreKpadTamper") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("DiallerMiscRestoreInstall") Then bByteSetting = bByteSetting Or 128
                ' After this byte, the test call interval, the required rings and the time to the
                ' next test call are copied as single bytes to 171, 172 and 531. Each value must
                ' be 0 to 255.
                bDataOut(166) = bByteSetting

                'Extra
                'Test call interval
                bDataOut(171) = CByte(drZenritroCode("DiallerTestCallInterval"))

                'Number of rings to account for
                bDataOut(172) = CByte(drZenritroCode("DiallerRequiredRings"))

                'Time between this call and next test call
                bDataOut(531) = CByte(drZenritroCode("DiallerTimeBeforeNextTestCall"))

            Else
                Return Nothing
            End If

            '----------------------------------------------------------------
            '	Access Control
            '----------------------------------------------------------------

            sSQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & sCustomerID

            ' The access control row fills bytes 17 to 21, the reader output timers at 191, 199
            ' and 207, and the door zone bytes 208 to 210.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                drZenritroCode = dtTable2.Rows.Item(0)

                'Access Control options 1
                bByteSetting = 0
                If drZenritroCode("AccessUseReaderAddresses") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessArmDoubleRead") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessArmSingleReadPushbutton") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessDisarm") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AccessReader1RequestToExit") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AccessReader2RequestToExit") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AccessReader3RequestToExit") Then bByteSetting = bByteSetting Or 64
                ' Bit 128 is considered only when Globals.cCustomer.Version is 11 or more. The
                ' version comes from that global, not from CustomerProductDetails; below 11 the
                ' bit stays clear whatever the column holds.
                If Globals.cCustomer.Version >= 11 Then If drZenritroCode("AccessReaderEnableStrobe") Then bByteSetting = bByteSetting Or 128
                bDataOut(17) = bByteSetting

                'Access Control options 2
                bByteSetting = 0
                ' Byte 18 uses bits 1, 2 and 16.
                If drZenritroCode("AccessLatchOrZoneFollow") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessDoorOutputExpanderZone") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessDoorFlashKeypad") Then bByteSetting = bByteSetting Or 16
                bDataOut(18) = bByteSetting

                'Access Options 3
                bByteSetting = 0
                ' Bytes 19 to 21 give each reader a four-bit mask of the auxiliary outputs it
                ' drives, from output 1 in bit 1 to output 4 in bit 8.
                If drZenritroCode("AccessReader1OutputAux1") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessReader1OutputAux2") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessReader1OutputAux3") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessReader1OutputAux4") Then bByteSetting = bByteSetting Or 8
                bDataOut(19) = bByteSetting

                'Access Options 4
                bByteSetting = 0
                If drZenritroCode("AccessReader2OutputAux1") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessReader2OutputAux2") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessReader2OutputAux3") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessReader2OutputAux4") Then bByteSetting = bByteSetting Or 8
                bDataOut(20) = bByteSetting

                'Access Options 5
                bByteSetting = 0
                If drZenritroCode("AccessReader3OutputAux1") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessReader3OutputAux2") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessReader3OutputAux3") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessReader3OutputAux4") Then bByteSetting = bByteSetting Or 8
                bDataOut(21) = bByteSetting

                'Access Control Read Output Timer
                bDataOut(191) = CByte(drZenritroCode("AccessReader1OutputTimer"))
                ' Each timer sits in the byte right after that reader's 7-byte user enable table.
                bDataOut(199) = CByte(drZenritroCode("AccessReader2OutputTimer"))
                bDataOut(207) = CByte(drZenritroCode("AccessReader3OutputTimer"))

                'Access Door Zone
                bByteSetting = 0
                ' The door zone flags use the same pairing as the zone section: byte 208 holds
                ' zones 9 to 16 and byte 209 holds zones 1 to 8.
                If drZenritroCode("AccessDoorZone9") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessDoorZone10") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessDoorZone11") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessDoorZone12") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AccessDoorZone13") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AccessDoorZone14") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AccessDoorZone15") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AccessDoorZone16") Then bByteSetting = bByteSetting Or 128
                bDataOut(208) = bByteSetting

                'Access Door Zone
                bByteSetting = 0
                If drZenritroCode("AccessDoorZone1") Then bByteSetting = bByteSetting Or 1
                If drZenritroCode("AccessDoorZone2") Then bByteSetting = bByteSetting Or 2
                If drZenritroCode("AccessDoorZone3") Then bByteSetting = bByteSetting Or 4
                If drZenritroCode("AccessDoorZone4") Then bByteSetting = bByteSetting Or 8
                If drZenritroCode("AccessDoorZone5") Then bByteSetting = bByteSetting Or 16
                If drZenritroCode("AccessDoorZone6") Then bByteSetting = bByteSetting Or 32
                If drZenritroCode("AccessDoorZone7") Then bByteSetting = bByteSetting Or 64
                If drZenritroCode("AccessDoorZone8") Then bByteSetting = bByteSetting Or 128
                bDataOut(209) = bByteSetting

                ' The door-left-open time is a single byte, so it must be 0 to 255.
                bDataOut(210) = CByte(drZenritroCode("AccessDoorLeftOpenTime"))

            Else
                Return Nothing
            End If

            '----------------------------------------------------------------
            '	CBus
            '----------------------------------------------------------------

            sSQL = "SELECT * from tblD16CBus WHERE CustomerID = " & sCustomerID

            ' Index for the 16 CBus output control columns, named CBusOutputControl1 to
            ' CBusOutputControl16.
            Dim ctrlIndex As Integer

            ' The CBus row supplies the enable flag in byte 26, the output control strings and the
            ' group addresses at 527 to 530.
            If clsDatabase.FillDataTable(dtTable2, sSQL) = True Then
                drZenritroCode = dtTable2.Rows.Item(0)

                'Output Control Enable Flag
                bByteSetting = 0
                ' Byte 26 carries only the enable bit.
                If drZenritroCode("CBusEnable") Then bByteSetting = bByteSetting Or 1
                bDataOut(26) = bByteSetting

                'Output Control Settings
                For ctrlIndex = 1 To 16
                    ' Each control gets 6 bytes starting at 431, with 12 and 14 passed to the
                    ' helper. Control 16 therefore occupies bytes 521 to 526, and the addresses
                    ' follow at 527.
                    DataConversion.PlaceStringInMessage(bDataOut, 431 + ((ctrlIndex - 1) * 6), CStr(drZenritroCode("CBusOutputControl" & ctrlIndex.ToString)), 12, 14)
                Next

                ' The application and group addresses are single bytes, so a value above 255
                ' throws into the Catch block.
                bDataOut(527) = CByte(drZenritroCode("CBusARMApplicationAddress"))
                bDataOut(528) = CByte(drZenritroCode("CBusARMArea1GroupAddress"))
                bDataOut(529) = CByte(drZenritroCode("CBusARMArea2GroupAddress"))
                bDataOut(530) = CByte(drZenritroCode("CBusARMAreas1_2GroupAddress"))

            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' The error is shown to the user here and not passed on, so callers see only a Nothing
            ' result.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        ' This line is reached only when all seven queries succeeded and no exception occurred.
        Return bDataOut

    End Function

End Class
