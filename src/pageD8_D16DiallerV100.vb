' Keeps one customer's dialler settings, stored as a single row of tblD8_D16Dialler keyed by
' CustomerID, in step with the controls on this page. On Load the page first sets labels and
' attaches handlers according to cCustomer.Version. It then fills the combo boxes, copies the row
' into the controls through RefreshFormData and colours changed options red through CheckChanges.
' While the user edits, KeyPress handlers filter typed characters and Enter saves the text a box
' held before editing. Validating handlers give that saved text to CheckData along with the box,
' and any Validated event marks the page dirty. SaveFormData then writes every control back in one
' UPDATE.
Imports System.ComponentModel

Public Class pageD8_D16DiallerV100

    ''' <summary>
    ''' Only clsDatabase.CreateRecordIfNotExisting uses this constant; the SELECT and UPDATE strings
    ''' spell the same table name out literally, so a rename has to change all three places.
    ''' </summary>
    Const PageTable = "tblD8_D16Dialler"

    ''' <summary>
    ''' Set by ControlValidated and cleared by both SaveFormData and RefreshFormData; SaveFormData
    ''' calls UpdateDatabase only while this is True.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' RefreshFormData does nothing while this is False, so any call to it before Load has run
    ''' leaves the controls as they are.
    ''' </summary>
    Private blnFormLoaded As Boolean = False

    ''' <summary>
    ''' Text of the most recently entered text box, saved by EnterTextBoxToBeValidated and handed to
    ''' every CheckData validation call together with the box being checked.
    ''' </summary>
    Private strOriginalText As String


    ''' <summary>
    ''' The order of steps matters: labels and handlers are set up first. FillComboBoxes must come
    ''' before RefreshFormData because FindComboItem is given lists that are already filled.
    ''' CheckChanges runs last, once the final labels are in place.
    ''' </summary>
    Private Sub pageD8_D16DiallerV100_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must be set before RefreshFormData is called at the end of this method, because that
        ' method skips all of its work while the flag is False.
        blnFormLoaded = True
        'Implement different feature labels based on customer version.
        If cCustomer.Version >= 110 Then
            'Change relevant label names
            lblDiallerContactIDPhoneNumber1.Text = "P170E: Contact ID Phone Number 1 or IP Address 1"
            lblDiallerContactIDPhoneNumber2.Text = "P171E: Contact ID Phone Number 2 or IP Address 2"
            lblDiallerContactIDTestCallsPhoneNumber.Text = "P172E: Contact ID Phone Number or IP Address - Test Calls"

            'Add new phone number OR IP keypress handler
            AddHandler txtDiallerContactIDPhoneNumber1.KeyPress, AddressOf PhoneNumberOrIPAddress_KeyPress
            ' None of the three Contact ID boxes appears in a KeyPress or Validating Handles
            ' clause, so the handlers attached in this branch or in the Else branch are their only
            ' filter and validator; each box gets exactly one of each.
            AddHandler txtDiallerContactIDPhoneNumber2.KeyPress, AddressOf PhoneNumberOrIPAddress_KeyPress
            AddHandler txtDiallerContactIDTestCallsPhoneNumber.KeyPress, AddressOf PhoneNumberOrIPAddress_KeyPress

            'Set the validating procedure
            AddHandler txtDiallerContactIDPhoneNumber1.Validating, AddressOf txtDiallerPhoneNoOrIPAddress_Validating
            AddHandler txtDiallerContactIDPhoneNumber2.Validating, AddressOf txtDiallerPhoneNoOrIPAddress_Validating
            AddHandler txtDiallerContactIDTestCallsPhoneNumber.Validating, AddressOf txtDiallerPhoneNoOrIPAddress_Validating


            'Show these components
            lblDiallerIPPollTimeInterval.Visible = True
            ' The IP poll interval combo is visible only from 110 upward, but FillComboBoxes fills
            ' it, RefreshFormData loads it and UpdateDatabase writes it at every version.
            cboDiallerIPPollTimeInterval.Visible = True


        Else
            'Change relevant label names
            lblDiallerContactIDPhoneNumber1.Text = "P170E: Contact ID Phone Number 1"
            lblDiallerContactIDPhoneNumber2.Text = "P171E: Contact ID Phone Number 2"
            lblDiallerContactIDTestCallsPhoneNumber.Text = "P172E: Contact ID Test Calls Phone Number"

            'Add new phone number keypress handler
            AddHandler txtDiallerContactIDPhoneNumber1.KeyPress, AddressOf PhoneNumber_KeyPress
            ' Below 110 these boxes take phone numbers only, so they share the narrower
            ' PhoneNumber_KeyPress filter and txtDiallerPhoneNo_Validating with the SMS boxes.
            AddHandler txtDiallerContactIDPhoneNumber2.KeyPress, AddressOf PhoneNumber_KeyPress
            AddHandler txtDiallerContactIDTestCallsPhoneNumber.KeyPress, AddressOf PhoneNumber_KeyPress

            'Set the validating procedure
            AddHandler txtDiallerContactIDPhoneNumber1.Validating, AddressOf txtDiallerPhoneNo_Validating
            AddHandler txtDiallerContactIDPhoneNumber2.Validating, AddressOf txtDiallerPhoneNo_Validating
            AddHandler txtDiallerContactIDTestCallsPhoneNumber.Validating, AddressOf txtDiallerPhoneNo_Validating

            'Hide these components
            lblDiallerIPPollTimeInterval.Visible = False
            cboDiallerIPPollTimeInterval.Visible = False
        End If

        'Changing label text for different feature versions
        If cCustomer.Version >= 107 Then
            'Change relevant label names
            lblDiallerSMSPhoneNumber4.Text = "P183E: SMS No 4 - Open/Close Area 1 && Program"
            ' The 107 test comes before the 103 test, so a version such as 108, which passes both,
            ' gets the area labels; 105 falls through to the ElseIf and 100 reaches the Else.
            lblDiallerSMSPhoneNumber5.Text = "P184E: SMS No 5 - Open/Close Area 2 && Program"
        ElseIf cCustomer.Version >= 103 Then
            'Change relevant label names
            lblDiallerSMSPhoneNumber4.Text = "P183E: SMS No 4 - Open/Close && Program"
            lblDiallerSMSPhoneNumber5.Text = "P184E: SMS No 5 - Programming Only"
        Else
            'Change relevant label names
            lblDiallerSMSPhoneNumber4.Text = "P183E: SMS Phone Number 4"
            lblDiallerSMSPhoneNumber5.Text = "P184E: SMS Phone Number 5"
        End If

        ' SMS numbers 1 to 3 and 6 to 10 change at the single threshold of 103, while numbers 4
        ' and 5 were set above with an extra step at 107. Doubled ampersands in these strings
        ' display as one & because the label would read a single one as a mnemonic marker.
        If cCustomer.Version >= 103 Then
            'Change relevant label names
            lblDiallerSMSPhoneNumber1.Text = "P180E: SMS No 1 - System && Zone Reports && Program"
            lblDiallerSMSPhoneNumber2.Text = "P181E: SMS No 2 - System && Zone Reports && Program"
            lblDiallerSMSPhoneNumber3.Text = "P182E: SMS No 3 - System && Zone Reports && Program"
            lblDiallerSMSPhoneNumber6.Text = "P185E: SMS No 6 - Programming Only"
            lblDiallerSMSPhoneNumber7.Text = "P186E: SMS No 7 - Programming Only"
            lblDiallerSMSPhoneNumber8.Text = "P187E: SMS No 8 - Programming Only"
            lblDiallerSMSPhoneNumber9.Text = "P188E: SMS No 9 - Programming Only"
            lblDiallerSMSPhoneNumber10.Text = "P189E: SMS No 10 - Programming Only"
        Else
            'Change relevant label names
            lblDiallerSMSPhoneNumber1.Text = "P180E: SMS Phone Number 1"
            lblDiallerSMSPhoneNumber2.Text = "P181E: SMS Phone Number 2"
            lblDiallerSMSPhoneNumber3.Text = "P182E: SMS Phone Number 3"
            lblDiallerSMSPhoneNumber6.Text = "P185E: SMS Phone Number 6"
            lblDiallerSMSPhoneNumber7.Text = "P186E: SMS Phone Number 7"
            lblDiallerSMSPhoneNumber8.Text = "P187E: SMS Phone Number 8"
            lblDiallerSMSPhoneNumber9.Text = "P188E: SMS Phone Number 9"
            lblDiallerSMSPhoneNumber10.Text = "P189E: SMS Phone Number 10"
        End If

        ' FillComboBoxes appends items without clearing the lists, so calling it a second time
        ' would put a duplicate of every entry in each combo.
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()
    End Sub

    ''' <summary>
    ''' Called from outside the page to save it. It forces any pending validation, writes only if
    ''' some control has validated since the last load or save, and then clears the flag whether or
    ''' not the write succeeded.
    ''' </summary>
    Public Sub SaveFormData()
        Me.Validate() 'make sure the last Validated Event ran
        If blnDataChanged Then UpdateDatabase()
        ' Cleared even when UpdateDatabase has reported a failure, so the next SaveFormData does
        ' not retry the write unless another control validates in between.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Each item pairs display text with an integer code, and the codes are powers of two rather
    ''' than list positions, for example 1, 2, 4 and 8 for zone restoral. RefreshFormData passes the
    ''' stored column value to FindComboItem to choose among these items.
    ''' </summary>
    Private Sub FillComboBoxes()
        'Zone Restoral
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("Immediately"), 1))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("SirenTime"), 2))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("OpeningAndZoneResealed"), 4))
        cboDiallerZoneRestoral.Items.Add(New ListItemNumeric(LocRM.GetString("Opening"), 8))

        'Updating for Feature Version 2.1.10
        If cCustomer.Version >= 110 Then
            'Reporting Format
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Disable Central Station Reports", 1))
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Enable Contact ID Reporting", 2))
            ' Only from 110 upward is a third reporting format with code 4 offered; below 110 the
            ' list holds codes 1 and 2 only, so it has no item for a stored 4.
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Enable Armor IP Reporting (UDP)", 4))
        Else
            'Reporting Format
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Disable Dialler", 1))
            cboDiallerReportingFormat.Items.Add(New ListItemNumeric("Enable Reporting By Contact ID", 2))
        End If

        'IP Poll Time
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("10 Minutes", 1))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("20 Minutes", 2))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("30 Minutes", 4))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("1 Hour", 8))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("4 Hours", 16))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("12 Hour", 32))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("24 Hours", 64))
        cboDiallerIPPollTimeInterval.Items.Add(New ListItemNumeric("Off", 128))

    End Sub

    ''' <summary>
    ''' Loads the customer's row into every control, first making sure a row exists for the
    ''' customer. If the fill fails, a database error is shown. If reading the row throws, for
    ''' example because a DBNull reaches CInt or CBool, the message is shown and the controls after
    ''' the failing line keep their earlier values.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormLoaded Then
            Dim SQL As String
            Dim Data As New DataTable
            Dim txtCustID As String

            'Get Customer ID
            txtCustID = cCustomer.CustomerID.ToString

            'Try to fill the tables and if any records are returned, fill controls
            clsDatabase.CreateRecordIfNotExisting(PageTable, txtCustID)
            ' Every column is selected and the code below reads each one by name, so the order of
            ' columns in the table does not matter.
            SQL = "SELECT * from tblD8_D16Dialler WHERE CustomerID = " & txtCustID
            If clsDatabase.FillDataTable(Data, SQL) Then
                Try
                    ' Only the first row is read; if the table came back empty, Rows(0) throws and
                    ' control goes to the Catch below.
                    With Data.Rows(0)
                        ' Load Textboxes
                        txtDiallerAccountNumber1.Text = .Item("DiallerAccountNumber1").ToString
                        txtDiallerAccountNumber2.Text = .Item("DiallerAccountNumber2").ToString

                        ' Column names differ from control names here: the Contact ID boxes read
                        ' DiallerPrimaryPhoneNo, DiallerSecondaryPhoneNo and
                        ' DiallerTestCallsPhoneNo, the same names UpdateDatabase writes.
                        txtDiallerContactIDPhoneNumber1.Text = .Item("DiallerPrimaryPhoneNo").ToString
                        txtDiallerContactIDPhoneNumber2.Text = .Item("DiallerSecondaryPhoneNo").ToString
                        txtDiallerContactIDTestCallsPhoneNumber.Text = .Item("DiallerTestCallsPhoneNo").ToString

                        txtDiallerSMSPhoneNumber1.Text = .Item("DiallerSMSPhoneNumber1").ToString
                        txtDiallerSMSPhoneNumber2.Text = .Item("DiallerSMSPhoneNumber2").ToString
                        txtDiallerSMSPhoneNumber3.Text = .Item("DiallerSMSPhoneNumber3").ToString
                        txtDiallerSMSPhoneNumber4.Text = .Item("DiallerSMSPhoneNumber4").ToString
                        txtDiallerSMSPhoneNumber5.Text = .Item("DiallerSMSPhoneNumber5").ToString
                        txtDiallerSMSPhoneNumber6.Text = .Item("DiallerSMSPhoneNumber6").ToString
                        txtDiallerSMSPhoneNumber7.Text = .Item("DiallerSMSPhoneNumber7").ToString
                        txtDiallerSMSPhoneNumber8.Text = .Item("DiallerSMSPhoneNumber8").ToString
                        txtDiallerSMSPhoneNumber9.Text = .Item("DiallerSMSPhoneNumber9").ToString
                        txtDiallerSMSPhoneNumber10.Text = .Item("DiallerSMSPhoneNumber10").ToString

                        txtDiallerTestCallInterval.Text = .Item("DiallerTestCallInterval").ToString
                        txtDiallerTimeBeforeNextTestCall.Text = .Item("DiallerTimeBeforeNextTestCall").ToString

                        ' Load Combo Boxes
                        FindComboItem(cboDiallerZoneRestoral, CInt(.Item("DiallerZoneRestoral")))
                        FindComboItem(cboDiallerReportingFormat, CInt(.Item("DiallerReportingFormat")))
                        FindComboItem(cboDiallerIPPollTimeInterval, CInt(.Item("DiallerIPPollTimeInterval")))

                        ' Load Check Boxes
                        chkDiallerDialAlternativeNumber.Checked = CBool(.Item("DiallerDialAlternativeNumber"))
                        chkDiallerEnableReportingSMS.Checked = CBool(.Item("DiallerEnableReportingSMS"))
                        chkDiallerDial4Attempts.Checked = CBool(.Item("DiallerDial4Attempts"))
                        chkDiallerReportArea1OpenClose.Checked = CBool(.Item("DiallerReportArea1OpenClose"))
                        chkDiallerReportArea2OpenClose.Checked = CBool(.Item("DiallerReportArea2OpenClose"))
                        chkDialler2secSirenOnKissoff.Checked = CBool(.Item("Dialler2secSirenOnKissoff"))
                        chkDialler2secStrobeOnKissoff.Checked = CBool(.Item("Dialler2secStrobeOnKissoff"))
                        chkDiallerReportForcedOpening.Checked = CBool(.Item("DiallerReportForcedOpening"))
                        chkDiallerReportDelayClosing.Checked = CBool(.Item("DiallerReportDelayClosing"))
                        chkDiallerReportManualExclude.Checked = CBool(.Item("DiallerReportManualExclude"))
                        chkDiallerReportAutoExclude.Checked = CBool(.Item("DiallerReportAutoExclude"))
                        chkDiallerTestCallEnabled.Checked = CBool(.Item("DiallerTestCallEnabled"))
                        chkDiallerReportDelayedMainsFail.Checked = CBool(.Item("DiallerReportDelayedMainsFail"))
                        chkDiallerEnableSwingerShutdown.Checked = CBool(.Item("DiallerEnableSwingerShutdown"))
                        chkDiallerEnableLineFaultMonitor.Checked = CBool(.Item("DiallerEnableLineFaultMonitor"))
                        chkDiallerMasterCodeClearsDialAttempts.Checked = CBool(.Item("DiallerMasterCodeClearsDialAttempts"))
                        chkDiallerSendArea1OpenCloseSMSReports.Checked = CBool(.Item("DiallerSendArea1OpenCloseSMSReports"))
                        chkDiallerSendArea2OpenCloseSMSReports.Checked = CBool(.Item("DiallerSendArea2OpenCloseSMSReports"))
                    End With

                Catch ex As Exception
                    ' Only the exception message is shown; the controls filled before the failing
                    ' line keep their new values, and blnDataChanged is still cleared below.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Reset after every load attempt, successful or not, so SaveFormData writes nothing
            ' until a control validates again.
            blnDataChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Writes every control back in one UPDATE for the current customer, whether or not its value
    ''' changed. Each fragment ends in a comma and space, and the Substring step trims the last two
    ''' characters before the WHERE clause is added. For example, '... = False, ' becomes '... =
    ''' False WHERE CustomerID = 7' for customer 7.
    ''' </summary>
    Private Sub UpdateDatabase()

        'Build SQL Statement
        Dim SQL As String

        ' Text fields are quoted and have each ' doubled. Numeric boxes, combo values and check
        ' boxes are added unquoted. So the two test call boxes must hold digits when this runs,
        ' which the KeyPress filter and the 0 to 99 check keep true. A combo with no selection leaves
        ' its column as stored. Check boxes are written as True or False from Boolean.ToString.
        SQL = "UPDATE tblD8_D16Dialler SET " &
        "DiallerAccountNumber1 = '" & txtDiallerAccountNumber1.Text.Replace("'", "''") & "', " &
        "DiallerAccountNumber2 = '" & txtDiallerAccountNumber2.Text.Replace("'", "''") & "', " &
        "DiallerPrimaryPhoneNo = '" & txtDiallerContactIDPhoneNumber1.Text.Replace("'", "''") & "', " &
        "DiallerSecondaryPhoneNo = '" & txtDiallerContactIDPhoneNumber2.Text.Replace("'", "''") & "', " &
        "DiallerTestCallsPhoneNo = '" & txtDiallerContactIDTestCallsPhoneNumber.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber1 = '" & txtDiallerSMSPhoneNumber1.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber2 = '" & txtDiallerSMSPhoneNumber2.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber3 = '" & txtDiallerSMSPhoneNumber3.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber4 = '" & txtDiallerSMSPhoneNumber4.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber5 = '" & txtDiallerSMSPhoneNumber5.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber6 = '" & txtDiallerSMSPhoneNumber6.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber7 = '" & txtDiallerSMSPhoneNumber7.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber8 = '" & txtDiallerSMSPhoneNumber8.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber9 = '" & txtDiallerSMSPhoneNumber9.Text.Replace("'", "''") & "', " &
        "DiallerSMSPhoneNumber10 = '" & txtDiallerSMSPhoneNumber10.Text.Replace("'", "''") & "', " &
        "DiallerTestCallInterval = " & txtDiallerTestCallInterval.Text & ", " &
        "DiallerTimeBeforeNextTestCall = " & txtDiallerTimeBeforeNextTestCall.Text & ", " &
        ComboFragment("DiallerZoneRestoral", cboDiallerZoneRestoral) &
        ComboFragment("DiallerReportingFormat", cboDiallerReportingFormat) &
        ComboFragment("DiallerIPPollTimeInterval", cboDiallerIPPollTimeInterval) &
        "DiallerDialAlternativeNumber = " & chkDiallerDialAlternativeNumber.Checked.ToString & ", " &
        "DiallerEnableReportingSMS = " & chkDiallerEnableReportingSMS.Checked.ToString & ", " &
        "DiallerDial4Attempts = " & chkDiallerDial4Attempts.Checked.ToString & ", " &
        "DiallerReportArea1OpenClose = " & chkDiallerReportArea1OpenClose.Checked.ToString & ", " &
        "DiallerReportArea2OpenClose = " & chkDiallerReportArea2OpenClose.Checked.ToString & ", " &
        "Dialler2secSirenOnKissoff = " & chkDialler2secSirenOnKissoff.Checked.ToString & ", " &
        "Dialler2secStrobeOnKissoff = " & chkDialler2secStrobeOnKissoff.Checked.ToString & ", " &
        "DiallerReportForcedOpening = " & chkDiallerReportForcedOpening.Checked.ToString & ", " &
        "DiallerReportDelayClosing = " & chkDiallerReportDelayClosing.Checked.ToString & ", " &
        "DiallerReportManualExclude = " & chkDiallerReportManualExclude.Checked.ToString & ", " &
        "DiallerReportAutoExclude = " & chkDiallerReportAutoExclude.Checked.ToString & ", " &
        "DiallerTestCallEnabled = " & chkDiallerTestCallEnabled.Checked.ToString & ", " &
        "DiallerReportDelayedMainsFail = " & chkDiallerReportDelayedMainsFail.Checked.ToString & ", " &
        "DiallerEnableSwingerShutdown = " & chkDiallerEnableSwingerShutdown.Checked.ToString & ", " &
        "DiallerEnableLineFaultMonitor = " & chkDiallerEnableLineFaultMonitor.Checked.ToString & ", " &
        "DiallerMasterCodeClearsDialAttempts = " & chkDiallerMasterCodeClearsDialAttempts.Checked.ToString & ", " &
        "DiallerSendArea1OpenCloseSMSReports = " & chkDiallerSendArea1OpenCloseSMSReports.Checked.ToString & ", " &
        "DiallerSendArea2OpenCloseSMSReports = " & chkDiallerSendArea2OpenCloseSMSReports.Checked.ToString & ", "

        'Remove Last Comma and add Where Clause
        SQL = SQL.Substring(0, SQL.Length - 2) & " WHERE CustomerID = " & cCustomer.CustomerID.ToString

        ' Execute Update SQL Statement
        If Not clsDatabase.ExecuteSQLUpdateStatement(SQL) Then
            ' Failure is only shown to the user; nothing is returned, so SaveFormData cannot tell
            ' a failed write from a successful one.
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If

    End Sub

    ''' <summary>
    ''' Colours the label or check box of each option red when the matching entry of
    ''' CheckData.OptionsChanged is True. The lookups go up to index 593, so the array must hold at
    ''' least 594 entries. This method only ever sets colours to red and never resets them.
    ''' </summary>
    Private Sub CheckChanges()

        Dim blnChanged() As Boolean
        ' The array is read once here, and CheckChanges is called only from Load, so later edits
        ' on the page do not update this colouring.
        blnChanged = CheckData.OptionsChanged

        'Change the Labels on the Page if text is different from DB
        If blnChanged(495) Then lblDiallerAccountNumber1.ForeColor = Color.Red
        If blnChanged(496) Then lblDiallerAccountNumber2.ForeColor = Color.Red

        If blnChanged(476) Then lblDiallerContactIDPhoneNumber1.ForeColor = Color.Red
        If blnChanged(477) Then lblDiallerContactIDPhoneNumber2.ForeColor = Color.Red
        If blnChanged(478) Then lblDiallerContactIDTestCallsPhoneNumber.ForeColor = Color.Red

        If blnChanged(485) Then lblDiallerSMSPhoneNumber1.ForeColor = Color.Red
        If blnChanged(486) Then lblDiallerSMSPhoneNumber2.ForeColor = Color.Red
        If blnChanged(487) Then lblDiallerSMSPhoneNumber3.ForeColor = Color.Red
        If blnChanged(488) Then lblDiallerSMSPhoneNumber4.ForeColor = Color.Red
        If blnChanged(489) Then lblDiallerSMSPhoneNumber5.ForeColor = Color.Red
        If blnChanged(490) Then lblDiallerSMSPhoneNumber6.ForeColor = Color.Red
        If blnChanged(491) Then lblDiallerSMSPhoneNumber7.ForeColor = Color.Red
        If blnChanged(492) Then lblDiallerSMSPhoneNumber8.ForeColor = Color.Red
        If blnChanged(493) Then lblDiallerSMSPhoneNumber9.ForeColor = Color.Red
        If blnChanged(494) Then lblDiallerSMSPhoneNumber10.ForeColor = Color.Red

        If blnChanged(498) Then lblDiallerTestCallInterval.ForeColor = Color.Red
        If blnChanged(499) Then lblDiallerTimeBeforeNextTestCall.ForeColor = Color.Red
        If blnChanged(500) Then lblDiallerIPPollTimeInterval.ForeColor = Color.Red

        If blnChanged(501) Then lblDiallerZoneRestoral.ForeColor = Color.Red

        ' Check box options colour the check box itself, because its caption is its own label;
        ' text and combo options colour a separate label control.
        If blnChanged(563) Then chkDiallerTestCallEnabled.ForeColor = Color.Red

        If blnChanged(503) Then lblDiallerReportingFormat.ForeColor = Color.Red

        If blnChanged(572) Then chkDiallerDialAlternativeNumber.ForeColor = Color.Red
        If blnChanged(574) Then chkDiallerEnableReportingSMS.ForeColor = Color.Red
        If blnChanged(575) Then chkDiallerDial4Attempts.ForeColor = Color.Red

        If blnChanged(579) Then chkDiallerReportArea1OpenClose.ForeColor = Color.Red
        If blnChanged(580) Then chkDiallerReportArea2OpenClose.ForeColor = Color.Red
        If blnChanged(581) Then chkDialler2secSirenOnKissoff.ForeColor = Color.Red
        If blnChanged(582) Then chkDialler2secStrobeOnKissoff.ForeColor = Color.Red
        If blnChanged(583) Then chkDiallerReportForcedOpening.ForeColor = Color.Red
        If blnChanged(584) Then chkDiallerReportDelayClosing.ForeColor = Color.Red
        If blnChanged(585) Then chkDiallerReportManualExclude.ForeColor = Color.Red
        If blnChanged(586) Then chkDiallerReportAutoExclude.ForeColor = Color.Red

        If blnChanged(587) Then chkDiallerReportDelayedMainsFail.ForeColor = Color.Red

        If blnChanged(588) Then chkP89E3E.ForeColor = Color.Red

        If blnChanged(589) Then chkDiallerEnableSwingerShutdown.ForeColor = Color.Red
        If blnChanged(590) Then chkDiallerEnableLineFaultMonitor.ForeColor = Color.Red

        If blnChanged(592) Then chkDiallerMasterCodeClearsDialAttempts.ForeColor = Color.Red

        If blnChanged(593) Then chkP89E7E.ForeColor = Color.Red

        If blnChanged(561) Then chkDiallerSendArea1OpenCloseSMSReports.ForeColor = Color.Red
        If blnChanged(562) Then chkDiallerSendArea2OpenCloseSMSReports.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Runs whenever one of these text boxes gains focus and saves its current text, so the
    ''' Validating handlers can give CheckData the value the box held before this edit. Combo and
    ''' check boxes are not listed because their validation does not use the saved text.
    ''' </summary>
    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As EventArgs) Handles txtDiallerContactIDPhoneNumber2.Enter, txtDiallerContactIDPhoneNumber1.Enter, txtDiallerContactIDPhoneNumber1.Enter, txtDiallerContactIDTestCallsPhoneNumber.Enter,
            txtDiallerSMSPhoneNumber1.Enter, txtDiallerSMSPhoneNumber2.Enter, txtDiallerSMSPhoneNumber3.Enter,
            txtDiallerSMSPhoneNumber4.Enter, txtDiallerSMSPhoneNumber5.Enter, txtDiallerSMSPhoneNumber6.Enter,
            txtDiallerSMSPhoneNumber7.Enter, txtDiallerSMSPhoneNumber8.Enter, txtDiallerSMSPhoneNumber9.Enter,
            txtDiallerSMSPhoneNumber10.Enter, txtDiallerTestCallInterval.Enter, txtDiallerTimeBeforeNextTestCall.Enter,
            txtDiallerAccountNumber1.Enter, txtDiallerAccountNumber2.Enter

        ' data entered on this textbox will be validated, keep a copy of 
        ' original in case the validation fails
        strOriginalText = DirectCast(sender, TextBox).Text

    End Sub

    ''' <summary>
    ''' Rejects every printable character that is not a single digit, while control characters below
    ''' a space, such as Backspace, still pass so editing keys work. The length of the number is not
    ''' limited here; the 0 to 99 range is checked in txtDiallerTestCall_Validating.
    ''' </summary>
    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerTestCallInterval.KeyPress, txtDiallerTimeBeforeNextTestCall.KeyPress

        ' Only allow 0-99 in numeric fields 
        If Not e.KeyChar Like "#" AndAlso e.KeyChar >= " "c Then e.Handled = True

    End Sub

    ''' <summary>
    ''' The bracketed Like pattern checks the one typed character against ranges, so 0 to 9, B to F
    ''' and b to f pass. A and a lie outside the B to F range and are rejected, as is every other
    ''' printable key.
    ''' </summary>
    Private Sub ClientAccount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerAccountNumber1.KeyPress, txtDiallerAccountNumber2.KeyPress

        ' data type: 1 to 4 hex characters
        '
        ' these characters are allowed: "0123456789BCDEFbcdef"
        ' everything else must be rejected

        If Not e.KeyChar Like "[0-9B-Fb-f]" AndAlso e.KeyChar >= " "c Then e.Handled = True

    End Sub

    ''' <summary>
    ''' The hyphen is placed last inside the brackets so Like reads it as a literal rather than a
    ''' range, and * and # inside brackets are literals, not wildcards. This filter serves the SMS
    ''' boxes through Handles and the Contact ID boxes below version 110 through AddHandler.
    ''' </summary>
    Private Sub PhoneNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiallerSMSPhoneNumber1.KeyPress, txtDiallerSMSPhoneNumber2.KeyPress, txtDiallerSMSPhoneNumber3.KeyPress,
     txtDiallerSMSPhoneNumber4.KeyPress, txtDiallerSMSPhoneNumber5.KeyPress, txtDiallerSMSPhoneNumber6.KeyPress,
     txtDiallerSMSPhoneNumber7.KeyPress, txtDiallerSMSPhoneNumber8.KeyPress, txtDiallerSMSPhoneNumber9.KeyPress,
     txtDiallerSMSPhoneNumber10.KeyPress

        ' data type: 0 to 20 digits   (15 typically, but some service providers use 16 for SMS numbers)
        '            0 to 30 digits   (contact ID phone numbers)
        '            chars [0-9] plus '*#', and lead-in '-' to discard subsequent digits (-nn to specify a pause of nn seconds)
        '
        ' these characters and allowed: "0123456789*#\-"
        ' everything else must be rejected

        If Not e.KeyChar Like "[0-9*#-]" AndAlso e.KeyChar >= " "c Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Attached only through AddHandler in Load when cCustomer.Version is at least 110. It is the
    ''' same filter as PhoneNumber_KeyPress with '.' and ':' added, so dotted groups of digits
    ''' followed by a colon and a port number can be typed.
    ''' </summary>
    Private Sub PhoneNumberOrIPAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' data type: 0 to 30 digits   (contact as Phone Number)
        '            0 to 30 characters   (contact ID IP Address)
        '            chars [0-9] plus '*#', and lead-in '-' to discard subsequent digits (-nn to specify a pause of nn seconds) (Phone Number)
        '            chars[0-9] plus '.' and ':' (IP Address)
        '
        ' these characters and allowed: "0123456789*#\-.:"
        ' everything else must be rejected

        If Not e.KeyChar Like "[0-9*#.:-]" AndAlso e.KeyChar >= " "c Then e.Handled = True

    End Sub


    ''' <summary>
    ''' Shared by text boxes, combos and check boxes, and it only marks the page dirty; SaveFormData
    ''' later writes every field, not just the one that raised the event. A box whose Validating
    ''' handler cancels does not get here.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As EventArgs) Handles txtDiallerContactIDPhoneNumber2.Validated, txtDiallerContactIDPhoneNumber1.Validated, txtDiallerContactIDTestCallsPhoneNumber.Validated,
        txtDiallerSMSPhoneNumber1.Validated, txtDiallerSMSPhoneNumber2.Validated, txtDiallerSMSPhoneNumber3.Validated,
        txtDiallerSMSPhoneNumber4.Validated, txtDiallerSMSPhoneNumber5.Validated, txtDiallerSMSPhoneNumber6.Validated,
        txtDiallerSMSPhoneNumber7.Validated, txtDiallerSMSPhoneNumber8.Validated, txtDiallerSMSPhoneNumber9.Validated,
        txtDiallerSMSPhoneNumber10.Validated, txtDiallerTestCallInterval.Validated, txtDiallerTimeBeforeNextTestCall.Validated,
        txtDiallerAccountNumber1.Validated, txtDiallerAccountNumber2.Validated, cboDiallerZoneRestoral.Validated,
        chkDiallerTestCallEnabled.Validated, chkDiallerReportArea2OpenClose.Validated, chkP89E7E.Validated, chkDiallerReportArea1OpenClose.Validated,
        chkDiallerReportForcedOpening.Validated, chkDiallerReportDelayClosing.Validated,
        chkDialler2secStrobeOnKissoff.Validated, chkP87E2E.Validated, chkP89E3E.Validated,
        chkDiallerReportDelayedMainsFail.Validated, chkDialler2secSirenOnKissoff.Validated, chkDiallerEnableLineFaultMonitor.Validated,
        chkDiallerDial4Attempts.Validated, chkDiallerEnableSwingerShutdown.Validated, chkDiallerReportManualExclude.Validated,
        chkDiallerDialAlternativeNumber.Validated, chkDiallerReportAutoExclude.Validated, chkDiallerMasterCodeClearsDialAttempts.Validated,
        chkDiallerEnableReportingSMS.Validated, chkP87E8E.Validated, chkP87E7E.Validated, chkchkP87E6E.Validated, chkchkP87E5E.Validated, chkP89E8E.Validated,
        chkP194E8E.Validated, chkP194E7E.Validated, chkP194E6E.Validated, chkP194E5E.Validated, chkP194E4E.Validated, chkP194E3E.Validated,
        cboDiallerReportingFormat.Validated, cboDiallerIPPollTimeInterval.Validated, chkDiallerSendArea1OpenCloseSMSReports.Validated, chkDiallerSendArea2OpenCloseSMSReports.Validated

        ' set the flag to update data - even if nothing was changed the database is updated
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Gives the box, a limit of 4, True and the text saved on Enter to
    ''' CheckData.ValidateClientAccountNumber. A False result cancels, which keeps focus in the box
    ''' and skips ControlValidated for it.
    ''' </summary>
    Private Sub txtDiallerAccountNumbers_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtDiallerAccountNumber1.Validating, txtDiallerAccountNumber2.Validating
        If Not CheckData.ValidateClientAccountNumber(DirectCast(sender, TextBox), 4, True, strOriginalText) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Handles the SMS boxes at every version, and also the Contact ID boxes below 110 through
    ''' AddHandler in Load; both use the same limit of 30.
    ''' </summary>
    Private Sub txtDiallerPhoneNo_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtDiallerSMSPhoneNumber1.Validating, txtDiallerSMSPhoneNumber2.Validating, txtDiallerSMSPhoneNumber3.Validating,
     txtDiallerSMSPhoneNumber4.Validating, txtDiallerSMSPhoneNumber5.Validating, txtDiallerSMSPhoneNumber6.Validating,
     txtDiallerSMSPhoneNumber7.Validating, txtDiallerSMSPhoneNumber8.Validating, txtDiallerSMSPhoneNumber9.Validating,
     txtDiallerSMSPhoneNumber10.Validating

        If Not CheckData.ValidatePhoneNumber(DirectCast(sender, TextBox), 30, strOriginalText) Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Attached only by Load at version 110 or above, to the three Contact ID boxes, which then use
    ''' it instead of txtDiallerPhoneNo_Validating.
    ''' </summary>
    Private Sub txtDiallerPhoneNoOrIPAddress_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        If Not CheckData.ValidatePhoneNumberOrIPAddress(DirectCast(sender, TextBox), 30, strOriginalText) Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Both test call boxes must hold a number from 0 to 99, with the range message looked up by
    ''' key through LocRM.GetString. Passing this check is what keeps their text usable in
    ''' UpdateDatabase.
    ''' </summary>
    Private Sub txtDiallerTestCall_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtDiallerTestCallInterval.Validating, txtDiallerTimeBeforeNextTestCall.Validating
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 0, 99, LocRM.GetString("D8_TestCallValueRange"), strOriginalText) Then e.Cancel = True
    End Sub

    Private Sub txtDiallerRequiredRings_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        If Not CheckData.ValidateNumber(DirectCast(sender, TextBox), 1, 24, LocRM.GetString("D8_RingBeforeAnswerRange"), strOriginalText) Then e.Cancel = True
    End Sub

End Class
