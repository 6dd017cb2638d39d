' Decodes one raw byte image of a panel's programming into SQL UPDATE statements for the
' customer's rows in eight settings tables, then runs them as one batch. Each table block follows
' the same pattern: read the current rows with a SELECT, build an UPDATE column by column from bit
' masks, whole bytes or decoded strings, and queue it in a list. Every value goes through a
' CheckData helper together with the current database value and a ColumnEEPROM identifier, and the
' helper's result is what gets written. Nothing reaches the database until every block has been
' built, so an exception in any block stops the whole batch.
Partial Friend Class clsD16xCBus

    Implements ILorroTix

    ''' <summary>
    ''' Only CustomerID is read from the customer object. bytPanelData is read by fixed position,
    ''' and the highest index used is 572, so the array must hold at least 573 bytes. A shorter
    ''' array throws IndexOutOfRangeException, which is caught below, and then no update runs. Most
    ''' positions hold either single flags, read with a mask, or small bitmaps with one bit per user
    ''' or zone.
    ''' </summary>
    Private Sub DecodeProgramDataV13(ByVal CustomerProductDetails As TalleLix.clsCustomer, ByVal bytPanelData() As Byte)
        Dim strSQL As String
        Dim dtData As New DataTable
        Dim drData As DataRow
        Dim intIndex, intMask As Integer
        Dim bytTemp As Byte
        Dim flgData As Boolean
        Dim strCode As String
        ' Collects one UPDATE statement per table row in block order. It is only passed to the
        ' database at the end, after every block has been built.
        Dim lstSQL As New List(Of String)
        Dim strCustomerID, strTable As String

        ' Starts False. It is set when a table's SELECT fails or the final batch update fails, and
        ' the method then shows a single failure message. A failed SELECT does not stop the later
        ' tables from being decoded and queued.
        Dim flgWarning As Boolean


        ' The ID is turned into text once, because every SELECT and every WHERE clause below joins
        ' it straight into the SQL string.
        Dim CustomerID As Integer = CustomerProductDetails.CustomerID
        strCustomerID = CustomerID.ToString

        ' Any exception in the blocks below, such as a missing row, a short array or a failed
        ' conversion, jumps to the Catch. That skips the batch execution, so none of the queued
        ' statements are written.
        Try

            '------------------- tblD8_D16 -----------------------------------------
            strTable = "tblD8_D16"

            ' The rows are loaded first so that each column's current value can be passed to the
            ' CheckData helpers beside the decoded panel value.
            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            ' Only the first row is used, so this table holds one row per customer. If the fill
            ' succeeds but returns no rows, Rows(0) throws and the method ends in the Catch.
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                drData = dtData.Rows(0)

                ' Each assignment ends with ", " except the last one in the block, which is
                ' followed directly by the WHERE clause. When adding a column, keep the comma on
                ' every assignment except the final one.
                strSQL = "UPDATE " & strTable & " SET "
                ' The first argument is the masked byte, which is nonzero only when that bit is
                ' set. For example, a byte of &H05 gives 1 for &H1, 0 for &H2 and 4 for &H4. The
                ' second argument is the stored value, and the third names the column for the
                ' helper.
                strSQL &= "AlarmEntryBeeps = " & CheckData.CheckBoolean(bytPanelData(0) And &H1, drData("AlarmEntryBeeps"), clsDB.ColumnEEPROM.AlarmEntryBeeps).ToString & ", "
                strSQL &= "AlarmKeyswitchMonitorDisarm = " & CheckData.CheckBoolean(bytPanelData(0) And &H2, drData("AlarmKeyswitchMonitorDisarm"), clsDB.ColumnEEPROM.AlarmKeyswitchMonitorDisarm).ToString & ", "
                strSQL &= "AlarmKeyswitchArmDisarm = " & CheckData.CheckBoolean(bytPanelData(0) And &H4, drData("AlarmKeyswitchArmDisarm"), clsDB.ColumnEEPROM.AlarmKeyswitchArmDisarm).ToString & ", "
                strSQL &= "AlarmTamperLockout = " & CheckData.CheckBoolean(bytPanelData(0) And &H8, drData("AlarmTamperLockout"), clsDB.ColumnEEPROM.AlarmTamperLockout).ToString & ", "
                strSQL &= "AlarmDuressReset = " & CheckData.CheckBoolean(bytPanelData(0) And &H10, drData("AlarmDuressReset"), clsDB.ColumnEEPROM.AlarmDuressReset).ToString & ", "
                strSQL &= "AlarmAutoExclude = " & CheckData.CheckBoolean(bytPanelData(0) And &H20, drData("AlarmAutoExclude"), clsDB.ColumnEEPROM.AlarmAutoExclude).ToString & ", "
                strSQL &= "AlarmDisableDisplay = " & CheckData.CheckBoolean(bytPanelData(0) And &H40, drData("AlarmDisableDisplay"), clsDB.ColumnEEPROM.AlarmDisableDisplay).ToString & ", "
                strSQL &= "AlarmSetExitWait = " & CheckData.CheckBoolean(bytPanelData(0) And &H80, drData("AlarmSetExitWait"), clsDB.ColumnEEPROM.AlarmSetExitWait).ToString & ", "

                ' Byte 1 follows the same scheme as byte 0, with one flag per bit from &H1 up to
                ' &H80.
                strSQL &= "AlarmTamperReset = " & CheckData.CheckBoolean(bytPanelData(1) And &H1, drData("AlarmTamperReset"), clsDB.ColumnEEPROM.AlarmTamperReset).ToString & ", "
                strSQL &= "AlarmTamperStrobe = " & CheckData.CheckBoolean(bytPanelData(1) And &H2, drData("AlarmTamperStrobe"), clsDB.ColumnEEPROM.AlarmTamperStrobe).ToString & ", "
                strSQL &= "AlarmTamperSonalert = " & CheckData.CheckBoolean(bytPanelData(1) And &H4, drData("AlarmTamperSonalert"), clsDB.ColumnEEPROM.AlarmTamperSonalert).ToString & ", "
                strSQL &= "AlarmTamperSiren = " & CheckData.CheckBoolean(bytPanelData(1) And &H8, drData("AlarmTamperSiren"), clsDB.ColumnEEPROM.AlarmTamperSiren).ToString & ", "
                strSQL &= "AlarmPanicReset = " & CheckData.CheckBoolean(bytPanelData(1) And &H10, drData("AlarmPanicReset"), clsDB.ColumnEEPROM.AlarmPanicReset).ToString & ", "
                strSQL &= "AlarmPanicStrobe = " & CheckData.CheckBoolean(bytPanelData(1) And &H20, drData("AlarmPanicStrobe"), clsDB.ColumnEEPROM.AlarmPanicStrobe).ToString & ", "
                strSQL &= "AlarmPanicSonalert = " & CheckData.CheckBoolean(bytPanelData(1) And &H40, drData("AlarmPanicSonalert"), clsDB.ColumnEEPROM.AlarmPanicSonalert).ToString & ", "
                strSQL &= "AlarmPanicSiren = " & CheckData.CheckBoolean(bytPanelData(1) And &H80, drData("AlarmPanicSiren"), clsDB.ColumnEEPROM.AlarmPanicSiren).ToString & ", "

                ' Byte 2 also packs eight flags, lowest bit first.
                strSQL &= "AlarmShortcutViewMemory = " & CheckData.CheckBoolean(bytPanelData(2) And &H1, drData("AlarmShortcutViewMemory"), clsDB.ColumnEEPROM.AlarmShortcutViewMemory).ToString & ", "
                strSQL &= "AlarmShortcutZoneExclude = " & CheckData.CheckBoolean(bytPanelData(2) And &H2, drData("AlarmShortcutZoneExclude"), clsDB.ColumnEEPROM.AlarmShortcutZoneExclude).ToString & ", "
                strSQL &= "AlarmShortcutMonitor = " & CheckData.CheckBoolean(bytPanelData(2) And &H4, drData("AlarmShortcutMonitor"), clsDB.ColumnEEPROM.AlarmShortcutMonitor).ToString & ", "
                strSQL &= "AlarmShortcutPanic = " & CheckData.CheckBoolean(bytPanelData(2) And &H8, drData("AlarmShortcutPanic"), clsDB.ColumnEEPROM.AlarmShortcutPanic).ToString & ", "
                strSQL &= "AlarmShortcutArea1Arm = " & CheckData.CheckBoolean(bytPanelData(2) And &H10, drData("AlarmShortcutArea1Arm"), clsDB.ColumnEEPROM.AlarmShortcutArea1Arm).ToString & ", "
                strSQL &= "AlarmShortcutArea2Arm = " & CheckData.CheckBoolean(bytPanelData(2) And &H20, drData("AlarmShortcutArea2Arm"), clsDB.ColumnEEPROM.AlarmShortcutArea2Arm).ToString & ", "
                strSQL &= "AlarmSirenAutoExclude = " & CheckData.CheckBoolean(bytPanelData(2) And &H40, drData("AlarmSirenAutoExclude"), clsDB.ColumnEEPROM.AlarmSirenAutoExclude).ToString & ", "
                strSQL &= "AlarmExitDelayFactor = " & CheckData.CheckBoolean(bytPanelData(2) And &H80, drData("AlarmExitDelayFactor"), clsDB.ColumnEEPROM.AlarmExitDelayFactor).ToString & ", "

                ' Byte 3 holds four output flags for monitor alarms and then four for day alarms,
                ' in the same reset, strobe, sonalert and siren order.
                strSQL &= "AlarmMonitorReset = " & CheckData.CheckBoolean(bytPanelData(3) And &H1, drData("AlarmMonitorReset"), clsDB.ColumnEEPROM.AlarmMonitorReset).ToString & ", "
                strSQL &= "AlarmMonitorStrobe = " & CheckData.CheckBoolean(bytPanelData(3) And &H2, drData("AlarmMonitorStrobe"), clsDB.ColumnEEPROM.AlarmMonitorStrobe).ToString & ", "
                strSQL &= "AlarmMonitorSonalert = " & CheckData.CheckBoolean(bytPanelData(3) And &H4, drData("AlarmMonitorSonalert"), clsDB.ColumnEEPROM.AlarmMonitorSonalert).ToString & ", "
                strSQL &= "AlarmMonitorSiren = " & CheckData.CheckBoolean(bytPanelData(3) And &H8, drData("AlarmMonitorSiren"), clsDB.ColumnEEPROM.AlarmMonitorSiren).ToString & ", "
                strSQL &= "AlarmDayReset = " & CheckData.CheckBoolean(bytPanelData(3) And &H10, drData("AlarmDayReset"), clsDB.ColumnEEPROM.AlarmDayReset).ToString & ", "
                strSQL &= "AlarmDayStrobe = " & CheckData.CheckBoolean(bytPanelData(3) And &H20, drData("AlarmDayStrobe"), clsDB.ColumnEEPROM.AlarmDayStrobe).ToString & ", "
                strSQL &= "AlarmDaySonalert = " & CheckData.CheckBoolean(bytPanelData(3) And &H40, drData("AlarmDaySonalert"), clsDB.ColumnEEPROM.AlarmDaySonalert).ToString & ", "
                strSQL &= "AlarmDaySiren = " & CheckData.CheckBoolean(bytPanelData(3) And &H80, drData("AlarmDaySiren"), clsDB.ColumnEEPROM.AlarmDaySiren).ToString & ", "

                ' Byte 4 is the last flag byte in the first run. The next flags come from byte 12,
                ' because bytes 5 to 11 are decoded in the dialler block.
                strSQL &= "AlarmMonitor2Second = " & CheckData.CheckBoolean(bytPanelData(4) And &H1, drData("AlarmMonitor2Second"), clsDB.ColumnEEPROM.AlarmMonitor2Second).ToString & ", "
                strSQL &= "AlarmDay2Second = " & CheckData.CheckBoolean(bytPanelData(4) And &H2, drData("AlarmDay2Second"), clsDB.ColumnEEPROM.AlarmDay2Second).ToString & ", "
                strSQL &= "AlarmPreMonitor = " & CheckData.CheckBoolean(bytPanelData(4) And &H4, drData("AlarmPreMonitor"), clsDB.ColumnEEPROM.AlarmPreMonitor).ToString & ", "
                strSQL &= "AlarmArmDisarmChirp = " & CheckData.CheckBoolean(bytPanelData(4) And &H8, drData("AlarmArmDisarmChirp"), clsDB.ColumnEEPROM.AlarmArmDisarmChirp).ToString & ", "
                strSQL &= "Alarm50Hz = " & CheckData.CheckBoolean(bytPanelData(4) And &H10, drData("Alarm50Hz"), clsDB.ColumnEEPROM.Alarm50Hz).ToString & ", "
                strSQL &= "AlarmDoubleKeyPanic = " & CheckData.CheckBoolean(bytPanelData(4) And &H20, drData("AlarmDoubleKeyPanic"), clsDB.ColumnEEPROM.AlarmDoubleKeyPanic).ToString & ", "
                strSQL &= "AlarmShortcutFire = " & CheckData.CheckBoolean(bytPanelData(4) And &H40, drData("AlarmShortcutFire"), clsDB.ColumnEEPROM.AlarmShortcutFire).ToString & ", "
                strSQL &= "AlarmShortcutMedical = " & CheckData.CheckBoolean(bytPanelData(4) And &H80, drData("AlarmShortcutMedical"), clsDB.ColumnEEPROM.AlarmShortcutMedical).ToString & ", "

                ' Byte 12 mixes flags in its five low bits with a two-bit field in its top bits,
                ' decoded two lines below. Bit &H20 is not read here.
                strSQL &= "AlarmSupervisionReset = " & CheckData.CheckBoolean(bytPanelData(12) And &H1, drData("AlarmSupervisionReset"), clsDB.ColumnEEPROM.AlarmSupervisionReset).ToString & ", "
                strSQL &= "AlarmSupervisionStrobe = " & CheckData.CheckBoolean(bytPanelData(12) And &H2, drData("AlarmSupervisionStrobe"), clsDB.ColumnEEPROM.AlarmSupervisionStrobe).ToString & ", "
                strSQL &= "AlarmSupervisionSonalert = " & CheckData.CheckBoolean(bytPanelData(12) And &H4, drData("AlarmSupervisionSonalert"), clsDB.ColumnEEPROM.AlarmSupervisionSonalert).ToString & ", "
                strSQL &= "AlarmSupervisionSiren = " & CheckData.CheckBoolean(bytPanelData(12) And &H8, drData("AlarmSupervisionSiren"), clsDB.ColumnEEPROM.AlarmSupervisionSiren).ToString & ", "
                strSQL &= "AlarmSupervisionWiredZoneInputs = " & CheckData.CheckBoolean(bytPanelData(12) And &H10, drData("AlarmSupervisionWiredZoneInputs"), clsDB.ColumnEEPROM.AlarmSupervisionWiredZoneInputs).ToString & ", "
                ' The top two bits are kept in place and not shifted down, so the stored value is
                ' 0, 64, 128 or 192. For example, a byte of &HD5 And &HC0 gives &HC0, which is
                ' 192.
                strSQL &= "AlarmSupervisoryRate = " & CheckData.CheckByte(bytPanelData(12) And &HC0, drData("AlarmSupervisoryRate"), clsDB.ColumnEEPROM.AlarmSupervisoryRate).ToString & ", "

                ' In byte 13 only bits &H1, &H2, &H10, &H20 and &H80 are decoded. The other bits
                ' are skipped.
                strSQL &= "AlarmZoneSplit = " & CheckData.CheckBoolean(bytPanelData(13) And &H1, drData("AlarmZoneSplit"), clsDB.ColumnEEPROM.AlarmZoneSplit).ToString & ", "
                strSQL &= "Alarm3k3Resistor = " & CheckData.CheckBoolean(bytPanelData(13) And &H2, drData("Alarm3k3Resistor"), clsDB.ColumnEEPROM.Alarm3k3Resistor).ToString & ", "
                strSQL &= "AlarmArmUnsealWarning = " & CheckData.CheckBoolean(bytPanelData(13) And &H10, drData("AlarmArmUnsealWarning"), clsDB.ColumnEEPROM.AlarmArmUnsealWarning).ToString & ", "
                strSQL &= "Alarm24HourZoneFireSiren = " & CheckData.CheckBoolean(bytPanelData(13) And &H20, drData("Alarm24HourZoneFireSiren"), clsDB.ColumnEEPROM.Alarm24HourZoneFireSiren).ToString & ", "
                strSQL &= "AlarmQuietChirps = " & CheckData.CheckBoolean(bytPanelData(13) And &H80, drData("AlarmQuietChirps"), clsDB.ColumnEEPROM.AlarmQuietChirps).ToString & ", "

                ' Byte 14 uses its six low bits, &H1 to &H20.
                strSQL &= "AlarmPulseArea1Output = " & CheckData.CheckBoolean(bytPanelData(14) And &H1, drData("AlarmPulseArea1Output"), clsDB.ColumnEEPROM.AlarmPulseArea1Output).ToString & ", "
                strSQL &= "AlarmPulseArea2Output = " & CheckData.CheckBoolean(bytPanelData(14) And &H2, drData("AlarmPulseArea2Output"), clsDB.ColumnEEPROM.AlarmPulseArea2Output).ToString & ", "
                strSQL &= "AlarmQuietMonitorSiren = " & CheckData.CheckBoolean(bytPanelData(14) And &H4, drData("AlarmQuietMonitorSiren"), clsDB.ColumnEEPROM.AlarmQuietMonitorSiren).ToString & ", "
                strSQL &= "AlarmArm6Beeps = " & CheckData.CheckBoolean(bytPanelData(14) And &H8, drData("AlarmArm6Beeps"), clsDB.ColumnEEPROM.AlarmArm6Beeps).ToString & ", "
                strSQL &= "AlarmRadioKeyMonitor = " & CheckData.CheckBoolean(bytPanelData(14) And &H10, drData("AlarmRadioKeyMonitor"), clsDB.ColumnEEPROM.AlarmRadioKeyMonitor).ToString & ", "
                strSQL &= "AlarmDisableMainsFail = " & CheckData.CheckBoolean(bytPanelData(14) And &H20, drData("AlarmDisableMainsFail"), clsDB.ColumnEEPROM.AlarmDisableMainsFail).ToString & ", "

                ' &HF is byte 15. It sits between bytes 14 and 16, and only its four low bits are
                ' decoded.
                strSQL &= "AlarmOutputExpansion = " & CheckData.CheckBoolean(bytPanelData(&HF) And &H1, drData("AlarmOutputExpansion"), clsDB.ColumnEEPROM.AlarmOutputExpansion).ToString & ", "
                strSQL &= "AlarmAlternateFormat = " & CheckData.CheckBoolean(bytPanelData(&HF) And &H2, drData("AlarmAlternateFormat"), clsDB.ColumnEEPROM.AlarmAlternateFormat).ToString & ", "
                strSQL &= "AlarmDayXpander = " & CheckData.CheckBoolean(bytPanelData(&HF) And &H4, drData("AlarmDayXpander"), clsDB.ColumnEEPROM.AlarmDayXpander).ToString & ", "
                strSQL &= "AlarmExcludeXpander = " & CheckData.CheckBoolean(bytPanelData(&HF) And &H8, drData("AlarmExcludeXpander"), clsDB.ColumnEEPROM.AlarmExcludeXpander).ToString & ", "

                ' Byte 16 holds six keyswitch and arming flags in bits &H1 to &H20.
                strSQL &= "AlarmKeyswitchLatched = " & CheckData.CheckBoolean(bytPanelData(16) And &H1, drData("AlarmKeyswitchLatched"), clsDB.ColumnEEPROM.AlarmKeyswitchLatched).ToString & ", "
                strSQL &= "AlarmMonitorArmChirps = " & CheckData.CheckBoolean(bytPanelData(16) And &H2, drData("AlarmMonitorArmChirps"), clsDB.ColumnEEPROM.AlarmMonitorArmChirps).ToString & ", "
                strSQL &= "AlarmMonitor4ButtonKey = " & CheckData.CheckBoolean(bytPanelData(16) And &H4, drData("AlarmMonitor4ButtonKey"), clsDB.ColumnEEPROM.AlarmMonitor4ButtonKey).ToString & ", "
                strSQL &= "AlarmKeyswitchDisarmOnly = " & CheckData.CheckBoolean(bytPanelData(16) And &H8, drData("AlarmKeyswitchDisarmOnly"), clsDB.ColumnEEPROM.AlarmKeyswitchDisarmOnly).ToString & ", "
                strSQL &= "AlarmKeyswitchArmOnly = " & CheckData.CheckBoolean(bytPanelData(16) And &H10, drData("AlarmKeyswitchArmOnly"), clsDB.ColumnEEPROM.AlarmKeyswitchArmOnly).ToString & ", "
                strSQL &= "AlarmSmartBeep = " & CheckData.CheckBoolean(bytPanelData(16) And &H20, drData("AlarmSmartBeep"), clsDB.ColumnEEPROM.AlarmSmartBeep).ToString & ", "

                ' Bytes 40 to 43 are whole-byte values rather than flags. Byte 40 comes directly
                ' after the seven-byte user radio-key bitmap that starts at byte 33.
                strSQL &= "AlarmEntryDelayTime1 = " & CheckData.CheckByte(bytPanelData(40), drData("AlarmEntryDelayTime1"), clsDB.ColumnEEPROM.AlarmEntryDelayTime1).ToString & ", "
                ' This one value is passed to CheckInteger, while its neighbours use CheckByte.
                ' The panel still supplies a single byte, from 0 to 255.
                strSQL &= "AlarmEntryDelayTime2 = " & CheckData.CheckInteger(bytPanelData(41), drData("AlarmEntryDelayTime2"), clsDB.ColumnEEPROM.AlarmEntryDelayTime2).ToString & ", "
                strSQL &= "AlarmAreaExitDelay = " & CheckData.CheckByte(bytPanelData(42), drData("AlarmAreaExitDelay"), clsDB.ColumnEEPROM.AlarmAreaExitDelay).ToString & ", "
                strSQL &= "AlarmResetTime = " & CheckData.CheckByte(bytPanelData(43), drData("AlarmResetTime"), clsDB.ColumnEEPROM.AlarmResetTime).ToString & ", "
                ' Byte 213 is read out of sequence because it sits among the zone and dialler
                ' data. This is the last assignment, so it has no trailing comma.
                strSQL &= "AlarmSupervisoryTime = " & CheckData.CheckByte(bytPanelData(213), drData("AlarmSupervisoryTime"), clsDB.ColumnEEPROM.AlarmSupervisoryTime).ToString

                ' Every statement in this block is limited to the customer's row. The UPDATE
                ' touches only the columns listed above.
                strSQL &= " WHERE CustomerID = " & strCustomerID
                ' The statement is only queued here. The database is not changed until
                ' ExecuteSQLUpdateStatement runs at the end.
                lstSQL.Add(strSQL)

            Else
                ' When the SELECT fails, this table is left unchanged, but decoding carries on
                ' with the next table.
                flgWarning = True
            End If

            '------------------- tblD8_D16AuxilaryOutputs --------------------------
            strTable = "tblD8_D16AuxilaryOutputs"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                ' As with the alarm table, only the first returned row is used.
                drData = dtData.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                ' Byte 22 holds the flags for auxiliary output 1. Bit &H10 is not decoded for this
                ' output.
                strSQL &= "Aux1ZoneAlarm = " & CheckData.CheckBoolean(bytPanelData(22) And &H1, drData("Aux1ZoneAlarm"), clsDB.ColumnEEPROM.Aux1ZoneAlarm).ToString & ", "
                strSQL &= "Aux1Supervision = " & CheckData.CheckBoolean(bytPanelData(22) And &H2, drData("Aux1Supervision"), clsDB.ColumnEEPROM.Aux1Supervision).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonToggle = " & CheckData.CheckBoolean(bytPanelData(22) And &H4, drData("Aux1RadioPanicButtonToggle"), clsDB.ColumnEEPROM.Aux1RadioPanicButtonToggle).ToString & ", "
                strSQL &= "Aux1RadioPanicButtonPulse = " & CheckData.CheckBoolean(bytPanelData(22) And &H8, drData("Aux1RadioPanicButtonPulse"), clsDB.ColumnEEPROM.Aux1RadioPanicButtonPulse).ToString & ", "
                strSQL &= "Aux1RemoteControl = " & CheckData.CheckBoolean(bytPanelData(22) And &H20, drData("Aux1RemoteControl"), clsDB.ColumnEEPROM.Aux1RemoteControl).ToString & ", "
                strSQL &= "Aux1DoorOpenTooLong = " & CheckData.CheckBoolean(bytPanelData(22) And &H40, drData("Aux1DoorOpenTooLong"), clsDB.ColumnEEPROM.Aux1DoorOpenTooLong).ToString & ", "
                strSQL &= "Aux1Reader = " & CheckData.CheckBoolean(bytPanelData(22) And &H80, drData("Aux1Reader"), clsDB.ColumnEEPROM.Aux1Reader).ToString & ", "

                ' Byte 23 holds the flags for auxiliary output 2 and uses all eight bits.
                strSQL &= "Aux2ZoneAlarm = " & CheckData.CheckBoolean(bytPanelData(23) And &H1, drData("Aux2ZoneAlarm"), clsDB.ColumnEEPROM.Aux2ZoneAlarm).ToString & ", "
                strSQL &= "Aux2Supervision = " & CheckData.CheckBoolean(bytPanelData(23) And &H2, drData("Aux2Supervision"), clsDB.ColumnEEPROM.Aux2Supervision).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonToggle = " & CheckData.CheckBoolean(bytPanelData(23) And &H4, drData("Aux2RadioAuxButtonToggle"), clsDB.ColumnEEPROM.Aux2RadioAuxButtonToggle).ToString & ", "
                strSQL &= "Aux2RadioAuxButtonPulse = " & CheckData.CheckBoolean(bytPanelData(23) And &H8, drData("Aux2RadioAuxButtonPulse"), clsDB.ColumnEEPROM.Aux2RadioAuxButtonPulse).ToString & ", "
                strSQL &= "Aux2TelephoneLineFail = " & CheckData.CheckBoolean(bytPanelData(23) And &H10, drData("Aux2TelephoneLineFail"), clsDB.ColumnEEPROM.Aux2TelephoneLineFail).ToString & ", "
                strSQL &= "Aux2RemoteControl = " & CheckData.CheckBoolean(bytPanelData(23) And &H20, drData("Aux2RemoteControl"), clsDB.ColumnEEPROM.Aux2RemoteControl).ToString & ", "
                strSQL &= "Aux2DoorOpenTooLong = " & CheckData.CheckBoolean(bytPanelData(23) And &H40, drData("Aux2DoorOpenTooLong"), clsDB.ColumnEEPROM.Aux2DoorOpenTooLong).ToString & ", "
                strSQL &= "Aux2Reader = " & CheckData.CheckBoolean(bytPanelData(23) And &H80, drData("Aux2Reader"), clsDB.ColumnEEPROM.Aux2Reader).ToString & ", "

                ' For auxiliary output 3, only bits &H1, &H20 and &H80 of byte 24 are decoded.
                strSQL &= "Aux3ArmArea1 = " & CheckData.CheckBoolean(bytPanelData(24) And &H1, drData("Aux3ArmArea1"), clsDB.ColumnEEPROM.Aux3ArmArea1).ToString & ", "
                strSQL &= "Aux3RemoteControl = " & CheckData.CheckBoolean(bytPanelData(24) And &H20, drData("Aux3RemoteControl"), clsDB.ColumnEEPROM.Aux3RemoteControl).ToString & ", "
                strSQL &= "Aux3Reader = " & CheckData.CheckBoolean(bytPanelData(24) And &H80, drData("Aux3Reader"), clsDB.ColumnEEPROM.Aux3Reader).ToString & ", "

                ' For auxiliary output 4, bits &H1, &H2, &H10, &H20 and &H80 of byte 25 are
                ' decoded.
                strSQL &= "Aux4ArmArea2 = " & CheckData.CheckBoolean(bytPanelData(25) And &H1, drData("Aux4ArmArea2"), clsDB.ColumnEEPROM.Aux4ArmArea2).ToString & ", "
                strSQL &= "Aux4ExtensionSonalert = " & CheckData.CheckBoolean(bytPanelData(25) And &H2, drData("Aux4ExtensionSonalert"), clsDB.ColumnEEPROM.Aux4ExtensionSonalert).ToString & ", "
                strSQL &= "Aux4DiallerReportFail = " & CheckData.CheckBoolean(bytPanelData(25) And &H10, drData("Aux4DiallerReportFail"), clsDB.ColumnEEPROM.Aux4DiallerReportFail).ToString & ", "
                strSQL &= "Aux4RemoteControl = " & CheckData.CheckBoolean(bytPanelData(25) And &H20, drData("Aux4RemoteControl"), clsDB.ColumnEEPROM.Aux4RemoteControl).ToString & ", "
                ' This is the last assignment of the block, so it has no trailing comma before the
                ' WHERE clause.
                strSQL &= "Aux4Reader = " & CheckData.CheckBoolean(bytPanelData(25) And &H80, drData("Aux4Reader"), clsDB.ColumnEEPROM.Aux4Reader).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)

            Else
                flgWarning = True
            End If

            '------------------- tblD8_D16Users ----------------------------------
            strTable = "tblD8_D16Users"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            ' This table has one row per user number. Rows are picked by UserNumber with Select
            ' instead of Rows(0), so every user number the loop visits must already exist for this
            ' customer.
            If clsDatabase.FillDataTable(dtData, strSQL) Then

                ' Users 1 to 56 are processed in order, then the jump on the next line sends the
                ' loop straight to user 99. So 57 rows are updated and numbers 57 to 98 are never
                ' touched. After user 99, Next moves intIndex to 100 and the loop ends.
                For intIndex = 1 To 99

                    ' Changing intIndex here also changes the loop counter. Without this line the loop
                    ' would walk through users 57 to 98, and any number with no row would throw at
                    ' the Select below.
                    If intIndex > 56 Then intIndex = 99

                    ' Select returns the matching rows, and (0) takes the first. If no row has
                    ' this number, the index throws and the method ends in the Catch.
                    drData = dtData.Select("UserNumber = " & intIndex.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "

                    ' Bit mask for this user within its bitmap byte, while (intIndex - 1) \ 8 picks the
                    ' byte. User 10 gives (9 And 7) = 1, so intMask = 2, and 9 \ 8 = 1 selects the
                    ' second byte of each bitmap. The ^ operator yields a Double that is converted
                    ' to Integer, and powers 1 to 128 are exact.
                    intMask = 2 ^ ((intIndex - 1) And 7)

                    ' Users 1 to 56 are decoded from per-user bitmaps and code slots. The only
                    ' other value that reaches this point is 99, which gets its code from a
                    ' separate place.
                    If intIndex < 57 Then

                        ' bytTemp is used here only as a code-format flag. It stays 0 when none of
                        ' the four bitmap bits below is set, and that choice is made at the code
                        ' decode further down.
                        bytTemp = 0

                        ' Reader 1's bitmap covers bytes 219 to 225, seven bytes for 56 users.
                        ' Byte 226 after it is reader 1's output timer, and readers 2 and 3 repeat
                        ' this 8-byte layout at 227 and 235. For user 56, 55 \ 8 = 6 picks byte
                        ' 225, and the mask is 128.
                        flgData = bytPanelData(219 + (intIndex - 1) \ 8) And intMask
                        If flgData Then bytTemp = 2
                        ' The ColumnEEPROM identifier is the first user's value plus (intIndex -
                        ' 1), so each user is addressed by its position after the base identifier.
                        strSQL &= "UserReader1Enable = " & CheckData.CheckBoolean(flgData, drData("UserReader1Enable"), clsDB.ColumnEEPROM.UserReader1Enable + intIndex - 1).ToString & ", "

                        flgData = bytPanelData(227 + (intIndex - 1) \ 8) And intMask
                        If flgData Then bytTemp = 2
                        strSQL &= "UserReader2Enable = " & CheckData.CheckBoolean(flgData, drData("UserReader2Enable"), clsDB.ColumnEEPROM.UserReader2Enable + intIndex - 1).ToString & ", "

                        flgData = bytPanelData(235 + (intIndex - 1) \ 8) And intMask
                        If flgData Then bytTemp = 2
                        strSQL &= "UserReader3Enable = " & CheckData.CheckBoolean(flgData, drData("UserReader3Enable"), clsDB.ColumnEEPROM.UserReader3Enable + intIndex - 1).ToString & ", "

                        ' The radio-key bitmap covers bytes 33 to 39. This check runs after the
                        ' reader checks, so bytTemp ends as 1 when the radio-key bit is set, as 2
                        ' when only a reader bit is set, and as 0 otherwise. Only zero versus
                        ' nonzero matters below.
                        flgData = bytPanelData(33 + (intIndex - 1) \ 8) And intMask
                        If flgData Then bytTemp = 1
                        strSQL &= "UserRadioKey = " & CheckData.CheckBoolean(flgData, drData("UserRadioKey"), clsDB.ColumnEEPROM.UserRadioKey + intIndex - 1).ToString & ", "

                        ' The area-1 bitmap covers bytes 78 to 84 and the area-2 bitmap covers
                        ' bytes 85 to 91. These two decoded values do not change bytTemp.
                        strSQL &= "UserArea1 = " & CheckData.CheckBoolean(bytPanelData(78 + (intIndex - 1) \ 8) And intMask, drData("UserArea1"), clsDB.ColumnEEPROM.UserArea1 + intIndex - 1).ToString & ", "
                        strSQL &= "UserArea2 = " & CheckData.CheckBoolean(bytPanelData(85 + (intIndex - 1) \ 8) And intMask, drData("UserArea2"), clsDB.ColumnEEPROM.UserArea2 + intIndex - 1).ToString & ", "
                        ' Arm-only permission comes from bytes 451 to 457, and code-only arming
                        ' from bytes 459 to 465. Both use the same byte and mask as the other
                        ' bitmaps.
                        strSQL &= "UserArmOnly = " & CheckData.CheckBoolean(bytPanelData(451 + (intIndex - 1) \ 8) And intMask, drData("UserArmOnly"), clsDB.ColumnEEPROM.UserArmOnly + intIndex - 1).ToString & ", "
                        strSQL &= "UserCodeOnlyArm = " & CheckData.CheckBoolean(bytPanelData(459 + (intIndex - 1) \ 8) And intMask, drData("UserCodeOnlyArm"), clsDB.ColumnEEPROM.UserCodeOnlyArm + intIndex - 1).ToString & ", "

                        ' Each user code takes three bytes starting at 281, so user 1 starts at
                        ' 281 and user 56 at 446. The code is read as BCD when no reader or
                        ' radio-key bit is set, and as hex otherwise. For example, user 3 with
                        ' only the reader-2 bit set is read as hex.
                        If bytTemp = 0 Then
                            strCode = DataConversion.getBCDString(bytPanelData, 281 + (intIndex - 1) * 3, 6)
                        Else
                            strCode = DataConversion.getHexString(bytPanelData, 281 + (intIndex - 1) * 3, 6)
                        End If
                        ' The code is written as a quoted string, and this is the last assignment
                        ' for a user, so no comma follows.
                        strSQL &= "UserCode = '" & CheckData.CheckString(strCode, drData("UserCode"), clsDB.ColumnEEPROM.UserCode + intIndex - 1) & "'"

                    Else
                        ' User 99 has no bitmaps. Only its code is updated, read as BCD from the
                        ' three bytes starting at 208. Its column identifier is UserCode + 56, the
                        ' next slot after user 56's UserCode + 55.
                        strSQL &= "UserCode = '" & CheckData.CheckString(DataConversion.getBCDString(bytPanelData, 208, 6), drData("UserCode"), clsDB.ColumnEEPROM.UserCode + 56) & "'"

                    End If

                    ' This WHERE clause includes UserNumber, so each queued statement updates
                    ' exactly one user's row.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND UserNumber = " & intIndex.ToString

                    lstSQL.Add(strSQL)

                Next

            Else
                flgWarning = True
            End If


            '------------------- tblD8_D16Zones ----------------------------------
            strTable = "tblD8_D16Zones"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            ' The zones table also has one row per zone number, and each row is picked with Select
            ' as in the user block.
            If clsDatabase.FillDataTable(dtData, strSQL) Then

                intIndex = 16
                ' intIndex is reused only as the zone count bound. It is free here because the user loop
                ' has finished.
                For intZone As Integer = 1 To intIndex

                    ' A missing zone row makes the index (0) throw, which ends the method in the
                    ' Catch.
                    drData = dtData.Select("ZoneNumber = " & intZone.ToString)(0)

                    strSQL = "UPDATE " & strTable & " SET "
                    ' The mask repeats every eight zones. Zone 1 and zone 9 both get 1, and zone
                    ' 16 gets 2 ^ 7 = 128. The branch below picks which byte that mask applies to.
                    intMask = 2 ^ ((intZone - 1) And 7)

                    ' Every zone setting has a pair of bitmap bytes. Zones 1 to 8 use the odd
                    ' byte, and zones 9 to 16 use the even byte just before it. For example,
                    ' two-trigger is read from 63 for zones 1 to 8 and from 62 for zones 9 to 16.
                    If intZone <= 8 Then

                        bytTemp = 0

                        ' Sensitivity is one bit per level across nine bitmaps, two bytes apart.
                        ' The last set bit in this sequence wins, and no set bit leaves 0. Zone 3
                        ' (intMask = 4) with that bit set at 49 and at 55 stores 5. The first check only
                        ' repeats the default.
                        If (bytPanelData(45) And intMask) > 0 Then bytTemp = 0
                        If (bytPanelData(47) And intMask) > 0 Then bytTemp = 1
                        If (bytPanelData(49) And intMask) > 0 Then bytTemp = 2
                        If (bytPanelData(51) And intMask) > 0 Then bytTemp = 3
                        If (bytPanelData(53) And intMask) > 0 Then bytTemp = 4
                        If (bytPanelData(55) And intMask) > 0 Then bytTemp = 5
                        If (bytPanelData(57) And intMask) > 0 Then bytTemp = 6
                        If (bytPanelData(59) And intMask) > 0 Then bytTemp = 7
                        If (bytPanelData(61) And intMask) > 0 Then bytTemp = 8
                        ' After the nine checks above, bytTemp is a level from 0 to 8. That level,
                        ' not the bitmap itself, is what gets stored.
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytTemp, drData("ZoneVibrationSensitivityValue"), clsDB.ColumnEEPROM.ZoneVibrationSensitivityValue + intZone - 1).ToString & ", "

                        strSQL &= "ZoneTwoTrigger = " & CheckData.CheckBoolean(bytPanelData(63) And intMask, drData("ZoneTwoTrigger"), clsDB.ColumnEEPROM.ZoneTwoTrigger + intZone - 1).ToString & ", "

                        ' bytTemp is reset so the entry-delay type does not carry over the
                        ' sensitivity level. Like sensitivity, the last set bit of the four
                        ' bitmaps wins, giving a value from 0 to 3.
                        bytTemp = 0

                        If (bytPanelData(65) And intMask) > 0 Then bytTemp = 0
                        If (bytPanelData(67) And intMask) > 0 Then bytTemp = 1
                        If (bytPanelData(69) And intMask) > 0 Then bytTemp = 2
                        If (bytPanelData(71) And intMask) > 0 Then bytTemp = 3
                        strSQL &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytTemp, drData("ZoneEntryDelayType"), clsDB.ColumnEEPROM.ZoneEntryDelayType + intZone - 1).ToString & ", "

                        ' Lockout and the area-1 and area-2 operation flags use bytes 72 to 77.
                        ' Area 2's byte 77 is followed by the user area bitmap at 78, so the zone
                        ' bitmaps resume at 92.
                        strSQL &= "ZoneLockout = " & CheckData.CheckBoolean(bytPanelData(73) And intMask, drData("ZoneLockout"), clsDB.ColumnEEPROM.ZoneLockout + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckData.CheckBoolean(bytPanelData(75) And intMask, drData("ZoneOperateArea1"), clsDB.ColumnEEPROM.ZoneOperateArea1 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckData.CheckBoolean(bytPanelData(77) And intMask, drData("ZoneOperateArea2"), clsDB.ColumnEEPROM.ZoneOperateArea2 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckData.CheckBoolean(bytPanelData(93) And intMask, drData("ZoneOperateMonitor"), clsDB.ColumnEEPROM.ZoneOperateMonitor + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckData.CheckBoolean(bytPanelData(95) And intMask, drData("ZoneOperate24Hours"), clsDB.ColumnEEPROM.ZoneOperate24Hours + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckData.CheckBoolean(bytPanelData(97) And intMask, drData("ZoneOperateDay"), clsDB.ColumnEEPROM.ZoneOperateDay + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckData.CheckBoolean(bytPanelData(99) And intMask, drData("ZoneOutputReset"), clsDB.ColumnEEPROM.ZoneOutputReset + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckData.CheckBoolean(bytPanelData(101) And intMask, drData("ZoneOutputStrobe"), clsDB.ColumnEEPROM.ZoneOutputStrobe + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckData.CheckBoolean(bytPanelData(103) And intMask, drData("ZoneOutputSonalert"), clsDB.ColumnEEPROM.ZoneOutputSonalert + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckData.CheckBoolean(bytPanelData(105) And intMask, drData("ZoneOutputSiren"), clsDB.ColumnEEPROM.ZoneOutputSiren + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean(bytPanelData(107) And intMask, drData("ZoneOutputAuxilary1"), clsDB.ColumnEEPROM.ZoneOutputAuxilary1 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean(bytPanelData(109) And intMask, drData("ZoneOutputAuxilary2"), clsDB.ColumnEEPROM.ZoneOutputAuxilary2 + intZone - 1).ToString & ", "

                        ' The zone report bitmaps are spread among the dialler bytes. Alarm uses
                        ' 194/195, restore uses 198/199, multiple uses 202/203 and client 2 uses
                        ' 204/205. Bytes 196, 197, 200 and 201 in between are decoded as
                        ' miscellaneous flags in the dialler block.
                        strSQL &= "ZoneReportAlarm = " & CheckData.CheckBoolean(bytPanelData(195) And intMask, drData("ZoneReportAlarm"), clsDB.ColumnEEPROM.ZoneReportAlarm + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckData.CheckBoolean(bytPanelData(199) And intMask, drData("ZoneReportRestore"), clsDB.ColumnEEPROM.ZoneReportRestore + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckData.CheckBoolean(bytPanelData(203) And intMask, drData("ZoneReportMultiple"), clsDB.ColumnEEPROM.ZoneReportMultiple + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckData.CheckBoolean(bytPanelData(205) And intMask, drData("ZoneReportToClient2"), clsDB.ColumnEEPROM.ZoneReportToClient2 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckData.CheckBoolean(bytPanelData(212) And intMask, drData("ZoneReportSupervisory"), clsDB.ColumnEEPROM.ZoneReportSupervisory + intZone - 1).ToString & ", "

                        strSQL &= "ZoneXpandFollower = " & CheckData.CheckBoolean(bytPanelData(215) And intMask, drData("ZoneXpandFollower"), clsDB.ColumnEEPROM.ZoneXpandFollower + intZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckData.CheckBoolean(bytPanelData(217) And intMask, drData("ZoneXpandLatch"), clsDB.ColumnEEPROM.ZoneXpandLatch + intZone - 1).ToString & ", "
                        ' The no-memory-warning flag is decoded only for zones 1 to 8, from byte
                        ' 218. The branch for zones 9 to 16 does not set this column.
                        strSQL &= "ZoneNoMemoryWarning = " & CheckData.CheckBoolean(bytPanelData(218) And intMask, drData("ZoneNoMemoryWarning"), clsDB.ColumnEEPROM.ZoneNoMemoryWarning + intZone - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckData.CheckBoolean(bytPanelData(247) And intMask, drData("ZoneInputEnable"), clsDB.ColumnEEPROM.ZoneInputEnable + intZone - 1).ToString & ", "

                        ' bytTemp now becomes the zone type, taken from the radio bitmap at 450. A
                        ' set bit selects RadioReedSwitch and a clear bit selects RadioPIR. It may
                        ' be overridden to 0 after the branch.
                        bytTemp = If((bytPanelData(450) And intMask) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)


                    Else

                        ' Zones 9 to 16 run the same steps as the branch above on the even byte of
                        ' each pair. The mask bit for zone 9 is &H1.
                        bytTemp = 0

                        ' Zone 10 (intMask = 2) with that bit set only at 52 stores 4. The even bytes 44
                        ' to 60 mirror the odd ones used for zones 1 to 8.
                        If (bytPanelData(44) And intMask) > 0 Then bytTemp = 0
                        If (bytPanelData(46) And intMask) > 0 Then bytTemp = 1
                        If (bytPanelData(48) And intMask) > 0 Then bytTemp = 2
                        If (bytPanelData(50) And intMask) > 0 Then bytTemp = 3
                        If (bytPanelData(52) And intMask) > 0 Then bytTemp = 4
                        If (bytPanelData(54) And intMask) > 0 Then bytTemp = 5
                        If (bytPanelData(56) And intMask) > 0 Then bytTemp = 6
                        If (bytPanelData(58) And intMask) > 0 Then bytTemp = 7
                        If (bytPanelData(60) And intMask) > 0 Then bytTemp = 8
                        strSQL &= "ZoneVibrationSensitivityValue = " & CheckData.CheckByte(bytTemp, drData("ZoneVibrationSensitivityValue"), clsDB.ColumnEEPROM.ZoneVibrationSensitivityValue + intZone - 1).ToString & ", "

                        strSQL &= "ZoneTwoTrigger = " & CheckData.CheckBoolean(bytPanelData(62) And intMask, drData("ZoneTwoTrigger"), clsDB.ColumnEEPROM.ZoneTwoTrigger + intZone - 1).ToString & ", "

                        bytTemp = 0

                        If (bytPanelData(64) And intMask) > 0 Then bytTemp = 0
                        If (bytPanelData(66) And intMask) > 0 Then bytTemp = 1
                        If (bytPanelData(68) And intMask) > 0 Then bytTemp = 2
                        If (bytPanelData(70) And intMask) > 0 Then bytTemp = 3
                        strSQL &= "ZoneEntryDelayType = " & CheckData.CheckByte(bytTemp, drData("ZoneEntryDelayType"), clsDB.ColumnEEPROM.ZoneEntryDelayType + intZone - 1).ToString & ", "

                        strSQL &= "ZoneLockout = " & CheckData.CheckBoolean(bytPanelData(72) And intMask, drData("ZoneLockout"), clsDB.ColumnEEPROM.ZoneLockout + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea1 = " & CheckData.CheckBoolean(bytPanelData(74) And intMask, drData("ZoneOperateArea1"), clsDB.ColumnEEPROM.ZoneOperateArea1 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateArea2 = " & CheckData.CheckBoolean(bytPanelData(76) And intMask, drData("ZoneOperateArea2"), clsDB.ColumnEEPROM.ZoneOperateArea2 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateMonitor = " & CheckData.CheckBoolean(bytPanelData(92) And intMask, drData("ZoneOperateMonitor"), clsDB.ColumnEEPROM.ZoneOperateMonitor + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperate24Hours = " & CheckData.CheckBoolean(bytPanelData(94) And intMask, drData("ZoneOperate24Hours"), clsDB.ColumnEEPROM.ZoneOperate24Hours + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOperateDay = " & CheckData.CheckBoolean(bytPanelData(96) And intMask, drData("ZoneOperateDay"), clsDB.ColumnEEPROM.ZoneOperateDay + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputReset = " & CheckData.CheckBoolean(bytPanelData(98) And intMask, drData("ZoneOutputReset"), clsDB.ColumnEEPROM.ZoneOutputReset + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputStrobe = " & CheckData.CheckBoolean(bytPanelData(100) And intMask, drData("ZoneOutputStrobe"), clsDB.ColumnEEPROM.ZoneOutputStrobe + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSonalert = " & CheckData.CheckBoolean(bytPanelData(102) And intMask, drData("ZoneOutputSonalert"), clsDB.ColumnEEPROM.ZoneOutputSonalert + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputSiren = " & CheckData.CheckBoolean(bytPanelData(104) And intMask, drData("ZoneOutputSiren"), clsDB.ColumnEEPROM.ZoneOutputSiren + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary1 = " & CheckData.CheckBoolean(bytPanelData(106) And intMask, drData("ZoneOutputAuxilary1"), clsDB.ColumnEEPROM.ZoneOutputAuxilary1 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneOutputAuxilary2 = " & CheckData.CheckBoolean(bytPanelData(108) And intMask, drData("ZoneOutputAuxilary2"), clsDB.ColumnEEPROM.ZoneOutputAuxilary2 + intZone - 1).ToString & ", "

                        strSQL &= "ZoneReportAlarm = " & CheckData.CheckBoolean(bytPanelData(194) And intMask, drData("ZoneReportAlarm"), clsDB.ColumnEEPROM.ZoneReportAlarm + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportRestore = " & CheckData.CheckBoolean(bytPanelData(198) And intMask, drData("ZoneReportRestore"), clsDB.ColumnEEPROM.ZoneReportRestore + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportMultiple = " & CheckData.CheckBoolean(bytPanelData(202) And intMask, drData("ZoneReportMultiple"), clsDB.ColumnEEPROM.ZoneReportMultiple + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportToClient2 = " & CheckData.CheckBoolean(bytPanelData(204) And intMask, drData("ZoneReportToClient2"), clsDB.ColumnEEPROM.ZoneReportToClient2 + intZone - 1).ToString & ", "
                        strSQL &= "ZoneReportSupervisory = " & CheckData.CheckBoolean(bytPanelData(211) And intMask, drData("ZoneReportSupervisory"), clsDB.ColumnEEPROM.ZoneReportSupervisory + intZone - 1).ToString & ", "

                        strSQL &= "ZoneXpandFollower = " & CheckData.CheckBoolean(bytPanelData(214) And intMask, drData("ZoneXpandFollower"), clsDB.ColumnEEPROM.ZoneXpandFollower + intZone - 1).ToString & ", "
                        strSQL &= "ZoneXpandLatch = " & CheckData.CheckBoolean(bytPanelData(216) And intMask, drData("ZoneXpandLatch"), clsDB.ColumnEEPROM.ZoneXpandLatch + intZone - 1).ToString & ", "
                        strSQL &= "ZoneInputEnable = " & CheckData.CheckBoolean(bytPanelData(246) And intMask, drData("ZoneInputEnable"), clsDB.ColumnEEPROM.ZoneInputEnable + intZone - 1).ToString & ", "

                        ' For zones 9 to 16, the radio type comes from byte 449, the partner of
                        ' byte 450.
                        bytTemp = If((bytPanelData(449) And intMask) <> 0, ZoneTypes.RadioReedSwitch, ZoneTypes.RadioPIR)

                    End If

                    ' Each zone ID is two bytes at 249 + (zone - 1) * 2, read as four hex
                    ' characters. Zone 16 uses bytes 279 and 280, which ends just before the user
                    ' codes at 281.
                    strCode = DataConversion.getHexString(bytPanelData, 249 + (intZone - 1) * 2, 4)
                    ' An ID of all F's forces the zone type to 0, whatever the radio bitmap gave.
                    ' Both all-uppercase and all-lowercase forms are matched.
                    If (strCode = "FFFF" OrElse strCode = "ffff") Then bytTemp = 0
                    ' bytTemp here is either the radio type from the branch or 0 after the ID
                    ' check. It is written through CheckByte like the other single-byte values.
                    strSQL &= "ZoneType = " & CheckData.CheckByte(bytTemp, drData("ZoneType"), clsDB.ColumnEEPROM.ZoneType + intZone - 1).ToString & ", "

                    ' The ID is stored as the hex text, including an all-F ID. It is the last
                    ' assignment for the zone row.
                    strSQL &= "ZoneIdCode = '" & CheckData.CheckString(strCode, drData("ZoneIdCode"), clsDB.ColumnEEPROM.ZoneIdCode + intZone - 1) & "'"

                    ' ZoneNumber limits each statement to the zone row that was selected above.
                    strSQL &= " WHERE CustomerID = " & strCustomerID & " AND ZoneNumber = " & intZone.ToString

                    lstSQL.Add(strSQL)

                Next

            Else
                flgWarning = True
            End If

            '------------------- tblD8_D16Dialler ---------------------------------
            strTable = "tblD8_D16Dialler"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                ' The dialler settings are held in one row per customer, so only the first row is
                ' used.
                drData = dtData.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                ' Bytes 5, 6 and 7 are whole-byte values. They are passed to CheckByte unmasked,
                ' so any value from 0 to 255 is passed along.
                strSQL &= "DiallerZoneRestoral = " & CheckData.CheckByte(bytPanelData(5), drData("DiallerZoneRestoral"), clsDB.ColumnEEPROM.DiallerZoneRestoral).ToString & ", "
                strSQL &= "DiallerDiallingMethod = " & CheckData.CheckByte(bytPanelData(6), drData("DiallerDiallingMethod"), clsDB.ColumnEEPROM.DiallerDiallingMethod).ToString & ", "
                strSQL &= "DiallerReportingFormat = " & CheckData.CheckByte(bytPanelData(7), drData("DiallerReportingFormat"), clsDB.ColumnEEPROM.DiallerReportingFormat).ToString & ", "
                ' In byte 8 only bits &H1, &H2 and &H8 are decoded.
                strSQL &= "DiallerDialAlternativeNumber = " & CheckData.CheckBoolean(bytPanelData(8) And &H1, drData("DiallerDialAlternativeNumber"), clsDB.ColumnEEPROM.DiallerDialAlternativeNumber).ToString & ", "
                strSQL &= "DiallerDialWithDialTone = " & CheckData.CheckBoolean(bytPanelData(8) And &H2, drData("DiallerDialWithDialTone"), clsDB.ColumnEEPROM.DiallerDialWithDialTone).ToString & ", "
                strSQL &= "DiallerDial4Attempts = " & CheckData.CheckBoolean(bytPanelData(8) And &H8, drData("DiallerDial4Attempts"), clsDB.ColumnEEPROM.DiallerDial4Attempts).ToString & ", "

                ' Byte 9 uses all eight bits, in order from area 1 open/close reporting up to
                ' auto-exclude reporting.
                strSQL &= "DiallerReportArea1OpenClose = " & CheckData.CheckBoolean(bytPanelData(9) And &H1, drData("DiallerReportArea1OpenClose"), clsDB.ColumnEEPROM.DiallerReportArea1OpenClose).ToString & ", "
                strSQL &= "DiallerReportArea2OpenClose = " & CheckData.CheckBoolean(bytPanelData(9) And &H2, drData("DiallerReportArea2OpenClose"), clsDB.ColumnEEPROM.DiallerReportArea2OpenClose).ToString & ", "
                strSQL &= "Dialler2secSirenOnKissoff = " & CheckData.CheckBoolean(bytPanelData(9) And &H4, drData("Dialler2secSirenOnKissoff"), clsDB.ColumnEEPROM.Dialler2secSirenOnKissoff).ToString & ", "
                strSQL &= "Dialler2secStrobeOnKissoff = " & CheckData.CheckBoolean(bytPanelData(9) And &H8, drData("Dialler2secStrobeOnKissoff"), clsDB.ColumnEEPROM.Dialler2secStrobeOnKissoff).ToString & ", "
                strSQL &= "DiallerReportForcedOpening = " & CheckData.CheckBoolean(bytPanelData(9) And &H10, drData("DiallerReportForcedOpening"), clsDB.ColumnEEPROM.DiallerReportForcedOpening).ToString & ", "
                strSQL &= "DiallerReportDelayClosing = " & CheckData.CheckBoolean(bytPanelData(9) And &H20, drData("DiallerReportDelayClosing"), clsDB.ColumnEEPROM.DiallerReportDelayClosing).ToString & ", "
                strSQL &= "DiallerReportManualExclude = " & CheckData.CheckBoolean(bytPanelData(9) And &H40, drData("DiallerReportManualExclude"), clsDB.ColumnEEPROM.DiallerReportManualExclude).ToString & ", "
                strSQL &= "DiallerReportAutoExclude = " & CheckData.CheckBoolean(bytPanelData(9) And &H80, drData("DiallerReportAutoExclude"), clsDB.ColumnEEPROM.DiallerReportAutoExclude).ToString & ", "

                ' In byte 10, bits &H20 and &H80 are not decoded, so test-report clock comes from
                ' bit &H40.
                strSQL &= "DiallerTestCallEnabled = " & CheckData.CheckBoolean(bytPanelData(10) And &H1, drData("DiallerTestCallEnabled"), clsDB.ColumnEEPROM.DiallerTestCallEnabled).ToString & ", "
                strSQL &= "DiallerReportDelayedMainsFail = " & CheckData.CheckBoolean(bytPanelData(10) And &H2, drData("DiallerReportDelayedMainsFail"), clsDB.ColumnEEPROM.DiallerReportDelayedMainsFail).ToString & ", "
                strSQL &= "DiallerListenIn = " & CheckData.CheckBoolean(bytPanelData(10) And &H4, drData("DiallerListenIn"), clsDB.ColumnEEPROM.DiallerListenIn).ToString & ", "
                strSQL &= "DiallerEnableSwingerShutdown = " & CheckData.CheckBoolean(bytPanelData(10) And &H8, drData("DiallerEnableSwingerShutdown"), clsDB.ColumnEEPROM.DiallerEnableSwingerShutdown).ToString & ", "
                strSQL &= "DiallerEnableLineFaultMonitor = " & CheckData.CheckBoolean(bytPanelData(10) And &H10, drData("DiallerEnableLineFaultMonitor"), clsDB.ColumnEEPROM.DiallerEnableLineFaultMonitor).ToString & ", "
                strSQL &= "DiallerTestReportClock = " & CheckData.CheckBoolean(bytPanelData(10) And &H40, drData("DiallerTestReportClock"), clsDB.ColumnEEPROM.DiallerTestReportClock).ToString & ", "

                ' Byte 11 holds eight remote-access flags, one per bit.
                strSQL &= "DiallerEnableRemoteUDload = " & CheckData.CheckBoolean(bytPanelData(11) And &H1, drData("DiallerEnableRemoteUDload"), clsDB.ColumnEEPROM.DiallerEnableRemoteUDload).ToString & ", "
                strSQL &= "DiallerEnableAnswer1stCall = " & CheckData.CheckBoolean(bytPanelData(11) And &H2, drData("DiallerEnableAnswer1stCall"), clsDB.ColumnEEPROM.DiallerEnableAnswer1stCall).ToString & ", "
                strSQL &= "DiallerEnableRemoteArming = " & CheckData.CheckBoolean(bytPanelData(11) And &H4, drData("DiallerEnableRemoteArming"), clsDB.ColumnEEPROM.DiallerEnableRemoteArming).ToString & ", "
                strSQL &= "DiallerEnableRemoteDisarming = " & CheckData.CheckBoolean(bytPanelData(11) And &H8, drData("DiallerEnableRemoteDisarming"), clsDB.ColumnEEPROM.DiallerEnableRemoteDisarming).ToString & ", "
                strSQL &= "DiallerEnableRemoteOutputControl = " & CheckData.CheckBoolean(bytPanelData(11) And &H10, drData("DiallerEnableRemoteOutputControl"), clsDB.ColumnEEPROM.DiallerEnableRemoteOutputControl).ToString & ", "
                strSQL &= "DiallerEnableRemoteStatusReporting = " & CheckData.CheckBoolean(bytPanelData(11) And &H20, drData("DiallerEnableRemoteStatusReporting"), clsDB.ColumnEEPROM.DiallerEnableRemoteStatusReporting).ToString & ", "
                strSQL &= "DiallerEnableRemoteEventReporting = " & CheckData.CheckBoolean(bytPanelData(11) And &H40, drData("DiallerEnableRemoteEventReporting"), clsDB.ColumnEEPROM.DiallerEnableRemoteEventReporting).ToString & ", "
                strSQL &= "DiallerEnableRemoteCallBack = " & CheckData.CheckBoolean(bytPanelData(11) And &H80, drData("DiallerEnableRemoteCallBack"), clsDB.ColumnEEPROM.DiallerEnableRemoteCallBack).ToString & ", "
                ' Each phone number takes a 16-byte block starting at 110. The first byte of the
                ' block is passed as the third argument, and the bytes after it go to
                ' getPhoneNoString. The blocks start at 110, 126, 142, 158 and 174, and the last
                ' one ends at byte 189.
                strSQL &= "DiallerPrimaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 111, bytPanelData(110)), drData("DiallerPrimaryPhoneNo"), clsDB.ColumnEEPROM.DiallerPrimaryPhoneNo) & "', "
                strSQL &= "DiallerSecondaryPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 127, bytPanelData(126)), drData("DiallerSecondaryPhoneNo"), clsDB.ColumnEEPROM.DiallerSecondaryPhoneNo) & "', "
                strSQL &= "DiallerTestCallsPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 143, bytPanelData(142)), drData("DiallerTestCallsPhoneNo"), clsDB.ColumnEEPROM.DiallerTestCallsPhoneNo) & "', "
                strSQL &= "DiallerCallBackPhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 159, bytPanelData(158)), drData("DiallerCallBackPhoneNo"), clsDB.ColumnEEPROM.DiallerCallBackPhoneNo) & "', "
                strSQL &= "DiallerFollowMePhoneNo = '" & CheckData.CheckString(DataConversion.getPhoneNoString(bytPanelData, 175, bytPanelData(174)), drData("DiallerFollowMePhoneNo"), clsDB.ColumnEEPROM.DiallerFollowMePhoneNo) & "', "

                ' The two account numbers take two bytes each, at 190 and 192, and are read as
                ' four hex characters. They end just before the zone report bitmap at 194.
                strSQL &= "DiallerAccountNumber1 = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 190, 4), drData("DiallerAccountNumber1"), clsDB.ColumnEEPROM.DiallerAccountNumber1) & "', "
                strSQL &= "DiallerAccountNumber2 = '" & CheckData.CheckString(DataConversion.getHexString(bytPanelData, 192, 4), drData("DiallerAccountNumber2"), clsDB.ColumnEEPROM.DiallerAccountNumber2) & "', "

                ' The miscellaneous alarm flags come from byte 196 bits &H1 to &H40 and byte 197
                ' bits &H1 to &H80. These bytes sit between the zone report-alarm and
                ' report-restore bitmap pairs.
                strSQL &= "DiallerMiscAlarmRadioTamper = " & CheckData.CheckBoolean(bytPanelData(196) And &H1, drData("DiallerMiscAlarmRadioTamper"), clsDB.ColumnEEPROM.DiallerMiscAlarmRadioTamper).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioPanic = " & CheckData.CheckBoolean(bytPanelData(196) And &H2, drData("DiallerMiscAlarmRadioPanic"), clsDB.ColumnEEPROM.DiallerMiscAlarmRadioPanic).ToString & ", "
                strSQL &= "DiallerMiscAlarmRadioBattery = " & CheckData.CheckBoolean(bytPanelData(196) And &H4, drData("DiallerMiscAlarmRadioBattery"), clsDB.ColumnEEPROM.DiallerMiscAlarmRadioBattery).ToString & ", "
                strSQL &= "DiallerMiscAlarmSupervisionFail = " & CheckData.CheckBoolean(bytPanelData(196) And &H8, drData("DiallerMiscAlarmSupervisionFail"), clsDB.ColumnEEPROM.DiallerMiscAlarmSupervisionFail).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelBattery = " & CheckData.CheckBoolean(bytPanelData(196) And &H10, drData("DiallerMiscAlarmPanelBattery"), clsDB.ColumnEEPROM.DiallerMiscAlarmPanelBattery).ToString & ", "
                strSQL &= "DiallerMiscAlarmMainsFail = " & CheckData.CheckBoolean(bytPanelData(196) And &H20, drData("DiallerMiscAlarmMainsFail"), clsDB.ColumnEEPROM.DiallerMiscAlarmMainsFail).ToString & ", "
                strSQL &= "DiallerMiscAlarmCBusFail = " & CheckData.CheckBoolean(bytPanelData(196) And &H40, drData("DiallerMiscAlarmCBusFail"), clsDB.ColumnEEPROM.DiallerMiscAlarmCBusFail).ToString & ", "
                strSQL &= "DiallerMiscAlarmDuress = " & CheckData.CheckBoolean(bytPanelData(197) And &H1, drData("DiallerMiscAlarmDuress"), clsDB.ColumnEEPROM.DiallerMiscAlarmDuress).ToString & ", "
                strSQL &= "DiallerMiscAlarmMedical = " & CheckData.CheckBoolean(bytPanelData(197) And &H2, drData("DiallerMiscAlarmMedical"), clsDB.ColumnEEPROM.DiallerMiscAlarmMedical).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanic = " & CheckData.CheckBoolean(bytPanelData(197) And &H4, drData("DiallerMiscAlarmPanic"), clsDB.ColumnEEPROM.DiallerMiscAlarmPanic).ToString & ", "
                strSQL &= "DiallerMiscAlarmFire = " & CheckData.CheckBoolean(bytPanelData(197) And &H8, drData("DiallerMiscAlarmFire"), clsDB.ColumnEEPROM.DiallerMiscAlarmFire).ToString & ", "
                strSQL &= "DiallerMiscAlarmPanelTamper = " & CheckData.CheckBoolean(bytPanelData(197) And &H10, drData("DiallerMiscAlarmPanelTamper"), clsDB.ColumnEEPROM.DiallerMiscAlarmPanelTamper).ToString & ", "
                strSQL &= "DiallerMiscAlarmExitTamper = " & CheckData.CheckBoolean(bytPanelData(197) And &H20, drData("DiallerMiscAlarmExitTamper"), clsDB.ColumnEEPROM.DiallerMiscAlarmExitTamper).ToString & ", "
                strSQL &= "DiallerMiscAlarmKpadTamper = " & CheckData.CheckBoolean(bytPanelData(197) And &H40, drData("DiallerMiscAlarmKpadTamper"), clsDB.ColumnEEPROM.DiallerMiscAlarmKpadTamper).ToString & ", "
                strSQL &= "DiallerMiscAlarmInstall = " & CheckData.CheckBoolean(bytPanelData(197) And &H80, drData("DiallerMiscAlarmInstall"), clsDB.ColumnEEPROM.DiallerMiscAlarmInstall).ToString & ", "
                ' The restore flags follow the same layout at bytes 200 and 201, except that byte
                ' 200 stops at bit &H20, so no C-Bus restore flag is decoded.
                strSQL &= "DiallerMiscRestoreRadioTamper = " & CheckData.CheckBoolean(bytPanelData(200) And &H1, drData("DiallerMiscRestoreRadioTamper"), clsDB.ColumnEEPROM.DiallerMiscRestoreRadioTamper).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioPanic = " & CheckData.CheckBoolean(bytPanelData(200) And &H2, drData("DiallerMiscRestoreRadioPanic"), clsDB.ColumnEEPROM.DiallerMiscRestoreRadioPanic).ToString & ", "
                strSQL &= "DiallerMiscRestoreRadioBattery = " & CheckData.CheckBoolean(bytPanelData(200) And &H4, drData("DiallerMiscRestoreRadioBattery"), clsDB.ColumnEEPROM.DiallerMiscRestoreRadioBattery).ToString & ", "
                strSQL &= "DiallerMiscRestoreSupervisionFail = " & CheckData.CheckBoolean(bytPanelData(200) And &H8, drData("DiallerMiscRestoreSupervisionFail"), clsDB.ColumnEEPROM.DiallerMiscRestoreSupervisionFail).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelBattery = " & CheckData.CheckBoolean(bytPanelData(200) And &H10, drData("DiallerMiscRestorePanelBattery"), clsDB.ColumnEEPROM.DiallerMiscRestorePanelBattery).ToString & ", "
                strSQL &= "DiallerMiscRestoreMainsFail = " & CheckData.CheckBoolean(bytPanelData(200) And &H20, drData("DiallerMiscRestoreMainsFail"), clsDB.ColumnEEPROM.DiallerMiscRestoreMainsFail).ToString & ", "
                strSQL &= "DiallerMiscRestoreDuress = " & CheckData.CheckBoolean(bytPanelData(201) And &H1, drData("DiallerMiscRestoreDuress"), clsDB.ColumnEEPROM.DiallerMiscRestoreDuress).ToString & ", "
                strSQL &= "DiallerMiscRestoreMedical = " & CheckData.CheckBoolean(bytPanelData(201) And &H2, drData("DiallerMiscRestoreMedical"), clsDB.ColumnEEPROM.DiallerMiscRestoreMedical).ToString & ", "
                strSQL &= "DiallerMiscRestorePanic = " & CheckData.CheckBoolean(bytPanelData(201) And &H4, drData("DiallerMiscRestorePanic"), clsDB.ColumnEEPROM.DiallerMiscRestorePanic).ToString & ", "
                strSQL &= "DiallerMiscRestoreFire = " & CheckData.CheckBoolean(bytPanelData(201) And &H8, drData("DiallerMiscRestoreFire"), clsDB.ColumnEEPROM.DiallerMiscRestoreFire).ToString & ", "
                strSQL &= "DiallerMiscRestorePanelTamper = " & CheckData.CheckBoolean(bytPanelData(201) And &H10, drData("DiallerMiscRestorePanelTamper"), clsDB.ColumnEEPROM.DiallerMiscRestorePanelTamper).ToString & ", "
                strSQL &= "DiallerMiscRestoreExitTamper = " & CheckData.CheckBoolean(bytPanelData(201) And &H20, drData("DiallerMiscRestoreExitTamper"), clsDB.ColumnEEPROM.DiallerMiscRestoreExitTamper).ToString & ", "
                strSQL &= "DiallerMiscRestoreKpadTamper = " & CheckData.CheckBoolean(bytPanelData(201) And &H40, drData("DiallerMiscRestoreKpadTamper"), clsDB.ColumnEEPROM.DiallerMiscRestoreKpadTamper).ToString & ", "
                strSQL &= "DiallerMiscRestoreInstall = " & CheckData.CheckBoolean(bytPanelData(201) And &H80, drData("DiallerMiscRestoreInstall"), clsDB.ColumnEEPROM.DiallerMiscRestoreInstall).ToString & ", "

                ' Bytes 206 and 207 are whole-byte values. The last value comes from byte 567,
                ' just before the clock bytes.
                strSQL &= "DiallerTestCallInterval = " & CheckData.CheckByte(bytPanelData(206), drData("DiallerTestCallInterval"), clsDB.ColumnEEPROM.DiallerTestCallInterval).ToString & ", "
                strSQL &= "DiallerRequiredRings = " & CheckData.CheckByte(bytPanelData(207), drData("DiallerRequiredRings"), clsDB.ColumnEEPROM.DiallerRequiredRings).ToString & ", "
                strSQL &= "DiallerTimeBeforeNextTestCall = " & CheckData.CheckByte(bytPanelData(567), drData("DiallerTimeBeforeNextTestCall"), clsDB.ColumnEEPROM.DiallerTimeBeforeNextTestCall).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)

            Else
                flgWarning = True
            End If

            '------------------- tblD8_D16AccessControl -------------------------------
            strTable = "tblD8_D16AccessControl"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                ' The access control settings are held in one row per customer, so only the first
                ' row is used.
                drData = dtData.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                ' Byte 17 uses all eight bits for the reader options. Bit &H80 is the strobe
                ' enable, even though it is placed after the per-reader request-to-exit flags.
                strSQL &= "AccessUseReaderAddresses = " & CheckData.CheckBoolean(bytPanelData(17) And &H1, drData("AccessUseReaderAddresses"), clsDB.ColumnEEPROM.AccessUseReaderAddresses).ToString & ", "
                strSQL &= "AccessArmDoubleRead = " & CheckData.CheckBoolean(bytPanelData(17) And &H2, drData("AccessArmDoubleRead"), clsDB.ColumnEEPROM.AccessArmDoubleRead).ToString & ", "
                strSQL &= "AccessArmSingleReadPushbutton = " & CheckData.CheckBoolean(bytPanelData(17) And &H4, drData("AccessArmSingleReadPushbutton"), clsDB.ColumnEEPROM.AccessArmSingleReadPushbutton).ToString & ", "
                strSQL &= "AccessDisarm = " & CheckData.CheckBoolean(bytPanelData(17) And &H8, drData("AccessDisarm"), clsDB.ColumnEEPROM.AccessDisarm).ToString & ", "
                strSQL &= "AccessReader1RequestToExit = " & CheckData.CheckBoolean(bytPanelData(17) And &H10, drData("AccessReader1RequestToExit"), clsDB.ColumnEEPROM.AccessReader1RequestToExit).ToString & ", "
                strSQL &= "AccessReader2RequestToExit = " & CheckData.CheckBoolean(bytPanelData(17) And &H20, drData("AccessReader2RequestToExit"), clsDB.ColumnEEPROM.AccessReader2RequestToExit).ToString & ", "
                strSQL &= "AccessReader3RequestToExit = " & CheckData.CheckBoolean(bytPanelData(17) And &H40, drData("AccessReader3RequestToExit"), clsDB.ColumnEEPROM.AccessReader3RequestToExit).ToString & ", "

                strSQL &= "AccessReaderEnableStrobe = " & CheckData.CheckBoolean(bytPanelData(17) And &H80, drData("AccessReaderEnableStrobe"), clsDB.ColumnEEPROM.AccessReaderEnableStrobe).ToString & ", "
                ' In byte 18 only bits &H1, &H2 and &H10 are decoded.
                strSQL &= "AccessLatchOrZoneFollow = " & CheckData.CheckBoolean(bytPanelData(18) And &H1, drData("AccessLatchOrZoneFollow"), clsDB.ColumnEEPROM.AccessLatchOrZoneFollow).ToString & ", "
                strSQL &= "AccessDoorOutputExpanderZone = " & CheckData.CheckBoolean(bytPanelData(18) And &H2, drData("AccessDoorOutputExpanderZone"), clsDB.ColumnEEPROM.AccessDoorOutputExpanderZone).ToString & ", "
                strSQL &= "AccessDoorFlashKeypad = " & CheckData.CheckBoolean(bytPanelData(18) And &H10, drData("AccessDoorFlashKeypad"), clsDB.ColumnEEPROM.AccessDoorFlashKeypad).ToString & ", "

                ' Bytes 19, 20 and 21 give one byte per reader. In each byte the four low bits
                ' choose auxiliary outputs 1 to 4.
                strSQL &= "AccessReader1OutputAux1 = " & CheckData.CheckBoolean(bytPanelData(19) And &H1, drData("AccessReader1OutputAux1"), clsDB.ColumnEEPROM.AccessReader1OutputAux1).ToString & ", "
                strSQL &= "AccessReader1OutputAux2 = " & CheckData.CheckBoolean(bytPanelData(19) And &H2, drData("AccessReader1OutputAux2"), clsDB.ColumnEEPROM.AccessReader1OutputAux2).ToString & ", "
                strSQL &= "AccessReader1OutputAux3 = " & CheckData.CheckBoolean(bytPanelData(19) And &H4, drData("AccessReader1OutputAux3"), clsDB.ColumnEEPROM.AccessReader1OutputAux3).ToString & ", "
                strSQL &= "AccessReader1OutputAux4 = " & CheckData.CheckBoolean(bytPanelData(19) And &H8, drData("AccessReader1OutputAux4"), clsDB.ColumnEEPROM.AccessReader1OutputAux4).ToString & ", "
                strSQL &= "AccessReader2OutputAux1 = " & CheckData.CheckBoolean(bytPanelData(20) And &H1, drData("AccessReader2OutputAux1"), clsDB.ColumnEEPROM.AccessReader2OutputAux1).ToString & ", "
                strSQL &= "AccessReader2OutputAux2 = " & CheckData.CheckBoolean(bytPanelData(20) And &H2, drData("AccessReader2OutputAux2"), clsDB.ColumnEEPROM.AccessReader2OutputAux2).ToString & ", "
                strSQL &= "AccessReader2OutputAux3 = " & CheckData.CheckBoolean(bytPanelData(20) And &H4, drData("AccessReader2OutputAux3"), clsDB.ColumnEEPROM.AccessReader2OutputAux3).ToString & ", "
                strSQL &= "AccessReader2OutputAux4 = " & CheckData.CheckBoolean(bytPanelData(20) And &H8, drData("AccessReader2OutputAux4"), clsDB.ColumnEEPROM.AccessReader2OutputAux4).ToString & ", "
                strSQL &= "AccessReader3OutputAux1 = " & CheckData.CheckBoolean(bytPanelData(21) And &H1, drData("AccessReader3OutputAux1"), clsDB.ColumnEEPROM.AccessReader3OutputAux1).ToString & ", "
                strSQL &= "AccessReader3OutputAux2 = " & CheckData.CheckBoolean(bytPanelData(21) And &H2, drData("AccessReader3OutputAux2"), clsDB.ColumnEEPROM.AccessReader3OutputAux2).ToString & ", "
                strSQL &= "AccessReader3OutputAux3 = " & CheckData.CheckBoolean(bytPanelData(21) And &H4, drData("AccessReader3OutputAux3"), clsDB.ColumnEEPROM.AccessReader3OutputAux3).ToString & ", "
                strSQL &= "AccessReader3OutputAux4 = " & CheckData.CheckBoolean(bytPanelData(21) And &H8, drData("AccessReader3OutputAux4"), clsDB.ColumnEEPROM.AccessReader3OutputAux4).ToString & ", "
                ' Each reader's output timer is the byte right after its seven-byte user-enable
                ' bitmap: 226, 234 and 242.
                strSQL &= "AccessReader1OutputTimer = " & CheckData.CheckByte(bytPanelData(226), drData("AccessReader1OutputTimer"), clsDB.ColumnEEPROM.AccessReader1OutputTimer).ToString & ", "
                strSQL &= "AccessReader2OutputTimer = " & CheckData.CheckByte(bytPanelData(234), drData("AccessReader2OutputTimer"), clsDB.ColumnEEPROM.AccessReader2OutputTimer).ToString & ", "
                strSQL &= "AccessReader3OutputTimer = " & CheckData.CheckByte(bytPanelData(242), drData("AccessReader3OutputTimer"), clsDB.ColumnEEPROM.AccessReader3OutputTimer).ToString & ", "
                ' Door zones 9 to 16 come from byte 243 and door zones 1 to 8 from byte 244. This
                ' is the same high-byte-first order used by the zone bitmap pairs.
                strSQL &= "AccessDoorZone9 = " & CheckData.CheckBoolean(bytPanelData(243) And &H1, drData("AccessDoorZone9"), clsDB.ColumnEEPROM.AccessDoorZone9).ToString & ", "
                strSQL &= "AccessDoorZone10 = " & CheckData.CheckBoolean(bytPanelData(243) And &H2, drData("AccessDoorZone10"), clsDB.ColumnEEPROM.AccessDoorZone10).ToString & ", "
                strSQL &= "AccessDoorZone11 = " & CheckData.CheckBoolean(bytPanelData(243) And &H4, drData("AccessDoorZone11"), clsDB.ColumnEEPROM.AccessDoorZone11).ToString & ", "
                strSQL &= "AccessDoorZone12 = " & CheckData.CheckBoolean(bytPanelData(243) And &H8, drData("AccessDoorZone12"), clsDB.ColumnEEPROM.AccessDoorZone12).ToString & ", "
                strSQL &= "AccessDoorZone13 = " & CheckData.CheckBoolean(bytPanelData(243) And &H10, drData("AccessDoorZone13"), clsDB.ColumnEEPROM.AccessDoorZone13).ToString & ", "
                strSQL &= "AccessDoorZone14 = " & CheckData.CheckBoolean(bytPanelData(243) And &H20, drData("AccessDoorZone14"), clsDB.ColumnEEPROM.AccessDoorZone14).ToString & ", "
                strSQL &= "AccessDoorZone15 = " & CheckData.CheckBoolean(bytPanelData(243) And &H40, drData("AccessDoorZone15"), clsDB.ColumnEEPROM.AccessDoorZone15).ToString & ", "
                strSQL &= "AccessDoorZone16 = " & CheckData.CheckBoolean(bytPanelData(243) And &H80, drData("AccessDoorZone16"), clsDB.ColumnEEPROM.AccessDoorZone16).ToString & ", "
                strSQL &= "AccessDoorZone1 = " & CheckData.CheckBoolean(bytPanelData(244) And &H1, drData("AccessDoorZone1"), clsDB.ColumnEEPROM.AccessDoorZone1).ToString & ", "
                strSQL &= "AccessDoorZone2 = " & CheckData.CheckBoolean(bytPanelData(244) And &H2, drData("AccessDoorZone2"), clsDB.ColumnEEPROM.AccessDoorZone2).ToString & ", "
                strSQL &= "AccessDoorZone3 = " & CheckData.CheckBoolean(bytPanelData(244) And &H4, drData("AccessDoorZone3"), clsDB.ColumnEEPROM.AccessDoorZone3).ToString & ", "
                strSQL &= "AccessDoorZone4 = " & CheckData.CheckBoolean(bytPanelData(244) And &H8, drData("AccessDoorZone4"), clsDB.ColumnEEPROM.AccessDoorZone4).ToString & ", "
                strSQL &= "AccessDoorZone5 = " & CheckData.CheckBoolean(bytPanelData(244) And &H10, drData("AccessDoorZone5"), clsDB.ColumnEEPROM.AccessDoorZone5).ToString & ", "
                strSQL &= "AccessDoorZone6 = " & CheckData.CheckBoolean(bytPanelData(244) And &H20, drData("AccessDoorZone6"), clsDB.ColumnEEPROM.AccessDoorZone6).ToString & ", "
                strSQL &= "AccessDoorZone7 = " & CheckData.CheckBoolean(bytPanelData(244) And &H40, drData("AccessDoorZone7"), clsDB.ColumnEEPROM.AccessDoorZone7).ToString & ", "
                strSQL &= "AccessDoorZone8 = " & CheckData.CheckBoolean(bytPanelData(244) And &H80, drData("AccessDoorZone8"), clsDB.ColumnEEPROM.AccessDoorZone8).ToString & ", "
                ' Byte 245 is a whole-byte value and the last assignment of this block. The zone
                ' input-enable pair at 246/247 follows it.
                strSQL &= "AccessDoorLeftOpenTime = " & CheckData.CheckByte(bytPanelData(245), drData("AccessDoorLeftOpenTime"), clsDB.ColumnEEPROM.AccessDoorLeftOpenTime).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)

            Else
                flgWarning = True
            End If

            '------------------- tblD16CBus -------------------------------------
            'Only available to D16
            strTable = "tblD16CBus"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                ' The C-Bus settings are held in one row per customer, so only the first row is
                ' used.
                drData = dtData.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "

                ' intIndex is free for reuse because the user loop has ended. This loop adds the
                ' sixteen output-control columns before the fixed addresses that follow.
                For intIndex = 1 To 16
                    ' Each entry is a 6-byte slot starting at 467, decoded to 11 BCD characters.
                    ' Entry 16 starts at 467 + 90 = 557 and ends at 562, just before byte 563.
                    strCode = DataConversion.getBCDString(bytPanelData, 467 + (intIndex - 1) * 6, 11)
                    ' A value whose first two characters parse to 0 is stored as an empty string.
                    ' A string shorter than two characters is kept unchanged. If those two
                    ' characters are not numeric, CInt throws, and the method ends in the Catch
                    ' without running any update.
                    If strCode.Length > 1 AndAlso CInt(strCode.Substring(0, 2)) = 0 Then strCode = ""
                    ' The column name and the ColumnEEPROM identifier are both built from the loop
                    ' number. Entry n uses column CBusOutputControln and identifier
                    ' CBusOutputControl1 + n - 1.
                    strSQL &= "CBusOutputControl" & intIndex.ToString & " = '" & CheckData.CheckString(strCode, drData("CBusOutputControl" & intIndex.ToString), clsDB.ColumnEEPROM.CBusOutputControl1 + intIndex - 1) & "', "
                Next

                ' Bytes 563 to 566 are whole-byte group and application addresses, taken in that
                ' order.
                strSQL &= "CBusARMApplicationAddress = " & CheckData.CheckByte(bytPanelData(563), drData("CBusARMApplicationAddress"), clsDB.ColumnEEPROM.CBusARMApplicationAddress).ToString & ", "
                strSQL &= "CBusARMArea1GroupAddress = " & CheckData.CheckByte(bytPanelData(564), drData("CBusARMArea1GroupAddress"), clsDB.ColumnEEPROM.CBusARMArea1GroupAddress).ToString & ", "
                strSQL &= "CBusARMArea2GroupAddress = " & CheckData.CheckByte(bytPanelData(565), drData("CBusARMArea2GroupAddress"), clsDB.ColumnEEPROM.CBusARMArea2GroupAddress).ToString & ", "
                strSQL &= "CBusARMAreas1_2GroupAddress = " & CheckData.CheckByte(bytPanelData(566), drData("CBusARMAreas1_2GroupAddress"), clsDB.ColumnEEPROM.CBusARMAreas1_2GroupAddress).ToString & ", "
                ' The enable flag is bit &H1 of byte 26, placed last so that it closes the SET
                ' list.
                strSQL &= "CBusEnable = " & CheckData.CheckBoolean(bytPanelData(26) And &H1, drData("CBusEnable"), clsDB.ColumnEEPROM.CBusEnable).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)

            Else
                flgWarning = True
            End If

            '------------------- tblD8_D16RealTimeClock --------------------------------
            strTable = "tblD8_D16RealTimeClock"

            strSQL = "SELECT * from " & strTable & " WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(dtData, strSQL) Then
                ' The clock values are held in one row per customer, so only the first row is
                ' used.
                drData = dtData.Rows(0)

                strSQL = "UPDATE " & strTable & " SET "
                ' Bytes 568 to 571 are single bytes, passed unchanged through CheckByte.
                strSQL &= "RTCMinute = " & CheckData.CheckByte(bytPanelData(568), drData("RTCMinute"), clsDB.ColumnEEPROM.RTCMinute).ToString & ", "
                strSQL &= "RTCHour = " & CheckData.CheckByte(bytPanelData(569), drData("RTCHour"), clsDB.ColumnEEPROM.RTCHour).ToString & ", "
                strSQL &= "RTCDay = " & CheckData.CheckByte(bytPanelData(570), drData("RTCDay"), clsDB.ColumnEEPROM.RTCDay).ToString & ", "
                strSQL &= "RTCMonth = " & CheckData.CheckByte(bytPanelData(571), drData("RTCMonth"), clsDB.ColumnEEPROM.RTCMonth).ToString & ", "
                ' The panel stores the year as an offset from 2000, so the value passed on ranges
                ' from 2000 to 2255. Because this needs more than a byte, it goes through
                ' CheckInteger.
                strSQL &= "RTCYear = " & CheckData.CheckInteger(bytPanelData(572) + 2000, drData("RTCYear"), clsDB.ColumnEEPROM.RTCYear).ToString

                strSQL &= " WHERE CustomerID = " & strCustomerID
                lstSQL.Add(strSQL)

            Else
                flgWarning = True
            End If

            ' All queued statements are passed in one call, in the order they were added. A False
            ' result is reported through the same warning flag as a failed SELECT.
            If Not clsDatabase.ExecuteSQLUpdateStatement(lstSQL) Then flgWarning = True

            ' The message does not say which step failed. A failed SELECT and a failed batch
            ' update look the same to the user.
            If flgWarning Then MsgBox("Update database failed.", MsgBoxStyle.Critical, "Update")

        Catch ex As Exception
            ' Exceptions are reported with their own message instead of the update warning.
            ' Because the batch call is inside the Try, none of the queued updates run.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

End Class
