' Builds the programming image for a customer's panel by reading four database tables keyed on the
' customer ID and packing their columns into fixed byte offsets of one array. The stages run in a
' fixed order: general alarm row, user rows, zone rows, then the dialler row. Each stage reads
' into the same DataTable and adds its own bytes to the shared array. A query that does not fill,
' or any exception along the way, makes the function return Nothing, so the caller receives either
' the array after all four stages or nothing at all.
Partial Friend Class clsEco8x
    Implements ILorroTix

    ''' <summary>
    ''' Encode customer program details for panel in ZENRITRO EPF format Version 0.15
    ''' </summary>
    ''' <returns>ZENRITRO EPF datastream or nothing if error</returns>
    Private Function EncodeProgramDataV15(CustomerProductDetails As clsCustomer) As Byte()
        ' dt is refilled by each of the four queries in turn, and dr is repointed at whichever row
        ' the current stage reads.
        Dim dt As New DataTable, dr As DataRow
        Dim sql As String, UserBit As Integer
        ' Val is reused both as the bitmask being assembled for a flag byte and, in the zone
        ' stage, as the selector value that picks which bitmap byte a zone's bit goes into.
        Dim Val As Byte, Temp As String
        Dim Data() As Byte

        Dim CustomerID As String = CustomerProductDetails.CustomerID.ToString
        ' ReDim with an upper bound gives PanelDataSize + 1 bytes, all zero; that zero start
        ' matters because the user and zone stages add bits into bytes instead of assigning whole
        ' values.
        ReDim Data(PanelDataSize)

        Try
            sql = "SELECT * from tblEco8 WHERE CustomerID = " & CustomerID
            ' Only the first returned row is used; if the fill fails the function returns Nothing
            ' before any other table is read.
            If clsDatabase.FillDataTable(dt, sql) Then
                dr = dt.Rows(0)

                ' ENCODE Alarm configuration ==============================================
                Val = 0
                ' Each flag byte starts at zero and gains one bit per true column, so a false
                ' column leaves its bit clear; in this byte bits 1, 4 and 7 are never set.
                ' Example: entry beeps and tamper lockout both true give &H1 Or &H8 = &H09.
                If dr("AlarmEntryBeeps") Then Val = Val Or &H1
                If dr("AlarmKeyswitchArmDisarm") Then Val = Val Or &H4
                If dr("AlarmTamperLockout") Then Val = Val Or &H8
                If dr("AlarmAutoExclude") Then Val = Val Or &H20
                If dr("AlarmDisableDisplay") Then Val = Val Or &H40
                Data(0) = Val
                '
                Val = 0
                If dr("AlarmTamperReset") Then Val = Val Or &H1
                If dr("AlarmTamperStrobe") Then Val = Val Or &H2
                If dr("AlarmTamperSonalert") Then Val = Val Or &H4
                If dr("AlarmTamperSiren") Then Val = Val Or &H8
                If dr("AlarmPanicReset") Then Val = Val Or &H10
                If dr("AlarmPanicStrobe") Then Val = Val Or &H20
                If dr("AlarmPanicSonalert") Then Val = Val Or &H40
                If dr("AlarmPanicSiren") Then Val = Val Or &H80
                Data(1) = Val
                '
                Val = 0
                If dr("AlarmShortcutViewMemory") Then Val = Val Or &H1
                If dr("AlarmShortcutZoneExclude") Then Val = Val Or &H2
                If dr("AlarmShortcutMonitor") Then Val = Val Or &H4
                If dr("AlarmSmokeOutputResetOnAux1") Then Val = Val Or &H8
                If dr("AlarmShortcutArea1Arm") Then Val = Val Or &H10
                If dr("AlarmShortcutArea2Arm") Then Val = Val Or &H20
                If dr("AlarmSirenAutoExclude") Then Val = Val Or &H40
                If dr("AlarmExitDelayFactor") Then Val = Val Or &H80
                Data(2) = Val
                '
                Val = 0
                If dr("AlarmMonitorReset") Then Val = Val Or &H1
                If dr("AlarmMonitorStrobe") Then Val = Val Or &H2
                If dr("AlarmMonitorSonalert") Then Val = Val Or &H4
                If dr("AlarmMonitorSiren") Then Val = Val Or &H8
                If dr("AlarmDayReset") Then Val = Val Or &H10
                If dr("AlarmDayStrobe") Then Val = Val Or &H20
                If dr("AlarmDaySonalert") Then Val = Val Or &H40
                If dr("AlarmDaySiren") Then Val = Val Or &H80
                Data(3) = Val
                '
                Val = 0
                If dr("AlarmMonitor2Second") Then Val = Val Or &H1
                If dr("AlarmDay2Second") Then Val = Val Or &H2
                If dr("AlarmChime") Then Val = Val Or &H4
                If dr("AlarmArmDisarmChirp") Then Val = Val Or &H8
                If dr("Alarm50Hz") Then Val = Val Or &H10
                If dr("AlarmDoubleKeyPanic") Then Val = Val Or &H20
                If dr("AlarmShortcutFire") Then Val = Val Or &H40
                If dr("AlarmShortcutMedical") Then Val = Val Or &H80
                Data(4) = Val
                '
                Val = 0
                ' Only bits 1 and 7 of byte 12 are driven by this code; the other six always stay
                ' zero.
                If dr("Alarm3k3Resistor") Then Val = Val Or &H2
                If dr("AlarmQuietChirps") Then Val = Val Or &H80
                Data(12) = Val
                '
                Val = 0
                If dr("AlarmPulseArea1Output") Then Val = Val Or &H1
                If dr("AlarmPulseArea2Output") Then Val = Val Or &H2
                If dr("AlarmQuietMonitorSiren") Then Val = Val Or &H4
                If dr("AlarmRadioKeyMonitor") Then Val = Val Or &H10
                If dr("AlarmDisableMainsFail") Then Val = Val Or &H20
                If dr("AlarmMonitorArmChirps") Then Val = Val Or &H40
                If dr("AlarmMonitorArm4Button") Then Val = Val Or &H80
                Data(13) = Val
                '
                Val = 0
                If dr("Aux1SmokeDetectorOutput") Then Val = Val Or &H1
                If dr("Aux1Area1Armed") Then Val = Val Or &H2
                If dr("Aux1RadioAuxButtonToggle") Then Val = Val Or &H4
                If dr("Aux1RadioAuxButtonPulse") Then Val = Val Or &H8
                Data(14) = Val
                '
                Val = 0
                If dr("Aux2ZoneAlarm") Then Val = Val Or &H1
                If dr("Aux2Area2Armed") Then Val = Val Or &H2
                If dr("Aux2RadioPanicButtonToggle") Then Val = Val Or &H4
                If dr("Aux2RadioPanicButtonPulse") Then Val = Val Or &H8
                If dr("Aux2LineFail") Then Val = Val Or &H10
                If dr("Aux2FailToCommunicate") Then Val = Val Or &H20
                Data(15) = Val
                '
                Data(36) = dr("AlarmEntryDelayTime")
                Data(37) = dr("AlarmExitDelay")
                Data(38) = dr("AlarmResetTime")
                Data(172) = dr("AlarmEOLResistor")

            Else
                Return Nothing
            End If

            ' ENCODE User table ===========================================================
            sql = "SELECT * from tblEco8Users WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, sql) Then
                ' The loop visits users 1 to 15 and then user 99: when UserNo reaches 16 it is
                ' forced to 99, that row is encoded, and Next steps past the upper bound so the
                ' loop ends after 16 passes.
                For UserNo As Integer = 1 To 99
                    If UserNo > 15 Then UserNo = 99
                    'Get associated data
                    Dim SelectString As String = "UserNumber = " & UserNo.ToString
                    ' Select returns an empty array when no row matches, so indexing (0) throws
                    ' and the whole encode ends through the Catch with Nothing; every user 1 to 15
                    ' and user 99 must therefore exist.
                    dr = dt.Select(SelectString)(0)
                    ' (UserNo - 1) And 7 picks the bit within an eight-user byte, and (UserNo - 1)
                    ' \ 8 below picks the byte. Example: user 10 gives 9 And 7 = 1, bit value 2,
                    ' in byte 33 + 9 \ 8 = 34; users 1 to 8 share the first byte of each pair and
                    ' users 9 to 15 the second.
                    UserBit = CInt(2 ^ ((UserNo - 1) And 7))    ' rather convoluted way to cause user 1 to be bit 0 (jump over 'don't care bits)
                    If UserNo <= 15 Then
                        ' Set radio key, area1, area2, codeonly, to make a user 'selectable' via a radio key button.
                        If dr("UserRadioKey") Then Data(33 + (UserNo - 1) \ 8) = Data(33 + (UserNo - 1) \ 8) + CByte(UserBit)
                        ' Adding the bit behaves like Or here because each user number is visited
                        ' once and owns a distinct bit in a byte that started at zero, so no sum
                        ' can carry into another bit or exceed 255.
                        If dr("UserArea1") Then Data(71 + (UserNo - 1) \ 8) = Data(71 + (UserNo - 1) \ 8) + CByte(UserBit)
                        If dr("UserArea2") Then Data(73 + (UserNo - 1) \ 8) = Data(73 + (UserNo - 1) \ 8) + CByte(UserBit)
                        '
                        If dr("UserArmOnly") Then Data(238 + (UserNo - 1) \ 8) = Data(238 + (UserNo - 1) \ 8) + CByte(UserBit)
                        If dr("UserCodeOnlyArm") Then Data(240 + (UserNo - 1) \ 8) = Data(240 + (UserNo - 1) \ 8) + CByte(UserBit)
                        ' User codes go in three-byte slots starting at 191, so user 1 starts at
                        ' 191 and user 15 at 191 + 14 * 3 = 233.
                        PlaceUserCodeInMessage(Data, 191 + (UserNo - 1) * 3, dr("UserCode"), 6)
                    Else
                        ' User 99 sets no flag bits; only its code is written, at offset 169.
                        PlaceUserCodeInMessage(Data, 169, dr("UserCode"), 6)
                    End If
                Next
            Else
                Return Nothing
            End If

            ' ENCODE Zone table ===========================================================
            sql = "SELECT * from tblEco8Zones WHERE CustomerID = " & CustomerID
            If clsDatabase.FillDataTable(dt, sql) Then
                ' Zones 1 to 8 map one-to-one onto bits 0 to 7 of a single byte per attribute, so
                ' each zone bitmap below needs just one byte.
                For ZoneNo As Integer = 1 To 8
                    'Get associated data
                    Dim SelectString As String = "ZoneNumber = " & ZoneNo.ToString
                    ' As with users, a missing zone row makes the index throw and the function
                    ' return Nothing through the Catch.
                    dr = dt.Select(SelectString)(0)
                    '
                    UserBit = CInt(2 ^ ((ZoneNo - 1) And 7))
                    ' The sensitivity value selects which bitmap byte receives the zone's bit,
                    ' stepping by two from 40: value 0 lands in byte 40, 1 in 42, 2 in 44.
                    Val = CByte(dr("ZoneVibrationSensitivityValue"))
                    Data(40 + (Val * 2)) = Data(40 + (Val * 2)) + CByte(UserBit)
                    If dr("ZoneTwoTrigger") Then Data(58) = Data(58) + CByte(UserBit)
                    ' Entry delay type selects its byte the same way starting from 60: type 0
                    ' gives byte 60, type 1 gives 62.
                    Val = CByte(dr("ZoneEntryDelayType"))
                    Data(60 + (Val * 2)) = Data(60 + (Val * 2)) + CByte(UserBit)
                    If dr("ZoneLockout") Then Data(66) = Data(66) + CByte(UserBit)
                    If dr("ZoneOperateArea1") Then Data(68) = Data(68) + CByte(UserBit)
                    If dr("ZoneOperateArea2") Then Data(70) = Data(70) + CByte(UserBit)
                    If dr("ZoneOperateMonitor") Then Data(76) = Data(76) + CByte(UserBit)
                    If dr("ZoneOperate24Hours") Then Data(78) = Data(78) + CByte(UserBit)
                    If dr("ZoneOperateDay") Then Data(80) = Data(80) + CByte(UserBit)
                    If dr("ZoneOutputReset") Then Data(82) = Data(82) + CByte(UserBit)
                    If dr("ZoneOutputStrobe") Then Data(84) = Data(84) + CByte(UserBit)
                    If dr("ZoneOutputSonalert") Then Data(86) = Data(86) + CByte(UserBit)
                    If dr("ZoneOutputSiren") Then Data(88) = Data(88) + CByte(UserBit)
                    If dr("ZoneOutputAuxilary2") Then Data(90) = Data(90) + CByte(UserBit)
                    If dr("ZoneReportAlarm") Then Data(158) = Data(158) + CByte(UserBit)
                    If dr("ZoneReportRestore") Then Data(162) = Data(162) + CByte(UserBit)
                    If dr("ZoneReportMultiple") Then Data(166) = Data(166) + CByte(UserBit)

                    ' Only a ZoneType of exactly 2 marks the zone in byte 237; any other type
                    ' leaves that bit clear.
                    If CByte(dr("ZoneType")) = 2 Then Data(237) = Data(237) + CByte(UserBit)

                    ' next part copies the two bytes [ZoneIDcode] from the db into the two bytes of each zone ID code in EPF data
                    PlaceStringInMessage(Data, 175 + ((ZoneNo - 1) * 2), dr("ZoneIdCode"), 4)

                Next
            Else
                Return Nothing
            End If

            ' ENCODE Dialler table ========================================================
            sql = "SELECT * from tblEco8Dialler WHERE CustomerID = " & CustomerID
            ' The dialler row is the last stage; a failed fill here still discards every byte
            ' already built by the earlier stages.
            If clsDatabase.FillDataTable(dt, sql) Then
                dr = dt.Rows(0)
                ' Zone restoral, dialling method and reporting format are copied as raw byte
                ' values, so each column must already hold a number from 0 to 255.
                Data(5) = dr("DiallerZoneRestoral")
                Data(6) = dr("DiallerDiallingMethod")
                Data(7) = dr("DiallerReportingFormat")
                '
                Val = 0
                If dr("DiallerDialAlternativeNumber") Then Val = Val Or &H1
                If dr("DiallerDialWithDialTone") Then Val = Val Or &H2
                If dr("DiallerDial4Attempts") Then Val = Val Or &H8
                Data(8) = Val
                '
                Val = 0
                If dr("DiallerReportArea1OpenClose") Then Val = Val Or &H1
                If dr("DiallerReportArea2OpenClose") Then Val = Val Or &H2
                If dr("DiallerReportForcedOpening") Then Val = Val Or &H10
                If dr("DiallerReportManualExclude") Then Val = Val Or &H40
                If dr("DiallerReportAutoExclude") Then Val = Val Or &H80
                Data(9) = Val
                '
                Val = 0
                If dr("DiallerTestCallEnabled") Then Val = Val Or &H1
                If dr("DiallerReportDelayedMainsFail") Then Val = Val Or &H2
                If dr("DiallerListenIn") Then Val = Val Or &H4
                If dr("DiallerEnableSwingerShutdown") Then Val = Val Or &H8
                If dr("DiallerEnableLineFaultMonitor") Then Val = Val Or &H10
                If dr("DiallerTestReportClock") Then Val = Val Or &H40
                Data(10) = Val
                '
                Val = 0
                If dr("DiallerEnableRemoteUDload") Then Val = Val Or &H1
                If dr("DiallerEnableRemoteEventReporting") Then Val = Val Or &H40
                If dr("DiallerEnableRemoteCallBack") Then Val = Val Or &H80
                Data(11) = Val
                '
                Temp = dr("DiallerPrimaryPhoneNo")
                ' Each phone number is stored as a length byte followed by the number itself at
                ' the next offset; the length is the character count of the column string as read.
                Data(91) = CByte(Temp.Length)
                PlacePhoneNoInMessage(Data, 92, Temp, 30)
                Temp = dr("DiallerSecondaryPhoneNo")
                Data(107) = CByte(Temp.Length)
                PlacePhoneNoInMessage(Data, 108, Temp, 30)
                Temp = dr("DiallerCallBackPhoneNo")
                Data(139) = CByte(Temp.Length)
                PlacePhoneNoInMessage(Data, 140, Temp, 30)
                '
                PlaceStringInMessage(Data, 155, dr("DiallerClientAccountNumber"), 4)
                ' The miscellaneous alarm and restore bytes at 159, 160, 163 and 164 sit
                ' interleaved with the zone report bitmaps at 158, 162 and 166 written in the zone
                ' stage.
                Val = 0
                If dr("DiallerMiscAlarmRadioTamper") Then Val = Val Or &H1
                If dr("DiallerMiscAlarmRadioPanic") Then Val = Val Or &H2
                If dr("DiallerMiscAlarmRadioBattery") Then Val = Val Or &H4
                If dr("DiallerMiscAlarmSupervisionFail") Then Val = Val Or &H8
                If dr("DiallerMiscAlarmPanelBattery") Then Val = Val Or &H10
                If dr("DiallerMiscAlarmMainsFail") Then Val = Val Or &H20
                Data(159) = Val
                '
                Val = 0
                If dr("DiallerMiscAlarmDuress") Then Val = Val Or &H1
                If dr("DiallerMiscAlarmMedical") Then Val = Val Or &H2
                If dr("DiallerMiscAlarmPanic") Then Val = Val Or &H4
                If dr("DiallerMiscAlarmFire") Then Val = Val Or &H8
                If dr("DiallerMiscAlarmPanelTamper") Then Val = Val Or &H10
                If dr("DiallerMiscAlarmExternalTamper") Then Val = Val Or &H20
                If dr("DiallerMiscAlarmKpadTamper") Then Val = Val Or &H40
                If dr("DiallerMiscAlarmInstall") Then Val = Val Or &H80
                Data(160) = Val
                '
                Val = 0
                If dr("DiallerMiscRestoreRadioTamper") Then Val = Val Or &H1
                If dr("DiallerMiscRestoreRadioPanic") Then Val = Val Or &H2
                If dr("DiallerMiscRestoreRadioBattery") Then Val = Val Or &H4
                If dr("DiallerMiscRestoreSupervisionFail") Then Val = Val Or &H8
                If dr("DiallerMiscRestorePanelBattery") Then Val = Val Or &H10
                If dr("DiallerMiscRestoreMainsFail") Then Val = Val Or &H20
                Data(163) = Val
                '
                Val = 0
                If dr("DiallerMiscRestoreDuress") Then Val = Val Or &H1
                If dr("DiallerMiscRestoreMedical") Then Val = Val Or &H2
                If dr("DiallerMiscRestorePanic") Then Val = Val Or &H4
                If dr("DiallerMiscRestoreFire") Then Val = Val Or &H8
                If dr("DiallerMiscRestorePanelTamper") Then Val = Val Or &H10
                If dr("DiallerMiscRestoreExternalTamper") Then Val = Val Or &H20
                If dr("DiallerMiscRestoreKpadTamper") Then Val = Val Or &H40
                If dr("DiallerMiscRestoreInstall") Then Val = Val Or &H80
                Data(164) = Val
                '
                Data(167) = dr("DiallerTestCallInterval")
                Data(168) = dr("DiallerRequiredRings")
                ' Byte 243 is the highest offset this function writes, so PanelDataSize must be at
                ' least 243 or the assignment throws and the encode returns Nothing.
                Data(243) = dr("DiallerTimeBeforeNextTestCall")
            Else
                Return Nothing
            End If

        Catch ex As Exception
            ' Every exception, including a missing row, a null or non-convertible column, or an
            ' out-of-range byte value, is shown in a message box and then reported to the caller
            ' as Nothing, the same result as a query that did not fill.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try
        ' Reached only when all four stages have filled their tables and written their bytes.
        Return Data
    End Function

End Class
