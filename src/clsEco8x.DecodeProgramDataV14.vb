' Decodes a raw block of panel programming bytes into the settings stored for one customer across
' five tables: general alarm options, users, zones, dialler and real-time clock. For each table it
' reads the customer's current rows and decodes each setting from a fixed byte offset, and often
' from a single bit. It passes the decoded value, the stored value and a per-setting item number
' to a CheckData method, and writes the returned value into an UPDATE statement. The statements
' are only collected while decoding and are sent together at the end in one
' ExecuteSQLUpdateStatement call, so an exception raised while decoding leaves the database
' unchanged. A failed read of one table does not stop the others; it only triggers the error
' message at the end.
Partial Class clsEco8x
    Implements ILorroTix

#Region " Methods "

    ''' <summary>
    ''' CustomerProductDetails contributes only its CustomerID. bytPanelData is indexed up to 245
    ''' (the clock year), so it needs at least 246 bytes; a shorter array throws
    ''' IndexOutOfRangeException, which the Catch block reports before any statement has been
    ''' executed.
    ''' </summary>
    Private Sub DecodeProgramDataV14(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)

        Dim strSQL As String
        ' One DataTable is reused for every table read below, and each read replaces what the
        ' previous section used.
        Dim tableData As DataTable = New DataTable
        Dim dr As DataRow
        Dim i, j As Integer
        ' Holds the single bit being tested for the current user or zone, always a power of two
        ' from 1 to 128.
        Dim bitMask As Integer
        ' Holds a zone's multi-choice setting, built by scanning several bit-plane bytes for the
        ' zone's bit.
        Dim byteValue As Byte
        ' Collects one UPDATE per table row, in table order. Nothing is written until the whole
        ' list is passed to ExecuteSQLUpdateStatement at the end.
        Dim strSQLStatement As List(Of String) = New List(Of String)
        ' True when the current user's bit is set in the radio-key bytes; it decides how that
        ' user's code bytes are decoded.
        Dim blnRadioKey As Boolean

        ' Called once, before any CheckData comparison in this method, with
        ' ProductOption.NumberOfItems. The item numbers passed below run from 0 up to 377.
        CheckData.ResetItemsChanged(ProductOption.NumberOfItems)
        ' The ID goes unquoted into every WHERE clause below, so it is compared as a numeric
        ' literal.
        Dim CustomerID As String = CustomerProductDetails.CustomerID.ToString()
        Dim tableName As String
        ' Starts False. Any failed table read or a failed final execution sets it, but it never
        ' stops later sections from running.
        Dim dbError As Boolean

        Try

            '*** tblEco8 - Get data ***
            '--------------------------
            tableName = "tblEco8"
            ' Reads every column so the stored value of each setting can be handed to CheckData
            ' alongside the decoded one.
            strSQL = "SELECT * from " & tableName & " WHERE CustomerID = " & CustomerID
            ' If the read fails, no UPDATE is built for this table and only dbError records it.
            ' The other tables are still decoded and written.
            If clsDatabase.FillDataTable(tableData, strSQL) Then
                ' Rows(0) needs at least one row for the customer. An empty result throws, the
                ' Catch shows the message, and none of the collected statements run.
                dr = tableData.Rows(0)
                ' Construct Update SQL Statement and store in strSQLStatement
                strSQL = "UPDATE " & tableName & " SET "
                ' Each setting follows this pattern: mask one bit of a panel byte, turn it into a
                ' Boolean, and pass it with the stored column value and the setting's item number
                ' (3 here). The Boolean that CheckBoolean returns is written through ToString, so
                ' the SQL text holds True or False.
                strSQL += "AlarmEntryBeeps = " & CheckData.CheckBoolean((bytPanelData(0) And BITMASK_00000001) <> 0, CBool(dr("AlarmEntryBeeps")), 3).ToString() & ", "
                strSQL += "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean((bytPanelData(0) And BITMASK_00000100) <> 0, CBool(dr("AlarmKeyswitchArmDisarm")), 4).ToString() & ", "
                strSQL += "AlarmTamperLockout = " & CheckData.CheckBoolean((bytPanelData(0) And BITMASK_00001000) <> 0, CBool(dr("AlarmTamperLockout")), 5).ToString() & ", "
                ' In byte 0 only bits 0, 2, 3, 5 and 6 are decoded. The masks 00000010, 00010000
                ' and 10000000 are not read for this table.
                strSQL += "AlarmAutoExclude = " & CheckData.CheckBoolean((bytPanelData(0) And BITMASK_00100000) <> 0, CBool(dr("AlarmAutoExclude")), 6).ToString() & ", "
                strSQL += "AlarmDisableDisplay = " & CheckData.CheckBoolean((bytPanelData(0) And BITMASK_01000000) <> 0, CBool(dr("AlarmDisableDisplay")), 7).ToString() & ", "
                ' Byte 1 uses all eight bits. Item numbers do not follow byte order: byte 1 maps
                ' to items 24–31, while byte 2 below maps to 8–15.
                strSQL += "AlarmTamperReset = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00000001) <> 0, CBool(dr("AlarmTamperReset")), 24).ToString() & ", "
                strSQL += "AlarmTamperStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00000010) <> 0, CBool(dr("AlarmTamperStrobe")), 25).ToString() & ", "
                strSQL += "AlarmTamperSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00000100) <> 0, CBool(dr("AlarmTamperSonalert")), 26).ToString() & ", "
                strSQL += "AlarmTamperSiren = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00001000) <> 0, CBool(dr("AlarmTamperSiren")), 27).ToString() & ", "
                strSQL += "AlarmPanicReset = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00010000) <> 0, CBool(dr("AlarmPanicReset")), 28).ToString() & ", "
                strSQL += "AlarmPanicStrobe = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_00100000) <> 0, CBool(dr("AlarmPanicStrobe")), 29).ToString() & ", "
                strSQL += "AlarmPanicSonalert = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_01000000) <> 0, CBool(dr("AlarmPanicSonalert")), 30).ToString() & ", "
                strSQL += "AlarmPanicSiren = " & CheckData.CheckBoolean((bytPanelData(1) And BITMASK_10000000) <> 0, CBool(dr("AlarmPanicSiren")), 31).ToString() & ", "
                ' Byte 2, bits 0–7 in order, gives items 8 to 15.
                strSQL += "AlarmShortcutViewMemory = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00000001) <> 0, CBool(dr("AlarmShortcutViewMemory")), 8).ToString() & ", "
                strSQL += "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00000010) <> 0, CBool(dr("AlarmShortcutZoneExclude")), 9).ToString() & ", "
                strSQL += "AlarmShortcutMonitor = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00000100) <> 0, CBool(dr("AlarmShortcutMonitor")), 10).ToString() & ", "
                strSQL += "AlarmSmokeOutputResetOnAux1 = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00001000) <> 0, CBool(dr("AlarmSmokeOutputResetOnAux1")), 11).ToString() & ", "
                strSQL += "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00010000) <> 0, CBool(dr("AlarmShortcutArea1Arm")), 12).ToString() & ", "
                strSQL += "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_00100000) <> 0, CBool(dr("AlarmShortcutArea2Arm")), 13).ToString() & ", "
                strSQL += "AlarmSirenAutoExclude = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_01000000) <> 0, CBool(dr("AlarmSirenAutoExclude")), 14).ToString() & ", "
                strSQL += "AlarmExitDelayFactor = " & CheckData.CheckBoolean((bytPanelData(2) And BITMASK_10000000) <> 0, CBool(dr("AlarmExitDelayFactor")), 15).ToString() & ", "
                ' Byte 3 carries the Monitor and Day output flags, bits 0–7, as items 32–39.
                strSQL += "AlarmMonitorReset = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00000001) <> 0, CBool(dr("AlarmMonitorReset")), 32).ToString() & ", "
                strSQL += "AlarmMonitorStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00000010) <> 0, CBool(dr("AlarmMonitorStrobe")), 33).ToString() & ", "
                strSQL += "AlarmMonitorSonalert = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00000100) <> 0, CBool(dr("AlarmMonitorSonalert")), 34).ToString() & ", "
                strSQL += "AlarmMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00001000) <> 0, CBool(dr("AlarmMonitorSiren")), 35).ToString() & ", "
                strSQL += "AlarmDayReset = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00010000) <> 0, CBool(dr("AlarmDayReset")), 36).ToString() & ", "
                strSQL += "AlarmDayStrobe = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_00100000) <> 0, CBool(dr("AlarmDayStrobe")), 37).ToString() & ", "
                strSQL += "AlarmDaySonalert = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_01000000) <> 0, CBool(dr("AlarmDaySonalert")), 38).ToString() & ", "
                strSQL += "AlarmDaySiren = " & CheckData.CheckBoolean((bytPanelData(3) And BITMASK_10000000) <> 0, CBool(dr("AlarmDaySiren")), 39).ToString() & ", "
                ' Byte 4 supplies items 16–23, which fills the gap between bytes 2 and 1.
                strSQL += "AlarmMonitor2Second = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00000001) <> 0, CBool(dr("AlarmMonitor2Second")), 16).ToString() & ", "
                strSQL += "AlarmDay2Second = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00000010) <> 0, CBool(dr("AlarmDay2Second")), 17).ToString() & ", "
                strSQL += "AlarmChime = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00000100) <> 0, CBool(dr("AlarmChime")), 18).ToString() & ", "
                strSQL += "AlarmArmDisarmChirp = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00001000) <> 0, CBool(dr("AlarmArmDisarmChirp")), 19).ToString() & ", "
                strSQL += "Alarm50Hz = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00010000) <> 0, CBool(dr("Alarm50Hz")), 20).ToString() & ", "
                strSQL += "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_00100000) <> 0, CBool(dr("AlarmDoubleKeyPanic")), 21).ToString() & ", "
                strSQL += "AlarmShortcutFire = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_01000000) <> 0, CBool(dr("AlarmShortcutFire")), 22).ToString() & ", "
                strSQL += "AlarmShortcutMedical = " & CheckData.CheckBoolean((bytPanelData(4) And BITMASK_10000000) <> 0, CBool(dr("AlarmShortcutMedical")), 23).ToString() & ", "
                ' The decoding jumps from byte 4 to byte 12. Bytes 5–11 are read by the dialler
                ' section further down, and only bits 1 and 7 of byte 12 are used here.
                strSQL += "Alarm3k3Resistor = " & CheckData.CheckBoolean((bytPanelData(12) And BITMASK_00000010) <> 0, CBool(dr("Alarm3k3Resistor")), 40).ToString() & ", "
                strSQL += "AlarmQuietChirps = " & CheckData.CheckBoolean((bytPanelData(12) And BITMASK_10000000) <> 0, CBool(dr("AlarmQuietChirps")), 41).ToString() & ", "
                ' Byte 13 uses every bit except bit 3 (mask 00001000), as items 42–48. Item 49 is
                ' not passed anywhere in this method.
                strSQL += "AlarmPulseArea1Output = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_00000001) <> 0, CBool(dr("AlarmPulseArea1Output")), 42).ToString() & ", "
                strSQL += "AlarmPulseArea2Output = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_00000010) <> 0, CBool(dr("AlarmPulseArea2Output")), 43).ToString() & ", "
                strSQL += "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_00000100) <> 0, CBool(dr("AlarmQuietMonitorSiren")), 44).ToString() & ", "
                strSQL += "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_00010000) <> 0, CBool(dr("AlarmRadioKeyMonitor")), 45).ToString() & ", "
                strSQL += "AlarmDisableMainsFail = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_00100000) <> 0, CBool(dr("AlarmDisableMainsFail")), 46).ToString() & ", "
                strSQL += "AlarmMonitorArmChirps = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_01000000) <> 0, CBool(dr("AlarmMonitorArmChirps")), 47).ToString() & ", "
                strSQL += "AlarmMonitorArm4Button = " & CheckData.CheckBoolean((bytPanelData(13) And BITMASK_10000000) <> 0, CBool(dr("AlarmMonitorArm4Button")), 48).ToString() & ", "
                ' Bytes 14 and 15 hold the Aux1 and Aux2 output options in their low bits, items
                ' 50–59. Byte 14 uses bits 0–3 and byte 15 uses bits 0–5.
                strSQL += "Aux1SmokeDetectorOutput = " & CheckData.CheckBoolean((bytPanelData(14) And BITMASK_00000001) <> 0, CBool(dr("Aux1SmokeDetectorOutput")), 50).ToString() & ", "
                strSQL += "Aux1Area1Armed = " & CheckData.CheckBoolean((bytPanelData(14) And BITMASK_00000010) <> 0, CBool(dr("Aux1Area1Armed")), 51).ToString() & ", "
                strSQL += "Aux1RadioAuxButtonToggle = " & CheckData.CheckBoolean((bytPanelData(14) And BITMASK_00000100) <> 0, CBool(dr("Aux1RadioAuxButtonToggle")), 52).ToString() & ", "
                strSQL += "Aux1RadioAuxButtonPulse = " & CheckData.CheckBoolean((bytPanelData(14) And BITMASK_00001000) <> 0, CBool(dr("Aux1RadioAuxButtonPulse")), 53).ToString() & ", "
                strSQL += "Aux2ZoneAlarm = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00000001) <> 0, CBool(dr("Aux2ZoneAlarm")), 54).ToString() & ", "
                strSQL += "Aux2Area2Armed = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00000010) <> 0, CBool(dr("Aux2Area2Armed")), 55).ToString() & ", "
                strSQL += "Aux2RadioPanicButtonToggle = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00000100) <> 0, CBool(dr("Aux2RadioPanicButtonToggle")), 56).ToString() & ", "
                strSQL += "Aux2RadioPanicButtonPulse = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00001000) <> 0, CBool(dr("Aux2RadioPanicButtonPulse")), 57).ToString() & ", "
                strSQL += "Aux2LineFail = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00010000) <> 0, CBool(dr("Aux2LineFail")), 58).ToString() & ", "
                strSQL += "Aux2FailToCommunicate = " & CheckData.CheckBoolean((bytPanelData(15) And BITMASK_00100000) <> 0, CBool(dr("Aux2FailToCommunicate")), 59).ToString() & ", "
                ' These timing values are whole bytes 35–37, checked with CheckByte as items 0–2
                ' rather than as bit flags.
                strSQL += "AlarmEntryDelayTime = " & CheckData.CheckByte(bytPanelData(35), CByte(dr("AlarmEntryDelayTime")), 0).ToString() & ", "
                strSQL += "AlarmExitDelay = " & CheckData.CheckByte(bytPanelData(36), CByte(dr("AlarmExitDelay")), 1).ToString() & ", "
                ' This is the last SET column, so no trailing comma is added before the WHERE
                ' clause.
                strSQL += "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(37), CByte(dr("AlarmResetTime")), 2).ToString()
                strSQL += " WHERE CustomerID = " & CustomerID
                ' Only queued here; execution happens once all five tables are decoded.
                strSQLStatement.Add(strSQL)
            Else
                dbError = True
            End If

            '*** tblEco8Users - Get data ***
            '-------------------------------
            tableName = "tblEco8Users"
            ' This query loads all of the customer's user rows at once. Each user's row is then
            ' picked out in memory with DataTable.Select.
            strSQL = "SELECT * from " & tableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(tableData, strSQL) Then
                ' The loop visits users 1 to 15 and then user 99. When i reaches 16 the next line
                ' sets it to 99, that pass runs, and Next takes i to 100, which ends the loop.
                For i = 1 To 99
                    ' Reassigns the For loop variable so that user numbers 16–98 are skipped.
                    If i > 15 Then i = 99
                    ' Select returns matching rows and (0) takes the first. If the customer has no
                    ' row for this user number, the index throws and the Catch block ends the
                    ' method with nothing written.
                    dr = tableData.Select("UserNumber = " & i.ToString())(0)
                    ' Construct Update SQL Statement and store in strSQLStatement
                    strSQL = "UPDATE " & tableName & " SET "
                    ' The user's bit within a byte is (i-1) mod 8. For user 10: (9 And 7) = 1, so
                    ' bitMask = 2, and the byte offset (i-1)\8 = 1 picks the second byte of each
                    ' pair. For user 99 the mask is computed but not used.
                    bitMask = CInt(Math.Pow(2, (i - 1) And BITMASK_00000111))
                    If i <= 15 Then
                        ' Check 8 users 
                        j = 0
                        ' The radio-key flags are bytes 33–34, eight users per byte. CBool is true
                        ' for any nonzero masked value.
                        blnRadioKey = CBool(bytPanelData(33 + (i - 1) \ 8) And bitMask)
                        ' Kept as 0 or 1 so that the code decoding below can choose between the
                        ' BCD and hex readers.
                        If blnRadioKey Then j = 1
                        ' User item numbers come in blocks of fifteen: radio key 211–225, area 1
                        ' 151–165, area 2 166–180, arm only 181–195, code-only arm 196–210, and
                        ' code 120–134.
                        strSQL += "UserRadioKey = " & CheckData.CheckBoolean(blnRadioKey, CBool(dr("UserRadioKey")), i + 211 - 1).ToString() & ", "
                        ' Each per-user flag set spans two consecutive bytes: 70–71 for area 1,
                        ' 72–73 for area 2, 235–236 for arm only and 237–238 for code-only arm.
                        strSQL += "UserArea1 = " & CheckData.CheckBoolean((bytPanelData(70 + (i - 1) \ 8) And bitMask) <> 0, CBool(dr("UserArea1")), i + 151 - 1).ToString() & ", "
                        strSQL += "UserArea2 = " & CheckData.CheckBoolean((bytPanelData(72 + (i - 1) \ 8) And bitMask) <> 0, CBool(dr("UserArea2")), i + 166 - 1).ToString() & ", "
                        strSQL += "UserArmOnly = " & CheckData.CheckBoolean((bytPanelData(235 + (i - 1) \ 8) And bitMask) <> 0, CBool(dr("UserArmOnly")), i + 181 - 1).ToString() & ", "
                        strSQL += "UserCodeOnlyArm = " & CheckData.CheckBoolean((bytPanelData(237 + (i - 1) \ 8) And bitMask) <> 0, CBool(dr("UserCodeOnlyArm")), i + 196 - 1).ToString() & ", "
                        Dim userCode As String
                        If j = 0 Then
                            ' Each user code is 3 bytes long starting at 188 + (i-1)*3, so user 4
                            ' occupies bytes 197–199. The length argument 3*2 counts two
                            ' characters per byte. A user without the radio-key bit is read as BCD
                            ' digits; a radio-key user is read as hex.
                            userCode = DataConversion.getBCDString(bytPanelData, 188 + (i - 1) * 3, 3 * 2)
                        Else
                            userCode = DataConversion.getHexString(bytPanelData, 188 + (i - 1) * 3, 3 * 2)
                        End If
                        ' Single quotes in the checked code are doubled so that the value stays
                        ' one SQL string literal.
                        strSQL += "UserCode = '" & Replace(CheckData.CheckString(userCode, CStr(dr("UserCode")), 120 + (i - 1)), "'", "''") & "'"
                    Else
                        ' User 99 updates only its code. It is read as BCD from bytes 168–170 as
                        ' item 135, whatever its radio-key bit, and none of its flag columns are
                        ' touched.
                        strSQL += "UserCode = '" & Replace(CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 168, 3 * 2), CStr(dr("UserCode")), 135), "'", "''") & "'"
                    End If
                    ' Each user row gets its own UPDATE, keyed by both the customer and the user
                    ' number.
                    strSQL += " WHERE CustomerID = " & CustomerID & " AND UserNumber = " & i.ToString()
                    strSQLStatement.Add(strSQL)
                Next
            Else
                dbError = True
            End If

            tableName = "tblEco8Zones"
            strSQL = "SELECT * from " & tableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(tableData, strSQL) Then
                ' Eight zones, each matched to its row by ZoneNumber. A missing row throws in the
                ' same way as for users.
                For i = 1 To 8
                    dr = tableData.Select("ZoneNumber = " & i.ToString())(0)
                    ' Construct Update SQL Statement and store in strSQLStatement
                    strSQL = "UPDATE " & tableName & " SET "
                    ' With i at most 8, the And 7 never changes the exponent, so zone i uses bit
                    ' i-1 of every zone byte.
                    bitMask = CInt(Math.Pow(2, (i - 1) And BITMASK_00000111))
                    ' A zone whose bit is clear in all nine sensitivity bytes ends up with value
                    ' 0.
                    byteValue = 0
                    ' The nine odd bytes 39–55 each stand for one sensitivity value, 0 to 8. The
                    ' checks run in order and the last byte with the zone's bit set wins. For
                    ' example, if zone 3's bit (4) is set in bytes 43 and 49, the value becomes 5.
                    If (bytPanelData(39) And bitMask) > 0 Then byteValue = 0
                    If (bytPanelData(41) And bitMask) > 0 Then byteValue = 1
                    If (bytPanelData(43) And bitMask) > 0 Then byteValue = 2
                    If (bytPanelData(45) And bitMask) > 0 Then byteValue = 3
                    If (bytPanelData(47) And bitMask) > 0 Then byteValue = 4
                    If (bytPanelData(49) And bitMask) > 0 Then byteValue = 5
                    If (bytPanelData(51) And bitMask) > 0 Then byteValue = 6
                    If (bytPanelData(53) And bitMask) > 0 Then byteValue = 7
                    If (bytPanelData(55) And bitMask) > 0 Then byteValue = 8
                    ' Zone item numbers come in blocks of eight per setting, starting at 226 for
                    ' sensitivity and stepping by 8 up to 370 for the ID code.
                    strSQL += "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(byteValue, CByte(dr("ZoneVibrationSensitivityValue")), 226 + i - 1).ToString() & ", "
                    strSQL += "ZoneTwoTrigger = " & CheckData.CheckBoolean((bytPanelData(57) And bitMask) <> 0, CBool(dr("ZoneTwoTrigger")), 234 + i - 1).ToString() & ", "
                    ' Entry delay type works the same way over bytes 59, 61 and 63, giving 0 to 2,
                    ' with the later byte winning when more than one is set.
                    byteValue = 0
                    If (bytPanelData(59) And bitMask) > 0 Then byteValue = 0
                    If (bytPanelData(61) And bitMask) > 0 Then byteValue = 1
                    If (bytPanelData(63) And bitMask) > 0 Then byteValue = 2
                    strSQL += "ZoneEntryDelayType = " & CheckData.CheckByte(byteValue, CByte(dr("ZoneEntryDelayType")), 242 + i - 1).ToString() & ", "
                    ' The remaining zone flags are single bits in odd bytes 65–89. Bytes 70–73,
                    ' which sit between them, hold the user area flags.
                    strSQL += "ZoneLockout = " & CheckData.CheckBoolean((bytPanelData(65) And bitMask) <> 0, CBool(dr("ZoneLockout")), 250 + i - 1).ToString() & ", "
                    strSQL += "ZoneOperateArea1 = " & CheckData.CheckBoolean((bytPanelData(67) And bitMask) <> 0, CBool(dr("ZoneOperateArea1")), 258 + i - 1).ToString() & ", "
                    strSQL += "ZoneOperateArea2 = " & CheckData.CheckBoolean((bytPanelData(69) And bitMask) <> 0, CBool(dr("ZoneOperateArea2")), 266 + i - 1).ToString() & ", "
                    strSQL += "ZoneOperateMonitor = " & CheckData.CheckBoolean((bytPanelData(75) And bitMask) <> 0, CBool(dr("ZoneOperateMonitor")), 274 + i - 1).ToString() & ", "
                    strSQL += "ZoneOperate24Hours = " & CheckData.CheckBoolean((bytPanelData(77) And bitMask) <> 0, CBool(dr("ZoneOperate24Hours")), 282 + i - 1).ToString() & ", "
                    strSQL += "ZoneOperateDay = " & CheckData.CheckBoolean((bytPanelData(79) And bitMask) <> 0, CBool(dr("ZoneOperateDay")), 290 + i - 1).ToString() & ", "
                    strSQL += "ZoneOutputReset = " & CheckData.CheckBoolean((bytPanelData(81) And bitMask) <> 0, CBool(dr("ZoneOutputReset")), 298 + i - 1).ToString() & ", "
                    strSQL += "ZoneOutputStrobe = " & CheckData.CheckBoolean((bytPanelData(83) And bitMask) <> 0, CBool(dr("ZoneOutputStrobe")), 306 + i - 1).ToString() & ", "
                    strSQL += "ZoneOutputSonalert = " & CheckData.CheckBoolean((bytPanelData(85) And bitMask) <> 0, CBool(dr("ZoneOutputSonalert")), 314 + i - 1).ToString() & ", "
                    strSQL += "ZoneOutputSiren = " & CheckData.CheckBoolean((bytPanelData(87) And bitMask) <> 0, CBool(dr("ZoneOutputSiren")), 322 + i - 1).ToString() & ", "
                    strSQL += "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean((bytPanelData(89) And bitMask) <> 0, CBool(dr("ZoneOutputAuxilary2")), 330 + i - 1).ToString() & ", "
                    ' Report flags come from bytes 157, 161 and 165. The neighbouring bytes
                    ' 158–159 and 162–163 are decoded as dialler options below.
                    strSQL += "ZoneReportAlarm = " & CheckData.CheckBoolean((bytPanelData(157) And bitMask) <> 0, CBool(dr("ZoneReportAlarm")), 338 + i - 1).ToString() & ", "
                    strSQL += "ZoneReportRestore = " & CheckData.CheckBoolean((bytPanelData(161) And bitMask) <> 0, CBool(dr("ZoneReportRestore")), 346 + i - 1).ToString() & ", "
                    strSQL += "ZoneReportMultiple = " & CheckData.CheckBoolean((bytPanelData(165) And bitMask) <> 0, CBool(dr("ZoneReportMultiple")), 354 + i - 1).ToString() & ", "
                    ' A set bit in byte 234 selects RadioReedSwitch and a clear bit selects
                    ' RadioPIR. The enum value is converted to Integer so that it can be
                    ' overridden below.
                    Dim zoneType As Integer = CInt(IIf((bytPanelData(234) And bitMask) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR))
                    ' Each zone's ID is 2 bytes starting at 172 + (i-1)*2, read as four hex
                    ' characters. For example, zone 5 uses bytes 180–181.
                    Dim idCode As String = DataConversion.getHexString(bytPanelData, 172 + (i - 1) * 2, 2 * 2)
                    ' An ID of FFFF, in either letter case, forces the zone type to 0 whatever
                    ' byte 234 says. The FFFF ID itself is still stored in ZoneIdCode.
                    If idCode = "FFFF" OrElse idCode = "ffff" Then zoneType = 0
                    ' CByte is safe here because zoneType is 0 or an enum value from the line
                    ' above. The checked byte is written as a number.
                    strSQL += "ZoneType = " & CheckData.CheckByte(CByte(zoneType), CByte(dr("ZoneType")), 362 + i - 1).ToString() & ", "
                    strSQL += "ZoneIdCode = '" & Replace(CheckData.CheckString(idCode, CStr(dr("ZoneIdCode")), 370 + i - 1), "'", "''") & "'"
                    ' The WHERE clause keys each zone row by customer and zone number.
                    strSQL += " WHERE CustomerID = " & CustomerID & " AND ZoneNumber = " & i.ToString()
                    strSQLStatement.Add(strSQL)
                Next
            Else
                dbError = True
            End If

            tableName = "tblEco8Dialler"
            strSQL = "SELECT * from " & tableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(tableData, strSQL) Then
                dr = tableData.Rows(0)
                ' Construct Update SQL Statement and store in strSQLStatement
                strSQL = "UPDATE " & tableName & " SET "
                ' Bytes 5–7 are whole-byte dialler choices, items 67–69.
                strSQL += "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5), CByte(dr("DiallerZoneRestoral")), 67).ToString() & ", "
                strSQL += "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6), CByte(dr("DiallerDiallingMethod")), 68).ToString() & ", "
                strSQL += "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7), CByte(dr("DiallerReportingFormat")), 69).ToString() & ", "
                ' From byte 8 only bits 0, 1 and 3 are decoded. From here on the masks are hex
                ' literals, which equal the BITMASK constants with the same bit.
                strSQL += "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean((bytPanelData(8) And BITMASK_00000001) <> 0, CBool(dr("DiallerDialAlternativeNumber")), 102).ToString() & ", "
                strSQL += "DiallerDialWithDialTone = " & CheckData.CheckBoolean((bytPanelData(8) And BITMASK_00000010) <> 0, CBool(dr("DiallerDialWithDialTone")), 103).ToString() & ", "
                strSQL += "DiallerDial4Attempts = " & CheckData.CheckBoolean((bytPanelData(8) And &H8) <> 0, CBool(dr("DiallerDial4Attempts")), 104).ToString() & ", "
                strSQL += "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And &H1) <> 0, CBool(dr("DiallerReportArea1OpenClose")), 105).ToString() & ", "
                strSQL += "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean((bytPanelData(9) And &H2) <> 0, CBool(dr("DiallerReportArea2OpenClose")), 106).ToString() & ", "
                strSQL += "DiallerReportForcedOpening = " & CheckData.CheckBoolean((bytPanelData(9) And &H10) <> 0, CBool(dr("DiallerReportForcedOpening")), 107).ToString() & ", "
                strSQL += "DiallerReportManualExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H40) <> 0, CBool(dr("DiallerReportManualExclude")), 108).ToString() & ", "
                strSQL += "DiallerReportAutoExclude = " & CheckData.CheckBoolean((bytPanelData(9) And &H80) <> 0, CBool(dr("DiallerReportAutoExclude")), 109).ToString() & ", "
                ' Byte 10 bit 0 is item 98, while the other byte 10 flags are items 110–114. Byte
                ' 11 below uses items 99–101.
                strSQL += "DiallerTestCallEnabled = " & CheckData.CheckBoolean((bytPanelData(10) And &H1) <> 0, CBool(dr("DiallerTestCallEnabled")), 98).ToString() & ", "
                strSQL += "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean((bytPanelData(10) And &H2) <> 0, CBool(dr("DiallerReportDelayedMainsFail")), 110).ToString() & ", "
                strSQL += "DiallerListenIn = " & CheckData.CheckBoolean((bytPanelData(10) And &H4) <> 0, CBool(dr("DiallerListenIn")), 111).ToString() & ", "
                strSQL += "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean((bytPanelData(10) And &H8) <> 0, CBool(dr("DiallerEnableSwingerShutdown")), 112).ToString() & ", "
                strSQL += "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean((bytPanelData(10) And &H10) <> 0, CBool(dr("DiallerEnableLineFaultMonitor")), 113).ToString() & ", "
                strSQL += "DiallerTestReportClock = " & CheckData.CheckBoolean((bytPanelData(10) And &H40) <> 0, CBool(dr("DiallerTestReportClock")), 114).ToString() & ", "
                strSQL += "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean((bytPanelData(11) And &H1) <> 0, CBool(dr("DiallerEnableRemoteUDload")), 99).ToString() & ", "
                strSQL += "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean((bytPanelData(11) And &H40) <> 0, CBool(dr("DiallerEnableRemoteEventReporting")), 100).ToString() & ", "
                strSQL += "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean((bytPanelData(11) And &H80) <> 0, CBool(dr("DiallerEnableRemoteCallBack")), 101).ToString() & ", "
                ' Each phone number is read from a start offset, and the byte just before it is
                ' passed as the third argument: 90 for the number at 91, 106 for 107, and 138 for
                ' 139. Quotes are doubled before the value is embedded.
                strSQL += "DiallerPrimaryPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 91, bytPanelData(90)), CStr(dr("DiallerPrimaryPhoneNo")), 60), "'", "''") & "', "
                strSQL += "DiallerSecondaryPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 107, bytPanelData(106)), CStr(dr("DiallerSecondaryPhoneNo")), 61), "'", "''") & "', "
                strSQL += "DiallerCallBackPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 139, bytPanelData(138)), CStr(dr("DiallerCallBackPhoneNo")), 62), "'", "''") & "', "
                ' The account number is read as hex from offset 154, with the same length argument
                ' 4 that the zone IDs pass as 2*2.
                strSQL += "DiallerClientAccountNumber = '" & Replace(CheckData.CheckString(DataConversion.getHexString(bytPanelData, 154, 4), CStr(dr("DiallerClientAccountNumber")), 63), "'", "''") & "', "
                ' Bytes 158–159 hold the miscellaneous alarm reporting flags (items 70–83), and
                ' bytes 162–163 below hold the matching restore flags (items 84–97).
                strSQL += "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean((bytPanelData(158) And &H1) <> 0, CBool(dr("DiallerMiscAlarmRadioTamper")), 78).ToString() & ", "
                strSQL += "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean((bytPanelData(158) And &H2) <> 0, CBool(dr("DiallerMiscAlarmRadioPanic")), 79).ToString() & ", "
                strSQL += "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean((bytPanelData(158) And &H4) <> 0, CBool(dr("DiallerMiscAlarmRadioBattery")), 80).ToString() & ", "
                strSQL += "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(158) And &H8) <> 0, CBool(dr("DiallerMiscAlarmSupervisionFail")), 81).ToString() & ", "
                strSQL += "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean((bytPanelData(158) And &H10) <> 0, CBool(dr("DiallerMiscAlarmPanelBattery")), 82).ToString() & ", "
                strSQL += "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean((bytPanelData(158) And &H20) <> 0, CBool(dr("DiallerMiscAlarmMainsFail")), 83).ToString() & ", "
                strSQL += "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean((bytPanelData(159) And &H1) <> 0, CBool(dr("DiallerMiscAlarmDuress")), 70).ToString() & ", "
                strSQL += "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean((bytPanelData(159) And &H2) <> 0, CBool(dr("DiallerMiscAlarmMedical")), 71).ToString() & ", "
                strSQL += "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean((bytPanelData(159) And &H4) <> 0, CBool(dr("DiallerMiscAlarmPanic")), 72).ToString() & ", "
                strSQL += "DiallerMiscAlarmFire = " & CheckData.CheckBoolean((bytPanelData(159) And &H8) <> 0, CBool(dr("DiallerMiscAlarmFire")), 73).ToString() & ", "
                strSQL += "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H10) <> 0, CBool(dr("DiallerMiscAlarmPanelTamper")), 74).ToString() & ", "
                strSQL += "DiallerMiscAlarmExternalTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H20) <> 0, CBool(dr("DiallerMiscAlarmExternalTamper")), 75).ToString() & ", "
                strSQL += "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean((bytPanelData(159) And &H40) <> 0, CBool(dr("DiallerMiscAlarmKpadTamper")), 76).ToString() & ", "
                strSQL += "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean((bytPanelData(159) And &H80) <> 0, CBool(dr("DiallerMiscAlarmInstall")), 77).ToString() & ", "
                strSQL += "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean((bytPanelData(162) And &H1) <> 0, CBool(dr("DiallerMiscRestoreRadioTamper")), 92).ToString() & ", "
                strSQL += "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean((bytPanelData(162) And &H2) <> 0, CBool(dr("DiallerMiscRestoreRadioPanic")), 93).ToString() & ", "
                strSQL += "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean((bytPanelData(162) And &H4) <> 0, CBool(dr("DiallerMiscRestoreRadioBattery")), 94).ToString() & ", "
                strSQL += "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean((bytPanelData(162) And &H8) <> 0, CBool(dr("DiallerMiscRestoreSupervisionFail")), 95).ToString() & ", "
                strSQL += "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean((bytPanelData(162) And &H10) <> 0, CBool(dr("DiallerMiscRestorePanelBattery")), 96).ToString() & ", "
                strSQL += "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean((bytPanelData(162) And &H20) <> 0, CBool(dr("DiallerMiscRestoreMainsFail")), 97).ToString() & ", "
                strSQL += "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean((bytPanelData(163) And &H1) <> 0, CBool(dr("DiallerMiscRestoreDuress")), 84).ToString() & ", "
                strSQL += "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean((bytPanelData(163) And &H2) <> 0, CBool(dr("DiallerMiscRestoreMedical")), 85).ToString() & ", "
                strSQL += "DiallerMiscRestorePanic = " & CheckData.CheckBoolean((bytPanelData(163) And &H4) <> 0, CBool(dr("DiallerMiscRestorePanic")), 86).ToString() & ", "
                strSQL += "DiallerMiscRestoreFire = " & CheckData.CheckBoolean((bytPanelData(163) And &H8) <> 0, CBool(dr("DiallerMiscRestoreFire")), 87).ToString() & ", "
                strSQL += "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H10) <> 0, CBool(dr("DiallerMiscRestorePanelTamper")), 88).ToString() & ", "
                strSQL += "DiallerMiscRestoreExternalTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H20) <> 0, CBool(dr("DiallerMiscRestoreExternalTamper")), 89).ToString() & ", "
                strSQL += "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean((bytPanelData(163) And &H40) <> 0, CBool(dr("DiallerMiscRestoreKpadTamper")), 90).ToString() & ", "
                strSQL += "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean((bytPanelData(163) And &H80) <> 0, CBool(dr("DiallerMiscRestoreInstall")), 91).ToString() & ", "
                ' The test call interval and required rings are whole bytes 166 and 167. The time
                ' before the next test call is byte 240, next to the clock bytes.
                strSQL += "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(166), CByte(dr("DiallerTestCallInterval")), 65).ToString() & ", "
                strSQL += "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(167), CByte(dr("DiallerRequiredRings")), 64).ToString() & ", "
                ' This is the last dialler column, so there is no trailing comma before WHERE.
                strSQL += "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(240), CByte(dr("DiallerTimeBeforeNextTestCall")), 66).ToString()
                strSQL += " WHERE CustomerID = " & CustomerID
                strSQLStatement.Add(strSQL)
            Else
                dbError = True
            End If

            '*** tblEco8RealTimeClock - Get data ***
            '---------------------------------------
            tableName = "tblEco8RealTimeClock"
            strSQL = "SELECT * from " & tableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(tableData, strSQL) Then
                dr = tableData.Rows(0)
                ' Construct Update SQL Statement and store in strSQLStatement
                strSQL = "UPDATE " & tableName & " SET "
                ' Bytes 241–244 are stored directly as minute, hour, day and month, items 115–118.
                strSQL += "RTCMinute = " & CheckData.CheckByte(bytPanelData(241), CByte(dr("RTCMinute")), 115).ToString() & ", "
                strSQL += "RTCHour = " & CheckData.CheckByte(bytPanelData(242), CByte(dr("RTCHour")), 116).ToString() & ", "
                strSQL += "RTCDay = " & CheckData.CheckByte(bytPanelData(243), CByte(dr("RTCDay")), 117).ToString() & ", "
                strSQL += "RTCMonth = " & CheckData.CheckByte(bytPanelData(244), CByte(dr("RTCMonth")), 118).ToString() & ", "
                ' The year byte is offset by 2000 and checked as an Integer, so the stored year
                ' falls between 2000 and 2255. Byte-plus-Integer arithmetic is done as Integer, so
                ' it cannot overflow a byte.
                strSQL += "RTCYear = " & CheckData.CheckInteger(bytPanelData(245) + 2000, CInt(dr("RTCYear")), 119).ToString()
                strSQL += " WHERE CustomerID = " & CustomerID
                strSQLStatement.Add(strSQL)
            Else
                dbError = True
            End If

            ' Runs even when dbError is already set. The list then holds statements only for the
            ' tables that were read successfully, so partial updates are still sent.
            If Not clsDatabase.ExecuteSQLUpdateStatement(strSQLStatement) Then dbError = True
            ' One generic message covers a failed read of any table and a failed execution,
            ' without saying which table failed.
            If dbError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch ex As Exception
            ' Any exception, such as a short panel array or a missing user or zone row, ends the
            ' method here. If it is raised before the execution call, none of the queued
            ' statements are run.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Exit Sub
        End Try

    End Sub

#End Region

End Class
