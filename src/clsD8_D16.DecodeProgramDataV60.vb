' Decodes a raw memory image downloaded from a panel into UPDATE statements for the current
' customer's rows in the eight tblD8_D16 tables. Each table section first loads the stored row or
' rows, then builds one SET clause per field through clsSQLEncoder, which reads bits, bytes and
' 16-bit words from the same byte array. The current database row is passed along with each field.
' Every statement is queued in one list and handed to clsDatabase in a single call at the end, so
' nothing is written until all sections have been built. A missing table read only raises an error
' flag, while an exception aborts the whole decode before anything executes.
Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' CustomerProductDetails is used only for its ProductModel, which picks 8 or 16 zones and
    ''' decides whether access-control door zones 9–16 are decoded. The customer ID and the firmware
    ''' version both come from Globals.cCustomer instead.
    ''' </summary>
    Private Sub DecodeProgramDataV60(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData As Byte())

        'Decodes Downloaded Data from Panel Programmer into Database

        Dim SQL As String
        Dim i As Integer, ii As Integer
        Dim byt As Byte

        ' Collects every UPDATE built below so that clsDatabase.ExecuteSQLUpdateStatement can run
        ' them together only after all eight sections have been assembled.
        Dim AllSQLCommands As New List(Of String)
        ' One DataTable is refilled for each section; each section reads dr only after its own
        ' FillDataTable call.
        Dim dt As New DataTable
        Dim dr As DataRow

        Dim EEPROMPosition As Integer
        Dim bitset As Boolean
        Dim CustomerID As String
        Dim TableName As String

        ' Set by any section whose SELECT fails and by a failed final execute. It is checked only
        ' once, after the execute, so the remaining sections are still built and queued after a
        ' failure.
        Dim boolError As Boolean

        ' The encoder is given the panel bytes once, so later calls pass only offsets into that
        ' image plus the current row dr.
        Dim SQLEncoder As New clsSQLEncoder(bytPanelData)

        ' Concatenated unquoted into every WHERE clause below, so every statement targets the same
        ' customer.
        CustomerID = Globals.cCustomer.CustomerID.ToString

        Try
#Region "Table tblD8_D16"

            TableName = "tblD8_D16"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            ' Single-row tables are read through Rows(0). If the SELECT succeeds but returns no
            ' row, the indexing throws and the Catch shows the message, and nothing queued so far
            ' is executed.
            If clsDatabase.FillDataTable(dt, SQL) Then
                dr = dt.Rows(0)
                ' Each encoder call appends one "column = value" fragment. The statement is closed
                ' later by trimming the trailing separator and adding the WHERE clause.
                SQL = "UPDATE " & TableName & " SET "
                'Options
                'byte ?? bit order
                SQL += SQLEncoder.getNewSQLBoolean("AlarmEntryBeeps", 0, 0, 63, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchMonitorDisarm", 0, 1, 64, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArmDisarm", 0, 2, 65, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmTamperLockout", 0, 3, 66, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDuressReset", 0, 4, 67, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmAutoExclude", 0, 5, 68, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDisableDisplay", 0, 6, 69, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSetExitWait", 0, 7, 70, dr)

                ' Byte 1 packs the tamper and panic reactions: reset, strobe, sonalert and siren
                ' for each, in bits 0–3 and 4–7.
                SQL += SQLEncoder.getNewSQLBoolean("AlarmTamperReset", 1, 0, 123, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmTamperStrobe", 1, 1, 124, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmTamperSonalert", 1, 2, 125, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmTamperSiren", 1, 3, 126, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmPanicReset", 1, 4, 127, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmPanicStrobe", 1, 5, 128, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmPanicSonalert", 1, 6, 129, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmPanicSiren", 1, 7, 130, dr)

                ' Byte 2 holds the shortcut and exclusion flags. The per-field numbers here are
                ' not in bit order, so each line must keep its own number.
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutViewMemory", 2, 0, 71, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutZoneExclude", 2, 1, 72, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutMonitor", 2, 2, 73, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutPanic", 2, 3, 74, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutArea1Arm", 2, 4, 75, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutArea2Arm", 2, 5, 76, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSirenAutoExclude", 2, 6, 79, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmExitDelayFactor", 2, 7, 81, dr)

                ' Byte 3 mirrors byte 1's layout for monitor mode (bits 0–3) and day mode (bits
                ' 4–7).
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitorReset", 3, 0, 115, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitorStrobe", 3, 1, 116, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitorSonalert", 3, 2, 117, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitorSiren", 3, 3, 118, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDayReset", 3, 4, 119, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDayStrobe", 3, 5, 120, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDaySonalert", 3, 6, 121, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDaySiren", 3, 7, 122, dr)

                ' Byte 4 bits 0–4, 6 and 7 are always decoded. Bit 5 is read only for newer
                ' firmware, below.
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitor2Second", 4, 0, 82, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDay2Second", 4, 1, 83, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmPreMonitor", 4, 2, 84, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmArmDisarmChirp", 4, 3, 85, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Alarm50Hz", 4, 4, 86, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutFire", 4, 6, 77, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmShortcutMedical", 4, 7, 78, dr)
                ' AlarmStrobeFlashOnHomeArming is read from byte 4 bit 5 only when
                ' Globals.cCustomer.Version is 62 or more. Below that, the column is left out of
                ' the SET list and keeps its stored value.
                If Globals.cCustomer.Version >= 62 Then
                    SQL += SQLEncoder.getNewSQLBoolean("AlarmStrobeFlashOnHomeArming", 4, 5, 80, dr)
                End If

                ' Byte 12 bits 0–4 are the supervision flags.
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSupervisionReset", 12, 0, 131, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSupervisionStrobe", 12, 1, 132, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSupervisionSonalert", 12, 2, 133, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSupervisionSiren", 12, 3, 134, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSupervisionWiredZoneInputs", 12, 4, 135, dr)
                ' The two-bit supervisory rate is taken with a mask instead of a bit number. 192 =
                ' 128 + 64 selects bits 6 and 7 of byte 12, which the flags above do not use.
                SQL += SQLEncoder.getNewSQLBits("AlarmSupervisoryRate", 12, 192, 62, dr)

                ' Bytes 13 to 16 are further option bitmaps decoded the same way. Bit 1 of byte 14
                ' and bits 4–7 of byte 15 are not decoded here.
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDoublePressRadioPanic", 13, 0, 105, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmAutoReArm", 13, 1, 91, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmRadioBitCheck", 13, 2, 92, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmReadyDisplayOption", 13, 3, 93, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmArmUnsealWarning", 13, 4, 94, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Alarm24HourZoneFireSiren", 13, 5, 95, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSingleShotArmStrobe", 13, 6, 97, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmQuietChirps", 13, 7, 98, dr)

                SQL += SQLEncoder.getNewSQLBoolean("AlarmStrobeFlashOnMedicalAlert", 14, 0, 100, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmQuietMonitorSiren", 14, 2, 102, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmArm6Beeps", 14, 3, 103, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmRadioKeyMonitor", 14, 4, 104, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDisableMainsFail", 14, 5, 89, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmBeepsDuringExitDelay", 14, 6, 106, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmBeepsDuringMonitorExitDelay", 14, 7, 107, dr)

                SQL += SQLEncoder.getNewSQLBoolean("AlarmOutputExpansion", 15, 0, 108, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmAlternateFormat", 15, 1, 109, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmDayXpander", 15, 2, 110, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmExcludeXpander", 15, 3, 111, dr)

                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchLatched", 16, 0, 136, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitorArmChirps", 16, 1, 137, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmMonitor4ButtonKey", 16, 2, 138, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchDisarmOnly", 16, 3, 139, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArmOnly", 16, 4, 140, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSmartBeep", 16, 5, 141, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmSlowEntryTimer1", 16, 6, 142, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArea2DisarmAllowed", 16, 7, 143, dr)

                ' Keypad options sit in byte 30, using bits 0–4 and 7 only.
                SQL += SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyPanic", 30, 0, 145, dr)
                SQL += SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyFire", 30, 1, 146, dr)
                SQL += SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyMedical", 30, 2, 147, dr)
                SQL += SQLEncoder.getNewSQLBoolean("KeypadChimeEntryDayMode", 30, 3, 148, dr)
                SQL += SQLEncoder.getNewSQLBoolean("KeypadChimeEntryMonitorMode", 30, 4, 149, dr)
                SQL += SQLEncoder.getNewSQLBoolean("KeypadDisableOneDigitDisplay", 30, 7, 150, dr)

                ' The ASCII-bus inclusion flags are far from the other options, in byte 297 bits
                ' 0–5.
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAddress", 297, 0, 156, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeTimeStamp", 297, 1, 158, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAlarms", 297, 2, 157, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeWarnings", 297, 3, 159, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAccessEvents", 297, 4, 155, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AsciiBusIncludeSealUnSeal", 297, 5, 160, dr)

                'Alarms
                SQL += SQLEncoder.getNewSQLByte("AlarmEntryDelayTime1", 42, 57, dr)
                SQL += SQLEncoder.getNewSQLByte("AlarmEntryDelayTime2", 43, 58, dr)
                SQL += SQLEncoder.getNewSQLByte("AlarmAreaExitDelay", 44, 59, dr)
                SQL += SQLEncoder.getNewSQLByte("AlarmResetTime", 45, 60, dr)
                ' The supervisory time is a separate byte at 215, not next to the other alarm
                ' times.
                SQL += SQLEncoder.getNewSQLByte("AlarmSupervisoryTime", 215, 61, dr)

                SQL += SQLEncoder.getNewSQLByte("OptionsEOLResistor", 250, 144, dr)

                ' Removes the last two characters, the separator left by the final encoder
                ' fragment, before the WHERE clause is added.
                SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID
                ' Queued only; the statement runs in the single execute after the last section.
                AllSQLCommands.Add(SQL)
            Else
                ' A failed read skips this table's update but does not stop the sections below.
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16AuxilaryOutputs"
            ' Auxiliary output triggers for outputs 1–4 are one byte each at 22–25. Their arming
            ' and toggle options are one byte each at 26–29.
            TableName = "tblD8_D16AuxilaryOutputs"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                dr = dt.Rows(0)
                SQL = "UPDATE " & TableName & " SET "
                SQL += SQLEncoder.getNewSQLBoolean("Aux1ZoneAlarm", 22, 0, 363, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1Supervision", 22, 1, 364, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1RadioPanicButtonToggle", 22, 2, 365, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1RadioPanicButtonPulse", 22, 3, 366, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1P121E5E", 22, 4, 367, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1RemoteControl", 22, 5, 368, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1DoorOpenTooLong", 22, 6, 369, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1Reader", 22, 7, 370, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2ZoneAlarm", 23, 0, 371, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2Supervision", 23, 1, 372, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2RadioAuxButtonToggle", 23, 2, 373, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2RadioAuxButtonPulse", 23, 3, 374, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2TelephoneLineFail", 23, 4, 375, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2DoorOpenTooLong", 23, 6, 377, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2Reader", 23, 7, 378, dr)

                ' Outputs 3 and 4 decode only a few bits of their trigger bytes; the remaining
                ' bits are not read.
                SQL += SQLEncoder.getNewSQLBoolean("Aux3AutoTimer", 24, 2, 382, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3Reader", 24, 7, 387, dr)

                SQL += SQLEncoder.getNewSQLBoolean("Aux4ExtensionSonalert", 25, 1, 390, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4AutoTimer", 25, 2, 391, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4DiallerReportFail", 25, 4, 393, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4Reader", 25, 7, 396, dr)

                ' Bytes 26–29 share one layout per output: bits 0–4 for arming and toggles, and
                ' bit 7 for pulse mode.
                SQL += SQLEncoder.getNewSQLBoolean("Aux1Area1Armed", 26, 0, 397, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1Area2Armed", 26, 1, 398, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1MonitorArmed", 26, 2, 399, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1KeypadToggle", 26, 3, 400, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1TelephoneRemoteToggle", 26, 4, 401, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux1PulseOutput", 26, 7, 403, dr)

                SQL += SQLEncoder.getNewSQLBoolean("Aux2Area1Armed", 27, 0, 405, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2Area2Armed", 27, 1, 406, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2MonitorArmed", 27, 2, 407, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2KeypadToggle", 27, 3, 408, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2TelephoneRemoteToggle", 27, 4, 409, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux2PulseOutput", 27, 7, 411, dr)

                SQL += SQLEncoder.getNewSQLBoolean("Aux3Area1Armed", 28, 0, 413, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3Area2Armed", 28, 1, 414, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3MonitorArmed", 28, 2, 415, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3KeypadToggle", 28, 3, 416, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3TelephoneRemoteToggle", 28, 4, 417, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux3PulseOutput", 28, 7, 419, dr)

                SQL += SQLEncoder.getNewSQLBoolean("Aux4Area1Armed", 29, 0, 421, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4Area2Armed", 29, 1, 422, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4MonitorArmed", 29, 2, 423, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4KeypadToggle", 29, 3, 424, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4TelephoneRemoteToggle", 29, 4, 425, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Aux4PulseOutput", 29, 7, 427, dr)

                ' Each output's pulse length is a full byte, in consecutive bytes 251–254 for
                ' outputs 1–4.
                SQL += SQLEncoder.getNewSQLByte("Aux1PulseTime", 251, 404, dr)
                SQL += SQLEncoder.getNewSQLByte("Aux2PulseTime", 252, 412, dr)
                SQL += SQLEncoder.getNewSQLByte("Aux3PulseTime", 253, 420, dr)
                SQL += SQLEncoder.getNewSQLByte("Aux4PulseTime", 254, 428, dr)

                SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID
                AllSQLCommands.Add(SQL)
            Else
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16Users"
            ' One statement per user instead of one per table, each keyed by UserNumber as well as
            ' CustomerID.
            TableName = "tblD8_D16Users"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                Dim UserType As UserTypes
                ' The loop covers users 1–56 and then master user 99, giving 57 statements in all.
                For i = 1 To 99
                    ' When i reaches 57 it is set to 99, so that pass handles the master row. Next
                    ' then moves i to 100 and the loop ends, so users 57–98 are never visited.
                    If i > 56 Then i = 99 'master users
                    EEPROMPosition = i - 1
                    ' Picks the stored row for this user. If there is no row with that UserNumber,
                    ' indexing the empty result throws into the Catch.
                    dr = dt.Select("UserNumber = " & i.ToString)(0)
                    SQL = "UPDATE " & TableName & " SET "
                    ' Each user flag is one bit in a packed bitmap. The byte is base +
                    ' EEPROMPosition \ 8 and the bit is EEPROMPosition And 7. For example, user 20
                    ' has EEPROMPosition 19, so Reader1 uses byte 221 + 2 = 223, bit 3.
                    ii = EEPROMPosition And 7 'bit position 0-7
                    ' Users 1–56 have per-user bits and a 3-byte code slot. The master user has
                    ' only a code, read from its own offset.
                    If i <= 56 Then
                        UserType = UserTypes.KeypadCode
                        ' getNewSQLBooleanValue also returns the decoded bit through bitset. That
                        ' value is used to classify how the user's code bytes must be read.
                        SQL += SQLEncoder.getNewSQLBooleanValue("UserReader1Enable", 221 + EEPROMPosition \ 8, ii, 992 + EEPROMPosition, dr, bitset)
                        If bitset Then UserType = UserTypes.WiegandReader
                        SQL += SQLEncoder.getNewSQLBooleanValue("UserReader2Enable", 229 + EEPROMPosition \ 8, ii, 1048 + EEPROMPosition, dr, bitset)
                        If bitset Then UserType = UserTypes.WiegandReader
                        SQL += SQLEncoder.getNewSQLBooleanValue("UserReader3Enable", 237 + EEPROMPosition \ 8, ii, 1104 + EEPROMPosition, dr, bitset)
                        If bitset Then UserType = UserTypes.WiegandReader
                        SQL += SQLEncoder.getNewSQLBooleanValue("UserRadioKey", 33 + EEPROMPosition \ 8, ii, 936 + EEPROMPosition, dr, bitset)
                        ' The checks run in order, so a set radio-key bit overrides any reader
                        ' bit. For example, a user with Reader2 and RadioKey both set is classed
                        ' as RadioKey.
                        If bitset Then UserType = UserTypes.RadioKey

                        ' The remaining per-user bitmaps use the same byte and bit split with
                        ' different base offsets. For example, user 9 (position 8) reads UserArea1
                        ' from byte 81, bit 0.
                        SQL += SQLEncoder.getNewSQLBoolean("UserArea1", 80 + EEPROMPosition \ 8, ii, 712 + EEPROMPosition, dr)
                        SQL += SQLEncoder.getNewSQLBoolean("UserArea2", 87 + EEPROMPosition \ 8, ii, 768 + EEPROMPosition, dr)
                        SQL += SQLEncoder.getNewSQLBoolean("UserArmOnly", 501 + EEPROMPosition \ 8, ii, 824 + EEPROMPosition, dr)
                        SQL += SQLEncoder.getNewSQLBoolean("UserCodeOnlyArm", 509 + EEPROMPosition \ 8, ii, 880 + EEPROMPosition, dr)
                        SQL += SQLEncoder.getNewSQLBoolean("UserAutoTimeEnable", 517 + EEPROMPosition \ 8, ii, 1160 + EEPROMPosition, dr)
                        ' User 1 is always decoded as a keypad code, whatever reader or radio-key
                        ' bits were found.
                        If i = 1 Then
                            ' for master user always write BCD value of keyswitch disarm code anyway (FF FF)
                            UserType = UserTypes.KeypadCode
                        End If
                        ' Codes take 3 bytes per user starting at 331, read as 6 digits. For
                        ' example, user 3 starts at 331 + 2 × 3 = 337. Keypad codes are read as
                        ' BCD, while reader and radio-key values are read as hex.
                        Dim tmpval As String
                        If UserType = UserTypes.KeypadCode Then
                            tmpval = DataConversion.getBCDString(bytPanelData, 331 + (i - 1) * 3, 6)
                        Else 'radiokey or wiegand
                            tmpval = DataConversion.getHexString(bytPanelData, 331 + (i - 1) * 3, 6)
                        End If
                        ' The decoded code goes through CheckData.CheckString with the stored
                        ' UserCode and a per-user number, and the result is written as a quoted
                        ' string. It is the last fragment, so no trailing separator needs to be
                        ' trimmed.
                        SQL += "UserCode = '" & CheckData.CheckString(tmpval, CStr(dr("UserCode")), 599 + EEPROMPosition) & "'"
                    Else 'Masters
                        ' The master code is read as 6 BCD digits from byte 210 and is the only
                        ' column updated for user 99.
                        SQL += "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 210, 6), CStr(dr("UserCode")), 655) & "'"
                    End If
                    SQL = SQL & " WHERE CustomerID = " & CustomerID & " AND UserNumber = " & i.ToString
                    AllSQLCommands.Add(SQL)
                Next i
            Else
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16Zones"
            ' One statement per zone, keyed by ZoneNumber. Most zone flags come from 16-bit
            ' big-endian words with one bit per zone.
            TableName = "tblD8_D16Zones"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                Dim maxzone As Integer
                ' D16 panels decode 16 zones and every other model decodes 8, so on an 8-zone
                ' panel rows 9–16 are not updated.
                maxzone = IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8)
                For zone As Integer = 1 To maxzone
                    EEPROMPosition = zone - 1
                    dr = dt.Select("ZoneNumber = " & zone.ToString)(0)
                    SQL = "UPDATE " & TableName & " SET "
                    ' Zones 1–16 map to bits 0–15 of each word. The And 15 keeps the bit number
                    ' within the word.
                    ii = EEPROMPosition And 15 'bit position 0-15
                    ' The single-bit mask for this zone. For example, zone 5 gives ii = 4 and
                    ' value16 = 16.
                    Dim value16 As Integer = (2 ^ ii)
                    byt = 0
                    ' Sensitivity is spread over nine words at 46, 48 … 62, and the value is the
                    ' index of the last word that has this zone's bit set. For example, if zone
                    ' 5's bit is set in the words at 50 and 56, the loop ends with byt = 5. If the
                    ' bit is set in none of them, the value is 0.
                    For i = 0 To 8
                        If (getBigEndianValue16(bytPanelData, 46 + (i * 2)) And value16) > 0 Then byt = i
                    Next i
                    ' getNewSQLByteV takes the already-computed value instead of reading an
                    ' offset.
                    SQL += SQLEncoder.getNewSQLByteV("ZoneVibrationSensitivityValue", byt, 1216 + EEPROMPosition, dr)

                    ' getNewSQLBooleanW16 reads the zone's bit ii from the 16-bit word at the
                    ' given offset. The two-trigger word at 64 follows directly after the nine
                    ' sensitivity words.
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneTwoTrigger", 64, ii, 1232 + EEPROMPosition, dr)

                    byt = 0
                    ' The entry delay type uses the same last-set-word rule over four words at
                    ' 66–72, giving a value from 0 to 3.
                    For i = 0 To 3
                        getBigEndianValue16(bytPanelData, 66 + (i * 2))
                        If (getBigEndianValue16(bytPanelData, 66 + (i * 2)) And value16) > 0 Then byt = i
                    Next i
                    SQL += SQLEncoder.getNewSQLByteV("ZoneEntryDelayType", byt, 1248 + EEPROMPosition, dr)

                    ' The lockout, area, mode and output-reaction words follow at 74–78 and
                    ' 94–110.
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneLockout", 74, ii, 1264 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOperateArea1", 76, ii, 1280 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOperateArea2", 78, ii, 1296 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOperateMonitor", 94, ii, 1312 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOperate24Hours", 96, ii, 1328 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOperateDay", 98, ii, 1344 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputReset", 100, ii, 1360 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputStrobe", 102, ii, 1376 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputSonalert", 104, ii, 1392 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputSiren", 106, ii, 1408 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputAuxilary1", 108, ii, 1424 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneOutputAuxilary2", 110, ii, 1440 + EEPROMPosition, dr)

                    ' Reporting flags come from words at 196–206 and 213.
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneReportAlarm", 196, ii, 1456 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneReportRestore", 200, ii, 1472 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneReportMultiple", 204, ii, 1488 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneReportToClient2", 206, ii, 1504 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneReportSupervisory", 213, ii, 1520 + EEPROMPosition, dr)

                    ' The follower and latch flags come from words at 216 and 218.
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneXpandFollower", 216, ii, 1568 + EEPROMPosition, dr)
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneXpandLatch", 218, ii, 1584 + EEPROMPosition, dr)
                    ' Byte 220 is a single byte, so bit ii only exists for zones 1–8. Zones 9–16
                    ' leave the column untouched.
                    If zone <= 8 Then
                        SQL += SQLEncoder.getNewSQLBoolean("ZoneNoMemoryWarning", 220, ii, 1616 + EEPROMPosition, dr)
                    End If

                    ' The input-enable word is at offset 230.
                    SQL += SQLEncoder.getNewSQLBooleanW16("ZoneInputEnable", 198 + 32, ii, 1600 + EEPROMPosition, dr)

                    ' One word at 499 chooses between the reed-switch and PIR radio types by the
                    ' zone's bit.
                    byt = IIf((getBigEndianValue16(bytPanelData, 499) And value16) > 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    ' Each zone has a 2-byte ID at 299 + 2 × position, read as 4 hex digits. For
                    ' example, zone 4 reads bytes 305–306.
                    Dim strVal As String = DataConversion.getHexString(bytPanelData, 299 + (EEPROMPosition * 2), 4)
                    ' An ID of FFFF in either letter case is treated as not learned and overrides
                    ' the type chosen above with 0. The raw ID string is still stored.
                    If strVal = "FFFF" OrElse strVal = "ffff" Then
                        byt = 0 'Zone not learned
                    End If
                    SQL += SQLEncoder.getNewSQLByteV("ZoneType", byt, 1624 + EEPROMPosition, dr)
                    ' Like UserCode, the ID passes through CheckData.CheckString with the stored
                    ' value and closes the SET list without a separator.
                    SQL += "ZoneIdCode = '" & CheckData.CheckString(strVal, CStr(dr("ZoneIdCode")), 1640 + EEPROMPosition) & "'"

                    SQL = SQL & " WHERE CustomerID = " & CustomerID & " AND ZoneNumber = " & zone.ToString
                    AllSQLCommands.Add(SQL)
                Next zone
            Else
                boolError = True
            End If

#End Region

#Region "Table tblD8_D16Dialler"
            ' A single dialler row holds the reporting options, phone numbers, account numbers and
            ' misc event flags.
            TableName = "tblD8_D16Dialler"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                dr = dt.Rows(0)
                SQL = "UPDATE " & TableName & " SET "
                'Options
                SQL += SQLEncoder.getNewSQLByte("DiallerZoneRestoral", 5, 501, dr)
                SQL += SQLEncoder.getNewSQLByte("DiallerDiallingMethod", 6, 502, dr)
                SQL += SQLEncoder.getNewSQLByte("DiallerReportingFormat", 7, 503, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerDialAlternativeNumber", 8, 0, 572, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerDialWithDialTone", 8, 1, 573, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerDial4Attempts", 8, 3, 575, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportArea1OpenClose", 9, 0, 579, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportArea2OpenClose", 9, 1, 580, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Dialler2secSirenOnKissoff", 9, 2, 581, dr)
                SQL += SQLEncoder.getNewSQLBoolean("Dialler2secStrobeOnKissoff", 9, 3, 582, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportForcedOpening", 9, 4, 583, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportDelayClosing", 9, 5, 584, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportManualExclude", 9, 6, 585, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportAutoExclude", 9, 7, 586, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerTestCallEnabled", 10, 0, 563, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerReportDelayedMainsFail", 10, 1, 587, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerListenIn", 10, 2, 588, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableSwingerShutdown", 10, 3, 589, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableLineFaultMonitor", 10, 4, 590, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerTestReportClock", 10, 6, 593, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteUDload", 11, 0, 564, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableAnswer1stCall", 11, 1, 565, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteArming", 11, 2, 566, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteDisarming", 11, 3, 567, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteOutputControl", 11, 4, 568, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteStatusReporting", 11, 5, 569, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteEventReporting", 11, 6, 570, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteCallBack", 11, 7, 571, dr)

                ' Dialler
                SQL += SQLEncoder.getNewSQLPhoneNumberString("DiallerPrimaryPhoneNo", 113, bytPanelData(112), 472, dr)
                SQL += SQLEncoder.getNewSQLPhoneNumberString("DiallerSecondaryPhoneNo", 129, bytPanelData(128), 473, dr)
                SQL += SQLEncoder.getNewSQLPhoneNumberString("DiallerTestCallsPhoneNo", 145, bytPanelData(144), 474, dr)
                SQL += SQLEncoder.getNewSQLPhoneNumberString("DiallerCallBackPhoneNo", 161, bytPanelData(160), 475, dr)
                SQL += SQLEncoder.getNewSQLPhoneNumberString("DiallerFollowMePhoneNo", 177, bytPanelData(176), 471, dr)

                ' Each account number is two bytes read as 4 hex digits, at 192 and 194.
                SQL += SQLEncoder.getNewSQLHexString("DiallerAccountNumber1", 192, 4, 495, dr)
                SQL += SQLEncoder.getNewSQLHexString("DiallerAccountNumber2", 194, 4, 496, dr)

                ' Misc alarm reporting flags use bytes 198 (bits 0–5) and 199 (bits 0–7). The
                ' matching restore flags use the same bit layout at bytes 202 and 203.
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioTamper", 198, 0, 512, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioPanic", 198, 1, 513, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioBattery", 198, 2, 514, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmSupervisionFail", 198, 3, 515, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanelBattery", 198, 4, 516, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmMainsFail", 198, 5, 517, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmDuress", 199, 0, 504, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmMedical", 199, 1, 505, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanic", 199, 2, 506, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmFire", 199, 3, 507, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanelTamper", 199, 4, 508, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmExitTamper", 199, 5, 509, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmKpadTamper", 199, 6, 510, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmInstall", 199, 7, 511, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioTamper", 202, 0, 527, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioPanic", 202, 1, 528, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioBattery", 202, 2, 529, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreSupervisionFail", 202, 3, 530, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanelBattery", 202, 4, 531, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreMainsFail", 202, 5, 532, dr)

                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreDuress", 203, 0, 519, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreMedical", 203, 1, 520, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanic", 203, 2, 521, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreFire", 203, 3, 522, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanelTamper", 203, 4, 523, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreExitTamper", 203, 5, 524, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreKpadTamper", 203, 6, 525, dr)
                SQL += SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreInstall", 203, 7, 526, dr)

                ' The test-call interval and required rings are at 208 and 209. The time before
                ' the next test call is read from byte 525, next to the clock bytes.
                SQL += SQLEncoder.getNewSQLByte("DiallerTestCallInterval", 208, 498, dr)
                SQL += SQLEncoder.getNewSQLByte("DiallerRequiredRings", 209, 497, dr)
                SQL += SQLEncoder.getNewSQLByte("DiallerTimeBeforeNextTestCall", 525, 499, dr)
                SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID
                AllSQLCommands.Add(SQL)
            Else
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16AccessControl"
            ' Access-control settings for the three readers and the door zones, all in one row.
            TableName = "tblD8_D16AccessControl"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                dr = dt.Rows(0)
                SQL = "UPDATE " & TableName & " SET "
                ' Byte 17 holds the reader options. Bytes 19–21 give reader 1, 2 and 3 the same
                ' bit layout for auxiliary outputs 1–4.
                SQL += SQLEncoder.getNewSQLBoolean("AccessUseReaderAddresses", 17, 0, 0, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessArmDoubleRead", 17, 1, 1, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessArmSingleReadPushbutton", 17, 2, 2, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDisarm", 17, 3, 3, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader1RequestToExit", 17, 4, 54, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader2RequestToExit", 17, 5, 55, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader3RequestToExit", 17, 6, 56, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReaderEnableStrobe", 17, 7, 33, dr)

                ' Only bits 0, 1 and 4 of byte 18 are decoded.
                SQL += SQLEncoder.getNewSQLBoolean("AccessLatchOrZoneFollow", 18, 0, 4, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorOutputExpanderZone", 18, 1, 5, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorFlashKeypad", 18, 4, 8, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux1", 19, 0, 9, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux2", 19, 1, 10, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux3", 19, 2, 11, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux4", 19, 3, 12, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux1", 20, 0, 17, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux2", 20, 1, 18, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux3", 20, 2, 19, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux4", 20, 3, 20, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux1", 21, 0, 25, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux2", 21, 1, 26, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux3", 21, 2, 27, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux4", 21, 3, 28, dr)

                ' Reader output timers are single bytes at 228, 236 and 244.
                SQL += SQLEncoder.getNewSQLByte("AccessReader1OutputTimer", 228, 51, dr)
                SQL += SQLEncoder.getNewSQLByte("AccessReader2OutputTimer", 236, 52, dr)
                SQL += SQLEncoder.getNewSQLByte("AccessReader3OutputTimer", 244, 53, dr)

                ' Door zones 9–16 come from byte 245 only on D16 panels. On other models those
                ' columns keep their stored values.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone9", 245, 0, 42, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone10", 245, 1, 43, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone11", 245, 2, 44, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone12", 245, 3, 45, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone13", 245, 4, 46, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone14", 245, 5, 47, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone15", 245, 6, 48, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone16", 245, 7, 49, dr)
                End If
                ' Door zones 1–8 are always read from byte 246, bit n − 1 for zone n.
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone1", 246, 0, 34, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone2", 246, 1, 35, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone3", 246, 2, 36, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone4", 246, 3, 37, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone5", 246, 4, 38, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone6", 246, 5, 39, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone7", 246, 6, 40, dr)
                SQL += SQLEncoder.getNewSQLBoolean("AccessDoorZone8", 246, 7, 41, dr)

                ' This is the final field before the separator trim that closes the statement.
                SQL += SQLEncoder.getNewSQLByte("AccessDoorLeftOpenTime", 247, 50, dr)
                SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID
                AllSQLCommands.Add(SQL)
            Else
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16AutoTimers"
            ' Eight auto-timer rows, each updated separately by AutoTimeNumber.
            TableName = "tblD8_D16AutoTimers"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                Dim off As Integer
                For i = 1 To 8
                    ' Each timer occupies 5 panel bytes from 255, and off steps the per-field
                    ' number by 25 per timer. For example, timer 3 reads bytes 265–269 with off =
                    ' 50. Timer 8 ends at byte 294.
                    off = (i - 1) * 25
                    dr = dt.Select("AutoTimeNumber = " & i.ToString)(0)
                    SQL = "UPDATE " & TableName & " SET "
                    ' The warning time is shared, so it is stored only in timer 1's row, from byte
                    ' 295 right after the last timer block.
                    If i = 1 Then SQL += SQLEncoder.getNewSQLByte("AutoTimeWarningMinutes", 295, 361, dr)
                    ' Within a block, byte 0 holds the minutes and byte 1 the hours. Byte 2 holds
                    ' the days of the week in bits 0–6, Sunday first.
                    SQL += SQLEncoder.getNewSQLByte("AutoTimeMinutes", 255 + (i - 1) * 5, 161 + off, dr)
                    SQL += SQLEncoder.getNewSQLByte("AutoTimeHours", 256 + (i - 1) * 5, 162 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeSunday", 257 + (i - 1) * 5, 0, 163 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeMonday", 257 + (i - 1) * 5, 1, 164 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeTuesday", 257 + (i - 1) * 5, 2, 165 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeWednesday", 257 + (i - 1) * 5, 3, 166 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeThursday", 257 + (i - 1) * 5, 4, 167 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeFriday", 257 + (i - 1) * 5, 5, 168 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeSaturday", 257 + (i - 1) * 5, 6, 169 + off, dr)
                    ' Byte 3 of the block holds the arming and control actions in bits 0–7. Byte 4
                    ' holds the disarm and auxiliary actions, with bit 3 not decoded.
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeArea1Arm", 258 + (i - 1) * 5, 0, 170 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeArea2Arm", 258 + (i - 1) * 5, 1, 171 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeMonitorArm", 258 + (i - 1) * 5, 2, 172 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeCodeEnable", 258 + (i - 1) * 5, 3, 173 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeCodeDisable", 258 + (i - 1) * 5, 4, 174 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeKeypadBeeps", 258 + (i - 1) * 5, 5, 175 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeResetOutputBeeps", 258 + (i - 1) * 5, 6, 176 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeExtendAutoTime", 258 + (i - 1) * 5, 7, 177 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeArea1Disarm", 259 + (i - 1) * 5, 0, 178 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeArea2Disarm", 259 + (i - 1) * 5, 1, 179 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeMonitorDisarm", 259 + (i - 1) * 5, 2, 180 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeAux1Toggle", 259 + (i - 1) * 5, 4, 182 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeAux1Pulse", 259 + (i - 1) * 5, 5, 183 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeAux2Toggle", 259 + (i - 1) * 5, 6, 184 + off, dr)
                    SQL += SQLEncoder.getNewSQLBoolean("AutoTimeAux2Pulse", 259 + (i - 1) * 5, 7, 185 + off, dr)
                    ' The separator is trimmed per row and the timer number is added to the WHERE
                    ' clause, so each statement touches exactly one timer row.
                    SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID & " AND AutoTimeNumber = " & i.ToString
                    AllSQLCommands.Add(SQL)
                Next i
            Else
                boolError = True
            End If
#End Region

#Region "Table tblD8_D16RealTimeClock"
            TableName = "tblD8_D16RealTimeClock"
            SQL = "SELECT * from " & TableName & " WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, SQL) Then
                dr = dt.Rows(0)
                SQL = "UPDATE " & TableName & " SET "
                ' The year is built by getNewSQLInteger from byte 530 together with the constant
                ' 2000. The minute, hour, day and month below are single raw bytes at 526–529.
                SQL += SQLEncoder.getNewSQLInteger("RTCYear", 2000, 530, 598, dr)
                SQL += SQLEncoder.getNewSQLByte("RTCMinute", 526, 594, dr)
                SQL += SQLEncoder.getNewSQLByte("RTCHour", 527, 595, dr)
                SQL += SQLEncoder.getNewSQLByte("RTCDay", 528, 596, dr)
                SQL += SQLEncoder.getNewSQLByte("RTCMonth", 529, 597, dr)
                SQL = SQL.Remove(SQL.Length - 2) & " WHERE CustomerID = " & CustomerID
                AllSQLCommands.Add(SQL)
            Else
                boolError = True
            End If
#End Region

            ' All queued statements are run in a single call. A failure here only sets the flag,
            ' and nothing in this method retries or reports which statement failed.
            If Not clsDatabase.ExecuteSQLUpdateStatement(AllSQLCommands) Then
                boolError = True
            End If

            ' Shows one message whether a table read or the execute failed. Success is silent.
            If boolError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch ex As Exception
            ' Any exception while building, including a missing row or a short byte array, ends
            ' the decode before execution, so none of the queued statements run.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

End Class
