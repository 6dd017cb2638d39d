Partial Class clsD8_D16

#Region "Program Mode - Encode Program data for upload to customer"
    ''' <summary>
    ''' Builds the upload image, bytes &amp;H000 to &amp;H213 (532 bytes), from the seven
    ''' per-customer tables. Returns Nothing if any FillDataTable call returns False or any step
    ''' throws, so the caller never gets a partly filled image. Bytes not written below stay 0. The
    ''' += bit packing in the users and zones loops relies on that.
    ''' </summary>
    Private Function EncodeProgramDataV60(CustomerProductDetails As clsCustomer) As Byte()
        Dim dtTemp As New DataTable
        Dim CustomerID As Integer = CustomerProductDetails.CustomerID
        Dim strCustomerID As String = CustomerID.ToString
        Dim rec As DataRow
        Dim Value As Bits8
        Dim Pos As Integer
        Dim strTemp As String
        Dim byTemp As Byte
        Dim int1 As Integer
        Dim int2 As Integer
        Dim bValue As Integer
        'reserve and clear memory
        Dim D8D16_Data(&H213) As Byte

        ' Every failure lands in the Catch and yields Nothing. This includes a missing user, zone
        ' or timer row, a DBNull field passed to CBool, and a value too big for a byte.
        Try
            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID) Then
                ' Only the first row is used, and any further rows for the same customer are
                ' ignored.
                rec = dtTemp.Rows(0)
                Value = New Bits8(0)
                ' Value(n) sets bit n of the byte that Value.Data returns. Each byte starts from
                ' its own New Bits8(0), and bits never assigned are left as that start value.
                Value(0) = CBool(rec("AlarmEntryBeeps"))
                Value(1) = CBool(rec("AlarmKeyswitchMonitorDisarm"))
                Value(2) = CBool(rec("AlarmKeyswitchArmDisarm"))
                Value(3) = CBool(rec("AlarmTamperLockout"))
                Value(4) = CBool(rec("AlarmDuressReset"))
                Value(5) = CBool(rec("AlarmAutoExclude"))
                Value(6) = CBool(rec("AlarmDisableDisplay"))
                Value(7) = CBool(rec("AlarmSetExitWait"))
                D8D16_Data(&H0) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmTamperReset"))
                Value(1) = CBool(rec("AlarmTamperStrobe"))
                Value(2) = CBool(rec("AlarmTamperSonalert"))
                Value(3) = CBool(rec("AlarmTamperSiren"))
                Value(4) = CBool(rec("AlarmPanicReset"))
                Value(5) = CBool(rec("AlarmPanicStrobe"))
                Value(6) = CBool(rec("AlarmPanicSonalert"))
                Value(7) = CBool(rec("AlarmPanicSiren"))
                D8D16_Data(&H1) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmShortcutViewMemory"))
                Value(1) = CBool(rec("AlarmShortcutZoneExclude"))
                Value(2) = CBool(rec("AlarmShortcutMonitor"))
                Value(3) = CBool(rec("AlarmShortcutPanic"))
                Value(4) = CBool(rec("AlarmShortcutArea1Arm"))
                Value(5) = CBool(rec("AlarmShortcutArea2Arm"))
                Value(6) = CBool(rec("AlarmSirenAutoExclude"))
                Value(7) = CBool(rec("AlarmExitDelayFactor"))
                D8D16_Data(&H2) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmMonitorReset"))
                Value(1) = CBool(rec("AlarmMonitorStrobe"))
                Value(2) = CBool(rec("AlarmMonitorSonalert"))
                Value(3) = CBool(rec("AlarmMonitorSiren"))
                Value(4) = CBool(rec("AlarmDayReset"))
                Value(5) = CBool(rec("AlarmDayStrobe"))
                Value(6) = CBool(rec("AlarmDaySonalert"))
                Value(7) = CBool(rec("AlarmDaySiren"))
                D8D16_Data(&H3) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmMonitor2Second"))        'BIT0 ALARM MONITOR 2 SECOND SIREN
                Value(1) = CBool(rec("AlarmDay2Second"))        'BIT1 ALARM DAY 2 SECOND SIREN
                Value(2) = CBool(rec("AlarmPreMonitor"))        'BIT2 ALARM PRE MONITOR
                Value(3) = CBool(rec("AlarmArmDisarmChirp"))        'BIT3 ALARM ARM DISARM CHIRP
                Value(4) = CBool(rec("Alarm50Hz"))        'BIT4 ALARM 50Hz (FOR AUSTRALIA)
                Value(6) = CBool(rec("AlarmShortcutFire"))      'BIT6 SHORTCUT MENU - FIRE (V62 ONWARDS)
                Value(7) = CBool(rec("AlarmShortcutMedical"))       'BIT7 SHORTCUT MENU - MEDICAL (V62 ONWARDS)
                ' Bit 5 is filled only for version 62 and later, read from cCustomer rather than
                ' the CustomerProductDetails argument. Below 62 it keeps the value New Bits8(0)
                ' gave it. Bits 6 and 7 are written for every version.
                If cCustomer.Version >= 62 Then Value(5) = CBool(rec("AlarmStrobeFlashOnHomeArming"))       'BIT5 ALARM STROBE FLASH ON HOME ARMING
                D8D16_Data(4) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmSupervisionReset"))
                Value(1) = CBool(rec("AlarmSupervisionStrobe"))
                Value(2) = CBool(rec("AlarmSupervisionSonalert"))
                Value(3) = CBool(rec("AlarmSupervisionSiren"))
                Value(4) = CBool(rec("AlarmSupervisionWiredZoneInputs"))
                ' The rate is added, not Or'ed, onto flags that use bits 0 to 4. It must only use
                ' bits 5 to 7, or a carry spills into neighbouring bits. Example: flags &H03 plus
                ' rate &H20 gives &H23. A sum over 255 throws and the encode returns Nothing.
                D8D16_Data(&HC) = Value.Data + CByte(rec("AlarmSupervisoryRate"))
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmSupervisionReset"))
                Value(1) = CBool(rec("AlarmSupervisionStrobe"))
                Value(2) = CBool(rec("AlarmSupervisionSonalert"))
                Value(3) = CBool(rec("AlarmSupervisionSiren"))
                Value(4) = CBool(rec("AlarmSupervisionWiredZoneInputs"))
                D8D16_Data(&HD7) = Value.Data + CByte(rec("AlarmSupervisoryRate"))
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmDoublePressRadioPanic"))
                Value(1) = CBool(rec("AlarmAutoReArm"))
                Value(2) = CBool(rec("AlarmRadioBitCheck"))
                Value(3) = CBool(rec("AlarmReadyDisplayOption"))
                Value(4) = CBool(rec("AlarmArmUnsealWarning"))
                Value(5) = CBool(rec("Alarm24HourZoneFireSiren"))    'BIT 5 ALARM 24 HOUR ZONE FIRE SIREN
                Value(6) = CBool(rec("AlarmSingleShotArmStrobe"))    'BIT 6 SINGLE SHOT ARM STROBE
                Value(7) = CBool(rec("AlarmQuietChirps"))    'BIT 7 ALARM QUIET CHIRPS
                D8D16_Data(&HD) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmStrobeFlashOnMedicalAlert")) 'BIT0 ALARM - STROBE FLASH ON MEDICAL ALERT
                Value(2) = CBool(rec("AlarmQuietMonitorSiren"))     'BIT2 ALARM QUIET MONITOR SIREN
                Value(3) = CBool(rec("AlarmArm6Beeps"))      'BIT3 ALARM ARM 6 BEEPS
                Value(4) = CBool(rec("AlarmRadioKeyMonitor"))      'BIT4 ALARM RADIO KEY MONITOR
                Value(5) = CBool(rec("AlarmDisableMainsFail"))      'BIT5 ALARM DISABLE MAINS FAIL
                Value(6) = CBool(rec("AlarmBeepsDuringExitDelay"))      'BIT6 ALARM BEEPS DURING EXIT DELAY
                Value(7) = CBool(rec("AlarmBeepsDuringMonitorExitDelay"))      'BIT7 ALARM BEEPS DURING MONITOR EXIT DELAY
                D8D16_Data(&HE) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmOutputExpansion"))        'BIT0 ALARM OUTPUT EXPANSION
                Value(1) = CBool(rec("AlarmAlternateFormat"))       'BIT1 ALARM ALTERNATE FORMAT
                Value(2) = CBool(rec("AlarmDayXpander"))        'BIT2 ALARM DAY XPANDER
                Value(3) = CBool(rec("AlarmExcludeXpander"))        'BIT3 ALARM EXCLUDE XPANDER
                D8D16_Data(&HF) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AlarmKeyswitchLatched"))        'BIT0 KEYSWITCH LATCHED
                Value(1) = CBool(rec("AlarmMonitorArmChirps"))        'BIT1 MONITOR ARM CHIRPS
                Value(2) = CBool(rec("AlarmMonitor4ButtonKey"))        'BIT2  MONITOR 4 BUTTON KEY
                Value(3) = CBool(rec("AlarmKeyswitchDisarmOnly"))        'BIT3 KEYSWITCH DISARM ONLY
                Value(4) = CBool(rec("AlarmKeyswitchArmOnly"))        'BIT4 KEYSWITCH ARM ONLY
                Value(5) = CBool(rec("AlarmSmartBeep"))        'BIT5 SMART BEEP
                Value(6) = CBool(rec("AlarmSlowEntryTimer1"))        'BIT6 SLOW ENTRY TIMER 1
                Value(7) = CBool(rec("AlarmKeyswitchArea2DisarmAllowed"))    'BIT7 KEYSWITCH AREA 2 DISARM ALLOWED
                D8D16_Data(&H10) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("KeypadDoubleKeyPanic"))        'BIT0 KEYPAD DOUBLE KEY PANIC
                Value(1) = CBool(rec("KeypadDoubleKeyFire"))        'BIT1 KEYPAD DOUBLE KEY FIRE
                Value(2) = CBool(rec("KeypadDoubleKeyMedical"))        'BIT2 KEYPAD DOUBLE KEY MEDICAL
                Value(3) = CBool(rec("KeypadChimeEntryDayMode"))        'BIT3 KEYPAD CHIME ENTRY DAY MODE
                Value(4) = CBool(rec("KeypadChimeEntryMonitorMode"))        'BIT4 KEYPAD CHIME ENTRY MONITOR MODE
                Value(7) = CBool(rec("KeypadDisableOneDigitDisplay"))        'BIT7 KEYPAD DISABLE 1 DIGIT DISPLAY
                D8D16_Data(&H1E) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AsciiBusIncludeAddress"))
                Value(1) = CBool(rec("AsciiBusIncludeTimeStamp"))
                Value(2) = CBool(rec("AsciiBusIncludeAlarms"))
                Value(3) = CBool(rec("AsciiBusIncludeWarnings"))
                Value(4) = CBool(rec("AsciiBusIncludeAccessEvents"))
                Value(5) = CBool(rec("AsciiBusIncludeSealUnSeal"))
                D8D16_Data(&H129) = Value.Data
                ' These fields go into Byte slots by implicit conversion. Each must be 0 to 255,
                ' or the OverflowException ends the whole encode with Nothing.
                D8D16_Data(&H2A) = rec("AlarmEntryDelayTime1")
                D8D16_Data(&H2B) = rec("AlarmEntryDelayTime2")
                D8D16_Data(&H2C) = rec("AlarmAreaExitDelay")
                D8D16_Data(&H2D) = rec("AlarmResetTime")
                ' This write comes after the supervision byte stored at &HD7 above and replaces
                ' it. The upload carries the supervisory time at &HD7, and swapping the two writes
                ' would change that byte.
                D8D16_Data(&HD7) = rec("AlarmSupervisoryTime")
                D8D16_Data(&HFA) = rec("OptionsEOLResistor")
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & strCustomerID) Then
                rec = dtTemp.Rows(0)
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux1ZoneAlarm"))        'BIT0 AUX OUTPUT 1 FOR ZONE ALARM
                Value(1) = CBool(rec("Aux1Supervision"))        'BIT1 AUX OUTPUT 1 FOR SUPERVISION
                Value(2) = CBool(rec("Aux1RadioPanicButtonToggle"))        'BIT2 AUX OUTPUT 1 FOR RADIO PANIC BUTTON TOGGLE
                Value(3) = CBool(rec("Aux1RadioPanicButtonPulse"))        'BIT3 AUX OUTPUT 1 FOR RADIO PANIC BUTTON PULSE
                Value(4) = CBool(rec("Aux1P121E5E"))        'BIT4 AUX OUTPUT 1 FOR P121/E5E (DSC SIREN/STROBE)
                Value(5) = CBool(rec("Aux1RemoteControl"))        'BIT5 AUX OUTPUT 1 FOR REMOTE CONTROL
                Value(6) = CBool(rec("Aux1DoorOpenTooLong"))        'BIT6 AUX OUTPUT 1 FOR DOOR OPEN TOO LONG
                Value(7) = CBool(rec("Aux1Reader"))        'BIT7 AUX OUTPUT 1 FOR READER
                D8D16_Data(&H16) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux2ZoneAlarm"))        'BIT0 AUX OUTPUT 2 FOR ZONE ALARM
                Value(1) = CBool(rec("Aux2Supervision"))        'BIT1 AUX OUTPUT 2 FOR SUPERVISION
                Value(2) = CBool(rec("Aux2RadioAuxButtonToggle"))        'BIT2 AUX OUTPUT 2 FOR RADIO AUX BUTTON TOGGLE
                Value(3) = CBool(rec("Aux2RadioAuxButtonPulse"))        'BIT3 AUX OUTPUT 2 FOR RADIO AUX BUTTON PULSE
                Value(4) = CBool(rec("Aux2TelephoneLineFail"))        'BIT4 AUX OUTPUT 2 FOR TELPHONE LINE FAIL
                Value(6) = CBool(rec("Aux2DoorOpenTooLong"))        'BIT6 AUX OUTPUT 2 FOR DOOR OPEN TOO LONG
                Value(7) = CBool(rec("Aux2Reader"))        'BIT7 AUX OUTPUT 2 FOR READER
                D8D16_Data(&H17) = Value.Data
                Value = New Bits8(0)
                Value(2) = CBool(rec("Aux3AutoTimer"))        'BIT2 AUX OUTPUT 3 FOR AUTO TIMER
                Value(7) = CBool(rec("Aux3Reader"))        'BIT7 AUX OUTPUT 3 FOR READER
                D8D16_Data(&H18) = Value.Data
                Value = New Bits8(0)
                Value(1) = CBool(rec("Aux4ExtensionSonalert"))        'BIT1 AUX OUTPUT 4 FOR EXTENSION SONALERT
                Value(2) = CBool(rec("Aux4AutoTimer"))        'BIT2 AUX OUTPUT 4 FOR AUTO TIMER
                Value(4) = CBool(rec("Aux4DiallerReportFail"))        'BIT4 AUX OUTPUT 4 FOR DIALLER REPORT FAIL
                Value(7) = CBool(rec("Aux4Reader"))        'BIT7 AUX OUTPUT 4 FOR READER
                D8D16_Data(&H19) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux1Area1Armed"))        ' BIT0 AUX 1 - AREA 1 ARMED
                Value(1) = CBool(rec("Aux1Area2Armed"))        ' BIT1 AUX 1 - AREA 2 ARMED
                Value(2) = CBool(rec("Aux1MonitorArmed"))        ' BIT2 AUX 1 - MONITOR ARMED
                Value(3) = CBool(rec("Aux1KeypadToggle"))        ' BIT3 AUX 1 - KEYPAD TOGGLE
                Value(4) = CBool(rec("Aux1TelephoneRemoteToggle"))        ' BIT4 AUX 1 - TELEPHONE REMOTE TOGGLE
                Value(7) = CBool(rec("Aux1PulseOutput"))        ' BIT7 AUX 1 - PULSE OUTPUT
                D8D16_Data(&H1A) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux2Area1Armed"))        ' BIT0 AUX 2 - AREA 1 ARMED
                Value(1) = CBool(rec("Aux2Area2Armed"))        ' BIT1 AUX 2 - AREA 2 ARMED
                Value(2) = CBool(rec("Aux2MonitorArmed"))        ' BIT2 AUX 2 - MONITOR ARMED
                Value(3) = CBool(rec("Aux2KeypadToggle"))        ' BIT3 AUX 2 - KEYPAD TOGGLE
                Value(4) = CBool(rec("Aux2TelephoneRemoteToggle"))        ' BIT4 AUX 2 - TELEPHONE REMOTE TOGGLE
                Value(7) = CBool(rec("Aux2PulseOutput"))        ' BIT7 AUX 2 - PULSE OUTPUT
                D8D16_Data(&H1B) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux3Area1Armed"))        ' BIT0 AUX 3 - AREA 1 ARMED
                Value(1) = CBool(rec("Aux3Area2Armed"))        ' BIT1 AUX 3 - AREA 2 ARMED
                Value(2) = CBool(rec("Aux3MonitorArmed"))        ' BIT2 AUX 3 - MONITOR ARMED
                Value(3) = CBool(rec("Aux3KeypadToggle"))        ' BIT3 AUX 3 - KEYPAD TOGGLE
                Value(4) = CBool(rec("Aux3TelephoneRemoteToggle"))        ' BIT4 AUX 3 - TELEPHONE REMOTE TOGGLE
                Value(7) = CBool(rec("Aux3PulseOutput"))        ' BIT7 AUX 3 - PULSE OUTPUT
                D8D16_Data(&H1C) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("Aux4Area1Armed"))        ' BIT0 AUX 4 - AREA 1 ARMED
                Value(1) = CBool(rec("Aux4Area2Armed"))        ' BIT1 AUX 4 - AREA 2 ARMED
                Value(2) = CBool(rec("Aux4MonitorArmed"))        ' BIT2 AUX 4 - MONITOR ARMED
                Value(3) = CBool(rec("Aux4KeypadToggle"))        ' BIT3 AUX 4 - KEYPAD TOGGLE
                Value(4) = CBool(rec("Aux4TelephoneRemoteToggle"))        ' BIT4 AUX 4 - TELEPHONE REMOTE TOGGLE
                Value(7) = CBool(rec("Aux4PulseOutput"))        ' BIT7 AUX 4 - PULSE OUTPUT
                D8D16_Data(&H1D) = Value.Data
                ' Pulse times for aux 1 to 4 take one byte each at &HFB to &HFE, directly before
                ' auto timer 1 at &HFF.
                D8D16_Data(&HFB) = rec("Aux1PulseTime")
                D8D16_Data(&HFC) = rec("Aux2PulseTime")
                D8D16_Data(&HFD) = rec("Aux3PulseTime")
                D8D16_Data(&HFE) = rec("Aux4PulseTime")
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16Users WHERE CustomerID = " & strCustomerID) Then
                'set bit values and store in message
                For bValue = 1 To 99
                    ' Users 1 to 56 are packed first. On reaching 57 the counter jumps to 99, so
                    ' the next pass handles user 99 and Next then ends the loop at 100. User
                    ' numbers 57 to 98 are never read.
                    If bValue > 56 Then bValue = 99
                    ' Select(...)(0) throws if this user number has no row. Every number from 1 to
                    ' 56, and 99, must exist.
                    rec = dtTemp.Select("UserNumber = " & bValue.ToString)(0)
                    int1 = bValue - 1
                    ' int1 \ 8 picks the byte in each map and int2 is the bit within it. Example:
                    ' user 10 gives int1 = 9, byte offset 1, int2 = 2 (bit 1).
                    int2 = CInt(2 ^ (int1 And &H7))
                    If bValue <= 56 Then
                        ' Each user flag map is 7 bytes for 56 users, e.g. &H21 to &H27. += acts
                        ' as a bit set only because each bit is added once to a byte that starts
                        ' at 0. The Area 1 map (&H50 to &H56) ends exactly where Area 2 (&H57 to
                        ' &H5D) begins, so more users would make them overlap.
                        If CBool(rec("UserRadioKey")) Then D8D16_Data(&H21 + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserArea1")) Then D8D16_Data(&H50 + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserArea2")) Then D8D16_Data(&H57 + int1 \ 8) += CByte(int2)
                        ' The three reader maps sit 8 bytes apart. The access control section
                        ' below writes each reader's output timer into the 8th byte of its block.
                        If CBool(rec("UserReader1Enable")) Then D8D16_Data(&HDD + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserReader2Enable")) Then D8D16_Data(&HE5 + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserReader3Enable")) Then D8D16_Data(&HED + int1 \ 8) += CByte(int2)
                        ' Three bytes per user from &H14B, so user 56 ends at &H14B + 55 * 3 + 2 =
                        ' &H1F2. That is just before the local-zone pair at &H1F3.
                        PlaceUserCodeInMessage(D8D16_Data, &H14B + int1 * 3, CStr(rec("UserCode")), 6)
                        If CBool(rec("UserArmOnly")) Then D8D16_Data(&H1F5 + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserCodeOnlyArm")) Then D8D16_Data(&H1FD + int1 \ 8) += CByte(int2)
                        If CBool(rec("UserAutoTimeEnable")) Then D8D16_Data(&H205 + int1 \ 8) += CByte(int2)
                    Else
                        ' User 99 gets only its code, in the three bytes &HD2 to &HD4. None of its
                        ' flags are stored.
                        PlaceUserCodeInMessage(D8D16_Data, &HD2, CStr(rec("UserCode")), 6)
                    End If
                Next
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16Zones WHERE CustomerID = " & strCustomerID) Then
                ' Only the D16 model gets 16 zones. Every other model, D8Version4 included, gets
                ' 8.
                bValue = CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8))
                ' The For limit is evaluated once, when the loop starts. Reusing bValue as the bit
                ' mask inside the loop therefore does not change how many zones are read.
                For int1 = 1 To bValue
                    ' Each zone from 1 to the zone count must have a row, or this throws and the
                    ' encode returns Nothing.
                    rec = dtTemp.Select("ZoneNumber = " & int1.ToString)(0)
                    ' Zone maps are byte pairs: base + 0 holds zones 9 to 16 and base + 1 holds
                    ' zones 1 to 8. Example: zone 3 adds mask 4 at base + 1, and zone 11 adds mask
                    ' 4 at base + 0. On 8-zone models base + 0 stays 0.
                    int2 = CInt(IIf(int1 <= 8, 1, 0))
                    bValue = CInt(2 ^ ((int1 - 1) And &H7))
                    byTemp = CByte(rec("ZoneVibrationSensitivityValue"))
                    ' Each zone sets its bit in exactly one sensitivity pair, chosen by the value:
                    ' value n uses the pair at &H2E + 2n. Example: zone 1 with value 2 adds 1 at
                    ' &H33. The pairs run &H2E to &H3F, so only values 0 to 8 stay below the
                    ' two-trigger pair at &H40.
                    D8D16_Data(&H2E + int2 + byTemp * 2) += CByte(bValue)
                    If CBool(rec("ZoneTwoTrigger")) Then D8D16_Data(&H40 + int2) += CByte(bValue)
                    byTemp = CByte(rec("ZoneEntryDelayType"))
                    ' Entry delay type uses the same one-of-n scheme as sensitivity. The pairs
                    ' &H42 to &H49 fit types 0 to 3 before the lockout pair at &H4A.
                    D8D16_Data(&H42 + int2 + byTemp * 2) += CByte(bValue)
                    If CBool(rec("ZoneLockout")) Then D8D16_Data(&H4A + int2) += CByte(bValue)
                    If CBool(rec("ZoneOperateArea1")) Then D8D16_Data(&H4C + int2) += CByte(bValue)
                    If CBool(rec("ZoneOperateArea2")) Then D8D16_Data(&H4E + int2) += CByte(bValue)
                    If CBool(rec("ZoneOperateMonitor")) Then D8D16_Data(&H5E + int2) += CByte(bValue)
                    If CBool(rec("ZoneOperate24Hours")) Then D8D16_Data(&H60 + int2) += CByte(bValue)
                    If CBool(rec("ZoneOperateDay")) Then D8D16_Data(&H62 + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputReset")) Then D8D16_Data(&H64 + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputStrobe")) Then D8D16_Data(&H66 + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputSonalert")) Then D8D16_Data(&H68 + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputSiren")) Then D8D16_Data(&H6A + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputAuxilary1")) Then D8D16_Data(&H6C + int2) += CByte(bValue)
                    If CBool(rec("ZoneOutputAuxilary2")) Then D8D16_Data(&H6E + int2) += CByte(bValue)
                    If CBool(rec("ZoneReportAlarm")) Then D8D16_Data(&HC4 + int2) += CByte(bValue)
                    If CBool(rec("ZoneReportRestore")) Then D8D16_Data(&HC8 + int2) += CByte(bValue)
                    If CBool(rec("ZoneReportMultiple")) Then D8D16_Data(&HCC + int2) += CByte(bValue)
                    If CBool(rec("ZoneReportToClient2")) Then D8D16_Data(&HCE + int2) += CByte(bValue)
                    If CBool(rec("ZoneReportSupervisory")) Then D8D16_Data(&HD5 + int2) += CByte(bValue)
                    If CBool(rec("ZoneXpandFollower")) Then D8D16_Data(&HD8 + int2) += CByte(bValue)
                    If CBool(rec("ZoneXpandLatch")) Then D8D16_Data(&HDA + int2) += CByte(bValue)
                    'the following line aparently terminates something (instead of D8) for the D16 so don't run if zone > 8
                    If int1 <= 8 AndAlso CBool(rec("ZoneNoMemoryWarning")) Then D8D16_Data(&HDC) += CByte(bValue)
                    If CBool(rec("ZoneInputEnable")) Then D8D16_Data(&HF8 + int2) += CByte(bValue)
                    If CByte(rec("ZoneType")) = LorroTix.ZoneType.Local Then D8D16_Data(&H1F3 + int2) += CByte(bValue)
                    strTemp = CStr(rec("ZoneIdCode"))
                    If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4 Then
                        If int1 > 8 Then strTemp = "FFFF"
                    End If
                    ' Two bytes per zone from &H12B, with 4 characters passed for each. Zone 16
                    ' ends at &H14A, right before the user codes at &H14B. On 8-zone models &H13B
                    ' to &H14A are left 0.
                    DataConversion.PlaceStringInMessage(D8D16_Data, &H12B + 2 * (int1 - 1), strTemp, 4)
                Next
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID) Then
                rec = dtTemp.Rows(0)
                D8D16_Data(5) = CByte(rec("DiallerZoneRestoral"))
                D8D16_Data(6) = CByte(rec("DiallerDiallingMethod"))
                D8D16_Data(7) = CByte(rec("DiallerReportingFormat"))
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerDialAlternativeNumber"))        'BIT0 DIALLER DIAL ALTERNATIVE NUMBER
                Value(1) = CBool(rec("DiallerDialWithDialTone"))        'BIT1 DIALLER DIAL WITH DIAL TONE
                Value(3) = CBool(rec("DiallerDial4Attempts"))        'BIT3 DIALLER DIAL 4 ATTEMPTS
                D8D16_Data(8) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerReportArea1OpenClose"))        'BIT0 DIALLER REPORT AREA 1 OPEN/CLOSE
                Value(1) = CBool(rec("DiallerReportArea2OpenClose"))        'BIT1 DIALLER REPORT AREA 2 OPEN/CLOSE
                Value(2) = CBool(rec("Dialler2secSirenOnKissoff"))         'BIT2 DIALLER 2 SECOND SIREN ON KISSOFF
                Value(3) = CBool(rec("Dialler2secStrobeOnKissoff"))        'BIT3 DIALLER 2 SECOND STROBE ON KISSOFF
                Value(4) = CBool(rec("DiallerReportForcedOpening"))        'BIT4 DIALLER REPORT FORCED OPENING
                Value(5) = CBool(rec("DiallerReportDelayClosing"))        'BIT5 DIALLER REPORT DELAY CLOSING
                Value(6) = CBool(rec("DiallerReportManualExclude"))        'BIT6 DIALLER REPORT MANUAL EXCLUDE
                Value(7) = CBool(rec("DiallerReportAutoExclude"))        'BIT7 DIALLER REPORT AUTO EXCLUDE
                D8D16_Data(9) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerTestCallEnabled"))        'BIT0 DIALLER TEST CALL ENABLED
                Value(1) = CBool(rec("DiallerReportDelayedMainsFail"))        'BIT1 DIALLER DELAY REPORT MAINS FAIL
                Value(2) = CBool(rec("DiallerListenIn"))        'BIT2 DIALLER LISTEN IN
                Value(3) = CBool(rec("DiallerEnableSwingerShutdown"))        'BIT3 DIALLER ENABLE SWINGER SHUTDOWN
                Value(4) = CBool(rec("DiallerEnableLineFaultMonitor"))        'BIT4 DIALLER ENABLE LINE FAULT MONITOR
                Value(6) = CBool(rec("DiallerTestReportClock"))        'BIT6 DIALLER TEST REPORT CLOCK
                D8D16_Data(&HA) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerEnableRemoteUDload"))        'BIT0 DIALLER ENABLE REMOTE UDLOAD
                Value(1) = CBool(rec("DiallerEnableAnswer1stCall"))        'BIT1 DIALLER ENABLE ANSWER 1ST CALL
                Value(2) = CBool(rec("DiallerEnableRemoteArming"))        'BIT2 DIALLER ENABLE REMOTE ARMING
                Value(3) = CBool(rec("DiallerEnableRemoteDisarming"))        'BIT3 DIALLER ENABLE REMOTE DISARMING
                Value(4) = CBool(rec("DiallerEnableRemoteOutputControl"))        'BIT4 DIALLER ENABLE REMOTE OUTPUT CONTROL
                Value(5) = CBool(rec("DiallerEnableRemoteStatusReporting"))        'BIT5 DIALLER ENABLE REMOTE STATUS REPORTING
                Value(6) = CBool(rec("DiallerEnableRemoteEventReporting"))        'BIT6 DIALLER ENABLE REMOTE EVENT REPORITING
                Value(7) = CBool(rec("DiallerEnableRemoteCallBack"))        'BIT7 DIALLER ENABLE REMOTE CALL BACK
                D8D16_Data(&HB) = Value.Data
                strTemp = CStr(rec("DiallerPrimaryPhoneNo"))
                ' Each phone number has a 16-byte block: a length byte (&H70, &H80, &H90, &HA0,
                ' &HB0), then 15 bytes, with 30 passed as the character limit. The length byte
                ' takes the full string length, so a number longer than 255 characters throws and
                ' the encode returns Nothing.
                D8D16_Data(&H70) = strTemp.Length
                DataConversion.PlacePhoneNoInMessage(D8D16_Data, &H71, strTemp, 30)
                strTemp = CStr(rec("DiallerSecondaryPhoneNo"))
                D8D16_Data(&H80) = strTemp.Length
                DataConversion.PlacePhoneNoInMessage(D8D16_Data, &H81, strTemp, 30)
                strTemp = CStr(rec("DiallerTestCallsPhoneNo"))
                D8D16_Data(&H90) = strTemp.Length
                DataConversion.PlacePhoneNoInMessage(D8D16_Data, &H91, strTemp, 30)
                strTemp = CStr(rec("DiallerCallBackPhoneNo"))
                D8D16_Data(&HA0) = strTemp.Length
                DataConversion.PlacePhoneNoInMessage(D8D16_Data, &HA1, strTemp, 30)
                strTemp = CStr(rec("DiallerFollowMePhoneNo"))
                D8D16_Data(&HB0) = strTemp.Length
                DataConversion.PlacePhoneNoInMessage(D8D16_Data, &HB1, strTemp, 30)
                ' Account numbers take 2-byte slots at &HC0 and &HC2, ending just before the
                ' report-alarm pair at &HC4.
                DataConversion.PlaceStringInMessage(D8D16_Data, &HC0, CStr(rec("DiallerAccountNumber1")), 4)
                DataConversion.PlaceStringInMessage(D8D16_Data, &HC2, CStr(rec("DiallerAccountNumber2")), 4)
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerMiscAlarmRadioTamper"))        'BIT0 DIALLER MISC ALARM RADIO TAMPER
                Value(1) = CBool(rec("DiallerMiscAlarmRadioPanic"))        'BIT1 DIALLER MISC ALARM RADIO PANIC
                Value(2) = CBool(rec("DiallerMiscAlarmRadioBattery"))        'BIT2 DIALLER MISC ALARM RADIO BATTERY
                Value(3) = CBool(rec("DiallerMiscAlarmSupervisionFail"))        'BIT3 DIALLER MISC ALARM SUPERVISION FAIL
                Value(4) = CBool(rec("DiallerMiscAlarmPanelBattery"))        'BIT4 DIALLER MISC ALARM PANEL BATTERY
                Value(5) = CBool(rec("DiallerMiscAlarmMainsFail"))        'BIT5 DIALLER MISC ALARM MAINS FAIL
                ' 198 is &HC6, the byte after the zone report-alarm pair at &HC4/&HC5.
                D8D16_Data(198) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerMiscAlarmDuress"))        'BIT0 DIALLER MISC ALARM DURESS
                Value(1) = CBool(rec("DiallerMiscAlarmMedical"))        'BIT1 DIALLER MISC ALARM MEDICAL
                Value(2) = CBool(rec("DiallerMiscAlarmPanic"))        'BIT2 DIALLER MISC ALARM PANIC
                Value(3) = CBool(rec("DiallerMiscAlarmFire"))        'BIT3 DIALLER MISC ALARM FIRE
                Value(4) = CBool(rec("DiallerMiscAlarmPanelTamper"))        'BIT4 DIALLER MISC ALARM PANEL TAMPER
                Value(5) = CBool(rec("DiallerMiscAlarmExitTamper"))        'BIT5 DIALLER MISC ALARM EXIT TAMPER
                Value(6) = CBool(rec("DiallerMiscAlarmKpadTamper"))        'BIT6 DIALLER MISC ALARM KPAD TAMPER
                Value(7) = CBool(rec("DiallerMiscAlarmInstall"))        'BIT7 DIALLER MISC ALARM INSTALL
                D8D16_Data(&HC7) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerMiscRestoreRadioTamper"))        'BIT0 DIALLER MISC RESTORE RADIO TAMPER
                Value(1) = CBool(rec("DiallerMiscRestoreRadioPanic"))        'BIT1 DIALLER MISC RESTORE RADIO PANIC
                Value(2) = CBool(rec("DiallerMiscRestoreRadioBattery"))        'BIT2 DIALLER MISC RESTORE RADIO BATTERY
                Value(3) = CBool(rec("DiallerMiscRestoreSupervisionFail"))        'BIT3 DIALLER MISC RESTORE SUPERVISION FAIL
                Value(4) = CBool(rec("DiallerMiscRestorePanelBattery"))        'BIT4 DIALLER MISC RESTORE PANEL BATTERY
                Value(5) = CBool(rec("DiallerMiscRestoreMainsFail"))        'BIT5 DIALLER MISC RESTORE MAINS FAIL
                D8D16_Data(&HCA) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("DiallerMiscRestoreDuress"))        'BIT0 DIALLER MISC RESTORE DURESS
                Value(1) = CBool(rec("DiallerMiscRestoreMedical"))        'BIT1 DIALLER MISC RESTORE MEDICAL
                Value(2) = CBool(rec("DiallerMiscRestorePanic"))        'BIT2 DIALLER MISC RESTORE PANIC
                Value(3) = CBool(rec("DiallerMiscRestoreFire"))        'BIT3 DIALLER MISC RESTORE FIRE
                Value(4) = CBool(rec("DiallerMiscRestorePanelTamper"))        'BIT4 DIALLER MISC RESTORE PANEL TAMPER
                Value(5) = CBool(rec("DiallerMiscRestoreExitTamper"))        'BIT5 DIALLER MISC RESTORE EXIT TAMPER
                Value(6) = CBool(rec("DiallerMiscRestoreKpadTamper"))        'BIT6 DIALLER MISC RESTORE KPAD TAMPER
                Value(7) = CBool(rec("DiallerMiscRestoreInstall"))        'BIT7 DIALLER MISC RESTORE INSTALL
                D8D16_Data(&HCB) = Value.Data
                D8D16_Data(&HD0) = rec("DiallerTestCallInterval")
                D8D16_Data(&HD1) = rec("DiallerRequiredRings")
                D8D16_Data(&H20D) = rec("DiallerTimeBeforeNextTestCall")
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID) Then
                rec = dtTemp.Rows(0)
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessUseReaderAddresses"))        'BIT0 ACCESS USE READER ADDRESSES
                Value(1) = CBool(rec("AccessArmDoubleRead"))        'BIT1 ACCESS ARM DOUBLE READ
                Value(2) = CBool(rec("AccessArmSingleReadPushbutton"))        'BIT2 ACCESS ARM SINGLE READ PUSHBUTTON
                Value(3) = CBool(rec("AccessDisarm"))        'BIT3 ACCESS DISARM
                Value(4) = CBool(rec("AccessReader1RequestToExit"))        'BIT4 ACCESS READER 1 REQUEST TO EXIT
                Value(5) = CBool(rec("AccessReader2RequestToExit"))        'BIT5 ACCESS READER 2 REQUEST TO EXIT
                Value(6) = CBool(rec("AccessReader3RequestToExit"))        'BIT6 ACCESS READER 3 REQUEST TO EXIT
                Value(7) = CBool(rec("AccessReaderEnableStrobe"))        'BIT7 ACCESS READER ENABLE STROBE
                D8D16_Data(&H11) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessLatchOrZoneFollow"))        'BIT0 ACCESS LATCH/ZONE FOLLOW
                Value(1) = CBool(rec("AccessDoorOutputExpanderZone"))        'BIT1 ACCES DOOR OUTPUT EXPANDER ZONE
                Value(4) = CBool(rec("AccessDoorFlashKeypad"))        'BIT4 ACCESS DOOR FLASH KEYPAD
                D8D16_Data(&H12) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessReader1OutputAux1"))        'BIT0 ACCESS READER 1 OUTPUT AUX 1
                Value(1) = CBool(rec("AccessReader1OutputAux2"))        'BIT1 ACCESS READER 1 OUTPUT AUX 2
                Value(2) = CBool(rec("AccessReader1OutputAux3"))        'BIT2 ACCESS READER 1 OUTPUT AUX 3
                Value(3) = CBool(rec("AccessReader1OutputAux4"))        'BIT3 ACCESS READER 1 OUTPUT AUX 4
                D8D16_Data(&H13) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessReader2OutputAux1"))        'BIT0 ACCESS READER 2 OUTPUT AUX 1
                Value(1) = CBool(rec("AccessReader2OutputAux2"))        'BIT1 ACCESS READER 2 OUTPUT AUX 2
                Value(2) = CBool(rec("AccessReader2OutputAux3"))        'BIT2 ACCESS READER 2 OUTPUT AUX 3
                Value(3) = CBool(rec("AccessReader2OutputAux4"))        'BIT3 ACCESS READER 2 OUTPUT AUX 4
                D8D16_Data(&H14) = Value.Data
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessReader3OutputAux1"))        'BIT0 ACCESS READER 3 OUTPUT AUX 1
                Value(1) = CBool(rec("AccessReader3OutputAux2"))        'BIT1 ACCESS READER 3 OUTPUT AUX 2
                Value(2) = CBool(rec("AccessReader3OutputAux3"))        'BIT2 ACCESS READER 3 OUTPUT AUX 3
                Value(3) = CBool(rec("AccessReader3OutputAux4"))        'BIT3 ACCESS READER 3 OUTPUT AUX 4
                D8D16_Data(&H15) = Value.Data
                ' These timers land on the 8th byte of each reader's user map block (&HDD, &HE5,
                ' &HED). The users loop leaves that byte free because 56 users fill only 7 bytes.
                D8D16_Data(&HE4) = CByte(rec("AccessReader1OutputTimer"))
                D8D16_Data(&HEC) = CByte(rec("AccessReader2OutputTimer"))
                D8D16_Data(&HF4) = CByte(rec("AccessReader3OutputTimer"))
                ' The zones 9 to 16 door byte at &HF5 is written only for the D16, and other
                ' models leave it 0. As with the zone pairs, the high zones come first (&HF5) and
                ' zones 1 to 8 follow (&HF6).
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    Value = New Bits8(0)
                    Value(0) = CBool(rec("AccessDoorZone9"))        'BIT0 ACCESS DOOR ZONE 9
                    Value(1) = CBool(rec("AccessDoorZone10"))       'BIT1 ACCESS DOOR ZONE 10
                    Value(2) = CBool(rec("AccessDoorZone11"))       'BIT2 ACCESS DOOR ZONE 11
                    Value(3) = CBool(rec("AccessDoorZone12"))       'BIT3 ACCESS DOOR ZONE 12
                    Value(4) = CBool(rec("AccessDoorZone13"))       'BIT4 ACCESS DOOR ZONE 13
                    Value(5) = CBool(rec("AccessDoorZone14"))       'BIT5 ACCESS DOOR ZONE 14
                    Value(6) = CBool(rec("AccessDoorZone15"))       'BIT6 ACCESS DOOR ZONE 15
                    Value(7) = CBool(rec("AccessDoorZone16"))       'BIT7 ACCESS DOOR ZONE 16
                    D8D16_Data(&HF5) = Value.Data
                End If
                Value = New Bits8(0)
                Value(0) = CBool(rec("AccessDoorZone1"))        'BIT0 ACCESS DOOR ZONE 1
                Value(1) = CBool(rec("AccessDoorZone2"))        'BIT1 ACCESS DOOR ZONE 2
                Value(2) = CBool(rec("AccessDoorZone3"))        'BIT2 ACCESS DOOR ZONE 3
                Value(3) = CBool(rec("AccessDoorZone4"))        'BIT3 ACCESS DOOR ZONE 4
                Value(4) = CBool(rec("AccessDoorZone5"))        'BIT4 ACCESS DOOR ZONE 5
                Value(5) = CBool(rec("AccessDoorZone6"))        'BIT5 ACCESS DOOR ZONE 6
                Value(6) = CBool(rec("AccessDoorZone7"))        'BIT6 ACCESS DOOR ZONE 7
                Value(7) = CBool(rec("AccessDoorZone8"))        'BIT7 ACCESS DOOR ZONE 8
                D8D16_Data(&HF6) = Value.Data
                D8D16_Data(&HF7) = rec("AccessDoorLeftOpenTime")
            Else
                Return Nothing
            End If

            If clsDatabase.FillDataTable(dtTemp, "SELECT * from tblD8_D16AutoTimers WHERE CustomerID = " & strCustomerID) Then
                ' Eight timers of 5 bytes each from &HFF: minutes, hours, days, arm flags, disarm
                ' flags. Timer 8 fills &H122 to &H126, directly before the warning byte at &H127.
                For bValue = 1 To 8
                    Pos = bValue - 1
                    ' Each timer number from 1 to 8 must have a row, or this throws and the encode
                    ' returns Nothing.
                    rec = dtTemp.Select("AutoTimeNumber = " & bValue.ToString)(0)
                    D8D16_Data(&HFF + Pos * 5) = CByte(rec("AutoTimeMinutes"))
                    D8D16_Data(&H100 + Pos * 5) = CByte(rec("AutoTimeHours"))
                    Value = New Bits8(0)
                    Value(0) = CBool(rec("AutoTimeSunday"))        'BIT0 AUTO TIME SUNDAY
                    Value(1) = CBool(rec("AutoTimeMonday"))        'BIT1 AUTO TIME MONDAY
                    Value(2) = CBool(rec("AutoTimeTuesday"))        'BIT2 AUTO TIME TUESDAY
                    Value(3) = CBool(rec("AutoTimeWednesday"))        'BIT3 AUTO TIME WEDNESDAY
                    Value(4) = CBool(rec("AutoTimeThursday"))        'BIT4 AUTO TIME THURSDAY
                    Value(5) = CBool(rec("AutoTimeFriday"))        'BIT5 AUTO TIME FRIDAY
                    Value(6) = CBool(rec("AutoTimeSaturday"))        'BIT6 AUTO TIME SATURDAY
                    D8D16_Data(&H101 + Pos * 5) = Value.Data
                    Value = New Bits8(0)
                    Value(0) = CBool(rec("AutoTimeArea1Arm"))        'BIT0 AUTO TIME AREA 1 ARM
                    Value(1) = CBool(rec("AutoTimeArea2Arm"))        'BIT1 AUTO TIME AREA 2 ARM
                    Value(2) = CBool(rec("AutoTimeMonitorArm"))        'BIT2 AUTO TIME MONITOR ARM
                    Value(3) = CBool(rec("AutoTimeCodeEnable"))        'BIT3 AUTO TIME CODE ENABLE
                    Value(4) = CBool(rec("AutoTimeCodeDisable"))        'BIT4 AUTO TIME CODE DISABLE
                    Value(5) = CBool(rec("AutoTimeKeypadBeeps"))       'BIT5 AUTO TIME KEYPAD BEEPS
                    Value(6) = CBool(rec("AutoTimeResetOutputBeeps"))        'BIT6 AUTO TIME RESET OUTPUT BEEPS
                    Value(7) = CBool(rec("AutoTimeExtendAutoTime"))        'BIT7 AUTO TIME EXTEND AUTO TIME
                    D8D16_Data(&H102 + Pos * 5) = Value.Data
                    Value = New Bits8(0)
                    Value(0) = CBool(rec("AutoTimeArea1Disarm"))        'BIT0 AUTO TIME AREA 1 DISARM
                    Value(1) = CBool(rec("AutoTimeArea2Disarm"))        'BIT1 AUTO TIME AREA 2 DISARM
                    Value(2) = CBool(rec("AutoTimeMonitorDisarm"))        'BIT2 AUTO TIME MONITOR DISARM
                    Value(4) = CBool(rec("AutoTimeAux1Toggle"))        'BIT4 AUTO TIME AUX 1 TOGGLE
                    Value(5) = CBool(rec("AutoTimeAux1Pulse"))        'BIT5 AUTO TIME AUX 1 PULSE
                    Value(6) = CBool(rec("AutoTimeAux2Toggle"))        'BIT6 AUTO TIME AUX 2 TOGGLE
                    Value(7) = CBool(rec("AutoTimeAux2Pulse"))        'BIT7 AUTO TIME AUX 2 PULSE
                    D8D16_Data(&H103 + Pos * 5) = Value.Data
                    ' There is one warning byte for all timers, taken from timer 1's row. The same
                    ' field in the other rows is ignored.
                    If bValue = 1 Then D8D16_Data(&H127) = CByte(rec("AutoTimeWarningMinutes"))
                Next
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' The error is shown to the user and Nothing is returned, whatever step failed.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try

        Return D8D16_Data
    End Function
#End Region


End Class
