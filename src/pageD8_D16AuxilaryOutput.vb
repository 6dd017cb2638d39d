''' <summary>
''' Shows and edits one customer's auxiliary output options as radio buttons. On load, buttons are
''' disabled by product model and version, RefreshFormData fills the buttons from the customer's row
''' in the page table, and CheckChanges marks changed options in red. Leaving any button sets
''' blnDataChanged. SaveFormData then writes every button state back with one UPDATE and clears the
''' flag. blnFormLoaded must be set before RefreshFormData does anything, so Load sets it first.
''' </summary>
Public Class pageD8_D16AuxilaryOutput
    Private Const PageTable As String = "tblD8_D16AuxilaryOutputs"
    ''' <summary>
    ''' Set by any button's Validated event and cleared by SaveFormData; decides whether
    ''' SaveFormData runs an UPDATE at all.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Set once at the start of Load and never reset; until then RefreshFormData returns without
    ''' touching the database or the controls.
    ''' </summary>
    Private blnFormLoaded As Boolean

    ''' <summary>
    ''' Order matters here: version gating first, then data loading, then change highlighting.
    ''' </summary>
    Private Sub pageD8_D16AuxilaryOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SuspendLayout()
        ' Must be set before the RefreshFormData call below, which does nothing while this flag is
        ' False.
        blnFormLoaded = True
        ' Check Version of EPROM
        If cCustomer.ProductModel = LorroTix.ProductModels.D16xCBus Then
            ' On the D16xCBus model the limits are 13 and 14. For example, version 13 keeps
            ' dialler report fail enabled but disables both remote control pulse buttons.
            If cCustomer.Version < 13 Then
                radAux4DiallerReportFail.Enabled = False
                ' A disabled button shows this code label in place of its designer text, so the
                ' user can't pick it.
                radAux4DiallerReportFail.Text = "P124E5E:"
            End If
            If cCustomer.Version < 14 Then
                radAux3RemoteControlPulse.Enabled = False
                radAux3RemoteControlPulse.Text = "P123E7E:"
                radAux4RemoteControlPulse.Enabled = False
                radAux4RemoteControlPulse.Text = "P124E7E:"
            End If
            ' On the D16xCBus model the auto timer buttons are disabled at every version.
            radAux3AutoTimer.Enabled = False
            radAux3AutoTimer.Text = "P123E3E:"
            radAux4AutoTimer.Enabled = False
            radAux4AutoTimer.Text = "P123E4E:"
        Else ' D16/D8
            ' D16/D8 limits are 55, 56 and 60. For example, version 58 keeps dialler report fail
            ' and both remote control pulse buttons enabled but disables both auto timer buttons.
            If cCustomer.Version < 55 Then
                radAux4DiallerReportFail.Enabled = False
                radAux4DiallerReportFail.Text = "P124E5E:"
            End If
            If cCustomer.Version < 56 Then
                radAux3RemoteControlPulse.Enabled = False
                radAux3RemoteControlPulse.Text = "P123E7E:"
                radAux4RemoteControlPulse.Enabled = False
                radAux4RemoteControlPulse.Text = "P124E7E:"
            End If
            If cCustomer.Version < 60 Then
                radAux3AutoTimer.Enabled = False
                radAux3AutoTimer.Text = "P123E3E:"
                radAux4AutoTimer.Enabled = False
                radAux4AutoTimer.Text = "P123E4E:"
            End If
        End If
        ' Disabled buttons are still filled from the database, so they show the stored value even
        ' though the user can't select them.
        RefreshFormData()
        CheckChanges()
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Only ever sets the colour to red and never back to default. A button marked red stays red on
    ''' this form instance even after another RefreshFormData call.
    ''' </summary>
    Private Sub CheckChanges()
        ' Each index maps to one option and is fixed. The array needs at least 397 elements, or
        ' reading index 396 throws.
        Dim blnChanged() As Boolean = CheckData.OptionsChanged
        With Me
            If blnChanged(363) Then .radAux1Zone.ForeColor = Color.Red
            If blnChanged(364) Then .radAux1Supervision.ForeColor = Color.Red
            If blnChanged(365) Then .radAux1RadioPanicButtonToggle.ForeColor = Color.Red
            If blnChanged(366) Then .radAux1RadioPanicButtonPulse.ForeColor = Color.Red
            If blnChanged(368) Then .radAux1RemoteControl.ForeColor = Color.Red
            If blnChanged(369) Then .radAux1DoorOpen.ForeColor = Color.Red
            If blnChanged(370) Then .radAux1Reader.ForeColor = Color.Red

            If blnChanged(371) Then .radAux2Zone.ForeColor = Color.Red
            If blnChanged(372) Then .radAux2Supervision.ForeColor = Color.Red
            If blnChanged(373) Then .radAux2RadioAuxButtonToggle.ForeColor = Color.Red
            If blnChanged(374) Then .radAux2RadioAuxButtonPulse.ForeColor = Color.Red
            If blnChanged(375) Then .radAux2TelephoneLineFail.ForeColor = Color.Red
            If blnChanged(376) Then .radAux2RemoteControl.ForeColor = Color.Red
            If blnChanged(377) Then .radAux2DoorOpen.ForeColor = Color.Red
            If blnChanged(378) Then .radAux2Reader.ForeColor = Color.Red

            If blnChanged(379) Then .radAux3ArmArea1.ForeColor = Color.Red
            If blnChanged(385) Then .radAux3RemoteControl.ForeColor = Color.Red
            If blnChanged(386) Then .radAux3RemoteControlPulse.ForeColor = Color.Red
            If blnChanged(387) Then .radAux3Reader.ForeColor = Color.Red

            If blnChanged(388) Then .radAux4ArmArea2.ForeColor = Color.Red
            If blnChanged(390) Then .radAux4ExtensionSonalert.ForeColor = Color.Red
            If blnChanged(393) Then .radAux4DiallerReportFail.ForeColor = Color.Red
            If blnChanged(394) Then .radAux4RemoteControl.ForeColor = Color.Red
            If blnChanged(395) Then .radAux4RemoteControlPulse.ForeColor = Color.Red
            If blnChanged(396) Then .radAux4Reader.ForeColor = Color.Red
        End With
    End Sub

    ''' <summary>
    ''' Public so other code can reload the page, but it only acts after Load has set blnFormLoaded.
    ''' </summary>
    Public Sub RefreshFormData()
        If blnFormLoaded Then
            Dim SQLstring As String
            Dim dt As New DataTable
            Dim strCustomerID As String
            'Check to see whether a record exists in the database for this page and if not create a blank one
            strCustomerID = cCustomer.CustomerID.ToString
            ' Makes sure a row exists for this customer, so the SELECT below should return a row
            ' for dt.Rows(0).
            CreateRecordIfNotExisting(PageTable, strCustomerID)
            SQLstring = "SELECT * from " & PageTable & " WHERE CustomerID = " & strCustomerID

            Dim Result As Boolean = False
            ' FillDataTable reports success as a Boolean. When it returns False, the buttons keep
            ' their previous state and only the error box is shown.
            Result = FillDataTable(dt, SQLstring)
            If Result = True Then
                Try
                    ' Only the first returned row is read. A missing row, a missing column or a
                    ' null value throws into the catch below. Buttons assigned before the failing
                    ' column keep their new values.
                    With dt.Rows(0)
                        ' Item returns Object, so each assignment relies on an implicit conversion
                        ' to Boolean.
                        radAux1Zone.Checked = .Item("Aux1ZoneAlarm")
                        radAux1Supervision.Checked = .Item("Aux1Supervision")
                        radAux1RadioPanicButtonToggle.Checked = .Item("Aux1RadioPanicButtonToggle")
                        radAux1RadioPanicButtonPulse.Checked = .Item("Aux1RadioPanicButtonPulse")
                        radAux1RemoteControl.Checked = .Item("Aux1RemoteControl")
                        radAux1DoorOpen.Checked = .Item("Aux1DoorOpenTooLong")
                        radAux1Reader.Checked = .Item("Aux1Reader")

                        radAux2Zone.Checked = .Item("Aux2ZoneAlarm")
                        radAux2Supervision.Checked = .Item("Aux2Supervision")
                        radAux2RadioAuxButtonToggle.Checked = .Item("Aux2RadioAuxButtonToggle")
                        radAux2RadioAuxButtonPulse.Checked = .Item("Aux2RadioAuxButtonPulse")
                        radAux2TelephoneLineFail.Checked = .Item("Aux2TelephoneLineFail")
                        radAux2RemoteControl.Checked = .Item("Aux2RemoteControl")
                        radAux2DoorOpen.Checked = .Item("Aux2DoorOpenTooLong")
                        radAux2Reader.Checked = .Item("Aux2Reader")

                        radAux3ArmArea1.Checked = .Item("Aux3ArmArea1")
                        radAux3RemoteControl.Checked = .Item("Aux3RemoteControl")
                        radAux3RemoteControlPulse.Checked = .Item("Aux3RemoteControlPulse")
                        radAux3Reader.Checked = .Item("Aux3Reader")

                        radAux4ArmArea2.Checked = .Item("Aux4ArmArea2")
                        radAux4ExtensionSonalert.Checked = .Item("Aux4ExtensionSonalert")
                        radAux4DiallerReportFail.Checked = .Item("Aux4DiallerReportFail")
                        radAux4RemoteControl.Checked = .Item("Aux4RemoteControl")
                        radAux4RemoteControlPulse.Checked = .Item("Aux4RemoteControlPulse")
                        radAux4Reader.Checked = .Item("Aux4Reader")
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds one UPDATE that writes all 25 button states. The table name is written as a literal
    ''' here rather than taken from PageTable, so renaming the table means changing both places.
    ''' </summary>
    Private Sub UpdateDatabase()
        'Update Database
        Dim Result As Boolean
        Dim SQLstring As String

        ' Boolean.ToString gives "True" or "False", and those words go into the SQL unquoted as
        ' the column values.
        SQLstring = "UPDATE tblD8_D16AuxilaryOutputs SET " &
                        "Aux1ZoneAlarm = " & radAux1Zone.Checked.ToString & ", " &
                        "Aux1Supervision = " & radAux1Supervision.Checked.ToString & ", " &
                        "Aux1RadioPanicButtonToggle = " & radAux1RadioPanicButtonToggle.Checked.ToString & ", " &
                        "Aux1RadioPanicButtonPulse = " & radAux1RadioPanicButtonPulse.Checked.ToString & ", " &
                        "Aux1RemoteControl = " & radAux1RemoteControl.Checked.ToString & ", " &
                        "Aux1DoorOpenTooLong = " & radAux1DoorOpen.Checked.ToString & ", " &
                        "Aux1Reader = " & radAux1Reader.Checked.ToString & ", " &
                        "Aux2ZoneAlarm = " & radAux2Zone.Checked.ToString & ", " &
                        "Aux2Supervision = " & radAux2Supervision.Checked.ToString & ", " &
                        "Aux2RadioAuxButtonToggle = " & radAux2RadioAuxButtonToggle.Checked.ToString & ", " &
                        "Aux2RadioAuxButtonPulse = " & radAux2RadioAuxButtonPulse.Checked.ToString & ", " &
                        "Aux2TelephoneLineFail = " & radAux2TelephoneLineFail.Checked.ToString & ", " &
                        "Aux2RemoteControl = " & radAux2RemoteControl.Checked.ToString & ", " &
                        "Aux2DoorOpenTooLong = " & radAux2DoorOpen.Checked.ToString & ", " &
                        "Aux2Reader = " & radAux2Reader.Checked.ToString & ", " &
                        "Aux3ArmArea1 = " & radAux3ArmArea1.Checked.ToString & ", " &
                        "Aux3RemoteControl = " & radAux3RemoteControl.Checked.ToString & ", " &
                        "Aux3RemoteControlPulse = " & radAux3RemoteControlPulse.Checked.ToString & ", " &
                        "Aux3Reader = " & radAux3Reader.Checked.ToString & ", " &
                        "Aux4ArmArea2 = " & radAux4ArmArea2.Checked.ToString & ", " &
                        "Aux4ExtensionSonalert = " & radAux4ExtensionSonalert.Checked.ToString & ", " &
                        "Aux4DiallerReportFail = " & radAux4DiallerReportFail.Checked.ToString & ", " &
                        "Aux4RemoteControl = " & radAux4RemoteControl.Checked.ToString & ", " &
                        "Aux4RemoteControlPulse = " & radAux4RemoteControlPulse.Checked.ToString & ", " &
                        "Aux4Reader = " & radAux4Reader.Checked.ToString


        ' Uses the same CustomerID key that RefreshFormData reads, so the row loaded is the row
        ' updated.
        SQLstring = SQLstring & " WHERE CustomerID = " & cCustomer.CustomerID.ToString
        Result = ExecuteSQLUpdateStatement(SQLstring)
        ' A failure is only reported. SaveFormData still clears blnDataChanged afterwards, so the
        ' save is not retried unless a button is validated again.
        If Result = False Then MsgBox("Update Failed.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Update")
    End Sub
    ''' <summary>
    ''' Marks the page dirty whenever one of the 25 buttons passes validation, even if its value did
    ''' not change. No values are compared.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) Handles radAux4DiallerReportFail.Validated, radAux4RemoteControlPulse.Validated, radAux4RemoteControl.Validated, radAux4Reader.Validated, radAux4ExtensionSonalert.Validated, radAux4ArmArea2.Validated, radAux3RemoteControlPulse.Validated, radAux3RemoteControl.Validated, radAux3Reader.Validated, radAux3ArmArea1.Validated, radAux2Zone.Validated, radAux2Supervision.Validated, radAux2RadioAuxButtonToggle.Validated, radAux2RadioAuxButtonPulse.Validated, radAux2TelephoneLineFail.Validated, radAux2RemoteControl.Validated, radAux2DoorOpen.Validated, radAux2Reader.Validated, radAux1Zone.Validated, radAux1Supervision.Validated, radAux1RadioPanicButtonToggle.Validated, radAux1RadioPanicButtonPulse.Validated, radAux1RemoteControl.Validated, radAux1DoorOpen.Validated, radAux1Reader.Validated
        blnDataChanged = True
    End Sub

    Public Sub SaveFormData()
        ' Validates the control that has focus, which fires its Validated handler, so an edit
        ' still in focus counts before the flag is checked.
        Validate()
        If blnDataChanged Then UpdateDatabase()
        ' Cleared whether or not the update succeeded.
        blnDataChanged = False
    End Sub
End Class
