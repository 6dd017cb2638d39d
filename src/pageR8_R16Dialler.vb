' Loads, edits and saves one customer's row in tblR8_R16Dialler through text boxes, two combo
' boxes and a set of checkboxes. On Load the combo lists are filled, RefreshFormData copies the
' row into the controls, and CheckChanges colours controls red from CheckData.OptionsChanged.
' While the user edits, KeyPress handlers filter typed characters, Validating handlers check the
' final text against the value saved on Enter, and Validated handlers raise blnDataChanged.
' SaveFormData first forces pending validation, then writes a single UPDATE only when that flag is
' set; blnFormLoaded keeps RefreshFormData from doing anything before Load has run.
Imports System.Data.OleDb
Public Class pageR8_R16Dialler

    ''' <summary>
    ''' Set True by any Validated event and cleared by RefreshFormData and by SaveFormData just
    ''' before UpdateDatabase runs. UpdateDatabase sets it back to True only when it catches an
    ''' exception, so a later SaveFormData tries the write again.
    ''' </summary>
    Dim blnDataChanged As Boolean
    ''' <summary>
    ''' Set at the start of Load; until then RefreshFormData returns without touching the database
    ''' or the controls, so calls made before the page has loaded do nothing.
    ''' </summary>
    Dim blnFormLoaded As Boolean
    Dim strOriginalText As String ' used in conjunction with validation

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub pageR8_R16Dialler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is set before RefreshFormData so that call is not skipped, and the combo boxes
        ' are filled before RefreshFormData hands the stored values to FindComboItem, so those
        ' values have items to match.
        blnFormLoaded = True
        FillComboBoxes()
        RefreshFormData()
        ' Runs after the controls hold the database values; it only ever turns colours red and
        ' never resets them.
        CheckChanges()
    End Sub

    '============
    'Data I/O
    '============
    Friend Sub SaveFormData()
        ' Forcing validation first lets an edit still sitting in the focused control raise its
        ' Validated event, and so blnDataChanged, before the flag is tested. The flag is cleared
        ' before the write, and UpdateDatabase restores it if the write throws.
        EnsureValidate()
        If blnDataChanged Then
            blnDataChanged = False
            UpdateDatabase()
        End If
    End Sub

    Private Sub EnsureValidate()
        ' Moving focus between two checkboxes makes the current control lose focus, which raises
        ' its Validating and Validated events. Two targets are used so focus still leaves
        ' chkDiallerDialWithDialTone if it already had it. When a Validating handler cancels,
        ' focus stays put and that control's Validated never runs.
        If Not Me.ActiveControl Is Nothing Then
            chkDiallerDialWithDialTone.Focus()
            chkDiallerDisable.Focus()
        End If
    End Sub

    Private Sub FillComboBoxes()
        ' The numeric values 1 to 4 here and 1 to 3 below are what the DiallerZoneRestoral and
        ' DiallerDiallingMethod columns hold. UpdateDatabase writes the selected item's Value
        ' back, and the display text comes from LocRM.
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("Immediately"), 1))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("SirenTime"), 2))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("OpeningAndZoneResealed"), 3))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("Opening"), 4))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(LocRM.GetString("Automatic"), 1))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(LocRM.GetString("Decadic"), 2))
        cboDiallerDiallingMethod.Items.Add(New ListItemNumeric(LocRM.GetString("DTMF"), 3))
    End Sub

    Public Sub RefreshFormData()
        Dim objMyConnection As OleDbConnection
        Dim objMyCommand As OleDbCommand
        Dim objMyDataReader As OleDbDataReader
        Dim strConnect As String

        ' Opens its own connection for each refresh, fills the controls from the first matching
        ' row, and disposes the connection in Finally whatever happens.
        If blnFormLoaded Then
            ' Get Customer level details
            strConnect = clsDatabase.ConnectStringBuild

            Try
                objMyCommand = New OleDbCommand
                objMyCommand.Connection = New OleDbConnection(strConnect)
                objMyCommand.Connection.Open()
                With objMyCommand
                    ' CustomerID is appended as its number text, so for customer 42 the statement
                    ' ends in WHERE CustomerID = 42.
                    .CommandText = "SELECT * from tblR8_R16Dialler WHERE CustomerID = " & cCustomer.CustomerID.ToString
                    objMyDataReader = .ExecuteReader
                End With
                ' Only the first row is read. With no row for the customer, every control keeps
                ' whatever it held before.
                If objMyDataReader.Read() Then
                    ' Text columns go through ToString, so a database Null shows as an empty box
                    ' rather than raising an error.
                    txtDiallerAudibleFormatPhoneNumber1.Text = objMyDataReader.Item("DiallerAudibleFormatPhoneNumber1").ToString
                    txtDiallerAudibleFormatPhoneNumber2.Text = objMyDataReader.Item("DiallerAudibleFormatPhoneNumber2").ToString
                    txtDiallerPhoneNumber1.Text = objMyDataReader.Item("DiallerPhoneNumber1").ToString
                    txtDiallerPhoneNumber2.Text = objMyDataReader.Item("DiallerPhoneNumber2").ToString
                    txtDiallerClientAccountNumber.Text = objMyDataReader.Item("DiallerClientAccountNumber").ToString
                    txtDiallerTestCallInterval.Text = objMyDataReader.Item("DiallerTestCallInterval").ToString
                    txtDiallerTimeTillNextTestCall.Text = objMyDataReader.Item("DiallerTimeTillNextTestCall").ToString
                    txtDiallerRingsRequired.Text = objMyDataReader.Item("DiallerRingsRequired").ToString
                    ' CInt and CBool throw on a Null column. The General Error handler then
                    ' reports it, and every control after the failing one keeps its previous
                    ' value.
                    FindComboItem(cboDiallerZoneRestoral, CInt(objMyDataReader.Item("DiallerZoneRestoral")))
                    FindComboItem(cboDiallerDiallingMethod, CInt(objMyDataReader.Item("DiallerDiallingMethod")))
                    chkDiallerMiscAlarmDuress.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmDuress"))
                    chkDiallerMiscAlarmMedical.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmMedical"))
                    chkDiallerMiscAlarmPanic.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmPanic"))
                    chkDiallerMiscAlarmFire.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmFire"))
                    chkDiallerMiscAlarmPanelTamper.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmPanelTamper"))
                    chkDiallerMiscAlarmKeypadTamper.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmKeypadTamper"))
                    chkDiallerMiscAlarmInstall.Checked = CBool(objMyDataReader.Item("DiallerMiscAlarmInstall"))
                    chkDiallerMiscRestoreDuress.Checked = CBool(objMyDataReader.Item("DiallerMiscRestoreDuress"))
                    chkDiallerMiscRestoreMedical.Checked = CBool(objMyDataReader.Item("DiallerMiscRestoreMedical"))
                    chkDiallerMiscRestorePanic.Checked = CBool(objMyDataReader.Item("DiallerMiscRestorePanic"))
                    chkDiallerMiscRestoreFire.Checked = CBool(objMyDataReader.Item("DiallerMiscRestoreFire"))
                    chkDiallerMiscRestorePanelTamper.Checked = CBool(objMyDataReader.Item("DiallerMiscRestorePanelTamper"))
                    chkDiallerMiscRestoreKeypadTamper.Checked = CBool(objMyDataReader.Item("DiallerMiscRestoreKeypadTamper"))
                    chkDiallerMiscRestoreInstall.Checked = CBool(objMyDataReader.Item("DiallerMiscRestoreInstall"))
                    chkDiallerDisable.Checked = CBool(objMyDataReader.Item("DiallerDisable"))
                    chkDiallerDialWithDialTone.Checked = CBool(objMyDataReader.Item("DiallerDialWithDialTone"))
                    chkDiallerReportOpenClose.Checked = CBool(objMyDataReader.Item("DiallerReportOpenClose"))
                    chkDiallerReportForcedOpening.Checked = CBool(objMyDataReader.Item("DiallerReportForcedOpening"))
                    chkDiallerReportSupervision.Checked = CBool(objMyDataReader.Item("DiallerReportSupervision"))
                    chkDiallerEnableLineFaultMonitor.Checked = CBool(objMyDataReader.Item("DiallerEnableLineFaultMonitor"))
                    chkDiallerEnableRemoteUpDownload.Checked = CBool(objMyDataReader.Item("DiallerEnableRemoteUpDownload"))
                    chkDiallerEnableRemoteArming.Checked = CBool(objMyDataReader.Item("DiallerEnableRemoteArming"))
                    chkDiallerEnableRemoteDisarming.Checked = CBool(objMyDataReader.Item("DiallerEnableRemoteDisarming"))
                End If
                objMyDataReader.Close()
                objMyCommand.Connection.Close()
            Catch myError As System.Data.OleDb.OleDbException
                MsgBox(myError.Message, MsgBoxStyle.Critical, "SQL Error")
            Catch myError As Exception
                MsgBox(myError.Message, MsgBoxStyle.Critical, "General Error")
            Finally
                ' Finally also runs when an exception skipped the closes inside the Try, so the
                ' reader is closed and the connection disposed on every path.
                If objMyDataReader IsNot Nothing Then objMyDataReader.Close()
                If objMyCommand IsNot Nothing AndAlso objMyCommand.Connection IsNot Nothing Then objMyCommand.Connection.Dispose()
            End Try
            ' Cleared even after a failed read, so the controls as they now stand are treated as
            ' unchanged.
            blnDataChanged = False
        End If
    End Sub

    Private Sub UpdateDatabase()
        Dim objMyCommand As OleDbCommand
        Dim strConnect As String, strSQL As String
        Dim intReturnCode As Integer

        strConnect = clsDatabase.ConnectStringBuild
        ' Both combo boxes must have a selection. The SelectedItem cast runs inside the Try, so
        ' a Nothing selection is reported by the General Error handler. Checkbox states
        ' are written into the statement as the literals True or False.
        Try
        ' OLE DB binds ? placeholders by position, not by name. The eight text fields below must
        ' therefore be added in exactly this order: the first AddWithValue fills
        ' DiallerAudibleFormatPhoneNumber1, the eighth fills DiallerRingsRequired. The combo
        ' values, checkbox states and CustomerID are written directly into the statement text.
        strSQL = "UPDATE tblR8_R16Dialler SET" & _
           " DiallerAudibleFormatPhoneNumber1 = ?" & _
           ", DiallerAudibleFormatPhoneNumber2 = ?" & _
           ", DiallerPhoneNumber1 = ?" & _
           ", DiallerPhoneNumber2 = ?" & _
           ", DiallerClientAccountNumber = ?" & _
           ", DiallerTestCallInterval = ?" & _
           ", DiallerTimeTillNextTestCall = ?" & _
           ", DiallerRingsRequired = ?" & _
           ", DiallerZoneRestoral = " & CType(cboDiallerZoneRestoral.SelectedItem, ListItemNumeric).Value.ToString & _
           ", DiallerDiallingMethod = " & CType(cboDiallerDiallingMethod.SelectedItem, ListItemNumeric).Value.ToString & _
           ", DiallerMiscAlarmDuress = " & chkDiallerMiscAlarmDuress.Checked.ToString & _
           ", DiallerMiscAlarmMedical = " & chkDiallerMiscAlarmMedical.Checked.ToString & _
           ", DiallerMiscAlarmPanic = " & chkDiallerMiscAlarmPanic.Checked.ToString & _
           ", DiallerMiscAlarmFire = " & chkDiallerMiscAlarmFire.Checked.ToString & _
           ", DiallerMiscAlarmPanelTamper = " & chkDiallerMiscAlarmPanelTamper.Checked.ToString & _
           ", DiallerMiscAlarmKeypadTamper = " & chkDiallerMiscAlarmKeypadTamper.Checked.ToString & _
           ", DiallerMiscAlarmInstall = " & chkDiallerMiscAlarmInstall.Checked.ToString & _
           ", DiallerMiscRestoreDuress = " & chkDiallerMiscRestoreDuress.Checked.ToString & _
           ", DiallerMiscRestoreMedical = " & chkDiallerMiscRestoreMedical.Checked.ToString & _
           ", DiallerMiscRestorePanic = " & chkDiallerMiscRestorePanic.Checked.ToString & _
           ", DiallerMiscRestoreFire = " & chkDiallerMiscRestoreFire.Checked.ToString & _
           ", DiallerMiscRestorePanelTamper = " & chkDiallerMiscRestorePanelTamper.Checked.ToString & _
           ", DiallerMiscRestoreKeypadTamper = " & chkDiallerMiscRestoreKeypadTamper.Checked.ToString & _
           ", DiallerMiscRestoreInstall = " & chkDiallerMiscRestoreInstall.Checked.ToString & _
           ", DiallerDisable = " & chkDiallerDisable.Checked.ToString & _
           ", DiallerDialWithDialTone = " & chkDiallerDialWithDialTone.Checked.ToString & _
           ", DiallerReportOpenClose = " & chkDiallerReportOpenClose.Checked.ToString & _
           ", DiallerReportForcedOpening = " & chkDiallerReportForcedOpening.Checked.ToString & _
           ", DiallerReportSupervision = " & chkDiallerReportSupervision.Checked.ToString & _
           ", DiallerEnableLineFaultMonitor = " & chkDiallerEnableLineFaultMonitor.Checked.ToString & _
           ", DiallerEnableRemoteUpDownload = " & chkDiallerEnableRemoteUpDownload.Checked.ToString & _
           ", DiallerEnableRemoteArming = " & chkDiallerEnableRemoteArming.Checked.ToString & _
           ", DiallerEnableRemoteDisarming = " & chkDiallerEnableRemoteDisarming.Checked.ToString & _
           " WHERE CustomerID = " & cCustomer.CustomerID.ToString

            objMyCommand = New OleDbCommand
            objMyCommand.Connection = New OleDbConnection(strConnect)
            objMyCommand.Connection.Open()
            objMyCommand.CommandText = strSQL
            ' Every value is passed as the box's string text; the @ names are only labels, because
            ' binding follows the order of addition.
            With objMyCommand.Parameters
                .AddWithValue("@AudibleFormatPhoneNumber1", txtDiallerAudibleFormatPhoneNumber1.Text)
                .AddWithValue("@AudibleFormatPhoneNumber2", txtDiallerAudibleFormatPhoneNumber2.Text)
                .AddWithValue("@PhoneNumber1", txtDiallerPhoneNumber1.Text)
                .AddWithValue("@PhoneNumber2", txtDiallerPhoneNumber2.Text)
                .AddWithValue("@ClientAccountNumber", txtDiallerClientAccountNumber.Text)
                .AddWithValue("@TestCallInterval", txtDiallerTestCallInterval.Text)
                .AddWithValue("@TimeTillNextTestCall", txtDiallerTimeTillNextTestCall.Text)
                .AddWithValue("@RingsRequired", txtDiallerRingsRequired.Text)
            End With
            intReturnCode = objMyCommand.ExecuteNonQuery()
            ' Exactly one row is expected for the customer. Zero rows, for example when no record
            ' exists for this CustomerID, shows the message, but blnDataChanged stays False
            ' because no exception was raised.
            If intReturnCode <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If
            objMyCommand.Connection.Close()
        Catch myError As System.Data.OleDb.OleDbException
            MsgBox(myError.Message, MsgBoxStyle.Critical, "SQL Error")
            ' Restores the flag cleared by SaveFormData so the unsaved edits are written on the
            ' next save attempt.
            blnDataChanged = True
        Catch myError As Exception
            MsgBox(myError.Message, MsgBoxStyle.Critical, "General Error")
            blnDataChanged = True
        Finally
            ' Disposes the connection on success and on both error paths.
            If objMyCommand IsNot Nothing AndAlso objMyCommand.Connection IsNot Nothing Then objMyCommand.Connection.Dispose()
        End Try
    End Sub

    Private Sub CheckChanges()
        Dim blnChanged() As Boolean
        ' Indices 44 to 76 are read, 33 entries, in the same order as the columns in the SELECT
        ' and UPDATE: the eight text boxes, then the two combo labels, then the checkboxes. Text
        ' and combo fields colour their labels; checkboxes colour themselves.
        blnChanged = CheckData.OptionsChanged
        If blnChanged(44) Then lblDiallerAudibleFormatPhoneNumber1.ForeColor = Color.Red
        If blnChanged(45) Then lblDiallerAudibleFormatPhoneNumber2.ForeColor = Color.Red
        If blnChanged(46) Then lblDiallerPhoneNumber1.ForeColor = Color.Red
        If blnChanged(47) Then lblDiallerPhoneNumber2.ForeColor = Color.Red
        If blnChanged(48) Then lblDiallerClientAccountNumber.ForeColor = Color.Red
        If blnChanged(49) Then lblDiallerTestCallInterval.ForeColor = Color.Red
        If blnChanged(50) Then lblDiallerTimeTillNextTestCall.ForeColor = Color.Red
        If blnChanged(51) Then lblDiallerRingsRequired.ForeColor = Color.Red
        If blnChanged(52) Then lblDiallerZoneRestoral.ForeColor = Color.Red
        If blnChanged(53) Then lblDiallerDiallingMethod.ForeColor = Color.Red
        If blnChanged(54) Then chkDiallerMiscAlarmDuress.ForeColor = Color.Red
        If blnChanged(55) Then chkDiallerMiscAlarmMedical.ForeColor = Color.Red
        If blnChanged(56) Then chkDiallerMiscAlarmPanic.ForeColor = Color.Red
        If blnChanged(57) Then chkDiallerMiscAlarmFire.ForeColor = Color.Red
        If blnChanged(58) Then chkDiallerMiscAlarmPanelTamper.ForeColor = Color.Red
        If blnChanged(59) Then chkDiallerMiscAlarmKeypadTamper.ForeColor = Color.Red
        If blnChanged(60) Then chkDiallerMiscAlarmInstall.ForeColor = Color.Red
        If blnChanged(61) Then chkDiallerMiscRestoreDuress.ForeColor = Color.Red
        If blnChanged(62) Then chkDiallerMiscRestoreMedical.ForeColor = Color.Red
        If blnChanged(63) Then chkDiallerMiscRestorePanic.ForeColor = Color.Red
        If blnChanged(64) Then chkDiallerMiscRestoreFire.ForeColor = Color.Red
        If blnChanged(65) Then chkDiallerMiscRestorePanelTamper.ForeColor = Color.Red
        If blnChanged(66) Then chkDiallerMiscRestoreKeypadTamper.ForeColor = Color.Red
        If blnChanged(67) Then chkDiallerMiscRestoreInstall.ForeColor = Color.Red
        If blnChanged(68) Then chkDiallerDisable.ForeColor = Color.Red
        If blnChanged(69) Then chkDiallerDialWithDialTone.ForeColor = Color.Red
        If blnChanged(70) Then chkDiallerReportOpenClose.ForeColor = Color.Red
        If blnChanged(71) Then chkDiallerReportForcedOpening.ForeColor = Color.Red
        If blnChanged(72) Then chkDiallerReportSupervision.ForeColor = Color.Red
        If blnChanged(73) Then chkDiallerEnableLineFaultMonitor.ForeColor = Color.Red
        If blnChanged(74) Then chkDiallerEnableRemoteUpDownload.ForeColor = Color.Red
        If blnChanged(75) Then chkDiallerEnableRemoteArming.ForeColor = Color.Red
        If blnChanged(76) Then chkDiallerEnableRemoteDisarming.ForeColor = Color.Red
    End Sub

    '============
    'Form Events
    '============
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiallerClientAccountNumber.Enter, txtDiallerAudibleFormatPhoneNumber2.Enter, txtDiallerAudibleFormatPhoneNumber1.Enter, txtDiallerPhoneNumber2.Enter, txtDiallerPhoneNumber1.Enter, txtDiallerRingsRequired.Enter, txtDiallerTimeTillNextTestCall.Enter, txtDiallerTestCallInterval.Enter
        ' A single field is shared by all eight boxes, so it holds the text of the box entered
        ' most recently. The Validating handlers pass it to the CheckData routines.
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerRingsRequired.KeyPress, txtDiallerTimeTillNextTestCall.KeyPress, txtDiallerTestCallInterval.KeyPress
        ' Like "#" matches one digit. Characters below Chr(32), such as Backspace, are let through
        ' so editing keys still work; every other non-digit is swallowed. Only typed keys pass
        ' through here, and the Validating handlers check the finished text.
        If e.KeyChar Like "#" = False Then
            If e.KeyChar >= Chr(32) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ClientAccount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerClientAccountNumber.KeyPress
        ' Accepts 0 to 9 and the letters B to F in either case. For example, "1b" can be typed,
        ' but "A" and "a" are dropped.
        If e.KeyChar Like "[0-9B-Fb-f]" = False Then
            If e.KeyChar >= Chr(32) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub PhoneNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerPhoneNumber1.KeyPress, txtDiallerAudibleFormatPhoneNumber2.KeyPress, txtDiallerAudibleFormatPhoneNumber1.KeyPress, txtDiallerPhoneNumber2.KeyPress
        ' Inside brackets, # and * are literal, and a trailing hyphen is a literal dash. Digits,
        ' *, # and - are allowed, so "*12-34#" can be typed.
        If e.KeyChar Like "[0-9*#-]" = False Then
            If e.KeyChar >= Chr(32) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiallerClientAccountNumber.Validated, txtDiallerAudibleFormatPhoneNumber2.Validated, txtDiallerAudibleFormatPhoneNumber1.Validated, txtDiallerPhoneNumber2.Validated, txtDiallerPhoneNumber1.Validated, cboDiallerZoneRestoral.Validated, cboDiallerDiallingMethod.Validated, txtDiallerTestCallInterval.Validated, txtDiallerTimeTillNextTestCall.Validated, txtDiallerRingsRequired.Validated, chkDiallerReportSupervision.Validated, chkDiallerReportOpenClose.Validated, chkDiallerReportForcedOpening.Validated, chkDiallerMiscRestoreInstall.Validated, chkDiallerMiscRestoreKeypadTamper.Validated, chkDiallerMiscRestorePanelTamper.Validated, chkDiallerMiscRestoreFire.Validated, chkDiallerMiscRestorePanic.Validated, chkDiallerMiscRestoreDuress.Validated, chkDiallerMiscRestoreMedical.Validated, chkDiallerMiscAlarmMedical.Validated, chkDiallerMiscAlarmInstall.Validated, chkDiallerMiscAlarmKeypadTamper.Validated, chkDiallerMiscAlarmPanelTamper.Validated, chkDiallerMiscAlarmDuress.Validated, chkDiallerMiscAlarmFire.Validated, chkDiallerMiscAlarmPanic.Validated, chkDiallerEnableRemoteUpDownload.Validated, chkDiallerEnableRemoteDisarming.Validated, chkDiallerEnableRemoteArming.Validated, chkDiallerEnableLineFaultMonitor.Validated, chkDiallerDisable.Validated, chkDiallerDialWithDialTone.Validated
        ' Validated follows only a Validating that was not cancelled, and it fires whenever focus
        ' leaves the control, even if the value is unchanged. Merely passing through a control
        ' therefore makes the next save write the row.
        blnDataChanged = True
    End Sub

    Private Sub txtDiallerAccountNumbers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerClientAccountNumber.Validating
        ' A False result cancels the event, which keeps focus in the box. The text saved on Enter
        ' is passed along with the arguments 4 and True.
        If CheckData.ValidateClientAccountNumber(CType(sender, TextBox), 4, True, strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerPhoneNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerPhoneNumber1.Validating, txtDiallerPhoneNumber2.Validating, txtDiallerAudibleFormatPhoneNumber1.Validating, txtDiallerAudibleFormatPhoneNumber2.Validating
        ' Used by all four phone boxes with the same argument 18 and the text saved when the box
        ' was entered.
        If CheckData.ValidatePhoneNumber(CType(sender, TextBox), 18, strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerTestCall_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerTimeTillNextTestCall.Validating, txtDiallerTestCallInterval.Validating
        ' Both test-call boxes share the bounds 0 and 255 and one localized message; cancelling
        ' keeps focus in the box.
        If CheckData.ValidateNumber(CType(sender, TextBox), 0, 255, LocRM.GetString("R8_DiallerTestCall_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDiallerRingsRequired_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDiallerRingsRequired.Validating
        ' Rings required is checked against the bounds 1 and 16 with its own localized message.
        If CheckData.ValidateNumber(CType(sender, TextBox), 1, 16, LocRM.GetString("R8_DiallerRingsRequired_Validate"), strOriginalText) = False Then
            e.Cancel = True
        End If
    End Sub

End Class
