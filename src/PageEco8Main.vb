' Loads one customer's row from tblEco8 into a page of text boxes and check boxes, lets the user
' edit it, and writes the whole row back. On Load the page sets blnFormLoaded, fills the controls
' through RefreshFormData, then colors red each control whose entry in CheckData.OptionsChanged is
' set. Every control's Validated event sets blnDataChanged. SaveFormData forces the focused
' control to validate, runs UpdateDatabase only when that flag is set, and then clears it. The
' three numeric text boxes accept only digits, save their text on Enter in strOriginalText, and
' are range-checked from 1 to 99 on Validating.
Imports System.ComponentModel

Public Class pageEco8Main

#Region "Declarations"
    ''' <summary>
    ''' Set by ControlValidated and read and cleared only by SaveFormData. It records that some
    ''' control passed validation, not that a value differs, so simply tabbing through a control
    ''' sets it.
    ''' </summary>
    Private blnDataChanged As Boolean        'A flag to determine if any data has been changed
    ''' <summary>
    ''' Set only in the Load handler. Until then RefreshFormData returns at once, so calls made
    ''' before the page loads do not touch the controls or the database.
    ''' </summary>
    Private blnFormLoaded As Boolean         'A flag to determine if the form has been activated
    ''' <summary>
    ''' A single field shared by all three numeric text boxes. It holds the text of whichever box
    ''' was entered last, which is the box that is being validated when it loses focus.
    ''' </summary>
    Private strOriginalText As String        'Used by CheckData to hold the original value of a changed textbox
    ''' <summary>
    ''' Raised only by the factory defaults button, with that button as sender. The page resets
    ''' nothing itself; what happens is up to whoever handles the event.
    ''' </summary>
    Public Event RequestFactoryDefaultP97E(ByVal sender As Object)
#End Region

    ''' <summary>
    ''' The flag must be set before RefreshFormData, because that method returns early while it is
    ''' False. CheckChanges runs after the controls are filled.
    ''' </summary>
    Private Sub pageEco8Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnFormLoaded = True                 'Set the form loaded flag
        RefreshFormData()                    'Reload the form data
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Each index of the OptionsChanged array is tied to one fixed control. The array must have at
    ''' least 40 entries, or index 39 throws. This method only turns colors red and never restores
    ''' them.
    ''' </summary>
    Private Sub CheckChanges()

        With CheckData.OptionsChanged
            ' Index 0 to 2 color the labels beside the text boxes, not the boxes themselves. The
            ' remaining indices color the check box captions.
            Dim blnChanged() As Boolean = CheckData.OptionsChanged
            If blnChanged(0) = True Then lblAlarmEntryDelayTime.ForeColor = Color.Red 'P26
            If blnChanged(1) = True Then lblAlarmExitDelay.ForeColor = Color.Red 'P28
            If blnChanged(2) = True Then lblAlarmResetTime.ForeColor = Color.Red 'P29

            If blnChanged(3) = True Then chkAlarmEntryBeeps.ForeColor = Color.Red 'P60-E1
            If blnChanged(4) = True Then chkAlarmKeyswitchArmDisarm.ForeColor = Color.Red 'P60-E3
            If blnChanged(5) = True Then chkAlarmTamperLockout.ForeColor = Color.Red 'P60-E4
            If blnChanged(6) = True Then chkAlarmAutoExclude.ForeColor = Color.Red 'P60-E6
            If blnChanged(7) = True Then chkAlarmDisableDisplay.ForeColor = Color.Red 'P60-E7

            If blnChanged(8) = True Then chkAlarmShortcutViewMemory.ForeColor = Color.Red 'P62-E1
            If blnChanged(9) = True Then chkAlarmShortcutZoneExclude.ForeColor = Color.Red 'P62-E2
            If blnChanged(10) = True Then chkAlarmShortcutMonitor.ForeColor = Color.Red 'P62-E3
            If blnChanged(11) = True Then chkAlarmSmokeOutputResetOnAux1.ForeColor = Color.Red 'P62-E4
            If blnChanged(12) = True Then chkAlarmShortcutArea1Arm.ForeColor = Color.Red 'P62-E5
            If blnChanged(13) = True Then chkAlarmShortcutArea2Arm.ForeColor = Color.Red 'P62-E6
            ' The mapping follows the index, not the line order. Indices 22 and 23 appear here
            ' among the shortcut options, while 14 to 21 follow below.
            If blnChanged(22) = True Then chkAlarmShortcutFire.ForeColor = Color.Red 'P64-E7
            If blnChanged(23) = True Then chkAlarmShortcutMedical.ForeColor = Color.Red 'P64-E8

            If blnChanged(14) = True Then chkAlarmSirenAutoExclude.ForeColor = Color.Red 'P62-E7
            If blnChanged(15) = True Then chkAlarmExitDelayFactor.ForeColor = Color.Red 'P62-E8

            If blnChanged(16) = True Then chkAlarmMonitor2Second.ForeColor = Color.Red 'P64-E1
            If blnChanged(17) = True Then chkAlarmDay2Second.ForeColor = Color.Red 'P64-E2
            If blnChanged(18) = True Then chkAlarmChime.ForeColor = Color.Red 'P64-E3
            If blnChanged(19) = True Then chkAlarmArmDisarmChirp.ForeColor = Color.Red 'P64-E4
            If blnChanged(20) = True Then chkAlarm50Hz.ForeColor = Color.Red 'P64-E5
            If blnChanged(21) = True Then chkAlarmDoubleKeyPanic.ForeColor = Color.Red 'P64-E6

            'P61 and P63
            If blnChanged(24) = True Then chkTamperReset.ForeColor = Color.Red 'P61-1
            If blnChanged(25) = True Then chkTamperStrobe.ForeColor = Color.Red 'P61-2
            If blnChanged(26) = True Then chkTamperSonalert.ForeColor = Color.Red 'P61-3
            If blnChanged(27) = True Then chkTamperSiren.ForeColor = Color.Red 'P61-4
            If blnChanged(28) = True Then chkPanicReset.ForeColor = Color.Red 'P61-5
            If blnChanged(29) = True Then chkPanicStrobe.ForeColor = Color.Red 'P61-6
            If blnChanged(30) = True Then chkPanicSonalert.ForeColor = Color.Red 'P61-7
            If blnChanged(31) = True Then chkPanicSiren.ForeColor = Color.Red 'P61-8
            If blnChanged(32) = True Then chkMonitorReset.ForeColor = Color.Red 'P63-1
            If blnChanged(33) = True Then chkMonitorStrobe.ForeColor = Color.Red 'P63-2
            If blnChanged(34) = True Then chkMonitorSonalert.ForeColor = Color.Red 'P63-3
            If blnChanged(35) = True Then chkMonitorSiren.ForeColor = Color.Red 'P63-4
            If blnChanged(36) = True Then chkDayReset.ForeColor = Color.Red 'P63-5
            If blnChanged(37) = True Then chkDayStrobe.ForeColor = Color.Red 'P63-6
            If blnChanged(38) = True Then chkDaySonalert.ForeColor = Color.Red 'P63-7
            If blnChanged(39) = True Then chkDaySiren.ForeColor = Color.Red 'P63-8
        End With

    End Sub

    ''' <summary>
    ''' Fills every control from the first row matching the current customer. If no row matches, the
    ''' controls keep whatever they showed before.
    ''' </summary>
    Public Sub RefreshFormData()
        If Not blnFormLoaded Then Return         'Only refresh form data if the form has been loaded

        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing 'OleDbDataReader object
        ' The connect string comes from clsDatabase, so this page uses the same data source as the
        ' update path, which goes through clsDatabase.ExecuteSQLUpdateStatement.
        Dim theConnectString As String = clsDatabase.ConnectStringBuild 'Fetch the appropriate connect string

        Dim myConnect As New System.Data.OleDb.OleDbCommand
        Try
            ' The connection is created inside Try so that the Finally block can close it. If the
            ' constructor or Open throws, the Nothing checks below skip whatever was never
            ' created.
            myConnect.Connection = New System.Data.OleDb.OleDbConnection(theConnectString)
            myConnect.Connection.Open()

            With myConnect
                ' OleDb binds parameters by position, so the single ? is filled by the one
                ' parameter added next; its name is not used for matching.
                .CommandText = "SELECT * from tblEco8 WHERE CustomerID = ?"
                .Parameters.AddWithValue("@CustomerID", cCustomer.CustomerID)
                reader = .ExecuteReader
            End With

            ' Only the first row is read. A later CBool on a null column throws, which the general
            ' handler reports, leaving earlier controls filled and later ones unchanged.
            If reader.Read Then
                ' ToString turns a null column into an empty string, so the text boxes never throw
                ' here, unlike the CBool lines below.
                txtAlarmEntryDelayTime.Text = reader.Item("AlarmEntryDelayTime").ToString
                txtAlarmExitDelay.Text = reader.Item("AlarmExitDelay").ToString
                txtAlarmResetTime.Text = reader.Item("AlarmResetTime").ToString

                chkAlarmEntryBeeps.Checked = CBool(reader.Item("AlarmEntryBeeps"))
                chkAlarmKeyswitchArmDisarm.Checked = CBool(reader.Item("AlarmKeyswitchArmDisarm"))
                chkAlarmTamperLockout.Checked = CBool(reader.Item("AlarmTamperLockout"))
                chkAlarmAutoExclude.Checked = CBool(reader.Item("AlarmAutoExclude"))
                chkAlarmDisableDisplay.Checked = CBool(reader.Item("AlarmDisableDisplay"))

                chkAlarmShortcutViewMemory.Checked = CBool(reader.Item("AlarmShortcutViewMemory"))
                chkAlarmShortcutZoneExclude.Checked = CBool(reader.Item("AlarmShortcutZoneExclude"))
                chkAlarmShortcutMonitor.Checked = CBool(reader.Item("AlarmShortcutMonitor"))
                chkAlarmSmokeOutputResetOnAux1.Checked = CBool(reader.Item("AlarmSmokeOutputResetOnAux1"))
                chkAlarmShortcutArea1Arm.Checked = CBool(reader.Item("AlarmShortcutArea1Arm"))
                chkAlarmShortcutArea2Arm.Checked = CBool(reader.Item("AlarmShortcutArea2Arm"))

                chkAlarmSirenAutoExclude.Checked = CBool(reader.Item("AlarmSirenAutoExclude"))
                chkAlarmExitDelayFactor.Checked = CBool(reader.Item("AlarmExitDelayFactor"))
                chkAlarmMonitor2Second.Checked = CBool(reader.Item("AlarmMonitor2Second"))
                chkAlarmDay2Second.Checked = CBool(reader.Item("AlarmDay2Second"))
                chkAlarmChime.Checked = CBool(reader.Item("AlarmChime"))
                chkAlarmArmDisarmChirp.Checked = CBool(reader.Item("AlarmArmDisarmChirp"))
                chkAlarm50Hz.Checked = CBool(reader.Item("Alarm50Hz"))
                chkAlarmDoubleKeyPanic.Checked = CBool(reader.Item("AlarmDoubleKeyPanic"))
                chkAlarmShortcutFire.Checked = CBool(reader.Item("AlarmShortcutFire"))
                chkAlarmShortcutMedical.Checked = CBool(reader.Item("AlarmShortcutMedical"))

                chkTamperReset.Checked = CBool(reader.Item("AlarmTamperReset"))
                chkTamperStrobe.Checked = CBool(reader.Item("AlarmTamperStrobe"))
                chkTamperSonalert.Checked = CBool(reader.Item("AlarmTamperSonalert"))
                chkTamperSiren.Checked = CBool(reader.Item("AlarmTamperSiren"))

                chkPanicReset.Checked = CBool(reader.Item("AlarmPanicReset"))
                chkPanicStrobe.Checked = CBool(reader.Item("AlarmPanicStrobe"))
                chkPanicSonalert.Checked = CBool(reader.Item("AlarmPanicSonalert"))
                chkPanicSiren.Checked = CBool(reader.Item("AlarmPanicSiren"))

                chkMonitorReset.Checked = CBool(reader.Item("AlarmMonitorReset"))
                chkMonitorStrobe.Checked = CBool(reader.Item("AlarmMonitorStrobe"))
                chkMonitorSonalert.Checked = CBool(reader.Item("AlarmMonitorSonalert"))
                chkMonitorSiren.Checked = CBool(reader.Item("AlarmMonitorSiren"))

                chkDayReset.Checked = CBool(reader.Item("AlarmDayReset"))
                chkDayStrobe.Checked = CBool(reader.Item("AlarmDayStrobe"))
                chkDaySonalert.Checked = CBool(reader.Item("AlarmDaySonalert"))
                chkDaySiren.Checked = CBool(reader.Item("AlarmDaySiren"))
            End If

        Catch eSQL As OleDb.OleDbException
            MsgBox(eSQL.Message, vbCritical, "SQL Error")
        Catch e As Exception
            MsgBox(e.Message, vbCritical, "General Error")
        Finally
            ' The reader is closed before its connection, and both checks let this run even when
            ' the query never started.
            If reader IsNot Nothing Then reader.Close()
            If myConnect.Connection IsNot Nothing Then myConnect.Connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every control back in one UPDATE for the current customer. The three text values are
    ''' quoted, with each single quote doubled; for example O'1 becomes 'O''1'.
    ''' </summary>
    Private Sub UpdateDatabase()                 'Update Database with latest form data
        Dim strSQL As String
        strSQL = "UPDATE tblEco8 SET AlarmEntryDelayTime = '" & txtAlarmEntryDelayTime.Text.Replace("'", "''") & _
        "', AlarmExitDelay = '" & txtAlarmExitDelay.Text.Replace("'", "''") & _
        "', AlarmResetTime = '" & txtAlarmResetTime.Text.Replace("'", "''") & _
        "', AlarmEntryBeeps = " & chkAlarmEntryBeeps.Checked.ToString & _
        ", AlarmKeyswitchArmDisarm = " & chkAlarmKeyswitchArmDisarm.Checked.ToString & _
        ", AlarmTamperLockout = " & chkAlarmTamperLockout.Checked.ToString & _
        ", AlarmAutoExclude = " & chkAlarmAutoExclude.Checked.ToString & _
        ", AlarmDisableDisplay = " & chkAlarmDisableDisplay.Checked.ToString & _
        ", AlarmShortcutViewMemory = " & chkAlarmShortcutViewMemory.Checked.ToString & _
        ", AlarmShortcutZoneExclude = " & chkAlarmShortcutZoneExclude.Checked.ToString & _
        ", AlarmShortcutMonitor = " & chkAlarmShortcutMonitor.Checked.ToString & _
        ", AlarmSmokeOutputResetOnAux1 = " & chkAlarmSmokeOutputResetOnAux1.Checked.ToString & _
        ", AlarmShortcutArea1Arm = " & chkAlarmShortcutArea1Arm.Checked.ToString & _
        ", AlarmShortcutArea2Arm = " & chkAlarmShortcutArea2Arm.Checked.ToString & _
        ", AlarmSirenAutoExclude = " & chkAlarmSirenAutoExclude.Checked.ToString & _
        ", AlarmExitDelayFactor = " & chkAlarmExitDelayFactor.Checked.ToString & _
        ", AlarmMonitor2Second = " & chkAlarmMonitor2Second.Checked.ToString & _
        ", AlarmDay2Second = " & chkAlarmDay2Second.Checked.ToString & _
        ", AlarmChime = " & chkAlarmChime.Checked.ToString & _
        ", AlarmArmDisarmChirp = " & chkAlarmArmDisarmChirp.Checked.ToString & _
        ", Alarm50Hz = " & chkAlarm50Hz.Checked.ToString & _
        ", AlarmDoubleKeyPanic = " & chkAlarmDoubleKeyPanic.Checked.ToString & _
        ", AlarmShortcutFire = " & chkAlarmShortcutFire.Checked.ToString & _
        ", AlarmShortcutMedical = " & chkAlarmShortcutMedical.Checked.ToString & _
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
        " WHERE CustomerID = " & cCustomer.CustomerID.ToString

        ' Failure is reported only through this message box. SaveFormData clears blnDataChanged
        ' afterwards either way.
        If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
            MsgBox("Update Failed.", vbCritical, "Update")
        End If
    End Sub
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As EventArgs) Handles txtAlarmEntryDelayTime.Enter, txtAlarmExitDelay.Enter, txtAlarmResetTime.Enter
        ' Captured on Enter so the value from before editing can be passed to
        ' CheckData.ValidateNumber when the box is validated.
        strOriginalText = CType(sender, TextBox).Text 'Save the original value in case it is needed
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
    Handles txtAlarmResetTime.KeyPress, txtAlarmExitDelay.KeyPress, txtAlarmEntryDelayTime.KeyPress
        'Accept only numbers, backspaces and deletes
        If Not CStr(e.KeyChar) Like "#" AndAlso e.KeyChar >= " "c Then e.Handled = True
    End Sub

    ''' <summary>
    ''' One handler for every editable control, so a successful validation of any of them marks the
    ''' page for saving.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As EventArgs) Handles _
    txtAlarmEntryDelayTime.Validated, txtAlarmExitDelay.Validated, txtAlarmResetTime.Validated, _
    chkAlarmEntryBeeps.Validated, chkAlarmKeyswitchArmDisarm.Validated, chkAlarmTamperLockout.Validated, chkAlarmAutoExclude.Validated, chkAlarmDisableDisplay.Validated, _
    chkAlarmShortcutViewMemory.Validated, chkAlarmShortcutZoneExclude.Validated, chkAlarmShortcutMonitor.Validated, chkAlarmSmokeOutputResetOnAux1.Validated, _
    chkAlarmShortcutArea1Arm.Validated, chkAlarmShortcutArea2Arm.Validated, chkAlarmSirenAutoExclude.Validated, chkAlarmExitDelayFactor.Validated, _
    chkAlarmMonitor2Second.Validated, chkAlarmDay2Second.Validated, chkAlarmChime.Validated, chkAlarmArmDisarmChirp.Validated, chkAlarm50Hz.Validated, chkAlarmDoubleKeyPanic.Validated, _
    chkAlarmShortcutFire.Validated, chkAlarmShortcutMedical.Validated, _
    chkTamperReset.Validated, chkTamperStrobe.Validated, chkTamperSonalert.Validated, chkTamperSiren.Validated, _
    chkPanicReset.Validated, chkPanicStrobe.Validated, chkPanicSonalert.Validated, chkPanicSiren.Validated, _
    chkMonitorReset.Validated, chkMonitorStrobe.Validated, chkMonitorSonalert.Validated, chkMonitorSiren.Validated, _
    chkDayReset.Validated, chkDayStrobe.Validated, chkDaySonalert.Validated, chkDaySiren.Validated
        blnDataChanged = True  'Signal that data has been changed
    End Sub

    Friend Sub SaveFormData()
        ' Must come first, so that the control holding focus runs Validating and Validated and can
        ' set blnDataChanged before the check below.
        EnsureValidate()                               'Shift the focus to a dummy control
        If blnDataChanged Then UpdateDatabase()        'If any data has changed then update the database
        blnDataChanged = False                         'Reset the changed flag
    End Sub

    ''' <summary>
    ''' Moving focus makes WinForms validate the control that loses it. If a Validating handler
    ''' cancels, focus stays put and that control's Validated, and so its change flag, does not
    ''' fire.
    ''' </summary>
    Private Sub EnsureValidate()
        'This forces the control with the focus to validate at EndApplicationData time
        If Not Me.ActiveControl Is Nothing Then     'This line forces verification
            ' Two different check boxes are focused in turn. If chkAlarmEntryBeeps already had
            ' focus, the first call would not move focus, but the second one still makes it lose
            ' focus and validate.
            chkAlarmEntryBeeps.Focus()               'This gives the focus to a dummy control which doesn't need to be verified
            chkAlarmKeyswitchArmDisarm.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The value must lie between 1 and 99. strOriginalText, saved on Enter, is passed along with
    ''' the message shown for a bad value.
    ''' </summary>
    Private Sub txtAlarmResetTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmResetTime.Validating
        'Check for a valid value
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "The reset time can be as short as 1 second or increased up to 99 seconds.", strOriginalText) Then
            ' Cancelling keeps focus in the box, so Validated does not run and EnsureValidate
            ' cannot move focus away.
            e.Cancel = True    'Cancel the event if the value is false against the criteria
        End If
    End Sub

    Private Sub txtAlarmSupervisoryTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        'Check for a valid value
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "The Supervisory Time setting is from 1 to 24 hours.", strOriginalText) Then
            e.Cancel = True    'Cancel the event if the value is false against the criteria
        End If
    End Sub

    ''' <summary>
    ''' Same 1 to 99 check as the reset time, with its own message and the text saved when the box
    ''' was entered.
    ''' </summary>
    Private Sub txtEntryDelayTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime.Validating
        'Check for a valid value
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "Entry Delay can be set to a minimum of 1 second and up to a maximum of 99 seconds.", strOriginalText) Then
            e.Cancel = True    'Cancel the event if the value is false against the criteria
        End If
    End Sub

    ''' <summary>
    ''' The range is again 1 to 99. The stored value is not multiplied here; any factor applied
    ''' through chkAlarmExitDelayFactor is outside this check.
    ''' </summary>
    Private Sub txtAreaExitDelay_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmExitDelay.Validating
        'Check for a valid value
        If Not CheckData.ValidateNumber(CType(sender, TextBox), 1, 99, "The Exit Delay Time can be set to a minimum of 1 and up to 99 seconds. If Exit Time Factor x10 is enabled (P62E8E) then this value will be multiplied by a factor of 10.", strOriginalText) Then
            e.Cancel = True    'Cancel the event if the value is false against the criteria
        End If
    End Sub

    Private Sub btnFactoryDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFactoryDefaults.Click
        ' Passes the clicked button as sender, so a handler that needs the page itself cannot get
        ' it from this argument.
        RaiseEvent RequestFactoryDefaultP97E(sender)
    End Sub
End Class
