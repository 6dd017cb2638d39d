''' <summary>
''' Shows one customer's alarm settings from table tblD8_D16 as four numeric text boxes and many
''' check boxes, and writes the whole row back when edits are pending. Data is read once, either
''' when the control first loads or when another page pushes a shared option before then. After
''' that, Validated events mark the page dirty, and SaveFormData turns that flag into a single
''' UPDATE. CheckChanges paints red each control whose option is flagged in
''' CheckData.OptionsChanged. Two keyswitch check boxes are kept in step with another page through
''' SharedOptionChanged and ExternalSharedOptionChanged.
''' </summary>
Public Class pageD8_D16Main
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only CreateRecordIfNotExisting uses this constant. The SELECT and UPDATE text below spell
    ''' the table name out, so a rename must change all three places together.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16"
    ''' <summary>
    ''' Set by every Validated handler and by ExternalSharedOptionChanged, and cleared only in
    ''' SaveFormData. It decides whether SaveFormData sends the UPDATE at all.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Guards the one-time database read. RefreshFormData reads nothing while this is False, so it
    ''' must be set before that call.
    ''' </summary>
    Private blnFormDataLoaded As Boolean

    ''' <summary>
    ''' One field serves all four numeric text boxes. It holds the text of whichever box was entered
    ''' most recently and is handed to ValidateNumber when that box is validated.
    ''' </summary>
    Private strOriginalText As String

    ''' <summary>
    ''' Only forwards the button click with the button as sender; this page does not reset any
    ''' values itself.
    ''' </summary>
    Event RequestFactoryDefaultP97E(ByVal sender As Object)

    ''' <summary>
    ''' OptionValue carries the check box's Checked value as a boxed Boolean, and receivers convert
    ''' it back.
    ''' </summary>
    Friend Event SharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object)

    ''' <summary>
    ''' The data is read only on the first Load, but the change colouring is applied on every Load,
    ''' after any read.
    ''' </summary>
    Private Sub pageD8_D16Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'If not previously loaded, load the controls with the data
        If Not blnFormDataLoaded Then
            ' Set before the call because RefreshFormData returns without reading when this flag
            ' is False.
            blnFormDataLoaded = True
            RefreshFormData()
        End If

        'Check for changes
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Each True entry at a fixed index of CheckData.OptionsChanged turns its control red; for
    ''' example, a True at index 66 colours chkAlarmTamperLockout. Colours are only ever set to red
    ''' here, never reset, so a control stays red once marked. The indices are not contiguous: 61,
    ''' 62, 80 and 88 to 114 are not used on this page, and the Monitor and Day entries (115 to 122)
    ''' come before Tamper and Panic (123 to 130). The list needs at least 131 entries, or Item
    ''' throws.
    ''' </summary>
    Private Sub CheckChanges()

        'If there is a change, change the colour of that item
        With CType(CheckData.OptionsChanged, IList(Of Boolean))
            ' The four timing values colour their labels, not their text boxes.
            If .Item(57) Then lblAlarmEntryDelayTime1.ForeColor = Drawing.Color.Red
            If .Item(58) Then lblAlarmEntryDelayTime2.ForeColor = Drawing.Color.Red
            If .Item(59) Then lblAlarmAreaExitDelay.ForeColor = Drawing.Color.Red
            If .Item(60) Then lblAlarmResetTime.ForeColor = Drawing.Color.Red

            If .Item(63) Then chkAlarmEntryBeeps.ForeColor = Drawing.Color.Red
            If .Item(64) Then chkAlarmKeyswitchMonitorDisarm.ForeColor = Drawing.Color.Red
            If .Item(65) Then chkAlarmKeyswitchArmDisarm.ForeColor = Drawing.Color.Red
            If .Item(66) Then chkAlarmTamperLockout.ForeColor = Drawing.Color.Red
            If .Item(67) Then chkAlarmDuressReset.ForeColor = Drawing.Color.Red
            If .Item(68) Then chkAlarmAutoExclude.ForeColor = Drawing.Color.Red
            If .Item(69) Then chkAlarmDisableDisplay.ForeColor = Drawing.Color.Red
            If .Item(70) Then chkAlarmSetExitWait.ForeColor = Drawing.Color.Red
            If .Item(71) Then chkAlarmShortcutViewMemory.ForeColor = Drawing.Color.Red
            If .Item(72) Then chkAlarmShortcutZoneExclude.ForeColor = Drawing.Color.Red
            If .Item(73) Then chkAlarmShortcutMonitor.ForeColor = Drawing.Color.Red
            If .Item(74) Then chkAlarmShortcutKeypadPanic.ForeColor = Drawing.Color.Red
            If .Item(75) Then chkAlarmShortcutArea1Arm.ForeColor = Drawing.Color.Red
            If .Item(76) Then chkAlarmShortcutArea2Arm.ForeColor = Drawing.Color.Red
            If .Item(77) Then chkAlarmShortcutFire.ForeColor = Drawing.Color.Red
            If .Item(78) Then chkAlarmShortcutMedical.ForeColor = Drawing.Color.Red
            If .Item(79) Then chkAlarmSirenAutoExclude.ForeColor = Drawing.Color.Red

            ' Index 80 is skipped between the siren auto-exclude and exit delay factor entries.
            If .Item(81) Then chkAlarmExitDelayFactor.ForeColor = Drawing.Color.Red
            If .Item(82) Then chkAlarmMonitor2Second.ForeColor = Drawing.Color.Red
            If .Item(83) Then chkAlarmDay2Second.ForeColor = Drawing.Color.Red
            If .Item(84) Then chkAlarmPreMonitor.ForeColor = Drawing.Color.Red
            If .Item(85) Then chkAlarmArmDisarmChirp.ForeColor = Drawing.Color.Red
            If .Item(86) Then chkAlarm50Hz.ForeColor = Drawing.Color.Red
            If .Item(87) Then chkAlarmDoubleKeyPanic.ForeColor = Drawing.Color.Red

            If .Item(123) Then chkTamperReset.ForeColor = Drawing.Color.Red
            If .Item(124) Then chkTamperStrobe.ForeColor = Drawing.Color.Red
            If .Item(125) Then chkTamperSonalert.ForeColor = Drawing.Color.Red
            If .Item(126) Then chkTamperSiren.ForeColor = Drawing.Color.Red

            If .Item(127) Then chkPanicReset.ForeColor = Drawing.Color.Red
            If .Item(128) Then chkPanicStrobe.ForeColor = Drawing.Color.Red
            If .Item(129) Then chkPanicSonalert.ForeColor = Drawing.Color.Red
            If .Item(130) Then chkPanicSiren.ForeColor = Drawing.Color.Red

            ' The Monitor and Day groups use indices below those of Tamper and Panic, even though
            ' they are written after them.
            If .Item(115) Then chkMonitorReset.ForeColor = Drawing.Color.Red
            If .Item(116) Then chkMonitorStrobe.ForeColor = Drawing.Color.Red
            If .Item(117) Then chkMonitorSonalert.ForeColor = Drawing.Color.Red
            If .Item(118) Then chkMonitorSiren.ForeColor = Drawing.Color.Red

            If .Item(119) Then chkDayReset.ForeColor = Drawing.Color.Red
            If .Item(120) Then chkDayStrobe.ForeColor = Drawing.Color.Red
            If .Item(121) Then chkDaySonalert.ForeColor = Drawing.Color.Red
            If .Item(122) Then chkDaySiren.ForeColor = Drawing.Color.Red
        End With
    End Sub

    ''' <summary>
    ''' Reads the current customer's row into the controls. It has no visible effect until
    ''' blnFormDataLoaded is True, so a caller must set that flag first, as Load and
    ''' ExternalSharedOptionChanged do.
    ''' </summary>
    Sub RefreshFormData()
        Dim dt As DataTable

        If blnFormDataLoaded Then
            dt = New DataTable

            'Fill the data table from the database
            'ensure the record exists
            Dim CustID As String = Globals.cCustomer.CustomerID.ToString
            ' Creating the row first means a new customer still gets one row back, so Rows(0)
            ' below has something to read.
            clsDatabase.CreateRecordIfNotExisting(PageTable, CustID)
            ' CustomerID is appended without quotes, so it goes into the SQL as a bare literal;
            ' the UPDATE builds its WHERE clause the same way.
            Dim strSQL As String = "SELECT * from tblD8_D16 WHERE CustomerID = " & CustID
            If clsDatabase.FillDataTable(dt, strSQL) Then
                Try
                    ' Only the first matching row is used.
                    Dim dr As DataRow = dt.Rows(0)

                    ' ToString turns a DBNull in these columns into an empty text box instead of
                    ' an error.
                    txtAlarmEntryDelayTime1.Text = dr("AlarmEntryDelayTime1").ToString
                    txtAlarmEntryDelayTime2.Text = dr("AlarmEntryDelayTime2").ToString
                    txtAlarmAreaExitDelay.Text = dr("AlarmAreaExitDelay").ToString
                    txtAlarmResetTime.Text = dr("AlarmResetTime").ToString

                    ' Each column is converted implicitly to Boolean. A DBNull in any of these
                    ' columns throws, which sends control to the Catch block with the later check
                    ' boxes left as they were.
                    chkAlarmEntryBeeps.Checked = dr("AlarmEntryBeeps")
                    chkAlarmKeyswitchMonitorDisarm.Checked = dr("AlarmKeyswitchMonitorDisarm")
                    chkAlarmKeyswitchArmDisarm.Checked = dr("AlarmKeyswitchArmDisarm")
                    chkAlarmTamperLockout.Checked = dr("AlarmTamperLockout")
                    chkAlarmDuressReset.Checked = dr("AlarmDuressReset")
                    chkAlarmAutoExclude.Checked = dr("AlarmAutoExclude")
                    chkAlarmDisableDisplay.Checked = dr("AlarmDisableDisplay")
                    chkAlarmSetExitWait.Checked = dr("AlarmSetExitWait")
                    chkAlarmShortcutViewMemory.Checked = dr("AlarmShortcutViewMemory")
                    chkAlarmShortcutZoneExclude.Checked = dr("AlarmShortcutZoneExclude")
                    chkAlarmShortcutMonitor.Checked = dr("AlarmShortcutMonitor")
                    ' The column AlarmShortcutPanic feeds the box chkAlarmShortcutKeypadPanic, and
                    ' UpdateDatabase writes the same pair back.
                    chkAlarmShortcutKeypadPanic.Checked = dr("AlarmShortcutPanic")
                    chkAlarmShortcutArea1Arm.Checked = dr("AlarmShortcutArea1Arm")
                    chkAlarmShortcutArea2Arm.Checked = dr("AlarmShortcutArea2Arm")
                    chkAlarmShortcutFire.Checked = dr("AlarmShortcutFire")
                    chkAlarmShortcutMedical.Checked = dr("AlarmShortcutMedical")
                    chkAlarmShortcutKeypadPanic.Checked = dr("AlarmShortcutPanic")
                    chkAlarmShortcutArea1Arm.Checked = dr("AlarmShortcutArea1Arm")
                    chkAlarmShortcutArea2Arm.Checked = dr("AlarmShortcutArea2Arm")
                    chkAlarmSirenAutoExclude.Checked = dr("AlarmSirenAutoExclude")
                    chkAlarmExitDelayFactor.Checked = dr("AlarmExitDelayFactor")
                    chkAlarmMonitor2Second.Checked = dr("AlarmMonitor2Second")
                    chkAlarmDay2Second.Checked = dr("AlarmDay2Second")
                    chkAlarmPreMonitor.Checked = dr("AlarmPreMonitor")
                    chkAlarmArmDisarmChirp.Checked = dr("AlarmArmDisarmChirp")
                    chkAlarm50Hz.Checked = dr("Alarm50Hz")
                    chkAlarmDoubleKeyPanic.Checked = dr("AlarmDoubleKeyPanic")

                    ' From here the check box names drop the Alarm prefix, but the column names
                    ' still have it.
                    chkTamperReset.Checked = dr("AlarmTamperReset")
                    chkTamperStrobe.Checked = dr("AlarmTamperStrobe")
                    chkTamperSonalert.Checked = dr("AlarmTamperSonalert")
                    chkTamperSiren.Checked = dr("AlarmTamperSiren")

                    chkPanicReset.Checked = dr("AlarmPanicReset")
                    chkPanicStrobe.Checked = dr("AlarmPanicStrobe")
                    chkPanicSonalert.Checked = dr("AlarmPanicSonalert")
                    chkPanicSiren.Checked = dr("AlarmPanicSiren")

                    chkMonitorReset.Checked = dr("AlarmMonitorReset")
                    chkMonitorStrobe.Checked = dr("AlarmMonitorStrobe")
                    chkMonitorSonalert.Checked = dr("AlarmMonitorSonalert")
                    chkMonitorSiren.Checked = dr("AlarmMonitorSiren")

                    chkDayReset.Checked = dr("AlarmDayReset")
                    chkDayStrobe.Checked = dr("AlarmDayStrobe")
                    chkDaySonalert.Checked = dr("AlarmDaySonalert")
                    chkDaySiren.Checked = dr("AlarmDaySiren")

                    dr = Nothing

                Catch ex As Exception
                    ' The load flag stays True after a failure, so later Load events do not try
                    ' the read again.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                'Error getting the Data
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Writes every field in one UPDATE, whether or not that field changed. Text values are wrapped
    ''' in single quotes with embedded quotes doubled, so O'5 becomes 'O''5'. Check box values go in
    ''' unquoted as the strings True or False from Boolean.ToString.
    ''' </summary>
    Private Sub UpdateDatabase()

        If Not clsDatabase.ExecuteSQLUpdateStatement("UPDATE tblD8_D16 " & _
                                    "SET AlarmEntryDelayTime1 = '" & Replace(txtAlarmEntryDelayTime1.Text, "'", "''") & _
                                            "', AlarmEntryDelayTime2 = '" & Replace(txtAlarmEntryDelayTime2.Text, "'", "''") & _
                                            "', AlarmAreaExitDelay = '" & Replace(txtAlarmAreaExitDelay.Text, "'", "''") & _
                                            "', AlarmResetTime = '" & Replace(txtAlarmResetTime.Text, "'", "''") & _
                                            "', AlarmEntryBeeps = " & chkAlarmEntryBeeps.Checked.ToString & _
                                            ", AlarmKeyswitchMonitorDisarm  = " & chkAlarmKeyswitchMonitorDisarm.Checked.ToString & _
                                            ", AlarmKeyswitchArmDisarm = " & chkAlarmKeyswitchArmDisarm.Checked.ToString & _
                                            ", AlarmTamperLockout = " & chkAlarmTamperLockout.Checked.ToString & _
                                            ", AlarmDuressReset = " & chkAlarmDuressReset.Checked.ToString & _
                                            ", AlarmAutoExclude = " & chkAlarmAutoExclude.Checked.ToString & _
                                            ", AlarmDisableDisplay = " & chkAlarmDisableDisplay.Checked.ToString & _
                                            ", AlarmSetExitWait = " & chkAlarmSetExitWait.Checked.ToString & _
                                            ", AlarmShortcutViewMemory = " & chkAlarmShortcutViewMemory.Checked.ToString & _
                                            ", AlarmShortcutZoneExclude = " & chkAlarmShortcutZoneExclude.Checked.ToString & _
                                            ", AlarmShortcutMonitor = " & chkAlarmShortcutMonitor.Checked.ToString & _
                                            ", AlarmShortcutPanic = " & chkAlarmShortcutKeypadPanic.Checked.ToString & _
                                            ", AlarmShortcutArea1Arm = " & chkAlarmShortcutArea1Arm.Checked.ToString & _
                                            ", AlarmShortcutArea2Arm = " & chkAlarmShortcutArea2Arm.Checked.ToString & _
                                            ", AlarmShortcutFire = " & chkAlarmShortcutFire.Checked.ToString & _
                                            ", AlarmShortcutMedical = " & chkAlarmShortcutMedical.Checked.ToString & _
                                            ", AlarmSirenAutoExclude = " & chkAlarmSirenAutoExclude.Checked.ToString & _
                                            ", AlarmExitDelayFactor = " & chkAlarmExitDelayFactor.Checked.ToString & _
                                            ", AlarmMonitor2Second = " & chkAlarmMonitor2Second.Checked.ToString & _
                                            ", AlarmDay2Second = " & chkAlarmDay2Second.Checked.ToString & _
                                            ", AlarmPreMonitor = " & chkAlarmPreMonitor.Checked.ToString & _
                                            ", AlarmArmDisarmChirp = " & chkAlarmArmDisarmChirp.Checked.ToString & _
                                            ", Alarm50Hz = " & chkAlarm50Hz.Checked.ToString & _
                                            ", AlarmDoubleKeyPanic = " & chkAlarmDoubleKeyPanic.Checked.ToString & _
                                            ", AlarmTamperReset = " & chkTamperReset.Checked.ToString & _
                                            ", AlarmTamperStrobe = " & chkTamperStrobe.Checked.ToString & _
                                            ", AlarmTamperSonalert = " & chkTamperSonalert.Checked.ToString & _
                                            ", AlarmTamperSiren = " & chkTamperSiren.Checked.ToString & _
                                            ", AlarmPanicReset = " & chkPanicReset.Checked.ToString & _
                                            ", AlarmPanicStrobe = " & chkPanicStrobe.Checked.ToString & _
                                            ", AlarmPanicSonalert = " & chkPanicSonalert.Checked.ToString & _
                                            ", AlarmPanicSiren = " & chkPanicSiren.Checked.ToString & _
                                            ", AlarmMonitorReset = " & chkMonitorReset.Checked.ToString & _
                                            ", AlarmMonitorStrobe = " & chkMonitorStrobe.Checked.ToString & _
                                            ", AlarmMonitorSonalert = " & chkMonitorSonalert.Checked.ToString & _
                                            ", AlarmMonitorSiren = " & chkMonitorSiren.Checked.ToString & _
                                            ", AlarmDayReset = " & chkDayReset.Checked.ToString & _
                                            ", AlarmDayStrobe = " & chkDayStrobe.Checked.ToString & _
                                            ", AlarmDaySonalert = " & chkDaySonalert.Checked.ToString & _
                                            ", AlarmDaySiren = " & chkDaySiren.Checked.ToString & _
                                            " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString) Then
            ' Failure is only reported. SaveFormData still clears blnDataChanged afterwards, so
            ' those edits are not resent unless a control is validated again.
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

    'remembers the text before editing so that it can be restored if invalid
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles txtAlarmEntryDelayTime1.Enter, txtAlarmEntryDelayTime2.Enter, txtAlarmAreaExitDelay.Enter, txtAlarmResetTime.Enter
        ' Overwritten every time any of the four boxes gets focus. The Validating handler for that
        ' box then receives this value.
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    'prevents non numerical data input in textboxes
    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
      Handles txtAlarmEntryDelayTime1.KeyPress, txtAlarmEntryDelayTime2.KeyPress, txtAlarmAreaExitDelay.KeyPress, txtAlarmResetTime.KeyPress
        ' Like "#" matches one digit. Characters below space, such as Backspace (8), still get
        ' through, so '7' passes and '-' is dropped. Text that gets in another way is still
        ' range-checked in Validating.
        If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Validated fires only when focus leaves a control and its Validating was not cancelled. Just
    ''' passing through a control therefore marks the page dirty, even if its value did not change.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) _
                                           Handles txtAlarmEntryDelayTime1.Validated, _
                                           txtAlarmEntryDelayTime2.Validated, _
                                           txtAlarmAreaExitDelay.Validated, _
                                           txtAlarmResetTime.Validated, _
                                           chkAlarmEntryBeeps.Validated, _
                                           chkAlarmKeyswitchArmDisarm.Validated, _
                                           chkAlarmKeyswitchMonitorDisarm.Validated, _
                                           chkAlarmTamperLockout.Validated, _
                                           chkAlarmDuressReset.Validated, _
                                           chkAlarmAutoExclude.Validated, _
                                           chkAlarmDisableDisplay.Validated, _
                                           chkAlarmSetExitWait.Validated, _
                                           chkAlarmShortcutViewMemory.Validated, _
                                           chkAlarmShortcutZoneExclude.Validated, _
                                           chkAlarmShortcutMonitor.Validated, _
                                           chkAlarmShortcutKeypadPanic.Validated, _
                                           chkAlarmShortcutArea1Arm.Validated, _
                                           chkAlarmShortcutArea2Arm.Validated, _
                                           chkAlarmShortcutFire.Validated, _
                                           chkAlarmShortcutMedical.Validated, _
                                           chkAlarmSirenAutoExclude.Validated, _
                                           chkAlarmExitDelayFactor.Validated, _
                                           chkAlarmMonitor2Second.Validated, _
                                           chkAlarmDay2Second.Validated, _
                                           chkAlarmPreMonitor.Validated, _
                                           chkAlarmArmDisarmChirp.Validated, _
                                           chkAlarm50Hz.Validated, _
                                           chkAlarmDoubleKeyPanic.Validated, _
                                           chkTamperReset.Validated, _
                                           chkTamperStrobe.Validated, _
                                           chkTamperSonalert.Validated, _
                                           chkTamperSiren.Validated, _
                                           chkPanicReset.Validated, _
                                           chkPanicStrobe.Validated, _
                                           chkPanicSonalert.Validated, _
                                           chkPanicSiren.Validated, _
                                           chkMonitorReset.Validated, _
                                           chkMonitorStrobe.Validated, _
                                           chkMonitorSonalert.Validated, _
                                           chkMonitorSiren.Validated, _
                                           chkDayReset.Validated, _
                                           chkDayStrobe.Validated, _
                                           chkDaySonalert.Validated, _
                                           chkDaySiren.Validated
        ' No per-field record is kept; any Validated event leads to a full-row UPDATE on the next
        ' save.
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Validation has to run first, so that a control still holding focus raises Validated and sets
    ''' blnDataChanged before the flag is checked.
    ''' </summary>
    Friend Sub SaveFormData()

        'Ensure that any value in a text box is validated before saving
        EnsureValidate()

        If blnDataChanged Then
            'update the DB
            UpdateDatabase()
        End If

        ' Cleared whether or not UpdateDatabase succeeded.
        blnDataChanged = False
    End Sub


    ''' <summary>
    ''' Moving focus away from the active control makes it raise Validating and then Validated. Two
    ''' different targets are used because if chkAlarmEntryBeeps already has focus, the first Focus
    ''' call does not move it; the second call then moves focus away so it is validated too. If a
    ''' Validating handler cancels, focus stays where it was.
    ''' </summary>
    Private Sub EnsureValidate()

        'Validate Something somewhere to cause a validation event if it has been modified...

        If Me.ActiveControl IsNot Nothing Then
            chkAlarmEntryBeeps.Focus()
            chkAlarmKeyswitchArmDisarm.Focus()
        End If
    End Sub

    Private Sub txtAlarmResetTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmResetTime.Validating
        ' Accepts 1 to 99. The message text comes from resources, and strOriginalText is passed
        ' along for ValidateNumber to use. A False result cancels, which keeps focus in the box
        ' and prevents Validated, so the page is not marked dirty.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, LocRM.GetString("D8_AlarmResetTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtEntryDelayTime1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime1.Validating
        ' Uses the same 1 to 99 range as the reset time, but with its own resource message key;
        ' the other delay handlers below follow the same pattern.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, LocRM.GetString("D8_EntryDelayTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtEntryDelayTime2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime2.Validating
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, LocRM.GetString("D8_EntryDelayTime2_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtAreaExitDelay_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmAreaExitDelay.Validating
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, LocRM.GetString("D8_ExitDelayTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub


    Private Sub btnFactoryDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactoryDefaults.Click
        ' Whatever handles this event decides how defaults are applied; nothing on this page
        ' changes here.
        RaiseEvent RequestFactoryDefaultP97E(sender)
    End Sub


    Private Sub lblAlarmEntryDelayTime1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlarmEntryDelayTime1.Click

    End Sub

    ''' <summary>
    ''' These two check boxes are also listed under ControlValidated, so they both mark the page
    ''' dirty and notify the other page. Any other sender raises nothing.
    ''' </summary>
    Private Sub SharedControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlarmKeyswitchMonitorDisarm.Validated, chkAlarmKeyswitchArmDisarm.Validated
        'This is handled differently since the D8_D16Main and D6.2 Pages may use shared controls.

        If sender Is chkAlarmKeyswitchMonitorDisarm Then

            'raise event
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm, chkAlarmKeyswitchMonitorDisarm.Checked)

        ElseIf sender Is chkAlarmKeyswitchArmDisarm Then

            'raise event
            RaiseEvent SharedOptionChanged(clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm, chkAlarmKeyswitchArmDisarm.Checked)

        End If

    End Sub

    ''' <summary>
    ''' Called when another page alters a shared option for D8/D16 and D6.2
    ''' </summary>
    ''' <param name="ChangedOption"></param>
    ''' <param name="OptionValue"></param>
    ''' <remarks></remarks>
    Friend Sub ExternalSharedOptionChanged(ByVal ChangedOption As clsD8_D16.ProductOption, ByVal OptionValue As Object)

        'If not previously loaded, load the controls with the data
        If Not blnFormDataLoaded Then
            ' Reading the data here, before any value is pushed in, matters because otherwise the
            ' first Load would read the row again and overwrite the pushed value. With the flag
            ' already True, Load skips the read.
            blnFormDataLoaded = True
            RefreshFormData()
        End If

        ' Options other than the two keyswitch values are ignored, but the page is still marked
        ' dirty below. Setting Checked from code does not move focus, so no Validated event fires
        ' and SharedOptionChanged is not raised back.
        If ChangedOption = clsD8_D16.ProductOption.AlarmKeyswitchMonitorDisarm Then

            ' OptionValue is converted implicitly to Boolean, so it must hold a
            ' Boolean-convertible value such as the Checked value the other page sends.
            chkAlarmKeyswitchMonitorDisarm.Checked = OptionValue

        ElseIf ChangedOption = clsD8_D16.ProductOption.AlarmKeyswitchArmDisarm Then
            chkAlarmKeyswitchArmDisarm.Checked = OptionValue
        End If

        'Set data changed flag...
        blnDataChanged = True

    End Sub

End Class
