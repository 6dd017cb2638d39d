''' <summary>
''' Edits one customer's settings for four auxiliary outputs, each with seven on/off options and a
''' pulse time, all stored in a single database row keyed by CustomerID. On load the page marks
''' itself loaded, fills its controls from that row (creating the row first if it is absent), then
''' colours red the controls whose options CheckData reports as changed. Any control that passes
''' validation sets a shared dirty flag. SaveFormData forces validation of the focused control and,
''' only if the flag is set, writes every field back in one UPDATE. Pulse time boxes accept only
''' digit keys and must hold 1 to 99 before focus can leave them.
''' </summary>
Public Class pageD8_D16AuxilaryOutput2

    ''' <summary>
    ''' Table name used only when making sure the row exists; the SELECT and UPDATE strings spell
    ''' the same name out literally, so a rename must touch all three places.
    ''' </summary>
    Private Const PageTable As String = "tblD8_D16AuxilaryOutputs"
    ''' <summary>
    ''' Dirty flag for the whole page: set by the Validated event of any of the 32 controls, read
    ''' and cleared by SaveFormData.
    ''' </summary>
    Private blnDataChanged As Boolean

    ''' <summary>
    ''' Stays False until the Load event, so a call to the Public RefreshFormData before then does
    ''' nothing instead of touching the database.
    ''' </summary>
    Private blnFormLoaded As Boolean

    Private Sub pageD8_D16AuxilaryOutput2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag must be set before RefreshFormData, which otherwise returns without loading;
        ' the highlight pass runs last, over controls that are already filled.
        blnFormLoaded = True
        RefreshFormData()
        CheckChanges()
    End Sub
    Private Sub CheckChanges()
        Dim blnChanged As Boolean()
        ' The array is indexed by a global option number, and this page owns 397 to 428, eight per
        ' output in the order Area1Armed, Area2Armed, MonitorArmed, KeypadToggle,
        ' TelephoneRemoteToggle, ReverseOutputOnArming, PulseOutput, PulseTime. Index = 397 +
        ' (output - 1) * 8 + position from 0, e.g. Aux3 KeypadToggle is 397 + 16 + 3 = 416.
        blnChanged = CheckData.OptionsChanged

        ' Only turns colours red; nothing here restores the default colour when a flag is False.
        If blnChanged(397) = True Then
            chkAux1Area1Armed.ForeColor = Color.Red
        End If

        If blnChanged(398) = True Then
            chkAux1Area2Armed.ForeColor = Color.Red
        End If

        If blnChanged(399) = True Then
            chkAux1MonitorArmed.ForeColor = Color.Red
        End If

        If blnChanged(400) = True Then
            chkAux1KeypadToggle.ForeColor = Color.Red
        End If

        If blnChanged(401) = True Then
            chkAux1TelephoneRemoteToggle.ForeColor = Color.Red
        End If

        If blnChanged(402) = True Then
            chkAux1ReverseOutputOnArming.ForeColor = Color.Red
        End If

        If blnChanged(403) = True Then
            chkAux1PulseOutput.ForeColor = Color.Red
        End If

        ' The pulse time is entered in a text box, so its label is coloured instead.
        If blnChanged(404) = True Then
            lblAux1PulseTime.ForeColor = Color.Red
        End If

        If blnChanged(405) = True Then
            chkAux2Area1Armed.ForeColor = Color.Red
        End If

        If blnChanged(406) = True Then
            chkAux2Area2Armed.ForeColor = Color.Red
        End If

        If blnChanged(407) = True Then
            chkAux2MonitorArmed.ForeColor = Color.Red
        End If

        If blnChanged(408) = True Then
            chkAux2KeypadToggle.ForeColor = Color.Red
        End If

        If blnChanged(409) = True Then
            chkAux2TelephoneRemoteToggle.ForeColor = Color.Red
        End If

        If blnChanged(410) = True Then
            chkAux2ReverseOutputOnArming.ForeColor = Color.Red
        End If

        If blnChanged(411) = True Then
            chkAux2PulseOutput.ForeColor = Color.Red
        End If

        If blnChanged(412) = True Then
            lblAux2PulseTime.ForeColor = Color.Red
        End If

        If blnChanged(413) = True Then
            chkAux3Area1Armed.ForeColor = Color.Red
        End If

        If blnChanged(414) = True Then
            chkAux3Area2Armed.ForeColor = Color.Red
        End If

        If blnChanged(415) = True Then
            chkAux3MonitorArmed.ForeColor = Color.Red
        End If

        If blnChanged(416) = True Then
            chkAux3KeypadToggle.ForeColor = Color.Red
        End If

        If blnChanged(417) = True Then
            chkAux3TelephoneRemoteToggle.ForeColor = Color.Red
        End If

        If blnChanged(418) = True Then
            chkAux3ReverseOutputOnArming.ForeColor = Color.Red
        End If

        If blnChanged(419) = True Then
            chkAux3PulseOutput.ForeColor = Color.Red
        End If

        If blnChanged(420) = True Then
            lblAux3PulseTime.ForeColor = Color.Red
        End If

        If blnChanged(421) = True Then
            chkAux4Area1Armed.ForeColor = Color.Red
        End If

        If blnChanged(422) = True Then
            chkAux4Area2Armed.ForeColor = Color.Red
        End If

        If blnChanged(423) = True Then
            chkAux4MonitorArmed.ForeColor = Color.Red
        End If

        If blnChanged(424) = True Then
            chkAux4KeypadToggle.ForeColor = Color.Red
        End If

        If blnChanged(425) = True Then
            chkAux4TelephoneRemoteToggle.ForeColor = Color.Red
        End If

        If blnChanged(426) = True Then
            chkAux4ReverseOutputOnArming.ForeColor = Color.Red
        End If

        If blnChanged(427) = True Then
            chkAux4PulseOutput.ForeColor = Color.Red
        End If

        If blnChanged(428) = True Then
            lblAux4PulseTime.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Reloads every control from the customer's row. The guard below makes it a no-op until the
    ''' page has loaded.
    ''' </summary>
    Public Sub RefreshFormData()
        Dim sSQL As String
        Dim sCustomer As String

        If blnFormLoaded = True Then

            Dim dt As New DataTable

            ' does a record need to be added to this table ?
            ' if so, add one
            sCustomer = cCustomer.CustomerID.ToString
            ' Guarantees a row both to read here and to UPDATE later; without it a new customer
            ' would give an empty table, and Rows(0) below would throw.
            clsDatabase.CreateRecordIfNotExisting(PageTable, sCustomer)
            ' CustomerID is concatenated unquoted, the same way as in the UPDATE.
            sSQL = "SELECT * from tblD8_D16AuxilaryOutputs WHERE CustomerID = " & sCustomer

            ' Fill the data table
            If clsDatabase.FillDataTable(dt, sSQL) = True Then
                ' Now populate the form with the dataTable values
                Try
                    ' Only the first row is used; an empty result throws here and lands in the
                    ' Catch.
                    With dt.Rows(0)

                        ' Column values are converted implicitly to Boolean; a DBNull column
                        ' throws, and every control after it keeps its previous value because the
                        ' assignments stop at the first failure.
                        chkAux1Area1Armed.Checked = .Item("Aux1Area1Armed")
                        chkAux1Area2Armed.Checked = .Item("Aux1Area2Armed")
                        chkAux1MonitorArmed.Checked = .Item("Aux1MonitorArmed")
                        chkAux1KeypadToggle.Checked = .Item("Aux1KeypadToggle")
                        chkAux1TelephoneRemoteToggle.Checked = .Item("Aux1TelephoneRemoteToggle")
                        chkAux1ReverseOutputOnArming.Checked = .Item("Aux1ReverseOutputOnArming")
                        chkAux1PulseOutput.Checked = .Item("Aux1PulseOutput")
                        ' ToString turns a DBNull pulse time into an empty box instead of
                        ' throwing.
                        txtAux1PulseTime.Text = .Item("Aux1PulseTime").ToString

                        chkAux2Area1Armed.Checked = .Item("Aux2Area1Armed")
                        chkAux2Area2Armed.Checked = .Item("Aux2Area2Armed")
                        chkAux2MonitorArmed.Checked = .Item("Aux2MonitorArmed")
                        chkAux2KeypadToggle.Checked = .Item("Aux2KeypadToggle")
                        chkAux2TelephoneRemoteToggle.Checked = .Item("Aux2TelephoneRemoteToggle")
                        chkAux2ReverseOutputOnArming.Checked = .Item("Aux2ReverseOutputOnArming")
                        chkAux2PulseOutput.Checked = .Item("Aux2PulseOutput")
                        txtAux2PulseTime.Text = .Item("Aux2PulseTime").ToString

                        chkAux3Area1Armed.Checked = .Item("Aux3Area1Armed")
                        chkAux3Area2Armed.Checked = .Item("Aux3Area2Armed")
                        chkAux3MonitorArmed.Checked = .Item("Aux3MonitorArmed")
                        chkAux3KeypadToggle.Checked = .Item("Aux3KeypadToggle")
                        chkAux3TelephoneRemoteToggle.Checked = .Item("Aux3TelephoneRemoteToggle")
                        chkAux3ReverseOutputOnArming.Checked = .Item("Aux3ReverseOutputOnArming")
                        chkAux3PulseOutput.Checked = .Item("Aux3PulseOutput")
                        txtAux3PulseTime.Text = .Item("Aux3PulseTime").ToString

                        chkAux4Area1Armed.Checked = .Item("Aux4Area1Armed")
                        chkAux4Area2Armed.Checked = .Item("Aux4Area2Armed")
                        chkAux4MonitorArmed.Checked = .Item("Aux4MonitorArmed")
                        chkAux4KeypadToggle.Checked = .Item("Aux4KeypadToggle")
                        chkAux4TelephoneRemoteToggle.Checked = .Item("Aux4TelephoneRemoteToggle")
                        chkAux4ReverseOutputOnArming.Checked = .Item("Aux4ReverseOutputOnArming")
                        chkAux4PulseOutput.Checked = .Item("Aux4PulseOutput")
                        txtAux4PulseTime.Text = .Item("Aux4PulseTime").ToString

                    End With
                Catch EX As Exception
                    MsgBox(EX.Message, MsgBoxStyle.Critical, "General Error")
                End Try
            Else
                ' When FillDataTable reports False, none of the assignments run and the controls
                ' keep whatever they showed before.
                MessageBox.Show("Error Loading Data", "Database Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Writes all 32 fields in one statement whether or not each one changed, keyed by the same
    ''' CustomerID the load used.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim sSQL As String

        ' Checked.ToString gives True or False, written unquoted into the SQL. Val reads the
        ' leading number of the text, so an empty box is written as 0 and "12" as 12.
        sSQL = "UPDATE tblD8_D16AuxilaryOutputs SET " & _
               "Aux1Area1Armed = " & chkAux1Area1Armed.Checked.ToString & _
               ", Aux1Area2Armed = " & chkAux1Area2Armed.Checked.ToString & _
               ", Aux1MonitorArmed = " & chkAux1MonitorArmed.Checked.ToString & _
               ", Aux1KeypadToggle = " & chkAux1KeypadToggle.Checked.ToString & _
               ", Aux1TelephoneRemoteToggle = " & chkAux1TelephoneRemoteToggle.Checked.ToString & _
               ", Aux1ReverseOutputOnArming = " & chkAux1ReverseOutputOnArming.Checked.ToString & _
               ", Aux1PulseOutput = " & chkAux1PulseOutput.Checked.ToString & _
               ", Aux1PulseTime = " & Val(txtAux1PulseTime.Text).ToString & _
               ", Aux2Area1Armed = " & chkAux2Area1Armed.Checked.ToString & _
               ", Aux2Area2Armed = " & chkAux2Area2Armed.Checked.ToString & _
               ", Aux2MonitorArmed = " & chkAux2MonitorArmed.Checked.ToString & _
               ", Aux2KeypadToggle = " & chkAux2KeypadToggle.Checked.ToString & _
               ", Aux2TelephoneRemoteToggle = " & chkAux2TelephoneRemoteToggle.Checked.ToString & _
               ", Aux2ReverseOutputOnArming = " & chkAux2ReverseOutputOnArming.Checked.ToString & _
               ", Aux2PulseOutput = " & chkAux2PulseOutput.Checked.ToString & _
               ", Aux2PulseTime = " & Val(txtAux2PulseTime.Text).ToString & _
               ", Aux3Area1Armed = " & chkAux3Area1Armed.Checked.ToString & _
               ", Aux3Area2Armed = " & chkAux3Area2Armed.Checked.ToString & _
               ", Aux3MonitorArmed = " & chkAux3MonitorArmed.Checked.ToString & _
               ", Aux3KeypadToggle = " & chkAux3KeypadToggle.Checked.ToString & _
               ", Aux3TelephoneRemoteToggle = " & chkAux3TelephoneRemoteToggle.Checked.ToString & _
               ", Aux3ReverseOutputOnArming = " & chkAux3ReverseOutputOnArming.Checked.ToString & _
               ", Aux3PulseOutput = " & chkAux3PulseOutput.Checked.ToString & _
               ", Aux3PulseTime = " & Val(txtAux3PulseTime.Text).ToString & _
               ", Aux4Area1Armed = " & chkAux4Area1Armed.Checked.ToString & _
               ", Aux4Area2Armed = " & chkAux4Area2Armed.Checked.ToString & _
               ", Aux4MonitorArmed = " & chkAux4MonitorArmed.Checked.ToString & _
               ", Aux4KeypadToggle = " & chkAux4KeypadToggle.Checked.ToString & _
               ", Aux4TelephoneRemoteToggle = " & chkAux4TelephoneRemoteToggle.Checked.ToString & _
               ", Aux4ReverseOutputOnArming = " & chkAux4ReverseOutputOnArming.Checked.ToString & _
               ", Aux4PulseOutput = " & chkAux4PulseOutput.Checked.ToString & _
               ", Aux4PulseTime = " & Val(txtAux4PulseTime.Text).ToString & _
               " WHERE CustomerID = " & cCustomer.CustomerID.ToString

        ' A failed update only shows a message; SaveFormData clears the dirty flag afterwards
        ' either way.
        If clsDatabase.ExecuteSQLUpdateStatement(sSQL) = False Then
            MsgBox("Update Failed.", MsgBoxStyle.Critical, "Update")
        End If
    End Sub

    ''' <summary>
    ''' Validated fires after a control loses focus and its Validating handlers did not cancel, so a
    ''' pulse time outside 1 to 99 never reaches here. Any control sets the flag even if its value
    ''' is unchanged, which makes the next save rewrite the whole row.
    ''' </summary>
    Private Sub ControlValidated(sender As Object, e As EventArgs) _
        Handles chkAux1Area1Armed.Validated, chkAux1Area2Armed.Validated, chkAux1MonitorArmed.Validated, chkAux1KeypadToggle.Validated, chkAux1TelephoneRemoteToggle.Validated, _
                chkAux1ReverseOutputOnArming.Validated, chkAux1PulseOutput.Validated, txtAux1PulseTime.Validated, _
                chkAux2Area1Armed.Validated, chkAux2Area2Armed.Validated, chkAux2MonitorArmed.Validated, chkAux2KeypadToggle.Validated, chkAux2TelephoneRemoteToggle.Validated, _
                chkAux2ReverseOutputOnArming.Validated, chkAux2PulseOutput.Validated, txtAux2PulseTime.Validated, _
                chkAux3Area1Armed.Validated, chkAux3Area2Armed.Validated, chkAux3MonitorArmed.Validated, chkAux3KeypadToggle.Validated, chkAux3TelephoneRemoteToggle.Validated, _
                chkAux3ReverseOutputOnArming.Validated, chkAux3PulseOutput.Validated, txtAux3PulseTime.Validated, _
                chkAux4Area1Armed.Validated, chkAux4Area2Armed.Validated, chkAux4MonitorArmed.Validated, chkAux4KeypadToggle.Validated, chkAux4TelephoneRemoteToggle.Validated, _
                chkAux4ReverseOutputOnArming.Validated, chkAux4PulseOutput.Validated, txtAux4PulseTime.Validated


        blnDataChanged = True
    End Sub

    Public Sub SaveFormData()
        ' Validates the focused control, raising its Validating and Validated events, so an edit
        ' still in that control sets the flag before the flag is tested.
        Me.Validate()
        If blnDataChanged = True Then UpdateDatabase()
        ' Cleared after the attempt whether the update was skipped, succeeded or failed.
        blnDataChanged = False
    End Sub

    Private Sub UserCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAux1PulseTime.KeyPress, txtAux2PulseTime.KeyPress, txtAux3PulseTime.KeyPress, txtAux4PulseTime.KeyPress
        ' Like "#" matches exactly one digit 0 to 9. Any other printable character (space or
        ' above) is swallowed, while control keys below space, such as Backspace, pass through.
        If (e.KeyChar Like "#" = False) Then
            If e.KeyChar >= " "c Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtAuxPuleTime_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtAux1PulseTime.Validating, txtAux2PulseTime.Validating, txtAux3PulseTime.Validating, txtAux4PulseTime.Validating
        ' Only the four pulse time boxes are wired to this handler, so sender is always one of
        ' them; it is converted implicitly.
        Dim txt As TextBox
        ' Cast the sender object to a textbox
        txt = sender

        ' ValidateNumber is given the box, the range 1 to 99 and the message. A False result
        ' cancels the event, which holds focus in the box and keeps its Validated event, and so
        ' the dirty flag, from firing.
        If CheckData.ValidateNumber(txt, 1, 99, "Auxilary Pulse Time can be from 1 to 99 seconds.") = False Then
            e.Cancel = True
        End If
    End Sub

End Class
