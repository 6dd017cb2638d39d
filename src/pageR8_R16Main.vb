' Shows and edits one customer's panel options row in tblR8_R16Main. On load it fills the two
' combo boxes, reads the row for Globals.cCustomer.CustomerID into text boxes, combo boxes and
' check boxes, and then paints red any control whose flag in CheckData.OptionsChanged is set. The
' four time boxes accept only digits while typing and are range-checked when focus leaves them.
' Every control that passes validation sets a shared dirty flag. SaveFormData forces any pending
' validation and then writes the whole row back in one UPDATE, but only if that flag is set.
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class pageR8_R16Main
    ''' <summary>
    ''' Set by ControlValidated whenever a watched control loses focus after passing validation. It
    ''' is cleared by RefreshFormData and SaveFormData, and SaveFormData writes the row only while
    ''' it is True.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Keeps RefreshFormData from doing anything until Load has run, so the combo boxes are filled
    ''' before values are matched against them.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Text of the time box that last gained focus. One field is enough because only one box can
    ''' have focus at a time.
    ''' </summary>
    Private strOriginalText As String

    Private Sub pageR8_R16Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cast needs picR8's image to be a Bitmap. Pixels that are exactly black become
        ' transparent.
        CType(picR8.Image, Bitmap).MakeTransparent(Color.Black)

        ' Must be set before RefreshFormData, which returns at once while this is False.
        blnFormLoaded = True
        ' Must run before RefreshFormData so that the stored door bell values have items to match.
        Call FillComboBoxes()
        Call RefreshFormData()
        ' Runs last and only recolours controls. The values it marks have already been loaded.
        Call CheckChanges()
    End Sub
    ''' <summary>
    ''' The numbers paired with each item (1 to 4 for volume, 1 to 9 for type) are the values that
    ''' RefreshFormData looks up from the stored columns. Called only from Load, so the items are
    ''' added once.
    ''' </summary>
    Private Sub FillComboBoxes()
        'Door Bell Volume
        cboAlarmDoorBellVolume.Items.Add(New ListItemNumeric("1", 1))
        cboAlarmDoorBellVolume.Items.Add(New ListItemNumeric("2", 2))
        cboAlarmDoorBellVolume.Items.Add(New ListItemNumeric("3", 3))
        cboAlarmDoorBellVolume.Items.Add(New ListItemNumeric("4", 4))

        'Door Bell Type
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("Westminster"), 1))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("Westminster4Notes"), 2))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("DingDong"), 3))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("DingDongRepetitive"), 4))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("StarSpangledBanner"), 5))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("FurElise"), 6))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("HomeSweetHome"), 7))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("GreenSleeves"), 8))
        cboAlarmDoorBellType.Items.Add(New ListItemNumeric(LocRM.GetString("Chime"), 9))
    End Sub
    ''' <summary>
    ''' Colours are only ever set to red here and never reset, so a mark stays for as long as the
    ''' page is open.
    ''' </summary>
    Private Sub CheckChanges()
        'This iterates through a global array of flags that were written when the main menu connected and was loaded
        'to find out if any of them have changed since the last connect
        Dim blnDatabaseChanged As Boolean() = CheckData.OptionsChanged

        ' Flags 0 to 5 mark the labels beside the time boxes and combo boxes. Flags 6 to 24 mark
        ' the check boxes themselves, in the same order RefreshFormData reads the columns. The
        ' array must hold at least 25 entries or this method throws.
        If blnDatabaseChanged(0) = True Then : lblAlarmEntryDelayTime.ForeColor = Color.Red : End If
        If blnDatabaseChanged(1) = True Then : lblAlarmExitDelayTime.ForeColor = Color.Red : End If
        If blnDatabaseChanged(2) = True Then : lblAlarmResetTime.ForeColor = Color.Red : End If
        If blnDatabaseChanged(3) = True Then : lblAlarmSupervisoryTime.ForeColor = Color.Red : End If
        If blnDatabaseChanged(4) = True Then : lblAlarmDoorBellVolume.ForeColor = Color.Red : End If
        If blnDatabaseChanged(5) = True Then : lblAlarmDoorBellType.ForeColor = Color.Red : End If
        If blnDatabaseChanged(6) = True Then : chkAlarmEntryBeeps.ForeColor = Color.Red : End If
        If blnDatabaseChanged(7) = True Then : chkAlarmTamperLockout.ForeColor = Color.Red : End If
        If blnDatabaseChanged(8) = True Then : chkAlarmAutoExclude.ForeColor = Color.Red : End If
        If blnDatabaseChanged(9) = True Then : chkAlarmDisableBacklighting.ForeColor = Color.Red : End If
        If blnDatabaseChanged(10) = True Then : chkAlarmDisableInternalSiren.ForeColor = Color.Red : End If
        If blnDatabaseChanged(11) = True Then : chkAlarmSirenOnAutoExclude.ForeColor = Color.Red : End If
        If blnDatabaseChanged(12) = True Then : chkAlarmRadioKeyArmSirenWarning.ForeColor = Color.Red : End If
        If blnDatabaseChanged(13) = True Then : chkAlarmShortcutViewMemory.ForeColor = Color.Red : End If
        If blnDatabaseChanged(14) = True Then : chkAlarmShortcutZoneExclude.ForeColor = Color.Red : End If
        If blnDatabaseChanged(15) = True Then : chkAlarmShortcutMonitor.ForeColor = Color.Red : End If
        If blnDatabaseChanged(16) = True Then : chkAlarmShortcutArm.ForeColor = Color.Red : End If
        If blnDatabaseChanged(17) = True Then : chkAlarm2SecondMonitorAlarm.ForeColor = Color.Red : End If
        If blnDatabaseChanged(18) = True Then : chkAlarm2SecondDayAlarm.ForeColor = Color.Red : End If
        If blnDatabaseChanged(19) = True Then : chkAlarmArmDisarmChirps.ForeColor = Color.Red : End If
        If blnDatabaseChanged(20) = True Then : chkAlarmDoubleKeyPanic.ForeColor = Color.Red : End If
        If blnDatabaseChanged(21) = True Then : chkAlarmShortFire.ForeColor = Color.Red : End If
        If blnDatabaseChanged(22) = True Then : chkAlarmShortMedical.ForeColor = Color.Red : End If
        If blnDatabaseChanged(23) = True Then : chkAlarmRadioSubstitution.ForeColor = Color.Red : End If
        If blnDatabaseChanged(24) = True Then : chkAlarmRadioJamming.ForeColor = Color.Red : End If
    End Sub
    ''' <summary>
    ''' Public so the page can be reloaded later, for example after defaults are applied elsewhere.
    ''' Before Load it does nothing.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormLoaded = True Then
            Dim DBDataReader As OleDbDataReader
            Dim connectstring As String
            connectstring = clsDatabase.ConnectStringBuild()
            Try
                Dim DBCommand = New OleDbCommand
                DBCommand.Connection = New OleDbConnection(connectstring)
                DBCommand.Connection.Open()

                With DBCommand
                    ' CustomerID is joined into the text as a number, so the query returns that
                    ' customer's row or rows.
                    .CommandText = "SELECT * from tblR8_R16Main WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

                    DBDataReader = .ExecuteReader

                    ' Only the first row returned is read. If none exists, every control keeps its
                    ' current value and no message is shown.
                    If DBDataReader.Read Then
                        txtAlarmEntryDelayTime.Text = DBDataReader("AlarmEntryDelayTime").ToString
                        txtAlarmExitDelayTime.Text = DBDataReader("AlarmExitDelayTime").ToString
                        txtAlarmResetTime.Text = DBDataReader("AlarmResetTime").ToString
                        txtAlarmSupervisoryTime.Text = DBDataReader("AlarmSupervisoryTime").ToString
                        ' A null column reads as 0, which matches no item and leaves the combo
                        ' box with no selection; the controls after it are still loaded.
                        FindComboItem(cboAlarmDoorBellVolume, CInt(Val(DBDataReader("AlarmDoorBellVolume").ToString)))
                        FindComboItem(cboAlarmDoorBellType, CInt(Val(DBDataReader("AlarmDoorBellType").ToString)))
                        ' CBool of a DBNull column throws. The general handler below catches it,
                        ' and this control and the ones after it keep their previous values.
                        chkAlarmEntryBeeps.Checked = CBool(DBDataReader("AlarmEntryBeeps"))
                        chkAlarmTamperLockout.Checked = CBool(DBDataReader("AlarmTamperLockout"))
                        chkAlarmAutoExclude.Checked = CBool(DBDataReader("AlarmAutoExclude"))
                        chkAlarmDisableBacklighting.Checked = CBool(DBDataReader("AlarmDisableBacklighting"))
                        chkAlarmDisableInternalSiren.Checked = CBool(DBDataReader("AlarmDisableInternalSiren"))
                        chkAlarmSirenOnAutoExclude.Checked = CBool(DBDataReader("AlarmSirenOnAutoExclude"))
                        chkAlarmRadioKeyArmSirenWarning.Checked = CBool(DBDataReader("AlarmRadioKeyArmSirenWarning"))
                        chkAlarmShortcutViewMemory.Checked = CBool(DBDataReader("AlarmShortcutViewMemory"))
                        chkAlarmShortcutZoneExclude.Checked = CBool(DBDataReader("AlarmShortcutZoneExclude"))
                        chkAlarmShortcutMonitor.Checked = CBool(DBDataReader("AlarmShortcutMonitor"))
                        chkAlarmShortcutArm.Checked = CBool(DBDataReader("AlarmShortcutArm"))
                        chkAlarm2SecondMonitorAlarm.Checked = CBool(DBDataReader("Alarm2SecondMonitorAlarm"))
                        chkAlarm2SecondDayAlarm.Checked = CBool(DBDataReader("Alarm2SecondDayAlarm"))
                        chkAlarmArmDisarmChirps.Checked = CBool(DBDataReader("AlarmArmDisarmChirps"))
                        chkAlarmDoubleKeyPanic.Checked = CBool(DBDataReader("AlarmDoubleKeyPanic"))
                        chkAlarmShortFire.Checked = CBool(DBDataReader("AlarmShortFire"))
                        chkAlarmShortMedical.Checked = CBool(DBDataReader("AlarmShortMedical"))
                        chkAlarmRadioSubstitution.Checked = CBool(DBDataReader("AlarmRadioSubstitution"))
                        chkAlarmRadioJamming.Checked = CBool(DBDataReader("AlarmRadioJamming"))
                    End If
                    DBDataReader.Close()

                    .Connection.Close()
                End With
            Catch sqle As OleDbException
                ' OleDbException derives from Exception, so this handler must stay above the
                ' general one to be reached.
                MsgBox(sqle.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
            End Try

            ' Runs even after an error, so edits flagged before a reload are forgotten. Filling
            ' controls from code does not raise Validated, so loading itself never sets the flag.
            blnDataChanged = False
        End If
    End Sub
    ''' <summary>
    ''' Writes every field on the page at once, whether or not each one changed. The parameter
    ''' values are the raw text box strings.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim DBCommand As OleDbCommand
        Dim connectstring As String
        Dim sqlString As String

        connectstring = clsDatabase.ConnectStringBuild()

        ' Only the four time fields go in as parameters. OleDb binds the ? markers by position and
        ' ignores the names, so the AddWithValue calls below must stay in the same order as the
        ' markers. Check boxes are written as the literal text True or False. A combo box with no
        ' selection leaves its column as stored.
        sqlString = "UPDATE tblR8_R16Main " & _
                    "SET AlarmEntryDelayTime = ?" & _
                    ", AlarmExitDelayTime = ?" & _
                    ", AlarmResetTime = ?" & _
                    ", AlarmSupervisoryTime = ?, " & _
                    ComboFragment("AlarmDoorBellVolume", cboAlarmDoorBellVolume) & _
                    ComboFragment("AlarmDoorBellType", cboAlarmDoorBellType) & _
                    "AlarmEntryBeeps = " & chkAlarmEntryBeeps.Checked.ToString & _
                    ", AlarmTamperLockout = " & chkAlarmTamperLockout.Checked.ToString & _
                    ", AlarmAutoExclude = " & chkAlarmAutoExclude.Checked.ToString & _
                    ", AlarmDisableBacklighting = " & chkAlarmDisableBacklighting.Checked.ToString & _
                    ", AlarmDisableInternalSiren = " & chkAlarmDisableInternalSiren.Checked.ToString & _
                    ", AlarmSirenOnAutoExclude = " & chkAlarmSirenOnAutoExclude.Checked.ToString & _
                    ", AlarmRadioKeyArmSirenWarning = " & chkAlarmRadioKeyArmSirenWarning.Checked.ToString & _
                    ", AlarmShortcutViewMemory = " & chkAlarmShortcutViewMemory.Checked.ToString & _
                    ", AlarmShortcutZoneExclude = " & chkAlarmShortcutZoneExclude.Checked.ToString & _
                    ", AlarmShortcutMonitor = " & chkAlarmShortcutMonitor.Checked.ToString & _
                    ", AlarmShortcutArm = " & chkAlarmShortcutArm.Checked.ToString & _
                    ", Alarm2SecondMonitorAlarm = " & chkAlarm2SecondMonitorAlarm.Checked.ToString & _
                    ", Alarm2SecondDayAlarm = " & chkAlarm2SecondDayAlarm.Checked.ToString & _
                    ", AlarmArmDisarmChirps = " & chkAlarmArmDisarmChirps.Checked.ToString & _
                    ", AlarmDoubleKeyPanic = " & chkAlarmDoubleKeyPanic.Checked.ToString & _
                    ", AlarmShortFire = " & chkAlarmShortFire.Checked.ToString & _
                    ", AlarmShortMedical = " & chkAlarmShortMedical.Checked.ToString & _
                    ", AlarmRadioSubstitution = " & chkAlarmRadioSubstitution.Checked.ToString & _
                    ", AlarmRadioJamming = " & chkAlarmRadioJamming.Checked.ToString & _
                    " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

        Try
            DBCommand = New OleDbCommand
            DBCommand.Connection = New OleDbConnection(connectstring)
            DBCommand.Connection.Open()
            DBCommand.CommandText = sqlString
            DBCommand.Parameters.AddWithValue("@AlarmEntryDelayTime", txtAlarmEntryDelayTime.Text)
            DBCommand.Parameters.AddWithValue("@AlarmExitDelayTime", txtAlarmExitDelayTime.Text)
            DBCommand.Parameters.AddWithValue("@AlarmResetTime", txtAlarmResetTime.Text)
            DBCommand.Parameters.AddWithValue("@AlarmSupervisoryTime", txtAlarmSupervisoryTime.Text)
            ' Zero rows means no row exists for this customer. More than one means several rows
            ' share the CustomerID. Both cases show the message, but in the second the rows have
            ' already been updated.
            If DBCommand.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If
            DBCommand.Connection.Close()
        Catch sqle As OleDbException
            MsgBox(sqle.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

#Region "Data Validation"
    ''' <summary>
    ''' Captures the text before editing begins, so the Validating handlers can hand it to
    ''' CheckData.ValidateNumber.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlarmResetTime.Enter, _
                                                                                                    txtAlarmEntryDelayTime.Enter, _
                                                                                                    txtAlarmExitDelayTime.Enter, _
                                                                                                    txtAlarmSupervisoryTime.Enter
        strOriginalText = DirectCast(sender, TextBox).Text
    End Sub
    Private Sub NumericTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlarmResetTime.KeyPress, _
                                                                                                                    txtAlarmEntryDelayTime.KeyPress, _
                                                                                                                    txtAlarmExitDelayTime.KeyPress, _
                                                                                                                    txtAlarmSupervisoryTime.KeyPress
        ' Like "#" matches exactly one digit from 0 to 9.
        If Not e.KeyChar Like "#" Then
            ' Characters below space are control keys such as Backspace (code 8), and they pass
            ' through. For example, '7' is typed, while 'a' (97) and '.' (46) are swallowed.
            If e.KeyChar >= " "c Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validated follows a Validating that was not cancelled, and it fires whenever focus leaves
    ''' the control even if the value is unchanged. Just tabbing through these controls therefore
    ''' marks the page as changed.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlarmResetTime.Validated, _
                                                                                                                        txtAlarmEntryDelayTime.Validated, _
                                                                                                                        txtAlarmExitDelayTime.Validated, _
                                                                                                                        txtAlarmSupervisoryTime.Validated, _
                                                                                                                        cboAlarmDoorBellType.Validated, _
                                                                                                                        cboAlarmDoorBellVolume.Validated, _
                                                                                                                        chkAlarmArmDisarmChirps.Validated, _
                                                                                                                        chkAlarmAutoExclude.Validated, _
                                                                                                                        chkAlarmDisableBacklighting.Validated, _
                                                        chkAlarmDisableInternalSiren.Validated, _
                                                        chkAlarmDoubleKeyPanic.Validated, _
                                                        chkAlarmEntryBeeps.Validated, _
                                                        chkAlarmRadioJamming.Validated, _
                                                        chkAlarmRadioKeyArmSirenWarning.Validated, _
                                                        chkAlarmRadioSubstitution.Validated, _
                                                        chkAlarmShortFire.Validated, _
                                                        chkAlarmShortMedical.Validated, _
                                                        chkAlarmShortcutArm.Validated, _
                                                         chkAlarmShortcutMonitor.Validated, _
                                                         chkAlarmShortcutViewMemory.Validated, _
                                                         chkAlarmShortcutZoneExclude.Validated, _
                                                                                                                        chkAlarmSirenOnAutoExclude.Validated, _
                                                                                                                        chkAlarmTamperLockout.Validated, _
                                                                                                                        chkAlarm2SecondDayAlarm.Validated, _
                                                                                                                        chkAlarm2SecondMonitorAlarm.Validated
        blnDataChanged = True
    End Sub
#End Region

    ''' <summary>
    ''' Called from outside the page to persist it.
    ''' </summary>
    Friend Sub SaveFormData()
        ' Must come before the flag test, so that an edit still in the focused control can set
        ' blnDataChanged first.
        EnsureValidate()

        If blnDataChanged = True Then
            UpdateDatabase()
        End If
        ' Cleared even if the update failed or raised an error, so the same edits are not written
        ' again on the next save unless a control is validated again.
        blnDataChanged = False
    End Sub

    'doing this - forces all textboxes and comboboxes to give up their values and fire the validate event
    Private Sub EnsureValidate()
        ' With no active control, there is no pending validation to force.
        If Not Me.ActiveControl Is Nothing Then
            ' Two different targets make sure focus leaves whatever control had it, even if that
            ' control was one of these two. If a Validating handler cancels, focus stays put and
            ' that control does not set the dirty flag.
            chkAlarmTamperLockout.Focus()
            chkAlarmEntryBeeps.Focus()
        End If
    End Sub

#Region "Validations"
    ''' <summary>
    ''' Setting e.Cancel keeps focus in the box and stops Validated, so an out-of-range value never
    ''' marks the page as changed.
    ''' </summary>
    Private Sub txtAlarmResetTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmResetTime.Validating
        'Reset Time range: 1 to 10
        If Not CheckData.ValidateNumber(DirectCast(sender, Windows.Forms.TextBox), 1, 10, LocRM.GetString("R8_AlarmResetTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other three time boxes, this one allows 0.
    ''' </summary>
    Private Sub txtAlarmSupervisoryTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmSupervisoryTime.Validating
        'Supervisory Time range: 0 to 168
        If Not CheckData.ValidateNumber(DirectCast(sender, Windows.Forms.TextBox), 0, 168, LocRM.GetString("R8_AlarmSupervisoryTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the reset time handler, with the range stated above.
    ''' </summary>
    Private Sub txtEntryDelayTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmEntryDelayTime.Validating
        'Entry Delay Time range: 1 to 99
        If Not CheckData.ValidateNumber(DirectCast(sender, Windows.Forms.TextBox), 1, 99, LocRM.GetString("R8_EntryDelayTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Same limits as the entry delay. Each box is checked on its own, with no rule linking the
    ''' two.
    ''' </summary>
    Private Sub txtExitDelayTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmExitDelayTime.Validating
        'Exit Delay Time range: 1 to 99
        If Not CheckData.ValidateNumber(DirectCast(sender, Windows.Forms.TextBox), 1, 99, LocRM.GetString("R8_ExitDelayTime_Validate"), strOriginalText) Then
            e.Cancel = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The page does not reset its own controls. It only announces the request, and any handler
    ''' attached to this event must do the work.
    ''' </summary>
    Public Event RequestFactoryDefaultPanelOptions(ByVal sender As Object)
    Private Sub btnFactoryDefaultPanelOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactoryDefaultPanelOptions.Click
        ' Passes on the button rather than the page as the sender.
        RaiseEvent RequestFactoryDefaultPanelOptions(sender)
    End Sub

End Class
