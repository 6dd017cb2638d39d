Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' Decodes one uploaded settings block into UPDATE statements for the general alarm, auxiliary
    ''' output, user, zone, dialler, access-control and clock tables. Nothing is executed until
    ''' every table has been read. Each field passes the decoded panel value and the stored column
    ''' value to a Check call, and the value that call returns is what gets written. bytPanelData
    ''' must reach at least index 472. A shorter array throws IndexOutOfRangeException, the Catch
    ''' reports it, and nothing is written.
    ''' </summary>
    Private Sub DecodeProgramDataV55(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)

        ' strSQL does two jobs in every table. It first holds the SELECT text passed to
        ' FillDataTable. It is then overwritten with "UPDATE <table> SET " and grown one clause at
        ' a time. Each table starts by assigning a fresh string, so nothing from the previous
        ' table's statement carries over.
        Dim strSQL As String
        ' One DataTable instance is passed to all six FillDataTable calls. dt.Rows(0) and the
        ' dt.Select lookups below read whatever the most recent call left in it, so every read of
        ' dt must stay after the FillDataTable call for its own table.
        Dim dt As New DataTable
        ' dr always points at the stored row that the panel values are compared against. It is
        ' reassigned before any Item read: once for each single-row table, and once for each user
        ' or zone inside the loops.
        Dim dr As DataRow
        ' i serves both loops. The user loop leaves it at 100, and the zone For statement resets
        ' it to 1, so no value passes from one loop to the other.
        Dim i As Integer
        ' bin is a mask with exactly one bit set, worth 1, 2, 4 and so on up to 128. Masking a
        ' whole byte with it gives either 0 or bin, which is why the zone level scans can test the
        ' result with > 0.
        Dim bin As Integer
        ' bytTemp collects the zone sensitivity level and then the entry delay type. It is set
        ' back to 0 before each scan, so a zone whose bits are all clear never inherits a value
        ' from the previous zone or the previous scan.
        Dim bytTemp As Byte
        ' bolValue holds one reader or radio key flag long enough to feed both the codeFormat test
        ' and the CheckBoolean call, so each of those bits is read only once.
        Dim bolValue As Boolean
        ' Statements are only collected here. Nothing reaches the database until
        ' ExecuteSQLUpdateStatement runs near the end.
        Dim strUpdate As New List(Of String)
        ' strTable gives the table name to both the SELECT and the UPDATE of a block, so the rows
        ' that are compared and the rows that are written are always in the same table.
        Dim strCustomerID As String, strTable As String
        ' strFormatted holds a user's code text after the BCD or hex choice is made and before it
        ' is passed to CheckString.
        Dim strFormatted As String
        ' Starts False. It is set by any table whose SELECT fails or by a failed execute, and it
        ' is reported once with a single message.
        Dim blUpdateError As Boolean

        ' Get the Customer ID
        strCustomerID = CustomerProductDetails.CustomerID.ToString

        ' One Try covers all six tables and the execute call. ExecuteSQLUpdateStatement runs only
        ' after every table has been built, so an exception while building any table also abandons
        ' the statements already gathered for earlier tables.
        Try
            ' Update tables from panel data
            strTable = "tblD8_D16"
            ' strCustomerID goes into the WHERE clause unquoted. The same string is reused in
            ' every SELECT and UPDATE, so the row that is compared and the row that is updated are
            ' chosen by the same condition.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            ' When FillDataTable returns False, only this table is skipped and the error is
            ' flagged. Later tables are still decoded and written. The same dt is passed to every
            ' table.
            If FillDataTable(dt, strSQL) Then
                ' One settings row per customer is expected, and only the first is used. If the
                ' result has no rows, Rows(0) throws into the Catch before anything is written.
                dr = dt.Rows(0)

                ' Update values.
                strSQL = "UPDATE " & strTable & " SET "
                ' Each bit flag is read by masking a byte and converting with CBool, so any
                ' non-zero result is True. CBool, CByte, CInt and CStr on a DBNull column throw
                ' InvalidCastException, which also ends in the Catch.
                strSQL = strSQL & "AlarmEntryBeeps = " & CheckBoolean(CBool(bytPanelData(0) And B00000001), CBool(dr.Item("AlarmEntryBeeps")), 63).ToString & ", "
                ' Each B-prefixed mask, as its name spells out in binary, has one bit set, and
                ' byte 0 is read from bit 0 upward across these eight lines. For example, if byte
                ' 0 holds binary 00000110, this line and the next give True and AlarmEntryBeeps
                ' gives False. Boolean ToString yields True or False, and that word goes into the
                ' SET clause unquoted.
                strSQL = strSQL & "AlarmKeyswitchMonitorDisarm = " & CheckBoolean(CBool(bytPanelData(0) And B00000010), CBool(dr.Item("AlarmKeyswitchMonitorDisarm")), 64).ToString & ", "
                strSQL = strSQL & "AlarmKeyswitchArmDisarm = " & CheckBoolean(CBool(bytPanelData(0) And B00000100), CBool(dr.Item("AlarmKeyswitchArmDisarm")), 65).ToString & ", "
                strSQL = strSQL & "AlarmTamperLockout = " & CheckBoolean(CBool(bytPanelData(0) And B00001000), CBool(dr.Item("AlarmTamperLockout")), 66).ToString & ", "
                strSQL = strSQL & "AlarmDuressReset = " & CheckBoolean(CBool(bytPanelData(0) And B00010000), CBool(dr.Item("AlarmDuressReset")), 67).ToString & ", "
                strSQL = strSQL & "AlarmAutoExclude = " & CheckBoolean(CBool(bytPanelData(0) And B00100000), CBool(dr.Item("AlarmAutoExclude")), 68).ToString & ", "
                strSQL = strSQL & "AlarmDisableDisplay = " & CheckBoolean(CBool(bytPanelData(0) And B01000000), CBool(dr.Item("AlarmDisableDisplay")), 69).ToString & ", "
                strSQL = strSQL & "AlarmSetExitWait = " & CheckBoolean(CBool(bytPanelData(0) And B10000000), CBool(dr.Item("AlarmSetExitWait")), 70).ToString & ", "
                ' Byte 1 holds two groups of four output choices in the same order: reset, strobe,
                ' sonalert and siren. The low nibble feeds the tamper columns and the high nibble
                ' feeds the panic columns. The third arguments run from 123 to 130 in bit order.
                strSQL = strSQL & "AlarmTamperReset = " & CheckBoolean(CBool(bytPanelData(1) And B00000001), CBool(dr.Item("AlarmTamperReset")), 123).ToString & ", "
                strSQL = strSQL & "AlarmTamperStrobe = " & CheckBoolean(CBool(bytPanelData(1) And B00000010), CBool(dr.Item("AlarmTamperStrobe")), 124).ToString & ", "
                strSQL = strSQL & "AlarmTamperSonalert = " & CheckBoolean(CBool(bytPanelData(1) And B00000100), CBool(dr.Item("AlarmTamperSonalert")), 125).ToString & ", "
                strSQL = strSQL & "AlarmTamperSiren = " & CheckBoolean(CBool(bytPanelData(1) And B00001000), CBool(dr.Item("AlarmTamperSiren")), 126).ToString & ", "
                strSQL = strSQL & "AlarmPanicReset = " & CheckBoolean(CBool(bytPanelData(1) And B00010000), CBool(dr.Item("AlarmPanicReset")), 127).ToString & ", "
                strSQL = strSQL & "AlarmPanicStrobe = " & CheckBoolean(CBool(bytPanelData(1) And B00100000), CBool(dr.Item("AlarmPanicStrobe")), 128).ToString & ", "
                strSQL = strSQL & "AlarmPanicSonalert = " & CheckBoolean(CBool(bytPanelData(1) And B01000000), CBool(dr.Item("AlarmPanicSonalert")), 129).ToString & ", "
                strSQL = strSQL & "AlarmPanicSiren = " & CheckBoolean(CBool(bytPanelData(1) And B10000000), CBool(dr.Item("AlarmPanicSiren")), 130).ToString & ", "
                ' Byte 2 gives six shortcut flags and two other options. Its third arguments run
                ' from 71 to 76, then 79 and 81. The values 77 and 78 belong to bits 6 and 7 of
                ' byte 4, further down.
                strSQL = strSQL & "AlarmShortcutViewMemory = " & CheckBoolean(CBool(bytPanelData(2) And B00000001), CBool(dr.Item("AlarmShortcutViewMemory")), 71).ToString & ", "
                strSQL = strSQL & "AlarmShortcutZoneExclude = " & CheckBoolean(CBool(bytPanelData(2) And B00000010), CBool(dr.Item("AlarmShortcutZoneExclude")), 72).ToString & ", "
                strSQL = strSQL & "AlarmShortcutMonitor = " & CheckBoolean(CBool(bytPanelData(2) And B00000100), CBool(dr.Item("AlarmShortcutMonitor")), 73).ToString & ", "
                strSQL = strSQL & "AlarmShortcutPanic = " & CheckBoolean(CBool(bytPanelData(2) And B00001000), CBool(dr.Item("AlarmShortcutPanic")), 74).ToString & ", "
                strSQL = strSQL & "AlarmShortcutArea1Arm = " & CheckBoolean(CBool(bytPanelData(2) And B00010000), CBool(dr.Item("AlarmShortcutArea1Arm")), 75).ToString & ", "
                strSQL = strSQL & "AlarmShortcutArea2Arm = " & CheckBoolean(CBool(bytPanelData(2) And B00100000), CBool(dr.Item("AlarmShortcutArea2Arm")), 76).ToString & ", "
                strSQL = strSQL & "AlarmSirenAutoExclude = " & CheckBoolean(CBool(bytPanelData(2) And B01000000), CBool(dr.Item("AlarmSirenAutoExclude")), 79).ToString & ", "
                strSQL = strSQL & "AlarmExitDelayFactor = " & CheckBoolean(CBool(bytPanelData(2) And B10000000), CBool(dr.Item("AlarmExitDelayFactor")), 81).ToString & ", "
                ' Byte 3 repeats the reset, strobe, sonalert, siren pattern of byte 1. The monitor
                ' columns are in the low nibble and the day columns are in the high nibble.
                strSQL = strSQL & "AlarmMonitorReset = " & CheckBoolean(CBool(bytPanelData(3) And B00000001), CBool(dr.Item("AlarmMonitorReset")), 115).ToString & ", "
                strSQL = strSQL & "AlarmMonitorStrobe = " & CheckBoolean(CBool(bytPanelData(3) And B00000010), CBool(dr.Item("AlarmMonitorStrobe")), 116).ToString & ", "
                strSQL = strSQL & "AlarmMonitorSonalert = " & CheckBoolean(CBool(bytPanelData(3) And B00000100), CBool(dr.Item("AlarmMonitorSonalert")), 117).ToString & ", "
                strSQL = strSQL & "AlarmMonitorSiren = " & CheckBoolean(CBool(bytPanelData(3) And B00001000), CBool(dr.Item("AlarmMonitorSiren")), 118).ToString & ", "
                strSQL = strSQL & "AlarmDayReset = " & CheckBoolean(CBool(bytPanelData(3) And B00010000), CBool(dr.Item("AlarmDayReset")), 119).ToString & ", "
                strSQL = strSQL & "AlarmDayStrobe = " & CheckBoolean(CBool(bytPanelData(3) And B00100000), CBool(dr.Item("AlarmDayStrobe")), 120).ToString & ", "
                strSQL = strSQL & "AlarmDaySonalert = " & CheckBoolean(CBool(bytPanelData(3) And B01000000), CBool(dr.Item("AlarmDaySonalert")), 121).ToString & ", "
                strSQL = strSQL & "AlarmDaySiren = " & CheckBoolean(CBool(bytPanelData(3) And B10000000), CBool(dr.Item("AlarmDaySiren")), 122).ToString & ", "
                ' All eight bits of byte 4 are read. After this byte the general table skips to
                ' byte 12, because bytes 5 to 11 are decoded by the dialler block and are not read
                ' here.
                strSQL = strSQL & "AlarmMonitor2Second = " & CheckBoolean(CBool(bytPanelData(4) And B00000001), CBool(dr.Item("AlarmMonitor2Second")), 82).ToString & ", "
                strSQL = strSQL & "AlarmDay2Second = " & CheckBoolean(CBool(bytPanelData(4) And B00000010), CBool(dr.Item("AlarmDay2Second")), 83).ToString & ", "
                strSQL = strSQL & "AlarmPreMonitor = " & CheckBoolean(CBool(bytPanelData(4) And B00000100), CBool(dr.Item("AlarmPreMonitor")), 84).ToString & ", "
                strSQL = strSQL & "AlarmArmDisarmChirp = " & CheckBoolean(CBool(bytPanelData(4) And B00001000), CBool(dr.Item("AlarmArmDisarmChirp")), 85).ToString & ", "
                strSQL = strSQL & "Alarm50Hz = " & CheckBoolean(CBool(bytPanelData(4) And B00010000), CBool(dr.Item("Alarm50Hz")), 86).ToString & ", "
                strSQL = strSQL & "AlarmDoubleKeyPanic = " & CheckBoolean(CBool(bytPanelData(4) And B00100000), CBool(dr.Item("AlarmDoubleKeyPanic")), 87).ToString & ", "
                strSQL = strSQL & "AlarmShortcutFire = " & CheckBoolean(CBool(bytPanelData(4) And B01000000), CBool(dr.Item("AlarmShortcutFire")), 77).ToString & ", "
                strSQL = strSQL & "AlarmShortcutMedical = " & CheckBoolean(CBool(bytPanelData(4) And B10000000), CBool(dr.Item("AlarmShortcutMedical")), 78).ToString & ", "
                ' Byte 12 is split in two. Bits 0 to 4 are five separate flags, and bits 6 and 7
                ' form the supervisory rate. Bit 5 is not read by any field in this method.
                strSQL = strSQL & "AlarmSupervisionReset = " & CheckBoolean(CBool(bytPanelData(12) And B00000001), CBool(dr.Item("AlarmSupervisionReset")), 131).ToString & ", "
                strSQL = strSQL & "AlarmSupervisionStrobe = " & CheckBoolean(CBool(bytPanelData(12) And B00000010), CBool(dr.Item("AlarmSupervisionStrobe")), 132).ToString & ", "
                strSQL = strSQL & "AlarmSupervisionSonalert = " & CheckBoolean(CBool(bytPanelData(12) And B00000100), CBool(dr.Item("AlarmSupervisionSonalert")), 133).ToString & ", "
                strSQL = strSQL & "AlarmSupervisionSiren = " & CheckBoolean(CBool(bytPanelData(12) And B00001000), CBool(dr.Item("AlarmSupervisionSiren")), 134).ToString & ", "
                ' The five supervision flags take third arguments 131 to 135, continuing directly
                ' after the 130 used for the panic siren in byte 1.
                strSQL = strSQL & "AlarmSupervisionWiredZoneInputs = " & CheckBoolean(CBool(bytPanelData(12) And B00010000), CBool(dr.Item("AlarmSupervisionWiredZoneInputs")), 135).ToString & ", "
                ' The rate is in the top two bits of byte 12. It is masked but not shifted, so the
                ' value compared and stored is 0, 64, 128 or 192, not 0 to 3.
                strSQL = strSQL & "AlarmSupervisoryRate = " & CheckByte((bytPanelData(12) And B11000000), CByte(dr.Item("AlarmSupervisoryRate")), 62).ToString & ", "
                ' Only bits 0, 1, 2, 4, 5 and 7 of byte 13 are read. Bits 3 and 6 are not read by
                ' any field in this method.
                strSQL = strSQL & "AlarmZoneSplit = " & CheckBoolean(CBool(bytPanelData(13) And B00000001), CBool(dr.Item("AlarmZoneSplit")), 88).ToString & ", "
                strSQL = strSQL & "Alarm3k3Resistor = " & CheckBoolean(CBool(bytPanelData(13) And B00000010), CBool(dr.Item("Alarm3k3Resistor")), 90).ToString & ", "
                strSQL = strSQL & "AlarmRadioBitCheck = " & CheckBoolean(CBool(bytPanelData(13) And B00000100), CBool(dr.Item("AlarmRadioBitCheck")), 92).ToString & ", "
                strSQL = strSQL & "AlarmArmUnsealWarning = " & CheckBoolean(CBool(bytPanelData(13) And B00010000), CBool(dr.Item("AlarmArmUnsealWarning")), 94).ToString & ", "
                strSQL = strSQL & "Alarm24HourZoneFireSiren = " & CheckBoolean(CBool(bytPanelData(13) And B00100000), CBool(dr.Item("Alarm24HourZoneFireSiren")), 95).ToString & ", "
                strSQL = strSQL & "AlarmQuietChirps = " & CheckBoolean(CBool(bytPanelData(13) And B10000000), CBool(dr.Item("AlarmQuietChirps")), 98).ToString & ", "
                ' All eight bits of byte 14 are used. AlarmDisableMainsFail on bit 5 takes 89, the
                ' value that lies between the first two fields of byte 13.
                strSQL = strSQL & "AlarmPulseArea1Output = " & CheckBoolean(CBool(bytPanelData(14) And B00000001), CBool(dr.Item("AlarmPulseArea1Output")), 99).ToString & ", "
                strSQL = strSQL & "AlarmPulseArea2Output = " & CheckBoolean(CBool(bytPanelData(14) And B00000010), CBool(dr.Item("AlarmPulseArea2Output")), 101).ToString & ", "
                strSQL = strSQL & "AlarmQuietMonitorSiren = " & CheckBoolean(CBool(bytPanelData(14) And B00000100), CBool(dr.Item("AlarmQuietMonitorSiren")), 102).ToString & ", "
                strSQL = strSQL & "AlarmArm6Beeps = " & CheckBoolean(CBool(bytPanelData(14) And B00001000), CBool(dr.Item("AlarmArm6Beeps")), 103).ToString & ", "
                strSQL = strSQL & "AlarmRadioKeyMonitor = " & CheckBoolean(CBool(bytPanelData(14) And B00010000), CBool(dr.Item("AlarmRadioKeyMonitor")), 104).ToString & ", "
                strSQL = strSQL & "AlarmDisableMainsFail = " & CheckBoolean(CBool(bytPanelData(14) And B00100000), CBool(dr.Item("AlarmDisableMainsFail")), 89).ToString & ", "
                strSQL = strSQL & "AlarmBeepsDuringExitDelay = " & CheckBoolean(CBool(bytPanelData(14) And B01000000), CBool(dr.Item("AlarmBeepsDuringExitDelay")), 106).ToString & ", "
                strSQL = strSQL & "AlarmBeepsDuringMonitorExitDelay = " & CheckBoolean(CBool(bytPanelData(14) And B10000000), CBool(dr.Item("AlarmBeepsDuringMonitorExitDelay")), 107).ToString & ", "
                ' Only the low four bits of byte 15 are read. Its upper four bits are ignored by
                ' this method.
                strSQL = strSQL & "AlarmOutputExpansion = " & CheckBoolean(CBool(bytPanelData(15) And B00000001), CBool(dr.Item("AlarmOutputExpansion")), 108).ToString & ", "
                strSQL = strSQL & "AlarmAlternateFormat = " & CheckBoolean(CBool(bytPanelData(15) And B00000010), CBool(dr.Item("AlarmAlternateFormat")), 109).ToString & ", "
                strSQL = strSQL & "AlarmDayXpander = " & CheckBoolean(CBool(bytPanelData(15) And B00000100), CBool(dr.Item("AlarmDayXpander")), 110).ToString & ", "
                strSQL = strSQL & "AlarmExcludeXpander = " & CheckBoolean(CBool(bytPanelData(15) And B00001000), CBool(dr.Item("AlarmExcludeXpander")), 111).ToString & ", "
                ' Byte 16 supplies eight keyswitch and timing options, one per bit, with third
                ' arguments 136 to 143 in bit order.
                strSQL = strSQL & "AlarmKeyswitchLatched = " & CheckBoolean(CBool(bytPanelData(16) And B00000001), CBool(dr.Item("AlarmKeyswitchLatched")), 136).ToString & ", "
                strSQL = strSQL & "AlarmMonitorArmChirps = " & CheckBoolean(CBool(bytPanelData(16) And B00000010), CBool(dr.Item("AlarmMonitorArmChirps")), 137).ToString & ", "
                strSQL = strSQL & "AlarmMonitor4ButtonKey = " & CheckBoolean(CBool(bytPanelData(16) And B00000100), CBool(dr.Item("AlarmMonitor4ButtonKey")), 138).ToString & ", "
                strSQL = strSQL & "AlarmKeyswitchDisarmOnly = " & CheckBoolean(CBool(bytPanelData(16) And B00001000), CBool(dr.Item("AlarmKeyswitchDisarmOnly")), 139).ToString & ", "
                strSQL = strSQL & "AlarmKeyswitchArmOnly = " & CheckBoolean(CBool(bytPanelData(16) And B00010000), CBool(dr.Item("AlarmKeyswitchArmOnly")), 140).ToString & ", "
                strSQL = strSQL & "AlarmSmartBeep = " & CheckBoolean(CBool(bytPanelData(16) And B00100000), CBool(dr.Item("AlarmSmartBeep")), 141).ToString & ", "
                strSQL = strSQL & "AlarmSlowEntryTimer1 = " & CheckBoolean(CBool(bytPanelData(16) And B01000000), CBool(dr.Item("AlarmSlowEntryTimer1")), 142).ToString & ", "
                strSQL = strSQL & "AlarmKeyswitchArea2DisarmAllowed = " & CheckBoolean(CBool(bytPanelData(16) And B10000000), CBool(dr.Item("AlarmKeyswitchArea2DisarmAllowed")), 143).ToString & ", "
                ' Bytes 40 to 43 hold the timers as raw whole-byte values. No scaling is applied
                ' here.
                strSQL = strSQL & "AlarmEntryDelayTime1 = " & CheckByte(bytPanelData(40), CByte(dr.Item("AlarmEntryDelayTime1")), 57).ToString & ", "
                ' Unlike the timers around it, AlarmEntryDelayTime2 goes through CheckInteger,
                ' with the stored column converted by CInt. The panel byte widens to Integer, so
                ' the panel side is still 0 to 255. A stored value outside the Byte range is
                ' accepted here, where CByte would throw OverflowException.
                strSQL = strSQL & "AlarmEntryDelayTime2 = " & CheckInteger(bytPanelData(41), CInt(dr.Item("AlarmEntryDelayTime2")), 58).ToString & ", "
                strSQL = strSQL & "AlarmAreaExitDelay = " & CheckByte(bytPanelData(42), CByte(dr.Item("AlarmAreaExitDelay")), 59).ToString & ", "
                strSQL = strSQL & "AlarmResetTime = " & CheckByte(bytPanelData(43), CByte(dr.Item("AlarmResetTime")), 60).ToString & ", "
                ' AlarmSupervisoryTime is not stored next to the other timers. It comes from byte
                ' 213, which lies between the zone supervisory bytes 211 and 212 and the follower
                ' bytes 214 and 215 read in the zone block.
                strSQL = strSQL & "AlarmSupervisoryTime = " & CheckByte(bytPanelData(213), CByte(dr.Item("AlarmSupervisoryTime")), 61).ToString & ", "
                ' Byte 46 carries five event-bus include options in bits 0 to 4. Bits 5 to 7 are
                ' not read for this table.
                strSQL = strSQL & "AsciiBusIncludeAddress = " & CheckBoolean(CBool(bytPanelData(46) And B00000001), CBool(dr.Item("AsciiBusIncludeAddress")), 156).ToString & ", "
                strSQL = strSQL & "AsciiBusIncludeTimeStamp = " & CheckBoolean(CBool(bytPanelData(46) And B00000010), CBool(dr.Item("AsciiBusIncludeTimeStamp")), 158).ToString & ", "
                strSQL = strSQL & "AsciiBusIncludeAlarms = " & CheckBoolean(CBool(bytPanelData(46) And B00000100), CBool(dr.Item("AsciiBusIncludeAlarms")), 157).ToString & ", "
                strSQL = strSQL & "AsciiBusIncludeWarnings = " & CheckBoolean(CBool(bytPanelData(46) And B00001000), CBool(dr.Item("AsciiBusIncludeWarnings")), 159).ToString & ", "
                ' The last SET item has no trailing comma before WHERE. Any field added after it
                ' must take over the comma, and the same applies to the last item of every table
                ' below.
                strSQL = strSQL & "AsciiBusIncludeAccessEvents = " & CheckBoolean(CBool(bytPanelData(46) And B00010000), CBool(dr.Item("AsciiBusIncludeAccessEvents")), 155).ToString
                ' WHERE begins with a space because the last SET item ends with no separator. The
                ' key is CustomerID alone, so every settings row of this customer is updated, even
                ' though only the first row was compared.
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                ' Queued statements keep the order in which they are added: general settings,
                ' auxiliary outputs, users, zones, dialler, access control, then clock.
                ' ExecuteSQLUpdateStatement receives them in that order.
                strUpdate.Add(strSQL)
            Else
                ' When the read fails, no statement is queued for this table. Nothing below reads
                ' dr until the next table's own read succeeds and reassigns it.
                blUpdateError = True
            End If

            ' The auxiliary output table is decoded from bytes 22 to 25, one byte per output, Aux1
            ' to Aux4 in order.
            strTable = "tblD8_D16AuxilaryOutputs"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID

            If FillDataTable(dt, strSQL) Then
                dr = dt.Rows(0)

                ' Update values.
                strSQL = "UPDATE " & strTable & " SET "
                ' Bit 4 of byte 22 is not read for Aux1, while the same bit of byte 23 is
                ' Aux2TelephoneLineFail. In bytes 22 and 23, bits 5 to 7 follow the same order:
                ' remote control, door open too long, reader.
                strSQL = strSQL & "Aux1ZoneAlarm = " & CheckBoolean(CBool(bytPanelData(22) And B00000001), CBool(dr.Item("Aux1ZoneAlarm")), 363).ToString & ", "
                strSQL = strSQL & "Aux1Supervision = " & CheckBoolean(CBool(bytPanelData(22) And B00000010), CBool(dr.Item("Aux1Supervision")), 364).ToString & ", "
                strSQL = strSQL & "Aux1RadioPanicButtonToggle = " & CheckBoolean(CBool(bytPanelData(22) And B00000100), CBool(dr.Item("Aux1RadioPanicButtonToggle")), 365).ToString & ", "
                strSQL = strSQL & "Aux1RadioPanicButtonPulse = " & CheckBoolean(CBool(bytPanelData(22) And B00001000), CBool(dr.Item("Aux1RadioPanicButtonPulse")), 366).ToString & ", "
                strSQL = strSQL & "Aux1RemoteControl = " & CheckBoolean(CBool(bytPanelData(22) And B00100000), CBool(dr.Item("Aux1RemoteControl")), 368).ToString & ", "
                strSQL = strSQL & "Aux1DoorOpenTooLong = " & CheckBoolean(CBool(bytPanelData(22) And B01000000), CBool(dr.Item("Aux1DoorOpenTooLong")), 369).ToString & ", "
                strSQL = strSQL & "Aux1Reader = " & CheckBoolean(CBool(bytPanelData(22) And B10000000), CBool(dr.Item("Aux1Reader")), 370).ToString & ", "
                strSQL = strSQL & "Aux2ZoneAlarm = " & CheckBoolean(CBool(bytPanelData(23) And B00000001), CBool(dr.Item("Aux2ZoneAlarm")), 371).ToString & ", "
                strSQL = strSQL & "Aux2Supervision = " & CheckBoolean(CBool(bytPanelData(23) And B00000010), CBool(dr.Item("Aux2Supervision")), 372).ToString & ", "
                ' In both bytes 22 and 23, bits 2 and 3 are a toggle and pulse pair for a radio
                ' button. The columns on byte 22 name the panic button and those on byte 23 name
                ' the auxiliary button.
                strSQL = strSQL & "Aux2RadioAuxButtonToggle = " & CheckBoolean(CBool(bytPanelData(23) And B00000100), CBool(dr.Item("Aux2RadioAuxButtonToggle")), 373).ToString & ", "
                strSQL = strSQL & "Aux2RadioAuxButtonPulse = " & CheckBoolean(CBool(bytPanelData(23) And B00001000), CBool(dr.Item("Aux2RadioAuxButtonPulse")), 374).ToString & ", "
                strSQL = strSQL & "Aux2TelephoneLineFail = " & CheckBoolean(CBool(bytPanelData(23) And B00010000), CBool(dr.Item("Aux2TelephoneLineFail")), 375).ToString & ", "
                strSQL = strSQL & "Aux2RemoteControl = " & CheckBoolean(CBool(bytPanelData(23) And B00100000), CBool(dr.Item("Aux2RemoteControl")), 376).ToString & ", "
                strSQL = strSQL & "Aux2DoorOpenTooLong = " & CheckBoolean(CBool(bytPanelData(23) And B01000000), CBool(dr.Item("Aux2DoorOpenTooLong")), 377).ToString & ", "
                strSQL = strSQL & "Aux2Reader = " & CheckBoolean(CBool(bytPanelData(23) And B10000000), CBool(dr.Item("Aux2Reader")), 378).ToString & ", "
                ' Only bits 0, 5, 6 and 7 of byte 24 are read. For Aux3 and Aux4, bit 6 feeds a
                ' RemoteControlPulse column rather than a door-open column.
                strSQL = strSQL & "Aux3ArmArea1 = " & CheckBoolean(CBool(bytPanelData(24) And B00000001), CBool(dr.Item("Aux3ArmArea1")), 379).ToString & ", "
                strSQL = strSQL & "Aux3RemoteControl = " & CheckBoolean(CBool(bytPanelData(24) And B00100000), CBool(dr.Item("Aux3RemoteControl")), 385).ToString & ", "
                strSQL = strSQL & "Aux3RemoteControlPulse = " & CheckBoolean(CBool(bytPanelData(24) And B01000000), CBool(dr.Item("Aux3RemoteControlPulse")), 385).ToString & ", "
                strSQL = strSQL & "Aux3Reader = " & CheckBoolean(CBool(bytPanelData(24) And B10000000), CBool(dr.Item("Aux3Reader")), 387).ToString & ", "
                ' Bits 0, 1, 4, 5, 6 and 7 of byte 25 are read. Bits 2 and 3 are not read.
                strSQL = strSQL & "Aux4ArmArea2 = " & CheckBoolean(CBool(bytPanelData(25) And B00000001), CBool(dr.Item("Aux4ArmArea2")), 388).ToString & ", "
                strSQL = strSQL & "Aux4ExtensionSonalert = " & CheckBoolean(CBool(bytPanelData(25) And B00000010), CBool(dr.Item("Aux4ExtensionSonalert")), 390).ToString & ", "
                strSQL = strSQL & "Aux4DiallerReportFail = " & CheckBoolean(CBool(bytPanelData(25) And B00010000), CBool(dr.Item("Aux4DiallerReportFail")), 393).ToString & ", "
                strSQL = strSQL & "Aux4RemoteControl = " & CheckBoolean(CBool(bytPanelData(25) And B00100000), CBool(dr.Item("Aux4RemoteControl")), 394).ToString & ", "
                strSQL = strSQL & "Aux4RemoteControlPulse = " & CheckBoolean(CBool(bytPanelData(25) And B01000000), CBool(dr.Item("Aux4RemoteControlPulse")), 394).ToString & ", "
                strSQL = strSQL & "Aux4Reader = " & CheckBoolean(CBool(bytPanelData(25) And B10000000), CBool(dr.Item("Aux4Reader")), 396).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                strUpdate.Add(strSQL)
            Else
                blUpdateError = True
            End If

            ' A single SELECT loads every user row of the customer into dt. dt.Select then picks
            ' each user's row from it by UserNumber.
            strTable = "tblD8_D16Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(dt, strSQL) Then
                ' Users 1 to 56 are read from per-user bit arrays and code slots. When the counter
                ' passes 56 it jumps straight to 99, so rows 57 to 98 are never touched. The loop
                ' ends after user 99, when i becomes 100.
                i = 1
                ' A Do While with a manual increment is used so the counter can be moved from 56
                ' to 99 inside the body. The body therefore runs 57 times.
                Do While i <= 99
                    ' The jump is made before dt.Select, the mask and the WHERE clause use i, so
                    ' all of them see 99 on the final pass. After user 56 the counter becomes 57,
                    ' this line sets it to 99, that pass writes user 99, and the increment to 100
                    ' ends the loop.
                    If i > 56 Then i = 99
                    ' The row is found by UserNumber. If the table has no row for this number,
                    ' indexing the empty result throws. The Catch then ends the method before any
                    ' statement is executed.
                    dr = dt.Select("UserNumber = " & i.ToString)(0)

                    ' Update values.
                    strSQL = "UPDATE " & strTable & " SET "
                    ' This is the bit position of the user within its byte. For i = 10, (9 And 7)
                    ' = 1, so bin = 2. The byte offset is added separately as (i - 1) >> 3, which
                    ' is 1 for user 10. Math.Pow returns a Double, which is converted back to an
                    ' exact Integer between 1 and 128.
                    bin = Math.Pow(2, ((i - 1) And 7))


                    ' Users 1 to 56 take this branch. On the pass for user 99, bin is still
                    ' computed as 2 ^ (98 And 7) = 4, but the other branch never uses it.
                    If i <= 56 Then
                        ' create code as hexstring or bcdstring, only override if any reader has the code set as hex
                        Dim codeFormat As Integer = 0

                        ' Each per-user flag occupies a 7-byte array, since 56 users / 8 = 7. User
                        ' 56 lands on bit 7 of base + 6, which is byte 225 for reader 1. The
                        ' reader arrays start 8 bytes apart at 219, 227 and 235.
                        bolValue = CBool(bytPanelData(219 + ((i - 1) >> 3)) And bin)
                        ' codeFormat is declared with an initializer inside the branch, so it
                        ' returns to 0 on every pass. An enabled reader for one user never forces
                        ' hex for the next user.
                        If bolValue Then codeFormat = 2
                        ' The third argument 992 + i - 1 gives 992 to 1047 for users 1 to 56.
                        ' Reader 2 starts at 1048 and reader 3 at 1104, each exactly 56 further
                        ' on, so within each reader every user has its own value.
                        strSQL = strSQL & "UserReader1Enable = " & CheckBoolean(bolValue, CBool(dr.Item("UserReader1Enable")), 992 + i - 1).ToString & ", "

                        ' The array for reader 2 is bytes 227 to 233. The byte left after each
                        ' reader array, 226, 234 and 242, holds that reader's output timer, which
                        ' the access-control block reads.
                        bolValue = CBool(bytPanelData(227 + ((i - 1) >> 3)) And bin)
                        If bolValue Then codeFormat = 2
                        strSQL = strSQL & "UserReader2Enable = " & CheckBoolean(bolValue, CBool(dr.Item("UserReader2Enable")), 1048 + i - 1).ToString & ", "

                        ' The array for reader 3 ends at byte 241. User 56 lands on bit 7 (mask
                        ' 128) of byte 241, since 235 + (55 >> 3) = 241.
                        bolValue = CBool(bytPanelData(235 + ((i - 1) >> 3)) And bin)
                        If bolValue Then codeFormat = 2
                        strSQL = strSQL & "UserReader3Enable = " & CheckBoolean(bolValue, CBool(dr.Item("UserReader3Enable")), 1104 + i - 1).ToString & ", "

                        ' Radio key flags use the same 7-byte layout, starting at byte 33.
                        bolValue = CBool(bytPanelData(33 + ((i - 1) >> 3)) And bin)
                        ' Any enabled reader or an enabled radio key makes the code be read as
                        ' hex. Only zero versus non-zero is tested later, so the radio key
                        ' replacing 2 with 1 has no effect on the result.
                        If bolValue Then codeFormat = 1
                        ' The radio key values 936 to 991 end immediately before reader 1's 992.
                        ' Radio key flags are in bytes 33 to 39, so user 9's flag is bit 0 of byte
                        ' 34.
                        strSQL = strSQL & "UserRadioKey = " & CheckBoolean(bolValue, CBool(dr.Item("UserRadioKey")), 936 + i - 1).ToString & ", "

                        ' Area and arming flags also use the 7-byte layout, at bytes 78, 85, 451
                        ' and 459.
                        strSQL = strSQL & "UserArea1 = " & CheckBoolean(CBool(bytPanelData(78 + ((i - 1) >> 3)) And bin), CBool(dr.Item("UserArea1")), 712 + i - 1).ToString & ", "
                        ' UserArea2's array, bytes 85 to 91, starts right after UserArea1's bytes
                        ' 78 to 84. The third arguments continue in runs 56 wide: 712 for area 1,
                        ' 768 for area 2, 824 for arm only, 880 for code-only arm, then 936 for
                        ' the radio key.
                        strSQL = strSQL & "UserArea2 = " & CheckBoolean(CBool(bytPanelData(85 + ((i - 1) >> 3)) And bin), CBool(dr.Item("UserArea2")), 768 + i - 1).ToString & ", "
                        ' UserArmOnly covers bytes 451 to 457 and UserCodeOnlyArm covers bytes 459
                        ' to 465. Bytes 449 and 450, just below, are the zone type bytes read in
                        ' the zone block.
                        strSQL = strSQL & "UserArmOnly = " & CheckBoolean(CBool(bytPanelData(451 + ((i - 1) >> 3)) And bin), CBool(dr.Item("UserArmOnly")), 824 + i - 1).ToString & ", "
                        ' For user 20, (19 >> 3) = 2 and (19 And 7) = 3. This flag is therefore
                        ' bit 3 (mask 8) of byte 461, and its third argument is 880 + 19 = 899.
                        strSQL = strSQL & "UserCodeOnlyArm = " & CheckBoolean(CBool(bytPanelData(459 + ((i - 1) >> 3)) And bin), CBool(dr.Item("UserCodeOnlyArm")), 880 + i - 1).ToString & ", "

                        ' User codes sit in 3-byte slots starting at 281. User 1 reads 281 to 283
                        ' and user 3 starts at 287. With no reader and no radio key enabled, the
                        ' slot is read as BCD; otherwise it is read as hex.
                        If codeFormat = 0 Then
                            ' User 56's slot starts at 281 + 55 * 3 = 446 and ends at 448, so the
                            ' code slots fill bytes 281 to 448. The length 6 matches three bytes
                            ' at two characters per byte.
                            strFormatted = getBCDString(bytPanelData, 281 + ((i - 1) * 3), 6)
                        Else
                            ' The same slot is read as hex when any reader or the radio key flag
                            ' was set. Only the text form changes; the bytes read are the same as
                            ' in the BCD branch.
                            strFormatted = getHexString(bytPanelData, 281 + ((i - 1) * 3), 6)
                        End If

                        ' Single quotes are doubled so the text stays a valid SQL string literal.
                        ' This applies to the value returned by CheckString, after the comparison.
                        strSQL = strSQL & "UserCode = '" & Replace(CheckString(strFormatted, CStr(dr.Item("UserCode")), 599 + i - 1), "'", "''") & "'"
                    Else
                        ' For user 99 no reader, area or arming flags are written. Only its code
                        ' is updated, read as BCD from offset 208.
                        strSQL = strSQL & "UserCode = '" & Replace(CheckString(getBCDString(bytPanelData, 208, 6), CStr(dr.Item("UserCode")), 655), "'", "''") & "'"
                    End If

                    ' Each user row is updated on its own, keyed by CustomerID and UserNumber. The
                    ' list therefore gains 57 user statements: 1 to 56 and 99.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & i.ToString
                    ' UserCode is the last SET item in both branches, so neither branch leaves a
                    ' trailing comma before the WHERE. The code values run 599 to 654 for users 1
                    ' to 56, and user 99 takes 655, the next value.
                    strUpdate.Add(strSQL)
                    ' The increment must stay at the end of the body. Moving it above the jump
                    ' test or the Select would change which user numbers are processed.
                    i += 1
                Loop
            Else
                ' A failed user read raises the flag and queues no user statements, but the zones
                ' and later tables are still decoded.
                blUpdateError = True
            End If

            ' Zone rows, like user rows, are loaded together with one SELECT and then found by
            ' number.
            strTable = "tblD8_D16Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(dt, strSQL) Then
                ' IIf returns Object, so the 16 or 8 is converted to Integer here. Only the D16
                ' processes zones 9 to 16; for other models those rows are left untouched.
                Dim nzones As Integer = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)
                ' The For statement reuses i, resetting it from the 100 left by the user loop. For
                ' any model other than D16 the loop stops at 8, so the second branch below is
                ' never taken.
                For i = 1 To nzones
                    ' As with users, only the first row with a matching ZoneNumber is compared
                    ' against the panel values.
                    dr = dt.Select("ZoneNumber = " & i.ToString)(0)

                    ' Update values.
                    strSQL = "UPDATE " & strTable & " SET "
                    ' Zone 11 gives (10 And 7) = 2, so bin = 4. That is the same bit position as
                    ' zone 3, but it is read from the even byte of each pair instead of the odd
                    ' one.
                    bin = Math.Pow(2, ((i - 1) And 7))
                    ' zonetype has no initializer inside the loop, so it could keep its previous
                    ' value. Both branches assign it on every pass before it is used.
                    Dim zonetype As Integer
                    ' Zones 1 to 8 read the odd byte of each pair (45, 47 … 109, then 195, 199 and
                    ' so on). Zones 9 to 16 read the even byte just below it (44, 46 … 108, 194,
                    ' 198). bin wraps with (i - 1) And 7, so zone 9 uses bit 0 of the even byte.
                    ' Both branches must keep the same fields, with offsets exactly one apart.
                    If i <= 8 Then
                        bytTemp = 0

                        ' Sensitivity is spread over nine bytes, one per level from 0 to 8. The
                        ' tests run in rising order, so the highest level whose bit is set wins. A
                        ' zone with no bit set stays at 0. For example, this zone's bit set in
                        ' both 49 and 55 gives 5.
                        If (bytPanelData(45) And bin) > 0 Then bytTemp = 0
                        ' The level 0 test above sets the value bytTemp already holds. A bit in
                        ' byte 45 and no bit at all both give 0, so only bytes 47 to 61 can raise
                        ' the level.
                        If (bytPanelData(47) And bin) > 0 Then bytTemp = 1
                        If (bytPanelData(49) And bin) > 0 Then bytTemp = 2
                        If (bytPanelData(51) And bin) > 0 Then bytTemp = 3
                        If (bytPanelData(53) And bin) > 0 Then bytTemp = 4
                        If (bytPanelData(55) And bin) > 0 Then bytTemp = 5
                        If (bytPanelData(57) And bin) > 0 Then bytTemp = 6
                        If (bytPanelData(59) And bin) > 0 Then bytTemp = 7
                        ' Byte 61 is the last level byte for zones 1 to 8 and gives level 8. For
                        ' zones 9 to 16 the matching scan ends at byte 60.
                        If (bytPanelData(61) And bin) > 0 Then bytTemp = 8

                        ' Zone fields use runs 16 wide. This field takes 1216 to 1231 for zones 1
                        ' to 16, and the next field starts at 1232. When only eight zones are
                        ' processed, only the first eight values of each run are passed.
                        strSQL = strSQL & "ZoneVibrationSensitivityValue = " & CheckByte(bytTemp, CByte(dr.Item("ZoneVibrationSensitivityValue")), 1216 + i - 1).ToString & ", "
                        ' ZoneTwoTrigger is read from byte 63 for zones 1 to 8 and from byte 62
                        ' for zones 9 to 16.
                        strSQL = strSQL & "ZoneTwoTrigger = " & CheckBoolean(CBool(bytPanelData(63) And bin), CBool(dr.Item("ZoneTwoTrigger")), 1232 + i - 1).ToString & ", "

                        ' Entry delay type uses the same last-set-bit-wins pattern over bytes 65
                        ' to 71, giving 0 to 3.
                        bytTemp = 0
                        ' For zone 2 (bin = 2), bits set in both byte 67 and byte 71 give 3,
                        ' because byte 71 is tested last.
                        If (bytPanelData(65) And bin) > 0 Then bytTemp = 0
                        If (bytPanelData(67) And bin) > 0 Then bytTemp = 1
                        If (bytPanelData(69) And bin) > 0 Then bytTemp = 2
                        If (bytPanelData(71) And bin) > 0 Then bytTemp = 3

                        ' ZoneEntryDelayType takes 1248 to 1263, directly after the run used by
                        ' ZoneTwoTrigger.
                        strSQL = strSQL & "ZoneEntryDelayType = " & CheckByte(bytTemp, CByte(dr.Item("ZoneEntryDelayType")), 1248 + i - 1).ToString & ", "
                        ' After byte 77 the zone flags jump to byte 93, because bytes 78 to 91
                        ' hold the users' area arrays read in the user loop.
                        strSQL = strSQL & "ZoneLockout = " & CheckBoolean(CBool(bytPanelData(73) And bin), CBool(dr.Item("ZoneLockout")), 1264 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateArea1 = " & CheckBoolean(CBool(bytPanelData(75) And bin), CBool(dr.Item("ZoneOperateArea1")), 1280 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateArea2 = " & CheckBoolean(CBool(bytPanelData(77) And bin), CBool(dr.Item("ZoneOperateArea2")), 1296 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateMonitor = " & CheckBoolean(CBool(bytPanelData(93) And bin), CBool(dr.Item("ZoneOperateMonitor")), 1312 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperate24Hours = " & CheckBoolean(CBool(bytPanelData(95) And bin), CBool(dr.Item("ZoneOperate24Hours")), 1328 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateDay = " & CheckBoolean(CBool(bytPanelData(97) And bin), CBool(dr.Item("ZoneOperateDay")), 1344 + i - 1).ToString & ", "
                        ' The odd bytes 99 to 109 choose which outputs a zone drives. Bytes from
                        ' 110 onward belong to the dialler phone numbers, so 109 is the last
                        ' output byte.
                        strSQL = strSQL & "ZoneOutputReset = " & CheckBoolean(CBool(bytPanelData(99) And bin), CBool(dr.Item("ZoneOutputReset")), 1360 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputStrobe = " & CheckBoolean(CBool(bytPanelData(101) And bin), CBool(dr.Item("ZoneOutputStrobe")), 1376 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputSonalert = " & CheckBoolean(CBool(bytPanelData(103) And bin), CBool(dr.Item("ZoneOutputSonalert")), 1392 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputSiren = " & CheckBoolean(CBool(bytPanelData(105) And bin), CBool(dr.Item("ZoneOutputSiren")), 1408 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputAuxilary1 = " & CheckBoolean(CBool(bytPanelData(107) And bin), CBool(dr.Item("ZoneOutputAuxilary1")), 1424 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputAuxilary2 = " & CheckBoolean(CBool(bytPanelData(109) And bin), CBool(dr.Item("ZoneOutputAuxilary2")), 1440 + i - 1).ToString & ", "
                        ' Zone report bytes are interleaved with dialler bytes. Bytes 195 and 199
                        ' are used here, while 196, 197, 200 and 201 hold the dialler alarm and
                        ' restore flags.
                        strSQL = strSQL & "ZoneReportAlarm = " & CheckBoolean(CBool(bytPanelData(195) And bin), CBool(dr.Item("ZoneReportAlarm")), 1456 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportRestore = " & CheckBoolean(CBool(bytPanelData(199) And bin), CBool(dr.Item("ZoneReportRestore")), 1472 + i - 1).ToString & ", "
                        ' Multiple and client 2 reporting use bytes 203 and 205. Bytes 206 and
                        ' 207, just after them, are read by the dialler block as whole-byte
                        ' values.
                        strSQL = strSQL & "ZoneReportMultiple = " & CheckBoolean(CBool(bytPanelData(203) And bin), CBool(dr.Item("ZoneReportMultiple")), 1488 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportToClient2 = " & CheckBoolean(CBool(bytPanelData(205) And bin), CBool(dr.Item("ZoneReportToClient2")), 1504 + i - 1).ToString & ", "
                        ' The supervisory report bytes are 212 here and 211 in the other branch.
                        ' After this field's run, 1520 to 1535, the next field in the loop starts
                        ' at 1568.
                        strSQL = strSQL & "ZoneReportSupervisory = " & CheckBoolean(CBool(bytPanelData(212) And bin), CBool(dr.Item("ZoneReportSupervisory")), 1520 + i - 1).ToString & ", "
                        ' Follower and latch use bytes 215 and 217, and bytes 214 and 216 for
                        ' zones 9 to 16. Byte 213 between them is the supervisory time read by the
                        ' general table.
                        strSQL = strSQL & "ZoneXpandFollower = " & CheckBoolean(CBool(bytPanelData(215) And bin), CBool(dr.Item("ZoneXpandFollower")), 1568 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneXpandLatch = " & CheckBoolean(CBool(bytPanelData(217) And bin), CBool(dr.Item("ZoneXpandLatch")), 1584 + i - 1).ToString & ", "
                        ' ZoneNoMemoryWarning is only read for zones 1 to 8, from byte 218. The
                        ' other branch writes nothing for it, so zones 9 to 16 keep their stored
                        ' value.
                        strSQL = strSQL & "ZoneNoMemoryWarning = " & CheckBoolean(CBool(bytPanelData(218) And bin), CBool(dr.Item("ZoneNoMemoryWarning")), 1616 + i - 1).ToString & ", "
                        ' ZoneInputEnable takes 1600, while ZoneNoMemoryWarning, written just
                        ' before it, takes 1616. The order of SET items has no effect on the
                        ' UPDATE.
                        strSQL = strSQL & "ZoneInputEnable = " & CheckBoolean(CBool(bytPanelData(247) And bin), CBool(dr.Item("ZoneInputEnable")), 1600 + i - 1).ToString & ", "
                        ' A set bit in byte 450 marks a reed switch and a clear bit marks a PIR.
                        ' The ID code test below can still replace either type with Disabled.
                        zonetype = IIf((bytPanelData(450) And bin) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    Else
                        ' For zone 12, bin = 2 ^ (11 And 7) = 8, so every test in this branch
                        ' checks mask 8 in the even bytes, starting with the sensitivity scan over
                        ' bytes 44 to 60.
                        bytTemp = 0
                        If (bytPanelData(44) And bin) > 0 Then bytTemp = 0
                        If (bytPanelData(46) And bin) > 0 Then bytTemp = 1
                        If (bytPanelData(48) And bin) > 0 Then bytTemp = 2
                        If (bytPanelData(50) And bin) > 0 Then bytTemp = 3
                        If (bytPanelData(52) And bin) > 0 Then bytTemp = 4
                        If (bytPanelData(54) And bin) > 0 Then bytTemp = 5
                        If (bytPanelData(56) And bin) > 0 Then bytTemp = 6
                        If (bytPanelData(58) And bin) > 0 Then bytTemp = 7
                        If (bytPanelData(60) And bin) > 0 Then bytTemp = 8

                        strSQL = strSQL & "ZoneVibrationSensitivityValue = " & CheckByte(bytTemp, CByte(dr.Item("ZoneVibrationSensitivityValue")), 1216 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneTwoTrigger = " & CheckBoolean(CBool(bytPanelData(62) And bin), CBool(dr.Item("ZoneTwoTrigger")), 1232 + i - 1).ToString & ", "

                        bytTemp = 0
                        If (bytPanelData(64) And bin) > 0 Then bytTemp = 0
                        If (bytPanelData(66) And bin) > 0 Then bytTemp = 1
                        If (bytPanelData(68) And bin) > 0 Then bytTemp = 2
                        If (bytPanelData(70) And bin) > 0 Then bytTemp = 3

                        strSQL = strSQL & "ZoneEntryDelayType = " & CheckByte(bytTemp, CByte(dr.Item("ZoneEntryDelayType")), 1248 + i - 1).ToString & ", "
                        ' As in the odd branch, the flag bytes skip from 76 to 92, past the user
                        ' area arrays.
                        strSQL = strSQL & "ZoneLockout = " & CheckBoolean(CBool(bytPanelData(72) And bin), CBool(dr.Item("ZoneLockout")), 1264 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateArea1 = " & CheckBoolean(CBool(bytPanelData(74) And bin), CBool(dr.Item("ZoneOperateArea1")), 1280 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateArea2 = " & CheckBoolean(CBool(bytPanelData(76) And bin), CBool(dr.Item("ZoneOperateArea2")), 1296 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateMonitor = " & CheckBoolean(CBool(bytPanelData(92) And bin), CBool(dr.Item("ZoneOperateMonitor")), 1312 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperate24Hours = " & CheckBoolean(CBool(bytPanelData(94) And bin), CBool(dr.Item("ZoneOperate24Hours")), 1328 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOperateDay = " & CheckBoolean(CBool(bytPanelData(96) And bin), CBool(dr.Item("ZoneOperateDay")), 1344 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputReset = " & CheckBoolean(CBool(bytPanelData(98) And bin), CBool(dr.Item("ZoneOutputReset")), 1360 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputStrobe = " & CheckBoolean(CBool(bytPanelData(100) And bin), CBool(dr.Item("ZoneOutputStrobe")), 1376 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputSonalert = " & CheckBoolean(CBool(bytPanelData(102) And bin), CBool(dr.Item("ZoneOutputSonalert")), 1392 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputSiren = " & CheckBoolean(CBool(bytPanelData(104) And bin), CBool(dr.Item("ZoneOutputSiren")), 1408 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputAuxilary1 = " & CheckBoolean(CBool(bytPanelData(106) And bin), CBool(dr.Item("ZoneOutputAuxilary1")), 1424 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneOutputAuxilary2 = " & CheckBoolean(CBool(bytPanelData(108) And bin), CBool(dr.Item("ZoneOutputAuxilary2")), 1440 + i - 1).ToString & ", "
                        ' The report bytes here are 194, 198, 202 and 204, each one below its
                        ' counterpart for zones 1 to 8.
                        strSQL = strSQL & "ZoneReportAlarm = " & CheckBoolean(CBool(bytPanelData(194) And bin), CBool(dr.Item("ZoneReportAlarm")), 1456 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportRestore = " & CheckBoolean(CBool(bytPanelData(198) And bin), CBool(dr.Item("ZoneReportRestore")), 1472 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportMultiple = " & CheckBoolean(CBool(bytPanelData(202) And bin), CBool(dr.Item("ZoneReportMultiple")), 1488 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportToClient2 = " & CheckBoolean(CBool(bytPanelData(204) And bin), CBool(dr.Item("ZoneReportToClient2")), 1504 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneReportSupervisory = " & CheckBoolean(CBool(bytPanelData(211) And bin), CBool(dr.Item("ZoneReportSupervisory")), 1520 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneXpandFollower = " & CheckBoolean(CBool(bytPanelData(214) And bin), CBool(dr.Item("ZoneXpandFollower")), 1568 + i - 1).ToString & ", "
                        strSQL = strSQL & "ZoneXpandLatch = " & CheckBoolean(CBool(bytPanelData(216) And bin), CBool(dr.Item("ZoneXpandLatch")), 1584 + i - 1).ToString & ", "
                        ' Byte 246 holds input enable for zones 9 to 16. Byte 247, read in the
                        ' other branch, holds it for zones 1 to 8.
                        strSQL = strSQL & "ZoneInputEnable = " & CheckBoolean(CBool(bytPanelData(246) And bin), CBool(dr.Item("ZoneInputEnable")), 1600 + i - 1).ToString & ", "
                        ' Byte 449 is the reed or PIR byte for zones 9 to 16, one below byte 450
                        ' used for zones 1 to 8.
                        zonetype = IIf((bytPanelData(449) And bin) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    End If
                    ' Each zone has a 2-byte ID code at 249 + (i - 1) * 2, read as a 4-character
                    ' hex string. Zone 3, for example, reads bytes 253 and 254.
                    Dim CodeHex As String = getHexString(bytPanelData, 249 + (i - 1) * 2, 4)
                    ' An all-FF ID forces Disabled whatever the reed or PIR bit said, so this test
                    ' must stay after zonetype is assigned. Both letter cases are compared.
                    If CodeHex = "FFFF" Or CodeHex = "ffff" Then zonetype = ZoneTypes.Disabled
                    ' The ID codes fill bytes 249 to 280 for 16 zones, with zone 16 reading 279
                    ' and 280, and the user code slots start at 281 directly after. ZoneType takes
                    ' 1624 to 1639 and the ID code takes 1640 to 1655.
                    strSQL = strSQL & "ZoneType = " & CheckByte(zonetype, CByte(dr.Item("ZoneType")), 1624 + i - 1).ToString & ", "
                    ' ZoneIdCode ends the shared tail of both branches with no comma, so the WHERE
                    ' can follow it directly.
                    strSQL = strSQL & "ZoneIdCode = '" & Replace(CheckString(CodeHex, CStr(dr.Item("ZoneIdCode")), 1640 + i - 1), "'", "''") & "'"

                    ' Each zone row is updated separately by CustomerID and ZoneNumber, giving 8
                    ' or 16 statements.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & i.ToString
                    strUpdate.Add(strSQL)
                Next i
            Else
                blUpdateError = True
            End If

            ' The dialler table draws on scattered bytes: 5 to 11, 110 to 193, 196, 197, 200, 201,
            ' 206, 207 and 467.
            strTable = "tblD8_D16Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(dt, strSQL) Then
                dr = dt.Rows(0)

                ' Update values.
                strSQL = "UPDATE " & strTable & " SET "
                ' Bytes 5 to 7 are passed as whole-byte values with no masking, so any value from
                ' 0 to 255 reaches CheckByte unchanged.
                strSQL = strSQL & "DiallerZoneRestoral = " & CheckByte(bytPanelData(5), CByte(dr.Item("DiallerZoneRestoral")), 501).ToString & ", "
                strSQL = strSQL & "DiallerDiallingMethod = " & CheckByte(bytPanelData(6), CByte(dr.Item("DiallerDiallingMethod")), 502).ToString & ", "
                strSQL = strSQL & "DiallerReportingFormat = " & CheckByte(bytPanelData(7), CByte(dr.Item("DiallerReportingFormat")), 503).ToString & ", "
                ' Only bits 0, 1 and 3 of byte 8 are read. Bit 2 and the upper four bits are not
                ' read.
                strSQL = strSQL & "DiallerDialAlternativeNumber = " & CheckBoolean(CBool(bytPanelData(8) And B00000001), CBool(dr.Item("DiallerDialAlternativeNumber")), 572).ToString & ", "
                strSQL = strSQL & "DiallerDialWithDialTone = " & CheckBoolean(CBool(bytPanelData(8) And B00000010), CBool(dr.Item("DiallerDialWithDialTone")), 573).ToString & ", "
                strSQL = strSQL & "DiallerDial4Attempts = " & CheckBoolean(CBool(bytPanelData(8) And B00001000), CBool(dr.Item("DiallerDial4Attempts")), 575).ToString & ", "
                ' All eight bits of byte 9 are read, with third arguments 579 to 586 in bit order.
                strSQL = strSQL & "DiallerReportArea1OpenClose = " & CheckBoolean(CBool(bytPanelData(9) And B00000001), CBool(dr.Item("DiallerReportArea1OpenClose")), 579).ToString & ", "
                strSQL = strSQL & "DiallerReportArea2OpenClose = " & CheckBoolean(CBool(bytPanelData(9) And B00000010), CBool(dr.Item("DiallerReportArea2OpenClose")), 580).ToString & ", "
                strSQL = strSQL & "Dialler2secSirenOnKissoff = " & CheckBoolean(CBool(bytPanelData(9) And B00000100), CBool(dr.Item("Dialler2secSirenOnKissoff")), 581).ToString & ", "
                strSQL = strSQL & "Dialler2secStrobeOnKissoff = " & CheckBoolean(CBool(bytPanelData(9) And B00001000), CBool(dr.Item("Dialler2secStrobeOnKissoff")), 582).ToString & ", "
                strSQL = strSQL & "DiallerReportForcedOpening = " & CheckBoolean(CBool(bytPanelData(9) And B00010000), CBool(dr.Item("DiallerReportForcedOpening")), 583).ToString & ", "
                strSQL = strSQL & "DiallerReportDelayClosing = " & CheckBoolean(CBool(bytPanelData(9) And B00100000), CBool(dr.Item("DiallerReportDelayClosing")), 584).ToString & ", "
                strSQL = strSQL & "DiallerReportManualExclude = " & CheckBoolean(CBool(bytPanelData(9) And B01000000), CBool(dr.Item("DiallerReportManualExclude")), 585).ToString & ", "
                strSQL = strSQL & "DiallerReportAutoExclude = " & CheckBoolean(CBool(bytPanelData(9) And B10000000), CBool(dr.Item("DiallerReportAutoExclude")), 586).ToString & ", "
                ' Byte 10 is read at bits 0 to 4 and bit 6. Bits 5 and 7 are not read.
                ' DiallerTestCallEnabled on bit 0 takes 563, outside the 587 to 593 range used by
                ' its neighbours.
                strSQL = strSQL & "DiallerTestCallEnabled = " & CheckBoolean(CBool(bytPanelData(10) And B00000001), CBool(dr.Item("DiallerTestCallEnabled")), 563).ToString & ", "
                strSQL = strSQL & "DiallerReportDelayedMainsFail = " & CheckBoolean(CBool(bytPanelData(10) And B00000010), CBool(dr.Item("DiallerReportDelayedMainsFail")), 587).ToString & ", "
                strSQL = strSQL & "DiallerListenIn = " & CheckBoolean(CBool(bytPanelData(10) And B00000100), CBool(dr.Item("DiallerListenIn")), 588).ToString & ", "
                strSQL = strSQL & "DiallerEnableSwingerShutdown = " & CheckBoolean(CBool(bytPanelData(10) And B00001000), CBool(dr.Item("DiallerEnableSwingerShutdown")), 589).ToString & ", "
                strSQL = strSQL & "DiallerEnableLineFaultMonitor = " & CheckBoolean(CBool(bytPanelData(10) And B00010000), CBool(dr.Item("DiallerEnableLineFaultMonitor")), 590).ToString & ", "
                strSQL = strSQL & "DiallerTestReportClock = " & CheckBoolean(CBool(bytPanelData(10) And B01000000), CBool(dr.Item("DiallerTestReportClock")), 593).ToString & ", "
                ' Byte 11 holds eight remote-access options, with third arguments 564 to 571 in
                ' bit order.
                strSQL = strSQL & "DiallerEnableRemoteUDload = " & CheckBoolean(CBool(bytPanelData(11) And B00000001), CBool(dr.Item("DiallerEnableRemoteUDload")), 564).ToString & ", "
                strSQL = strSQL & "DiallerEnableAnswer1stCall = " & CheckBoolean(CBool(bytPanelData(11) And B00000010), CBool(dr.Item("DiallerEnableAnswer1stCall")), 565).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteArming = " & CheckBoolean(CBool(bytPanelData(11) And B00000100), CBool(dr.Item("DiallerEnableRemoteArming")), 566).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteDisarming = " & CheckBoolean(CBool(bytPanelData(11) And B00001000), CBool(dr.Item("DiallerEnableRemoteDisarming")), 567).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteOutputControl = " & CheckBoolean(CBool(bytPanelData(11) And B00010000), CBool(dr.Item("DiallerEnableRemoteOutputControl")), 568).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteStatusReporting = " & CheckBoolean(CBool(bytPanelData(11) And B00100000), CBool(dr.Item("DiallerEnableRemoteStatusReporting")), 569).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteEventReporting = " & CheckBoolean(CBool(bytPanelData(11) And B01000000), CBool(dr.Item("DiallerEnableRemoteEventReporting")), 570).ToString & ", "
                strSQL = strSQL & "DiallerEnableRemoteCallBack = " & CheckBoolean(CBool(bytPanelData(11) And B10000000), CBool(dr.Item("DiallerEnableRemoteCallBack")), 571).ToString & ", "
                ' Each phone number has its length byte immediately before its digits: byte 110
                ' holds the length for digits starting at 111. The five numbers are laid out 16
                ' bytes apart, with length bytes at 110, 126, 142, 158 and 174.
                strSQL = strSQL & "DiallerPrimaryPhoneNo = '" & Replace(CheckString(getPhoneNoString(bytPanelData, 111, bytPanelData(110)), CStr(dr.Item("DiallerPrimaryPhoneNo")), 472), "'", "''") & "', "
                ' The secondary number's digits start at byte 127, after its length byte 126. From
                ' one length byte to the next there are 15 bytes, so the primary number's digits
                ' start at 111 and the next length byte is at 126.
                strSQL = strSQL & "DiallerSecondaryPhoneNo = '" & Replace(CheckString(getPhoneNoString(bytPanelData, 127, bytPanelData(126)), CStr(dr.Item("DiallerSecondaryPhoneNo")), 473), "'", "''") & "', "
                strSQL = strSQL & "DiallerTestCallsPhoneNo = '" & Replace(CheckString(getPhoneNoString(bytPanelData, 143, bytPanelData(142)), CStr(dr.Item("DiallerTestCallsPhoneNo")), 474), "'", "''") & "', "
                strSQL = strSQL & "DiallerCallBackPhoneNo = '" & Replace(CheckString(getPhoneNoString(bytPanelData, 159, bytPanelData(158)), CStr(dr.Item("DiallerCallBackPhoneNo")), 475), "'", "''") & "', "
                ' The follow-me digits start at byte 175. The first account number, at 190, begins
                ' 16 bytes after the length byte 174. This field's third argument, 471, sits just
                ' before the 472 to 475 used by the other four numbers.
                strSQL = strSQL & "DiallerFollowMePhoneNo = '" & Replace(CheckString(getPhoneNoString(bytPanelData, 175, bytPanelData(174)), CStr(dr.Item("DiallerFollowMePhoneNo")), 471), "'", "''") & "', "
                ' The two account numbers are 2-byte fields at 190 and 192, each read as a
                ' 4-character hex string.
                strSQL = strSQL & "DiallerAccountNumber1 = '" & Replace(CheckString(getHexString(bytPanelData, 190, 4), CStr(dr.Item("DiallerAccountNumber1")), 495), "'", "''") & "', "
                ' Account number 2 reads bytes 192 and 193. Like the phone numbers, the account
                ' numbers are written as quoted text, with quotes doubled after CheckString.
                strSQL = strSQL & "DiallerAccountNumber2 = '" & Replace(CheckString(getHexString(bytPanelData, 192, 4), CStr(dr.Item("DiallerAccountNumber2")), 496), "'", "''") & "', "
                ' Byte 196 holds six alarm reporting flags in bits 0 to 5. Bits 6 and 7 are not
                ' read.
                strSQL = strSQL & "DiallerMiscAlarmRadioTamper = " & CheckBoolean(CBool(bytPanelData(196) And B00000001), CBool(dr.Item("DiallerMiscAlarmRadioTamper")), 512).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioPanic = " & CheckBoolean(CBool(bytPanelData(196) And B00000010), CBool(dr.Item("DiallerMiscAlarmRadioPanic")), 513).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioBattery = " & CheckBoolean(CBool(bytPanelData(196) And B00000100), CBool(dr.Item("DiallerMiscAlarmRadioBattery")), 514).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmSupervisionFail = " & CheckBoolean(CBool(bytPanelData(196) And B00001000), CBool(dr.Item("DiallerMiscAlarmSupervisionFail")), 515).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelBattery = " & CheckBoolean(CBool(bytPanelData(196) And B00010000), CBool(dr.Item("DiallerMiscAlarmPanelBattery")), 516).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmMainsFail = " & CheckBoolean(CBool(bytPanelData(196) And B00100000), CBool(dr.Item("DiallerMiscAlarmMainsFail")), 517).ToString & ", "
                ' Byte 197 holds eight more alarm flags, with third arguments 504 to 511 in bit
                ' order.
                strSQL = strSQL & "DiallerMiscAlarmDuress = " & CheckBoolean(CBool(bytPanelData(197) And B00000001), CBool(dr.Item("DiallerMiscAlarmDuress")), 504).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmMedical = " & CheckBoolean(CBool(bytPanelData(197) And B00000010), CBool(dr.Item("DiallerMiscAlarmMedical")), 505).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanic = " & CheckBoolean(CBool(bytPanelData(197) And B00000100), CBool(dr.Item("DiallerMiscAlarmPanic")), 506).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmFire = " & CheckBoolean(CBool(bytPanelData(197) And B00001000), CBool(dr.Item("DiallerMiscAlarmFire")), 507).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelTamper = " & CheckBoolean(CBool(bytPanelData(197) And B00010000), CBool(dr.Item("DiallerMiscAlarmPanelTamper")), 508).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmExitTamper = " & CheckBoolean(CBool(bytPanelData(197) And B00100000), CBool(dr.Item("DiallerMiscAlarmExitTamper")), 509).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmKpadTamper = " & CheckBoolean(CBool(bytPanelData(197) And B01000000), CBool(dr.Item("DiallerMiscAlarmKpadTamper")), 510).ToString & ", "
                strSQL = strSQL & "DiallerMiscAlarmInstall = " & CheckBoolean(CBool(bytPanelData(197) And B10000000), CBool(dr.Item("DiallerMiscAlarmInstall")), 511).ToString & ", "
                ' Bytes 200 and 201 follow bytes 196 and 197 bit for bit, for restores instead of
                ' alarms. Each restore's third argument is its alarm's value plus 15: radio tamper
                ' 512 becomes 527, and duress 504 becomes 519.
                strSQL = strSQL & "DiallerMiscRestoreRadioTamper = " & CheckBoolean(CBool(bytPanelData(200) And B00000001), CBool(dr.Item("DiallerMiscRestoreRadioTamper")), 527).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioPanic = " & CheckBoolean(CBool(bytPanelData(200) And B00000010), CBool(dr.Item("DiallerMiscRestoreRadioPanic")), 528).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioBattery = " & CheckBoolean(CBool(bytPanelData(200) And B00000100), CBool(dr.Item("DiallerMiscRestoreRadioBattery")), 529).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreSupervisionFail = " & CheckBoolean(CBool(bytPanelData(200) And B00001000), CBool(dr.Item("DiallerMiscRestoreSupervisionFail")), 530).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelBattery = " & CheckBoolean(CBool(bytPanelData(200) And B00010000), CBool(dr.Item("DiallerMiscRestorePanelBattery")), 531).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreMainsFail = " & CheckBoolean(CBool(bytPanelData(200) And B00100000), CBool(dr.Item("DiallerMiscRestoreMainsFail")), 532).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreDuress = " & CheckBoolean(CBool(bytPanelData(201) And B00000001), CBool(dr.Item("DiallerMiscRestoreDuress")), 519).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreMedical = " & CheckBoolean(CBool(bytPanelData(201) And B00000010), CBool(dr.Item("DiallerMiscRestoreMedical")), 520).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestorePanic = " & CheckBoolean(CBool(bytPanelData(201) And B00000100), CBool(dr.Item("DiallerMiscRestorePanic")), 521).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreFire = " & CheckBoolean(CBool(bytPanelData(201) And B00001000), CBool(dr.Item("DiallerMiscRestoreFire")), 522).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelTamper = " & CheckBoolean(CBool(bytPanelData(201) And B00010000), CBool(dr.Item("DiallerMiscRestorePanelTamper")), 523).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreExitTamper = " & CheckBoolean(CBool(bytPanelData(201) And B00100000), CBool(dr.Item("DiallerMiscRestoreExitTamper")), 524).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreKpadTamper = " & CheckBoolean(CBool(bytPanelData(201) And B01000000), CBool(dr.Item("DiallerMiscRestoreKpadTamper")), 525).ToString & ", "
                strSQL = strSQL & "DiallerMiscRestoreInstall = " & CheckBoolean(CBool(bytPanelData(201) And B10000000), CBool(dr.Item("DiallerMiscRestoreInstall")), 526).ToString & ", "
                ' Bytes 206 and 207 are whole-byte values. The interval and the ring count take
                ' 498 and 497, the reverse of their byte order.
                strSQL = strSQL & "DiallerTestCallInterval = " & CheckByte(bytPanelData(206), CByte(dr.Item("DiallerTestCallInterval")), 498).ToString & ", "
                strSQL = strSQL & "DiallerRequiredRings = " & CheckByte(bytPanelData(207), CByte(dr.Item("DiallerRequiredRings")), 497).ToString & ", "
                ' DiallerTimeBeforeNextTestCall comes from byte 467, the byte just before the
                ' clock bytes 468 to 472.
                strSQL = strSQL & "DiallerTimeBeforeNextTestCall = " & CheckByte(bytPanelData(467), CByte(dr.Item("DiallerTimeBeforeNextTestCall")), 499).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                strUpdate.Add(strSQL)
            Else
                blUpdateError = True
            End If

            strTable = "tblD8_D16AccessControl"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(dt, strSQL) Then
                dr = dt.Rows(0)

                ' Update values.
                strSQL = "UPDATE " & strTable & " SET "
                ' The low seven bits of byte 17 are always read; bit 7 is read only when the
                ' version test below passes. The reader request-to-exit flags on bits 4 to 6 take
                ' 54 to 56.
                strSQL = strSQL & "AccessUseReaderAddresses = " & CheckBoolean(CBool(bytPanelData(17) And B00000001), CBool(dr.Item("AccessUseReaderAddresses")), 0).ToString & ", "
                strSQL = strSQL & "AccessArmDoubleRead = " & CheckBoolean(CBool(bytPanelData(17) And B00000010), CBool(dr.Item("AccessArmDoubleRead")), 1).ToString & ", "
                strSQL = strSQL & "AccessArmSingleReadPushbutton = " & CheckBoolean(CBool(bytPanelData(17) And B00000100), CBool(dr.Item("AccessArmSingleReadPushbutton")), 2).ToString & ", "
                strSQL = strSQL & "AccessDisarm = " & CheckBoolean(CBool(bytPanelData(17) And B00001000), CBool(dr.Item("AccessDisarm")), 3).ToString & ", "
                strSQL = strSQL & "AccessReader1RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And B00010000), CBool(dr.Item("AccessReader1RequestToExit")), 54).ToString & ", "
                strSQL = strSQL & "AccessReader2RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And B00100000), CBool(dr.Item("AccessReader2RequestToExit")), 55).ToString & ", "
                strSQL = strSQL & "AccessReader3RequestToExit = " & CheckBoolean(CBool(bytPanelData(17) And B01000000), CBool(dr.Item("AccessReader3RequestToExit")), 56).ToString & ", "
                ' The strobe column is only written when the version is 53 or later; otherwise it
                ' keeps its stored value. The version comes from Globals.cCustomer, not from
                ' CustomerProductDetails.
                If Globals.cCustomer.Version >= 53 Then
                    ' This item ends with a comma and is always followed by another item, so the
                    ' statement has the same form whether or not it is included.
                    strSQL = strSQL & "AccessReaderEnableStrobe = " & CheckBoolean(CBool(bytPanelData(17) And B10000000), CBool(dr.Item("AccessReaderEnableStrobe")), 33).ToString & ", "
                End If
                ' Only bits 0, 1 and 4 of byte 18 are read.
                strSQL = strSQL & "AccessLatchOrZoneFollow = " & CheckBoolean(CBool(bytPanelData(18) And B00000001), CBool(dr.Item("AccessLatchOrZoneFollow")), 4).ToString & ", "
                strSQL = strSQL & "AccessDoorOutputExpanderZone = " & CheckBoolean(CBool(bytPanelData(18) And B00000010), CBool(dr.Item("AccessDoorOutputExpanderZone")), 5).ToString & ", "
                strSQL = strSQL & "AccessDoorFlashKeypad = " & CheckBoolean(CBool(bytPanelData(18) And B00010000), CBool(dr.Item("AccessDoorFlashKeypad")), 8).ToString & ", "
                ' Bytes 19, 20 and 21 each give one reader's four auxiliary output choices in
                ' their low nibble. The third arguments step by 8 from reader to reader: 9 to 12,
                ' 17 to 20, then 25 to 28.
                strSQL = strSQL & "AccessReader1OutputAux1 = " & CheckBoolean(CBool(bytPanelData(19) And B00000001), CBool(dr.Item("AccessReader1OutputAux1")), 9).ToString & ", "
                strSQL = strSQL & "AccessReader1OutputAux2 = " & CheckBoolean(CBool(bytPanelData(19) And B00000010), CBool(dr.Item("AccessReader1OutputAux2")), 10).ToString & ", "
                strSQL = strSQL & "AccessReader1OutputAux3 = " & CheckBoolean(CBool(bytPanelData(19) And B00000100), CBool(dr.Item("AccessReader1OutputAux3")), 11).ToString & ", "
                strSQL = strSQL & "AccessReader1OutputAux4 = " & CheckBoolean(CBool(bytPanelData(19) And B00001000), CBool(dr.Item("AccessReader1OutputAux4")), 12).ToString & ", "
                strSQL = strSQL & "AccessReader2OutputAux1 = " & CheckBoolean(CBool(bytPanelData(20) And B00000001), CBool(dr.Item("AccessReader2OutputAux1")), 17).ToString & ", "
                strSQL = strSQL & "AccessReader2OutputAux2 = " & CheckBoolean(CBool(bytPanelData(20) And B00000010), CBool(dr.Item("AccessReader2OutputAux2")), 18).ToString & ", "
                strSQL = strSQL & "AccessReader2OutputAux3 = " & CheckBoolean(CBool(bytPanelData(20) And B00000100), CBool(dr.Item("AccessReader2OutputAux3")), 19).ToString & ", "
                strSQL = strSQL & "AccessReader2OutputAux4 = " & CheckBoolean(CBool(bytPanelData(20) And B00001000), CBool(dr.Item("AccessReader2OutputAux4")), 20).ToString & ", "
                strSQL = strSQL & "AccessReader3OutputAux1 = " & CheckBoolean(CBool(bytPanelData(21) And B00000001), CBool(dr.Item("AccessReader3OutputAux1")), 25).ToString & ", "
                strSQL = strSQL & "AccessReader3OutputAux2 = " & CheckBoolean(CBool(bytPanelData(21) And B00000010), CBool(dr.Item("AccessReader3OutputAux2")), 26).ToString & ", "
                strSQL = strSQL & "AccessReader3OutputAux3 = " & CheckBoolean(CBool(bytPanelData(21) And B00000100), CBool(dr.Item("AccessReader3OutputAux3")), 27).ToString & ", "
                strSQL = strSQL & "AccessReader3OutputAux4 = " & CheckBoolean(CBool(bytPanelData(21) And B00001000), CBool(dr.Item("AccessReader3OutputAux4")), 28).ToString & ", "
                ' The reader output timers come from bytes 226, 234 and 242, the byte after each
                ' reader's 7-byte user array, and are passed as whole-byte values.
                strSQL = strSQL & "AccessReader1OutputTimer = " & CheckByte(bytPanelData(226), CByte(dr.Item("AccessReader1OutputTimer")), 51).ToString & ", "
                strSQL = strSQL & "AccessReader2OutputTimer = " & CheckByte(bytPanelData(234), CByte(dr.Item("AccessReader2OutputTimer")), 52).ToString & ", "
                strSQL = strSQL & "AccessReader3OutputTimer = " & CheckByte(bytPanelData(242), CByte(dr.Item("AccessReader3OutputTimer")), 53).ToString & ", "

                ' Door zones 9 to 16, taken from byte 243, are only written for the D16. Other
                ' models leave those columns as stored. Every item in this block ends with a
                ' comma, so the block must stay ahead of a field that is always written.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' Byte 243 maps bit 0 to zone 9 through bit 7 to zone 16, with third arguments
                    ' 42 to 49. For example, a value of 3 in byte 243 sets door zones 9 and 10 and
                    ' clears 11 to 16.
                    strSQL = strSQL & "AccessDoorZone9 = " & CheckBoolean(CBool(bytPanelData(243) And B00000001), CBool(dr.Item("AccessDoorZone9")), 42).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone10 = " & CheckBoolean(CBool(bytPanelData(243) And B00000010), CBool(dr.Item("AccessDoorZone10")), 43).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone11 = " & CheckBoolean(CBool(bytPanelData(243) And B00000100), CBool(dr.Item("AccessDoorZone11")), 44).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone12 = " & CheckBoolean(CBool(bytPanelData(243) And B00001000), CBool(dr.Item("AccessDoorZone12")), 45).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone13 = " & CheckBoolean(CBool(bytPanelData(243) And B00010000), CBool(dr.Item("AccessDoorZone13")), 46).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone14 = " & CheckBoolean(CBool(bytPanelData(243) And B00100000), CBool(dr.Item("AccessDoorZone14")), 47).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone15 = " & CheckBoolean(CBool(bytPanelData(243) And B01000000), CBool(dr.Item("AccessDoorZone15")), 48).ToString & ", "
                    strSQL = strSQL & "AccessDoorZone16 = " & CheckBoolean(CBool(bytPanelData(243) And B10000000), CBool(dr.Item("AccessDoorZone16")), 49).ToString & ", "
                End If

                ' Byte 244 does the same for zones 1 to 8, with third arguments 34 to 41, and is
                ' read for every model.
                strSQL = strSQL & "AccessDoorZone1 = " & CheckBoolean(CBool(bytPanelData(244) And B00000001), CBool(dr.Item("AccessDoorZone1")), 34).ToString & ", "
                strSQL = strSQL & "AccessDoorZone2 = " & CheckBoolean(CBool(bytPanelData(244) And B00000010), CBool(dr.Item("AccessDoorZone2")), 35).ToString & ", "
                strSQL = strSQL & "AccessDoorZone3 = " & CheckBoolean(CBool(bytPanelData(244) And B00000100), CBool(dr.Item("AccessDoorZone3")), 36).ToString & ", "
                strSQL = strSQL & "AccessDoorZone4 = " & CheckBoolean(CBool(bytPanelData(244) And B00001000), CBool(dr.Item("AccessDoorZone4")), 37).ToString & ", "
                strSQL = strSQL & "AccessDoorZone5 = " & CheckBoolean(CBool(bytPanelData(244) And B00010000), CBool(dr.Item("AccessDoorZone5")), 38).ToString & ", "
                strSQL = strSQL & "AccessDoorZone6 = " & CheckBoolean(CBool(bytPanelData(244) And B00100000), CBool(dr.Item("AccessDoorZone6")), 39).ToString & ", "
                strSQL = strSQL & "AccessDoorZone7 = " & CheckBoolean(CBool(bytPanelData(244) And B01000000), CBool(dr.Item("AccessDoorZone7")), 40).ToString & ", "
                strSQL = strSQL & "AccessDoorZone8 = " & CheckBoolean(CBool(bytPanelData(244) And B10000000), CBool(dr.Item("AccessDoorZone8")), 41).ToString & ", "
                ' AccessDoorLeftOpenTime, from byte 245, is always written and ends the SET list.
                ' That is what allows both optional blocks above to end every item with a comma.
                strSQL = strSQL & "AccessDoorLeftOpenTime = " & CheckByte(bytPanelData(245), CByte(dr.Item("AccessDoorLeftOpenTime")), 50).ToString
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                strUpdate.Add(strSQL)
            Else
                blUpdateError = True
            End If

            ' The clock table takes the five consecutive bytes 468 to 472. Byte 472 is the highest
            ' index read anywhere in this method.
            strTable = "tblD8_D16RealTimeClock"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If FillDataTable(dt, strSQL) Then
                dr = dt.Rows(0)

                ' Update values.
                strSQL = "UPDATE " & strTable & " SET "
                ' Minute, hour, day and month are passed to CheckByte exactly as the panel bytes
                ' hold them, with no conversion or range check in this method.
                strSQL = strSQL & "RTCMinute = " & CheckByte(bytPanelData(468), CByte(dr.Item("RTCMinute")), 594).ToString & ", "
                strSQL = strSQL & "RTCHour = " & CheckByte(bytPanelData(469), CByte(dr.Item("RTCHour")), 595).ToString & ", "
                strSQL = strSQL & "RTCDay = " & CheckByte(bytPanelData(470), CByte(dr.Item("RTCDay")), 596).ToString & ", "
                strSQL = strSQL & "RTCMonth = " & CheckByte(bytPanelData(471), CByte(dr.Item("RTCMonth")), 597).ToString & ", "
                ' The panel holds the year as an offset from 2000, so a byte of 24 becomes 2024.
                ' The sum can reach 2255, past the Byte range, so it is compared as an Integer.
                strSQL = strSQL & "RTCYear = " & CheckInteger(bytPanelData(472) + 2000, CInt(dr.Item("RTCYear")), 598).ToString
                ' Like the other single-row tables, the clock row is keyed on CustomerID alone.
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                strUpdate.Add(strSQL)
            Else
                ' As with any other failed table read, a failed clock read still lets the
                ' statements already queued for the other tables run below.
                blUpdateError = True
            End If

            ' All gathered statements run in this one call. A table whose SELECT failed is simply
            ' absent from the list, while the other tables are still written.
            If Not ExecuteSQLUpdateStatement(strUpdate) Then blUpdateError = True

            ' If update errors or no connection
            If blUpdateError Then
                ' This covers both a table that could not be read and a failed execute. The
                ' message does not say which one happened.
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If
        Catch ex As Exception
            ' Any exception thrown before the execute call ends up here with nothing written. That
            ' includes an index past the end of bytPanelData, a missing user or zone row, and a
            ' DBNull column.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

End Class
