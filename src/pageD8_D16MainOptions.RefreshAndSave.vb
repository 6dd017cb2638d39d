' Loads one customer's alarm-panel option row from tblD8_D16 into this page's text boxes, check
' boxes and combo boxes, and writes the controls back with a single UPDATE statement.
' RefreshFormData fills the controls only when blnFormDataLoaded is set, then clears
' blnDataChanged. The Validated handler on most controls sets blnDataChanged again, and
' SaveFormData forces validation and calls UpdateDatabase only when that flag is set. Several
' check boxes stand for different columns depending on cCustomer.Version and on whether
' ProductModel is D16xCBus, and for those shared boxes the save tests mirror the load tests. Enter
' and KeyPress handlers on the entry boxes remember the text on entry and block non-digit keys.
Option Compare Binary
Option Explicit On
Option Strict On
Partial Public Class pageD8_D16MainOptions
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills every control from the customer's single row, first creating the row if it is missing
    ''' so the SELECT has something to return. It does nothing until blnFormDataLoaded is set. It
    ''' always finishes by clearing blnDataChanged, so a later SaveFormData writes only if a control
    ''' has been validated after this call.
    ''' </summary>
    Public Sub RefreshFormData()
        Dim strSQL As String
        Dim rsCust As DataTable
        Dim drCust As DataRow
        Dim strCustomerID As String

        ' Without this guard neither the controls nor blnDataChanged are touched, so calling this
        ' before the page is loaded leaves any pending change flag as it was.
        If blnFormDataLoaded Then
            rsCust = New DataTable
            ' The same text is used both to create the missing record and in the WHERE clause, so
            ' both steps act on one customer.
            strCustomerID = cCustomer.CustomerID.ToString
            'If no record exists create one
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomerID)

            ' The ID is joined in without quotes, matching the WHERE clause that UpdateDatabase
            ' builds. Columns are read below by name, so the order of columns in the table does
            ' not matter.
            strSQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID
            ' FillDataTable reports success as a Boolean. On False no control is changed and only
            ' the database error box is shown.
            If clsDatabase.FillDataTable(rsCust, strSQL) Then
                Try
                    ' Only the first row is used. If the query returns no rows, Rows(0) throws and
                    ' the Catch below shows the exception message instead of filling anything.
                    drCust = rsCust.Rows(0)
                    ' ToString on a DBNull value gives an empty string, so a null text column
                    ' shows as a blank box rather than failing.
                    txtAlarmEntryDelayTime1.Text = drCust("AlarmEntryDelayTime1").ToString
                    txtAlarmEntryDelayTime2.Text = drCust("AlarmEntryDelayTime2").ToString
                    txtAlarmAreaExitDelay.Text = drCust("AlarmAreaExitDelay").ToString
                    txtAlarmResetTime.Text = drCust("AlarmResetTime").ToString
                    txtAlarmSirenLevel.Text = drCust("AlarmSirenLevel").ToString
                    txtFireSirenLevel.Text = drCust("FireSirenLevel").ToString
                    txtChirpSirenLevel.Text = drCust("ChirpSirenLevel").ToString
                    ' CBool throws on a DBNull value. A null in any flag column stops the load at
                    ' that column, so controls before it keep the new values and controls after it
                    ' keep their old ones, and the Catch reports the error.
                    chkAlarmEntryBeeps.Checked = CBool(drCust("AlarmEntryBeeps"))
                    chkAlarmKeyswitchMonitorDisarm.Checked = CBool(drCust("AlarmKeyswitchMonitorDisarm"))
                    chkAlarmKeyswitchArmDisarm.Checked = CBool(drCust("AlarmKeyswitchArmDisarm"))
                    chkAlarmTamperLockout.Checked = CBool(drCust("AlarmTamperLockout"))
                    chkAlarmDuressReset.Checked = CBool(drCust("AlarmDuressReset"))
                    chkAlarmAutoExclude.Checked = CBool(drCust("AlarmAutoExclude"))
                    chkAlarmDisableDisplay.Checked = CBool(drCust("AlarmDisableDisplay"))
                    chkAlarmSetExitWait.Checked = CBool(drCust("AlarmSetExitWait"))
                    chkAlarmShortcutViewMemory.Checked = CBool(drCust("AlarmShortcutViewMemory"))
                    chkAlarmShortcutZoneExclude.Checked = CBool(drCust("AlarmShortcutZoneExclude"))
                    chkAlarmShortcutMonitor.Checked = CBool(drCust("AlarmShortcutMonitor"))
                    chkAlarmShortcutKeypadPanic.Checked = CBool(drCust("AlarmShortcutPanic"))
                    chkAlarmShortcutArea1Arm.Checked = CBool(drCust("AlarmShortcutArea1Arm"))
                    chkAlarmShortcutArea2Arm.Checked = CBool(drCust("AlarmShortcutArea2Arm"))
                    chkAlarmShortcutFire.Checked = CBool(drCust("AlarmShortcutFire"))
                    chkAlarmShortcutMedical.Checked = CBool(drCust("AlarmShortcutMedical"))
                    chkAlarmShortcutKeypadPanic.Checked = CBool(drCust("AlarmShortcutPanic"))
                    chkAlarmShortcutArea1Arm.Checked = CBool(drCust("AlarmShortcutArea1Arm"))
                    chkAlarmShortcutArea2Arm.Checked = CBool(drCust("AlarmShortcutArea2Arm"))
                    chkAlarmSirenAutoExclude.Checked = CBool(drCust("AlarmSirenAutoExclude"))
                    chkAlarmExitDelayFactor.Checked = CBool(drCust("AlarmExitDelayFactor"))
                    chkAlarmMonitor2Second.Checked = CBool(drCust("AlarmMonitor2Second"))
                    chkAlarmDay2Second.Checked = CBool(drCust("AlarmDay2Second"))
                    chkAlarmPreMonitor.Checked = CBool(drCust("AlarmPreMonitor"))
                    chkAlarmArmDisarmChirp.Checked = CBool(drCust("AlarmArmDisarmChirp"))
                    chkAlarm50Hz.Checked = CBool(drCust("Alarm50Hz"))
                    chkTamperReset.Checked = CBool(drCust("AlarmTamperReset"))
                    chkTamperStrobe.Checked = CBool(drCust("AlarmTamperStrobe"))
                    chkTamperSonalert.Checked = CBool(drCust("AlarmTamperSonalert"))
                    chkTamperSiren.Checked = CBool(drCust("AlarmTamperSiren"))
                    chkPanicReset.Checked = CBool(drCust("AlarmPanicReset"))
                    chkPanicStrobe.Checked = CBool(drCust("AlarmPanicStrobe"))
                    chkPanicSonalert.Checked = CBool(drCust("AlarmPanicSonalert"))
                    chkPanicSiren.Checked = CBool(drCust("AlarmPanicSiren"))
                    chkMonitorReset.Checked = CBool(drCust("AlarmMonitorReset"))
                    chkMonitorStrobe.Checked = CBool(drCust("AlarmMonitorStrobe"))
                    chkMonitorSonalert.Checked = CBool(drCust("AlarmMonitorSonalert"))
                    chkMonitorSiren.Checked = CBool(drCust("AlarmMonitorSiren"))
                    chkDayReset.Checked = CBool(drCust("AlarmDayReset"))
                    chkDayStrobe.Checked = CBool(drCust("AlarmDayStrobe"))
                    chkDaySonalert.Checked = CBool(drCust("AlarmDaySonalert"))
                    chkDaySiren.Checked = CBool(drCust("AlarmDaySiren"))
                    chkAlarmSupervisionReset.Checked = CBool(drCust("AlarmSupervisionReset"))
                    chkAlarmSupervisionStrobe.Checked = CBool(drCust("AlarmSupervisionStrobe"))
                    chkAlarmSupervisionSonalert.Checked = CBool(drCust("AlarmSupervisionSonalert"))
                    chkAlarmSupervisionSiren.Checked = CBool(drCust("AlarmSupervisionSiren"))
                    txtAlarmSupervisoryTime.Text = drCust("AlarmSupervisoryTime").ToString
                    ' CInt throws on DBNull, so a null rate also ends the load here. The combo
                    ' shows the item whose value matches the stored integer.
                    cboAlarmSupervisoryRate.SelectedValue = CInt(drCust("AlarmSupervisoryRate"))
                    chkAlarmArmUnsealWarning.Checked = CBool(drCust("AlarmArmUnsealWarning"))
                    chkAlarm24HourZoneFireSiren.Checked = CBool(drCust("Alarm24HourZoneFireSiren"))
                    chkAlarmQuietChirps.Checked = CBool(drCust("AlarmQuietChirps"))
                    chkAlarmQuietMonitorSiren.Checked = CBool(drCust("AlarmQuietMonitorSiren"))
                    chkAlarmArm6Beeps.Checked = CBool(drCust("AlarmArm6Beeps"))
                    chkAlarmRadioKeyMonitor.Checked = CBool(drCust("AlarmRadioKeyMonitor"))
                    chkAlarmDisableMainsFail.Checked = CBool(drCust("AlarmDisableMainsFail"))
                    chkAlarmOutputExpansion.Checked = CBool(drCust("AlarmOutputExpansion"))
                    chkAlarmAlternateFormat.Checked = CBool(drCust("AlarmAlternateFormat"))
                    chkAlarmDayXpander.Checked = CBool(drCust("AlarmDayXpander"))
                    chkAlarmExcludeXpander.Checked = CBool(drCust("AlarmExcludeXpander"))
                    chkExpanderFormat2.Checked = CBool(drCust("AlarmExpanderFormat2"))
                    ' This box is bound to the AlarmUserCodes13To16OutputPulse column, and
                    ' UpdateDatabase writes the same column back from it.
                    chkUserCodes13To15OutputPulse.Checked = CBool(drCust("AlarmUserCodes13To16OutputPulse"))

                    'P64
                    If cCustomer.Version >= 62 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                        ' From version 62 on, on any model other than D16xCBus, the box holds
                        ' AlarmStrobeFlashOnHomeArming, for example version 62 on a non-CBus
                        ' model.
                        chkP64E6E.Checked = CBool(drCust("AlarmStrobeFlashOnHomeArming"))
                    ElseIf cCustomer.Version >= 60 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                        ' Versions 60 and 61 on non-CBus models read no column, so the box is
                        ' cleared. UpdateDatabase also writes nothing from this box in that range.
                        chkP64E6E.Checked = False
                    ElseIf cCustomer.Version < 60 Then
                        ' Below 60 the box holds AlarmDoubleKeyPanic on every model. For D16xCBus
                        ' at version 60 or above, none of the three tests matches (for example 61
                        ' fails all three), so the box keeps whatever it held before.
                        chkP64E6E.Checked = CBool(drCust("AlarmDoubleKeyPanic"))
                    End If

                    ' This test looks only at the version. From 60 up the keypad double-key and
                    ' chime columns load, and chkP68E1E, chkP68E2E and chkP68E7E take the radio
                    ' panic, auto re-arm and single-shot strobe columns.
                    If cCustomer.Version >= 60 Then
                        chkP68E4E.Checked = CBool(drCust("AlarmReadyDisplayOption"))
                        chkKeypadDoubleKeyPanic.Checked = CBool(drCust("KeypadDoubleKeyPanic"))
                        chkKeypadDoubleKeyFire.Checked = CBool(drCust("KeypadDoubleKeyFire"))
                        chkKeypadDoubleKeyMedical.Checked = CBool(drCust("KeypadDoubleKeyMedical"))
                        chkKeypadChimeEntryDayMode.Checked = CBool(drCust("KeypadChimeEntryDayMode"))
                        chkKeypadChimeEntryMonitorMode.Checked = CBool(drCust("KeypadChimeEntryMonitorMode"))
                        chkP68E1E.Checked = CBool(drCust("AlarmDoublePressRadioPanic"))
                        chkP68E2E.Checked = CBool(drCust("AlarmAutoReArm"))
                        chkP68E7E.Checked = CBool(drCust("AlarmSingleShotArmStrobe"))
                    Else
                        ' Below 60 the same two boxes hold the zone split and 3k3 resistor columns
                        ' instead. For example, version 55 loads AlarmZoneSplit into chkP68E1E.
                        chkP68E1E.Checked = CBool(drCust("AlarmZoneSplit"))
                        chkP68E2E.Checked = CBool(drCust("Alarm3k3Resistor"))
                        chkAlarmPulseArea2Output.Checked = CBool(drCust("AlarmPulseArea2Output"))
                    End If

                    'P69
                    If cCustomer.Version >= 74 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                        'L product 75 and above.
                        chkP69E1E.Checked = CBool(drCust("AlarmStrobeFlashOnMedicalAlert"))
                    ElseIf cCustomer.Version <= 59 Then
                        ' At version 59 or below the box holds AlarmPulseArea1Output. From 60 to
                        ' 73 on any model, and for D16xCBus at 60 or above, neither branch runs
                        ' and the box keeps its previous state. UpdateDatabase likewise writes
                        ' nothing from it in those cases.
                        chkP69E1E.Checked = CBool(drCust("AlarmPulseArea1Output"))
                    End If

                    'P126
                    If cCustomer.Version >= 70 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                        ' Only for version 70 or above on non-CBus models. In every other case the
                        ' box is neither loaded here nor saved by UpdateDatabase.
                        chkP126E8E.Checked = CBool(drCust("KeypadDisableOneDigitDisplay"))
                    End If

                    ' The stored value is converted to an integer so it can match the combo's item
                    ' values. A null here ends the load through the Catch.
                    cboOptionsEOLResistor.SelectedValue = CInt(drCust("OptionsEOLResistor"))

                    ' D16xCBus takes this branch at any version, and other models only from
                    ' version 50. For example, version 45 on a non-CBus model goes to the Else,
                    ' where the same six boxes are reused for the Aux1 and Aux2 columns.
                    If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                        chkAlarmKeyswitchLatched.Checked = CBool(drCust("AlarmKeyswitchLatched"))
                        chkAlarmMonitorArmChirps.Checked = CBool(drCust("AlarmMonitorArmChirps"))
                        chkAlarmMonitor4ButtonKey.Checked = CBool(drCust("AlarmMonitor4ButtonKey"))
                        chkAlarmKeyswitchDisarmOnly.Checked = CBool(drCust("AlarmKeyswitchDisarmOnly"))
                        chkAlarmKeyswitchArmOnly.Checked = CBool(drCust("AlarmKeyswitchArmOnly"))
                        chkAlarmSmartBeep.Checked = CBool(drCust("AlarmSmartBeep"))
                        chkAlarmRadioP68E3E.Checked = CBool(drCust("AlarmRadioBitCheck"))
                        chkP69E7E.Checked = CBool(drCust("AlarmBeepsDuringExitDelay"))
                        chkP69E8E.Checked = CBool(drCust("AlarmBeepsDuringMonitorExitDelay"))
                    Else
                        ' In this Else branch the version is below 50, so the version-60 branch
                        ' above did not load chkP68E7E, and this read is the only value it gets.
                        chkP68E7E.Checked = CBool(drCust("AlarmRadioAuxTogglesAux1"))
                        chkAlarmSupervisionP66E5E.Checked = CBool(drCust("Aux1Supervision"))
                        chkAlarmSupervisionAux2.Checked = CBool(drCust("Aux2Supervision"))
                        chkAlarmRadioP68E3E.Checked = CBool(drCust("Aux1RadioPanicButtonToggle"))
                        chkP68E4E.Checked = CBool(drCust("Aux1RadioPanicButtonPulse"))
                        chkP69E7E.Checked = CBool(drCust("Aux2RadioAuxButtonToggle"))
                        chkP69E8E.Checked = CBool(drCust("Aux2RadioAuxButtonPulse"))
                    End If

                    If cCustomer.Version >= 52 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                        ' This overrides nothing set earlier: below 50 on non-CBus models the test
                        ' fails and the Aux1Supervision value stays. For versions 50 and 51 on
                        ' non-CBus models, neither read runs and the box keeps its previous state.
                        chkAlarmSupervisionP66E5E.Checked = CBool(drCust("AlarmSupervisionWiredZoneInputs"))
                    End If

                    ' These two columns load at every version. UpdateDatabase writes them back
                    ' only on its version 50 or D16xCBus branch.
                    chkAlarmSlowEntryTimer1.Checked = CBool(drCust("AlarmSlowEntryTimer1"))
                    chkAlarmKeyswitchArea2DisarmAllowed.Checked = CBool(drCust("AlarmKeyswitchArea2DisarmAllowed"))

                    cboOptionsEOLResistor.SelectedValue = CInt(drCust("OptionsEOLResistor"))

                    txtVoiceLocation.Text = drCust("VoiceLocation").ToString
                    drCust = Nothing
                Catch ex As Exception
                    ' Any failed conversion or missing column ends up here. Controls set before
                    ' the failure keep their new values, and blnDataChanged is still cleared
                    ' below.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                ' Shown when FillDataTable returns False. The record-creation step above has
                ' already run by this point.
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The flag is cleared whether the load succeeded or failed, so the loaded values are
            ' not taken as user edits.
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one UPDATE statement: a fixed list of columns first, then version- and
    ''' model-dependent clauses, and the WHERE clause last. Every clause ends in a comma and space
    ''' except the ones in the final If block, which end without one so that the WHERE clause
    ''' follows directly. Any new clause must be added before that block, or the block must be
    ''' changed, to keep the SQL valid.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String

        ' Text boxes go in as quoted strings with each apostrophe doubled, so a'b becomes 'a''b'.
        ' Check boxes go in unquoted as the words True and False, so the columns must accept those
        ' literals. AlarmSupervisoryTime goes through Val, which reads leading digits and gives 0
        ' for empty text: "12x" becomes 12 and "" becomes 0. It is formatted with the invariant
        ' culture so any decimal separator is a dot. The supervisory rate box needs a selected
        ' value, because SelectedValue.ToString throws on Nothing and the exception leaves this
        ' method. An EOL resistor box with no selection leaves its column as stored.
        strSQL = "UPDATE tblD8_D16 SET AlarmEntryDelayTime1 = '" & txtAlarmEntryDelayTime1.Text.Replace("'", "''") & "', " _
                 & "AlarmEntryDelayTime2 = '" & txtAlarmEntryDelayTime2.Text.Replace("'", "''") & "', " _
                 & "AlarmAreaExitDelay = '" & txtAlarmAreaExitDelay.Text.Replace("'", "''") & "', " _
                 & "AlarmResetTime = '" & txtAlarmResetTime.Text.Replace("'", "''") & "', " _
                 & "AlarmSirenLevel = '" & txtAlarmSirenLevel.Text.Replace("'", "''") & "', " _
                 & "FireSirenLevel = '" & txtFireSirenLevel.Text.Replace("'", "''") & "', " _
                 & "ChirpSirenLevel = '" & txtChirpSirenLevel.Text.Replace("'", "''") & "', " _
                 & "AlarmEntryBeeps = " & chkAlarmEntryBeeps.Checked.ToString & ", " _
                 & "AlarmKeyswitchMonitorDisarm  = " & chkAlarmKeyswitchMonitorDisarm.Checked.ToString & ", " _
                 & "AlarmKeyswitchArmDisarm = " & chkAlarmKeyswitchArmDisarm.Checked.ToString & ", " _
                 & "AlarmTamperLockout = " & chkAlarmTamperLockout.Checked.ToString & ", " _
                 & "AlarmDuressReset = " & chkAlarmDuressReset.Checked.ToString & ", " _
                 & "AlarmAutoExclude = " & chkAlarmAutoExclude.Checked.ToString & ", " _
                 & "AlarmDisableDisplay = " & chkAlarmDisableDisplay.Checked.ToString & ", " _
                 & "AlarmSetExitWait = " & chkAlarmSetExitWait.Checked.ToString & ", " _
                 & "AlarmShortcutViewMemory = " & chkAlarmShortcutViewMemory.Checked.ToString & ", " _
                 & "AlarmShortcutZoneExclude = " & chkAlarmShortcutZoneExclude.Checked.ToString & ", " _
                 & "AlarmShortcutMonitor = " & chkAlarmShortcutMonitor.Checked.ToString & ", " _
                 & "AlarmShortcutPanic = " & chkAlarmShortcutKeypadPanic.Checked.ToString & ", " _
                 & "AlarmShortcutArea1Arm = " & chkAlarmShortcutArea1Arm.Checked.ToString & ", " _
                 & "AlarmShortcutArea2Arm = " & chkAlarmShortcutArea2Arm.Checked.ToString & ", " _
                 & "AlarmShortcutFire = " & chkAlarmShortcutFire.Checked.ToString & ", " _
                 & "AlarmShortcutMedical = " & chkAlarmShortcutMedical.Checked.ToString & ", " _
                 & "AlarmSirenAutoExclude = " & chkAlarmSirenAutoExclude.Checked.ToString & ", " _
                 & "AlarmExitDelayFactor = " & chkAlarmExitDelayFactor.Checked.ToString & ", " _
                 & "AlarmMonitor2Second = " & chkAlarmMonitor2Second.Checked.ToString & ", " _
                 & "AlarmDay2Second = " & chkAlarmDay2Second.Checked.ToString & ", " _
                 & "AlarmPreMonitor = " & chkAlarmPreMonitor.Checked.ToString & ", " _
                 & "AlarmArmDisarmChirp = " & chkAlarmArmDisarmChirp.Checked.ToString & ", " _
                 & "Alarm50Hz = " & chkAlarm50Hz.Checked.ToString & ", " _
                 & "AlarmTamperReset = " & chkTamperReset.Checked.ToString & ", " _
                 & "AlarmTamperStrobe = " & chkTamperStrobe.Checked.ToString & ", " _
                 & "AlarmTamperSonalert = " & chkTamperSonalert.Checked.ToString & ", " _
                 & "AlarmTamperSiren = " & chkTamperSiren.Checked.ToString & ", " _
                 & "AlarmPanicReset = " & chkPanicReset.Checked.ToString & ", " _
                 & "AlarmPanicStrobe = " & chkPanicStrobe.Checked.ToString & ", " _
                 & "AlarmPanicSonalert = " & chkPanicSonalert.Checked.ToString & ", " _
                 & "AlarmPanicSiren = " & chkPanicSiren.Checked.ToString & ", " _
                 & "AlarmMonitorReset = " & chkMonitorReset.Checked.ToString & ", " _
                 & "AlarmMonitorStrobe = " & chkMonitorStrobe.Checked.ToString & ", " _
                 & "AlarmMonitorSonalert = " & chkMonitorSonalert.Checked.ToString & ", " _
                 & "AlarmMonitorSiren = " & chkMonitorSiren.Checked.ToString & ", " _
                 & "AlarmDayReset = " & chkDayReset.Checked.ToString & ", " _
                 & "AlarmDayStrobe = " & chkDayStrobe.Checked.ToString & ", " _
                 & "AlarmDaySonalert = " & chkDaySonalert.Checked.ToString & ", " _
                 & "AlarmDaySiren = " & chkDaySiren.Checked.ToString & ", " _
                 & "AlarmSupervisionReset = " & chkAlarmSupervisionReset.Checked.ToString & ", " _
                 & "AlarmSupervisionStrobe = " & chkAlarmSupervisionStrobe.Checked.ToString & ", " _
                 & "AlarmSupervisionSonalert = " & chkAlarmSupervisionSonalert.Checked.ToString & ", " _
                 & "AlarmSupervisionSiren = " & chkAlarmSupervisionSiren.Checked.ToString & ", " _
                 & "AlarmSupervisoryTime = " & Val(txtAlarmSupervisoryTime.Text).ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
                 & "AlarmSupervisoryRate = " & cboAlarmSupervisoryRate.SelectedValue.ToString & ", " _
                 & "AlarmArmUnsealWarning = " & chkAlarmArmUnsealWarning.Checked.ToString & ", " _
                 & "Alarm24HourZoneFireSiren = " & chkAlarm24HourZoneFireSiren.Checked.ToString & ", " _
                 & "AlarmQuietChirps = " & chkAlarmQuietChirps.Checked.ToString & ", " _
                 & "AlarmQuietMonitorSiren = " & chkAlarmQuietMonitorSiren.Checked.ToString & ", " _
                 & "AlarmArm6Beeps = " & chkAlarmArm6Beeps.Checked.ToString & ", " _
                 & "AlarmRadioKeyMonitor = " & chkAlarmRadioKeyMonitor.Checked.ToString & ", " _
                 & "AlarmDisableMainsFail = " & chkAlarmDisableMainsFail.Checked.ToString & ", " _
                 & "AlarmOutputExpansion = " & chkAlarmOutputExpansion.Checked.ToString & ", " _
                 & "AlarmAlternateFormat = " & chkAlarmAlternateFormat.Checked.ToString & ", " _
                 & "AlarmDayXpander = " & chkAlarmDayXpander.Checked.ToString & ", " _
                 & "AlarmExcludeXpander = " & chkAlarmExcludeXpander.Checked.ToString & ", " _
                 & "AlarmExpanderFormat2 = " & chkExpanderFormat2.Checked.ToString & ", " _
                 & "AlarmUserCodes13To16OutputPulse = " & chkUserCodes13To15OutputPulse.Checked.ToString & ", " _
                 & If(cboOptionsEOLResistor.SelectedValue Is Nothing, "", "OptionsEOLResistor = " & cboOptionsEOLResistor.SelectedValue.ToString & ", ") _
                 & "VoiceLocation = '" & txtVoiceLocation.Text.Replace("'", "''") & "', "

        ' These tests are the same as those used when loading chkP69E1E, so the box writes back to
        ' the same column it was read from. Versions 60 to 73, and D16xCBus at 60 or above, add
        ' nothing.
        If cCustomer.Version >= 74 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            'L product 75 and above.
            strSQL &= "AlarmStrobeFlashOnMedicalAlert = " & chkP69E1E.Checked.ToString & ", "
        ElseIf cCustomer.Version <= 59 Then
            ' For version 59 or below on any model the box goes back to AlarmPulseArea1Output. For
            ' example, version 50 writes AlarmPulseArea1Output.
            strSQL &= "AlarmPulseArea1Output = " & chkP69E1E.Checked.ToString & ", "
        End If

        ' This uses the same test as the load. Otherwise KeypadDisableOneDigitDisplay is left as
        ' stored.
        If cCustomer.Version >= 70 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            strSQL &= "KeypadDisableOneDigitDisplay = " & chkP126E8E.Checked.ToString & ", "
        End If

        ' Versions 60 and 61 on non-CBus models, and D16xCBus at 60 or above, add nothing for
        ' chkP64E6E. This matches the load, which clears the box or leaves it alone in those
        ' cases.
        If cCustomer.Version >= 62 AndAlso cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            strSQL &= "AlarmStrobeFlashOnHomeArming = " & chkP64E6E.Checked.ToString & ", "
        ElseIf cCustomer.Version < 60 Then
            ' Below 60 the box goes back to AlarmDoubleKeyPanic, the column it was loaded from.
            strSQL &= "AlarmDoubleKeyPanic = " & chkP64E6E.Checked.ToString & ", "
        End If


        ' Like the load of these boxes, this test looks only at the version, not the model.
        If cCustomer.Version >= 60 Then
            ' From version 60 the shared boxes chkP68E1E, chkP68E2E and chkP68E4E go to the radio
            ' panic, auto re-arm and ready display columns, matching the load.
            strSQL &= "AlarmReadyDisplayOption = " & chkP68E4E.Checked.ToString & ", " _
                        & "KeypadDoubleKeyPanic = " & chkKeypadDoubleKeyPanic.Checked.ToString & ", " _
                        & "KeypadDoubleKeyFire = " & chkKeypadDoubleKeyFire.Checked.ToString & ", " _
                        & "KeypadDoubleKeyMedical = " & chkKeypadDoubleKeyMedical.Checked.ToString & ", " _
                        & "KeypadChimeEntryDayMode = " & chkKeypadChimeEntryDayMode.Checked.ToString & ", " _
                        & "KeypadChimeEntryMonitorMode = " & chkKeypadChimeEntryMonitorMode.Checked.ToString & ", " _
                        & "AlarmDoublePressRadioPanic = " & chkP68E1E.Checked.ToString & ", " _
                        & "AlarmAutoReArm = " & chkP68E2E.Checked.ToString & ", " _
                        & "AlarmSingleShotArmStrobe = " & chkP68E7E.Checked.ToString & ", "
        Else
            ' Below 60 the same boxes go to AlarmZoneSplit and Alarm3k3Resistor, and
            ' chkAlarmPulseArea2Output is written only in this range.
            strSQL &= "AlarmPulseArea2Output = " & chkAlarmPulseArea2Output.Checked.ToString & ", " _
                    & "AlarmZoneSplit = " & chkP68E1E.Checked.ToString & ", " _
                    & "Alarm3k3Resistor = " & chkP68E2E.Checked.ToString & ", "

        End If
        ' This block comes last because its clauses have no trailing separator. For example,
        ' version 51 on a non-CBus model takes the outer branch but not the inner one, so
        ' AlarmSupervisionWiredZoneInputs is not written.
        If cCustomer.Version >= 50 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            ' The inner test repeats the load's test for the wired-zone column, so D16xCBus and
            ' versions 52 and up write chkAlarmSupervisionP66E5E to it.
            If cCustomer.Version >= 52 OrElse cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                strSQL &= "AlarmSupervisionWiredZoneInputs = " & chkAlarmSupervisionP66E5E.Checked.ToString & ", "
            End If
            ' AlarmSlowEntryTimer1 and AlarmKeyswitchArea2DisarmAllowed are written only on this
            ' branch. Below version 50 on non-CBus models those columns stay as stored.
            strSQL &= "AlarmSlowEntryTimer1 = " & chkAlarmSlowEntryTimer1.Checked.ToString & ", " _
                        & "AlarmKeyswitchArea2DisarmAllowed = " & chkAlarmKeyswitchArea2DisarmAllowed.Checked.ToString & ", " _
                        & "AlarmRadioBitCheck = " & chkAlarmRadioP68E3E.Checked.ToString & ", " _
                        & "AlarmKeyswitchLatched = " & chkAlarmKeyswitchLatched.Checked.ToString & ", " _
                        & "AlarmMonitorArmChirps = " & chkAlarmMonitorArmChirps.Checked.ToString & ", " _
                        & "AlarmMonitor4ButtonKey = " & chkAlarmMonitor4ButtonKey.Checked.ToString & ", " _
                        & "AlarmKeyswitchDisarmOnly = " & chkAlarmKeyswitchDisarmOnly.Checked.ToString & ", " _
                        & "AlarmKeyswitchArmOnly = " & chkAlarmKeyswitchArmOnly.Checked.ToString & ", " _
                        & "AlarmSmartBeep = " & chkAlarmSmartBeep.Checked.ToString & ", " _
                        & "AlarmBeepsDuringExitDelay = " & chkP69E7E.Checked.ToString & ", " _
                        & "AlarmBeepsDuringMonitorExitDelay = " & chkP69E8E.Checked.ToString
        Else
            ' Below 50 on non-CBus models the six reused boxes go back to the Aux1 and Aux2
            ' columns they were loaded from, and chkAlarmSupervisionP66E5E goes to
            ' Aux1Supervision.
            strSQL &= "AlarmRadioAuxTogglesAux1 = " & chkP68E7E.Checked.ToString & ", " _
                        & "Aux1Supervision = " & chkAlarmSupervisionP66E5E.Checked.ToString & ", " _
                        & "Aux2Supervision = " & chkAlarmSupervisionAux2.Checked.ToString & ", " _
                        & "Aux1RadioPanicButtonToggle = " & chkAlarmRadioP68E3E.Checked.ToString & ", " _
                        & "Aux1RadioPanicButtonPulse = " & chkP68E4E.Checked.ToString & ", " _
                        & "Aux2RadioAuxButtonToggle = " & chkP69E7E.Checked.ToString & ", " _
                        & "Aux2RadioAuxButtonPulse = " & chkP69E8E.Checked.ToString
        End If

        ' The ID is joined in unquoted, exactly as in the SELECT in RefreshFormData.
        strSQL &= " WHERE CustomerID = " & cCustomer.CustomerID.ToString

        ' ExecuteSQLUpdateStatement reports success as a Boolean. On failure only a message is
        ' shown, and SaveFormData still clears blnDataChanged afterwards, so the same edits are
        ' written again only after another control is validated.
        If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus enters one of the five delay or time boxes. The single shared
    ''' strOriginalText field is overwritten by whichever of them was entered last.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs) Handles txtAlarmResetTime.Enter, txtAlarmAreaExitDelay.Enter, txtAlarmEntryDelayTime2.Enter, txtAlarmEntryDelayTime1.Enter, txtAlarmSupervisoryTime.Enter
        ' The cast assumes the sender is a TextBox, which holds for every event listed in the
        ' Handles clause.
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    ''' <summary>
    ''' Also handles the siren level boxes and the voice location box, so they accept digits only
    ''' when typed.
    ''' </summary>
    Private Sub NumericTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAlarmResetTime.KeyPress, txtAlarmAreaExitDelay.KeyPress, txtAlarmEntryDelayTime2.KeyPress, txtAlarmEntryDelayTime1.KeyPress, txtAlarmSupervisoryTime.KeyPress, txtChirpSirenLevel.KeyPress, txtFireSirenLevel.KeyPress, txtAlarmSirenLevel.KeyPress, txtVoiceLocation.KeyPress
        ' Like "#" matches one digit, and characters below space, such as backspace (code 8), are
        ' let through. So "7" is accepted, "a", "-" and "." are blocked, and editing keys still
        ' work. Control-key codes such as Ctrl+V (code 22) also pass, so pasted text is not
        ' filtered by this handler.
        If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Marks the page as changed whenever one of these controls passes validation, which happens
    ''' when focus leaves it. Simply tabbing through a box without editing it therefore also sets
    ''' the flag, and the next SaveFormData writes the whole row.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles _
                                                                          chkDayReset.Validated _
                                                                        , chkDaySiren.Validated _
                                                                        , chkDaySonalert.Validated _
                                                                        , chkDayStrobe.Validated _
                                                                        , chkMonitorReset.Validated _
                                                                        , chkMonitorSiren.Validated _
                                                                        , chkMonitorSonalert.Validated _
                                                                        , chkMonitorStrobe.Validated _
                                                                        , chkPanicReset.Validated _
                                                                        , chkPanicSiren.Validated _
                                                                        , chkPanicSonalert.Validated _
                                                                        , chkPanicStrobe.Validated _
                                                                        , chkTamperReset.Validated _
                                                                        , chkTamperSiren.Validated _
                                                                        , chkTamperSonalert.Validated _
                                                                        , chkTamperStrobe.Validated _
                                                                        , chkAlarmShortcutMedical.Validated _
                                                                        , chkAlarmShortcutFire.Validated _
                                                                        , chkP64E6E.Validated _
                                                                        , chkAlarm50Hz.Validated _
                                                                        , chkAlarmArmDisarmChirp.Validated _
                                                                        , chkAlarmPreMonitor.Validated _
                                                                        , chkAlarmDay2Second.Validated _
                                                                        , chkAlarmMonitor2Second.Validated _
                                                                        , chkAlarmSetExitWait.Validated _
                                                                        , chkAlarmDisableDisplay.Validated _
                                                                        , chkAlarmAutoExclude.Validated _
                                                                        , chkAlarmDuressReset.Validated _
                                                                        , chkAlarmTamperLockout.Validated _
                                                                        , chkAlarmKeyswitchArmDisarm.Validated _
                                                                        , chkAlarmKeyswitchMonitorDisarm.Validated _
                                                                        , chkAlarmEntryBeeps.Validated _
                                                                        , chkAlarmExitDelayFactor.Validated _
                                                                        , chkAlarmSirenAutoExclude.Validated _
                                                                        , chkAlarmShortcutArea2Arm.Validated _
                                                                        , chkAlarmShortcutArea1Arm.Validated _
                                                                        , chkAlarmShortcutKeypadPanic.Validated _
                                                                        , chkAlarmShortcutMonitor.Validated _
                                                                        , chkAlarmShortcutZoneExclude.Validated _
                                                                        , chkAlarmShortcutViewMemory.Validated _
                                                                        , txtAlarmResetTime.Validated _
                                                                        , txtAlarmAreaExitDelay.Validated _
                                                                        , txtAlarmEntryDelayTime2.Validated _
                                                                        , txtAlarmEntryDelayTime1.Validated _
                                                                        , cboOptionsEOLResistor.Validated _
                                                                        , chkP68E7E.Validated _
                                                                        , chkP68E4E.Validated _
                                                                        , chkAlarmRadioP68E3E.Validated _
                                                                        , chkAlarmQuietChirps.Validated _
                                                                        , chkAlarm24HourZoneFireSiren.Validated _
                                                                        , chkAlarmArmUnsealWarning.Validated _
                                                                        , chkP68E2E.Validated _
                                                                        , chkP68E1E.Validated _
                                                                        , chkP69E8E.Validated _
                                                                        , chkP69E7E.Validated _
                                                                        , chkAlarmDisableMainsFail.Validated _
                                                                        , chkAlarmRadioKeyMonitor.Validated _
                                                                        , chkAlarmArm6Beeps.Validated _
                                                                        , chkAlarmQuietMonitorSiren.Validated _
                                                                        , chkAlarmPulseArea2Output.Validated _
                                                                        , chkP69E1E.Validated _
                                                                        , chkAlarmSupervisionAux2.Validated _
                                                                        , chkAlarmSupervisionP66E5E.Validated _
                                                                        , txtAlarmSupervisoryTime.Validated _
                                                                        , chkAlarmSupervisionReset.Validated _
                                                                        , chkAlarmSupervisionSiren.Validated _
                                                                        , chkAlarmSupervisionSonalert.Validated _
                                                                        , chkAlarmSupervisionStrobe.Validated _
                                                                        , cboAlarmSupervisoryRate.Validated _
                                                                        , chkAlarmExcludeXpander.Validated _
                                                                        , chkAlarmDayXpander.Validated _
                                                                        , chkAlarmAlternateFormat.Validated _
                                                                        , chkAlarmOutputExpansion.Validated _
                                                                        , chkAlarmKeyswitchArea2DisarmAllowed.Validated _
                                                                        , chkAlarmSlowEntryTimer1.Validated _
                                                                        , chkAlarmSmartBeep.Validated _
                                                                        , chkAlarmKeyswitchDisarmOnly.Validated _
                                                                        , chkAlarmKeyswitchArmOnly.Validated _
                                                                        , chkAlarmKeyswitchLatched.Validated _
                                                                        , chkAlarmMonitorArmChirps.Validated _
                                                                        , chkAlarmMonitor4ButtonKey.Validated _
                                                                        , chkKeypadChimeEntryDayMode.Validated _
                                                                        , chkKeypadChimeEntryMonitorMode.Validated _
                                                                        , chkKeypadDoubleKeyPanic.Validated _
                                                                        , chkKeypadDoubleKeyFire.Validated _
                                                                        , chkKeypadDoubleKeyMedical.Validated _
                                                                        , chkP126E8E.Validated _
                                                                        , chkP126E7E.Validated _
                                                                        , chkP126E6E.Validated _
                                                                        , chkUserCodes13To15OutputPulse.Validated _
                                                                        , chkExpanderFormat2.Validated _
                                                                        , txtChirpSirenLevel.Validated _
                                                                        , txtFireSirenLevel.Validated _
                                                                        , txtAlarmSirenLevel.Validated _
                                                                        , txtVoiceLocation.Validated
        ' This is read by SaveFormData and cleared by both SaveFormData and RefreshFormData.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Saves only when something has been validated since the last load or save.
    ''' </summary>
    Friend Sub SaveFormData()
        ' Validate runs validation for the control that currently has focus, so its Validated
        ' handler sets blnDataChanged before the test below. Without it, an edit still sitting in
        ' the focused box would not count as a change.
        Validate()
        If blnDataChanged Then
            UpdateDatabase()
        End If
        ' The flag is cleared even when UpdateDatabase reports a failure or throws on a missing
        ' supervisory rate before reaching here. In the throwing case the flag stays set, because
        ' this line is not reached.
        blnDataChanged = False
    End Sub


End Class
