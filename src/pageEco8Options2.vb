''' <summary>
''' A settings page that loads one customer's row from tblEco8 into check boxes, radio buttons and a
''' resistor combo box, and later writes every control back to that row in a single UPDATE. Load
''' fills the combo box, reads the database, and then colours red each control whose entry in
''' CheckData.OptionsChanged is set. Any of the twenty edit controls raising Validated marks the
''' page dirty. SaveFormData first forces pending validation, then updates only when the page is
''' dirty. cCustomer supplies both the CustomerID key and the Version that decides which resistor
''' controls are shown.
''' </summary>
Public Class pageEco8Options2

#Region "Private Fields"

    ''' <summary>
    ''' Set by any Validated event and cleared by SaveFormData. It records that a control lost
    ''' focus, not that its value actually differs.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Stays False until Load runs, so an outside call to RefreshFormData before then does nothing.
    ''' </summary>
    Private blnFormLoaded As Boolean
    Private strOriginalText As String

#End Region

#Region "Form Events"

    Private Sub pageEco8Options2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Layout is held off while visibility, text and values change, and is applied once by
        ' ResumeLayout at the end.
        Me.SuspendLayout()
        ' Must be set before RefreshFormData, which returns at once while this flag is False.
        blnFormLoaded = True

        ' Below version 15 the resistor choice is a single check box; for example, Version 14
        ' hides the combo box and leaves the check box enabled with the longer caption. From 15 on
        ' the combo box is shown and the check box is disabled.
        If cCustomer.Version < 15 Then
            lblAlarmEOLResistor.Visible = False
            cboAlarmEOLResistor.Visible = False
            chkAlarm3k3Resistor.Text = "P68E2E: 3k3 Zone Resistor"
            chkAlarm3k3Resistor.Enabled = True
        Else
            lblAlarmEOLResistor.Visible = True
            cboAlarmEOLResistor.Visible = True
            chkAlarm3k3Resistor.Text = "P68E2E:"
            chkAlarm3k3Resistor.Enabled = False
        End If

        ' Items must exist before RefreshFormData so the stored resistor value has an item to
        ' match.
        FillComboBoxes()
        RefreshFormData()


        ' Runs after the data load, so the red highlighting applies to the values just shown.
        CheckChanges()

        Me.ResumeLayout()

    End Sub

#End Region

#Region "Private Subs and Functions"

    ''' <summary>
    ''' Each item pairs its display text with the number stored in AlarmEOLResistor, from 1 for "0R"
    ''' to 13 for "22K"; choosing "2K2" saves 4. Only Load calls this, and a second call would add
    ''' every item again.
    ''' </summary>
    Private Sub FillComboBoxes()

        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("0R", 1))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("1K", 2))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("1K5", 3))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("2K2", 4))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("3K3", 5))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("3K9", 6))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("4K7", 7))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("5K6", 8))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("6K8", 9))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("8K2", 10))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("10K", 11))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("12K", 12))
        cboAlarmEOLResistor.Items.Add(New ListItemNumeric("22K", 13))

    End Sub

    Private Sub CheckChanges()
        ' The array is read by fixed positions 40 to 59, so it needs at least 60 entries. Each
        ' position maps to one control, and a True entry turns that control red. Nothing here
        ' resets a colour to black.
        Dim blnChanged As Boolean() = CheckData.OptionsChanged

        If blnChanged(40) = True Then chkAlarm3k3Resistor.ForeColor = System.Drawing.Color.Red
        If blnChanged(41) = True Then chkAlarmQuietChirps.ForeColor = System.Drawing.Color.Red
        If blnChanged(42) = True Then chkAlarmPulseArea1Output.ForeColor = System.Drawing.Color.Red
        If blnChanged(43) = True Then chkAlarmPulseArea2Output.ForeColor = System.Drawing.Color.Red
        If blnChanged(44) = True Then chkAlarmQuietMonitorSiren.ForeColor = System.Drawing.Color.Red
        If blnChanged(45) = True Then chkAlarmRadioKeyMonitor.ForeColor = System.Drawing.Color.Red
        If blnChanged(46) = True Then chkAlarmDisableMainsFail.ForeColor = System.Drawing.Color.Red
        If blnChanged(47) = True Then chkAlarmMonitorArmChirps.ForeColor = System.Drawing.Color.Red
        If blnChanged(48) = True Then chkAlarmMonitorArm4Button.ForeColor = System.Drawing.Color.Red
        If blnChanged(50) = True Then radAux1SmokeDetectorOutput.ForeColor = System.Drawing.Color.Red
        If blnChanged(51) = True Then radAux1Area1Armed.ForeColor = System.Drawing.Color.Red
        If blnChanged(52) = True Then radAux1RadioAuxButtonToggle.ForeColor = System.Drawing.Color.Red
        If blnChanged(53) = True Then radAux1RadioAuxButtonPulse.ForeColor = System.Drawing.Color.Red
        If blnChanged(54) = True Then radAux2ZoneAlarm.ForeColor = System.Drawing.Color.Red
        If blnChanged(55) = True Then radAux2Area2Armed.ForeColor = System.Drawing.Color.Red
        If blnChanged(56) = True Then radAux2RadioPanicButtonToggle.ForeColor = System.Drawing.Color.Red
        If blnChanged(57) = True Then radAux2RadioPanicButtonPulse.ForeColor = System.Drawing.Color.Red
        If blnChanged(58) = True Then radAux2LineFail.ForeColor = System.Drawing.Color.Red
        If blnChanged(59) = True Then radAux2FailToCommunicate.ForeColor = System.Drawing.Color.Red
        ' Position 49 belongs to the resistor combo box, but the label is coloured rather than the
        ' box.
        If blnChanged(49) = True Then lblAlarmEOLResistor.ForeColor = System.Drawing.Color.Red

    End Sub

    Public Sub RefreshFormData()
        If blnFormLoaded = False Then Return
        'Retrieve the data from the database and enter it into the fields

        Dim strConn As String = clsDatabase.ConnectStringBuild()
        Dim comGeneral As New OleDb.OleDbCommand
        Try
            comGeneral.Connection = New OleDb.OleDbConnection(strConn)
            comGeneral.Connection.Open()
            With comGeneral
                .CommandText = "SELECT * from tblEco8 " & _
                               "WHERE CustomerID = ?"
                ' OleDb matches "?" placeholders by their order, not by name, so this single value
                ' fills the WHERE clause.
                .Parameters.AddWithValue("CustomerID", cCustomer.CustomerID)
                Dim drwReader As OleDb.OleDbDataReader = .ExecuteReader

                ' With no row for the customer, every control keeps whatever value it held before.
                If drwReader.Read Then
                    ' Each field is converted implicitly to Boolean. A null field raises an error
                    ' that the handlers below report, and the fields after it stay unset.
                    chkAlarm3k3Resistor.Checked = drwReader("Alarm3k3Resistor")
                    chkAlarmQuietChirps.Checked = drwReader("AlarmQuietChirps")
                    chkAlarmPulseArea1Output.Checked = drwReader("AlarmPulseArea1Output")
                    chkAlarmPulseArea2Output.Checked = drwReader("AlarmPulseArea2Output")
                    chkAlarmQuietMonitorSiren.Checked = drwReader("AlarmQuietMonitorSiren")
                    chkAlarmRadioKeyMonitor.Checked = drwReader("AlarmRadioKeyMonitor")
                    chkAlarmDisableMainsFail.Checked = drwReader("AlarmDisableMainsFail")
                    chkAlarmMonitorArmChirps.Checked = drwReader("AlarmMonitorArmChirps")
                    chkAlarmMonitorArm4Button.Checked = drwReader("AlarmMonitorArm4Button")
                    radAux1SmokeDetectorOutput.Checked = drwReader("Aux1SmokeDetectorOutput")
                    radAux1Area1Armed.Checked = drwReader("Aux1Area1Armed")
                    radAux1RadioAuxButtonToggle.Checked = drwReader("Aux1RadioAuxButtonToggle")
                    radAux1RadioAuxButtonPulse.Checked = drwReader("Aux1RadioAuxButtonPulse")
                    radAux2ZoneAlarm.Checked = drwReader("Aux2ZoneAlarm")
                    radAux2Area2Armed.Checked = drwReader("Aux2Area2Armed")
                    radAux2RadioPanicButtonToggle.Checked = drwReader("Aux2RadioPanicButtonToggle")
                    radAux2RadioPanicButtonPulse.Checked = drwReader("Aux2RadioPanicButtonPulse")
                    radAux2LineFail.Checked = drwReader("Aux2LineFail")
                    radAux2FailToCommunicate.Checked = drwReader("Aux2FailToCommunicate")

                    ' Converts the stored resistor number and hands it, with 4, to FindComboItem
                    ' to pick the matching combo item.
                    FindComboItem(cboAlarmEOLResistor, CInt(drwReader("AlarmEOLResistor")), 4)

                End If

                drwReader.Close()

            End With
            comGeneral.Connection.Close()

        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            ' Also runs after an error, so the connection is closed on every path. Closing an
            ' already closed connection is harmless.
            If comGeneral.Connection IsNot Nothing Then comGeneral.Connection.Close()
        End Try


    End Sub

    Private Sub UpdateDatabase()
        ' Starts as Nothing so the Finally block can tell whether the command was ever created.
        Dim comGeneral As OleDb.OleDbCommand = Nothing
        Dim strConn As String = clsDatabase.ConnectStringBuild()
        Dim strSQL As String

        strSQL = "UPDATE tblEco8 " & _
                 "SET AlarmEOLResistor = ?, " & _
                 "Alarm3k3Resistor = ?, " & _
                 "AlarmQuietChirps = ?, " & _
                 "AlarmPulseArea1Output = ?, " & _
                 "AlarmPulseArea2Output = ?, " & _
                 "AlarmQuietMonitorSiren = ?, " & _
                 "AlarmRadioKeyMonitor = ?, " & _
                 "AlarmDisableMainsFail = ?, " & _
                 "AlarmMonitorArmChirps = ?, " & _
                 "AlarmMonitorArm4Button = ?, " & _
                 "Aux1SmokeDetectorOutput = ?, " & _
                 "Aux1Area1Armed = ?, " & _
                 "Aux1RadioAuxButtonToggle = ?, " & _
                 "Aux1RadioAuxButtonPulse = ?, " & _
                 "Aux2ZoneAlarm = ?, " & _
                 "Aux2Area2Armed = ?, " & _
                 "Aux2RadioPanicButtonToggle = ?, " & _
                 "Aux2RadioPanicButtonPulse = ?, " & _
                 "Aux2LineFail = ?, " & _
                 "Aux2FailToCommunicate = ?"
        ' The customer key is the last placeholder, so its parameter must be added last.
        strSQL = strSQL & " WHERE CustomerID = ?"

        Try
            comGeneral = New OleDb.OleDbCommand
            comGeneral.Connection = New OleDb.OleDbConnection(strConn)
            comGeneral.Connection.Open()
            comGeneral.CommandText = strSQL
            ' Parameters bind by position, so this order must follow the SET list exactly;
            ' inserting a column in one place only shifts every value after it into the wrong
            ' field.
            With comGeneral.Parameters
                ' If no combo item is selected, reading Value throws, the general handler shows
                ' the message, and nothing is written.
                .AddWithValue("AlarmEOLResistor", DirectCast(cboAlarmEOLResistor.SelectedItem, ListItemNumeric).Value)
                .AddWithValue("Alarm3k3Resistor", chkAlarm3k3Resistor.Checked)
                .AddWithValue("AlarmQuietChirps", chkAlarmQuietChirps.Checked)
                .AddWithValue("AlarmPulseArea1Output", chkAlarmPulseArea1Output.Checked)
                .AddWithValue("AlarmPulseArea2Output", chkAlarmPulseArea2Output.Checked)
                .AddWithValue("AlarmQuietMonitorSiren", chkAlarmQuietMonitorSiren.Checked)
                .AddWithValue("AlarmRadioKeyMonitor", chkAlarmRadioKeyMonitor.Checked)
                .AddWithValue("AlarmDisableMainsFail", chkAlarmDisableMainsFail.Checked)
                .AddWithValue("AlarmMonitorArmChirps", chkAlarmMonitorArmChirps.Checked)
                .AddWithValue("AlarmMonitorArm4Button", chkAlarmMonitorArm4Button.Checked)
                .AddWithValue("Aux1SmokeDetectorOutput", radAux1SmokeDetectorOutput.Checked)
                .AddWithValue("Aux1Area1Armed", radAux1Area1Armed.Checked)
                .AddWithValue("Aux1RadioAuxButtonToggle", radAux1RadioAuxButtonToggle.Checked)
                .AddWithValue("Aux1RadioAuxButtonPulse", radAux1RadioAuxButtonPulse.Checked)
                .AddWithValue("Aux2ZoneAlarm", radAux2ZoneAlarm.Checked)
                .AddWithValue("Aux2Area2Armed", radAux2Area2Armed.Checked)
                .AddWithValue("Aux2RadioPanicButtonToggle", radAux2RadioPanicButtonToggle.Checked)
                .AddWithValue("Aux2RadioPanicButtonPulse", radAux2RadioPanicButtonPulse.Checked)
                .AddWithValue("Aux2LineFail", radAux2LineFail.Checked)
                .AddWithValue("Aux2FailToCommunicate", radAux2FailToCommunicate.Checked)
                .AddWithValue("CustomerID", cCustomer.CustomerID)
            End With
            ' Exactly one row is expected. A customer with no tblEco8 row affects zero rows and
            ' gets this message instead of an exception.
            If comGeneral.ExecuteNonQuery <> 1 Then
                MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
            End If
            comGeneral.Connection.Close()
        Catch ex As OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        Finally
            If comGeneral IsNot Nothing AndAlso comGeneral.Connection IsNot Nothing Then comGeneral.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' One handler covers all twenty edit controls. Validated is raised whenever one of them loses
    ''' focus, even if its value is unchanged.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarmPulseArea1Output.Validated, chkAlarmPulseArea2Output.Validated, chkAlarmQuietMonitorSiren.Validated,
                chkAlarmRadioKeyMonitor.Validated, chkAlarmDisableMainsFail.Validated, chkAlarmMonitorArmChirps.Validated, chkAlarmMonitorArm4Button.Validated,
                radAux1SmokeDetectorOutput.Validated, radAux1Area1Armed.Validated, radAux1RadioAuxButtonToggle.Validated, radAux1RadioAuxButtonPulse.Validated,
                radAux2ZoneAlarm.Validated, radAux2Area2Armed.Validated, radAux2RadioPanicButtonToggle.Validated, radAux2RadioPanicButtonPulse.Validated,
                radAux2LineFail.Validated, radAux2FailToCommunicate.Validated, chkAlarmQuietChirps.Validated, chkAlarm3k3Resistor.Validated, cboAlarmEOLResistor.Validated
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Callers outside the page use this to save.
    ''' </summary>
    Public Sub SaveFormData()
        ' Must run before the flag test so that the control still holding focus gets to raise
        ' Validated.
        EnsureValidate()
        If blnDataChanged = True Then UpdateDatabase()
        ' Cleared even when the update failed or threw, so calling again without another edit
        ' writes nothing.
        blnDataChanged = False
    End Sub

    ''' <summary>
    ''' Moving focus to one check box and then another makes the focused control lose focus and
    ''' raise Validated, so its pending edit sets blnDataChanged before SaveFormData checks it. Two
    ''' targets are used so focus still moves when the first target already had it.
    ''' </summary>
    Private Sub EnsureValidate()
        ' Focus is only moved when some control on the page holds it; otherwise there is no
        ' pending edit to validate.
        If Me.ActiveControl IsNot Nothing Then
            chkAlarmQuietChirps.Focus()
            chkAlarmPulseArea1Output.Focus()
        End If
    End Sub
#End Region

End Class
