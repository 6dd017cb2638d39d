' Builds a customer's fixed 440-byte configuration image from six per-customer tables: general
' alarm options, auxiliary outputs, users, zones, dialler and access control. Boolean columns are
' packed into bit flags, and numeric and string columns go to fixed offsets. The sections run in
' that order, and each returns Nothing at once if its FillDataTable call returns False; any
' exception is shown in a message box and also yields Nothing. Bytes that are never assigned stay
' zero, and the per-user and per-zone bitmaps rely on that because they add bits with += instead
' of Or-ing them. Two options are gated on Globals.cCustomer.Version rather than on the argument,
' and the product model decides the zone count and a few bytes.
Partial Friend Class clsD8_D16
    Implements ILorroTix

    ''' <summary>
    ''' Returns the filled 440-byte array, or Nothing when any table fill returns False or any step
    ''' throws; only the exception path tells the user anything. CustomerProductDetails supplies the
    ''' CustomerID used in every query. Its ProductModel decides whether 8 or 16 zones are encoded,
    ''' whether zones 9-16 get placeholder IDs, and whether the second door-zone byte is filled.
    ''' </summary>
    Private Function EncodeProgramDataV5(CustomerProductDetails As TalleLix.clsCustomer) As Byte()

        ' Rows is reused by every section: it is either the first row of a one-row result or the
        ' row that DataTable.Select picks for one user or zone.
        Dim Rows As DataRow
        ' The same DataTable instance is passed to all six FillDataTable calls in turn. The Select
        ' calls in the user and zone loops read whatever rows this instance holds after the
        ' matching fill.
        Dim datTable As New DataTable
        Dim strSQL As String
        ' i is the loop counter for users and then zones. c is the single-bit mask in the user
        ' loop and then the zone count (8 or 16) in the zone loop, so it is reassigned before each
        ' use.
        Dim i, c As Integer
        ' bMessageType is the scratch byte for every flag group and is reset to 0 before each one.
        ' In the zone loop it holds a one-bit mask instead.
        Dim bMessageType As Byte
        Dim strPhoneNumber As String
        Dim strCustomerID As String
        ' An upper bound of 439 gives 440 bytes, all zero at creation. Offsets not assigned below,
        ' for example &H1A to &H20, &H1A6 and &H1AE, stay zero. The bitmap sections depend on this
        ' zero start because they set bits with +=.
        Dim sMessage(439) As Byte

        ' The ID is concatenated into each of the six queries, so every section reads rows for the
        ' same customer.
        strCustomerID = CustomerProductDetails.CustomerID.ToString
        Try
            strSQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID
            ' If the fill returns False, the method returns Nothing immediately; later sections
            ' never run and no partly built array is handed back.
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                ' Only the first row is used. An empty result makes Rows(0) throw
                ' IndexOutOfRangeException, which goes to the Catch and ends in Nothing after the
                ' message box.
                Rows = datTable.Rows(0)
                ' Now select Flags
                bMessageType = 0
                ' Each boolean column sets one bit with Or, lowest bit first. For example,
                ' AlarmEntryBeeps and AlarmTamperLockout true with the rest false gives &H01 Or
                ' &H08 = &H09 in byte 0. A DBNull in any column makes CBool throw, which ends the
                ' method through the Catch.
                If CBool(Rows.Item("AlarmEntryBeeps")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmKeyswitchMonitorDisarm")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmKeyswitchArmDisarm")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmTamperLockout")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmDuressReset")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmAutoExclude")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmDisableDisplay")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AlarmSetExitWait")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                ' Bytes 0 to 4 hold the first five general flag groups in order. Bytes 5 to &HB
                ' are dialler bytes written later, which is why the next general group jumps to
                ' &HC.
                sMessage(&H0) = bMessageType
                ' Really do not understand why the following code is
                ' so scattered about the place, looks like they could
                ' have made as sensible.
                bMessageType = 0
                ' In byte 1 the tamper columns fill bits 0-3 in the order Reset, Strobe, Sonalert,
                ' Siren, and the panic columns repeat that order in bits 4-7. Byte 3 (monitor,
                ' then day) and the low four bits of byte &HC (supervision) use the same Reset,
                ' Strobe, Sonalert, Siren order.
                If CBool(Rows.Item("AlarmTamperReset")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmTamperStrobe")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmTamperSonalert")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmTamperSiren")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmPanicReset")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmPanicStrobe")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmPanicSonalert")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AlarmPanicSiren")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H1) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte 2 mixes shortcut keys with siren auto-exclude and exit delay factor.
                ' AlarmExitDelayFactor goes through CBool, so only zero versus non-zero reaches
                ' bit 7.
                If CBool(Rows.Item("AlarmShortcutViewMemory")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmShortcutZoneExclude")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmShortcutMonitor")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmShortcutPanic")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmShortcutArea1Arm")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmShortcutArea2Arm")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmSirenAutoExclude")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AlarmExitDelayFactor")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H2) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("AlarmMonitorReset")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmMonitorStrobe")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmMonitorSonalert")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmMonitorSiren")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmDayReset")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmDayStrobe")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmDaySonalert")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AlarmDaySiren")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H3) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("AlarmMonitor2Second")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmDay2Second")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmPreMonitor")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmArmDisarmChirp")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("Alarm50Hz")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmDoubleKeyPanic")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmShortcutFire")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AlarmShortcutMedical")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H4) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &HC is built in three steps: supervision bits 0-3, an optional bit 4, and
                ' then the supervisory rate added on top. bMessageType is therefore not reset
                ' between the flags and the rate.
                If CBool(Rows.Item("AlarmSupervisionReset")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmSupervisionStrobe")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmSupervisionSonalert")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmSupervisionSiren")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                ' Bit 4 is considered only when the global Globals.cCustomer.Version is 52 or
                ' higher; CustomerProductDetails is not consulted here. Below that version the
                ' column is not read at all.
                If Globals.cCustomer.Version >= 52 Then
                    If CBool(Rows.Item("AlarmSupervisionWiredZoneInputs")) Then
                        bMessageType = CByte(bMessageType Or &H10)
                    End If
                End If
                ' The rate is added to the flag bits rather than Or-ed. Example: Reset and Siren
                ' set gives &H09, and a rate of &H20 makes &H29. A rate sharing a set bit carries
                ' upward (&H09 + &H01 = &H0A). A sum above 255 makes CByte throw
                ' OverflowException, so the method returns Nothing through the Catch.
                bMessageType = CByte(bMessageType + CByte(Rows.Item("AlarmSupervisoryRate")))
                sMessage(&HC) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &HD uses bits 0, 1, 4, 5 and 7; bits 2, 3 and 6 are never set here and stay
                ' zero.
                If CBool(Rows.Item("AlarmZoneSplit")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("Alarm3k3Resistor")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmArmUnsealWarning")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("Alarm24HourZoneFireSiren")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AlarmQuietChirps")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&HD) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &HE uses bits 0 to 5; bits 6 and 7 stay zero.
                If CBool(Rows.Item("AlarmPulseArea1Output")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmPulseArea2Output")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmQuietMonitorSiren")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmArm6Beeps")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmRadioKeyMonitor")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmDisableMainsFail")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                sMessage(&HE) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &HF uses bits 0 to 3 only.
                If CBool(Rows.Item("AlarmOutputExpansion")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmAlternateFormat")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmDayXpander")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmExcludeXpander")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                sMessage(&HF) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &H10 is the last general flag byte and uses bits 0 to 5. The timing bytes
                ' from this table follow at &H28.
                If CBool(Rows.Item("AlarmKeyswitchLatched")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AlarmMonitorArmChirps")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AlarmMonitor4ButtonKey")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AlarmKeyswitchDisarmOnly")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AlarmKeyswitchArmOnly")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AlarmSmartBeep")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                sMessage(&H10) = bMessageType
                ' Timing values are copied as single bytes without scaling, and CByte throws for
                ' values outside 0-255, which ends the method with Nothing. AlarmSupervisoryTime
                ' lands at &HB2 among the zone report bytes, not with the other timers at
                ' &H28-&H2B.
                sMessage(&H28) = CByte(Rows.Item("AlarmEntryDelayTime1"))
                sMessage(&H29) = CByte(Rows.Item("AlarmEntryDelayTime2"))
                sMessage(&H2A) = CByte(Rows.Item("AlarmAreaExitDelay"))
                sMessage(&H2B) = CByte(Rows.Item("AlarmResetTime"))
                sMessage(&HB2) = CByte(Rows.Item("AlarmSupervisoryTime"))
            Else
                Return Nothing
            End If

            ' Auxiliary outputs take one byte each at &H16 to &H19. In all four bytes bit 5 is the
            ' RemoteControl column and bit 7 the Reader column, while the other bits differ per
            ' output.
            strSQL = "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                Rows = datTable.Rows(0)
                bMessageType = 0
                If CBool(Rows.Item("Aux1ZoneAlarm")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("Aux1Supervision")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("Aux1RadioPanicButtonToggle")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("Aux1RadioPanicButtonPulse")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                ' Aux1 leaves bit 4 (&H10) clear; Aux2 uses that bit for Aux2TelephoneLineFail.
                If CBool(Rows.Item("Aux1RemoteControl")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("Aux1DoorOpenTooLong")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("Aux1Reader")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H16) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("Aux2ZoneAlarm")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("Aux2Supervision")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("Aux2RadioAuxButtonToggle")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("Aux2RadioAuxButtonPulse")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("Aux2TelephoneLineFail")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("Aux2RemoteControl")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("Aux2DoorOpenTooLong")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("Aux2Reader")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H17) = bMessageType
                bMessageType = 0
                ' Aux3 uses only bits 0, 5 and 7, and Aux4 also uses bit 1; their remaining bits
                ' stay zero.
                If CBool(Rows.Item("Aux3ArmArea1")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("Aux3RemoteControl")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("Aux3Reader")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H18) = bMessageType
                bMessageType = 0
                If CBool(Rows.Item("Aux4ArmArea2")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("Aux4ExtensionSonalert")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("Aux4RemoteControl")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("Aux4Reader")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H19) = bMessageType
            Else
                Return Nothing
            End If

            ' Users are looked up by UserNumber through Select, so the row order returned by the
            ' query does not matter; numbers 1 to 56 and 99 must each have a row.
            strSQL = "SELECT * from tblD8_D16Users WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                i = 1
                ' The count is fixed at 56 for every product model. Each user owns bit (i-1) And 7
                ' in byte (i-1)\8 past the base of several 7-byte bitmaps. Example: user 11 gives
                ' 10 And 7 = 2, so c = 4, and 10\8 = 1, so UserRadioKey sets &H04 in &H21 + 1 =
                ' &H22.
                Do While i <= 56
                    ' Select returns an array, and indexing (0) throws IndexOutOfRangeException
                    ' when that user number has no row, so one missing user makes the whole method
                    ' return Nothing.
                    Rows = datTable.Select("UserNumber = " & i.ToString)(0)
                    ' 2 ^ n is computed as a Double and converted back to Integer; for n from 0 to
                    ' 7 it gives exactly 1, 2, 4 … 128.
                    c = CInt(2 ^ ((i - 1) And &H7))
                    If CBool(Rows.Item("UserRadioKey")) Then
                        ' Setting bits with += gives the same result as Or here. The array starts
                        ' at zero and the loop visits each user number once, so no bit is added to
                        ' a byte twice.
                        sMessage(&H21 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserArea1")) Then
                        sMessage(&H4E + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserArea2")) Then
                        sMessage(&H55 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserReader1Enable")) Then
                        ' The three reader bitmaps start 8 bytes apart (&HB8, &HC0, &HC8) but use
                        ' only 7 bytes each. The eighth byte of each block (&HBF, &HC7, &HCF)
                        ' receives a reader output timer in the access control section.
                        sMessage(&HB8 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserReader2Enable")) Then
                        sMessage(&HC0 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserReader3Enable")) Then
                        sMessage(&HC8 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    ' User codes use a 3-byte stride from &HF5: user 1 at &HF5 and user 56 at &HF5
                    ' + 55 * 3 = &H19A, just below the zone-type bytes &H19D and &H19E. 6 is
                    ' passed as the length to PlaceUserCodeInMessage.
                    PlaceUserCodeInMessage(sMessage, &HF5 + ((i - 1) * 3), CStr(Rows.Item("UserCode")), 6)
                    If CBool(Rows.Item("UserArmOnly")) Then
                        ' The arm-only and code-only-arm bitmaps occupy &H19F-&H1A5 and
                        ' &H1A7-&H1AD, so &H1A6 and &H1AE are left unwritten.
                        sMessage(&H19F + ((i - 1) \ 8)) += CByte(c)
                    End If
                    If CBool(Rows.Item("UserCodeOnlyArm")) Then
                        sMessage(&H1A7 + ((i - 1) \ 8)) += CByte(c)
                    End If
                    i += 1
                    Continue Do
                Loop
                ' User 99 is handled outside the loop: only its code is encoded, at &HAD, with the
                ' same length argument and no bitmap bits. A missing row 99 throws and the method
                ' returns Nothing.
                i = 99
                Rows = datTable.Select("UserNumber = " & i.ToString)(0)
                PlaceUserCodeInMessage(sMessage, &HAD, CStr(Rows.Item("UserCode")), 6)
            Else
                Return Nothing
            End If

            strSQL = "SELECT * from tblD8_D16Zones WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                ' c becomes the zone count: 16 for D16 and 8 for every other model. IIf evaluates
                ' both branches and returns Object, hence the CInt.
                c = CInt(IIf(CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16, 16, 8))

                i = 1
                Do While i <= c
                    Rows = datTable.Select("ZoneNumber = " & i.ToString)(0)
                    ' Zones 1-8 and zones 9-16 both map onto bits 0-7, and the zone number decides
                    ' the byte instead. Example: zone 3 and zone 11 both give bit &H04.
                    bMessageType = CByte(2 ^ ((i - 1) And &H7))
                    ' Each per-zone setting is a two-byte bitmap with zones 9-16 at the lower
                    ' address and zones 1-8 in the byte above it. This branch writes the higher
                    ' byte of each pair, and the Else branch writes the byte one below.
                    If i <= 8 Then
                        Dim j As Byte

                        ' The sensitivity value picks which bitmap pair receives the zone bit, at
                        ' &H2D + 2 * j, so each zone is marked in exactly one of them. Example:
                        ' zone 2 with j = 3 adds &H02 to &H33, and the same value for zone 10 adds
                        ' &H02 to &H32.
                        j = CByte(Rows.Item("ZoneVibrationSensitivityValue"))
                        sMessage(&H2D + (CInt(j) * 2)) += bMessageType

                        If CBool(Rows.Item("ZoneTwoTrigger")) Then
                            sMessage(&H3F) += bMessageType
                        End If
                        ' The entry delay type works the same way from &H41: type 0 reaches &H41
                        ' and type 3 reaches &H47, just below the lockout byte &H49.
                        j = CByte(Rows.Item("ZoneEntryDelayType"))

                        sMessage(&H41 + (CInt(j) * 2)) += bMessageType

                        If CBool(Rows.Item("ZoneLockout")) Then
                            sMessage(&H49) += bMessageType
                        End If

                        If CBool(Rows.Item("ZoneOperateArea1")) Then
                            sMessage(&H4B) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateArea2")) Then
                            sMessage(&H4D) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateMonitor")) Then
                            sMessage(&H5D) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperate24Hours")) Then
                            sMessage(&H5F) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateDay")) Then
                            sMessage(&H61) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputReset")) Then
                            sMessage(&H63) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputStrobe")) Then
                            sMessage(&H65) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputSonalert")) Then
                            sMessage(&H67) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputSiren")) Then
                            sMessage(&H69) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputAuxilary1")) Then
                            sMessage(&H6B) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputAuxilary2")) Then
                            sMessage(&H6D) += bMessageType
                        End If
                        ' The report bitmaps are spaced unevenly (&HA0, &HA4, &HA8, &HAA) because
                        ' the dialler section fills &HA1, &HA2, &HA5 and &HA6 between them.
                        If CBool(Rows.Item("ZoneReportAlarm")) Then
                            sMessage(&HA0) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportRestore")) Then
                            sMessage(&HA4) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportMultiple")) Then
                            sMessage(&HA8) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportToClient2")) Then
                            sMessage(&HAA) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportSupervisory")) Then
                            sMessage(&HB1) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneXpandFollower")) Then
                            sMessage(&HB4) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneXpandLatch")) Then
                            sMessage(&HB6) += bMessageType
                        End If
                        ' ZoneNoMemoryWarning has a byte only for zones 1-8 (&HB7); the Else
                        ' branch does not read this column.
                        If CBool(Rows.Item("ZoneNoMemoryWarning")) Then
                            sMessage(&HB7) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneInputEnable")) Then
                            sMessage(&HD4) += bMessageType
                        End If
                        ' Only ZoneType 2 is encoded, as a bit in &H19E; any other type leaves the
                        ' bit clear. CByte throws if the stored value is outside 0-255.
                        If CByte(Rows.Item("ZoneType")) = 2 Then
                            sMessage(&H19E) += bMessageType
                        End If
                    Else
                        ' Zones 9-16: every offset here is exactly one lower than the matching
                        ' zones 1-8 offset above. Example: zone 12 with entry delay type 2 adds
                        ' bit &H08 (11 And 7 = 3) to &H40 + 4 = &H44.
                        Dim j As Byte

                        j = CByte(Rows.Item("ZoneVibrationSensitivityValue"))
                        sMessage(&H2C + (CInt(j) * 2)) += bMessageType

                        If CBool(Rows.Item("ZoneTwoTrigger")) Then
                            sMessage(&H3E) += bMessageType
                        End If
                        j = CByte(Rows.Item("ZoneEntryDelayType"))
                        sMessage(&H40 + (CInt(j) * 2)) += bMessageType

                        If CBool(Rows.Item("ZoneLockout")) Then
                            sMessage(&H48) += bMessageType
                        End If

                        If CBool(Rows.Item("ZoneOperateArea1")) Then
                            sMessage(&H4A) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateArea2")) Then
                            sMessage(&H4C) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateMonitor")) Then
                            sMessage(&H5C) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperate24Hours")) Then
                            sMessage(&H5E) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOperateDay")) Then
                            sMessage(&H60) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputReset")) Then
                            sMessage(&H62) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputStrobe")) Then
                            sMessage(&H64) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputSonalert")) Then
                            sMessage(&H66) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputSiren")) Then
                            sMessage(&H68) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputAuxilary1")) Then
                            sMessage(&H6A) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneOutputAuxilary2")) Then
                            sMessage(&H6C) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportAlarm")) Then
                            sMessage(&H9F) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportRestore")) Then
                            sMessage(&HA3) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportMultiple")) Then
                            sMessage(&HA7) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportToClient2")) Then
                            sMessage(&HA9) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneReportSupervisory")) Then
                            sMessage(&HB0) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneXpandFollower")) Then
                            sMessage(&HB3) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneXpandLatch")) Then
                            sMessage(&HB5) += bMessageType
                        End If
                        If CBool(Rows.Item("ZoneInputEnable")) Then
                            sMessage(&HD3) += bMessageType
                        End If
                        If CByte(Rows.Item("ZoneType")) = 2 Then
                            sMessage(&H19D) += bMessageType
                        End If
                    End If
                    ' Zone ID codes use a 2-byte stride from &HD5 with length 4. Zone 1 is at &HD5
                    ' and zone 16 at &HF3, which ends just before the first user code at &HF5.
                    DataConversion.PlaceStringInMessage(sMessage, &HD5 + ((i - 1) * 2), CStr(Rows.Item("ZoneIdCode")), 4)
                    i += 1
                    Continue Do
                Loop
                ' For D8Version4 only 8 zones were read, so the IDs for zones 9-16 are written as
                ' the string "FFFF" at their usual offsets. Other 8-zone models leave those bytes
                ' zero.
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D8Version4 Then
                    i = 9
                    Do While i <= 16
                        DataConversion.PlaceStringInMessage(sMessage, &HD5 + ((i - 1) * 2), "FFFF", 4)
                        i += 1
                        Continue Do
                    Loop
                End If
            Else
                Return Nothing
            End If

            ' The dialler row supplies bytes 5 to &HB, the phone number blocks &H6E-&H9A and the
            ' two account numbers. It also supplies the misc alarm and restore flags, which sit
            ' between the zone report bitmaps, and three timing bytes.
            strSQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                Rows = datTable.Rows(0)
                ' Three values are copied as raw bytes, with no range check beyond the 0-255 that
                ' CByte enforces.
                sMessage(&H5) = CByte(Rows.Item("DiallerZoneRestoral"))
                sMessage(&H6) = CByte(Rows.Item("DiallerDiallingMethod"))
                sMessage(&H7) = CByte(Rows.Item("DiallerReportingFormat"))
                ' Now select Flags
                bMessageType = 0
                ' Byte 8 uses bits 0, 1 and 3; bit 2 and bits 4-7 stay zero.
                If CBool(Rows.Item("DiallerDialAlternativeNumber")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerDialWithDialTone")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerDial4Attempts")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                sMessage(&H8) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("DiallerReportArea1OpenClose")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerReportArea2OpenClose")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("Dialler2secSirenOnKissoff")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("Dialler2secStrobeOnKissoff")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerReportForcedOpening")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerReportDelayClosing")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("DiallerReportManualExclude")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("DiallerReportAutoExclude")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&H9) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &HA leaves bits 5 and 7 clear.
                If CBool(Rows.Item("DiallerTestCallEnabled")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerReportDelayedMainsFail")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerListenIn")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerEnableSwingerShutdown")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerEnableLineFaultMonitor")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerTestReportClock")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                sMessage(&HA) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("DiallerEnableRemoteUDload")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerEnableAnswer1stCall")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteArming")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteDisarming")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteOutputControl")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteStatusReporting")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteEventReporting")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("DiallerEnableRemoteCallBack")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&HB) = bMessageType
                ' Each phone number is a 9-byte block: a length byte, then the number placed from
                ' the next offset with a length argument of 16. The blocks start at &H6E, &H77,
                ' &H80, &H89 and &H92. The length byte is the character count, for example 10 for
                ' a ten-character number; a string longer than 255 characters makes CByte throw.
                strPhoneNumber = CStr(Rows.Item("DiallerPrimaryPhoneNo"))
                sMessage(&H6E) = CByte(strPhoneNumber.Length)
                DataConversion.PlacePhoneNoInMessage(sMessage, &H6F, strPhoneNumber, 16)
                strPhoneNumber = CStr(Rows.Item("DiallerSecondaryPhoneNo"))
                sMessage(&H77) = CByte(strPhoneNumber.Length)
                DataConversion.PlacePhoneNoInMessage(sMessage, &H78, strPhoneNumber, 16)
                strPhoneNumber = CStr(Rows.Item("DiallerTestCallsPhoneNo"))
                sMessage(&H80) = CByte(strPhoneNumber.Length)
                DataConversion.PlacePhoneNoInMessage(sMessage, &H81, strPhoneNumber, 16)
                strPhoneNumber = CStr(Rows.Item("DiallerCallBackPhoneNo"))
                sMessage(&H89) = CByte(strPhoneNumber.Length)
                DataConversion.PlacePhoneNoInMessage(sMessage, &H8A, strPhoneNumber, 16)
                strPhoneNumber = CStr(Rows.Item("DiallerFollowMePhoneNo"))
                sMessage(&H92) = CByte(strPhoneNumber.Length)
                DataConversion.PlacePhoneNoInMessage(sMessage, &H93, strPhoneNumber, 16)
                ' The two account numbers sit 2 bytes apart at &H9B and &H9D with length 4,
                ' filling the gap up to the zones 9-16 report byte at &H9F.
                DataConversion.PlaceStringInMessage(sMessage, &H9B, CStr(Rows.Item("DiallerAccountNumber1")), 4)
                DataConversion.PlaceStringInMessage(sMessage, &H9D, CStr(Rows.Item("DiallerAccountNumber2")), 4)
                ' Now select Flags
                bMessageType = 0
                ' Misc alarm flags go to &HA1 and &HA2, and the matching restore flags to &HA5 and
                ' &HA6 in the same bit order, so each restore bit mirrors its alarm bit. &HA1 and
                ' &HA5 use bits 0-5 only.
                If CBool(Rows.Item("DiallerMiscAlarmRadioTamper")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmRadioPanic")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmRadioBattery")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmSupervisionFail")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmPanelBattery")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmMainsFail")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                sMessage(&HA1) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("DiallerMiscAlarmDuress")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmMedical")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmPanic")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmFire")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmPanelTamper")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmExitTamper")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmKpadTamper")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("DiallerMiscAlarmInstall")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&HA2) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("DiallerMiscRestoreRadioTamper")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreRadioPanic")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreRadioBattery")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreSupervisionFail")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerMiscRestorePanelBattery")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreMainsFail")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                sMessage(&HA5) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("DiallerMiscRestoreDuress")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreMedical")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("DiallerMiscRestorePanic")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreFire")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("DiallerMiscRestorePanelTamper")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreExitTamper")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreKpadTamper")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("DiallerMiscRestoreInstall")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&HA6) = bMessageType
                ' &HAB and &HAC sit just before the user 99 code at &HAD. &H1AF lies past the
                ' code-only-arm bitmap and is the highest offset written, so bytes &H1B0 to the
                ' end of the array stay zero.
                sMessage(&HAB) = CByte(Rows.Item("DiallerTestCallInterval"))
                sMessage(&HAC) = CByte(Rows.Item("DiallerRequiredRings"))
                sMessage(&H1AF) = CByte(Rows.Item("DiallerTimeBeforeNextTestCall"))
            Else
                Return Nothing
            End If

            ' Access control fills &H11-&H15, the reader timers in the spare byte after each
            ' reader bitmap, and the door zone bytes &HD0-&HD2.
            strSQL = "SELECT * from tblD8_D16AccessControl WHERE CustomerID = " & strCustomerID
            If clsDatabase.FillDataTable(datTable, strSQL) Then
                Rows = datTable.Rows(0)
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("AccessUseReaderAddresses")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessArmDoubleRead")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessArmSingleReadPushbutton")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AccessDisarm")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AccessReader1RequestToExit")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AccessReader2RequestToExit")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AccessReader3RequestToExit")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                ' Bit 7 of &H11 depends on the global Globals.cCustomer.Version being 53 or
                ' higher, not on the argument. Below that version the column is not read.
                If Globals.cCustomer.Version >= 53 Then
                    If CBool(Rows.Item("AccessReaderEnableStrobe")) Then
                        bMessageType = CByte(bMessageType Or &H80)
                    End If
                End If
                sMessage(&H11) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Byte &H12 uses bits 0, 1 and 4 only.
                If CBool(Rows.Item("AccessLatchOrZoneFollow")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessDoorOutputExpanderZone")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessDoorFlashKeypad")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                sMessage(&H12) = bMessageType
                ' Now select Flags
                bMessageType = 0
                ' Bytes &H13 to &H15 hold one byte per reader. In each, bits 0-3 take that
                ' reader's OutputAux1 to OutputAux4 columns in the same order.
                If CBool(Rows.Item("AccessReader1OutputAux1")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessReader1OutputAux2")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessReader1OutputAux3")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AccessReader1OutputAux4")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                sMessage(&H13) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("AccessReader2OutputAux1")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessReader2OutputAux2")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessReader2OutputAux3")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AccessReader2OutputAux4")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                sMessage(&H14) = bMessageType
                ' Now select Flags
                bMessageType = 0
                If CBool(Rows.Item("AccessReader3OutputAux1")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessReader3OutputAux2")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessReader3OutputAux3")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AccessReader3OutputAux4")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                sMessage(&H15) = bMessageType
                ' The timers go into the eighth byte of each reader's user bitmap block: &HB8 + 7,
                ' &HC0 + 7 and &HC8 + 7.
                sMessage(&HBF) = CByte(Rows.Item("AccessReader1OutputTimer"))
                sMessage(&HC7) = CByte(Rows.Item("AccessReader2OutputTimer"))
                sMessage(&HCF) = CByte(Rows.Item("AccessReader3OutputTimer"))
                ' Now select Flags
                bMessageType = 0
                ' Door zones follow the same split as the zone bitmaps: zones 1-8 go in &HD1 and
                ' zones 9-16 in the byte below it, &HD0.
                If CBool(Rows.Item("AccessDoorZone1")) Then
                    bMessageType = CByte(bMessageType Or &H1)
                End If
                If CBool(Rows.Item("AccessDoorZone2")) Then
                    bMessageType = CByte(bMessageType Or &H2)
                End If
                If CBool(Rows.Item("AccessDoorZone3")) Then
                    bMessageType = CByte(bMessageType Or &H4)
                End If
                If CBool(Rows.Item("AccessDoorZone4")) Then
                    bMessageType = CByte(bMessageType Or &H8)
                End If
                If CBool(Rows.Item("AccessDoorZone5")) Then
                    bMessageType = CByte(bMessageType Or &H10)
                End If
                If CBool(Rows.Item("AccessDoorZone6")) Then
                    bMessageType = CByte(bMessageType Or &H20)
                End If
                If CBool(Rows.Item("AccessDoorZone7")) Then
                    bMessageType = CByte(bMessageType Or &H40)
                End If
                If CBool(Rows.Item("AccessDoorZone8")) Then
                    bMessageType = CByte(bMessageType Or &H80)
                End If
                sMessage(&HD1) = bMessageType
                ' Now select Flags
                If CustomerProductDetails.ProductModel = LorroTix.ProductModels.D16 Then
                    ' Zones 9-16 are read only for D16. For any other model these columns are not
                    ' read and &HD0 stays zero.
                    bMessageType = 0
                    If CBool(Rows.Item("AccessDoorZone9")) Then
                        bMessageType = CByte(bMessageType Or &H1)
                    End If
                    If CBool(Rows.Item("AccessDoorZone10")) Then
                        bMessageType = CByte(bMessageType Or &H2)
                    End If
                    If CBool(Rows.Item("AccessDoorZone11")) Then
                        bMessageType = CByte(bMessageType Or &H4)
                    End If
                    If CBool(Rows.Item("AccessDoorZone12")) Then
                        bMessageType = CByte(bMessageType Or &H8)
                    End If
                    If CBool(Rows.Item("AccessDoorZone13")) Then
                        bMessageType = CByte(bMessageType Or &H10)
                    End If
                    If CBool(Rows.Item("AccessDoorZone14")) Then
                        bMessageType = CByte(bMessageType Or &H20)
                    End If
                    If CBool(Rows.Item("AccessDoorZone15")) Then
                        bMessageType = CByte(bMessageType Or &H40)
                    End If
                    If CBool(Rows.Item("AccessDoorZone16")) Then
                        bMessageType = CByte(bMessageType Or &H80)
                    End If
                    sMessage(&HD0) = bMessageType
                End If
                ' The door-left-open time is written for every model as a single byte.
                sMessage(&HD2) = CByte(Rows.Item("AccessDoorLeftOpenTime"))
            Else
                Return Nothing
            End If
        Catch exMalV As Exception
            ' Any exception above, such as a missing row, a DBNull passed to CBool or a CByte
            ' overflow, shows its message in a modal box titled General Error. The method then
            ' returns Nothing, and the partly filled sMessage goes with it.
            MsgBox(exMalV.Message, MsgBoxStyle.Critical, "General Error")
            Return Nothing
        End Try
        ' Reached only when all six fills returned True and nothing threw.
        Return sMessage
    End Function
End Class
