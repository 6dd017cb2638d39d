' Packs one customer's D8/D16 settings from seven database tables into a 548-byte array. The order
' is general alarm options, auxiliary outputs, users, zones, dialler, access control and auto
' timers. Each section refills the same DataTable `dt`, then writes its bytes at fixed offsets in
' `EncodedData`. Many flag bytes are built with `Bits8`; bit-per-user and bit-per-zone tables are
' built by adding powers of two into bytes that start at zero. Any failed fill or exception shows
' a message box and makes the whole method return Nothing, so a caller never gets a partly built
' array.
Partial Class clsD8_D16
    Implements ILorroTix


    ''' <summary>
    ''' Returns the filled array, or Nothing as soon as any table fails to load or any read or
    ''' conversion throws. Bytes that no section writes stay zero, and the bit tables below rely on
    ''' that: adding a power of two into a zero-based byte, once per bit, gives the same result as
    ''' OR-ing the bits in.
    ''' </summary>
    Private Function EncodeProgramDataV80(ByVal CustomerProductDetails As clsCustomer) As Byte()
        Dim dt As New DataTable
        ' The numeric customer ID becomes text because every query below concatenates it into its
        ' WHERE clause.
        Dim CustID As Integer = CustomerProductDetails.CustomerID
        Dim sCustID As String = CustID.ToString
        ' An upper bound of 547 gives 548 elements, indices 0 to 547; the highest index written is
        ' 541.
        Dim EncodedData(548 - 1) As Byte
        Dim dr As DataRow
        Dim ii As Integer
        Dim iTemp As Integer
        Dim bTemp As Byte
        Dim sTemp As String
        Dim b As Bits8
        Dim iByte As Integer
        Dim iBit As Integer
        Dim iMaxZones As Integer

        Try
            ' A False result from the fill ends the method with Nothing before any row is read.
            ' The same `dt` is refilled by every later section.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16 WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            ' If the customer has no row, Rows(0) throws; the Catch below turns that into a
            ' message box and a Nothing result.
            dr = dt.Rows(0)

            ' Each flag block starts a fresh Bits8 from 0, sets numbered bits from Boolean
            ' columns, and stores the packed `Data` value in one byte. Any bit index not set in a
            ' block is left at its starting value.
            b = New Bits8(0)
            b(0) = dr("AlarmEntryBeeps")
            b(1) = dr("AlarmKeyswitchMonitorDisarm")
            b(2) = dr("AlarmKeyswitchArmDisarm")
            b(3) = dr("AlarmTamperLockout")
            b(4) = dr("AlarmDuressReset")
            b(5) = dr("AlarmAutoExclude")
            b(6) = dr("AlarmDisableDisplay")
            b(7) = dr("AlarmSetExitWait")
            EncodedData(0) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmTamperReset")
            b(1) = dr("AlarmTamperStrobe")
            b(2) = dr("AlarmTamperSonalert")
            b(3) = dr("AlarmTamperSiren")
            b(4) = dr("AlarmPanicReset")
            b(5) = dr("AlarmPanicStrobe")
            b(6) = dr("AlarmPanicSonalert")
            b(7) = dr("AlarmPanicSiren")
            EncodedData(1) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmShortcutViewMemory")
            b(1) = dr("AlarmShortcutZoneExclude")
            b(2) = dr("AlarmShortcutMonitor")
            b(3) = dr("AlarmShortcutPanic")
            b(4) = dr("AlarmShortcutArea1Arm")
            b(5) = dr("AlarmShortcutArea2Arm")
            b(6) = dr("AlarmSirenAutoExclude")
            b(7) = dr("AlarmExitDelayFactor")
            EncodedData(2) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmMonitorReset")
            b(1) = dr("AlarmMonitorStrobe")
            b(2) = dr("AlarmMonitorSonalert")
            b(3) = dr("AlarmMonitorSiren")
            b(4) = dr("AlarmDayReset")
            b(5) = dr("AlarmDayStrobe")
            b(6) = dr("AlarmDaySonalert")
            b(7) = dr("AlarmDaySiren")
            EncodedData(3) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmMonitor2Second")
            b(1) = dr("AlarmDay2Second")
            b(2) = dr("AlarmPreMonitor")
            b(3) = dr("AlarmArmDisarmChirp")
            b(4) = dr("Alarm50Hz")
            b(6) = dr("AlarmShortcutFire")
            b(7) = dr("AlarmShortcutMedical")
            ' Bit 5 is only read from the row when `cCustomer.Version` is 62 or more; on older
            ' versions this byte keeps bit 5 at its starting value. The version comes from
            ' `cCustomer`, not from the `CustomerProductDetails` parameter.
            If cCustomer.Version >= 62 Then b(5) = dr("AlarmStrobeFlashOnHomeArming")
            EncodedData(4) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmSupervisionReset")
            b(1) = dr("AlarmSupervisionStrobe")
            b(2) = dr("AlarmSupervisionSonalert")
            b(3) = dr("AlarmSupervisionSiren")
            b(4) = dr("AlarmSupervisionWiredZoneInputs")
            ' The supervisory rate is added on top of the five flag bits, so the rate and those
            ' bits share one byte. The sum must fit in a byte; a larger value makes the conversion
            ' throw, and the method returns Nothing.
            EncodedData(12) = b.Data + CByte(dr("AlarmSupervisoryRate"))

            b = New Bits8(0)
            b(0) = dr("AlarmSupervisionReset")
            b(1) = dr("AlarmSupervisionStrobe")
            b(2) = dr("AlarmSupervisionSonalert")
            b(3) = dr("AlarmSupervisionSiren")
            b(4) = dr("AlarmSupervisionWiredZoneInputs")
            ' The same supervision byte is built again for index 215.
            EncodedData(215) = b.Data + CByte(dr("AlarmSupervisoryRate"))

            b = New Bits8(0)
            b(0) = dr("AlarmDoublePressRadioPanic")
            b(1) = dr("AlarmAutoReArm")
            b(2) = dr("AlarmRadioBitCheck")
            b(3) = dr("AlarmReadyDisplayOption")
            b(4) = dr("AlarmArmUnsealWarning")
            b(5) = dr("Alarm24HourZoneFireSiren")
            b(6) = dr("AlarmSingleShotArmStrobe")
            b(7) = dr("AlarmQuietChirps")
            EncodedData(13) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmStrobeFlashOnMedicalAlert")
            b(2) = dr("AlarmQuietMonitorSiren")
            b(3) = dr("AlarmArm6Beeps")
            b(4) = dr("AlarmRadioKeyMonitor")
            b(5) = dr("AlarmDisableMainsFail")
            b(6) = dr("AlarmBeepsDuringExitDelay")
            b(7) = dr("AlarmBeepsDuringMonitorExitDelay")
            EncodedData(14) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmOutputExpansion")
            b(1) = dr("AlarmAlternateFormat")
            b(2) = dr("AlarmDayXpander")
            b(3) = dr("AlarmExcludeXpander")
            b(4) = dr("AlarmExpanderFormat2")
            b(5) = dr("AlarmUserCodes13To16OutputPulse")
            EncodedData(15) = b.Data

            b = New Bits8(0)
            b(0) = dr("AlarmKeyswitchLatched")
            b(1) = dr("AlarmMonitorArmChirps")
            b(2) = dr("AlarmMonitor4ButtonKey")
            b(3) = dr("AlarmKeyswitchDisarmOnly")
            b(4) = dr("AlarmKeyswitchArmOnly")
            b(5) = dr("AlarmSmartBeep")
            b(6) = dr("AlarmSlowEntryTimer1")
            b(7) = dr("AlarmKeyswitchArea2DisarmAllowed")
            EncodedData(16) = b.Data

            b = New Bits8(0)
            b(0) = dr("KeypadDoubleKeyPanic")
            b(1) = dr("KeypadDoubleKeyFire")
            b(2) = dr("KeypadDoubleKeyMedical")
            b(3) = dr("KeypadChimeEntryDayMode")
            b(4) = dr("KeypadChimeEntryMonitorMode")
            b(7) = dr("KeypadDisableOneDigitDisplay")
            EncodedData(30) = b.Data

            b = New Bits8(0)
            b(0) = dr("AsciiBusIncludeAddress")
            b(1) = dr("AsciiBusIncludeTimeStamp")
            b(2) = dr("AsciiBusIncludeAlarms")
            b(3) = dr("AsciiBusIncludeWarnings")
            b(4) = dr("AsciiBusIncludeAccessEvents")
            b(5) = dr("AsciiBusIncludeSealUnSeal")
            EncodedData(297) = b.Data

            ' Timing values go straight into bytes through implicit conversion, so each column
            ' must hold 0 to 255. Anything outside that range throws and ends the method with
            ' Nothing.
            EncodedData(42) = dr("AlarmEntryDelayTime1")
            EncodedData(43) = dr("AlarmEntryDelayTime2")
            EncodedData(44) = dr("AlarmAreaExitDelay")
            EncodedData(45) = dr("AlarmResetTime")
            ' Index 215 already holds the supervision byte computed above. This assignment runs
            ' after it, so index 215 holds the supervisory time on return.
            EncodedData(215) = dr("AlarmSupervisoryTime")
            EncodedData(250) = dr("OptionsEOLResistor")
            EncodedData(307) = dr("AlarmSirenLevel")
            EncodedData(308) = dr("FireSirenLevel")
            EncodedData(309) = dr("ChirpSirenLevel")
            EncodedData(296) = dr("VoiceLocation")

        Catch ex As Exception
            ' All seven sections share this handler pattern: show the exception text, then return
            ' Nothing, discarding everything encoded so far.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try


        'Auxilary Outputs
        Try

            ' Auxiliary outputs come from one row per customer. Outputs 1 to 4 use two flag bytes
            ' each, at 22–25 and 26–29. Outputs 5 to 8 use one byte each, at 299–302.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If
            dr = dt.Rows(0)

            ' Bytes 22 to 25 hold the first flag byte of outputs 1 to 4, one byte per output. The
            ' bits left unset in these blocks are the ones marked in the inline notes.
            b = New Bits8(0)
            b(0) = dr("Aux1ZoneAlarm")
            b(1) = dr("Aux1Supervision")
            b(2) = dr("Aux1RadioPanicButtonToggle")
            b(3) = dr("Aux1RadioPanicButtonPulse")
            b(4) = dr("Aux1P121E5E")
            b(5) = dr("Aux1RemoteControl")
            b(6) = dr("Aux1DoorOpenTooLong")
            b(7) = dr("Aux1Reader")
            EncodedData(22) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux2ZoneAlarm")
            b(1) = dr("Aux2Supervision")
            b(2) = dr("Aux2RadioAuxButtonToggle")
            b(3) = dr("Aux2RadioAuxButtonPulse")
            b(4) = dr("Aux2TelephoneLineFail")
            'PROTECTED Bit 5	Internal P121E5E
            b(6) = dr("Aux2DoorOpenTooLong")
            b(7) = dr("Aux2Reader")
            EncodedData(23) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux3ZoneAlarm")
            b(2) = dr("Aux3AutoTimer")
            b(3) = dr("Aux3RadioKeyPanicPulses")
            'UNPROTECTED Bit 4	Timer 15
            'Bit 5	Teleswitch 1 P123E6
            'Bit 6	Teleswitch 1 P123E7
            b(7) = dr("Aux3Reader")
            EncodedData(24) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux4ZoneAlarm")
            b(1) = dr("Aux4ExtensionSonalert")
            b(2) = dr("Aux4AutoTimer")
            b(3) = dr("Aux4RadioKeyAuxButtonPulse")
            b(4) = dr("Aux4DiallerReportFail")
            ' Bit 5	Counter P124E2
            ' Bit 6	Timer 16
            b(7) = dr("Aux4Reader")
            EncodedData(25) = b.Data

            ' Bytes 26 to 29 hold each output's arming and toggle flags. Bits 5 and 6 are never
            ' set here.
            b = New Bits8(0)
            b(0) = dr("Aux1Area1Armed")
            b(1) = dr("Aux1Area2Armed")
            b(2) = dr("Aux1MonitorArmed")
            b(3) = dr("Aux1KeypadToggle")
            b(4) = dr("Aux1TelephoneRemoteToggle")
            b(7) = dr("Aux1PulseOutput")
            EncodedData(26) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux2Area1Armed")
            b(1) = dr("Aux2Area2Armed")
            b(2) = dr("Aux2MonitorArmed")
            b(3) = dr("Aux2KeypadToggle")
            b(4) = dr("Aux2TelephoneRemoteToggle")
            'PROTECTED Bit 5	Front-panel LED
            b(7) = dr("Aux2PulseOutput")
            EncodedData(27) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux3Area1Armed")
            b(1) = dr("Aux3Area2Armed")
            b(2) = dr("Aux3MonitorArmed")
            b(3) = dr("Aux3KeypadToggle")
            b(4) = dr("Aux3TelephoneRemoteToggle")
            ' UNPROTECTED	Front-panel LED P150E1	LED is RYG LED
            'UNPROTECTED	Sonalert
            b(7) = dr("Aux3PulseOutput")
            EncodedData(28) = b.Data

            b = New Bits8(0)
            b(0) = dr("Aux4Area1Armed")
            b(1) = dr("Aux4Area2Armed")
            b(2) = dr("Aux4MonitorArmed")
            b(3) = dr("Aux4KeypadToggle")
            b(4) = dr("Aux4TelephoneRemoteToggle")
            ' UNPROTECTED	Front-panel LED P150E1	LED is RYG LED
            'UNPROTECTED	Sonalert
            b(7) = dr("Aux4PulseOutput")
            EncodedData(29) = b.Data

            ' Outputs 5 to 8 set only bits 3, 4, 6 and 7 of their byte; bits 0 to 2 and 5 stay
            ' clear.
            b = New Bits8(0)
            b(3) = dr("Aux5KeypadToggle")
            b(4) = dr("Aux5TelephoneRemoteToggle")
            b(6) = dr("Aux5Reader")
            b(7) = dr("Aux5PulseOutput")
            EncodedData(299) = b.Data
            b = New Bits8(0)
            b(3) = dr("Aux6KeypadToggle")
            b(4) = dr("Aux6TelephoneRemoteToggle")
            b(6) = dr("Aux6Reader")
            b(7) = dr("Aux6PulseOutput")
            EncodedData(300) = b.Data

            b = New Bits8(0)
            b(3) = dr("Aux7KeypadToggle")
            b(4) = dr("Aux7TelephoneRemoteToggle")
            b(6) = dr("Aux7Reader")
            b(7) = dr("Aux7PulseOutput")
            EncodedData(301) = b.Data

            b = New Bits8(0)
            b(3) = dr("Aux8KeypadToggle")
            b(4) = dr("Aux8TelephoneRemoteToggle")
            b(6) = dr("Aux8Reader")
            b(7) = dr("Aux8PulseOutput")
            EncodedData(302) = b.Data

            ' Pulse times for outputs 1 to 4 sit at 251–254, directly after the EOL resistor byte
            ' at 250. Pulse times for outputs 5 to 8 sit at 303–306, just before the siren levels
            ' at 307–309.
            EncodedData(251) = dr("Aux1PulseTime")
            EncodedData(252) = dr("Aux2PulseTime")
            EncodedData(253) = dr("Aux3PulseTime")
            EncodedData(254) = dr("Aux4PulseTime")
            EncodedData(303) = dr("Aux5PulseTime")
            EncodedData(304) = dr("Aux6PulseTime")
            EncodedData(305) = dr("Aux7PulseTime")
            EncodedData(306) = dr("Aux8PulseTime")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try


        'Users Table
        Try

            ' The users table must hold a row for every user number from 1 to 56 and a row for
            ' number 99. A missing number makes Select(...)(0) throw, and the method returns
            ' Nothing.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Users WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            ' Once `ii` passes 56 it is forced to 99, so the loop runs exactly 57 times: users 1
            ' to 56, then user 99. The Next that follows makes `ii` 100 and ends the loop. Rows 57
            ' to 98 are never read.
            For ii = 1 To 99
                If ii > 56 Then ii = 99  ' codes 57 to 99 are all stored in same place

                ' Select returns the matching rows as an array; only the first match is used.
                dr = dt.Select("UserNumber = " & ii.ToString)(0)
                ' Users map to a bit and byte within each 7-byte bitmap. For user 10, iBit = 9 Mod
                ' 8 = 1 and iByte = 9 \ 8 = 1, so iTemp = 2. Its radio-key flag therefore adds 2
                ' to byte 34.
                iBit = (ii - 1) Mod 8   '0-7
                iByte = (ii - 1) \ 8    '0-6
                ' The power is computed as a Double and converted to Integer, giving 1, 2, 4 and
                ' so on up to 128.
                iTemp = 2 ^ iBit

                ' Users 1 to 56 fill seven-byte bitmaps. Radio key, area 1 and area 2 occupy
                ' 33–39, 80–86 and 87–93, and arm-only, code-only-arm and auto-time occupy
                ' 517–523, 525–531 and 533–539. Each distinct user owns one bit, so the additions
                ' never carry into another bit.
                If ii <= 56 Then
                    'User Options Table
                    If dr("UserRadioKey") Then EncodedData(33 + iByte) += iTemp
                    If dr("UserArea1") Then EncodedData(80 + iByte) += iTemp
                    If dr("UserArea2") Then EncodedData(87 + iByte) += iTemp
                    ' Reader bitmaps start 8 bytes apart, at 221, 229 and 237. Each uses 7 bytes,
                    ' leaving the eighth byte (228, 236, 244) for the matching reader output timer
                    ' written in the access control section.
                    If dr("UserReader1Enable") Then EncodedData(221 + iByte) += iTemp
                    If dr("UserReader2Enable") Then EncodedData(229 + iByte) += iTemp
                    If dr("UserReader3Enable") Then EncodedData(237 + iByte) += iTemp
                    ' The offset iBit*3 + iByte*24 equals (ii-1)*3, so each user code gets 3
                    ' bytes. User 1 starts at 347 and user 56 at 512, so the last slot ends at
                    ' 514, just before the zone-type bytes at 515.
                    PlaceUserCodeInMessage(EncodedData, 347 + (iBit * 3) + (iByte * 24), dr("UserCode"), 6)
                    If dr("UserArmOnly") Then EncodedData(517 + iByte) += iTemp
                    If dr("UserCodeOnlyArm") Then EncodedData(525 + iByte) += iTemp
                    If dr("UserAutoTimeEnable") Then EncodedData(533 + iByte) += iTemp
                Else
                    'User Codes
                    PlaceUserCodeInMessage(EncodedData, 210, dr("UserCode"), 6)
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        'Zones Table
        Try

            ' Zones are read by number, so every zone number up to the model's maximum needs a
            ' row, or the Select below throws.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Zones WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            ' D16 encodes 16 zones; every other model encodes 8. IIf evaluates both values and
            ' returns an Object that is converted to Integer.
            iMaxZones = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)
            For ii = 1 To iMaxZones
                dr = dt.Select("ZoneNumber = " & ii.ToString)(0)
                ' Zone tables are byte pairs: zones 9–16 go in the first byte of each pair and
                ' zones 1–8 in the second. For example, zone 3 gets iByte 1 and iTemp 4, so its
                ' lockout flag adds 4 to byte 75. Zone 11 gets iByte 0 and iTemp 2^(10 Mod 8) = 4,
                ' so its lockout flag adds 4 to byte 74.
                iByte = IIf(ii <= 8, 1, 0)
                iTemp = 2 ^ ((ii - 1) Mod 8)

                bTemp = dr("ZoneVibrationSensitivityValue")
                ' The sensitivity value picks one of several byte pairs, and the zone's bit is set
                ' in exactly one of them. For zone 2 with value 3, the index is 46 + 1 + 6 = 53,
                ' which gains 2. Values 0 to 8 land between 46 and 63, below the two-trigger pair
                ' at 64.
                EncodedData(46 + iByte + bTemp * 2) += iTemp
                If dr("ZoneTwoTrigger") Then EncodedData(64 + iByte) += iTemp

                bTemp = dr("ZoneEntryDelayType")
                ' The same pair-selection scheme applies to entry delay type. Values 0 to 3 land
                ' in 66 to 73, below the lockout pair at 74.
                EncodedData(66 + iByte + bTemp * 2) += iTemp
                If dr("ZoneLockout") Then EncodedData(74 + iByte) += iTemp
                If dr("ZoneOperateArea1") Then EncodedData(76 + iByte) += iTemp
                If dr("ZoneOperateArea2") Then EncodedData(78 + iByte) += iTemp
                If dr("ZoneOperateMonitor") Then EncodedData(94 + iByte) += iTemp
                If dr("ZoneOperate24Hours") Then EncodedData(96 + iByte) += iTemp
                If dr("ZoneOperateDay") Then EncodedData(98 + iByte) += iTemp
                If dr("ZoneOutputReset") Then EncodedData(100 + iByte) += iTemp
                If dr("ZoneOutputStrobe") Then EncodedData(102 + iByte) += iTemp
                If dr("ZoneOutputSonalert") Then EncodedData(104 + iByte) += iTemp
                If dr("ZoneOutputSiren") Then EncodedData(106 + iByte) += iTemp
                If dr("ZoneOutputAuxilary1") Then EncodedData(108 + iByte) += iTemp
                If dr("ZoneOutputAuxilary2") Then EncodedData(110 + iByte) += iTemp
                If dr("ZoneReportAlarm") Then EncodedData(196 + iByte) += iTemp
                If dr("ZoneReportRestore") Then EncodedData(200 + iByte) += iTemp
                If dr("ZoneReportMultiple") Then EncodedData(204 + iByte) += iTemp
                If dr("ZoneReportToClient2") Then EncodedData(206 + iByte) += iTemp
                If dr("ZoneReportSupervisory") Then EncodedData(213 + iByte) += iTemp
                If dr("ZoneXpandFollower") Then EncodedData(216 + iByte) += iTemp
                If dr("ZoneXpandLatch") Then EncodedData(218 + iByte) += iTemp
                If ii <= 8 Then
                    ' Only zones 1 to 8 have a no-memory-warning bit, all in the single byte 220,
                    ' so zones 9 to 16 skip it.
                    If dr("ZoneNoMemoryWarning") Then EncodedData(220) += iTemp
                End If
                If dr("ZoneInputEnable") Then EncodedData(248 + iByte) += iTemp
                ' Only zone type 2 sets a bit here, in pair 515–516; any other type leaves the
                ' zone's bit clear.
                If CByte(dr("ZoneType")) = 2 Then EncodedData(515 + iByte) += iTemp

                sTemp = dr("ZoneIdCode")
                ' D8 v4 only has 8 zones so zones 9-16 get no unique ID's, set ID to "FFFF"
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4 AndAlso ii > 8 Then
                    sTemp = "FFFF"
                End If
                ' Each zone ID takes 2 bytes from 315: zone 1 at 315–316 and zone 16 at 345–346,
                ' directly before the user codes at 347.
                PlaceStringInMessage(EncodedData, 315 + ((ii - 1) * 2), sTemp, 4)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try


        'Dialler Table
        Try

            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            ' The dialler settings come from the customer's single dialler row; an empty table
            ' throws here.
            dr = dt.Rows(0)
            ' These three values are stored as whole bytes, not flags, so each must be 0 to 255.
            EncodedData(5) = dr("DiallerZoneRestoral")
            EncodedData(6) = dr("DiallerDiallingMethod")
            EncodedData(7) = dr("DiallerReportingFormat")

            b = New Bits8(0)
            b(0) = dr("DiallerDialAlternativeNumber")
            b(1) = dr("DiallerDialWithDialTone")
            ' Bit 2	Park Output
            b(3) = dr("DiallerDial4Attempts")
            b(4) = dr("DiallerReduceToneDialling")
            b(5) = dr("DiallerReduceToneSendingMessage")
            b(6) = dr("DiallerReduceToneModem")
            EncodedData(8) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerReportArea1OpenClose")
            b(1) = dr("DiallerReportArea2OpenClose")
            b(2) = dr("Dialler2secSirenOnKissoff")
            b(3) = dr("Dialler2secStrobeOnKissoff")
            b(4) = dr("DiallerReportForcedOpening")
            b(5) = dr("DiallerReportDelayClosing")
            b(6) = dr("DiallerReportManualExclude")
            b(7) = dr("DiallerReportAutoExclude")
            EncodedData(9) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerTestCallEnabled")
            b(1) = dr("DiallerReportDelayedMainsFail")
            b(2) = dr("DiallerListenIn")
            b(3) = dr("DiallerEnableSwingerShutdown")
            b(4) = dr("DiallerEnableLineFaultMonitor")
            b(6) = dr("DiallerTestReportClock")
            EncodedData(10) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerEnableRemoteUDload")
            b(1) = dr("DiallerEnableAnswer1stCall")
            b(2) = dr("DiallerEnableRemoteArming")
            b(3) = dr("DiallerEnableRemoteDisarming")
            b(4) = dr("DiallerEnableRemoteOutputControl")
            b(5) = dr("DiallerEnableRemoteStatusReporting")
            b(6) = dr("DiallerEnableRemoteEventReporting")
            b(7) = dr("DiallerEnableRemoteCallBack")
            EncodedData(11) = b.Data

            sTemp = dr("DiallerPrimaryPhoneNo")
            ' Each phone number is stored as a length byte followed by a block, in 16-byte steps
            ' from 112 to 191. The length is the full string length, so a value above 255 throws.
            EncodedData(112) = sTemp.Length
            PlacePhoneNoInMessage(EncodedData, 113, sTemp, 30)

            sTemp = dr("DiallerSecondaryPhoneNo")
            EncodedData(128) = sTemp.Length
            PlacePhoneNoInMessage(EncodedData, 129, sTemp, 30)

            sTemp = dr("DiallerTestCallsPhoneNo")
            EncodedData(144) = sTemp.Length
            PlacePhoneNoInMessage(EncodedData, 145, sTemp, 30)

            sTemp = dr("DiallerCallBackPhoneNo")
            EncodedData(160) = sTemp.Length
            PlacePhoneNoInMessage(EncodedData, 161, sTemp, 30)

            sTemp = dr("DiallerFollowMePhoneNo")
            EncodedData(176) = sTemp.Length
            PlacePhoneNoInMessage(EncodedData, 177, sTemp, 30)

            ' Each account number gets 2 bytes, at 192–193 and 194–195, just before the
            ' zone-report alarm pair at 196.
            PlaceStringInMessage(EncodedData, 192, dr("DiallerAccountNumber1"), 4)
            PlaceStringInMessage(EncodedData, 194, dr("DiallerAccountNumber2"), 4)

            b = New Bits8(0)
            b(0) = dr("DiallerMiscAlarmRadioTamper")
            b(1) = dr("DiallerMiscAlarmRadioPanic")
            b(2) = dr("DiallerMiscAlarmRadioBattery")
            b(3) = dr("DiallerMiscAlarmSupervisionFail")
            b(4) = dr("DiallerMiscAlarmPanelBattery")
            b(5) = dr("DiallerMiscAlarmMainsFail")
            ' Miscellaneous alarm flags use 198–199 and restore flags use 202–203. These
            ' interleave with the zone report pairs at 196–197 and 200–201.
            EncodedData(198) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerMiscAlarmDuress")
            b(1) = dr("DiallerMiscAlarmMedical")
            b(2) = dr("DiallerMiscAlarmPanic")
            b(3) = dr("DiallerMiscAlarmFire")
            b(4) = dr("DiallerMiscAlarmPanelTamper")
            b(5) = dr("DiallerMiscAlarmExitTamper")
            b(6) = dr("DiallerMiscAlarmKpadTamper")
            b(7) = dr("DiallerMiscAlarmInstall")
            EncodedData(199) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerMiscRestoreRadioTamper")
            b(1) = dr("DiallerMiscRestoreRadioPanic")
            b(2) = dr("DiallerMiscRestoreRadioBattery")
            b(3) = dr("DiallerMiscRestoreSupervisionFail")
            b(4) = dr("DiallerMiscRestorePanelBattery")
            b(5) = dr("DiallerMiscRestoreMainsFail")
            EncodedData(202) = b.Data

            b = New Bits8(0)
            b(0) = dr("DiallerMiscRestoreDuress")
            b(1) = dr("DiallerMiscRestoreMedical")
            b(2) = dr("DiallerMiscRestorePanic")
            b(3) = dr("DiallerMiscRestoreFire")
            b(4) = dr("DiallerMiscRestorePanelTamper")
            b(5) = dr("DiallerMiscRestoreExitTamper")
            b(6) = dr("DiallerMiscRestoreKpadTamper")
            b(7) = dr("DiallerMiscRestoreInstall")
            EncodedData(203) = b.Data

            ' The test-call interval and ring count sit just before the user-99 code at 210. The
            ' next-test-call time sits at 541, after the user flag bitmaps.
            EncodedData(208) = dr("DiallerTestCallInterval")
            EncodedData(209) = dr("DiallerRequiredRings")
            EncodedData(541) = dr("DiallerTimeBeforeNextTestCall")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try


        'AccessControl Table
        Try

            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            ' Access control uses one row per customer; reader output masks go in 19–21 with one
            ' bit per auxiliary output 1 to 8.
            dr = dt.Rows(0)

            b = New Bits8(0)
            b(0) = dr("AccessUseReaderAddresses")
            b(1) = dr("AccessArmDoubleRead")
            b(2) = dr("AccessArmSingleReadPushbutton")
            b(3) = dr("AccessDisarm")
            b(4) = dr("AccessReader1RequestToExit")
            b(5) = dr("AccessReader2RequestToExit")
            b(6) = dr("AccessReader3RequestToExit")
            b(7) = dr("AccessReaderEnableStrobe")
            EncodedData(17) = b.Data

            b = New Bits8(0)
            b(0) = dr("AccessLatchOrZoneFollow")
            b(1) = dr("AccessDoorOutputExpanderZone")
            b(2) = dr("AccessDoorDOTLTimerToMinutes")
            b(3) = dr("AccessDoorDOTLTimerToHours")
            b(4) = dr("AccessDoorFlashKeypad")
            EncodedData(18) = b.Data

            b = New Bits8(0)
            b(0) = dr("AccessReader1OutputAux1")
            b(1) = dr("AccessReader1OutputAux2")
            b(2) = dr("AccessReader1OutputAux3")
            b(3) = dr("AccessReader1OutputAux4")
            b(4) = dr("AccessReader1OutputAux5")
            b(5) = dr("AccessReader1OutputAux6")
            b(6) = dr("AccessReader1OutputAux7")
            b(7) = dr("AccessReader1OutputAux8")
            EncodedData(19) = b.Data

            b = New Bits8(0)
            b(0) = dr("AccessReader2OutputAux1")
            b(1) = dr("AccessReader2OutputAux2")
            b(2) = dr("AccessReader2OutputAux3")
            b(3) = dr("AccessReader2OutputAux4")
            b(4) = dr("AccessReader2OutputAux5")
            b(5) = dr("AccessReader2OutputAux6")
            b(6) = dr("AccessReader2OutputAux7")
            b(7) = dr("AccessReader2OutputAux8")
            EncodedData(20) = b.Data

            b = New Bits8(0)
            b(0) = dr("AccessReader3OutputAux1")
            b(1) = dr("AccessReader3OutputAux2")
            b(2) = dr("AccessReader3OutputAux3")
            b(3) = dr("AccessReader3OutputAux4")
            b(4) = dr("AccessReader3OutputAux5")
            b(5) = dr("AccessReader3OutputAux6")
            b(6) = dr("AccessReader3OutputAux7")
            b(7) = dr("AccessReader3OutputAux8")
            EncodedData(21) = b.Data

            ' Each reader timer fills the spare eighth byte after that reader's enable bitmap.
            EncodedData(228) = dr("AccessReader1OutputTimer")
            EncodedData(236) = dr("AccessReader2OutputTimer")
            EncodedData(244) = dr("AccessReader3OutputTimer")

            ' The door-zone byte for zones 9 to 16 is only written for D16; other models leave
            ' byte 245 zero. Zones 1 to 8 always go in 246.
            If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                b = New Bits8(0)
                b(0) = dr("AccessDoorZone9")
                b(1) = dr("AccessDoorZone10")
                b(2) = dr("AccessDoorZone11")
                b(3) = dr("AccessDoorZone12")
                b(4) = dr("AccessDoorZone13")
                b(5) = dr("AccessDoorZone14")
                b(6) = dr("AccessDoorZone15")
                b(7) = dr("AccessDoorZone16")
                EncodedData(245) = b.Data
            End If

            b = New Bits8(0)
            b(0) = dr("AccessDoorZone1")
            b(1) = dr("AccessDoorZone2")
            b(2) = dr("AccessDoorZone3")
            b(3) = dr("AccessDoorZone4")
            b(4) = dr("AccessDoorZone5")
            b(5) = dr("AccessDoorZone6")
            b(6) = dr("AccessDoorZone7")
            b(7) = dr("AccessDoorZone8")
            EncodedData(246) = b.Data

            EncodedData(247) = dr("AccessDoorLeftOpenTime")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try


        'AutoTimers Table
        Try

            ' Auto timer numbers 1 to 8 must each have a row, or Select(...)(0) throws.
            If clsDatabase.FillDataTable(dt, "SELECT * from tblD8_D16AutoTimers WHERE CustomerID = " & sCustID) = False Then
                Return Nothing
            End If

            For ii = 1 To 8
                ' Each timer takes 5 consecutive bytes starting at 255. These are minutes, hours,
                ' days, arm/enable flags and disarm/aux flags, so timer 8 ends at 294.
                iBit = ii - 1

                dr = dt.Select("AutoTimeNumber = " & ii.ToString)(0)
                EncodedData(255 + (iBit * 5)) = dr("AutoTimeMinutes")
                EncodedData(256 + (iBit * 5)) = dr("AutoTimeHours")

                b = New Bits8(0)
                b(0) = dr("AutoTimeSunday")
                b(1) = dr("AutoTimeMonday")
                b(2) = dr("AutoTimeTuesday")
                b(3) = dr("AutoTimeWednesday")
                b(4) = dr("AutoTimeThursday")
                b(5) = dr("AutoTimeFriday")
                b(6) = dr("AutoTimeSaturday")
                EncodedData(257 + (iBit * 5)) = b.Data

                b = New Bits8(0)
                b(0) = dr("AutoTimeArea1Arm")
                b(1) = dr("AutoTimeArea2Arm")
                b(2) = dr("AutoTimeMonitorArm")
                b(3) = dr("AutoTimeCodeEnable")
                b(4) = dr("AutoTimeCodeDisable")
                b(5) = dr("AutoTimeKeypadBeeps")
                b(6) = dr("AutoTimeResetOutputBeeps")
                b(7) = dr("AutoTimeExtendAutoTime")
                EncodedData(258 + (iBit * 5)) = b.Data

                b = New Bits8(0)
                b(0) = dr("AutoTimeArea1Disarm")
                b(1) = dr("AutoTimeArea2Disarm")
                b(2) = dr("AutoTimeMonitorDisarm")
                ' Bit 3 of the last timer byte is set from AutoTimeUsesAlternateAux.
                b(3) = dr("AutoTimeUsesAlternateAux")
                'UNPROTECTED Bit 3	Counter P123E2
                b(4) = dr("AutoTimeAux1Toggle")
                b(5) = dr("AutoTimeAux1Pulse")
                b(6) = dr("AutoTimeAux2Toggle")
                b(7) = dr("AutoTimeAux2Pulse")
                EncodedData(259 + (iBit * 5)) = b.Data
                ' The warning minutes are read only from timer 1's row and stored once at 295,
                ' directly after the last timer block.
                If ii = 1 Then
                    EncodedData(295) = dr("AutoTimeWarningMinutes")
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        ' Reached only when all seven sections succeed. Unwritten positions, such as bit 5 of byte
        ' 23 or byte 245 on non-D16 models, are returned as zero.
        Return EncodedData

    End Function


End Class
