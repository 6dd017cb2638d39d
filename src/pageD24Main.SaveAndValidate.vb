' Saves the panel options shown on this user control into the customer's tblD24 row, and checks
' the numeric entries before they are accepted. Each numeric text box stores its text in
' strOriginalText on Enter, takes only digits while typing, and on Validating is range-checked by
' CheckData.ValidateNumber, which also receives that stored text; a failed check cancels leaving
' the box. Boxes that pass, and the check boxes, then raise Validated, which sets the shared
' blnDataChanged flag. SaveFormData moves focus away so the last edited field validates, runs
' UpdateDatabase only when the flag is set, and then clears the flag.
Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class pageD24Main
    Inherits System.Windows.Forms.UserControl

#Region "Private / Public Declarations"

    '   Used by Validate events

#End Region

#Region "Private Sub"

    '   Updates the database with the changes
    Private Sub UpdateDatabase()

        '   Gets the connection string
        Dim strConn As String = clsDatabase.ConnectStringBuild()

        '   Creates the sql as a string
        Dim strSql As String = "UPDATE tblD24 SET MainEntryDelay = ?, Area1EntryDelay = ?, Area2EntryDelay = ?, Area3EntryDelay = ?, MainExitDelay = ?, Area1ExitDelay = ?, Area2ExitDelay = ?, Area3ExitDelay = ?, SirenResetTime = ?, MedicalDelay = ?, TimerPulseDelay = ?, TimerPulseDuration = ?, RadioSupervisionTime = ?, CodeRetryLimit = ?, DuressPrefixNo = ?, AlarmSpecialTimer1 = ?, EnableDialler = " & chkEnableDialler.Checked & ", EnableRadio = " & chkEnableRadio.Checked & ", EnableOutputExpander = " & chkEnableOutputExpander.Checked & ", EnableTwoButton = " & chkEnableTwoButton.Checked & ", ShortcutArming = " & chkShortcutArming.Checked & ", ShortcutExclude = " & chkShortcutExclude.Checked & ", KeyswitchUnrestricted = " & chkKeyswitchUnrestricted.Checked & ", ChirpSirenOnKSArm = " & chkChirpSirenOnKSArm.Checked & ", NoAutoExclude = " & chkNoAutoExclude.Checked & ", EntryBeeps = " & chkEntryBeeps.Checked & ", DisableZoneTamper = " & chkDisableZoneTamper.Checked & ", Aux1ArmedOutput = " & chkAux1ArmedOutput.Checked & ", ZoneWarning = " & chkZoneWarning.Checked & ", LockoutTamperExternal = " & chkLockoutTamperExternal.Checked & ", LockoutTamperPanel = " & chkLockoutTamperPanel.Checked & ", LockoutTamperRadio = " & chkLockoutTamperRadio.Checked & ", LockoutTamperZones = " & chkLockoutTamperZones.Checked & ", LockoutSystemBusFail = " & chkLockoutSystemBusFail.Checked & ", LockoutSystemCodeAlarm = " & chkLockoutSystemCodeAlarm.Checked & ", LockoutSystemDuressAlarm = " & chkLockoutSystemDuressAlarm.Checked & ", LockoutSystemKeyswitch = " & chkLockoutSystemKeyswitch.Checked & ", LockoutSystemMedicalAlarm = " & chkLockoutSystemMedicalAlarm.Checked & ", LockoutSystemPanelFail = " & chkLockoutSystemPanelFail.Checked & ", LockoutSystemPanicAlarm = " & chkLockoutSystemPanicAlarm.Checked & ", LockoutSystemPhoneLineFail = " & chkLockoutSystemPhoneLineFail.Checked & ", LockoutSystemSupervisionFail = " & chkLockoutSystemSupervisionFail.Checked & ", LockoutSystemRadioAux = " & chkLockoutSystemRadioAux.Checked & ", LockoutPowerBatteryLow = " & chkLockoutPowerBatteryLow.Checked & ", LockoutPowerMainsFail = " & chkLockoutPowerMainsFail.Checked & ", LockoutPowerRadioDeviceBatteryLow = " & chkLockoutPowerRadioDeviceBatteryLow.Checked & ", LockoutPowerRadioKeyBatteryLow = " & chkLockoutPowerRadioKeyBatteryLow.Checked & ", LockoutPowerSupplyVoltageLow = " & chkLockoutPowerSupplyVoltageLow.Checked & ", LockoutPowerZoneVoltageLow = " & chkLockoutPowerZoneVoltageLow.Checked & ", ExcludeTamperExternal = " & chkExcludeTamperExternal.Checked & ", ExcludeTamperPanel = " & chkExcludeTamperPanel.Checked & ", ExcludeTamperRadio = " & chkExcludeTamperRadio.Checked & ", ExcludeTamperZones = " & chkExcludeTamperZones.Checked & ", ExcludeSystemBusFail = " & chkExcludeSystemBusFail.Checked & ", ExcludeSystemCodeAlarm = " & chkExcludeSystemCodeAlarm.Checked & ", ExcludeSystemDuressAlarm = " & chkExcludeSystemDuressAlarm.Checked & ", ExcludeSystemKeyswitch = " & chkExcludeSystemKeyswitch.Checked & ", ExcludeSystemMedicalAlarm = " & chkExcludeSystemMedicalAlarm.Checked & ", ExcludeSystemPanelFail = " & chkExcludeSystemPanelFail.Checked & ", ExcludeSystemPanicAlarm = " & chkExcludeSystemPanicAlarm.Checked & ", ExcludeSystemPhoneLineFail = " & chkExcludeSystemPhoneLineFail.Checked & ", ExcludeSystemSupervisionFail = " & chkExcludeSystemSupervisionFail.Checked & ", ExcludeSystemRadioAux = " & chkExcludeSystemRadioAux.Checked & ", ExcludePowerBatteryLow = " & chkExcludePowerBatteryLow.Checked & ", ExcludePowerMainsFail = " & chkExcludePowerMainsFail.Checked & ", ExcludePowerRadioDeviceBatteryLow = " & chkExcludePowerRadioDeviceBatteryLow.Checked & ", ExcludePowerRadioKeyBatteryLow = " & chkExcludePowerRadioKeyBatteryLow.Checked & ", ExcludePowerSupplyVoltageLow = " & chkExcludePowerSupplyVoltageLow.Checked & ", ExcludePowerZoneVoltageLow = " & chkExcludePowerZoneVoltageLow.Checked & ", AlarmTamperExternal = ?, AlarmTamperPanel = ?, AlarmTamperRadio = ?, AlarmTamperZones = ?, AlarmSystemBusFail = ?, AlarmSystemCodeAlarm = ?, AlarmSystemDuressAlarm = ?, AlarmSystemKeyswitch = ?, AlarmSystemMedicalAlarm = ?, AlarmSystemPanelFail = ?, AlarmSystemPanicAlarm = ?, AlarmSystemPhoneLineFail = ?, AlarmSystemSupervisionFail = ?, AlarmSystemRadioAux = ?, AlarmPowerBatteryLow = ?, AlarmPowerMainsFail = ?, AlarmPowerRadioDeviceBatteryLow = ?, AlarmPowerRadioKeyBatteryLow = ?, AlarmPowerSupplyVoltageLow = ?, AlarmPowerZoneVoltageLow = ? WHERE CustomerID = " & cCustomer.CustomerID.ToString

        '   The text values in the order of their placeholders
        Dim txtValues() As TextBox = {txtMainEntryDelay, txtArea1EntryDelay, txtArea2EntryDelay, txtArea3EntryDelay, txtMainExitDelay, txtArea1ExitDelay, txtArea2ExitDelay, txtArea3ExitDelay, txtSirenResetTime, txtMedicalDelay, txtTimerPulseDelay, txtTimerPulseDuration, txtRadioSupervisionTime, txtCodeRetryLimit, txtDuressPrefixNo, txtAlarmSpecialTimer1, txtAlarmTamperExternal, txtAlarmTamperPanel, txtAlarmTamperRadio, txtAlarmTamperZones, txtAlarmSystemBusFail, txtAlarmSystemCodeAlarm, txtAlarmSystemDuressAlarm, txtAlarmSystemKeyswitch, txtAlarmSystemMedicalAlarm, txtAlarmSystemPanelFail, txtAlarmSystemPanicAlarm, txtAlarmSystemPhoneLineFail, txtAlarmSystemSupervisionFail, txtAlarmSystemRadioAux, txtAlarmPowerBatteryLow, txtAlarmPowerMainsFail, txtAlarmPowerRadioDeviceBatteryLow, txtAlarmPowerRadioKeyBatteryLow, txtAlarmPowerSupplyVoltageLow, txtAlarmPowerZoneVoltageLow}

        ' OleDbException is caught before the general Exception, so provider errors get the "SQL
        ' Error" title and everything else gets "General Error". Neither is rethrown, so the
        ' caller always sees a normal return and cannot tell whether the row was written.
        Try

            '   Creates the database connection
            Using myUpdateConnection As New OleDbCommand
            ' The connection is the inner Using and the command the outer one, so the connection
            ' is disposed first and the command right after. Both are disposed even when an
            ' exception leaves the block early, although the explicit Close below is then skipped.
            Using myConnection As New OleDbConnection(strConn)
            ' The connection is opened through the command's Connection property, so the command
            ' runs on this same object and needs no other Open call.
            myUpdateConnection.Connection = myConnection

            '   Opens the connection
            myUpdateConnection.Connection.Open()

            '   Applies the sql to the database connection
            myUpdateConnection.CommandText = strSql
            ' OleDb binds parameters by position, not by name, so the "?" names mean nothing and
            ' only the order counts. The array holds 36 boxes: the first 16 fill the delay and
            ' timer placeholders that come before the check-box columns, and the last 20 fill the
            ' Alarm* placeholders after them. Adding, removing or reordering a column in strSql
            ' means the same change here.
            For Each txtValue As TextBox In txtValues
                ' Each value goes in as the box's raw Text string. The check-box columns are not
                ' parameters at all, because VB turns each Checked value into the word True or
                ' False inside the SQL text.
                myUpdateConnection.Parameters.AddWithValue("?", txtValue.Text)
            Next

            '   If no rows updated then show an error
            If myUpdateConnection.ExecuteNonQuery <> 1 Then
                ' ExecuteNonQuery returns the number of rows affected. Zero rows, which happens
                ' when no tblD24 row has this CustomerID, or more than one row both produce this
                ' message. The changes that were applied are not rolled back.
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If

            '   Closes the connection
            myUpdateConnection.Connection.Close()
            End Using
            End Using

        Catch oExcep As OleDbException

            '   Reports any obdbc errors
            MsgBox(oExcep.Message, MsgBoxStyle.Critical, "SQL Error")

        Catch ex As Exception

            '   Reports any general errors
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")

        End Try

    End Sub

    ''' <summary>
    ''' All the numeric boxes share this one strOriginalText field, so it only ever holds the text
    ''' of the box most recently entered. WinForms raises Enter before that box's Validating, so the
    ''' validators below always get the text the current box had on entry.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(sender As Object, e As EventArgs) Handles txtTimerPulseDuration.Enter, txtAlarmSpecialTimer1.Enter, txtArea1EntryDelay.Enter, txtArea2EntryDelay.Enter, txtArea3EntryDelay.Enter, txtArea1ExitDelay.Enter, txtArea2ExitDelay.Enter, txtArea3ExitDelay.Enter, txtRadioSupervisionTime.Enter, txtAlarmSystemRadioAux.Enter, txtAlarmSystemSupervisionFail.Enter, txtAlarmTamperZones.Enter, txtAlarmSystemMedicalAlarm.Enter, txtAlarmTamperExternal.Enter, txtAlarmTamperPanel.Enter, txtAlarmTamperRadio.Enter, txtAlarmSystemKeyswitch.Enter, txtAlarmSystemPhoneLineFail.Enter, txtAlarmSystemBusFail.Enter, txtAlarmSystemPanelFail.Enter, txtAlarmSystemDuressAlarm.Enter, txtAlarmSystemPanicAlarm.Enter, txtAlarmSystemCodeAlarm.Enter, txtAlarmPowerMainsFail.Enter, txtAlarmPowerBatteryLow.Enter, txtAlarmPowerSupplyVoltageLow.Enter, txtAlarmPowerZoneVoltageLow.Enter, txtAlarmPowerRadioDeviceBatteryLow.Enter, txtAlarmPowerRadioKeyBatteryLow.Enter, txtMainEntryDelay.Enter, txtMainExitDelay.Enter, txtSirenResetTime.Enter, txtDuressPrefixNo.Enter, txtTimerPulseDelay.Enter, txtCodeRetryLimit.Enter, txtMedicalDelay.Enter
        '   Gets the original text for validating
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    '   Only accepts numbers and control keys such as backspace and tab
    Private Sub UserCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTimerPulseDuration.KeyPress, txtAlarmSpecialTimer1.KeyPress, txtArea1EntryDelay.KeyPress, txtArea2EntryDelay.KeyPress, txtArea3EntryDelay.KeyPress, txtArea1ExitDelay.KeyPress, txtArea2ExitDelay.KeyPress, txtArea3ExitDelay.KeyPress, txtRadioSupervisionTime.KeyPress, txtAlarmSystemRadioAux.KeyPress, txtAlarmSystemSupervisionFail.KeyPress, txtAlarmTamperZones.KeyPress, txtAlarmSystemMedicalAlarm.KeyPress, txtAlarmTamperExternal.KeyPress, txtAlarmTamperPanel.KeyPress, txtAlarmTamperRadio.KeyPress, txtAlarmSystemKeyswitch.KeyPress, txtAlarmSystemPhoneLineFail.KeyPress, txtAlarmSystemBusFail.KeyPress, txtAlarmSystemPanelFail.KeyPress, txtAlarmSystemDuressAlarm.KeyPress, txtAlarmSystemPanicAlarm.KeyPress, txtAlarmSystemCodeAlarm.KeyPress, txtAlarmPowerMainsFail.KeyPress, txtAlarmPowerBatteryLow.KeyPress, txtAlarmPowerSupplyVoltageLow.KeyPress, txtAlarmPowerZoneVoltageLow.KeyPress, txtAlarmPowerRadioDeviceBatteryLow.KeyPress, txtAlarmPowerRadioKeyBatteryLow.KeyPress, txtMainEntryDelay.KeyPress, txtMainExitDelay.KeyPress, txtSirenResetTime.KeyPress, txtDuressPrefixNo.KeyPress, txtTimerPulseDelay.KeyPress, txtCodeRetryLimit.KeyPress, txtMedicalDelay.KeyPress
        ' Like "#" matches exactly one digit. Characters below a space, such as backspace (8) and
        ' tab (9), get through because the second test fails for them. A letter such as "a" is at
        ' or above a space and is not a digit, so Handled = True drops it. "7" matches and is
        ' typed normally.
        If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Validated fires only when Validating was not cancelled, so a rejected value never reaches
    ''' this point. It fires whenever a listed control loses focus with validation, even if its
    ''' value did not change, so tabbing through a box is enough to mark the data as changed.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles chkLockoutTamperRadio.Validated, chkLockoutTamperPanel.Validated, txtTimerPulseDuration.Validated, chkAux1ArmedOutput.Validated, txtAlarmSpecialTimer1.Validated, chkEnableTwoButton.Validated, chkZoneWarning.Validated, chkShortcutArming.Validated, chkShortcutExclude.Validated, chkEnableDialler.Validated, chkEnableRadio.Validated, chkKeyswitchUnrestricted.Validated, txtArea1EntryDelay.Validated, txtArea2EntryDelay.Validated, txtArea3EntryDelay.Validated, txtArea1ExitDelay.Validated, txtArea2ExitDelay.Validated, txtArea3ExitDelay.Validated, chkEnableOutputExpander.Validated, txtRadioSupervisionTime.Validated, txtAlarmSystemRadioAux.Validated, chkExcludeSystemRadioAux.Validated, chkLockoutSystemRadioAux.Validated, chkLockoutTamperExternal.Validated, txtAlarmSystemSupervisionFail.Validated, chkExcludeSystemSupervisionFail.Validated, chkLockoutSystemSupervisionFail.Validated, txtAlarmTamperZones.Validated, chkExcludeTamperZones.Validated, chkLockoutTamperZones.Validated, txtAlarmSystemMedicalAlarm.Validated, txtAlarmTamperExternal.Validated, txtAlarmTamperPanel.Validated, txtAlarmTamperRadio.Validated, txtAlarmSystemKeyswitch.Validated, txtAlarmSystemPhoneLineFail.Validated, txtAlarmSystemBusFail.Validated, txtAlarmSystemPanelFail.Validated, txtAlarmSystemDuressAlarm.Validated, txtAlarmSystemPanicAlarm.Validated, txtAlarmSystemCodeAlarm.Validated, txtAlarmPowerMainsFail.Validated, txtAlarmPowerBatteryLow.Validated, txtAlarmPowerSupplyVoltageLow.Validated, txtAlarmPowerZoneVoltageLow.Validated, txtAlarmPowerRadioDeviceBatteryLow.Validated, txtAlarmPowerRadioKeyBatteryLow.Validated, chkExcludePowerRadioDeviceBatteryLow.Validated, chkExcludeSystemMedicalAlarm.Validated, chkExcludePowerZoneVoltageLow.Validated, chkExcludePowerSupplyVoltageLow.Validated, chkExcludePowerBatteryLow.Validated, chkExcludePowerRadioKeyBatteryLow.Validated, chkExcludePowerMainsFail.Validated, chkExcludeSystemCodeAlarm.Validated, chkExcludeSystemPanicAlarm.Validated, chkExcludeSystemDuressAlarm.Validated, chkExcludeSystemPanelFail.Validated, chkExcludeSystemBusFail.Validated, chkExcludeSystemPhoneLineFail.Validated, chkExcludeSystemKeyswitch.Validated, chkExcludeTamperRadio.Validated, chkExcludeTamperPanel.Validated, chkExcludeTamperExternal.Validated, chkLockoutPowerRadioKeyBatteryLow.Validated, chkLockoutPowerRadioDeviceBatteryLow.Validated, chkLockoutPowerZoneVoltageLow.Validated, chkLockoutPowerSupplyVoltageLow.Validated, chkLockoutPowerBatteryLow.Validated, chkLockoutPowerMainsFail.Validated, chkLockoutSystemCodeAlarm.Validated, chkLockoutSystemMedicalAlarm.Validated, chkLockoutSystemPanicAlarm.Validated, chkLockoutSystemDuressAlarm.Validated, chkLockoutSystemPanelFail.Validated, chkLockoutSystemBusFail.Validated, chkLockoutSystemPhoneLineFail.Validated, chkLockoutSystemKeyswitch.Validated, txtMainEntryDelay.Validated, txtMainExitDelay.Validated, txtSirenResetTime.Validated, chkDisableZoneTamper.Validated, txtDuressPrefixNo.Validated, txtTimerPulseDelay.Validated, chkChirpSirenOnKSArm.Validated, chkEntryBeeps.Validated, chkNoAutoExclude.Validated, txtCodeRetryLimit.Validated, txtMedicalDelay.Validated
        ' This flag is the only thing SaveFormData checks before writing. Any control left out of
        ' the Handles list can change without the change ever being saved on its own.
        blnDataChanged = True
    End Sub

#End Region

#Region "Friend Sub"

    ''' <summary>
    ''' Calling EnsureValidate first matters. If the user types into txtMedicalDelay and saves
    ''' without leaving it, that box has not yet raised Validated, so without the focus move
    ''' blnDataChanged could still be False and the edit would be skipped.
    ''' </summary>
    Friend Sub SaveFormData()

        '   Runs the EnsureValidate sub to force the
        '   most recent field to validate
        EnsureValidate()

        '   Firstly test if the data has changed
        If blnDataChanged Then

            '   Run the database update routine
            UpdateDatabase()

        End If

        '   Resets the flag
        blnDataChanged = False

    End Sub

    ''' <summary>
    ''' Moving focus out of the active control makes WinForms raise its Leave, Validating and
    ''' Validated events, which is how a pending edit reaches ControlValidated. When ActiveControl
    ''' is Nothing, no control here holds focus, so there is nothing waiting to validate.
    ''' </summary>
    Private Sub EnsureValidate()

        '   This sub checks if the active control object is nothing
        '   if not then it focuses on the button to end hung cursor
        '   in textbox boxes. It forces the previous text control to validate.
        If ActiveControl IsNot Nothing Then
            ' Focus() only moves the focus and does not click the button, so
            ' RequestDefaultPanelOptions is not raised here. If the active box's Validating
            ' cancels, focus stays in that box and its Validated does not fire.
            btnDefaultPanelOptions.Focus()
        End If

    End Sub

#Region "Validation handler"

    ''' <summary>
    ''' One handler serves the eight entry and exit delay boxes, all of which share the bounds 1 and
    ''' 99.
    ''' </summary>
    Private Sub DelayValidating(sender As Object, e As CancelEventArgs) Handles txtArea1EntryDelay.Validating, txtArea2EntryDelay.Validating, txtArea3EntryDelay.Validating, txtArea1ExitDelay.Validating, txtArea2ExitDelay.Validating, txtArea3ExitDelay.Validating, txtMainEntryDelay.Validating, txtMainExitDelay.Validating

        ' Every sender in the Handles list is a TextBox, so the cast holds. A False result sets
        ' e.Cancel, which keeps focus in the box and stops Validated, so blnDataChanged is not set
        ' for that value.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "The delay can be as short as 1 second or increased up to 99 seconds.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Serves txtAlarmSpecialTimer1 and the 20 Alarm* boxes, which are the same 21 boxes that fill
    ''' the last placeholder of the first group and all the placeholders after the check-box columns
    ''' in UpdateDatabase.
    ''' </summary>
    Private Sub OutputGroupValidating(sender As Object, e As CancelEventArgs) Handles txtAlarmSpecialTimer1.Validating, txtAlarmSystemRadioAux.Validating, txtAlarmSystemSupervisionFail.Validating, txtAlarmTamperZones.Validating, txtAlarmSystemMedicalAlarm.Validating, txtAlarmTamperExternal.Validating, txtAlarmTamperPanel.Validating, txtAlarmTamperRadio.Validating, txtAlarmSystemKeyswitch.Validating, txtAlarmSystemPhoneLineFail.Validating, txtAlarmSystemBusFail.Validating, txtAlarmSystemPanelFail.Validating, txtAlarmSystemDuressAlarm.Validating, txtAlarmSystemPanicAlarm.Validating, txtAlarmSystemCodeAlarm.Validating, txtAlarmPowerMainsFail.Validating, txtAlarmPowerBatteryLow.Validating, txtAlarmPowerSupplyVoltageLow.Validating, txtAlarmPowerZoneVoltageLow.Validating, txtAlarmPowerRadioDeviceBatteryLow.Validating, txtAlarmPowerRadioKeyBatteryLow.Validating

        ' The lower bound is 0 rather than 1 because, as the message says, 0 stands for no output
        ' group.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 31, "Outputs Groups are from 0 to 31 or 0 for no output.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' This box has the same 1 to 99 bounds as the delay boxes but its own message, so it has a
    ''' separate handler.
    ''' </summary>
    Private Sub txtSirenResetTime_Validating(sender As Object, e As CancelEventArgs) Handles txtSirenResetTime.Validating

        ' A failed check leaves focus on txtSirenResetTime, and its Validated is not raised.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "Siren Reset Time can be as short as 1 second or increased up to 99 seconds.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' The bounds are 0 and 48; the message presents them as hours, unlike the delay boxes, which
    ''' are in seconds.
    ''' </summary>
    Private Sub txtMedicalDelay_Validating(sender As Object, e As CancelEventArgs) Handles txtMedicalDelay.Validating

        ' Because the lower bound is 0, an entry of 0 is passed to ValidateNumber as in range.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 48, "Medical Alarm Delay can be as set from 0 to 48 hours.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' One handler serves both txtTimerPulseDuration and txtTimerPulseDelay, even though it is
    ''' named after the delay box, so both share the same bounds and message.
    ''' </summary>
    Private Sub txtTimerPulseDelay_Validating(sender As Object, e As CancelEventArgs) Handles txtTimerPulseDuration.Validating, txtTimerPulseDelay.Validating

        ' The bounds are 0 and 220. The message says the upper part of that range means hours
        ' rather than seconds; the code passes the number on as it is and does not convert it.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 220, "Enter 0 to 100 for seconds or 101 to 220 for 1 to 120 hours.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' The bounds are 0 and 24; the message presents them as hours.
    ''' </summary>
    Private Sub txtRadioSupervisionTime_Validating(sender As Object, e As CancelEventArgs) Handles txtRadioSupervisionTime.Validating

        ' A rejected value keeps focus in txtRadioSupervisionTime until it is corrected.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 24, "Radio Supervision Time can be as set from 0 to 24 hours.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' The validator is given 0 as the lower bound, even though the message speaks of 1 to 9, so 0
    ''' is let through; the message describes it as switching the alarm off.
    ''' </summary>
    Private Sub txtCodeRetryLimit_Validating(sender As Object, e As CancelEventArgs) Handles txtCodeRetryLimit.Validating

        ' The keypress filter still lets the user type "12", so keeping this box to one digit's
        ' worth of values depends on the 9 passed here.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 9, "Code Retry Limit can be as set from 1 to 9. 0 Disables the alarm.", strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' The bounds are the same 0 to 9 as txtCodeRetryLimit, but with a message specific to the
    ''' duress prefix.
    ''' </summary>
    Private Sub txtDuressPrefixNo_Validating(sender As Object, e As CancelEventArgs) Handles txtDuressPrefixNo.Validating

        ' The stored strOriginalText is handed to the validator together with this box, just as in
        ' the other handlers.
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 0, 9, "Duress Prefix number can be any digit for 0 to 9.", strOriginalText) Then e.Cancel = True

    End Sub

#End Region

#Region "Event Handlers"

    '   Declares the event
    Public Delegate Sub RequestDefaultPanelOptionsEventHandler(sender As Object)

    '   Raise the event when the default button is clicked
    Private Sub btnDefaultPanelOptions_Click(sender As Object, e As EventArgs) Handles btnDefaultPanelOptions.Click

        ' The clicked button is passed on as the sender, not this user control. If nothing has
        ' subscribed to RequestDefaultPanelOptions, RaiseEvent does nothing.
        RaiseEvent RequestDefaultPanelOptions(sender)

    End Sub

#End Region

#End Region

End Class
