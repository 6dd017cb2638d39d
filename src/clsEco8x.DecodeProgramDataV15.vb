' Decodes a raw panel programming byte block for one customer into SQL UPDATE statements for five
' tables, then applies them in one batch. For each table it selects the customer's stored rows and
' reads each setting from a fixed byte offset and bit mask. It passes the decoded value, the
' stored value and a per-setting item number to the CheckData helpers, and writes the returned
' value into the statement. Statements collect in a list that runs only after all five tables are
' processed, so an exception raised while decoding means no statement is executed. A failed table
' read sets an error flag but does not stop the other tables.
Partial Class clsEco8x
    Implements ILorroTix

    ''' <summary>
    ''' Reads bytPanelData by absolute index up to 248, so the block must hold at least 249 bytes. A
    ''' shorter block raises an IndexOutOfRangeException, which the Catch reports.
    ''' CustomerProductDetails supplies only the CustomerID used in every WHERE clause.
    ''' </summary>
    Private Sub DecodeProgramDataV15(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        Dim dtTable As New DataTable
        Dim drRow As DataRow
        Dim intUser, intBitMask As Integer
        Dim bytValue As Byte
        Dim blnRadioKey As Boolean
        Dim lstSQL As New List(Of String)
        ' Called once, before any of the CheckData calls that follow, with the item count of the
        ' product option. The item numbers passed below run from 0 to 377.
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
        Dim strCustomerID, strTable As String
        Dim blnError As Boolean = False
        ' The ID is converted to text once and appended unquoted to every SELECT and UPDATE, so it
        ' appears in the SQL as a numeric literal.
        strCustomerID = CustomerProductDetails.CustomerID.ToString()
        Try
            strTable = "tblEco8"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtTable, strSQL) Then
                ' Only the first returned row is used. If the read succeeds but returns no rows,
                ' Rows(0) throws and control jumps to the Catch before any statement is executed.
                drRow = dtTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Byte 0 carries general alarm options bit by bit: mask 1 is bit 0, 4 is bit 2, 8
                ' bit 3, 32 bit 5 and 64 bit 6, while masks 2, 16 and 128 of this byte are not
                ' read. Each flag is true when its bit is set, and the value CheckBoolean returns
                ' is written as its ToString text.
                strSQL = strSQL & "AlarmEntryBeeps = " & CheckData.CheckBoolean((bytPanelData(0) And 1) <> 0, CBool(drRow("AlarmEntryBeeps")), 3).ToString() & ", "
                strSQL = strSQL & "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean((bytPanelData(0) And 4) <> 0, CBool(drRow("AlarmKeyswitchArmDisarm")), 4).ToString() & ", "
                strSQL = strSQL & "AlarmTamperLockout = " & CheckData.CheckBoolean((bytPanelData(0) And 8) <> 0, CBool(drRow("AlarmTamperLockout")), 5).ToString() & ", "
                strSQL = strSQL & "AlarmAutoExclude = " & CheckData.CheckBoolean((bytPanelData(0) And 32) <> 0, CBool(drRow("AlarmAutoExclude")), 6).ToString() & ", "
                strSQL = strSQL & "AlarmDisableDisplay = " & CheckData.CheckBoolean((bytPanelData(0) And 64) <> 0, CBool(drRow("AlarmDisableDisplay")), 7).ToString() & ", "
                ' Byte 1 holds the tamper and panic output flags with all eight bits in use. Their
                ' item numbers (24 to 31) do not follow the order of columns in the statement, so
                ' keep each column's item number with its column when reordering.
                strSQL = strSQL & "AlarmTamperReset = " & CheckData.CheckBoolean((bytPanelData(1) And 1) <> 0, CBool(drRow("AlarmTamperReset")), 24).ToString() & ", "
                strSQL = strSQL & "AlarmTamperStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And 2) <> 0, CBool(drRow("AlarmTamperStrobe")), 25).ToString() & ", "
                strSQL = strSQL & "AlarmTamperSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And 4) <> 0, CBool(drRow("AlarmTamperSonalert")), 26).ToString() & ", "
                strSQL = strSQL & "AlarmTamperSiren = " & CheckData.CheckBoolean((bytPanelData(1) And 8) <> 0, CBool(drRow("AlarmTamperSiren")), 27).ToString() & ", "
                strSQL = strSQL & "AlarmPanicReset = " & CheckData.CheckBoolean((bytPanelData(1) And 16) <> 0, CBool(drRow("AlarmPanicReset")), 28).ToString() & ", "
                strSQL = strSQL & "AlarmPanicStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And 32) <> 0, CBool(drRow("AlarmPanicStrobe")), 29).ToString() & ", "
                strSQL = strSQL & "AlarmPanicSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And 64) <> 0, CBool(drRow("AlarmPanicSonalert")), 30).ToString() & ", "
                strSQL = strSQL & "AlarmPanicSiren = " & CheckData.CheckBoolean((bytPanelData(1) And 128) <> 0, CBool(drRow("AlarmPanicSiren")), 31).ToString() & ", "
                ' Byte 2 flags use item numbers 8 to 15, lower than the byte 1 flags above, so
                ' item numbers are assigned independently of byte position.
                strSQL = strSQL & "AlarmShortcutViewMemory = " & CheckData.CheckBoolean((bytPanelData(2) And 1) <> 0, CBool(drRow("AlarmShortcutViewMemory")), 8).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean((bytPanelData(2) And 2) <> 0, CBool(drRow("AlarmShortcutZoneExclude")), 9).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutMonitor = " & CheckData.CheckBoolean((bytPanelData(2) And 4) <> 0, CBool(drRow("AlarmShortcutMonitor")), 10).ToString() & ", "
                strSQL = strSQL & "AlarmSmokeOutputResetOnAux1 = " & CheckData.CheckBoolean((bytPanelData(2) And 8) <> 0, CBool(drRow("AlarmSmokeOutputResetOnAux1")), 11).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean((bytPanelData(2) And 16) <> 0, CBool(drRow("AlarmShortcutArea1Arm")), 12).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean((bytPanelData(2) And 32) <> 0, CBool(drRow("AlarmShortcutArea2Arm")), 13).ToString() & ", "
                strSQL = strSQL & "AlarmSirenAutoExclude = " & CheckData.CheckBoolean((bytPanelData(2) And 64) <> 0, CBool(drRow("AlarmSirenAutoExclude")), 14).ToString() & ", "
                strSQL = strSQL & "AlarmExitDelayFactor = " & CheckData.CheckBoolean((bytPanelData(2) And 128) <> 0, CBool(drRow("AlarmExitDelayFactor")), 15).ToString() & ", "
                ' Byte 3 carries the monitor and day output flags in all eight bits, items 32 to
                ' 39.
                strSQL = strSQL & "AlarmMonitorReset = " & CheckData.CheckBoolean((bytPanelData(3) And 1) <> 0, CBool(drRow("AlarmMonitorReset")), 32).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And 2) <> 0, CBool(drRow("AlarmMonitorStrobe")), 33).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorSonalert = " & CheckData.CheckBoolean((bytPanelData(3) And 4) <> 0, CBool(drRow("AlarmMonitorSonalert")), 34).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(3) And 8) <> 0, CBool(drRow("AlarmMonitorSiren")), 35).ToString() & ", "
                strSQL = strSQL & "AlarmDayReset = " & CheckData.CheckBoolean((bytPanelData(3) And 16) <> 0, CBool(drRow("AlarmDayReset")), 36).ToString() & ", "
                strSQL = strSQL & "AlarmDayStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And 32) <> 0, CBool(drRow("AlarmDayStrobe")), 37).ToString() & ", "
                strSQL = strSQL & "AlarmDaySonalert = " & CheckData.CheckBoolean((bytPanelData(3) And 64) <> 0, CBool(drRow("AlarmDaySonalert")), 38).ToString() & ", "
                strSQL = strSQL & "AlarmDaySiren = " & CheckData.CheckBoolean((bytPanelData(3) And 128) <> 0, CBool(drRow("AlarmDaySiren")), 39).ToString() & ", "
                ' Byte 4 carries items 16 to 23, one per bit.
                strSQL = strSQL & "AlarmMonitor2Second = " & CheckData.CheckBoolean((bytPanelData(4) And 1) <> 0, CBool(drRow("AlarmMonitor2Second")), 16).ToString() & ", "
                strSQL = strSQL & "AlarmDay2Second = " & CheckData.CheckBoolean((bytPanelData(4) And 2) <> 0, CBool(drRow("AlarmDay2Second")), 17).ToString() & ", "
                strSQL = strSQL & "AlarmChime = " & CheckData.CheckBoolean((bytPanelData(4) And 4) <> 0, CBool(drRow("AlarmChime")), 18).ToString() & ", "
                strSQL = strSQL & "AlarmArmDisarmChirp = " & CheckData.CheckBoolean((bytPanelData(4) And 8) <> 0, CBool(drRow("AlarmArmDisarmChirp")), 19).ToString() & ", "
                strSQL = strSQL & "Alarm50Hz = " & CheckData.CheckBoolean((bytPanelData(4) And 16) <> 0, CBool(drRow("Alarm50Hz")), 20).ToString() & ", "
                strSQL = strSQL & "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean((bytPanelData(4) And 32) <> 0, CBool(drRow("AlarmDoubleKeyPanic")), 21).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutFire = " & CheckData.CheckBoolean((bytPanelData(4) And 64) <> 0, CBool(drRow("AlarmShortcutFire")), 22).ToString() & ", "
                strSQL = strSQL & "AlarmShortcutMedical = " & CheckData.CheckBoolean((bytPanelData(4) And 128) <> 0, CBool(drRow("AlarmShortcutMedical")), 23).ToString() & ", "
                ' Bytes 5 to 11 belong to the dialler and are decoded there. The alarm section
                ' resumes at byte 12, where only masks 2 and 128 are read.
                strSQL = strSQL & "Alarm3k3Resistor = " & CheckData.CheckBoolean((bytPanelData(12) And 2) <> 0, CBool(drRow("Alarm3k3Resistor")), 40).ToString() & ", "
                strSQL = strSQL & "AlarmQuietChirps = " & CheckData.CheckBoolean((bytPanelData(12) And 128) <> 0, CBool(drRow("AlarmQuietChirps")), 41).ToString() & ", "
                ' In byte 13 every bit except mask 8 is read.
                strSQL = strSQL & "AlarmPulseArea1Output = " & CheckData.CheckBoolean((bytPanelData(13) And 1) <> 0, CBool(drRow("AlarmPulseArea1Output")), 42).ToString() & ", "
                strSQL = strSQL & "AlarmPulseArea2Output = " & CheckData.CheckBoolean((bytPanelData(13) And 2) <> 0, CBool(drRow("AlarmPulseArea2Output")), 43).ToString() & ", "
                strSQL = strSQL & "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(13) And 4) <> 0, CBool(drRow("AlarmQuietMonitorSiren")), 44).ToString() & ", "
                strSQL = strSQL & "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean((bytPanelData(13) And 16) <> 0, CBool(drRow("AlarmRadioKeyMonitor")), 45).ToString() & ", "
                strSQL = strSQL & "AlarmDisableMainsFail = " & CheckData.CheckBoolean((bytPanelData(13) And 32) <> 0, CBool(drRow("AlarmDisableMainsFail")), 46).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorArmChirps = " & CheckData.CheckBoolean((bytPanelData(13) And 64) <> 0, CBool(drRow("AlarmMonitorArmChirps")), 47).ToString() & ", "
                strSQL = strSQL & "AlarmMonitorArm4Button = " & CheckData.CheckBoolean((bytPanelData(13) And 128) <> 0, CBool(drRow("AlarmMonitorArm4Button")), 48).ToString() & ", "
                ' Bytes 14 and 15 hold the auxiliary output options, items 50 to 59. Byte 14 uses
                ' its low four bits and byte 15 its low six.
                strSQL = strSQL & "Aux1SmokeDetectorOutput = " & CheckData.CheckBoolean((bytPanelData(14) And 1) <> 0, CBool(drRow("Aux1SmokeDetectorOutput")), 50).ToString() & ", "
                strSQL = strSQL & "Aux1Area1Armed = " & CheckData.CheckBoolean((bytPanelData(14) And 2) <> 0, CBool(drRow("Aux1Area1Armed")), 51).ToString() & ", "
                strSQL = strSQL & "Aux1RadioAuxButtonToggle = " & CheckData.CheckBoolean((bytPanelData(14) And 4) <> 0, CBool(drRow("Aux1RadioAuxButtonToggle")), 52).ToString() & ", "
                strSQL = strSQL & "Aux1RadioAuxButtonPulse = " & CheckData.CheckBoolean((bytPanelData(14) And 8) <> 0, CBool(drRow("Aux1RadioAuxButtonPulse")), 53).ToString() & ", "
                strSQL = strSQL & "Aux2ZoneAlarm = " & CheckData.CheckBoolean((bytPanelData(15) And 1) <> 0, CBool(drRow("Aux2ZoneAlarm")), 54).ToString() & ", "
                strSQL = strSQL & "Aux2Area2Armed = " & CheckData.CheckBoolean((bytPanelData(15) And 2) <> 0, CBool(drRow("Aux2Area2Armed")), 55).ToString() & ", "
                strSQL = strSQL & "Aux2RadioPanicButtonToggle = " & CheckData.CheckBoolean((bytPanelData(15) And 4) <> 0, CBool(drRow("Aux2RadioPanicButtonToggle")), 56).ToString() & ", "
                strSQL = strSQL & "Aux2RadioPanicButtonPulse = " & CheckData.CheckBoolean((bytPanelData(15) And 8) <> 0, CBool(drRow("Aux2RadioPanicButtonPulse")), 57).ToString() & ", "
                strSQL = strSQL & "Aux2LineFail = " & CheckData.CheckBoolean((bytPanelData(15) And 16) <> 0, CBool(drRow("Aux2LineFail")), 58).ToString() & ", "
                strSQL = strSQL & "Aux2FailToCommunicate = " & CheckData.CheckBoolean((bytPanelData(15) And 32) <> 0, CBool(drRow("Aux2FailToCommunicate")), 59).ToString() & ", "
                ' Whole-byte settings are passed to CheckByte without masking, and the column
                ' receives whatever CheckByte returns.
                strSQL = strSQL & "AlarmEntryDelayTime = " & CheckData.CheckByte(bytPanelData(36), CByte(drRow("AlarmEntryDelayTime")), 0).ToString() & ", "
                strSQL = strSQL & "AlarmExitDelay = " & CheckData.CheckByte(bytPanelData(37), CByte(drRow("AlarmExitDelay")), 1).ToString() & ", "
                strSQL = strSQL & "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(38), CByte(drRow("AlarmResetTime")), 2).ToString() & ", "
                ' This is the last assignment, so it has no trailing comma before the WHERE
                ' clause; adding a column after it means adding ", " here. Item 49 sits between
                ' the byte 13 flags and the auxiliary items.
                strSQL = strSQL & "AlarmEOLResistor = " & CheckData.CheckByte(bytPanelData(172), CByte(drRow("AlarmEOLResistor")), 49).ToString()
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                ' Only queued here; nothing is written until the batch call near the end.
                lstSQL.Add(strSQL)
            Else
                ' The flag does not stop decoding: the remaining tables are still read and their
                ' statements still executed.
                blnError = True
            End If

            ' The same dtTable is passed again for the users table, and rows are then located by
            ' UserNumber with Select rather than by position.
            strTable = "tblEco8Users"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtTable, strSQL) Then
                ' Visits users 1 to 15 and then user 99. When the counter reaches 16 it is set to
                ' 99, that user is handled, the counter goes to 100 and the loop ends, giving 16
                ' updates.
                intUser = 1
                Do
                    ' Jumping to 99 rather than stopping lets the same loop body handle the extra
                    ' user, whose row takes the Else branch below. Users 16 to 98 are never
                    ' visited.
                    If intUser > 15 Then
                        intUser = 99
                    End If
                    ' Select returns an array, and indexing (0) throws if no row has this
                    ' UserNumber, so all 16 user rows must already exist.
                    drRow = dtTable.Select("UserNumber = " & intUser.ToString())(0)
                    strSQL = "UPDATE " & strTable & " SET "
                    ' The mask is the user's bit within its byte: (intUser - 1) And 7 picks the
                    ' bit, and (intUser - 1) \ 8 picks the byte below. For user 10, (9 And 7) = 1
                    ' gives mask 2, and 9 \ 8 = 1 selects the second byte of each two-byte group.
                    ' For user 99 the mask is computed but not used.
                    intBitMask = CInt(Math.Pow(2, (intUser - 1) And 7))
                    If intUser <= 15 Then
                        Dim intRadioKey As Integer = 0
                        ' Radio key flags occupy bytes 33 and 34: users 1 to 8 in byte 33 and
                        ' users 9 to 15 in byte 34, so user 10 reads byte 34 with mask 2.
                        blnRadioKey = (bytPanelData(33 + (intUser - 1) \ 8) And intBitMask) <> 0
                        ' intRadioKey mirrors the flag as 0 or 1 and decides below how the code
                        ' bytes are read.
                        If blnRadioKey Then
                            intRadioKey = 1
                        End If
                        ' Item numbers are offset per user: radio key items run from 211 for user
                        ' 1 to 225 for user 15.
                        strSQL = strSQL & "UserRadioKey = " & CheckData.CheckBoolean(blnRadioKey, CBool(drRow("UserRadioKey")), 211 + intUser - 1).ToString() & ", "
                        ' Each per-user flag set is a two-byte bitmap selected the same way: area
                        ' 1 at 71-72, area 2 at 73-74, arm only at 238-239 and code-only arming at
                        ' 240-241. Their items start at 151, 166, 181 and 196 and advance one per
                        ' user, so the blocks run on without gaps up to 225.
                        strSQL = strSQL & "UserArea1 = " & CheckData.CheckBoolean((bytPanelData(71 + (intUser - 1) \ 8) And intBitMask) <> 0, CBool(drRow("UserArea1")), 151 + intUser - 1).ToString() & ", "
                        strSQL = strSQL & "UserArea2 = " & CheckData.CheckBoolean((bytPanelData(73 + (intUser - 1) \ 8) And intBitMask) <> 0, CBool(drRow("UserArea2")), 166 + intUser - 1).ToString() & ", "
                        strSQL = strSQL & "UserArmOnly = " & CheckData.CheckBoolean((bytPanelData(238 + (intUser - 1) \ 8) And intBitMask) <> 0, CBool(drRow("UserArmOnly")), 181 + intUser - 1).ToString() & ", "
                        strSQL = strSQL & "UserCodeOnlyArm = " & CheckData.CheckBoolean((bytPanelData(240 + (intUser - 1) \ 8) And intBitMask) <> 0, CBool(drRow("UserCodeOnlyArm")), 196 + intUser - 1).ToString() & ", "
                        Dim strUserCode As String
                        If intRadioKey = 0 Then
                            ' Each user code is 3 bytes starting at 191 + (user - 1) * 3 and read
                            ' as 6 characters, so user 1 reads bytes 191 to 193 and user 15 reads
                            ' 233 to 235. Codes of users without a radio key are read as BCD
                            ' digits.
                            strUserCode = DataConversion.getBCDString(bytPanelData, 191 + (intUser - 1) * 3, 6)
                        Else
                            ' For a radio key user, the same 3 bytes are read as hexadecimal
                            ' characters instead of BCD digits.
                            strUserCode = DataConversion.getHexString(bytPanelData, 191 + (intUser - 1) * 3, 6)
                        End If
                        ' The code is wrapped in single quotes as a text column, with items 120 to
                        ' 134 covering users 1 to 15. This is the last column in the SET list, so
                        ' it takes no trailing comma.
                        strSQL = strSQL & "UserCode = '" & CheckData.CheckString(strUserCode, CStr(drRow("UserCode")), 120 + intUser - 1) & "'"
                    Else
                        ' User 99 stores only a code, read as BCD from bytes 169 to 171, with item
                        ' 135 directly after user 15's item. None of the flag columns are updated
                        ' for this user.
                        strSQL = strSQL & "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 169, 6), CStr(drRow("UserCode")), 135) & "'"
                    End If
                    ' Both CustomerID and UserNumber are needed so each statement touches a single
                    ' user row.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & intUser.ToString()
                    lstSQL.Add(strSQL)
                    ' The increment after user 99 makes the counter 100, which ends the loop.
                    intUser = intUser + 1
                Loop While intUser <= 99
            Else
                blnError = True
            End If

            strTable = "tblEco8Zones"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtTable, strSQL) Then
                ' Zones 1 to 8 fit one byte per setting, so unlike the user bitmaps each zone
                ' bitmap here is a single byte and only the mask changes per zone.
                For intZone As Integer = 1 To 8
                    ' Indexing (0) throws if the zone row is missing, sending control to the Catch
                    ' before anything is written.
                    drRow = dtTable.Select("ZoneNumber = " & intZone.ToString())(0)
                    strSQL = "UPDATE " & strTable & " SET "
                    ' (intZone - 1) And 7 equals intZone - 1 for zones 1 to 8, so the mask runs
                    ' from 1 for zone 1 up to 128 for zone 8.
                    intBitMask = CInt(Math.Pow(2, (intZone - 1) And 7))
                    ' Vibration sensitivity is spread over nine bitmaps at even bytes 40 to 56,
                    ' one per level 0 to 8. The checks run in rising order and each match
                    ' overwrites bytValue, so the highest level whose bit is set wins. For zone 3
                    ' (mask 4) with that bit set in bytes 42 and 48, the result is 4; if no bit is
                    ' set the value stays 0.
                    bytValue = 0
                    If (bytPanelData(40) And intBitMask) > 0 Then
                        bytValue = 0
                    End If
                    If (bytPanelData(42) And intBitMask) > 0 Then
                        bytValue = 1
                    End If
                    If (bytPanelData(44) And intBitMask) > 0 Then
                        bytValue = 2
                    End If
                    If (bytPanelData(46) And intBitMask) > 0 Then
                        bytValue = 3
                    End If
                    If (bytPanelData(48) And intBitMask) > 0 Then
                        bytValue = 4
                    End If
                    If (bytPanelData(50) And intBitMask) > 0 Then
                        bytValue = 5
                    End If
                    If (bytPanelData(52) And intBitMask) > 0 Then
                        bytValue = 6
                    End If
                    If (bytPanelData(54) And intBitMask) > 0 Then
                        bytValue = 7
                    End If
                    If (bytPanelData(56) And intBitMask) > 0 Then
                        bytValue = 8
                    End If
                    ' Items 226 to 233 for zones 1 to 8.
                    strSQL = strSQL & "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytValue, CByte(drRow("ZoneVibrationSensitivityValue")), 226 + intZone - 1).ToString() & ", "
                    ' Each zone setting takes a block of eight items, one per zone: two-trigger
                    ' starts at 234, entry delay type at 242, lockout at 250, and so on up to the
                    ' zone ID at 370.
                    strSQL = strSQL & "ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelData(58) And intBitMask) <> 0, CBool(drRow("ZoneTwoTrigger")), 234 + intZone - 1).ToString() & ", "
                    ' Entry delay type follows the same rule as sensitivity over three bitmaps at
                    ' bytes 60, 62 and 64. It gives 0, 1 or 2, with the later byte winning.
                    bytValue = 0
                    If (bytPanelData(60) And intBitMask) > 0 Then
                        bytValue = 0
                    End If
                    If (bytPanelData(62) And intBitMask) > 0 Then
                        bytValue = 1
                    End If
                    If (bytPanelData(64) And intBitMask) > 0 Then
                        bytValue = 2
                    End If
                    strSQL = strSQL & "ZoneEntryDelayType = " & CheckData.CheckByte(bytValue, CByte(drRow("ZoneEntryDelayType")), 242 + intZone - 1).ToString() & ", "
                    ' Each remaining flag reads one byte at the zone's mask. Bytes 72 and 74 are
                    ' skipped in this run because bytes 71 to 74 hold the per-user area bitmaps
                    ' decoded above.
                    strSQL = strSQL & "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(66) And intBitMask) <> 0, CBool(drRow("ZoneLockout")), 250 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateArea1 = " & CheckData.CheckBoolean((bytPanelData(68) And intBitMask) <> 0, CBool(drRow("ZoneOperateArea1")), 258 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateArea2 = " & CheckData.CheckBoolean((bytPanelData(70) And intBitMask) <> 0, CBool(drRow("ZoneOperateArea2")), 266 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(76) And intBitMask) <> 0, CBool(drRow("ZoneOperateMonitor")), 274 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(78) And intBitMask) <> 0, CBool(drRow("ZoneOperate24Hours")), 282 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(80) And intBitMask) <> 0, CBool(drRow("ZoneOperateDay")), 290 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputReset = " & CheckData.CheckBoolean((bytPanelData(82) And intBitMask) <> 0, CBool(drRow("ZoneOutputReset")), 298 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputStrobe = " & CheckData.CheckBoolean((bytPanelData(84) And intBitMask) <> 0, CBool(drRow("ZoneOutputStrobe")), 306 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputSonalert = " & CheckData.CheckBoolean((bytPanelData(86) And intBitMask) <> 0, CBool(drRow("ZoneOutputSonalert")), 314 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputSiren = " & CheckData.CheckBoolean((bytPanelData(88) And intBitMask) <> 0, CBool(drRow("ZoneOutputSiren")), 322 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean((bytPanelData(90) And intBitMask) <> 0, CBool(drRow("ZoneOutputAuxilary2")), 330 + intZone - 1).ToString() & ", "
                    ' Report flags come from bytes 158, 162 and 166, four apart.
                    strSQL = strSQL & "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(158) And intBitMask) <> 0, CBool(drRow("ZoneReportAlarm")), 338 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(162) And intBitMask) <> 0, CBool(drRow("ZoneReportRestore")), 346 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(166) And intBitMask) <> 0, CBool(drRow("ZoneReportMultiple")), 354 + intZone - 1).ToString() & ", "
                    ' This zone's bit in byte 237 picks between the two radio zone types. IIf
                    ' evaluates both arguments and returns Object, hence the CInt.
                    Dim intZoneType As Integer = CInt(IIf((bytPanelData(237) And intBitMask) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR))
                    ' Each zone ID is 2 bytes at 175 + (zone - 1) * 2, read as 4 hex characters,
                    ' so zone 1 reads bytes 175-176 and zone 8 reads 189-190.
                    Dim strZoneId As String = DataConversion.getHexString(bytPanelData, 175 + (intZone - 1) * 2, 4)
                    ' An ID of all FF bytes, in either letter case, forces the type to 0 whatever
                    ' byte 237 says; the ID text itself is still stored.
                    If strZoneId = "FFFF" OrElse strZoneId = "ffff" Then
                        intZoneType = 0
                    End If
                    ' CByte raises OverflowException for values above 255, so any ZoneTypes value
                    ' chosen above must fit in a byte.
                    strSQL = strSQL & "ZoneType = " & CheckData.CheckByte(CByte(intZoneType), CByte(drRow("ZoneType")), 362 + intZone - 1).ToString() & ", "
                    strSQL = strSQL & "ZoneIdCode = '" & CheckData.CheckString(strZoneId, CStr(drRow("ZoneIdCode")), 370 + intZone - 1) & "'"
                    ' As with users, the zone number limits each statement to one row.
                    strSQL = strSQL & " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & intZone.ToString()
                    lstSQL.Add(strSQL)
                Next
            Else
                blnError = True
            End If

            ' Dialler settings are one row per customer, like the general alarm row.
            strTable = "tblEco8Dialler"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtTable, strSQL) Then
                drRow = dtTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Bytes 5 to 7 are whole-byte values. Bytes 8 and 9 are option bitmaps with only
                ' some bits read: masks 1, 2 and 8 of byte 8, and masks 1, 2, 16, 64 and 128 of
                ' byte 9.
                strSQL = strSQL & "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5), CByte(drRow("DiallerZoneRestoral")), 67).ToString() & ", "
                strSQL = strSQL & "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6), CByte(drRow("DiallerDiallingMethod")), 68).ToString() & ", "
                strSQL = strSQL & "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7), CByte(drRow("DiallerReportingFormat")), 69).ToString() & ", "
                strSQL = strSQL & "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean((bytPanelData(8) And 1) <> 0, CBool(drRow("DiallerDialAlternativeNumber")), 102).ToString() & ", "
                strSQL = strSQL & "DiallerDialWithDialTone = " & CheckData.CheckBoolean((bytPanelData(8) And 2) <> 0, CBool(drRow("DiallerDialWithDialTone")), 103).ToString() & ", "
                strSQL = strSQL & "DiallerDial4Attempts = " & CheckData.CheckBoolean((bytPanelData(8) And 8) <> 0, CBool(drRow("DiallerDial4Attempts")), 104).ToString() & ", "
                strSQL = strSQL & "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And 1) <> 0, CBool(drRow("DiallerReportArea1OpenClose")), 105).ToString() & ", "
                strSQL = strSQL & "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And 2) <> 0, CBool(drRow("DiallerReportArea2OpenClose")), 106).ToString() & ", "
                strSQL = strSQL & "DiallerReportForcedOpening = " & CheckData.CheckBoolean((bytPanelData(9) And 16) <> 0, CBool(drRow("DiallerReportForcedOpening")), 107).ToString() & ", "
                strSQL = strSQL & "DiallerReportManualExclude = " & CheckData.CheckBoolean((bytPanelData(9) And 64) <> 0, CBool(drRow("DiallerReportManualExclude")), 108).ToString() & ", "
                strSQL = strSQL & "DiallerReportAutoExclude = " & CheckData.CheckBoolean((bytPanelData(9) And 128) <> 0, CBool(drRow("DiallerReportAutoExclude")), 109).ToString() & ", "
                ' Item numbers jump here: byte 10 flags take 98 and 110 to 114, and byte 11 flags
                ' take 99 to 101. These interleave with the byte 8 and 9 items at 102 to 109.
                strSQL = strSQL & "DiallerTestCallEnabled = " & CheckData.CheckBoolean((bytPanelData(10) And 1) <> 0, CBool(drRow("DiallerTestCallEnabled")), 98).ToString() & ", "
                strSQL = strSQL & "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean((bytPanelData(10) And 2) <> 0, CBool(drRow("DiallerReportDelayedMainsFail")), 110).ToString() & ", "
                strSQL = strSQL & "DiallerListenIn = " & CheckData.CheckBoolean((bytPanelData(10) And 4) <> 0, CBool(drRow("DiallerListenIn")), 111).ToString() & ", "
                strSQL = strSQL & "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean((bytPanelData(10) And 8) <> 0, CBool(drRow("DiallerEnableSwingerShutdown")), 112).ToString() & ", "
                strSQL = strSQL & "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean((bytPanelData(10) And 16) <> 0, CBool(drRow("DiallerEnableLineFaultMonitor")), 113).ToString() & ", "
                strSQL = strSQL & "DiallerTestReportClock = " & CheckData.CheckBoolean((bytPanelData(10) And 64) <> 0, CBool(drRow("DiallerTestReportClock")), 114).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean((bytPanelData(11) And 1) <> 0, CBool(drRow("DiallerEnableRemoteUDload")), 99).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean((bytPanelData(11) And 64) <> 0, CBool(drRow("DiallerEnableRemoteEventReporting")), 100).ToString() & ", "
                strSQL = strSQL & "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean((bytPanelData(11) And 128) <> 0, CBool(drRow("DiallerEnableRemoteCallBack")), 101).ToString() & ", "
                ' Each phone number's digit count sits just before its digits: 91 for primary
                ' digits at 92, 107 for secondary at 108, and 139 for call back at 140.
                strSQL = strSQL & "DiallerPrimaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 92, bytPanelData(91)), CStr(drRow("DiallerPrimaryPhoneNo")), 60) & "', "
                strSQL = strSQL & "DiallerSecondaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 108, bytPanelData(107)), CStr(drRow("DiallerSecondaryPhoneNo")), 61) & "', "
                strSQL = strSQL & "DiallerCallBackPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 140, bytPanelData(139)), CStr(drRow("DiallerCallBackPhoneNo")), 62) & "', "
                ' The account number is the 2 bytes at 155-156, read as 4 hex characters.
                strSQL = strSQL & "DiallerClientAccountNumber = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 155, 4), CStr(drRow("DiallerClientAccountNumber")), 63) & "', "
                ' Byte 159 holds six miscellaneous alarm flags in its low six bits and byte 160
                ' holds eight more; the restore flags mirror them at bytes 163 and 164. Items run
                ' from 70 to 97, with the byte 160 and 164 groups numbered before the byte 159 and
                ' 163 groups.
                strSQL = strSQL & "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean((bytPanelData(159) And 1) <> 0, CBool(drRow("DiallerMiscAlarmRadioTamper")), 78).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean((bytPanelData(159) And 2) <> 0, CBool(drRow("DiallerMiscAlarmRadioPanic")), 79).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean((bytPanelData(159) And 4) <> 0, CBool(drRow("DiallerMiscAlarmRadioBattery")), 80).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(159) And 8) <> 0, CBool(drRow("DiallerMiscAlarmSupervisionFail")), 81).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean((bytPanelData(159) And 16) <> 0, CBool(drRow("DiallerMiscAlarmPanelBattery")), 82).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean((bytPanelData(159) And 32) <> 0, CBool(drRow("DiallerMiscAlarmMainsFail")), 83).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean((bytPanelData(160) And 1) <> 0, CBool(drRow("DiallerMiscAlarmDuress")), 70).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean((bytPanelData(160) And 2) <> 0, CBool(drRow("DiallerMiscAlarmMedical")), 71).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean((bytPanelData(160) And 4) <> 0, CBool(drRow("DiallerMiscAlarmPanic")), 72).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmFire = " & CheckData.CheckBoolean((bytPanelData(160) And 8) <> 0, CBool(drRow("DiallerMiscAlarmFire")), 73).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean((bytPanelData(160) And 16) <> 0, CBool(drRow("DiallerMiscAlarmPanelTamper")), 74).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmExternalTamper = " & CheckData.CheckBoolean((bytPanelData(160) And 32) <> 0, CBool(drRow("DiallerMiscAlarmExternalTamper")), 75).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean((bytPanelData(160) And 64) <> 0, CBool(drRow("DiallerMiscAlarmKpadTamper")), 76).ToString() & ", "
                strSQL = strSQL & "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean((bytPanelData(160) And 128) <> 0, CBool(drRow("DiallerMiscAlarmInstall")), 77).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean((bytPanelData(163) And 1) <> 0, CBool(drRow("DiallerMiscRestoreRadioTamper")), 92).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean((bytPanelData(163) And 2) <> 0, CBool(drRow("DiallerMiscRestoreRadioPanic")), 93).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean((bytPanelData(163) And 4) <> 0, CBool(drRow("DiallerMiscRestoreRadioBattery")), 94).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(163) And 8) <> 0, CBool(drRow("DiallerMiscRestoreSupervisionFail")), 95).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean((bytPanelData(163) And 16) <> 0, CBool(drRow("DiallerMiscRestorePanelBattery")), 96).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean((bytPanelData(163) And 32) <> 0, CBool(drRow("DiallerMiscRestoreMainsFail")), 97).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean((bytPanelData(164) And 1) <> 0, CBool(drRow("DiallerMiscRestoreDuress")), 84).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean((bytPanelData(164) And 2) <> 0, CBool(drRow("DiallerMiscRestoreMedical")), 85).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanic = " & CheckData.CheckBoolean((bytPanelData(164) And 4) <> 0, CBool(drRow("DiallerMiscRestorePanic")), 86).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreFire = " & CheckData.CheckBoolean((bytPanelData(164) And 8) <> 0, CBool(drRow("DiallerMiscRestoreFire")), 87).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean((bytPanelData(164) And 16) <> 0, CBool(drRow("DiallerMiscRestorePanelTamper")), 88).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreExternalTamper = " & CheckData.CheckBoolean((bytPanelData(164) And 32) <> 0, CBool(drRow("DiallerMiscRestoreExternalTamper")), 89).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean((bytPanelData(164) And 64) <> 0, CBool(drRow("DiallerMiscRestoreKpadTamper")), 90).ToString() & ", "
                strSQL = strSQL & "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean((bytPanelData(164) And 128) <> 0, CBool(drRow("DiallerMiscRestoreInstall")), 91).ToString() & ", "
                ' Bytes 167 and 168 map to items 65 and 64, while byte 243, apart from them, maps
                ' to item 66.
                strSQL = strSQL & "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(167), CByte(drRow("DiallerTestCallInterval")), 65).ToString() & ", "
                strSQL = strSQL & "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(168), CByte(drRow("DiallerRequiredRings")), 64).ToString() & ", "
                ' Last column, so no trailing comma before the WHERE clause.
                strSQL = strSQL & "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(243), CByte(drRow("DiallerTimeBeforeNextTestCall")), 66).ToString()
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            ' Clock values come from consecutive bytes 244 to 248, as minute, hour, day, month and
            ' year.
            strTable = "tblEco8RealTimeClock"
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtTable, strSQL) Then
                drRow = dtTable.Rows(0)
                strSQL = "UPDATE " & strTable & " SET "
                ' Each clock byte is passed as given; no BCD or range conversion is applied before
                ' CheckByte.
                strSQL = strSQL & "RTCMinute = " & CheckData.CheckByte(bytPanelData(244), CByte(drRow("RTCMinute")), 115).ToString() & ", "
                strSQL = strSQL & "RTCHour = " & CheckData.CheckByte(bytPanelData(245), CByte(drRow("RTCHour")), 116).ToString() & ", "
                strSQL = strSQL & "RTCDay = " & CheckData.CheckByte(bytPanelData(246), CByte(drRow("RTCDay")), 117).ToString() & ", "
                strSQL = strSQL & "RTCMonth = " & CheckData.CheckByte(bytPanelData(247), CByte(drRow("RTCMonth")), 118).ToString() & ", "
                ' The year byte is stored as an offset from 2000. Byte plus Integer widens to
                ' Integer, so the sum ranges from 2000 to 2255 without overflow. CheckInteger is
                ' used because the result no longer fits a byte.
                strSQL = strSQL & "RTCYear = " & CheckData.CheckInteger(bytPanelData(248) + 2000, CInt(drRow("RTCYear")), 119).ToString()
                strSQL = strSQL & " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)
            Else
                blnError = True
            End If

            ' All queued statements, from every table whose read succeeded, go out in one call; a
            ' failed read only leaves out that table's statements.
            If Not clsDatabase.ExecuteSQLUpdateStatement(lstSQL) Then
                blnError = True
            End If
            ' One message covers both a failed table read and a failed batch, and the flag does
            ' not record which one occurred.
            If blnError Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If
        Catch ex As Exception
            ' Exceptions raised while decoding, such as from a short byte array or a missing row,
            ' land here before the batch runs. Nothing is then written, and only the exception
            ' text is shown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub
End Class
