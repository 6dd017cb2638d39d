''' <summary>
''' Loads one tblD8_D16 row for the current customer into checkboxes, two combo boxes and a text
''' box, and writes them back on save. On load, Globals.cCustomer's Version and ProductModel decide
''' which controls are shown, enabled or given bare code captions. The combo lists are then filled,
''' the row is read into the controls, and controls flagged in CheckData.OptionsChanged are coloured
''' red. Several checkboxes map to different columns depending on one firmware test, and
''' RefreshFormData, CheckChanges and UpdateDatabase repeat that test. A Validated event on any
''' bound control sets blnDataChanged, and SaveFormData issues the UPDATE only while that flag is
''' set.
''' </summary>
Public Class pageD8_D16Options2
    ''' <summary>
    ''' Used only for CreateRecordIfNotExisting; the SELECT and UPDATE strings spell the table name
    ''' out literally, so a rename must change all three places.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16"
    ''' <summary>
    ''' Dirty flag: ControlValidated sets it, and RefreshFormData and SaveFormData clear it.
    ''' UpdateDatabase runs only when it is True at save time.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' RefreshFormData does nothing until this is True, so a refresh requested before the page has
    ''' loaded touches neither the database nor the controls.
    ''' </summary>
    Private blnFormLoaded As Boolean
    ''' <summary>
    ''' Holds the supervisory time text as it was when the box gained focus, so the Validating
    ''' handler can hand the pre-edit value to CheckData.ValidateNumber.
    ''' </summary>
    Private strOriginalText As String


    Private Sub pageD8_D16Options2_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Paired with ResumeLayout at the end of the handler, so the many Visible, Enabled and
        ' Text changes below are laid out once rather than control by control.
        Me.SuspendLayout()
        ' Must be set before RefreshFormData is called further down, or that call would skip
        ' loading the row.
        blnFormLoaded = True

        ' Below version 46, every model except D16xCBus hides these three checkboxes; D16xCBus
        ' keeps them at any version. For example, version 45 on D16 hides them, and the
        ' older-firmware block below does not show them again because it requires version 46 or
        ' above.
        Select Case Globals.cCustomer.Version
            Case Is < 46
                If Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                    chkAlarmDisableMainsFail.Visible = False
                    chkP69E7E.Visible = False
                    chkP69E8E.Visible = False
                End If
            Case Else
                'its ok
        End Select

        ' Older-firmware branch, the same test that picks the Aux1/Aux2 columns when reading and
        ' writing. For example, version 48 on D16 hides grpP120E, shows the aux checkboxes, gives
        ' P69E7E and P69E8E their radio aux captions and shows them, and keeps the output expander
        ' group.
        If Globals.cCustomer.Version < 50 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            grpP120E.Visible = False
            chkAlarmSupervisionP66E5E.Visible = True
            chkAlarmSupervisionAux2.Visible = True
            chkAlarmRadioP68E3E.Visible = True
            chkAlarmRadioPanicPulsesAux1.Visible = True
            chkAlarmRadioAuxTogglesAux1.Visible = True
            If Globals.cCustomer.Version >= 46 Then
                chkP69E7E.Text = My.Resources.pageD8_D16MainOptionsText.P69E7ERadioAuxTogglesAux2
                chkP69E8E.Text = My.Resources.pageD8_D16MainOptionsText.P69E8ERadioAuxPulsesAux2
                chkP69E7E.Visible = True
                chkP69E8E.Visible = True
            End If
            ' Within the older-firmware branch the output expander group stays visible only for
            ' the D16 model.
            If Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16 Then
                grpOutputExpander.Visible = False
            End If
        Else
            ' Newer branch: version 50 or above, or any D16xCBus. Unsupported options stay visible
            ' but are disabled and show only their code. For example, version 51 on D16 disables
            ' P66E5E, while version 52 enables it with the wired zone inputs caption.
            If Globals.cCustomer.Version < 52 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                chkAlarmSupervisionP66E5E.Enabled = False
                chkAlarmSupervisionP66E5E.Text = "P66E5E:"
            Else
                chkAlarmSupervisionP66E5E.Enabled = True
                chkAlarmSupervisionP66E5E.Text = My.Resources.pageD8_D16MainOptionsText.P66E5EWiredZoneInputs
            End If

            ' D16xCBus uses its own threshold of 15 and other models use 56. For example, a
            ' D16xCBus at version 14 disables all three checkboxes. The Else part enables and
            ' relabels only P68E3E; the slow entry and keyswitch checkboxes keep their designer
            ' state there.
            If (Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus AndAlso Globals.cCustomer.Version < 56) _
            OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus AndAlso Globals.cCustomer.Version < 15) Then
                chkAlarmRadioP68E3E.Enabled = False
                chkAlarmRadioP68E3E.Text = "P68E3E:"
                chkAlarmSlowEntryTimer1.Enabled = False
                chkAlarmSlowEntryTimer1.Text = "P120E7E:"
                chkAlarmKeyswitchArea2DisarmAllowed.Enabled = False
                chkAlarmKeyswitchArea2DisarmAllowed.Text = "P120E8E:"
            Else
                chkAlarmRadioP68E3E.Enabled = True
                chkAlarmRadioP68E3E.Text = My.Resources.pageD8_D16MainOptionsText.P68E3ERadioBitCheck
            End If

            ' These checkboxes are bound only to Aux columns, which are read and written only in
            ' the older-firmware branch. So here they are always disabled and show just their
            ' code.
            chkAlarmSupervisionAux2.Enabled = False
            chkAlarmSupervisionAux2.Text = "P66E6E:"
            chkAlarmRadioPanicPulsesAux1.Enabled = False
            chkAlarmRadioPanicPulsesAux1.Text = "P68E4E:"
            chkAlarmRadioAuxTogglesAux1.Enabled = False
            chkAlarmRadioAuxTogglesAux1.Text = "P68E7E:"

            ' On D16xCBus these two checkboxes are disabled at every version; other models disable
            ' them below version 57.
            If (Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus AndAlso Globals.cCustomer.Version < 57) _
            OrElse (Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus) Then
                chkP69E7E.Enabled = False
                chkP69E7E.Text = "P69E7E:"
                chkP69E8E.Enabled = False
                chkP69E8E.Text = "P69E8E:"
            End If
        End If

        ' The EOL resistor selector is shown only from version 60 on models other than D16xCBus.
        ' RefreshFormData and UpdateDatabase still read and write OptionsEOLResistor while it is
        ' hidden.
        If Globals.cCustomer.Version >= 60 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            lblOptionsEOLResistor.Visible = True
            cboOptionsEOLResistor.Visible = True
        Else
            lblOptionsEOLResistor.Visible = False
            cboOptionsEOLResistor.Visible = False
        End If

        ' Order matters: the combo lists must exist before RefreshFormData assigns SelectedValue,
        ' and CheckChanges colours the controls after they hold their loaded values.
        FillComboBoxes()
        RefreshFormData()
        CheckChanges()

        Me.ResumeLayout()
    End Sub

    Private Sub FillComboBoxes()
        Dim oList As List(Of KeyValuePair(Of Integer, String))

        ' The keys are the integers stored in AlarmSupervisoryRate, read back through
        ' SelectedValue; only the display text comes from resources.
        oList = New List(Of KeyValuePair(Of Integer, String))
        oList.Add(New KeyValuePair(Of Integer, String)(0, My.Resources.pageD8_D16MainOptionsText.Hours))
        oList.Add(New KeyValuePair(Of Integer, String)(64, My.Resources.pageD8_D16MainOptionsText.Minutes10))
        oList.Add(New KeyValuePair(Of Integer, String)(128, My.Resources.pageD8_D16MainOptionsText.Minutes6))
        oList.Add(New KeyValuePair(Of Integer, String)(192, My.Resources.pageD8_D16MainOptionsText.Minutes))
        setComboDataSource(cboAlarmSupervisoryRate, oList)

        ' The keys 1 to 13 are what OptionsEOLResistor stores, and the resistor values are the
        ' display text.
        oList = New List(Of KeyValuePair(Of Integer, String))
        oList.Add(New KeyValuePair(Of Integer, String)(1, "0R"))
        oList.Add(New KeyValuePair(Of Integer, String)(2, "1K"))
        oList.Add(New KeyValuePair(Of Integer, String)(3, "1K5"))
        oList.Add(New KeyValuePair(Of Integer, String)(4, "2K2"))
        oList.Add(New KeyValuePair(Of Integer, String)(5, "3K3"))
        oList.Add(New KeyValuePair(Of Integer, String)(6, "3K9"))
        oList.Add(New KeyValuePair(Of Integer, String)(7, "4K7"))
        oList.Add(New KeyValuePair(Of Integer, String)(8, "5K6"))
        oList.Add(New KeyValuePair(Of Integer, String)(9, "6K8"))
        oList.Add(New KeyValuePair(Of Integer, String)(10, "8K2"))
        oList.Add(New KeyValuePair(Of Integer, String)(11, "10K"))
        oList.Add(New KeyValuePair(Of Integer, String)(12, "12K"))
        oList.Add(New KeyValuePair(Of Integer, String)(13, "22K"))

        setComboDataSource(cboOptionsEOLResistor, oList)
    End Sub

    ''' <summary>
    ''' Binds a combo to a list of KeyValuePair items, so the combo displays Value and SelectedValue
    ''' yields the Integer Key. DataSource is assigned after both members are named, so the first
    ''' binding already uses them.
    ''' </summary>
    Public Sub setComboDataSource(ByVal cboComboBox As ComboBox, ByVal oList As List(Of KeyValuePair(Of Integer, String)))
        cboComboBox.DisplayMember = "Value"
        cboComboBox.ValueMember = "Key"
        cboComboBox.DataSource = oList
    End Sub

    ''' <summary>
    ''' Paints the caption of each control red when its entry in CheckData.OptionsChanged is True.
    ''' The array positions are fixed by CheckData. The method only ever sets red and never restores
    ''' the default colour.
    ''' </summary>
    Private Sub CheckChanges()
        Dim ChangedData() As Boolean

        ChangedData = CheckData.OptionsChanged

        If ChangedData(61) Then lblAlarmSupervisoryTime.ForeColor = Color.Red
        If ChangedData(62) Then lblAlarmSupervisoryRate.ForeColor = Color.Red
        If ChangedData(88) Then chkAlarmZoneSplit.ForeColor = Color.Red
        If ChangedData(90) Then chkAlarm3k3Resistor.ForeColor = Color.Red
        If ChangedData(94) Then chkAlarmArmUnsealWarning.ForeColor = Color.Red
        If ChangedData(95) Then chkAlarm24HourZoneFireSiren.ForeColor = Color.Red
        If ChangedData(98) Then chkAlarmQuietChirps.ForeColor = Color.Red
        If ChangedData(99) Then chkAlarmPulseArea1Output.ForeColor = Color.Red
        If ChangedData(101) Then chkAlarmPulseArea2Output.ForeColor = Color.Red
        If ChangedData(102) Then chkAlarmQuietMonitorSiren.ForeColor = Color.Red
        If ChangedData(103) Then chkAlarmArm6Beeps.ForeColor = Color.Red
        If ChangedData(104) Then chkAlarmRadioKeyMonitor.ForeColor = Color.Red
        If ChangedData(89) Then chkAlarmDisableMainsFail.ForeColor = Color.Red
        If ChangedData(108) Then chkAlarmOutputExpansion.ForeColor = Color.Red
        If ChangedData(109) Then chkAlarmAlternateFormat.ForeColor = Color.Red
        If ChangedData(110) Then chkAlarmDayXpander.ForeColor = Color.Red
        If ChangedData(111) Then chkAlarmExcludeXpander.ForeColor = Color.Red
        If ChangedData(131) Then chkAlarmSupervisionReset.ForeColor = Color.Red
        If ChangedData(132) Then chkAlarmSupervisionStrobe.ForeColor = Color.Red
        If ChangedData(133) Then chkAlarmSupervisionSonalert.ForeColor = Color.Red
        If ChangedData(134) Then chkAlarmSupervisionSiren.ForeColor = Color.Red

        ' The same older-firmware test as the read and write code. It matters because the same
        ' checkbox is checked against a different flag in each branch, for example chkP69E7E
        ' against 373 here and 106 otherwise.
        If Globals.cCustomer.Version < 50 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            If ChangedData(96) Then chkAlarmRadioAuxTogglesAux1.ForeColor = Color.Red
            If ChangedData(365) Then chkAlarmRadioP68E3E.ForeColor = Color.Red
            If ChangedData(366) Then chkAlarmRadioPanicPulsesAux1.ForeColor = Color.Red
            If ChangedData(373) Then chkP69E7E.ForeColor = Color.Red
            If ChangedData(374) Then chkP69E8E.ForeColor = Color.Red
            If ChangedData(364) Then chkAlarmSupervisionP66E5E.ForeColor = Color.Red
            If ChangedData(372) Then chkAlarmSupervisionAux2.ForeColor = Color.Red
        Else
            If ChangedData(136) Then chkAlarmKeyswitchLatched.ForeColor = Color.Red
            If ChangedData(137) Then chkAlarmMonitorArmChirps.ForeColor = Color.Red
            If ChangedData(138) Then chkAlarmMonitor4ButtonKey.ForeColor = Color.Red
            If ChangedData(139) Then chkAlarmKeyswitchDisarmOnly.ForeColor = Color.Red
            If ChangedData(140) Then chkAlarmKeyswitchArmOnly.ForeColor = Color.Red
            If ChangedData(141) Then chkAlarmSmartBeep.ForeColor = Color.Red

            If ChangedData(92) Then chkAlarmRadioP68E3E.ForeColor = Color.Red
            If ChangedData(106) Then chkP69E7E.ForeColor = Color.Red
            If ChangedData(107) Then chkP69E8E.ForeColor = Color.Red
        End If


        ' This test is the exact negation of the older-firmware test above. P66E5E is therefore
        ' checked against flag 135 exactly when it is bound to AlarmSupervisionWiredZoneInputs,
        ' including versions 50 and 51, where the box is disabled.
        If Globals.cCustomer.Version >= 52 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            If ChangedData(135) Then chkAlarmSupervisionP66E5E.ForeColor = Color.Red
        End If


        ' These three flags are checked in every branch.
        If ChangedData(142) Then chkAlarmSlowEntryTimer1.ForeColor = Color.Red
        If ChangedData(143) Then chkAlarmKeyswitchArea2DisarmAllowed.ForeColor = Color.Red
        If ChangedData(144) Then lblOptionsEOLResistor.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Reads the customer's single row and copies its columns into the controls. Boolean columns
    ''' are assigned to Checked by implicit conversion. A column value that cannot convert, such as
    ''' DBNull, throws; the Catch then shows the message, and the remaining controls keep their
    ''' previous values.
    ''' </summary>
    Sub RefreshFormData()

        Dim strSQL, strCustomerID As String

        Dim myRow As DataRow
        Dim oDataTable As New DataTable

        If blnFormLoaded Then

            ' Create any default records if they don't exist
            strCustomerID = Globals.cCustomer.CustomerID.ToString
            ' Ensures a row exists, so the Rows(0) access below has a row to read for a new
            ' customer.
            clsDatabase.CreateRecordIfNotExisting(PageTable, strCustomerID)

            '
            ' Now populate the forms data
            '
            strSQL = "SELECT * from tblD8_D16 WHERE CustomerID = " & strCustomerID
            ' On failure only a message is shown; the controls keep whatever they held, and
            ' blnDataChanged is still cleared below.
            If Not clsDatabase.FillDataTable(oDataTable, strSQL) Then
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Try
                    myRow = oDataTable.Rows(0)

                    chkAlarmSupervisionReset.Checked = myRow.Item("AlarmSupervisionReset")
                    chkAlarmSupervisionStrobe.Checked = myRow.Item("AlarmSupervisionStrobe")
                    chkAlarmSupervisionSonalert.Checked = myRow.Item("AlarmSupervisionSonalert")
                    chkAlarmSupervisionSiren.Checked = myRow.Item("AlarmSupervisionSiren")
                    txtAlarmSupervisoryTime.Text = myRow.Item("AlarmSupervisoryTime").ToString
                    cboAlarmSupervisoryRate.SelectedValue = CInt(myRow.Item("AlarmSupervisoryRate"))
                    chkAlarmZoneSplit.Checked = myRow.Item("AlarmZoneSplit")
                    chkAlarm3k3Resistor.Checked = myRow.Item("Alarm3k3Resistor")
                    chkAlarmArmUnsealWarning.Checked = myRow.Item("AlarmArmUnsealWarning")
                    chkAlarm24HourZoneFireSiren.Checked = myRow.Item("Alarm24HourZoneFireSiren")
                    chkAlarmQuietChirps.Checked = myRow.Item("AlarmQuietChirps")
                    chkAlarmPulseArea1Output.Checked = myRow.Item("AlarmPulseArea1Output")
                    chkAlarmPulseArea2Output.Checked = myRow.Item("AlarmPulseArea2Output")
                    chkAlarmQuietMonitorSiren.Checked = myRow.Item("AlarmQuietMonitorSiren")
                    chkAlarmArm6Beeps.Checked = myRow.Item("AlarmArm6Beeps")
                    chkAlarmRadioKeyMonitor.Checked = myRow.Item("AlarmRadioKeyMonitor")
                    chkAlarmDisableMainsFail.Checked = myRow.Item("AlarmDisableMainsFail")
                    chkAlarmOutputExpansion.Checked = myRow.Item("AlarmOutputExpansion")
                    chkAlarmAlternateFormat.Checked = myRow.Item("AlarmAlternateFormat")
                    chkAlarmDayXpander.Checked = myRow.Item("AlarmDayXpander")
                    chkAlarmExcludeXpander.Checked = myRow.Item("AlarmExcludeXpander")
                    cboOptionsEOLResistor.SelectedValue = CInt(myRow.Item("OptionsEOLResistor"))

                    ' Must match the branch in UpdateDatabase, so each shared checkbox is loaded
                    ' from the same column it is later saved to.
                    If Globals.cCustomer.Version < 50 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
                        chkAlarmRadioAuxTogglesAux1.Checked = myRow.Item("AlarmRadioAuxTogglesAux1")
                        chkAlarmSupervisionP66E5E.Checked = myRow.Item("Aux1Supervision")
                        chkAlarmSupervisionAux2.Checked = myRow.Item("Aux2Supervision")
                        chkAlarmRadioP68E3E.Checked = myRow.Item("Aux1RadioPanicButtonToggle")
                        chkAlarmRadioPanicPulsesAux1.Checked = myRow.Item("Aux1RadioPanicButtonPulse")
                        chkP69E7E.Checked = myRow.Item("Aux2RadioAuxButtonToggle")
                        chkP69E8E.Checked = myRow.Item("Aux2RadioAuxButtonPulse")

                    Else
                        chkAlarmKeyswitchLatched.Checked = myRow.Item("AlarmKeyswitchLatched")
                        chkAlarmMonitorArmChirps.Checked = myRow.Item("AlarmMonitorArmChirps")
                        chkAlarmMonitor4ButtonKey.Checked = myRow.Item("AlarmMonitor4ButtonKey")
                        chkAlarmKeyswitchDisarmOnly.Checked = myRow.Item("AlarmKeyswitchDisarmOnly")
                        chkAlarmKeyswitchArmOnly.Checked = myRow.Item("AlarmKeyswitchArmOnly")
                        chkAlarmSmartBeep.Checked = myRow.Item("AlarmSmartBeep")
                        chkAlarmRadioP68E3E.Checked = myRow.Item("AlarmRadioBitCheck")
                        chkP69E7E.Checked = myRow.Item("AlarmBeepsDuringExitDelay")
                        chkP69E8E.Checked = myRow.Item("AlarmBeepsDuringMonitorExitDelay")

                    End If
                    ' Before version 50, on models other than D16xCBus, this box reads
                    ' Aux1Supervision instead.
                    If Globals.cCustomer.Version >= 50 OrElse Globals.cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
                        chkAlarmSupervisionP66E5E.Checked = myRow.Item("AlarmSupervisionWiredZoneInputs")
                    End If

                    ' These are read in every branch, though UpdateDatabase writes them only in
                    ' the newer branch.
                    chkAlarmSlowEntryTimer1.Checked = myRow.Item("AlarmSlowEntryTimer1")
                    chkAlarmKeyswitchArea2DisarmAllowed.Checked = myRow.Item("AlarmKeyswitchArea2DisarmAllowed")
                    cboOptionsEOLResistor.SelectedValue = CInt(myRow.Item("OptionsEOLResistor"))

                    myRow = Nothing
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "General Error")
                End Try
            End If

            ' Cleared after loading, so only Validated events that come after the refresh mark the
            ' page as needing a save.
            blnDataChanged = False

        End If
    End Sub

    ''' <summary>
    ''' Builds a single UPDATE from the current control state. The common part ends with ", " so a
    ''' branch's columns can follow, and each branch ends without a comma so the WHERE clause can be
    ''' appended. Booleans are written as the text of Boolean.ToString, and the supervisory time
    ''' text goes in as typed. The KeyPress and Validating handlers limit that text to digits in the
    ''' range 1 to 24.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim strSQL As String


      
        strSQL = "UPDATE tblD8_D16 SET " _
            & "AlarmSupervisionReset = " & chkAlarmSupervisionReset.Checked.ToString & ", " _
            & "AlarmSupervisionStrobe = " & chkAlarmSupervisionStrobe.Checked.ToString & ", " _
            & "AlarmSupervisionSonalert = " & chkAlarmSupervisionSonalert.Checked.ToString & ", " _
            & "AlarmSupervisionSiren = " & chkAlarmSupervisionSiren.Checked.ToString & ", " _
            & "AlarmSupervisoryTime = " & txtAlarmSupervisoryTime.Text & ", " _
            & "AlarmSupervisoryRate = " & cboAlarmSupervisoryRate.SelectedValue.ToString & ", " _
            & "AlarmZoneSplit = " & chkAlarmZoneSplit.Checked.ToString & ", " _
            & "Alarm3k3Resistor = " & chkAlarm3k3Resistor.Checked.ToString & ", " _
            & "AlarmArmUnsealWarning = " & chkAlarmArmUnsealWarning.Checked.ToString & ", " _
            & "Alarm24HourZoneFireSiren = " & chkAlarm24HourZoneFireSiren.Checked.ToString & ", " _
            & "AlarmQuietChirps = " & chkAlarmQuietChirps.Checked.ToString & ", " _
            & "AlarmPulseArea1Output = " & chkAlarmPulseArea1Output.Checked.ToString & ", " _
            & "AlarmPulseArea2Output = " & chkAlarmPulseArea2Output.Checked.ToString & ", " _
            & "AlarmQuietMonitorSiren = " & chkAlarmQuietMonitorSiren.Checked.ToString & ", " _
            & "AlarmArm6Beeps = " & chkAlarmArm6Beeps.Checked.ToString & ", " _
            & "AlarmRadioKeyMonitor = " & chkAlarmRadioKeyMonitor.Checked.ToString & ", " _
            & "AlarmDisableMainsFail = " & chkAlarmDisableMainsFail.Checked.ToString & ", " _
            & "AlarmOutputExpansion = " & chkAlarmOutputExpansion.Checked.ToString & ", " _
            & "AlarmAlternateFormat = " & chkAlarmAlternateFormat.Checked.ToString & ", " _
            & "AlarmDayXpander = " & chkAlarmDayXpander.Checked.ToString & ", " _
            & "AlarmExcludeXpander = " & chkAlarmExcludeXpander.Checked.ToString & ", " _
            & "OptionsEOLResistor = " & cboOptionsEOLResistor.SelectedValue.ToString & ", "

        ' Must match the branch in RefreshFormData. For example, chkP69E7E is written to
        ' Aux2RadioAuxButtonToggle for older firmware and to AlarmBeepsDuringExitDelay otherwise.
        If Globals.cCustomer.Version < 50 AndAlso Globals.cCustomer.ProductModel <> LorroTix.ProductModels.D16xCBus Then
            strSQL = strSQL _
                & "AlarmRadioAuxTogglesAux1 = " & chkAlarmRadioAuxTogglesAux1.Checked.ToString & ", " _
                & "Aux1Supervision = " & chkAlarmSupervisionP66E5E.Checked.ToString & ", " _
                & "Aux2Supervision = " & chkAlarmSupervisionAux2.Checked.ToString & ", " _
                & "Aux1RadioPanicButtonToggle = " & chkAlarmRadioP68E3E.Checked.ToString & ", " _
                & "Aux1RadioPanicButtonPulse = " & chkAlarmRadioPanicPulsesAux1.Checked.ToString & ", " _
                & "Aux2RadioAuxButtonToggle = " & chkP69E7E.Checked.ToString & ", " _
                & "Aux2RadioAuxButtonPulse = " & chkP69E8E.Checked.ToString
        Else
            strSQL = strSQL _
                & "AlarmSupervisionWiredZoneInputs = " & chkAlarmSupervisionP66E5E.Checked.ToString & ", " _
                & "AlarmSlowEntryTimer1 = " & chkAlarmSlowEntryTimer1.Checked.ToString & ", " _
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
        End If

        ' Limits the update to the current customer's row, the same one RefreshFormData created
        ' and read.
        strSQL = strSQL _
              & " WHERE CustomerID = " & Globals.cCustomer.CustomerID.ToString

        ' A failed update is only reported; SaveFormData clears blnDataChanged afterwards anyway,
        ' so the change is not retried on the next save.
        If Not clsDatabase.ExecuteSQLUpdateStatement(strSQL) Then
            MsgBox("Update Failed.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Update")
        End If

    End Sub

    Private Sub EnterTextBoxToBeValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlarmSupervisoryTime.Enter
        ' Captured on every entry, so the Validating handler always receives the text from before
        ' the current edit.
        strOriginalText = CType(sender, TextBox).Text
    End Sub

    Private Sub UserCode_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtAlarmSupervisoryTime.KeyPress
        ' Like "#" matches exactly one digit 0 to 9. Any other printable character is swallowed,
        ' while control characters below code 32 pass through.
        If Not e.KeyChar Like "#" Then
            ' Stop the character unless it is a control character such as backspace.
            If AscW(e.KeyChar) >= 32 Then
                e.Handled = True
            End If
        End If
        ' do not allow decimal points,- =,+ signs
    End Sub

    Private Sub txtAlarmSupervisoryTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlarmSupervisoryTime.Validating

        ' Accepts 1 to 24. Setting Cancel keeps focus in the box and stops the Validated event, so
        ' an invalid entry never sets blnDataChanged.
        If Not CheckData.ValidateNumber(sender, 1, 24, My.Resources.pageD8_D16MainOptionsText.AlarmSupervisoryTime_Validate, strOriginalText) Then
            e.Cancel = True
            Return
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every bound control. Any Validated event marks the page dirty, even when
    ''' the value is unchanged, so a save can rewrite identical values.
    ''' </summary>
    Private Sub ControlValidated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chkAlarmSupervisionReset.Validated, _
        chkAlarmSupervisionStrobe.Validated, _
        chkAlarmSupervisionSonalert.Validated, _
        chkAlarmSupervisionSiren.Validated, _
        txtAlarmSupervisoryTime.Validated, _
        cboAlarmSupervisoryRate.Validated, _
        chkAlarmZoneSplit.Validated, _
        chkAlarm3k3Resistor.Validated, _
        chkAlarmArmUnsealWarning.Validated, _
        chkAlarm24HourZoneFireSiren.Validated, _
        chkAlarmQuietChirps.Validated, _
        chkAlarmPulseArea1Output.Validated, _
        chkAlarmPulseArea2Output.Validated, _
        chkAlarmQuietMonitorSiren.Validated, _
        chkAlarmArm6Beeps.Validated, _
        chkAlarmRadioKeyMonitor.Validated, _
        chkAlarmDisableMainsFail.Validated, _
        chkAlarmOutputExpansion.Validated, _
        chkAlarmAlternateFormat.Validated, _
        chkAlarmDayXpander.Validated, _
        chkAlarmExcludeXpander.Validated, _
        chkAlarmRadioAuxTogglesAux1.Validated, _
        chkAlarmRadioP68E3E.Validated, _
        chkAlarmRadioPanicPulsesAux1.Validated, _
        chkAlarmSupervisionP66E5E.Validated, _
        chkAlarmSupervisionAux2.Validated, _
        chkP69E7E.Validated, _
        chkP69E8E.Validated, _
        chkAlarmKeyswitchLatched.Validated, _
        chkAlarmMonitorArmChirps.Validated, _
        chkAlarmMonitor4ButtonKey.Validated, _
        chkAlarmKeyswitchDisarmOnly.Validated, _
        chkAlarmKeyswitchArmOnly.Validated, _
        chkAlarmSmartBeep.Validated, _
        chkAlarmSlowEntryTimer1.Validated, _
        chkAlarmKeyswitchArea2DisarmAllowed.Validated, _
        cboOptionsEOLResistor.Validated

        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' The outside caller's save entry point. It writes to the database only if some bound control
    ''' has raised Validated since the last refresh or save.
    ''' </summary>
    Sub SaveFormData()
        ' Validate runs Validating and Validated for the focused control, so an edit still in
        ' progress sets blnDataChanged before the check below. Its Boolean result is ignored, so
        ' the save continues even if validation cancels.
        Me.Validate() 'this moves from the last control to here

        If blnDataChanged Then
            UpdateDatabase()
        End If

        ' Cleared whether or not the update succeeded, and also when nothing was written.
        blnDataChanged = False
    End Sub
End Class
