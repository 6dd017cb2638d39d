' Decodes a raw memory image read from a D8 or D16 panel and copies its settings into the current
' customer's rows in eight database tables: panel options, auxiliary outputs, users, zones,
' dialler, access control, auto timers and real-time clock. Each section first selects the
' customer's existing rows. It then builds an UPDATE by appending one SET fragment per column from
' the shared clsSQLEncoder, which wraps the byte buffer, and queues the statement in a list.
' Nothing is written until every section has been built, and then the whole list goes to the
' database in one call. A section whose select fails only raises an error flag, while an exception
' anywhere abandons the whole list before any statement runs.
Option Strict Off
Option Explicit On

Imports TalleLix.RIOManagement
Imports TalleLix.MDF_Classes_and_Enums.ManualEnumsV5
Imports TalleLix.MDF_Classes_and_Enums.ManualEnumsV6To7
Imports System.Threading
Imports System.Runtime.InteropServices
Imports TalleLix.clsD8_D16.ModuleAddress
Imports TalleLix.ZenritroEnumsAndStructs

Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' The panel image is bytPanelData, and every numeric offset in this method indexes into it;
    ''' the offsets used here reach byte 546 (the clock year). CustomerProductDetails is consulted
    ''' only for ProductModel, which decides whether the extra D16 zones and door zones are decoded.
    ''' The customer ID used in every WHERE clause comes from Globals.cCustomer, not from this
    ''' parameter.
    ''' </summary>
    Private Sub DecodeProgramDataV80(ByVal CustomerProductDetails As clsCustomer, ByVal bytPanelData() As Byte)

        Dim SQLStatement As String
        Dim CustomerIDString As String
        ' Accumulates every UPDATE built below, one per table row, so the database is touched only
        ' once, at the end, through ExecuteSQLUpdateStatement.
        Dim UpdateList As New List(Of String)
        ' One DataTable is reused for every section's SELECT; each section takes its rows from it
        ' immediately after its own FillDataTable call.
        Dim TableData As New DataTable
        Dim DataBaseTable As String
        Dim DataRow As DataRow
        Dim I As Integer
        Dim UserNumber As Integer
        Dim EEPROMPosition As Integer
        Dim UserType As UserTypes
        Dim BitIndex As Integer
        Dim boolLocal As Boolean
        Dim ZoneType As ZoneTypes
        Dim zones As Integer
        ' Starts as False (the Boolean default) and is set by any section whose select fails or by
        ' a failed final update; it only controls the closing warning and never stops later
        ' sections.
        Dim UpDateError As Boolean
        ' All encoder calls read from the buffer given here, so the offsets passed to them are
        ' positions in the panel image.
        Dim SQLEncoder As New clsSQLEncoder(bytPanelData)

        'Format CustomerID for use in SQL statements
        CustomerIDString = Globals.cCustomer.CustomerID.ToString

        ' An exception thrown inside this block, for example by Rows(0) or Select(...)(0) when a
        ' customer row is missing, jumps straight to Catch, so no queued statement is executed and
        ' the failure message is not shown.
        Try
            'Panel Options
            DataBaseTable = "tblD8_D16"
            ' The existing row is fetched so that it can be passed to every encoder call together
            ' with the newly decoded value.
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                ' Only the first returned row is used; an empty result throws here and ends the
                ' whole method in Catch.
                DataRow = TableData.Rows(0)

                'Create update SQL statement
                SQLStatement = "UPDATE " & DataBaseTable & " SET "

                'Alarm
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmEntryBeeps", 0, 0, 63, DataRow)
                ' Arguments are column name, byte offset, bit 0 to 7 within that byte, a trailing
                ' number, and the current row. For example, AlarmKeyswitchMonitorDisarm comes from
                ' bit 1 of byte 0, the bit with value 2. Each returned fragment is appended, and
                ' the final two-character strip relies on every fragment ending in the same
                ' two-character separator.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchMonitorDisarm", 0, 1, 64, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArmDisarm", 0, 2, 65, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmTamperLockout", 0, 3, 66, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDuressReset", 0, 4, 67, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmAutoExclude", 0, 5, 68, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDisableDisplay", 0, 6, 69, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSetExitWait", 0, 7, 70, DataRow) 'New in V7

                ' The trailing numbers for byte 1 (123 to 130) do not continue from byte 0 (63 to
                ' 70); each call carries its own value, so the order of fragments in the SET list
                ' has no effect on the result.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmTamperReset", 1, 0, 123, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmTamperStrobe", 1, 1, 124, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmTamperSonalert", 1, 2, 125, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmTamperSiren", 1, 3, 126, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmPanicReset", 1, 4, 127, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmPanicStrobe", 1, 5, 128, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmPanicSonalert", 1, 6, 129, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmPanicSiren", 1, 7, 130, DataRow)

                ' Byte 2 carries the keypad shortcut flags in bits 0 to 5 and two unrelated alarm
                ' flags in bits 6 and 7 below.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutViewMemory", 2, 0, 71, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutZoneExclude", 2, 1, 72, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutMonitor", 2, 2, 73, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutPanic", 2, 3, 74, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutArea1Arm", 2, 4, 75, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutArea2Arm", 2, 5, 76, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSirenAutoExclude", 2, 6, 79, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmExitDelayFactor", 2, 7, 81, DataRow)

                ' Byte 3 is fully used: bits 0 to 3 are the monitor outputs and bits 4 to 7 the
                ' day outputs, in the same reset, strobe, sonalert, siren order.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitorReset", 3, 0, 115, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitorStrobe", 3, 1, 116, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitorSonalert", 3, 2, 117, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitorSiren", 3, 3, 118, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDayReset", 3, 4, 119, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDayStrobe", 3, 5, 120, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDaySonalert", 3, 6, 121, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDaySiren", 3, 7, 122, DataRow)

                ' Bit 5 of byte 4 is taken out of sequence below because it is decoded only for
                ' newer panels.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitor2Second", 4, 0, 82, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDay2Second", 4, 1, 83, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmPreMonitor", 4, 2, 84, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmArmDisarmChirp", 4, 3, 85, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Alarm50Hz", 4, 4, 86, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutFire", 4, 6, 77, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmShortcutMedical", 4, 7, 78, DataRow)
                ' For a customer version below 62 this column is left out of the SET list
                ' entirely, so its stored value stays as it was.
                If Globals.cCustomer.Version >= 62 Then
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmStrobeFlashOnHomeArming", 4, 5, 80, DataRow)
                End If

                ' Byte 12 holds five supervision flags in bits 0 to 4; its top two bits are
                ' decoded together on the next call.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSupervisionReset", 12, 0, 131, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSupervisionStrobe", 12, 1, 132, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSupervisionSonalert", 12, 2, 133, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSupervisionSiren", 12, 3, 134, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSupervisionWiredZoneInputs", 12, 4, 135, DataRow)

                ' A multi-bit field is passed 192 (binary 11000000), which matches the two high
                ' bits of byte 12 not used by the booleans above.
                SQLStatement &= SQLEncoder.getNewSQLBits("AlarmSupervisoryRate", 12, 192, 62, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDoublePressRadioPanic", 13, 0, 105, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmAutoReArm", 13, 1, 91, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmRadioBitCheck", 13, 2, 92, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmReadyDisplayOption", 13, 3, 93, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmArmUnsealWarning", 13, 4, 94, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Alarm24HourZoneFireSiren", 13, 5, 95, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSingleShotArmStrobe", 13, 6, 97, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmQuietChirps", 13, 7, 98, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmStrobeFlashOnMedicalAlert", 14, 0, 100, DataRow)
                ' Bit 1 of byte 14 is not mapped to any column here.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmQuietMonitorSiren", 14, 2, 102, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmArm6Beeps", 14, 3, 103, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmRadioKeyMonitor", 14, 4, 104, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDisableMainsFail", 14, 5, 89, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmBeepsDuringExitDelay", 14, 6, 106, DataRow) 'new in V6
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmBeepsDuringMonitorExitDelay", 14, 7, 107, DataRow) 'new in V7

                ' Byte 15 uses bits 0 to 5 only.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmOutputExpansion", 15, 0, 108, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmAlternateFormat", 15, 1, 109, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmDayXpander", 15, 2, 110, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmExcludeXpander", 15, 3, 111, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmExpanderFormat2", 15, 4, 112, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmUserCodes13To16OutputPulse", 15, 5, 113, DataRow) 'new in V5

                ' Byte 16 is fully used across this group and the keyswitch area 2 flag after it.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchLatched", 16, 0, 136, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitorArmChirps", 16, 1, 137, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmMonitor4ButtonKey", 16, 2, 138, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchDisarmOnly", 16, 3, 139, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArmOnly", 16, 4, 140, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSmartBeep", 16, 5, 141, DataRow) 'Version 7
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmSlowEntryTimer1", 16, 6, 142, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("AlarmKeyswitchArea2DisarmAllowed", 16, 7, 143, DataRow) 'Version 7.4

                'Keypad
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyPanic", 30, 0, 145, DataRow)
                ' Keypad flags sit in byte 30 at bits 0 to 4 and bit 7; bits 5 and 6 are not read.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyFire", 30, 1, 146, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadDoubleKeyMedical", 30, 2, 147, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadChimeEntryDayMode", 30, 3, 148, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadChimeEntryMonitorMode", 30, 4, 149, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("KeypadDisableOneDigitDisplay", 30, 7, 150, DataRow)

                ' Communicator V2 settings
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAddress", 297, 0, 156, DataRow)
                ' Byte 297 holds the ASCII bus options in bits 0 to 5, while their trailing
                ' numbers (155 to 160) follow a different order from the bits.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeTimeStamp", 297, 1, 158, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAlarms", 297, 2, 157, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeWarnings", 297, 3, 159, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeAccessEvents", 297, 4, 155, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AsciiBusIncludeSealUnSeal", 297, 5, 160, DataRow)

                'Version screen
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmEntryDelayTime1", 42, 57, DataRow)
                ' The byte variant takes a whole byte at the given offset, so no bit index is
                ' passed; entry delays, exit delay and reset time occupy consecutive bytes 42 to
                ' 45.
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmEntryDelayTime2", 43, 58, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmAreaExitDelay", 44, 59, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmResetTime", 45, 60, DataRow)
                ' The supervisory time is stored far from the other timers, at byte 215, and the
                ' EOL resistor option at byte 250.
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmSupervisoryTime", 215, 61, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("OptionsEOLResistor", 250, 144, DataRow)

                'Communicator V2 version settings
                SQLStatement &= SQLEncoder.getNewSQLByte("AlarmSirenLevel", 307, 151, DataRow)
                ' The three siren levels occupy consecutive bytes 307 to 309.
                SQLStatement &= SQLEncoder.getNewSQLByte("FireSirenLevel", 308, 152, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("ChirpSirenLevel", 309, 153, DataRow)

                ' This is the last fragment of the options statement; the strip that follows
                ' removes its trailing separator, so any column added after it must end the same
                ' way.
                SQLStatement &= SQLEncoder.getNewSQLByte("VoiceLocation", 296, 154, DataRow)

                'Remove trailing comma and complete SQL statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString

                'Add to table of update statements
                UpdateList.Add(SQLStatement)
            Else
                ' A failed select skips only this table; the sections after it still run, and the
                ' statements already queued are still executed.
                UpDateError = True
            End If

            ' Aux Outputs
            DataBaseTable = "tblD8_D16AuxilaryOutputs"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' Same pattern as the options section: fetch the single row, append one fragment per
            ' column, strip the last separator and queue the statement.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                DataRow = TableData.Rows(0)

                'Create update SQL statement
                SQLStatement = "UPDATE " & DataBaseTable & " SET "

                'Aux1
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1ZoneAlarm", 22, 0, 363, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1Supervision", 22, 1, 364, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1RadioPanicButtonToggle", 22, 2, 365, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1RadioPanicButtonPulse", 22, 3, 366, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1P121E5E", 22, 4, 367, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1RemoteControl", 22, 5, 368, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1DoorOpenTooLong", 22, 6, 369, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1Reader", 22, 7, 370, DataRow)

                'Aux2
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2ZoneAlarm", 23, 0, 371, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2Supervision", 23, 1, 372, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2RadioAuxButtonToggle", 23, 2, 373, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2RadioAuxButtonPulse", 23, 3, 374, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2TelephoneLineFail", 23, 4, 375, DataRow)
                ' Bit 5 of byte 23 is not mapped for Aux2.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2DoorOpenTooLong", 23, 6, 377, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2Reader", 23, 7, 378, DataRow)

                'Aux3
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3ZoneAlarm", 24, 0, 380, DataRow)
                ' Only bits 0, 2, 3 and 7 of byte 24 are read for Aux3.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3AutoTimer", 24, 2, 382, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3RadioKeyPanicPulses", 24, 3, 383, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3Reader", 24, 7, 387, DataRow)

                'Aux4
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4ZoneAlarm", 25, 0, 389, DataRow)
                ' Byte 25 supplies Aux4 bits 0 to 4 and 7.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4ExtensionSonalert", 25, 1, 390, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4AutoTimer", 25, 2, 391, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4RadioKeyAuxButtonPulse", 25, 3, 392, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4DiallerReportFail", 25, 4, 393, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4Reader", 25, 7, 396, DataRow)

                'Aux 1 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1Area1Armed", 26, 0, 397, DataRow)
                ' Bytes 26 to 29 repeat the same layout for Aux1 to Aux4 (bits 0 to 4 plus the
                ' pulse flag in bit 7), and the trailing numbers step by 8 per output.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1Area2Armed", 26, 1, 398, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1MonitorArmed", 26, 2, 399, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1KeypadToggle", 26, 3, 400, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1TelephoneRemoteToggle", 26, 4, 401, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux1PulseOutput", 26, 7, 403, DataRow)

                'Aux 2 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2Area1Armed", 27, 0, 405, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2Area2Armed", 27, 1, 406, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2MonitorArmed", 27, 2, 407, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2KeypadToggle", 27, 3, 408, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2TelephoneRemoteToggle", 27, 4, 409, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux2PulseOutput", 27, 7, 411, DataRow)

                'Aux 3 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3Area1Armed", 28, 0, 413, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3Area2Armed", 28, 1, 414, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3MonitorArmed", 28, 2, 415, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3KeypadToggle", 28, 3, 416, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3TelephoneRemoteToggle", 28, 4, 417, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux3PulseOutput", 28, 7, 419, DataRow)

                'Aux 4 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4Area1Armed", 29, 0, 421, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4Area2Armed", 29, 1, 422, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4MonitorArmed", 29, 2, 423, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4KeypadToggle", 29, 3, 424, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4TelephoneRemoteToggle", 29, 4, 425, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux4PulseOutput", 29, 7, 427, DataRow)

                'Aux5 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux5KeypadToggle", 299, 3, 429, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux5TelephoneRemoteToggle", 299, 4, 430, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux5Reader", 299, 6, 431, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux5PulseOutput", 299, 7, 432, DataRow)

                'Aux6 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux6KeypadToggle", 300, 3, 434, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux6TelephoneRemoteToggle", 300, 4, 435, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux6Reader", 300, 6, 436, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux6PulseOutput", 300, 7, 437, DataRow)

                'Aux7 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux7KeypadToggle", 301, 3, 439, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux7TelephoneRemoteToggle", 301, 4, 440, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux7Reader", 301, 6, 441, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux7PulseOutput", 301, 7, 442, DataRow)

                'Aux8 a - d outputs
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux8KeypadToggle", 302, 3, 444, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux8TelephoneRemoteToggle", 302, 4, 445, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux8Reader", 302, 6, 446, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Aux8PulseOutput", 302, 7, 447, DataRow)

                'Aux1To8 Pulse Time
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux1PulseTime", 251, 404, DataRow)
                ' Pulse times are whole bytes, split between 251 to 254 for Aux1 to Aux4 and 303
                ' to 306 for Aux5 to Aux8.
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux2PulseTime", 252, 412, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux3PulseTime", 253, 420, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux4PulseTime", 254, 428, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux5PulseTime", 303, 433, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux6PulseTime", 304, 438, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux7PulseTime", 305, 443, DataRow)
                ' Last fragment before the separator strip; keep any new column above it or give
                ' it the same ending.
                SQLStatement &= SQLEncoder.getNewSQLByte("Aux8PulseTime", 306, 448, DataRow)


                'Remove trailing comma and complete SQL statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString

                'Add to table of update statements
                UpdateList.Add(SQLStatement)
            Else
                UpDateError = True
            End If


            'Users
            DataBaseTable = "tblD8_D16Users"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' Unlike the single-row sections, every user has its own row, selected by UserNumber,
            ' and each gets its own UPDATE.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                ' The loop runs users 1 to 56, and then, when UserNumber reaches 57, it is forced
                ' to 99. After that row, Next raises it to 100 and the loop ends, so exactly 57
                ' rows are updated: users 1 to 56 and user 99.
                For UserNumber = 1 To 99
                    'If this is supervisor code then change to user number 99
                    If UserNumber > 56 Then UserNumber = 99 'NOT IN EEPROM BUT HERE FOR COMPLETIONS SAKE

                    'EEPROM from 0 to 55
                    EEPROMPosition = UserNumber - 1

                    ' Select(...)(0) throws when no row has this user number, which ends the
                    ' method in Catch.
                    DataRow = TableData.Select("UserNumber = " & UserNumber.ToString)(0)


                    'Create update SQL statement
                    SQLStatement = "UPDATE " & DataBaseTable & " SET "

                    ' User flags are bitmaps with one bit per user, so position \ 8 selects the
                    ' byte and position And 7 selects the bit. For example, user 10 has position
                    ' 9, which gives byte offset + 1 and bit 1.
                    BitIndex = (EEPROMPosition And 7)

                    ' Users 1 to 56 are decoded from the bitmap blocks and per-user code slots;
                    ' the Else branch handles only user 99, whose code is read as 6 BCD digits
                    ' from byte 210.
                    If UserNumber <= 56 Then
                        'Read authorise block
                        UserType = UserTypes.KeypadCode 'Default to Code
                        ' This variant also returns the decoded flag through boolLocal, which is
                        ' then used to choose the user type. The checks run reader 1, 2, 3 and
                        ' then radio key, so the last set flag wins: any reader makes the user
                        ' WiegandReader, and a radio key bit overrides that with RadioKey.
                        SQLStatement &= SQLEncoder.getNewSQLBooleanValue("UserReader1Enable", 221 + EEPROMPosition \ 8, BitIndex, 992 + EEPROMPosition, DataRow, boolLocal)
                        If boolLocal Then UserType = UserTypes.WiegandReader
                        SQLStatement &= SQLEncoder.getNewSQLBooleanValue("UserReader2Enable", 229 + EEPROMPosition \ 8, BitIndex, 1048 + EEPROMPosition, DataRow, boolLocal)
                        If boolLocal Then UserType = UserTypes.WiegandReader
                        SQLStatement &= SQLEncoder.getNewSQLBooleanValue("UserReader3Enable", 237 + EEPROMPosition \ 8, BitIndex, 1104 + EEPROMPosition, DataRow, boolLocal)
                        If boolLocal Then UserType = UserTypes.WiegandReader
                        SQLStatement &= SQLEncoder.getNewSQLBooleanValue("UserRadioKey", 33 + EEPROMPosition \ 8, BitIndex, 936 + EEPROMPosition, DataRow, boolLocal)
                        If boolLocal Then UserType = UserTypes.RadioKey

                        ' Each per-user bitmap spans 7 bytes (positions 0 to 55 give position \ 8
                        ' from 0 to 6), so area 1 starts at 80 and area 2 at 87, and the arm-only,
                        ' code-only and auto-time blocks start 8 bytes apart at 517, 525 and 533.
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("UserArea1", 80 + EEPROMPosition \ 8, BitIndex, 712 + EEPROMPosition, DataRow)
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("UserArea2", 87 + EEPROMPosition \ 8, BitIndex, 768 + EEPROMPosition, DataRow)
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("UserArmOnly", 517 + EEPROMPosition \ 8, BitIndex, 824 + EEPROMPosition, DataRow)
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("UserCodeOnlyArm", 525 + EEPROMPosition \ 8, BitIndex, 880 + EEPROMPosition, DataRow)
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("UserAutoTimeEnable", 533 + EEPROMPosition \ 8, BitIndex, 1160 + EEPROMPosition, DataRow)

                        ' User 1 is always treated as a keypad code, whatever reader or radio key
                        ' flags were decoded above; those flags are still written to their
                        ' columns.
                        If UserNumber = 1 Then UserType = UserTypes.KeypadCode

                        Dim strCode As String

                        ' Each user code occupies 3 bytes starting at 347, read as 6 digits. For
                        ' example, user 2 reads bytes 350 to 352. The same bytes are rendered as
                        ' BCD for keypad users and as hex for reader or radio key users.
                        If UserType = UserTypes.KeypadCode Then
                            'User by BCD code
                            'Add SQL update for UserCode section
                            strCode = DataConversion.getBCDString(bytPanelData, 347 + (UserNumber - 1) * 3, 6)
                        Else
                            'User by hex code
                            'Add SQL update for UserCode section
                            strCode = DataConversion.getHexString(bytPanelData, 347 + (UserNumber - 1) * 3, 6)
                        End If
                        ' UserCode is appended without a trailing separator, and the WHERE clause
                        ' follows directly, so no strip step is needed here; UserCode must stay
                        ' the last column in the user statement.
                        SQLStatement &= "UserCode = '" & CheckData.CheckString(strCode, CType(DataRow.Item("UserCode"), String), 599 + EEPROMPosition) & "'"

                    Else
                        'Supervisor code
                        SQLStatement &= "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 210, 6), CType(DataRow("UserCode"), String), 655) & "'"
                    End If 'If UserNumber <= 56

                    'Complete SQL statement
                    SQLStatement &= " WHERE CustomerID = " & CustomerIDString & " AND UserNumber = " & UserNumber.ToString

                    'Add to table of update statements
                    UpdateList.Add(SQLStatement)
                Next
            Else
                UpDateError = True
            End If

            ' Zones
            DataBaseTable = "tblD8_D16Zones"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' Zones also get one row and one UPDATE each, selected by ZoneNumber.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                ' A D16 gets 16 zones and any other model gets 8. IIf returns Object, which Option
                ' Strict Off lets the code assign to an Integer.
                zones = (Microsoft.VisualBasic.IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8))
                For ZoneNumber As Integer = 1 To zones

                    'EEPROM from 0 to 15
                    EEPROMPosition = ZoneNumber - 1

                    ' A missing zone row makes Select(...)(0) throw, which abandons the whole
                    ' update.
                    DataRow = TableData.Select("ZoneNumber = " & ZoneNumber.ToString)(0)


                    'Create update SQL statement
                    SQLStatement = "UPDATE " & DataBaseTable & " SET "

                    ' iBit is the zone's mask within a 16-bit word. For example, zone 3 has
                    ' position 2, so iBit = 4; zone 16 has position 15, so iBit = 32768.
                    Dim iBit As Integer = System.Math.Pow(2, (EEPROMPosition And 15))
                    Dim bytIndex As Byte
                    bytIndex = 0
                    ' Vibration sensitivity is stored as nine 16-bit words at 46, 48 up to 62, one
                    ' word per level. The zone's level is the index of the last word that has its
                    ' bit set, or 0 when none do. For example, if zone 3's bit is set in the words
                    ' at 50 and 54, the value is 4.
                    For I = 0 To 8
                        If (getBigEndianValue16(bytPanelData, 46 + (I * 2)) And iBit) > 0 Then bytIndex = CByte(I)
                    Next
                    ' The ByteV variant is given an already computed value instead of a buffer
                    ' offset.
                    SQLStatement &= SQLEncoder.getNewSQLByteV("ZoneVibrationSensitivityValue", bytIndex, 1216 + EEPROMPosition, DataRow)

                    ' W16 calls take a bit index of up to 15, so each offset names a two-byte word
                    ' that covers all 16 zones; the next offsets step by 2 accordingly.
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneTwoTrigger", 64, (EEPROMPosition And 15), 1232 + EEPROMPosition, DataRow)

                    ' bytIndex must be reset before the second scan; otherwise the vibration
                    ' result would carry over when no entry-delay word matches.
                    bytIndex = 0
                    For I = 0 To 3
                        getBigEndianValue16(bytPanelData, 66 + (I * 2))
                        ' Entry delay type uses the same last-match rule over four words at 66,
                        ' 68, 70 and 72, giving a value from 0 to 3.
                        If (getBigEndianValue16(bytPanelData, 66 + (I * 2)) And iBit) > 0 Then bytIndex = CByte(I)
                    Next
                    SQLStatement &= SQLEncoder.getNewSQLByteV("ZoneEntryDelayType", bytIndex, 1248 + EEPROMPosition, DataRow)

                    ' Lockout, area, mode and output flags are consecutive words from 74 to 110,
                    ' apart from the gap between 78 and 94.
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneLockout", 74, (EEPROMPosition And 15), 1264 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOperateArea1", 76, (EEPROMPosition And 15), 1280 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOperateArea2", 78, (EEPROMPosition And 15), 1296 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOperateMonitor", 94, (EEPROMPosition And 15), 1312 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOperate24Hours", 96, (EEPROMPosition And 15), 1328 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOperateDay", 98, (EEPROMPosition And 15), 1344 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputReset", 100, (EEPROMPosition And 15), 1360 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputStrobe", 102, (EEPROMPosition And 15), 1376 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputSonalert", 104, (EEPROMPosition And 15), 1392 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputSiren", 106, (EEPROMPosition And 15), 1408 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputAuxilary1", 108, (EEPROMPosition And 15), 1424 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneOutputAuxilary2", 110, (EEPROMPosition And 15), 1440 + EEPROMPosition, DataRow)

                    ' Reporting flags come from words at 196, 200, 204, 206 and 213, each again
                    ' holding one bit per zone.
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneReportAlarm", 196, (EEPROMPosition And 15), 1456 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneReportRestore", 200, (EEPROMPosition And 15), 1472 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneReportMultiple", 204, (EEPROMPosition And 15), 1488 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneReportToClient2", 206, (EEPROMPosition And 15), 1504 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneReportSupervisory", 213, (EEPROMPosition And 15), 1520 + EEPROMPosition, DataRow)

                    '***Xpander***
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneXpandFollower", 216, (EEPROMPosition And 15), 1568 + EEPROMPosition, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneXpandLatch", 218, (EEPROMPosition And 15), 1584 + EEPROMPosition, DataRow)
                    ' The no-memory warning is a single byte at 220, so only zones 1 to 8 are
                    ' decoded, with bits 0 to 7 through the byte variant; zones 9 to 16 keep their
                    ' stored value.
                    If ZoneNumber <= 8 Then
                        SQLStatement &= SQLEncoder.getNewSQLBoolean("ZoneNoMemoryWarning", 220, (EEPROMPosition And 15), 1616 + EEPROMPosition, DataRow)
                    End If

                    ' Input enable is read from the word at 512, after the Xpander fields.
                    SQLStatement &= SQLEncoder.getNewSQLBooleanW16("ZoneInputEnable", 512, (EEPROMPosition And 15), 1600 + EEPROMPosition, DataRow)

                    ' The zone's bit in the word at 515 selects RadioReedSwitch when set and
                    ' RadioPIR when clear.
                    ZoneType = Microsoft.VisualBasic.IIf((getBigEndianValue16(bytPanelData, 515) And iBit) > 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)
                    ' Each zone's ID is 2 bytes starting at 315, rendered as 4 hex digits. For
                    ' example, zone 3 reads bytes 319 and 320. The same string is stored as
                    ' ZoneIdCode below.
                    Dim strCode As String = DataConversion.getHexString(bytPanelData, 315 + (EEPROMPosition * 2), 4)
                    ' An all-ones ID, in either letter case, forces the zone type to 0 regardless
                    ' of the bit tested above.
                    If strCode = "FFFF" OrElse strCode = "ffff" Then
                        ZoneType = 0
                    End If
                    'Now Zone type from Prog memory
                    SQLStatement &= SQLEncoder.getNewSQLByteV("ZoneType", ZoneType, 1624 + EEPROMPosition, DataRow)

                    'Add SQL update for Nessbus serial section
                    SQLStatement &= "ZoneIdCode = '" & CheckData.CheckString(strCode, CType(DataRow.Item("ZoneIdCode"), String), 1640 + EEPROMPosition) & "'"

                    'Complete SQL statement
                    SQLStatement &= " WHERE CustomerID = " & CustomerIDString & " AND ZoneNumber = " & ZoneNumber.ToString

                    'Add to table of update statements
                    UpdateList.Add(SQLStatement)
                Next
            Else
                UpDateError = True
            End If

            ' Dialler
            DataBaseTable = "tblD8_D16Dialler"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' The dialler is a single row, handled like the options section.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                'Data from table
                DataRow = TableData.Rows(0)

                'Create update SQL statement
                SQLStatement = "UPDATE " & DataBaseTable & " SET "

                'Add SQL update for Dialler section
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerZoneRestoral", 5, 501, DataRow)
                ' Restoral, dialling method and reporting format are whole bytes 5 to 7.
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerDiallingMethod", 6, 502, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerReportingFormat", 7, 503, DataRow)
                ' Byte 8 maps bits 0, 1 and 3 to 6; bit 2 is skipped.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerDialAlternativeNumber", 8, 0, 572, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerDialWithDialTone", 8, 1, 573, DataRow)
                '1 spare bit
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerDial4Attempts", 8, 3, 575, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReduceToneDialling", 8, 4, 576, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReduceToneSendingMessage", 8, 5, 577, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReduceToneModem", 8, 6, 578, DataRow)

                ' Byte 9 is fully used.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportArea1OpenClose", 9, 0, 579, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportArea2OpenClose", 9, 1, 580, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Dialler2secSirenOnKissoff", 9, 2, 581, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("Dialler2secStrobeOnKissoff", 9, 3, 582, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportForcedOpening", 9, 4, 583, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportDelayClosing", 9, 5, 584, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportManualExclude", 9, 6, 585, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportAutoExclude", 9, 7, 586, DataRow)

                ' Byte 10 maps bits 0 to 4 and bit 6.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerTestCallEnabled", 10, 0, 563, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerReportDelayedMainsFail", 10, 1, 587, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerListenIn", 10, 2, 588, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableSwingerShutdown", 10, 3, 589, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableLineFaultMonitor", 10, 4, 590, DataRow)
                '2 spare bits
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerTestReportClock", 10, 6, 593, DataRow) 'New for V7

                ' Byte 11 holds the eight remote-access options in bits 0 to 7.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteUDload", 11, 0, 564, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableAnswer1stCall", 11, 1, 565, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteArming", 11, 2, 566, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteDisarming", 11, 3, 567, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteOutputControl", 11, 4, 568, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteStatusReporting", 11, 5, 569, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteEventReporting", 11, 6, 570, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerEnableRemoteCallBack", 11, 7, 571, DataRow)

                ' The five phone numbers start 16 bytes apart at 113, 129, 145, 161 and 177. For
                ' each one, the byte just before the number is read directly from the buffer and
                ' passed as the third argument.
                SQLStatement &= SQLEncoder.getNewSQLPhoneNumberString("DiallerPrimaryPhoneNo", 113, bytPanelData(112), 472, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLPhoneNumberString("DiallerSecondaryPhoneNo", 129, bytPanelData(128), 473, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLPhoneNumberString("DiallerTestCallsPhoneNo", 145, bytPanelData(144), 474, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLPhoneNumberString("DiallerCallBackPhoneNo", 161, bytPanelData(160), 475, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLPhoneNumberString("DiallerFollowMePhoneNo", 177, bytPanelData(176), 471, DataRow)

                ' Each account number is 2 bytes, at 192 and 194, rendered as 4 hex digits.
                SQLStatement &= SQLEncoder.getNewSQLHexString("DiallerAccountNumber1", 192, 4, 495, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLHexString("DiallerAccountNumber2", 194, 4, 496, DataRow)

                ' Byte 198 carries six alarm-report flags in bits 0 to 5 and byte 199 carries
                ' eight.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioTamper", 198, 0, 512, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioPanic", 198, 1, 513, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmRadioBattery", 198, 2, 514, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmSupervisionFail", 198, 3, 515, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanelBattery", 198, 4, 516, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmMainsFail", 198, 5, 517, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmDuress", 199, 0, 504, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmMedical", 199, 1, 505, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanic", 199, 2, 506, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmFire", 199, 3, 507, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmPanelTamper", 199, 4, 508, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmExitTamper", 199, 5, 509, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmKpadTamper", 199, 6, 510, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscAlarmInstall", 199, 7, 511, DataRow)

                ' The restore flags mirror the alarm flags four bytes later, so byte 202 matches
                ' 198 and byte 203 matches 199, bit for bit.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioTamper", 202, 0, 527, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioPanic", 202, 1, 528, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreRadioBattery", 202, 2, 529, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreSupervisionFail", 202, 3, 530, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanelBattery", 202, 4, 531, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreMainsFail", 202, 5, 532, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreDuress", 203, 0, 519, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreMedical", 203, 1, 520, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanic", 203, 2, 521, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreFire", 203, 3, 522, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestorePanelTamper", 203, 4, 523, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreExitTamper", 203, 5, 524, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreKpadTamper", 203, 6, 525, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("DiallerMiscRestoreInstall", 203, 7, 526, DataRow)

                ' The test call interval and required rings are the bytes at 208 and 209, and the
                ' time before the next test call is the byte at 541, which ends this statement.
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerTestCallInterval", 208, 498, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerRequiredRings", 209, 497, DataRow)
                '1 spare byte
                SQLStatement &= SQLEncoder.getNewSQLByte("DiallerTimeBeforeNextTestCall", 541, 499, DataRow)

                'Remove trailing comma and complete SQL statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString

                'Add to table of update statements
                UpdateList.Add(SQLStatement)

            Else
                UpDateError = True
            End If

            ' Access
            DataBaseTable = "tblD8_D16AccessControl"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' Access control is a single row, with the trailing numbers here starting from 0.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                DataRow = TableData.Rows(0)

                'Create update SQL statement
                SQLStatement = "UPDATE " & DataBaseTable & " SET "

                ' Byte 17 mixes reader mode flags in bits 0 to 3, request-to-exit for readers 1 to
                ' 3 in bits 4 to 6, and the strobe option in bit 7.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessUseReaderAddresses", 17, 0, 0, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessArmDoubleRead", 17, 1, 1, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessArmSingleReadPushbutton", 17, 2, 2, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDisarm", 17, 3, 3, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1RequestToExit", 17, 4, 54, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2RequestToExit", 17, 5, 55, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3RequestToExit", 17, 6, 56, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReaderEnableStrobe", 17, 7, 33, DataRow)

                ' Byte 18 uses bits 0 to 4 for the door output and timer options.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessLatchOrZoneFollow", 18, 0, 4, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorOutputExpanderZone", 18, 1, 5, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorDOTLTimerToMinutes", 18, 2, 6, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorDOTLTimerToHours", 18, 3, 7, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorFlashKeypad", 18, 4, 8, DataRow)

                ' Bytes 19, 20 and 21 give readers 1, 2 and 3 one bit per auxiliary output, Aux1
                ' in bit 0 through Aux8 in bit 7.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux1", 19, 0, 9, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux2", 19, 1, 10, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux3", 19, 2, 11, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux4", 19, 3, 12, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux5", 19, 4, 13, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux6", 19, 5, 14, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux7", 19, 6, 15, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader1OutputAux8", 19, 7, 16, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux1", 20, 0, 17, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux2", 20, 1, 18, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux3", 20, 2, 19, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux4", 20, 3, 20, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux5", 20, 4, 21, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux6", 20, 5, 22, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux7", 20, 6, 23, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader2OutputAux8", 20, 7, 24, DataRow)

                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux1", 21, 0, 25, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux2", 21, 1, 26, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux3", 21, 2, 27, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux4", 21, 3, 28, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux5", 21, 4, 29, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux6", 21, 5, 30, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux7", 21, 6, 31, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessReader3OutputAux8", 21, 7, 32, DataRow)

                'Reader Output Timer fields
                SQLStatement &= SQLEncoder.getNewSQLByte("AccessReader1OutputTimer", 228, 51, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("AccessReader2OutputTimer", 236, 52, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("AccessReader3OutputTimer", 244, 53, DataRow)

                ' Door zones 9 to 16 live in byte 245 and are decoded only for a D16; on other
                ' models those columns keep their stored values.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    'Door zones
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone9", 245, 0, 42, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone10", 245, 1, 43, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone11", 245, 2, 44, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone12", 245, 3, 45, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone13", 245, 4, 46, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone14", 245, 5, 47, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone15", 245, 6, 48, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone16", 245, 7, 49, DataRow)
                End If

                'Door zones
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone1", 246, 0, 34, DataRow)
                ' Door zones 1 to 8 are bits 0 to 7 of byte 246.
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone2", 246, 1, 35, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone3", 246, 2, 36, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone4", 246, 3, 37, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone5", 246, 4, 38, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone6", 246, 5, 39, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone7", 246, 6, 40, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLBoolean("AccessDoorZone8", 246, 7, 41, DataRow)

                ' The door-left-open time at byte 247 is the last fragment before the separator
                ' strip.
                SQLStatement &= SQLEncoder.getNewSQLByte("AccessDoorLeftOpenTime", 247, 50, DataRow)

                'Remove trailing comma and complete SQL statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString

                'Add to table of update statements
                UpdateList.Add(SQLStatement)
            Else
                UpDateError = True
            End If

            ' Auto Timers
            DataBaseTable = "tblD8_D16AutoTimers"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                ' There is one row per auto timer, 1 to 8, selected by AutoTimeNumber.
                For TimerNumber As Integer = 1 To 8
                    ' The trailing numbers advance by 25 per timer, so timer 3 uses 211 for
                    ' AutoTimeMinutes (161 + 50).
                    Dim indexOffset As Integer = (TimerNumber - 1) * 25

                    ' A missing timer row throws here and aborts the whole update.
                    DataRow = TableData.Select("AutoTimeNumber = " & TimerNumber.ToString)(0)

                    'Create update SQL statement
                    SQLStatement = "UPDATE " & DataBaseTable & " SET "

                    ' The warning minutes value is a single byte at 295, written only into timer
                    ' 1's row.
                    If TimerNumber = 1 Then
                        SQLStatement &= SQLEncoder.getNewSQLByte("AutoTimeWarningMinutes", 295, 361, DataRow)
                    End If

                    ' Each timer occupies 5 bytes from 255: minutes, hours, day bits, first-action
                    ' bits and second-action bits. For example, timer 3 starts at 265, so its day
                    ' byte is 267 and its action bytes are 268 and 269.
                    SQLStatement &= SQLEncoder.getNewSQLByte("AutoTimeMinutes", 255 + ((TimerNumber - 1) * 5), 161 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLByte("AutoTimeHours", 256 + ((TimerNumber - 1) * 5), 162 + indexOffset, DataRow)

                    'Autotimer day of the week
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeSunday", 257 + ((TimerNumber - 1) * 5), 0, 163 + indexOffset, DataRow)
                    ' Days use bits 0 (Sunday) to 6 (Saturday) of the third byte; bit 7 is not
                    ' read.
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeMonday", 257 + ((TimerNumber - 1) * 5), 1, 164 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeTuesday", 257 + ((TimerNumber - 1) * 5), 2, 165 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeWednesday", 257 + ((TimerNumber - 1) * 5), 3, 166 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeThursday", 257 + ((TimerNumber - 1) * 5), 4, 167 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeFriday", 257 + ((TimerNumber - 1) * 5), 5, 168 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeSaturday", 257 + ((TimerNumber - 1) * 5), 6, 169 + indexOffset, DataRow)

                    'First action
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeArea1Arm", 258 + ((TimerNumber - 1) * 5), 0, 170 + indexOffset, DataRow)
                    ' All eight bits of the fourth byte are mapped to arm, code and beep actions.
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeArea2Arm", 258 + ((TimerNumber - 1) * 5), 1, 171 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeMonitorArm", 258 + ((TimerNumber - 1) * 5), 2, 172 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeCodeEnable", 258 + ((TimerNumber - 1) * 5), 3, 173 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeCodeDisable", 258 + ((TimerNumber - 1) * 5), 4, 174 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeKeypadBeeps", 258 + ((TimerNumber - 1) * 5), 5, 175 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeResetOutputBeeps", 258 + ((TimerNumber - 1) * 5), 6, 176 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeExtendAutoTime", 258 + ((TimerNumber - 1) * 5), 7, 177 + indexOffset, DataRow)

                    'Second action
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeArea1Disarm", 259 + ((TimerNumber - 1) * 5), 0, 178 + indexOffset, DataRow)
                    ' The fifth byte's eight bits cover the disarm and auxiliary output actions.
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeArea2Disarm", 259 + ((TimerNumber - 1) * 5), 1, 179 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeMonitorDisarm", 259 + ((TimerNumber - 1) * 5), 2, 180 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeUsesAlternateAux", 259 + ((TimerNumber - 1) * 5), 3, 181 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeAux1Toggle", 259 + ((TimerNumber - 1) * 5), 4, 182 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeAux1Pulse", 259 + ((TimerNumber - 1) * 5), 5, 183 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeAux2Toggle", 259 + ((TimerNumber - 1) * 5), 6, 184 + indexOffset, DataRow)
                    SQLStatement &= SQLEncoder.getNewSQLBoolean("AutoTimeAux2Pulse", 259 + ((TimerNumber - 1) * 5), 7, 185 + indexOffset, DataRow)

                    'Remove trailing comma and complete SQL statement
                    SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString & " AND AutoTimeNumber = " & TimerNumber.ToString

                    'Add to table of update statements
                    UpdateList.Add(SQLStatement)
                Next
            Else
                UpDateError = True
            End If

            ' Real Time Clock
            DataBaseTable = "tblD8_D16RealTimeClock"
            SQLStatement = "SELECT * from " & DataBaseTable & " WHERE CustomerID = " & CustomerIDString
            ' The clock is a single row.
            If clsDatabase.FillDataTable(TableData, SQLStatement) Then
                'Data from table
                DataRow = TableData.Rows(0)

                'Create update SQL statement
                SQLStatement = "UPDATE " & DataBaseTable & " SET "

                'Add SQL update for Real Time Clock section
                SQLStatement &= SQLEncoder.getNewSQLInteger("RTCYear", 2000, 546, 598, DataRow)
                ' Minute, hour, day and month are bytes 542 to 545; the year call just above uses
                ' byte 546 and is also passed 2000.
                SQLStatement &= SQLEncoder.getNewSQLByte("RTCMinute", 542, 594, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("RTCHour", 543, 595, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("RTCDay", 544, 596, DataRow)
                SQLStatement &= SQLEncoder.getNewSQLByte("RTCMonth", 545, 597, DataRow)

                'Remove trailing comma and complete SQL statement
                SQLStatement = SQLStatement.Remove(SQLStatement.Length - 2) & " WHERE CustomerID = " & CustomerIDString

                'Add to table of update statements
                UpdateList.Add(SQLStatement)

            Else
                UpDateError = True
            End If

            'Update customer details from table of SQL queries
            If Not clsDatabase.ExecuteSQLUpdateStatement(UpdateList) Then
                ' A failed execution sets the same flag as a failed select, so the single warning
                ' below covers both cases.
                UpDateError = True
            End If

            'Warn user if an exception occured
            If UpDateError Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch ex As Exception
            ' Any exception raised while building or queuing statements ends here with its message
            ' shown; the queued statements are not executed in that case.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub


End Class
