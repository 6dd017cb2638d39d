' Loads one customer's D24 settings row from the database into this page's text boxes and check
' boxes, then marks every control whose option is flagged as changed. The load handler sets
' blnFormLoaded before calling RefreshFormData, because that method returns at once while the flag
' is False. Only after the controls are filled does the handler call CheckChanges, so the
' colouring lands on current data. RefreshFormData can be called again from elsewhere in the
' assembly to reload the page, and it clears blnDataChanged after filling the controls. It does
' not call CheckChanges, so a reload alone does not recolour anything.
Imports System.Data.OleDb

Partial Public Class pageD24Main
    Inherits UserControl

    ' Provides the ability to determine when options have been changed compared to what is held in the database
    ' Tracks whether or not the form load has completed. This is because data may be changed from the database too early and incorrectly flagged as a change
    Private Sub pageD24Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag must be True before RefreshFormData runs, because that method exits immediately
        ' while it is False; moving this line below the call would leave the page unfilled on
        ' first display.
        blnFormLoaded = True
        ' Ensure the form is current (defaulted as this is the first piece of data being looked at)
        RefreshFormData()
        ' Perform check, to ensure changed items are highlighted in red
        CheckChanges()
    End Sub
    ' Provides the ability to analyse changed data and report it with a colour emphasis on the actual control that was changed
    Private Sub CheckChanges()
        ' All that occurs inside this sub is that any fields that have changed should be 
        ' indicated by a red text colour on the component
        Dim blnChanged() As Boolean = CheckData.OptionsChanged
        ' Timing and number fields are flagged on their matching label rather than the text box,
        ' by turning its text red. Index layout: 0 is main entry, 1 is main exit, 2 to 4 are area
        ' 1 to 3 entry, 5 to 7 are area 1 to 3 exit, and 8 is special timer 1.
        If blnChanged(0) = True Then lblMainEntryDelay.ForeColor = Color.Red
        If blnChanged(2) = True Then lblArea1EntryDelay.ForeColor = Color.Red
        If blnChanged(3) = True Then lblArea2EntryDelay.ForeColor = Color.Red
        If blnChanged(4) = True Then lblArea3EntryDelay.ForeColor = Color.Red
        If blnChanged(1) = True Then lblMainExitDelay.ForeColor = Color.Red
        If blnChanged(5) = True Then lblArea1ExitDelay.ForeColor = Color.Red
        If blnChanged(6) = True Then lblArea2ExitDelay.ForeColor = Color.Red
        If blnChanged(7) = True Then lblArea3ExitDelay.ForeColor = Color.Red
        ' Indexes 69 to 88 hold the remaining single options: for example 69 is siren reset time,
        ' 77 to 79 are code retry limit, duress prefix and medical delay, 83 and 84 are timer
        ' pulse delay and duration, and 88 is radio supervision time.
        If blnChanged(69) = True Then lblSirenResetTime.ForeColor = Color.Red
        If blnChanged(79) = True Then lblMedicalDelay.ForeColor = Color.Red
        If blnChanged(83) = True Then lblTimerPulseDelay.ForeColor = Color.Red
        If blnChanged(84) = True Then lblTimerPulseDuration.ForeColor = Color.Red
        If blnChanged(88) = True Then lblRadioSupervisionTime.ForeColor = Color.Red
        If blnChanged(77) = True Then lblCodeRetryLimit.ForeColor = Color.Red
        If blnChanged(78) = True Then lblDuressPrefixNo.ForeColor = Color.Red
        If blnChanged(8) = True Then lblAlarmSpecialTimer1.ForeColor = Color.Red
        ' Option check boxes show a change through their own text colour; indexes 70 to 76, 80 to
        ' 82 and 85 to 87 cover them.
        If blnChanged(85) = True Then chkEnableDialler.ForeColor = Color.Red
        If blnChanged(86) = True Then chkEnableRadio.ForeColor = Color.Red
        If blnChanged(87) = True Then chkEnableOutputExpander.ForeColor = Color.Red
        If blnChanged(80) = True Then chkEnableTwoButton.ForeColor = Color.Red
        If blnChanged(81) = True Then chkShortcutArming.ForeColor = Color.Red
        If blnChanged(82) = True Then chkShortcutExclude.ForeColor = Color.Red
        If blnChanged(70) = True Then chkKeyswitchUnrestricted.ForeColor = Color.Red
        If blnChanged(71) = True Then chkChirpSirenOnKSArm.ForeColor = Color.Red
        If blnChanged(72) = True Then chkNoAutoExclude.ForeColor = Color.Red
        If blnChanged(73) = True Then chkEntryBeeps.ForeColor = Color.Red
        If blnChanged(74) = True Then chkDisableZoneTamper.ForeColor = Color.Red
        If blnChanged(75) = True Then chkAux1ArmedOutput.ForeColor = Color.Red
        If blnChanged(76) = True Then chkZoneWarning.ForeColor = Color.Red
        ' Each fault uses three indexes in a row: alarm n, lockout n+1, exclude n+2
        ' (Keyswitch is 9, 10, 11; Tamper External 12, 13, 14).
        If blnChanged(12) = True Then txtAlarmTamperExternal.BackColor = Color.LightCoral
        ' For each fault, the alarm text box gets a LightCoral background while its lockout and
        ' exclude check boxes get a Red background, so these three controls are marked by fill
        ' rather than text colour. The twenty faults start at every third index from 9 to 66,
        ' which fills 9 through 68 without gaps.
        If blnChanged(14) = True Then chkExcludeTamperExternal.BackColor = Color.Red
        If blnChanged(13) = True Then chkLockoutTamperExternal.BackColor = Color.Red
        If blnChanged(21) = True Then txtAlarmTamperPanel.BackColor = Color.LightCoral
        If blnChanged(23) = True Then chkExcludeTamperPanel.BackColor = Color.Red
        If blnChanged(22) = True Then chkLockoutTamperPanel.BackColor = Color.Red
        If blnChanged(60) = True Then txtAlarmTamperRadio.BackColor = Color.LightCoral
        If blnChanged(62) = True Then chkExcludeTamperRadio.BackColor = Color.Red
        If blnChanged(61) = True Then chkLockoutTamperRadio.BackColor = Color.Red
        If blnChanged(63) = True Then txtAlarmTamperZones.BackColor = Color.LightCoral
        If blnChanged(65) = True Then chkExcludeTamperZones.BackColor = Color.Red
        If blnChanged(64) = True Then chkLockoutTamperZones.BackColor = Color.Red
        If blnChanged(33) = True Then txtAlarmSystemBusFail.BackColor = Color.LightCoral
        If blnChanged(35) = True Then chkExcludeSystemBusFail.BackColor = Color.Red
        If blnChanged(34) = True Then chkLockoutSystemBusFail.BackColor = Color.Red
        If blnChanged(51) = True Then txtAlarmSystemCodeAlarm.BackColor = Color.LightCoral
        If blnChanged(53) = True Then chkExcludeSystemCodeAlarm.BackColor = Color.Red
        If blnChanged(52) = True Then chkLockoutSystemCodeAlarm.BackColor = Color.Red
        If blnChanged(39) = True Then txtAlarmSystemDuressAlarm.BackColor = Color.LightCoral
        If blnChanged(41) = True Then chkExcludeSystemDuressAlarm.BackColor = Color.Red
        If blnChanged(40) = True Then chkLockoutSystemDuressAlarm.BackColor = Color.Red
        If blnChanged(9) = True Then txtAlarmSystemKeyswitch.BackColor = Color.LightCoral
        If blnChanged(11) = True Then chkExcludeSystemKeyswitch.BackColor = Color.Red
        If blnChanged(10) = True Then chkLockoutSystemKeyswitch.BackColor = Color.Red
        If blnChanged(45) = True Then txtAlarmSystemMedicalAlarm.BackColor = Color.LightCoral
        If blnChanged(47) = True Then chkExcludeSystemMedicalAlarm.BackColor = Color.Red
        If blnChanged(46) = True Then chkLockoutSystemMedicalAlarm.BackColor = Color.Red
        If blnChanged(36) = True Then txtAlarmSystemPanelFail.BackColor = Color.LightCoral
        If blnChanged(38) = True Then chkExcludeSystemPanelFail.BackColor = Color.Red
        If blnChanged(37) = True Then chkLockoutSystemPanelFail.BackColor = Color.Red
        If blnChanged(42) = True Then txtAlarmSystemPanicAlarm.BackColor = Color.LightCoral
        If blnChanged(44) = True Then chkExcludeSystemPanicAlarm.BackColor = Color.Red
        If blnChanged(43) = True Then chkLockoutSystemPanicAlarm.BackColor = Color.Red
        If blnChanged(30) = True Then txtAlarmSystemPhoneLineFail.BackColor = Color.LightCoral
        If blnChanged(32) = True Then chkExcludeSystemPhoneLineFail.BackColor = Color.Red
        If blnChanged(31) = True Then chkLockoutSystemPhoneLineFail.BackColor = Color.Red
        If blnChanged(66) = True Then txtAlarmSystemRadioAux.BackColor = Color.LightCoral
        If blnChanged(68) = True Then chkExcludeSystemRadioAux.BackColor = Color.Red
        If blnChanged(67) = True Then chkLockoutSystemRadioAux.BackColor = Color.Red
        If blnChanged(48) = True Then txtAlarmSystemSupervisionFail.BackColor = Color.LightCoral
        If blnChanged(50) = True Then chkExcludeSystemSupervisionFail.BackColor = Color.Red
        If blnChanged(49) = True Then chkLockoutSystemSupervisionFail.BackColor = Color.Red
        If blnChanged(27) = True Then txtAlarmPowerBatteryLow.BackColor = Color.LightCoral
        If blnChanged(29) = True Then chkExcludePowerBatteryLow.BackColor = Color.Red
        If blnChanged(28) = True Then chkLockoutPowerBatteryLow.BackColor = Color.Red
        ' Worked example: Mains Fail starts at 24, so index 24 marks txtAlarmPowerMainsFail, 25
        ' its lockout box and 26 its exclude box.
        If blnChanged(24) = True Then txtAlarmPowerMainsFail.BackColor = Color.LightCoral
        If blnChanged(26) = True Then chkExcludePowerMainsFail.BackColor = Color.Red
        If blnChanged(25) = True Then chkLockoutPowerMainsFail.BackColor = Color.Red
        If blnChanged(54) = True Then txtAlarmPowerRadioDeviceBatteryLow.BackColor = Color.LightCoral
        If blnChanged(56) = True Then chkExcludePowerRadioDeviceBatteryLow.BackColor = Color.Red
        If blnChanged(55) = True Then chkLockoutPowerRadioDeviceBatteryLow.BackColor = Color.Red
        If blnChanged(57) = True Then txtAlarmPowerRadioKeyBatteryLow.BackColor = Color.LightCoral
        If blnChanged(59) = True Then chkExcludePowerRadioKeyBatteryLow.BackColor = Color.Red
        If blnChanged(58) = True Then chkLockoutPowerRadioKeyBatteryLow.BackColor = Color.Red
        If blnChanged(15) = True Then txtAlarmPowerSupplyVoltageLow.BackColor = Color.LightCoral
        If blnChanged(17) = True Then chkExcludePowerSupplyVoltageLow.BackColor = Color.Red
        If blnChanged(16) = True Then chkLockoutPowerSupplyVoltageLow.BackColor = Color.Red
        If blnChanged(18) = True Then txtAlarmPowerZoneVoltageLow.BackColor = Color.LightCoral
        If blnChanged(20) = True Then chkExcludePowerZoneVoltageLow.BackColor = Color.Red
        If blnChanged(19) = True Then chkLockoutPowerZoneVoltageLow.BackColor = Color.Red
    End Sub
    ' General form refresh which occurs whenever all data is loaded or refreshed
    Friend Sub RefreshFormData()
        ' Check if this is the first call for data. This ignores the call if it's too early
        If blnFormLoaded = False Then Exit Sub
        ' A new connection is built from this string, opened and closed on every refresh rather
        ' than kept open between calls.
        Dim strConnect As String = clsDatabase.ConnectStringBuild
        Dim oleData As OleDbDataReader = Nothing
        Dim oleConnect As OleDbConnection = Nothing
        Try
            ' The reader and connection are declared outside the Try as Nothing so the Finally
            ' block can close whichever of them was created before a failure.
            oleConnect = New OleDbConnection(strConnect)
            Dim oleCommand As New OleDbCommand With {
                .Connection = oleConnect
            }
            oleCommand.Connection.Open()
            With oleCommand
                ' OleDb binds parameters by position to each ? marker, not by name, so the
                ' "@CustomerID" label is only descriptive; adding more markers requires adding
                ' parameters in the same order.
                .CommandText = "SELECT * from tblD24 WHERE CustomerID = ?"
                .Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                oleData = .ExecuteReader
            End With
            ' Only the first matching row is read. If the customer has no row, every control keeps
            ' its current value, yet blnDataChanged is still cleared below.
            If oleData.Read Then
                ' Text fields go through ToString, so a null column becomes text through
                ' DBNull.ToString instead of throwing.
                txtMainEntryDelay.Text = oleData("MainEntryDelay").ToString
                txtArea1EntryDelay.Text = oleData("Area1EntryDelay").ToString
                txtArea2EntryDelay.Text = oleData("Area2EntryDelay").ToString
                txtArea3EntryDelay.Text = oleData("Area3EntryDelay").ToString
                txtMainExitDelay.Text = oleData("MainExitDelay").ToString
                txtArea1ExitDelay.Text = oleData("Area1ExitDelay").ToString
                txtArea2ExitDelay.Text = oleData("Area2ExitDelay").ToString
                txtArea3ExitDelay.Text = oleData("Area3ExitDelay").ToString
                txtSirenResetTime.Text = oleData("SirenResetTime").ToString
                txtMedicalDelay.Text = oleData("MedicalDelay").ToString
                txtTimerPulseDelay.Text = oleData("TimerPulseDelay").ToString
                txtTimerPulseDuration.Text = oleData("TimerPulseDuration").ToString
                txtRadioSupervisionTime.Text = oleData("RadioSupervisionTime").ToString
                txtCodeRetryLimit.Text = oleData("CodeRetryLimit").ToString
                txtDuressPrefixNo.Text = oleData("DuressPrefixNo").ToString
                txtAlarmSpecialTimer1.Text = oleData("AlarmSpecialTimer1").ToString
                ' Check boxes take the column value through an implicit conversion to Boolean. A
                ' null in any of these columns fails the cast and lands in the general Exception
                ' handler, so the controls after it are not filled and blnDataChanged is not
                ' cleared.
                chkEnableDialler.Checked = oleData("EnableDialler")
                chkEnableRadio.Checked = oleData("EnableRadio")
                chkEnableOutputExpander.Checked = oleData("EnableOutputExpander")
                chkEnableTwoButton.Checked = oleData("EnableTwoButton")
                chkShortcutArming.Checked = oleData("ShortcutArming")
                chkShortcutExclude.Checked = oleData("ShortcutExclude")
                chkKeyswitchUnrestricted.Checked = oleData("KeyswitchUnrestricted")
                chkChirpSirenOnKSArm.Checked = oleData("ChirpSirenOnKSArm")
                chkNoAutoExclude.Checked = oleData("NoAutoExclude")
                chkEntryBeeps.Checked = oleData("EntryBeeps")
                chkDisableZoneTamper.Checked = oleData("DisableZoneTamper")
                chkAux1ArmedOutput.Checked = oleData("Aux1ArmedOutput")
                chkZoneWarning.Checked = oleData("ZoneWarning")
                ' The lockout and exclude column names match the check box names without their
                ' "chk" prefix; CheckChanges colours the same boxes by the index triples.
                chkLockoutTamperExternal.Checked = oleData("LockoutTamperExternal")
                chkLockoutTamperPanel.Checked = oleData("LockoutTamperPanel")
                chkLockoutTamperRadio.Checked = oleData("LockoutTamperRadio")
                chkLockoutTamperZones.Checked = oleData("LockoutTamperZones")
                chkLockoutSystemBusFail.Checked = oleData("LockoutSystemBusFail")
                chkLockoutSystemCodeAlarm.Checked = oleData("LockoutSystemCodeAlarm")
                chkLockoutSystemDuressAlarm.Checked = oleData("LockoutSystemDuressAlarm")
                chkLockoutSystemKeyswitch.Checked = oleData("LockoutSystemKeyswitch")
                chkLockoutSystemMedicalAlarm.Checked = oleData("LockoutSystemMedicalAlarm")
                chkLockoutSystemPanelFail.Checked = oleData("LockoutSystemPanelFail")
                chkLockoutSystemPanicAlarm.Checked = oleData("LockoutSystemPanicAlarm")
                chkLockoutSystemPhoneLineFail.Checked = oleData("LockoutSystemPhoneLineFail")
                chkLockoutSystemSupervisionFail.Checked = oleData("LockoutSystemSupervisionFail")
                chkLockoutSystemRadioAux.Checked = oleData("LockoutSystemRadioAux")
                chkLockoutPowerBatteryLow.Checked = oleData("LockoutPowerBatteryLow")
                chkLockoutPowerMainsFail.Checked = oleData("LockoutPowerMainsFail")
                chkLockoutPowerRadioDeviceBatteryLow.Checked = oleData("LockoutPowerRadioDeviceBatteryLow")
                chkLockoutPowerRadioKeyBatteryLow.Checked = oleData("LockoutPowerRadioKeyBatteryLow")
                chkLockoutPowerSupplyVoltageLow.Checked = oleData("LockoutPowerSupplyVoltageLow")
                chkLockoutPowerZoneVoltageLow.Checked = oleData("LockoutPowerZoneVoltageLow")
                chkExcludeTamperExternal.Checked = oleData("ExcludeTamperExternal")
                chkExcludeTamperPanel.Checked = oleData("ExcludeTamperPanel")
                chkExcludeTamperRadio.Checked = oleData("ExcludeTamperRadio")
                chkExcludeTamperZones.Checked = oleData("ExcludeTamperZones")
                chkExcludeSystemBusFail.Checked = oleData("ExcludeSystemBusFail")
                chkExcludeSystemCodeAlarm.Checked = oleData("ExcludeSystemCodeAlarm")
                chkExcludeSystemDuressAlarm.Checked = oleData("ExcludeSystemDuressAlarm")
                chkExcludeSystemKeyswitch.Checked = oleData("ExcludeSystemKeyswitch")
                chkExcludeSystemMedicalAlarm.Checked = oleData("ExcludeSystemMedicalAlarm")
                chkExcludeSystemPanelFail.Checked = oleData("ExcludeSystemPanelFail")
                chkExcludeSystemPanicAlarm.Checked = oleData("ExcludeSystemPanicAlarm")
                chkExcludeSystemPhoneLineFail.Checked = oleData("ExcludeSystemPhoneLineFail")
                chkExcludeSystemSupervisionFail.Checked = oleData("ExcludeSystemSupervisionFail")
                chkExcludeSystemRadioAux.Checked = oleData("ExcludeSystemRadioAux")
                chkExcludePowerBatteryLow.Checked = oleData("ExcludePowerBatteryLow")
                chkExcludePowerMainsFail.Checked = oleData("ExcludePowerMainsFail")
                chkExcludePowerRadioDeviceBatteryLow.Checked = oleData("ExcludePowerRadioDeviceBatteryLow")
                chkExcludePowerRadioKeyBatteryLow.Checked = oleData("ExcludePowerRadioKeyBatteryLow")
                chkExcludePowerSupplyVoltageLow.Checked = oleData("ExcludePowerSupplyVoltageLow")
                chkExcludePowerZoneVoltageLow.Checked = oleData("ExcludePowerZoneVoltageLow")
                ' Alarm columns fill the text boxes that CheckChanges shades LightCoral when their
                ' first index in a triple is set.
                txtAlarmTamperExternal.Text = oleData("AlarmTamperExternal").ToString
                txtAlarmTamperPanel.Text = oleData("AlarmTamperPanel").ToString
                txtAlarmTamperRadio.Text = oleData("AlarmTamperRadio").ToString
                txtAlarmTamperZones.Text = oleData("AlarmTamperZones").ToString
                txtAlarmSystemBusFail.Text = oleData("AlarmSystemBusFail").ToString
                txtAlarmSystemCodeAlarm.Text = oleData("AlarmSystemCodeAlarm").ToString
                txtAlarmSystemDuressAlarm.Text = oleData("AlarmSystemDuressAlarm").ToString
                txtAlarmSystemKeyswitch.Text = oleData("AlarmSystemKeyswitch").ToString
                txtAlarmSystemMedicalAlarm.Text = oleData("AlarmSystemMedicalAlarm").ToString
                txtAlarmSystemPanelFail.Text = oleData("AlarmSystemPanelFail").ToString
                txtAlarmSystemPanicAlarm.Text = oleData("AlarmSystemPanicAlarm").ToString
                txtAlarmSystemPhoneLineFail.Text = oleData("AlarmSystemPhoneLineFail").ToString
                txtAlarmSystemSupervisionFail.Text = oleData("AlarmSystemSupervisionFail").ToString
                txtAlarmSystemRadioAux.Text = oleData("AlarmSystemRadioAux").ToString
                txtAlarmPowerBatteryLow.Text = oleData("AlarmPowerBatteryLow").ToString
                txtAlarmPowerMainsFail.Text = oleData("AlarmPowerMainsFail").ToString
                txtAlarmPowerRadioDeviceBatteryLow.Text = oleData("AlarmPowerRadioDeviceBatteryLow").ToString
                txtAlarmPowerRadioKeyBatteryLow.Text = oleData("AlarmPowerRadioKeyBatteryLow").ToString
                txtAlarmPowerSupplyVoltageLow.Text = oleData("AlarmPowerSupplyVoltageLow").ToString
                txtAlarmPowerZoneVoltageLow.Text = oleData("AlarmPowerZoneVoltageLow").ToString

            End If
            ' Cleared only after all controls are filled, so the flag reflects the database state
            ' just loaded; an exception before this point leaves it as it was.
            blnDataChanged = False
            ' The reader is closed before the connection because an open OleDbDataReader keeps its
            ' connection in use.
            oleData.Close()
            oleCommand.Connection.Close()
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch excep As Exception
            MsgBox(excep.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Runs on success and failure alike, so the reader and connection are closed even when
            ' an exception skipped the closes inside the Try.
            If oleData IsNot Nothing Then oleData.Close()
            If oleConnect IsNot Nothing Then oleConnect.Close()
        End Try
    End Sub

End Class
