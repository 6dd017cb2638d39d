' Packs a customer's panel programming into one fixed-layout byte array, reading four tables in
' turn: main alarm options, users, zones, then dialler settings. Each section writes only its own
' offsets into the shared proData buffer, so the order of the sections does not matter for the
' result; dialler values fill bytes 5 to 11, between alarm bytes written earlier. The helpers
' PlaceUserCodeInMessage, PlaceStringInMessage and PlacePhoneNoInMessage write multi-byte fields
' into that same buffer at the offset they are given. If FillDataTable returns False for any
' table, or any step throws, the caller gets Nothing rather than a half-built array.
Partial Class clsEco8x
    Implements ILorroTix

    Private Const LATEST_VERSION As Integer = 11
#Region "Encode Program Data V1"
    ''' <summary>
    ''' Returns the encoded buffer on success and Nothing on any failure. Failures include a False
    ''' from FillDataTable, a missing row, a DBNull or wrongly typed column, and a value too large
    ''' for a Byte. An exception also shows a message box before Nothing is returned.
    ''' </summary>
    Private Function EncodeProgramDataV1(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim strSQL As String
        Dim CustomerID As Integer
        Dim table As New DataTable
        Dim row As DataRow
        Dim ZoneMask As Integer
        Dim zoneIndex As Integer ' index for zone loops
        Dim userIndex As Integer ' index for user number loops
        Dim userMask As Integer
        Dim DataByte As Byte
        Dim PhoneNumber As String
        Dim CustomerIDString As String
        ' VB sizes this array by upper bound, so it holds PanelDataSize + 1 bytes, all starting at
        ' zero. The zone and user sections rely on that zero start, because they add mask bits
        ' with += rather than Or. Any offset this method never writes goes out as zero.
        Dim proData(PanelDataSize) As Byte

        CustomerID = CustomerProductDetails.CustomerID
        CustomerIDString = CustomerID.ToString

        Try
            'Programmer Data

            strSQL = "SELECT * from tblEco8 WHERE CustomerID = " & CustomerIDString
            ' Only the first row is used for the customer's main settings. If the query returns no
            ' rows, Rows(0) throws and the Catch turns that into a Nothing result.
            If clsDatabase.FillDataTable(table, strSQL) Then
                row = table.Rows(0)

                'Alarm Options 1
                DataByte = 0
                ' Each true column sets one bit in a byte that was reset to zero just above. For
                ' example, AlarmEntryBeeps and AlarmTamperLockout both true give &H1 Or &H8 =
                ' &H09. Bits with no column here, such as &H2, &H10 and &H80 in byte 0, stay
                ' clear.
                If CType(row("AlarmEntryBeeps"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmKeyswitchArmDisarm"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmTamperLockout"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("AlarmAutoExclude"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmDisableDisplay"), Boolean) Then DataByte = DataByte Or &H40
                proData(0) = DataByte

                'Alarm Options 2
                DataByte = 0
                If CType(row("AlarmTamperReset"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmTamperStrobe"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmTamperSonalert"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmTamperSiren"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("AlarmPanicReset"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("AlarmPanicStrobe"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmPanicSonalert"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("AlarmPanicSiren"), Boolean) Then DataByte = DataByte Or &H80
                proData(1) = DataByte

                'Alarm Options 3
                DataByte = 0
                If CType(row("AlarmShortcutViewMemory"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmShortcutZoneExclude"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmShortcutMonitor"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmSmokeOutputResetOnAux1"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("AlarmShortcutArea1Arm"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("AlarmShortcutArea2Arm"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmSirenAutoExclude"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("AlarmExitDelayFactor"), Boolean) Then DataByte = DataByte Or &H80
                proData(2) = DataByte

                'Alarm Options 4
                DataByte = 0
                If CType(row("AlarmMonitorReset"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmMonitorStrobe"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmMonitorSonalert"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmMonitorSiren"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("AlarmDayReset"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("AlarmDayStrobe"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmDaySonalert"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("AlarmDaySiren"), Boolean) Then DataByte = DataByte Or &H80
                proData(3) = DataByte

                'Alarm Options 5
                DataByte = 0
                If CType(row("AlarmMonitor2Second"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmDay2Second"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmChime"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmArmDisarmChirp"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("Alarm50Hz"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("AlarmDoubleKeyPanic"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmShortcutFire"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("AlarmShortcutMedical"), Boolean) Then DataByte = DataByte Or &H80
                proData(4) = DataByte

                'Alarm Options 13
                DataByte = 0
                ' The "Options 13" and "14" groups go to indexes 12 and 13, one below their
                ' labels, which matches the zero-based numbering used by groups 1 to 5 at indexes
                ' 0 to 4. Indexes 5 to 11 are left for the dialler section.
                If CType(row("Alarm3k3Resistor"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmQuietChirps"), Boolean) Then DataByte = DataByte Or &H80
                proData(12) = DataByte

                'Alarm Options 14
                DataByte = 0
                If CType(row("AlarmPulseArea1Output"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("AlarmPulseArea2Output"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("AlarmQuietMonitorSiren"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("AlarmRadioKeyMonitor"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("AlarmDisableMainsFail"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("AlarmMonitorArmChirps"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("AlarmMonitorArm4Button"), Boolean) Then DataByte = DataByte Or &H80
                proData(13) = DataByte

                'AUX Outputs 1
                DataByte = 0
                If CType(row("Aux1SmokeDetectorOutput"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("Aux1Area1Armed"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("Aux1RadioAuxButtonToggle"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("Aux1RadioAuxButtonPulse"), Boolean) Then DataByte = DataByte Or &H8
                proData(14) = DataByte

                'AUX Outputs 2
                DataByte = 0
                If CType(row("Aux2ZoneAlarm"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("Aux2Area2Armed"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("Aux2RadioPanicButtonToggle"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("Aux2RadioPanicButtonPulse"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("Aux2LineFail"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("Aux2FailToCommunicate"), Boolean) Then DataByte = DataByte Or &H20
                proData(15) = DataByte

                'Alarm times
                proData(35) = CType(row("AlarmEntryDelayTime"), Byte)
                proData(36) = CType(row("AlarmExitDelay"), Byte)
                proData(37) = CType(row("AlarmResetTime"), Byte)
            Else
                Return Nothing
            End If

            'Users data
            strSQL = "SELECT * from tblEco8Users WHERE CustomerID = " & CustomerIDString
            If clsDatabase.FillDataTable(table, strSQL) Then
                ' The body runs for users 1 to 15 and then once for user 99. When the counter
                ' reaches 16 it is set to 99, that pass handles user 99, and Next then steps past
                ' the upper bound and ends the loop.
                For userIndex = 1 To 99
                    If userIndex > 15 Then userIndex = 99
                    ' Looks the user up by number rather than by position in the table. If a
                    ' number has no row, indexing (0) on the empty result throws and the whole
                    ' encode returns Nothing.
                    row = table.Select("UserNumber = " & userIndex.ToString)(0)
                    ' Users 1 to 8 map to bits 1 through 128 of the first byte of a pair, and
                    ' users 9 to 15 map to bits 1 through 64 of the second byte. For user 10, (10
                    ' - 1) And 7 = 1 gives mask 2, and (10 - 1) \ 8 = 1 selects the second byte,
                    ' so UserArea1 would land in byte 71.
                    userMask = CInt(2 ^ ((userIndex - 1) And 7))
                    If userIndex <= 15 Then
                        ' Each permission occupies two consecutive bytes (33-34, 70-71, 72-73,
                        ' 234-235 and 236-237) holding one bit per user. Adding the mask gives the
                        ' same result as Or only because each bit is added once to a zeroed byte.
                        If CType(row("UserRadioKey"), Boolean) Then proData(33 + (userIndex - 1) \ 8) += CByte(userMask)
                        If CType(row("UserArea1"), Boolean) Then proData(70 + (userIndex - 1) \ 8) += CByte(userMask)
                        If CType(row("UserArea2"), Boolean) Then proData(72 + (userIndex - 1) \ 8) += CByte(userMask)
                        If CType(row("UserArmOnly"), Boolean) Then proData(234 + (userIndex - 1) \ 8) += CByte(userMask)
                        If CType(row("UserCodeOnlyArm"), Boolean) Then proData(236 + (userIndex - 1) \ 8) += CByte(userMask)
                        ' Each code takes a three-byte slot from offset 187, with 6 passed as the
                        ' length argument. User 1 starts at 187 and user 15 at 187 + 14 * 3 = 229.
                        PlaceUserCodeInMessage(proData, 187 + ((userIndex - 1) * 3), row("UserCode"), 6)
                    Else
                        ' User 99 has no permission bits and only its code is written, at fixed
                        ' offset 168. That slot lies between the test-call bytes 166 and 167 and
                        ' the zone names starting at 171.
                        PlaceUserCodeInMessage(proData, 168, row("UserCode"), 6)
                    End If
                Next
            Else
                Return Nothing
            End If

            'Zone Options Data
            strSQL = "SELECT * from tblEco8Zones WHERE CustomerID = " & CustomerIDString
            If clsDatabase.FillDataTable(table, strSQL) Then
                For zoneIndex = 1 To 8
                    ' Every zone from 1 to 8 must have a row. A missing zone number makes indexing
                    ' (0) on the empty result throw, and the method returns Nothing.
                    row = table.Select("ZoneNumber = " & zoneIndex.ToString)(0)
                    ' With eight zones, each flag fits in a single byte: zone 1 is bit &H1 and
                    ' zone 8 is bit &H80. The zone names are written two bytes apart from offset
                    ' 171, so zone 8's name starts at 185, just before the user codes at 187.
                    ZoneMask = CInt(2 ^ ((zoneIndex - 1) And 7))

                    'Vibration Sensitivity
                    DataByte = row("ZoneVibrationSensitivityValue")
                    proData((DataByte * 2) + 39) += CByte(ZoneMask)

                    'Zone 2 trigger
                    If row("ZoneTwoTrigger") Then proData(57) += CByte(ZoneMask)

                    'Zone entry delay type
                    DataByte = row("ZoneEntryDelayType")
                    ' The delay type selects the byte the same way, at 59 + 2 × type. Types 0, 1
                    ' and 2 land on 59, 61 and 63, just below the lockout byte at 65.
                    proData((DataByte * 2) + 59) += CByte(ZoneMask)

                    'Zone lockout
                    If row("ZoneLockout") Then proData(65) += CByte(ZoneMask)

                    'Zone operate on area 1
                    If row("ZoneOperateArea1") Then proData(67) += CByte(ZoneMask)

                    'Zone operate on area 2
                    If row("ZoneOperateArea2") Then proData(69) += CByte(ZoneMask)

                    'Zone operate when internals are armed (monitor mode)
                    If row("ZoneOperateMonitor") Then proData(75) += CByte(ZoneMask)

                    'Zone operate 24 hrs
                    If row("ZoneOperate24Hours") Then proData(77) += CByte(ZoneMask)

                    'Zone operate during the day
                    If row("ZoneOperateDay") Then proData(79) += CByte(ZoneMask)

                    'Zone outputs when alarm goes off or zone is bypassed
                    'Zone outputs do not reset
                    If row("ZoneOutputReset") Then proData(81) += CByte(ZoneMask)

                    'Zone outputs strobe light
                    If row("ZoneOutputStrobe") Then proData(83) += CByte(ZoneMask)

                    'Zone outputs sonautert
                    If row("ZoneOutputSonalert") Then proData(85) += CByte(ZoneMask)

                    'Zone outputs siren
                    If row("ZoneOutputSiren") Then proData(87) += CByte(ZoneMask)

                    'Zone outputs Auxiliary2
                    If row("ZoneOutputAuxilary2") Then proData(89) += CByte(ZoneMask)

                    'Zone Report Alarm
                    If row("ZoneReportAlarm") Then proData(157) += CByte(ZoneMask)

                    'Zone Report Isolate/Restore
                    If row("ZoneReportRestore") Then proData(161) += CByte(ZoneMask)

                    'Zone Report Multiple Open/Close
                    If row("ZoneReportMultiple") Then proData(165) += CByte(ZoneMask)

                    'Zone Radio Mode
                    If CByte(row("ZoneType")) = 2 Then proData(233) += CByte(ZoneMask)

                    'Zone name
                    PlaceStringInMessage(proData, 171 + ((zoneIndex - 1) * 2), row("ZoneIdCode"), 4)
                Next
            Else
                ' Zone data that cannot be loaded abandons the whole encode, even though the alarm
                ' and user sections are already in the buffer.
                Return Nothing
            End If

            'Diallar Options Data
            strSQL = "SELECT * from tblEco8Dialler WHERE CustomerID = " & CustomerIDString
            ' As in the alarm section, only the first dialler row is read. An empty result throws
            ' at Rows(0) and yields Nothing.
            If clsDatabase.FillDataTable(table, strSQL) Then
                row = table.Rows(0)

                'Dialler options
                proData(5) = CByte(row("DiallerZoneRestoral"))
                ' These values are copied whole as single bytes, not as bit flags. CByte throws on
                ' anything outside 0 to 255, and the Catch then returns Nothing.
                proData(6) = CByte(row("DiallerDiallingMethod"))
                proData(7) = CByte(row("DiallerReportingFormat"))

                'x Options 1
                DataByte = 0
                ' Bits &H4 and beyond &H8 have no column and stay zero.
                If CType(row("DiallerDialAlternativeNumber"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerDialWithDialTone"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerDial4Attempts"), Boolean) Then DataByte = DataByte Or &H8
                proData(8) = DataByte

                'c Options 1
                DataByte = 0
                If CType(row("DiallerReportArea1OpenClose"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerReportArea2OpenClose"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerReportForcedOpening"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerReportManualExclude"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("DiallerReportAutoExclude"), Boolean) Then DataByte = DataByte Or &H80
                proData(9) = DataByte

                'x Options 2
                DataByte = 0
                If CType(row("DiallerTestCallEnabled"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerReportDelayedMainsFail"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerListenIn"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("DiallerEnableSwingerShutdown"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("DiallerEnableLineFaultMonitor"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerTestReportClock"), Boolean) Then DataByte = DataByte Or &H40
                proData(10) = DataByte

                'x Options 3
                DataByte = 0
                If CType(row("DiallerEnableRemoteUDload"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerEnableRemoteEventReporting"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("DiallerEnableRemoteCallBack"), Boolean) Then DataByte = DataByte Or &H80
                proData(11) = DataByte

                'Dialler - phone numbers
                PhoneNumber = row("DiallerPrimaryPhoneNo")
                ' Each phone number is stored as a length byte followed by its digit area. The
                ' primary number's length is at 90 with its digits from 91, the secondary's length
                ' at 106, and the callback's at 138. A number longer than 255 characters makes
                ' CByte throw.
                proData(90) = CByte(PhoneNumber.Length)
                PlacePhoneNoInMessage(proData, 91, PhoneNumber, 30)
                PhoneNumber = row("DiallerSecondaryPhoneNo")
                proData(106) = CByte(PhoneNumber.Length)
                PlacePhoneNoInMessage(proData, 107, PhoneNumber, 30)
                PhoneNumber = row("DiallerCallBackPhoneNo")
                proData(138) = CByte(PhoneNumber.Length)
                PlacePhoneNoInMessage(proData, 139, PhoneNumber, 30)

                'account number
                PlaceStringInMessage(proData, 154, row("DiallerClientAccountNumber"), 4)

                'Reporting options - alarms
                DataByte = 0
                ' Event reporting is grouped by offset. Byte 157 holds the zone alarm bits and 158
                ' to 159 hold the miscellaneous alarm events. Byte 161 holds the zone restore
                ' bits, 162 to 163 the matching restore events, and 165 the multiple-open zone
                ' bits.
                If CType(row("DiallerMiscAlarmRadioTamper"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerMiscAlarmRadioPanic"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerMiscAlarmRadioBattery"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("DiallerMiscAlarmSupervisionFail"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("DiallerMiscAlarmPanelBattery"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerMiscAlarmMainsFail"), Boolean) Then DataByte = DataByte Or &H20
                proData(158) = DataByte
                DataByte = 0
                ' The second alarm-event byte uses all eight bits, whereas the byte before it
                ' leaves &H40 and &H80 clear.
                If CType(row("DiallerMiscAlarmDuress"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerMiscAlarmMedical"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerMiscAlarmPanic"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("DiallerMiscAlarmFire"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("DiallerMiscAlarmPanelTamper"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerMiscAlarmExternalTamper"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("DiallerMiscAlarmKpadTamper"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("DiallerMiscAlarmInstall"), Boolean) Then DataByte = DataByte Or &H80
                proData(159) = DataByte

                'Reporting options - restores
                DataByte = 0
                ' The restore bits mirror the alarm bits one for one. The same event sets the same
                ' bit in 162 as in 158, and in 163 as in 159.
                If CType(row("DiallerMiscRestoreRadioTamper"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerMiscRestoreRadioPanic"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerMiscRestoreRadioBattery"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("DiallerMiscRestoreSupervisionFail"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("DiallerMiscRestorePanelBattery"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerMiscRestoreMainsFail"), Boolean) Then DataByte = DataByte Or &H20
                proData(162) = DataByte
                DataByte = 0
                If CType(row("DiallerMiscRestoreDuress"), Boolean) Then DataByte = DataByte Or &H1
                If CType(row("DiallerMiscRestoreMedical"), Boolean) Then DataByte = DataByte Or &H2
                If CType(row("DiallerMiscRestorePanic"), Boolean) Then DataByte = DataByte Or &H4
                If CType(row("DiallerMiscRestoreFire"), Boolean) Then DataByte = DataByte Or &H8
                If CType(row("DiallerMiscRestorePanelTamper"), Boolean) Then DataByte = DataByte Or &H10
                If CType(row("DiallerMiscRestoreExternalTamper"), Boolean) Then DataByte = DataByte Or &H20
                If CType(row("DiallerMiscRestoreKpadTamper"), Boolean) Then DataByte = DataByte Or &H40
                If CType(row("DiallerMiscRestoreInstall"), Boolean) Then DataByte = DataByte Or &H80
                proData(163) = DataByte

                'Test call options
                proData(166) = CByte(row("DiallerTestCallInterval"))
                ' Byte 239 sits past the user permission pairs ending at 237. Like the other
                ' whole-byte values, it throws on values over 255.
                proData(167) = CByte(row("DiallerRequiredRings"))
                proData(239) = CByte(row("DiallerTimeBeforeNextTestCall"))
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' The message box blocks until the user dismisses it, and only then is Nothing
            ' returned. The partly filled buffer is discarded.
            MsgBox(ex.Message, vbCritical, "General Error")
            Return Nothing
        End Try

        ' The result is reached only when all four sections succeed. Offsets that no section
        ' writes, such as 16 to 32 and 164, are returned as zero.
        Return proData

    End Function
#End Region
End Class
