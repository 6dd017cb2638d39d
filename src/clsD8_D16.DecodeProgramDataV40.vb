' Decodes a panel's raw program bytes into SQL UPDATE statements for one customer's rows in four
' tables: general alarm options, users, zones and dialler settings. Each section first loads the
' customer's stored rows. It then builds every SET clause by passing three things to CheckData:
' the decoded byte or bit, the value already stored in that column, and a fixed number. The
' written value is whatever CheckData returns. Statements are only collected while decoding, and
' all of them are sent together in one ExecuteSQLUpdateStatement call at the end. The product
' model decides whether the byte-15 options are written and whether 8 or 16 zones are decoded.
Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' Expects bytPanelData to reach at least index 247 (&amp;HF7, the highest index read, in the
    ''' dialler section), so the array needs 248 or more bytes. A shorter array raises an index
    ''' exception inside the Try. That exception ends in the General Error message, and nothing is
    ''' written to the database.
    ''' </summary>
    Private Sub DecodeProgramDataV40(CustomerProductDetails As clsCustomer, bytPanelData() As Byte)
        Dim sql As String
        Dim tblLoadData As New System.Data.DataTable
        Dim rowPanelRow As System.Data.DataRow
        ' LoopCounter drives only the users loop, because the zones loop declares its own
        ' LoopCounter2. BitTestValue is recomputed at the top of each pass in both loops, so no
        ' value carries over between them.
        Dim LoopCounter, BitTestValue As Integer
        Dim bitValue As Boolean
        ' Collects statements from all four sections in order: general options, users, zones and
        ' then dialler. Nothing reaches the database until the single execute call near the end,
        ' so a failure partway through decoding leaves the stored data unchanged.
        Dim sqlStatements As New List(Of String)
        Dim custId As String
        Dim tblName As String
        ' Starts False. It becomes True when any section's SELECT fails or the final batch execute
        ' fails, and it is only checked once, after everything else has run.
        Dim hasDbError As Boolean

        ' Runs before the Try block, so an exception raised while reading the customer ID goes to
        ' the caller rather than to the General Error message box. The resulting text is
        ' concatenated directly into every SELECT and WHERE clause below.
        custId = CustomerProductDetails.CustomerID.ToString
        Try

            tblName = "tblD8_D16"                       ' ************************** tblD8_D16 ********************
            sql = "SELECT * from " & tblName & " WHERE CustomerID = " & custId

            ' When the load returns False, no statement is built for this table and the flag is
            ' set. Control still falls through to the users, zones and dialler sections, and their
            ' statements are still executed.
            If clsDatabase.FillDataTable(tblLoadData, sql) Then
                ' Assumes the customer already has a row here. With no rows, Rows(0) throws and
                ' control jumps to the Catch. That discards every statement built so far, because
                ' the execute call is never reached.
                rowPanelRow = tblLoadData.Rows(0)
                sql = "UPDATE " & tblName & " SET "
                ' Bytes 0 to 4 each pack eight independent flags, with mask &H1 for bit 0 through
                ' &H80 for bit 7. CBool turns any nonzero masked result into True. For example,
                ' byte 0 = &H05 gives True for AlarmEntryBeeps (bit 0) and AlarmKeyswitchArmDisarm
                ' (bit 2), and False for the other six flags of that byte.
                sql &= "AlarmEntryBeeps = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H1),
                  rowPanelRow.Item("AlarmEntryBeeps"), 63).ToString & ", "
                sql &= "AlarmKeyswitchMonitorDisarm = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H2),
                  rowPanelRow.Item("AlarmKeyswitchMonitorDisarm"), 64).ToString & ", "
                sql &= "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H4),
                  rowPanelRow.Item("AlarmKeyswitchArmDisarm"), 65).ToString & ", "
                sql &= "AlarmTamperLockout = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H8),
                  rowPanelRow.Item("AlarmTamperLockout"), 66).ToString & ", "
                sql &= "AlarmDuressReset = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H10),
                  rowPanelRow.Item("AlarmDuressReset"), 67).ToString & ", "
                sql &= "AlarmAutoExclude = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H20),
                  rowPanelRow.Item("AlarmAutoExclude"), 68).ToString & ", "
                sql &= "AlarmDisableDisplay = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H40),
                  rowPanelRow.Item("AlarmDisableDisplay"), 69).ToString & ", "
                sql &= "AlarmSetExitWait = " & CheckData.CheckBoolean(CBool(bytPanelData(0) And &H80),
                  rowPanelRow.Item("AlarmSetExitWait"), 70).ToString & ", "

                ' Byte 1 holds the eight tamper and panic flags. The constants passed here run 123
                ' to 130, while byte 0 used 63 to 70, so the third arguments do not follow byte
                ' order.
                sql &= "AlarmTamperReset = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H1),
                  rowPanelRow.Item("AlarmTamperReset"), 123).ToString & ", "
                sql &= "AlarmTamperStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H2),
                  rowPanelRow.Item("AlarmTamperStrobe"), 124).ToString & ", "
                sql &= "AlarmTamperSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H4),
                  rowPanelRow.Item("AlarmTamperSonalert"), 125).ToString & ", "
                sql &= "AlarmTamperSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H8),
                  rowPanelRow.Item("AlarmTamperSiren"), 126).ToString & ", "
                sql &= "AlarmPanicReset = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H10),
                  rowPanelRow.Item("AlarmPanicReset"), 127).ToString & ", "
                sql &= "AlarmPanicStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H20),
                  rowPanelRow.Item("AlarmPanicStrobe"), 128).ToString & ", "
                sql &= "AlarmPanicSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H40),
                  rowPanelRow.Item("AlarmPanicSonalert"), 129).ToString & ", "
                sql &= "AlarmPanicSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(1) And &H80),
                  rowPanelRow.Item("AlarmPanicSiren"), 130).ToString & ", "

                ' Byte 2 mixes the shortcut flags (bits 0 to 5, constants 71 to 76) with two other
                ' options in bits 6 and 7, whose constants are 79 and 81.
                sql &= "AlarmShortcutViewMemory = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H1),
                  rowPanelRow.Item("AlarmShortcutViewMemory"), 71).ToString & ", "
                sql &= "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H2),
                  rowPanelRow.Item("AlarmShortcutZoneExclude"), 72).ToString & ", "
                sql &= "AlarmShortcutMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H4),
                  rowPanelRow.Item("AlarmShortcutMonitor"), 73).ToString & ", "
                sql &= "AlarmShortcutPanic = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H8),
                  rowPanelRow.Item("AlarmShortcutPanic"), 74).ToString & ", "
                sql &= "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H10),
                  rowPanelRow.Item("AlarmShortcutArea1Arm"), 75).ToString & ", "
                sql &= "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H20),
                  rowPanelRow.Item("AlarmShortcutArea2Arm"), 76).ToString & ", "
                sql &= "AlarmSirenAutoExclude = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H40),
                  rowPanelRow.Item("AlarmSirenAutoExclude"), 79).ToString & ", "
                sql &= "AlarmExitDelayFactor = " & CheckData.CheckBoolean(CBool(bytPanelData(2) And &H80),
                  rowPanelRow.Item("AlarmExitDelayFactor"), 81).ToString & ", "

                ' Byte 3 holds the monitor flags in its low nibble (constants 115 to 118) and the
                ' day flags in its high nibble (constants 119 to 122).
                sql &= "AlarmMonitorReset = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H1),
                  rowPanelRow.Item("AlarmMonitorReset"), 115).ToString & ", "
                sql &= "AlarmMonitorStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H2),
                  rowPanelRow.Item("AlarmMonitorStrobe"), 116).ToString & ", "
                sql &= "AlarmMonitorSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H4),
                  rowPanelRow.Item("AlarmMonitorSonalert"), 117).ToString & ", "
                sql &= "AlarmMonitorSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H8),
                  rowPanelRow.Item("AlarmMonitorSiren"), 118).ToString & ", "
                sql &= "AlarmDayReset = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H10),
                  rowPanelRow.Item("AlarmDayReset"), 119).ToString & ", "
                sql &= "AlarmDayStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H20),
                  rowPanelRow.Item("AlarmDayStrobe"), 120).ToString & ", "
                sql &= "AlarmDaySonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H40),
                  rowPanelRow.Item("AlarmDaySonalert"), 121).ToString & ", "
                sql &= "AlarmDaySiren = " & CheckData.CheckBoolean(CBool(bytPanelData(3) And &H80),
                  rowPanelRow.Item("AlarmDaySiren"), 122).ToString & ", "

                ' Byte 4 is the last of the consecutive option bytes. Bytes 5 to 11 are not read
                ' in this section; they are decoded by the dialler section further down.
                sql &= "AlarmMonitor2Second = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H1),
                  rowPanelRow.Item("AlarmMonitor2Second"), 82).ToString & ", "
                sql &= "AlarmDay2Second = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H2),
                  rowPanelRow.Item("AlarmDay2Second"), 83).ToString & ", "
                sql &= "AlarmPreMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H4),
                  rowPanelRow.Item("AlarmPreMonitor"), 84).ToString & ", "
                sql &= "AlarmArmDisarmChirp = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H8),
                  rowPanelRow.Item("AlarmArmDisarmChirp"), 85).ToString & ", "
                sql &= "Alarm50Hz = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H10),
                  rowPanelRow.Item("Alarm50Hz"), 86).ToString & ", "
                sql &= "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H20),
                  rowPanelRow.Item("AlarmDoubleKeyPanic"), 87).ToString & ", "
                sql &= "AlarmShortcutFire = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H40),
                  rowPanelRow.Item("AlarmShortcutFire"), 77).ToString & ", "
                sql &= "AlarmShortcutMedical = " & CheckData.CheckBoolean(CBool(bytPanelData(4) And &H80),
                  rowPanelRow.Item("AlarmShortcutMedical"), 78).ToString & ", "

                ' Byte 12 is split: bits 0 to 5 are six separate flags, and bits 6 and 7 together
                ' form the supervisory rate value written a few clauses below.
                sql &= "AlarmSupervisionReset = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H1),
                  rowPanelRow.Item("AlarmSupervisionReset"), 131).ToString & ", "
                sql &= "AlarmSupervisionStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H2),
                  rowPanelRow.Item("AlarmSupervisionStrobe"), 132).ToString & ", "
                sql &= "AlarmSupervisionSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H4),
                  rowPanelRow.Item("AlarmSupervisionSonalert"), 133).ToString & ", "
                sql &= "AlarmSupervisionSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H8),
                  rowPanelRow.Item("AlarmSupervisionSiren"), 134).ToString & ", "
                sql &= "Aux1Supervision = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H10),
                  rowPanelRow.Item("Aux1Supervision"), 364).ToString & ", "
                sql &= "Aux2Supervision = " & CheckData.CheckBoolean(CBool(bytPanelData(12) And &H20),
                  rowPanelRow.Item("Aux2Supervision"), 372).ToString & ", "
                ' Masking with &HC0 keeps the top two bits without shifting them down, so the
                ' value passed on can only be 0, 64, 128 or 192. For example, byte 12 = &HC3
                ' passes 192 here, and its bits 0 and 1 also set AlarmSupervisionReset and
                ' AlarmSupervisionStrobe above.
                sql &= "AlarmSupervisoryRate = " & CheckData.CheckByte(CByte(bytPanelData(12) And &HC0),
                  rowPanelRow.Item("AlarmSupervisoryRate"), 62).ToString & ", "

                ' Byte 13 is fully used as eight flags. The constants are mostly in the 88 to 98
                ' range, with the two Aux1 radio button flags using 365 and 366.
                sql &= "AlarmZoneSplit = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H1),
                  rowPanelRow.Item("AlarmZoneSplit"), 88).ToString & ", "
                sql &= "Alarm3k3Resistor = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H2),
                  rowPanelRow.Item("Alarm3k3Resistor"), 90).ToString & ", "
                sql &= "Aux1RadioPanicButtonToggle = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H4),
                  rowPanelRow.Item("Aux1RadioPanicButtonToggle"), 365).ToString & ", "
                sql &= "Aux1RadioPanicButtonPulse = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H8),
                  rowPanelRow.Item("Aux1RadioPanicButtonPulse"), 366).ToString & ", "
                sql &= "AlarmArmUnsealWarning = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H10),
                  rowPanelRow.Item("AlarmArmUnsealWarning"), 94).ToString & ", "
                sql &= "Alarm24HourZoneFireSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H20),
                  rowPanelRow.Item("Alarm24HourZoneFireSiren"), 95).ToString & ", "
                sql &= "AlarmRadioAuxTogglesAux1 = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H40),
                  rowPanelRow.Item("AlarmRadioAuxTogglesAux1"), 96).ToString & ", "
                sql &= "AlarmQuietChirps = " & CheckData.CheckBoolean(CBool(bytPanelData(13) And &H80),
                  rowPanelRow.Item("AlarmQuietChirps"), 98).ToString & ", "

                ' Byte 14 is also eight flags. Bit 5 (AlarmDisableMainsFail) uses constant 89, out
                ' of sequence with its neighbours, and bits 6 and 7 use 373 and 374.
                sql &= "AlarmPulseArea1Output = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H1),
                  rowPanelRow.Item("AlarmPulseArea1Output"), 99).ToString & ", "
                sql &= "AlarmPulseArea2Output = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H2),
                  rowPanelRow.Item("AlarmPulseArea2Output"), 101).ToString & ", "
                sql &= "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H4),
                  rowPanelRow.Item("AlarmQuietMonitorSiren"), 102).ToString & ", "
                sql &= "AlarmArm6Beeps = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H8),
                  rowPanelRow.Item("AlarmArm6Beeps"), 103).ToString & ", "
                sql &= "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H10),
                  rowPanelRow.Item("AlarmRadioKeyMonitor"), 104).ToString & ", "
                sql &= "AlarmDisableMainsFail = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H20),
                  rowPanelRow.Item("AlarmDisableMainsFail"), 89).ToString & ", "
                sql &= "Aux2RadioAuxButtonToggle = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H40),
                  rowPanelRow.Item("Aux2RadioAuxButtonToggle"), 373).ToString & ", "
                sql &= "Aux2RadioAuxButtonPulse = " & CheckData.CheckBoolean(CBool(bytPanelData(14) And &H80),
                  rowPanelRow.Item("Aux2RadioAuxButtonPulse"), 374).ToString & ", "

                ' Only the D16 model writes the four byte-15 flags. For any other model these
                ' columns are left out of the SET list entirely, so their stored values stay as
                ' they were.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    sql &= "AlarmOutputExpansion = " & CheckData.CheckBoolean(CBool(bytPanelData(15) And &H1),
                      rowPanelRow.Item("AlarmOutputExpansion"), 108).ToString & ", "
                    sql &= "AlarmAlternateFormat = " & CheckData.CheckBoolean(CBool(bytPanelData(15) And &H2),
                      rowPanelRow.Item("AlarmAlternateFormat"), 109).ToString & ", "
                    sql &= "AlarmDayXpander = " & CheckData.CheckBoolean(CBool(bytPanelData(15) And &H4),
                      rowPanelRow.Item("AlarmDayXpander"), 110).ToString & ", "
                    sql &= "AlarmExcludeXpander = " & CheckData.CheckBoolean(CBool(bytPanelData(15) And &H8),
                      rowPanelRow.Item("AlarmExcludeXpander"), 111).ToString & ", "
                End If

                ' Bytes 27 to 30 and byte 155 are taken whole, without masking. Byte 28 goes
                ' through CheckInteger rather than CheckByte, so it is widened to Integer before
                ' the check.
                sql &= "AlarmEntryDelayTime1 = " & CheckData.CheckByte(bytPanelData(27),
                  rowPanelRow.Item("AlarmEntryDelayTime1"), 57).ToString & ", "
                sql &= "AlarmEntryDelayTime2 = " & CheckData.CheckInteger(bytPanelData(28),
                  rowPanelRow.Item("AlarmEntryDelayTime2"), 58).ToString & ", "
                sql &= "AlarmAreaExitDelay = " & CheckData.CheckByte(bytPanelData(29),
                  rowPanelRow.Item("AlarmAreaExitDelay"), 59).ToString & ", "
                sql &= "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(30),
                  rowPanelRow.Item("AlarmResetTime"), 60).ToString & ", "
                ' This is the last clause of the SET list, so it has no trailing comma because
                ' WHERE follows. Any column added after it must move the comma, or the statement
                ' becomes invalid.
                sql &= "AlarmSupervisoryTime = " & CheckData.CheckByte(bytPanelData(155),
                  rowPanelRow.Item("AlarmSupervisoryTime"), 61).ToString
                ' Limits the update to this customer's row. Without this clause every customer's
                ' row in the table would receive the same values.
                sql &= " WHERE CustomerID = " & custId

                sqlStatements.Add(sql)

            Else
                hasDbError = True
            End If

            ' The users section updates each user row separately, keyed by CustomerID and
            ' UserNumber. Each statement is built from bit positions that depend on the user's
            ' number.
            tblName = "tblD8_D16Users"                'tblD8_D16Users
            sql = "SELECT * from " & tblName & " WHERE CustomerID = " & custId

            ' Loads all of the customer's user rows at once. Each pass of the loop then selects
            ' its own row from this table by UserNumber.
            If clsDatabase.FillDataTable(tblLoadData, sql) Then
                ' The loop covers users 1 to 15 and then user 99. When the counter reaches 16, the
                ' next line sets it to 99, that pass handles user 99, and Next then moves it to
                ' 100 and ends the loop. The result is 16 statements in total.
                For LoopCounter = 1 To 99
                    If LoopCounter > 15 Then LoopCounter = 99
                    ' Select returns the rows whose UserNumber matches. Indexing (0) throws when
                    ' the customer has no such user row, which sends control to the Catch and
                    ' abandons the whole update.
                    rowPanelRow = tblLoadData.Select("UserNumber = " & LoopCounter.ToString)(0)
                    sql = "UPDATE " & tblName & " SET "                                 ' Users
                    ' The expression (n - 1) And 7 wraps users 9 to 15 back onto bits 0 to 6 of a
                    ' second byte. For example, user 1 gives 1, user 8 gives 128, user 9 gives 1
                    ' and user 12 gives 8. User 99 gives 4, but its branch reads no bits.
                    BitTestValue = CInt(2 ^ ((LoopCounter - 1) And 7))
                    ' Users 1 to 8 take their bits from bytes 25, 65, 67 and 241. Users 9 to 15
                    ' use the same layout in bytes 26, 66, 68 and 240.
                    If LoopCounter <= 8 Then
                        ' This single bit serves two purposes: it is stored as UserRadioKey, and
                        ' it chooses whether the user's code bytes are read as a hex string or as
                        ' a BCD string.
                        bitValue = CBool(bytPanelData(25) And BitTestValue)
                        If bitValue Then                                                ' Alpha code
                            ' Each user's code occupies 3 bytes starting at offset 193, read as 6
                            ' characters. User 1 starts at 193, user 8 at 214 and user 15 at 235,
                            ' so this block ends at byte 237.
                            Dim alphacode = DataConversion.getHexString(bytPanelData, 193 + ((LoopCounter - 1) * 3), 6)
                            ' The fixed numbers are bases plus the user's offset (n - 1). For
                            ' UserRadioKey, user 1 passes 936 and user 15 passes 950. The other
                            ' user columns follow the same pattern from bases 712, 768, 599 and
                            ' 824.
                            sql &= "UserRadioKey = " & CheckData.CheckBoolean(bitValue,
                              rowPanelRow.Item("UserRadioKey"), 936 + LoopCounter - 1).ToString & ", "

                            sql &= "UserArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(65) And BitTestValue),
                              rowPanelRow.Item("UserArea1"), 712 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(67) And BitTestValue),
                              rowPanelRow.Item("UserArea2"), 768 + LoopCounter - 1).ToString & ", "
                            ' Single quotes inside the returned code are doubled so the text stays
                            ' within its quoted SQL literal. Without this, a quote character in
                            ' the stored value would end the string early.
                            sql &= "UserCode = '" & Replace(CheckData.CheckString(alphacode,
                              rowPanelRow.Item("UserCode"), 599 + LoopCounter - 1), "'", "''") & "', "
                            ' This is the last SET clause for users 1 to 8, so it has no trailing
                            ' comma before the WHERE that is appended after the branch.
                            sql &= "UserArmOnly = " & CheckData.CheckBoolean(CBool(bytPanelData(241) And BitTestValue),
                              rowPanelRow.Item("UserArmOnly"), 824 + LoopCounter - 1).ToString
                        Else                                                            ' not alpha code
                            ' This branch writes the same five columns as the hex branch. The only
                            ' difference is that the same three code bytes are read with
                            ' getBCDString instead of getHexString.
                            Dim usercode = DataConversion.getBCDString(bytPanelData, 193 + ((LoopCounter - 1) * 3), 6)
                            sql &= "UserRadioKey = " & CheckData.CheckBoolean(bitValue,
                           rowPanelRow.Item("UserRadioKey"), 936 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(65) And BitTestValue),
                              rowPanelRow.Item("UserArea1"), 712 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(67) And BitTestValue),
                              rowPanelRow.Item("UserArea2"), 768 + LoopCounter - 1).ToString & ", "
                            sql &= "UserCode = '" & Replace(CheckData.CheckString(usercode,
                              rowPanelRow.Item("UserCode"), 599 + LoopCounter - 1), "'", "''") & "', "
                            sql &= "UserArmOnly = " & CheckData.CheckBoolean(CBool(bytPanelData(241) And BitTestValue),
                             rowPanelRow.Item("UserArmOnly"), 824 + LoopCounter - 1).ToString
                        End If
                    ElseIf LoopCounter <= 15 Then
                        ' For users 9 to 15, the radio-key bit comes from byte 26 and is masked
                        ' with the wrapped BitTestValue. For example, user 10 tests bit 1 of byte
                        ' 26.
                        bitValue = CBool(bytPanelData(26) And BitTestValue)
                        If bitValue Then                                                ' Alpha code

                            Dim alphacode = DataConversion.getHexString(bytPanelData, 193 + ((LoopCounter - 1) * 3), 6)

                            sql &= "UserRadioKey = " & CheckData.CheckBoolean(bitValue,
                              rowPanelRow.Item("UserRadioKey"), 936 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(66) And BitTestValue),
                              rowPanelRow.Item("UserArea1"), 712 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(68) And BitTestValue),
                              rowPanelRow.Item("UserArea2"), 768 + LoopCounter - 1).ToString & ", "
                            sql &= "UserCode = '" & Replace(CheckData.CheckString(alphacode,
                              rowPanelRow.Item("UserCode"), 599 + LoopCounter - 1), "'", "''") & "', "
                            ' For users 9 to 15, arm-only comes from byte 240, while users 1 to 8
                            ' read byte 241. This is the opposite ordering from the area bytes,
                            ' where the lower user range reads the lower byte.
                            sql &= "UserArmOnly = " & CheckData.CheckBoolean(CBool(bytPanelData(240) And BitTestValue),
                              rowPanelRow.Item("UserArmOnly"), 824 + LoopCounter - 1).ToString
                        Else
                            ' As in the users 1 to 8 branch, the BCD read differs from the hex
                            ' branch only in how the three code bytes are converted.
                            Dim usercode = DataConversion.getBCDString(bytPanelData, 193 + ((LoopCounter - 1) * 3), 6)
                            sql &= "UserRadioKey = " & CheckData.CheckBoolean(bitValue,
                             rowPanelRow.Item("UserRadioKey"), 936 + LoopCounter - 1).ToString & ", "                ' not alpha code
                            sql &= "UserArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(66) And BitTestValue),
                              rowPanelRow.Item("UserArea1"), 712 + LoopCounter - 1).ToString & ", "
                            sql &= "UserArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(68) And BitTestValue),
                              rowPanelRow.Item("UserArea2"), 768 + LoopCounter - 1).ToString & ", "
                            sql &= "UserCode = '" & Replace(CheckData.CheckString(usercode,
                              rowPanelRow.Item("UserCode"), 599 + LoopCounter - 1), "'", "''") & "', "
                            sql &= "UserArmOnly = " & CheckData.CheckBoolean(CBool(bytPanelData(240) And BitTestValue),
                            rowPanelRow.Item("UserArmOnly"), 824 + LoopCounter - 1).ToString
                        End If
                    Else
                        ' User 99 updates only UserCode. It is read as 6 BCD characters from
                        ' offset 150 with the fixed constant 655, and the clause has no trailing
                        ' comma.
                        sql &= "UserCode = '" & Replace(CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 150, 6),
                          rowPanelRow.Item("UserCode"), 655), "'", "''") & "'"
                    End If
                    ' Adding UserNumber to the WHERE clause makes each statement touch exactly one
                    ' user row of this customer.
                    sql &= " WHERE CustomerID = " & custId & " AND UserNumber = " & LoopCounter.ToString
                    sqlStatements.Add(sql)
                Next
            Else
                hasDbError = True
            End If

            ' The zones section updates one row per zone, keyed by CustomerID and ZoneNumber.
            tblName = "tblD8_D16Zones"                  ' ***************************** tblD8_D16Zones
            sql = "SELECT * from " & tblName & " WHERE CustomerID = " & custId

            If clsDatabase.FillDataTable(tblLoadData, sql) Then
                ' Decodes 16 zones for D16 and 8 for any other model. IIf returns Object, which is
                ' why the result is passed through CInt. Zones beyond the count keep their stored
                ' values.
                For LoopCounter2 As Integer = 1 To CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16,
                16, 8))
                    ' In VB, a local variable declared inside a loop without an initializer keeps
                    ' its value from the previous pass. The explicit resets below and the
                    ' assignments in both branches stop one zone's value leaking into the next.
                    Dim SensitivityType As Byte
                    Dim ZoneType As Integer
                    ' A missing ZoneNumber row makes index (0) throw. That ends the whole method
                    ' in the Catch, and none of the collected statements are executed.
                    rowPanelRow = tblLoadData.Select("ZoneNumber = " & LoopCounter2.ToString)(0)
                    sql = "UPDATE " & tblName & " SET "
                    ' Uses the same wrap as the users loop. For example, zone 1 gives mask 1, zone
                    ' 8 gives 128 and zone 9 gives 1 again.
                    BitTestValue = CInt(2 ^ ((LoopCounter2 - 1) And 7))
                    ' Zones 1 to 8 read even-numbered bytes (32, 34, and so on). Zones 9 to 16
                    ' read the odd-numbered byte just before each of those (31, 33, and so on).
                    If LoopCounter2 <= 8 Then
                        ' Starts at 0, so a zone with none of the bits in bytes 32 to 48 set is
                        ' stored with sensitivity 0.
                        SensitivityType = 0
                        ' The checks run in order and the last set bit wins. Byte 32 gives 0, the
                        ' same as the default. For example, zone 3 (mask 4) with its bit set in
                        ' bytes 36 and 40 ends up with 4, and the value can range from 0 to 8.
                        If (bytPanelData(32) And BitTestValue) > 0 Then SensitivityType = 0
                        If (bytPanelData(34) And BitTestValue) > 0 Then SensitivityType = 1
                        If (bytPanelData(36) And BitTestValue) > 0 Then SensitivityType = 2
                        If (bytPanelData(38) And BitTestValue) > 0 Then SensitivityType = 3
                        If (bytPanelData(40) And BitTestValue) > 0 Then SensitivityType = 4
                        If (bytPanelData(42) And BitTestValue) > 0 Then SensitivityType = 5
                        If (bytPanelData(44) And BitTestValue) > 0 Then SensitivityType = 6
                        If (bytPanelData(46) And BitTestValue) > 0 Then SensitivityType = 7
                        If (bytPanelData(48) And BitTestValue) > 0 Then SensitivityType = 8
                        ' The zone-specific constant is a base plus the zone offset. For example,
                        ' zone 1 passes 1216 and zone 16 passes 1231. Every later zone column uses
                        ' its own base in steps of 16.
                        sql &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(SensitivityType,
                          rowPanelRow.Item("ZoneVibrationSensitivityValue"),
                          1216 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneTwoTrigger = " & CheckData.CheckBoolean(CBool(bytPanelData(50) And BitTestValue),
                          rowPanelRow.Item("ZoneTwoTrigger"), 1232 + LoopCounter2 - 1).ToString & ", "
                        ' The variable is reused and reset for the entry delay type. Bytes 52, 54,
                        ' 56 and 58 map to 0, 1, 2 and 3 under the same last-set-bit-wins rule,
                        ' with 0 when no bit is set.
                        SensitivityType = 0
                        If (bytPanelData(52) And BitTestValue) > 0 Then SensitivityType = 0
                        If (bytPanelData(54) And BitTestValue) > 0 Then SensitivityType = 1
                        If (bytPanelData(56) And BitTestValue) > 0 Then SensitivityType = 2
                        If (bytPanelData(58) And BitTestValue) > 0 Then SensitivityType = 3
                        sql &= "ZoneEntryDelayType = " & CheckData.CheckByte(SensitivityType,
                          rowPanelRow.Item("ZoneEntryDelayType"),
                          1248 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneLockout = " & CheckData.CheckBoolean(CBool(bytPanelData(60) And BitTestValue),
                          rowPanelRow.Item("ZoneLockout"), 1264 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(62) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateArea1"), 1280 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(64) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateArea2"), 1296 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(70) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateMonitor"), 1312 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperate24Hours = " & CheckData.CheckBoolean(CBool(bytPanelData(72) And BitTestValue),
                          rowPanelRow.Item("ZoneOperate24Hours"), 1328 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateDay = " & CheckData.CheckBoolean(CBool(bytPanelData(74) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateDay"), 1344 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputReset = " & CheckData.CheckBoolean(CBool(bytPanelData(76) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputReset"), 1360 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(78) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputStrobe"), 1376 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(80) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputSonalert"), 1392 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(82) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputSiren"), 1408 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean(CBool(bytPanelData(84) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputAuxilary1"), 1424 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean(CBool(bytPanelData(86) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputAuxilary2"), 1440 + LoopCounter2 - 1).ToString & ", "
                        ' The report flags for zones 1 to 8 come from bytes 137, 141, 145, 147 and
                        ' 154. These are not consecutive, unlike the operate and output flags in
                        ' bytes 60 to 86.
                        sql &= "ZoneReportAlarm = " & CheckData.CheckBoolean(CBool(bytPanelData(137) And BitTestValue),
                          rowPanelRow.Item("ZoneReportAlarm"), 1456 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportRestore = " & CheckData.CheckBoolean(CBool(bytPanelData(141) And BitTestValue),
                          rowPanelRow.Item("ZoneReportRestore"), 1472 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportMultiple = " & CheckData.CheckBoolean(CBool(bytPanelData(145) And BitTestValue),
                          rowPanelRow.Item("ZoneReportMultiple"), 1488 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportToClient2 = " & CheckData.CheckBoolean(CBool(bytPanelData(147) And BitTestValue),
                          rowPanelRow.Item("ZoneReportToClient2"), 1504 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportSupervisory = " & CheckData.CheckBoolean(CBool(bytPanelData(154) And BitTestValue),
                          rowPanelRow.Item("ZoneReportSupervisory"), 1520 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneXpandFollower = " & CheckData.CheckBoolean(CBool(bytPanelData(157) And BitTestValue),
                          rowPanelRow.Item("ZoneXpandFollower"), 1568 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneXpandLatch = " & CheckData.CheckBoolean(CBool(bytPanelData(159) And BitTestValue),
                          rowPanelRow.Item("ZoneXpandLatch"), 1584 + LoopCounter2 - 1).ToString & ", "
                        ' Only zones 1 to 8 write ZoneNoMemoryWarning, from byte 160. The 9 to 16
                        ' branch has no such clause, so that column is left unchanged for higher
                        ' zones.
                        sql &= "ZoneNoMemoryWarning = " & CheckData.CheckBoolean(CBool(bytPanelData(160) And BitTestValue),
                          rowPanelRow.Item("ZoneNoMemoryWarning"), 1616 + LoopCounter2 - 1).ToString & ", "
                        ' A set bit in byte 239 selects RadioReedSwitch and a clear bit selects
                        ' RadioPIR. This choice is provisional, because the ID check after the
                        ' branch can replace it with 0.
                        ZoneType = CInt(IIf(CBool(bytPanelData(239) And BitTestValue),
                          ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR))
                    Else
                        ' For zones 9 to 16 the sensitivity bytes are 31 to 47. They use the same
                        ' last-set-bit-wins order, with values from 0 to 8.
                        SensitivityType = 0
                        If (bytPanelData(31) And BitTestValue) > 0 Then SensitivityType = 0
                        If (bytPanelData(33) And BitTestValue) > 0 Then SensitivityType = 1
                        If (bytPanelData(35) And BitTestValue) > 0 Then SensitivityType = 2
                        If (bytPanelData(37) And BitTestValue) > 0 Then SensitivityType = 3
                        If (bytPanelData(39) And BitTestValue) > 0 Then SensitivityType = 4
                        If (bytPanelData(41) And BitTestValue) > 0 Then SensitivityType = 5
                        If (bytPanelData(43) And BitTestValue) > 0 Then SensitivityType = 6
                        If (bytPanelData(45) And BitTestValue) > 0 Then SensitivityType = 7
                        If (bytPanelData(47) And BitTestValue) > 0 Then SensitivityType = 8
                        sql &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(SensitivityType,
                          rowPanelRow.Item("ZoneVibrationSensitivityValue"),
                          1216 + LoopCounter2 - 1).ToString & ", "
                        ' From here the zones 9 to 16 branch mirrors the even-byte branch, one
                        ' byte lower for each column. For example, two-trigger is read from byte
                        ' 49 and the supervisory report flag from byte 153.
                        sql &= "ZoneTwoTrigger = " & CheckData.CheckBoolean(CBool(bytPanelData(49) And BitTestValue),
                          rowPanelRow.Item("ZoneTwoTrigger"), 1232 + LoopCounter2 - 1).ToString & ", "
                        SensitivityType = 0
                        If (bytPanelData(51) And BitTestValue) > 0 Then SensitivityType = 0
                        If (bytPanelData(53) And BitTestValue) > 0 Then SensitivityType = 1
                        If (bytPanelData(55) And BitTestValue) > 0 Then SensitivityType = 2
                        If (bytPanelData(57) And BitTestValue) > 0 Then SensitivityType = 3
                        sql &= "ZoneEntryDelayType = " & CheckData.CheckByte(SensitivityType,
                          rowPanelRow.Item("ZoneEntryDelayType"), 1248 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneLockout = " & CheckData.CheckBoolean(CBool(bytPanelData(59) And BitTestValue),
                          rowPanelRow.Item("ZoneLockout"), 1264 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateArea1 = " & CheckData.CheckBoolean(CBool(bytPanelData(61) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateArea1"), 1280 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateArea2 = " & CheckData.CheckBoolean(CBool(bytPanelData(63) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateArea2"), 1296 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(69) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateMonitor"), 1312 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperate24Hours = " & CheckData.CheckBoolean(CBool(bytPanelData(71) And BitTestValue),
                          rowPanelRow.Item("ZoneOperate24Hours"), 1328 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOperateDay = " & CheckData.CheckBoolean(CBool(bytPanelData(73) And BitTestValue),
                          rowPanelRow.Item("ZoneOperateDay"), 1344 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputReset = " & CheckData.CheckBoolean(CBool(bytPanelData(75) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputReset"), 1360 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputStrobe = " & CheckData.CheckBoolean(CBool(bytPanelData(77) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputStrobe"), 1376 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputSonalert = " & CheckData.CheckBoolean(CBool(bytPanelData(79) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputSonalert"), 1392 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputSiren = " & CheckData.CheckBoolean(CBool(bytPanelData(81) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputSiren"), 1408 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean(CBool(bytPanelData(83) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputAuxilary1"), 1424 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean(CBool(bytPanelData(85) And BitTestValue),
                          rowPanelRow.Item("ZoneOutputAuxilary2"), 1440 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportAlarm = " & CheckData.CheckBoolean(CBool(bytPanelData(136) And BitTestValue),
                          rowPanelRow.Item("ZoneReportAlarm"), 1456 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportRestore = " & CheckData.CheckBoolean(CBool(bytPanelData(140) And BitTestValue),
                          rowPanelRow.Item("ZoneReportRestore"), 1472 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportMultiple = " & CheckData.CheckBoolean(CBool(bytPanelData(144) And BitTestValue),
                          rowPanelRow.Item("ZoneReportMultiple"), 1488 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportToClient2 = " & CheckData.CheckBoolean(CBool(bytPanelData(146) And BitTestValue),
                          rowPanelRow.Item("ZoneReportToClient2"), 1504 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneReportSupervisory = " & CheckData.CheckBoolean(CBool(bytPanelData(153) And BitTestValue),
                          rowPanelRow.Item("ZoneReportSupervisory"), 1520 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneXpandFollower = " & CheckData.CheckBoolean(CBool(bytPanelData(156) And BitTestValue),
                          rowPanelRow.Item("ZoneXpandFollower"), 1568 + LoopCounter2 - 1).ToString & ", "
                        sql &= "ZoneXpandLatch = " & CheckData.CheckBoolean(CBool(bytPanelData(158) And BitTestValue),
                          rowPanelRow.Item("ZoneXpandLatch"), 1584 + LoopCounter2 - 1).ToString & ", "
                        ' Zones 9 to 16 take the reed-switch or PIR choice from byte 238 instead
                        ' of 239.
                        ZoneType = CInt(IIf(CBool(bytPanelData(238) And BitTestValue), ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR))
                    End If
                    ' Each zone ID is 2 bytes read as 4 hex characters, starting at offset 161.
                    ' For example, zone 1 reads bytes 161 and 162, and zone 16 reads bytes 191 and
                    ' 192, just before the user code block at 193.
                    Dim idCode = DataConversion.getHexString(bytPanelData, 161 + ((LoopCounter2 - 1) * 2), 4)

                    ' Both letter cases are compared. An ID of all ones forces ZoneType 0,
                    ' whatever the reed-switch bit said.
                    If idCode = "FFFF" OrElse idCode = "ffff" Then
                        ZoneType = 0
                    End If
                    ' CByte converts the ZoneTypes value or the forced 0 into the byte that
                    ' CheckByte takes. The zone's constant runs from 1624 to 1639 for zones 1 to
                    ' 16.
                    sql &= "ZoneType = " & CheckData.CheckByte(CByte(ZoneType),
                      rowPanelRow.Item("ZoneType"), 1624 + LoopCounter2 - 1).ToString & ", "

                    ' This is the last SET clause for a zone. The ID text is quote-escaped like
                    ' the user codes, and the clause has no trailing comma.
                    sql &= "ZoneIdCode = '" & Replace(CheckData.CheckString(idCode,
                      rowPanelRow.Item("ZoneIdCode"), 1640 + LoopCounter2 - 1), "'", "''") & "'"
                    sql &= " WHERE CustomerID = " & custId & " AND ZoneNumber = " & LoopCounter2.ToString
                    sqlStatements.Add(sql)

                Next
            Else
                hasDbError = True
            End If

            ' The dialler section writes a single row per customer, like the general options
            ' section. It reads bytes 5 to 11 and a block from &H57 to &HF7.
            tblName = "tblD8_D16Dialler"   ' ***************************** tblD8_D16Dialler
            sql = "SELECT * from " & tblName & " WHERE CustomerID = " & custId

            If clsDatabase.FillDataTable(tblLoadData, sql) Then
                ' The customer needs an existing dialler row; otherwise Rows(0) throws and every
                ' statement collected so far is dropped in the Catch.
                rowPanelRow = tblLoadData.Rows(0)

                sql = "UPDATE " & tblName & " SET "

                ' Bytes 5, 6 and 7 are stored whole, as three byte values, with no masking.
                sql &= "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5),
                  rowPanelRow.Item("DiallerZoneRestoral"), 501).ToString & ", "
                sql &= "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6),
                  rowPanelRow.Item("DiallerDiallingMethod"), 502).ToString & ", "
                sql &= "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7),
                  rowPanelRow.Item("DiallerReportingFormat"), 503).ToString & ", "
                ' Only bits 0, 1 and 3 of byte 8 are decoded. Bits 2 and 4 to 7 are not written
                ' anywhere.
                sql &= "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean(CBool(bytPanelData(8) And &H1),
                  rowPanelRow.Item("DiallerDialAlternativeNumber"), 572).ToString & ", "
                sql &= "DiallerDialWithDialTone = " & CheckData.CheckBoolean(CBool(bytPanelData(8) And &H2),
                  rowPanelRow.Item("DiallerDialWithDialTone"), 573).ToString & ", "
                sql &= "DiallerDial4Attempts = " & CheckData.CheckBoolean(CBool(bytPanelData(8) And &H8),
                  rowPanelRow.Item("DiallerDial4Attempts"), 575).ToString & ", "
                ' Byte 9 is used fully: area open and close reporting in bits 0 and 1, kissoff
                ' outputs in bits 2 and 3, and reporting options in bits 4 to 7.
                sql &= "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H1),
                  rowPanelRow.Item("DiallerReportArea1OpenClose"), 579).ToString & ", "
                sql &= "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H2),
                  rowPanelRow.Item("DiallerReportArea2OpenClose"), 580).ToString & ", "
                sql &= "Dialler2secSirenOnKissoff = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H4),
                  rowPanelRow.Item("Dialler2secSirenOnKissoff"), 581).ToString & ", "
                sql &= "Dialler2secStrobeOnKissoff = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H8),
                  rowPanelRow.Item("Dialler2secStrobeOnKissoff"), 582).ToString & ", "
                sql &= "DiallerReportForcedOpening = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H10),
                  rowPanelRow.Item("DiallerReportForcedOpening"), 583).ToString & ", "
                sql &= "DiallerReportDelayClosing = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H20),
                  rowPanelRow.Item("DiallerReportDelayClosing"), 584).ToString & ", "
                sql &= "DiallerReportManualExclude = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H40),
                  rowPanelRow.Item("DiallerReportManualExclude"), 585).ToString & ", "
                sql &= "DiallerReportAutoExclude = " & CheckData.CheckBoolean(CBool(bytPanelData(9) And &H80),
                  rowPanelRow.Item("DiallerReportAutoExclude"), 586).ToString & ", "
                ' Byte 10 uses bits 0 to 6; bit 7 is not read.
                sql &= "DiallerTestCallEnabled = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H1),
                  rowPanelRow.Item("DiallerTestCallEnabled"), 563).ToString & ", "
                sql &= "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H2),
                  rowPanelRow.Item("DiallerReportDelayedMainsFail"), 587).ToString & ", "
                sql &= "DiallerListenIn = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H4),
                  rowPanelRow.Item("DiallerListenIn"), 588).ToString & ", "
                sql &= "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H8),
                  rowPanelRow.Item("DiallerEnableSwingerShutdown"), 589).ToString & ", "
                sql &= "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H10),
                  rowPanelRow.Item("DiallerEnableLineFaultMonitor"), 590).ToString & ", "
                sql &= "DiallerEnableLineFailAux2 = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H20),
                  rowPanelRow.Item("DiallerEnableLineFailAux2"), 591).ToString & ", "
                sql &= "DiallerTestReportClock = " & CheckData.CheckBoolean(CBool(bytPanelData(10) And &H40),
                  rowPanelRow.Item("DiallerTestReportClock"), 593).ToString & ", "
                ' Byte 11 uses bit 0 and bits 2 to 7 for the remote options. Bit 1 is skipped.
                sql &= "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H1),
                  rowPanelRow.Item("DiallerEnableRemoteUDload"), 564).ToString & ", "
                sql &= "DiallerEnableRemoteArming = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H4),
                  rowPanelRow.Item("DiallerEnableRemoteArming"), 566).ToString & ", "
                sql &= "DiallerEnableRemoteDisarming = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H8),
                  rowPanelRow.Item("DiallerEnableRemoteDisarming"), 567).ToString & ", "
                sql &= "DiallerEnableRemoteOutputControl = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H10),
                  rowPanelRow.Item("DiallerEnableRemoteOutputControl"), 568).ToString & ", "
                sql &= "DiallerEnableRemoteStatusReporting = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H20),
                  rowPanelRow.Item("DiallerEnableRemoteStatusReporting"), 569).ToString & ", "
                sql &= "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H40),
                  rowPanelRow.Item("DiallerEnableRemoteEventReporting"), 570).ToString & ", "
                sql &= "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean(CBool(bytPanelData(11) And &H80),
                  rowPanelRow.Item("DiallerEnableRemoteCallBack"), 571).ToString & ", "

                ' The five phone numbers start 9 bytes apart, at &H58, &H61, &H6A, &H73 and &H7C
                ' (88, 97, 106, 115 and 124). Each call passes the byte just before its start
                ' (&H57, &H60, and so on) as the third argument, so the numbers occupy bytes 87 to
                ' 131.
                sql &= "DiallerPrimaryPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, &H58, bytPanelData(&H57)),
                  rowPanelRow.Item("DiallerPrimaryPhoneNo"), 472), "'", "''") & "', "
                sql &= "DiallerSecondaryPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, &H61, bytPanelData(&H60)),
                  rowPanelRow.Item("DiallerSecondaryPhoneNo"), 473), "'", "''") & "', "
                sql &= "DiallerTestCallsPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, &H6A, bytPanelData(&H69)),
                  rowPanelRow.Item("DiallerTestCallsPhoneNo"), 474), "'", "''") & "', "
                sql &= "DiallerCallBackPhoneNo = '" & Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, &H73, bytPanelData(&H72)),
                  rowPanelRow.Item("DiallerCallBackPhoneNo"), 475), "'", "''") & "', "
                sql &= "DiallerFollowMePhoneNo = '" &
                   Replace(CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, &H7C, bytPanelData(&H7B)),
                  rowPanelRow.Item("DiallerFollowMePhoneNo"), 471), "'", "''") & "', "
                ' The two account numbers are 2 bytes each, at &H84 (132) and &H86 (134), read as
                ' 4 hex characters. They sit directly after the last phone number block.
                sql &= "DiallerAccountNumber1 = '" & Replace(CheckData.CheckString(DataConversion.getHexString(bytPanelData,
                  &H84, 4),
                  rowPanelRow.Item("DiallerAccountNumber1"), 495), "'", "''") & "', "
                sql &= "DiallerAccountNumber2 = '" & Replace(CheckData.CheckString(DataConversion.getHexString(bytPanelData,
                  &H86, 4),
                  rowPanelRow.Item("DiallerAccountNumber2"), 496), "'", "''") & "', "

                ' Byte &H8A (138) supplies six radio and panel alarm flags in bits 0 to 5. Byte
                ' &H8B (139) below supplies eight more.
                sql &= "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H1),
                  rowPanelRow.Item("DiallerMiscAlarmRadioTamper"), 512).ToString & ", "
                sql &= "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H2),
                  rowPanelRow.Item("DiallerMiscAlarmRadioPanic"), 513).ToString & ", "
                sql &= "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H4),
                  rowPanelRow.Item("DiallerMiscAlarmRadioBattery"), 514).ToString & ", "
                sql &= "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H8),
                  rowPanelRow.Item("DiallerMiscAlarmSupervisionFail"), 515).ToString & ", "
                sql &= "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H10),
                  rowPanelRow.Item("DiallerMiscAlarmPanelBattery"), 516).ToString & ", "
                sql &= "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8A) And &H20),
                  rowPanelRow.Item("DiallerMiscAlarmMainsFail"), 517).ToString & ", "
                sql &= "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H1),
                  rowPanelRow.Item("DiallerMiscAlarmDuress"), 504).ToString & ", "
                sql &= "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H2),
                  rowPanelRow.Item("DiallerMiscAlarmMedical"), 505).ToString & ", "
                sql &= "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H4),
                  rowPanelRow.Item("DiallerMiscAlarmPanic"), 506).ToString & ", "
                sql &= "DiallerMiscAlarmFire = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H8),
                  rowPanelRow.Item("DiallerMiscAlarmFire"), 507).ToString & ", "
                sql &= "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H10),
                  rowPanelRow.Item("DiallerMiscAlarmPanelTamper"), 508).ToString & ", "
                sql &= "DiallerMiscAlarmExitTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H20),
                  rowPanelRow.Item("DiallerMiscAlarmExitTamper"), 509).ToString & ", "
                sql &= "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H40),
                  rowPanelRow.Item("DiallerMiscAlarmKpadTamper"), 510).ToString & ", "
                sql &= "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8B) And &H80),
                  rowPanelRow.Item("DiallerMiscAlarmInstall"), 511).ToString & ", "
                ' The restore flags mirror the alarm flags bit for bit. Bit n of &H8E (142) pairs
                ' with bit n of &H8A, and bit n of &H8F (143) pairs with bit n of &H8B.
                sql &= "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H1),
                  rowPanelRow.Item("DiallerMiscRestoreRadioTamper"), 527).ToString & ", "
                sql &= "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H2),
                  rowPanelRow.Item("DiallerMiscRestoreRadioPanic"), 528).ToString & ", "
                sql &= "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H4),
                  rowPanelRow.Item("DiallerMiscRestoreRadioBattery"), 529).ToString & ", "
                sql &= "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H8),
                  rowPanelRow.Item("DiallerMiscRestoreSupervisionFail"), 530).ToString & ", "
                sql &= "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H10),
                  rowPanelRow.Item("DiallerMiscRestorePanelBattery"), 531).ToString & ", "
                sql &= "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8E) And &H20),
                  rowPanelRow.Item("DiallerMiscRestoreMainsFail"), 532).ToString & ", "
                sql &= "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H1),
                  rowPanelRow.Item("DiallerMiscRestoreDuress"), 519).ToString & ", "
                sql &= "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H2),
                  rowPanelRow.Item("DiallerMiscRestoreMedical"), 520).ToString & ", "
                sql &= "DiallerMiscRestorePanic = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H4),
                  rowPanelRow.Item("DiallerMiscRestorePanic"), 521).ToString & ", "
                sql &= "DiallerMiscRestoreFire = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H8),
                  rowPanelRow.Item("DiallerMiscRestoreFire"), 522).ToString & ", "
                sql &= "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H10),
                  rowPanelRow.Item("DiallerMiscRestorePanelTamper"), 523).ToString & ", "
                sql &= "DiallerMiscRestoreExitTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H20),
                  rowPanelRow.Item("DiallerMiscRestoreExitTamper"), 524).ToString & ", "
                sql &= "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H40),
                  rowPanelRow.Item("DiallerMiscRestoreKpadTamper"), 525).ToString & ", "
                sql &= "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean(CBool(bytPanelData(&H8F) And &H80),
                  rowPanelRow.Item("DiallerMiscRestoreInstall"), 526).ToString & ", "
                ' Bytes &H94 (148), &H95 (149) and &HF7 (247) are whole values. Byte 247 is the
                ' highest index this method reads.
                sql &= "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(&H94),
                  rowPanelRow.Item("DiallerTestCallInterval"), 498).ToString & ", "
                sql &= "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(&H95),
                  rowPanelRow.Item("DiallerRequiredRings"), 497).ToString & ", "
                ' This is the last dialler clause, so it has no trailing comma before the WHERE.
                sql &= "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(&HF7),
                  rowPanelRow.Item("DiallerTimeBeforeNextTestCall"), 499).ToString
                sql &= " WHERE CustomerID = " & custId
                sqlStatements.Add(sql)
            Else
                hasDbError = True
            End If
            ' Runs once, with every statement that was built, even when some sections were skipped
            ' because their load failed. A False return marks the whole batch as failed and adds
            ' to any earlier load errors.
            If Not clsDatabase.ExecuteSQLUpdateStatement(sqlStatements) Then
                hasDbError = True
            End If
            ' One generic message covers any failed load and a failed execute alike, so it does
            ' not say which table was involved.
            If hasDbError Then
                MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")
            End If
        Catch ex As Exception
            ' Any exception thrown while decoding, such as a missing row or a short byte array,
            ' lands here before the execute call. In that case nothing is written, and only the
            ' exception text is shown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

End Class
