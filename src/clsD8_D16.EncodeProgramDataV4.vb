' Builds a 249-byte programming image for a D8 or D16 panel from four tables keyed by the
' customer's ID. The tables are read in a fixed order: general alarm settings, then users, then
' zones, then dialler settings. Boolean columns become single bits placed in bytes at fixed
' offsets, and numeric columns are copied as single bytes. Codes, phone numbers and other strings
' are handed to PlaceStringInMessage, PlaceUserCodeInMessage and PlacePhoneNoInMessage with a
' start index and a length. Per-user and per-zone bits are split over byte pairs: one byte for
' numbers 1 to 8 and the other for 9 to 16. A failed fill returns Nothing straight away, and any
' exception shows a message box and returns Nothing, so the caller gets either the finished array
' or Nothing.
Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "General Variables"

#Region "Constants"

#End Region


#End Region

#Region "Set / Get Functions"


#End Region

#Region "Encoding Functions"


    ''' <summary>
    ''' CustomerProductDetails supplies two things: the customer ID used in every query, and the
    ''' ProductModel that decides whether byte 15 and zones 9 to 16 are encoded. Bytes that no step
    ''' below writes, such as 16 to 24, keep the zero value they get from the ReDim.
    ''' </summary>
    Private Function EncodeProgramDataV4(ByVal CustomerProductDetails As clsCustomer) As Byte()

        Dim cmdText As String
        ' The same DataTable is passed to all four FillDataTable calls in turn, and the rows are
        ' read right after each call.
        Dim datTable As New DataTable
        Dim datRow1 As DataRow
        Dim i As Integer
        Dim k As Integer
        ' tByte collects one flag byte at a time and is reset to 0 before each new byte is built.
        Dim tByte As Byte
        Dim MyCustomerID As String
        Dim tempArray() As Byte

        ' The ID is concatenated straight into the text of each query, so what goes into the WHERE
        ' clause is the string form of CustomerID.
        MyCustomerID = CustomerProductDetails.CustomerID.ToString
        ' An upper bound of 248 gives 249 bytes, indices 0 to 248, all starting at zero. The later
        ' "+= k" steps rely on that zero start, so that adding a bit value works like setting the
        ' bit.
        ReDim tempArray(248)

        Try

            ' Get the general details first

            cmdText = "SELECT * from tblD8_D16 WHERE CustomerID = " + MyCustomerID
            ' If FillDataTable returns False, the method returns Nothing. Only the first row is
            ' read; an empty result makes Rows(0) throw, and the Catch turns that into a message
            ' box and Nothing.
            If clsDatabase.FillDataTable(datTable, cmdText) = True Then
                datRow1 = datTable.Rows(0)
                ' *************** General Page, Alarm Bytes
                ' Byte 0
                tByte = 0
                ' Each general byte is built from boolean columns, from bit 0 (value 1) up to bit
                ' 7 (value 128). A DBNull in any of these columns makes CBool throw, which aborts
                ' the whole encode through the Catch.
                If CBool(datRow1("AlarmEntryBeeps")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmKeyswitchMonitorDisarm")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmKeyswitchArmDisarm")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmTamperLockout")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmDuressReset")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmAutoExclude")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmDisableDisplay")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmSetExitWait")) = True Then
                    tByte = tByte Or 128
                End If
                ' The general table fills bytes 0 to 4 and 12 to 15. Bytes 5 to 11 are left for
                ' the dialler table, which is read last.
                tempArray(0) = tByte

                ' Byte 1
                tByte = 0
                ' Byte 1 pairs four Tamper outputs in bits 0 to 3 with the matching four Panic
                ' outputs in bits 4 to 7.
                If CBool(datRow1("AlarmTamperReset")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmTamperStrobe")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmTamperSonalert")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmTamperSiren")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmPanicReset")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmPanicStrobe")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmPanicSonalert")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmPanicSiren")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(1) = tByte

                ' Byte 2
                tByte = 0
                ' Byte 2 holds six shortcut enables plus two further flags in bits 6 and 7.
                If CBool(datRow1("AlarmShortcutViewMemory")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmShortcutZoneExclude")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmShortcutMonitor")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmShortcutPanic")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmShortcutArea1Arm")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmShortcutArea2Arm")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmSirenAutoExclude")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmExitDelayFactor")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(2) = tByte

                ' Byte 3
                tByte = 0
                ' Byte 3 follows the same Reset, Strobe, Sonalert, Siren order as byte 1: Monitor
                ' in bits 0 to 3, Day in bits 4 to 7.
                If CBool(datRow1("AlarmMonitorReset")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmMonitorStrobe")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmMonitorSonalert")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmMonitorSiren")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmDayReset")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmDayStrobe")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmDaySonalert")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmDaySiren")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(3) = tByte

                ' Byte 4
                tByte = 0
                ' Byte 4 completes the first run of general flag bytes. The next general byte
                ' written is 12.
                If CBool(datRow1("AlarmMonitor2Second")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmDay2Second")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmPreMonitor")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmArmDisarmChirp")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("Alarm50Hz")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmDoubleKeyPanic")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmShortcutFire")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmShortcutMedical")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(4) = tByte

                ' Byte 12
                tByte = 0
                ' Byte 12 holds six flags in bits 0 to 5. It leaves bits 6 and 7 to the
                ' supervisory rate, which is added just below.
                If CBool(datRow1("AlarmSupervisionReset")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmSupervisionStrobe")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmSupervisionSonalert")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmSupervisionSiren")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("Aux1Supervision")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("Aux2Supervision")) = True Then
                    tByte = tByte Or 32
                End If
                ' We can just add these two together as there will be no carryover
                tByte = tByte + CByte(datRow1("AlarmSupervisoryRate"))
                ' The rate is added rather than OR-ed, so the result matches an OR only when the
                ' rate uses none of bits 0 to 5, that is 0, 64, 128 or 192. For example, flags
                ' worth 5 plus a rate of 64 store 69.
                tempArray(12) = tByte

                ' Byte 13
                tByte = 0
                ' Byte 13 mixes zone-wiring options with the Aux1 radio panic mode bits (toggle
                ' value 4, pulse value 8).
                If CBool(datRow1("AlarmZoneSplit")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("Alarm3k3Resistor")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("Aux1RadioPanicButtonToggle")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("Aux1RadioPanicButtonPulse")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmArmUnsealWarning")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("Alarm24HourZoneFireSiren")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("AlarmRadioAuxTogglesAux1")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("AlarmQuietChirps")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(13) = tByte

                ' Byte 14
                tByte = 0
                ' Byte 14 holds the Aux2 radio button mode in its top two bits, mirroring the Aux1
                ' pair in byte 13.
                If CBool(datRow1("AlarmPulseArea1Output")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("AlarmPulseArea2Output")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("AlarmQuietMonitorSiren")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("AlarmArm6Beeps")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("AlarmRadioKeyMonitor")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("AlarmDisableMainsFail")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("Aux2RadioAuxButtonToggle")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("Aux2RadioAuxButtonPulse")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(14) = tByte

                ' Byte 15 is for d16 only
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' Only the D16 writes byte 15, using four flags in bits 0 to 3. For every
                    ' other model the byte stays zero from the ReDim.
                    tByte = 0
                    If CBool(datRow1("AlarmOutputExpansion")) = True Then
                        tByte = tByte Or 1
                    End If
                    If CBool(datRow1("AlarmAlternateFormat")) = True Then
                        tByte = tByte Or 2
                    End If
                    If CBool(datRow1("AlarmDayXpander")) = True Then
                        tByte = tByte Or 4
                    End If
                    If CBool(datRow1("AlarmExcludeXpander")) = True Then
                        tByte = tByte Or 8
                    End If
                    tempArray(15) = tByte
                End If

                ' ***************** Times Page
                tempArray(27) = CByte(datRow1("AlarmEntryDelayTime1"))
                ' Byte 27 just above, plus 28 to 30, take the two entry delays, the exit delay and
                ' the reset time. Each value goes through CByte, so a value below 0 or above 255
                ' throws and ends in the Catch.
                tempArray(28) = CByte(datRow1("AlarmEntryDelayTime2"))
                tempArray(29) = CByte(datRow1("AlarmAreaExitDelay"))
                tempArray(30) = CByte(datRow1("AlarmResetTime"))
                ' The supervisory time sits on its own at byte 155, between the zone
                ' supervisory-report pair 153/154 and the expander-follower pair 156/157.
                tempArray(155) = CByte(datRow1("AlarmSupervisoryTime"))
                ' The password is placed from index 243 with 6 as its length argument. This comes
                ' after the user arm-only bytes 240 and 241 and before dialler byte 247.
                PlaceStringInMessage(tempArray, 243, CStr(datRow1("AlarmPassword")), 6)

            Else
                ' Error has occured
                Return Nothing
            End If

            ' Get the User Details
            cmdText = "SELECT * from " + "tblD8_D16Users" + " WHERE " + "CustomerID" + " = " + MyCustomerID
            ' The user query fails the same way as the general one: False returns Nothing before
            ' any user bits are written.
            If clsDatabase.FillDataTable(datTable, cmdText) = True Then
                ' Loop for each record
                For i = 1 To 99
                    ' The loop handles users 1 to 15, then user 99. When i reaches 16 it is set to
                    ' 99, that pass handles the last user, and Next moves i to 100, which ends the
                    ' loop. So there are exactly 16 passes, and user 99 only gets its code placed
                    ' at index 150.
                    If i > 15 Then i = 99
                    ' Select finds the row whose UserNumber matches. If any of users 1 to 15 or 99
                    ' is missing, indexing the empty result with (0) throws, and the Catch returns
                    ' Nothing.
                    datRow1 = datTable.Select("UserNumber = " + CStr(i))(0)
                    ' k is the user's bit within its byte, because (i - 1) And 7 maps users 9 to
                    ' 15 back onto bits 0 to 6. User 3 gives 2^2 = 4, and user 11 gives 2^(10 And
                    ' 7) = 4 as well. The power is a Double, converted to Integer when assigned.
                    k = 2 ^ ((i - 1) And 7)
                    ' Users 1 to 8 write to the lower byte of the radio key and area pairs (25,
                    ' 65, 67). For arm-only they write to 241, the higher byte of the 240/241
                    ' pair.
                    If i <= 8 Then
                        ' All users but 16 are multiped by k
                        If CBool(datRow1("UserRadioKey")) = True Then
                            ' Each user adds a different power of two to a byte that starts at
                            ' zero. So the sum equals the bitwise OR, and eight users reach at
                            ' most 255.
                            tempArray(25) += k
                        End If
                        If CBool(datRow1("UserArea1")) = True Then
                            tempArray(65) += k
                        End If
                        If CBool(datRow1("UserArea2")) = True Then
                            tempArray(67) += k
                        End If
                        ' User codes sit in slots three bytes apart starting at 193, with 6 as the
                        ' length argument. User 1 is at 193, user 8 at 214, and user 15 at 235,
                        ' which ends right before zone-type bytes 238 and 239.
                        PlaceUserCodeInMessage(tempArray, 193 + ((i - 1) * 3), CStr(datRow1("UserCode")), 6)
                        If CBool(datRow1("UserArmOnly")) = True Then
                            tempArray(241) += k
                        End If

                    ElseIf i <= 15 Then
                        ' All users but 16 are multiped by k
                        If CBool(datRow1("UserRadioKey")) = True Then
                            ' Users 9 to 15 use the other byte of each pair: 26, 66, 68 and 240.
                            ' Only bits 0 to 6 of these bytes can be set, because the loop jumps
                            ' from user 15 to 99.
                            tempArray(26) += k
                        End If
                        If CBool(datRow1("UserArea1")) = True Then
                            tempArray(66) += k
                        End If
                        If CBool(datRow1("UserArea2")) = True Then
                            tempArray(68) += k
                        End If
                        PlaceUserCodeInMessage(tempArray, 193 + ((i - 1) * 3), CStr(datRow1("UserCode")), 6)
                        If CBool(datRow1("UserArmOnly")) = True Then
                            tempArray(240) += k
                        End If
                    Else
                        ' The last user only has a user and not the several options
                        PlaceUserCodeInMessage(tempArray, 150, CStr(datRow1("UserCode")), 6)

                    End If

                Next

            Else
                ' Error has occured
                Return Nothing
            End If

            ' The zone query follows the user query and fails the same way, by returning Nothing.
            cmdText = "SELECT * from " + "tblD8_D16Zones" + " WHERE " + "CustomerID" + " = " + MyCustomerID
            If clsDatabase.FillDataTable(datTable, cmdText) = True Then
                ' Ok, loop for each of the 16 records
                Dim MaxZones As Integer

                ' IIf returns an Object, so CInt is needed to convert it. Any model other than D16
                ' encodes only zones 1 to 8.
                MaxZones = CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8))
                For i = 1 To MaxZones

                    ' A missing zone row among 1 to MaxZones throws on the (0) index and ends in
                    ' the Catch.
                    datRow1 = datTable.Select("ZoneNumber = " + CStr(i))(0)
                    ' Zones use the same bit scheme as users: zone 1 gives 1, zone 8 gives 128,
                    ' zone 9 wraps back to 1 and zone 16 gives 128.
                    k = 2 ^ ((i - 1) And 7)
                    ' In zone pairs, zones 1 to 8 take the higher index and zones 9 to 16 the
                    ' lower one (two-trigger 50 and 49, area 1 62 and 61). This is the reverse of
                    ' the radio key and area pairs that users write.
                    If i <= 8 Then
                        ' All zones between 1 and 8
                        tByte = CByte(datRow1("ZoneVibrationSensitivityValue"))
                        ' The sensitivity value v chooses which pair receives the zone's bit,
                        ' starting at 32 + 2v for zones 1 to 8. So v = 0 goes to 32 and v = 2 goes
                        ' to 36; the bytes for other values are left alone.
                        tempArray(32 + (tByte * 2)) += CByte(k)
                        If CBool(datRow1("ZoneTwoTrigger")) = True Then
                            tempArray(50) += CByte(k)
                        End If
                        tByte = CByte(datRow1("ZoneEntryDelayType"))
                        ' Entry delay type t works the same way, from 52 + 2t: type 0 goes to 52
                        ' and type 3 to 58. For example, zone 3 with type 1 adds 4 to byte 54.
                        tempArray(52 + (tByte * 2)) += CByte(k)
                        If CBool(datRow1("ZoneLockout")) = True Then
                            tempArray(60) += CByte(k)
                        End If
                        If CBool(datRow1("ZoneOperateArea1")) = True Then
                            ' Zone area bytes 61 to 64 sit directly before the user area bytes 65
                            ' to 68 filled by the user loop.
                            tempArray(62) += k
                        End If
                        If CBool(datRow1("ZoneOperateArea2")) = True Then
                            tempArray(64) += k
                        End If
                        If CBool(datRow1("ZoneOperateMonitor")) = True Then
                            tempArray(70) += k
                        End If
                        If CBool(datRow1("ZoneOperate24Hours")) = True Then
                            tempArray(72) += k
                        End If
                        If CBool(datRow1("ZoneOperateDay")) = True Then
                            tempArray(74) += k
                        End If
                        ' Output bytes 75 to 86 run in Reset, Strobe, Sonalert, Siren, Aux1, Aux2
                        ' order, two bytes per output. They end just before the first phone number
                        ' length at 87.
                        If CBool(datRow1("ZoneOutputReset")) = True Then
                            tempArray(76) += k
                        End If
                        If CBool(datRow1("ZoneOutputStrobe")) = True Then
                            tempArray(78) += k
                        End If
                        If CBool(datRow1("ZoneOutputSonalert")) = True Then
                            tempArray(80) += k
                        End If
                        If CBool(datRow1("ZoneOutputSiren")) = True Then
                            tempArray(82) += k
                        End If
                        If CBool(datRow1("ZoneOutputAuxilary1")) = True Then
                            tempArray(84) += k
                        End If
                        If CBool(datRow1("ZoneOutputAuxilary2")) = True Then
                            tempArray(86) += k
                        End If
                        ' The zone report bytes 136/137, 140/141, 144/145 and 146/147 interleave
                        ' with the dialler misc bytes 138/139 and 142/143, which are written later
                        ' from the dialler table.
                        If CBool(datRow1("ZoneReportAlarm")) = True Then
                            tempArray(137) += k
                        End If
                        If CBool(datRow1("ZoneReportRestore")) = True Then
                            tempArray(141) += k
                        End If
                        If CBool(datRow1("ZoneReportMultiple")) = True Then
                            tempArray(145) += k
                        End If
                        If CBool(datRow1("ZoneReportToClient2")) = True Then
                            tempArray(147) += k
                        End If
                        If CBool(datRow1("ZoneReportSupervisory")) = True Then
                            tempArray(154) += k
                        End If
                        If CBool(datRow1("ZoneXpandFollower")) = True Then
                            tempArray(157) += k
                        End If
                        If CBool(datRow1("ZoneXpandLatch")) = True Then
                            tempArray(159) += k
                        End If
                        ' The no-memory warning is encoded only for zones 1 to 8, in byte 160. The
                        ' zones 9 to 16 branch has no matching step.
                        If CBool(datRow1("ZoneNoMemoryWarning")) = True Then
                            tempArray(160) += k
                        End If
                        ' Only ZoneType 2 sets a bit. Any other type value leaves bytes 238 and
                        ' 239 unchanged for that zone.
                        If CByte(datRow1("ZoneType")) = 2 Then
                            tempArray(239) += k
                        End If
                    Else
                        ' All zones between 9 and 16
                        tByte = CByte(datRow1("ZoneVibrationSensitivityValue"))
                        ' For zones 9 to 16 the sensitivity base is one lower, 31 + 2v. So v = 0
                        ' goes to 31 and v = 2 to 35, always the lower byte of the pair chosen for
                        ' zones 1 to 8.
                        tempArray(31 + (tByte * 2)) += CByte(k)
                        If CBool(datRow1("ZoneTwoTrigger")) = True Then
                            tempArray(49) += CByte(k)
                        End If
                        tByte = CByte(datRow1("ZoneEntryDelayType"))
                        ' The entry delay type for zones 9 to 16 likewise uses 51 + 2t: type 1
                        ' goes to 53, paired with 54 for zones 1 to 8.
                        tempArray(51 + (tByte * 2)) += CByte(k)
                        If CBool(datRow1("ZoneLockout")) = True Then
                            tempArray(59) += CByte(k)
                        End If
                        If CBool(datRow1("ZoneOperateArea1")) = True Then
                            tempArray(61) += k
                        End If
                        If CBool(datRow1("ZoneOperateArea2")) = True Then
                            tempArray(63) += k
                        End If
                        If CBool(datRow1("ZoneOperateMonitor")) = True Then
                            tempArray(69) += k
                        End If
                        If CBool(datRow1("ZoneOperate24Hours")) = True Then
                            tempArray(71) += k
                        End If
                        If CBool(datRow1("ZoneOperateDay")) = True Then
                            tempArray(73) += k
                        End If
                        If CBool(datRow1("ZoneOutputReset")) = True Then
                            tempArray(75) += k
                        End If
                        If CBool(datRow1("ZoneOutputStrobe")) = True Then
                            tempArray(77) += k
                        End If
                        If CBool(datRow1("ZoneOutputSonalert")) = True Then
                            tempArray(79) += k
                        End If
                        If CBool(datRow1("ZoneOutputSiren")) = True Then
                            tempArray(81) += k
                        End If
                        If CBool(datRow1("ZoneOutputAuxilary1")) = True Then
                            tempArray(83) += k
                        End If
                        If CBool(datRow1("ZoneOutputAuxilary2")) = True Then
                            tempArray(85) += k
                        End If
                        If CBool(datRow1("ZoneReportAlarm")) = True Then
                            tempArray(136) += k
                        End If
                        If CBool(datRow1("ZoneReportRestore")) = True Then
                            tempArray(140) += k
                        End If
                        If CBool(datRow1("ZoneReportMultiple")) = True Then
                            tempArray(144) += k
                        End If
                        If CBool(datRow1("ZoneReportToClient2")) = True Then
                            tempArray(146) += k
                        End If
                        If CBool(datRow1("ZoneReportSupervisory")) = True Then
                            tempArray(153) += k
                        End If
                        If CBool(datRow1("ZoneXpandFollower")) = True Then
                            tempArray(156) += k
                        End If
                        If CBool(datRow1("ZoneXpandLatch")) = True Then
                            tempArray(158) += k
                        End If
                        If CByte(datRow1("ZoneType")) = 2 Then
                            tempArray(238) += k
                        End If

                    End If
                    ' Zone ID codes go in two-byte slots starting at 161, with 4 as the length
                    ' argument. Zone 1 is at 161, zone 8 at 175, and zone 16 at 191 to 192, right
                    ' before the first user code slot at 193.
                    PlaceStringInMessage(tempArray, 161 + ((i - 1) * 2), CStr(datRow1("ZoneIdCode")), 4)
                Next

                ' For D8Version4, the slots for zones 9 to 16 that the loop skipped get "FFFF"
                ' instead of staying zero. Models that are neither D16 nor D8Version4 keep zeros
                ' there.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4 Then
                    For i = 9 To 16
                        PlaceStringInMessage(tempArray, 161 + ((i - 1) * 2), "FFFF", 4)
                    Next

                End If


            Else
                ' Error has occured
                Return Nothing
            End If


            ' Now get the dialler information
            cmdText = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & MyCustomerID

            ' The dialler table is read last, and only its first row is used. An empty result
            ' throws on Rows(0) and ends in the Catch.
            If clsDatabase.FillDataTable(datTable, cmdText) = True Then
                datRow1 = datTable.Rows(0)
                ' *************** Communications Page, Alarm Bytes.
                ' Bytes 5 to 7
                tempArray(5) = CByte(datRow1("DiallerZoneRestoral"))
                ' Bytes 5 to 7 take the zone restoral, dialling method and reporting format as
                ' plain byte values, not bit flags.
                tempArray(6) = CByte(datRow1("DiallerDiallingMethod"))
                tempArray(7) = CByte(datRow1("DiallerReportingFormat"))

                ' Byte 8
                tByte = 0
                ' Byte 8 uses bits with values 1, 2 and 8; the bit with value 4 is always left
                ' clear.
                If CBool(datRow1("DiallerDialAlternativeNumber")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerDialWithDialTone")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerDial4Attempts")) = True Then
                    tByte = tByte Or 8
                End If
                tempArray(8) = tByte

                ' Byte 9
                tByte = 0
                ' Byte 9 holds reporting options and the two kiss-off indications in all eight
                ' bits.
                If CBool(datRow1("DiallerReportArea1OpenClose")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerReportArea2OpenClose")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("Dialler2secSirenOnKissoff")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("Dialler2secStrobeOnKissoff")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerReportForcedOpening")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerReportDelayClosing")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("DiallerReportManualExclude")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("DiallerReportAutoExclude")) = True Then
                    tByte = tByte Or 128
                End If
                tempArray(9) = tByte

                ' Byte 10
                tByte = 0
                ' Byte 10 uses bits 0 to 6; bit 7 (value 128) is always left clear.
                If CBool(datRow1("DiallerTestCallEnabled")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerReportDelayedMainsFail")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerListenIn")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerEnableSwingerShutdown")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerEnableLineFaultMonitor")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerEnableLineFailAux2")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("DiallerTestReportClock")) = True Then
                    tByte = tByte Or 64
                End If

                tempArray(10) = tByte

                ' Byte 11
                tByte = 0
                ' Byte 11 skips the bit with value 2, so remote upload is 1 and the other remote
                ' options run from 4 to 128.
                If CBool(datRow1("DiallerEnableRemoteUDload")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerEnableRemoteArming")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerEnableRemoteDisarming")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerEnableRemoteOutputControl")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerEnableRemoteStatusReporting")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("DiallerEnableRemoteEventReporting")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("DiallerEnableRemoteCallBack")) = True Then
                    tByte = tByte Or 128
                End If

                tempArray(11) = tByte

                ' ***************** Phone Numbers Page
                Dim PhoneNo As String
                ' Each phone number block starts with a length byte, and the digits are placed
                ' from the next index with 16 as the length argument. The blocks start nine bytes
                ' apart (87, 96, 105, 114, 123), so the follow-me number's data starts at 124.
                ' CByte on the length throws for strings longer than 255 characters.
                PhoneNo = CStr(datRow1("DiallerPrimaryPhoneNo"))
                tempArray(87) = CByte(PhoneNo.Length)
                PlacePhoneNoInMessage(tempArray, 88, PhoneNo, 16)

                PhoneNo = CStr(datRow1("DiallerSecondaryPhoneNo"))
                tempArray(96) = CByte(PhoneNo.Length)
                PlacePhoneNoInMessage(tempArray, 97, PhoneNo, 16)

                PhoneNo = CStr(datRow1("DiallerTestCallsPhoneNo"))
                tempArray(105) = CByte(PhoneNo.Length)
                PlacePhoneNoInMessage(tempArray, 106, PhoneNo, 16)

                PhoneNo = CStr(datRow1("DiallerCallBackPhoneNo"))
                tempArray(114) = CByte(PhoneNo.Length)
                PlacePhoneNoInMessage(tempArray, 115, PhoneNo, 16)

                PhoneNo = CStr(datRow1("DiallerFollowMePhoneNo"))
                tempArray(123) = CByte(PhoneNo.Length)
                PlacePhoneNoInMessage(tempArray, 124, PhoneNo, 16)

                ' The two account numbers take two-byte slots at 132 and 134, right after the last
                ' phone block. Like the zone ID slots, they use 4 as the length argument.
                PlaceStringInMessage(tempArray, 132, CStr(datRow1("DiallerAccountNumber1")), 4)
                PlaceStringInMessage(tempArray, 134, CStr(datRow1("DiallerAccountNumber2")), 4)

                ' Byte 138
                tByte = 0
                ' Byte 138 holds the misc alarm events in bits 0 to 5. It sits between zone
                ' report-alarm byte 137 and misc byte 139.
                If CBool(datRow1("DiallerMiscAlarmRadioTamper")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerMiscAlarmRadioPanic")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerMiscAlarmRadioBattery")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerMiscAlarmSupervisionFail")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerMiscAlarmPanelBattery")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerMiscAlarmMainsFail")) = True Then
                    tByte = tByte Or 32
                End If

                tempArray(138) = tByte

                ' Byte 139
                tByte = 0
                ' Byte 139 uses all eight bits for the remaining misc alarm events. Byte 143
                ' mirrors it for restores, in the same bit order.
                If CBool(datRow1("DiallerMiscAlarmDuress")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerMiscAlarmMedical")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerMiscAlarmPanic")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerMiscAlarmFire")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerMiscAlarmPanelTamper")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerMiscAlarmExitTamper")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("DiallerMiscAlarmKpadTamper")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("DiallerMiscAlarmInstall")) = True Then
                    tByte = tByte Or 128
                End If

                tempArray(139) = tByte

                ' Byte 142
                tByte = 0
                ' Byte 142 mirrors byte 138 for restores, in the same bit order. It comes right
                ' after the zone report-restore pair 140/141.
                If CBool(datRow1("DiallerMiscRestoreRadioTamper")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerMiscRestoreRadioPanic")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerMiscRestoreRadioBattery")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerMiscRestoreSupervisionFail")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerMiscRestorePanelBattery")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerMiscRestoreMainsFail")) = True Then
                    tByte = tByte Or 32
                End If

                tempArray(142) = tByte

                ' Byte 143
                tByte = 0
                If CBool(datRow1("DiallerMiscRestoreDuress")) = True Then
                    tByte = tByte Or 1
                End If
                If CBool(datRow1("DiallerMiscRestoreMedical")) = True Then
                    tByte = tByte Or 2
                End If
                If CBool(datRow1("DiallerMiscRestorePanic")) = True Then
                    tByte = tByte Or 4
                End If
                If CBool(datRow1("DiallerMiscRestoreFire")) = True Then
                    tByte = tByte Or 8
                End If
                If CBool(datRow1("DiallerMiscRestorePanelTamper")) = True Then
                    tByte = tByte Or 16
                End If
                If CBool(datRow1("DiallerMiscRestoreExitTamper")) = True Then
                    tByte = tByte Or 32
                End If
                If CBool(datRow1("DiallerMiscRestoreKpadTamper")) = True Then
                    tByte = tByte Or 64
                End If
                If CBool(datRow1("DiallerMiscRestoreInstall")) = True Then
                    tByte = tByte Or 128
                End If

                tempArray(143) = tByte

                ' The test call interval and required rings fill 148 and 149. These sit between
                ' the client-2 pair 146/147 and the code of user 99 at 150.
                tempArray(148) = CByte(datRow1("DiallerTestCallInterval"))
                tempArray(149) = CByte(datRow1("DiallerRequiredRings"))

                ' The time before the next test call goes at 247, after the password slot that
                ' starts at 243.
                tempArray(247) = CByte(datRow1("DiallerTimeBeforeNextTestCall"))
            Else
                ' Error has occured
                Return Nothing
            End If


        Catch ex As Exception

            ' Any exception ends here: a missing row, a DBNull, a CByte overflow, or an error from
            ' the Place helper methods. The message appears in a modal box, and Nothing is
            ' returned, so no partly filled array reaches the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "General Error")
            Return Nothing
        End Try


        ' This is reached only after all four tables have filled and every step has run without an
        ' exception.
        Return tempArray


    End Function
#End Region


End Class
