' Builds the byte image of a panel's program settings for one customer by reading four tables in
' turn (general alarm options, users, zones and dialler) and packing their values into fixed
' offsets of one array. Boolean columns become single bits OR-ed into flag bytes. Per-user and
' per-zone flags set bit (number - 1) mod 8 in a byte chosen by that number, while numeric
' columns, codes and phone numbers are copied or placed at their own offsets. Each section must
' return data, otherwise the function returns Nothing, and any exception while reading or
' converting shows a message box and also returns Nothing. Option Strict Off lets the Object
' values from each row be used directly as Boolean and Byte, with the conversions checked at run
' time.
Option Strict Off
Option Explicit On

Partial Friend Class clsEco8x
    Implements ILorroTix

#Region "Database Operations"

#Region "Program Data Operations"

    ''' <summary>
    ''' Returns the filled array on success, so callers must treat Nothing as the single signal for
    ''' a failed query, a missing user or zone row, or a value that fails to convert.
    ''' </summary>
    Private Function EncodeProgramDataV14(ByVal CustomerProductDetails As clsCustomer) As Byte()
        'return null if any error occur, else return array of bytes containing program data
        'format array to be sent containing program data

        'data stored in tables as boolean = true or false
        'data stored on panel as bit 1 or 0
        'code here calculates and converts boolean to 1 or 0

        Dim SQLString As String
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim c As Integer
        Dim Value As Integer
        Dim b As Byte
        Dim sData As String
        Dim sID As String
        Dim ProgDataArray() As Byte

        sID = CustomerProductDetails.CustomerID.ToString

        ' ReDim with upper bound PanelDataSize gives PanelDataSize + 1 bytes, all zero; the zero
        ' start matters because the user and zone sections add bit values with += instead of OR.
        ReDim ProgDataArray(PanelDataSize)
        Try

            'Alarm
            SQLString = "SELECT * from tblEco8 WHERE CustomerID = " & sID
            ' Only the first row of the result is used for the alarm options; a False from
            ' FillDataTable stops encoding at once.
            If clsDatabase.FillDataTable(dt, SQLString) Then 'check if data in dt
                dr = dt.Rows(0)
                b = 0
                ' b is reset before each byte, so bits that no column sets (for example &H2 and
                ' &H10 in byte 0) stay 0.
                If dr.Item("AlarmEntryBeeps") Then b = b Or &H1
                If dr.Item("AlarmKeyswitchArmDisarm") Then b = b Or &H4
                If dr.Item("AlarmTamperLockout") Then b = b Or &H8
                If dr.Item("AlarmAutoExclude") Then b = b Or &H20
                If dr.Item("AlarmDisableDisplay") Then b = b Or &H40
                ProgDataArray(0) = b
                b = 0
                If dr.Item("AlarmTamperReset") Then b = b Or &H1
                If dr.Item("AlarmTamperStrobe") Then b = b Or &H2
                If dr.Item("AlarmTamperSonalert") Then b = b Or &H4
                If dr.Item("AlarmTamperSiren") Then b = b Or &H8
                If dr.Item("AlarmPanicReset") Then b = b Or &H10
                If dr.Item("AlarmPanicStrobe") Then b = b Or &H20
                If dr.Item("AlarmPanicSonalert") Then b = b Or &H40
                If dr.Item("AlarmPanicSiren") Then b = b Or &H80
                ProgDataArray(1) = b
                b = 0
                If dr.Item("AlarmShortcutViewMemory") Then b = b Or &H1
                If dr.Item("AlarmShortcutZoneExclude") Then b = b Or &H2
                If dr.Item("AlarmShortcutMonitor") Then b = b Or &H4
                If dr.Item("AlarmSmokeOutputResetOnAux1") Then b = b Or &H8
                If dr.Item("AlarmShortcutArea1Arm") Then b = b Or &H10
                If dr.Item("AlarmShortcutArea2Arm") Then b = b Or &H20
                If dr.Item("AlarmSirenAutoExclude") Then b = b Or &H40
                If dr.Item("AlarmExitDelayFactor") Then b = b Or &H80
                ProgDataArray(2) = b
                b = 0
                If dr.Item("AlarmMonitorReset") Then b = b Or &H1
                If dr.Item("AlarmMonitorStrobe") Then b = b Or &H2
                If dr.Item("AlarmMonitorSonalert") Then b = b Or &H4
                If dr.Item("AlarmMonitorSiren") Then b = b Or &H8
                If dr.Item("AlarmDayReset") Then b = b Or &H10
                If dr.Item("AlarmDayStrobe") Then b = b Or &H20
                If dr.Item("AlarmDaySonalert") Then b = b Or &H40
                If dr.Item("AlarmDaySiren") Then b = b Or &H80
                ProgDataArray(3) = b
                b = 0
                If dr.Item("AlarmMonitor2Second") Then b = b Or &H1
                If dr.Item("AlarmDay2Second") Then b = b Or &H2
                If dr.Item("AlarmChime") Then b = b Or &H4
                If dr.Item("AlarmArmDisarmChirp") Then b = b Or &H8
                If dr.Item("Alarm50Hz") Then b = b Or &H10
                If dr.Item("AlarmDoubleKeyPanic") Then b = b Or &H20
                If dr.Item("AlarmShortcutFire") Then b = b Or &H40
                If dr.Item("AlarmShortcutMedical") Then b = b Or &H80
                ProgDataArray(4) = b
                b = 0
                If dr.Item("Alarm3k3Resistor") Then b = b Or &H2
                If dr.Item("AlarmQuietChirps") Then b = b Or &H80
                ProgDataArray(12) = b
                b = 0
                If dr.Item("AlarmPulseArea1Output") Then b = b Or &H1
                If dr.Item("AlarmPulseArea2Output") Then b = b Or &H2
                If dr.Item("AlarmQuietMonitorSiren") Then b = b Or &H4
                If dr.Item("AlarmRadioKeyMonitor") Then b = b Or &H10
                If dr.Item("AlarmDisableMainsFail") Then b = b Or &H20
                If dr.Item("AlarmMonitorArmChirps") Then b = b Or &H40
                If dr.Item("AlarmMonitorArm4Button") Then b = b Or &H80
                ProgDataArray(13) = b
                b = 0
                If dr.Item("Aux1SmokeDetectorOutput") Then b = b Or &H1
                If dr.Item("Aux1Area1Armed") Then b = b Or &H2
                If dr.Item("Aux1RadioAuxButtonToggle") Then b = b Or &H4
                If dr.Item("Aux1RadioAuxButtonPulse") Then b = b Or &H8
                ProgDataArray(14) = b
                b = 0
                If dr.Item("Aux2ZoneAlarm") Then b = b Or &H1
                If dr.Item("Aux2Area2Armed") Then b = b Or &H2
                If dr.Item("Aux2RadioPanicButtonToggle") Then b = b Or &H4
                If dr.Item("Aux2RadioPanicButtonPulse") Then b = b Or &H8
                If dr.Item("Aux2LineFail") Then b = b Or &H10
                If dr.Item("Aux2FailToCommunicate") Then b = b Or &H20
                ProgDataArray(15) = b
                ' Timing values are copied as whole bytes; a column value outside 0 to 255 fails
                ' the conversion and ends in the Catch.
                ProgDataArray(35) = dr.Item("AlarmEntryDelayTime")
                ProgDataArray(36) = dr.Item("AlarmExitDelay")
                ProgDataArray(37) = dr.Item("AlarmResetTime")
            Else
                Return Nothing
            End If
            'Users
            SQLString = "SELECT * from tblEco8Users WHERE CustomerID = " & sID
            If clsDatabase.FillDataTable(dt, SQLString) Then 'check if data in dt
                For c = 1 To 99
                    ' The loop visits users 1 to 15 and then jumps to 99: when c reaches 16 it is
                    ' set to 99, that user is processed, and Next moves c to 100, which ends the
                    ' loop.
                    If c > 15 Then
                        'process code only users
                        c = 99
                    End If
                    ' Select returns every row with that user number and only the first is used;
                    ' if none exists, indexing the empty array throws and the Catch returns
                    ' Nothing, so all sixteen users must be present.
                    dr = dt.Select("UserNumber = " & c.ToString)(0)
                    ' Value is the user's bit within its byte: user 1 gives 2^0 = 1 and user 10
                    ' gives 2^(9 And 7) = 2. The byte offset (c - 1) \ 8 puts users 1-8 in the
                    ' base byte and 9-15 in the next.
                    Value = 2 ^ ((c - 1) And 7)
                    If c <= 15 Then
                        ' Each user flag spans two bytes, for example radio keys in 33-34 and
                        ' areas in 70-71 and 72-73; adding Value acts like OR only because each
                        ' user sets its own distinct bit once.
                        If dr.Item("UserRadioKey") Then ProgDataArray(33 + (c - 1) \ 8) += Value
                        If dr.Item("UserArea1") Then ProgDataArray(70 + (c - 1) \ 8) += Value
                        If dr.Item("UserArea2") Then ProgDataArray(72 + (c - 1) \ 8) += Value
                        If dr.Item("UserArmOnly") Then ProgDataArray(235 + (c - 1) \ 8) += Value
                        If dr.Item("UserCodeOnlyArm") Then ProgDataArray(237 + (c - 1) \ 8) += Value
                        ' User codes are placed at a 3-byte stride from 188, so user 1 starts at
                        ' 188 and user 15 at 230.
                        PlaceUserCodeInMessage(ProgDataArray, 188 + (c - 1) * 3, dr.Item("UserCode"), 6)
                    Else
                        ' User 99 gets only its code, at offset 168; none of the per-user flag
                        ' bytes hold a bit for it.
                        PlaceUserCodeInMessage(ProgDataArray, 168, dr.Item("UserCode"), 6)
                    End If
                Next
            Else
                Return Nothing
            End If

            'Zones
            SQLString = "SELECT * from tblEco8Zones WHERE CustomerID = " & sID
            If clsDatabase.FillDataTable(dt, SQLString) Then 'check if data in dt
                For c = 1 To 8
                    dr = dt.Select("ZoneNumber = " & c.ToString)(0)
                    ' Zones 1-8 fit exactly one byte per flag, with zone c on bit c - 1. The
                    ' sensitivity value picks one of the bytes 39, 41 or 43, so zone 3 at level 2
                    ' adds 4 to byte 43.
                    Value = 2 ^ ((c - 1) And 7)
                    b = dr.Item("ZoneVibrationSensitivityValue") 'set byte to value at vibration level, ie 0 - 2
                    ProgDataArray(39 + b * 2) += Value 'set corresponding byte plus sensitivity level bit to value
                    If dr.Item("ZoneTwoTrigger") Then ProgDataArray(57) += Value
                    ' The entry delay type selects its byte the same way, 59 + type * 2, so type 0
                    ' is byte 59, type 1 byte 61 and type 2 byte 63.
                    b = dr.Item("ZoneEntryDelayType")
                    ProgDataArray(59 + b * 2) += Value
                    If dr.Item("ZoneLockout") Then ProgDataArray(65) += Value
                    If dr.Item("ZoneOperateArea1") Then ProgDataArray(67) += Value
                    If dr.Item("ZoneOperateArea2") Then ProgDataArray(69) += Value
                    If dr.Item("ZoneOperateMonitor") Then ProgDataArray(75) += Value
                    If dr.Item("ZoneOperate24Hours") Then ProgDataArray(77) += Value
                    If dr.Item("ZoneOperateDay") Then ProgDataArray(79) += Value
                    If dr.Item("ZoneOutputReset") Then ProgDataArray(81) += Value
                    If dr.Item("ZoneOutputStrobe") Then ProgDataArray(83) += Value
                    If dr.Item("ZoneOutputSonalert") Then ProgDataArray(85) += Value
                    If dr.Item("ZoneOutputSiren") Then ProgDataArray(87) += Value
                    If dr.Item("ZoneOutputAuxilary2") Then ProgDataArray(89) += Value
                    ' The zone report bytes 157, 161 and 165 sit next to the misc alarm and
                    ' restore bytes 158-159 and 162-163, which the dialler section writes later.
                    If dr.Item("ZoneReportAlarm") Then ProgDataArray(157) += Value
                    If dr.Item("ZoneReportRestore") Then ProgDataArray(161) += Value
                    If dr.Item("ZoneReportMultiple") Then ProgDataArray(165) += Value
                    ' ZoneType is converted explicitly, and only the value 2 sets the zone's bit
                    ' in byte 234.
                    If CByte(dr.Item("ZoneType")) = 2 Then ProgDataArray(234) += Value
                    ' Zone ID codes use a 2-byte stride from 172, so zone 1 starts at 172 and zone
                    ' 8 at 186, just ahead of the user codes at 188.
                    DataConversion.PlaceStringInMessage(ProgDataArray, 172 + (c - 1) * 2, dr.Item("ZoneIdCode"), 4)
                Next
            Else
                Return Nothing
            End If

            'Dialler
            SQLString = "SELECT * from tblEco8Dialler WHERE CustomerID = " & sID
            ' As with the alarm options, only the first returned row is used.
            If clsDatabase.FillDataTable(dt, SQLString) Then 'check if data in dt
                dr = dt.Rows(0)
                ' These three settings are stored as whole values rather than bits, so each must
                ' already fit in a byte or the conversion throws.
                ProgDataArray(5) = dr.Item("DiallerZoneRestoral") 'own value
                ProgDataArray(6) = dr.Item("DiallerDiallingMethod") 'own value
                ProgDataArray(7) = dr.Item("DiallerReportingFormat") 'own value
                b = 0
                If dr.Item("DiallerDialAlternativeNumber") Then b = b Or &H1
                If dr.Item("DiallerDialWithDialTone") Then b = b Or &H2
                If dr.Item("DiallerDial4Attempts") Then b = b Or &H8
                ProgDataArray(8) = b
                b = 0
                If dr.Item("DiallerReportArea1OpenClose") Then b = b Or &H1
                If dr.Item("DiallerReportArea2OpenClose") Then b = b Or &H2
                If dr.Item("DiallerReportForcedOpening") Then b = b Or &H10
                If dr.Item("DiallerReportManualExclude") Then b = b Or &H40
                If dr.Item("DiallerReportAutoExclude") Then b = b Or &H80
                ProgDataArray(9) = b
                b = 0
                If dr.Item("DiallerTestCallEnabled") Then b = b Or &H1
                If dr.Item("DiallerReportDelayedMainsFail") Then b = b Or &H2
                If dr.Item("DiallerListenIn") Then b = b Or &H4
                If dr.Item("DiallerEnableSwingerShutdown") Then b = b Or &H8
                If dr.Item("DiallerEnableLineFaultMonitor") Then b = b Or &H10
                If dr.Item("DiallerTestReportClock") Then b = b Or &H40
                ProgDataArray(10) = b
                b = 0
                If dr.Item("DiallerEnableRemoteUDload") Then b = b Or &H1
                If dr.Item("DiallerEnableRemoteEventReporting") Then b = b Or &H40
                If dr.Item("DiallerEnableRemoteCallBack") Then b = b Or &H80
                ProgDataArray(11) = b
                ' Each phone number is stored as a length byte followed by the number: primary at
                ' 90/91, secondary at 106/107 and call-back at 138/139. A string longer than 255
                ' characters would fail the length conversion.
                sData = dr.Item("DiallerPrimaryPhoneNo")
                ProgDataArray(90) = sData.Length
                DataConversion.PlacePhoneNoInMessage(ProgDataArray, 91, sData, 30)
                sData = dr.Item("DiallerSecondaryPhoneNo")
                ProgDataArray(106) = sData.Length
                DataConversion.PlacePhoneNoInMessage(ProgDataArray, 107, sData, 30)
                sData = dr.Item("DiallerCallBackPhoneNo")
                ProgDataArray(138) = sData.Length
                DataConversion.PlacePhoneNoInMessage(ProgDataArray, 139, sData, 30)
                ' The client account number goes in at offset 154 with a length argument of 4, the
                ' same as the zone ID codes.
                DataConversion.PlaceStringInMessage(ProgDataArray, 154, dr.Item("DiallerClientAccountNumber"), 4)

                b = 0
                If dr.Item("DiallerMiscAlarmRadioTamper") Then b = b Or &H1
                If dr.Item("DiallerMiscAlarmRadioPanic") Then b = b Or &H2
                If dr.Item("DiallerMiscAlarmRadioBattery") Then b = b Or &H4
                If dr.Item("DiallerMiscAlarmSupervisionFail") Then b = b Or &H8
                If dr.Item("DiallerMiscAlarmPanelBattery") Then b = b Or &H10
                If dr.Item("DiallerMiscAlarmMainsFail") Then b = b Or &H20
                ProgDataArray(158) = b
                b = 0
                If dr.Item("DiallerMiscAlarmDuress") Then b = b Or &H1
                If dr.Item("DiallerMiscAlarmMedical") Then b = b Or &H2
                If dr.Item("DiallerMiscAlarmPanic") Then b = b Or &H4
                If dr.Item("DiallerMiscAlarmFire") Then b = b Or &H8
                If dr.Item("DiallerMiscAlarmPanelTamper") Then b = b Or &H10
                If dr.Item("DiallerMiscAlarmExternalTamper") Then b = b Or &H20
                If dr.Item("DiallerMiscAlarmKpadTamper") Then b = b Or &H40
                If dr.Item("DiallerMiscAlarmInstall") Then b = b Or &H80
                ProgDataArray(159) = b
                b = 0
                If dr.Item("DiallerMiscRestoreRadioTamper") Then b = b Or &H1
                If dr.Item("DiallerMiscRestoreRadioPanic") Then b = b Or &H2
                If dr.Item("DiallerMiscRestoreRadioBattery") Then b = b Or &H4
                If dr.Item("DiallerMiscRestoreSupervisionFail") Then b = b Or &H8
                If dr.Item("DiallerMiscRestorePanelBattery") Then b = b Or &H10
                If dr.Item("DiallerMiscRestoreMainsFail") Then b = b Or &H20
                ProgDataArray(162) = b
                b = 0
                If dr.Item("DiallerMiscRestoreDuress") Then b = b Or &H1
                If dr.Item("DiallerMiscRestoreMedical") Then b = b Or &H2
                If dr.Item("DiallerMiscRestorePanic") Then b = b Or &H4
                If dr.Item("DiallerMiscRestoreFire") Then b = b Or &H8
                If dr.Item("DiallerMiscRestorePanelTamper") Then b = b Or &H10
                If dr.Item("DiallerMiscRestoreExternalTamper") Then b = b Or &H20
                If dr.Item("DiallerMiscRestoreKpadTamper") Then b = b Or &H40
                If dr.Item("DiallerMiscRestoreInstall") Then b = b Or &H80
                ProgDataArray(163) = b

                ' Test-call interval, ring count and time before the next test call are raw byte
                ' values; byte 240 lies just past the user flag bytes 235-238.
                ProgDataArray(166) = dr.Item("DiallerTestCallInterval")
                ProgDataArray(167) = dr.Item("DiallerRequiredRings")
                ProgDataArray(240) = dr.Item("DiallerTimeBeforeNextTestCall")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Any failure in the sections, including a missing user or zone row or a value that
            ' cannot convert, is shown to the user here and then gives the same Nothing result as
            ' a failed query.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try
        ' Reached only when all four sections have filled their part of the array.
        Return ProgDataArray
    End Function

#End Region

#End Region


End Class
