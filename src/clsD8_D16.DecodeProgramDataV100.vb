Imports System.Text

Partial Friend Class clsD8_D16
    Implements ILorroTix

#Region "Class Specific Methods"

#Region "Decode/Encode Program Data"

    ''' <summary>
    ''' Decodes the panel configuration bytes into one UPDATE per row across the D8/D16 tables. Each
    ''' table's current row is read first, and all statements run together at the end.
    ''' </summary>
    Private Sub DecodeProgramDataV100(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        ' SQLStatement is reused for every table. It first holds that table's SELECT and is then
        ' overwritten with the UPDATE being built, so once the SET list starts the SELECT text is
        ' gone.
        Dim SQLStatement As String
        ' LoopCounter has three jobs below: the zero-based user position, then the zone count for
        ' the model, then the zero-based zone position inside the zone loop.
        Dim LoopCounter As Integer
        ' UserOffsetPosition has two jobs. It is the word number in the two zone scans (0 to 8,
        ' then 0 to 3), and it is the start of each auto timer's block of 25 index values.
        Dim UserOffsetPosition As Integer
        ' BitIndex holds LoopCounter Mod 8 for users and LoopCounter Mod 16 for zones. Its value
        ' is therefore always 0 to 15, which fits a Byte.
        Dim BitIndex As Byte
        ' TempValue carries each zone word scan result into getNewSQLByteV. That result is a word
        ' number, so its value is at most 8.
        Dim TempValue As Byte
        ' SQLBoolean is read straight after each getNewSQLBooleanValue call to pick the user's
        ' unit type. Its value only matters between a call and the If that follows it.
        Dim SQLBoolean As Boolean
        ' tempString holds a zone ID as four hex characters. The same text feeds both the FFFF
        ' test for ZoneType and the ZoneIdCode value.
        Dim tempString As String
        ' strTableName is set once per table and used in both the SELECT and the UPDATE, so the
        ' two statements name the same table.
        Dim strTableName As String
        ' rowData is the stored row passed to every helper with its column name. It is Rows(0) for
        ' the single-row tables and the row picked by user, zone or timer number inside the loops.
        Dim rowData As DataRow
        ' strSQLList gathers every UPDATE in table order: 1 for tblD8_D16, 1 for the aux outputs,
        ' 57 for users, 8 or 16 for zones, 1 each for dialler and access control, 8 for timers and
        ' 1 for the clock. None of them run until the single ExecuteSQLUpdateStatement call after
        ' the last table.
        Dim strSQLList As New List(Of String)
        ' One DataTable object is handed to every FillDataTable call in turn. Rows(0) and Select
        ' read whatever that call left in it for the table being decoded.
        Dim dtblTableData As New DataTable
        ' ItemNumber is the one-based user, zone or auto timer number. It goes into the
        ' DataTable.Select filters and the WHERE clauses, and the user loop changes it inside the
        ' loop body.
        Dim ItemNumber As Integer
        ' UpdateFailed starts False, as a Boolean default, and is only ever set to True. A single
        ' failed table read or a failed execute is enough to raise the message at the end.
        Dim UpdateFailed As Boolean
        ' Every offset passed to sqlEncode indexes into bytPanelData. Offsets in this method reach
        ' byte 796.
        Dim sqlEncode As New clsSQLEncoder(bytPanelData)

        ' Every SELECT and UPDATE below is keyed on this one customer ID.
        Dim strCustomerID As String = cCustomer.CustomerID.ToString
        ' Everything from the first SELECT to the execute sits in one Try. An exception at any
        ' step, in any table, skips the execute, so this method writes nothing to any table. The
        ' customer ID comes from cCustomer, while the model and version checks below use the
        ' CustomerProductDetails parameter.
        Try
            ' tblD8_D16 takes the general alarm flags, the keypad and ASCII bus flags, and the
            ' whole-byte times and levels, all in one UPDATE.
            strTableName = "tblD8_D16"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' When a table cannot be read, only UpdateFailed is set. The remaining tables are
            ' still decoded and saved.
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                ' Rows(0) throws if the query returns no row, which abandons the whole batch.
                rowData = dtblTableData.Rows(0)
                ' Each helper call below appends a fragment for its column ending in the
                ' two-character separator. No commas are written in this method until the trim
                ' removes the last separator.
                SQLStatement = "UPDATE " & strTableName & " SET "


                ' Flag arguments are column, panel byte offset, bit 0-7, an index that differs per
                ' column, and the stored row.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmEntryBeeps", 0, 0, 63, rowData)
                ' Byte 0 is the first flag byte. Its eight bits take index values 63 to 70 in bit
                ' order, so bit 1 here goes with 64.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchMonitorDisarm", 0, 1, 64, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchArmDisarm", 0, 2, 65, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmTamperLockout", 0, 3, 66, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDuressReset", 0, 4, 67, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmAutoExclude", 0, 5, 68, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDisableDisplay", 0, 6, 69, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSetExitWait", 0, 7, 70, rowData)
                ' Byte 1 holds two groups of four flags, in bits 0-3 and bits 4-7. Their index
                ' values 123-130 continue on from byte 3's 115-122, not from byte 0's 70.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmTamperReset", 1, 0, 123, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmTamperStrobe", 1, 1, 124, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmTamperSonalert", 1, 2, 125, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmTamperSiren", 1, 3, 126, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmPanicReset", 1, 4, 127, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmPanicStrobe", 1, 5, 128, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmPanicSonalert", 1, 6, 129, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmPanicSiren", 1, 7, 130, rowData)
                ' Byte 2 bits 0-5 go with indices 71-76, but bits 6 and 7 take 79 and 81. Indices
                ' 77, 78 and 80 belong to byte 4 flags read further down.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutViewMemory", 2, 0, 71, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutZoneExclude", 2, 1, 72, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutMonitor", 2, 2, 73, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutPanic", 2, 3, 74, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutArea1Arm", 2, 4, 75, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutArea2Arm", 2, 5, 76, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSirenAutoExclude", 2, 6, 79, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmExitDelayFactor", 2, 7, 81, rowData)
                ' Byte 3 splits into two groups of four output flags: monitor in bits 0-3 and day
                ' in bits 4-7, with indices 115 to 122 in bit order.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitorReset", 3, 0, 115, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitorStrobe", 3, 1, 116, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitorSonalert", 3, 2, 117, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitorSiren", 3, 3, 118, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDayReset", 3, 4, 119, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDayStrobe", 3, 5, 120, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDaySonalert", 3, 6, 121, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDaySiren", 3, 7, 122, rowData)
                ' Byte 4 bits 0-4 use indices 82-86. Bits 6, 7 and 5 take 77, 78 and 80, which are
                ' the values skipped among byte 2's indices.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitor2Second", 4, 0, 82, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDay2Second", 4, 1, 83, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmPreMonitor", 4, 2, 84, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmArmDisarmChirp", 4, 3, 85, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Alarm50Hz", 4, 4, 86, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutFire", 4, 6, 77, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmShortcutMedical", 4, 7, 78, rowData)
                ' Calls within one byte need not follow bit order. Bit 5 of byte 4 is read after
                ' bits 6 and 7.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmStrobeFlashOnHomeArming", 4, 5, 80, rowData)
                ' Byte 12 bits 0-4 are single flags with indices 131-135. Bit 5 is not read in
                ' this method.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSupervisionReset", 12, 0, 131, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSupervisionStrobe", 12, 1, 132, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSupervisionSonalert", 12, 2, 133, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSupervisionSiren", 12, 3, 134, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSupervisionWiredZoneInputs", 12, 4, 135, rowData)
                ' The third argument here is a mask, not a bit number. 192 selects bits 6 and 7 of
                ' byte 12, which the five flags above leave free.
                SQLStatement &= sqlEncode.getNewSQLBits("AlarmSupervisoryRate", 12, 192, 62, rowData)
                ' Byte 13 is fully used, but its index values do not form one run: 105 for bit 0,
                ' 91-95 for bits 1-5, and 97 and 98 for bits 6 and 7.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDoublePressRadioPanic", 13, 0, 105, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmAutoReArm", 13, 1, 91, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmRadioBitCheck", 13, 2, 92, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmReadyDisplayOption", 13, 3, 93, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmArmUnsealWarning", 13, 4, 94, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Alarm24HourZoneFireSiren", 13, 5, 95, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSingleShotArmStrobe", 13, 6, 97, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmQuietChirps", 13, 7, 98, rowData)
                ' Byte 14 skips bit 1, and bit 5 takes index 89 rather than a value near the
                ' 100-107 used by the rest of the byte.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmStrobeFlashOnMedicalAlert", 14, 0, 100, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmQuietMonitorSiren", 14, 2, 102, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmArm6Beeps", 14, 3, 103, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmRadioKeyMonitor", 14, 4, 104, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDisableMainsFail", 14, 5, 89, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmBeepsDuringExitDelay", 14, 6, 106, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmBeepsDuringMonitorExitDelay", 14, 7, 107, rowData)
                ' Byte 15 uses bits 0-5 only, with indices 108-113 in bit order. Bits 6 and 7 are
                ' not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmOutputExpansion", 15, 0, 108, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmAlternateFormat", 15, 1, 109, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmDayXpander", 15, 2, 110, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmExcludeXpander", 15, 3, 111, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmExpanderFormat2", 15, 4, 112, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmUserCodes13To16OutputPulse", 15, 5, 113, rowData)
                ' Byte 16 uses all eight bits, with indices 136-143 in bit order.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchLatched", 16, 0, 136, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitorArmChirps", 16, 1, 137, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmMonitor4ButtonKey", 16, 2, 138, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchDisarmOnly", 16, 3, 139, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchArmOnly", 16, 4, 140, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSmartBeep", 16, 5, 141, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmSlowEntryTimer1", 16, 6, 142, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AlarmKeyswitchArea2DisarmAllowed", 16, 7, 143, rowData)
                ' Byte 30 holds the keypad options: bits 0-4 with indices 145-149 and bit 7 with
                ' 150. Bits 5 and 6 are not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadDoubleKeyPanic", 30, 0, 145, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadDoubleKeyFire", 30, 1, 146, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadDoubleKeyMedical", 30, 2, 147, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadChimeEntryDayMode", 30, 3, 148, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadChimeEntryMonitorMode", 30, 4, 149, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("KeypadDisableOneDigitDisplay", 30, 7, 150, rowData)
                'Ascii
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeAddress", 216, 0, 156, rowData)
                ' The ASCII bus flags in byte 216 are listed in bit order, but their index values
                ' are not: bit 0 takes 156, bit 1 158, bit 2 157, bit 3 159, bit 4 155 and bit 5
                ' 160.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeTimeStamp", 216, 1, 158, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeAlarms", 216, 2, 157, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeWarnings", 216, 3, 159, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeAccessEvents", 216, 4, 155, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AsciiBusIncludeSealUnSeal", 216, 5, 160, rowData)

                ' Whole-byte values take column, byte offset, index and row, with no bit argument.
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmEntryDelayTime1", 41, 57, rowData)
                ' Bytes 41 to 44 are four consecutive whole-byte values. Their indices 57 to 60
                ' follow the same order.
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmEntryDelayTime2", 42, 58, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmAreaExitDelay", 43, 59, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmResetTime", 44, 60, rowData)
                ' Byte 134 sits between the supervisory flag word at 132-133 and the expander
                ' words from 135. Its index 61 comes right after the reset time's 60.
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmSupervisoryTime", 134, 61, rowData)
                ' Byte 169 follows the zone input enable word at 167-168 and comes just before the
                ' aux pulse times at 170-173.
                SQLStatement &= sqlEncode.getNewSQLByte("OptionsEOLResistor", 169, 144, rowData)
                ' The three siren levels are bytes 226-228, with indices 151-153. They sit right
                ' after the Aux5-8 pulse times at 222-225, which are read for the aux output
                ' table.
                SQLStatement &= sqlEncode.getNewSQLByte("AlarmSirenLevel", 226, 151, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("FireSirenLevel", 227, 152, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("ChirpSirenLevel", 228, 153, rowData)
                'Voice module
                SQLStatement &= sqlEncode.getNewSQLByte("VoiceLocation", 215, 154, rowData)

                'Finalise SQL Statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                ' The Remove above drops the two-character separator left by the last helper
                ' fragment. Keep a helper call as the last SET item in this table, or the trim
                ' cuts into the value.
                SQLStatement &= " WHERE CustomerID = " & strCustomerID
                ' The finished statement is only queued here. It runs with all the others after
                ' the last table has been decoded.
                strSQLList.Add(SQLStatement)
            Else
                ' No UPDATE is queued for this table, so its stored values stay as they are. The
                ' tables after it are still decoded.
                UpdateFailed = True
            End If
            ' Aux1-4 option flags are in bytes 22-25 and their remote control flags in 26-29.
            strTableName = "tblD8_D16AuxilaryOutputs"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' As with tblD8_D16, only Rows(0) is read, and the UPDATE's WHERE clause names only
            ' the customer.
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                rowData = dtblTableData.Rows(0)
                SQLStatement = "UPDATE " & strTableName & " SET "

                'Aux1  
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1ZoneAlarm", 22, 0, 363, rowData)
                ' For Aux1 the index is 363 plus the bit number, so bit 1 gets 364 and bit 7 gets
                ' 370.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1Supervision", 22, 1, 364, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1RadioPanicButtonToggle", 22, 2, 365, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1RadioPanicButtonPulse", 22, 3, 366, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1P121E5E", 22, 4, 367, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1RemoteControl", 22, 5, 368, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1DoorOpenTooLong", 22, 6, 369, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1Reader", 22, 7, 370, rowData)
                'Aux2
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2ZoneAlarm", 23, 0, 371, rowData)
                ' Aux2's flags in byte 23 use 371 plus the bit number, so bit 6 gets 377. Bit 5,
                ' which would take 376, is not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2Supervision", 23, 1, 372, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2RadioAuxButtonToggle", 23, 2, 373, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2RadioAuxButtonPulse", 23, 3, 374, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2TelephoneLineFail", 23, 4, 375, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2DoorOpenTooLong", 23, 6, 377, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2Reader", 23, 7, 378, rowData)
                'Aux3
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3ZoneAlarm", 24, 0, 380, rowData)
                ' Aux3 reads only bits 0, 2, 3 and 7 of byte 24. Its index is 380 plus the bit
                ' number, so bit 2 takes 382 and bit 7 takes 387.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3AutoTimer", 24, 2, 382, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3RadioKeyPanicPulses", 24, 3, 383, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3Reader", 24, 7, 387, rowData)
                'Aux4
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4ZoneAlarm", 25, 0, 389, rowData)
                ' Aux4's byte 25 follows the same rule starting at 389: bit 1 takes 390 and bit 7
                ' takes 396. Bits 5 and 6 are not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4ExtensionSonalert", 25, 1, 390, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4AutoTimer", 25, 2, 391, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4RadioKeyAuxButtonPulse", 25, 3, 392, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4DiallerReportFail", 25, 4, 393, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4Reader", 25, 7, 396, rowData)

                'Aux1 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1Area1Armed", 26, 0, 397, rowData)
                ' Each of Aux1-4 has a block of eight index values for remote control. The flags
                ' take the first ones and the block's last value goes to that output's pulse time.
                ' For Aux1 that is 397-403, with 404 for Aux1PulseTime.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1Area2Armed", 26, 1, 398, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1MonitorArmed", 26, 2, 399, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1KeypadToggle", 26, 3, 400, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1TelephoneRemoteToggle", 26, 4, 401, rowData)
                ' Bit 7 of byte 26 takes 403, leaving 402 unpassed between it and bit 4's 401.
                ' Bits 5 and 6 of this byte are not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux1PulseOutput", 26, 7, 403, rowData)
                'Aux2 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2Area1Armed", 27, 0, 405, rowData)
                ' Aux2's remote block is 405-412: flags use 405-409 and 411, and the pulse time
                ' from byte 171 uses 412.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2Area2Armed", 27, 1, 406, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2MonitorArmed", 27, 2, 407, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2KeypadToggle", 27, 3, 408, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2TelephoneRemoteToggle", 27, 4, 409, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux2PulseOutput", 27, 7, 411, rowData)
                'Aux3 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3Area1Armed", 28, 0, 413, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3Area2Armed", 28, 1, 414, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3MonitorArmed", 28, 2, 415, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3KeypadToggle", 28, 3, 416, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3TelephoneRemoteToggle", 28, 4, 417, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux3PulseOutput", 28, 7, 419, rowData)
                'Aux4 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4Area1Armed", 29, 0, 421, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4Area2Armed", 29, 1, 422, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4MonitorArmed", 29, 2, 423, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4KeypadToggle", 29, 3, 424, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4TelephoneRemoteToggle", 29, 4, 425, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux4PulseOutput", 29, 7, 427, rowData)

                'Aux5 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux5KeypadToggle", 218, 3, 429, rowData)
                ' Aux5-8 each have one byte (218 to 221) and five index values: bits 3, 4, 6 and
                ' 7, then the pulse time. Aux5 takes 429-432, plus 433 for its pulse time.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux5TelephoneRemoteToggle", 218, 4, 430, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux5Reader", 218, 6, 431, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux5PulseOutput", 218, 7, 432, rowData)
                'Aux6 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux6KeypadToggle", 219, 3, 434, rowData)
                ' Aux6 repeats the pattern one byte and five values on: byte 219, indices 434-437,
                ' and pulse time 438 from byte 223.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux6TelephoneRemoteToggle", 219, 4, 435, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux6Reader", 219, 6, 436, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux6PulseOutput", 219, 7, 437, rowData)
                'Aux7 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux7KeypadToggle", 220, 3, 439, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux7TelephoneRemoteToggle", 220, 4, 440, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux7Reader", 220, 6, 441, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux7PulseOutput", 220, 7, 442, rowData)
                'Aux8 - Remote control
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux8KeypadToggle", 221, 3, 444, rowData)
                ' Aux8 closes the run with byte 221, indices 444-447, and pulse time 448 from byte
                ' 225.
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux8TelephoneRemoteToggle", 221, 4, 445, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux8Reader", 221, 6, 446, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Aux8PulseOutput", 221, 7, 447, rowData)

                'Pulse time
                SQLStatement &= sqlEncode.getNewSQLByte("Aux1PulseTime", 170, 404, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux2PulseTime", 171, 412, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux3PulseTime", 172, 420, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux4PulseTime", 173, 428, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux5PulseTime", 222, 433, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux6PulseTime", 223, 438, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux7PulseTime", 224, 443, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("Aux8PulseTime", 225, 448, rowData)

                'Finalise SQL Statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                ' The WHERE clause is appended only after the trim, so the two characters removed
                ' are the last helper's separator and never part of the customer ID.
                SQLStatement &= " WHERE CustomerID = " & strCustomerID
                ' This queues the aux output update. Like the first table, it is not run until the
                ' end.
                strSQLList.Add(SQLStatement)
            Else
                ' A failed aux read leaves those columns unchanged and sets the shared failure
                ' flag.
                UpdateFailed = True
            End If

            ' tblD8_D16Users is read once. Each user's row is then picked from the in-memory table
            ' with DataTable.Select instead of a new query.
            strTableName = "tblD8_D16Users"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' One row per user number is expected: 1 to 56 and 99.
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then

                ' Each pass builds a complete UPDATE for one user. Even so, a throw on any later
                ' user still stops the whole batch before anything is executed.
                For ItemNumber = 1 To 99
                    ' Users 1 to 56 are read in turn. When the counter reaches 57 it jumps to 99,
                    ' so that pass handles user 99 and the loop then ends. Users 57 to 98 are
                    ' never read or written.
                    If ItemNumber > 56 Then ItemNumber = 99
                    ' LoopCounter is the zero-based user position used for byte, bit and index
                    ' arithmetic. For user 99 it is 98, but the Else branch uses fixed offsets, so
                    ' that value goes nowhere.
                    LoopCounter = ItemNumber - 1
                    ' DataTable.Select returns an array, so indexing (0) throws when a user row is
                    ' missing. The exception skips the final execute, so no table at all is
                    ' updated.
                    rowData = dtblTableData.Select("UserNumber = " & ItemNumber.ToString)(0)
                    ' The SET list starts fresh for every user, since the previous pass already
                    ' queued its statement.
                    SQLStatement = "UPDATE " & strTableName & " SET "
                    ' User flags are packed 8 users per byte: the byte is base + LoopCounter \ 8
                    ' and the bit is LoopCounter Mod 8. User 10 has LoopCounter 9, so
                    ' UserReader1Enable comes from byte 141, bit 1. 56 users fill 7 bytes per flag
                    ' group.
                    BitIndex = LoopCounter Mod 8

                    ' Users 57 to 98 never reach this line, so each flag group only needs room for
                    ' 56 users.
                    If ItemNumber <= 56 Then
                        ' UnitType starts as a keypad code and is changed only by the reader and
                        ' radio key flags read below.
                        Dim UnitType As UserTypes = UserTypes.KeypadCode
                        ' Each reader group is 7 bytes (140-146, 148-154, 156-162). The byte after
                        ' each group (147, 155, 163) is that reader's output timer, read in the
                        ' access control table.
                        SQLStatement &= sqlEncode.getNewSQLBooleanValue("UserReader1Enable", 140 + LoopCounter \ 8, BitIndex, 992 + LoopCounter, rowData, SQLBoolean)
                        ' Any of the three reader flags makes the user a Wiegand reader. A later
                        ' flag can only repeat that value or change it to a radio key.
                        If SQLBoolean Then UnitType = UserTypes.WiegandReader

                        ' Reader 2 uses bytes 148-154, with indices from 1048. That is exactly 56
                        ' after reader 1's 992, so each flag group takes one index per user.
                        SQLStatement &= sqlEncode.getNewSQLBooleanValue("UserReader2Enable", 148 + LoopCounter \ 8, BitIndex, 1048 + LoopCounter, rowData, SQLBoolean)
                        If SQLBoolean Then UnitType = UserTypes.WiegandReader

                        ' Reader 3 follows at bytes 156-162, with indices from 1104. For user 56,
                        ' LoopCounter 55 gives byte 156 + 6 = 162, bit 7 and index 1159.
                        SQLStatement &= sqlEncode.getNewSQLBooleanValue("UserReader3Enable", 156 + LoopCounter \ 8, BitIndex, 1104 + LoopCounter, rowData, SQLBoolean)
                        If SQLBoolean Then UnitType = UserTypes.WiegandReader

                        ' The type checks run in order and a later set flag wins: a radio key
                        ' overrides any reader, and any reader overrides the keypad default.
                        SQLStatement &= sqlEncode.getNewSQLBooleanValue("UserRadioKey", 32 + LoopCounter \ 8, BitIndex, 936 + LoopCounter, rowData, SQLBoolean)
                        ' Radio key flags are bytes 32-38, with indices 936-991. That block ends
                        ' just before reader 1's 992.
                        If SQLBoolean Then UnitType = UserTypes.RadioKey

                        ' Area 1 and Area 2 use bytes 79-85 and 86-92. These bytes are why the
                        ' zone flag words further down jump from 77 to 93.
                        SQLStatement &= sqlEncode.getNewSQLBoolean("UserArea1", 79 + LoopCounter \ 8, BitIndex, 712 + LoopCounter, rowData)
                        SQLStatement &= sqlEncode.getNewSQLBoolean("UserArea2", 86 + LoopCounter \ 8, BitIndex, 768 + LoopCounter, rowData)
                        SQLStatement &= sqlEncode.getNewSQLBoolean("UserArmOnly", 436 + LoopCounter \ 8, BitIndex, 824 + LoopCounter, rowData)
                        SQLStatement &= sqlEncode.getNewSQLBoolean("UserCodeOnlyArm", 443 + LoopCounter \ 8, BitIndex, 880 + LoopCounter, rowData)
                        ' Across all nine flag groups the index bases step by 56: 712, 768, 824,
                        ' 880, 936, 992, 1048, 1104, 1160. The last three groups sit at bytes
                        ' 436-456, after the radio type word at 434-435.
                        SQLStatement &= sqlEncode.getNewSQLBoolean("UserAutoTimeEnable", 450 + LoopCounter \ 8, BitIndex, 1160 + LoopCounter, rowData)

                        ' User 1 is always decoded as a keypad code in BCD, whatever its reader or
                        ' radio key flags say. Those flags are still stored as read.
                        If ItemNumber = 1 Then UnitType = UserTypes.KeypadCode
                        ' strTemp receives the user's code text. The decoder is chosen from
                        ' UnitType after the user 1 override has been applied.
                        Dim strTemp As String
                        If UnitType = UserTypes.KeypadCode Then
                            ' Codes take 3 bytes per user from offset 266 and are read as six
                            ' characters: BCD for keypad codes, hex for readers and radio keys.
                            ' User 56 occupies 431-433, just before the radio type word at 434.
                            strTemp = getBCDString(bytPanelData, 266 + ((ItemNumber - 1) * 3), 6)
                        Else
                            ' For user 2 the code is read from bytes 269-271. Readers and radio
                            ' keys go through the hex reader over the same three bytes.
                            strTemp = getHexString(bytPanelData, 266 + ((ItemNumber - 1) * 3), 6)
                        End If
                        ' UserCode is appended last and has no trailing separator, so this
                        ' statement is not trimmed. The helper fragments before it end in a
                        ' two-character separator; a field added after UserCode needs its own
                        ' leading comma.
                        SQLStatement &= "UserCode = '" & CheckString(strTemp, rowData("UserCode"), 599 + LoopCounter) & "'"
                    Else
                        ' User 99 has no flags. Its code is six BCD characters from offset 129,
                        ' and its index 655 follows user 56's 654 in the block that starts at 599.
                        SQLStatement &= "UserCode = '" & CheckString(getBCDString(bytPanelData, 129, 6), rowData("UserCode"), 655) & "'"
                    End If
                    ' UserNumber in the WHERE clause limits each statement to one user row.
                    SQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & ItemNumber.ToString
                    ' Each user's statement is added as soon as it is built, 57 in all.
                    strSQLList.Add(SQLStatement)
                Next
            Else
                ' When the users cannot be read, no user row is touched, and the zones and later
                ' tables are still decoded.
                UpdateFailed = True
            End If
            ' Zones are stored one row per zone. Each row is picked by ZoneNumber from a single
            ' SELECT.
            strTableName = "tblD8_D16Zones"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                ' D16 panels have 16 zones and other models 8. On an 8-zone panel, rows 9 to 16
                ' keep their stored values.
                LoopCounter = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)

                ' The For upper bound is evaluated once on entry. Reusing LoopCounter below as the
                ' zero-based zone index does not change how many zones are read.
                For ItemNumber = 1 To LoopCounter
                    LoopCounter = ItemNumber - 1
                    ' Rows for every zone up to the model's count must exist, or Select(...)(0)
                    ' throws and nothing is saved.
                    rowData = dtblTableData.Select("ZoneNumber = " & ItemNumber.ToString)(0)

                    ' Zone flags are bits of 16-bit words, one bit per zone: zone 5 uses bit 4,
                    ' mask 16. The W16 reads cover two bytes, which is why the zone offsets step
                    ' by two (73, 75, 77 ...).
                    BitIndex = LoopCounter Mod 16
                    ' Each zone starts a fresh SET list. Its statement ends with a string value
                    ' and is not trimmed.
                    SQLStatement = "UPDATE " & strTableName & " SET "

                    ''look for the device type - track back from the most recently used sensor (which turns on its type flag when programmed
                    ''this is the only way to see which sensor was last set for a zone we can test.
                    Dim ZoneMask As Integer = 2 ^ BitIndex
                    ' TempValue must be reset before each scan, because it is only assigned when a
                    ' bit is found. Without the reset, a zone with no bit set would inherit the
                    ' previous zone's value.
                    TempValue = 0
                    ' Nine words from offset 45 (bytes 45-62) are scanned. The highest-numbered
                    ' word with this zone's bit set gives a value of 0 to 8. If no word has the
                    ' bit, or only the first does, the value is 0.
                    For UserOffsetPosition = 0 To 8
                        ' For example, zone 3 has mask 4. If words 1 and 5 (bytes 47-48 and 55-56)
                        ' both have that bit set, the later word wins and TempValue is 5.
                        If (getBigEndianValue16(bytPanelData, 45 + (UserOffsetPosition * 2)) And ZoneMask) > 0 Then TempValue = UserOffsetPosition
                    Next

                    'ZoneVibrationSensitivityValue
                    SQLStatement &= sqlEncode.getNewSQLByteV("ZoneVibrationSensitivityValue", TempValue, 1216 + LoopCounter, rowData)

                    'ZoneTwoTrigger
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneTwoTrigger", 63, BitIndex, 1232 + LoopCounter, rowData)

                    'ZoneEntryDelayType
                    TempValue = 0
                    ' The same scan runs over four words from 65 (bytes 65-72) and gives an entry
                    ' delay type of 0 to 3.
                    For UserOffsetPosition = 0 To 3
                        ' Word 2 here is bytes 69-70, so a zone whose bit is set only there gets
                        ' entry delay type 2.
                        If (getBigEndianValue16(bytPanelData, 65 + (UserOffsetPosition * 2)) And ZoneMask) > 0 Then TempValue = UserOffsetPosition
                    Next
                    ' The scan result goes in through getNewSQLByteV, which takes the value itself
                    ' instead of a panel offset. The two-trigger word at 63-64 lies between the
                    ' two scanned ranges.
                    SQLStatement &= sqlEncode.getNewSQLByteV("ZoneEntryDelayType", TempValue, 1248 + LoopCounter, rowData)

                    ' The flag words run 73, 75, 77 and then 93 onward. The Area user groups fill
                    ' bytes 79-92 between them.
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneLockout", 73, BitIndex, 1264 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOperateArea1", 75, BitIndex, 1280 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOperateArea2", 77, BitIndex, 1296 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOperateMonitor", 93, BitIndex, 1312 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOperate24Hours", 95, BitIndex, 1328 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOperateDay", 97, BitIndex, 1344 + LoopCounter, rowData)

                    ' Six output words follow, from 99 to 110. Bytes 111-114 after them hold the
                    ' dialler account numbers.
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputReset", 99, BitIndex, 1360 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputStrobe", 101, BitIndex, 1376 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputSonalert", 103, BitIndex, 1392 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputSiren", 105, BitIndex, 1408 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputAuxilary1", 107, BitIndex, 1424 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneOutputAuxilary2", 109, BitIndex, 1440 + LoopCounter, rowData)

                    ' Index values come in blocks of 16 per flag, one per zone, starting at 1216
                    ' for the vibration value. Report alarm uses 1456-1471, so zone 16 takes 1471.
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportAlarm", 115, BitIndex, 1456 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportRestore", 119, BitIndex, 1472 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportAlarmSMS", 778, BitIndex, 1536 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportRestoreSMS", 782, BitIndex, 1552 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportMultiple", 123, BitIndex, 1488 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportToClient2", 125, BitIndex, 1504 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneReportSupervisory", 132, BitIndex, 1520 + LoopCounter, rowData)

                    ' The expander words are 135-136 and 137-138, just after the supervisory time
                    ' byte at 134 read for tblD8_D16.
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneXpandFollower", 135, BitIndex, 1568 + LoopCounter, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneXpandLatch", 137, BitIndex, 1584 + LoopCounter, rowData)

                    ' Only zones 1 to 8 have this flag. It is held in the single byte 139 rather
                    ' than a word, so bits 0 to 7 cover them.
                    If ItemNumber <= 8 Then
                        ' BitIndex is at most 7 here, since zone 8 is the last zone to reach this
                        ' line. This flag's index block has only eight values, 1616-1623, and
                        ' ZoneType's block starts at 1624.
                        SQLStatement &= sqlEncode.getNewSQLBoolean("ZoneNoMemoryWarning", 139, BitIndex, 1616 + LoopCounter, rowData)
                    End If
                    ' The input enable word is bytes 167-168. Its index block at 1600 comes before
                    ' NoMemoryWarning's 1616, even though it is listed after it.
                    SQLStatement &= sqlEncode.getNewSQLBooleanW16("ZoneInputEnable", 167, BitIndex, 1600 + LoopCounter, rowData)

                    'ZoneType
                    Dim TempShortType As Integer = IIf((getBigEndianValue16(bytPanelData, 434) And ZoneMask) > 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    ' Each zone ID is 2 bytes from offset 234, read as four hex characters. Zone
                    ' 16 reads 264-265, ending just before the user codes at 266.
                    tempString = getHexString(bytPanelData, 234 + (LoopCounter * 2), 4)
                    ' A cleared ID reads FFFF, and both letter cases are tested. The type then
                    ' becomes 0, but the ID is still stored as read.
                    If tempString = "FFFF" OrElse tempString = "ffff" Then TempShortType = 0 ' it would appear if the data is cleared it is filled with fffff
                    ' The type takes index block 1624 and the ID code takes 1640, the last two
                    ' zone blocks.
                    SQLStatement &= sqlEncode.getNewSQLByteV("ZoneType", TempShortType, 1624 + LoopCounter, rowData)

                    ' ZoneIdCode is last and has no trailing separator, so this statement is not
                    ' trimmed. This is the same rule as for UserCode.
                    SQLStatement &= "ZoneIdCode = '" & CheckString(tempString, rowData("ZoneIdCode"), 1640 + LoopCounter) & "'"

                    ' The ZoneNumber condition keeps each statement on its own zone row. Only
                    ' zones up to the model's count get a statement.
                    SQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & ItemNumber.ToString
                    ' Up to 16 zone statements are queued here, one per pass.
                    strSQLList.Add(SQLStatement)
                Next
            Else
                UpdateFailed = True
            End If

            ' The dialler row mixes whole bytes, bit flags, phone or IP strings and hex account
            ' numbers, all in one UPDATE.
            strTableName = "tblD8_D16Dialler"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                rowData = dtblTableData.Rows(0)
                SQLStatement = "UPDATE " & strTableName & " SET "

                ' Bytes 5 and 7 are whole values. Byte 6 between them holds two SMS flags that are
                ' read near the end of this table.
                SQLStatement &= sqlEncode.getNewSQLByte("DiallerZoneRestoral", 5, 501, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("DiallerReportingFormat", 7, 503, rowData)

                ' Byte 8 uses bits 0, 2 and 3, with indices 572, 574 and 575. Bit 1 and index 573
                ' are not passed here.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerDialAlternativeNumber", 8, 0, 572, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableReportingSMS", 8, 2, 574, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerDial4Attempts", 8, 3, 575, rowData)

                ' Byte 9 is fully used, with indices 579-586 in bit order.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportArea1OpenClose", 9, 0, 579, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportArea2OpenClose", 9, 1, 580, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Dialler2secSirenOnKissoff", 9, 2, 581, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("Dialler2secStrobeOnKissoff", 9, 3, 582, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportForcedOpening", 9, 4, 583, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportDelayClosing", 9, 5, 584, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportManualExclude", 9, 6, 585, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportAutoExclude", 9, 7, 586, rowData)

                ' Byte 10 bit 0 takes 563, while bits 1-5 take 587-590 and 592.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerTestCallEnabled", 10, 0, 563, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerReportDelayedMainsFail", 10, 1, 587, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerListenIn", 10, 2, 588, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableSwingerShutdown", 10, 3, 589, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableLineFaultMonitor", 10, 4, 590, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMasterCodeClearsDialAttempts", 10, 5, 592, rowData)


                ' Byte 11 uses all eight bits, with indices 564-571. These fill the gap between
                ' byte 10 bit 0's 563 and byte 8's 572.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteUDload", 11, 0, 564, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableAnswer1stCall", 11, 1, 565, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteArming", 11, 2, 566, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteDisarming", 11, 3, 567, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteOutputControl", 11, 4, 568, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteStatusReporting", 11, 5, 569, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteEventReporting", 11, 6, 570, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerEnableRemoteCallBack", 11, 7, 571, rowData)

                ' From version 110 the three dialler numbers go through the phone-or-IP reader,
                ' and the poll interval at byte 31 is stored. Earlier versions leave
                ' DiallerIPPollTimeInterval as stored.
                If CustomerProductDetails.Version >= 110 Then
                    ' Byte 31 follows the keypad options byte at 30. Its index 500 sits next to
                    ' the test call values 498 and 499 further down.
                    SQLStatement &= sqlEncode.getNewSQLByte("DiallerIPPollTimeInterval", 31, 500, rowData)
                    ' Each number sits in a 16-byte slot. The value of the byte just before the
                    ' number (458 for 459) is passed in with it.
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberOrIPAddressString("DiallerPrimaryPhoneNo", 459, bytPanelData(458), 476, rowData)
                    ' The secondary number starts 16 bytes after the primary, at 475, with the
                    ' byte before it at 474.
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberOrIPAddressString("DiallerSecondaryPhoneNo", 475, bytPanelData(474), 477, rowData)
                    ' The test call number starts at 491, with byte 490 before it. On both version
                    ' paths the three numbers take indices 476-478.
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberOrIPAddressString("DiallerTestCallsPhoneNo", 491, bytPanelData(490), 478, rowData)
                Else
                    ' Before version 110 the same columns, offsets and indices go to the
                    ' phone-number-only helper.
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerPrimaryPhoneNo", 459, bytPanelData(458), 476, rowData)
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSecondaryPhoneNo", 475, bytPanelData(474), 477, rowData)
                    SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerTestCallsPhoneNo", 491, bytPanelData(490), 478, rowData)
                End If

                'SMS Reporting

                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber1", 619, bytPanelData(618), 485, rowData)
                ' The ten SMS numbers always use the phone-number helper, whatever the version.
                ' They start 16 bytes apart from 619, so number 10 starts at 763, and the next
                ' byte read after them is the SMS report word at 778.
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber2", 635, bytPanelData(634), 486, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber3", 651, bytPanelData(650), 487, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber4", 667, bytPanelData(666), 488, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber5", 683, bytPanelData(682), 489, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber6", 699, bytPanelData(698), 490, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber7", 715, bytPanelData(714), 491, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber8", 731, bytPanelData(730), 492, rowData)
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber9", 747, bytPanelData(746), 493, rowData)
                ' The SMS number indices run 485-494, one per number in order.
                SQLStatement &= sqlEncode.getNewSQLPhoneNumberString("DiallerSMSPhoneNumber10", 763, bytPanelData(762), 494, rowData)

                'Account Numbers
                SQLStatement &= sqlEncode.getNewSQLHexString("DiallerAccountNumber1", 111, 4, 495, rowData)
                ' Account number 2 starts two bytes after number 1. Both lie before the zone
                ' report words that begin at 115.
                SQLStatement &= sqlEncode.getNewSQLHexString("DiallerAccountNumber2", 113, 4, 496, rowData)

                ' The alarm bits are in bytes 117 and 118 and the restore bits in 121 and 122.
                ' They sit in the gaps between the zone report words at 115 and 119, which take
                ' two bytes each.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmRadioTamper", 117, 0, 512, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmRadioPanic", 117, 1, 513, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmRadioBattery", 117, 2, 514, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmSupervisionFail", 117, 3, 515, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmPanelBattery", 117, 4, 516, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmMainsFail", 117, 5, 517, rowData)
                ' Indices in this group do not follow byte order. Byte 117 takes 512-517 and byte
                ' 118 takes 504-511; on the restore side, byte 121 takes 527-532 and byte 122
                ' takes 519-526.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmDuress", 118, 0, 504, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmMedical", 118, 1, 505, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmPanic", 118, 2, 506, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmFire", 118, 3, 507, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmPanelTamper", 118, 4, 508, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmExitTamper", 118, 5, 509, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmKpadTamper", 118, 6, 510, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscAlarmInstall", 118, 7, 511, rowData)
                ' Bytes 117 and 121 use only bits 0-5. Bytes 118 and 122 use all eight bits.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreRadioTamper", 121, 0, 527, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreRadioPanic", 121, 1, 528, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreRadioBattery", 121, 2, 529, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreSupervisionFail", 121, 3, 530, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestorePanelBattery", 121, 4, 531, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreMainsFail", 121, 5, 532, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreDuress", 122, 0, 519, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreMedical", 122, 1, 520, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestorePanic", 122, 2, 521, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreFire", 122, 3, 522, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestorePanelTamper", 122, 4, 523, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreExitTamper", 122, 5, 524, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreKpadTamper", 122, 6, 525, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerMiscRestoreInstall", 122, 7, 526, rowData)

                'SMS
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmRadioTamper", 780, 0, 541, rowData)
                ' The SMS group at 780-781 and 784-785 copies the layout of 117-118 and 121-122,
                ' with its own indices 533-560. It fills the gaps beside the SMS report words at
                ' 778 and 782.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmRadioPanic", 780, 1, 542, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmRadioBattery", 780, 2, 543, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmSupervisionFail", 780, 3, 544, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmPanelBattery", 780, 4, 545, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmMainsFail", 780, 5, 546, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmDuress", 781, 0, 533, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmMedical", 781, 1, 534, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmPanic", 781, 2, 535, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmFire", 781, 3, 536, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmPanelTamper", 781, 4, 537, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmExitTamper", 781, 5, 538, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmKpadTamper", 781, 6, 539, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscAlarmInstall", 781, 7, 540, rowData)
                ' Byte 784 bits 0-5 take 555-560 and byte 785 takes 547-554, the same split as the
                ' non-SMS restore bytes.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreRadioTamper", 784, 0, 555, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreRadioPanic", 784, 1, 556, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreRadioBattery", 784, 2, 557, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreSupervisionFail", 784, 3, 558, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestorePanelBattery", 784, 4, 559, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreMainsFail", 784, 5, 560, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreDuress", 785, 0, 547, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreMedical", 785, 1, 548, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestorePanic", 785, 2, 549, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreFire", 785, 3, 550, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestorePanelTamper", 785, 4, 551, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreExitTamper", 785, 5, 552, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreKpadTamper", 785, 6, 553, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSMSMiscRestoreInstall", 785, 7, 554, rowData)

                ' Byte 6 bits 0 and 1 take indices 561 and 562, just below byte 10 bit 0's 563.
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSendArea1OpenCloseSMSReports", 6, 0, 561, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("DiallerSendArea2OpenCloseSMSReports", 6, 1, 562, rowData)
                ' Byte 127 is a whole value between the report word at 125-126 and the user 99
                ' code from 129.
                SQLStatement &= sqlEncode.getNewSQLByte("DiallerTestCallInterval", 127, 498, rowData)

                ' Byte 788 lies past the SMS flag bytes. This must stay the last helper call, so
                ' that the trim below removes only its separator.
                SQLStatement &= sqlEncode.getNewSQLByte("DiallerTimeBeforeNextTestCall", 788, 499, rowData)


                'Finalise SQL Statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                ' The WHERE clause goes on after the trim, as in the earlier single-row tables.
                SQLStatement &= " WHERE CustomerID = " & strCustomerID
                strSQLList.Add(SQLStatement)
            Else
                UpdateFailed = True
            End If

            ' Access control is a single row. Its index values start at 0 and run up to 56.
            strTableName = "tblD8_D16AccessControl"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                rowData = dtblTableData.Rows(0)
                SQLStatement = "UPDATE " & strTableName & " SET "

                ' Byte 17 bits 0-3 take indices 0-3, bits 4-6 take 54-56, and bit 7 takes 33.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessUseReaderAddresses", 17, 0, 0, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessArmDoubleRead", 17, 1, 1, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessArmSingleReadPushbutton", 17, 2, 2, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDisarm", 17, 3, 3, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1RequestToExit", 17, 4, 54, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2RequestToExit", 17, 5, 55, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3RequestToExit", 17, 6, 56, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReaderEnableStrobe", 17, 7, 33, rowData)

                ' Byte 18 uses bits 0-4, with indices 4-8. Bits 5-7 are not read.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessLatchOrZoneFollow", 18, 0, 4, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorOutputExpanderZone", 18, 1, 5, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorDOTLTimerToMinutes", 18, 2, 6, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorDOTLTimerToHours", 18, 3, 7, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorFlashKeypad", 18, 4, 8, rowData)

                ' The reader output bytes 19-21 follow one rule: index = 9 + (reader - 1) * 8 +
                ' bit. Reader 2 Aux3 gives 9 + 8 + 2 = 19, and reader 3 Aux8 gives 32.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux1", 19, 0, 9, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux2", 19, 1, 10, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux3", 19, 2, 11, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux4", 19, 3, 12, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux5", 19, 4, 13, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux6", 19, 5, 14, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux7", 19, 6, 15, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader1OutputAux8", 19, 7, 16, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux1", 20, 0, 17, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux2", 20, 1, 18, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux3", 20, 2, 19, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux4", 20, 3, 20, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux5", 20, 4, 21, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux6", 20, 5, 22, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux7", 20, 6, 23, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader2OutputAux8", 20, 7, 24, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux1", 21, 0, 25, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux2", 21, 1, 26, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux3", 21, 2, 27, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux4", 21, 3, 28, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux5", 21, 4, 29, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux6", 21, 5, 30, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux7", 21, 6, 31, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessReader3OutputAux8", 21, 7, 32, rowData)

                ' Each output timer is the byte right after that reader's user enable group: 147,
                ' 155 and 163, with indices 51-53.
                SQLStatement &= sqlEncode.getNewSQLByte("AccessReader1OutputTimer", 147, 51, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("AccessReader2OutputTimer", 155, 52, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("AccessReader3OutputTimer", 163, 53, rowData)

                ' Door zones 9 to 16 exist only on the D16 and live in byte 164, ahead of zones 1
                ' to 8 in byte 165. On other models those columns keep their stored values.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' Zones 9-16 take indices 42-49 from byte 164, bits 0 to 7, and are appended
                    ' to the SET list before zones 1-8.
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone9", 164, 0, 42, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone10", 164, 1, 43, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone11", 164, 2, 44, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone12", 164, 3, 45, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone13", 164, 4, 46, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone14", 164, 5, 47, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone15", 164, 6, 48, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone16", 164, 7, 49, rowData)
                End If
                ' Zones 1-8 take byte 165 and indices 34-41, and are read whatever the model.
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone1", 165, 0, 34, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone2", 165, 1, 35, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone3", 165, 2, 36, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone4", 165, 3, 37, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone5", 165, 4, 38, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone6", 165, 5, 39, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone7", 165, 6, 40, rowData)
                SQLStatement &= sqlEncode.getNewSQLBoolean("AccessDoorZone8", 165, 7, 41, rowData)

                ' Byte 166 uses index 50. This must stay the last helper call in this table, so
                ' that the trim works.
                SQLStatement &= sqlEncode.getNewSQLByte("AccessDoorLeftOpenTime", 166, 50, rowData)

                'Finalise SQL Statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                ' The WHERE clause is added after the trim, limiting the update to this customer.
                SQLStatement &= " WHERE CustomerID = " & strCustomerID
                strSQLList.Add(SQLStatement)
            Else
                UpdateFailed = True
            End If

            ' Auto timers are eight rows, each picked by AutoTimeNumber from one SELECT.
            strTableName = "tblD8_D16AutoTimers"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                ' Every timer from 1 to 8 is decoded on every model. No model check applies here.
                For ItemNumber = 1 To 8
                    ' Each timer has 5 panel bytes from 174 (minutes, hours, days, action flags,
                    ' disarm and aux flags) and 25 indices from 161. Timer 8 uses bytes 209-213
                    ' and indices 336-360.
                    UserOffsetPosition = (ItemNumber - 1) * 25
                    ' Rows for auto timers 1 to 8 must all exist, or Select(...)(0) throws and
                    ' nothing is saved.
                    rowData = dtblTableData.Select("AutoTimeNumber = " & ItemNumber.ToString)(0)
                    ' Each timer statement starts fresh. Only timer 1's statement also carries the
                    ' shared warning minutes from byte 214, just after timer 8's last byte at 213.
                    SQLStatement = "UPDATE " & strTableName & " SET "
                    'Generic warning period
                    If ItemNumber = 1 Then SQLStatement &= sqlEncode.getNewSQLByte("AutoTimeWarningMinutes", 214, 361, rowData)

                    ' For timer 3, the base byte is 174 + 10 = 184: minutes are at 184, hours at
                    ' 185, days at 186, action flags at 187 and the last flags at 188. Its indices
                    ' start at 161 + 50 = 211.
                    SQLStatement &= sqlEncode.getNewSQLByte("AutoTimeMinutes", 174 + ((ItemNumber - 1) * 5), 161 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLByte("AutoTimeHours", 175 + ((ItemNumber - 1) * 5), 162 + UserOffsetPosition, rowData)
                    ' Day bits run from bit 0 for Sunday to bit 6 for Saturday. Bit 7 is not read.
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeSunday", 176 + ((ItemNumber - 1) * 5), 0, 163 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeMonday", 176 + ((ItemNumber - 1) * 5), 1, 164 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeTuesday", 176 + ((ItemNumber - 1) * 5), 2, 165 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeWednesday", 176 + ((ItemNumber - 1) * 5), 3, 166 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeThursday", 176 + ((ItemNumber - 1) * 5), 4, 167 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeFriday", 176 + ((ItemNumber - 1) * 5), 5, 168 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeSaturday", 176 + ((ItemNumber - 1) * 5), 6, 169 + UserOffsetPosition, rowData)

                    ' The fourth timer byte uses all eight bits. Its indices are 170-177 plus the
                    ' timer's offset of 25 per timer.
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeArea1Arm", 177 + ((ItemNumber - 1) * 5), 0, 170 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeArea2Arm", 177 + ((ItemNumber - 1) * 5), 1, 171 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeMonitorArm", 177 + ((ItemNumber - 1) * 5), 2, 172 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeCodeEnable", 177 + ((ItemNumber - 1) * 5), 3, 173 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeCodeDisable", 177 + ((ItemNumber - 1) * 5), 4, 174 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeKeypadBeeps", 177 + ((ItemNumber - 1) * 5), 5, 175 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeResetOutputBeeps", 177 + ((ItemNumber - 1) * 5), 6, 176 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeExtendAutoTime", 177 + ((ItemNumber - 1) * 5), 7, 177 + UserOffsetPosition, rowData)

                    ' The fifth byte uses bits 0-3 with indices 178-181 and bits 4-7 with 182-185,
                    ' plus the offset.
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeArea1Disarm", 178 + ((ItemNumber - 1) * 5), 0, 178 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeArea2Disarm", 178 + ((ItemNumber - 1) * 5), 1, 179 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeMonitorDisarm", 178 + ((ItemNumber - 1) * 5), 2, 180 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeUsesAlternateAux", 178 + ((ItemNumber - 1) * 5), 3, 181 + UserOffsetPosition, rowData)

                    ' Each block of 25 ends at 185 plus the offset, so timer 1 ends at 185 and
                    ' timer 2 starts at 186.
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeAux1Toggle", 178 + ((ItemNumber - 1) * 5), 4, 182 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeAux1Pulse", 178 + ((ItemNumber - 1) * 5), 5, 183 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeAux2Toggle", 178 + ((ItemNumber - 1) * 5), 6, 184 + UserOffsetPosition, rowData)
                    SQLStatement &= sqlEncode.getNewSQLBoolean("AutoTimeAux2Pulse", 178 + ((ItemNumber - 1) * 5), 7, 185 + UserOffsetPosition, rowData)

                    'Finalise SQL Statement
                    SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                    ' Each timer's statement is trimmed like the single-row tables, since it ends
                    ' with a helper fragment.
                    SQLStatement &= " WHERE CustomerID = " & strCustomerID & " AND AutoTimeNumber = " & ItemNumber.ToString
                    ' Each timer's statement is queued, eight in all.
                    strSQLList.Add(SQLStatement)
                Next
            Else
                ' If the timers cannot be read, all eight rows keep their stored values.
                UpdateFailed = True
            End If
            ' The clock is read from bytes 792-796. These are the highest offsets this method
            ' reads.
            strTableName = "tblD8_D16RealTimeClock"
            'Build  base SQL statement to retrieve the data row
            SQLStatement = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtblTableData, SQLStatement) Then
                rowData = dtblTableData.Rows(0)
                SQLStatement = "UPDATE " & strTableName & " SET "

                ' The clock bytes are 792 minute, 793 hour, 794 day, 795 month and 796 year. Only
                ' the year goes through getNewSQLInteger, with 2000 passed ahead of its offset.
                SQLStatement &= sqlEncode.getNewSQLInteger("RTCYear", 2000, 796, 598, rowData)
                ' Clock indices run 594-598 from minute to year. The year is appended first, which
                ' only changes the order of the SET items.
                SQLStatement &= sqlEncode.getNewSQLByte("RTCMinute", 792, 594, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("RTCHour", 793, 595, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("RTCDay", 794, 596, rowData)
                SQLStatement &= sqlEncode.getNewSQLByte("RTCMonth", 795, 597, rowData)


                'Finalise SQL Statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2)
                ' RTCMonth is the last helper call here, so the trim before this line removes its
                ' separator.
                SQLStatement &= " WHERE CustomerID = " & strCustomerID
                ' The clock statement is the last one queued. The whole list then goes to
                ' ExecuteSQLUpdateStatement in one call.
                strSQLList.Add(SQLStatement)
            Else
                ' A failed clock read still lets every statement already queued for the earlier
                ' tables run.
                UpdateFailed = True
            End If

            'Finally execute consolidated sql statement
            If clsDatabase.ExecuteSQLUpdateStatement(strSQLList) = False Then UpdateFailed = True

            ' One message covers both a table that could not be read and a failed execution. The
            ' tables that were read are still saved when another one fails.
            If UpdateFailed Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
        Catch ex As Exception
            ' A missing row, a short buffer or any other exception ends up here. It is shown
            ' as-is, and the collected updates are discarded.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

#End Region


#End Region

End Class
