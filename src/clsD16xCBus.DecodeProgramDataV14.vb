' Decodes a raw panel program buffer for one customer into UPDATE statements for eight
' configuration tables. For each table it first reads the customer's current row or rows, then
' builds an UPDATE. Each column's value comes from a Check helper, which is given the decoded
' buffer value, the row's current value and a per-field number. All statements are queued in one
' list and handed to ExecuteSQLUpdateStatement together only after every table has been processed.
' A table with no record for the customer only sets an error flag, and the remaining tables are
' still decoded and written.
Partial Friend Class clsD16xCBus
    Implements ILorroTix

    ''' <summary>
    ''' Expects bytPanelData to hold at least 575 bytes, since the highest index read is 574 (the
    ''' last real-time clock byte). A shorter buffer raises IndexOutOfRangeException while the
    ''' statements are being built, which the Catch reports before anything is executed. Nothing is
    ''' returned; the outcome is shown only through message boxes, one for a missing record or a
    ''' failed update and one for any exception. Bytes are addressed by absolute offset throughout,
    ''' so moving a field in the buffer layout means changing every literal index and per-field
    ''' number that refers to it.
    ''' </summary>
    Private Sub DecodeProgramDataV14(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        'decode the program buffer into the database
        Dim strSQL As String
        ' The same DataTable object is passed to FillDataTable for every table in turn, so drRow
        ' and the Select calls below always read whatever that call last loaded into it.
        Dim tblData As New DataTable
        Dim drRow As DataRow
        ' i drives both the user loop and the zone loop and is also spliced into column names and
        ' WHERE clauses, while intBit holds the single-bit mask for the current item within its
        ' packed byte.
        Dim i, intBit As Integer
        Dim intZoneTypeTemp As Integer
        Dim bytTemp As Byte
        Dim blnValue As Boolean
        Dim strCBusAddressString As String
        ' Collects every UPDATE in the order it is built: alarm options, auxiliary outputs, 57
        ' user rows, 16 zone rows, dialler, access control, C-Bus and clock.
        Dim strSQLList As New List(Of String)
        Dim strCustomerID As String
        Dim strTableName As String
        ' Stays False unless a table has no record for this customer or the batch update reports
        ' failure; it controls only the final message box and never stops later tables from being
        ' processed.
        Dim blnError As Boolean = False


        ' The customer ID text is concatenated directly into every SELECT and every WHERE clause
        ' below, so all reads and writes are limited to this one customer's rows.
        strCustomerID = CustomerProductDetails.CustomerID.ToString

        ' One Try covers both building and executing. Any exception while decoding a table skips
        ' ExecuteSQLUpdateStatement entirely, so a failure part-way through writes none of the
        ' statements already queued.
        Try
            'Check if the customers record exists in a table
            strTableName = "tblD8_D16"
            ' The SELECT loads the customer's existing row so each column's current value can be
            ' handed to the Check helper alongside the value decoded from the buffer.
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The Boolean from FillDataTable is treated as "the customer's record exists"; a False
            ' result sends control to the Else branch, which only sets blnError.
            If FillDataTable(tblData, strSQL) Then
                ' Only the first returned row is used for single-row tables. CBool, CByte and CInt
                ' on a DBNull column value throw InvalidCastException, which ends up in the Catch.
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                'build the SQL statement to update the database
                strSQL &= "AlarmEntryBeeps = " & CheckBoolean((bytPanelData(0) And 1), CBool(drRow.Item("AlarmEntryBeeps")), 63).ToString & ", "
                ' Bytes 0 to 4 are read one bit per option, with masks 1, 2, 4 through 128
                ' selecting bits 0 to 7. For example, if byte 0 is 6 (binary 110),
                ' AlarmKeyswitchMonitorDisarm and AlarmKeyswitchArmDisarm get nonzero masks and
                ' AlarmEntryBeeps gets 0.
                strSQL &= "AlarmKeyswitchMonitorDisarm = " & CheckBoolean((bytPanelData(0) And 2), CBool(drRow.Item("AlarmKeyswitchMonitorDisarm")), 64).ToString & ", "
                strSQL &= "AlarmKeyswitchArmDisarm = " & CheckBoolean((bytPanelData(0) And 4), CBool(drRow.Item("AlarmKeyswitchArmDisarm")), 65).ToString & ", "
                strSQL &= "AlarmTamperLockout = " & CheckBoolean((bytPanelData(0) And 8), CBool(drRow.Item("AlarmTamperLockout")), 66).ToString & ", "
                strSQL &= "AlarmDuressReset = " & CheckBoolean((bytPanelData(0) And 16), CBool(drRow.Item("AlarmDuressReset")), 67).ToString & ", "
                strSQL &= "AlarmAutoExclude = " & CheckBoolean((bytPanelData(0) And 32), CBool(drRow.Item("AlarmAutoExclude")), 68).ToString & ", "
                strSQL &= "AlarmDisableDisplay = " & CheckBoolean((bytPanelData(0) And 64), CBool(drRow.Item("AlarmDisableDisplay")), 69).ToString & ", "
                strSQL &= "AlarmSetExitWait = " & CheckBoolean((bytPanelData(0) And 128), CBool(drRow.Item("AlarmSetExitWait")), 70).ToString & ", "
                ' Byte 1 packs the tamper output options into its low four bits and the panic
                ' output options into its high four bits, in the same Reset, Strobe, Sonalert,
                ' Siren order.
                strSQL &= "AlarmTamperReset = " & CheckBoolean((bytPanelData(1) And 1), CBool(drRow.Item("AlarmTamperReset")), 123).ToString & ", "
                strSQL &= "AlarmTamperStrobe = " & CheckBoolean((bytPanelData(1) And 2), CBool(drRow.Item("AlarmTamperStrobe")), 124).ToString & ", "
                strSQL &= "AlarmTamperSonalert = " & CheckBoolean((bytPanelData(1) And 4), CBool(drRow.Item("AlarmTamperSonalert")), 125).ToString & ", "
                strSQL &= "AlarmTamperSiren = " & CheckBoolean((bytPanelData(1) And 8), CBool(drRow.Item("AlarmTamperSiren")), 126).ToString & ", "
                strSQL &= "AlarmPanicReset = " & CheckBoolean((bytPanelData(1) And 16), CBool(drRow.Item("AlarmPanicReset")), 127).ToString & ", "
                strSQL &= "AlarmPanicStrobe = " & CheckBoolean((bytPanelData(1) And 32), CBool(drRow.Item("AlarmPanicStrobe")), 128).ToString & ", "
                strSQL &= "AlarmPanicSonalert = " & CheckBoolean((bytPanelData(1) And 64), CBool(drRow.Item("AlarmPanicSonalert")), 129).ToString & ", "
                strSQL &= "AlarmPanicSiren = " & CheckBoolean((bytPanelData(1) And 128), CBool(drRow.Item("AlarmPanicSiren")), 130).ToString & ", "
                ' Byte 2 holds the keypad shortcut enables in bits 0 to 5, and bits 6 and 7 carry
                ' two unrelated options.
                strSQL &= "AlarmShortcutViewMemory = " & CheckBoolean((bytPanelData(2) And 1), CBool(drRow.Item("AlarmShortcutViewMemory")), 71).ToString & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckBoolean((bytPanelData(2) And 2), CBool(drRow.Item("AlarmShortcutZoneExclude")), 72).ToString & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckBoolean((bytPanelData(2) And 4), CBool(drRow.Item("AlarmShortcutMonitor")), 73).ToString & ", "
                strSQL &= "AlarmShortcutPanic = " & CheckBoolean((bytPanelData(2) And 8), CBool(drRow.Item("AlarmShortcutPanic")), 74).ToString & ", "
                strSQL &= "AlarmShortcutArea1Arm = " & CheckBoolean((bytPanelData(2) And 16), CBool(drRow.Item("AlarmShortcutArea1Arm")), 75).ToString & ", "
                strSQL &= "AlarmShortcutArea2Arm = " & CheckBoolean((bytPanelData(2) And 32), CBool(drRow.Item("AlarmShortcutArea2Arm")), 76).ToString & ", "
                strSQL &= "AlarmSirenAutoExclude = " & CheckBoolean((bytPanelData(2) And 64), CBool(drRow.Item("AlarmSirenAutoExclude")), 79).ToString & ", "
                strSQL &= "AlarmExitDelayFactor = " & CheckBoolean((bytPanelData(2) And 128), CBool(drRow.Item("AlarmExitDelayFactor")), 81).ToString & ", "
                ' Byte 3 repeats the Reset, Strobe, Sonalert, Siren pattern, monitor outputs in
                ' the low nibble and day outputs in the high nibble.
                strSQL &= "AlarmMonitorReset = " & CheckBoolean((bytPanelData(3) And 1), CBool(drRow.Item("AlarmMonitorReset")), 115).ToString & ", "
                strSQL &= "AlarmMonitorStrobe = " & CheckBoolean((bytPanelData(3) And 2), CBool(drRow.Item("AlarmMonitorStrobe")), 116).ToString & ", "
                strSQL &= "AlarmMonitorSonalert = " & CheckBoolean((bytPanelData(3) And 4), CBool(drRow.Item("AlarmMonitorSonalert")), 117).ToString & ", "
                strSQL &= "AlarmMonitorSiren = " & CheckBoolean((bytPanelData(3) And 8), CBool(drRow.Item("AlarmMonitorSiren")), 118).ToString & ", "
                strSQL &= "AlarmDayReset = " & CheckBoolean((bytPanelData(3) And 16), CBool(drRow.Item("AlarmDayReset")), 119).ToString & ", "
                strSQL &= "AlarmDayStrobe = " & CheckBoolean((bytPanelData(3) And 32), CBool(drRow.Item("AlarmDayStrobe")), 120).ToString & ", "
                strSQL &= "AlarmDaySonalert = " & CheckBoolean((bytPanelData(3) And 64), CBool(drRow.Item("AlarmDaySonalert")), 121).ToString & ", "
                strSQL &= "AlarmDaySiren = " & CheckBoolean((bytPanelData(3) And 128), CBool(drRow.Item("AlarmDaySiren")), 122).ToString & ", "
                ' Byte 4 mixes timing, chirp and keypad options, and its top two bits hold the
                ' fire and medical shortcut enables, which belong with the shortcuts in byte 2.
                strSQL &= "AlarmMonitor2Second = " & CheckBoolean((bytPanelData(4) And 1), CBool(drRow.Item("AlarmMonitor2Second")), 82).ToString & ", "
                strSQL &= "AlarmDay2Second = " & CheckBoolean((bytPanelData(4) And 2), CBool(drRow.Item("AlarmDay2Second")), 83).ToString & ", "
                strSQL &= "AlarmPreMonitor = " & CheckBoolean((bytPanelData(4) And 4), CBool(drRow.Item("AlarmPreMonitor")), 84).ToString & ", "
                strSQL &= "AlarmArmDisarmChirp = " & CheckBoolean((bytPanelData(4) And 8), CBool(drRow.Item("AlarmArmDisarmChirp")), 85).ToString & ", "
                strSQL &= "Alarm50Hz = " & CheckBoolean((bytPanelData(4) And 16), CBool(drRow.Item("Alarm50Hz")), 86).ToString & ", "
                strSQL &= "AlarmDoubleKeyPanic = " & CheckBoolean((bytPanelData(4) And 32), CBool(drRow.Item("AlarmDoubleKeyPanic")), 87).ToString & ", "
                strSQL &= "AlarmShortcutFire = " & CheckBoolean((bytPanelData(4) And 64), CBool(drRow.Item("AlarmShortcutFire")), 77).ToString & ", "
                strSQL &= "AlarmShortcutMedical = " & CheckBoolean((bytPanelData(4) And 128), CBool(drRow.Item("AlarmShortcutMedical")), 78).ToString & ", "
                ' Decoding skips from byte 4 to byte 12 here because bytes 5 to 11 carry dialler
                ' options that are decoded later for the dialler table.
                strSQL &= "AlarmSupervisionReset = " & CheckBoolean((bytPanelData(12) And 1), CBool(drRow.Item("AlarmSupervisionReset")), 131).ToString & ", "
                strSQL &= "AlarmSupervisionStrobe = " & CheckBoolean((bytPanelData(12) And 2), CBool(drRow.Item("AlarmSupervisionStrobe")), 132).ToString & ", "
                strSQL &= "AlarmSupervisionSonalert = " & CheckBoolean((bytPanelData(12) And 4), CBool(drRow.Item("AlarmSupervisionSonalert")), 133).ToString & ", "
                strSQL &= "AlarmSupervisionSiren = " & CheckBoolean((bytPanelData(12) And 8), CBool(drRow.Item("AlarmSupervisionSiren")), 134).ToString & ", "
                strSQL &= "AlarmSupervisionWiredZoneInputs = " & CheckBoolean((bytPanelData(12) And 16), CBool(drRow.Item("AlarmSupervisionWiredZoneInputs")), 135).ToString & ", "
                ' Mask 192 keeps bits 6 and 7 without shifting them down, so the stored rate is
                ' always one of 0, 64, 128 or 192. For example, byte 12 = 197 (binary 11000101)
                ' gives 192.
                strSQL &= "AlarmSupervisoryRate = " & CheckByte(((bytPanelData(12) And 192)), CByte(drRow.Item("AlarmSupervisoryRate")), 62).ToString & ", "
                ' Bytes 13 and 14 are read only at the masks listed. Bits that are not read leave
                ' no trace in this table.
                strSQL &= "AlarmZoneSplit = " & CheckBoolean((bytPanelData(13) And 1), CBool(drRow.Item("AlarmZoneSplit")), 88).ToString & ", "
                strSQL &= "Alarm3k3Resistor = " & CheckBoolean((bytPanelData(13) And 2), CBool(drRow.Item("Alarm3k3Resistor")), 90).ToString & ", "
                strSQL &= "AlarmRadioBitCheck = " & CheckBoolean((bytPanelData(13) And 4), CBool(drRow.Item("AlarmRadioBitCheck")), 92).ToString & ", "
                strSQL &= "AlarmArmUnsealWarning = " & CheckBoolean((bytPanelData(13) And 16), CBool(drRow.Item("AlarmArmUnsealWarning")), 94).ToString & ", "
                strSQL &= "Alarm24HourZoneFireSiren = " & CheckBoolean((bytPanelData(13) And 32), CBool(drRow.Item("Alarm24HourZoneFireSiren")), 95).ToString & ", "
                strSQL &= "AlarmQuietChirps = " & CheckBoolean((bytPanelData(13) And 128), CBool(drRow.Item("AlarmQuietChirps")), 98).ToString & ", "
                strSQL &= "AlarmPulseArea1Output = " & CheckBoolean((bytPanelData(14) And 1), CBool(drRow.Item("AlarmPulseArea1Output")), 99).ToString & ", "
                strSQL &= "AlarmPulseArea2Output = " & CheckBoolean((bytPanelData(14) And 2), CBool(drRow.Item("AlarmPulseArea2Output")), 101).ToString & ", "
                strSQL &= "AlarmQuietMonitorSiren = " & CheckBoolean((bytPanelData(14) And 4), CBool(drRow.Item("AlarmQuietMonitorSiren")), 102).ToString & ", "
                strSQL &= "AlarmArm6Beeps = " & CheckBoolean((bytPanelData(14) And 8), CBool(drRow.Item("AlarmArm6Beeps")), 103).ToString & ", "
                strSQL &= "AlarmRadioKeyMonitor = " & CheckBoolean((bytPanelData(14) And 16), CBool(drRow.Item("AlarmRadioKeyMonitor")), 104).ToString & ", "
                strSQL &= "AlarmDisableMainsFail = " & CheckBoolean((bytPanelData(14) And 32), CBool(drRow.Item("AlarmDisableMainsFail")), 89).ToString & ", "
                ' Only the low four bits of byte 15 are read, for the output expansion, alternate
                ' format and Xpander options.
                strSQL &= "AlarmOutputExpansion = " & CheckBoolean((bytPanelData(15) And 1), CBool(drRow.Item("AlarmOutputExpansion")), 108).ToString & ", "
                strSQL &= "AlarmAlternateFormat = " & CheckBoolean((bytPanelData(15) And 2), CBool(drRow.Item("AlarmAlternateFormat")), 109).ToString & ", "
                strSQL &= "AlarmDayXpander = " & CheckBoolean((bytPanelData(15) And 4), CBool(drRow.Item("AlarmDayXpander")), 110).ToString & ", "
                strSQL &= "AlarmExcludeXpander = " & CheckBoolean((bytPanelData(15) And 8), CBool(drRow.Item("AlarmExcludeXpander")), 111).ToString & ", "
                ' All eight bits of byte 16 are used, mostly for keyswitch behaviour.
                strSQL &= "AlarmKeyswitchLatched = " & CheckBoolean((bytPanelData(16) And 1), CBool(drRow.Item("AlarmKeyswitchLatched")), 136).ToString & ", "
                strSQL &= "AlarmMonitorArmChirps = " & CheckBoolean((bytPanelData(16) And 2), CBool(drRow.Item("AlarmMonitorArmChirps")), 137).ToString & ", "
                strSQL &= "AlarmMonitor4ButtonKey = " & CheckBoolean((bytPanelData(16) And 4), CBool(drRow.Item("AlarmMonitor4ButtonKey")), 138).ToString & ", "
                strSQL &= "AlarmKeyswitchDisarmOnly = " & CheckBoolean((bytPanelData(16) And 8), CBool(drRow.Item("AlarmKeyswitchDisarmOnly")), 139).ToString & ", "
                strSQL &= "AlarmKeyswitchArmOnly = " & CheckBoolean((bytPanelData(16) And 16), CBool(drRow.Item("AlarmKeyswitchArmOnly")), 140).ToString & ", "
                strSQL &= "AlarmSmartBeep = " & CheckBoolean((bytPanelData(16) And 32), CBool(drRow.Item("AlarmSmartBeep")), 141).ToString & ", "
                strSQL &= "AlarmSlowEntryTimer1 = " & CheckBoolean((bytPanelData(16) And 64), CBool(drRow.Item("AlarmSlowEntryTimer1")), 142).ToString & ", "
                strSQL &= "AlarmKeyswitchArea2DisarmAllowed = " & CheckBoolean((bytPanelData(16) And 128), CBool(drRow.Item("AlarmKeyswitchArea2DisarmAllowed")), 143).ToString & ", "
                ' Bytes 40 to 43 are whole-byte values rather than bit flags, so each one passes 0
                ' to 255 straight to the Check helper.
                strSQL &= "AlarmEntryDelayTime1 = " & CheckByte(bytPanelData(40), CByte(drRow.Item("AlarmEntryDelayTime1")), 57).ToString & ", "
                ' This is the only alarm field that goes through CheckInteger and CInt instead of
                ' the Byte helpers, so its column value is read as an Integer.
                strSQL &= "AlarmEntryDelayTime2 = " & CheckInteger(bytPanelData(41), CInt(drRow.Item("AlarmEntryDelayTime2")), 58).ToString & ", "
                strSQL &= "AlarmAreaExitDelay = " & CheckByte(bytPanelData(42), CByte(drRow.Item("AlarmAreaExitDelay")), 59).ToString & ", "
                strSQL &= "AlarmResetTime = " & CheckByte(bytPanelData(43), CByte(drRow.Item("AlarmResetTime")), 60).ToString & ", "
                ' Byte 213 sits between zone report bytes 212 and 214. The last SET item has no
                ' trailing comma, so any new column must be added before it or a comma must be
                ' added here.
                strSQL &= "AlarmSupervisoryTime = " & CheckByte(bytPanelData(213), CByte(drRow.Item("AlarmSupervisoryTime")), 61).ToString
                ' The WHERE clause is appended to the finished SET list, so the statement updates
                ' only this customer's row in the table.
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If
            'Check if the customers record exists in a table
            strTableName = "tblD8_D16AuxilaryOutputs"
            ' The auxiliary outputs table is loaded into the same tblData, which replaces the
            ' alarm table as the source of drRow.
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(tblData, strSQL) Then
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                ' Bytes 22 to 25 hold the trigger flags for auxiliary outputs 1 to 4, one byte per
                ' output. Only the bits listed here are decoded for each output.
                strSQL &= "Aux1ZoneAlarm = " & CheckBoolean((bytPanelData(22) And 1), CBool(drRow.Item("Aux1ZoneAlarm")), 363).ToString & ", "
                strSQL &= "Aux1Supervision = " & CheckBoolean((bytPanelData(22) And 2), CBool(drRow.Item("Aux1Supervision")), 364).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonToggle = " & CheckBoolean((bytPanelData(22) And 4), CBool(drRow.Item("Aux1RadioPanicButtonToggle")), 365).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonPulse = " & CheckBoolean((bytPanelData(22) And 8), CBool(drRow.Item("Aux1RadioPanicButtonPulse")), 366).ToString & ", "
                strSQL &= "Aux1RemoteControl = " & CheckBoolean((bytPanelData(22) And 32), CBool(drRow.Item("Aux1RemoteControl")), 368).ToString & ", "
                strSQL &= "Aux1DoorOpenTooLong = " & CheckBoolean((bytPanelData(22) And 64), CBool(drRow.Item("Aux1DoorOpenTooLong")), 369).ToString & ", "
                strSQL &= "Aux1Reader = " & CheckBoolean((bytPanelData(22) And 128), CBool(drRow.Item("Aux1Reader")), 370).ToString & ", "
                strSQL &= "Aux2ZoneAlarm = " & CheckBoolean((bytPanelData(23) And 1), CBool(drRow.Item("Aux2ZoneAlarm")), 371).ToString & ", "
                strSQL &= "Aux2Supervision = " & CheckBoolean((bytPanelData(23) And 2), CBool(drRow.Item("Aux2Supervision")), 372).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonToggle = " & CheckBoolean((bytPanelData(23) And 4), CBool(drRow.Item("Aux2RadioAuxButtonToggle")), 373).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonPulse = " & CheckBoolean((bytPanelData(23) And 8), CBool(drRow.Item("Aux2RadioAuxButtonPulse")), 374).ToString & ", "
                strSQL &= "Aux2TelephoneLineFail = " & CheckBoolean((bytPanelData(23) And 16), CBool(drRow.Item("Aux2TelephoneLineFail")), 375).ToString & ", "
                strSQL &= "Aux2RemoteControl = " & CheckBoolean((bytPanelData(23) And 32), CBool(drRow.Item("Aux2RemoteControl")), 376).ToString & ", "
                strSQL &= "Aux2DoorOpenTooLong = " & CheckBoolean((bytPanelData(23) And 64), CBool(drRow.Item("Aux2DoorOpenTooLong")), 377).ToString & ", "
                strSQL &= "Aux2Reader = " & CheckBoolean((bytPanelData(23) And 128), CBool(drRow.Item("Aux2Reader")), 378).ToString & ", "
                ' Outputs 3 and 4 use bit 0 for arming areas 1 and 2, and they add a pulse variant
                ' of remote control at bit 6.
                strSQL &= "Aux3ArmArea1 = " & CheckBoolean((bytPanelData(24) And 1), CBool(drRow.Item("Aux3ArmArea1")), 379).ToString & ", "
                strSQL &= "Aux3RemoteControl = " & CheckBoolean((bytPanelData(24) And 32), CBool(drRow.Item("Aux3RemoteControl")), 385).ToString & ", "
                strSQL &= "Aux3RemoteControlPulse = " & CheckBoolean((bytPanelData(24) And 64), CBool(drRow.Item("Aux3RemoteControlPulse")), 386).ToString & ", "
                strSQL &= "Aux3Reader = " & CheckBoolean((bytPanelData(24) And 128), CBool(drRow.Item("Aux3Reader")), 387).ToString & ", "
                strSQL &= "Aux4ArmArea2 = " & CheckBoolean((bytPanelData(25) And 1), CBool(drRow.Item("Aux4ArmArea2")), 388).ToString & ", "
                strSQL &= "Aux4ExtensionSonalert = " & CheckBoolean((bytPanelData(25) And 2), CBool(drRow.Item("Aux4ExtensionSonalert")), 390).ToString & ", "
                strSQL &= "Aux4DiallerReportFail = " & CheckBoolean((bytPanelData(25) And 16), CBool(drRow.Item("Aux4DiallerReportFail")), 393).ToString & ", "
                strSQL &= "Aux4RemoteControl = " & CheckBoolean((bytPanelData(25) And 32), CBool(drRow.Item("Aux4RemoteControl")), 394).ToString & ", "
                strSQL &= "Aux4RemoteControlPulse = " & CheckBoolean((bytPanelData(25) And 64), CBool(drRow.Item("Aux4RemoteControlPulse")), 395).ToString & ", "
                ' This is the last SET item for the auxiliary table and has no trailing comma.
                strSQL &= "Aux4Reader = " & CheckBoolean((bytPanelData(25) And 128), CBool(drRow.Item("Aux4Reader")), 396).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If


            'Check if the customers record exists in a table
            strTableName = "tblD8_D16Users"
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The loop runs i from 1 to 56, then the guard inside changes i from 57 to 99 so the
            ' next pass handles the master code user, and Next then moves i to 100 and ends. The
            ' table is therefore expected to hold rows with UserNumber 1 to 56 and 99, giving 57
            ' UPDATE statements.
            If FillDataTable(tblData, strSQL) Then
                'process each of the users
                For i = 1 To 99
                    'limit to 56 users, then the master code user
                    If i > 56 Then i = 99
                    ' Select returns matching rows as an array, and index 0 throws if the customer
                    ' has no row with this UserNumber. The Catch then reports the error and none
                    ' of the queued statements run.
                    drRow = tblData.Select("UserNumber = " & i.ToString)(0)
                    'build the SQL statement to update the database
                    strSQL = "UPDATE " & strTableName & " SET "
                    'build the SQL statement to update the database
                    intBit = 2 ^ ((i - 1) And 7)
                    ' Users 1 to 56 have per-user flags and a code whose format depends on those
                    ' flags, while user 99 only has a code.
                    If i <= 56 Then
                        '0 = DTMF, 1 = ID, 2 = DTMF & ID
                        Dim intUserType As Integer = 0
                        ' Each reader enable list is 56 bits packed into 7 bytes: reader 1 in 219
                        ' to 225, reader 2 in 227 to 233 and reader 3 in 235 to 241. Byte 226, 234
                        ' or 242 after each list holds that reader's output timer. Assigning the
                        ' masked Integer to a Boolean makes any nonzero bit True.
                        blnValue = (bytPanelData(219 + (i - 1) \ 8) And intBit)
                        ' Any reader enable sets the user type to 2, and that value decides below
                        ' whether the user's code is decoded as BCD or hex.
                        If blnValue Then intUserType = 2
                        ' The per-field number passed to the Check helper is a base plus i - 1, so
                        ' users 1 to 56 of this field take consecutive numbers from 992 to 1047.
                        ' The next field's base, 1048, begins right after them.
                        strSQL &= "UserReader1Enable = " & CheckBoolean(blnValue, CBool(drRow.Item("UserReader1Enable")), 992 + i - 1).ToString & ", "

                        blnValue = (bytPanelData(227 + (i - 1) \ 8) And intBit)
                        If blnValue Then intUserType = 2
                        strSQL &= "UserReader2Enable = " & CheckBoolean(blnValue, CBool(drRow.Item("UserReader2Enable")), 1048 + i - 1).ToString & ", "

                        blnValue = (bytPanelData(235 + (i - 1) \ 8) And intBit)
                        If blnValue Then intUserType = 2
                        strSQL &= "UserReader3Enable = " & CheckBoolean(blnValue, CBool(drRow.Item("UserReader3Enable")), 1104 + i - 1).ToString & ", "

                        ' The radio key bits sit in bytes 33 to 39. Because this check runs after
                        ' the reader checks, a set radio key bit leaves the user type at 1 even
                        ' when a reader bit has already set it to 2.
                        blnValue = (bytPanelData(33 + (i - 1) \ 8) And intBit)
                        If blnValue Then intUserType = 1
                        strSQL &= "UserRadioKey = " & CheckBoolean(blnValue, CBool(drRow.Item("UserRadioKey")), 936 + i - 1).ToString & ", "

                        ' Area membership bits are packed the same way: area 1 in bytes 78 to 84
                        ' and area 2 in bytes 85 to 91.
                        strSQL &= "UserArea1 = " & CheckBoolean(bytPanelData(78 + (i - 1) \ 8) And intBit, CBool(drRow.Item("UserArea1")), 712 + i - 1).ToString & ", "
                        strSQL &= "UserArea2 = " & CheckBoolean(bytPanelData(85 + (i - 1) \ 8) And intBit, CBool(drRow.Item("UserArea2")), 768 + i - 1).ToString & ", "

                        ' Arm-only bits use bytes 451 to 457 and code-only-arm bits use bytes 459
                        ' to 465, with the same 7-byte layout of 56 user bits.
                        strSQL &= "UserArmOnly = " & CheckBoolean(bytPanelData(451 + (i - 1) \ 8) And intBit, CBool(drRow.Item("UserArmOnly")), 824 + i - 1).ToString & ", "
                        strSQL &= "UserCodeOnlyArm = " & CheckBoolean(bytPanelData(459 + (i - 1) \ 8) And intBit, CBool(drRow.Item("UserCodeOnlyArm")), 880 + i - 1).ToString & ", "
                        Dim strCode As String
                        ' Each user's code occupies a 3-byte slot starting at 281, so user 1
                        ' starts at 281, user 2 at 284 and user 56 at 446, ending at 448. A type
                        ' of 0 (no reader or radio bit) decodes the slot as BCD, and any other
                        ' type decodes the same bytes as hex.
                        If intUserType = 0 Then
                            'bcd value
                            strCode = getBCDString(bytPanelData, 281 + ((i - 1) * 3), 6)
                        Else
                            'hex value
                            strCode = getHexString(bytPanelData, 281 + ((i - 1) * 3), 6)
                        End If
                        ' The code is written as a quoted string literal in the SQL, while the
                        ' flag columns above are written unquoted.
                        strSQL &= "UserCode = '" & CheckString(strCode, CStr(drRow.Item("UserCode")), 599 + i - 1) & "'"
                    Else
                        'Master user code
                        strSQL &= "UserCode = '" & CheckString(getBCDString(bytPanelData, 208, 6), CStr(drRow.Item("UserCode")), 655) & "'"

                    End If
                    ' UserNumber is part of the WHERE clause, so each statement changes one user
                    ' row. For the master code the clause names UserNumber 99.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & i.ToString
                    'add to the list
                    strSQLList.Add(strSQL)
                Next

            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If

            'Check if the customers record exists in a table
            strTableName = "tblD8_D16Zones"
            ' The zone table must hold rows with ZoneNumber 1 to 16 for this customer, one UPDATE
            ' per zone.
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(tblData, strSQL) Then
                'process each of the 16 zones
                For i = 1 To 16
                    ' A missing zone row makes the index throw, as with users. The bit mask
                    ' repeats every 8 zones, so zone 1 and zone 9 both use mask 1 and zone 8 and
                    ' zone 16 both use mask 128.
                    drRow = tblData.Select("ZoneNumber = " & i.ToString)(0)
                    'build the SQL statement to update the database
                    strSQL = "UPDATE " & strTableName & " SET "
                    'build the SQL statement to update the database
                    intBit = 2 ^ ((i - 1) And 7)
                    'zone data for 1 to 8
                    If i <= 8 Then

                        ' Zones 1 to 8 read the odd byte of each byte pair and zones 9 to 16 read
                        ' the even byte just before it. Sensitivity is a one-hot list across bytes
                        ' 45 to 61 (step 2). Each later check overwrites earlier ones, so the
                        ' highest set bit wins, and no set bit leaves 0. For example, zone 3 (mask
                        ' 4) with that bit set in bytes 47 and 53 gets 4.
                        bytTemp = 0
                        If (bytPanelData(45) And intBit) > 0 Then bytTemp = 0
                        If (bytPanelData(47) And intBit) > 0 Then bytTemp = 1
                        If (bytPanelData(49) And intBit) > 0 Then bytTemp = 2
                        If (bytPanelData(51) And intBit) > 0 Then bytTemp = 3
                        If (bytPanelData(53) And intBit) > 0 Then bytTemp = 4
                        If (bytPanelData(55) And intBit) > 0 Then bytTemp = 5
                        If (bytPanelData(57) And intBit) > 0 Then bytTemp = 6
                        If (bytPanelData(59) And intBit) > 0 Then bytTemp = 7
                        If (bytPanelData(61) And intBit) > 0 Then bytTemp = 8
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckByte(bytTemp, CByte(drRow.Item("ZoneVibrationSensitivityValue")), 1216 + i - 1).ToString & ", "
                        ' Each bit-flag zone option takes one byte per zone bank, and this zone's
                        ' mask selects its bit within that byte.
                        strSQL &= "ZoneTwoTrigger = " & CheckBoolean((bytPanelData(63) And intBit), CBool(drRow.Item("ZoneTwoTrigger")), 1232 + i - 1).ToString & ", "

                        ' Entry delay type uses the same last-match rule over bytes 65, 67, 69 and
                        ' 71, so its value is always 0 to 3.
                        bytTemp = 0
                        If (bytPanelData(65) And intBit) > 0 Then bytTemp = 0
                        If (bytPanelData(67) And intBit) > 0 Then bytTemp = 1
                        If (bytPanelData(69) And intBit) > 0 Then bytTemp = 2
                        If (bytPanelData(71) And intBit) > 0 Then bytTemp = 3

                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytTemp, CByte(drRow.Item("ZoneEntryDelayType")), 1248 + i - 1).ToString & ", "
                        strSQL &= "ZoneLockout = " & CheckBoolean((bytPanelData(73) And intBit), CBool(drRow.Item("ZoneLockout")), 1264 + i - 1).ToString & ", "

                        ' Operating-area options skip from byte 77 to 93 because bytes 78 to 91
                        ' hold the user area bits decoded above.
                        strSQL &= "ZoneOperateArea1 = " & CheckBoolean((bytPanelData(75) And intBit), CBool(drRow.Item("ZoneOperateArea1")), 1280 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckBoolean((bytPanelData(77) And intBit), CBool(drRow.Item("ZoneOperateArea2")), 1296 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean((bytPanelData(93) And intBit), CBool(drRow.Item("ZoneOperateMonitor")), 1312 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean((bytPanelData(95) And intBit), CBool(drRow.Item("ZoneOperate24Hours")), 1328 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean((bytPanelData(97) And intBit), CBool(drRow.Item("ZoneOperateDay")), 1344 + i - 1).ToString & ", "
                        ' Output options follow in consecutive odd bytes 99 to 109, one option per
                        ' byte.
                        strSQL &= "ZoneOutputReset = " & CheckBoolean((bytPanelData(99) And intBit), CBool(drRow.Item("ZoneOutputReset")), 1360 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckBoolean((bytPanelData(101) And intBit), CBool(drRow.Item("ZoneOutputStrobe")), 1376 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckBoolean((bytPanelData(103) And intBit), CBool(drRow.Item("ZoneOutputSonalert")), 1392 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckBoolean((bytPanelData(105) And intBit), CBool(drRow.Item("ZoneOutputSiren")), 1408 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckBoolean((bytPanelData(107) And intBit), CBool(drRow.Item("ZoneOutputAuxilary1")), 1424 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckBoolean((bytPanelData(109) And intBit), CBool(drRow.Item("ZoneOutputAuxilary2")), 1440 + i - 1).ToString & ", "
                        ' Report options are read from bytes 195, 199, 203 and 205, between the
                        ' account numbers at 190 to 193 and the dialler options at 196, 197, 200
                        ' and 201.
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean((bytPanelData(195) And intBit), CBool(drRow.Item("ZoneReportAlarm")), 1456 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean((bytPanelData(199) And intBit), CBool(drRow.Item("ZoneReportRestore")), 1472 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean((bytPanelData(203) And intBit), CBool(drRow.Item("ZoneReportMultiple")), 1488 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckBoolean((bytPanelData(205) And intBit), CBool(drRow.Item("ZoneReportToClient2")), 1504 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckBoolean((bytPanelData(212) And intBit), CBool(drRow.Item("ZoneReportSupervisory")), 1520 + i - 1).ToString & ", "
                        strSQL &= "ZoneXpandFollower = " & CheckBoolean((bytPanelData(215) And intBit), CBool(drRow.Item("ZoneXpandFollower")), 1568 + i - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckBoolean((bytPanelData(217) And intBit), CBool(drRow.Item("ZoneXpandLatch")), 1584 + i - 1).ToString & ", "
                        ' ZoneNoMemoryWarning is set only in this branch for zones 1 to 8; the
                        ' statements for zones 9 to 16 do not include that column.
                        strSQL &= "ZoneNoMemoryWarning = " & CheckBoolean((bytPanelData(218) And intBit), CBool(drRow.Item("ZoneNoMemoryWarning")), 1616 + i - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckBoolean((bytPanelData(247) And intBit), CBool(drRow.Item("ZoneInputEnable")), 1600 + i - 1).ToString & ", "
                        ' A set bit in byte 450 selects RadioReedSwitch for the zone, otherwise
                        ' RadioPIR. The result may still be cleared below if the zone's ID code is
                        ' unprogrammed.
                        intZoneTypeTemp = IIf((bytPanelData(450) And intBit) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    Else
                        ' Zones 9 to 16 mirror the branch above one byte lower at each position:
                        ' sensitivity in bytes 44 to 60, entry delay type in 64 to 70, and so on.
                        bytTemp = 0
                        If (bytPanelData(44) And intBit) > 0 Then bytTemp = 0
                        If (bytPanelData(46) And intBit) > 0 Then bytTemp = 1
                        If (bytPanelData(48) And intBit) > 0 Then bytTemp = 2
                        If (bytPanelData(50) And intBit) > 0 Then bytTemp = 3
                        If (bytPanelData(52) And intBit) > 0 Then bytTemp = 4
                        If (bytPanelData(54) And intBit) > 0 Then bytTemp = 5
                        If (bytPanelData(56) And intBit) > 0 Then bytTemp = 6
                        If (bytPanelData(58) And intBit) > 0 Then bytTemp = 7
                        If (bytPanelData(60) And intBit) > 0 Then bytTemp = 8
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckByte(bytTemp, CByte(drRow.Item("ZoneVibrationSensitivityValue")), 1216 + i - 1).ToString & ", "
                        strSQL &= "ZoneTwoTrigger = " & CheckBoolean((bytPanelData(62) And intBit), CBool(drRow.Item("ZoneTwoTrigger")), 1232 + i - 1).ToString & ", "

                        bytTemp = 0
                        If (bytPanelData(64) And intBit) > 0 Then bytTemp = 0
                        If (bytPanelData(66) And intBit) > 0 Then bytTemp = 1
                        If (bytPanelData(68) And intBit) > 0 Then bytTemp = 2
                        If (bytPanelData(70) And intBit) > 0 Then bytTemp = 3
                        strSQL &= "ZoneEntryDelayType = " & CheckByte(bytTemp, CByte(drRow.Item("ZoneEntryDelayType")), 1248 + i - 1).ToString & ", "
                        strSQL &= "ZoneLockout = " & CheckBoolean((bytPanelData(72) And intBit), CBool(drRow.Item("ZoneLockout")), 1264 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckBoolean((bytPanelData(74) And intBit), CBool(drRow.Item("ZoneOperateArea1")), 1280 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckBoolean((bytPanelData(76) And intBit), CBool(drRow.Item("ZoneOperateArea2")), 1296 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckBoolean((bytPanelData(92) And intBit), CBool(drRow.Item("ZoneOperateMonitor")), 1312 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckBoolean((bytPanelData(94) And intBit), CBool(drRow.Item("ZoneOperate24Hours")), 1328 + i - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckBoolean((bytPanelData(96) And intBit), CBool(drRow.Item("ZoneOperateDay")), 1344 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckBoolean((bytPanelData(98) And intBit), CBool(drRow.Item("ZoneOutputReset")), 1360 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckBoolean((bytPanelData(100) And intBit), CBool(drRow.Item("ZoneOutputStrobe")), 1376 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckBoolean((bytPanelData(102) And intBit), CBool(drRow.Item("ZoneOutputSonalert")), 1392 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckBoolean((bytPanelData(104) And intBit), CBool(drRow.Item("ZoneOutputSiren")), 1408 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckBoolean((bytPanelData(106) And intBit), CBool(drRow.Item("ZoneOutputAuxilary1")), 1424 + i - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckBoolean((bytPanelData(108) And intBit), CBool(drRow.Item("ZoneOutputAuxilary2")), 1440 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportAlarm = " & CheckBoolean((bytPanelData(194) And intBit), CBool(drRow.Item("ZoneReportAlarm")), 1456 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckBoolean((bytPanelData(198) And intBit), CBool(drRow.Item("ZoneReportRestore")), 1472 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckBoolean((bytPanelData(202) And intBit), CBool(drRow.Item("ZoneReportMultiple")), 1488 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckBoolean((bytPanelData(204) And intBit), CBool(drRow.Item("ZoneReportToClient2")), 1504 + i - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckBoolean((bytPanelData(211) And intBit), CBool(drRow.Item("ZoneReportSupervisory")), 1520 + i - 1).ToString & ", "
                        strSQL &= "ZoneXpandFollower = " & CheckBoolean((bytPanelData(214) And intBit), CBool(drRow.Item("ZoneXpandFollower")), 1568 + i - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckBoolean((bytPanelData(216) And intBit), CBool(drRow.Item("ZoneXpandLatch")), 1584 + i - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckBoolean((bytPanelData(246) And intBit), CBool(drRow.Item("ZoneInputEnable")), 1600 + i - 1).ToString & ", "
                        ' Zones 9 to 16 take their radio type from byte 449 instead of 450.
                        intZoneTypeTemp = IIf((bytPanelData(449) And intBit) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    End If
                    'ID Code - an unprogrammed ID code clears the zone type
                    Dim strIDCode As String = getHexString(bytPanelData, 249 + ((i - 1) * 2), 4)
                    ' Each zone's ID code is a 2-byte slot starting at 249, so zone 1 reads bytes
                    ' 249 and 250 and zone 16 reads 279 and 280, rendered as 4 hex characters.
                    ' Both upper and lower case are compared so the check does not depend on the
                    ' case getHexString returns.
                    If strIDCode = "FFFF" Or strIDCode = "ffff" Then
                        intZoneTypeTemp = 0
                    End If
                    ' CByte narrows the zone type (a ZoneTypes value, or 0) before it goes to the
                    ' Check helper.
                    strSQL &= "ZoneType = " & CheckByte(CByte(intZoneTypeTemp), CByte(drRow.Item("ZoneType")), 1624 + i - 1).ToString & ", "
                    ' The ID code is stored as returned, including an FFFF code that has just
                    ' cleared the zone type.
                    strSQL &= "ZoneIdCode = '" & CheckString(strIDCode, CStr(drRow.Item("ZoneIdCode")), 1640 + i - 1) & "'"

                    ' ZoneNumber in the WHERE clause limits each statement to one zone row.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & i.ToString
                    'add to the list
                    strSQLList.Add(strSQL)
                Next

            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If

            'Check if the customers record exists in a table
            strTableName = "tblD8_D16Dialler"
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The dialler record is a single row per customer, like the alarm options table.
            If FillDataTable(tblData, strSQL) Then
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                ' Bytes 5, 6 and 7 are whole-byte settings, and bytes 8 to 11 that follow are bit
                ' flags.
                strSQL &= "DiallerZoneRestoral = " & CheckByte(bytPanelData(5), CByte(drRow.Item("DiallerZoneRestoral")), 501).ToString & ", "
                strSQL &= "DiallerDiallingMethod = " & CheckByte(bytPanelData(6), CByte(drRow.Item("DiallerDiallingMethod")), 502).ToString & ", "
                strSQL &= "DiallerReportingFormat = " & CheckByte(bytPanelData(7), CByte(drRow.Item("DiallerReportingFormat")), 503).ToString & ", "
                ' Byte 8 is read only at masks 1, 2 and 8, and bits that are not read have no
                ' column here.
                strSQL &= "DiallerDialAlternativeNumber = " & CheckBoolean((bytPanelData(8) And 1), CBool(drRow.Item("DiallerDialAlternativeNumber")), 572).ToString & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckBoolean((bytPanelData(8) And 2), CBool(drRow.Item("DiallerDialWithDialTone")), 573).ToString & ", "
                strSQL &= "DiallerDial4Attempts = " & CheckBoolean((bytPanelData(8) And 8), CBool(drRow.Item("DiallerDial4Attempts")), 575).ToString & ", "


                ' Byte 9 holds area open/close reporting, kiss-off indications and exclusion or
                ' forced-open reporting, one bit each.
                strSQL &= "DiallerReportArea1OpenClose = " & CheckBoolean((bytPanelData(9) And 1), CBool(drRow.Item("DiallerReportArea1OpenClose")), 579).ToString & ", "
                strSQL &= "DiallerReportArea2OpenClose = " & CheckBoolean((bytPanelData(9) And 2), CBool(drRow.Item("DiallerReportArea2OpenClose")), 580).ToString & ", "
                strSQL &= "Dialler2secSirenOnKissoff = " & CheckBoolean((bytPanelData(9) And 4), CBool(drRow.Item("Dialler2secSirenOnKissoff")), 581).ToString & ", "
                strSQL &= "Dialler2secStrobeOnKissoff = " & CheckBoolean((bytPanelData(9) And 8), CBool(drRow.Item("Dialler2secStrobeOnKissoff")), 582).ToString & ", "
                strSQL &= "DiallerReportForcedOpening = " & CheckBoolean((bytPanelData(9) And 16), CBool(drRow.Item("DiallerReportForcedOpening")), 583).ToString & ", "
                strSQL &= "DiallerReportDelayClosing = " & CheckBoolean((bytPanelData(9) And 32), CBool(drRow.Item("DiallerReportDelayClosing")), 584).ToString & ", "
                strSQL &= "DiallerReportManualExclude = " & CheckBoolean((bytPanelData(9) And 64), CBool(drRow.Item("DiallerReportManualExclude")), 585).ToString & ", "
                strSQL &= "DiallerReportAutoExclude = " & CheckBoolean((bytPanelData(9) And 128), CBool(drRow.Item("DiallerReportAutoExclude")), 586).ToString & ", "

                ' Byte 10 is read at masks 1, 2, 4, 8, 16 and 64.
                strSQL &= "DiallerTestCallEnabled = " & CheckBoolean((bytPanelData(10) And 1), CBool(drRow.Item("DiallerTestCallEnabled")), 563).ToString & ", "
                strSQL &= "DiallerReportDelayedMainsFail = " & CheckBoolean((bytPanelData(10) And 2), CBool(drRow.Item("DiallerReportDelayedMainsFail")), 587).ToString & ", "
                strSQL &= "DiallerListenIn = " & CheckBoolean((bytPanelData(10) And 4), CBool(drRow.Item("DiallerListenIn")), 588).ToString & ", "
                strSQL &= "DiallerEnableSwingerShutdown = " & CheckBoolean((bytPanelData(10) And 8), CBool(drRow.Item("DiallerEnableSwingerShutdown")), 589).ToString & ", "
                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckBoolean((bytPanelData(10) And 16), CBool(drRow.Item("DiallerEnableLineFaultMonitor")), 590).ToString & ", "
                strSQL &= "DiallerTestReportClock = " & CheckBoolean((bytPanelData(10) And 64), CBool(drRow.Item("DiallerTestReportClock")), 593).ToString & ", "

                ' Byte 11 holds the remote access permissions, read at every mask except 64.
                strSQL &= "DiallerEnableRemoteUDload = " & CheckBoolean((bytPanelData(11) And 1), CBool(drRow.Item("DiallerEnableRemoteUDload")), 564).ToString & ", "
                strSQL &= "DiallerEnableAnswer1stCall = " & CheckBoolean((bytPanelData(11) And 2), CBool(drRow.Item("DiallerEnableAnswer1stCall")), 565).ToString & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckBoolean((bytPanelData(11) And 4), CBool(drRow.Item("DiallerEnableRemoteArming")), 566).ToString & ", "
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckBoolean((bytPanelData(11) And 8), CBool(drRow.Item("DiallerEnableRemoteDisarming")), 567).ToString & ", "
                strSQL &= "DiallerEnableRemoteOutputControl = " & CheckBoolean((bytPanelData(11) And 16), CBool(drRow.Item("DiallerEnableRemoteOutputControl")), 568).ToString & ", "
                strSQL &= "DiallerEnableRemoteStatusReporting = " & CheckBoolean((bytPanelData(11) And 32), CBool(drRow.Item("DiallerEnableRemoteStatusReporting")), 569).ToString & ", "
                strSQL &= "DiallerEnableRemoteCallBack = " & CheckBoolean((bytPanelData(11) And 128), CBool(drRow.Item("DiallerEnableRemoteCallBack")), 571).ToString & ", "
                'phone numbers
                strSQL &= "DiallerPrimaryPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 111, bytPanelData(110)), CStr(drRow.Item("DiallerPrimaryPhoneNo")), 472) & "', "
                ' Each phone number occupies a 16-byte block whose first byte is passed as
                ' getPhoneNoString's third argument and whose digits start one byte later:
                ' 110/111, 126/127, 142/143, 158/159 and 174/175. Moving one number's block means
                ' changing both offsets.
                strSQL &= "DiallerSecondaryPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 127, bytPanelData(126)), CStr(drRow.Item("DiallerSecondaryPhoneNo")), 473) & "', "
                strSQL &= "DiallerTestCallsPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 143, bytPanelData(142)), CStr(drRow.Item("DiallerTestCallsPhoneNo")), 474) & "', "
                strSQL &= "DiallerCallBackPhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 159, bytPanelData(158)), CStr(drRow.Item("DiallerCallBackPhoneNo")), 475) & "', "
                strSQL &= "DiallerFollowMePhoneNo = '" & CheckString(getPhoneNoString(bytPanelData, 175, bytPanelData(174)), CStr(drRow.Item("DiallerFollowMePhoneNo")), 471) & "', "

                ' The two account numbers are 2-byte values at 190 and 192, each rendered as 4 hex
                ' characters.
                strSQL &= "DiallerAccountNumber1 = '" & CheckString(getHexString(bytPanelData, 190, 4), CStr(drRow.Item("DiallerAccountNumber1")), 495) & "', "
                strSQL &= "DiallerAccountNumber2 = '" & CheckString(getHexString(bytPanelData, 192, 4), CStr(drRow.Item("DiallerAccountNumber2")), 496) & "', "

                ' Byte 196 holds the miscellaneous alarm report flags in bits 0 to 6, and byte 197
                ' holds eight more in bits 0 to 7.
                strSQL &= "DiallerMiscAlarmRadioTamper = " & CheckBoolean((bytPanelData(196) And 1), CBool(drRow.Item("DiallerMiscAlarmRadioTamper")), 512).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioPanic = " & CheckBoolean((bytPanelData(196) And 2), CBool(drRow.Item("DiallerMiscAlarmRadioPanic")), 513).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioBattery = " & CheckBoolean((bytPanelData(196) And 4), CBool(drRow.Item("DiallerMiscAlarmRadioBattery")), 514).ToString & ", "
                strSQL &= "DiallerMiscAlarmSupervisionFail = " & CheckBoolean((bytPanelData(196) And 8), CBool(drRow.Item("DiallerMiscAlarmSupervisionFail")), 515).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelBattery = " & CheckBoolean((bytPanelData(196) And 16), CBool(drRow.Item("DiallerMiscAlarmPanelBattery")), 516).ToString & ", "
                strSQL &= "DiallerMiscAlarmMainsFail = " & CheckBoolean((bytPanelData(196) And 32), CBool(drRow.Item("DiallerMiscAlarmMainsFail")), 517).ToString & ", "
                strSQL &= "DiallerMiscAlarmCBusFail = " & CheckBoolean((bytPanelData(196) And 64), CBool(drRow.Item("DiallerMiscAlarmCBusFail")), 518).ToString & ", "
                strSQL &= "DiallerMiscAlarmDuress = " & CheckBoolean((bytPanelData(197) And 1), CBool(drRow.Item("DiallerMiscAlarmDuress")), 504).ToString & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckBoolean((bytPanelData(197) And 2), CBool(drRow.Item("DiallerMiscAlarmMedical")), 505).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckBoolean((bytPanelData(197) And 4), CBool(drRow.Item("DiallerMiscAlarmPanic")), 506).ToString & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckBoolean((bytPanelData(197) And 8), CBool(drRow.Item("DiallerMiscAlarmFire")), 507).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckBoolean((bytPanelData(197) And 16), CBool(drRow.Item("DiallerMiscAlarmPanelTamper")), 508).ToString & ", "
                strSQL &= "DiallerMiscAlarmExitTamper = " & CheckBoolean((bytPanelData(197) And 32), CBool(drRow.Item("DiallerMiscAlarmExitTamper")), 509).ToString & ", "
                strSQL &= "DiallerMiscAlarmKpadTamper = " & CheckBoolean((bytPanelData(197) And 64), CBool(drRow.Item("DiallerMiscAlarmKpadTamper")), 510).ToString & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckBoolean((bytPanelData(197) And 128), CBool(drRow.Item("DiallerMiscAlarmInstall")), 511).ToString & ", "

                ' Byte 200 holds restore flags matching the low six alarm flags from byte 196, and
                ' byte 201 mirrors byte 197 bit for bit.
                strSQL &= "DiallerMiscRestoreRadioTamper = " & CheckBoolean((bytPanelData(200) And 1), CBool(drRow.Item("DiallerMiscRestoreRadioTamper")), 527).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioPanic = " & CheckBoolean((bytPanelData(200) And 2), CBool(drRow.Item("DiallerMiscRestoreRadioPanic")), 528).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioBattery = " & CheckBoolean((bytPanelData(200) And 4), CBool(drRow.Item("DiallerMiscRestoreRadioBattery")), 529).ToString & ", "
                strSQL &= "DiallerMiscRestoreSupervisionFail = " & CheckBoolean((bytPanelData(200) And 8), CBool(drRow.Item("DiallerMiscRestoreSupervisionFail")), 530).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelBattery = " & CheckBoolean((bytPanelData(200) And 16), CBool(drRow.Item("DiallerMiscRestorePanelBattery")), 531).ToString & ", "
                strSQL &= "DiallerMiscRestoreMainsFail = " & CheckBoolean((bytPanelData(200) And 32), CBool(drRow.Item("DiallerMiscRestoreMainsFail")), 532).ToString & ", "

                strSQL &= "DiallerMiscRestoreDuress = " & CheckBoolean((bytPanelData(201) And 1), CBool(drRow.Item("DiallerMiscRestoreDuress")), 519).ToString & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckBoolean((bytPanelData(201) And 2), CBool(drRow.Item("DiallerMiscRestoreMedical")), 520).ToString & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckBoolean((bytPanelData(201) And 4), CBool(drRow.Item("DiallerMiscRestorePanic")), 521).ToString & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckBoolean((bytPanelData(201) And 8), CBool(drRow.Item("DiallerMiscRestoreFire")), 522).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckBoolean((bytPanelData(201) And 16), CBool(drRow.Item("DiallerMiscRestorePanelTamper")), 523).ToString & ", "
                strSQL &= "DiallerMiscRestoreExitTamper = " & CheckBoolean((bytPanelData(201) And 32), CBool(drRow.Item("DiallerMiscRestoreExitTamper")), 524).ToString & ", "
                strSQL &= "DiallerMiscRestoreKpadTamper = " & CheckBoolean((bytPanelData(201) And 64), CBool(drRow.Item("DiallerMiscRestoreKpadTamper")), 525).ToString & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckBoolean((bytPanelData(201) And 128), CBool(drRow.Item("DiallerMiscRestoreInstall")), 526).ToString & ", "

                ' Bytes 206 and 207 sit just before the master code at 208 and are whole-byte
                ' counts passed straight through.
                strSQL &= "DiallerTestCallInterval = " & CheckByte(bytPanelData(206), CByte(drRow.Item("DiallerTestCallInterval")), 498).ToString & ", "
                strSQL &= "DiallerRequiredRings = " & CheckByte(bytPanelData(207), CByte(drRow.Item("DiallerRequiredRings")), 497).ToString & ", "
                ' This final dialler item has no trailing comma, and byte 569 sits just before the
                ' clock bytes at 570.
                strSQL &= "DiallerTimeBeforeNextTestCall = " & CheckByte(bytPanelData(569), CByte(drRow.Item("DiallerTimeBeforeNextTestCall")), 499).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID

                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If


            'Check if the customers record exists in a table
            strTableName = "tblD8_D16AccessControl"
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The access control record is also one row per customer.
            If FillDataTable(tblData, strSQL) Then
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                ' Byte 17 holds reader arming modes, the request-to-exit flags for readers 1 to 3
                ' and the strobe option.
                strSQL &= "AccessUseReaderAddresses = " & CheckBoolean((bytPanelData(17) And 1), CBool(drRow.Item("AccessUseReaderAddresses")), 0).ToString & ", "
                strSQL &= "AccessArmDoubleRead = " & CheckBoolean((bytPanelData(17) And 2), CBool(drRow.Item("AccessArmDoubleRead")), 1).ToString & ", "
                strSQL &= "AccessArmSingleReadPushbutton = " & CheckBoolean((bytPanelData(17) And 4), CBool(drRow.Item("AccessArmSingleReadPushbutton")), 2).ToString & ", "
                strSQL &= "AccessDisarm = " & CheckBoolean((bytPanelData(17) And 8), CBool(drRow.Item("AccessDisarm")), 3).ToString & ", "
                strSQL &= "AccessReader1RequestToExit = " & CheckBoolean((bytPanelData(17) And 16), CBool(drRow.Item("AccessReader1RequestToExit")), 54).ToString & ", "
                strSQL &= "AccessReader2RequestToExit = " & CheckBoolean((bytPanelData(17) And 32), CBool(drRow.Item("AccessReader2RequestToExit")), 55).ToString & ", "
                strSQL &= "AccessReader3RequestToExit = " & CheckBoolean((bytPanelData(17) And 64), CBool(drRow.Item("AccessReader3RequestToExit")), 56).ToString & ", "
                strSQL &= "AccessReaderEnableStrobe = " & CheckBoolean((bytPanelData(17) And 128), CBool(drRow.Item("AccessReaderEnableStrobe")), 33).ToString & ", "
                ' Byte 18 is read only at masks 1, 2 and 16.
                strSQL &= "AccessLatchOrZoneFollow = " & CheckBoolean((bytPanelData(18) And 1), CBool(drRow.Item("AccessLatchOrZoneFollow")), 4).ToString & ", "
                strSQL &= "AccessDoorOutputExpanderZone = " & CheckBoolean((bytPanelData(18) And 2), CBool(drRow.Item("AccessDoorOutputExpanderZone")), 5).ToString & ", "
                strSQL &= "AccessDoorFlashKeypad = " & CheckBoolean((bytPanelData(18) And 16), CBool(drRow.Item("AccessDoorFlashKeypad")), 8).ToString & ", "
                ' Bytes 19, 20 and 21 give readers 1, 2 and 3 a byte each, and the low four bits
                ' select auxiliary outputs 1 to 4.
                strSQL &= "AccessReader1OutputAux1 = " & CheckBoolean((bytPanelData(19) And 1), CBool(drRow.Item("AccessReader1OutputAux1")), 9).ToString & ", "
                strSQL &= "AccessReader1OutputAux2 = " & CheckBoolean((bytPanelData(19) And 2), CBool(drRow.Item("AccessReader1OutputAux2")), 10).ToString & ", "
                strSQL &= "AccessReader1OutputAux3 = " & CheckBoolean((bytPanelData(19) And 4), CBool(drRow.Item("AccessReader1OutputAux3")), 11).ToString & ", "
                strSQL &= "AccessReader1OutputAux4 = " & CheckBoolean((bytPanelData(19) And 8), CBool(drRow.Item("AccessReader1OutputAux4")), 12).ToString & ", "
                strSQL &= "AccessReader2OutputAux1 = " & CheckBoolean((bytPanelData(20) And 1), CBool(drRow.Item("AccessReader2OutputAux1")), 17).ToString & ", "
                strSQL &= "AccessReader2OutputAux2 = " & CheckBoolean((bytPanelData(20) And 2), CBool(drRow.Item("AccessReader2OutputAux2")), 18).ToString & ", "
                strSQL &= "AccessReader2OutputAux3 = " & CheckBoolean((bytPanelData(20) And 4), CBool(drRow.Item("AccessReader2OutputAux3")), 19).ToString & ", "
                strSQL &= "AccessReader2OutputAux4 = " & CheckBoolean((bytPanelData(20) And 8), CBool(drRow.Item("AccessReader2OutputAux4")), 20).ToString & ", "
                strSQL &= "AccessReader3OutputAux1 = " & CheckBoolean((bytPanelData(21) And 1), CBool(drRow.Item("AccessReader3OutputAux1")), 25).ToString & ", "
                strSQL &= "AccessReader3OutputAux2 = " & CheckBoolean((bytPanelData(21) And 2), CBool(drRow.Item("AccessReader3OutputAux2")), 26).ToString & ", "
                strSQL &= "AccessReader3OutputAux3 = " & CheckBoolean((bytPanelData(21) And 4), CBool(drRow.Item("AccessReader3OutputAux3")), 27).ToString & ", "
                strSQL &= "AccessReader3OutputAux4 = " & CheckBoolean((bytPanelData(21) And 8), CBool(drRow.Item("AccessReader3OutputAux4")), 28).ToString & ", "
                ' Each reader's output timer is the byte just after that reader's 7-byte enable
                ' list (226, 234 and 242), so these offsets change together with the list layout
                ' above.
                strSQL &= "AccessReader1OutputTimer = " & CheckByte(bytPanelData(226), CByte(drRow.Item("AccessReader1OutputTimer")), 51).ToString & ", "
                strSQL &= "AccessReader2OutputTimer = " & CheckByte(bytPanelData(234), CByte(drRow.Item("AccessReader2OutputTimer")), 52).ToString & ", "
                strSQL &= "AccessReader3OutputTimer = " & CheckByte(bytPanelData(242), CByte(drRow.Item("AccessReader3OutputTimer")), 53).ToString & ", "
                ' Door zone flags are split with the higher zones first: byte 243 covers zones 9
                ' to 16 and byte 244 covers zones 1 to 8, with bit 0 being the lowest zone of each
                ' group.
                strSQL &= "AccessDoorZone9 = " & CheckBoolean((bytPanelData(243) And 1), CBool(drRow.Item("AccessDoorZone9")), 42).ToString & ", "
                strSQL &= "AccessDoorZone10 = " & CheckBoolean((bytPanelData(243) And 2), CBool(drRow.Item("AccessDoorZone10")), 43).ToString & ", "
                strSQL &= "AccessDoorZone11 = " & CheckBoolean((bytPanelData(243) And 4), CBool(drRow.Item("AccessDoorZone11")), 44).ToString & ", "
                strSQL &= "AccessDoorZone12 = " & CheckBoolean((bytPanelData(243) And 8), CBool(drRow.Item("AccessDoorZone12")), 45).ToString & ", "
                strSQL &= "AccessDoorZone13 = " & CheckBoolean((bytPanelData(243) And 16), CBool(drRow.Item("AccessDoorZone13")), 46).ToString & ", "
                strSQL &= "AccessDoorZone14 = " & CheckBoolean((bytPanelData(243) And 32), CBool(drRow.Item("AccessDoorZone14")), 47).ToString & ", "
                strSQL &= "AccessDoorZone15 = " & CheckBoolean((bytPanelData(243) And 64), CBool(drRow.Item("AccessDoorZone15")), 48).ToString & ", "
                strSQL &= "AccessDoorZone16 = " & CheckBoolean((bytPanelData(243) And 128), CBool(drRow.Item("AccessDoorZone16")), 49).ToString & ", "
                strSQL &= "AccessDoorZone1 = " & CheckBoolean((bytPanelData(244) And 1), CBool(drRow.Item("AccessDoorZone1")), 34).ToString & ", "
                strSQL &= "AccessDoorZone2 = " & CheckBoolean((bytPanelData(244) And 2), CBool(drRow.Item("AccessDoorZone2")), 35).ToString & ", "
                strSQL &= "AccessDoorZone3 = " & CheckBoolean((bytPanelData(244) And 4), CBool(drRow.Item("AccessDoorZone3")), 36).ToString & ", "
                strSQL &= "AccessDoorZone4 = " & CheckBoolean((bytPanelData(244) And 8), CBool(drRow.Item("AccessDoorZone4")), 37).ToString & ", "
                strSQL &= "AccessDoorZone5 = " & CheckBoolean((bytPanelData(244) And 16), CBool(drRow.Item("AccessDoorZone5")), 38).ToString & ", "
                strSQL &= "AccessDoorZone6 = " & CheckBoolean((bytPanelData(244) And 32), CBool(drRow.Item("AccessDoorZone6")), 39).ToString & ", "
                strSQL &= "AccessDoorZone7 = " & CheckBoolean((bytPanelData(244) And 64), CBool(drRow.Item("AccessDoorZone7")), 40).ToString & ", "
                strSQL &= "AccessDoorZone8 = " & CheckBoolean((bytPanelData(244) And 128), CBool(drRow.Item("AccessDoorZone8")), 41).ToString & ", "
                ' Byte 245, the door-open time, is a whole-byte value and is the last item with no
                ' trailing comma.
                strSQL &= "AccessDoorLeftOpenTime = " & CheckByte(bytPanelData(245), CByte(drRow.Item("AccessDoorLeftOpenTime")), 50).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID

                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If


            'Check if the customers record exists in a table
            strTableName = "tblD16CBus"
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The C-Bus table is one row per customer with sixteen numbered output control
            ' columns.
            If FillDataTable(tblData, strSQL) Then
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                'build the SQL statement to update the database
                'CBusOutputControl1 to CBusOutputControl16
                For i = 1 To 16
                    ' Each C-Bus output control address is a 6-byte slot starting at 467, so
                    ' output 1 reads from 467 and output 16 from 557, ending at 562. It is decoded
                    ' as BCD with a length argument of 11.
                    strCBusAddressString = getBCDString(bytPanelData, 467 + ((i - 1) * 6), 11)
                    If strCBusAddressString.Length > 1 Then
                        ' CInt parses the first two characters, so "00" gives 0 and the whole
                        ' address is blanked. A string of one character or less is left as it is.
                        ' If those two characters are not numeric, CInt throws and the Catch
                        ' reports it.
                        If CInt(strCBusAddressString.Substring(0, 2)) = 0 Then
                            'if one use, all are not used
                            strCBusAddressString = ""
                        End If
                    End If
                    ' Both the column name and the drRow lookup are built from i, so the table
                    ' must have columns CBusOutputControl1 to CBusOutputControl16. Their per-field
                    ' numbers run from 450 to 465.
                    strSQL &= "CBusOutputControl" & i.ToString & " = '" & CheckString(strCBusAddressString, CStr(drRow.Item("CBusOutputControl" & i.ToString)), 450 + i - 1) & "', "
                Next
                ' Bytes 563 to 567 follow the last address slot and are single-byte addresses.
                ' Their per-field numbers, 466 to 470, continue from the output controls.
                strSQL &= "CBusARMApplicationAddress = " & CheckByte(bytPanelData(563), CByte(drRow.Item("CBusARMApplicationAddress")), 466).ToString & ", "
                strSQL &= "CBusARMArea1GroupAddress = " & CheckByte(bytPanelData(564), CByte(drRow.Item("CBusARMArea1GroupAddress")), 467).ToString & ", "
                strSQL &= "CBusARMArea2GroupAddress = " & CheckByte(bytPanelData(565), CByte(drRow.Item("CBusARMArea2GroupAddress")), 468).ToString & ", "
                strSQL &= "CBusARMAreas1_2GroupAddress = " & CheckByte(bytPanelData(566), CByte(drRow.Item("CBusARMAreas1_2GroupAddress")), 469).ToString & ", "
                strSQL &= "CBusMONITOR_ARMGroupAddress = " & CheckByte(bytPanelData(567), CByte(drRow.Item("CBusMONITOR_ARMGroupAddress")), 470).ToString & ", "
                ' The enable flag comes from bit 0 of byte 26, apart from the other C-Bus bytes.
                ' It is the last item and has no trailing comma.
                strSQL &= "CBusEnable = " & CheckBoolean((bytPanelData(26) And 1), CBool(drRow.Item("CBusEnable")), 449).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID

                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If

            'Check if the customers record exists in a table
            strTableName = "tblD8_D16RealTimeClock"
            strSQL = "SELECT * from " & strTableName & " WHERE CustomerID = " & strCustomerID
            ' The clock fields come from the five bytes after the dialler timer, 570 to 574, in
            ' minute, hour, day, month, year order.
            If FillDataTable(tblData, strSQL) Then
                drRow = tblData.Rows(0)
                'build the SQL statement to update the database
                strSQL = "UPDATE " & strTableName & " SET "
                ' Minute, hour, day and month are passed as raw byte values, with no conversion
                ' applied.
                strSQL &= "RTCMinute = " & CheckByte(bytPanelData(570), CByte(drRow.Item("RTCMinute")), 594).ToString & ", "
                strSQL &= "RTCHour = " & CheckByte(bytPanelData(571), CByte(drRow.Item("RTCHour")), 595).ToString & ", "
                strSQL &= "RTCDay = " & CheckByte(bytPanelData(572), CByte(drRow.Item("RTCDay")), 596).ToString & ", "
                strSQL &= "RTCMonth = " & CheckByte(bytPanelData(573), CByte(drRow.Item("RTCMonth")), 597).ToString & ", "
                ' The year byte is an offset from 2000, and adding the Integer literal makes the
                ' sum an Integer, which is why it goes through CheckInteger and CInt instead of
                ' the Byte helpers.
                strSQL &= "RTCYear = " & CheckInteger(bytPanelData(574) + 2000, CInt(drRow.Item("RTCYear")), 598).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID

                'add to the list
                strSQLList.Add(strSQL)
            Else
                'set the flag because the customers record was missing from the table
                blnError = True
            End If


            'Update the database
            If Not ExecuteSQLUpdateStatement(strSQLList) Then
                ' A failed batch update sets the same flag as a missing record, so the one message
                ' below does not tell the two cases apart.
                blnError = True
            End If

            ' The failure message appears once, after the whole list has been handed to the
            ' update, even when only one table's record was missing and the others were written.
            If blnError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch ex As Exception
            ' Any exception during decoding or execution shows only its message text in this box,
            ' and the method then returns normally without rethrowing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

End Class
