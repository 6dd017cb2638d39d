' Decodes a raw block of panel program bytes for a D8 or D16 customer and writes it into that
' customer's settings tables. DecodeProgramDataV50 works through seven tables in turn: alarm,
' auxiliary outputs, users, zones, dialler, access control and real-time clock. For each one it
' first selects the customer's existing rows. It then builds UPDATE statements whose values are
' bits, whole bytes or decoded strings taken from fixed offsets of the byte array. Each value is
' passed through CheckBoolean, CheckByte, CheckInteger or CheckString together with the stored
' column value and a per-setting number. All statements go into one list that is handed to
' clsDatabase.ExecuteSQLUpdateStatement only after every section has been built, and a single
' message box reports any failure.
Partial Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' bytPanelData must reach at least index 436, the highest offset read (the clock year); a
    ''' shorter array throws, and the Catch turns that into a message box. The sections are
    ''' independent: a section whose select fails only sets blnError, and the statements already
    ''' queued by the other sections are still executed at the end. An exception thrown while
    ''' building statements skips the execute step entirely.
    ''' </summary>
    Private Sub DecodeProgramDataV50(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        ' The same DataTable is passed to every FillDataTable call in turn; each section reads the
        ' rows it needs straight after its own fill and before the next section refills it.
        Dim dtb As New DataTable
        Dim drow As DataRow
        ' i is reused, first as the user number in the user loop and then as the zone count (8 or
        ' 16) in the zone section. iBitMask holds the single bit, from 1 to 128, that belongs to
        ' the current user or zone within its byte.
        Dim i, iBitMask As Integer
        Dim bytTmp As Byte
        Dim blnData As Boolean
        ' Collects every UPDATE built below. Nothing runs until all sections have finished, so the
        ' order of the list is the order of the sections.
        Dim lstSQL As New List(Of String)
        Dim strCustomerID As String
        ' Set by any section whose select fails or by a failed execute; it is only read at the
        ' very end, to decide whether to show the failure message.
        Dim blnError As Boolean

        ' Converted once and appended unquoted to the WHERE clause of every SELECT and UPDATE in
        ' the method.
        strCustomerID = CustomerProductDetails.CustomerID.ToString
        Try
            'UPDATE ALARM SETTINGS
            '-------------------------------
            strSQL = "tblD8_D16"
            ' Each section selects the customer's current data so that the stored value of every
            ' column can be passed to the Check functions alongside the freshly decoded value.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            ' When FillDataTable returns True the code reads Rows(0) directly. If the result has
            ' no rows, that access throws and the Catch ends the method before anything is
            ' executed.
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                drow = dtb.Rows(0)
                strSQL = "UPDATE " & "tblD8_D16" & " SET "
                ' Every flag follows the same pattern: the byte is masked with one bit, CBool
                ' turns any nonzero result into True, and CheckBoolean receives that value, the
                ' stored column value and a per-setting number. Its result is what goes into the
                ' SQL text. Example: byte 0 = &H05 decodes AlarmEntryBeeps as True (&H1),
                ' AlarmKeyswitchMonitorDisarm as False (&H2) and AlarmKeyswitchArmDisarm as True
                ' (&H4).
                strSQL &= "AlarmEntryBeeps = " & CheckBoolean(CBool(bytPanelData(0) And &H1), drow("AlarmEntryBeeps"), 63).ToString & ", "
                strSQL &= "AlarmKeyswitchMonitorDisarm = " & CheckBoolean(CBool(bytPanelData(0) And &H2), drow("AlarmKeyswitchMonitorDisarm"), 64).ToString & ", "
                strSQL &= "AlarmKeyswitchArmDisarm = " & CheckBoolean(CBool(bytPanelData(0) And &H4), drow("AlarmKeyswitchArmDisarm"), 65).ToString & ", "
                strSQL &= "AlarmTamperLockout = " & CheckBoolean(CBool(bytPanelData(0) And &H8), drow("AlarmTamperLockout"), 66).ToString & ", "
                strSQL &= "AlarmDuressReset = " & CheckBoolean(CBool(bytPanelData(0) And &H10), drow("AlarmDuressReset"), 67).ToString & ", "
                strSQL &= "AlarmAutoExclude = " & CheckBoolean(CBool(bytPanelData(0) And &H20), drow("AlarmAutoExclude"), 68).ToString & ", "
                strSQL &= "AlarmDisableDisplay = " & CheckBoolean(CBool(bytPanelData(0) And &H40), drow("AlarmDisableDisplay"), 69).ToString & ", "
                strSQL &= "AlarmSetExitWait = " & CheckBoolean(CBool(bytPanelData(0) And &H80), drow("AlarmSetExitWait"), 70).ToString & ", "
                ' Byte 1 carries eight more flags, one per bit. The per-setting numbers do not
                ' follow byte order across the section (63 to 70, then 123 to 130), so each number
                ' must stay with its own column when lines are moved or edited.
                strSQL &= "AlarmTamperReset = " & CheckBoolean(CBool(bytPanelData(1) And &H1), drow("AlarmTamperReset"), 123).ToString & ", "
                strSQL &= "AlarmTamperStrobe = " & CheckBoolean(CBool(bytPanelData(1) And &H2), drow("AlarmTamperStrobe"), 124).ToString & ", "
                strSQL &= "AlarmTamperSonalert = " & CheckBoolean(CBool(bytPanelData(1) And &H4), drow("AlarmTamperSonalert"), 125).ToString & ", "
                strSQL &= "AlarmTamperSiren = " & CheckBoolean(CBool(bytPanelData(1) And &H8), drow("AlarmTamperSiren"), 126).ToString & ", "
                strSQL &= "AlarmPanicReset = " & CheckBoolean(CBool(bytPanelData(1) And &H10), drow("AlarmPanicReset"), 127).ToString & ", "
                strSQL &= "AlarmPanicStrobe = " & CheckBoolean(CBool(bytPanelData(1) And &H20), drow("AlarmPanicStrobe"), 128).ToString & ", "
                strSQL &= "AlarmPanicSonalert = " & CheckBoolean(CBool(bytPanelData(1) And &H40), drow("AlarmPanicSonalert"), 129).ToString & ", "
                strSQL &= "AlarmPanicSiren = " & CheckBoolean(CBool(bytPanelData(1) And &H80), drow("AlarmPanicSiren"), 130).ToString & ", "
                ' Bytes 2, 3 and 4 are likewise fully used, one flag per bit. Bytes 5 to 11 sit
                ' between them and byte 12 and are decoded in the dialler section instead.
                strSQL &= "AlarmShortcutViewMemory = " & CheckBoolean(CBool(bytPanelData(2) And &H1), drow("AlarmShortcutViewMemory"), 71).ToString & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckBoolean(CBool(bytPanelData(2) And &H2), drow("AlarmShortcutZoneExclude"), 72).ToString & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckBoolean(CBool(bytPanelData(2) And &H4), drow("AlarmShortcutMonitor"), 73).ToString & ", "
                strSQL &= "AlarmShortcutPanic = " & CheckBoolean(CBool(bytPanelData(2) And &H8), drow("AlarmShortcutPanic"), 74).ToString & ", "
                strSQL &= "AlarmShortcutArea1Arm = " & CheckBoolean(CBool(bytPanelData(2) And &H10), drow("AlarmShortcutArea1Arm"), 75).ToString & ", "
                strSQL &= "AlarmShortcutArea2Arm = " & CheckBoolean(CBool(bytPanelData(2) And &H20), drow("AlarmShortcutArea2Arm"), 76).ToString & ", "
                strSQL &= "AlarmSirenAutoExclude = " & CheckBoolean(CBool(bytPanelData(2) And &H40), drow("AlarmSirenAutoExclude"), 79).ToString & ", "
                strSQL &= "AlarmExitDelayFactor = " & CheckBoolean(CBool(bytPanelData(2) And &H80), drow("AlarmExitDelayFactor"), 81).ToString & ", "
                strSQL &= "AlarmMonitorReset = " & CheckBoolean(CBool(bytPanelData(3) And &H1), drow("AlarmMonitorReset"), 115).ToString & ", "
                strSQL &= "AlarmMonitorStrobe = " & CheckBoolean(CBool(bytPanelData(3) And &H2), drow("AlarmMonitorStrobe"), 116).ToString & ", "
                strSQL &= "AlarmMonitorSonalert = " & CheckBoolean(CBool(bytPanelData(3) And &H4), drow("AlarmMonitorSonalert"), 117).ToString & ", "
                strSQL &= "AlarmMonitorSiren = " & CheckBoolean(CBool(bytPanelData(3) And &H8), drow("AlarmMonitorSiren"), 118).ToString & ", "
                strSQL &= "AlarmDayReset = " & CheckBoolean(CBool(bytPanelData(3) And &H10), drow("AlarmDayReset"), 119).ToString & ", "
                strSQL &= "AlarmDayStrobe = " & CheckBoolean(CBool(bytPanelData(3) And &H20), drow("AlarmDayStrobe"), 120).ToString & ", "
                strSQL &= "AlarmDaySonalert = " & CheckBoolean(CBool(bytPanelData(3) And &H40), drow("AlarmDaySonalert"), 121).ToString & ", "
                strSQL &= "AlarmDaySiren = " & CheckBoolean(CBool(bytPanelData(3) And &H80), drow("AlarmDaySiren"), 122).ToString & ", "
                strSQL &= "AlarmMonitor2Second = " & CheckBoolean(CBool(bytPanelData(4) And &H1), drow("AlarmMonitor2Second"), 82).ToString & ", "
                strSQL &= "AlarmDay2Second = " & CheckBoolean(CBool(bytPanelData(4) And &H2), drow("AlarmDay2Second"), 83).ToString & ", "
                strSQL &= "AlarmPreMonitor = " & CheckBoolean(CBool(bytPanelData(4) And &H4), drow("AlarmPreMonitor"), 84).ToString & ", "
                strSQL &= "AlarmArmDisarmChirp = " & CheckBoolean(CBool(bytPanelData(4) And &H8), drow("AlarmArmDisarmChirp"), 85).ToString & ", "
                strSQL &= "Alarm50Hz = " & CheckBoolean(CBool(bytPanelData(4) And &H10), drow("Alarm50Hz"), 86).ToString & ", "
                strSQL &= "AlarmDoubleKeyPanic = " & CheckBoolean(CBool(bytPanelData(4) And &H20), drow("AlarmDoubleKeyPanic"), 87).ToString & ", "
                strSQL &= "AlarmShortcutFire = " & CheckBoolean(CBool(bytPanelData(4) And &H40), drow("AlarmShortcutFire"), 77).ToString & ", "
                strSQL &= "AlarmShortcutMedical = " & CheckBoolean(CBool(bytPanelData(4) And &H80), drow("AlarmShortcutMedical"), 78).ToString & ", "
                ' Byte 12 combines five flags in bits &H1 to &H10 with a two-bit rate field in its
                ' top two bits, which is decoded separately below.
                strSQL &= "AlarmSupervisionReset = " & CheckBoolean(CBool(bytPanelData(12) And &H1), drow("AlarmSupervisionReset"), 131).ToString & ", "
                strSQL &= "AlarmSupervisionStrobe = " & CheckBoolean(CBool(bytPanelData(12) And &H2), drow("AlarmSupervisionStrobe"), 132).ToString & ", "
                strSQL &= "AlarmSupervisionSonalert = " & CheckBoolean(CBool(bytPanelData(12) And &H4), drow("AlarmSupervisionSonalert"), 133).ToString & ", "
                strSQL &= "AlarmSupervisionSiren = " & CheckBoolean(CBool(bytPanelData(12) And &H8), drow("AlarmSupervisionSiren"), 134).ToString & ", "
                strSQL &= "AlarmSupervisionWiredZoneInputs = " & CheckBoolean(CBool(bytPanelData(12) And &H10), drow("AlarmSupervisionWiredZoneInputs"), 135).ToString & ", "
                ' The rate keeps bits 6 and 7 in place without shifting them down, so only 0, 64,
                ' 128 or 192 can reach CheckByte. Example: byte 12 = &HD3 masks to &HC0, so 192 is
                ' passed, while the same byte's bits &H1, &H2 and &H10 also set the three
                ' supervision flags above.
                strSQL &= "AlarmSupervisoryRate = " & CheckByte(CByte(bytPanelData(12) And &HC0), drow("AlarmSupervisoryRate"), 62).ToString & ", "
                ' Byte 13 is read only at bits &H1, &H2, &H10, &H20 and &H80; the other bits of
                ' that byte are not decoded here.
                strSQL &= "AlarmZoneSplit = " & CheckBoolean(CBool(bytPanelData(13) And &H1), drow("AlarmZoneSplit"), 88).ToString & ", "
                strSQL &= "Alarm3k3Resistor = " & CheckBoolean(CBool(bytPanelData(13) And &H2), drow("Alarm3k3Resistor"), 90).ToString & ", "
                strSQL &= "AlarmArmUnsealWarning = " & CheckBoolean(CBool(bytPanelData(13) And &H10), drow("AlarmArmUnsealWarning"), 94).ToString & ", "
                strSQL &= "Alarm24HourZoneFireSiren = " & CheckBoolean(CBool(bytPanelData(13) And &H20), drow("Alarm24HourZoneFireSiren"), 95).ToString & ", "
                strSQL &= "AlarmQuietChirps = " & CheckBoolean(CBool(bytPanelData(13) And &H80), drow("AlarmQuietChirps"), 98).ToString & ", "
                ' Bits &H1 to &H20 of byte 14 and bits &H1 to &H8 of byte 15 are read; the
                ' remaining bits of these bytes do not feed any column.
                strSQL &= "AlarmPulseArea1Output = " & CheckBoolean(CBool(bytPanelData(14) And &H1), drow("AlarmPulseArea1Output"), 99).ToString & ", "
                strSQL &= "AlarmPulseArea2Output = " & CheckBoolean(CBool(bytPanelData(14) And &H2), drow("AlarmPulseArea2Output"), 101).ToString & ", "
                strSQL &= "AlarmQuietMonitorSiren = " & CheckBoolean(CBool(bytPanelData(14) And &H4), drow("AlarmQuietMonitorSiren"), 102).ToString & ", "
                strSQL &= "AlarmArm6Beeps = " & CheckBoolean(CBool(bytPanelData(14) And &H8), drow("AlarmArm6Beeps"), 103).ToString & ", "
                strSQL &= "AlarmRadioKeyMonitor = " & CheckBoolean(CBool(bytPanelData(14) And &H10), drow("AlarmRadioKeyMonitor"), 104).ToString & ", "
                strSQL &= "AlarmDisableMainsFail = " & CheckBoolean(CBool(bytPanelData(14) And &H20), drow("AlarmDisableMainsFail"), 89).ToString & ", "
                strSQL &= "AlarmOutputExpansion = " & CheckBoolean(CBool(bytPanelData(15) And &H1), drow("AlarmOutputExpansion"), 108).ToString & ", "
                strSQL &= "AlarmAlternateFormat = " & CheckBoolean(CBool(bytPanelData(15) And &H2), drow("AlarmAlternateFormat"), 109).ToString & ", "
                strSQL &= "AlarmDayXpander = " & CheckBoolean(CBool(bytPanelData(15) And &H4), drow("AlarmDayXpander"), 110).ToString & ", "
                strSQL &= "AlarmExcludeXpander = " & CheckBoolean(CBool(bytPanelData(15) And &H8), drow("AlarmExcludeXpander"), 111).ToString & ", "
                ' Byte 16 bits &H1 to &H20 hold keyswitch, chirp and beep options, again one flag
                ' per bit.
                strSQL &= "AlarmKeyswitchLatched = " & CheckBoolean(CBool(bytPanelData(16) And &H1), drow("AlarmKeyswitchLatched"), 136).ToString & ", "
                strSQL &= "AlarmMonitorArmChirps = " & CheckBoolean(CBool(bytPanelData(16) And &H2), drow("AlarmMonitorArmChirps"), 137).ToString & ", "
                strSQL &= "AlarmMonitor4ButtonKey = " & CheckBoolean(CBool(bytPanelData(16) And &H4), drow("AlarmMonitor4ButtonKey"), 138).ToString & ", "
                strSQL &= "AlarmKeyswitchDisarmOnly = " & CheckBoolean(CBool(bytPanelData(16) And &H8), drow("AlarmKeyswitchDisarmOnly"), 139).ToString & ", "
                strSQL &= "AlarmKeyswitchArmOnly = " & CheckBoolean(CBool(bytPanelData(16) And &H10), drow("AlarmKeyswitchArmOnly"), 140).ToString & ", "
                strSQL &= "AlarmSmartBeep = " & CheckBoolean(CBool(bytPanelData(16) And &H20), drow("AlarmSmartBeep"), 141).ToString & ", "
                ' Whole-byte values: offsets 40 to 43 are passed without masking. The supervisory
                ' time comes from offset 178, well away from the rest of the alarm data.
                strSQL &= "AlarmEntryDelayTime1 = " & CheckByte(bytPanelData(40), drow("AlarmEntryDelayTime1"), 57).ToString & ", "
                ' This entry delay goes through CheckInteger rather than CheckByte; the byte
                ' widens to Integer implicitly.
                strSQL &= "AlarmEntryDelayTime2 = " & CheckInteger(bytPanelData(41), drow("AlarmEntryDelayTime2"), 58).ToString & ", "
                strSQL &= "AlarmAreaExitDelay = " & CheckByte(bytPanelData(42), drow("AlarmAreaExitDelay"), 59).ToString & ", "
                strSQL &= "AlarmResetTime = " & CheckByte(bytPanelData(43), drow("AlarmResetTime"), 60).ToString & ", "
                ' The last column omits the trailing comma. A column appended after it needs a
                ' comma added here, or the UPDATE text will not parse; the same applies at the end
                ' of every section.
                strSQL &= "AlarmSupervisoryTime = " & CheckByte(bytPanelData(178), drow("AlarmSupervisoryTime"), 61).ToString
                ' Limits the single alarm UPDATE to this customer. The statement is only queued
                ' here and is not run yet.
                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                ' A failed select leaves this table unchanged but does not stop the later sections
                ' from being built and executed.
                blnError = True
            End If

            'UPDATE AUXILARY OUTPUT SETTINGS
            '--------------------------------------
            strSQL = "tblD8_D16AuxilaryOutputs"
            ' Auxiliary output settings are also one row per customer, handled like the alarm
            ' section.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                drow = dtb.Rows(0)
                strSQL = "UPDATE " & "tblD8_D16AuxilaryOutputs" & " SET "
                ' Auxiliary outputs 1 to 4 each own one byte, at offsets 22 to 25, with one
                ' trigger per bit.
                strSQL &= "Aux1ZoneAlarm = " & CheckBoolean(CBool(bytPanelData(22) And &H1), drow("Aux1ZoneAlarm"), 363).ToString & ", "
                strSQL &= "Aux1Supervision = " & CheckBoolean(CBool(bytPanelData(22) And &H2), drow("Aux1Supervision"), 364).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonToggle = " & CheckBoolean(CBool(bytPanelData(22) And &H4), drow("Aux1RadioPanicButtonToggle"), 365).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonPulse = " & CheckBoolean(CBool(bytPanelData(22) And &H8), drow("Aux1RadioPanicButtonPulse"), 366).ToString & ", "
                ' Output 1 skips bit &H10. Output 2 uses all eight bits, including &H10 for the
                ' telephone line failure trigger.
                strSQL &= "Aux1RemoteControl = " & CheckBoolean(CBool(bytPanelData(22) And &H20), drow("Aux1RemoteControl"), 368).ToString & ", "
                strSQL &= "Aux1DoorOpenTooLong = " & CheckBoolean(CBool(bytPanelData(22) And &H40), drow("Aux1DoorOpenTooLong"), 369).ToString & ", "
                strSQL &= "Aux1Reader = " & CheckBoolean(CBool(bytPanelData(22) And &H80), drow("Aux1Reader"), 370).ToString & ", "
                strSQL &= "Aux2ZoneAlarm = " & CheckBoolean(CBool(bytPanelData(23) And &H1), drow("Aux2ZoneAlarm"), 371).ToString & ", "
                strSQL &= "Aux2Supervision = " & CheckBoolean(CBool(bytPanelData(23) And &H2), drow("Aux2Supervision"), 372).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonToggle = " & CheckBoolean(CBool(bytPanelData(23) And &H4), drow("Aux2RadioAuxButtonToggle"), 373).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonPulse = " & CheckBoolean(CBool(bytPanelData(23) And &H8), drow("Aux2RadioAuxButtonPulse"), 374).ToString & ", "
                strSQL &= "Aux2TelephoneLineFail = " & CheckBoolean(CBool(bytPanelData(23) And &H10), drow("Aux2TelephoneLineFail"), 375).ToString & ", "
                strSQL &= "Aux2RemoteControl = " & CheckBoolean(CBool(bytPanelData(23) And &H20), drow("Aux2RemoteControl"), 376).ToString & ", "
                strSQL &= "Aux2DoorOpenTooLong = " & CheckBoolean(CBool(bytPanelData(23) And &H40), drow("Aux2DoorOpenTooLong"), 377).ToString & ", "
                strSQL &= "Aux2Reader = " & CheckBoolean(CBool(bytPanelData(23) And &H80), drow("Aux2Reader"), 378).ToString & ", "
                ' Outputs 3 and 4 read fewer bits: &H1, &H20 and &H80 for output 3, and those
                ' three plus &H2 for output 4.
                strSQL &= "Aux3ArmArea1 = " & CheckBoolean(CBool(bytPanelData(24) And &H1), drow("Aux3ArmArea1"), 379).ToString & ", "
                strSQL &= "Aux3RemoteControl = " & CheckBoolean(CBool(bytPanelData(24) And &H20), drow("Aux3RemoteControl"), 385).ToString & ", "
                strSQL &= "Aux3Reader = " & CheckBoolean(CBool(bytPanelData(24) And &H80), drow("Aux3Reader"), 387).ToString & ", "
                strSQL &= "Aux4ArmArea2 = " & CheckBoolean(CBool(bytPanelData(25) And &H1), drow("Aux4ArmArea2"), 388).ToString & ", "
                strSQL &= "Aux4ExtensionSonalert = " & CheckBoolean(CBool(bytPanelData(25) And &H2), drow("Aux4ExtensionSonalert"), 390).ToString & ", "
                strSQL &= "Aux4RemoteControl = " & CheckBoolean(CBool(bytPanelData(25) And &H20), drow("Aux4RemoteControl"), 394).ToString & ", "
                strSQL &= "Aux4Reader = " & CheckBoolean(CBool(bytPanelData(25) And &H80), drow("Aux4Reader"), 396).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            'UPDATE USER CODES
            '-----------------------------------
            strSQL = "tblD8_D16Users"
            ' Users are stored as one row per user number, unlike the single-row tables above. The
            ' filled table is searched with Select inside the loop.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                ' Users 1 to 56 are read from per-user bit tables and a code table. After user 56
                ' the next line moves i straight to 99, so the body runs 57 times, the last time
                ' for user 99. Next then takes i to 100, which ends the loop.
                For i = 1 To 99
                    ' Assigning the loop variable inside the For body is what skips numbers 57 to
                    ' 98; rows with those user numbers are neither read nor updated.
                    If i > 56 Then i = 99
                    ' Indexing the Select result with (0) requires a row for every processed user
                    ' number. A missing row throws into the Catch, which abandons every statement
                    ' queued so far.
                    drow = dtb.Select("UserNumber = " & i.ToString)(0)
                    strSQL = "UPDATE tblD8_D16Users SET "
                    ' (i - 1) And 7 is the user's bit index within its byte, and 2 ^ that index
                    ' gives the mask. Example: user 11 gives 10 And 7 = 2, mask 4, in byte 10 \ 8
                    ' = 1 of each table. For user 99 the mask is still computed, but the Else
                    ' branch never uses it.
                    iBitMask = 2 ^ ((i - 1) And &H7)
                    If i <= 56 Then
                        ' iButton only records whether the user has any reader or radio key bit
                        ' set. Its values 2 and 1 are never told apart; only the test against 0
                        ' below matters, when the code format is chosen.
                        Dim iButton As Integer = 0
                        ' Each per-user table is seven bytes long (56 users / 8). Reader 1 uses
                        ' bytes 184 to 190, so user 56 reads byte 190 with mask 128. Byte 191,
                        ' straight after it, holds the reader 1 output timer that the access
                        ' control section reads.
                        blnData = CBool(bytPanelData(184 + ((i - 1) \ 8)) And iBitMask)
                        If blnData Then iButton = 2
                        ' Per-setting numbers step by one per user within a block of 56. Reader 1
                        ' runs from 992 for user 1 to 1047 for user 56, just before reader 2's
                        ' block starts at 1048.
                        strSQL &= "UserReader1Enable = " & CheckBoolean(blnData, drow("UserReader1Enable"), 992 + i - 1).ToString & ", "

                        ' Reader 2's table is bytes 192 to 198, followed by its output timer at
                        ' 199.
                        blnData = CBool(bytPanelData(192 + ((i - 1) \ 8)) And iBitMask)
                        If blnData Then iButton = 2
                        strSQL &= "UserReader2Enable = " & CheckBoolean(blnData, drow("UserReader2Enable"), 1048 + i - 1).ToString & ", "

                        ' Reader 3's table is bytes 200 to 206, followed by its output timer at
                        ' 207.
                        blnData = CBool(bytPanelData(200 + ((i - 1) \ 8)) And iBitMask)
                        If blnData Then iButton = 2
                        strSQL &= "UserReader3Enable = " & CheckBoolean(blnData, drow("UserReader3Enable"), 1104 + i - 1).ToString & ", "

                        ' The radio key table is bytes 33 to 39. It is checked last, so a user
                        ' with both a reader and a radio key ends with iButton = 1, which still
                        ' selects hex decoding.
                        blnData = CBool(bytPanelData(33 + ((i - 1) \ 8)) And iBitMask)
                        If blnData Then iButton = 1
                        strSQL &= "UserRadioKey = " & CheckBoolean(blnData, drow("UserRadioKey"), 936 + i - 1).ToString & ", "
                        ' Area 1 (78 to 84) and area 2 (85 to 91) are back-to-back seven-byte
                        ' tables. Arm-only (415 to 421) and code-only-arm (423 to 429) use the
                        ' same layout near the end of the block. Their number blocks are also 56
                        ' wide: area 1 runs from 712 for user 1 to 767 for user 56.
                        strSQL &= "UserArea1 = " & CheckBoolean(CBool(bytPanelData(78 + ((i - 1) \ 8)) And iBitMask), drow("UserArea1"), 712 + i - 1).ToString & ", "
                        strSQL &= "UserArea2 = " & CheckBoolean(CBool(bytPanelData(85 + ((i - 1) \ 8)) And iBitMask), drow("UserArea2"), 768 + i - 1).ToString & ", "
                        strSQL &= "UserArmOnly = " & CheckBoolean(CBool(bytPanelData(415 + ((i - 1) \ 8)) And iBitMask), drow("UserArmOnly"), 824 + i - 1).ToString & ", "
                        strSQL &= "UserCodeOnlyArm = " & CheckBoolean(CBool(bytPanelData(423 + ((i - 1) \ 8)) And iBitMask), drow("UserCodeOnlyArm"), 880 + i - 1).ToString & ", "
                        Dim strCode As String
                        ' A user with no reader bit and no radio key bit has the code read with
                        ' getBCDString. Otherwise the same three bytes are read with getHexString.
                        If iButton = 0 Then
                            ' Codes take three bytes per user starting at offset 245, with 6 as
                            ' the last argument. Example: user 4 starts at 245 + 9 = 254. User 56
                            ' ends at byte 412, just before the zone type bytes 413 and 414.
                            strCode = getBCDString(bytPanelData, 245 + ((i - 1) * 3), 6)
                        Else
                            strCode = getHexString(bytPanelData, 245 + ((i - 1) * 3), 6)
                        End If
                        ' Single quotes are doubled before the value is wrapped in quotes, so a
                        ' quote in the returned string stays inside the SQL literal. Users 1 to 56
                        ' take per-setting numbers 599 to 654.
                        strSQL &= "UserCode = '" & CheckString(strCode, drow("UserCode"), 599 + i - 1).Replace("'", "''") & "'"
                    Else
                        ' User 99 has no bit-table entries in this layout, so only its code is
                        ' updated. It is read with getBCDString from offset 173, and its number
                        ' 655 follows user 56's 654.
                        strSQL &= "UserCode = '" & CheckString(getBCDString(bytPanelData, 173, 6), drow("UserCode"), 655).Replace("'", "''") & "'"
                    End If
                    ' Each user gets its own UPDATE keyed on both customer and user number, so a
                    ' successful section adds 57 statements to the list.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & i.ToString
                    lstSQL.Add(strSQL)
                Next
            Else
                blnError = True
            End If

            'UPDATE ZONES
            '-------------------------
            strSQL = "tblD8_D16Zones"
            ' Zones are also one row per zone number, found with Select inside the loop.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                ' A D16 decodes 16 zones and any other model decodes 8. The count is stored in i
                ' and used as the loop bound.
                i = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)
                ' Each zone setting is a two-byte bit table. Zones 1 to 8 use the odd byte of each
                ' pair and zones 9 to 16 the even byte before it, both with bit (zone - 1) And 7.
                ' Example: zone 10 has mask 2 and reads two-trigger from byte 62, while zone 2
                ' reads the same mask from byte 63.
                For iZone As Integer = 1 To i
                    ' As with users, a missing row for a zone number throws into the Catch and
                    ' nothing queued is executed.
                    drow = dtb.Select("ZoneNumber = " & iZone.ToString)(0)
                    strSQL = "UPDATE tblD8_D16Zones SET "
                    iBitMask = 2 ^ ((iZone - 1) And &H7)
                    ' Set in both branches from the radio type bit. It can then be forced to 0
                    ' below when the zone ID is all ones.
                    Dim zoneType As Integer
                    If iZone <= 8 Then
                        ' Vibration sensitivity uses one bit in each of nine tables (45, 47 up to
                        ' 61 for zones 1 to 8). The checks run in order and a later set bit
                        ' overwrites an earlier one, so the highest table holding the zone's bit
                        ' wins, and no bit at all leaves 0. Example: zone 3 (mask 4) with that bit
                        ' set in bytes 49 and 55 decodes to 5.
                        bytTmp = 0
                        ' This check assigns 0, the same as the default, so a zone whose bit is
                        ' set only in byte 45 also decodes to 0.
                        If (bytPanelData(45) And iBitMask) > 0 Then bytTmp = 0
                        If (bytPanelData(47) And iBitMask) > 0 Then bytTmp = 1
                        If (bytPanelData(49) And iBitMask) > 0 Then bytTmp = 2
                        If (bytPanelData(51) And iBitMask) > 0 Then bytTmp = 3
                        If (bytPanelData(53) And iBitMask) > 0 Then bytTmp = 4
                        If (bytPanelData(55) And iBitMask) > 0 Then bytTmp = 5
                        If (bytPanelData(57) And iBitMask) > 0 Then bytTmp = 6
                        If (bytPanelData(59) And iBitMask) > 0 Then bytTmp = 7
                        If (bytPanelData(61) And iBitMask) > 0 Then bytTmp = 8
                        ' Per-setting numbers are in blocks of 16 per column, so zone n uses base
                        ' + n - 1 on both models. Example: zone 9's sensitivity number is 1216 + 8
                        ' = 1224.
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckByte(bytTmp, drow("ZoneVibrationSensitivityValue"), 1216 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneTwoTrigger = " & CheckBoolean(CBool(bytPanelData(63) And iBitMask), drow("ZoneTwoTrigger"), 1232 + iZone - 1).ToString & ", "
                        ' Entry delay type follows the same last-match rule over four tables (65,
                        ' 67, 69, 71), which gives a value from 0 to 3.
                        bytTmp = 0
                        If (bytPanelData(65) And iBitMask) > 0 Then bytTmp = 0
                        If (bytPanelData(67) And iBitMask) > 0 Then bytTmp = 1
                        If (bytPanelData(69) And iBitMask) > 0 Then bytTmp = 2
                        If (bytPanelData(71) And iBitMask) > 0 Then bytTmp = 3
                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytTmp, drow("ZoneEntryDelayType"), 1248 + iZone - 1).ToString & ", "
                        ' Each remaining flag reads one table byte with the zone's mask. Example:
                        ' ZoneLockout for zone 9 reads byte 72 with mask 1 and uses number 1264 +
                        ' 8 = 1272.
                        strSQL &= "ZoneLockout = " & CheckBoolean(CBool(bytPanelData(73) And iBitMask), drow("ZoneLockout"), 1264 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckBoolean(CBool(bytPanelData(75) And iBitMask), drow("ZoneOperateArea1"), 1280 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckBoolean(CBool(bytPanelData(77) And iBitMask), drow("ZoneOperateArea2"), 1296 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean(CBool(bytPanelData(93) And iBitMask), drow("ZoneOperateMonitor"), 1312 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean(CBool(bytPanelData(95) And iBitMask), drow("ZoneOperate24Hours"), 1328 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean(CBool(bytPanelData(97) And iBitMask), drow("ZoneOperateDay"), 1344 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckBoolean(CBool(bytPanelData(99) And iBitMask), drow("ZoneOutputReset"), 1360 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckBoolean(CBool(bytPanelData(101) And iBitMask), drow("ZoneOutputStrobe"), 1376 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckBoolean(CBool(bytPanelData(103) And iBitMask), drow("ZoneOutputSonalert"), 1392 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckBoolean(CBool(bytPanelData(105) And iBitMask), drow("ZoneOutputSiren"), 1408 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckBoolean(CBool(bytPanelData(107) And iBitMask), drow("ZoneOutputAuxilary1"), 1424 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckBoolean(CBool(bytPanelData(109) And iBitMask), drow("ZoneOutputAuxilary2"), 1440 + iZone - 1).ToString & ", "
                        ' The report tables jump ahead to alarm 160, restore 164, multiple 168,
                        ' client 2 at 170 and supervisory at 177, each still using the odd byte of
                        ' its pair for zones 1 to 8.
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean(CBool(bytPanelData(160) And iBitMask), drow("ZoneReportAlarm"), 1456 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean(CBool(bytPanelData(164) And iBitMask), drow("ZoneReportRestore"), 1472 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean(CBool(bytPanelData(168) And iBitMask), drow("ZoneReportMultiple"), 1488 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckBoolean(CBool(bytPanelData(170) And iBitMask), drow("ZoneReportToClient2"), 1504 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckBoolean(CBool(bytPanelData(177) And iBitMask), drow("ZoneReportSupervisory"), 1520 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandFollower = " & CheckBoolean(CBool(bytPanelData(180) And iBitMask), drow("ZoneXpandFollower"), 1568 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckBoolean(CBool(bytPanelData(182) And iBitMask), drow("ZoneXpandLatch"), 1584 + iZone - 1).ToString & ", "
                        ' No-memory-warning is written only for zones 1 to 8; the branch for zones
                        ' 9 to 16 does not include that column.
                        strSQL &= "ZoneNoMemoryWarning = " & CheckBoolean(CBool(bytPanelData(183) And iBitMask), drow("ZoneNoMemoryWarning"), 1616 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckBoolean(CBool(bytPanelData(212) And iBitMask), drow("ZoneInputEnable"), 1600 + iZone - 1).ToString & ", "
                        ' A set bit in byte 414 gives RadioReedSwitch and a clear bit gives
                        ' RadioPIR; zones 9 to 16 use byte 413.
                        zoneType = IIf(CBool(bytPanelData(414) And iBitMask), ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    Else
                        ' Zones 9 to 16 are decoded exactly as above, but every table offset is
                        ' one lower: 44 to 60 for sensitivity, 64 to 70 for entry delay type, and
                        ' so on.
                        bytTmp = 0
                        If (bytPanelData(44) And iBitMask) > 0 Then bytTmp = 0
                        If (bytPanelData(46) And iBitMask) > 0 Then bytTmp = 1
                        If (bytPanelData(48) And iBitMask) > 0 Then bytTmp = 2
                        If (bytPanelData(50) And iBitMask) > 0 Then bytTmp = 3
                        If (bytPanelData(52) And iBitMask) > 0 Then bytTmp = 4
                        If (bytPanelData(54) And iBitMask) > 0 Then bytTmp = 5
                        If (bytPanelData(56) And iBitMask) > 0 Then bytTmp = 6
                        If (bytPanelData(58) And iBitMask) > 0 Then bytTmp = 7
                        If (bytPanelData(60) And iBitMask) > 0 Then bytTmp = 8
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckByte(bytTmp, drow("ZoneVibrationSensitivityValue"), 1216 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneTwoTrigger = " & CheckBoolean(CBool(bytPanelData(62) And iBitMask), drow("ZoneTwoTrigger"), 1232 + iZone - 1).ToString & ", "
                        bytTmp = 0
                        If (bytPanelData(64) And iBitMask) > 0 Then bytTmp = 0
                        If (bytPanelData(66) And iBitMask) > 0 Then bytTmp = 1
                        If (bytPanelData(68) And iBitMask) > 0 Then bytTmp = 2
                        If (bytPanelData(70) And iBitMask) > 0 Then bytTmp = 3
                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytTmp, drow("ZoneEntryDelayType"), 1248 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneLockout = " & CheckBoolean(CBool(bytPanelData(72) And iBitMask), drow("ZoneLockout"), 1264 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckBoolean(CBool(bytPanelData(74) And iBitMask), drow("ZoneOperateArea1"), 1280 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckBoolean(CBool(bytPanelData(76) And iBitMask), drow("ZoneOperateArea2"), 1296 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean(CBool(bytPanelData(92) And iBitMask), drow("ZoneOperateMonitor"), 1312 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean(CBool(bytPanelData(94) And iBitMask), drow("ZoneOperate24Hours"), 1328 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean(CBool(bytPanelData(96) And iBitMask), drow("ZoneOperateDay"), 1344 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckBoolean(CBool(bytPanelData(98) And iBitMask), drow("ZoneOutputReset"), 1360 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckBoolean(CBool(bytPanelData(100) And iBitMask), drow("ZoneOutputStrobe"), 1376 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckBoolean(CBool(bytPanelData(102) And iBitMask), drow("ZoneOutputSonalert"), 1392 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckBoolean(CBool(bytPanelData(104) And iBitMask), drow("ZoneOutputSiren"), 1408 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckBoolean(CBool(bytPanelData(106) And iBitMask), drow("ZoneOutputAuxilary1"), 1424 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckBoolean(CBool(bytPanelData(108) And iBitMask), drow("ZoneOutputAuxilary2"), 1440 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean(CBool(bytPanelData(159) And iBitMask), drow("ZoneReportAlarm"), 1456 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean(CBool(bytPanelData(163) And iBitMask), drow("ZoneReportRestore"), 1472 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean(CBool(bytPanelData(167) And iBitMask), drow("ZoneReportMultiple"), 1488 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckBoolean(CBool(bytPanelData(169) And iBitMask), drow("ZoneReportToClient2"), 1504 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckBoolean(CBool(bytPanelData(176) And iBitMask), drow("ZoneReportSupervisory"), 1520 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandFollower = " & CheckBoolean(CBool(bytPanelData(179) And iBitMask), drow("ZoneXpandFollower"), 1568 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckBoolean(CBool(bytPanelData(181) And iBitMask), drow("ZoneXpandLatch"), 1584 + iZone - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckBoolean(CBool(bytPanelData(211) And iBitMask), drow("ZoneInputEnable"), 1600 + iZone - 1).ToString & ", "
                        zoneType = IIf(CBool(bytPanelData(413) And iBitMask), ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    End If
                    Dim strZoneID As String
                    ' The zone ID takes two bytes per zone from offset 213 and is read as four hex
                    ' characters. Zone 16 ends at byte 244, just before the user codes start at
                    ' 245.
                    strZoneID = getHexString(bytPanelData, 213 + ((iZone - 1) * 2), 4)
                    ' An ID of all ones, in either letter case, overrides the radio type bit, and
                    ' the zone is stored with type 0.
                    If (strZoneID = "FFFF") OrElse (strZoneID = "ffff") Then zoneType = 0
                    ' The zone type and ID use number blocks starting at 1624 and 1640, following
                    ' the other 16-wide zone blocks.
                    strSQL &= "ZoneType = " & CheckByte(zoneType, drow("ZoneType"), 1624 + iZone - 1).ToString & ", "
                    strSQL &= "ZoneIdCode = '" & CheckString(strZoneID, drow("ZoneIdCode"), 1640 + iZone - 1).Replace("'", "''") & "'"
                    ' Each zone gets one UPDATE keyed by customer and zone number, 8 or 16 in all
                    ' depending on the model.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & iZone.ToString
                    lstSQL.Add(strSQL)
                Next
            Else
                blnError = True
            End If

            'UPDATE DIALLER SETTINGS
            '-------------------------------
            strSQL = "tblD8_D16Dialler"
            ' Dialler settings are one row per customer.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                drow = dtb.Rows(0)
                strSQL = "UPDATE " & "tblD8_D16Dialler" & " SET "
                ' Bytes 5 to 7 are whole-byte settings passed as read. Bytes 8 to 11 are option
                ' flags: byte 8 uses only &H1, &H2 and &H8, and byte 10 uses every bit except &H20
                ' and &H80.
                strSQL &= "DiallerZoneRestoral = " & CheckByte(bytPanelData(5), drow("DiallerZoneRestoral"), 501).ToString & ", "
                strSQL &= "DiallerDiallingMethod = " & CheckByte(bytPanelData(6), drow("DiallerDiallingMethod"), 502).ToString & ", "
                strSQL &= "DiallerReportingFormat = " & CheckByte(bytPanelData(7), drow("DiallerReportingFormat"), 503).ToString & ", "
                strSQL &= "DiallerDialAlternativeNumber = " & CheckBoolean(CBool(bytPanelData(8) And &H1), drow("DiallerDialAlternativeNumber"), 572).ToString & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckBoolean(CBool(bytPanelData(8) And &H2), drow("DiallerDialWithDialTone"), 573).ToString & ", "
                strSQL &= "DiallerDial4Attempts = " & CheckBoolean(CBool(bytPanelData(8) And &H8), drow("DiallerDial4Attempts"), 575).ToString & ", "
                strSQL &= "DiallerReportArea1OpenClose = " & CheckBoolean(CBool(bytPanelData(9) And &H1), drow("DiallerReportArea1OpenClose"), 579).ToString & ", "
                strSQL &= "DiallerReportArea2OpenClose = " & CheckBoolean(CBool(bytPanelData(9) And &H2), drow("DiallerReportArea2OpenClose"), 580).ToString & ", "
                strSQL &= "Dialler2secSirenOnKissoff = " & CheckBoolean(CBool(bytPanelData(9) And &H4), drow("Dialler2secSirenOnKissoff"), 581).ToString & ", "
                strSQL &= "Dialler2secStrobeOnKissoff = " & CheckBoolean(CBool(bytPanelData(9) And &H8), drow("Dialler2secStrobeOnKissoff"), 582).ToString & ", "
                strSQL &= "DiallerReportForcedOpening = " & CheckBoolean(CBool(bytPanelData(9) And &H10), drow("DiallerReportForcedOpening"), 583).ToString & ", "
                strSQL &= "DiallerReportDelayClosing = " & CheckBoolean(CBool(bytPanelData(9) And &H20), drow("DiallerReportDelayClosing"), 584).ToString & ", "
                strSQL &= "DiallerReportManualExclude = " & CheckBoolean(CBool(bytPanelData(9) And &H40), drow("DiallerReportManualExclude"), 585).ToString & ", "
                strSQL &= "DiallerReportAutoExclude = " & CheckBoolean(CBool(bytPanelData(9) And &H80), drow("DiallerReportAutoExclude"), 586).ToString & ", "
                ' The numbers here are not in bit order (563 for byte 10 bit &H1, then 587
                ' onward), so keep each number with its column.
                strSQL &= "DiallerTestCallEnabled = " & CheckBoolean(CBool(bytPanelData(10) And &H1), drow("DiallerTestCallEnabled"), 563).ToString & ", "
                strSQL &= "DiallerReportDelayedMainsFail = " & CheckBoolean(CBool(bytPanelData(10) And &H2), drow("DiallerReportDelayedMainsFail"), 587).ToString & ", "
                strSQL &= "DiallerListenIn = " & CheckBoolean(CBool(bytPanelData(10) And &H4), drow("DiallerListenIn"), 588).ToString & ", "
                strSQL &= "DiallerEnableSwingerShutdown = " & CheckBoolean(CBool(bytPanelData(10) And &H8), drow("DiallerEnableSwingerShutdown"), 589).ToString & ", "
                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckBoolean(CBool(bytPanelData(10) And &H10), drow("DiallerEnableLineFaultMonitor"), 590).ToString & ", "
                strSQL &= "DiallerTestReportClock = " & CheckBoolean(CBool(bytPanelData(10) And &H40), drow("DiallerTestReportClock"), 593).ToString & ", "
                ' Byte 11 uses all eight bits for the remote options, numbered 564 to 571 in bit
                ' order.
                strSQL &= "DiallerEnableRemoteUDload = " & CheckBoolean(CBool(bytPanelData(11) And &H1), drow("DiallerEnableRemoteUDload"), 564).ToString & ", "
                strSQL &= "DiallerEnableAnswer1stCall = " & CheckBoolean(CBool(bytPanelData(11) And &H2), drow("DiallerEnableAnswer1stCall"), 565).ToString & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckBoolean(CBool(bytPanelData(11) And &H4), drow("DiallerEnableRemoteArming"), 566).ToString & ", "
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckBoolean(CBool(bytPanelData(11) And &H8), drow("DiallerEnableRemoteDisarming"), 567).ToString & ", "
                strSQL &= "DiallerEnableRemoteOutputControl = " & CheckBoolean(CBool(bytPanelData(11) And &H10), drow("DiallerEnableRemoteOutputControl"), 568).ToString & ", "
                strSQL &= "DiallerEnableRemoteStatusReporting = " & CheckBoolean(CBool(bytPanelData(11) And &H20), drow("DiallerEnableRemoteStatusReporting"), 569).ToString & ", "
                strSQL &= "DiallerEnableRemoteEventReporting = " & CheckBoolean(CBool(bytPanelData(11) And &H40), drow("DiallerEnableRemoteEventReporting"), 570).ToString & ", "
                strSQL &= "DiallerEnableRemoteCallBack = " & CheckBoolean(CBool(bytPanelData(11) And &H80), drow("DiallerEnableRemoteCallBack"), 571).ToString & ", "
                ' Each phone number field starts with a byte passed as the third argument, and the
                ' start offset given is the byte after it. The fields are nine bytes apart:
                ' primary 110/111, secondary 119/120, test calls 128/129, call back 137/138 and
                ' follow-me 146/147.
                strSQL &= "DiallerPrimaryPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 111, bytPanelData(110)), drow("DiallerPrimaryPhoneNo"), 472).Replace("'", "''") & "', "
                strSQL &= "DiallerSecondaryPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 120, bytPanelData(119)), drow("DiallerSecondaryPhoneNo"), 473).Replace("'", "''") & "', "
                strSQL &= "DiallerTestCallsPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 129, bytPanelData(128)), drow("DiallerTestCallsPhoneNo"), 474).Replace("'", "''") & "', "
                strSQL &= "DiallerCallBackPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 138, bytPanelData(137)), drow("DiallerCallBackPhoneNo"), 475).Replace("'", "''") & "', "
                strSQL &= "DiallerFollowMePhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 147, bytPanelData(146)), drow("DiallerFollowMePhoneNo"), 471).Replace("'", "''") & "', "
                ' The account numbers are two bytes each, at 155 and 157, and are read as four hex
                ' characters.
                strSQL &= "DiallerAccountNumber1 = '" & CheckString(getHexString(bytPanelData, 155, 4), drow("DiallerAccountNumber1"), 495).Replace("'", "''") & "', "
                strSQL &= "DiallerAccountNumber2 = '" & CheckString(getHexString(bytPanelData, 157, 4), drow("DiallerAccountNumber2"), 496).Replace("'", "''") & "', "
                ' Miscellaneous alarm flags are in bytes 161 (six bits used) and 162 (all eight
                ' bits). The bytes in between, 159 and 160, belong to the zone alarm report
                ' tables.
                strSQL &= "DiallerMiscAlarmRadioTamper = " & CheckBoolean(CBool(bytPanelData(161) And &H1), drow("DiallerMiscAlarmRadioTamper"), 512).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioPanic = " & CheckBoolean(CBool(bytPanelData(161) And &H2), drow("DiallerMiscAlarmRadioPanic"), 513).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioBattery = " & CheckBoolean(CBool(bytPanelData(161) And &H4), drow("DiallerMiscAlarmRadioBattery"), 514).ToString & ", "
                strSQL &= "DiallerMiscAlarmSupervisionFail = " & CheckBoolean(CBool(bytPanelData(161) And &H8), drow("DiallerMiscAlarmSupervisionFail"), 515).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelBattery = " & CheckBoolean(CBool(bytPanelData(161) And &H10), drow("DiallerMiscAlarmPanelBattery"), 516).ToString & ", "
                strSQL &= "DiallerMiscAlarmMainsFail = " & CheckBoolean(CBool(bytPanelData(161) And &H20), drow("DiallerMiscAlarmMainsFail"), 517).ToString & ", "
                strSQL &= "DiallerMiscAlarmDuress = " & CheckBoolean(CBool(bytPanelData(162) And &H1), drow("DiallerMiscAlarmDuress"), 504).ToString & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckBoolean(CBool(bytPanelData(162) And &H2), drow("DiallerMiscAlarmMedical"), 505).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckBoolean(CBool(bytPanelData(162) And &H4), drow("DiallerMiscAlarmPanic"), 506).ToString & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckBoolean(CBool(bytPanelData(162) And &H8), drow("DiallerMiscAlarmFire"), 507).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckBoolean(CBool(bytPanelData(162) And &H10), drow("DiallerMiscAlarmPanelTamper"), 508).ToString & ", "
                strSQL &= "DiallerMiscAlarmExitTamper = " & CheckBoolean(CBool(bytPanelData(162) And &H20), drow("DiallerMiscAlarmExitTamper"), 509).ToString & ", "
                strSQL &= "DiallerMiscAlarmKpadTamper = " & CheckBoolean(CBool(bytPanelData(162) And &H40), drow("DiallerMiscAlarmKpadTamper"), 510).ToString & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckBoolean(CBool(bytPanelData(162) And &H80), drow("DiallerMiscAlarmInstall"), 511).ToString & ", "
                ' Restore flags in 165 and 166 mirror the alarm flags bit for bit. Their numbers
                ' are 15 above the matching alarm entry: radio tamper goes from 512 to 527, and
                ' duress from 504 to 519.
                strSQL &= "DiallerMiscRestoreRadioTamper = " & CheckBoolean(CBool(bytPanelData(165) And &H1), drow("DiallerMiscRestoreRadioTamper"), 527).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioPanic = " & CheckBoolean(CBool(bytPanelData(165) And &H2), drow("DiallerMiscRestoreRadioPanic"), 528).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioBattery = " & CheckBoolean(CBool(bytPanelData(165) And &H4), drow("DiallerMiscRestoreRadioBattery"), 529).ToString & ", "
                strSQL &= "DiallerMiscRestoreSupervisionFail = " & CheckBoolean(CBool(bytPanelData(165) And &H8), drow("DiallerMiscRestoreSupervisionFail"), 530).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelBattery = " & CheckBoolean(CBool(bytPanelData(165) And &H10), drow("DiallerMiscRestorePanelBattery"), 531).ToString & ", "
                strSQL &= "DiallerMiscRestoreMainsFail = " & CheckBoolean(CBool(bytPanelData(165) And &H20), drow("DiallerMiscRestoreMainsFail"), 532).ToString & ", "
                strSQL &= "DiallerMiscRestoreDuress = " & CheckBoolean(CBool(bytPanelData(166) And &H1), drow("DiallerMiscRestoreDuress"), 519).ToString & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckBoolean(CBool(bytPanelData(166) And &H2), drow("DiallerMiscRestoreMedical"), 520).ToString & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckBoolean(CBool(bytPanelData(166) And &H4), drow("DiallerMiscRestorePanic"), 521).ToString & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckBoolean(CBool(bytPanelData(166) And &H8), drow("DiallerMiscRestoreFire"), 522).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckBoolean(CBool(bytPanelData(166) And &H10), drow("DiallerMiscRestorePanelTamper"), 523).ToString & ", "
                strSQL &= "DiallerMiscRestoreExitTamper = " & CheckBoolean(CBool(bytPanelData(166) And &H20), drow("DiallerMiscRestoreExitTamper"), 524).ToString & ", "
                strSQL &= "DiallerMiscRestoreKpadTamper = " & CheckBoolean(CBool(bytPanelData(166) And &H40), drow("DiallerMiscRestoreKpadTamper"), 525).ToString & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckBoolean(CBool(bytPanelData(166) And &H80), drow("DiallerMiscRestoreInstall"), 526).ToString & ", "
                ' Test call interval and required rings are at 171 and 172. The time before the
                ' next test call is at 431, just ahead of the clock bytes.
                strSQL &= "DiallerTestCallInterval = " & CheckByte(bytPanelData(171), drow("DiallerTestCallInterval"), 498).ToString & ", "
                strSQL &= "DiallerRequiredRings = " & CheckByte(bytPanelData(172), drow("DiallerRequiredRings"), 497).ToString & ", "
                strSQL &= "DiallerTimeBeforeNextTestCall = " & CheckByte(bytPanelData(431), drow("DiallerTimeBeforeNextTestCall"), 499).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            'UPDATE ACCESS CONTROL OPTIONS
            '---------------------------------------
            strSQL = "tblD8_D16AccessControl"
            ' Access control options are one row per customer.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                drow = dtb.Rows(0)
                strSQL = "UPDATE tblD8_D16AccessControl SET "
                ' Byte 17 bits &H1 to &H40 hold reader and arming options. Bit &H80 is read only
                ' under the version test below.
                strSQL &= "AccessUseReaderAddresses = " & CheckBoolean(CBool(bytPanelData(17) And &H1), drow("AccessUseReaderAddresses"), 0).ToString & ", "
                strSQL &= "AccessArmDoubleRead = " & CheckBoolean(CBool(bytPanelData(17) And &H2), drow("AccessArmDoubleRead"), 1).ToString & ", "
                strSQL &= "AccessArmSingleReadPushbutton = " & CheckBoolean(CBool(bytPanelData(17) And &H4), drow("AccessArmSingleReadPushbutton"), 2).ToString & ", "
                strSQL &= "AccessDisarm = " & CheckBoolean(CBool(bytPanelData(17) And &H8), drow("AccessDisarm"), 3).ToString & ", "
                strSQL &= "AccessReader1RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And &H10), drow("AccessReader1RequestToExit"), 54).ToString & ", "
                strSQL &= "AccessReader2RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And &H20), drow("AccessReader2RequestToExit"), 55).ToString & ", "
                strSQL &= "AccessReader3RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And &H40), drow("AccessReader3RequestToExit"), 56).ToString & ", "
                ' The version test reads Globals.cCustomer, not the CustomerProductDetails
                ' parameter. The strobe column is added to the SET list only when that global
                ' reports version 53 or higher.
                If (Globals.cCustomer.Version >= 53) Then strSQL &= "AccessReaderEnableStrobe = " & CheckBoolean(CBool(bytPanelData(17) And &H80), drow("AccessReaderEnableStrobe"), 33).ToString & ", "
                ' Byte 18 is read only at bits &H1, &H2 and &H10.
                strSQL &= "AccessLatchOrZoneFollow = " & CheckBoolean(CBool(bytPanelData(18) And &H1), drow("AccessLatchOrZoneFollow"), 4).ToString & ", "
                strSQL &= "AccessDoorOutputExpanderZone = " & CheckBoolean(CBool(bytPanelData(18) And &H2), drow("AccessDoorOutputExpanderZone"), 5).ToString & ", "
                strSQL &= "AccessDoorFlashKeypad = " & CheckBoolean(CBool(bytPanelData(18) And &H10), drow("AccessDoorFlashKeypad"), 8).ToString & ", "
                ' Bytes 19, 20 and 21 each map one reader onto auxiliary outputs 1 to 4 in their
                ' low four bits. The per-setting numbers start 8 apart for each reader: 9, 17 and
                ' 25.
                strSQL &= "AccessReader1OutputAux1 = " & CheckBoolean(CBool(bytPanelData(19) And &H1), drow("AccessReader1OutputAux1"), 9).ToString & ", "
                strSQL &= "AccessReader1OutputAux2 = " & CheckBoolean(CBool(bytPanelData(19) And &H2), drow("AccessReader1OutputAux2"), 10).ToString & ", "
                strSQL &= "AccessReader1OutputAux3 = " & CheckBoolean(CBool(bytPanelData(19) And &H4), drow("AccessReader1OutputAux3"), 11).ToString & ", "
                strSQL &= "AccessReader1OutputAux4 = " & CheckBoolean(CBool(bytPanelData(19) And &H8), drow("AccessReader1OutputAux4"), 12).ToString & ", "
                strSQL &= "AccessReader2OutputAux1 = " & CheckBoolean(CBool(bytPanelData(20) And &H1), drow("AccessReader2OutputAux1"), 17).ToString & ", "
                strSQL &= "AccessReader2OutputAux2 = " & CheckBoolean(CBool(bytPanelData(20) And &H2), drow("AccessReader2OutputAux2"), 18).ToString & ", "
                strSQL &= "AccessReader2OutputAux3 = " & CheckBoolean(CBool(bytPanelData(20) And &H4), drow("AccessReader2OutputAux3"), 19).ToString & ", "
                strSQL &= "AccessReader2OutputAux4 = " & CheckBoolean(CBool(bytPanelData(20) And &H8), drow("AccessReader2OutputAux4"), 20).ToString & ", "
                strSQL &= "AccessReader3OutputAux1 = " & CheckBoolean(CBool(bytPanelData(21) And &H1), drow("AccessReader3OutputAux1"), 25).ToString & ", "
                strSQL &= "AccessReader3OutputAux2 = " & CheckBoolean(CBool(bytPanelData(21) And &H2), drow("AccessReader3OutputAux2"), 26).ToString & ", "
                strSQL &= "AccessReader3OutputAux3 = " & CheckBoolean(CBool(bytPanelData(21) And &H4), drow("AccessReader3OutputAux3"), 27).ToString & ", "
                strSQL &= "AccessReader3OutputAux4 = " & CheckBoolean(CBool(bytPanelData(21) And &H8), drow("AccessReader3OutputAux4"), 28).ToString & ", "
                ' The reader output timers are the bytes directly after each seven-byte reader
                ' table used in the user section: 191, 199 and 207.
                strSQL &= "AccessReader1OutputTimer = " & CheckByte(bytPanelData(191), drow("AccessReader1OutputTimer"), 51).ToString & ", "
                strSQL &= "AccessReader2OutputTimer = " & CheckByte(bytPanelData(199), drow("AccessReader2OutputTimer"), 52).ToString & ", "
                strSQL &= "AccessReader3OutputTimer = " & CheckByte(bytPanelData(207), drow("AccessReader3OutputTimer"), 53).ToString & ", "
                ' Door zones 9 to 16 are written only for a D16. On other models those columns are
                ' left out of the SET list and keep their stored values.
                If (CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16) Then
                    ' Byte 208 holds door zones 9 to 16 and byte 209 holds zones 1 to 8, with bit
                    ' &H1 being the lowest zone of each group.
                    strSQL &= "AccessDoorZone9 = " & CheckBoolean(CBool(bytPanelData(208) And &H1), drow("AccessDoorZone9"), 42).ToString & ", "
                    strSQL &= "AccessDoorZone10 = " & CheckBoolean(CBool(bytPanelData(208) And &H2), drow("AccessDoorZone10"), 43).ToString & ", "
                    strSQL &= "AccessDoorZone11 = " & CheckBoolean(CBool(bytPanelData(208) And &H4), drow("AccessDoorZone11"), 44).ToString & ", "
                    strSQL &= "AccessDoorZone12 = " & CheckBoolean(CBool(bytPanelData(208) And &H8), drow("AccessDoorZone12"), 45).ToString & ", "
                    strSQL &= "AccessDoorZone13 = " & CheckBoolean(CBool(bytPanelData(208) And &H10), drow("AccessDoorZone13"), 46).ToString & ", "
                    strSQL &= "AccessDoorZone14 = " & CheckBoolean(CBool(bytPanelData(208) And &H20), drow("AccessDoorZone14"), 47).ToString & ", "
                    strSQL &= "AccessDoorZone15 = " & CheckBoolean(CBool(bytPanelData(208) And &H40), drow("AccessDoorZone15"), 48).ToString & ", "
                    strSQL &= "AccessDoorZone16 = " & CheckBoolean(CBool(bytPanelData(208) And &H80), drow("AccessDoorZone16"), 49).ToString & ", "
                End If
                strSQL &= "AccessDoorZone1 = " & CheckBoolean(CBool(bytPanelData(209) And &H1), drow("AccessDoorZone1"), 34).ToString & ", "
                strSQL &= "AccessDoorZone2 = " & CheckBoolean(CBool(bytPanelData(209) And &H2), drow("AccessDoorZone2"), 35).ToString & ", "
                strSQL &= "AccessDoorZone3 = " & CheckBoolean(CBool(bytPanelData(209) And &H4), drow("AccessDoorZone3"), 36).ToString & ", "
                strSQL &= "AccessDoorZone4 = " & CheckBoolean(CBool(bytPanelData(209) And &H8), drow("AccessDoorZone4"), 37).ToString & ", "
                strSQL &= "AccessDoorZone5 = " & CheckBoolean(CBool(bytPanelData(209) And &H10), drow("AccessDoorZone5"), 38).ToString & ", "
                strSQL &= "AccessDoorZone6 = " & CheckBoolean(CBool(bytPanelData(209) And &H20), drow("AccessDoorZone6"), 39).ToString & ", "
                strSQL &= "AccessDoorZone7 = " & CheckBoolean(CBool(bytPanelData(209) And &H40), drow("AccessDoorZone7"), 40).ToString & ", "
                strSQL &= "AccessDoorZone8 = " & CheckBoolean(CBool(bytPanelData(209) And &H80), drow("AccessDoorZone8"), 41).ToString & ", "
                strSQL &= "AccessDoorLeftOpenTime = " & CheckByte(bytPanelData(210), drow("AccessDoorLeftOpenTime"), 50).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            'UPDATE RTC
            '-----------
            strSQL = "tblD8_D16RealTimeClock"
            ' Clock values are one row per customer.
            strSQL = "SELECT * from " & strSQL & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtb, strSQL) = True Then
                drow = dtb.Rows(0)
                strSQL = "UPDATE tblD8_D16RealTimeClock SET "
                ' Bytes 432 to 436 hold minute, hour, day, month and year. All are passed as read
                ' except the year.
                strSQL &= "RTCMinute = " & CheckByte(bytPanelData(432), drow("RTCMinute"), 594).ToString & ", "
                strSQL &= "RTCHour = " & CheckByte(bytPanelData(433), drow("RTCHour"), 595).ToString & ", "
                strSQL &= "RTCDay = " & CheckByte(bytPanelData(434), drow("RTCDay"), 596).ToString & ", "
                strSQL &= "RTCMonth = " & CheckByte(bytPanelData(435), drow("RTCMonth"), 597).ToString & ", "
                ' The year byte is added to 2000, which produces an Integer outside Byte range, so
                ' it goes through CheckInteger. A raw 0 becomes 2000 and a raw 255 becomes 2255.
                strSQL &= "RTCYear = " & CheckInteger(bytPanelData(436) + 2000, drow("RTCYear"), 598).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            ' Runs the whole list only after every section has been built, and a False result sets
            ' blnError. If an earlier section's select failed, the list still holds the statements
            ' from the sections that succeeded.
            If clsDatabase.ExecuteSQLUpdateStatement(lstSQL) = False Then blnError = True
            ' One generic message covers every failure and does not say which section failed.
            If blnError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
        Catch ex As Exception
            ' Reached by any exception raised while the statements are being built, such as a
            ' short byte array, an empty first select, or a missing user or zone row. In that case
            ' ExecuteSQLUpdateStatement is never called for this data.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

End Class
