Partial Friend Class clsD16xCBus
    Implements ILorroTix

    ''' <summary>
    ''' Decodes the panel's programming memory into the customer's D8_D16 and CBus tables, one
    ''' UPDATE per table row. Each value is passed to CheckData together with the row's current
    ''' value and a per-field number before it goes into the SQL. All writes wait until every
    ''' section has been built.
    ''' </summary>
    Private Sub DecodeProgramDataV1(CustomerProductDetails As clsCustomer, bytPanelData() As Byte)
        ' Holds the statement being built. Each region first puts its SELECT here, then overwrites
        ' it with the UPDATE text. The UPDATE is added to strUpdateStatements before the next
        ' region reuses the variable, so nothing is lost when it is overwritten.
        Dim strSQL As String
        ' The same DataTable object is passed to every FillDataTable call. Rows(0) and Select
        ' therefore read whatever the latest call left in it, so a region must not read
        ' dtRecordSet until its own SELECT has been filled.
        Dim dtRecordSet As New DataTable
        ' The stored row that the current field is checked against. Every CheckData call gets the
        ' panel value and this row's value for the same column name, along with its per-field
        ' number.
        Dim drUpdateData As DataRow
        ' Serves as the loop counter for users, zones and C-Bus outputs. In the first region it
        ' also briefly holds the CheckInteger result for AlarmEntryDelayTime2. Each later For
        ' statement assigns it again, so the reuse has no effect on the loops.
        Dim intRecord As Integer
        ' Holds a single-bit mask, one of 1, 2, 4 up to 128, that picks one user or zone out of an
        ' eight-bit byte in a bitmap.
        Dim intMask As Integer
        ' Carries CheckByte results in the first region. In the zone loop it is also the running
        ' result of the last-match scans for sensitivity and entry delay type.
        Dim bytCheckByte As Byte
        ' Holds the result of each reader or radio key bit test for the current user. The value is
        ' used twice: once to set the code format flag and once as the value written.
        Dim blnCheckBoolean As Boolean
        ' Holds the decoded C-Bus output address for one loop pass. It is cleared to "" when its
        ' first two digits are zero.
        Dim strCBusAdd As String
        ' Holds the zone type chosen from the type bit. The unused-address check can replace it
        ' with 0 before it is written.
        Dim intOldZoneType As Integer
        ' Holds the four hex characters of the current zone's address. They are written as
        ' ZoneIdCode and also compared against FFFF to decide the zone type.
        Dim strZoneAddressV11 As String
        ' Starts False by default and is only ever set to True, once for each region whose SELECT
        ' fails. It is never reset, so one failed read is enough to show the failure message at
        ' the end.
        Dim blnRequestFailed As Boolean
        ' Receives the result of the single ExecuteSQLUpdateStatement call. It stays False if an
        ' exception skips that call, but the Catch block then reports the error without reading
        ' it.
        Dim blnOK As Boolean
        ' Holds the decoded user code, as either BCD or hex text depending on the reader and radio
        ' key bits.
        Dim strUserCodeUDL As String
        ' All UPDATE statements are collected here and run together in a single call at the end.
        ' An exception while building any of them leaves the database untouched. A table whose
        ' SELECT fails is only skipped; the other tables are still written and the user is warned.
        Dim strUpdateStatements As New List(Of String)
        ' The Integer copy of the customer number. It exists only to produce strCustomerID.
        Dim intCustomerID As Integer
        ' The text that every SELECT and every UPDATE in this method compares against CustomerID.
        Dim strCustomerID As String

        ' CustomerID goes into every WHERE clause as the text of an Integer, so that text is only
        ' digits and an optional sign.
        intCustomerID = CustomerProductDetails.CustomerID
        ' The number is converted once, so every region appends the same text.
        strCustomerID = intCustomerID.ToString

        ' The Try covers the SELECTs, the building of every statement and the final execute call.
        ' Any exception in any of them ends in the single Catch block at the bottom.
        Try
            'get required data
#Region " tblD8_D16 programming data "
            ' strTable is declared once here and reassigned at the start of each later region, so
            ' each region's SELECT and UPDATE name the same table.
            Dim strTable As String = "tblD8_D16"
            ' SELECT * returns every column. Each column named in drUpdateData.Item(...) below
            ' must exist in the result, because DataRow.Item with an unknown column name throws
            ' ArgumentException and so abandons every table.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            ' A False return skips this whole region. No UPDATE is built for the table, and the
            ' later regions still run.
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                ' Rows(0) throws when the customer has no row in this table. The exception reaches
                ' the general handler before the execute call, so no table is written.
                drUpdateData = dtRecordSet.Rows(0)
                ' Each field adds "Column = value, " to the SET list. The value comes from the
                ' panel byte after CheckData has compared it with the stored one.
                strSQL = "UPDATE " & strTable & " SET "
                ' Each option is one bit of a settings byte, &H1 for bit 0 through &H80 for bit 7.
                ' Bytes 0 to 4 and 12 to 16 hold the alarm options.
                strSQL &= "AlarmEntryBeeps = " & CheckData.CheckBoolean((bytPanelData(0) And &H1) <> 0, drUpdateData.Item("AlarmEntryBeeps"), 63).ToString & ", "
                ' For example, if byte 0 is &H05, bits 0 and 2 are set, so AlarmEntryBeeps and
                ' AlarmKeyswitchArmDisarm receive True checks and the other six byte 0 options
                ' receive False.
                strSQL &= "AlarmKeyswitchMonitorDisarm = " & CheckData.CheckBoolean((bytPanelData(0) And &H2) <> 0, drUpdateData.Item("AlarmKeyswitchMonitorDisarm"), 64).ToString & ", "
                strSQL &= "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean((bytPanelData(0) And &H4) <> 0, drUpdateData.Item("AlarmKeyswitchArmDisarm"), 65).ToString & ", "
                strSQL &= "AlarmTamperLockout = " & CheckData.CheckBoolean((bytPanelData(0) And &H8) <> 0, drUpdateData.Item("AlarmTamperLockout"), 66).ToString & ", "
                strSQL &= "AlarmDuressReset = " & CheckData.CheckBoolean((bytPanelData(0) And &H10) <> 0, drUpdateData.Item("AlarmDuressReset"), 67).ToString & ", "
                strSQL &= "AlarmAutoExclude = " & CheckData.CheckBoolean((bytPanelData(0) And &H20) <> 0, drUpdateData.Item("AlarmAutoExclude"), 68).ToString & ", "
                strSQL &= "AlarmDisableDisplay = " & CheckData.CheckBoolean((bytPanelData(0) And &H40) <> 0, drUpdateData.Item("AlarmDisableDisplay"), 69).ToString & ", "
                strSQL &= "AlarmSetExitWait = " & CheckData.CheckBoolean((bytPanelData(0) And &H80) <> 0, drUpdateData.Item("AlarmSetExitWait"), 70).ToString & ", "
                ' The per-field numbers do not follow byte order. Byte 1 uses 123 to 130, while
                ' byte 2 further down uses 71 to 76, 79 and 81. Each number belongs to its column,
                ' not to its position in the byte.
                strSQL &= "AlarmTamperReset = " & CheckData.CheckBoolean((bytPanelData(1) And &H1) <> 0, drUpdateData.Item("AlarmTamperReset"), 123).ToString & ", "
                strSQL &= "AlarmTamperStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And &H2) <> 0, drUpdateData.Item("AlarmTamperStrobe"), 124).ToString & ", "
                strSQL &= "AlarmTamperSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And &H4) <> 0, drUpdateData.Item("AlarmTamperSonalert"), 125).ToString & ", "
                strSQL &= "AlarmTamperSiren = " & CheckData.CheckBoolean((bytPanelData(1) And &H8) <> 0, drUpdateData.Item("AlarmTamperSiren"), 126).ToString & ", "
                strSQL &= "AlarmPanicReset = " & CheckData.CheckBoolean((bytPanelData(1) And &H10) <> 0, drUpdateData.Item("AlarmPanicReset"), 127).ToString & ", "
                strSQL &= "AlarmPanicStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And &H20) <> 0, drUpdateData.Item("AlarmPanicStrobe"), 128).ToString & ", "
                strSQL &= "AlarmPanicSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And &H40) <> 0, drUpdateData.Item("AlarmPanicSonalert"), 129).ToString & ", "
                strSQL &= "AlarmPanicSiren = " & CheckData.CheckBoolean((bytPanelData(1) And &H80) <> 0, drUpdateData.Item("AlarmPanicSiren"), 130).ToString & ", "
                ' Byte 2 carries eight shortcut and exclusion options, one per bit, in the same
                ' low-to-high order as bytes 0 and 1.
                strSQL &= "AlarmShortcutViewMemory = " & CheckData.CheckBoolean((bytPanelData(2) And &H1) <> 0, drUpdateData.Item("AlarmShortcutViewMemory"), 71).ToString & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean((bytPanelData(2) And &H2) <> 0, drUpdateData.Item("AlarmShortcutZoneExclude"), 72).ToString & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckData.CheckBoolean((bytPanelData(2) And &H4) <> 0, drUpdateData.Item("AlarmShortcutMonitor"), 73).ToString & ", "
                strSQL &= "AlarmShortcutPanic = " & CheckData.CheckBoolean((bytPanelData(2) And &H8) <> 0, drUpdateData.Item("AlarmShortcutPanic"), 74).ToString & ", "
                strSQL &= "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean((bytPanelData(2) And &H10) <> 0, drUpdateData.Item("AlarmShortcutArea1Arm"), 75).ToString & ", "
                strSQL &= "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean((bytPanelData(2) And &H20) <> 0, drUpdateData.Item("AlarmShortcutArea2Arm"), 76).ToString & ", "
                strSQL &= "AlarmSirenAutoExclude = " & CheckData.CheckBoolean((bytPanelData(2) And &H40) <> 0, drUpdateData.Item("AlarmSirenAutoExclude"), 79).ToString & ", "
                strSQL &= "AlarmExitDelayFactor = " & CheckData.CheckBoolean((bytPanelData(2) And &H80) <> 0, drUpdateData.Item("AlarmExitDelayFactor"), 81).ToString & ", "
                ' Byte 3 holds the monitor and day output choices: reset, strobe, sonalert and
                ' siren for each. The tamper and panic groups in byte 1 use the same four-bit
                ' pattern.
                strSQL &= "AlarmMonitorReset = " & CheckData.CheckBoolean((bytPanelData(3) And &H1) <> 0, drUpdateData.Item("AlarmMonitorReset"), 115).ToString & ", "
                strSQL &= "AlarmMonitorStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And &H2) <> 0, drUpdateData.Item("AlarmMonitorStrobe"), 116).ToString & ", "
                strSQL &= "AlarmMonitorSonalert = " & CheckData.CheckBoolean((bytPanelData(3) And &H4) <> 0, drUpdateData.Item("AlarmMonitorSonalert"), 117).ToString & ", "
                strSQL &= "AlarmMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(3) And &H8) <> 0, drUpdateData.Item("AlarmMonitorSiren"), 118).ToString & ", "
                strSQL &= "AlarmDayReset = " & CheckData.CheckBoolean((bytPanelData(3) And &H10) <> 0, drUpdateData.Item("AlarmDayReset"), 119).ToString & ", "
                strSQL &= "AlarmDayStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And &H20) <> 0, drUpdateData.Item("AlarmDayStrobe"), 120).ToString & ", "
                strSQL &= "AlarmDaySonalert = " & CheckData.CheckBoolean((bytPanelData(3) And &H40) <> 0, drUpdateData.Item("AlarmDaySonalert"), 121).ToString & ", "
                strSQL &= "AlarmDaySiren = " & CheckData.CheckBoolean((bytPanelData(3) And &H80) <> 0, drUpdateData.Item("AlarmDaySiren"), 122).ToString & ", "
                ' Byte 4 mixes timing and keypad options. Its top two bits hold the fire and
                ' medical shortcuts, whose per-field numbers 77 and 78 sit between the byte 2
                ' shortcut numbers.
                strSQL &= "AlarmMonitor2Second = " & CheckData.CheckBoolean((bytPanelData(4) And &H1) <> 0, drUpdateData.Item("AlarmMonitor2Second"), 82).ToString & ", "
                strSQL &= "AlarmDay2Second = " & CheckData.CheckBoolean((bytPanelData(4) And &H2) <> 0, drUpdateData.Item("AlarmDay2Second"), 83).ToString & ", "
                strSQL &= "AlarmPreMonitor = " & CheckData.CheckBoolean((bytPanelData(4) And &H4) <> 0, drUpdateData.Item("AlarmPreMonitor"), 84).ToString & ", "
                strSQL &= "AlarmArmDisarmChirp = " & CheckData.CheckBoolean((bytPanelData(4) And &H8) <> 0, drUpdateData.Item("AlarmArmDisarmChirp"), 85).ToString & ", "
                strSQL &= "Alarm50Hz = " & CheckData.CheckBoolean((bytPanelData(4) And &H10) <> 0, drUpdateData.Item("Alarm50Hz"), 86).ToString & ", "
                strSQL &= "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean((bytPanelData(4) And &H20) <> 0, drUpdateData.Item("AlarmDoubleKeyPanic"), 87).ToString & ", "
                strSQL &= "AlarmShortcutFire = " & CheckData.CheckBoolean((bytPanelData(4) And &H40) <> 0, drUpdateData.Item("AlarmShortcutFire"), 77).ToString & ", "
                strSQL &= "AlarmShortcutMedical = " & CheckData.CheckBoolean((bytPanelData(4) And &H80) <> 0, drUpdateData.Item("AlarmShortcutMedical"), 78).ToString & ", "
                ' The reading jumps from byte 4 to byte 12. Bytes 5 to 11 are read in the dialler
                ' region, and the 17 to 26 range belongs to the access, auxiliary output and C-Bus
                ' regions.
                strSQL &= "AlarmSupervisionReset = " & CheckData.CheckBoolean((bytPanelData(12) And &H1) <> 0, drUpdateData.Item("AlarmSupervisionReset"), 131).ToString & ", "
                strSQL &= "AlarmSupervisionStrobe = " & CheckData.CheckBoolean((bytPanelData(12) And &H2) <> 0, drUpdateData.Item("AlarmSupervisionStrobe"), 132).ToString & ", "
                strSQL &= "AlarmSupervisionSonalert = " & CheckData.CheckBoolean((bytPanelData(12) And &H4) <> 0, drUpdateData.Item("AlarmSupervisionSonalert"), 133).ToString & ", "
                strSQL &= "AlarmSupervisionSiren = " & CheckData.CheckBoolean((bytPanelData(12) And &H8) <> 0, drUpdateData.Item("AlarmSupervisionSiren"), 134).ToString & ", "
                strSQL &= "AlarmSupervisionWiredZoneInputs = " & CheckData.CheckBoolean((bytPanelData(12) And &H10) <> 0, drUpdateData.Item("AlarmSupervisionWiredZoneInputs"), 135).ToString & ", "
                ' The supervisory rate keeps the top two bits in place without shifting them, so
                ' the result can only be 0, 64, 128 or 192. For example, &HD5 gives 192.
                bytCheckByte = CheckData.CheckByte(CByte(bytPanelData(12) And &HC0), drUpdateData.Item("AlarmSupervisoryRate"), 62)
                ' The masked value is written as a plain number, so the stored column holds 0, 64,
                ' 128 or 192 rather than a rate index.
                strSQL &= "AlarmSupervisoryRate = " & bytCheckByte.ToString & ", "
                ' Only bits 0, 1, 4, 5 and 7 of byte 13 are read, so the other three bits of that
                ' byte have no effect on any stored value.
                strSQL &= "AlarmZoneSplit = " & CheckData.CheckBoolean((bytPanelData(13) And &H1) <> 0, drUpdateData.Item("AlarmZoneSplit"), 88).ToString & ", "
                strSQL &= "Alarm3k3Resistor = " & CheckData.CheckBoolean((bytPanelData(13) And &H2) <> 0, drUpdateData.Item("Alarm3k3Resistor"), 90).ToString & ", "
                strSQL &= "AlarmArmUnsealWarning = " & CheckData.CheckBoolean((bytPanelData(13) And &H10) <> 0, drUpdateData.Item("AlarmArmUnsealWarning"), 94).ToString & ", "
                strSQL &= "Alarm24HourZoneFireSiren = " & CheckData.CheckBoolean((bytPanelData(13) And &H20) <> 0, drUpdateData.Item("Alarm24HourZoneFireSiren"), 95).ToString & ", "
                strSQL &= "AlarmQuietChirps = " & CheckData.CheckBoolean((bytPanelData(13) And &H80) <> 0, drUpdateData.Item("AlarmQuietChirps"), 98).ToString & ", "
                ' Byte 14 uses bits 0 to 5. Bit 5 is AlarmDisableMainsFail, which takes per-field
                ' number 89 although the bits before it take 99 to 104.
                strSQL &= "AlarmPulseArea1Output = " & CheckData.CheckBoolean((bytPanelData(14) And &H1) <> 0, drUpdateData.Item("AlarmPulseArea1Output"), 99).ToString & ", "
                strSQL &= "AlarmPulseArea2Output = " & CheckData.CheckBoolean((bytPanelData(14) And &H2) <> 0, drUpdateData.Item("AlarmPulseArea2Output"), 101).ToString & ", "
                strSQL &= "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(14) And &H4) <> 0, drUpdateData.Item("AlarmQuietMonitorSiren"), 102).ToString & ", "
                strSQL &= "AlarmArm6Beeps = " & CheckData.CheckBoolean((bytPanelData(14) And &H8) <> 0, drUpdateData.Item("AlarmArm6Beeps"), 103).ToString & ", "
                strSQL &= "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean((bytPanelData(14) And &H10) <> 0, drUpdateData.Item("AlarmRadioKeyMonitor"), 104).ToString & ", "
                strSQL &= "AlarmDisableMainsFail = " & CheckData.CheckBoolean((bytPanelData(14) And &H20) <> 0, drUpdateData.Item("AlarmDisableMainsFail"), 89).ToString & ", "
                ' Byte 15 uses only its low nibble, bits &H1 to &H8, for the expansion and format
                ' options.
                strSQL &= "AlarmOutputExpansion = " & CheckData.CheckBoolean((bytPanelData(15) And &H1) <> 0, drUpdateData.Item("AlarmOutputExpansion"), 108).ToString & ", "
                strSQL &= "AlarmAlternateFormat = " & CheckData.CheckBoolean((bytPanelData(15) And &H2) <> 0, drUpdateData.Item("AlarmAlternateFormat"), 109).ToString & ", "
                strSQL &= "AlarmDayXpander = " & CheckData.CheckBoolean((bytPanelData(15) And &H4) <> 0, drUpdateData.Item("AlarmDayXpander"), 110).ToString & ", "
                strSQL &= "AlarmExcludeXpander = " & CheckData.CheckBoolean((bytPanelData(15) And &H8) <> 0, drUpdateData.Item("AlarmExcludeXpander"), 111).ToString & ", "
                ' Byte 16 uses bits 0 to 5. It is the last option byte of this table before the
                ' whole-byte timing values.
                strSQL &= "AlarmKeyswitchLatched = " & CheckData.CheckBoolean((bytPanelData(16) And &H1) <> 0, drUpdateData.Item("AlarmKeyswitchLatched"), 136).ToString & ", "
                strSQL &= "AlarmMonitorArmChirps = " & CheckData.CheckBoolean((bytPanelData(16) And &H2) <> 0, drUpdateData.Item("AlarmMonitorArmChirps"), 137).ToString & ", "
                strSQL &= "AlarmMonitor4ButtonKey = " & CheckData.CheckBoolean((bytPanelData(16) And &H4) <> 0, drUpdateData.Item("AlarmMonitor4ButtonKey"), 138).ToString & ", "
                strSQL &= "AlarmKeyswitchDisarmOnly = " & CheckData.CheckBoolean((bytPanelData(16) And &H8) <> 0, drUpdateData.Item("AlarmKeyswitchDisarmOnly"), 139).ToString & ", "
                strSQL &= "AlarmKeyswitchArmOnly = " & CheckData.CheckBoolean((bytPanelData(16) And &H10) <> 0, drUpdateData.Item("AlarmKeyswitchArmOnly"), 140).ToString & ", "
                strSQL &= "AlarmSmartBeep = " & CheckData.CheckBoolean((bytPanelData(16) And &H20) <> 0, drUpdateData.Item("AlarmSmartBeep"), 141).ToString & ", "
                ' Bytes 40 to 43 are whole-byte values. They are passed to CheckByte without
                ' masking, so any value from 0 to 255 reaches the check unchanged.
                bytCheckByte = CheckData.CheckByte(bytPanelData(40), drUpdateData.Item("AlarmEntryDelayTime1"), 57)
                strSQL &= "AlarmEntryDelayTime1 = " & bytCheckByte.ToString & ", "
                ' This one field goes through CheckInteger rather than CheckByte. The result is
                ' held in intRecord only long enough to be appended on the next line.
                intRecord = CheckData.CheckInteger(bytPanelData(41), drUpdateData.Item("AlarmEntryDelayTime2"), 58)
                strSQL &= "AlarmEntryDelayTime2 = " & intRecord.ToString & ", "
                bytCheckByte = CheckData.CheckByte(bytPanelData(42), drUpdateData.Item("AlarmAreaExitDelay"), 59)
                strSQL &= "AlarmAreaExitDelay = " & bytCheckByte.ToString & ", "
                bytCheckByte = CheckData.CheckByte(bytPanelData(43), drUpdateData.Item("AlarmResetTime"), 60)
                strSQL &= "AlarmResetTime = " & bytCheckByte.ToString & ", "
                ' Byte 178 lies between the zone report bitmaps and the Xpand bitmaps. Its checked
                ' value is kept in bytCheckByte until the final append below.
                bytCheckByte = CheckData.CheckByte(bytPanelData(178), drUpdateData.Item("AlarmSupervisoryTime"), 61)
                ' The last column in the list has no trailing comma. A column added after it must
                ' move the separator, and the same applies to every section's final column.
                strSQL &= "AlarmSupervisoryTime = " & bytCheckByte.ToString
                ' The WHERE clause matches on CustomerID alone, the same filter that the SELECT
                ' used to fetch the row the values were checked against.
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' The statement is only queued here. It runs later together with the other
                ' sections' statements in the single execute call at the end.
                strUpdateStatements.Add(strSQL)

            Else
                ' Marks this table as not read. No statement is queued for it, and the failure
                ' message is shown after the other tables have been written.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16AuxilaryOutputs programming data "
            ' Auxiliary outputs use one byte each, byte 22 for Aux1 through byte 25 for Aux4.
            strTable = "tblD8_D16AuxilaryOutputs"
            ' Uses the same read, check and queue pattern as the first region, against the
            ' auxiliary outputs table.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                drUpdateData = dtRecordSet.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Aux1 reads bits 0 to 3 and 5 to 7 of byte 22. Bit &H10 and per-field number 367
                ' are not used for Aux1.
                strSQL &= "Aux1ZoneAlarm = " & CheckData.CheckBoolean((bytPanelData(22) And &H1) <> 0, drUpdateData.Item("Aux1ZoneAlarm"), 363).ToString & ", "
                strSQL &= "Aux1Supervision = " & CheckData.CheckBoolean((bytPanelData(22) And &H2) <> 0, drUpdateData.Item("Aux1Supervision"), 364).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonToggle = " & CheckData.CheckBoolean((bytPanelData(22) And &H4) <> 0, drUpdateData.Item("Aux1RadioPanicButtonToggle"), 365).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonPulse = " & CheckData.CheckBoolean((bytPanelData(22) And &H8) <> 0, drUpdateData.Item("Aux1RadioPanicButtonPulse"), 366).ToString & ", "
                strSQL &= "Aux1RemoteControl = " & CheckData.CheckBoolean((bytPanelData(22) And &H20) <> 0, drUpdateData.Item("Aux1RemoteControl"), 368).ToString & ", "
                strSQL &= "Aux1DoorOpenTooLong = " & CheckData.CheckBoolean((bytPanelData(22) And &H40) <> 0, drUpdateData.Item("Aux1DoorOpenTooLong"), 369).ToString & ", "
                strSQL &= "Aux1Reader = " & CheckData.CheckBoolean((bytPanelData(22) And &H80) <> 0, drUpdateData.Item("Aux1Reader"), 370).ToString & ", "
                ' Aux2 uses all eight bits of byte 23, with per-field numbers 371 to 378 in bit
                ' order.
                strSQL &= "Aux2ZoneAlarm = " & CheckData.CheckBoolean((bytPanelData(23) And &H1) <> 0, drUpdateData.Item("Aux2ZoneAlarm"), 371).ToString & ", "
                strSQL &= "Aux2Supervision = " & CheckData.CheckBoolean((bytPanelData(23) And &H2) <> 0, drUpdateData.Item("Aux2Supervision"), 372).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonToggle = " & CheckData.CheckBoolean((bytPanelData(23) And &H4) <> 0, drUpdateData.Item("Aux2RadioAuxButtonToggle"), 373).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonPulse = " & CheckData.CheckBoolean((bytPanelData(23) And &H8) <> 0, drUpdateData.Item("Aux2RadioAuxButtonPulse"), 374).ToString & ", "
                strSQL &= "Aux2TelephoneLineFail = " & CheckData.CheckBoolean((bytPanelData(23) And &H10) <> 0, drUpdateData.Item("Aux2TelephoneLineFail"), 375).ToString & ", "
                strSQL &= "Aux2RemoteControl = " & CheckData.CheckBoolean((bytPanelData(23) And &H20) <> 0, drUpdateData.Item("Aux2RemoteControl"), 376).ToString & ", "
                strSQL &= "Aux2DoorOpenTooLong = " & CheckData.CheckBoolean((bytPanelData(23) And &H40) <> 0, drUpdateData.Item("Aux2DoorOpenTooLong"), 377).ToString & ", "
                strSQL &= "Aux2Reader = " & CheckData.CheckBoolean((bytPanelData(23) And &H80) <> 0, drUpdateData.Item("Aux2Reader"), 378).ToString & ", "
                ' Aux3 reads only bits 0, 5 and 7 of byte 24 (numbers 379, 385 and 387). Any other
                ' bit in that byte is ignored.
                strSQL &= "Aux3ArmArea1 = " & CheckData.CheckBoolean((bytPanelData(24) And &H1) <> 0, drUpdateData.Item("Aux3ArmArea1"), 379).ToString & ", "
                strSQL &= "Aux3RemoteControl = " & CheckData.CheckBoolean((bytPanelData(24) And &H20) <> 0, drUpdateData.Item("Aux3RemoteControl"), 385).ToString & ", "
                strSQL &= "Aux3Reader = " & CheckData.CheckBoolean((bytPanelData(24) And &H80) <> 0, drUpdateData.Item("Aux3Reader"), 387).ToString & ", "
                ' Aux4 reads bits 0, 1, 5 and 7 of byte 25 (numbers 388, 390, 394 and 396).
                strSQL &= "Aux4ArmArea2 = " & CheckData.CheckBoolean((bytPanelData(25) And &H1) <> 0, drUpdateData.Item("Aux4ArmArea2"), 388).ToString & ", "
                strSQL &= "Aux4ExtensionSonalert = " & CheckData.CheckBoolean((bytPanelData(25) And &H2) <> 0, drUpdateData.Item("Aux4ExtensionSonalert"), 390).ToString & ", "
                strSQL &= "Aux4RemoteControl = " & CheckData.CheckBoolean((bytPanelData(25) And &H20) <> 0, drUpdateData.Item("Aux4RemoteControl"), 394).ToString & ", "
                ' Aux4Reader is the last column, so it is appended without the trailing ", " that
                ' the earlier fields use.
                strSQL &= "Aux4Reader = " & CheckData.CheckBoolean((bytPanelData(25) And &H80) <> 0, drUpdateData.Item("Aux4Reader"), 396).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' One statement covers the whole auxiliary outputs row for this customer.
                strUpdateStatements.Add(strSQL)

            Else
                ' A failed read here does not stop the users, zones and later regions from being
                ' built.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16Users programming data "
            ' The user rows are fetched once, and each user's row is then picked from the
            ' DataTable with Select rather than by another query.
            strTable = "tblD8_D16Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            ' The loop below runs only when the read worked. If it fails, no user statements are
            ' queued.
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                ' The loop runs 57 times in all: users 1 to 56, then the pass forced to 99.
                For intRecord = 1 To 99
                    ' After user 56 the counter jumps straight to 99. The loop therefore handles
                    ' users 1 to 56, then user 99, and then Next takes it to 100 and ends. Rows
                    ' for users 57 to 98 are never updated, so changing the bounds or this line
                    ' changes which rows get written.
                    If intRecord > 56 Then intRecord = 99
                    ' Select(...)(0) throws IndexOutOfRangeException when the customer has no row
                    ' for this user number. The general handler then catches it before any
                    ' statement has run.
                    drUpdateData = dtRecordSet.Select("UserNumber = " & intRecord.ToString)(0)
                    ' Each user gets a separate UPDATE, so this section queues 57 statements.
                    strSQL = "UPDATE " & strTable & " SET "
                    ' Users are packed eight to a byte. User n is in byte (n - 1) \ 8 of each
                    ' bitmap, at bit (n - 1) And 7. For user 10 that is the second byte with mask
                    ' 2. The 2 ^ operator returns a Double, which is why CInt is needed.
                    intMask = CInt(2 ^ ((intRecord - 1) And 7))
                    ' Users 1 to 56 have bits in every bitmap and a code in the 245 block. User 99
                    ' takes the Else branch.
                    If intRecord <= 56 Then
                        ' The flag is reset for each user, so one user's reader or radio key bits
                        ' cannot change how the next user's code is decoded.
                        Dim intReaderFlag As Integer = 0
                        ' Each reader bitmap takes 7 bytes for 56 users: 184 to 190, 192 to 198
                        ' and 200 to 206. The eighth byte of each block holds that reader's output
                        ' timer, which is read in the access control section.
                        blnCheckBoolean = (bytPanelData(184 + ((intRecord - 1) \ 8)) And intMask) <> 0
                        ' Any one of the three reader bits is enough to select hex decoding for
                        ' this user's code.
                        If blnCheckBoolean Then
                            intReaderFlag = 2
                        End If
                        ' Per-field numbers run 992 + n - 1, so user 1 is 992 and user 56 is 1047.
                        ' Reader 2's block then starts at 1048.
                        strSQL &= "UserReader1Enable = " & CheckData.CheckBoolean(blnCheckBoolean, drUpdateData.Item("UserReader1Enable"), 992 + intRecord - 1).ToString & ", "
                        ' For user 9, (9 - 1) \ 8 is 1 and the mask is 1, so reader 2 reads bit 0
                        ' of byte 193.
                        blnCheckBoolean = (bytPanelData(192 + ((intRecord - 1) \ 8)) And intMask) <> 0
                        If blnCheckBoolean Then
                            intReaderFlag = 2
                        End If
                        ' Reader 2's per-field numbers are 1048 to 1103, directly after reader
                        ' 1's.
                        strSQL &= "UserReader2Enable = " & CheckData.CheckBoolean(blnCheckBoolean, drUpdateData.Item("UserReader2Enable"), 1048 + intRecord - 1).ToString & ", "
                        ' Reader 3 uses the same byte and mask arithmetic from base 200.
                        blnCheckBoolean = (bytPanelData(200 + ((intRecord - 1) \ 8)) And intMask) <> 0
                        If blnCheckBoolean Then
                            intReaderFlag = 2
                        End If
                        ' Reader 3's numbers are 1104 to 1159, which closes the run of 56-number
                        ' blocks that begins with UserArea1.
                        strSQL &= "UserReader3Enable = " & CheckData.CheckBoolean(blnCheckBoolean, drUpdateData.Item("UserReader3Enable"), 1104 + intRecord - 1).ToString & ", "
                        'bit set only if radio key
                        blnCheckBoolean = (bytPanelData(33 + ((intRecord - 1) \ 8)) And intMask) <> 0
                        ' The radio key sets the flag to 1 without checking its current value.
                        ' Since only zero and nonzero matter below, a user with both a reader and
                        ' a radio key still takes the hex path.
                        If blnCheckBoolean Then intReaderFlag = 1
                        ' Radio key numbers are 936 to 991, which sit just before reader 1's 992.
                        strSQL &= "UserRadioKey = " & CheckData.CheckBoolean(blnCheckBoolean, drUpdateData.Item("UserRadioKey"), 936 + intRecord - 1).ToString & ", "
                        ' Area bitmaps take 7 bytes each, 78 to 84 and 85 to 91. User 56 therefore
                        ' lands on bytes 84 and 91.
                        strSQL &= "UserArea1 = " & CheckData.CheckBoolean((bytPanelData(78 + ((intRecord - 1) \ 8)) And intMask) <> 0, drUpdateData.Item("UserArea1"), 712 + intRecord - 1).ToString & ", "
                        ' The per-field blocks step by 56: UserArea1 712 to 767, UserArea2 768 to
                        ' 823, UserArmOnly 824 to 879 and UserCodeOnlyArm 880 to 935.
                        strSQL &= "UserArea2 = " & CheckData.CheckBoolean((bytPanelData(85 + ((intRecord - 1) \ 8)) And intMask) <> 0, drUpdateData.Item("UserArea2"), 768 + intRecord - 1).ToString & ", "
                        ' The arm-only and code-only-arm bitmaps cover bytes 415 to 421 and 423 to
                        ' 429.
                        strSQL &= "UserArmOnly = " & CheckData.CheckBoolean((bytPanelData(415 + ((intRecord - 1) \ 8)) And intMask) <> 0, drUpdateData.Item("UserArmOnly"), 824 + intRecord - 1).ToString & ", "
                        ' For user 56, (56 - 1) \ 8 is 6 and the mask is 128, so these two read
                        ' bit 7 of bytes 421 and 429.
                        strSQL &= "UserCodeOnlyArm = " & CheckData.CheckBoolean((bytPanelData(423 + ((intRecord - 1) \ 8)) And intMask) <> 0, drUpdateData.Item("UserCodeOnlyArm"), 880 + intRecord - 1).ToString & ", "
                        ' A flag of 0 means none of the three reader bits and no radio key bit is
                        ' set, and the three code bytes are read as BCD digits. A reader or radio
                        ' key user's code is read as raw hex instead. Any nonzero flag takes the
                        ' hex path, so it does not matter that the radio key sets 1 after the
                        ' readers set 2.
                        If intReaderFlag = 0 Then
                            ' Each user code takes 3 bytes starting at 245, decoded to 6
                            ' characters. User 3 starts at 251 and user 56 ends at 412, just
                            ' before the zone type bytes.
                            strUserCodeUDL = DataConversion.getBCDString(bytPanelData, 245 + ((intRecord - 1) * 3), 6)
                        Else
                            ' The same 3 bytes at the same offset are turned into 6 hex characters
                            ' instead of BCD digits, so only the decoding differs between the two
                            ' branches.
                            strUserCodeUDL = DataConversion.getHexString(bytPanelData, 245 + ((intRecord - 1) * 3), 6)
                        End If
                        ' The code is written inside single quotes as text. Per-field numbers 599
                        ' + n - 1 give 599 to 654 for users 1 to 56.
                        strSQL &= "UserCode = '" & CheckData.CheckString(strUserCodeUDL, drUpdateData.Item("UserCode"), 599 + intRecord - 1) & "'"
                    Else
                        ' User 99 has no bits in the user bitmaps. Only its code is saved, read as
                        ' BCD from the 3 bytes at 173.
                        strSQL &= "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 173, 6), drUpdateData.Item("UserCode"), 655) & "'"
                    End If
                    ' UserNumber narrows the UPDATE to one row. On the last pass intRecord is 99
                    ' here, so user 99's row is the one written.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & intRecord.ToString
                    ' Each user's statement is queued separately. If a later user's Select throws,
                    ' the statements already queued are never run.
                    strUpdateStatements.Add(strSQL)
                Next
            Else
                ' Flags the users table as not read. The zones region still runs.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16Zones programming data "
            ' The zone rows are fetched once and picked by ZoneNumber for zones 1 to 16.
            strTable = "tblD8_D16Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                ' Sixteen zones each produce one UPDATE. The bitmap byte chosen depends on which
                ' half the zone is in.
                For intRecord = 1 To 16
                    ' A missing zone row throws here in the same way, and nothing is saved for any
                    ' table.
                    drUpdateData = dtRecordSet.Select("ZoneNumber = " & intRecord.ToString)(0)
                    ' Each zone row gets its own SET list. The columns written differ between the
                    ' two halves, because only zones 1 to 8 write ZoneNoMemoryWarning.
                    strSQL = "UPDATE " & strTable & " SET "
                    'create mask for zone number
                    intMask = CInt(2 ^ ((intRecord - 1) And 7))
                    ' Each zone setting is a two-byte bitmap. The lower, even offset holds zones 9
                    ' to 16 and the higher, odd offset holds zones 1 to 8, and the mask starts
                    ' again at bit 0 for zone 9. Offsets in the two branches must stay exactly one
                    ' apart.
                    If intRecord <= 8 Then

                        ' Sensitivity is the position of the last of the nine bitmaps (45, 47 up
                        ' to 61) that has this zone's bit set, or 0 when none does. The Ifs run in
                        ' order, so a later match overwrites an earlier one: bits set in 47 and 53
                        ' give 4.
                        bytCheckByte = 0
                        ' bytCheckByte is already 0, so a bit in bitmap 45 alone leaves the result
                        ' at 0, the same as no bit at all.
                        If (bytPanelData(45) And intMask) > 0 Then bytCheckByte = 0
                        If (bytPanelData(47) And intMask) > 0 Then bytCheckByte = 1
                        If (bytPanelData(49) And intMask) > 0 Then bytCheckByte = 2
                        If (bytPanelData(51) And intMask) > 0 Then bytCheckByte = 3
                        If (bytPanelData(53) And intMask) > 0 Then bytCheckByte = 4
                        If (bytPanelData(55) And intMask) > 0 Then bytCheckByte = 5
                        If (bytPanelData(57) And intMask) > 0 Then bytCheckByte = 6
                        If (bytPanelData(59) And intMask) > 0 Then bytCheckByte = 7
                        If (bytPanelData(61) And intMask) > 0 Then bytCheckByte = 8
                        ' Zone 3 has mask 4. If byte 51 has bit 2 set and bytes 53 to 61 do not,
                        ' the value is 3, checked under per-field number 1218.
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytCheckByte, drUpdateData.Item("ZoneVibrationSensitivityValue"), 1216 + intRecord - 1).ToString & ", "
                        ' Two-trigger is one plain bit, at byte 63 for zones 1 to 8 and byte 62
                        ' for zones 9 to 16.
                        strSQL &= "ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelData(63) And intMask) <> 0, drUpdateData.Item("ZoneTwoTrigger"), 1232 + intRecord - 1).ToString & ", "

                        ' The entry delay type follows the same last-match rule over four bitmaps,
                        ' giving 0 to 3.
                        bytCheckByte = 0
                        If (bytPanelData(65) And intMask) > 0 Then bytCheckByte = 0
                        If (bytPanelData(67) And intMask) > 0 Then bytCheckByte = 1
                        If (bytPanelData(69) And intMask) > 0 Then bytCheckByte = 2
                        If (bytPanelData(71) And intMask) > 0 Then bytCheckByte = 3
                        ' Zone 5 has mask 16. With that bit set in both bytes 67 and 71, the scan
                        ' ends at 3, checked under number 1252.
                        strSQL &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytCheckByte, drUpdateData.Item("ZoneEntryDelayType"), 1248 + intRecord - 1).ToString & ", "
                        ' From here on each zone option is a single bit in one bitmap. Per-field
                        ' numbers follow the pattern base + n - 1, each base 16 above the last:
                        ' 1264, 1280, 1296 and so on.
                        strSQL &= "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(73) And intMask) <> 0, drUpdateData.Item("ZoneLockout"), 1264 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckData.CheckBoolean((bytPanelData(75) And intMask) <> 0, drUpdateData.Item("ZoneOperateArea1"), 1280 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckData.CheckBoolean((bytPanelData(77) And intMask) <> 0, drUpdateData.Item("ZoneOperateArea2"), 1296 + intRecord - 1).ToString & ", "
                        ' The bitmaps skip from 77 to 93 because bytes 78 to 91 are the user area
                        ' bitmaps read in the users section.
                        strSQL &= "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(93) And intMask) <> 0, drUpdateData.Item("ZoneOperateMonitor"), 1312 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(95) And intMask) <> 0, drUpdateData.Item("ZoneOperate24Hours"), 1328 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(97) And intMask) <> 0, drUpdateData.Item("ZoneOperateDay"), 1344 + intRecord - 1).ToString & ", "
                        ' The four output bitmaps 99 to 105 and the two auxiliary ones at 107 and
                        ' 109 continue the odd-offset pattern for zones 1 to 8.
                        strSQL &= "ZoneOutputReset = " & CheckData.CheckBoolean((bytPanelData(99) And intMask) <> 0, drUpdateData.Item("ZoneOutputReset"), 1360 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckData.CheckBoolean((bytPanelData(101) And intMask) <> 0, drUpdateData.Item("ZoneOutputStrobe"), 1376 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckData.CheckBoolean((bytPanelData(103) And intMask) <> 0, drUpdateData.Item("ZoneOutputSonalert"), 1392 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckData.CheckBoolean((bytPanelData(105) And intMask) <> 0, drUpdateData.Item("ZoneOutputSiren"), 1408 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean((bytPanelData(107) And intMask) <> 0, drUpdateData.Item("ZoneOutputAuxilary1"), 1424 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean((bytPanelData(109) And intMask) <> 0, drUpdateData.Item("ZoneOutputAuxilary2"), 1440 + intRecord - 1).ToString & ", "

                        ' Report bitmaps use the same paired layout: 159/160, 163/164, 167/168,
                        ' 169/170 and 176/177, with the zones 1 to 8 byte second in each pair.
                        strSQL &= "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(160) And intMask) <> 0, drUpdateData.Item("ZoneReportAlarm"), 1456 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(164) And intMask) <> 0, drUpdateData.Item("ZoneReportRestore"), 1472 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(168) And intMask) <> 0, drUpdateData.Item("ZoneReportMultiple"), 1488 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckData.CheckBoolean((bytPanelData(170) And intMask) <> 0, drUpdateData.Item("ZoneReportToClient2"), 1504 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckData.CheckBoolean((bytPanelData(177) And intMask) <> 0, drUpdateData.Item("ZoneReportSupervisory"), 1520 + intRecord - 1).ToString & ", "
                        ' The Xpand bitmaps pair 179/180 and 181/182. Byte 178, between the report
                        ' pairs and these, is the supervisory time read in the first region.
                        strSQL &= "ZoneXpandFollower = " & CheckData.CheckBoolean((bytPanelData(180) And intMask) <> 0, drUpdateData.Item("ZoneXpandFollower"), 1568 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckData.CheckBoolean((bytPanelData(182) And intMask) <> 0, drUpdateData.Item("ZoneXpandLatch"), 1584 + intRecord - 1).ToString & ", "
                        ' Only zones 1 to 8 have a no-memory-warning bit here, so zones 9 to 16
                        ' keep their stored ZoneNoMemoryWarning.
                        strSQL &= "ZoneNoMemoryWarning = " & CheckData.CheckBoolean((bytPanelData(183) And intMask) <> 0, drUpdateData.Item("ZoneNoMemoryWarning"), 1616 + intRecord - 1).ToString & ", "
                        ' Input enable uses the pair 211/212, the last bitmap before the zone
                        ' address block at 213. Its numbers are 1600 to 1615.
                        strSQL &= "ZoneInputEnable = " & CheckData.CheckBoolean((bytPanelData(212) And intMask) <> 0, drUpdateData.Item("ZoneInputEnable"), 1600 + intRecord - 1).ToString & ", "
                        ' One bit per zone chooses radio reed switch or radio PIR. The address
                        ' check further down can still override this with 0.
                        intOldZoneType = CInt(IIf((bytPanelData(414) And intMask) <> 0, clsD16xCBus.ZoneTypes.RadioReedSwitch, clsD16xCBus.ZoneTypes.RadioPIR))
                    Else
                        ' The zones 9 to 16 branch uses the same sequence with every offset one
                        ' lower, and the mask restarts, so zone 9 reads bit 0.
                        bytCheckByte = 0
                        If (bytPanelData(44) And intMask) > 0 Then bytCheckByte = 0
                        If (bytPanelData(46) And intMask) > 0 Then bytCheckByte = 1
                        If (bytPanelData(48) And intMask) > 0 Then bytCheckByte = 2
                        If (bytPanelData(50) And intMask) > 0 Then bytCheckByte = 3
                        If (bytPanelData(52) And intMask) > 0 Then bytCheckByte = 4
                        If (bytPanelData(54) And intMask) > 0 Then bytCheckByte = 5
                        If (bytPanelData(56) And intMask) > 0 Then bytCheckByte = 6
                        If (bytPanelData(58) And intMask) > 0 Then bytCheckByte = 7
                        If (bytPanelData(60) And intMask) > 0 Then bytCheckByte = 8
                        ' For zone 12, (12 - 1) And 7 is 3, giving mask 8. The per-field number is
                        ' 1216 + 11 = 1227, because the number uses the full zone number while the
                        ' byte uses the lower offset.
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytCheckByte, drUpdateData.Item("ZoneVibrationSensitivityValue"), 1216 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelData(62) And intMask) <> 0, drUpdateData.Item("ZoneTwoTrigger"), 1232 + intRecord - 1).ToString & ", "
                        bytCheckByte = 0
                        If (bytPanelData(64) And intMask) > 0 Then bytCheckByte = 0
                        If (bytPanelData(66) And intMask) > 0 Then bytCheckByte = 1
                        If (bytPanelData(68) And intMask) > 0 Then bytCheckByte = 2
                        If (bytPanelData(70) And intMask) > 0 Then bytCheckByte = 3
                        ' The entry delay scan uses the even bytes 64 to 70 with the same
                        ' last-match rule.
                        strSQL &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytCheckByte, drUpdateData.Item("ZoneEntryDelayType"), 1248 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(72) And intMask) <> 0, drUpdateData.Item("ZoneLockout"), 1264 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckData.CheckBoolean((bytPanelData(74) And intMask) <> 0, drUpdateData.Item("ZoneOperateArea1"), 1280 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckData.CheckBoolean((bytPanelData(76) And intMask) <> 0, drUpdateData.Item("ZoneOperateArea2"), 1296 + intRecord - 1).ToString & ", "
                        ' Bytes 92 to 108 are the even halves of the operate and output pairs for
                        ' zones 9 to 16.
                        strSQL &= "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(92) And intMask) <> 0, drUpdateData.Item("ZoneOperateMonitor"), 1312 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(94) And intMask) <> 0, drUpdateData.Item("ZoneOperate24Hours"), 1328 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(96) And intMask) <> 0, drUpdateData.Item("ZoneOperateDay"), 1344 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckData.CheckBoolean((bytPanelData(98) And intMask) <> 0, drUpdateData.Item("ZoneOutputReset"), 1360 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckData.CheckBoolean((bytPanelData(100) And intMask) <> 0, drUpdateData.Item("ZoneOutputStrobe"), 1376 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckData.CheckBoolean((bytPanelData(102) And intMask) <> 0, drUpdateData.Item("ZoneOutputSonalert"), 1392 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckData.CheckBoolean((bytPanelData(104) And intMask) <> 0, drUpdateData.Item("ZoneOutputSiren"), 1408 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean((bytPanelData(106) And intMask) <> 0, drUpdateData.Item("ZoneOutputAuxilary1"), 1424 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean((bytPanelData(108) And intMask) <> 0, drUpdateData.Item("ZoneOutputAuxilary2"), 1440 + intRecord - 1).ToString & ", "

                        ' Report bitmaps for zones 9 to 16 sit at 159, 163, 167, 169 and 176, each
                        ' one below its zones 1 to 8 partner.
                        strSQL &= "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(159) And intMask) <> 0, drUpdateData.Item("ZoneReportAlarm"), 1456 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(163) And intMask) <> 0, drUpdateData.Item("ZoneReportRestore"), 1472 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(167) And intMask) <> 0, drUpdateData.Item("ZoneReportMultiple"), 1488 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckData.CheckBoolean((bytPanelData(169) And intMask) <> 0, drUpdateData.Item("ZoneReportToClient2"), 1504 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckData.CheckBoolean((bytPanelData(176) And intMask) <> 0, drUpdateData.Item("ZoneReportSupervisory"), 1520 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneXpandFollower = " & CheckData.CheckBoolean((bytPanelData(179) And intMask) <> 0, drUpdateData.Item("ZoneXpandFollower"), 1568 + intRecord - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckData.CheckBoolean((bytPanelData(181) And intMask) <> 0, drUpdateData.Item("ZoneXpandLatch"), 1584 + intRecord - 1).ToString & ", "
                        ' There is no ZoneNoMemoryWarning line in this branch, so UPDATEs for
                        ' zones 9 to 16 leave that column out entirely.
                        strSQL &= "ZoneInputEnable = " & CheckData.CheckBoolean((bytPanelData(211) And intMask) <> 0, drUpdateData.Item("ZoneInputEnable"), 1600 + intRecord - 1).ToString & ", "
                        ' Byte 413 holds the type bits for zones 9 to 16, just before byte 414 for
                        ' zones 1 to 8 and right after user 56's code, which ends at 412.
                        intOldZoneType = CInt(IIf((bytPanelData(413) And intMask) <> 0, clsD16xCBus.ZoneTypes.RadioReedSwitch, clsD16xCBus.ZoneTypes.RadioPIR))
                    End If
                    ' Zone addresses take 2 bytes per zone from 213, read as 4 hex characters.
                    ' Zone 16 uses bytes 243 and 244.
                    strZoneAddressV11 = DataConversion.getHexString(bytPanelData, 213 + ((intRecord - 1) * 2), 4)
                    ' An address of FFFF, in either letter case, marks an unused zone and forces
                    ' ZoneType to 0 whatever the type bit says.
                    If strZoneAddressV11 = "FFFF" OrElse strZoneAddressV11 = "ffff" Then intOldZoneType = 0

                    ' CByte throws OverflowException for a value above 255. That exception would
                    ' abandon the save for every table.
                    strSQL &= "ZoneType = " & CheckData.CheckByte(CByte(intOldZoneType), drUpdateData.Item("ZoneType"), 1624 + intRecord - 1).ToString & ", "
                    ' The address text is written as read, including FFFF for an unused zone.
                    ' Numbers run 1640 to 1655, the last block of the zone section.
                    strSQL &= "ZoneIdCode = '" & CheckData.CheckString(strZoneAddressV11, drUpdateData.Item("ZoneIdCode"), 1640 + intRecord - 1) & "'"

                    ' The WHERE clause includes ZoneNumber, so each statement touches only that
                    ' zone's row.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & intRecord.ToString
                    ' The sixteen zone statements are queued in zone order after the 57 user
                    ' statements.
                    strUpdateStatements.Add(strSQL)
                Next
            Else
                ' Flags the zones table as not read. The dialler region still runs.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16Dialler programming data "
            ' The dialler table has one row per customer, read through Rows(0) like the first
            ' region.
            strTable = "tblD8_D16Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                drUpdateData = dtRecordSet.Rows(0)
                ' The dialler SET list mixes whole bytes, bit options, phone numbers and account
                ' numbers, all from offsets between 5 and 172 plus byte 531.
                strSQL = "UPDATE " & strTable & " SET "
                ' Bytes 5 to 7 are whole-byte settings and are stored as read after CheckByte.
                strSQL &= "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5), drUpdateData.Item("DiallerZoneRestoral"), 501).ToString & ", "
                ' Dialling method and reporting format, bytes 6 and 7, are whole-byte values
                ' handled the same way as byte 5.
                strSQL &= "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6), drUpdateData.Item("DiallerDiallingMethod"), 502).ToString & ", "
                strSQL &= "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7), drUpdateData.Item("DiallerReportingFormat"), 503).ToString & ", "
                ' Only bits 0, 1 and 3 of byte 8 are read. Bit &H4 and the top nibble have no
                ' column here.
                strSQL &= "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean((bytPanelData(8) And &H1) <> 0, drUpdateData.Item("DiallerDialAlternativeNumber"), 572).ToString & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckData.CheckBoolean((bytPanelData(8) And &H2) <> 0, drUpdateData.Item("DiallerDialWithDialTone"), 573).ToString & ", "
                strSQL &= "DiallerDial4Attempts = " & CheckData.CheckBoolean((bytPanelData(8) And &H8) <> 0, drUpdateData.Item("DiallerDial4Attempts"), 574).ToString & ", "
                ' Byte 9 uses all eight bits for reporting and kissoff options, with numbers 579
                ' to 586 in bit order.
                strSQL &= "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And &H1) <> 0, drUpdateData.Item("DiallerReportArea1OpenClose"), 579).ToString & ", "
                strSQL &= "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And &H2) <> 0, drUpdateData.Item("DiallerReportArea2OpenClose"), 580).ToString & ", "
                strSQL &= "Dialler2secSirenOnKissoff = " & CheckData.CheckBoolean((bytPanelData(9) And &H4) <> 0, drUpdateData.Item("Dialler2secSirenOnKissoff"), 581).ToString & ", "
                strSQL &= "Dialler2secStrobeOnKissoff = " & CheckData.CheckBoolean((bytPanelData(9) And &H8) <> 0, drUpdateData.Item("Dialler2secStrobeOnKissoff"), 582).ToString & ", "
                strSQL &= "DiallerReportForcedOpening = " & CheckData.CheckBoolean((bytPanelData(9) And &H10) <> 0, drUpdateData.Item("DiallerReportForcedOpening"), 583).ToString & ", "
                strSQL &= "DiallerReportDelayClosing = " & CheckData.CheckBoolean((bytPanelData(9) And &H20) <> 0, drUpdateData.Item("DiallerReportDelayClosing"), 584).ToString & ", "
                strSQL &= "DiallerReportManualExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H40) <> 0, drUpdateData.Item("DiallerReportManualExclude"), 585).ToString & ", "
                strSQL &= "DiallerReportAutoExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H80) <> 0, drUpdateData.Item("DiallerReportAutoExclude"), 586).ToString & ", "
                ' Byte 10 uses bits 0 to 4 and 6. Bit 0, the test call enable, takes number 563,
                ' which sits before byte 11's 564 to 571.
                strSQL &= "DiallerTestCallEnabled = " & CheckData.CheckBoolean((bytPanelData(10) And &H1) <> 0, drUpdateData.Item("DiallerTestCallEnabled"), 563).ToString & ", "
                strSQL &= "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean((bytPanelData(10) And &H2) <> 0, drUpdateData.Item("DiallerReportDelayedMainsFail"), 587).ToString & ", "
                strSQL &= "DiallerListenIn = " & CheckData.CheckBoolean((bytPanelData(10) And &H4) <> 0, drUpdateData.Item("DiallerListenIn"), 588).ToString & ", "
                strSQL &= "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean((bytPanelData(10) And &H8) <> 0, drUpdateData.Item("DiallerEnableSwingerShutdown"), 589).ToString & ", "
                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean((bytPanelData(10) And &H10) <> 0, drUpdateData.Item("DiallerEnableLineFaultMonitor"), 590).ToString & ", "
                strSQL &= "DiallerTestReportClock = " & CheckData.CheckBoolean((bytPanelData(10) And &H40) <> 0, drUpdateData.Item("DiallerTestReportClock"), 593).ToString & ", "
                ' Byte 11 uses all eight bits for the remote access options.
                strSQL &= "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean((bytPanelData(11) And &H1) <> 0, drUpdateData.Item("DiallerEnableRemoteUDload"), 564).ToString & ", "
                strSQL &= "DiallerEnableAnswer1stCall = " & CheckData.CheckBoolean((bytPanelData(11) And &H2) <> 0, drUpdateData.Item("DiallerEnableAnswer1stCall"), 565).ToString & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckData.CheckBoolean((bytPanelData(11) And &H4) <> 0, drUpdateData.Item("DiallerEnableRemoteArming"), 566).ToString & ", "
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckData.CheckBoolean((bytPanelData(11) And &H8) <> 0, drUpdateData.Item("DiallerEnableRemoteDisarming"), 567).ToString & ", "
                strSQL &= "DiallerEnableRemoteOutputControl = " & CheckData.CheckBoolean((bytPanelData(11) And &H10) <> 0, drUpdateData.Item("DiallerEnableRemoteOutputControl"), 568).ToString & ", "
                strSQL &= "DiallerEnableRemoteStatusReporting = " & CheckData.CheckBoolean((bytPanelData(11) And &H20) <> 0, drUpdateData.Item("DiallerEnableRemoteStatusReporting"), 569).ToString & ", "
                strSQL &= "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean((bytPanelData(11) And &H40) <> 0, drUpdateData.Item("DiallerEnableRemoteEventReporting"), 570).ToString & ", "
                strSQL &= "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean((bytPanelData(11) And &H80) <> 0, drUpdateData.Item("DiallerEnableRemoteCallBack"), 571).ToString & ", "
                ' Each phone number is preceded by its length byte: 110 gives the digit count for
                ' the digits starting at 111. Each later number sits 9 bytes further on.
                strSQL &= "DiallerPrimaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 111, bytPanelData(110)), drUpdateData.Item("DiallerPrimaryPhoneNo"), 472) & "', "
                ' The slots are 9 bytes apart, one length byte and up to 8 data bytes. The
                ' secondary number's length is at 119 and its digits start at 120, followed by
                ' test calls at 128/129 and call back at 137/138.
                strSQL &= "DiallerSecondaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 120, bytPanelData(119)), drUpdateData.Item("DiallerSecondaryPhoneNo"), 473) & "', "
                strSQL &= "DiallerTestCallsPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 129, bytPanelData(128)), drUpdateData.Item("DiallerTestCallsPhoneNo"), 474) & "', "
                strSQL &= "DiallerCallBackPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 138, bytPanelData(137)), drUpdateData.Item("DiallerCallBackPhoneNo"), 475) & "', "
                ' The follow-me slot, 146 and 147, is the fifth and last. Its data can reach byte
                ' 154, just before the account numbers at 155. It uses per-field number 471, one
                ' below the primary's 472.
                strSQL &= "DiallerFollowMePhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 147, bytPanelData(146)), drUpdateData.Item("DiallerFollowMePhoneNo"), 471) & "', "
                ' Account numbers are 2 bytes each, at 155 and 157, read as 4 hex characters.
                strSQL &= "DiallerAccountNumber1 = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 155, 4), drUpdateData.Item("DiallerAccountNumber1"), 495) & "', "
                ' Account number 2 occupies bytes 157 and 158. The zone report bitmap pair then
                ' begins at 159.
                strSQL &= "DiallerAccountNumber2 = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 157, 4), drUpdateData.Item("DiallerAccountNumber2"), 496) & "', "
                ' Byte 161 sits between the report alarm pair 159/160 and the report restore pair
                ' 163/164. Only bits 0 to 6 are read from it.
                strSQL &= "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean((bytPanelData(161) And &H1) <> 0, drUpdateData.Item("DiallerMiscAlarmRadioTamper"), 512).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean((bytPanelData(161) And &H2) <> 0, drUpdateData.Item("DiallerMiscAlarmRadioPanic"), 513).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean((bytPanelData(161) And &H4) <> 0, drUpdateData.Item("DiallerMiscAlarmRadioBattery"), 514).ToString & ", "
                strSQL &= "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(161) And &H8) <> 0, drUpdateData.Item("DiallerMiscAlarmSupervisionFail"), 515).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean((bytPanelData(161) And &H10) <> 0, drUpdateData.Item("DiallerMiscAlarmPanelBattery"), 516).ToString & ", "
                strSQL &= "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean((bytPanelData(161) And &H20) <> 0, drUpdateData.Item("DiallerMiscAlarmMainsFail"), 517).ToString & ", "
                strSQL &= "DiallerMiscAlarmCBusFail = " & CheckData.CheckBoolean((bytPanelData(161) And &H40) <> 0, drUpdateData.Item("DiallerMiscAlarmCBusFail"), 518).ToString & ", "
                ' Byte 162 uses all eight bits, with numbers 504 to 511. These come before byte
                ' 161's 512 to 518 even though the byte is later.
                strSQL &= "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean((bytPanelData(162) And &H1) <> 0, drUpdateData.Item("DiallerMiscAlarmDuress"), 504).ToString & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean((bytPanelData(162) And &H2) <> 0, drUpdateData.Item("DiallerMiscAlarmMedical"), 505).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean((bytPanelData(162) And &H4) <> 0, drUpdateData.Item("DiallerMiscAlarmPanic"), 506).ToString & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckData.CheckBoolean((bytPanelData(162) And &H8) <> 0, drUpdateData.Item("DiallerMiscAlarmFire"), 507).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean((bytPanelData(162) And &H10) <> 0, drUpdateData.Item("DiallerMiscAlarmPanelTamper"), 508).ToString & ", "
                strSQL &= "DiallerMiscAlarmExitTamper = " & CheckData.CheckBoolean((bytPanelData(162) And &H20) <> 0, drUpdateData.Item("DiallerMiscAlarmExitTamper"), 509).ToString & ", "
                strSQL &= "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean((bytPanelData(162) And &H40) <> 0, drUpdateData.Item("DiallerMiscAlarmKpadTamper"), 510).ToString & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean((bytPanelData(162) And &H80) <> 0, drUpdateData.Item("DiallerMiscAlarmInstall"), 511).ToString & ", "
                ' The restore bytes 165 and 166 mirror the alarm bytes 161 and 162. Byte 165 reads
                ' only bits 0 to 5, so there is no C-Bus fail restore column.
                strSQL &= "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean((bytPanelData(165) And &H1) <> 0, drUpdateData.Item("DiallerMiscRestoreRadioTamper"), 527).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean((bytPanelData(165) And &H2) <> 0, drUpdateData.Item("DiallerMiscRestoreRadioPanic"), 528).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean((bytPanelData(165) And &H4) <> 0, drUpdateData.Item("DiallerMiscRestoreRadioBattery"), 529).ToString & ", "
                strSQL &= "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(165) And &H8) <> 0, drUpdateData.Item("DiallerMiscRestoreSupervisionFail"), 530).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean((bytPanelData(165) And &H10) <> 0, drUpdateData.Item("DiallerMiscRestorePanelBattery"), 531).ToString & ", "
                strSQL &= "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean((bytPanelData(165) And &H20) <> 0, drUpdateData.Item("DiallerMiscRestoreMainsFail"), 532).ToString & ", "
                ' Byte 166 follows the same bit order as byte 162, with numbers 519 to 526.
                strSQL &= "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean((bytPanelData(166) And &H1) <> 0, drUpdateData.Item("DiallerMiscRestoreDuress"), 519).ToString & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean((bytPanelData(166) And &H2) <> 0, drUpdateData.Item("DiallerMiscRestoreMedical"), 520).ToString & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckData.CheckBoolean((bytPanelData(166) And &H4) <> 0, drUpdateData.Item("DiallerMiscRestorePanic"), 521).ToString & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckData.CheckBoolean((bytPanelData(166) And &H8) <> 0, drUpdateData.Item("DiallerMiscRestoreFire"), 522).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean((bytPanelData(166) And &H10) <> 0, drUpdateData.Item("DiallerMiscRestorePanelTamper"), 523).ToString & ", "
                strSQL &= "DiallerMiscRestoreExitTamper = " & CheckData.CheckBoolean((bytPanelData(166) And &H20) <> 0, drUpdateData.Item("DiallerMiscRestoreExitTamper"), 524).ToString & ", "
                strSQL &= "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean((bytPanelData(166) And &H40) <> 0, drUpdateData.Item("DiallerMiscRestoreKpadTamper"), 525).ToString & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean((bytPanelData(166) And &H80) <> 0, drUpdateData.Item("DiallerMiscRestoreInstall"), 526).ToString & ", "
                ' Bytes 171 and 172 lie between the report pair 169/170 and user 99's code at 173.
                strSQL &= "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(171), drUpdateData.Item("DiallerTestCallInterval"), 498).ToString & ", "
                strSQL &= "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(172), drUpdateData.Item("DiallerRequiredRings"), 497).ToString & ", "
                ' Byte 531 sits between the last C-Bus group address at 530 and the clock bytes
                ' from 532. It is the final dialler column, so no comma follows.
                strSQL &= "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(531), drUpdateData.Item("DiallerTimeBeforeNextTestCall"), 499).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' Queues the dialler UPDATE after the zone statements.
                strUpdateStatements.Add(strSQL)
            Else
                ' Flags the dialler table as not read. The access control region still runs.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16AccessControl programming data "
            ' The access control settings come from bytes 17 to 21, the reader timer bytes and
            ' bytes 208 to 210.
            strTable = "tblD8_D16AccessControl"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                drUpdateData = dtRecordSet.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Bits 0 to 3 of byte 17 use per-field numbers 0 to 3, and bits 4 to 6 use 54 to
                ' 56.
                strSQL &= "AccessUseReaderAddresses = " & CheckData.CheckBoolean((bytPanelData(17) And &H1) <> 0, drUpdateData.Item("AccessUseReaderAddresses"), 0).ToString & ", "
                strSQL &= "AccessArmDoubleRead = " & CheckData.CheckBoolean((bytPanelData(17) And &H2) <> 0, drUpdateData.Item("AccessArmDoubleRead"), 1).ToString & ", "
                strSQL &= "AccessArmSingleReadPushbutton = " & CheckData.CheckBoolean((bytPanelData(17) And &H4) <> 0, drUpdateData.Item("AccessArmSingleReadPushbutton"), 2).ToString & ", "
                strSQL &= "AccessDisarm = " & CheckData.CheckBoolean((bytPanelData(17) And &H8) <> 0, drUpdateData.Item("AccessDisarm"), 3).ToString & ", "
                strSQL &= "AccessReader1RequestToExit = " & CheckData.CheckBoolean((bytPanelData(17) And &H10) <> 0, drUpdateData.Item("AccessReader1RequestToExit"), 54).ToString & ", "
                strSQL &= "AccessReader2RequestToExit = " & CheckData.CheckBoolean((bytPanelData(17) And &H20) <> 0, drUpdateData.Item("AccessReader2RequestToExit"), 55).ToString & ", "
                strSQL &= "AccessReader3RequestToExit = " & CheckData.CheckBoolean((bytPanelData(17) And &H40) <> 0, drUpdateData.Item("AccessReader3RequestToExit"), 56).ToString & ", "
                ' The reader strobe bit is only written for version 11 and later. Older panels
                ' keep the value already stored.
                If CustomerProductDetails.Version >= 11 Then
                    ' This column ends with ", " like the ones around it, because more columns
                    ' always follow. Leaving it out for older versions does not disturb the comma
                    ' chain.
                    strSQL &= "AccessReaderEnableStrobe = " & CheckData.CheckBoolean((bytPanelData(17) And &H80) <> 0, drUpdateData.Item("AccessReaderEnableStrobe"), 33).ToString & ", "
                End If
                ' Byte 18 reads bits 0, 1 and 4. Per-field numbers 4, 5 and 8 follow the bit
                ' positions.
                strSQL &= "AccessLatchOrZoneFollow = " & CheckData.CheckBoolean((bytPanelData(18) And &H1) <> 0, drUpdateData.Item("AccessLatchOrZoneFollow"), 4).ToString & ", "
                strSQL &= "AccessDoorOutputExpanderZone = " & CheckData.CheckBoolean((bytPanelData(18) And &H2) <> 0, drUpdateData.Item("AccessDoorOutputExpanderZone"), 5).ToString & ", "
                strSQL &= "AccessDoorFlashKeypad = " & CheckData.CheckBoolean((bytPanelData(18) And &H10) <> 0, drUpdateData.Item("AccessDoorFlashKeypad"), 8).ToString & ", "
                ' Bytes 19, 20 and 21 hold one reader each, in the low nibble, with one bit per
                ' auxiliary output. Each reader's numbers start 8 higher than the previous one: 9,
                ' 17 and 25.
                strSQL &= "AccessReader1OutputAux1 = " & CheckData.CheckBoolean((bytPanelData(19) And &H1) <> 0, drUpdateData.Item("AccessReader1OutputAux1"), 9).ToString & ", "
                strSQL &= "AccessReader1OutputAux2 = " & CheckData.CheckBoolean((bytPanelData(19) And &H2) <> 0, drUpdateData.Item("AccessReader1OutputAux2"), 10).ToString & ", "
                strSQL &= "AccessReader1OutputAux3 = " & CheckData.CheckBoolean((bytPanelData(19) And &H4) <> 0, drUpdateData.Item("AccessReader1OutputAux3"), 11).ToString & ", "
                strSQL &= "AccessReader1OutputAux4 = " & CheckData.CheckBoolean((bytPanelData(19) And &H8) <> 0, drUpdateData.Item("AccessReader1OutputAux4"), 12).ToString & ", "
                strSQL &= "AccessReader2OutputAux1 = " & CheckData.CheckBoolean((bytPanelData(20) And &H1) <> 0, drUpdateData.Item("AccessReader2OutputAux1"), 17).ToString & ", "
                strSQL &= "AccessReader2OutputAux2 = " & CheckData.CheckBoolean((bytPanelData(20) And &H2) <> 0, drUpdateData.Item("AccessReader2OutputAux2"), 18).ToString & ", "
                strSQL &= "AccessReader2OutputAux3 = " & CheckData.CheckBoolean((bytPanelData(20) And &H4) <> 0, drUpdateData.Item("AccessReader2OutputAux3"), 19).ToString & ", "
                strSQL &= "AccessReader2OutputAux4 = " & CheckData.CheckBoolean((bytPanelData(20) And &H8) <> 0, drUpdateData.Item("AccessReader2OutputAux4"), 20).ToString & ", "
                strSQL &= "AccessReader3OutputAux1 = " & CheckData.CheckBoolean((bytPanelData(21) And &H1) <> 0, drUpdateData.Item("AccessReader3OutputAux1"), 25).ToString & ", "
                strSQL &= "AccessReader3OutputAux2 = " & CheckData.CheckBoolean((bytPanelData(21) And &H2) <> 0, drUpdateData.Item("AccessReader3OutputAux2"), 26).ToString & ", "
                strSQL &= "AccessReader3OutputAux3 = " & CheckData.CheckBoolean((bytPanelData(21) And &H4) <> 0, drUpdateData.Item("AccessReader3OutputAux3"), 27).ToString & ", "
                strSQL &= "AccessReader3OutputAux4 = " & CheckData.CheckBoolean((bytPanelData(21) And &H8) <> 0, drUpdateData.Item("AccessReader3OutputAux4"), 28).ToString & ", "
                ' The reader output timers are the eighth byte of each reader's user bitmap block:
                ' 191, 199 and 207.
                strSQL &= "AccessReader1OutputTimer = " & CheckData.CheckByte(bytPanelData(191), drUpdateData.Item("AccessReader1OutputTimer"), 51).ToString & ", "
                ' Reader 2's timer is byte 199, which is 8 past reader 1's 191, following the
                ' block layout noted above.
                strSQL &= "AccessReader2OutputTimer = " & CheckData.CheckByte(bytPanelData(199), drUpdateData.Item("AccessReader2OutputTimer"), 52).ToString & ", "
                strSQL &= "AccessReader3OutputTimer = " & CheckData.CheckByte(bytPanelData(207), drUpdateData.Item("AccessReader3OutputTimer"), 53).ToString & ", "
                ' Byte 208 holds the doors for zones 9 to 16 and byte 209 those for zones 1 to 8.
                ' This is the same high-then-low order as the zone bitmaps.
                strSQL &= "AccessDoorZone9 = " & CheckData.CheckBoolean((bytPanelData(208) And &H1) <> 0, drUpdateData.Item("AccessDoorZone9"), 42).ToString & ", "
                strSQL &= "AccessDoorZone10 = " & CheckData.CheckBoolean((bytPanelData(208) And &H2) <> 0, drUpdateData.Item("AccessDoorZone10"), 43).ToString & ", "
                strSQL &= "AccessDoorZone11 = " & CheckData.CheckBoolean((bytPanelData(208) And &H4) <> 0, drUpdateData.Item("AccessDoorZone11"), 44).ToString & ", "
                strSQL &= "AccessDoorZone12 = " & CheckData.CheckBoolean((bytPanelData(208) And &H8) <> 0, drUpdateData.Item("AccessDoorZone12"), 45).ToString & ", "
                strSQL &= "AccessDoorZone13 = " & CheckData.CheckBoolean((bytPanelData(208) And &H10) <> 0, drUpdateData.Item("AccessDoorZone13"), 46).ToString & ", "
                strSQL &= "AccessDoorZone14 = " & CheckData.CheckBoolean((bytPanelData(208) And &H20) <> 0, drUpdateData.Item("AccessDoorZone14"), 47).ToString & ", "
                strSQL &= "AccessDoorZone15 = " & CheckData.CheckBoolean((bytPanelData(208) And &H40) <> 0, drUpdateData.Item("AccessDoorZone15"), 48).ToString & ", "
                strSQL &= "AccessDoorZone16 = " & CheckData.CheckBoolean((bytPanelData(208) And &H80) <> 0, drUpdateData.Item("AccessDoorZone16"), 49).ToString & ", "

                ' For byte 209, bit k holds zone k + 1, with numbers 34 to 41. Byte 208's zones 9
                ' to 16 take 42 to 49.
                strSQL &= "AccessDoorZone1 = " & CheckData.CheckBoolean((bytPanelData(209) And &H1) <> 0, drUpdateData.Item("AccessDoorZone1"), 34).ToString & ", "
                strSQL &= "AccessDoorZone2 = " & CheckData.CheckBoolean((bytPanelData(209) And &H2) <> 0, drUpdateData.Item("AccessDoorZone2"), 35).ToString & ", "
                strSQL &= "AccessDoorZone3 = " & CheckData.CheckBoolean((bytPanelData(209) And &H4) <> 0, drUpdateData.Item("AccessDoorZone3"), 36).ToString & ", "
                strSQL &= "AccessDoorZone4 = " & CheckData.CheckBoolean((bytPanelData(209) And &H8) <> 0, drUpdateData.Item("AccessDoorZone4"), 37).ToString & ", "
                strSQL &= "AccessDoorZone5 = " & CheckData.CheckBoolean((bytPanelData(209) And &H10) <> 0, drUpdateData.Item("AccessDoorZone5"), 38).ToString & ", "
                strSQL &= "AccessDoorZone6 = " & CheckData.CheckBoolean((bytPanelData(209) And &H20) <> 0, drUpdateData.Item("AccessDoorZone6"), 39).ToString & ", "
                strSQL &= "AccessDoorZone7 = " & CheckData.CheckBoolean((bytPanelData(209) And &H40) <> 0, drUpdateData.Item("AccessDoorZone7"), 40).ToString & ", "
                strSQL &= "AccessDoorZone8 = " & CheckData.CheckBoolean((bytPanelData(209) And &H80) <> 0, drUpdateData.Item("AccessDoorZone8"), 41).ToString & ", "
                ' Byte 210, the door left open time, is the last column of this table and has no
                ' trailing comma.
                strSQL &= "AccessDoorLeftOpenTime = " & CheckData.CheckByte(bytPanelData(210), drUpdateData.Item("AccessDoorLeftOpenTime"), 50).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' Queues the access control UPDATE.
                strUpdateStatements.Add(strSQL)
            Else
                ' Flags the access control table as not read. The C-Bus region still runs.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD16CBus programming data "
            ' The C-Bus table has one row per customer, read through Rows(0) like the other
            ' single-row tables.
            strTable = "tblD16CBus"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                ' The same row supplies the stored value for all sixteen output columns and the
                ' group addresses.
                drUpdateData = dtRecordSet.Rows(0)
                ' A single UPDATE covers all sixteen CBusOutputControl columns plus the group
                ' addresses. The column names are built from the loop number.
                strSQL = "UPDATE " & strTable & " SET "
                ' Only the SET list is extended inside the loop. The statement is queued once,
                ' after the loop.
                For intRecord = 1 To 16
                    ' There are sixteen output addresses of 6 bytes each, starting at 431 and
                    ' ending at 526. Each is read as 11 BCD digits.
                    strCBusAdd = DataConversion.getBCDString(bytPanelData, 431 + ((intRecord - 1) * 6), 11)
                    ' An address whose first two digits are 00 is stored as empty. The length
                    ' check stops Substring throwing on a short string. CInt still throws on
                    ' non-numeric characters, and the general handler then abandons every table.
                    If strCBusAdd.Length > 1 Then
                        ' The first two digits are parsed as a number, so "00" gives 0 and the
                        ' address is cleared, while "05" gives 5 and the address is kept.
                        If CInt(strCBusAdd.Substring(0, 2)) = 0 Then
                            strCBusAdd = ""
                        End If
                    End If
                    ' For output 3, both the column name and the Item lookup become
                    ' CBusOutputControl3, and the per-field number is 452. Numbers run 450 to 465.
                    strSQL &= "CBusOutputControl" & intRecord.ToString & " = '" & CheckData.CheckString(strCBusAdd, drUpdateData.Item("CBusOutputControl" & intRecord.ToString), 450 + intRecord - 1) & "', "
                Next
                ' Bytes 527 to 530 follow directly after the last output address.
                strSQL &= "CBusARMApplicationAddress = " & CheckData.CheckByte(bytPanelData(527), drUpdateData.Item("CBusARMApplicationAddress"), 466).ToString & ", "
                ' Bytes 528 to 530 are the area 1, area 2 and combined group addresses, with
                ' numbers 467 to 469.
                strSQL &= "CBusARMArea1GroupAddress = " & CheckData.CheckByte(bytPanelData(528), drUpdateData.Item("CBusARMArea1GroupAddress"), 467).ToString & ", "
                strSQL &= "CBusARMArea2GroupAddress = " & CheckData.CheckByte(bytPanelData(529), drUpdateData.Item("CBusARMArea2GroupAddress"), 468).ToString & ", "
                strSQL &= "CBusARMAreas1_2GroupAddress = " & CheckData.CheckByte(bytPanelData(530), drUpdateData.Item("CBusARMAreas1_2GroupAddress"), 469).ToString & ", "
                ' CBusEnable comes from bit 0 of byte 26, well before the address block. It is the
                ' last column, so no comma follows.
                strSQL &= "CBusEnable = " & CheckData.CheckBoolean((bytPanelData(26) And &H1) <> 0, drUpdateData.Item("CBusEnable"), 449).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' Queues the C-Bus UPDATE.
                strUpdateStatements.Add(strSQL)

            Else
                ' Flags the C-Bus table as not read. The clock region still runs.
                blnRequestFailed = True
            End If
#End Region

#Region " tblD8_D16RealTimeClock programming data "
            ' The clock row gets five values from bytes 532 to 536.
            strTable = "tblD8_D16RealTimeClock"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtRecordSet, strSQL) Then
                drUpdateData = dtRecordSet.Rows(0)
                ' All clock columns are whole bytes, apart from the year.
                strSQL = "UPDATE " & strTable & " SET "
                ' Clock bytes 532 to 536 are the highest indexes read anywhere in this method. The
                ' array must hold at least 537 bytes; a shorter one throws before anything is
                ' executed.
                strSQL &= "RTCMinute = " & CheckData.CheckByte(bytPanelData(532), drUpdateData.Item("RTCMinute"), 594).ToString & ", "
                ' Hour, day and month are taken straight from bytes 533 to 535.
                strSQL &= "RTCHour = " & CheckData.CheckByte(bytPanelData(533), drUpdateData.Item("RTCHour"), 595).ToString & ", "
                strSQL &= "RTCDay = " & CheckData.CheckByte(bytPanelData(534), drUpdateData.Item("RTCDay"), 596).ToString & ", "
                strSQL &= "RTCMonth = " & CheckData.CheckByte(bytPanelData(535), drUpdateData.Item("RTCMonth"), 597).ToString & ", "
                ' The panel holds the year as an offset from 2000, so a byte of 24 is stored as
                ' 2024.
                strSQL &= "RTCYear = " & CheckData.CheckInteger(bytPanelData(536) + 2000, drUpdateData.Item("RTCYear"), 598).ToString
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' Queues the clock UPDATE, the last statement in the list.
                strUpdateStatements.Add(strSQL)

            Else
                ' Flags the clock table as not read. The execute call still runs.
                blnRequestFailed = True
            End If
#End Region

            ' This runs every collected statement, even when some tables were skipped because
            ' their read failed.
            blnOK = clsDatabase.ExecuteSQLUpdateStatement(strUpdateStatements)
            'if any read requests failed then blnRequestFailed will be true
            If blnRequestFailed OrElse Not blnOK Then
                ' One message covers both a failed read and a failed write, and it does not say
                ' which table was affected.
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If

        Catch ex As Exception
            ' Any exception raised while building the statements arrives here before the execute
            ' call, so no table is written.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

End Class
